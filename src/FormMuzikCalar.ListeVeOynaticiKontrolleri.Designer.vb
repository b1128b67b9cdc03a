Partial Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMuzikEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents ofdMuzikSec As OpenFileDialog
    Friend WithEvents tmrGorsellestirici As Timer
    Friend WithEvents tbCrossfade As Guna.UI2.WinForms.Guna2TrackBar
    Friend WithEvents btnMuzikEkleSag As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents picDeckA As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents picDeckB As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents btnAutoCrossfade As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnEfektleriYonet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cmsGorsellestiriciMenu As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents menuDikeyBar As ToolStripMenuItem
    Friend WithEvents menuDairesel As ToolStripMenuItem
    Friend WithEvents menuYumusakKureler As ToolStripMenuItem
    Friend WithEvents menuEnerjiHatti As ToolStripMenuItem
    Friend WithEvents menuKristalTepe As ToolStripMenuItem
    Friend WithEvents menuDalgaFormu As ToolStripMenuItem
    Friend WithEvents menuVokalOdakli As ToolStripMenuItem
    Friend WithEvents menuParcaciklar As ToolStripMenuItem
    Friend WithEvents menuDaireselNabiz As ToolStripMenuItem
    Friend WithEvents menuKareEko As ToolStripMenuItem
    Friend WithEvents DoubleBufferedListBox1 As DoubleBufferedListBox
    Friend WithEvents menuKareEko2 As ToolStripMenuItem
    Friend WithEvents txtMuzikAraSol As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtMuzikAraSag As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents pnlSecilenEfektler As FlowLayoutPanel
    Friend WithEvents lstMuzikListesiSag As ListBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents picGorsellestirici As PictureBox
    Friend WithEvents BtnYenile As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnSonraki As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnOnceki As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnKaristir As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnOynatDuraklat As Guna.UI2.WinForms.Guna2CircleButton
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tbKonum As Guna.UI2.WinForms.Guna2TrackBar
    Friend WithEvents lblToplamSure As Label
    Friend WithEvents lblMevcutSure As Label
    Friend WithEvents lstMuzikListesi As ListBox
    Friend WithEvents PicCrossFader As Guna.UI2.WinForms.Guna2PictureBox
End Class
