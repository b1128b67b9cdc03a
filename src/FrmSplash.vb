''' <summary>
''' Açılış ekranı: SystemBootLoader veritabanını kurup lisansı sorarken gösterilir, sonra kapatılır.
''' </summary>
Public Class FrmSplash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A borderless 420×260 window with no taskbar entry. The child positions below assume this
    ''' fixed width.
    ''' </summary>
    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        BackColor = Color.FromArgb(6, 5, 39)
        Size = New Size(420, 260)

        ' X is (420 − 160) \ 2 = 130, which centres the 160-pixel logo in the 420-pixel window.
        Dim logo As New PictureBox() With {
            .Image = My.Resources.LogoLoader,
            .SizeMode = PictureBoxSizeMode.Zoom,
            .Size = New Size(160, 160),
            .Location = New Point((420 - 160) \ 2, 24),
            .BackColor = Color.Transparent
        }
        ' The label spans the full width and starts 20 px below the logo: 24 + 160 + 20 = 204, so
        ' it ends at 234, inside the 260-pixel height.
        Dim lbl As New Label() With {
            .Text = "Yükleniyor…",
            .ForeColor = Color.White,
            .Font = New Font("Segoe UI", 11, FontStyle.Regular),
            .TextAlign = ContentAlignment.MiddleCenter,
            .Size = New Size(420, 30),
            .Location = New Point(0, logo.Bottom + 20)
        }
        Controls.Add(logo)
        Controls.Add(lbl)
    End Sub

End Class
