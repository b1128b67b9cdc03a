Partial Class FormRestoran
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
        Dim CustomizableEdges41 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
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
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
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
        Me.pnlSalon = New System.Windows.Forms.Panel()
        Me.btnRezerveEt = New Guna.UI2.WinForms.Guna2Button()
        Me.btnAdGuncelle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnMasaSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnMasaEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.txtMasaAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.lblRezervasyonNotu = New System.Windows.Forms.Label()
        Me.lblEylemDurumu = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnMasaGrupla = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnMasaTasi = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnMasaBirlestir = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnHesapKapat = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnHizliUrunSec = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGrubuOnayla = New Guna.UI2.WinForms.Guna2Button()
        Me.btnEylemIptal = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnAdisyonEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.lblMasaAdi = New System.Windows.Forms.Label()
        Me.pbRezervasyonYok = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblRezervasyonSaatAraligi = New System.Windows.Forms.Label()
        Me.lblRezervasyonKisiSayisi = New System.Windows.Forms.Label()
        Me.lblRezervasyonTelefon = New System.Windows.Forms.Label()
        Me.lblRezervasyonAdSoyad = New System.Windows.Forms.Label()
        Me.lblAdisyonToplam = New System.Windows.Forms.Label()
        Me.BtnHizliHesap = New Guna.UI2.WinForms.Guna2Button()
        Me.btnFisYazdir = New Guna.UI2.WinForms.Guna2Button()
        Me.lblMasaKonumY = New System.Windows.Forms.Label()
        Me.lblMasakonumX = New System.Windows.Forms.Label()
        Me.pnlSol = New System.Windows.Forms.Panel()
        Me.btnMenu = New Guna.UI2.WinForms.Guna2Button()
        Me.LblKayitFormuBasligi = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.pnlButonlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.TblButonlar = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator8 = New Guna.UI2.WinForms.Guna2Separator()
        Me.pnlAyarlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTasarimModu = New System.Windows.Forms.Label()
        Me.tsOtomatikSiralama = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.tsTasarimModu = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.lblOtomatikSiralama = New System.Windows.Forms.Label()
        Me.btnOtomatikDizilim = New Guna.UI2.WinForms.Guna2Button()
        Me.LblUstBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.PicAhciLogo = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnRaporlar = New Guna.UI2.WinForms.Guna2Button()
        Me.btnRezervasyonIptal = New Guna.UI2.WinForms.Guna2Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSalonKonum = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmsSiralamaSecenekleri = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        Me.tsmiAdaGoreSirala = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEklenmeSirasinaGoreSirala = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Guna2ControlBox2 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2ControlBox3 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.FlpHizliUrunler = New System.Windows.Forms.FlowLayoutPanel()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlSag = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlBilgi = New Guna.UI2.WinForms.Guna2Panel()
        Me.dgvAdisyonDetaylari = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Separator6 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Separator5 = New Guna.UI2.WinForms.Guna2Separator()
        Me.pnlButon2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Separator4 = New Guna.UI2.WinForms.Guna2Separator()
        Me.PnlRezervasyon = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.pnlRezervasyonBilgi = New Guna.UI2.WinForms.Guna2Panel()
        Me.TlpRezervasyonBilgileri = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRezTarihiBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.LblKisiSayisiBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlRezervasyonBaslik = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlLabel1 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2Separator7 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2vScrollBar1 = New Guna.UI2.WinForms.Guna2VScrollBar()
        Me.PnlHizliUrunler = New Guna.UI2.WinForms.Guna2Panel()
        Me.tmrSidebar = New System.Windows.Forms.Timer(Me.components)
        Dim Guna2ResizeForm1 As Guna.UI2.WinForms.Guna2ResizeForm = New Guna.UI2.WinForms.Guna2ResizeForm(Me.components)
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.pbRezervasyonYok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSol.SuspendLayout()
        Me.pnlButonlar.SuspendLayout()
        Me.TblButonlar.SuspendLayout()
        Me.pnlAyarlar.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.PicAhciLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.cmsSiralamaSecenekleri.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.PnlSag.SuspendLayout()
        Me.pnlBilgi.SuspendLayout()
        CType(Me.dgvAdisyonDetaylari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel1.SuspendLayout()
        Me.pnlButon2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.PnlRezervasyon.SuspendLayout()
        Me.pnlRezervasyonBilgi.SuspendLayout()
        Me.TlpRezervasyonBilgileri.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.PnlRezervasyonBaslik.SuspendLayout()
        Me.PnlHizliUrunler.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2ResizeForm1
        '
        Guna2ResizeForm1.TargetForm = Me
        '
        'pnlSalon
        '
        Me.pnlSalon.AutoScroll = True
        Me.pnlSalon.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.pnlSalon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSalon.Location = New System.Drawing.Point(207, 161)
        Me.pnlSalon.Name = "pnlSalon"
        Me.pnlSalon.Size = New System.Drawing.Size(486, 585)
        Me.pnlSalon.TabIndex = 0
        '
        'btnRezerveEt
        '
        Me.btnRezerveEt.BackColor = System.Drawing.Color.Transparent
        Me.btnRezerveEt.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnRezerveEt.BorderRadius = STEP_SIZE
        Me.btnRezerveEt.BorderThickness = 1
        Me.btnRezerveEt.CustomizableEdges = CustomizableEdges1
        Me.btnRezerveEt.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnRezerveEt.DisabledState.ForeColor = System.Drawing.Color.Gray
        Me.btnRezerveEt.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnRezerveEt.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnRezerveEt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRezerveEt.Image = My.Resources.Resources.Rezerved3
        Me.btnRezerveEt.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnRezerveEt.ImageOffset = New System.Drawing.Point(5, 0)
        Me.btnRezerveEt.ImageSize = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.btnRezerveEt.Location = New System.Drawing.Point(3, 3)
        Me.btnRezerveEt.Name = "btnRezerveEt"
        Me.btnRezerveEt.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnRezerveEt.Size = New System.Drawing.Size(149, 37)
        Me.btnRezerveEt.TabIndex = 5
        Me.btnRezerveEt.Text = "Rezerve Et"
        Me.btnRezerveEt.TextOffset = New System.Drawing.Point(15, 0)
        '
        'btnAdGuncelle
        '
        Me.btnAdGuncelle.BackColor = System.Drawing.Color.Transparent
        Me.btnAdGuncelle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnAdGuncelle.BorderRadius = 5
        Me.btnAdGuncelle.BorderThickness = 1
        Me.btnAdGuncelle.CustomizableEdges = CustomizableEdges3
        Me.btnAdGuncelle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnAdGuncelle.DisabledState.ForeColor = System.Drawing.Color.Gray
        Me.btnAdGuncelle.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnAdGuncelle.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnAdGuncelle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdGuncelle.Image = My.Resources.Resources.Guncelle3
        Me.btnAdGuncelle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnAdGuncelle.ImageSize = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.btnAdGuncelle.Location = New System.Drawing.Point(3, 108)
        Me.btnAdGuncelle.Name = "btnAdGuncelle"
        Me.btnAdGuncelle.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnAdGuncelle.Size = New System.Drawing.Size(175, 45)
        Me.btnAdGuncelle.TabIndex = 3
        Me.btnAdGuncelle.Text = "M. Adını Güncelle"
        Me.btnAdGuncelle.TextOffset = New System.Drawing.Point(15, 0)
        '
        'btnMasaSil
        '
        Me.btnMasaSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMasaSil.BorderRadius = 5
        Me.btnMasaSil.BorderThickness = 1
        Me.btnMasaSil.CustomizableEdges = CustomizableEdges5
        Me.btnMasaSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnMasaSil.DisabledState.ForeColor = System.Drawing.Color.Gray
        Me.btnMasaSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnMasaSil.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnMasaSil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnMasaSil.Image = My.Resources.Resources.Delete3
        Me.btnMasaSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnMasaSil.ImageSize = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.btnMasaSil.Location = New System.Drawing.Point(3, 160)
        Me.btnMasaSil.Name = "btnMasaSil"
        Me.btnMasaSil.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnMasaSil.Size = New System.Drawing.Size(175, 45)
        Me.btnMasaSil.TabIndex = 2
        Me.btnMasaSil.Text = "Seçili Masayı Sil"
        Me.btnMasaSil.TextOffset = New System.Drawing.Point(15, 0)
        '
        'btnMasaEkle
        '
        Me.btnMasaEkle.BackColor = System.Drawing.Color.Transparent
        Me.btnMasaEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMasaEkle.BorderRadius = 5
        Me.btnMasaEkle.BorderThickness = 1
        Me.btnMasaEkle.CustomizableEdges = CustomizableEdges7
        Me.btnMasaEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnMasaEkle.DisabledState.ForeColor = System.Drawing.Color.Gray
        Me.btnMasaEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnMasaEkle.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnMasaEkle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnMasaEkle.Image = My.Resources.Resources.Table3
        Me.btnMasaEkle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnMasaEkle.ImageSize = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.btnMasaEkle.Location = New System.Drawing.Point(3, 56)
        Me.btnMasaEkle.Name = "btnMasaEkle"
        Me.btnMasaEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnMasaEkle.Size = New System.Drawing.Size(175, 45)
        Me.btnMasaEkle.TabIndex = 1
        Me.btnMasaEkle.Text = "Masa Kaydet"
        Me.btnMasaEkle.TextOffset = New System.Drawing.Point(15, 0)
        '
        'txtMasaAdi
        '
        Me.txtMasaAdi.BackColor = System.Drawing.Color.Transparent
        Me.txtMasaAdi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtMasaAdi.BorderRadius = 5
        Me.txtMasaAdi.CustomizableEdges = CustomizableEdges9
        Me.txtMasaAdi.DefaultText = ""
        Me.txtMasaAdi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtMasaAdi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMasaAdi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMasaAdi.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.txtMasaAdi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMasaAdi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtMasaAdi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMasaAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMasaAdi.Location = New System.Drawing.Point(3, 3)
        Me.txtMasaAdi.Name = "txtMasaAdi"
        Me.txtMasaAdi.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMasaAdi.PlaceholderText = "Yeni masa adını giriniz"
        Me.txtMasaAdi.SelectedText = ""
        Me.txtMasaAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.txtMasaAdi.Size = New System.Drawing.Size(175, 40)
        Me.txtMasaAdi.TabIndex = 0
        '
        'lblRezervasyonNotu
        '
        Me.TlpRezervasyonBilgileri.SetColumnSpan(Me.lblRezervasyonNotu, 2)
        Me.lblRezervasyonNotu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRezervasyonNotu.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblRezervasyonNotu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblRezervasyonNotu.Location = New System.Drawing.Point(8, 100)
        Me.lblRezervasyonNotu.Name = "lblRezervasyonNotu"
        Me.lblRezervasyonNotu.Size = New System.Drawing.Size(284, 23)
        Me.lblRezervasyonNotu.TabIndex = 6
        Me.lblRezervasyonNotu.Text = "Rezervasyon Notu"
        Me.lblRezervasyonNotu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEylemDurumu
        '
        Me.lblEylemDurumu.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblEylemDurumu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEylemDurumu.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblEylemDurumu.ForeColor = System.Drawing.Color.Red
        Me.lblEylemDurumu.Location = New System.Drawing.Point(3, 146)
        Me.lblEylemDurumu.Name = "lblEylemDurumu"
        Me.lblEylemDurumu.Size = New System.Drawing.Size(320, 37)
        Me.lblEylemDurumu.TabIndex = 24
        Me.lblEylemDurumu.Text = "Taşıma / Birleştirme"
        Me.lblEylemDurumu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.99999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.000004!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.000004!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.000004!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.000004!))
        Me.TableLayoutPanel3.Controls.Add(Me.BtnMasaGrupla, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnMasaTasi, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnMasaBirlestir, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnHesapKapat, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnHizliUrunSec, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnGrubuOnayla, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnEylemIptal, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnAdisyonEkle, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 27)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.142853!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.857147!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(320, 119)
        Me.TableLayoutPanel3.TabIndex = 23
        '
        'BtnMasaGrupla
        '
        Me.BtnMasaGrupla.CustomizableEdges = CustomizableEdges11
        Me.BtnMasaGrupla.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnMasaGrupla.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnMasaGrupla.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnMasaGrupla.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnMasaGrupla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnMasaGrupla.FillColor = System.Drawing.Color.Transparent
        Me.BtnMasaGrupla.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnMasaGrupla.ForeColor = System.Drawing.Color.White
        Me.BtnMasaGrupla.Image = My.Resources.Resources.MasaBagla
        Me.BtnMasaGrupla.ImageSize = New System.Drawing.Size(60, 60)
        Me.BtnMasaGrupla.Location = New System.Drawing.Point(258, 3)
        Me.BtnMasaGrupla.Name = "BtnMasaGrupla"
        Me.BtnMasaGrupla.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.BtnMasaGrupla.Size = New System.Drawing.Size(59, 61)
        Me.BtnMasaGrupla.TabIndex = 32
        '
        'BtnMasaTasi
        '
        Me.BtnMasaTasi.CustomizableEdges = CustomizableEdges13
        Me.BtnMasaTasi.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnMasaTasi.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnMasaTasi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnMasaTasi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnMasaTasi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnMasaTasi.FillColor = System.Drawing.Color.Transparent
        Me.BtnMasaTasi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnMasaTasi.ForeColor = System.Drawing.Color.White
        Me.BtnMasaTasi.Image = My.Resources.Resources.MasaAktarTransfer
        Me.BtnMasaTasi.ImageSize = New System.Drawing.Size(60, 60)
        Me.BtnMasaTasi.Location = New System.Drawing.Point(194, 3)
        Me.BtnMasaTasi.Name = "BtnMasaTasi"
        Me.BtnMasaTasi.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.BtnMasaTasi.Size = New System.Drawing.Size(58, 61)
        Me.BtnMasaTasi.TabIndex = 31
        '
        'BtnMasaBirlestir
        '
        Me.BtnMasaBirlestir.CustomizableEdges = CustomizableEdges15
        Me.BtnMasaBirlestir.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnMasaBirlestir.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnMasaBirlestir.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnMasaBirlestir.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnMasaBirlestir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnMasaBirlestir.FillColor = System.Drawing.Color.Transparent
        Me.BtnMasaBirlestir.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnMasaBirlestir.ForeColor = System.Drawing.Color.White
        Me.BtnMasaBirlestir.Image = My.Resources.Resources.MasaBirlestir
        Me.BtnMasaBirlestir.ImageSize = New System.Drawing.Size(60, 60)
        Me.BtnMasaBirlestir.Location = New System.Drawing.Point(130, 3)
        Me.BtnMasaBirlestir.Name = "BtnMasaBirlestir"
        Me.BtnMasaBirlestir.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.BtnMasaBirlestir.Size = New System.Drawing.Size(58, 61)
        Me.BtnMasaBirlestir.TabIndex = 30
        '
        'BtnHesapKapat
        '
        Me.BtnHesapKapat.CustomizableEdges = CustomizableEdges17
        Me.BtnHesapKapat.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnHesapKapat.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnHesapKapat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnHesapKapat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnHesapKapat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnHesapKapat.FillColor = System.Drawing.Color.Transparent
        Me.BtnHesapKapat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnHesapKapat.ForeColor = System.Drawing.Color.Transparent
        Me.BtnHesapKapat.Image = My.Resources.Resources.HesabiKapa
        Me.BtnHesapKapat.ImageSize = New System.Drawing.Size(60, 60)
        Me.BtnHesapKapat.Location = New System.Drawing.Point(66, 3)
        Me.BtnHesapKapat.Name = "BtnHesapKapat"
        Me.BtnHesapKapat.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.BtnHesapKapat.Size = New System.Drawing.Size(58, 61)
        Me.BtnHesapKapat.TabIndex = 29
        '
        'BtnHizliUrunSec
        '
        Me.BtnHizliUrunSec.BorderRadius = 5
        Me.BtnHizliUrunSec.CustomizableEdges = CustomizableEdges19
        Me.BtnHizliUrunSec.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnHizliUrunSec.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnHizliUrunSec.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnHizliUrunSec.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnHizliUrunSec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnHizliUrunSec.FillColor = System.Drawing.Color.Transparent
        Me.BtnHizliUrunSec.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnHizliUrunSec.ForeColor = System.Drawing.Color.White
        Me.BtnHizliUrunSec.Image = My.Resources.Resources.food_menu
        Me.BtnHizliUrunSec.ImageSize = New System.Drawing.Size(40, 40)
        Me.BtnHizliUrunSec.Location = New System.Drawing.Point(130, 70)
        Me.BtnHizliUrunSec.Name = "BtnHizliUrunSec"
        Me.BtnHizliUrunSec.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.BtnHizliUrunSec.Size = New System.Drawing.Size(58, 46)
        Me.BtnHizliUrunSec.TabIndex = 16
        '
        'btnGrubuOnayla
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnGrubuOnayla, 2)
        Me.btnGrubuOnayla.CustomizableEdges = CustomizableEdges21
        Me.btnGrubuOnayla.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGrubuOnayla.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGrubuOnayla.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGrubuOnayla.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGrubuOnayla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGrubuOnayla.FillColor = System.Drawing.Color.Goldenrod
        Me.btnGrubuOnayla.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGrubuOnayla.ForeColor = System.Drawing.Color.White
        Me.btnGrubuOnayla.Location = New System.Drawing.Point(3, 70)
        Me.btnGrubuOnayla.Name = "btnGrubuOnayla"
        Me.btnGrubuOnayla.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.btnGrubuOnayla.Size = New System.Drawing.Size(121, 46)
        Me.btnGrubuOnayla.TabIndex = 27
        Me.btnGrubuOnayla.Text = "Masa Birleştir"
        '
        'btnEylemIptal
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnEylemIptal, 2)
        Me.btnEylemIptal.CustomizableEdges = CustomizableEdges23
        Me.btnEylemIptal.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnEylemIptal.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnEylemIptal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEylemIptal.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEylemIptal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEylemIptal.FillColor = System.Drawing.Color.DarkRed
        Me.btnEylemIptal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEylemIptal.ForeColor = System.Drawing.Color.White
        Me.btnEylemIptal.Location = New System.Drawing.Point(194, 70)
        Me.btnEylemIptal.Name = "btnEylemIptal"
        Me.btnEylemIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.btnEylemIptal.Size = New System.Drawing.Size(123, 46)
        Me.btnEylemIptal.TabIndex = IzgaraBoyutu
        Me.btnEylemIptal.Text = "Eylem İptal"
        '
        'BtnAdisyonEkle
        '
        Me.BtnAdisyonEkle.CustomizableEdges = CustomizableEdges25
        Me.BtnAdisyonEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnAdisyonEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnAdisyonEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnAdisyonEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnAdisyonEkle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnAdisyonEkle.FillColor = System.Drawing.Color.Transparent
        Me.BtnAdisyonEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnAdisyonEkle.ForeColor = System.Drawing.Color.White
        Me.BtnAdisyonEkle.Image = My.Resources.Resources.AdisyonEkle
        Me.BtnAdisyonEkle.ImageSize = New System.Drawing.Size(60, 60)
        Me.BtnAdisyonEkle.Location = New System.Drawing.Point(3, 3)
        Me.BtnAdisyonEkle.Name = "BtnAdisyonEkle"
        Me.BtnAdisyonEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.BtnAdisyonEkle.Size = New System.Drawing.Size(57, 61)
        Me.BtnAdisyonEkle.TabIndex = 28
        '
        'lblMasaAdi
        '
        Me.lblMasaAdi.BackColor = System.Drawing.Color.DimGray
        Me.lblMasaAdi.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMasaAdi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMasaAdi.Location = New System.Drawing.Point(3, 3)
        Me.lblMasaAdi.Name = "lblMasaAdi"
        Me.lblMasaAdi.Size = New System.Drawing.Size(320, 24)
        Me.lblMasaAdi.TabIndex = 15
        Me.lblMasaAdi.Text = "Masa Adı"
        Me.lblMasaAdi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbRezervasyonYok
        '
        Me.pbRezervasyonYok.CustomizableEdges = CustomizableEdges27
        Me.pbRezervasyonYok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbRezervasyonYok.Image = My.Resources.Resources.RezerveYok
        Me.pbRezervasyonYok.ImageRotate = 0!
        Me.pbRezervasyonYok.Location = New System.Drawing.Point(5, 5)
        Me.pbRezervasyonYok.Name = "pbRezervasyonYok"
        Me.pbRezervasyonYok.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.pbRezervasyonYok.Size = New System.Drawing.Size(300, 128)
        Me.pbRezervasyonYok.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbRezervasyonYok.TabIndex = 5
        Me.pbRezervasyonYok.TabStop = False
        '
        'lblRezervasyonSaatAraligi
        '
        Me.lblRezervasyonSaatAraligi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRezervasyonSaatAraligi.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblRezervasyonSaatAraligi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblRezervasyonSaatAraligi.Location = New System.Drawing.Point(153, 74)
        Me.lblRezervasyonSaatAraligi.Name = "lblRezervasyonSaatAraligi"
        Me.lblRezervasyonSaatAraligi.Size = New System.Drawing.Size(139, 23)
        Me.lblRezervasyonSaatAraligi.TabIndex = 4
        Me.lblRezervasyonSaatAraligi.Text = "00.00.0000"
        Me.lblRezervasyonSaatAraligi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezervasyonKisiSayisi
        '
        Me.lblRezervasyonKisiSayisi.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblRezervasyonKisiSayisi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblRezervasyonKisiSayisi.Location = New System.Drawing.Point(8, 74)
        Me.lblRezervasyonKisiSayisi.Name = "lblRezervasyonKisiSayisi"
        Me.lblRezervasyonKisiSayisi.Size = New System.Drawing.Size(139, 23)
        Me.lblRezervasyonKisiSayisi.TabIndex = 3
        Me.lblRezervasyonKisiSayisi.Text = "0"
        Me.lblRezervasyonKisiSayisi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezervasyonTelefon
        '
        Me.TlpRezervasyonBilgileri.SetColumnSpan(Me.lblRezervasyonTelefon, 2)
        Me.lblRezervasyonTelefon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRezervasyonTelefon.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblRezervasyonTelefon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblRezervasyonTelefon.Location = New System.Drawing.Point(8, 28)
        Me.lblRezervasyonTelefon.Name = "lblRezervasyonTelefon"
        Me.lblRezervasyonTelefon.Size = New System.Drawing.Size(284, 23)
        Me.lblRezervasyonTelefon.TabIndex = 2
        Me.lblRezervasyonTelefon.Text = "Telefonu"
        Me.lblRezervasyonTelefon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezervasyonAdSoyad
        '
        Me.TlpRezervasyonBilgileri.SetColumnSpan(Me.lblRezervasyonAdSoyad, 2)
        Me.lblRezervasyonAdSoyad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRezervasyonAdSoyad.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblRezervasyonAdSoyad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblRezervasyonAdSoyad.Location = New System.Drawing.Point(8, 5)
        Me.lblRezervasyonAdSoyad.Name = "lblRezervasyonAdSoyad"
        Me.lblRezervasyonAdSoyad.Size = New System.Drawing.Size(284, 23)
        Me.lblRezervasyonAdSoyad.TabIndex = 1
        Me.lblRezervasyonAdSoyad.Text = "Adı Soyadı"
        Me.lblRezervasyonAdSoyad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdisyonToplam
        '
        Me.lblAdisyonToplam.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.lblAdisyonToplam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdisyonToplam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAdisyonToplam.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdisyonToplam.Location = New System.Drawing.Point(5, 5)
        Me.lblAdisyonToplam.Name = "lblAdisyonToplam"
        Me.lblAdisyonToplam.Size = New System.Drawing.Size(310, 38)
        Me.lblAdisyonToplam.TabIndex = MAKSIMUM_HIZLI_URUN_SAYISI
        Me.lblAdisyonToplam.Text = "Adisyon Toplamı"
        Me.lblAdisyonToplam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnHizliHesap
        '
        Me.BtnHizliHesap.BorderRadius = 8
        Me.BtnHizliHesap.BorderThickness = 1
        Me.BtnHizliHesap.CustomizableEdges = CustomizableEdges29
        Me.BtnHizliHesap.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnHizliHesap.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnHizliHesap.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnHizliHesap.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnHizliHesap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnHizliHesap.FillColor = System.Drawing.Color.DarkGreen
        Me.BtnHizliHesap.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnHizliHesap.ForeColor = System.Drawing.Color.White
        Me.BtnHizliHesap.Image = My.Resources.Resources.bill
        Me.BtnHizliHesap.ImageSize = New System.Drawing.Size(35, 35)
        Me.BtnHizliHesap.Location = New System.Drawing.Point(3, 3)
        Me.BtnHizliHesap.Name = "BtnHizliHesap"
        Me.BtnHizliHesap.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.BtnHizliHesap.Size = New System.Drawing.Size(149, 39)
        Me.BtnHizliHesap.TabIndex = 7
        '
        'btnFisYazdir
        '
        Me.btnFisYazdir.BorderColor = System.Drawing.Color.White
        Me.btnFisYazdir.BorderRadius = STEP_SIZE
        Me.btnFisYazdir.CustomizableEdges = CustomizableEdges31
        Me.btnFisYazdir.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFisYazdir.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFisYazdir.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFisYazdir.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFisYazdir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFisYazdir.FillColor = System.Drawing.Color.FromArgb(110, 105, MAX_WIDTH)
        Me.btnFisYazdir.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnFisYazdir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnFisYazdir.Image = My.Resources.Resources.AdisyonYazdir
        Me.btnFisYazdir.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnFisYazdir.Location = New System.Drawing.Point(158, 3)
        Me.btnFisYazdir.Name = "btnFisYazdir"
        Me.btnFisYazdir.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.btnFisYazdir.Size = New System.Drawing.Size(149, 39)
        Me.btnFisYazdir.TabIndex = 6
        Me.btnFisYazdir.TextOffset = New System.Drawing.Point(15, 0)
        '
        'lblMasaKonumY
        '
        Me.lblMasaKonumY.AutoSize = True
        Me.lblMasaKonumY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMasaKonumY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMasaKonumY.Location = New System.Drawing.Point(119, 0)
        Me.lblMasaKonumY.Name = "lblMasaKonumY"
        Me.lblMasaKonumY.Size = New System.Drawing.Size(110, 17)
        Me.lblMasaKonumY.TabIndex = 6
        Me.lblMasaKonumY.Text = "Masa Konum Y"
        Me.lblMasaKonumY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMasakonumX
        '
        Me.lblMasakonumX.AutoSize = True
        Me.lblMasakonumX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMasakonumX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMasakonumX.Location = New System.Drawing.Point(3, 0)
        Me.lblMasakonumX.Name = "lblMasakonumX"
        Me.lblMasakonumX.Size = New System.Drawing.Size(110, 17)
        Me.lblMasakonumX.TabIndex = 5
        Me.lblMasakonumX.Text = "Masa Konum X"
        Me.lblMasakonumX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSol
        '
        Me.pnlSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.pnlSol.Controls.Add(Me.btnMenu)
        Me.pnlSol.Controls.Add(Me.LblKayitFormuBasligi)
        Me.pnlSol.Controls.Add(Me.pnlButonlar)
        Me.pnlSol.Controls.Add(Me.pnlAyarlar)
        Me.pnlSol.Controls.Add(Me.LblUstBaslik)
        Me.pnlSol.Controls.Add(Me.PicAhciLogo)
        Me.pnlSol.Controls.Add(Me.Panel3)
        Me.pnlSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSol.Location = New System.Drawing.Point(5, 40)
        Me.pnlSol.Name = "pnlSol"
        Me.pnlSol.Size = New System.Drawing.Size(202, 706)
        Me.pnlSol.TabIndex = 3
        '
        'btnMenu
        '
        Me.btnMenu.CustomizableEdges = CustomizableEdges33
        Me.btnMenu.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMenu.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMenu.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnMenu.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnMenu.FillColor = System.Drawing.Color.Transparent
        Me.btnMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.HoverState.Image = My.Resources.Resources.Dash2
        Me.btnMenu.Image = My.Resources.Resources.Dash1
        Me.btnMenu.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnMenu.Location = New System.Drawing.Point(8, 6)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.btnMenu.Size = New System.Drawing.Size(35, 33)
        Me.btnMenu.TabIndex = 32
        '
        'LblKayitFormuBasligi
        '
        Me.LblKayitFormuBasligi.BackColor = System.Drawing.Color.Transparent
        Me.LblKayitFormuBasligi.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.LblKayitFormuBasligi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.LblKayitFormuBasligi.Location = New System.Drawing.Point(MAKSIMUM_HIZLI_URUN_SAYISI, 278)
        Me.LblKayitFormuBasligi.Name = "LblKayitFormuBasligi"
        Me.LblKayitFormuBasligi.Size = New System.Drawing.Size(169, 32)
        Me.LblKayitFormuBasligi.TabIndex = 31
        Me.LblKayitFormuBasligi.Text = "Masa Kayıt Formu"
        '
        'pnlButonlar
        '
        Me.pnlButonlar.AutoScroll = True
        Me.pnlButonlar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.pnlButonlar.BorderRadius = STEP_SIZE
        Me.pnlButonlar.BorderThickness = 2
        Me.pnlButonlar.Controls.Add(Me.TblButonlar)
        Me.pnlButonlar.CustomizableEdges = CustomizableEdges35
        Me.pnlButonlar.Location = New System.Drawing.Point(6, 316)
        Me.pnlButonlar.Name = "pnlButonlar"
        Me.pnlButonlar.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.pnlButonlar.Size = New System.Drawing.Size(190, 220)
        Me.pnlButonlar.TabIndex = 30
        '
        'TblButonlar
        '
        Me.TblButonlar.ColumnCount = 1
        Me.TblButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TblButonlar.Controls.Add(Me.btnMasaEkle, 0, 2)
        Me.TblButonlar.Controls.Add(Me.Guna2Separator8, 0, 1)
        Me.TblButonlar.Controls.Add(Me.txtMasaAdi, 0, 0)
        Me.TblButonlar.Controls.Add(Me.btnAdGuncelle, 0, 3)
        Me.TblButonlar.Controls.Add(Me.btnMasaSil, 0, 4)
        Me.TblButonlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblButonlar.Location = New System.Drawing.Point(5, 5)
        Me.TblButonlar.Name = "TblButonlar"
        Me.TblButonlar.RowCount = 5
        Me.TblButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TblButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.7619047!))
        Me.TblButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.746035!))
        Me.TblButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.746035!))
        Me.TblButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.746035!))
        Me.TblButonlar.Size = New System.Drawing.Size(180, 210)
        Me.TblButonlar.TabIndex = 0
        '
        'Guna2Separator8
        '
        Me.Guna2Separator8.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator8.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator8.Location = New System.Drawing.Point(5, 51)
        Me.Guna2Separator8.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator8.Name = "Guna2Separator8"
        Me.Guna2Separator8.Size = New System.Drawing.Size(177, 1)
        Me.Guna2Separator8.TabIndex = 31
        '
        'pnlAyarlar
        '
        Me.pnlAyarlar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.pnlAyarlar.BorderRadius = STEP_SIZE
        Me.pnlAyarlar.BorderThickness = 2
        Me.pnlAyarlar.Controls.Add(Me.TableLayoutPanel6)
        Me.pnlAyarlar.CustomizableEdges = CustomizableEdges37
        Me.pnlAyarlar.Location = New System.Drawing.Point(STEP_SIZE, 140)
        Me.pnlAyarlar.Name = "pnlAyarlar"
        Me.pnlAyarlar.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlAyarlar.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.pnlAyarlar.Size = New System.Drawing.Size(189, 109)
        Me.pnlAyarlar.TabIndex = 29
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.97765!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.022346!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblTasarimModu, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.tsOtomatikSiralama, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.tsTasarimModu, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblOtomatikSiralama, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btnOtomatikDizilim, 0, 2)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(179, 99)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'lblTasarimModu
        '
        Me.lblTasarimModu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTasarimModu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTasarimModu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTasarimModu.Location = New System.Drawing.Point(3, 0)
        Me.lblTasarimModu.Name = "lblTasarimModu"
        Me.lblTasarimModu.Size = New System.Drawing.Size(130, 29)
        Me.lblTasarimModu.TabIndex = 7
        Me.lblTasarimModu.Text = "Ayarlar Pasif Durumda"
        Me.lblTasarimModu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tsOtomatikSiralama
        '
        Me.tsOtomatikSiralama.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tsOtomatikSiralama.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tsOtomatikSiralama.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.tsOtomatikSiralama.CheckedState.InnerColor = System.Drawing.Color.White
        Me.tsOtomatikSiralama.CustomizableEdges = CustomizableEdges39
        Me.tsOtomatikSiralama.Location = New System.Drawing.Point(139, 32)
        Me.tsOtomatikSiralama.Name = "tsOtomatikSiralama"
        Me.tsOtomatikSiralama.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.tsOtomatikSiralama.Size = New System.Drawing.Size(35, LABEL_H)
        Me.tsOtomatikSiralama.TabIndex = 16
        Me.tsOtomatikSiralama.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tsOtomatikSiralama.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tsOtomatikSiralama.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.tsOtomatikSiralama.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'tsTasarimModu
        '
        Me.tsTasarimModu.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tsTasarimModu.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tsTasarimModu.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.tsTasarimModu.CheckedState.InnerColor = System.Drawing.Color.White
        Me.tsTasarimModu.CustomizableEdges = CustomizableEdges41
        Me.tsTasarimModu.Location = New System.Drawing.Point(139, 3)
        Me.tsTasarimModu.Name = "tsTasarimModu"
        Me.tsTasarimModu.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.tsTasarimModu.Size = New System.Drawing.Size(35, LABEL_H)
        Me.tsTasarimModu.TabIndex = 6
        Me.tsTasarimModu.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tsTasarimModu.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tsTasarimModu.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.tsTasarimModu.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'lblOtomatikSiralama
        '
        Me.lblOtomatikSiralama.AutoSize = True
        Me.lblOtomatikSiralama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOtomatikSiralama.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblOtomatikSiralama.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOtomatikSiralama.Location = New System.Drawing.Point(3, 29)
        Me.lblOtomatikSiralama.Name = "lblOtomatikSiralama"
        Me.lblOtomatikSiralama.Size = New System.Drawing.Size(130, 26)
        Me.lblOtomatikSiralama.TabIndex = 17
        Me.lblOtomatikSiralama.Text = "Oto Sıralama Pasif"
        Me.lblOtomatikSiralama.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOtomatikDizilim
        '
        Me.btnOtomatikDizilim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnOtomatikDizilim.BorderRadius = STEP_SIZE
        Me.btnOtomatikDizilim.BorderThickness = 1
        Me.TableLayoutPanel6.SetColumnSpan(Me.btnOtomatikDizilim, 2)
        Me.btnOtomatikDizilim.CustomizableEdges = CustomizableEdges43
        Me.btnOtomatikDizilim.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.btnOtomatikDizilim.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.btnOtomatikDizilim.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnOtomatikDizilim.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOtomatikDizilim.ForeColor = System.Drawing.Color.White
        Me.btnOtomatikDizilim.Image = My.Resources.Resources._auto
        Me.btnOtomatikDizilim.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnOtomatikDizilim.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnOtomatikDizilim.Location = New System.Drawing.Point(3, 58)
        Me.btnOtomatikDizilim.Name = "btnOtomatikDizilim"
        Me.btnOtomatikDizilim.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.btnOtomatikDizilim.Size = New System.Drawing.Size(173, 38)
        Me.btnOtomatikDizilim.TabIndex = 8
        Me.btnOtomatikDizilim.Text = "Otomatik Dizilim"
        Me.btnOtomatikDizilim.TextOffset = New System.Drawing.Point(15, 0)
        '
        'LblUstBaslik
        '
        Me.LblUstBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblUstBaslik.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.LblUstBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.LblUstBaslik.Location = New System.Drawing.Point(29, 95)
        Me.LblUstBaslik.Name = "LblUstBaslik"
        Me.LblUstBaslik.Size = New System.Drawing.Size(134, 39)
        Me.LblUstBaslik.TabIndex = 17
        Me.LblUstBaslik.Text = "RESTORAN"
        '
        'PicAhciLogo
        '
        Me.PicAhciLogo.CustomizableEdges = CustomizableEdges45
        Me.PicAhciLogo.Image = My.Resources.Resources.chef
        Me.PicAhciLogo.ImageRotate = 0!
        Me.PicAhciLogo.Location = New System.Drawing.Point(27, 26)
        Me.PicAhciLogo.Name = "PicAhciLogo"
        Me.PicAhciLogo.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.PicAhciLogo.Size = New System.Drawing.Size(139, 65)
        Me.PicAhciLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicAhciLogo.TabIndex = 16
        Me.PicAhciLogo.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnRaporlar)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 658)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(202, 48)
        Me.Panel3.TabIndex = 15
        '
        'btnRaporlar
        '
        Me.btnRaporlar.BackColor = System.Drawing.Color.Transparent
        Me.btnRaporlar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnRaporlar.BorderRadius = STEP_SIZE
        Me.btnRaporlar.BorderThickness = 1
        Me.btnRaporlar.CustomizableEdges = CustomizableEdges47
        Me.btnRaporlar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnRaporlar.DisabledState.ForeColor = System.Drawing.Color.Gray
        Me.btnRaporlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRaporlar.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnRaporlar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnRaporlar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRaporlar.Image = My.Resources.Resources.Raporlar
        Me.btnRaporlar.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnRaporlar.ImageOffset = New System.Drawing.Point(5, 0)
        Me.btnRaporlar.ImageSize = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.btnRaporlar.Location = New System.Drawing.Point(0, 0)
        Me.btnRaporlar.Name = "btnRaporlar"
        Me.btnRaporlar.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.btnRaporlar.Size = New System.Drawing.Size(202, 48)
        Me.btnRaporlar.TabIndex = STEP_SIZE
        Me.btnRaporlar.Text = "Raporlar"
        Me.btnRaporlar.TextOffset = New System.Drawing.Point(15, 0)
        '
        'btnRezervasyonIptal
        '
        Me.btnRezervasyonIptal.BackColor = System.Drawing.Color.Transparent
        Me.btnRezervasyonIptal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnRezervasyonIptal.BorderRadius = STEP_SIZE
        Me.btnRezervasyonIptal.BorderThickness = 1
        Me.btnRezervasyonIptal.CustomizableEdges = CustomizableEdges49
        Me.btnRezervasyonIptal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnRezervasyonIptal.DisabledState.ForeColor = System.Drawing.Color.Gray
        Me.btnRezervasyonIptal.Enabled = False
        Me.btnRezervasyonIptal.FillColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnRezervasyonIptal.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnRezervasyonIptal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRezervasyonIptal.Image = My.Resources.Resources.information
        Me.btnRezervasyonIptal.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnRezervasyonIptal.ImageOffset = New System.Drawing.Point(5, 0)
        Me.btnRezervasyonIptal.ImageSize = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.btnRezervasyonIptal.Location = New System.Drawing.Point(158, 3)
        Me.btnRezervasyonIptal.Name = "btnRezervasyonIptal"
        Me.btnRezervasyonIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.btnRezervasyonIptal.Size = New System.Drawing.Size(149, 37)
        Me.btnRezervasyonIptal.TabIndex = 11
        Me.btnRezervasyonIptal.Text = "Rez İptal "
        Me.btnRezervasyonIptal.TextOffset = New System.Drawing.Point(15, 0)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 746)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1014, 17)
        Me.Panel1.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblSalonKonum, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(882, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(132, 17)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'lblSalonKonum
        '
        Me.lblSalonKonum.AutoSize = True
        Me.lblSalonKonum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSalonKonum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSalonKonum.Location = New System.Drawing.Point(3, 0)
        Me.lblSalonKonum.Name = "lblSalonKonum"
        Me.lblSalonKonum.Size = New System.Drawing.Size(126, 17)
        Me.lblSalonKonum.TabIndex = 9
        Me.lblSalonKonum.Text = "Fare Konumu (X;Y)"
        Me.lblSalonKonum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblMasakonumX, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMasaKonumY, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(232, 17)
        Me.TableLayoutPanel1.TabIndex = STEP_SIZE
        '
        'cmsSiralamaSecenekleri
        '
        Me.cmsSiralamaSecenekleri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaGoreSirala, Me.tsmiEklenmeSirasinaGoreSirala})
        Me.cmsSiralamaSecenekleri.Name = "cmsSiralamaSecenekleri1"
        Me.cmsSiralamaSecenekleri.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmsSiralamaSecenekleri.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.cmsSiralamaSecenekleri.RenderStyle.ColorTable = Nothing
        Me.cmsSiralamaSecenekleri.RenderStyle.RoundedEdges = True
        Me.cmsSiralamaSecenekleri.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.cmsSiralamaSecenekleri.RenderStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmsSiralamaSecenekleri.RenderStyle.SelectionForeColor = System.Drawing.Color.White
        Me.cmsSiralamaSecenekleri.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.cmsSiralamaSecenekleri.RenderStyle.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.cmsSiralamaSecenekleri.Size = New System.Drawing.Size(222, 48)
        '
        'tsmiAdaGoreSirala
        '
        Me.tsmiAdaGoreSirala.Name = "tsmiAdaGoreSirala"
        Me.tsmiAdaGoreSirala.Size = New System.Drawing.Size(221, 22)
        Me.tsmiAdaGoreSirala.Text = "Ada Göre Sırala (Doğal"
        '
        'tsmiEklenmeSirasinaGoreSirala
        '
        Me.tsmiEklenmeSirasinaGoreSirala.Name = "tsmiEklenmeSirasinaGoreSirala"
        Me.tsmiEklenmeSirasinaGoreSirala.Size = New System.Drawing.Size(221, 22)
        Me.tsmiEklenmeSirasinaGoreSirala.Text = "Eklenme Sırasına Göre Sırala"
        '
        'PnlTop
        '
        Me.PnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PnlTop.BorderRadius = 8
        Me.PnlTop.BorderThickness = 1
        Me.PnlTop.Controls.Add(Me.PictureBox1)
        Me.PnlTop.Controls.Add(Me.Label2)
        Me.PnlTop.Controls.Add(Me.Panel5)
        Me.PnlTop.CustomizableEdges = CustomizableEdges51
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(5, 5)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.PnlTop.Size = New System.Drawing.Size(1014, 35)
        Me.PnlTop.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Restoran
        Me.PictureBox1.Location = New System.Drawing.Point(STEP_SIZE, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(43, STEP_SIZE)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Restoran Yönetim Sistemi"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Guna2ControlBox2)
        Me.Panel5.Controls.Add(Me.Guna2ControlBox3)
        Me.Panel5.Controls.Add(Me.Guna2ControlBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(927, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(87, 35)
        Me.Panel5.TabIndex = 3
        '
        'Guna2ControlBox2
        '
        Me.Guna2ControlBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox2.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox2.BorderRadius = 5
        Me.Guna2ControlBox2.ControlBoxType = Guna.UI2.WinForms.Enums.ControlBoxType.MinimizeBox
        Me.Guna2ControlBox2.CustomizableEdges = CustomizableEdges53
        Me.Guna2ControlBox2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox2.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox2.Location = New System.Drawing.Point(31, 5)
        Me.Guna2ControlBox2.Name = "Guna2ControlBox2"
        Me.Guna2ControlBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.Guna2ControlBox2.Size = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.Guna2ControlBox2.TabIndex = 3
        '
        'Guna2ControlBox3
        '
        Me.Guna2ControlBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox3.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox3.BorderRadius = 5
        Me.Guna2ControlBox3.ControlBoxType = Guna.UI2.WinForms.Enums.ControlBoxType.MaximizeBox
        Me.Guna2ControlBox3.CustomizableEdges = CustomizableEdges55
        Me.Guna2ControlBox3.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox3.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox3.Location = New System.Drawing.Point(3, 5)
        Me.Guna2ControlBox3.Name = "Guna2ControlBox3"
        Me.Guna2ControlBox3.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.Guna2ControlBox3.Size = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.Guna2ControlBox3.TabIndex = 2
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges57
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(59, 5)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(IzgaraBoyutu, IzgaraBoyutu)
        Me.Guna2ControlBox1.TabIndex = 0
        '
        'Guna2BorderlessForm1
        '
        Me.Guna2BorderlessForm1.BorderRadius = STEP_SIZE
        Me.Guna2BorderlessForm1.ContainerControl = Me
        Me.Guna2BorderlessForm1.DockForm = False
        Me.Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.Guna2BorderlessForm1.TransparentWhileDrag = True
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'FlpHizliUrunler
        '
        Me.FlpHizliUrunler.AutoScroll = True
        Me.FlpHizliUrunler.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.FlpHizliUrunler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlpHizliUrunler.ForeColor = System.Drawing.Color.White
        Me.FlpHizliUrunler.Location = New System.Drawing.Point(0, 0)
        Me.FlpHizliUrunler.Name = "FlpHizliUrunler"
        Me.FlpHizliUrunler.Size = New System.Drawing.Size(486, 109)
        Me.FlpHizliUrunler.TabIndex = 6
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Separator2.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator2.Location = New System.Drawing.Point(5, 40)
        Me.Guna2Separator2.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.Size = New System.Drawing.Size(310, STEP_SIZE)
        Me.Guna2Separator2.TabIndex = 7
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(STEP_SIZE, 26, MIN_WIDTH)
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'PnlSag
        '
        Me.PnlSag.AutoScroll = True
        Me.PnlSag.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PnlSag.BorderRadius = STEP_SIZE
        Me.PnlSag.Controls.Add(Me.pnlBilgi)
        Me.PnlSag.Controls.Add(Me.Guna2Separator6)
        Me.PnlSag.Controls.Add(Me.Guna2Separator1)
        Me.PnlSag.Controls.Add(Me.Guna2Panel1)
        Me.PnlSag.Controls.Add(Me.Guna2Separator5)
        Me.PnlSag.Controls.Add(Me.pnlButon2)
        Me.PnlSag.Controls.Add(Me.Guna2Separator4)
        Me.PnlSag.Controls.Add(Me.PnlRezervasyon)
        Me.PnlSag.Controls.Add(Me.lblEylemDurumu)
        Me.PnlSag.Controls.Add(Me.TableLayoutPanel3)
        Me.PnlSag.Controls.Add(Me.lblMasaAdi)
        Me.PnlSag.CustomizableEdges = CustomizableEdges59
        Me.PnlSag.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSag.Location = New System.Drawing.Point(693, 40)
        Me.PnlSag.Name = "PnlSag"
        Me.PnlSag.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlSag.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        Me.PnlSag.Size = New System.Drawing.Size(326, 706)
        Me.PnlSag.TabIndex = IzgaraBoyutu
        '
        'pnlBilgi
        '
        Me.pnlBilgi.AutoScroll = True
        Me.pnlBilgi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.pnlBilgi.BorderRadius = STEP_SIZE
        Me.pnlBilgi.BorderThickness = 2
        Me.pnlBilgi.Controls.Add(Me.dgvAdisyonDetaylari)
        Me.pnlBilgi.CustomizableEdges = CustomizableEdges61
        Me.pnlBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBilgi.Location = New System.Drawing.Point(3, 193)
        Me.pnlBilgi.Name = "pnlBilgi"
        Me.pnlBilgi.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlBilgi.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        Me.pnlBilgi.Size = New System.Drawing.Size(320, 141)
        Me.pnlBilgi.TabIndex = 26
        '
        'dgvAdisyonDetaylari
        '
        Me.dgvAdisyonDetaylari.AllowUserToAddRows = False
        Me.dgvAdisyonDetaylari.AllowUserToDeleteRows = False
        Me.dgvAdisyonDetaylari.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(STEP_SIZE, 26, MIN_WIDTH)
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.dgvAdisyonDetaylari.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAdisyonDetaylari.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdisyonDetaylari.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAdisyonDetaylari.ColumnHeadersHeight = 35
        Me.dgvAdisyonDetaylari.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAdisyonDetaylari.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAdisyonDetaylari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAdisyonDetaylari.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvAdisyonDetaylari.Location = New System.Drawing.Point(5, 5)
        Me.dgvAdisyonDetaylari.MultiSelect = False
        Me.dgvAdisyonDetaylari.Name = "dgvAdisyonDetaylari"
        Me.dgvAdisyonDetaylari.ReadOnly = True
        Me.dgvAdisyonDetaylari.RowHeadersVisible = False
        Me.dgvAdisyonDetaylari.RowTemplate.Height = 30
        Me.dgvAdisyonDetaylari.Size = New System.Drawing.Size(310, 131)
        Me.dgvAdisyonDetaylari.TabIndex = 26
        Me.dgvAdisyonDetaylari.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(STEP_SIZE, 26, MIN_WIDTH)
        Me.dgvAdisyonDetaylari.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.dgvAdisyonDetaylari.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.White
        Me.dgvAdisyonDetaylari.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvAdisyonDetaylari.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAdisyonDetaylari.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dgvAdisyonDetaylari.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvAdisyonDetaylari.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvAdisyonDetaylari.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvAdisyonDetaylari.ThemeStyle.ReadOnly = True
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.Height = 30
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.dgvAdisyonDetaylari.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        '
        'Guna2Separator6
        '
        Me.Guna2Separator6.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Separator6.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator6.Location = New System.Drawing.Point(3, 183)
        Me.Guna2Separator6.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator6.Name = "Guna2Separator6"
        Me.Guna2Separator6.Size = New System.Drawing.Size(320, STEP_SIZE)
        Me.Guna2Separator6.TabIndex = 31
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Separator1.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator1.Location = New System.Drawing.Point(3, 334)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(320, STEP_SIZE)
        Me.Guna2Separator1.TabIndex = 30
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Guna2Panel1.BorderRadius = STEP_SIZE
        Me.Guna2Panel1.BorderThickness = 2
        Me.Guna2Panel1.Controls.Add(Me.lblAdisyonToplam)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges63
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Panel1.Location = New System.Drawing.Point(3, 344)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        Me.Guna2Panel1.Size = New System.Drawing.Size(320, 48)
        Me.Guna2Panel1.TabIndex = 28
        '
        'Guna2Separator5
        '
        Me.Guna2Separator5.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Separator5.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator5.Location = New System.Drawing.Point(3, 392)
        Me.Guna2Separator5.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator5.Name = "Guna2Separator5"
        Me.Guna2Separator5.Size = New System.Drawing.Size(320, STEP_SIZE)
        Me.Guna2Separator5.TabIndex = 29
        '
        'pnlButon2
        '
        Me.pnlButon2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.pnlButon2.BorderRadius = STEP_SIZE
        Me.pnlButon2.BorderThickness = 2
        Me.pnlButon2.Controls.Add(Me.TableLayoutPanel4)
        Me.pnlButon2.CustomizableEdges = CustomizableEdges65
        Me.pnlButon2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButon2.Location = New System.Drawing.Point(3, 402)
        Me.pnlButon2.Name = "pnlButon2"
        Me.pnlButon2.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlButon2.ShadowDecoration.CustomizableEdges = CustomizableEdges66
        Me.pnlButon2.Size = New System.Drawing.Size(320, 55)
        Me.pnlButon2.TabIndex = 26
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnFisYazdir, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnHizliHesap, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(310, 45)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'Guna2Separator4
        '
        Me.Guna2Separator4.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Separator4.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator4.Location = New System.Drawing.Point(3, 457)
        Me.Guna2Separator4.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator4.Name = "Guna2Separator4"
        Me.Guna2Separator4.Size = New System.Drawing.Size(320, STEP_SIZE)
        Me.Guna2Separator4.TabIndex = 27
        '
        'PnlRezervasyon
        '
        Me.PnlRezervasyon.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PnlRezervasyon.BorderColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.PnlRezervasyon.BorderRadius = STEP_SIZE
        Me.PnlRezervasyon.BorderThickness = 2
        Me.PnlRezervasyon.Controls.Add(Me.Guna2Separator3)
        Me.PnlRezervasyon.Controls.Add(Me.pnlRezervasyonBilgi)
        Me.PnlRezervasyon.Controls.Add(Me.TableLayoutPanel5)
        Me.PnlRezervasyon.Controls.Add(Me.Guna2Separator2)
        Me.PnlRezervasyon.Controls.Add(Me.PnlRezervasyonBaslik)
        Me.PnlRezervasyon.CustomizableEdges = CustomizableEdges67
        Me.PnlRezervasyon.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlRezervasyon.Location = New System.Drawing.Point(3, 467)
        Me.PnlRezervasyon.Name = "PnlRezervasyon"
        Me.PnlRezervasyon.Padding = New System.Windows.Forms.Padding(5)
        Me.PnlRezervasyon.ShadowDecoration.CustomizableEdges = CustomizableEdges68
        Me.PnlRezervasyon.Size = New System.Drawing.Size(320, 236)
        Me.PnlRezervasyon.TabIndex = IzgaraBoyutu
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Separator3.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator3.Location = New System.Drawing.Point(5, 178)
        Me.Guna2Separator3.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(310, STEP_SIZE)
        Me.Guna2Separator3.TabIndex = 28
        '
        'pnlRezervasyonBilgi
        '
        Me.pnlRezervasyonBilgi.Controls.Add(Me.TlpRezervasyonBilgileri)
        Me.pnlRezervasyonBilgi.Controls.Add(Me.pbRezervasyonYok)
        Me.pnlRezervasyonBilgi.CustomizableEdges = CustomizableEdges69
        Me.pnlRezervasyonBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRezervasyonBilgi.Location = New System.Drawing.Point(5, MIN_WIDTH)
        Me.pnlRezervasyonBilgi.Margin = New System.Windows.Forms.Padding(5)
        Me.pnlRezervasyonBilgi.Name = "pnlRezervasyonBilgi"
        Me.pnlRezervasyonBilgi.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlRezervasyonBilgi.ShadowDecoration.CustomizableEdges = CustomizableEdges70
        Me.pnlRezervasyonBilgi.Size = New System.Drawing.Size(310, 138)
        Me.pnlRezervasyonBilgi.TabIndex = 27
        '
        'TlpRezervasyonBilgileri
        '
        Me.TlpRezervasyonBilgileri.ColumnCount = 2
        Me.TlpRezervasyonBilgileri.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpRezervasyonBilgileri.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.LblRezTarihiBaslik, 1, 2)
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.lblRezervasyonAdSoyad, 0, 0)
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.lblRezervasyonTelefon, 0, 1)
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.lblRezervasyonNotu, 0, 4)
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.lblRezervasyonSaatAraligi, 1, 3)
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.lblRezervasyonKisiSayisi, 0, 3)
        Me.TlpRezervasyonBilgileri.Controls.Add(Me.LblKisiSayisiBaslik, 0, 2)
        Me.TlpRezervasyonBilgileri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpRezervasyonBilgileri.Location = New System.Drawing.Point(5, 5)
        Me.TlpRezervasyonBilgileri.Margin = New System.Windows.Forms.Padding(5)
        Me.TlpRezervasyonBilgileri.Name = "TlpRezervasyonBilgileri"
        Me.TlpRezervasyonBilgileri.Padding = New System.Windows.Forms.Padding(5)
        Me.TlpRezervasyonBilgileri.RowCount = 5
        Me.TlpRezervasyonBilgileri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpRezervasyonBilgileri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpRezervasyonBilgileri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpRezervasyonBilgileri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpRezervasyonBilgileri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlpRezervasyonBilgileri.Size = New System.Drawing.Size(300, 128)
        Me.TlpRezervasyonBilgileri.TabIndex = 0
        '
        'LblRezTarihiBaslik
        '
        Me.LblRezTarihiBaslik.AutoSize = False
        Me.LblRezTarihiBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblRezTarihiBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRezTarihiBaslik.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LblRezTarihiBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.LblRezTarihiBaslik.Location = New System.Drawing.Point(153, 54)
        Me.LblRezTarihiBaslik.Name = "LblRezTarihiBaslik"
        Me.LblRezTarihiBaslik.Size = New System.Drawing.Size(139, 17)
        Me.LblRezTarihiBaslik.TabIndex = 8
        Me.LblRezTarihiBaslik.Text = "Rez. Tarihi"
        Me.LblRezTarihiBaslik.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKisiSayisiBaslik
        '
        Me.LblKisiSayisiBaslik.AutoSize = False
        Me.LblKisiSayisiBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblKisiSayisiBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblKisiSayisiBaslik.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LblKisiSayisiBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.LblKisiSayisiBaslik.Location = New System.Drawing.Point(8, 54)
        Me.LblKisiSayisiBaslik.Name = "LblKisiSayisiBaslik"
        Me.LblKisiSayisiBaslik.Size = New System.Drawing.Size(139, 17)
        Me.LblKisiSayisiBaslik.TabIndex = 7
        Me.LblKisiSayisiBaslik.Text = "Kişi Sayısı"
        Me.LblKisiSayisiBaslik.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnRezerveEt, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnRezervasyonIptal, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(5, 188)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(310, 43)
        Me.TableLayoutPanel5.TabIndex = 8
        '
        'PnlRezervasyonBaslik
        '
        Me.PnlRezervasyonBaslik.Controls.Add(Me.Guna2HtmlLabel1)
        Me.PnlRezervasyonBaslik.CustomizableEdges = CustomizableEdges71
        Me.PnlRezervasyonBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlRezervasyonBaslik.Location = New System.Drawing.Point(5, 5)
        Me.PnlRezervasyonBaslik.Name = "PnlRezervasyonBaslik"
        Me.PnlRezervasyonBaslik.ShadowDecoration.CustomizableEdges = CustomizableEdges72
        Me.PnlRezervasyonBaslik.Size = New System.Drawing.Size(310, 35)
        Me.PnlRezervasyonBaslik.TabIndex = 1
        '
        'Guna2HtmlLabel1
        '
        Me.Guna2HtmlLabel1.AutoSize = False
        Me.Guna2HtmlLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Guna2HtmlLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2HtmlLabel1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2HtmlLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlLabel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2HtmlLabel1.Name = "Guna2HtmlLabel1"
        Me.Guna2HtmlLabel1.Size = New System.Drawing.Size(310, 35)
        Me.Guna2HtmlLabel1.TabIndex = 0
        Me.Guna2HtmlLabel1.Text = "Rezervasyon Bilgileri"
        Me.Guna2HtmlLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2Separator7
        '
        Me.Guna2Separator7.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Guna2Separator7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Separator7.FillColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Guna2Separator7.Location = New System.Drawing.Point(207, 149)
        Me.Guna2Separator7.Margin = New System.Windows.Forms.Padding(5)
        Me.Guna2Separator7.Name = "Guna2Separator7"
        Me.Guna2Separator7.Size = New System.Drawing.Size(486, 12)
        Me.Guna2Separator7.TabIndex = 31
        '
        'Guna2vScrollBar1
        '
        Me.Guna2vScrollBar1.AutoRoundedCorners = True
        Me.Guna2vScrollBar1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2vScrollBar1.BindingContainer = Me.FlpHizliUrunler
        Me.Guna2vScrollBar1.BorderRadius = 8
        Me.Guna2vScrollBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2vScrollBar1.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2vScrollBar1.InUpdate = False
        Me.Guna2vScrollBar1.LargeChange = STEP_SIZE
        Me.Guna2vScrollBar1.Location = New System.Drawing.Point(468, 0)
        Me.Guna2vScrollBar1.Name = "Guna2vScrollBar1"
        Me.Guna2vScrollBar1.ScrollbarSize = MAKSIMUM_HIZLI_URUN_SAYISI
        Me.Guna2vScrollBar1.Size = New System.Drawing.Size(MAKSIMUM_HIZLI_URUN_SAYISI, 109)
        Me.Guna2vScrollBar1.TabIndex = 0
        Me.Guna2vScrollBar1.ThumbColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Guna2vScrollBar1.ThumbSize = 4.0!
        '
        'PnlHizliUrunler
        '
        Me.PnlHizliUrunler.AutoScroll = True
        Me.PnlHizliUrunler.Controls.Add(Me.Guna2vScrollBar1)
        Me.PnlHizliUrunler.Controls.Add(Me.FlpHizliUrunler)
        Me.PnlHizliUrunler.CustomizableEdges = CustomizableEdges73
        Me.PnlHizliUrunler.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHizliUrunler.Location = New System.Drawing.Point(207, 40)
        Me.PnlHizliUrunler.Name = "PnlHizliUrunler"
        Me.PnlHizliUrunler.ShadowDecoration.CustomizableEdges = CustomizableEdges74
        Me.PnlHizliUrunler.Size = New System.Drawing.Size(486, 109)
        Me.PnlHizliUrunler.TabIndex = 32
        '
        'tmrSidebar
        '
        Me.tmrSidebar.Interval = STEP_SIZE
        '
        'FormRestoran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.pnlSalon)
        Me.Controls.Add(Me.Guna2Separator7)
        Me.Controls.Add(Me.PnlHizliUrunler)
        Me.Controls.Add(Me.PnlSag)
        Me.Controls.Add(Me.pnlSol)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormRestoran"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restoran Formu"
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.pbRezervasyonYok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSol.ResumeLayout(False)
        Me.pnlSol.PerformLayout()
        Me.pnlButonlar.ResumeLayout(False)
        Me.TblButonlar.ResumeLayout(False)
        Me.pnlAyarlar.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.PicAhciLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.cmsSiralamaSecenekleri.ResumeLayout(False)
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.PnlSag.ResumeLayout(False)
        Me.pnlBilgi.ResumeLayout(False)
        CType(Me.dgvAdisyonDetaylari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel1.ResumeLayout(False)
        Me.pnlButon2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.PnlRezervasyon.ResumeLayout(False)
        Me.pnlRezervasyonBilgi.ResumeLayout(False)
        Me.TlpRezervasyonBilgileri.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.PnlRezervasyonBaslik.ResumeLayout(False)
        Me.PnlHizliUrunler.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
