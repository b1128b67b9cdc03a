Partial Class FormRezervasyon
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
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
        Dim CustomizableEdges41 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormRezervasyon))
        Dim CustomizableEdges42 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges43 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges44 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges45 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges46 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges47 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges48 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges49 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges50 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges51 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges52 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges53 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges54 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges55 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges56 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges57 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges58 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges59 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges60 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges61 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges62 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim DataGridViewCellStyle7 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As DataGridViewCellStyle = New DataGridViewCellStyle()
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
        Dim CustomizableEdges75 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges76 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges77 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges78 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges79 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges80 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges81 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges82 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges83 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges84 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges85 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges86 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges87 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges88 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges89 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges90 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges91 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges92 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges93 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges94 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges95 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges96 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        lblOdaAdi = New Label()
        lblOdaNo = New Label()
        btnSatisYap = New Guna.UI2.WinForms.Guna2Button()
        PanelTop = New Panel()
        Label2 = New Label()
        Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        pbKonaklamaSuresi = New Guna.UI2.WinForms.Guna2ProgressBar()
        lblKonaklayanKisiDurumu = New Label()
        lblOdaDurumu = New Label()
        rtbMusteriDurum = New RichTextBox()
        lblMusteriTel = New Label()
        lblMusteriAdi = New Label()
        lblToplamIndirim = New Label()
        CmbIndirim = New Guna.UI2.WinForms.Guna2ComboBox()
        lblToplamOdaUcreti = New Label()
        lblKapora = New Label()
        lblToplamSatis = New Label()
        btnAktifKonaklamaRaporu = New Guna.UI2.WinForms.Guna2Button()
        btnGenelMusteriRaporu = New Guna.UI2.WinForms.Guna2Button()
        btnMusteriSatisRaporu = New Guna.UI2.WinForms.Guna2Button()
        BtnRapor = New Guna.UI2.WinForms.Guna2Button()
        flpHizliUrunler = New FlowLayoutPanel()
        btnCheckIn = New Guna.UI2.WinForms.Guna2Button()
        btnCheckOut = New Guna.UI2.WinForms.Guna2Button()
        BtnHizliUrunSec = New Guna.UI2.WinForms.Guna2Button()
        btnTemizlik = New Guna.UI2.WinForms.Guna2Button()
        btnRezEkle = New Guna.UI2.WinForms.Guna2Button()
        tmrKonaklamaGuncelle = New Timer(components)
        PnlSol = New Guna.UI2.WinForms.Guna2Panel()
        lblindirimSecBaslik = New Label()
        TableLayoutPanel1 = New TableLayoutPanel()
        PicEfektindirimsol = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlOdaAdi = New Guna.UI2.WinForms.Guna2Panel()
        PicEfectOdaAdi = New Guna.UI2.WinForms.Guna2PictureBox()
        lblOdaAdiBaslik = New Label()
        PnlOdaNo = New Guna.UI2.WinForms.Guna2Panel()
        PicEfektOdaNo = New Guna.UI2.WinForms.Guna2PictureBox()
        lblOdaNoBaslik = New Label()
        FlwSol = New FlowLayoutPanel()
        PnlOrta = New Guna.UI2.WinForms.Guna2Panel()
        pnlHizliUrunler = New Guna.UI2.WinForms.Guna2Panel()
        PnlDgv = New Guna.UI2.WinForms.Guna2Panel()
        dgvSatislar = New Guna.UI2.WinForms.Guna2DataGridView()
        PnlOrtaUst = New Guna.UI2.WinForms.Guna2Panel()
        PnlSagUst = New Guna.UI2.WinForms.Guna2Panel()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlSagAlt = New Guna.UI2.WinForms.Guna2Panel()
        PnlToplamindirim = New Guna.UI2.WinForms.Guna2Panel()
        lblindirimBaslik = New Label()
        PicEfektİndirimSag = New Guna.UI2.WinForms.Guna2PictureBox()
        LblKaporaBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        picBaslik = New Guna.UI2.WinForms.Guna2PictureBox()
        pnlGenelToplam = New Guna.UI2.WinForms.Guna2Panel()
        lblGenelToplam = New Label()
        LblGenelToplamBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        PicEfektGeneltop = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlToplamSatis = New Guna.UI2.WinForms.Guna2Panel()
        LblToplamSatisBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        PicEfektToplamSatis = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlKapora = New Guna.UI2.WinForms.Guna2Panel()
        PicEfektKapora = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlToplamOdaUcreti = New Guna.UI2.WinForms.Guna2Panel()
        PicEfektToplamOdaUcreti = New Guna.UI2.WinForms.Guna2PictureBox()
        LblBaslik = New Label()
        LblToplamOdaUcretiBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        TlpCheck = New TableLayoutPanel()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        PanelTop.SuspendLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        PnlSol.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        CType(PicEfektindirimsol, ComponentModel.ISupportInitialize).BeginInit()
        PnlOdaAdi.SuspendLayout()
        CType(PicEfectOdaAdi, ComponentModel.ISupportInitialize).BeginInit()
        PnlOdaNo.SuspendLayout()
        CType(PicEfektOdaNo, ComponentModel.ISupportInitialize).BeginInit()
        FlwSol.SuspendLayout()
        PnlOrta.SuspendLayout()
        pnlHizliUrunler.SuspendLayout()
        PnlDgv.SuspendLayout()
        CType(dgvSatislar, ComponentModel.ISupportInitialize).BeginInit()
        PnlOrtaUst.SuspendLayout()
        PnlSagUst.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        PnlSagAlt.SuspendLayout()
        PnlToplamindirim.SuspendLayout()
        CType(PicEfektİndirimSag, ComponentModel.ISupportInitialize).BeginInit()
        CType(picBaslik, ComponentModel.ISupportInitialize).BeginInit()
        pnlGenelToplam.SuspendLayout()
        CType(PicEfektGeneltop, ComponentModel.ISupportInitialize).BeginInit()
        PnlToplamSatis.SuspendLayout()
        CType(PicEfektToplamSatis, ComponentModel.ISupportInitialize).BeginInit()
        PnlKapora.SuspendLayout()
        CType(PicEfektKapora, ComponentModel.ISupportInitialize).BeginInit()
        PnlToplamOdaUcreti.SuspendLayout()
        CType(PicEfektToplamOdaUcreti, ComponentModel.ISupportInitialize).BeginInit()
        TlpCheck.SuspendLayout()
        Guna2Panel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' lblOdaAdi
        ' 
        lblOdaAdi.AutoSize = True
        lblOdaAdi.BackColor = Color.Transparent
        lblOdaAdi.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblOdaAdi.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblOdaAdi.Location = New Point(59, 6)
        lblOdaAdi.Margin = New Padding(0, 0, 2, 2)
        lblOdaAdi.Name = "lblOdaAdi"
        lblOdaAdi.Size = New Size(57, 17)
        lblOdaAdi.TabIndex = 2
        lblOdaAdi.Text = "Oda Adı"
        lblOdaAdi.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblOdaNo
        ' 
        lblOdaNo.AutoSize = True
        lblOdaNo.BackColor = Color.Transparent
        lblOdaNo.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblOdaNo.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblOdaNo.Location = New Point(59, 4)
        lblOdaNo.Margin = New Padding(0, 0, 2, 2)
        lblOdaNo.Name = "lblOdaNo"
        lblOdaNo.Size = New Size(55, 17)
        lblOdaNo.TabIndex = 3
        lblOdaNo.Text = "Oda No"
        lblOdaNo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnSatisYap
        ' 
        btnSatisYap.BackColor = Color.Transparent
        btnSatisYap.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnSatisYap.BorderRadius = 5
        btnSatisYap.BorderThickness = 1
        btnSatisYap.CustomizableEdges = CustomizableEdges19
        btnSatisYap.DisabledState.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnSatisYap.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnSatisYap.FillColor = Color.Transparent
        btnSatisYap.Font = New Font("Segoe UI", 9F)
        btnSatisYap.ForeColor = Color.White
        btnSatisYap.Image = My.Resources.Resources.pos_terminal
        btnSatisYap.ImageAlign = HorizontalAlignment.Left
        btnSatisYap.ImageSize = New Size(30, 30)
        btnSatisYap.Location = New Point(3, 45)
        btnSatisYap.Name = "btnSatisYap"
        btnSatisYap.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        btnSatisYap.Size = New Size(200, 36)
        btnSatisYap.TabIndex = 2
        btnSatisYap.Text = "Satis Yap"
        btnSatisYap.TextAlign = HorizontalAlignment.Left
        ' 
        ' PanelTop
        ' 
        PanelTop.Controls.Add(Guna2ControlBox1)
        PanelTop.Controls.Add(Label2)
        PanelTop.Controls.Add(Guna2PictureBox2)
        PanelTop.Dock = DockStyle.Top
        PanelTop.Location = New Point(0, 0)
        PanelTop.Margin = New Padding(0)
        PanelTop.Name = "PanelTop"
        PanelTop.Size = New Size(1127, 30)
        PanelTop.TabIndex = 8
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Label2.Location = New Point(44, 9)
        Label2.Name = "Label2"
        Label2.Size = New Size(109, 15)
        Label2.TabIndex = 23
        Label2.Text = "Oda Kontrol Formu"
        ' 
        ' Guna2PictureBox2
        ' 
        Guna2PictureBox2.BorderRadius = 5
        Guna2PictureBox2.CustomizableEdges = CustomizableEdges21
        Guna2PictureBox2.Image = My.Resources.Resources.control_room
        Guna2PictureBox2.ImageRotate = 0F
        Guna2PictureBox2.Location = New Point(11, 5)
        Guna2PictureBox2.Name = "Guna2PictureBox2"
        Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Guna2PictureBox2.Size = New Size(20, 20)
        Guna2PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox2.TabIndex = 22
        Guna2PictureBox2.TabStop = False
        ' 
        ' pbKonaklamaSuresi
        ' 
        pbKonaklamaSuresi.BackColor = Color.Transparent
        pbKonaklamaSuresi.BorderRadius = 5
        pbKonaklamaSuresi.CustomizableEdges = CustomizableEdges23
        pbKonaklamaSuresi.FillColor = Color.Transparent
        pbKonaklamaSuresi.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        pbKonaklamaSuresi.Location = New Point(13, 109)
        pbKonaklamaSuresi.Name = "pbKonaklamaSuresi"
        pbKonaklamaSuresi.ProgressColor = Color.FromArgb(CByte(40), CByte(59), CByte(212))
        pbKonaklamaSuresi.ProgressColor2 = Color.FromArgb(CByte(40), CByte(59), CByte(212))
        pbKonaklamaSuresi.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        pbKonaklamaSuresi.ShowText = True
        pbKonaklamaSuresi.Size = New Size(545, 21)
        pbKonaklamaSuresi.TabIndex = 1
        pbKonaklamaSuresi.Text = "Kalan Konaklama Süresi"
        pbKonaklamaSuresi.TextMode = Guna.UI2.WinForms.Enums.ProgressBarTextMode.Percentage
        pbKonaklamaSuresi.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        pbKonaklamaSuresi.Value = 100
        ' 
        ' lblKonaklayanKisiDurumu
        ' 
        lblKonaklayanKisiDurumu.BackColor = Color.Transparent
        lblKonaklayanKisiDurumu.Font = New Font("Segoe UI Emoji", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblKonaklayanKisiDurumu.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblKonaklayanKisiDurumu.ImageAlign = CType(LABEL_H, ContentAlignment)
        lblKonaklayanKisiDurumu.Location = New Point(13, 55)
        lblKonaklayanKisiDurumu.Margin = New Padding(3)
        lblKonaklayanKisiDurumu.Name = "lblKonaklayanKisiDurumu"
        lblKonaklayanKisiDurumu.Size = New Size(545, 48)
        lblKonaklayanKisiDurumu.TabIndex = 0
        lblKonaklayanKisiDurumu.Text = "Konaklayan Kişi Durumu"
        lblKonaklayanKisiDurumu.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblOdaDurumu
        ' 
        lblOdaDurumu.BackColor = Color.Transparent
        lblOdaDurumu.Dock = DockStyle.Fill
        lblOdaDurumu.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lblOdaDurumu.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblOdaDurumu.Location = New Point(0, 0)
        lblOdaDurumu.Margin = New Padding(3)
        lblOdaDurumu.Name = "lblOdaDurumu"
        lblOdaDurumu.Padding = New Padding(3)
        lblOdaDurumu.Size = New Size(545, 31)
        lblOdaDurumu.TabIndex = 0
        lblOdaDurumu.Text = "Oda Durumu"
        lblOdaDurumu.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' rtbMusteriDurum
        ' 
        rtbMusteriDurum.BackColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        rtbMusteriDurum.BorderStyle = BorderStyle.None
        rtbMusteriDurum.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        rtbMusteriDurum.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        rtbMusteriDurum.Location = New Point(27, 69)
        rtbMusteriDurum.Margin = New Padding(2)
        rtbMusteriDurum.Name = "rtbMusteriDurum"
        rtbMusteriDurum.ReadOnly = True
        rtbMusteriDurum.Size = New Size(231, 52)
        rtbMusteriDurum.TabIndex = 47
        rtbMusteriDurum.Text = "Müsteri Geçmişi"
        ' 
        ' lblMusteriTel
        ' 
        lblMusteriTel.BackColor = Color.Transparent
        lblMusteriTel.Font = New Font("Segoe UI Emoji", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblMusteriTel.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblMusteriTel.Location = New Point(84, 35)
        lblMusteriTel.Name = "lblMusteriTel"
        lblMusteriTel.Size = New Size(174, 32)
        lblMusteriTel.TabIndex = 0
        lblMusteriTel.Text = "Müşteri Telefon"
        lblMusteriTel.TextAlign = CType(LABEL_H, ContentAlignment)
        ' 
        ' lblMusteriAdi
        ' 
        lblMusteriAdi.BackColor = Color.Transparent
        lblMusteriAdi.Font = New Font("Segoe UI Emoji", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblMusteriAdi.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblMusteriAdi.Location = New Point(84, 7)
        lblMusteriAdi.Name = "lblMusteriAdi"
        lblMusteriAdi.Size = New Size(174, 33)
        lblMusteriAdi.TabIndex = 0
        lblMusteriAdi.Text = "Müşteri Adı"
        lblMusteriAdi.TextAlign = CType(LABEL_H, ContentAlignment)
        ' 
        ' lblToplamIndirim
        ' 
        lblToplamIndirim.AutoSize = True
        lblToplamIndirim.BackColor = Color.Transparent
        lblToplamIndirim.Font = New Font("Segoe UI Semibold", 14F, FontStyle.Bold)
        lblToplamIndirim.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblToplamIndirim.Location = New Point(LABEL_H, 5)
        lblToplamIndirim.Name = "lblToplamIndirim"
        lblToplamIndirim.Size = New Size(171, 25)
        lblToplamIndirim.TabIndex = 45
        lblToplamIndirim.Text = "Uygulanan İndirim"
        ' 
        ' CmbIndirim
        ' 
        CmbIndirim.BackColor = Color.Transparent
        CmbIndirim.BorderRadius = 5
        CmbIndirim.CustomizableEdges = CustomizableEdges25
        CmbIndirim.DrawMode = DrawMode.OwnerDrawFixed
        CmbIndirim.DropDownHeight = 200
        CmbIndirim.DropDownStyle = ComboBoxStyle.DropDownList
        CmbIndirim.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CmbIndirim.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CmbIndirim.Font = New Font("Segoe UI", 10F)
        CmbIndirim.ForeColor = Color.FromArgb(PANEL_H, CByte(88), CByte(112))
        CmbIndirim.IntegralHeight = False
        CmbIndirim.ItemHeight = 30
        CmbIndirim.Location = New Point(12, 606)
        CmbIndirim.Name = "CmbIndirim"
        CmbIndirim.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        CmbIndirim.Size = New Size(200, 36)
        CmbIndirim.TabIndex = 40
        ' 
        ' lblToplamOdaUcreti
        ' 
        lblToplamOdaUcreti.Anchor = AnchorStyles.Left
        lblToplamOdaUcreti.AutoSize = True
        lblToplamOdaUcreti.BackColor = Color.Transparent
        lblToplamOdaUcreti.Font = New Font("Segoe UI", 14F)
        lblToplamOdaUcreti.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblToplamOdaUcreti.Location = New Point(17, 6)
        lblToplamOdaUcreti.Name = "lblToplamOdaUcreti"
        lblToplamOdaUcreti.Size = New Size(168, 25)
        lblToplamOdaUcreti.TabIndex = 0
        lblToplamOdaUcreti.Text = "Toplam Oda Ücreti"
        lblToplamOdaUcreti.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblKapora
        ' 
        lblKapora.Anchor = AnchorStyles.Left
        lblKapora.AutoSize = True
        lblKapora.BackColor = Color.Transparent
        lblKapora.Font = New Font("Segoe UI", 14F)
        lblKapora.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblKapora.Location = New Point(65, 5)
        lblKapora.Name = "lblKapora"
        lblKapora.Size = New Size(72, 25)
        lblKapora.TabIndex = 0
        lblKapora.Text = "Kapora"
        lblKapora.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblToplamSatis
        ' 
        lblToplamSatis.Anchor = AnchorStyles.Left
        lblToplamSatis.AutoSize = True
        lblToplamSatis.BackColor = Color.Transparent
        lblToplamSatis.Font = New Font("Segoe UI Semibold", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblToplamSatis.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblToplamSatis.Location = New Point(34, 0)
        lblToplamSatis.Name = "lblToplamSatis"
        lblToplamSatis.Size = New Size(134, 30)
        lblToplamSatis.TabIndex = 0
        lblToplamSatis.Text = "Toplam Satış"
        lblToplamSatis.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnAktifKonaklamaRaporu
        ' 
        btnAktifKonaklamaRaporu.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnAktifKonaklamaRaporu.BorderRadius = 5
        btnAktifKonaklamaRaporu.BorderThickness = 1
        btnAktifKonaklamaRaporu.CustomizableEdges = CustomizableEdges27
        btnAktifKonaklamaRaporu.DisabledState.BorderColor = Color.DarkGray
        btnAktifKonaklamaRaporu.DisabledState.CustomBorderColor = Color.DarkGray
        btnAktifKonaklamaRaporu.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnAktifKonaklamaRaporu.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnAktifKonaklamaRaporu.FillColor = Color.Transparent
        btnAktifKonaklamaRaporu.Font = New Font("Segoe UI", 9F)
        btnAktifKonaklamaRaporu.ForeColor = Color.White
        btnAktifKonaklamaRaporu.Image = My.Resources.Resources.booking
        btnAktifKonaklamaRaporu.ImageAlign = HorizontalAlignment.Left
        btnAktifKonaklamaRaporu.ImageSize = New Size(30, 30)
        btnAktifKonaklamaRaporu.Location = New Point(3, 129)
        btnAktifKonaklamaRaporu.Name = "btnAktifKonaklamaRaporu"
        btnAktifKonaklamaRaporu.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        btnAktifKonaklamaRaporu.Size = New Size(200, 36)
        btnAktifKonaklamaRaporu.TabIndex = 4
        btnAktifKonaklamaRaporu.Text = "Konaklama Raporu"
        btnAktifKonaklamaRaporu.TextAlign = HorizontalAlignment.Left
        ' 
        ' btnGenelMusteriRaporu
        ' 
        btnGenelMusteriRaporu.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnGenelMusteriRaporu.BorderRadius = 5
        btnGenelMusteriRaporu.BorderThickness = 1
        btnGenelMusteriRaporu.CustomizableEdges = CustomizableEdges29
        btnGenelMusteriRaporu.DisabledState.BorderColor = Color.DarkGray
        btnGenelMusteriRaporu.DisabledState.CustomBorderColor = Color.DarkGray
        btnGenelMusteriRaporu.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnGenelMusteriRaporu.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnGenelMusteriRaporu.FillColor = Color.Transparent
        btnGenelMusteriRaporu.Font = New Font("Segoe UI", 9F)
        btnGenelMusteriRaporu.ForeColor = Color.White
        btnGenelMusteriRaporu.Image = My.Resources.Resources.GenelRapor
        btnGenelMusteriRaporu.ImageAlign = HorizontalAlignment.Left
        btnGenelMusteriRaporu.ImageSize = New Size(30, 30)
        btnGenelMusteriRaporu.Location = New Point(3, 171)
        btnGenelMusteriRaporu.Name = "btnGenelMusteriRaporu"
        btnGenelMusteriRaporu.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        btnGenelMusteriRaporu.Size = New Size(200, 36)
        btnGenelMusteriRaporu.TabIndex = 5
        btnGenelMusteriRaporu.Text = "Genel Rapor"
        btnGenelMusteriRaporu.TextAlign = HorizontalAlignment.Left
        ' 
        ' btnMusteriSatisRaporu
        ' 
        btnMusteriSatisRaporu.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnMusteriSatisRaporu.BorderRadius = 5
        btnMusteriSatisRaporu.BorderThickness = 1
        btnMusteriSatisRaporu.CustomizableEdges = CustomizableEdges31
        btnMusteriSatisRaporu.DisabledState.BorderColor = Color.DarkGray
        btnMusteriSatisRaporu.DisabledState.CustomBorderColor = Color.DarkGray
        btnMusteriSatisRaporu.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnMusteriSatisRaporu.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnMusteriSatisRaporu.FillColor = Color.Transparent
        btnMusteriSatisRaporu.Font = New Font("Segoe UI", 9F)
        btnMusteriSatisRaporu.ForeColor = Color.White
        btnMusteriSatisRaporu.Image = My.Resources.Resources.SatisFisi
        btnMusteriSatisRaporu.ImageAlign = HorizontalAlignment.Left
        btnMusteriSatisRaporu.ImageSize = New Size(30, 30)
        btnMusteriSatisRaporu.Location = New Point(3, 87)
        btnMusteriSatisRaporu.Name = "btnMusteriSatisRaporu"
        btnMusteriSatisRaporu.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        btnMusteriSatisRaporu.Size = New Size(200, 36)
        btnMusteriSatisRaporu.TabIndex = 6
        btnMusteriSatisRaporu.Text = "Satış Fişi"
        btnMusteriSatisRaporu.TextAlign = HorizontalAlignment.Left
        ' 
        ' BtnRapor
        ' 
        BtnRapor.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        BtnRapor.BorderRadius = 5
        BtnRapor.BorderThickness = 1
        BtnRapor.CustomizableEdges = CustomizableEdges33
        BtnRapor.DisabledState.BorderColor = Color.DarkGray
        BtnRapor.DisabledState.CustomBorderColor = Color.DarkGray
        BtnRapor.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnRapor.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnRapor.FillColor = Color.Transparent
        BtnRapor.Font = New Font("Segoe UI", 9F)
        BtnRapor.ForeColor = Color.White
        BtnRapor.Image = My.Resources.Resources.policeman
        BtnRapor.ImageAlign = HorizontalAlignment.Left
        BtnRapor.ImageSize = New Size(30, 30)
        BtnRapor.Location = New Point(3, 213)
        BtnRapor.Name = "BtnRapor"
        BtnRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        BtnRapor.Size = New Size(200, 36)
        BtnRapor.TabIndex = 7
        BtnRapor.Text = "Güvenlik Raporu"
        BtnRapor.TextAlign = HorizontalAlignment.Left
        ' 
        ' flpHizliUrunler
        ' 
        flpHizliUrunler.AutoScroll = True
        flpHizliUrunler.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        flpHizliUrunler.FlowDirection = FlowDirection.TopDown
        flpHizliUrunler.Location = New Point(12, 11)
        flpHizliUrunler.Margin = New Padding(0)
        flpHizliUrunler.Name = "flpHizliUrunler"
        flpHizliUrunler.Size = New Size(521, 173)
        flpHizliUrunler.TabIndex = 6
        ' 
        ' btnCheckIn
        ' 
        btnCheckIn.BackColor = Color.Transparent
        btnCheckIn.BorderRadius = 10
        btnCheckIn.CustomizableEdges = CustomizableEdges35
        btnCheckIn.DisabledState.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnCheckIn.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnCheckIn.Dock = DockStyle.Fill
        btnCheckIn.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnCheckIn.Font = New Font("Segoe UI", 9F)
        btnCheckIn.ForeColor = Color.White
        btnCheckIn.HoverState.Image = My.Resources.Resources.check_in_hover
        btnCheckIn.Image = My.Resources.Resources.check_in
        btnCheckIn.ImageOffset = New Point(0, -10)
        btnCheckIn.ImageSize = New Size(45, 45)
        btnCheckIn.Location = New Point(3, 3)
        btnCheckIn.Name = "btnCheckIn"
        btnCheckIn.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        btnCheckIn.Size = New Size(126, 94)
        btnCheckIn.TabIndex = 0
        btnCheckIn.Text = "Check-In"
        btnCheckIn.TextAlign = HorizontalAlignment.Left
        btnCheckIn.TextOffset = New Point(19, 26)
        ' 
        ' btnCheckOut
        ' 
        btnCheckOut.BackColor = Color.Transparent
        btnCheckOut.BorderRadius = 10
        btnCheckOut.CustomizableEdges = CustomizableEdges37
        btnCheckOut.DisabledState.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnCheckOut.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnCheckOut.Dock = DockStyle.Fill
        btnCheckOut.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnCheckOut.Font = New Font("Segoe UI", 9F)
        btnCheckOut.ForeColor = Color.White
        btnCheckOut.HoverState.Image = My.Resources.Resources.check_out_hover
        btnCheckOut.Image = My.Resources.Resources.check_out
        btnCheckOut.ImageOffset = New Point(0, -10)
        btnCheckOut.ImageSize = New Size(45, 45)
        btnCheckOut.Location = New Point(135, 3)
        btnCheckOut.Name = "btnCheckOut"
        btnCheckOut.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        btnCheckOut.Size = New Size(126, 94)
        btnCheckOut.TabIndex = 1
        btnCheckOut.Text = "Check-Out"
        btnCheckOut.TextAlign = HorizontalAlignment.Left
        btnCheckOut.TextFormatNoPrefix = True
        btnCheckOut.TextOffset = New Point(LABEL_H, 26)
        ' 
        ' BtnHizliUrunSec
        ' 
        BtnHizliUrunSec.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        BtnHizliUrunSec.BorderRadius = 5
        BtnHizliUrunSec.BorderThickness = 1
        BtnHizliUrunSec.CustomizableEdges = CustomizableEdges39
        BtnHizliUrunSec.DisabledState.BorderColor = Color.DarkGray
        BtnHizliUrunSec.DisabledState.CustomBorderColor = Color.DarkGray
        BtnHizliUrunSec.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnHizliUrunSec.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnHizliUrunSec.FillColor = Color.Transparent
        BtnHizliUrunSec.Font = New Font("Segoe UI", 9F)
        BtnHizliUrunSec.ForeColor = Color.FromArgb(CByte(244), CByte(245), CByte(251))
        BtnHizliUrunSec.Image = My.Resources.Resources.hizliİslemler
        BtnHizliUrunSec.ImageAlign = HorizontalAlignment.Left
        BtnHizliUrunSec.ImageSize = New Size(30, 30)
        BtnHizliUrunSec.Location = New Point(3, 3)
        BtnHizliUrunSec.Name = "BtnHizliUrunSec"
        BtnHizliUrunSec.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        BtnHizliUrunSec.Size = New Size(200, 36)
        BtnHizliUrunSec.TabIndex = 14
        BtnHizliUrunSec.Text = "Hızlı Ürün Seç"
        BtnHizliUrunSec.TextAlign = HorizontalAlignment.Left
        ' 
        ' btnTemizlik
        ' 
        btnTemizlik.BackColor = Color.Transparent
        btnTemizlik.BorderColor = Color.Empty
        btnTemizlik.BorderRadius = 10
        btnTemizlik.CustomizableEdges = CustomizableEdges41
        btnTemizlik.DisabledState.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnTemizlik.DisabledState.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnTemizlik.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnTemizlik.Dock = DockStyle.Fill
        btnTemizlik.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnTemizlik.Font = New Font("Segoe UI", 9F)
        btnTemizlik.ForeColor = Color.White
        btnTemizlik.HoverState.Image = My.Resources.Resources.Temizlik_Hover
        btnTemizlik.Image = CType(resources.GetObject("btnTemizlik.Image"), Image)
        btnTemizlik.ImageOffset = New Point(0, -10)
        btnTemizlik.ImageSize = New Size(45, 45)
        btnTemizlik.Location = New Point(125, 3)
        btnTemizlik.Name = "btnTemizlik"
        btnTemizlik.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        btnTemizlik.Size = New Size(116, 94)
        btnTemizlik.TabIndex = 1
        btnTemizlik.Text = "Temizlik Durumu"
        btnTemizlik.TextAlign = HorizontalAlignment.Left
        btnTemizlik.TextFormatNoPrefix = True
        btnTemizlik.TextOffset = New Point(0, 25)
        ' 
        ' btnRezEkle
        ' 
        btnRezEkle.BackColor = Color.Transparent
        btnRezEkle.BorderRadius = 10
        btnRezEkle.CustomizableEdges = CustomizableEdges43
        btnRezEkle.DisabledState.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnRezEkle.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnRezEkle.Dock = DockStyle.Fill
        btnRezEkle.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        btnRezEkle.Font = New Font("Segoe UI", 9F)
        btnRezEkle.ForeColor = Color.White
        btnRezEkle.HoverState.Image = My.Resources.Resources.RezervasyonEkle_Hover
        btnRezEkle.Image = My.Resources.Resources.RezervasyonEkle
        btnRezEkle.ImageOffset = New Point(0, -10)
        btnRezEkle.ImageSize = New Size(PANEL_W, PANEL_W)
        btnRezEkle.Location = New Point(3, 3)
        btnRezEkle.Name = "btnRezEkle"
        btnRezEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        btnRezEkle.Size = New Size(116, 94)
        btnRezEkle.TabIndex = 0
        btnRezEkle.Text = "Rezervasyon Ekle"
        btnRezEkle.TextAlign = HorizontalAlignment.Left
        btnRezEkle.TextOffset = New Point(0, 25)
        btnRezEkle.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        ' 
        ' tmrKonaklamaGuncelle
        ' 
        tmrKonaklamaGuncelle.Interval = 1000
        ' 
        ' PnlSol
        ' 
        PnlSol.BackColor = Color.Transparent
        PnlSol.BorderRadius = 30
        PnlSol.Controls.Add(lblindirimSecBaslik)
        PnlSol.Controls.Add(CmbIndirim)
        PnlSol.Controls.Add(TableLayoutPanel1)
        PnlSol.Controls.Add(PicEfektindirimsol)
        PnlSol.Controls.Add(PnlOdaAdi)
        PnlSol.Controls.Add(PicEfectOdaAdi)
        PnlSol.Controls.Add(lblOdaAdiBaslik)
        PnlSol.Controls.Add(PnlOdaNo)
        PnlSol.Controls.Add(PicEfektOdaNo)
        PnlSol.Controls.Add(lblOdaNoBaslik)
        PnlSol.Controls.Add(FlwSol)
        PnlSol.CustomizableEdges = CustomizableEdges45
        PnlSol.FillColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        PnlSol.Location = New Point(12, 33)
        PnlSol.Name = "PnlSol"
        PnlSol.ShadowDecoration.BorderRadius = 30
        PnlSol.ShadowDecoration.Color = Color.FromArgb(CByte(4), CByte(12), CByte(28))
        PnlSol.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        PnlSol.ShadowDecoration.Enabled = True
        PnlSol.Size = New Size(250, 651)
        PnlSol.TabIndex = 9
        ' 
        ' lblindirimSecBaslik
        ' 
        lblindirimSecBaslik.AutoSize = True
        lblindirimSecBaslik.BackColor = Color.Transparent
        lblindirimSecBaslik.Font = New Font("Segoe UI", 12F)
        lblindirimSecBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblindirimSecBaslik.Location = New Point(48, 570)
        lblindirimSecBaslik.Name = "lblindirimSecBaslik"
        lblindirimSecBaslik.Size = New Size(113, 21)
        lblindirimSecBaslik.TabIndex = 47
        lblindirimSecBaslik.Text = "İndirim Uygula"
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Controls.Add(btnTemizlik, 1, 0)
        TableLayoutPanel1.Controls.Add(btnRezEkle, 0, 0)
        TableLayoutPanel1.Location = New Point(3, 136)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Size = New Size(244, 100)
        TableLayoutPanel1.TabIndex = 26
        ' 
        ' PicEfektindirimsol
        ' 
        PicEfektindirimsol.BackColor = Color.Transparent
        PicEfektindirimsol.CustomizableEdges = CustomizableEdges47
        PicEfektindirimsol.Image = My.Resources.Resources.speratorefeckt
        PicEfektindirimsol.ImageRotate = 0F
        PicEfektindirimsol.Location = New Point(LABEL_H, 594)
        PicEfektindirimsol.Name = "PicEfektindirimsol"
        PicEfektindirimsol.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        PicEfektindirimsol.Size = New Size(200, 22)
        PicEfektindirimsol.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektindirimsol.TabIndex = 46
        PicEfektindirimsol.TabStop = False
        ' 
        ' PnlOdaAdi
        ' 
        PnlOdaAdi.BorderRadius = 10
        PnlOdaAdi.Controls.Add(lblOdaAdi)
        PnlOdaAdi.CustomizableEdges = CustomizableEdges49
        PnlOdaAdi.FillColor = Color.FromArgb(CByte(15), CByte(28), CByte(60))
        PnlOdaAdi.Location = New Point(12, 98)
        PnlOdaAdi.Name = "PnlOdaAdi"
        PnlOdaAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        PnlOdaAdi.Size = New Size(200, 25)
        PnlOdaAdi.TabIndex = 5
        ' 
        ' PicEfectOdaAdi
        ' 
        PicEfectOdaAdi.BackColor = Color.Transparent
        PicEfectOdaAdi.CustomizableEdges = CustomizableEdges51
        PicEfectOdaAdi.Image = My.Resources.Resources.speratorefeckt
        PicEfectOdaAdi.ImageRotate = 0F
        PicEfectOdaAdi.Location = New Point(12, 90)
        PicEfectOdaAdi.Name = "PicEfectOdaAdi"
        PicEfectOdaAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        PicEfectOdaAdi.Size = New Size(200, MAKSIMUM_HIZLI_URUN_SAYISI)
        PicEfectOdaAdi.SizeMode = PictureBoxSizeMode.Zoom
        PicEfectOdaAdi.TabIndex = 25
        PicEfectOdaAdi.TabStop = False
        ' 
        ' lblOdaAdiBaslik
        ' 
        lblOdaAdiBaslik.AutoSize = True
        lblOdaAdiBaslik.BackColor = Color.Transparent
        lblOdaAdiBaslik.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lblOdaAdiBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblOdaAdiBaslik.Location = New Point(64, 74)
        lblOdaAdiBaslik.Name = "lblOdaAdiBaslik"
        lblOdaAdiBaslik.Size = New Size(56, 17)
        lblOdaAdiBaslik.TabIndex = 24
        lblOdaAdiBaslik.Text = "Oda Adı"
        ' 
        ' PnlOdaNo
        ' 
        PnlOdaNo.BorderRadius = 10
        PnlOdaNo.Controls.Add(lblOdaNo)
        PnlOdaNo.CustomizableEdges = CustomizableEdges53
        PnlOdaNo.FillColor = Color.FromArgb(CByte(15), CByte(28), CByte(60))
        PnlOdaNo.Location = New Point(LABEL_H, 37)
        PnlOdaNo.Name = "PnlOdaNo"
        PnlOdaNo.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        PnlOdaNo.Size = New Size(200, 25)
        PnlOdaNo.TabIndex = 4
        ' 
        ' PicEfektOdaNo
        ' 
        PicEfektOdaNo.BackColor = Color.Transparent
        PicEfektOdaNo.CustomizableEdges = CustomizableEdges55
        PicEfektOdaNo.Image = My.Resources.Resources.speratorefeckt
        PicEfektOdaNo.ImageRotate = 0F
        PicEfektOdaNo.Location = New Point(12, 30)
        PicEfektOdaNo.Name = "PicEfektOdaNo"
        PicEfektOdaNo.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        PicEfektOdaNo.Size = New Size(200, MAKSIMUM_HIZLI_URUN_SAYISI)
        PicEfektOdaNo.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektOdaNo.TabIndex = 23
        PicEfektOdaNo.TabStop = False
        ' 
        ' lblOdaNoBaslik
        ' 
        lblOdaNoBaslik.AutoSize = True
        lblOdaNoBaslik.BackColor = Color.Transparent
        lblOdaNoBaslik.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lblOdaNoBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblOdaNoBaslik.Location = New Point(48, 13)
        lblOdaNoBaslik.Name = "lblOdaNoBaslik"
        lblOdaNoBaslik.Size = New Size(93, 17)
        lblOdaNoBaslik.TabIndex = 22
        lblOdaNoBaslik.Text = "Oda Numarası"
        ' 
        ' FlwSol
        ' 
        FlwSol.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        FlwSol.Controls.Add(BtnHizliUrunSec)
        FlwSol.Controls.Add(btnSatisYap)
        FlwSol.Controls.Add(btnMusteriSatisRaporu)
        FlwSol.Controls.Add(btnAktifKonaklamaRaporu)
        FlwSol.Controls.Add(btnGenelMusteriRaporu)
        FlwSol.Controls.Add(BtnRapor)
        FlwSol.Location = New Point(3, 242)
        FlwSol.Name = "FlwSol"
        FlwSol.Size = New Size(206, 260)
        FlwSol.TabIndex = 15
        ' 
        ' PnlOrta
        ' 
        PnlOrta.BackColor = Color.Transparent
        PnlOrta.BorderRadius = 30
        PnlOrta.Controls.Add(pnlHizliUrunler)
        PnlOrta.Controls.Add(PnlDgv)
        PnlOrta.Controls.Add(PnlOrtaUst)
        PnlOrta.Controls.Add(pbKonaklamaSuresi)
        PnlOrta.Controls.Add(lblKonaklayanKisiDurumu)
        PnlOrta.CustomizableEdges = CustomizableEdges57
        PnlOrta.FillColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        PnlOrta.Location = New Point(271, 33)
        PnlOrta.Name = "PnlOrta"
        PnlOrta.ShadowDecoration.BorderRadius = 30
        PnlOrta.ShadowDecoration.Color = Color.FromArgb(CByte(4), CByte(12), CByte(28))
        PnlOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        PnlOrta.ShadowDecoration.Enabled = True
        PnlOrta.Size = New Size(574, 651)
        PnlOrta.TabIndex = 10
        ' 
        ' pnlHizliUrunler
        ' 
        pnlHizliUrunler.BackColor = Color.Transparent
        pnlHizliUrunler.BorderRadius = 30
        pnlHizliUrunler.Controls.Add(flpHizliUrunler)
        pnlHizliUrunler.CustomizableEdges = CustomizableEdges59
        pnlHizliUrunler.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        pnlHizliUrunler.Location = New Point(13, 139)
        pnlHizliUrunler.Name = "pnlHizliUrunler"
        pnlHizliUrunler.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        pnlHizliUrunler.Size = New Size(545, 198)
        pnlHizliUrunler.TabIndex = 12
        ' 
        ' PnlDgv
        ' 
        PnlDgv.BackColor = Color.Transparent
        PnlDgv.BorderRadius = 30
        PnlDgv.Controls.Add(dgvSatislar)
        PnlDgv.CustomizableEdges = CustomizableEdges61
        PnlDgv.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        PnlDgv.Location = New Point(13, 343)
        PnlDgv.Name = "PnlDgv"
        PnlDgv.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        PnlDgv.Size = New Size(545, 299)
        PnlDgv.TabIndex = 11
        ' 
        ' dgvSatislar
        ' 
        dgvSatislar.AllowUserToAddRows = False
        dgvSatislar.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle7.Font = New Font("Segoe UI", 10F)
        DataGridViewCellStyle7.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle7.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        DataGridViewCellStyle7.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        dgvSatislar.BackgroundColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvSatislar.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle8.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        DataGridViewCellStyle8.Font = New Font("Segoe UI", 9F)
        DataGridViewCellStyle8.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle8.SelectionBackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle8.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle8.WrapMode = DataGridViewTriState.True
        dgvSatislar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        dgvSatislar.ColumnHeadersHeight = 35
        dgvSatislar.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle9.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle9.BackColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        DataGridViewCellStyle9.Font = New Font("Segoe UI", 10F)
        DataGridViewCellStyle9.ForeColor = Color.Black
        DataGridViewCellStyle9.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        DataGridViewCellStyle9.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle9.WrapMode = DataGridViewTriState.False
        dgvSatislar.DefaultCellStyle = DataGridViewCellStyle9
        dgvSatislar.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvSatislar.Location = New Point(12, 11)
        dgvSatislar.Name = "dgvSatislar"
        dgvSatislar.ReadOnly = True
        dgvSatislar.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = Color.White
        DataGridViewCellStyle10.Font = New Font("Segoe UI", 9F)
        DataGridViewCellStyle10.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = Color.White
        DataGridViewCellStyle10.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = DataGridViewTriState.True
        dgvSatislar.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        dgvSatislar.RowHeadersVisible = False
        DataGridViewCellStyle11.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.RowsDefaultCellStyle = DataGridViewCellStyle11
        dgvSatislar.RowTemplate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvSatislar.RowTemplate.DefaultCellStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.Size = New Size(521, 273)
        dgvSatislar.TabIndex = 10
        dgvSatislar.Theme = Guna.UI2.WinForms.Enums.DataGridViewPresetThemes.Dark
        dgvSatislar.ThemeStyle.AlternatingRowsStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvSatislar.ThemeStyle.AlternatingRowsStyle.Font = New Font("Segoe UI", 10F)
        dgvSatislar.ThemeStyle.AlternatingRowsStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        dgvSatislar.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.ThemeStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvSatislar.ThemeStyle.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvSatislar.ThemeStyle.HeaderStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        dgvSatislar.ThemeStyle.HeaderStyle.BorderStyle = DataGridViewHeaderBorderStyle.Single
        dgvSatislar.ThemeStyle.HeaderStyle.Font = New Font("Segoe UI", 9F)
        dgvSatislar.ThemeStyle.HeaderStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvSatislar.ThemeStyle.HeaderStyle.HeaightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        dgvSatislar.ThemeStyle.HeaderStyle.Height = 35
        dgvSatislar.ThemeStyle.ReadOnly = True
        dgvSatislar.ThemeStyle.RowsStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        dgvSatislar.ThemeStyle.RowsStyle.BorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        dgvSatislar.ThemeStyle.RowsStyle.Font = New Font("Segoe UI", 10F)
        dgvSatislar.ThemeStyle.RowsStyle.ForeColor = Color.Black
        dgvSatislar.ThemeStyle.RowsStyle.Height = 25
        dgvSatislar.ThemeStyle.RowsStyle.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        dgvSatislar.ThemeStyle.RowsStyle.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ' 
        ' PnlOrtaUst
        ' 
        PnlOrtaUst.BackColor = Color.Transparent
        PnlOrtaUst.BorderRadius = 10
        PnlOrtaUst.Controls.Add(lblOdaDurumu)
        PnlOrtaUst.CustomizableEdges = CustomizableEdges63
        PnlOrtaUst.FillColor = Color.FromArgb(CByte(15), CByte(28), CByte(60))
        PnlOrtaUst.Location = New Point(13, MAKSIMUM_HIZLI_URUN_SAYISI)
        PnlOrtaUst.Name = "PnlOrtaUst"
        PnlOrtaUst.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        PnlOrtaUst.Size = New Size(545, 31)
        PnlOrtaUst.TabIndex = 0
        ' 
        ' PnlSagUst
        ' 
        PnlSagUst.BackColor = Color.Transparent
        PnlSagUst.BorderRadius = 30
        PnlSagUst.Controls.Add(lblMusteriTel)
        PnlSagUst.Controls.Add(Guna2PictureBox1)
        PnlSagUst.Controls.Add(lblMusteriAdi)
        PnlSagUst.Controls.Add(rtbMusteriDurum)
        PnlSagUst.CustomizableEdges = CustomizableEdges65
        PnlSagUst.FillColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        PnlSagUst.Location = New Point(851, 33)
        PnlSagUst.Name = "PnlSagUst"
        PnlSagUst.ShadowDecoration.BorderRadius = 30
        PnlSagUst.ShadowDecoration.Color = Color.FromArgb(CByte(4), CByte(12), CByte(28))
        PnlSagUst.ShadowDecoration.CustomizableEdges = CustomizableEdges66
        PnlSagUst.ShadowDecoration.Enabled = True
        PnlSagUst.Size = New Size(264, 130)
        PnlSagUst.TabIndex = 48
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.BackColor = Color.Transparent
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges67
        Guna2PictureBox1.FillColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        Guna2PictureBox1.Image = My.Resources.Resources.User
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(MAKSIMUM_HIZLI_URUN_SAYISI, 7)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges68
        Guna2PictureBox1.Size = New Size(60, 60)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox1.TabIndex = 0
        Guna2PictureBox1.TabStop = False
        ' 
        ' PnlSagAlt
        ' 
        PnlSagAlt.BackColor = Color.Transparent
        PnlSagAlt.BorderRadius = 30
        PnlSagAlt.Controls.Add(PnlToplamindirim)
        PnlSagAlt.Controls.Add(lblindirimBaslik)
        PnlSagAlt.Controls.Add(PicEfektİndirimSag)
        PnlSagAlt.Controls.Add(LblKaporaBaslik)
        PnlSagAlt.Controls.Add(picBaslik)
        PnlSagAlt.Controls.Add(pnlGenelToplam)
        PnlSagAlt.Controls.Add(LblGenelToplamBaslik)
        PnlSagAlt.Controls.Add(PicEfektGeneltop)
        PnlSagAlt.Controls.Add(PnlToplamSatis)
        PnlSagAlt.Controls.Add(LblToplamSatisBaslik)
        PnlSagAlt.Controls.Add(PicEfektToplamSatis)
        PnlSagAlt.Controls.Add(PnlKapora)
        PnlSagAlt.Controls.Add(PicEfektKapora)
        PnlSagAlt.Controls.Add(PnlToplamOdaUcreti)
        PnlSagAlt.Controls.Add(PicEfektToplamOdaUcreti)
        PnlSagAlt.Controls.Add(LblBaslik)
        PnlSagAlt.Controls.Add(LblToplamOdaUcretiBaslik)
        PnlSagAlt.CustomizableEdges = CustomizableEdges69
        PnlSagAlt.FillColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        PnlSagAlt.Location = New Point(851, 275)
        PnlSagAlt.Name = "PnlSagAlt"
        PnlSagAlt.ShadowDecoration.BorderRadius = 30
        PnlSagAlt.ShadowDecoration.Color = Color.FromArgb(CByte(4), CByte(12), CByte(28))
        PnlSagAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges70
        PnlSagAlt.ShadowDecoration.Enabled = True
        PnlSagAlt.Size = New Size(264, 409)
        PnlSagAlt.TabIndex = 49
        ' 
        ' PnlToplamindirim
        ' 
        PnlToplamindirim.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        PnlToplamindirim.BorderRadius = 5
        PnlToplamindirim.BorderThickness = 1
        PnlToplamindirim.Controls.Add(lblToplamIndirim)
        PnlToplamindirim.CustomizableEdges = CustomizableEdges71
        PnlToplamindirim.Location = New Point(39, 279)
        PnlToplamindirim.Name = "PnlToplamindirim"
        PnlToplamindirim.ShadowDecoration.CustomizableEdges = CustomizableEdges72
        PnlToplamindirim.Size = New Size(200, 36)
        PnlToplamindirim.TabIndex = 49
        ' 
        ' lblindirimBaslik
        ' 
        lblindirimBaslik.AutoSize = True
        lblindirimBaslik.BackColor = Color.Transparent
        lblindirimBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblindirimBaslik.Location = New Point(88, 254)
        lblindirimBaslik.Name = "lblindirimBaslik"
        lblindirimBaslik.Size = New Size(105, 15)
        lblindirimBaslik.TabIndex = 48
        lblindirimBaslik.Text = "Uygulanan İndirim"
        ' 
        ' PicEfektİndirimSag
        ' 
        PicEfektİndirimSag.BackColor = Color.Transparent
        PicEfektİndirimSag.CustomizableEdges = CustomizableEdges73
        PicEfektİndirimSag.Image = My.Resources.Resources.speratorefeckt
        PicEfektİndirimSag.ImageRotate = 0F
        PicEfektİndirimSag.Location = New Point(39, 269)
        PicEfektİndirimSag.Name = "PicEfektİndirimSag"
        PicEfektİndirimSag.ShadowDecoration.CustomizableEdges = CustomizableEdges74
        PicEfektİndirimSag.Size = New Size(200, 22)
        PicEfektİndirimSag.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektİndirimSag.TabIndex = 47
        PicEfektİndirimSag.TabStop = False
        ' 
        ' LblKaporaBaslik
        ' 
        LblKaporaBaslik.BackColor = Color.Transparent
        LblKaporaBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblKaporaBaslik.Location = New Point(101, 116)
        LblKaporaBaslik.Name = "LblKaporaBaslik"
        LblKaporaBaslik.Size = New Size(77, 17)
        LblKaporaBaslik.TabIndex = 2
        LblKaporaBaslik.Text = "Alınan Kapora"
        ' 
        ' picBaslik
        ' 
        picBaslik.BackColor = Color.Transparent
        picBaslik.CustomizableEdges = CustomizableEdges75
        picBaslik.Image = My.Resources.Resources.speratorefeckt
        picBaslik.ImageRotate = 0F
        picBaslik.Location = New Point(3, 27)
        picBaslik.Name = "picBaslik"
        picBaslik.ShadowDecoration.CustomizableEdges = CustomizableEdges76
        picBaslik.Size = New Size(255, 12)
        picBaslik.SizeMode = PictureBoxSizeMode.Zoom
        picBaslik.TabIndex = 21
        picBaslik.TabStop = False
        ' 
        ' pnlGenelToplam
        ' 
        pnlGenelToplam.BackColor = Color.Transparent
        pnlGenelToplam.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        pnlGenelToplam.BorderRadius = 5
        pnlGenelToplam.BorderThickness = 1
        pnlGenelToplam.Controls.Add(lblGenelToplam)
        pnlGenelToplam.CustomizableEdges = CustomizableEdges77
        pnlGenelToplam.Location = New Point(41, 357)
        pnlGenelToplam.Name = "pnlGenelToplam"
        pnlGenelToplam.ShadowDecoration.CustomizableEdges = CustomizableEdges78
        pnlGenelToplam.Size = New Size(200, 43)
        pnlGenelToplam.TabIndex = 17
        ' 
        ' lblGenelToplam
        ' 
        lblGenelToplam.BackColor = Color.FromArgb(CByte(252), CByte(190), CByte(7))
        lblGenelToplam.Dock = DockStyle.Fill
        lblGenelToplam.Font = New Font("Segoe UI", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblGenelToplam.ForeColor = Color.Black
        lblGenelToplam.Location = New Point(0, 0)
        lblGenelToplam.Name = "lblGenelToplam"
        lblGenelToplam.Size = New Size(200, 43)
        lblGenelToplam.TabIndex = 0
        lblGenelToplam.Text = "Genel Toplam"
        lblGenelToplam.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblGenelToplamBaslik
        ' 
        LblGenelToplamBaslik.BackColor = Color.Transparent
        LblGenelToplamBaslik.Font = New Font("Segoe UI Semibold", 15F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        LblGenelToplamBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblGenelToplamBaslik.Location = New Point(87, 321)
        LblGenelToplamBaslik.Name = "LblGenelToplamBaslik"
        LblGenelToplamBaslik.Size = New Size(134, 30)
        LblGenelToplamBaslik.TabIndex = 4
        LblGenelToplamBaslik.Text = "Genel Toplam"
        ' 
        ' PicEfektGeneltop
        ' 
        PicEfektGeneltop.BackColor = Color.Transparent
        PicEfektGeneltop.CustomizableEdges = CustomizableEdges79
        PicEfektGeneltop.Image = My.Resources.Resources.speratorefeckt
        PicEfektGeneltop.ImageRotate = 0F
        PicEfektGeneltop.Location = New Point(46, 345)
        PicEfektGeneltop.Name = "PicEfektGeneltop"
        PicEfektGeneltop.ShadowDecoration.CustomizableEdges = CustomizableEdges80
        PicEfektGeneltop.Size = New Size(200, 22)
        PicEfektGeneltop.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektGeneltop.TabIndex = MAKSIMUM_HIZLI_URUN_SAYISI
        PicEfektGeneltop.TabStop = False
        ' 
        ' PnlToplamSatis
        ' 
        PnlToplamSatis.BackColor = Color.Transparent
        PnlToplamSatis.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        PnlToplamSatis.BorderRadius = 5
        PnlToplamSatis.BorderThickness = 1
        PnlToplamSatis.Controls.Add(lblToplamSatis)
        PnlToplamSatis.CustomizableEdges = CustomizableEdges81
        PnlToplamSatis.Location = New Point(36, 209)
        PnlToplamSatis.Name = "PnlToplamSatis"
        PnlToplamSatis.ShadowDecoration.CustomizableEdges = CustomizableEdges82
        PnlToplamSatis.Size = New Size(200, 36)
        PnlToplamSatis.TabIndex = 19
        ' 
        ' LblToplamSatisBaslik
        ' 
        LblToplamSatisBaslik.BackColor = Color.Transparent
        LblToplamSatisBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblToplamSatisBaslik.Location = New Point(87, 185)
        LblToplamSatisBaslik.Name = "LblToplamSatisBaslik"
        LblToplamSatisBaslik.Size = New Size(84, 17)
        LblToplamSatisBaslik.TabIndex = 3
        LblToplamSatisBaslik.Text = "Toplam Satışlar"
        ' 
        ' PicEfektToplamSatis
        ' 
        PicEfektToplamSatis.BackColor = Color.Transparent
        PicEfektToplamSatis.CustomizableEdges = CustomizableEdges83
        PicEfektToplamSatis.Image = My.Resources.Resources.speratorefeckt
        PicEfektToplamSatis.ImageRotate = 0F
        PicEfektToplamSatis.Location = New Point(36, 198)
        PicEfektToplamSatis.Name = "PicEfektToplamSatis"
        PicEfektToplamSatis.ShadowDecoration.CustomizableEdges = CustomizableEdges84
        PicEfektToplamSatis.Size = New Size(200, 22)
        PicEfektToplamSatis.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektToplamSatis.TabIndex = 20
        PicEfektToplamSatis.TabStop = False
        ' 
        ' PnlKapora
        ' 
        PnlKapora.BackColor = Color.Transparent
        PnlKapora.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        PnlKapora.BorderRadius = 5
        PnlKapora.BorderThickness = 1
        PnlKapora.Controls.Add(lblKapora)
        PnlKapora.CustomizableEdges = CustomizableEdges85
        PnlKapora.Location = New Point(36, 140)
        PnlKapora.Name = "PnlKapora"
        PnlKapora.ShadowDecoration.CustomizableEdges = CustomizableEdges86
        PnlKapora.Size = New Size(200, 36)
        PnlKapora.TabIndex = 17
        ' 
        ' PicEfektKapora
        ' 
        PicEfektKapora.BackColor = Color.Transparent
        PicEfektKapora.CustomizableEdges = CustomizableEdges87
        PicEfektKapora.Image = My.Resources.Resources.speratorefeckt
        PicEfektKapora.ImageRotate = 0F
        PicEfektKapora.Location = New Point(36, 129)
        PicEfektKapora.Name = "PicEfektKapora"
        PicEfektKapora.ShadowDecoration.CustomizableEdges = CustomizableEdges88
        PicEfektKapora.Size = New Size(200, 22)
        PicEfektKapora.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektKapora.TabIndex = MAKSIMUM_HIZLI_URUN_SAYISI
        PicEfektKapora.TabStop = False
        ' 
        ' PnlToplamOdaUcreti
        ' 
        PnlToplamOdaUcreti.BackColor = Color.Transparent
        PnlToplamOdaUcreti.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        PnlToplamOdaUcreti.BorderRadius = 5
        PnlToplamOdaUcreti.BorderThickness = 1
        PnlToplamOdaUcreti.Controls.Add(lblToplamOdaUcreti)
        PnlToplamOdaUcreti.CustomizableEdges = CustomizableEdges89
        PnlToplamOdaUcreti.Location = New Point(36, 70)
        PnlToplamOdaUcreti.Name = "PnlToplamOdaUcreti"
        PnlToplamOdaUcreti.ShadowDecoration.CustomizableEdges = CustomizableEdges90
        PnlToplamOdaUcreti.Size = New Size(200, 36)
        PnlToplamOdaUcreti.TabIndex = 6
        ' 
        ' PicEfektToplamOdaUcreti
        ' 
        PicEfektToplamOdaUcreti.BackColor = Color.Transparent
        PicEfektToplamOdaUcreti.CustomizableEdges = CustomizableEdges91
        PicEfektToplamOdaUcreti.Image = My.Resources.Resources.speratorefeckt
        PicEfektToplamOdaUcreti.ImageRotate = 0F
        PicEfektToplamOdaUcreti.Location = New Point(36, 59)
        PicEfektToplamOdaUcreti.Name = "PicEfektToplamOdaUcreti"
        PicEfektToplamOdaUcreti.ShadowDecoration.CustomizableEdges = CustomizableEdges92
        PicEfektToplamOdaUcreti.Size = New Size(200, 22)
        PicEfektToplamOdaUcreti.SizeMode = PictureBoxSizeMode.Zoom
        PicEfektToplamOdaUcreti.TabIndex = LABEL_H
        PicEfektToplamOdaUcreti.TabStop = False
        ' 
        ' LblBaslik
        ' 
        LblBaslik.AutoSize = True
        LblBaslik.BackColor = Color.Transparent
        LblBaslik.Font = New Font("Segoe UI", 15F)
        LblBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblBaslik.Location = New Point(73, 2)
        LblBaslik.Name = "LblBaslik"
        LblBaslik.Size = New Size(117, 28)
        LblBaslik.TabIndex = 1
        LblBaslik.Text = "Hesap Özeti"
        ' 
        ' LblToplamOdaUcretiBaslik
        ' 
        LblToplamOdaUcretiBaslik.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LblToplamOdaUcretiBaslik.AutoSize = False
        LblToplamOdaUcretiBaslik.BackColor = Color.Transparent
        LblToplamOdaUcretiBaslik.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        LblToplamOdaUcretiBaslik.Location = New Point(54, 41)
        LblToplamOdaUcretiBaslik.Name = "LblToplamOdaUcretiBaslik"
        LblToplamOdaUcretiBaslik.Size = New Size(182, 23)
        LblToplamOdaUcretiBaslik.TabIndex = 5
        LblToplamOdaUcretiBaslik.Text = "Toplam Oda Ücreti"
        LblToplamOdaUcretiBaslik.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' TlpCheck
        ' 
        TlpCheck.ColumnCount = 2
        TlpCheck.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TlpCheck.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TlpCheck.Controls.Add(btnCheckIn, 0, 0)
        TlpCheck.Controls.Add(btnCheckOut, 1, 0)
        TlpCheck.Dock = DockStyle.Fill
        TlpCheck.Location = New Point(0, 0)
        TlpCheck.Name = "TlpCheck"
        TlpCheck.RowCount = 1
        TlpCheck.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TlpCheck.Size = New Size(264, 100)
        TlpCheck.TabIndex = PANEL_W
        ' 
        ' Guna2BorderlessForm1
        ' 
        Guna2BorderlessForm1.ContainerControl = Me
        Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Guna2BorderlessForm1.ResizeForm = False
        Guna2BorderlessForm1.ShadowColor = Color.White
        Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = PanelTop
        Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' Guna2Panel1
        ' 
        Guna2Panel1.BackColor = Color.Transparent
        Guna2Panel1.BorderRadius = 10
        Guna2Panel1.Controls.Add(TlpCheck)
        Guna2Panel1.CustomizableEdges = CustomizableEdges93
        Guna2Panel1.FillColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        Guna2Panel1.Location = New Point(851, 169)
        Guna2Panel1.Name = "Guna2Panel1"
        Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges94
        Guna2Panel1.Size = New Size(264, 100)
        Guna2Panel1.TabIndex = 51
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), PANEL_W)
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges95
        Guna2ControlBox1.Dock = DockStyle.Right
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(1085, 0)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges96
        Guna2ControlBox1.Size = New Size(42, 30)
        Guna2ControlBox1.TabIndex = 24
        ' 
        ' FormRezervasyon
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(1127, 696)
        Controls.Add(Guna2Panel1)
        Controls.Add(PnlSagAlt)
        Controls.Add(PnlSagUst)
        Controls.Add(PnlOrta)
        Controls.Add(PnlSol)
        Controls.Add(PanelTop)
        ForeColor = Color.Black
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormRezervasyon"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Oda Kontrol"
        PanelTop.ResumeLayout(False)
        PanelTop.PerformLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        PnlSol.ResumeLayout(False)
        PnlSol.PerformLayout()
        TableLayoutPanel1.ResumeLayout(False)
        CType(PicEfektindirimsol, ComponentModel.ISupportInitialize).EndInit()
        PnlOdaAdi.ResumeLayout(False)
        PnlOdaAdi.PerformLayout()
        CType(PicEfectOdaAdi, ComponentModel.ISupportInitialize).EndInit()
        PnlOdaNo.ResumeLayout(False)
        PnlOdaNo.PerformLayout()
        CType(PicEfektOdaNo, ComponentModel.ISupportInitialize).EndInit()
        FlwSol.ResumeLayout(False)
        PnlOrta.ResumeLayout(False)
        pnlHizliUrunler.ResumeLayout(False)
        PnlDgv.ResumeLayout(False)
        CType(dgvSatislar, ComponentModel.ISupportInitialize).EndInit()
        PnlOrtaUst.ResumeLayout(False)
        PnlSagUst.ResumeLayout(False)
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        PnlSagAlt.ResumeLayout(False)
        PnlSagAlt.PerformLayout()
        PnlToplamindirim.ResumeLayout(False)
        PnlToplamindirim.PerformLayout()
        CType(PicEfektİndirimSag, ComponentModel.ISupportInitialize).EndInit()
        CType(picBaslik, ComponentModel.ISupportInitialize).EndInit()
        pnlGenelToplam.ResumeLayout(False)
        CType(PicEfektGeneltop, ComponentModel.ISupportInitialize).EndInit()
        PnlToplamSatis.ResumeLayout(False)
        PnlToplamSatis.PerformLayout()
        CType(PicEfektToplamSatis, ComponentModel.ISupportInitialize).EndInit()
        PnlKapora.ResumeLayout(False)
        PnlKapora.PerformLayout()
        CType(PicEfektKapora, ComponentModel.ISupportInitialize).EndInit()
        PnlToplamOdaUcreti.ResumeLayout(False)
        PnlToplamOdaUcreti.PerformLayout()
        CType(PicEfektToplamOdaUcreti, ComponentModel.ISupportInitialize).EndInit()
        TlpCheck.ResumeLayout(False)
        Guna2Panel1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
End Class
