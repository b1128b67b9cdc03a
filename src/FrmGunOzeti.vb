' Shows a dialog of icon-and-text reminder rows taken from GununMesajlari, which must be filled
' before the form loads because Load reads it once. Each pair becomes a dark panel in flpListe,
' then tooltip texts are loaded from tooltips.json and applied to the form.
Imports System.Drawing

Public Class FrmGunOzeti
    Public Property GununMesajlari As New List(Of (Image, String))()

    Private Sub FrmGunOzeti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblBaslik.Text = "Günün Özeti ve Hatırlatmalar"
        lblBaslik.Font = New Font("Segoe UI", 16, FontStyle.Bold)
        ' Cleared first so the list holds only rows built from GununMesajlari.
        flpListe.Controls.Clear()
        For Each mesaj In GununMesajlari
            SatirEkle(mesaj.Item1, mesaj.Item2)
        Next
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 Is Nothing Then Return
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
        ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
    End Sub
    Private Sub SatirEkle(ikon As Image, metin As String)
        Dim satirPanel As New Panel()
        satirPanel.Width = flpListe.ClientSize.Width - 10
        satirPanel.Margin = New Padding(5)
        satirPanel.BackColor = Color.FromArgb(6, 5, 39)
        Dim pic As New PictureBox()
        pic.Image = ikon
        pic.SizeMode = PictureBoxSizeMode.Zoom
        pic.Size = New Size(32, 32)
        pic.Location = New Point(5, 5)

        Dim lbl As New Label()
        lbl.Text = metin
        lbl.Font = New Font("Segoe UI", 11)
        lbl.Location = New Point(pic.Right + 10, 5)
        lbl.AutoSize = True
        ' A maximum height of 0 leaves height unbounded, so long text wraps within the row; a
        ' 400-pixel panel gives 400 - 47 - 10 = 343.
        lbl.MaximumSize = New Size(satirPanel.Width - lbl.Left - 10, 0)

        satirPanel.Controls.Add(pic)
        satirPanel.Controls.Add(lbl)
        ' The row takes the taller of the icon bottom (37) or the wrapped label, plus 5.
        satirPanel.Height = Math.Max(pic.Bottom, lbl.Bottom) + 5
        flpListe.Controls.Add(satirPanel)
    End Sub

    Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
        Me.Close()
    End Sub
End Class
