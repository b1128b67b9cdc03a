Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnYedeklemeAyarlari As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents ImageBtnMusteriYonetimi As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageButtonOtaTipiAyarlari As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageBtnOdaEklendi As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageBtnUrunAyarlari As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageBtnKampanyalar As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageBtnRaporlama As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageButtonHatirlatma As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageButtonBakim As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents imgMuzikCalar As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents imgGiderler As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImgGorselDokum As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents TimerYerelYedek As System.Windows.Forms.Timer
    Friend WithEvents TimerDriveYedek As System.Windows.Forms.Timer
    Friend WithEvents ImgYedekleme As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImgGeriYukle As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImageSifre As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents imageButton365 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents imageButtonRapor As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents bwOdaYukleyici As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmrKartYukleyici As System.Windows.Forms.Timer
    Friend WithEvents notifyIconAnaForm As NotifyIcon
    Friend WithEvents menuAnaFormTepsi As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents tsmiGosterAna As ToolStripMenuItem
    Friend WithEvents tsmiCikisAna As ToolStripMenuItem
    Friend WithEvents ImageButtonResteurant As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnAyarlar As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents PnlDurum As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblToplamOda As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents lblBosOda As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents lblDoluOda As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents lblGirisBekleyen As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblCikisBekleyen As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents LblKapanmamisOda As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents LblTemiz As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents LblDevir As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents BtnToplamOda As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnBosOda As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnDoluOda As Guna.UI2.WinForms.Guna2Button
End Class
