' A borderless, topmost splash window that sits in the center of the screen and shows a spinning
' progress indicator above a status message while work runs elsewhere. The constructor builds both
' controls in code. It keeps them horizontally centered on resize. It also stops the user from
' dismissing the window by cancelling FormClosing and swallowing Escape. Closing only goes through
' after CompleteAndClose sets the allow-close flag. CompleteAndClose and UpdateMessage re-dispatch
' themselves to the UI thread through Invoke, so background code can call them.
Imports Guna.UI2.WinForms
Public Class FrmYukleniyorGuna2
    Private spinner As Guna2WinProgressIndicator
    Private lbl As Label
    Private _allowClose As Boolean = False

    Public Sub New(Optional ByVal mesaj As String = "Genel Takvim hazırlanıyor…")
        InitializeComponent()
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        TopMost = True
        BackColor = Color.White
        Size = New Size(320, 140)
        Padding = New Padding(16)
        KeyPreview = True

        ' The shadow setup sits in an empty Catch, so if it fails the form still opens, just
        ' without a shadow.
        Try
            Dim golge = New Guna2ShadowForm()
            golge.SetShadowForm(Me)
        Catch
        End Try

        ' With no border the client width equals the 320-pixel form width, so x = (320 - 56) \ 2 =
        ' 132.
        spinner = New Guna2WinProgressIndicator() With {
            .AutoStart = True,
            .Size = New Size(56, 56),
            .BackColor = Color.Transparent,
            .Location = New Point((ClientSize.Width - 56) \ 2, 24),
            .Name = "spinner"
        }

        lbl = New Label() With {
            .AutoSize = True,
            .Text = mesaj,
            .Font = New Font("Segoe UI", 10, FontStyle.Regular),
            .ForeColor = Color.FromArgb(60, 72, 88)
        }
        ' spinner’ın tam altı
        lbl.Location = New Point((ClientSize.Width - lbl.Width) \ 2, spinner.Bottom + 12)
        ' Re-centers both controls whenever the form is resized, and keeps the label 12 pixels
        ' below the spinner's bottom edge.
        AddHandler Me.Resize, Sub(_s, _e)
                                  spinner.Location = New Point((ClientSize.Width - spinner.Width) \ 2, 24)
                                  ' yine spinner’ın hemen altına yapış
                                  lbl.Location = New Point((ClientSize.Width - lbl.Width) \ 2, spinner.Bottom + 12)
                              End Sub


        ' Cancels every close attempt, whether from Alt+F4 or a Close call in code, until
        ' CompleteAndClose has set _allowClose.
        AddHandler Me.FormClosing, Sub(s, e)
                                       If Not _allowClose Then
                                           e.Cancel = True
                                       End If
                                   End Sub

        ' KeyPreview lets the form see Escape before any child control does, and the key press is
        ' dropped here.
        AddHandler Me.KeyDown, Sub(s, e)
                                   If e.KeyCode = Keys.Escape Then
                                       e.SuppressKeyPress = True
                                   End If
                               End Sub
        ' Starts the spinner again once the form is visible, even though AutoStart is already set.
        AddHandler Me.Shown, Sub(_s, _e)
                                 Try
                                     spinner.Start()
                                 Catch
                                 End Try
                             End Sub
        Me.Controls.Add(spinner)
        Me.Controls.Add(lbl)
    End Sub
    Private Sub FrmYukleniyorGuna2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ' ─────────────────────────────────────────────────────────────────────────────
    ' Dışarıdan kapatma & süreç sonlandırma (UI thread güvenli)
    ' ─────────────────────────────────────────────────────────────────────────────
    Public Sub CompleteAndClose()
        If Me.InvokeRequired Then
            Me.Invoke(New Action(AddressOf CompleteAndClose))
            Return
        End If

        ' Spinner'ı durdur (istersen açılış sonrasında tutmak için bu satırı kaldırabilirsin)
        Try : spinner.Stop() : Catch : End Try

        ' This flag must be set before Close; otherwise the FormClosing handler cancels the close.
        _allowClose = True
        ' Pencere kapanınca Dispose çağrılsın (küçük bellek)
        Me.Close()
        ' Dispose right after Close frees the form at once, so the same instance cannot be shown
        ' again.
        Me.Dispose()
    End Sub
    ' Diyalog zaten açıkken tekrar çağrılacak, ama paranoyak kalmasın
    Public Sub EnsureSpinnerRunning()
        Try
            spinner.Start()
        Catch
        End Try
    End Sub
    Public Sub UpdateMessage(m As String)
        If Me.InvokeRequired Then
            ' Invoke blocks the calling thread until the UI thread has applied the new text.
            Me.Invoke(New Action(Of String)(AddressOf UpdateMessage), m)
            Return
        End If
        lbl.Text = m
        ' Re-centers only horizontally, because a longer or shorter message changes the AutoSize
        ' label's width.
        lbl.Left = (Me.ClientSize.Width - lbl.Width) \ 2
    End Sub

End Class
