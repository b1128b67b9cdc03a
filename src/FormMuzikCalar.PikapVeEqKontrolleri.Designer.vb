Partial Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    Friend WithEvents menuDonenIsiklar As ToolStripMenuItem
    Friend WithEvents pnlSarkiBilgisiA As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblSarkiBilgisiA As Label
    Friend WithEvents pnlSarkiBilgisiB As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblSarkiBilgisiB As Label
    Friend WithEvents picVolumeIconB As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents picVolumeIconA As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TrackBarVolumeA As Guna.UI2.WinForms.Guna2TrackBar
    Friend WithEvents TrackBarVolumeB As Guna.UI2.WinForms.Guna2TrackBar
    Friend WithEvents CirakB As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlTurntableA As Panel
    Friend WithEvents pnlTurntableB As Panel
    Friend WithEvents pnlSolValueA As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pnlSolValueB As Panel
    Friend WithEvents btnTemizleSag As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnTemizleSol As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents btnMuteAll As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents menuPikapAyarlari As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents CirakA As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmsEqA As ContextMenuStrip
    Friend WithEvents cmsEqB As ContextMenuStrip
    Friend WithEvents tsIsikA As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents tsIsikB As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents menuEqADikeyBar As ToolStripMenuItem
    Friend WithEvents menuEqADairesel As ToolStripMenuItem
    Friend WithEvents menuEqAYumusakKureler As ToolStripMenuItem
    Friend WithEvents menuEqAKristalTepe As ToolStripMenuItem
    Friend WithEvents menuEqAEnerjiHatti As ToolStripMenuItem
    Friend WithEvents menuEqADalgaFormu As ToolStripMenuItem
    Friend WithEvents menuEqADaireselNabiz As ToolStripMenuItem
    Friend WithEvents menuEqAParcaciklar As ToolStripMenuItem
    Friend WithEvents menuEqAVokalOdakli As ToolStripMenuItem
    Friend WithEvents menuEqAKareEko As ToolStripMenuItem
    Friend WithEvents menuEqAKareEko2 As ToolStripMenuItem
    Friend WithEvents menuEqADonenIsiklar As ToolStripMenuItem
    Friend WithEvents menuEqBDikeyBar As ToolStripMenuItem
    Friend WithEvents menuEqBDairesel As ToolStripMenuItem
    Friend WithEvents menuEqBYumusakKureler As ToolStripMenuItem
    Friend WithEvents menuEqBKristalTepe As ToolStripMenuItem
End Class
