Public Class FormKoordinatYardimcisi
    Public Property IzlenecekKontroller As New List(Of Control)

    ''' <summary>
    ''' An owned form minimizes and closes with its owner.
    ''' </summary>
    Public Sub New(ByVal owner As Form)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Owner = owner

    End Sub
    Private Sub FormKoordinatYardimcisi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Polls the cursor every 50 ms on the UI thread.
        tmrTakip.Start()
    End Sub

    Private Sub tmrTakip_Tick(sender As Object, e As EventArgs) Handles tmrTakip.Tick
        If IzlenecekKontroller Is Nothing OrElse IzlenecekKontroller.Count = 0 Then
            lblParentName.Text = "(İzlenecek Kontrol Yok)"
            Return
        End If

        ' Ekrandaki mutlak mouse pozisyonunu al
        Dim screenPos As Point = Cursor.Position

        ' İzlenecek kontroller arasından fare konumundaki kontrolü bul
        Dim aktifKontrol As Control = Nothing
        ' First match wins, so where watched controls overlap, list order decides which one is
        ' reported.
        For Each ctrl As Control In IzlenecekKontroller
            ' Kontrolün ekran sınırları içinde mi kontrolü
            If ctrl.RectangleToScreen(ctrl.ClientRectangle).Contains(screenPos) Then
                aktifKontrol = ctrl
                Exit For
            End If
        Next

        If aktifKontrol IsNot Nothing Then
            ' Farenin kontrol üzerindeki göreceli (istemci) alanına göre konumunu al
            Dim relativePos As Point = aktifKontrol.PointToClient(screenPos)

            ' Arayüzü güncelle
            lblParentName.Text = "Aktif Takip: " & aktifKontrol.Name
            ' Despite the label text, these values are client coordinates of aktifKontrol, not
            ' screen ones.
            lblMouseX.Text = "Mutlak X: " & relativePos.X
            lblMouseY.Text = "Mutlak Y: " & relativePos.Y
            lblMouseX.ForeColor = Color.DarkRed
            lblMouseY.ForeColor = Color.DarkRed

            ' Göreceli ölçüm (%)
            If aktifKontrol.Width > 0 AndAlso aktifKontrol.Height > 0 Then
                ' ClientSize matches the client area used by the hit test, so values span 0 to
                ' just under 1. Example: client X 50 on a 200-wide client area gives 0.2500.
                Dim relX As Single = CSng(relativePos.X) / CSng(aktifKontrol.ClientSize.Width)
                Dim relY As Single = CSng(relativePos.Y) / CSng(aktifKontrol.ClientSize.Height)
                lblRelativeX.Text = "Göreceli X: " & relX.ToString("F4")
                lblRelativeY.Text = "Göreceli Y: " & relY.ToString("F4")
                lblRelativeX.ForeColor = Color.Black
                lblRelativeY.ForeColor = Color.Black
            End If
        Else
            ' Fare hedef kontroller dışındaysa
            lblParentName.Text = "Hedef Dışı"
            lblMouseX.Text = "Mutlak X: -"
            lblMouseY.Text = "Mutlak Y: -"
            lblMouseX.ForeColor = SystemColors.ControlText
            lblMouseY.ForeColor = SystemColors.ControlText
            lblRelativeX.Text = "Göreceli X: -"
            lblRelativeY.Text = "Göreceli Y: -"
            lblRelativeX.ForeColor = SystemColors.ControlText
            lblRelativeY.ForeColor = SystemColors.ControlText
        End If
    End Sub
End Class
