<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormRestoran
    Inherits System.Windows.Forms.Form

    ' Dispose and components are in FormRestoran.MasaTiklamaVeEylemModu.vb.

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents BtnMasaGrupla As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnMasaTasi As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnMasaBirlestir As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnHesapKapat As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnHizliUrunSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnAdisyonEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnMenu As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents LblKayitFormuBasligi As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents pnlButonlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TblButonlar As TableLayoutPanel
    Friend WithEvents Guna2Separator8 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents pnlAyarlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents LblUstBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PicAhciLogo As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2ControlBox2 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents PnlSag As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlBilgi As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents dgvAdisyonDetaylari As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Separator6 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Separator5 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents pnlButon2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Guna2Separator4 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents PnlRezervasyon As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents pnlRezervasyonBilgi As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TlpRezervasyonBilgileri As TableLayoutPanel
    Friend WithEvents LblRezTarihiBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents LblKisiSayisiBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents PnlRezervasyonBaslik As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel1 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2Separator7 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2vScrollBar1 As Guna.UI2.WinForms.Guna2VScrollBar
    Friend WithEvents PnlHizliUrunler As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tmrSidebar As System.Windows.Forms.Timer
End Class
