' Titremeyi önlemek için çift tamponlu çizim yapan liste kutusu.
Public Class DoubleBufferedListBox
    Inherits ListBox

    Public Sub New()
        ' Painting goes to an off-screen buffer; UpdateStyles applies the new style to the
        ' existing window.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.UpdateStyles()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' The whole invalidated area is first filled with BackColor, then each visible item is
        ' drawn over it.
        Dim iRegion As New System.Drawing.Region(e.ClipRectangle)
        Using iBrush As New SolidBrush(Me.BackColor)
            e.Graphics.FillRegion(iBrush, iRegion)
        End Using
        If Me.Items.Count > 0 Then
            For i As Integer = 0 To Me.Items.Count - 1
                Dim irect As Rectangle = Me.GetItemRectangle(i)
                If e.ClipRectangle.IntersectsWith(irect) Then
                    ' An item counts as selected when it is SelectedIndex in single mode or
                    ' GetSelected is true in either multi mode; under SelectionMode.None every
                    ' item gets Default.
                    If (Me.SelectionMode = SelectionMode.One AndAlso Me.SelectedIndex = i) OrElse (Me.SelectionMode = SelectionMode.MultiSimple AndAlso Me.GetSelected(i)) OrElse (Me.SelectionMode = SelectionMode.MultiExtended AndAlso Me.GetSelected(i)) Then
                        Me.OnDrawItem(New DrawItemEventArgs(e.Graphics, Me.Font, irect, i, DrawItemState.Selected, Me.ForeColor, Me.BackColor))
                    Else
                        Me.OnDrawItem(New DrawItemEventArgs(e.Graphics, Me.Font, irect, i, DrawItemState.Default, Me.ForeColor, Me.BackColor))
                    End If
                    iRegion.Exclude(irect)
                End If
            Next
        End If
        iRegion.Dispose()
        ' The base call runs after all items, so Paint handlers draw on top of them.
        MyBase.OnPaint(e)
    End Sub

End Class
