<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAileUyesiEkle
    Inherits System.Windows.Forms.Form

    'Form, Windows Form Tasarımcısı'nın bir parçası olarak kullanılan 'Dispose' metodunu geçersiz kıldı.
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

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisi kullanılarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormAileUyesiEkle))
        txtAdSoyad = New Guna.UI2.WinForms.Guna2TextBox()
        txtTCKimlikNo = New Guna.UI2.WinForms.Guna2TextBox()
        txtEmail = New Guna.UI2.WinForms.Guna2TextBox()
        BtnKaydet = New Guna.UI2.WinForms.Guna2Button()
        cmbYakinlikTipi = New Guna.UI2.WinForms.Guna2ComboBox()
        Label1 = New Label()
        pnlKontroller = New Guna.UI2.WinForms.Guna2Panel()
        TableLayoutPanel2 = New TableLayoutPanel()
        chkPasaportYok = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        txtPasaport = New Guna.UI2.WinForms.Guna2TextBox()
        TableLayoutPanel3 = New TableLayoutPanel()
        chkTelefonYok = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        txtTelefon = New Guna.UI2.WinForms.Guna2TextBox()
        TableLayoutPanel1 = New TableLayoutPanel()
        chkTcYok = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        cmbCinsiyet = New Guna.UI2.WinForms.Guna2ComboBox()
        btnMevcutMusteriSec = New Guna.UI2.WinForms.Guna2Button()
        txtDogumTarihi = New Guna.UI2.WinForms.Guna2TextBox()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Label2 = New Label()
        Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        pnlKontroller.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        TableLayoutPanel3.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        PnlTop.SuspendLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' txtAdSoyad
        ' 
        txtAdSoyad.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtAdSoyad.BorderRadius = 5
        txtAdSoyad.CustomizableEdges = CustomizableEdges1
        txtAdSoyad.DefaultText = ""
        txtAdSoyad.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtAdSoyad.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtAdSoyad.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtAdSoyad.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtAdSoyad.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtAdSoyad.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtAdSoyad.Font = New Font("Segoe UI", 9F)
        txtAdSoyad.ForeColor = Color.White
        txtAdSoyad.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtAdSoyad.IconLeft = My.Resources.Resources.Adsoyad
        txtAdSoyad.Location = New Point(20, 106)
        txtAdSoyad.Name = "txtAdSoyad"
        txtAdSoyad.PlaceholderText = "Ad Soyad"
        txtAdSoyad.SelectedText = ""
        txtAdSoyad.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        txtAdSoyad.Size = New Size(260, 36)
        txtAdSoyad.TabIndex = 2
        ' 
        ' txtTCKimlikNo
        ' 
        txtTCKimlikNo.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtTCKimlikNo.BorderRadius = 5
        txtTCKimlikNo.CustomizableEdges = CustomizableEdges3
        txtTCKimlikNo.DefaultText = ""
        txtTCKimlikNo.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtTCKimlikNo.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtTCKimlikNo.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtTCKimlikNo.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtTCKimlikNo.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtTCKimlikNo.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtTCKimlikNo.Font = New Font("Segoe UI", 9F)
        txtTCKimlikNo.ForeColor = Color.White
        txtTCKimlikNo.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtTCKimlikNo.IconLeft = My.Resources.Resources.Adisoyadi
        txtTCKimlikNo.Location = New Point(3, 3)
        txtTCKimlikNo.Name = "txtTCKimlikNo"
        txtTCKimlikNo.PlaceholderText = "T.C. Kimlik No"
        txtTCKimlikNo.SelectedText = ""
        txtTCKimlikNo.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        txtTCKimlikNo.Size = New Size(215, 30)
        txtTCKimlikNo.TabIndex = 4
        ' 
        ' txtEmail
        ' 
        txtEmail.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtEmail.BorderRadius = 5
        txtEmail.CustomizableEdges = CustomizableEdges5
        txtEmail.DefaultText = ""
        txtEmail.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtEmail.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtEmail.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtEmail.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtEmail.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtEmail.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtEmail.Font = New Font("Segoe UI", 9F)
        txtEmail.ForeColor = Color.White
        txtEmail.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtEmail.Location = New Point(20, 364)
        txtEmail.Name = "txtEmail"
        txtEmail.PlaceholderText = "E-Mail Adresi"
        txtEmail.SelectedText = ""
        txtEmail.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        txtEmail.Size = New Size(260, 36)
        txtEmail.TabIndex = 14
        ' 
        ' BtnKaydet
        ' 
        BtnKaydet.BackColor = Color.Transparent
        BtnKaydet.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        BtnKaydet.BorderRadius = 10
        BtnKaydet.BorderThickness = 1
        BtnKaydet.CustomizableEdges = CustomizableEdges7
        BtnKaydet.DisabledState.BorderColor = Color.DarkGray
        BtnKaydet.DisabledState.CustomBorderColor = Color.DarkGray
        BtnKaydet.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnKaydet.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnKaydet.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        BtnKaydet.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        BtnKaydet.ForeColor = Color.White
        BtnKaydet.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        BtnKaydet.Image = My.Resources.Resources.btnKayit
        BtnKaydet.ImageAlign = HorizontalAlignment.Left
        BtnKaydet.ImageSize = New Size(25, 25)
        BtnKaydet.Location = New Point(20, 407)
        BtnKaydet.Name = "BtnKaydet"
        BtnKaydet.ShadowDecoration.BorderRadius = 10
        BtnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        BtnKaydet.ShadowDecoration.Depth = 10
        BtnKaydet.ShadowDecoration.Enabled = True
        BtnKaydet.Size = New Size(260, 45)
        BtnKaydet.TabIndex = 15
        BtnKaydet.Text = "Bilgileri Kaydet"
        ' 
        ' cmbYakinlikTipi
        ' 
        cmbYakinlikTipi.BackColor = Color.Transparent
        cmbYakinlikTipi.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        cmbYakinlikTipi.BorderRadius = 5
        cmbYakinlikTipi.CustomizableEdges = CustomizableEdges9
        cmbYakinlikTipi.DrawMode = DrawMode.OwnerDrawFixed
        cmbYakinlikTipi.DropDownStyle = ComboBoxStyle.DropDownList
        cmbYakinlikTipi.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        cmbYakinlikTipi.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbYakinlikTipi.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbYakinlikTipi.Font = New Font("Segoe UI", 10F)
        cmbYakinlikTipi.ForeColor = Color.White
        cmbYakinlikTipi.ItemHeight = 30
        cmbYakinlikTipi.Location = New Point(20, 321)
        cmbYakinlikTipi.Name = "cmbYakinlikTipi"
        cmbYakinlikTipi.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        cmbYakinlikTipi.Size = New Size(260, 36)
        cmbYakinlikTipi.TabIndex = 13
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Segoe UI", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        Label1.ForeColor = Color.White
        Label1.Location = New Point(65, 16)
        Label1.Name = "Label1"
        Label1.Size = New Size(164, 25)
        Label1.TabIndex = 16
        Label1.Text = "Aile Bireyleri Ekle"
        ' 
        ' pnlKontroller
        ' 
        pnlKontroller.BackColor = Color.Transparent
        pnlKontroller.BorderRadius = 20
        pnlKontroller.Controls.Add(TableLayoutPanel2)
        pnlKontroller.Controls.Add(TableLayoutPanel3)
        pnlKontroller.Controls.Add(TableLayoutPanel1)
        pnlKontroller.Controls.Add(cmbCinsiyet)
        pnlKontroller.Controls.Add(Label1)
        pnlKontroller.Controls.Add(btnMevcutMusteriSec)
        pnlKontroller.Controls.Add(cmbYakinlikTipi)
        pnlKontroller.Controls.Add(txtEmail)
        pnlKontroller.Controls.Add(txtDogumTarihi)
        pnlKontroller.Controls.Add(txtAdSoyad)
        pnlKontroller.Controls.Add(Guna2PictureBox1)
        pnlKontroller.Controls.Add(BtnKaydet)
        pnlKontroller.CustomizableEdges = CustomizableEdges11
        pnlKontroller.FillColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        pnlKontroller.Location = New Point(25, 50)
        pnlKontroller.Name = "pnlKontroller"
        pnlKontroller.ShadowDecoration.BorderRadius = 20
        pnlKontroller.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        pnlKontroller.ShadowDecoration.Depth = 10
        pnlKontroller.ShadowDecoration.Enabled = True
        pnlKontroller.Size = New Size(300, 464)
        pnlKontroller.TabIndex = 17
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 86.34538F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 13.654619F))
        TableLayoutPanel2.Controls.Add(chkPasaportYok, 1, 0)
        TableLayoutPanel2.Controls.Add(txtPasaport, 0, 0)
        TableLayoutPanel2.Location = New Point(23, 236)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel2.Size = New Size(257, 36)
        TableLayoutPanel2.TabIndex = 9
        ' 
        ' chkPasaportYok
        ' 
        chkPasaportYok.CheckedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        chkPasaportYok.CheckedState.BorderRadius = 2
        chkPasaportYok.CheckedState.BorderThickness = 0
        chkPasaportYok.CheckedState.FillColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        chkPasaportYok.Cursor = Cursors.Hand
        chkPasaportYok.CustomizableEdges = CustomizableEdges13
        chkPasaportYok.Dock = DockStyle.Fill
        chkPasaportYok.Location = New Point(224, 3)
        chkPasaportYok.Name = "chkPasaportYok"
        chkPasaportYok.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        chkPasaportYok.Size = New Size(30, 30)
        chkPasaportYok.TabIndex = 11
        chkPasaportYok.Text = "Guna2CustomCheckBox1"
        chkPasaportYok.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        chkPasaportYok.UncheckedState.BorderRadius = 2
        chkPasaportYok.UncheckedState.BorderThickness = 0
        chkPasaportYok.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        ' 
        ' txtPasaport
        ' 
        txtPasaport.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtPasaport.BorderRadius = 5
        txtPasaport.CustomizableEdges = CustomizableEdges15
        txtPasaport.DefaultText = ""
        txtPasaport.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtPasaport.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtPasaport.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPasaport.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPasaport.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtPasaport.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPasaport.Font = New Font("Segoe UI", 9F)
        txtPasaport.ForeColor = Color.White
        txtPasaport.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPasaport.IconLeft = My.Resources.Resources.passport
        txtPasaport.Location = New Point(3, 3)
        txtPasaport.MaxLength = 14
        txtPasaport.Name = "txtPasaport"
        txtPasaport.PlaceholderText = "Pasaport Numaranız"
        txtPasaport.SelectedText = ""
        txtPasaport.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        txtPasaport.Size = New Size(215, 30)
        txtPasaport.TabIndex = 10
        ' 
        ' TableLayoutPanel3
        ' 
        TableLayoutPanel3.ColumnCount = 2
        TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 86.34538F))
        TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 13.654619F))
        TableLayoutPanel3.Controls.Add(chkTelefonYok, 1, 0)
        TableLayoutPanel3.Controls.Add(txtTelefon, 0, 0)
        TableLayoutPanel3.Location = New Point(23, 190)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 1
        TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel3.Size = New Size(257, 36)
        TableLayoutPanel3.TabIndex = 6
        ' 
        ' chkTelefonYok
        ' 
        chkTelefonYok.CheckedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        chkTelefonYok.CheckedState.BorderRadius = 2
        chkTelefonYok.CheckedState.BorderThickness = 0
        chkTelefonYok.CheckedState.FillColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        chkTelefonYok.Cursor = Cursors.Hand
        chkTelefonYok.CustomizableEdges = CustomizableEdges17
        chkTelefonYok.Dock = DockStyle.Fill
        chkTelefonYok.Location = New Point(224, 3)
        chkTelefonYok.Name = "chkTelefonYok"
        chkTelefonYok.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        chkTelefonYok.Size = New Size(30, 30)
        chkTelefonYok.TabIndex = 8
        chkTelefonYok.Text = "Guna2CustomCheckBox1"
        chkTelefonYok.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        chkTelefonYok.UncheckedState.BorderRadius = 2
        chkTelefonYok.UncheckedState.BorderThickness = 0
        chkTelefonYok.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        ' 
        ' txtTelefon
        ' 
        txtTelefon.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtTelefon.BorderRadius = 5
        txtTelefon.CustomizableEdges = CustomizableEdges19
        txtTelefon.DefaultText = ""
        txtTelefon.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtTelefon.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtTelefon.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtTelefon.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtTelefon.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtTelefon.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtTelefon.Font = New Font("Segoe UI", 9F)
        txtTelefon.ForeColor = Color.White
        txtTelefon.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtTelefon.IconLeft = My.Resources.Resources.telefon
        txtTelefon.Location = New Point(3, 3)
        txtTelefon.MaxLength = 14
        txtTelefon.Name = "txtTelefon"
        txtTelefon.PlaceholderText = "Telefon Numaranız"
        txtTelefon.SelectedText = ""
        txtTelefon.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        txtTelefon.Size = New Size(215, 30)
        txtTelefon.TabIndex = 7
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 86.34538F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 13.654619F))
        TableLayoutPanel1.Controls.Add(chkTcYok, 1, 0)
        TableLayoutPanel1.Controls.Add(txtTCKimlikNo, 0, 0)
        TableLayoutPanel1.Location = New Point(23, 148)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Size = New Size(257, 36)
        TableLayoutPanel1.TabIndex = 3
        ' 
        ' chkTcYok
        ' 
        chkTcYok.CheckedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        chkTcYok.CheckedState.BorderRadius = 2
        chkTcYok.CheckedState.BorderThickness = 0
        chkTcYok.CheckedState.FillColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        chkTcYok.Cursor = Cursors.Hand
        chkTcYok.CustomizableEdges = CustomizableEdges21
        chkTcYok.Dock = DockStyle.Fill
        chkTcYok.Location = New Point(224, 3)
        chkTcYok.Name = "chkTcYok"
        chkTcYok.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        chkTcYok.Size = New Size(30, 30)
        chkTcYok.TabIndex = 8
        chkTcYok.Text = "Guna2CustomCheckBox1"
        chkTcYok.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        chkTcYok.UncheckedState.BorderRadius = 2
        chkTcYok.UncheckedState.BorderThickness = 0
        chkTcYok.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        ' 
        ' cmbCinsiyet
        ' 
        cmbCinsiyet.BackColor = Color.Transparent
        cmbCinsiyet.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        cmbCinsiyet.BorderRadius = 5
        cmbCinsiyet.CustomizableEdges = CustomizableEdges23
        cmbCinsiyet.DrawMode = DrawMode.OwnerDrawFixed
        cmbCinsiyet.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCinsiyet.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        cmbCinsiyet.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbCinsiyet.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbCinsiyet.Font = New Font("Segoe UI", 10F)
        cmbCinsiyet.ForeColor = Color.White
        cmbCinsiyet.ItemHeight = 30
        cmbCinsiyet.Location = New Point(20, 63)
        cmbCinsiyet.Name = "cmbCinsiyet"
        cmbCinsiyet.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        cmbCinsiyet.Size = New Size(260, 36)
        cmbCinsiyet.TabIndex = 1
        ' 
        ' btnMevcutMusteriSec
        ' 
        btnMevcutMusteriSec.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnMevcutMusteriSec.BorderRadius = 5
        btnMevcutMusteriSec.BorderThickness = 1
        btnMevcutMusteriSec.CustomizableEdges = CustomizableEdges25
        btnMevcutMusteriSec.DisabledState.BorderColor = Color.DarkGray
        btnMevcutMusteriSec.DisabledState.CustomBorderColor = Color.DarkGray
        btnMevcutMusteriSec.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnMevcutMusteriSec.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnMevcutMusteriSec.FillColor = Color.Transparent
        btnMevcutMusteriSec.Font = New Font("Segoe UI", 9F)
        btnMevcutMusteriSec.ForeColor = Color.White
        btnMevcutMusteriSec.Image = My.Resources.Resources.MusteriEkle
        btnMevcutMusteriSec.ImageSize = New Size(25, 25)
        btnMevcutMusteriSec.Location = New Point(250, 16)
        btnMevcutMusteriSec.Name = "btnMevcutMusteriSec"
        btnMevcutMusteriSec.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        btnMevcutMusteriSec.Size = New Size(30, 30)
        btnMevcutMusteriSec.TabIndex = 19
        ' 
        ' txtDogumTarihi
        ' 
        txtDogumTarihi.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtDogumTarihi.BorderRadius = 5
        txtDogumTarihi.CustomizableEdges = CustomizableEdges27
        txtDogumTarihi.DefaultText = ""
        txtDogumTarihi.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtDogumTarihi.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtDogumTarihi.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtDogumTarihi.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtDogumTarihi.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtDogumTarihi.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtDogumTarihi.Font = New Font("Segoe UI", 9F)
        txtDogumTarihi.ForeColor = Color.White
        txtDogumTarihi.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtDogumTarihi.IconLeft = My.Resources.Resources.Bu_ay
        txtDogumTarihi.Location = New Point(20, 278)
        txtDogumTarihi.Name = "txtDogumTarihi"
        txtDogumTarihi.PlaceholderText = "Doğum Tarihi"
        txtDogumTarihi.SelectedText = ""
        txtDogumTarihi.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        txtDogumTarihi.Size = New Size(260, 36)
        txtDogumTarihi.TabIndex = 12
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges29
        Guna2PictureBox1.Image = My.Resources.Resources.speratorefeckt
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(20, 35)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Guna2PictureBox1.Size = New Size(260, 22)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
        Guna2PictureBox1.TabIndex = 17
        Guna2PictureBox1.TabStop = False
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges31
        Guna2ControlBox1.Dock = DockStyle.Right
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(315, 0)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Guna2ControlBox1.Size = New Size(42, 35)
        Guna2ControlBox1.TabIndex = 18
        ' 
        ' Guna2BorderlessForm1
        ' 
        Guna2BorderlessForm1.AnimateWindow = True
        Guna2BorderlessForm1.BorderRadius = 20
        Guna2BorderlessForm1.ContainerControl = Me
        Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Guna2BorderlessForm1.ResizeForm = False
        Guna2BorderlessForm1.ShadowColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' PnlTop
        ' 
        PnlTop.Controls.Add(Label2)
        PnlTop.Controls.Add(Guna2PictureBox2)
        PnlTop.Controls.Add(Guna2ControlBox1)
        PnlTop.CustomizableEdges = CustomizableEdges33
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        PnlTop.Size = New Size(357, 35)
        PnlTop.TabIndex = 19
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label2.ForeColor = Color.Silver
        Label2.Location = New Point(35, 9)
        Label2.Name = "Label2"
        Label2.Size = New Size(120, 17)
        Label2.TabIndex = 20
        Label2.Text = "Aile Bireyleri Formu"
        ' 
        ' Guna2PictureBox2
        ' 
        Guna2PictureBox2.CustomizableEdges = CustomizableEdges35
        Guna2PictureBox2.Image = My.Resources.Resources.AileKayit
        Guna2PictureBox2.ImageRotate = 0F
        Guna2PictureBox2.Location = New Point(9, 7)
        Guna2PictureBox2.Name = "Guna2PictureBox2"
        Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Guna2PictureBox2.Size = New Size(20, 20)
        Guna2PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage
        Guna2PictureBox2.TabIndex = 19
        Guna2PictureBox2.TabStop = False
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
        ' FormAileUyesiEkle
        ' 
        AcceptButton = BtnKaydet
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(357, 529)
        Controls.Add(PnlTop)
        Controls.Add(pnlKontroller)
        ForeColor = SystemColors.AppWorkspace
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormAileUyesiEkle"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Aile Bireyleri Formu"
        pnlKontroller.ResumeLayout(False)
        pnlKontroller.PerformLayout()
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel3.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        PnlTop.ResumeLayout(False)
        PnlTop.PerformLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents txtAdSoyad As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtTCKimlikNo As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtEmail As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents BtnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cmbYakinlikTipi As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Guna2GroupBox4 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents pnlKontroller As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents txtDogumTarihi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtTelefon As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents btnMevcutMusteriSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbCinsiyet As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtPasaport As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents chkPasaportYok As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents chkTcYok As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents chkTelefonYok As Guna.UI2.WinForms.Guna2CustomCheckBox
End Class
