<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAyarlar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Me.txtFirmaAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtFirmaTelefon = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtFirmaAdres = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtFirmaWeb = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnFirmaKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGorunumKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.numKartSayisi = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.lblKartSayisi = New System.Windows.Forms.Label()
        Me.pnlKontroller = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblFirmaBaslik = New System.Windows.Forms.Label()
        Me.FlpFirmaKontroller = New System.Windows.Forms.FlowLayoutPanel()
        Me.picFirma = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlAnaKart = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlKartKontrol = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblAnaFormKartSayisi = New System.Windows.Forms.Label()
        Me.PicKart = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Guna2PictureBox3 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.PnlYasSinirlari = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlYasBebek = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblCocukMaksYasi = New System.Windows.Forms.Label()
        Me.numBebekMaksYasi = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.numCocukMaksYasi = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.lblBebekMaksYasi = New System.Windows.Forms.Label()
        Me.lblYasSinirlariBaslik = New System.Windows.Forms.Label()
        Me.picYas = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.btnYasSinirlariKaydet = New Guna.UI2.WinForms.Guna2Button()
        CType(Me.numKartSayisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKontroller.SuspendLayout()
        Me.FlpFirmaKontroller.SuspendLayout()
        CType(Me.picFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlAnaKart.SuspendLayout()
        Me.PnlKartKontrol.SuspendLayout()
        CType(Me.PicKart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlYasSinirlari.SuspendLayout()
        Me.PnlYasBebek.SuspendLayout()
        CType(Me.numBebekMaksYasi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCocukMaksYasi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFirmaAdi
        '
        Me.txtFirmaAdi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFirmaAdi.BorderRadius = 8
        Me.txtFirmaAdi.CustomizableEdges = CustomizableEdges1
        Me.txtFirmaAdi.DefaultText = ""
        Me.txtFirmaAdi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFirmaAdi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFirmaAdi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaAdi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaAdi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtFirmaAdi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaAdi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFirmaAdi.ForeColor = System.Drawing.Color.White
        Me.txtFirmaAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaAdi.Location = New System.Drawing.Point(3, 3)
        Me.txtFirmaAdi.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.txtFirmaAdi.Name = "txtFirmaAdi"
        Me.txtFirmaAdi.PlaceholderText = "Firma Adı"
        Me.txtFirmaAdi.SelectedText = ""
        Me.txtFirmaAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.txtFirmaAdi.Size = New System.Drawing.Size(214, 40)
        Me.txtFirmaAdi.TabIndex = 0
        '
        'txtFirmaTelefon
        '
        Me.txtFirmaTelefon.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFirmaTelefon.BorderRadius = 8
        Me.txtFirmaTelefon.CustomizableEdges = CustomizableEdges3
        Me.txtFirmaTelefon.DefaultText = ""
        Me.txtFirmaTelefon.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFirmaTelefon.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFirmaTelefon.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaTelefon.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaTelefon.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtFirmaTelefon.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaTelefon.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFirmaTelefon.ForeColor = System.Drawing.Color.White
        Me.txtFirmaTelefon.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaTelefon.Location = New System.Drawing.Point(3, 162)
        Me.txtFirmaTelefon.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.txtFirmaTelefon.Name = "txtFirmaTelefon"
        Me.txtFirmaTelefon.PlaceholderText = "Firma Telefon"
        Me.txtFirmaTelefon.SelectedText = ""
        Me.txtFirmaTelefon.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.txtFirmaTelefon.Size = New System.Drawing.Size(214, 40)
        Me.txtFirmaTelefon.TabIndex = 3
        '
        'txtFirmaAdres
        '
        Me.txtFirmaAdres.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFirmaAdres.BorderRadius = 8
        Me.txtFirmaAdres.CustomizableEdges = CustomizableEdges5
        Me.txtFirmaAdres.DefaultText = ""
        Me.txtFirmaAdres.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFirmaAdres.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFirmaAdres.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaAdres.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaAdres.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtFirmaAdres.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaAdres.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFirmaAdres.ForeColor = System.Drawing.Color.White
        Me.txtFirmaAdres.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaAdres.Location = New System.Drawing.Point(3, 109)
        Me.txtFirmaAdres.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.txtFirmaAdres.Name = "txtFirmaAdres"
        Me.txtFirmaAdres.PlaceholderText = "Firma Adres"
        Me.txtFirmaAdres.SelectedText = ""
        Me.txtFirmaAdres.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.txtFirmaAdres.Size = New System.Drawing.Size(214, 40)
        Me.txtFirmaAdres.TabIndex = 2
        '
        'txtFirmaWeb
        '
        Me.txtFirmaWeb.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFirmaWeb.BorderRadius = 8
        Me.txtFirmaWeb.CustomizableEdges = CustomizableEdges7
        Me.txtFirmaWeb.DefaultText = ""
        Me.txtFirmaWeb.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFirmaWeb.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFirmaWeb.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaWeb.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFirmaWeb.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtFirmaWeb.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaWeb.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFirmaWeb.ForeColor = System.Drawing.Color.White
        Me.txtFirmaWeb.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirmaWeb.Location = New System.Drawing.Point(3, 56)
        Me.txtFirmaWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.txtFirmaWeb.Name = "txtFirmaWeb"
        Me.txtFirmaWeb.PlaceholderText = "Web Sitesi"
        Me.txtFirmaWeb.SelectedText = ""
        Me.txtFirmaWeb.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.txtFirmaWeb.Size = New System.Drawing.Size(214, 40)
        Me.txtFirmaWeb.TabIndex = 1
        '
        'btnFirmaKaydet
        '
        Me.btnFirmaKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnFirmaKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnFirmaKaydet.BorderRadius = 8
        Me.btnFirmaKaydet.BorderThickness = 1
        Me.btnFirmaKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirmaKaydet.CustomizableEdges = CustomizableEdges9
        Me.btnFirmaKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFirmaKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFirmaKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFirmaKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFirmaKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnFirmaKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnFirmaKaydet.ForeColor = System.Drawing.Color.White
        Me.btnFirmaKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnFirmaKaydet.Image = My.Resources.Resources.btnKayit
        Me.btnFirmaKaydet.Location = New System.Drawing.Point(3, 222)
        Me.btnFirmaKaydet.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.btnFirmaKaydet.Name = "btnFirmaKaydet"
        Me.btnFirmaKaydet.ShadowDecoration.BorderRadius = 10
        Me.btnFirmaKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnFirmaKaydet.ShadowDecoration.Depth = 10
        Me.btnFirmaKaydet.ShadowDecoration.Enabled = True
        Me.btnFirmaKaydet.Size = New System.Drawing.Size(214, 40)
        Me.btnFirmaKaydet.TabIndex = 4
        Me.btnFirmaKaydet.Text = "Bilgileri Kaydet"
        '
        'btnGorunumKaydet
        '
        Me.btnGorunumKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnGorunumKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGorunumKaydet.BorderRadius = 8
        Me.btnGorunumKaydet.BorderThickness = 1
        Me.btnGorunumKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGorunumKaydet.CustomizableEdges = CustomizableEdges11
        Me.btnGorunumKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGorunumKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGorunumKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGorunumKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGorunumKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnGorunumKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnGorunumKaydet.ForeColor = System.Drawing.Color.White
        Me.btnGorunumKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGorunumKaydet.Image = My.Resources.Resources.btnKayit
        Me.btnGorunumKaydet.Location = New System.Drawing.Point(18, 225)
        Me.btnGorunumKaydet.Name = "btnGorunumKaydet"
        Me.btnGorunumKaydet.ShadowDecoration.BorderRadius = 10
        Me.btnGorunumKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.btnGorunumKaydet.ShadowDecoration.Depth = 10
        Me.btnGorunumKaydet.ShadowDecoration.Enabled = True
        Me.btnGorunumKaydet.Size = New System.Drawing.Size(200, 40)
        Me.btnGorunumKaydet.TabIndex = 2
        Me.btnGorunumKaydet.Text = "Kart Sayısını Kaydet"
        '
        'numKartSayisi
        '
        Me.numKartSayisi.BackColor = System.Drawing.Color.Transparent
        Me.numKartSayisi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numKartSayisi.BorderRadius = 8
        Me.numKartSayisi.CustomizableEdges = CustomizableEdges13
        Me.numKartSayisi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.numKartSayisi.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.numKartSayisi.ForeColor = System.Drawing.Color.White
        Me.numKartSayisi.Location = New System.Drawing.Point(22, 66)
        Me.numKartSayisi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.numKartSayisi.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numKartSayisi.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numKartSayisi.Name = "numKartSayisi"
        Me.numKartSayisi.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.numKartSayisi.Size = New System.Drawing.Size(153, 42)
        Me.numKartSayisi.TabIndex = 1
        Me.numKartSayisi.UpDownButtonFillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numKartSayisi.UpDownButtonForeColor = System.Drawing.Color.White
        Me.numKartSayisi.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'lblKartSayisi
        '
        Me.lblKartSayisi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKartSayisi.ForeColor = System.Drawing.Color.Silver
        Me.lblKartSayisi.Location = New System.Drawing.Point(22, 36)
        Me.lblKartSayisi.Name = "lblKartSayisi"
        Me.lblKartSayisi.Size = New System.Drawing.Size(153, 26)
        Me.lblKartSayisi.TabIndex = 0
        Me.lblKartSayisi.Text = "Sıra Başına Kart Sayısı"
        Me.lblKartSayisi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKontroller
        '
        Me.pnlKontroller.BackColor = System.Drawing.Color.Transparent
        Me.pnlKontroller.BorderRadius = 20
        Me.pnlKontroller.Controls.Add(Me.lblFirmaBaslik)
        Me.pnlKontroller.Controls.Add(Me.FlpFirmaKontroller)
        Me.pnlKontroller.Controls.Add(Me.picFirma)
        Me.pnlKontroller.CustomizableEdges = CustomizableEdges15
        Me.pnlKontroller.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlKontroller.Location = New System.Drawing.Point(12, 46)
        Me.pnlKontroller.Name = "pnlKontroller"
        Me.pnlKontroller.ShadowDecoration.BorderRadius = 20
        Me.pnlKontroller.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.pnlKontroller.ShadowDecoration.Depth = 10
        Me.pnlKontroller.ShadowDecoration.Enabled = True
        Me.pnlKontroller.Size = New System.Drawing.Size(240, 350)
        Me.pnlKontroller.TabIndex = 18
        '
        'lblFirmaBaslik
        '
        Me.lblFirmaBaslik.AutoSize = True
        Me.lblFirmaBaslik.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblFirmaBaslik.ForeColor = System.Drawing.Color.White
        Me.lblFirmaBaslik.Location = New System.Drawing.Point(48, 16)
        Me.lblFirmaBaslik.Name = "lblFirmaBaslik"
        Me.lblFirmaBaslik.Size = New System.Drawing.Size(134, 25)
        Me.lblFirmaBaslik.TabIndex = 16
        Me.lblFirmaBaslik.Text = "Firma Bilgileri"
        '
        'FlpFirmaKontroller
        '
        Me.FlpFirmaKontroller.Controls.Add(Me.txtFirmaAdi)
        Me.FlpFirmaKontroller.Controls.Add(Me.txtFirmaWeb)
        Me.FlpFirmaKontroller.Controls.Add(Me.txtFirmaAdres)
        Me.FlpFirmaKontroller.Controls.Add(Me.txtFirmaTelefon)
        Me.FlpFirmaKontroller.Controls.Add(Me.btnFirmaKaydet)
        Me.FlpFirmaKontroller.Location = New System.Drawing.Point(10, 55)
        Me.FlpFirmaKontroller.Name = "FlpFirmaKontroller"
        Me.FlpFirmaKontroller.Size = New System.Drawing.Size(220, 280)
        Me.FlpFirmaKontroller.TabIndex = 21
        '
        'picFirma
        '
        Me.picFirma.CustomizableEdges = CustomizableEdges17
        Me.picFirma.Image = My.Resources.Resources.speratorefeckt
        Me.picFirma.ImageRotate = 0!
        Me.picFirma.Location = New System.Drawing.Point(10, 35)
        Me.picFirma.Name = "picFirma"
        Me.picFirma.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.picFirma.Size = New System.Drawing.Size(220, 25)
        Me.picFirma.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFirma.TabIndex = 17
        Me.picFirma.TabStop = False
        '
        'PnlAnaKart
        '
        Me.PnlAnaKart.BackColor = System.Drawing.Color.Transparent
        Me.PnlAnaKart.BorderRadius = 20
        Me.PnlAnaKart.Controls.Add(Me.btnGorunumKaydet)
        Me.PnlAnaKart.Controls.Add(Me.PnlKartKontrol)
        Me.PnlAnaKart.Controls.Add(Me.lblAnaFormKartSayisi)
        Me.PnlAnaKart.Controls.Add(Me.PicKart)
        Me.PnlAnaKart.CustomizableEdges = CustomizableEdges19
        Me.PnlAnaKart.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlAnaKart.Location = New System.Drawing.Point(265, 46)
        Me.PnlAnaKart.Name = "PnlAnaKart"
        Me.PnlAnaKart.ShadowDecoration.BorderRadius = 20
        Me.PnlAnaKart.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.PnlAnaKart.ShadowDecoration.Depth = 10
        Me.PnlAnaKart.ShadowDecoration.Enabled = True
        Me.PnlAnaKart.Size = New System.Drawing.Size(240, 285)
        Me.PnlAnaKart.TabIndex = 19
        '
        'PnlKartKontrol
        '
        Me.PnlKartKontrol.BackColor = System.Drawing.Color.Transparent
        Me.PnlKartKontrol.BorderRadius = 15
        Me.PnlKartKontrol.Controls.Add(Me.lblKartSayisi)
        Me.PnlKartKontrol.Controls.Add(Me.numKartSayisi)
        Me.PnlKartKontrol.CustomizableEdges = CustomizableEdges21
        Me.PnlKartKontrol.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlKartKontrol.Location = New System.Drawing.Point(18, 70)
        Me.PnlKartKontrol.Name = "PnlKartKontrol"
        Me.PnlKartKontrol.ShadowDecoration.BorderRadius = 15
        Me.PnlKartKontrol.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlKartKontrol.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.PnlKartKontrol.ShadowDecoration.Enabled = True
        Me.PnlKartKontrol.Size = New System.Drawing.Size(200, 140)
        Me.PnlKartKontrol.TabIndex = 46
        '
        'lblAnaFormKartSayisi
        '
        Me.lblAnaFormKartSayisi.AutoSize = True
        Me.lblAnaFormKartSayisi.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAnaFormKartSayisi.ForeColor = System.Drawing.Color.White
        Me.lblAnaFormKartSayisi.Location = New System.Drawing.Point(47, 16)
        Me.lblAnaFormKartSayisi.Name = "lblAnaFormKartSayisi"
        Me.lblAnaFormKartSayisi.Size = New System.Drawing.Size(145, 25)
        Me.lblAnaFormKartSayisi.TabIndex = 16
        Me.lblAnaFormKartSayisi.Text = "Oda Kart Sayısı"
        '
        'PicKart
        '
        Me.PicKart.CustomizableEdges = CustomizableEdges23
        Me.PicKart.Image = My.Resources.Resources.speratorefeckt
        Me.PicKart.ImageRotate = 0!
        Me.PicKart.Location = New System.Drawing.Point(10, 35)
        Me.PicKart.Name = "PicKart"
        Me.PicKart.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.PicKart.Size = New System.Drawing.Size(220, 25)
        Me.PicKart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicKart.TabIndex = 17
        Me.PicKart.TabStop = False
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Label2)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox3)
        Me.PnlTop.CustomizableEdges = CustomizableEdges25
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.PnlTop.Size = New System.Drawing.Size(769, 35)
        Me.PnlTop.TabIndex = 20
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges27
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(724, 3)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 29)
        Me.Guna2ControlBox1.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(35, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Ayarlar"
        '
        'Guna2PictureBox3
        '
        Me.Guna2PictureBox3.CustomizableEdges = CustomizableEdges29
        Me.Guna2PictureBox3.Image = My.Resources.Resources.setting
        Me.Guna2PictureBox3.ImageRotate = 0!
        Me.Guna2PictureBox3.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox3.Name = "Guna2PictureBox3"
        Me.Guna2PictureBox3.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.Guna2PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox3.TabIndex = 19
        Me.Guna2PictureBox3.TabStop = False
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
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'PnlYasSinirlari
        '
        Me.PnlYasSinirlari.BackColor = System.Drawing.Color.Transparent
        Me.PnlYasSinirlari.BorderRadius = 20
        Me.PnlYasSinirlari.Controls.Add(Me.PnlYasBebek)
        Me.PnlYasSinirlari.Controls.Add(Me.lblYasSinirlariBaslik)
        Me.PnlYasSinirlari.Controls.Add(Me.picYas)
        Me.PnlYasSinirlari.Controls.Add(Me.btnYasSinirlariKaydet)
        Me.PnlYasSinirlari.CustomizableEdges = CustomizableEdges31
        Me.PnlYasSinirlari.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlYasSinirlari.Location = New System.Drawing.Point(518, 46)
        Me.PnlYasSinirlari.Name = "PnlYasSinirlari"
        Me.PnlYasSinirlari.ShadowDecoration.BorderRadius = 20
        Me.PnlYasSinirlari.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.PnlYasSinirlari.ShadowDecoration.Depth = 10
        Me.PnlYasSinirlari.ShadowDecoration.Enabled = True
        Me.PnlYasSinirlari.Size = New System.Drawing.Size(240, 350)
        Me.PnlYasSinirlari.TabIndex = 22
        '
        'PnlYasBebek
        '
        Me.PnlYasBebek.BackColor = System.Drawing.Color.Transparent
        Me.PnlYasBebek.BorderRadius = 15
        Me.PnlYasBebek.Controls.Add(Me.lblCocukMaksYasi)
        Me.PnlYasBebek.Controls.Add(Me.numBebekMaksYasi)
        Me.PnlYasBebek.Controls.Add(Me.numCocukMaksYasi)
        Me.PnlYasBebek.Controls.Add(Me.lblBebekMaksYasi)
        Me.PnlYasBebek.CustomizableEdges = CustomizableEdges33
        Me.PnlYasBebek.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlYasBebek.Location = New System.Drawing.Point(18, 70)
        Me.PnlYasBebek.Name = "PnlYasBebek"
        Me.PnlYasBebek.ShadowDecoration.BorderRadius = 15
        Me.PnlYasBebek.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlYasBebek.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.PnlYasBebek.Size = New System.Drawing.Size(200, 200)
        Me.PnlYasBebek.TabIndex = 18
        '
        'lblCocukMaksYasi
        '
        Me.lblCocukMaksYasi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCocukMaksYasi.ForeColor = System.Drawing.Color.Silver
        Me.lblCocukMaksYasi.Location = New System.Drawing.Point(25, 108)
        Me.lblCocukMaksYasi.Name = "lblCocukMaksYasi"
        Me.lblCocukMaksYasi.Size = New System.Drawing.Size(150, 20)
        Me.lblCocukMaksYasi.TabIndex = 3
        Me.lblCocukMaksYasi.Text = "Çocuk Maks. Yaşı"
        Me.lblCocukMaksYasi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'numBebekMaksYasi
        '
        Me.numBebekMaksYasi.BackColor = System.Drawing.Color.Transparent
        Me.numBebekMaksYasi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numBebekMaksYasi.BorderRadius = 8
        Me.numBebekMaksYasi.CustomizableEdges = CustomizableEdges35
        Me.numBebekMaksYasi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.numBebekMaksYasi.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.numBebekMaksYasi.ForeColor = System.Drawing.Color.White
        Me.numBebekMaksYasi.Location = New System.Drawing.Point(25, 55)
        Me.numBebekMaksYasi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.numBebekMaksYasi.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numBebekMaksYasi.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBebekMaksYasi.Name = "numBebekMaksYasi"
        Me.numBebekMaksYasi.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.numBebekMaksYasi.Size = New System.Drawing.Size(150, 40)
        Me.numBebekMaksYasi.TabIndex = 1
        Me.numBebekMaksYasi.UpDownButtonFillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numBebekMaksYasi.UpDownButtonForeColor = System.Drawing.Color.White
        Me.numBebekMaksYasi.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'numCocukMaksYasi
        '
        Me.numCocukMaksYasi.BackColor = System.Drawing.Color.Transparent
        Me.numCocukMaksYasi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numCocukMaksYasi.BorderRadius = 8
        Me.numCocukMaksYasi.CustomizableEdges = CustomizableEdges37
        Me.numCocukMaksYasi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.numCocukMaksYasi.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.numCocukMaksYasi.ForeColor = System.Drawing.Color.White
        Me.numCocukMaksYasi.Location = New System.Drawing.Point(25, 135)
        Me.numCocukMaksYasi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.numCocukMaksYasi.Maximum = New Decimal(New Integer() {17, 0, 0, 0})
        Me.numCocukMaksYasi.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.numCocukMaksYasi.Name = "numCocukMaksYasi"
        Me.numCocukMaksYasi.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.numCocukMaksYasi.Size = New System.Drawing.Size(150, 40)
        Me.numCocukMaksYasi.TabIndex = 4
        Me.numCocukMaksYasi.UpDownButtonFillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numCocukMaksYasi.UpDownButtonForeColor = System.Drawing.Color.White
        Me.numCocukMaksYasi.Value = New Decimal(New Integer() {11, 0, 0, 0})
        '
        'lblBebekMaksYasi
        '
        Me.lblBebekMaksYasi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBebekMaksYasi.ForeColor = System.Drawing.Color.Silver
        Me.lblBebekMaksYasi.Location = New System.Drawing.Point(25, 25)
        Me.lblBebekMaksYasi.Name = "lblBebekMaksYasi"
        Me.lblBebekMaksYasi.Size = New System.Drawing.Size(150, 23)
        Me.lblBebekMaksYasi.TabIndex = 0
        Me.lblBebekMaksYasi.Text = "Bebek Maks. Yaşı"
        Me.lblBebekMaksYasi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYasSinirlariBaslik
        '
        Me.lblYasSinirlariBaslik.AutoSize = True
        Me.lblYasSinirlariBaslik.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYasSinirlariBaslik.ForeColor = System.Drawing.Color.White
        Me.lblYasSinirlariBaslik.Location = New System.Drawing.Point(46, 16)
        Me.lblYasSinirlariBaslik.Name = "lblYasSinirlariBaslik"
        Me.lblYasSinirlariBaslik.Size = New System.Drawing.Size(149, 25)
        Me.lblYasSinirlariBaslik.TabIndex = 16
        Me.lblYasSinirlariBaslik.Text = "Yaş Kategorileri"
        '
        'picYas
        '
        Me.picYas.CustomizableEdges = CustomizableEdges39
        Me.picYas.Image = My.Resources.Resources.speratorefeckt
        Me.picYas.ImageRotate = 0!
        Me.picYas.Location = New System.Drawing.Point(10, 35)
        Me.picYas.Name = "picYas"
        Me.picYas.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.picYas.Size = New System.Drawing.Size(220, 25)
        Me.picYas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picYas.TabIndex = 17
        Me.picYas.TabStop = False
        '
        'btnYasSinirlariKaydet
        '
        Me.btnYasSinirlariKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnYasSinirlariKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnYasSinirlariKaydet.BorderRadius = 8
        Me.btnYasSinirlariKaydet.BorderThickness = 1
        Me.btnYasSinirlariKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYasSinirlariKaydet.CustomizableEdges = CustomizableEdges41
        Me.btnYasSinirlariKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYasSinirlariKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYasSinirlariKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYasSinirlariKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYasSinirlariKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnYasSinirlariKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYasSinirlariKaydet.ForeColor = System.Drawing.Color.White
        Me.btnYasSinirlariKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnYasSinirlariKaydet.Image = My.Resources.Resources.btnKayit
        Me.btnYasSinirlariKaydet.Location = New System.Drawing.Point(18, 286)
        Me.btnYasSinirlariKaydet.Name = "btnYasSinirlariKaydet"
        Me.btnYasSinirlariKaydet.ShadowDecoration.BorderRadius = 10
        Me.btnYasSinirlariKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.btnYasSinirlariKaydet.ShadowDecoration.Depth = 10
        Me.btnYasSinirlariKaydet.ShadowDecoration.Enabled = True
        Me.btnYasSinirlariKaydet.Size = New System.Drawing.Size(200, 40)
        Me.btnYasSinirlariKaydet.TabIndex = 2
        Me.btnYasSinirlariKaydet.Text = "Yaş Bilgisini Kaydet"
        '
        'FormAyarlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(769, 406)
        Me.Controls.Add(Me.PnlYasSinirlari)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.PnlAnaKart)
        Me.Controls.Add(Me.pnlKontroller)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormAyarlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormAyarlar"
        CType(Me.numKartSayisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKontroller.ResumeLayout(False)
        Me.pnlKontroller.PerformLayout()
        Me.FlpFirmaKontroller.ResumeLayout(False)
        CType(Me.picFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlAnaKart.ResumeLayout(False)
        Me.PnlAnaKart.PerformLayout()
        Me.PnlKartKontrol.ResumeLayout(False)
        CType(Me.PicKart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlYasSinirlari.ResumeLayout(False)
        Me.PnlYasSinirlari.PerformLayout()
        Me.PnlYasBebek.ResumeLayout(False)
        CType(Me.numBebekMaksYasi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCocukMaksYasi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtFirmaAdi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtFirmaTelefon As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtFirmaAdres As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtFirmaWeb As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnFirmaKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents grupGorunum As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents numKartSayisi As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents lblKartSayisi As Label
    Friend WithEvents btnGorunumKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents pnlKontroller As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents picFirma As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFirmaBaslik As Label
    Friend WithEvents PnlAnaKart As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PicKart As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblAnaFormKartSayisi As Label
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Guna2PictureBox3 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents FlpFirmaKontroller As FlowLayoutPanel
    Friend WithEvents PnlKart As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlYasSinirlari As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblYasSinirlariBaslik As Label
    Friend WithEvents btnYasSinirlariKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblBebekMaksYasi As Label
    Friend WithEvents numBebekMaksYasi As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents picYas As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents numCocukMaksYasi As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents TlpBebek As TableLayoutPanel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlYasBebek As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblCocukMaksYasi As Label
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlEkKisi As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlKartKontrol As Guna.UI2.WinForms.Guna2Panel
End Class
