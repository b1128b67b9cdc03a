Partial Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges7 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges8 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges9 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges10 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges11 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges12 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges17 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges18 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges19 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges21 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges22 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges23 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges24 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges25 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges26 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges27 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges28 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges29 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges30 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges31 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges32 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges33 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges34 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges35 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges36 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges37 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges38 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges39 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges40 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormMuzikCalar))
        btnMuzikEkle = New Guna.UI2.WinForms.Guna2Button()
        ofdMuzikSec = New OpenFileDialog()
        cmsGorsellestiriciMenu = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        menuDikeyBar = New ToolStripMenuItem()
        menuDairesel = New ToolStripMenuItem()
        menuYumusakKureler = New ToolStripMenuItem()
        menuEnerjiHatti = New ToolStripMenuItem()
        menuKristalTepe = New ToolStripMenuItem()
        menuDalgaFormu = New ToolStripMenuItem()
        menuVokalOdakli = New ToolStripMenuItem()
        menuParcaciklar = New ToolStripMenuItem()
        menuDaireselNabiz = New ToolStripMenuItem()
        menuKareEko = New ToolStripMenuItem()
        menuKareEko2 = New ToolStripMenuItem()
        menuDonenIsiklar = New ToolStripMenuItem()
        tmrGorsellestirici = New Timer(components)
        btnMuzikEkleSag = New Guna.UI2.WinForms.Guna2Button()
        picDeckA = New Guna.UI2.WinForms.Guna2PictureBox()
        cmsEqA = New ContextMenuStrip(components)
        menuEqADikeyBar = New ToolStripMenuItem()
        menuEqADairesel = New ToolStripMenuItem()
        menuEqAYumusakKureler = New ToolStripMenuItem()
        menuEqAKristalTepe = New ToolStripMenuItem()
        menuEqAEnerjiHatti = New ToolStripMenuItem()
        menuEqADalgaFormu = New ToolStripMenuItem()
        menuEqADaireselNabiz = New ToolStripMenuItem()
        menuEqAParcaciklar = New ToolStripMenuItem()
        menuEqAVokalOdakli = New ToolStripMenuItem()
        menuEqAKareEko = New ToolStripMenuItem()
        menuEqAKareEko2 = New ToolStripMenuItem()
        menuEqADonenIsiklar = New ToolStripMenuItem()
        picDeckB = New Guna.UI2.WinForms.Guna2PictureBox()
        cmsEqB = New ContextMenuStrip(components)
        menuEqBDikeyBar = New ToolStripMenuItem()
        menuEqBDairesel = New ToolStripMenuItem()
        menuEqBYumusakKureler = New ToolStripMenuItem()
        menuEqBKristalTepe = New ToolStripMenuItem()
        menuEqBEnerjiHatti = New ToolStripMenuItem()
        menuEqBDalgaFormu = New ToolStripMenuItem()
        menuEqBDaireselNabiz = New ToolStripMenuItem()
        menuEqBParcaciklar = New ToolStripMenuItem()
        menuEqBVokalOdakli = New ToolStripMenuItem()
        menuEqBKareEko = New ToolStripMenuItem()
        menuEqBKareEko2 = New ToolStripMenuItem()
        menuEqBDonenIsiklar = New ToolStripMenuItem()
        btnAutoCrossfade = New Guna.UI2.WinForms.Guna2Button()
        btnEfektleriYonet = New Guna.UI2.WinForms.Guna2Button()
        txtMuzikAraSol = New Guna.UI2.WinForms.Guna2TextBox()
        txtMuzikAraSag = New Guna.UI2.WinForms.Guna2TextBox()
        pnlSecilenEfektler = New FlowLayoutPanel()
        lstMuzikListesiSag = New ListBox()
        Panel1 = New Panel()
        picGorsellestirici = New PictureBox()
        BtnYenile = New Guna.UI2.WinForms.Guna2ImageButton()
        btnSonraki = New Guna.UI2.WinForms.Guna2ImageButton()
        btnOnceki = New Guna.UI2.WinForms.Guna2ImageButton()
        btnKaristir = New Guna.UI2.WinForms.Guna2ImageButton()
        Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        tbKonum = New Guna.UI2.WinForms.Guna2TrackBar()
        lblToplamSure = New Label()
        lblMevcutSure = New Label()
        btnOynatDuraklat = New Guna.UI2.WinForms.Guna2CircleButton()
        btnTemizleSag = New Guna.UI2.WinForms.Guna2ImageButton()
        lstMuzikListesi = New ListBox()
        PicCrossFader = New Guna.UI2.WinForms.Guna2PictureBox()
        pnlSarkiBilgisiA = New Guna.UI2.WinForms.Guna2Panel()
        lblSarkiBilgisiA = New Label()
        pnlSarkiBilgisiB = New Guna.UI2.WinForms.Guna2Panel()
        lblSarkiBilgisiB = New Label()
        picVolumeIconB = New Guna.UI2.WinForms.Guna2PictureBox()
        picVolumeIconA = New Guna.UI2.WinForms.Guna2PictureBox()
        TrackBarVolumeA = New Guna.UI2.WinForms.Guna2TrackBar()
        TrackBarVolumeB = New Guna.UI2.WinForms.Guna2TrackBar()
        CirakB = New System.ComponentModel.BackgroundWorker()
        pnlTurntableA = New Panel()
        menuPikapAyarlari = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        tsIsikA = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        pnlTurntableB = New Panel()
        tsIsikB = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        pnlSolValueA = New Panel()
        pnlSolValueB = New Panel()
        btnTemizleSol = New Guna.UI2.WinForms.Guna2ImageButton()
        btnMuteAll = New Guna.UI2.WinForms.Guna2ImageButton()
        CirakA = New System.ComponentModel.BackgroundWorker()
        bwPlaylistLoader = New System.ComponentModel.BackgroundWorker()
        tmrArkaPlanYukleyici = New Timer(components)
        notifyIconMuzikCalar = New NotifyIcon(components)
        cmsNotifyIcon = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        tsmiGoster = New ToolStripMenuItem()
        tsmiCikis = New ToolStripMenuItem()
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        cmsGorsellestiriciMenu.SuspendLayout()
        CType(picDeckA, ComponentModel.ISupportInitialize).BeginInit()
        cmsEqA.SuspendLayout()
        CType(picDeckB, ComponentModel.ISupportInitialize).BeginInit()
        cmsEqB.SuspendLayout()
        Panel1.SuspendLayout()
        CType(picGorsellestirici, ComponentModel.ISupportInitialize).BeginInit()
        Guna2Panel1.SuspendLayout()
        CType(PicCrossFader, ComponentModel.ISupportInitialize).BeginInit()
        pnlSarkiBilgisiA.SuspendLayout()
        pnlSarkiBilgisiB.SuspendLayout()
        CType(picVolumeIconB, ComponentModel.ISupportInitialize).BeginInit()
        CType(picVolumeIconA, ComponentModel.ISupportInitialize).BeginInit()
        pnlTurntableA.SuspendLayout()
        pnlTurntableB.SuspendLayout()
        pnlSolValueA.SuspendLayout()
        pnlSolValueB.SuspendLayout()
        cmsNotifyIcon.SuspendLayout()
        SuspendLayout()
        ' 
        ' btnMuzikEkle
        ' 
        btnMuzikEkle.BackColor = Color.Transparent
        btnMuzikEkle.BorderColor = Color.Lime
        btnMuzikEkle.BorderRadius = 10
        btnMuzikEkle.BorderThickness = 2
        btnMuzikEkle.CustomizableEdges = CustomizableEdges1
        btnMuzikEkle.DisabledState.BorderColor = Color.DarkGray
        btnMuzikEkle.DisabledState.CustomBorderColor = Color.DarkGray
        btnMuzikEkle.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnMuzikEkle.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnMuzikEkle.FillColor = Color.Black
        btnMuzikEkle.Font = New Font("Segoe UI", 9F)
        btnMuzikEkle.ForeColor = Color.Lime
        btnMuzikEkle.Location = New Point(12, 9)
        btnMuzikEkle.Name = "btnMuzikEkle"
        btnMuzikEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        btnMuzikEkle.Size = New Size(60, 35)
        btnMuzikEkle.TabIndex = 1
        btnMuzikEkle.Text = "Müzik Ekle"
        ' 
        ' ofdMuzikSec
        ' 
        ofdMuzikSec.FileName = "Bir klasör seçiniz"
        ' 
        ' cmsGorsellestiriciMenu
        ' 
        cmsGorsellestiriciMenu.Items.AddRange(New ToolStripItem() {menuDikeyBar, menuDairesel, menuYumusakKureler, menuEnerjiHatti, menuKristalTepe, menuDalgaFormu, menuVokalOdakli, menuParcaciklar, menuDaireselNabiz, menuKareEko, menuKareEko2, menuDonenIsiklar})
        cmsGorsellestiriciMenu.Name = "cmsGorsellestiriciMenu"
        cmsGorsellestiriciMenu.RenderStyle.ArrowColor = Color.FromArgb(CByte(151), CByte(143), CByte(255))
        cmsGorsellestiriciMenu.RenderStyle.BorderColor = Color.Gainsboro
        cmsGorsellestiriciMenu.RenderStyle.ColorTable = Nothing
        cmsGorsellestiriciMenu.RenderStyle.RoundedEdges = True
        cmsGorsellestiriciMenu.RenderStyle.SelectionArrowColor = Color.White
        cmsGorsellestiriciMenu.RenderStyle.SelectionBackColor = Color.FromArgb(CByte(100), CByte(88), CByte(255))
        cmsGorsellestiriciMenu.RenderStyle.SelectionForeColor = Color.White
        cmsGorsellestiriciMenu.RenderStyle.SeparatorColor = Color.Gainsboro
        cmsGorsellestiriciMenu.RenderStyle.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        cmsGorsellestiriciMenu.Size = New Size(164, 268)
        ' 
        ' menuDikeyBar
        ' 
        menuDikeyBar.Image = My.Resources.Resources.verticalbar
        menuDikeyBar.Name = "menuDikeyBar"
        menuDikeyBar.Size = New Size(163, 22)
        menuDikeyBar.Text = "Dikey Bar"
        ' 
        ' menuDairesel
        ' 
        menuDairesel.Image = My.Resources.Resources.circular_chart
        menuDairesel.Name = "menuDairesel"
        menuDairesel.Size = New Size(163, 22)
        menuDairesel.Text = "Dairesel"
        ' 
        ' menuYumusakKureler
        ' 
        menuYumusakKureler.Image = My.Resources.Resources.kure
        menuYumusakKureler.Name = "menuYumusakKureler"
        menuYumusakKureler.Size = New Size(163, 22)
        menuYumusakKureler.Text = "Yumuşak Küreler"
        ' 
        ' menuEnerjiHatti
        ' 
        menuEnerjiHatti.Image = My.Resources.Resources.power_line
        menuEnerjiHatti.Name = "menuEnerjiHatti"
        menuEnerjiHatti.Size = New Size(163, 22)
        menuEnerjiHatti.Text = "Enerji Hattı"
        ' 
        ' menuKristalTepe
        ' 
        menuKristalTepe.Image = My.Resources.Resources.crystal
        menuKristalTepe.Name = "menuKristalTepe"
        menuKristalTepe.Size = New Size(163, 22)
        menuKristalTepe.Text = "Kristal Tepeler"
        ' 
        ' menuDalgaFormu
        ' 
        menuDalgaFormu.Image = My.Resources.Resources.sound_wave__1_
        menuDalgaFormu.Name = "menuDalgaFormu"
        menuDalgaFormu.Size = New Size(163, 22)
        menuDalgaFormu.Text = "Ses Dalgası"
        ' 
        ' menuVokalOdakli
        ' 
        menuVokalOdakli.Image = My.Resources.Resources.vertical_bars
        menuVokalOdakli.Name = "menuVokalOdakli"
        menuVokalOdakli.Size = New Size(163, 22)
        menuVokalOdakli.Text = "Vokal Odaklı"
        ' 
        ' menuParcaciklar
        ' 
        menuParcaciklar.Image = My.Resources.Resources.particles
        menuParcaciklar.Name = "menuParcaciklar"
        menuParcaciklar.Size = New Size(163, 22)
        menuParcaciklar.Text = "Parçacıklar"
        ' 
        ' menuDaireselNabiz
        ' 
        menuDaireselNabiz.Image = My.Resources.Resources.circle
        menuDaireselNabiz.Name = "menuDaireselNabiz"
        menuDaireselNabiz.Size = New Size(163, 22)
        menuDaireselNabiz.Text = "Dairesel Nabız"
        ' 
        ' menuKareEko
        ' 
        menuKareEko.Image = My.Resources.Resources.equalizer
        menuKareEko.Name = "menuKareEko"
        menuKareEko.Size = New Size(163, 22)
        menuKareEko.Text = "KareEko"
        ' 
        ' menuKareEko2
        ' 
        menuKareEko2.Image = My.Resources.Resources.equalizerMin
        menuKareEko2.Name = "menuKareEko2"
        menuKareEko2.Size = New Size(163, 22)
        menuKareEko2.Text = "KareEkoMin"
        ' 
        ' menuDonenIsiklar
        ' 
        menuDonenIsiklar.Image = My.Resources.Resources.filters
        menuDonenIsiklar.Name = "menuDonenIsiklar"
        menuDonenIsiklar.Size = New Size(163, 22)
        menuDonenIsiklar.Text = "Dönen Işıklar"
        ' 
        ' tmrGorsellestirici
        ' 
        tmrGorsellestirici.Interval = 50
        ' 
        ' btnMuzikEkleSag
        ' 
        btnMuzikEkleSag.BackColor = Color.Transparent
        btnMuzikEkleSag.BorderColor = Color.Lime
        btnMuzikEkleSag.BorderRadius = 10
        btnMuzikEkleSag.BorderThickness = 2
        btnMuzikEkleSag.CustomizableEdges = CustomizableEdges3
        btnMuzikEkleSag.DisabledState.BorderColor = Color.DarkGray
        btnMuzikEkleSag.DisabledState.CustomBorderColor = Color.DarkGray
        btnMuzikEkleSag.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnMuzikEkleSag.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnMuzikEkleSag.FillColor = Color.Black
        btnMuzikEkleSag.Font = New Font("Segoe UI", 9F)
        btnMuzikEkleSag.ForeColor = Color.Lime
        btnMuzikEkleSag.Location = New Point(404, 9)
        btnMuzikEkleSag.Name = "btnMuzikEkleSag"
        btnMuzikEkleSag.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        btnMuzikEkleSag.Size = New Size(60, 35)
        btnMuzikEkleSag.TabIndex = 20
        btnMuzikEkleSag.Text = "Müzik Ekle"
        ' 
        ' picDeckA
        ' 
        picDeckA.BackColor = Color.Transparent
        picDeckA.BorderRadius = 10
        picDeckA.ContextMenuStrip = cmsEqA
        picDeckA.CustomizableEdges = CustomizableEdges5
        picDeckA.FillColor = Color.Black
        picDeckA.Image = My.Resources.Resources.equalizer
        picDeckA.ImageRotate = 0F
        picDeckA.Location = New Point(17, 18)
        picDeckA.Name = "picDeckA"
        picDeckA.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        picDeckA.Size = New Size(125, 120)
        picDeckA.SizeMode = PictureBoxSizeMode.Zoom
        picDeckA.TabIndex = 21
        picDeckA.TabStop = False
        ' 
        ' cmsEqA
        ' 
        cmsEqA.Items.AddRange(New ToolStripItem() {menuEqADikeyBar, menuEqADairesel, menuEqAYumusakKureler, menuEqAKristalTepe, menuEqAEnerjiHatti, menuEqADalgaFormu, menuEqADaireselNabiz, menuEqAParcaciklar, menuEqAVokalOdakli, menuEqAKareEko, menuEqAKareEko2, menuEqADonenIsiklar})
        cmsEqA.Name = "cmsEqA"
        cmsEqA.Size = New Size(164, 268)
        ' 
        ' menuEqADikeyBar
        ' 
        menuEqADikeyBar.Image = My.Resources.Resources.verticalbar
        menuEqADikeyBar.Name = "menuEqADikeyBar"
        menuEqADikeyBar.Size = New Size(163, 22)
        menuEqADikeyBar.Text = "Dikey Bar"
        ' 
        ' menuEqADairesel
        ' 
        menuEqADairesel.Image = My.Resources.Resources.circular_chart
        menuEqADairesel.Name = "menuEqADairesel"
        menuEqADairesel.Size = New Size(163, 22)
        menuEqADairesel.Text = "Dairesel"
        ' 
        ' menuEqAYumusakKureler
        ' 
        menuEqAYumusakKureler.Image = My.Resources.Resources.kure
        menuEqAYumusakKureler.Name = "menuEqAYumusakKureler"
        menuEqAYumusakKureler.Size = New Size(163, 22)
        menuEqAYumusakKureler.Text = "Yumusak Kureler"
        ' 
        ' menuEqAKristalTepe
        ' 
        menuEqAKristalTepe.Image = My.Resources.Resources.crystal
        menuEqAKristalTepe.Name = "menuEqAKristalTepe"
        menuEqAKristalTepe.Size = New Size(163, 22)
        menuEqAKristalTepe.Text = "Kristal Tepe"
        ' 
        ' menuEqAEnerjiHatti
        ' 
        menuEqAEnerjiHatti.Image = My.Resources.Resources.power_line
        menuEqAEnerjiHatti.Name = "menuEqAEnerjiHatti"
        menuEqAEnerjiHatti.Size = New Size(163, 22)
        menuEqAEnerjiHatti.Text = "Enerji Hatti"
        ' 
        ' menuEqADalgaFormu
        ' 
        menuEqADalgaFormu.Image = My.Resources.Resources.sound_wave__1_
        menuEqADalgaFormu.Name = "menuEqADalgaFormu"
        menuEqADalgaFormu.Size = New Size(163, 22)
        menuEqADalgaFormu.Text = "Dalga Formu"
        ' 
        ' menuEqADaireselNabiz
        ' 
        menuEqADaireselNabiz.Image = My.Resources.Resources.circle
        menuEqADaireselNabiz.Name = "menuEqADaireselNabiz"
        menuEqADaireselNabiz.Size = New Size(163, 22)
        menuEqADaireselNabiz.Text = "Dairesel Nabiz"
        ' 
        ' menuEqAParcaciklar
        ' 
        menuEqAParcaciklar.Image = My.Resources.Resources.particles
        menuEqAParcaciklar.Name = "menuEqAParcaciklar"
        menuEqAParcaciklar.Size = New Size(163, 22)
        menuEqAParcaciklar.Text = "Parcaciklar"
        ' 
        ' menuEqAVokalOdakli
        ' 
        menuEqAVokalOdakli.Image = My.Resources.Resources.vertical_bars
        menuEqAVokalOdakli.Name = "menuEqAVokalOdakli"
        menuEqAVokalOdakli.Size = New Size(163, 22)
        menuEqAVokalOdakli.Text = "Vokal Odakli"
        ' 
        ' menuEqAKareEko
        ' 
        menuEqAKareEko.Image = My.Resources.Resources.equalizerMin
        menuEqAKareEko.Name = "menuEqAKareEko"
        menuEqAKareEko.Size = New Size(163, 22)
        menuEqAKareEko.Text = "Kare Eko"
        ' 
        ' menuEqAKareEko2
        ' 
        menuEqAKareEko2.Image = My.Resources.Resources.equalizer
        menuEqAKareEko2.Name = "menuEqAKareEko2"
        menuEqAKareEko2.Size = New Size(163, 22)
        menuEqAKareEko2.Text = "Kare Eko2"
        ' 
        ' menuEqADonenIsiklar
        ' 
        menuEqADonenIsiklar.Image = My.Resources.Resources.filters
        menuEqADonenIsiklar.Name = "menuEqADonenIsiklar"
        menuEqADonenIsiklar.Size = New Size(163, 22)
        menuEqADonenIsiklar.Text = "Donen Isiklar"
        ' 
        ' picDeckB
        ' 
        picDeckB.BackColor = Color.Transparent
        picDeckB.BorderRadius = 10
        picDeckB.ContextMenuStrip = cmsEqB
        picDeckB.CustomizableEdges = CustomizableEdges7
        picDeckB.FillColor = Color.Black
        picDeckB.Image = My.Resources.Resources.equalizer
        picDeckB.ImageRotate = 0F
        picDeckB.Location = New Point(1075, 18)
        picDeckB.Name = "picDeckB"
        picDeckB.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        picDeckB.Size = New Size(125, 120)
        picDeckB.SizeMode = PictureBoxSizeMode.Zoom
        picDeckB.TabIndex = 22
        picDeckB.TabStop = False
        ' 
        ' cmsEqB
        ' 
        cmsEqB.Items.AddRange(New ToolStripItem() {menuEqBDikeyBar, menuEqBDairesel, menuEqBYumusakKureler, menuEqBKristalTepe, menuEqBEnerjiHatti, menuEqBDalgaFormu, menuEqBDaireselNabiz, menuEqBParcaciklar, menuEqBVokalOdakli, menuEqBKareEko, menuEqBKareEko2, menuEqBDonenIsiklar})
        cmsEqB.Name = "cmsEqB"
        cmsEqB.Size = New Size(164, 268)
        ' 
        ' menuEqBDikeyBar
        ' 
        menuEqBDikeyBar.Image = My.Resources.Resources.verticalbar
        menuEqBDikeyBar.Name = "menuEqBDikeyBar"
        menuEqBDikeyBar.Size = New Size(163, 22)
        menuEqBDikeyBar.Text = "Dikey Bar"
        ' 
        ' menuEqBDairesel
        ' 
        menuEqBDairesel.Image = My.Resources.Resources.circular_chart
        menuEqBDairesel.Name = "menuEqBDairesel"
        menuEqBDairesel.Size = New Size(163, 22)
        menuEqBDairesel.Text = "Dairesel"
        ' 
        ' menuEqBYumusakKureler
        ' 
        menuEqBYumusakKureler.Image = My.Resources.Resources.kure
        menuEqBYumusakKureler.Name = "menuEqBYumusakKureler"
        menuEqBYumusakKureler.Size = New Size(163, 22)
        menuEqBYumusakKureler.Text = "Yumusak Kureler"
        ' 
        ' menuEqBKristalTepe
        ' 
        menuEqBKristalTepe.Image = My.Resources.Resources.crystal
        menuEqBKristalTepe.Name = "menuEqBKristalTepe"
        menuEqBKristalTepe.Size = New Size(163, 22)
        menuEqBKristalTepe.Text = "Kristal Tepe"
        ' 
        ' menuEqBEnerjiHatti
        ' 
        menuEqBEnerjiHatti.Image = My.Resources.Resources.power_line
        menuEqBEnerjiHatti.Name = "menuEqBEnerjiHatti"
        menuEqBEnerjiHatti.Size = New Size(163, 22)
        menuEqBEnerjiHatti.Text = "Enerji Hatti"
        ' 
        ' menuEqBDalgaFormu
        ' 
        menuEqBDalgaFormu.Image = My.Resources.Resources.sound_wave__1_
        menuEqBDalgaFormu.Name = "menuEqBDalgaFormu"
        menuEqBDalgaFormu.Size = New Size(163, 22)
        menuEqBDalgaFormu.Text = "Dalga Formu"
        ' 
        ' menuEqBDaireselNabiz
        ' 
        menuEqBDaireselNabiz.Image = My.Resources.Resources.circle
        menuEqBDaireselNabiz.Name = "menuEqBDaireselNabiz"
        menuEqBDaireselNabiz.Size = New Size(163, 22)
        menuEqBDaireselNabiz.Text = "Dairese Nabiz"
        ' 
        ' menuEqBParcaciklar
        ' 
        menuEqBParcaciklar.Image = My.Resources.Resources.particles
        menuEqBParcaciklar.Name = "menuEqBParcaciklar"
        menuEqBParcaciklar.Size = New Size(163, 22)
        menuEqBParcaciklar.Text = "Parcaciklar"
        ' 
        ' menuEqBVokalOdakli
        ' 
        menuEqBVokalOdakli.Image = My.Resources.Resources.vertical_bars
        menuEqBVokalOdakli.Name = "menuEqBVokalOdakli"
        menuEqBVokalOdakli.Size = New Size(163, 22)
        menuEqBVokalOdakli.Text = "Vokal Odakli"
        ' 
        ' menuEqBKareEko
        ' 
        menuEqBKareEko.Image = My.Resources.Resources.equalizerMin
        menuEqBKareEko.Name = "menuEqBKareEko"
        menuEqBKareEko.Size = New Size(163, 22)
        menuEqBKareEko.Text = "KareEko"
        ' 
        ' menuEqBKareEko2
        ' 
        menuEqBKareEko2.Image = My.Resources.Resources.equalizer
        menuEqBKareEko2.Name = "menuEqBKareEko2"
        menuEqBKareEko2.Size = New Size(163, 22)
        menuEqBKareEko2.Text = "Kare Eko2"
        ' 
        ' menuEqBDonenIsiklar
        ' 
        menuEqBDonenIsiklar.Image = My.Resources.Resources.filters
        menuEqBDonenIsiklar.Name = "menuEqBDonenIsiklar"
        menuEqBDonenIsiklar.Size = New Size(163, 22)
        menuEqBDonenIsiklar.Text = "Donen Isiklar"
        ' 
        ' btnAutoCrossfade
        ' 
        btnAutoCrossfade.BackColor = Color.Transparent
        btnAutoCrossfade.BorderColor = Color.Lime
        btnAutoCrossfade.BorderRadius = 10
        btnAutoCrossfade.BorderThickness = 2
        btnAutoCrossfade.CustomizableEdges = CustomizableEdges9
        btnAutoCrossfade.DisabledState.BorderColor = Color.DarkGray
        btnAutoCrossfade.DisabledState.CustomBorderColor = Color.DarkGray
        btnAutoCrossfade.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnAutoCrossfade.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnAutoCrossfade.FillColor = Color.Black
        btnAutoCrossfade.Font = New Font("Segoe UI", 9F)
        btnAutoCrossfade.ForeColor = Color.Lime
        btnAutoCrossfade.Location = New Point(423, 300)
        btnAutoCrossfade.Name = "btnAutoCrossfade"
        btnAutoCrossfade.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        btnAutoCrossfade.Size = New Size(55, 34)
        btnAutoCrossfade.TabIndex = 28
        btnAutoCrossfade.Text = "Auto"
        ' 
        ' btnEfektleriYonet
        ' 
        btnEfektleriYonet.BackColor = Color.Transparent
        btnEfektleriYonet.BorderRadius = 5
        btnEfektleriYonet.CustomizableEdges = CustomizableEdges11
        btnEfektleriYonet.DisabledState.BorderColor = Color.DarkGray
        btnEfektleriYonet.DisabledState.CustomBorderColor = Color.DarkGray
        btnEfektleriYonet.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnEfektleriYonet.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnEfektleriYonet.FillColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        btnEfektleriYonet.Font = New Font("Segoe UI", 9F)
        btnEfektleriYonet.ForeColor = Color.White
        btnEfektleriYonet.Image = My.Resources.Resources.harmony
        btnEfektleriYonet.ImageOffset = New Point(20, -20)
        btnEfektleriYonet.ImageSize = New Size(50, 50)
        btnEfektleriYonet.Location = New Point(371, 374)
        btnEfektleriYonet.Name = "btnEfektleriYonet"
        btnEfektleriYonet.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        btnEfektleriYonet.Size = New Size(86, 121)
        btnEfektleriYonet.TabIndex = 35
        btnEfektleriYonet.Text = "Efektleri Yönet"
        btnEfektleriYonet.TextOffset = New Point(-15, 25)
        ' 
        ' txtMuzikAraSol
        ' 
        txtMuzikAraSol.BackColor = Color.Transparent
        txtMuzikAraSol.BorderColor = Color.Empty
        txtMuzikAraSol.BorderThickness = 0
        txtMuzikAraSol.CustomizableEdges = CustomizableEdges13
        txtMuzikAraSol.DefaultText = ""
        txtMuzikAraSol.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtMuzikAraSol.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtMuzikAraSol.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtMuzikAraSol.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtMuzikAraSol.FillColor = Color.Transparent
        txtMuzikAraSol.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtMuzikAraSol.Font = New Font("Segoe UI", 9F)
        txtMuzikAraSol.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtMuzikAraSol.Location = New Point(16, 228)
        txtMuzikAraSol.Name = "txtMuzikAraSol"
        txtMuzikAraSol.PlaceholderForeColor = Color.Lime
        txtMuzikAraSol.PlaceholderText = "Parça ara..."
        txtMuzikAraSol.SelectedText = ""
        txtMuzikAraSol.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        txtMuzikAraSol.Size = New Size(95, 35)
        txtMuzikAraSol.TabIndex = 44
        ' 
        ' txtMuzikAraSag
        ' 
        txtMuzikAraSag.BorderColor = Color.Empty
        txtMuzikAraSag.BorderThickness = 0
        txtMuzikAraSag.CustomizableEdges = CustomizableEdges15
        txtMuzikAraSag.DefaultText = ""
        txtMuzikAraSag.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtMuzikAraSag.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtMuzikAraSag.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtMuzikAraSag.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtMuzikAraSag.FillColor = Color.Transparent
        txtMuzikAraSag.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtMuzikAraSag.Font = New Font("Segoe UI", 9F)
        txtMuzikAraSag.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtMuzikAraSag.Location = New Point(1107, 228)
        txtMuzikAraSag.Name = "txtMuzikAraSag"
        txtMuzikAraSag.PlaceholderForeColor = Color.Lime
        txtMuzikAraSag.PlaceholderText = "Parça ara..."
        txtMuzikAraSag.SelectedText = ""
        txtMuzikAraSag.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        txtMuzikAraSag.Size = New Size(95, 35)
        txtMuzikAraSag.TabIndex = 45
        ' 
        ' pnlSecilenEfektler
        ' 
        pnlSecilenEfektler.BackColor = Color.Transparent
        pnlSecilenEfektler.BorderStyle = BorderStyle.FixedSingle
        pnlSecilenEfektler.Location = New Point(464, 374)
        pnlSecilenEfektler.Name = "pnlSecilenEfektler"
        pnlSecilenEfektler.Size = New Size(387, 122)
        pnlSecilenEfektler.TabIndex = 46
        ' 
        ' lstMuzikListesiSag
        ' 
        lstMuzikListesiSag.BackColor = Color.Black
        lstMuzikListesiSag.BorderStyle = BorderStyle.None
        lstMuzikListesiSag.ForeColor = Color.Lime
        lstMuzikListesiSag.FormattingEnabled = True
        lstMuzikListesiSag.ItemHeight = 15
        lstMuzikListesiSag.Location = New Point(880, 16)
        lstMuzikListesiSag.Name = "lstMuzikListesiSag"
        lstMuzikListesiSag.Size = New Size(165, 225)
        lstMuzikListesiSag.TabIndex = 47
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.Transparent
        Panel1.Controls.Add(picGorsellestirici)
        Panel1.Controls.Add(BtnYenile)
        Panel1.Controls.Add(btnSonraki)
        Panel1.Controls.Add(btnOnceki)
        Panel1.Controls.Add(btnKaristir)
        Panel1.Controls.Add(Guna2Panel1)
        Panel1.Location = New Point(368, 19)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(483, 258)
        Panel1.TabIndex = 15
        ' 
        ' picGorsellestirici
        ' 
        picGorsellestirici.BackColor = Color.Black
        picGorsellestirici.ContextMenuStrip = cmsGorsellestiriciMenu
        picGorsellestirici.Dock = DockStyle.Top
        picGorsellestirici.Image = My.Resources.Resources.sound_wave
        picGorsellestirici.Location = New Point(0, 0)
        picGorsellestirici.Name = "picGorsellestirici"
        picGorsellestirici.Size = New Size(483, 168)
        picGorsellestirici.SizeMode = PictureBoxSizeMode.Zoom
        picGorsellestirici.TabIndex = 7
        picGorsellestirici.TabStop = False
        ' 
        ' BtnYenile
        ' 
        BtnYenile.CheckedState.Image = My.Resources.Resources.repeatChecked
        BtnYenile.CheckedState.ImageSize = New Size(18, 18)
        BtnYenile.HoverState.Image = My.Resources.Resources.repeatChecked
        BtnYenile.HoverState.ImageSize = New Size(18, 18)
        BtnYenile.Image = My.Resources.Resources.repeat
        BtnYenile.ImageOffset = New Point(0, 0)
        BtnYenile.ImageRotate = 0F
        BtnYenile.ImageSize = New Size(20, 20)
        BtnYenile.Location = New Point(303, 188)
        BtnYenile.Name = "BtnYenile"
        BtnYenile.PressedState.Image = My.Resources.Resources.repeatChecked
        BtnYenile.PressedState.ImageSize = New Size(18, 18)
        BtnYenile.ShadowDecoration.CustomizableEdges = CustomizableEdges17
        BtnYenile.Size = New Size(25, 25)
        BtnYenile.TabIndex = 14
        ' 
        ' btnSonraki
        ' 
        btnSonraki.CheckedState.Image = My.Resources.Resources.sufle2
        btnSonraki.CheckedState.ImageSize = New Size(18, 18)
        btnSonraki.HoverState.ImageSize = New Size(18, 18)
        btnSonraki.Image = My.Resources.Resources._next
        btnSonraki.ImageOffset = New Point(0, 0)
        btnSonraki.ImageRotate = 0F
        btnSonraki.ImageSize = New Size(20, 20)
        btnSonraki.Location = New Point(269, 188)
        btnSonraki.Name = "btnSonraki"
        btnSonraki.PressedState.Image = My.Resources.Resources._next
        btnSonraki.PressedState.ImageSize = New Size(18, 18)
        btnSonraki.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        btnSonraki.Size = New Size(25, 25)
        btnSonraki.TabIndex = 14
        ' 
        ' btnOnceki
        ' 
        btnOnceki.CheckedState.Image = My.Resources.Resources.sufle2
        btnOnceki.CheckedState.ImageSize = New Size(18, 18)
        btnOnceki.HoverState.ImageSize = New Size(18, 18)
        btnOnceki.Image = My.Resources.Resources.pre
        btnOnceki.ImageOffset = New Point(0, 0)
        btnOnceki.ImageRotate = 0F
        btnOnceki.ImageSize = New Size(20, 20)
        btnOnceki.Location = New Point(190, 188)
        btnOnceki.Name = "btnOnceki"
        btnOnceki.PressedState.Image = My.Resources.Resources.pre
        btnOnceki.PressedState.ImageSize = New Size(18, 18)
        btnOnceki.ShadowDecoration.CustomizableEdges = CustomizableEdges19
        btnOnceki.Size = New Size(25, 25)
        btnOnceki.TabIndex = 14
        ' 
        ' btnKaristir
        ' 
        btnKaristir.CheckedState.Image = My.Resources.Resources.shuffleChecked
        btnKaristir.CheckedState.ImageSize = New Size(18, 18)
        btnKaristir.HoverState.Image = My.Resources.Resources.shuffleChecked
        btnKaristir.HoverState.ImageSize = New Size(18, 18)
        btnKaristir.Image = My.Resources.Resources.shuffle
        btnKaristir.ImageOffset = New Point(0, 0)
        btnKaristir.ImageRotate = 0F
        btnKaristir.ImageSize = New Size(20, 20)
        btnKaristir.Location = New Point(159, 188)
        btnKaristir.Name = "btnKaristir"
        btnKaristir.PressedState.Image = My.Resources.Resources.shuffleChecked
        btnKaristir.PressedState.ImageSize = New Size(18, 18)
        btnKaristir.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        btnKaristir.Size = New Size(25, 25)
        btnKaristir.TabIndex = 14
        ' 
        ' Guna2Panel1
        ' 
        Guna2Panel1.Controls.Add(tbKonum)
        Guna2Panel1.Controls.Add(lblToplamSure)
        Guna2Panel1.Controls.Add(lblMevcutSure)
        Guna2Panel1.Controls.Add(btnOynatDuraklat)
        Guna2Panel1.Controls.Add(btnMuzikEkle)
        Guna2Panel1.Controls.Add(btnMuzikEkleSag)
        Guna2Panel1.CustomizableEdges = CustomizableEdges21
        Guna2Panel1.Location = New Point(3, 171)
        Guna2Panel1.Name = "Guna2Panel1"
        Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Guna2Panel1.Size = New Size(477, 87)
        Guna2Panel1.TabIndex = 12
        ' 
        ' tbKonum
        ' 
        tbKonum.Location = New Point(91, 50)
        tbKonum.Name = "tbKonum"
        tbKonum.Size = New Size(300, 23)
        tbKonum.TabIndex = 9
        tbKonum.ThumbColor = Color.FromArgb(CByte(160), CByte(113), CByte(255))
        tbKonum.Value = 0
        ' 
        ' lblToplamSure
        ' 
        lblToplamSure.AutoSize = True
        lblToplamSure.ForeColor = Color.Lime
        lblToplamSure.Location = New Point(401, 54)
        lblToplamSure.Name = "lblToplamSure"
        lblToplamSure.Size = New Size(34, 15)
        lblToplamSure.TabIndex = 11
        lblToplamSure.Text = "00:00"
        ' 
        ' lblMevcutSure
        ' 
        lblMevcutSure.AutoSize = True
        lblMevcutSure.ForeColor = Color.Lime
        lblMevcutSure.Location = New Point(52, 54)
        lblMevcutSure.Name = "lblMevcutSure"
        lblMevcutSure.Size = New Size(34, 15)
        lblMevcutSure.TabIndex = 10
        lblMevcutSure.Text = "00:00"
        ' 
        ' btnOynatDuraklat
        ' 
        btnOynatDuraklat.BorderColor = Color.Empty
        btnOynatDuraklat.DisabledState.BorderColor = Color.DarkGray
        btnOynatDuraklat.DisabledState.CustomBorderColor = Color.DarkGray
        btnOynatDuraklat.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnOynatDuraklat.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnOynatDuraklat.FillColor = Color.Transparent
        btnOynatDuraklat.Font = New Font("Segoe UI", 9F)
        btnOynatDuraklat.ForeColor = Color.Transparent
        btnOynatDuraklat.HoverState.BorderColor = Color.Transparent
        btnOynatDuraklat.HoverState.CustomBorderColor = Color.Transparent
        btnOynatDuraklat.HoverState.FillColor = Color.Transparent
        btnOynatDuraklat.HoverState.ForeColor = Color.Transparent
        btnOynatDuraklat.Image = My.Resources.Resources.play_button
        btnOynatDuraklat.ImageSize = New Size(40, 40)
        btnOynatDuraklat.Location = New Point(216, 7)
        btnOynatDuraklat.Margin = New Padding(0)
        btnOynatDuraklat.Name = "btnOynatDuraklat"
        btnOynatDuraklat.PressedColor = Color.Transparent
        btnOynatDuraklat.ShadowDecoration.CustomizableEdges = CustomizableEdges23
        btnOynatDuraklat.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        btnOynatDuraklat.Size = New Size(45, 45)
        btnOynatDuraklat.TabIndex = 13
        ' 
        ' btnTemizleSag
        ' 
        btnTemizleSag.BackColor = Color.Transparent
        btnTemizleSag.CheckedState.ImageSize = New Size(24, 24)
        btnTemizleSag.HoverState.ImageSize = New Size(19, 19)
        btnTemizleSag.Image = My.Resources.Resources.temizle
        btnTemizleSag.ImageOffset = New Point(0, 0)
        btnTemizleSag.ImageRotate = 0F
        btnTemizleSag.ImageSize = New Size(24, 24)
        btnTemizleSag.Location = New Point(1075, 229)
        btnTemizleSag.Name = "btnTemizleSag"
        btnTemizleSag.PressedState.ImageSize = New Size(24, 24)
        btnTemizleSag.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        btnTemizleSag.Size = New Size(32, 32)
        btnTemizleSag.TabIndex = 15
        ' 
        ' lstMuzikListesi
        ' 
        lstMuzikListesi.BackColor = Color.Black
        lstMuzikListesi.BorderStyle = BorderStyle.None
        lstMuzikListesi.ForeColor = Color.Lime
        lstMuzikListesi.FormattingEnabled = True
        lstMuzikListesi.ItemHeight = 15
        lstMuzikListesi.Location = New Point(176, 16)
        lstMuzikListesi.Name = "lstMuzikListesi"
        lstMuzikListesi.Size = New Size(165, 225)
        lstMuzikListesi.TabIndex = 48
        ' 
        ' PicCrossFader
        ' 
        PicCrossFader.BackColor = Color.Transparent
        PicCrossFader.CustomizableEdges = CustomizableEdges25
        PicCrossFader.FillColor = Color.Transparent
        PicCrossFader.ImageRotate = 0F
        PicCrossFader.Location = New Point(486, 300)
        PicCrossFader.Name = "PicCrossFader"
        PicCrossFader.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        PicCrossFader.Size = New Size(249, 34)
        PicCrossFader.TabIndex = 56
        PicCrossFader.TabStop = False
        ' 
        ' pnlSarkiBilgisiA
        ' 
        pnlSarkiBilgisiA.BackColor = Color.Black
        pnlSarkiBilgisiA.BorderColor = Color.White
        pnlSarkiBilgisiA.BorderRadius = 10
        pnlSarkiBilgisiA.BorderThickness = 2
        pnlSarkiBilgisiA.Controls.Add(lblSarkiBilgisiA)
        pnlSarkiBilgisiA.CustomizableEdges = CustomizableEdges27
        pnlSarkiBilgisiA.ForeColor = Color.Black
        pnlSarkiBilgisiA.Location = New Point(28, 178)
        pnlSarkiBilgisiA.Name = "pnlSarkiBilgisiA"
        pnlSarkiBilgisiA.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        pnlSarkiBilgisiA.Size = New Size(73, 35)
        pnlSarkiBilgisiA.TabIndex = 57
        ' 
        ' lblSarkiBilgisiA
        ' 
        lblSarkiBilgisiA.AutoSize = True
        lblSarkiBilgisiA.BackColor = Color.Transparent
        lblSarkiBilgisiA.Font = New Font("Microsoft Sans Serif", 15F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblSarkiBilgisiA.ForeColor = Color.Lime
        lblSarkiBilgisiA.Location = New Point(3, 5)
        lblSarkiBilgisiA.Name = "lblSarkiBilgisiA"
        lblSarkiBilgisiA.Size = New Size(63, 25)
        lblSarkiBilgisiA.TabIndex = 0
        lblSarkiBilgisiA.Text = "Parça"
        lblSarkiBilgisiA.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' pnlSarkiBilgisiB
        ' 
        pnlSarkiBilgisiB.BackColor = Color.Black
        pnlSarkiBilgisiB.BorderColor = Color.White
        pnlSarkiBilgisiB.BorderRadius = 10
        pnlSarkiBilgisiB.BorderThickness = 2
        pnlSarkiBilgisiB.Controls.Add(lblSarkiBilgisiB)
        pnlSarkiBilgisiB.CustomizableEdges = CustomizableEdges29
        pnlSarkiBilgisiB.Location = New Point(247, 178)
        pnlSarkiBilgisiB.Name = "pnlSarkiBilgisiB"
        pnlSarkiBilgisiB.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        pnlSarkiBilgisiB.Size = New Size(73, 35)
        pnlSarkiBilgisiB.TabIndex = 58
        ' 
        ' lblSarkiBilgisiB
        ' 
        lblSarkiBilgisiB.AutoSize = True
        lblSarkiBilgisiB.BackColor = Color.Transparent
        lblSarkiBilgisiB.Font = New Font("Microsoft Sans Serif", 15F)
        lblSarkiBilgisiB.ForeColor = Color.Lime
        lblSarkiBilgisiB.Location = New Point(5, 5)
        lblSarkiBilgisiB.Name = "lblSarkiBilgisiB"
        lblSarkiBilgisiB.Size = New Size(63, 25)
        lblSarkiBilgisiB.TabIndex = 0
        lblSarkiBilgisiB.Text = "Parça"
        lblSarkiBilgisiB.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' picVolumeIconB
        ' 
        picVolumeIconB.BackColor = Color.Transparent
        picVolumeIconB.BorderRadius = 6
        picVolumeIconB.CustomizableEdges = CustomizableEdges31
        picVolumeIconB.ImageRotate = 0F
        picVolumeIconB.Location = New Point(100, 0)
        picVolumeIconB.Name = "picVolumeIconB"
        picVolumeIconB.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        picVolumeIconB.Size = New Size(30, 30)
        picVolumeIconB.SizeMode = PictureBoxSizeMode.Zoom
        picVolumeIconB.TabIndex = 60
        picVolumeIconB.TabStop = False
        ' 
        ' picVolumeIconA
        ' 
        picVolumeIconA.BackColor = Color.Transparent
        picVolumeIconA.BorderRadius = 6
        picVolumeIconA.CustomizableEdges = CustomizableEdges33
        picVolumeIconA.ImageRotate = 0F
        picVolumeIconA.Location = New Point(102, 10)
        picVolumeIconA.Name = "picVolumeIconA"
        picVolumeIconA.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        picVolumeIconA.Size = New Size(30, 30)
        picVolumeIconA.SizeMode = PictureBoxSizeMode.Zoom
        picVolumeIconA.TabIndex = 61
        picVolumeIconA.TabStop = False
        ' 
        ' TrackBarVolumeA
        ' 
        TrackBarVolumeA.BackColor = Color.Transparent
        TrackBarVolumeA.FillColor = Color.Black
        TrackBarVolumeA.Location = New Point(0, 14)
        TrackBarVolumeA.Name = "TrackBarVolumeA"
        TrackBarVolumeA.Size = New Size(100, 23)
        TrackBarVolumeA.Style = Guna.UI2.WinForms.Enums.TrackBarStyle.Metro
        TrackBarVolumeA.TabIndex = 62
        TrackBarVolumeA.ThumbColor = Color.Cyan
        ' 
        ' TrackBarVolumeB
        ' 
        TrackBarVolumeB.BackColor = Color.Transparent
        TrackBarVolumeB.FillColor = Color.Black
        TrackBarVolumeB.Location = New Point(2, 5)
        TrackBarVolumeB.Name = "TrackBarVolumeB"
        TrackBarVolumeB.Size = New Size(100, 23)
        TrackBarVolumeB.Style = Guna.UI2.WinForms.Enums.TrackBarStyle.Metro
        TrackBarVolumeB.TabIndex = 63
        TrackBarVolumeB.ThumbColor = Color.Cyan
        ' 
        ' pnlTurntableA
        ' 
        pnlTurntableA.BackColor = Color.Transparent
        pnlTurntableA.ContextMenuStrip = menuPikapAyarlari
        pnlTurntableA.Controls.Add(pnlSarkiBilgisiA)
        pnlTurntableA.Controls.Add(tsIsikA)
        pnlTurntableA.Location = New Point(1, 275)
        pnlTurntableA.Name = "pnlTurntableA"
        pnlTurntableA.Size = New Size(342, 261)
        pnlTurntableA.TabIndex = 64
        ' 
        ' menuPikapAyarlari
        ' 
        menuPikapAyarlari.Name = "menuPikapAyarlari"
        menuPikapAyarlari.RenderStyle.ArrowColor = Color.FromArgb(CByte(151), CByte(143), CByte(255))
        menuPikapAyarlari.RenderStyle.BorderColor = Color.Gainsboro
        menuPikapAyarlari.RenderStyle.ColorTable = Nothing
        menuPikapAyarlari.RenderStyle.RoundedEdges = True
        menuPikapAyarlari.RenderStyle.SelectionArrowColor = Color.White
        menuPikapAyarlari.RenderStyle.SelectionBackColor = Color.FromArgb(CByte(100), CByte(88), CByte(255))
        menuPikapAyarlari.RenderStyle.SelectionForeColor = Color.White
        menuPikapAyarlari.RenderStyle.SeparatorColor = Color.Gainsboro
        menuPikapAyarlari.RenderStyle.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        menuPikapAyarlari.Size = New Size(61, 4)
        ' 
        ' tsIsikA
        ' 
        tsIsikA.CheckedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        tsIsikA.CheckedState.FillColor = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        tsIsikA.CheckedState.InnerBorderColor = Color.White
        tsIsikA.CheckedState.InnerColor = Color.White
        tsIsikA.CustomizableEdges = CustomizableEdges35
        tsIsikA.Location = New Point(291, 28)
        tsIsikA.Name = "tsIsikA"
        tsIsikA.RightToLeft = RightToLeft.Yes
        tsIsikA.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        tsIsikA.Size = New Size(35, 25)
        tsIsikA.TabIndex = 21
        tsIsikA.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        tsIsikA.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        tsIsikA.UncheckedState.InnerBorderColor = Color.White
        tsIsikA.UncheckedState.InnerColor = Color.White
        ' 
        ' pnlTurntableB
        ' 
        pnlTurntableB.BackColor = Color.Transparent
        pnlTurntableB.ContextMenuStrip = menuPikapAyarlari
        pnlTurntableB.Controls.Add(pnlSarkiBilgisiB)
        pnlTurntableB.Controls.Add(tsIsikB)
        pnlTurntableB.Location = New Point(868, 275)
        pnlTurntableB.Name = "pnlTurntableB"
        pnlTurntableB.Size = New Size(342, 261)
        pnlTurntableB.TabIndex = 65
        ' 
        ' tsIsikB
        ' 
        tsIsikB.CheckedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        tsIsikB.CheckedState.FillColor = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        tsIsikB.CheckedState.InnerBorderColor = Color.White
        tsIsikB.CheckedState.InnerColor = Color.White
        tsIsikB.CustomizableEdges = CustomizableEdges37
        tsIsikB.Location = New Point(20, 28)
        tsIsikB.Name = "tsIsikB"
        tsIsikB.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        tsIsikB.Size = New Size(35, 25)
        tsIsikB.TabIndex = 68
        tsIsikB.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        tsIsikB.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        tsIsikB.UncheckedState.InnerBorderColor = Color.White
        tsIsikB.UncheckedState.InnerColor = Color.White
        ' 
        ' pnlSolValueA
        ' 
        pnlSolValueA.BackColor = Color.Transparent
        pnlSolValueA.Controls.Add(TrackBarVolumeA)
        pnlSolValueA.Controls.Add(picVolumeIconA)
        pnlSolValueA.Location = New Point(14, 157)
        pnlSolValueA.Name = "pnlSolValueA"
        pnlSolValueA.Size = New Size(148, 47)
        pnlSolValueA.TabIndex = 66
        ' 
        ' pnlSolValueB
        ' 
        pnlSolValueB.BackColor = Color.Transparent
        pnlSolValueB.Controls.Add(picVolumeIconB)
        pnlSolValueB.Controls.Add(TrackBarVolumeB)
        pnlSolValueB.Location = New Point(1072, 166)
        pnlSolValueB.Name = "pnlSolValueB"
        pnlSolValueB.Size = New Size(136, 36)
        pnlSolValueB.TabIndex = 67
        ' 
        ' btnTemizleSol
        ' 
        btnTemizleSol.BackColor = Color.Transparent
        btnTemizleSol.CheckedState.ImageSize = New Size(24, 24)
        btnTemizleSol.HoverState.ImageSize = New Size(19, 19)
        btnTemizleSol.Image = My.Resources.Resources.temizle
        btnTemizleSol.ImageOffset = New Point(0, 0)
        btnTemizleSol.ImageRotate = 0F
        btnTemizleSol.ImageSize = New Size(24, 24)
        btnTemizleSol.Location = New Point(115, 229)
        btnTemizleSol.Name = "btnTemizleSol"
        btnTemizleSol.PressedState.ImageSize = New Size(24, 24)
        btnTemizleSol.ShadowDecoration.CustomizableEdges = CustomizableEdges39
        btnTemizleSol.Size = New Size(32, 32)
        btnTemizleSol.TabIndex = 21
        ' 
        ' btnMuteAll
        ' 
        btnMuteAll.BackColor = Color.Transparent
        btnMuteAll.CheckedState.ImageSize = New Size(64, 64)
        btnMuteAll.HoverState.ImageSize = New Size(40, 40)
        btnMuteAll.Image = My.Resources.Resources.SesiAc
        btnMuteAll.ImageOffset = New Point(0, 0)
        btnMuteAll.ImageRotate = 0F
        btnMuteAll.ImageSize = New Size(40, 40)
        btnMuteAll.Location = New Point(742, 296)
        btnMuteAll.Name = "btnMuteAll"
        btnMuteAll.PressedState.ImageSize = New Size(40, 40)
        btnMuteAll.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        btnMuteAll.Size = New Size(40, 40)
        btnMuteAll.TabIndex = 21
        ' 
        ' notifyIconMuzikCalar
        ' 
        notifyIconMuzikCalar.ContextMenuStrip = cmsNotifyIcon
        notifyIconMuzikCalar.Icon = CType(resources.GetObject("notifyIconMuzikCalar.Icon"), Icon)
        notifyIconMuzikCalar.Text = "Bunga DJ TR"
        ' 
        ' cmsNotifyIcon
        ' 
        cmsNotifyIcon.Items.AddRange(New ToolStripItem() {tsmiGoster, tsmiCikis})
        cmsNotifyIcon.Name = "cmsNotifyIcon"
        cmsNotifyIcon.RenderStyle.ArrowColor = Color.FromArgb(CByte(151), CByte(143), CByte(255))
        cmsNotifyIcon.RenderStyle.BorderColor = Color.Gainsboro
        cmsNotifyIcon.RenderStyle.ColorTable = Nothing
        cmsNotifyIcon.RenderStyle.RoundedEdges = True
        cmsNotifyIcon.RenderStyle.SelectionArrowColor = Color.White
        cmsNotifyIcon.RenderStyle.SelectionBackColor = Color.FromArgb(CByte(100), CByte(88), CByte(255))
        cmsNotifyIcon.RenderStyle.SelectionForeColor = Color.White
        cmsNotifyIcon.RenderStyle.SeparatorColor = Color.Gainsboro
        cmsNotifyIcon.RenderStyle.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        cmsNotifyIcon.Size = New Size(109, 48)
        ' 
        ' tsmiGoster
        ' 
        tsmiGoster.Name = "tsmiGoster"
        tsmiGoster.Size = New Size(108, 22)
        tsmiGoster.Text = "Goster"
        ' 
        ' tsmiCikis
        ' 
        tsmiCikis.Name = "tsmiCikis"
        tsmiCikis.Size = New Size(108, 22)
        tsmiCikis.Text = "Çıkış"
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' FormMuzikCalar
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackgroundImage = My.Resources.Resources.template
        ClientSize = New Size(1232, 561)
        Controls.Add(btnMuteAll)
        Controls.Add(btnTemizleSag)
        Controls.Add(btnTemizleSol)
        Controls.Add(pnlSolValueB)
        Controls.Add(pnlSolValueA)
        Controls.Add(pnlTurntableA)
        Controls.Add(pnlTurntableB)
        Controls.Add(PicCrossFader)
        Controls.Add(btnEfektleriYonet)
        Controls.Add(lstMuzikListesi)
        Controls.Add(lstMuzikListesiSag)
        Controls.Add(pnlSecilenEfektler)
        Controls.Add(txtMuzikAraSag)
        Controls.Add(txtMuzikAraSol)
        Controls.Add(btnAutoCrossfade)
        Controls.Add(picDeckB)
        Controls.Add(picDeckA)
        Controls.Add(Panel1)
        ForeColor = Color.Transparent
        KeyPreview = True
        MaximizeBox = False
        Name = "FormMuzikCalar"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bunga DJ ""DemoKullanici"""
        cmsGorsellestiriciMenu.ResumeLayout(False)
        CType(picDeckA, ComponentModel.ISupportInitialize).EndInit()
        cmsEqA.ResumeLayout(False)
        CType(picDeckB, ComponentModel.ISupportInitialize).EndInit()
        cmsEqB.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        CType(picGorsellestirici, ComponentModel.ISupportInitialize).EndInit()
        Guna2Panel1.ResumeLayout(False)
        Guna2Panel1.PerformLayout()
        CType(PicCrossFader, ComponentModel.ISupportInitialize).EndInit()
        pnlSarkiBilgisiA.ResumeLayout(False)
        pnlSarkiBilgisiA.PerformLayout()
        pnlSarkiBilgisiB.ResumeLayout(False)
        pnlSarkiBilgisiB.PerformLayout()
        CType(picVolumeIconB, ComponentModel.ISupportInitialize).EndInit()
        CType(picVolumeIconA, ComponentModel.ISupportInitialize).EndInit()
        pnlTurntableA.ResumeLayout(False)
        pnlTurntableB.ResumeLayout(False)
        pnlSolValueA.ResumeLayout(False)
        pnlSolValueB.ResumeLayout(False)
        cmsNotifyIcon.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
