' Covers a host control with a full-size panel that shows a spinner and a caption, and removes it
' again. Show builds the overlay only while none exists, so repeated calls do nothing and the
' caption text is taken from the first call. Show sets the wait cursor and HideOverlay resets it.
Imports Guna.UI2.WinForms

Public Class YuklemeDenetcisi
    Private ReadOnly host As Control
    Private overlay As Panel
    Private spinner As Guna2WinProgressIndicator
    Private lbl As Label

    Public Sub New(hostControl As Control)
        host = hostControl
    End Sub

    Public Sub Show(Optional text As String = "Yükleniyor…")
        If overlay Is Nothing Then
            overlay = New Panel With {
                .Dock = DockStyle.Fill,
                .BackColor = Color.FromArgb(245, 247, 250),
                .Visible = True
            }

            spinner = New Guna2WinProgressIndicator With {
                .AutoStart = True,
                .Size = New Size(56, 56),
                .BackColor = Color.Transparent
            }

            lbl = New Label With {
                .AutoSize = True,
                .Text = text,
                .Font = New Font("Segoe UI", 10.0F, FontStyle.Regular)
            }

            overlay.Controls.Add(spinner)
            overlay.Controls.Add(lbl)

            ' Re-centres on every resize so the spinner and caption stay in the middle when the
            ' host changes size; the caption sits 12 pixels below the spinner.
            AddHandler overlay.Resize, Sub(_s, _e)
                                           Center(spinner)
                                           lbl.Location = New Point((overlay.Width - lbl.Width) \ 2, spinner.Bottom + 12)
                                       End Sub

            host.Controls.Add(overlay)
            overlay.BringToFront()

            Center(spinner)
            lbl.Location = New Point((overlay.Width - lbl.Width) \ 2, spinner.Bottom + 12)

            host.UseWaitCursor = True
            Cursor.Current = Cursors.WaitCursor
        End If
    End Sub

    Public Sub HideOverlay()
        If overlay IsNot Nothing Then
            host.UseWaitCursor = False
            Cursor.Current = Cursors.Default
            ' Disposing the panel also disposes its spinner and label and takes it off the host,
            ' so the next Show builds a new overlay.
            overlay.Dispose()
            overlay = Nothing
            spinner = Nothing
            lbl = Nothing
        End If
    End Sub

    Private Sub Center(ctrl As Control)
        If overlay Is Nothing Then Exit Sub
        ' Example: an overlay of 400x300 and a 56x56 spinner give (172, 110), which is centred and
        ' then raised 12 pixels to leave room for the caption.
        ctrl.Location = New Point((overlay.Width - ctrl.Width) \ 2, (overlay.Height - ctrl.Height) \ 2 - 12)
    End Sub
End Class
