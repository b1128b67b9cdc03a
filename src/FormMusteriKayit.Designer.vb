Partial Class FormMusteriKayit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim CustomizableEdges63 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges64 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges65 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges66 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges67 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges68 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMusteriKayit))
        Me.txtAdSoyad = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtTelefon = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtEmail = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnMusteriKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnMusteriGuncelle = New Guna.UI2.WinForms.Guna2Button()
        Me.txtTcKimlik = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnMusteriSil = New Guna.UI2.WinForms.Guna2Button()
        Me.DgvMusteriler = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.BtnTemizle = New Guna.UI2.WinForms.Guna2Button()
        Me.dgvAileUyeleri = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.btnAileUyesiEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnAileUyesiCikar = New Guna.UI2.WinForms.Guna2Button()
        Me.flwAraTextbox = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtArama = New Guna.UI2.WinForms.Guna2TextBox()
        Me.TxtTelArama = New Guna.UI2.WinForms.Guna2TextBox()
        Me.TxtTcArama = New Guna.UI2.WinForms.Guna2TextBox()
        Me.EfektSol = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblBaslikArama = New System.Windows.Forms.Label()
        Me.lblMusteriGirisi = New System.Windows.Forms.Label()
        Me.flwtextButon = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbCinsiyet = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.TlpTelefon = New System.Windows.Forms.TableLayoutPanel()
        Me.chkTelefonYok = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkTcYok = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkPasaportNoYok = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.txtPasaport = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDogumTarihi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.EfektSol2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.pnlSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlOrta = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblMusteriListesi = New System.Windows.Forms.Label()
        Me.EfektOrta = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.swTumunuGoster = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.PnlSag = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnJandarmaRaporEkrani = New Guna.UI2.WinForms.Guna2Button()
        Me.flwSag = New System.Windows.Forms.FlowLayoutPanel()
        Me.EfektSag = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblAileUyeleriBaslik = New System.Windows.Forms.Label()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.PnlSagUst = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblToplamMusteri = New System.Windows.Forms.Label()
        Me.lblMusteriTel = New System.Windows.Forms.Label()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblMusteriAdi = New System.Windows.Forms.Label()
        Me.PnlArama = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        CType(Me.DgvMusteriler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAileUyeleri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwAraTextbox.SuspendLayout()
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwtextButon.SuspendLayout()
        Me.TlpTelefon.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.EfektSol2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSol.SuspendLayout()
        Me.pnlOrta.SuspendLayout()
        CType(Me.EfektOrta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSag.SuspendLayout()
        Me.flwSag.SuspendLayout()
        CType(Me.EfektSag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        Me.PnlSagUst.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlArama.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAdSoyad
        '
        Me.txtAdSoyad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAdSoyad.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtAdSoyad.BorderRadius = 8
        Me.txtAdSoyad.CustomizableEdges = CustomizableEdges1
        Me.txtAdSoyad.DefaultText = ""
        Me.txtAdSoyad.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtAdSoyad.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtAdSoyad.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAdSoyad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAdSoyad.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtAdSoyad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAdSoyad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAdSoyad.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtAdSoyad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAdSoyad.IconLeft = Global.Sollavio.My.Resources.Resources.Adsoyad
        Me.txtAdSoyad.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtAdSoyad.Location = New System.Drawing.Point(3, 45)
        Me.txtAdSoyad.Name = "txtAdSoyad"
        Me.txtAdSoyad.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtAdSoyad.PlaceholderText = "Ad Soyad"
        Me.txtAdSoyad.SelectedText = ""
        Me.txtAdSoyad.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.txtAdSoyad.Size = New System.Drawing.Size(200, 36)
        Me.txtAdSoyad.TabIndex = 1
        '
        'txtTelefon
        '
        Me.txtTelefon.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTelefon.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtTelefon.BorderRadius = 8
        Me.txtTelefon.CustomizableEdges = CustomizableEdges3
        Me.txtTelefon.DefaultText = ""
        Me.txtTelefon.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTelefon.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTelefon.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTelefon.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTelefon.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtTelefon.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTelefon.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTelefon.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTelefon.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTelefon.IconLeft = Global.Sollavio.My.Resources.Resources.telefon
        Me.txtTelefon.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtTelefon.Location = New System.Drawing.Point(3, 3)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtTelefon.PlaceholderText = "Telefon"
        Me.txtTelefon.SelectedText = ""
        Me.txtTelefon.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.txtTelefon.Size = New System.Drawing.Size(166, 30)
        Me.txtTelefon.TabIndex = 2
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEmail.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtEmail.BorderRadius = 8
        Me.txtEmail.CustomizableEdges = CustomizableEdges5
        Me.txtEmail.DefaultText = ""
        Me.txtEmail.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtEmail.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtEmail.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtEmail.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtEmail.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail.IconLeft = Global.Sollavio.My.Resources.Resources.mail
        Me.txtEmail.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtEmail.Location = New System.Drawing.Point(3, 255)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtEmail.PlaceholderText = "E-Posta Adresi"
        Me.txtEmail.SelectedText = ""
        Me.txtEmail.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.txtEmail.Size = New System.Drawing.Size(200, 36)
        Me.txtEmail.TabIndex = 6
        '
        'btnMusteriKaydet
        '
        Me.btnMusteriKaydet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMusteriKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnMusteriKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMusteriKaydet.BorderRadius = 8
        Me.btnMusteriKaydet.BorderThickness = 1
        Me.btnMusteriKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMusteriKaydet.CustomizableEdges = CustomizableEdges7
        Me.btnMusteriKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnMusteriKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnMusteriKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnMusteriKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnMusteriKaydet.ForeColor = System.Drawing.Color.White
        Me.btnMusteriKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnMusteriKaydet.Image = Global.Sollavio.My.Resources.Resources.MusteriEkle
        Me.btnMusteriKaydet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnMusteriKaydet.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnMusteriKaydet.Location = New System.Drawing.Point(3, 297)
        Me.btnMusteriKaydet.Name = "btnMusteriKaydet"
        Me.btnMusteriKaydet.ShadowDecoration.BorderRadius = 10
        Me.btnMusteriKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnMusteriKaydet.ShadowDecoration.Depth = 10
        Me.btnMusteriKaydet.ShadowDecoration.Enabled = True
        Me.btnMusteriKaydet.Size = New System.Drawing.Size(200, 40)
        Me.btnMusteriKaydet.TabIndex = 7
        Me.btnMusteriKaydet.Text = "Kaydet"
        '
        'btnMusteriGuncelle
        '
        Me.btnMusteriGuncelle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMusteriGuncelle.BackColor = System.Drawing.Color.Transparent
        Me.btnMusteriGuncelle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMusteriGuncelle.BorderRadius = 8
        Me.btnMusteriGuncelle.BorderThickness = 1
        Me.btnMusteriGuncelle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMusteriGuncelle.CustomizableEdges = CustomizableEdges9
        Me.btnMusteriGuncelle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriGuncelle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriGuncelle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnMusteriGuncelle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnMusteriGuncelle.FillColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMusteriGuncelle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnMusteriGuncelle.ForeColor = System.Drawing.Color.White
        Me.btnMusteriGuncelle.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMusteriGuncelle.Image = Global.Sollavio.My.Resources.Resources.MusteriGuncelle
        Me.btnMusteriGuncelle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnMusteriGuncelle.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnMusteriGuncelle.Location = New System.Drawing.Point(3, 343)
        Me.btnMusteriGuncelle.Name = "btnMusteriGuncelle"
        Me.btnMusteriGuncelle.ShadowDecoration.BorderRadius = 10
        Me.btnMusteriGuncelle.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnMusteriGuncelle.ShadowDecoration.Depth = 10
        Me.btnMusteriGuncelle.ShadowDecoration.Enabled = True
        Me.btnMusteriGuncelle.Size = New System.Drawing.Size(200, 40)
        Me.btnMusteriGuncelle.TabIndex = 8
        Me.btnMusteriGuncelle.Text = "Güncelle"
        '
        'txtTcKimlik
        '
        Me.txtTcKimlik.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTcKimlik.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtTcKimlik.BorderRadius = 8
        Me.txtTcKimlik.CustomizableEdges = CustomizableEdges11
        Me.txtTcKimlik.DefaultText = ""
        Me.txtTcKimlik.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTcKimlik.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTcKimlik.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTcKimlik.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTcKimlik.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtTcKimlik.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTcKimlik.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTcKimlik.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTcKimlik.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTcKimlik.IconLeft = Global.Sollavio.My.Resources.Resources.kimlik
        Me.txtTcKimlik.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtTcKimlik.Location = New System.Drawing.Point(3, 3)
        Me.txtTcKimlik.Name = "txtTcKimlik"
        Me.txtTcKimlik.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtTcKimlik.PlaceholderText = "T.C. Kimlik No"
        Me.txtTcKimlik.SelectedText = ""
        Me.txtTcKimlik.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtTcKimlik.Size = New System.Drawing.Size(166, 30)
        Me.txtTcKimlik.TabIndex = 3
        '
        'btnMusteriSil
        '
        Me.btnMusteriSil.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMusteriSil.BackColor = System.Drawing.Color.Transparent
        Me.btnMusteriSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMusteriSil.BorderRadius = 8
        Me.btnMusteriSil.BorderThickness = 1
        Me.btnMusteriSil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMusteriSil.CustomizableEdges = CustomizableEdges13
        Me.btnMusteriSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnMusteriSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnMusteriSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMusteriSil.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnMusteriSil.ForeColor = System.Drawing.Color.White
        Me.btnMusteriSil.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMusteriSil.Image = Global.Sollavio.My.Resources.Resources.MusteriSİl2
        Me.btnMusteriSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnMusteriSil.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnMusteriSil.Location = New System.Drawing.Point(3, 389)
        Me.btnMusteriSil.Name = "btnMusteriSil"
        Me.btnMusteriSil.ShadowDecoration.BorderRadius = 10
        Me.btnMusteriSil.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.btnMusteriSil.ShadowDecoration.Depth = 10
        Me.btnMusteriSil.ShadowDecoration.Enabled = True
        Me.btnMusteriSil.Size = New System.Drawing.Size(200, 40)
        Me.btnMusteriSil.TabIndex = 9
        Me.btnMusteriSil.Text = "Sil"
        '
        'DgvMusteriler
        '
        Me.DgvMusteriler.AllowUserToAddRows = False
        Me.DgvMusteriler.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DgvMusteriler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvMusteriler.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvMusteriler.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.DgvMusteriler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvMusteriler.ColumnHeadersHeight = 35
        Me.DgvMusteriler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvMusteriler.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgvMusteriler.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvMusteriler.Location = New System.Drawing.Point(16, 44)
        Me.DgvMusteriler.Name = "DgvMusteriler"
        Me.DgvMusteriler.ReadOnly = True
        Me.DgvMusteriler.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.DgvMusteriler.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvMusteriler.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriler.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgvMusteriler.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvMusteriler.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriler.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DgvMusteriler.RowTemplate.Height = 35
        Me.DgvMusteriler.Size = New System.Drawing.Size(665, 679)
        Me.DgvMusteriler.TabIndex = 13
        Me.DgvMusteriler.Theme = CType(30, Guna.UI2.WinForms.Enums.DataGridViewPresetThemes)
        Me.DgvMusteriler.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvMusteriler.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DgvMusteriler.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgvMusteriler.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DgvMusteriler.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DgvMusteriler.ThemeStyle.HeaderStyle.Height = 35
        Me.DgvMusteriler.ThemeStyle.ReadOnly = True
        Me.DgvMusteriler.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DgvMusteriler.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DgvMusteriler.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.Gainsboro
        Me.DgvMusteriler.ThemeStyle.RowsStyle.Height = 35
        Me.DgvMusteriler.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.DgvMusteriler.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        '
        'BtnTemizle
        '
        Me.BtnTemizle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnTemizle.BackColor = System.Drawing.Color.Transparent
        Me.BtnTemizle.BorderColor = System.Drawing.Color.Gray
        Me.BtnTemizle.BorderRadius = 8
        Me.BtnTemizle.BorderThickness = 1
        Me.BtnTemizle.CustomizableEdges = CustomizableEdges15
        Me.BtnTemizle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnTemizle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnTemizle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnTemizle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnTemizle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnTemizle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnTemizle.ForeColor = System.Drawing.Color.Silver
        Me.BtnTemizle.Image = Global.Sollavio.My.Resources.Resources.temizle
        Me.BtnTemizle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnTemizle.ImageSize = New System.Drawing.Size(24, 24)
        Me.BtnTemizle.Location = New System.Drawing.Point(3, 435)
        Me.BtnTemizle.Name = "BtnTemizle"
        Me.BtnTemizle.ShadowDecoration.BorderRadius = 10
        Me.BtnTemizle.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.BtnTemizle.ShadowDecoration.Depth = 10
        Me.BtnTemizle.ShadowDecoration.Enabled = True
        Me.BtnTemizle.Size = New System.Drawing.Size(200, 40)
        Me.BtnTemizle.TabIndex = 10
        Me.BtnTemizle.Text = "Formu Temizle"
        '
        'dgvAileUyeleri
        '
        Me.dgvAileUyeleri.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        Me.dgvAileUyeleri.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvAileUyeleri.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvAileUyeleri.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAileUyeleri.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvAileUyeleri.ColumnHeadersHeight = 35
        Me.dgvAileUyeleri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAileUyeleri.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvAileUyeleri.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvAileUyeleri.Location = New System.Drawing.Point(9, 46)
        Me.dgvAileUyeleri.Name = "dgvAileUyeleri"
        Me.dgvAileUyeleri.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.dgvAileUyeleri.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvAileUyeleri.RowHeadersVisible = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvAileUyeleri.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvAileUyeleri.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvAileUyeleri.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvAileUyeleri.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvAileUyeleri.RowTemplate.Height = 30
        Me.dgvAileUyeleri.Size = New System.Drawing.Size(240, 360)
        Me.dgvAileUyeleri.TabIndex = 21
        Me.dgvAileUyeleri.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvAileUyeleri.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvAileUyeleri.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvAileUyeleri.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvAileUyeleri.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvAileUyeleri.ThemeStyle.ReadOnly = True
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.Height = 30
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvAileUyeleri.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'btnAileUyesiEkle
        '
        Me.btnAileUyesiEkle.BackColor = System.Drawing.Color.Transparent
        Me.btnAileUyesiEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.btnAileUyesiEkle.BorderRadius = 8
        Me.btnAileUyesiEkle.BorderThickness = 1
        Me.btnAileUyesiEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAileUyesiEkle.CustomizableEdges = CustomizableEdges17
        Me.btnAileUyesiEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAileUyesiEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAileUyesiEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAileUyesiEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAileUyesiEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAileUyesiEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAileUyesiEkle.ForeColor = System.Drawing.Color.White
        Me.btnAileUyesiEkle.Image = Global.Sollavio.My.Resources.Resources.AileKayit
        Me.btnAileUyesiEkle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnAileUyesiEkle.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnAileUyesiEkle.Location = New System.Drawing.Point(3, 3)
        Me.btnAileUyesiEkle.Name = "btnAileUyesiEkle"
        Me.btnAileUyesiEkle.ShadowDecoration.BorderRadius = 10
        Me.btnAileUyesiEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.btnAileUyesiEkle.ShadowDecoration.Depth = 10
        Me.btnAileUyesiEkle.ShadowDecoration.Enabled = True
        Me.btnAileUyesiEkle.Size = New System.Drawing.Size(200, 40)
        Me.btnAileUyesiEkle.TabIndex = 14
        Me.btnAileUyesiEkle.Text = "Aile Üyesi Ekle"
        '
        'btnAileUyesiCikar
        '
        Me.btnAileUyesiCikar.BackColor = System.Drawing.Color.Transparent
        Me.btnAileUyesiCikar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAileUyesiCikar.BorderRadius = 8
        Me.btnAileUyesiCikar.BorderThickness = 1
        Me.btnAileUyesiCikar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAileUyesiCikar.CustomizableEdges = CustomizableEdges19
        Me.btnAileUyesiCikar.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAileUyesiCikar.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAileUyesiCikar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAileUyesiCikar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAileUyesiCikar.FillColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAileUyesiCikar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAileUyesiCikar.ForeColor = System.Drawing.Color.White
        Me.btnAileUyesiCikar.Image = Global.Sollavio.My.Resources.Resources.AileUyeleriSil
        Me.btnAileUyesiCikar.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnAileUyesiCikar.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnAileUyesiCikar.Location = New System.Drawing.Point(3, 49)
        Me.btnAileUyesiCikar.Name = "btnAileUyesiCikar"
        Me.btnAileUyesiCikar.ShadowDecoration.BorderRadius = 10
        Me.btnAileUyesiCikar.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.btnAileUyesiCikar.ShadowDecoration.Depth = 10
        Me.btnAileUyesiCikar.ShadowDecoration.Enabled = True
        Me.btnAileUyesiCikar.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.btnAileUyesiCikar.Size = New System.Drawing.Size(200, 40)
        Me.btnAileUyesiCikar.TabIndex = 15
        Me.btnAileUyesiCikar.Text = "Aile Üyesi Çıkar"
        '
        'flwAraTextbox
        '
        Me.flwAraTextbox.Controls.Add(Me.txtArama)
        Me.flwAraTextbox.Controls.Add(Me.TxtTelArama)
        Me.flwAraTextbox.Controls.Add(Me.TxtTcArama)
        Me.flwAraTextbox.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwAraTextbox.Location = New System.Drawing.Point(7, 44)
        Me.flwAraTextbox.Name = "flwAraTextbox"
        Me.flwAraTextbox.Size = New System.Drawing.Size(208, 131)
        Me.flwAraTextbox.TabIndex = 17
        '
        'txtArama
        '
        Me.txtArama.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtArama.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtArama.BorderRadius = 8
        Me.txtArama.CustomizableEdges = CustomizableEdges21
        Me.txtArama.DefaultText = ""
        Me.txtArama.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtArama.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtArama.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtArama.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtArama.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtArama.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtArama.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtArama.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtArama.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtArama.IconLeft = Global.Sollavio.My.Resources.Resources.arama
        Me.txtArama.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtArama.Location = New System.Drawing.Point(3, 3)
        Me.txtArama.Name = "txtArama"
        Me.txtArama.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtArama.PlaceholderText = "Ad ile ara"
        Me.txtArama.SelectedText = ""
        Me.txtArama.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.txtArama.Size = New System.Drawing.Size(200, 36)
        Me.txtArama.TabIndex = 11
        Me.Guna2HtmlToolTip1.SetToolTip(Me.txtArama, "L")
        '
        'TxtTelArama
        '
        Me.TxtTelArama.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtTelArama.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.TxtTelArama.BorderRadius = 8
        Me.TxtTelArama.CustomizableEdges = CustomizableEdges23
        Me.TxtTelArama.DefaultText = ""
        Me.TxtTelArama.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TxtTelArama.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.TxtTelArama.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtTelArama.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtTelArama.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TxtTelArama.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtTelArama.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TxtTelArama.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTelArama.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtTelArama.IconLeft = Global.Sollavio.My.Resources.Resources.telara2
        Me.TxtTelArama.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.TxtTelArama.Location = New System.Drawing.Point(3, 45)
        Me.TxtTelArama.Name = "TxtTelArama"
        Me.TxtTelArama.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.TxtTelArama.PlaceholderText = "Telefon ile ara"
        Me.TxtTelArama.SelectedText = ""
        Me.TxtTelArama.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.TxtTelArama.Size = New System.Drawing.Size(200, 36)
        Me.TxtTelArama.TabIndex = 12
        '
        'TxtTcArama
        '
        Me.TxtTcArama.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtTcArama.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.TxtTcArama.BorderRadius = 8
        Me.TxtTcArama.CustomizableEdges = CustomizableEdges25
        Me.TxtTcArama.DefaultText = ""
        Me.TxtTcArama.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TxtTcArama.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.TxtTcArama.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtTcArama.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtTcArama.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TxtTcArama.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtTcArama.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TxtTcArama.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTcArama.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtTcArama.IconLeft = Global.Sollavio.My.Resources.Resources.Tcara
        Me.TxtTcArama.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.TxtTcArama.Location = New System.Drawing.Point(3, 87)
        Me.TxtTcArama.Name = "TxtTcArama"
        Me.TxtTcArama.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.TxtTcArama.PlaceholderText = "T.C. ile ara"
        Me.TxtTcArama.SelectedText = ""
        Me.TxtTcArama.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.TxtTcArama.Size = New System.Drawing.Size(200, 36)
        Me.TxtTcArama.TabIndex = 13
        '
        'EfektSol
        '
        Me.EfektSol.BackColor = System.Drawing.Color.Transparent
        Me.EfektSol.CustomizableEdges = CustomizableEdges27
        Me.EfektSol.Image = Global.Sollavio.My.Resources.Resources.speratorefeckt
        Me.EfektSol.ImageRotate = 0!
        Me.EfektSol.Location = New System.Drawing.Point(15, 35)
        Me.EfektSol.Name = "EfektSol"
        Me.EfektSol.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.EfektSol.Size = New System.Drawing.Size(200, 15)
        Me.EfektSol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSol.TabIndex = 14
        Me.EfektSol.TabStop = False
        '
        'lblBaslikArama
        '
        Me.lblBaslikArama.AutoSize = True
        Me.lblBaslikArama.BackColor = System.Drawing.Color.Transparent
        Me.lblBaslikArama.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBaslikArama.ForeColor = System.Drawing.Color.White
        Me.lblBaslikArama.Location = New System.Drawing.Point(82, 10)
        Me.lblBaslikArama.Name = "lblBaslikArama"
        Me.lblBaslikArama.Size = New System.Drawing.Size(57, 21)
        Me.lblBaslikArama.TabIndex = 0
        Me.lblBaslikArama.Text = "Arama"
        '
        'lblMusteriGirisi
        '
        Me.lblMusteriGirisi.AutoSize = True
        Me.lblMusteriGirisi.BackColor = System.Drawing.Color.Transparent
        Me.lblMusteriGirisi.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMusteriGirisi.ForeColor = System.Drawing.Color.White
        Me.lblMusteriGirisi.Location = New System.Drawing.Point(53, 11)
        Me.lblMusteriGirisi.Name = "lblMusteriGirisi"
        Me.lblMusteriGirisi.Size = New System.Drawing.Size(102, 21)
        Me.lblMusteriGirisi.TabIndex = 0
        Me.lblMusteriGirisi.Text = "Müşteri Giriş"
        '
        'flwtextButon
        '
        Me.flwtextButon.Controls.Add(Me.cmbCinsiyet)
        Me.flwtextButon.Controls.Add(Me.txtAdSoyad)
        Me.flwtextButon.Controls.Add(Me.TlpTelefon)
        Me.flwtextButon.Controls.Add(Me.TableLayoutPanel1)
        Me.flwtextButon.Controls.Add(Me.TableLayoutPanel2)
        Me.flwtextButon.Controls.Add(Me.txtDogumTarihi)
        Me.flwtextButon.Controls.Add(Me.txtEmail)
        Me.flwtextButon.Controls.Add(Me.btnMusteriKaydet)
        Me.flwtextButon.Controls.Add(Me.btnMusteriGuncelle)
        Me.flwtextButon.Controls.Add(Me.btnMusteriSil)
        Me.flwtextButon.Controls.Add(Me.BtnTemizle)
        Me.flwtextButon.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwtextButon.Location = New System.Drawing.Point(8, 50)
        Me.flwtextButon.Name = "flwtextButon"
        Me.flwtextButon.Size = New System.Drawing.Size(208, 486)
        Me.flwtextButon.TabIndex = 17
        '
        'cmbCinsiyet
        '
        Me.cmbCinsiyet.BackColor = System.Drawing.Color.Transparent
        Me.cmbCinsiyet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbCinsiyet.BorderRadius = 8
        Me.cmbCinsiyet.CustomizableEdges = CustomizableEdges29
        Me.cmbCinsiyet.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCinsiyet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCinsiyet.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cmbCinsiyet.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbCinsiyet.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbCinsiyet.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCinsiyet.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cmbCinsiyet.ItemHeight = 30
        Me.cmbCinsiyet.Location = New System.Drawing.Point(3, 3)
        Me.cmbCinsiyet.Name = "cmbCinsiyet"
        Me.cmbCinsiyet.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.cmbCinsiyet.Size = New System.Drawing.Size(200, 36)
        Me.cmbCinsiyet.TabIndex = 1
        '
        'TlpTelefon
        '
        Me.TlpTelefon.ColumnCount = 2
        Me.TlpTelefon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.0!))
        Me.TlpTelefon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TlpTelefon.Controls.Add(Me.txtTelefon, 0, 0)
        Me.TlpTelefon.Controls.Add(Me.chkTelefonYok, 1, 0)
        Me.TlpTelefon.Location = New System.Drawing.Point(3, 87)
        Me.TlpTelefon.Name = "TlpTelefon"
        Me.TlpTelefon.RowCount = 1
        Me.TlpTelefon.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpTelefon.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpTelefon.Size = New System.Drawing.Size(200, 36)
        Me.TlpTelefon.TabIndex = 2
        '
        'chkTelefonYok
        '
        Me.chkTelefonYok.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTelefonYok.CheckedState.BorderRadius = 2
        Me.chkTelefonYok.CheckedState.BorderThickness = 0
        Me.chkTelefonYok.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTelefonYok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkTelefonYok.CustomizableEdges = CustomizableEdges31
        Me.chkTelefonYok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTelefonYok.Location = New System.Drawing.Point(175, 3)
        Me.chkTelefonYok.Name = "chkTelefonYok"
        Me.chkTelefonYok.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.chkTelefonYok.Size = New System.Drawing.Size(22, 30)
        Me.chkTelefonYok.TabIndex = 51
        Me.chkTelefonYok.Text = "Guna2CustomCheckBox1"
        Me.chkTelefonYok.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkTelefonYok.UncheckedState.BorderRadius = 2
        Me.chkTelefonYok.UncheckedState.BorderThickness = 0
        Me.chkTelefonYok.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ChkTcYok, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTcKimlik, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 129)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 36)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'ChkTcYok
        '
        Me.ChkTcYok.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkTcYok.CheckedState.BorderRadius = 2
        Me.ChkTcYok.CheckedState.BorderThickness = 0
        Me.ChkTcYok.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkTcYok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChkTcYok.CustomizableEdges = CustomizableEdges33
        Me.ChkTcYok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkTcYok.Location = New System.Drawing.Point(175, 3)
        Me.ChkTcYok.Name = "ChkTcYok"
        Me.ChkTcYok.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.ChkTcYok.Size = New System.Drawing.Size(22, 30)
        Me.ChkTcYok.TabIndex = 51
        Me.ChkTcYok.Text = "Guna2CustomCheckBox1"
        Me.ChkTcYok.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.ChkTcYok.UncheckedState.BorderRadius = 2
        Me.ChkTcYok.UncheckedState.BorderThickness = 0
        Me.ChkTcYok.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ChkPasaportNoYok, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPasaport, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 171)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 36)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'ChkPasaportNoYok
        '
        Me.ChkPasaportNoYok.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPasaportNoYok.CheckedState.BorderRadius = 2
        Me.ChkPasaportNoYok.CheckedState.BorderThickness = 0
        Me.ChkPasaportNoYok.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPasaportNoYok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChkPasaportNoYok.CustomizableEdges = CustomizableEdges35
        Me.ChkPasaportNoYok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkPasaportNoYok.Location = New System.Drawing.Point(175, 3)
        Me.ChkPasaportNoYok.Name = "ChkPasaportNoYok"
        Me.ChkPasaportNoYok.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.ChkPasaportNoYok.Size = New System.Drawing.Size(22, 30)
        Me.ChkPasaportNoYok.TabIndex = 51
        Me.ChkPasaportNoYok.Text = "Guna2CustomCheckBox1"
        Me.ChkPasaportNoYok.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.ChkPasaportNoYok.UncheckedState.BorderRadius = 2
        Me.ChkPasaportNoYok.UncheckedState.BorderThickness = 0
        Me.ChkPasaportNoYok.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'txtPasaport
        '
        Me.txtPasaport.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtPasaport.BorderRadius = 8
        Me.txtPasaport.CustomizableEdges = CustomizableEdges37
        Me.txtPasaport.DefaultText = ""
        Me.txtPasaport.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPasaport.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPasaport.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPasaport.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPasaport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPasaport.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtPasaport.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPasaport.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPasaport.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtPasaport.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPasaport.IconLeft = Global.Sollavio.My.Resources.Resources.passport
        Me.txtPasaport.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtPasaport.Location = New System.Drawing.Point(3, 3)
        Me.txtPasaport.Name = "txtPasaport"
        Me.txtPasaport.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtPasaport.PlaceholderText = "Pasaport No"
        Me.txtPasaport.SelectedText = ""
        Me.txtPasaport.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.txtPasaport.Size = New System.Drawing.Size(166, 30)
        Me.txtPasaport.TabIndex = 4
        '
        'txtDogumTarihi
        '
        Me.txtDogumTarihi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtDogumTarihi.BorderRadius = 8
        Me.txtDogumTarihi.CustomizableEdges = CustomizableEdges39
        Me.txtDogumTarihi.DefaultText = ""
        Me.txtDogumTarihi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDogumTarihi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDogumTarihi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDogumTarihi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDogumTarihi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtDogumTarihi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDogumTarihi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtDogumTarihi.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDogumTarihi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDogumTarihi.IconLeft = Global.Sollavio.My.Resources.Resources.Bu_ay
        Me.txtDogumTarihi.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtDogumTarihi.Location = New System.Drawing.Point(3, 213)
        Me.txtDogumTarihi.Name = "txtDogumTarihi"
        Me.txtDogumTarihi.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtDogumTarihi.PlaceholderText = "Doğum Tarihi"
        Me.txtDogumTarihi.SelectedText = ""
        Me.txtDogumTarihi.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.txtDogumTarihi.Size = New System.Drawing.Size(200, 36)
        Me.txtDogumTarihi.TabIndex = 5
        '
        'EfektSol2
        '
        Me.EfektSol2.BackColor = System.Drawing.Color.Transparent
        Me.EfektSol2.CustomizableEdges = CustomizableEdges41
        Me.EfektSol2.Image = Global.Sollavio.My.Resources.Resources.speratorefeckt
        Me.EfektSol2.ImageRotate = 0!
        Me.EfektSol2.Location = New System.Drawing.Point(12, 39)
        Me.EfektSol2.Name = "EfektSol2"
        Me.EfektSol2.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.EfektSol2.Size = New System.Drawing.Size(200, 15)
        Me.EfektSol2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSol2.TabIndex = 15
        Me.EfektSol2.TabStop = False
        '
        'pnlSol
        '
        Me.pnlSol.BackColor = System.Drawing.Color.Transparent
        Me.pnlSol.BorderRadius = 20
        Me.pnlSol.Controls.Add(Me.lblMusteriGirisi)
        Me.pnlSol.Controls.Add(Me.flwtextButon)
        Me.pnlSol.Controls.Add(Me.EfektSol2)
        Me.pnlSol.CustomizableEdges = CustomizableEdges43
        Me.pnlSol.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlSol.Location = New System.Drawing.Point(12, 223)
        Me.pnlSol.Name = "pnlSol"
        Me.pnlSol.ShadowDecoration.BorderRadius = 20
        Me.pnlSol.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.pnlSol.ShadowDecoration.Depth = 10
        Me.pnlSol.ShadowDecoration.Enabled = True
        Me.pnlSol.Size = New System.Drawing.Size(225, 546)
        Me.pnlSol.TabIndex = 19
        '
        'pnlOrta
        '
        Me.pnlOrta.BackColor = System.Drawing.Color.Transparent
        Me.pnlOrta.BorderRadius = 20
        Me.pnlOrta.Controls.Add(Me.lblMusteriListesi)
        Me.pnlOrta.Controls.Add(Me.DgvMusteriler)
        Me.pnlOrta.Controls.Add(Me.EfektOrta)
        Me.pnlOrta.CustomizableEdges = CustomizableEdges45
        Me.pnlOrta.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlOrta.Location = New System.Drawing.Point(243, 36)
        Me.pnlOrta.Name = "pnlOrta"
        Me.pnlOrta.ShadowDecoration.BorderRadius = 20
        Me.pnlOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.pnlOrta.ShadowDecoration.Depth = 10
        Me.pnlOrta.ShadowDecoration.Enabled = True
        Me.pnlOrta.Size = New System.Drawing.Size(703, 733)
        Me.pnlOrta.TabIndex = 20
        '
        'lblMusteriListesi
        '
        Me.lblMusteriListesi.AutoSize = True
        Me.lblMusteriListesi.BackColor = System.Drawing.Color.Transparent
        Me.lblMusteriListesi.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMusteriListesi.ForeColor = System.Drawing.Color.White
        Me.lblMusteriListesi.Location = New System.Drawing.Point(291, 11)
        Me.lblMusteriListesi.Name = "lblMusteriListesi"
        Me.lblMusteriListesi.Size = New System.Drawing.Size(115, 21)
        Me.lblMusteriListesi.TabIndex = 15
        Me.lblMusteriListesi.Text = "Müşteri Listesi"
        '
        'EfektOrta
        '
        Me.EfektOrta.BackColor = System.Drawing.Color.Transparent
        Me.EfektOrta.CustomizableEdges = CustomizableEdges47
        Me.EfektOrta.Image = Global.Sollavio.My.Resources.Resources.speratorefeckt
        Me.EfektOrta.ImageRotate = 0!
        Me.EfektOrta.Location = New System.Drawing.Point(110, 35)
        Me.EfektOrta.Name = "EfektOrta"
        Me.EfektOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.EfektOrta.Size = New System.Drawing.Size(476, 15)
        Me.EfektOrta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektOrta.TabIndex = 15
        Me.EfektOrta.TabStop = False
        '
        'swTumunuGoster
        '
        Me.swTumunuGoster.BackColor = System.Drawing.Color.Transparent
        Me.swTumunuGoster.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.swTumunuGoster.CheckedState.BorderThickness = 1
        Me.swTumunuGoster.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.swTumunuGoster.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.swTumunuGoster.CheckedState.InnerColor = System.Drawing.Color.White
        Me.swTumunuGoster.CustomizableEdges = CustomizableEdges49
        Me.swTumunuGoster.Location = New System.Drawing.Point(201, 12)
        Me.swTumunuGoster.Name = "swTumunuGoster"
        Me.swTumunuGoster.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.swTumunuGoster.Size = New System.Drawing.Size(35, 20)
        Me.swTumunuGoster.TabIndex = 20
        Me.swTumunuGoster.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.swTumunuGoster.UncheckedState.BorderThickness = 1
        Me.swTumunuGoster.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.swTumunuGoster.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.swTumunuGoster.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'PnlSag
        '
        Me.PnlSag.BackColor = System.Drawing.Color.Transparent
        Me.PnlSag.BorderRadius = 20
        Me.PnlSag.Controls.Add(Me.btnJandarmaRaporEkrani)
        Me.PnlSag.Controls.Add(Me.swTumunuGoster)
        Me.PnlSag.Controls.Add(Me.flwSag)
        Me.PnlSag.Controls.Add(Me.dgvAileUyeleri)
        Me.PnlSag.Controls.Add(Me.EfektSag)
        Me.PnlSag.Controls.Add(Me.lblAileUyeleriBaslik)
        Me.PnlSag.CustomizableEdges = CustomizableEdges51
        Me.PnlSag.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSag.Location = New System.Drawing.Point(952, 187)
        Me.PnlSag.Name = "PnlSag"
        Me.PnlSag.ShadowDecoration.BorderRadius = 20
        Me.PnlSag.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.PnlSag.ShadowDecoration.Depth = 10
        Me.PnlSag.ShadowDecoration.Enabled = True
        Me.PnlSag.Size = New System.Drawing.Size(259, 582)
        Me.PnlSag.TabIndex = 21
        '
        'btnJandarmaRaporEkrani
        '
        Me.btnJandarmaRaporEkrani.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnJandarmaRaporEkrani.BackColor = System.Drawing.Color.Transparent
        Me.btnJandarmaRaporEkrani.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnJandarmaRaporEkrani.BorderRadius = 8
        Me.btnJandarmaRaporEkrani.BorderThickness = 1
        Me.btnJandarmaRaporEkrani.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnJandarmaRaporEkrani.CustomizableEdges = CustomizableEdges53
        Me.btnJandarmaRaporEkrani.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnJandarmaRaporEkrani.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnJandarmaRaporEkrani.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnJandarmaRaporEkrani.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnJandarmaRaporEkrani.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnJandarmaRaporEkrani.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnJandarmaRaporEkrani.ForeColor = System.Drawing.Color.White
        Me.btnJandarmaRaporEkrani.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnJandarmaRaporEkrani.Image = Global.Sollavio.My.Resources.Resources.policeman
        Me.btnJandarmaRaporEkrani.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnJandarmaRaporEkrani.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnJandarmaRaporEkrani.Location = New System.Drawing.Point(32, 527)
        Me.btnJandarmaRaporEkrani.Name = "btnJandarmaRaporEkrani"
        Me.btnJandarmaRaporEkrani.ShadowDecoration.BorderRadius = 10
        Me.btnJandarmaRaporEkrani.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.btnJandarmaRaporEkrani.ShadowDecoration.Depth = 10
        Me.btnJandarmaRaporEkrani.ShadowDecoration.Enabled = True
        Me.btnJandarmaRaporEkrani.Size = New System.Drawing.Size(200, 40)
        Me.btnJandarmaRaporEkrani.TabIndex = 16
        Me.btnJandarmaRaporEkrani.Text = "Emniyet"
        '
        'flwSag
        '
        Me.flwSag.BackColor = System.Drawing.Color.Transparent
        Me.flwSag.Controls.Add(Me.btnAileUyesiEkle)
        Me.flwSag.Controls.Add(Me.btnAileUyesiCikar)
        Me.flwSag.Location = New System.Drawing.Point(29, 429)
        Me.flwSag.Name = "flwSag"
        Me.flwSag.Size = New System.Drawing.Size(207, 92)
        Me.flwSag.TabIndex = 19
        '
        'EfektSag
        '
        Me.EfektSag.BackColor = System.Drawing.Color.Transparent
        Me.EfektSag.CustomizableEdges = CustomizableEdges55
        Me.EfektSag.Image = Global.Sollavio.My.Resources.Resources.speratorefeckt
        Me.EfektSag.ImageRotate = 0!
        Me.EfektSag.Location = New System.Drawing.Point(9, 36)
        Me.EfektSag.Name = "EfektSag"
        Me.EfektSag.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.EfektSag.Size = New System.Drawing.Size(240, 15)
        Me.EfektSag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSag.TabIndex = 18
        Me.EfektSag.TabStop = False
        '
        'lblAileUyeleriBaslik
        '
        Me.lblAileUyeleriBaslik.AutoSize = True
        Me.lblAileUyeleriBaslik.BackColor = System.Drawing.Color.Transparent
        Me.lblAileUyeleriBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAileUyeleriBaslik.ForeColor = System.Drawing.Color.White
        Me.lblAileUyeleriBaslik.Location = New System.Drawing.Point(75, 11)
        Me.lblAileUyeleriBaslik.Name = "lblAileUyeleriBaslik"
        Me.lblAileUyeleriBaslik.Size = New System.Drawing.Size(93, 21)
        Me.lblAileUyeleriBaslik.TabIndex = 19
        Me.lblAileUyeleriBaslik.Text = "Aile Üyeleri"
        '
        'Guna2BorderlessForm1
        '
        Me.Guna2BorderlessForm1.AnimateWindow = True
        Me.Guna2BorderlessForm1.BorderRadius = 20
        Me.Guna2BorderlessForm1.ContainerControl = Me
        Me.Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2BorderlessForm1.ResizeForm = False
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2BorderlessForm1.TransparentWhileDrag = True
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.Silver
        Me.lblFormEtiket.Location = New System.Drawing.Point(29, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(125, 17)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Müşteri Kayıt Formu"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.BorderRadius = 5
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges57
        Me.Guna2PictureBox1.Image = Global.Sollavio.My.Resources.Resources.customer_review
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 23
        Me.Guna2PictureBox1.TabStop = False
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges59
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        Me.PnlTop.Size = New System.Drawing.Size(1222, 30)
        Me.PnlTop.TabIndex = 25
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges61
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(1180, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 30)
        Me.Guna2ControlBox1.TabIndex = 25
        '
        'PnlSagUst
        '
        Me.PnlSagUst.BackColor = System.Drawing.Color.Transparent
        Me.PnlSagUst.BorderRadius = 20
        Me.PnlSagUst.Controls.Add(Me.lblToplamMusteri)
        Me.PnlSagUst.Controls.Add(Me.lblMusteriTel)
        Me.PnlSagUst.Controls.Add(Me.Guna2PictureBox2)
        Me.PnlSagUst.Controls.Add(Me.lblMusteriAdi)
        Me.PnlSagUst.CustomizableEdges = CustomizableEdges63
        Me.PnlSagUst.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSagUst.Location = New System.Drawing.Point(952, 36)
        Me.PnlSagUst.Name = "PnlSagUst"
        Me.PnlSagUst.ShadowDecoration.BorderRadius = 20
        Me.PnlSagUst.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        Me.PnlSagUst.ShadowDecoration.Depth = 10
        Me.PnlSagUst.ShadowDecoration.Enabled = True
        Me.PnlSagUst.Size = New System.Drawing.Size(259, 141)
        Me.PnlSagUst.TabIndex = 49
        '
        'lblToplamMusteri
        '
        Me.lblToplamMusteri.BackColor = System.Drawing.Color.Transparent
        Me.lblToplamMusteri.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToplamMusteri.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblToplamMusteri.Location = New System.Drawing.Point(72, 21)
        Me.lblToplamMusteri.Name = "lblToplamMusteri"
        Me.lblToplamMusteri.Size = New System.Drawing.Size(174, 33)
        Me.lblToplamMusteri.TabIndex = 16
        Me.lblToplamMusteri.Text = "Listelenen Müşteri "
        Me.lblToplamMusteri.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMusteriTel
        '
        Me.lblMusteriTel.BackColor = System.Drawing.Color.Transparent
        Me.lblMusteriTel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusteriTel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMusteriTel.Location = New System.Drawing.Point(72, 88)
        Me.lblMusteriTel.Name = "lblMusteriTel"
        Me.lblMusteriTel.Size = New System.Drawing.Size(174, 32)
        Me.lblMusteriTel.TabIndex = 18
        Me.lblMusteriTel.Text = "Müşteri Telefon"
        Me.lblMusteriTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges65
        Me.Guna2PictureBox2.FillColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox2.Image = Global.Sollavio.My.Resources.Resources.User
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(6, 32)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges66
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 0
        Me.Guna2PictureBox2.TabStop = False
        '
        'lblMusteriAdi
        '
        Me.lblMusteriAdi.BackColor = System.Drawing.Color.Transparent
        Me.lblMusteriAdi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusteriAdi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMusteriAdi.Location = New System.Drawing.Point(72, 55)
        Me.lblMusteriAdi.Name = "lblMusteriAdi"
        Me.lblMusteriAdi.Size = New System.Drawing.Size(174, 33)
        Me.lblMusteriAdi.TabIndex = 17
        Me.lblMusteriAdi.Text = "Müşteri Adı"
        Me.lblMusteriAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlArama
        '
        Me.PnlArama.BackColor = System.Drawing.Color.Transparent
        Me.PnlArama.BorderRadius = 20
        Me.PnlArama.Controls.Add(Me.flwAraTextbox)
        Me.PnlArama.Controls.Add(Me.lblBaslikArama)
        Me.PnlArama.Controls.Add(Me.EfektSol)
        Me.PnlArama.CustomizableEdges = CustomizableEdges67
        Me.PnlArama.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlArama.Location = New System.Drawing.Point(12, 36)
        Me.PnlArama.Name = "PnlArama"
        Me.PnlArama.ShadowDecoration.BorderRadius = 20
        Me.PnlArama.ShadowDecoration.CustomizableEdges = CustomizableEdges68
        Me.PnlArama.ShadowDecoration.Depth = 10
        Me.PnlArama.ShadowDecoration.Enabled = True
        Me.PnlArama.Size = New System.Drawing.Size(225, 181)
        Me.PnlArama.TabIndex = 50
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormMusteriKayit
        '
        Me.AcceptButton = Me.btnMusteriKaydet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1222, 781)
        Me.Controls.Add(Me.PnlArama)
        Me.Controls.Add(Me.PnlSagUst)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.PnlSag)
        Me.Controls.Add(Me.pnlOrta)
        Me.Controls.Add(Me.pnlSol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMusteriKayit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Müşteri Tanımla Formu"
        CType(Me.DgvMusteriler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAileUyeleri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwAraTextbox.ResumeLayout(False)
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwtextButon.ResumeLayout(False)
        Me.TlpTelefon.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.EfektSol2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSol.ResumeLayout(False)
        Me.pnlSol.PerformLayout()
        Me.pnlOrta.ResumeLayout(False)
        Me.pnlOrta.PerformLayout()
        CType(Me.EfektOrta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSag.ResumeLayout(False)
        Me.PnlSag.PerformLayout()
        Me.flwSag.ResumeLayout(False)
        CType(Me.EfektSag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.PnlSagUst.ResumeLayout(False)
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlArama.ResumeLayout(False)
        Me.PnlArama.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
