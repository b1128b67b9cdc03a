' Form helpers. One encodes an image as PNG bytes; the others centre a control in a container's
' client area by setting Left and/or Top, and they return quietly when given Nothing.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing

Friend Module Moduller
    Public Function ResimdenByteArrayYap(img As System.Drawing.Image) As Byte()
        ' Nothing in gives Nothing out, not an empty array. Any other image is re-encoded as PNG.
        If img Is Nothing Then Return Nothing
        Using ms As New MemoryStream()
            img.Save(ms, ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Public Sub YatayHizala(kontrol As Control, konteyner As Control)
        If konteyner Is Nothing OrElse kontrol Is Nothing Then Return
        ' Uses integer division: client width 300 and control width 101 give (300-101)\2 = 99. A
        ' control wider than the container gets a negative Left.
        kontrol.Left = (konteyner.ClientSize.Width - kontrol.Width) \ 2
    End Sub

    Public Sub DikeyHizala(kontrol As Control, konteyner As Control)
        If konteyner Is Nothing OrElse kontrol Is Nothing Then Return
        kontrol.Top = (konteyner.ClientSize.Height - kontrol.Height) \ 2
    End Sub

    Public Sub Ortala(kontrol As Control, konteyner As Control)
        If konteyner Is Nothing OrElse kontrol Is Nothing Then Return
        YatayHizala(kontrol, konteyner)
        DikeyHizala(kontrol, konteyner)
    End Sub
    Public Sub MetneGoreYatayHizala(kontrol As Control, konteyner As Control)
        If konteyner Is Nothing OrElse kontrol Is Nothing Then Return
        ' Uses the text's measured width in the control's font, not the control's own width.
        Dim textSize As Size = TextRenderer.MeasureText(kontrol.Text, kontrol.Font)
        kontrol.Left = (konteyner.ClientSize.Width - textSize.Width) \ 2
    End Sub

    Public Sub MetneGoreOrtala(kontrol As Control, konteyner As Control)
        If konteyner Is Nothing OrElse kontrol Is Nothing Then Return
        MetneGoreYatayHizala(kontrol, konteyner)
        DikeyHizala(kontrol, konteyner)
    End Sub
    ''' <summary>
    ''' A Form argument binds to this overload as the more specific type; the result is the same as
    ''' with the Control overload.
    ''' </summary>
    Public Sub YatayHizala(kontrol As Control, form As Form)
        If form Is Nothing OrElse kontrol Is Nothing Then Return
        kontrol.Left = (form.ClientSize.Width - kontrol.Width) \ 2
    End Sub


End Module
