Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim CustomizableEdges57 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges58 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges59 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges60 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges61 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges62 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges63 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges64 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges65 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges66 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges67 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges68 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges69 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges70 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges71 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges72 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges73 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges74 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim CustomizableEdges19 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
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
        Dim CustomizableEdges55 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges56 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges51 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges52 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges53 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges54 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges39 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges40 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        FlowLayoutPanel1 = New FlowLayoutPanel()
        btnAyarlar = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageButtonResteurant = New Guna.UI2.WinForms.Guna2ImageButton()
        imageButtonRapor = New Guna.UI2.WinForms.Guna2ImageButton()
        imageButton365 = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageSifre = New Guna.UI2.WinForms.Guna2ImageButton()
        ImgGeriYukle = New Guna.UI2.WinForms.Guna2ImageButton()
        ImgYedekleme = New Guna.UI2.WinForms.Guna2ImageButton()
        ImgGorselDokum = New Guna.UI2.WinForms.Guna2ImageButton()
        imgGiderler = New Guna.UI2.WinForms.Guna2ImageButton()
        imgMuzikCalar = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageButtonBakim = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageButtonHatirlatma = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageBtnRaporlama = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageBtnKampanyalar = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageBtnUrunAyarlari = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageBtnOdaEklendi = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageButtonOtaTipiAyarlari = New Guna.UI2.WinForms.Guna2ImageButton()
        ImageBtnMusteriYonetimi = New Guna.UI2.WinForms.Guna2ImageButton()
        Timer1 = New Timer(components)
        TimerYerelYedek = New Timer(components)
        TimerDriveYedek = New Timer(components)
        bwOdaYukleyici = New ComponentModel.BackgroundWorker()
        tmrKartYukleyici = New Timer(components)
        notifyIconAnaForm = New NotifyIcon(components)
        menuAnaFormTepsi = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        tsmiGosterAna = New ToolStripMenuItem()
        tsmiCikisAna = New ToolStripMenuItem()
        FlowLayoutPanel2 = New FlowLayoutPanel()
        PnlDurum = New Guna.UI2.WinForms.Guna2Panel()
        TableLayoutPanel1 = New TableLayoutPanel()
        lblGelecek = New Guna.UI2.WinForms.Guna2HtmlLabel()
        BtnGelecek = New Guna.UI2.WinForms.Guna2Button()
        LblKapanmamisOda = New Guna.UI2.WinForms.Guna2HtmlLabel()
        LblTemiz = New Guna.UI2.WinForms.Guna2HtmlLabel()
        LblDevir = New Guna.UI2.WinForms.Guna2HtmlLabel()
        lblGirisBekleyen = New Guna.UI2.WinForms.Guna2HtmlLabel()
        lblDoluOda = New Guna.UI2.WinForms.Guna2HtmlLabel()
        lblBosOda = New Guna.UI2.WinForms.Guna2HtmlLabel()
        lblToplamOda = New Guna.UI2.WinForms.Guna2HtmlLabel()
        lblCikisBekleyen = New Guna.UI2.WinForms.Guna2HtmlLabel()
        BtnToplamOda = New Guna.UI2.WinForms.Guna2Button()
        BtnBosOda = New Guna.UI2.WinForms.Guna2Button()
        BtnDoluOda = New Guna.UI2.WinForms.Guna2Button()
        BtnGiris = New Guna.UI2.WinForms.Guna2Button()
        BtnCikis = New Guna.UI2.WinForms.Guna2Button()
        BtnDevir = New Guna.UI2.WinForms.Guna2Button()
        BtnTemizlik = New Guna.UI2.WinForms.Guna2Button()
        BtnKapanma = New Guna.UI2.WinForms.Guna2Button()
        Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        tmrSysCheck = New Timer(components)
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Panel1 = New Panel()
        btnSatinAl = New Guna.UI2.WinForms.Guna2Button()
        Panel3 = New Panel()
        lblLisansDurumu = New Label()
        Panel2 = New Panel()
        Label1 = New Label()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        menuAnaFormTepsi.SuspendLayout()
        FlowLayoutPanel2.SuspendLayout()
        PnlDurum.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        PnlTop.SuspendLayout()
        Panel1.SuspendLayout()
        Panel3.SuspendLayout()
        Panel2.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' FlowLayoutPanel1
        ' 
        FlowLayoutPanel1.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        FlowLayoutPanel1.Dock = DockStyle.Fill
        FlowLayoutPanel1.Location = New Point(0, 120)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New Size(999, 180)
        FlowLayoutPanel1.TabIndex = 2
        ' 
        ' btnAyarlar
        ' 
        btnAyarlar.CheckedState.ImageSize = New Size(64, 64)
        btnAyarlar.Cursor = Cursors.Hand
        btnAyarlar.HoverState.Image = My.Resources.Resources.setting
        btnAyarlar.HoverState.ImageSize = New Size(30, 30)
        btnAyarlar.Image = My.Resources.Resources.setting
        btnAyarlar.ImageOffset = New Point(0, 0)
        btnAyarlar.ImageRotate = 0F
        btnAyarlar.ImageSize = New Size(35, 35)
        btnAyarlar.Location = New Point(693, 3)
        btnAyarlar.Name = "btnAyarlar"
        btnAyarlar.PressedState.Image = My.Resources.Resources.setting
        btnAyarlar.PressedState.ImageSize = New Size(25, 25)
        btnAyarlar.ShadowDecoration.CustomizableEdges = CustomizableEdges57
        btnAyarlar.Size = New Size(40, 40)
        btnAyarlar.TabIndex = 10
        ' 
        ' ImageButtonResteurant
        ' 
        ImageButtonResteurant.CheckedState.ImageSize = New Size(64, 64)
        ImageButtonResteurant.Cursor = Cursors.Hand
        ImageButtonResteurant.HoverState.Image = My.Resources.Resources.MasaBos
        ImageButtonResteurant.HoverState.ImageSize = New Size(30, 30)
        ImageButtonResteurant.Image = My.Resources.Resources.MasaBos
        ImageButtonResteurant.ImageOffset = New Point(0, 0)
        ImageButtonResteurant.ImageRotate = 0F
        ImageButtonResteurant.ImageSize = New Size(35, 35)
        ImageButtonResteurant.Location = New Point(647, 3)
        ImageButtonResteurant.Name = "ImageButtonResteurant"
        ImageButtonResteurant.PressedState.Image = My.Resources.Resources.MasaBos
        ImageButtonResteurant.PressedState.ImageSize = New Size(25, 25)
        ImageButtonResteurant.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        ImageButtonResteurant.Size = New Size(40, 40)
        ImageButtonResteurant.TabIndex = 10
        ' 
        ' imageButtonRapor
        ' 
        imageButtonRapor.CheckedState.ImageSize = New Size(64, 64)
        imageButtonRapor.Cursor = Cursors.Hand
        imageButtonRapor.HoverState.Image = My.Resources.Resources.policeman
        imageButtonRapor.HoverState.ImageSize = New Size(30, 30)
        imageButtonRapor.Image = My.Resources.Resources.policeman
        imageButtonRapor.ImageOffset = New Point(0, 0)
        imageButtonRapor.ImageRotate = 0F
        imageButtonRapor.ImageSize = New Size(35, 35)
        imageButtonRapor.Location = New Point(785, 3)
        imageButtonRapor.Name = "imageButtonRapor"
        imageButtonRapor.PressedState.Image = My.Resources.Resources.policeman
        imageButtonRapor.PressedState.ImageSize = New Size(25, 25)
        imageButtonRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges59
        imageButtonRapor.Size = New Size(40, 40)
        imageButtonRapor.TabIndex = 10
        ' 
        ' imageButton365
        ' 
        imageButton365.CheckedState.ImageSize = New Size(64, 64)
        imageButton365.Cursor = Cursors.Hand
        imageButton365.HoverState.Image = My.Resources.Resources.Bu_yıl
        imageButton365.HoverState.ImageSize = New Size(30, 30)
        imageButton365.Image = My.Resources.Resources.Bu_yıl
        imageButton365.ImageOffset = New Point(0, 0)
        imageButton365.ImageRotate = 0F
        imageButton365.ImageSize = New Size(35, 35)
        imageButton365.Location = New Point(739, 3)
        imageButton365.Name = "imageButton365"
        imageButton365.PressedState.Image = My.Resources.Resources.Bu_yıl
        imageButton365.PressedState.ImageSize = New Size(25, 25)
        imageButton365.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        imageButton365.Size = New Size(40, 40)
        imageButton365.TabIndex = 10
        ' 
        ' ImageSifre
        ' 
        ImageSifre.CheckedState.ImageSize = New Size(64, 64)
        ImageSifre.Cursor = Cursors.Hand
        ImageSifre.HoverState.Image = My.Resources.Resources.key
        ImageSifre.HoverState.ImageSize = New Size(30, 30)
        ImageSifre.Image = My.Resources.Resources.key
        ImageSifre.ImageOffset = New Point(0, 0)
        ImageSifre.ImageRotate = 0F
        ImageSifre.ImageSize = New Size(35, 35)
        ImageSifre.Location = New Point(601, 3)
        ImageSifre.Name = "ImageSifre"
        ImageSifre.PressedState.Image = My.Resources.Resources.key
        ImageSifre.PressedState.ImageSize = New Size(25, 25)
        ImageSifre.ShadowDecoration.CustomizableEdges = CustomizableEdges61
        ImageSifre.Size = New Size(40, 40)
        ImageSifre.TabIndex = 10
        ' 
        ' ImgGeriYukle
        ' 
        ImgGeriYukle.CheckedState.ImageSize = New Size(64, 64)
        ImgGeriYukle.Cursor = Cursors.Hand
        ImgGeriYukle.HoverState.Image = My.Resources.Resources.Restore01
        ImgGeriYukle.HoverState.ImageSize = New Size(30, 30)
        ImgGeriYukle.Image = My.Resources.Resources.Restore01
        ImgGeriYukle.ImageOffset = New Point(0, 0)
        ImgGeriYukle.ImageRotate = 0F
        ImgGeriYukle.ImageSize = New Size(35, 35)
        ImgGeriYukle.Location = New Point(555, 3)
        ImgGeriYukle.Name = "ImgGeriYukle"
        ImgGeriYukle.PressedState.Image = My.Resources.Resources.Restore01
        ImgGeriYukle.PressedState.ImageSize = New Size(25, 25)
        ImgGeriYukle.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        ImgGeriYukle.Size = New Size(40, 40)
        ImgGeriYukle.TabIndex = 10
        ' 
        ' ImgYedekleme
        ' 
        ImgYedekleme.CheckedState.ImageSize = New Size(64, 64)
        ImgYedekleme.Cursor = Cursors.Hand
        ImgYedekleme.HoverState.Image = My.Resources.Resources.data_backup
        ImgYedekleme.HoverState.ImageSize = New Size(30, 30)
        ImgYedekleme.Image = My.Resources.Resources.data_backup
        ImgYedekleme.ImageOffset = New Point(0, 0)
        ImgYedekleme.ImageRotate = 0F
        ImgYedekleme.ImageSize = New Size(35, 35)
        ImgYedekleme.Location = New Point(509, 3)
        ImgYedekleme.Name = "ImgYedekleme"
        ImgYedekleme.PressedState.Image = My.Resources.Resources.data_backup
        ImgYedekleme.PressedState.ImageSize = New Size(25, 25)
        ImgYedekleme.ShadowDecoration.CustomizableEdges = CustomizableEdges63
        ImgYedekleme.Size = New Size(40, 40)
        ImgYedekleme.TabIndex = 10
        ' 
        ' ImgGorselDokum
        ' 
        ImgGorselDokum.CheckedState.ImageSize = New Size(64, 64)
        ImgGorselDokum.Cursor = Cursors.Hand
        ImgGorselDokum.HoverState.Image = My.Resources.Resources.printer
        ImgGorselDokum.HoverState.ImageSize = New Size(30, 30)
        ImgGorselDokum.Image = My.Resources.Resources.printer
        ImgGorselDokum.ImageOffset = New Point(0, 0)
        ImgGorselDokum.ImageRotate = 0F
        ImgGorselDokum.ImageSize = New Size(35, 35)
        ImgGorselDokum.Location = New Point(463, 3)
        ImgGorselDokum.Name = "ImgGorselDokum"
        ImgGorselDokum.PressedState.Image = My.Resources.Resources.printer
        ImgGorselDokum.PressedState.ImageSize = New Size(25, 25)
        ImgGorselDokum.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        ImgGorselDokum.Size = New Size(40, 40)
        ImgGorselDokum.TabIndex = 10
        ' 
        ' imgGiderler
        ' 
        imgGiderler.CheckedState.ImageSize = New Size(64, 64)
        imgGiderler.Cursor = Cursors.Hand
        imgGiderler.HoverState.Image = My.Resources.Resources.expenses
        imgGiderler.HoverState.ImageSize = New Size(30, 30)
        imgGiderler.Image = My.Resources.Resources.expenses
        imgGiderler.ImageOffset = New Point(0, 0)
        imgGiderler.ImageRotate = 0F
        imgGiderler.ImageSize = New Size(35, 35)
        imgGiderler.Location = New Point(187, 3)
        imgGiderler.Name = "imgGiderler"
        imgGiderler.PressedState.Image = My.Resources.Resources.expenses
        imgGiderler.PressedState.ImageSize = New Size(25, 25)
        imgGiderler.ShadowDecoration.CustomizableEdges = CustomizableEdges65
        imgGiderler.Size = New Size(40, 40)
        imgGiderler.TabIndex = 10
        ' 
        ' imgMuzikCalar
        ' 
        imgMuzikCalar.CheckedState.ImageSize = New Size(64, 64)
        imgMuzikCalar.Cursor = Cursors.Hand
        imgMuzikCalar.HoverState.Image = My.Resources.Resources.dj
        imgMuzikCalar.HoverState.ImageSize = New Size(30, 30)
        imgMuzikCalar.Image = My.Resources.Resources.dj
        imgMuzikCalar.ImageOffset = New Point(0, 0)
        imgMuzikCalar.ImageRotate = 0F
        imgMuzikCalar.ImageSize = New Size(35, 35)
        imgMuzikCalar.Location = New Point(417, 3)
        imgMuzikCalar.Name = "imgMuzikCalar"
        imgMuzikCalar.PressedState.Image = My.Resources.Resources.dj
        imgMuzikCalar.PressedState.ImageSize = New Size(25, 25)
        imgMuzikCalar.ShadowDecoration.CustomizableEdges = CustomizableEdges66
        imgMuzikCalar.Size = New Size(40, 40)
        imgMuzikCalar.TabIndex = 10
        ' 
        ' ImageButtonBakim
        ' 
        ImageButtonBakim.CheckedState.ImageSize = New Size(64, 64)
        ImageButtonBakim.Cursor = Cursors.Hand
        ImageButtonBakim.HoverState.Image = My.Resources.Resources.database
        ImageButtonBakim.HoverState.ImageSize = New Size(30, 30)
        ImageButtonBakim.Image = My.Resources.Resources.database
        ImageButtonBakim.ImageOffset = New Point(0, 0)
        ImageButtonBakim.ImageRotate = 0F
        ImageButtonBakim.ImageSize = New Size(35, 35)
        ImageButtonBakim.Location = New Point(371, 3)
        ImageButtonBakim.Name = "ImageButtonBakim"
        ImageButtonBakim.PressedState.Image = My.Resources.Resources.database
        ImageButtonBakim.PressedState.ImageSize = New Size(25, 25)
        ImageButtonBakim.ShadowDecoration.CustomizableEdges = CustomizableEdges67
        ImageButtonBakim.Size = New Size(40, 40)
        ImageButtonBakim.TabIndex = 10
        ' 
        ' ImageButtonHatirlatma
        ' 
        ImageButtonHatirlatma.CheckedState.ImageSize = New Size(64, 64)
        ImageButtonHatirlatma.Cursor = Cursors.Hand
        ImageButtonHatirlatma.HoverState.Image = My.Resources.Resources.megaphone
        ImageButtonHatirlatma.HoverState.ImageSize = New Size(30, 30)
        ImageButtonHatirlatma.Image = My.Resources.Resources.megaphone
        ImageButtonHatirlatma.ImageOffset = New Point(0, 0)
        ImageButtonHatirlatma.ImageRotate = 0F
        ImageButtonHatirlatma.ImageSize = New Size(35, 35)
        ImageButtonHatirlatma.Location = New Point(325, 3)
        ImageButtonHatirlatma.Name = "ImageButtonHatirlatma"
        ImageButtonHatirlatma.PressedState.Image = My.Resources.Resources.megaphone
        ImageButtonHatirlatma.PressedState.ImageSize = New Size(25, 25)
        ImageButtonHatirlatma.ShadowDecoration.CustomizableEdges = CustomizableEdges68
        ImageButtonHatirlatma.Size = New Size(40, 40)
        ImageButtonHatirlatma.TabIndex = 9
        ' 
        ' ImageBtnRaporlama
        ' 
        ImageBtnRaporlama.CheckedState.ImageSize = New Size(64, 64)
        ImageBtnRaporlama.Cursor = Cursors.Hand
        ImageBtnRaporlama.HoverState.Image = My.Resources.Resources.Raporlar
        ImageBtnRaporlama.HoverState.ImageSize = New Size(30, 30)
        ImageBtnRaporlama.Image = My.Resources.Resources.Raporlar
        ImageBtnRaporlama.ImageOffset = New Point(0, 0)
        ImageBtnRaporlama.ImageRotate = 0F
        ImageBtnRaporlama.ImageSize = New Size(35, 35)
        ImageBtnRaporlama.Location = New Point(279, 3)
        ImageBtnRaporlama.Name = "ImageBtnRaporlama"
        ImageBtnRaporlama.PressedState.Image = My.Resources.Resources.Raporlar
        ImageBtnRaporlama.PressedState.ImageSize = New Size(25, 25)
        ImageBtnRaporlama.ShadowDecoration.CustomizableEdges = CustomizableEdges69
        ImageBtnRaporlama.Size = New Size(40, 40)
        ImageBtnRaporlama.TabIndex = 9
        ' 
        ' ImageBtnKampanyalar
        ' 
        ImageBtnKampanyalar.CheckedState.ImageSize = New Size(64, 64)
        ImageBtnKampanyalar.Cursor = Cursors.Hand
        ImageBtnKampanyalar.HoverState.Image = My.Resources.Resources.Kampanyalar
        ImageBtnKampanyalar.HoverState.ImageSize = New Size(30, 30)
        ImageBtnKampanyalar.Image = My.Resources.Resources.Kampanyalar
        ImageBtnKampanyalar.ImageOffset = New Point(0, 0)
        ImageBtnKampanyalar.ImageRotate = 0F
        ImageBtnKampanyalar.ImageSize = New Size(35, 35)
        ImageBtnKampanyalar.Location = New Point(233, 3)
        ImageBtnKampanyalar.Name = "ImageBtnKampanyalar"
        ImageBtnKampanyalar.PressedState.Image = My.Resources.Resources.Kampanyalar
        ImageBtnKampanyalar.PressedState.ImageSize = New Size(25, 25)
        ImageBtnKampanyalar.ShadowDecoration.CustomizableEdges = CustomizableEdges70
        ImageBtnKampanyalar.Size = New Size(40, 40)
        ImageBtnKampanyalar.TabIndex = 9
        ' 
        ' ImageBtnUrunAyarlari
        ' 
        ImageBtnUrunAyarlari.CheckedState.ImageSize = New Size(64, 64)
        ImageBtnUrunAyarlari.Cursor = Cursors.Hand
        ImageBtnUrunAyarlari.HoverState.Image = My.Resources.Resources.UrunAyarlari
        ImageBtnUrunAyarlari.HoverState.ImageSize = New Size(30, 30)
        ImageBtnUrunAyarlari.Image = My.Resources.Resources.UrunAyarlari
        ImageBtnUrunAyarlari.ImageOffset = New Point(0, 0)
        ImageBtnUrunAyarlari.ImageRotate = 0F
        ImageBtnUrunAyarlari.ImageSize = New Size(35, 35)
        ImageBtnUrunAyarlari.Location = New Point(141, 3)
        ImageBtnUrunAyarlari.Name = "ImageBtnUrunAyarlari"
        ImageBtnUrunAyarlari.PressedState.Image = My.Resources.Resources.UrunAyarlari
        ImageBtnUrunAyarlari.PressedState.ImageSize = New Size(25, 25)
        ImageBtnUrunAyarlari.ShadowDecoration.CustomizableEdges = CustomizableEdges71
        ImageBtnUrunAyarlari.Size = New Size(40, 40)
        ImageBtnUrunAyarlari.TabIndex = 9
        ' 
        ' ImageBtnOdaEklendi
        ' 
        ImageBtnOdaEklendi.CheckedState.ImageSize = New Size(64, 64)
        ImageBtnOdaEklendi.Cursor = Cursors.Hand
        ImageBtnOdaEklendi.HoverState.Image = My.Resources.Resources.odaekle
        ImageBtnOdaEklendi.HoverState.ImageSize = New Size(30, 30)
        ImageBtnOdaEklendi.Image = My.Resources.Resources.odaekle
        ImageBtnOdaEklendi.ImageOffset = New Point(0, 0)
        ImageBtnOdaEklendi.ImageRotate = 0F
        ImageBtnOdaEklendi.ImageSize = New Size(35, 35)
        ImageBtnOdaEklendi.Location = New Point(95, 3)
        ImageBtnOdaEklendi.Name = "ImageBtnOdaEklendi"
        ImageBtnOdaEklendi.PressedState.Image = My.Resources.Resources.odaekle
        ImageBtnOdaEklendi.PressedState.ImageSize = New Size(25, 25)
        ImageBtnOdaEklendi.ShadowDecoration.CustomizableEdges = CustomizableEdges72
        ImageBtnOdaEklendi.Size = New Size(40, 40)
        ImageBtnOdaEklendi.TabIndex = 9
        ' 
        ' ImageButtonOtaTipiAyarlari
        ' 
        ImageButtonOtaTipiAyarlari.CheckedState.ImageSize = New Size(64, 64)
        ImageButtonOtaTipiAyarlari.Cursor = Cursors.Hand
        ImageButtonOtaTipiAyarlari.HoverState.Image = My.Resources.Resources.bungalow
        ImageButtonOtaTipiAyarlari.HoverState.ImageSize = New Size(30, 30)
        ImageButtonOtaTipiAyarlari.Image = My.Resources.Resources.bungalow
        ImageButtonOtaTipiAyarlari.ImageOffset = New Point(0, 0)
        ImageButtonOtaTipiAyarlari.ImageRotate = 0F
        ImageButtonOtaTipiAyarlari.ImageSize = New Size(35, 35)
        ImageButtonOtaTipiAyarlari.Location = New Point(49, 3)
        ImageButtonOtaTipiAyarlari.Name = "ImageButtonOtaTipiAyarlari"
        ImageButtonOtaTipiAyarlari.PressedState.Image = My.Resources.Resources.bungalow
        ImageButtonOtaTipiAyarlari.PressedState.ImageSize = New Size(25, 25)
        ImageButtonOtaTipiAyarlari.ShadowDecoration.CustomizableEdges = CustomizableEdges73
        ImageButtonOtaTipiAyarlari.Size = New Size(40, 40)
        ImageButtonOtaTipiAyarlari.TabIndex = 9
        ' 
        ' ImageBtnMusteriYonetimi
        ' 
        ImageBtnMusteriYonetimi.CheckedState.ImageSize = New Size(64, 64)
        ImageBtnMusteriYonetimi.Cursor = Cursors.Hand
        ImageBtnMusteriYonetimi.HoverState.Image = My.Resources.Resources.MusteriYonetimi2
        ImageBtnMusteriYonetimi.HoverState.ImageSize = New Size(30, 30)
        ImageBtnMusteriYonetimi.Image = My.Resources.Resources.MusteriYonetimi2
        ImageBtnMusteriYonetimi.ImageOffset = New Point(0, 0)
        ImageBtnMusteriYonetimi.ImageRotate = 0F
        ImageBtnMusteriYonetimi.ImageSize = New Size(35, 35)
        ImageBtnMusteriYonetimi.Location = New Point(3, 3)
        ImageBtnMusteriYonetimi.Name = "ImageBtnMusteriYonetimi"
        ImageBtnMusteriYonetimi.PressedState.Image = My.Resources.Resources.MusteriYonetimi2
        ImageBtnMusteriYonetimi.PressedState.ImageSize = New Size(25, 25)
        ImageBtnMusteriYonetimi.ShadowDecoration.CustomizableEdges = CustomizableEdges74
        ImageBtnMusteriYonetimi.Size = New Size(40, 40)
        ImageBtnMusteriYonetimi.TabIndex = 9
        ' 
        ' Timer1
        ' 
        Timer1.Interval = 500
        ' 
        ' TimerYerelYedek
        ' 
        TimerYerelYedek.Interval = 60000
        ' 
        ' tmrKartYukleyici
        ' 
        tmrKartYukleyici.Interval = 20
        ' 
        ' notifyIconAnaForm
        ' 
        notifyIconAnaForm.ContextMenuStrip = menuAnaFormTepsi
        notifyIconAnaForm.Icon = CType(resources.GetObject("notifyIconAnaForm.Icon"), Drawing.Icon)
        notifyIconAnaForm.Text = "Rezervasyon Pilot"
        notifyIconAnaForm.Visible = True
        ' 
        ' menuAnaFormTepsi
        ' 
        menuAnaFormTepsi.Items.AddRange(New ToolStripItem() {tsmiGosterAna, tsmiCikisAna})
        menuAnaFormTepsi.Name = "menuAnaFormTepsi"
        menuAnaFormTepsi.RenderStyle.ArrowColor = Color.FromArgb(CByte(151), CByte(143), CByte(255))
        menuAnaFormTepsi.RenderStyle.BorderColor = Color.Gainsboro
        menuAnaFormTepsi.RenderStyle.ColorTable = Nothing
        menuAnaFormTepsi.RenderStyle.RoundedEdges = True
        menuAnaFormTepsi.RenderStyle.SelectionArrowColor = Color.White
        menuAnaFormTepsi.RenderStyle.SelectionBackColor = Color.FromArgb(CByte(100), CByte(88), CByte(255))
        menuAnaFormTepsi.RenderStyle.SelectionForeColor = Color.White
        menuAnaFormTepsi.RenderStyle.SeparatorColor = Color.Gainsboro
        menuAnaFormTepsi.RenderStyle.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        menuAnaFormTepsi.Size = New Size(109, 48)
        ' 
        ' tsmiGosterAna
        ' 
        tsmiGosterAna.Name = "tsmiGosterAna"
        tsmiGosterAna.Size = New Size(108, 22)
        tsmiGosterAna.Text = "Göster"
        ' 
        ' tsmiCikisAna
        ' 
        tsmiCikisAna.Name = "tsmiCikisAna"
        tsmiCikisAna.Size = New Size(108, 22)
        tsmiCikisAna.Text = "Çıkış"
        ' 
        ' FlowLayoutPanel2
        ' 
        FlowLayoutPanel2.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(55))
        FlowLayoutPanel2.Controls.Add(ImageBtnMusteriYonetimi)
        FlowLayoutPanel2.Controls.Add(ImageButtonOtaTipiAyarlari)
        FlowLayoutPanel2.Controls.Add(ImageBtnOdaEklendi)
        FlowLayoutPanel2.Controls.Add(ImageBtnUrunAyarlari)
        FlowLayoutPanel2.Controls.Add(imgGiderler)
        FlowLayoutPanel2.Controls.Add(ImageBtnKampanyalar)
        FlowLayoutPanel2.Controls.Add(ImageBtnRaporlama)
        FlowLayoutPanel2.Controls.Add(ImageButtonHatirlatma)
        FlowLayoutPanel2.Controls.Add(ImageButtonBakim)
        FlowLayoutPanel2.Controls.Add(imgMuzikCalar)
        FlowLayoutPanel2.Controls.Add(ImgGorselDokum)
        FlowLayoutPanel2.Controls.Add(ImgYedekleme)
        FlowLayoutPanel2.Controls.Add(ImgGeriYukle)
        FlowLayoutPanel2.Controls.Add(ImageSifre)
        FlowLayoutPanel2.Controls.Add(ImageButtonResteurant)
        FlowLayoutPanel2.Controls.Add(btnAyarlar)
        FlowLayoutPanel2.Controls.Add(imageButton365)
        FlowLayoutPanel2.Controls.Add(imageButtonRapor)
        FlowLayoutPanel2.Dock = DockStyle.Bottom
        FlowLayoutPanel2.Location = New Point(0, 300)
        FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        FlowLayoutPanel2.Size = New Size(999, 45)
        FlowLayoutPanel2.TabIndex = 0
        ' 
        ' PnlDurum
        ' 
        PnlDurum.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        PnlDurum.Controls.Add(TableLayoutPanel1)
        PnlDurum.CustomizableEdges = CustomizableEdges19
        PnlDurum.Dock = DockStyle.Top
        PnlDurum.Location = New Point(0, 35)
        PnlDurum.Name = "PnlDurum"
        PnlDurum.ShadowDecoration.Color = Color.FromArgb(CByte(4), CByte(12), CByte(28))
        PnlDurum.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        PnlDurum.ShadowDecoration.Enabled = True
        PnlDurum.Size = New Size(999, 75)
        PnlDurum.TabIndex = 3
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 9
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10.698936F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.418194F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.125552F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.125552F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.127777F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.125997F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.125997F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.125997F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11.125997F))
        TableLayoutPanel1.Controls.Add(lblGelecek, 6, 1)
        TableLayoutPanel1.Controls.Add(BtnGelecek, 6, 0)
        TableLayoutPanel1.Controls.Add(LblKapanmamisOda, 8, 1)
        TableLayoutPanel1.Controls.Add(LblTemiz, 7, 1)
        TableLayoutPanel1.Controls.Add(LblDevir, 5, 1)
        TableLayoutPanel1.Controls.Add(lblGirisBekleyen, 3, 1)
        TableLayoutPanel1.Controls.Add(lblDoluOda, 2, 1)
        TableLayoutPanel1.Controls.Add(lblBosOda, 1, 1)
        TableLayoutPanel1.Controls.Add(lblToplamOda, 0, 1)
        TableLayoutPanel1.Controls.Add(lblCikisBekleyen, 4, 1)
        TableLayoutPanel1.Controls.Add(BtnToplamOda, 0, 0)
        TableLayoutPanel1.Controls.Add(BtnBosOda, 1, 0)
        TableLayoutPanel1.Controls.Add(BtnDoluOda, 2, 0)
        TableLayoutPanel1.Controls.Add(BtnGiris, 3, 0)
        TableLayoutPanel1.Controls.Add(BtnCikis, 4, 0)
        TableLayoutPanel1.Controls.Add(BtnDevir, 5, 0)
        TableLayoutPanel1.Controls.Add(BtnTemizlik, 7, 0)
        TableLayoutPanel1.Controls.Add(BtnKapanma, 8, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Margin = New Padding(1)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 49F))
        TableLayoutPanel1.Size = New Size(999, 75)
        TableLayoutPanel1.TabIndex = 8
        ' 
        ' lblGelecek
        ' 
        lblGelecek.AutoSize = False
        lblGelecek.BackColor = Color.Transparent
        lblGelecek.Dock = DockStyle.Fill
        lblGelecek.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        lblGelecek.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblGelecek.Location = New Point(665, 27)
        lblGelecek.Margin = New Padding(1)
        lblGelecek.Name = "lblGelecek"
        lblGelecek.Size = New Size(109, 47)
        lblGelecek.TabIndex = 25
        lblGelecek.Text = "Temizlik Bekliyor"
        lblGelecek.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' BtnGelecek
        ' 
        BtnGelecek.Cursor = Cursors.Hand
        BtnGelecek.CustomizableEdges = CustomizableEdges1
        BtnGelecek.DisabledState.BorderColor = Color.DarkGray
        BtnGelecek.DisabledState.CustomBorderColor = Color.DarkGray
        BtnGelecek.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnGelecek.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnGelecek.Dock = DockStyle.Fill
        BtnGelecek.FillColor = Color.FromArgb(CByte(22), CByte(160), CByte(133))
        BtnGelecek.Font = New Font("Segoe UI", 9F)
        BtnGelecek.ForeColor = Color.White
        BtnGelecek.Location = New Point(665, 1)
        BtnGelecek.Margin = New Padding(1)
        BtnGelecek.Name = "BtnGelecek"
        BtnGelecek.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        BtnGelecek.Size = New Size(109, 24)
        BtnGelecek.TabIndex = 24
        BtnGelecek.Text = "Gelecek Rez"
        ' 
        ' LblKapanmamisOda
        ' 
        LblKapanmamisOda.AutoSize = False
        LblKapanmamisOda.BackColor = Color.Transparent
        LblKapanmamisOda.Dock = DockStyle.Fill
        LblKapanmamisOda.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        LblKapanmamisOda.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblKapanmamisOda.Location = New Point(887, 27)
        LblKapanmamisOda.Margin = New Padding(1)
        LblKapanmamisOda.Name = "LblKapanmamisOda"
        LblKapanmamisOda.Size = New Size(111, 47)
        LblKapanmamisOda.TabIndex = 15
        LblKapanmamisOda.Text = "Kapanmamış Oda"
        LblKapanmamisOda.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' LblTemiz
        ' 
        LblTemiz.AutoSize = False
        LblTemiz.BackColor = Color.Transparent
        LblTemiz.Dock = DockStyle.Fill
        LblTemiz.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        LblTemiz.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblTemiz.Location = New Point(776, 27)
        LblTemiz.Margin = New Padding(1)
        LblTemiz.Name = "LblTemiz"
        LblTemiz.Size = New Size(109, 47)
        LblTemiz.TabIndex = 14
        LblTemiz.Text = "Temizlik Bekliyor"
        LblTemiz.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' LblDevir
        ' 
        LblDevir.AutoSize = False
        LblDevir.BackColor = Color.Transparent
        LblDevir.Dock = DockStyle.Fill
        LblDevir.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        LblDevir.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblDevir.Location = New Point(554, 27)
        LblDevir.Margin = New Padding(1)
        LblDevir.Name = "LblDevir"
        LblDevir.Size = New Size(109, 47)
        LblDevir.TabIndex = 13
        LblDevir.Text = "Devir Günü"
        LblDevir.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' lblGirisBekleyen
        ' 
        lblGirisBekleyen.AutoSize = False
        lblGirisBekleyen.BackColor = Color.Transparent
        lblGirisBekleyen.Dock = DockStyle.Fill
        lblGirisBekleyen.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        lblGirisBekleyen.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblGirisBekleyen.Location = New Point(332, 27)
        lblGirisBekleyen.Margin = New Padding(1)
        lblGirisBekleyen.Name = "lblGirisBekleyen"
        lblGirisBekleyen.Size = New Size(109, 47)
        lblGirisBekleyen.TabIndex = 7
        lblGirisBekleyen.Text = "Giriş Bekleyen"
        lblGirisBekleyen.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' lblDoluOda
        ' 
        lblDoluOda.AutoSize = False
        lblDoluOda.BackColor = Color.Transparent
        lblDoluOda.Dock = DockStyle.Fill
        lblDoluOda.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        lblDoluOda.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblDoluOda.Location = New Point(221, 27)
        lblDoluOda.Margin = New Padding(1)
        lblDoluOda.Name = "lblDoluOda"
        lblDoluOda.Size = New Size(109, 47)
        lblDoluOda.TabIndex = 5
        lblDoluOda.Text = "Dolu Oda"
        lblDoluOda.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' lblBosOda
        ' 
        lblBosOda.AutoSize = False
        lblBosOda.BackColor = Color.Transparent
        lblBosOda.Dock = DockStyle.Fill
        lblBosOda.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        lblBosOda.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblBosOda.Location = New Point(107, 27)
        lblBosOda.Margin = New Padding(1)
        lblBosOda.Name = "lblBosOda"
        lblBosOda.Size = New Size(112, 47)
        lblBosOda.TabIndex = 3
        lblBosOda.Text = "Boş Oda"
        lblBosOda.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' lblToplamOda
        ' 
        lblToplamOda.AutoSize = False
        lblToplamOda.BackColor = Color.Gainsboro
        lblToplamOda.Dock = DockStyle.Fill
        lblToplamOda.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        lblToplamOda.ForeColor = Color.Black
        lblToplamOda.Location = New Point(1, 27)
        lblToplamOda.Margin = New Padding(1)
        lblToplamOda.Name = "lblToplamOda"
        lblToplamOda.Size = New Size(104, 47)
        lblToplamOda.TabIndex = 0
        lblToplamOda.Text = "Toplam Oda"
        lblToplamOda.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' lblCikisBekleyen
        ' 
        lblCikisBekleyen.AutoSize = False
        lblCikisBekleyen.BackColor = Color.Transparent
        lblCikisBekleyen.Dock = DockStyle.Fill
        lblCikisBekleyen.Font = New Font("Segoe UI Semibold", 12F, FontStyle.Bold)
        lblCikisBekleyen.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblCikisBekleyen.Location = New Point(443, 27)
        lblCikisBekleyen.Margin = New Padding(1)
        lblCikisBekleyen.Name = "lblCikisBekleyen"
        lblCikisBekleyen.Size = New Size(109, 47)
        lblCikisBekleyen.TabIndex = 9
        lblCikisBekleyen.Text = "Çıkış Bekleyen"
        lblCikisBekleyen.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' BtnToplamOda
        ' 
        BtnToplamOda.BackColor = Color.Transparent
        BtnToplamOda.BorderColor = Color.Transparent
        BtnToplamOda.Cursor = Cursors.Hand
        BtnToplamOda.CustomizableEdges = CustomizableEdges3
        BtnToplamOda.DisabledState.BorderColor = Color.DarkGray
        BtnToplamOda.DisabledState.CustomBorderColor = Color.DarkGray
        BtnToplamOda.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnToplamOda.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnToplamOda.Dock = DockStyle.Fill
        BtnToplamOda.FillColor = Color.DarkGray
        BtnToplamOda.Font = New Font("Segoe UI", 9F)
        BtnToplamOda.ForeColor = Color.Black
        BtnToplamOda.Location = New Point(1, 1)
        BtnToplamOda.Margin = New Padding(1)
        BtnToplamOda.Name = "BtnToplamOda"
        BtnToplamOda.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        BtnToplamOda.Size = New Size(104, 24)
        BtnToplamOda.TabIndex = 16
        BtnToplamOda.Text = "Toplam Oda"
        ' 
        ' BtnBosOda
        ' 
        BtnBosOda.Cursor = Cursors.Hand
        BtnBosOda.CustomizableEdges = CustomizableEdges5
        BtnBosOda.DisabledState.BorderColor = Color.DarkGray
        BtnBosOda.DisabledState.CustomBorderColor = Color.DarkGray
        BtnBosOda.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnBosOda.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnBosOda.Dock = DockStyle.Fill
        BtnBosOda.FillColor = Color.FromArgb(CByte(39), CByte(174), CByte(96))
        BtnBosOda.Font = New Font("Segoe UI", 9F)
        BtnBosOda.ForeColor = Color.White
        BtnBosOda.Location = New Point(107, 1)
        BtnBosOda.Margin = New Padding(1)
        BtnBosOda.Name = "BtnBosOda"
        BtnBosOda.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        BtnBosOda.Size = New Size(112, 24)
        BtnBosOda.TabIndex = 17
        BtnBosOda.Text = "Boş Oda"
        ' 
        ' BtnDoluOda
        ' 
        BtnDoluOda.Cursor = Cursors.Hand
        BtnDoluOda.CustomizableEdges = CustomizableEdges7
        BtnDoluOda.DisabledState.BorderColor = Color.DarkGray
        BtnDoluOda.DisabledState.CustomBorderColor = Color.DarkGray
        BtnDoluOda.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnDoluOda.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnDoluOda.Dock = DockStyle.Fill
        BtnDoluOda.FillColor = Color.FromArgb(CByte(192), CByte(57), CByte(43))
        BtnDoluOda.Font = New Font("Segoe UI", 9F)
        BtnDoluOda.ForeColor = Color.White
        BtnDoluOda.Location = New Point(221, 1)
        BtnDoluOda.Margin = New Padding(1)
        BtnDoluOda.Name = "BtnDoluOda"
        BtnDoluOda.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        BtnDoluOda.Size = New Size(109, 24)
        BtnDoluOda.TabIndex = 18
        BtnDoluOda.Text = "Dolu Oda"
        ' 
        ' BtnGiris
        ' 
        BtnGiris.Cursor = Cursors.Hand
        BtnGiris.CustomizableEdges = CustomizableEdges9
        BtnGiris.DisabledState.BorderColor = Color.DarkGray
        BtnGiris.DisabledState.CustomBorderColor = Color.DarkGray
        BtnGiris.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnGiris.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnGiris.Dock = DockStyle.Fill
        BtnGiris.FillColor = Color.MediumOrchid
        BtnGiris.Font = New Font("Segoe UI", 9F)
        BtnGiris.ForeColor = Color.White
        BtnGiris.Location = New Point(332, 1)
        BtnGiris.Margin = New Padding(1)
        BtnGiris.Name = "BtnGiris"
        BtnGiris.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        BtnGiris.Size = New Size(109, 24)
        BtnGiris.TabIndex = 19
        BtnGiris.Text = "Giriş Bekleyen"
        ' 
        ' BtnCikis
        ' 
        BtnCikis.Cursor = Cursors.Hand
        BtnCikis.CustomizableEdges = CustomizableEdges11
        BtnCikis.DisabledState.BorderColor = Color.DarkGray
        BtnCikis.DisabledState.CustomBorderColor = Color.DarkGray
        BtnCikis.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnCikis.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnCikis.Dock = DockStyle.Fill
        BtnCikis.FillColor = Color.FromArgb(CByte(241), CByte(196), CByte(15))
        BtnCikis.Font = New Font("Segoe UI", 9F)
        BtnCikis.ForeColor = Color.White
        BtnCikis.Location = New Point(443, 1)
        BtnCikis.Margin = New Padding(1)
        BtnCikis.Name = "BtnCikis"
        BtnCikis.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        BtnCikis.Size = New Size(109, 24)
        BtnCikis.TabIndex = 20
        BtnCikis.Text = "Çıkış Bekleyen"
        ' 
        ' BtnDevir
        ' 
        BtnDevir.Cursor = Cursors.Hand
        BtnDevir.CustomizableEdges = CustomizableEdges13
        BtnDevir.DisabledState.BorderColor = Color.DarkGray
        BtnDevir.DisabledState.CustomBorderColor = Color.DarkGray
        BtnDevir.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnDevir.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnDevir.Dock = DockStyle.Fill
        BtnDevir.FillColor = Color.FromArgb(CByte(230), CByte(126), CByte(34))
        BtnDevir.Font = New Font("Segoe UI", 9F)
        BtnDevir.ForeColor = Color.White
        BtnDevir.Location = New Point(554, 1)
        BtnDevir.Margin = New Padding(1)
        BtnDevir.Name = "BtnDevir"
        BtnDevir.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        BtnDevir.Size = New Size(109, 24)
        BtnDevir.TabIndex = 21
        BtnDevir.Text = "Devir Günü"
        ' 
        ' BtnTemizlik
        ' 
        BtnTemizlik.Cursor = Cursors.Hand
        BtnTemizlik.CustomizableEdges = CustomizableEdges15
        BtnTemizlik.DisabledState.BorderColor = Color.DarkGray
        BtnTemizlik.DisabledState.CustomBorderColor = Color.DarkGray
        BtnTemizlik.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnTemizlik.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnTemizlik.Dock = DockStyle.Fill
        BtnTemizlik.FillColor = Color.FromArgb(CByte(41), CByte(128), CByte(185))
        BtnTemizlik.Font = New Font("Segoe UI", 9F)
        BtnTemizlik.ForeColor = Color.White
        BtnTemizlik.Location = New Point(776, 1)
        BtnTemizlik.Margin = New Padding(1)
        BtnTemizlik.Name = "BtnTemizlik"
        BtnTemizlik.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        BtnTemizlik.Size = New Size(109, 24)
        BtnTemizlik.TabIndex = 22
        BtnTemizlik.Text = "Temizlik"
        ' 
        ' BtnKapanma
        ' 
        BtnKapanma.Cursor = Cursors.Hand
        BtnKapanma.CustomizableEdges = CustomizableEdges17
        BtnKapanma.DisabledState.BorderColor = Color.DarkGray
        BtnKapanma.DisabledState.CustomBorderColor = Color.DarkGray
        BtnKapanma.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnKapanma.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnKapanma.Dock = DockStyle.Fill
        BtnKapanma.FillColor = Color.DarkRed
        BtnKapanma.Font = New Font("Segoe UI", 9F)
        BtnKapanma.ForeColor = Color.White
        BtnKapanma.Location = New Point(887, 1)
        BtnKapanma.Margin = New Padding(1)
        BtnKapanma.Name = "BtnKapanma"
        BtnKapanma.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        BtnKapanma.Size = New Size(111, 24)
        BtnKapanma.TabIndex = 23
        BtnKapanma.Text = "Kapanmamış"
        ' 
        ' Guna2Separator1
        ' 
        Guna2Separator1.Dock = DockStyle.Top
        Guna2Separator1.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2Separator1.Location = New Point(0, 110)
        Guna2Separator1.Name = "Guna2Separator1"
        Guna2Separator1.Size = New Size(999, 10)
        Guna2Separator1.TabIndex = 5
        ' 
        ' PnlTop
        ' 
        PnlTop.Controls.Add(Panel1)
        PnlTop.Controls.Add(Panel3)
        PnlTop.Controls.Add(Panel2)
        PnlTop.Controls.Add(Guna2PictureBox1)
        PnlTop.Controls.Add(Guna2ControlBox1)
        PnlTop.CustomizableEdges = CustomizableEdges55
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        PnlTop.Size = New Size(999, 35)
        PnlTop.TabIndex = 6
        ' 
        ' Panel1
        ' 
        Panel1.Controls.Add(btnSatinAl)
        Panel1.Dock = DockStyle.Fill
        Panel1.Location = New Point(293, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(444, 35)
        Panel1.TabIndex = 26
        ' 
        ' btnSatinAl
        ' 
        btnSatinAl.CustomizableEdges = CustomizableEdges51
        btnSatinAl.DisabledState.BorderColor = Color.DarkGray
        btnSatinAl.DisabledState.CustomBorderColor = Color.DarkGray
        btnSatinAl.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSatinAl.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnSatinAl.Dock = DockStyle.Fill
        btnSatinAl.FillColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        btnSatinAl.Font = New Font("Segoe UI", 9F)
        btnSatinAl.ForeColor = Color.Black
        btnSatinAl.Location = New Point(0, 0)
        btnSatinAl.Name = "btnSatinAl"
        btnSatinAl.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        btnSatinAl.Size = New Size(444, 35)
        btnSatinAl.TabIndex = 25
        btnSatinAl.Text = "Satın Al"
        ' 
        ' Panel3
        ' 
        Panel3.Controls.Add(lblLisansDurumu)
        Panel3.Dock = DockStyle.Right
        Panel3.Location = New Point(737, 0)
        Panel3.Name = "Panel3"
        Panel3.Size = New Size(220, 35)
        Panel3.TabIndex = 28
        ' 
        ' lblLisansDurumu
        ' 
        lblLisansDurumu.Dock = DockStyle.Fill
        lblLisansDurumu.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lblLisansDurumu.ForeColor = SystemColors.ButtonFace
        lblLisansDurumu.Location = New Point(0, 0)
        lblLisansDurumu.Name = "lblLisansDurumu"
        lblLisansDurumu.Size = New Size(220, 35)
        lblLisansDurumu.TabIndex = 25
        lblLisansDurumu.Text = "Durum Kontrol ediliyor..."
        lblLisansDurumu.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Panel2
        ' 
        Panel2.Controls.Add(Label1)
        Panel2.Dock = DockStyle.Left
        Panel2.Location = New Point(25, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(268, 35)
        Panel2.TabIndex = 27
        ' 
        ' Label1
        ' 
        Label1.Dock = DockStyle.Fill
        Label1.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Label1.Location = New Point(0, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(268, 35)
        Label1.TabIndex = 24
        Label1.Text = "REZ PİLOT Rezervasyon Sistemi"
        Label1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges53
        Guna2PictureBox1.Dock = DockStyle.Left
        Guna2PictureBox1.Image = My.Resources.Resources.Logo
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(0, 0)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Guna2PictureBox1.Size = New Size(25, 35)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox1.TabIndex = 23
        Guna2PictureBox1.TabStop = False
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges39
        Guna2ControlBox1.Dock = DockStyle.Right
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(957, 0)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Guna2ControlBox1.Size = New Size(42, 35)
        Guna2ControlBox1.TabIndex = 22
        ' 
        ' Guna2BorderlessForm1
        ' 
        Guna2BorderlessForm1.BorderRadius = 20
        Guna2BorderlessForm1.ContainerControl = Me
        Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Guna2BorderlessForm1.ShadowColor = Color.Lime
        Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = PnlTop
        Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(999, 345)
        Controls.Add(FlowLayoutPanel1)
        Controls.Add(Guna2Separator1)
        Controls.Add(PnlDurum)
        Controls.Add(FlowLayoutPanel2)
        Controls.Add(PnlTop)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Drawing.Icon)
        MaximizeBox = False
        Name = "Form1"
        StartPosition = FormStartPosition.Manual
        Text = "Rezervasyon Sistemi "
        menuAnaFormTepsi.ResumeLayout(False)
        FlowLayoutPanel2.ResumeLayout(False)
        PnlDurum.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        PnlTop.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
