<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormMasaRezervasyon
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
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
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        dtpBaslangic = New Guna.UI2.WinForms.Guna2DateTimePicker()
        txtAdSoyad = New Guna.UI2.WinForms.Guna2TextBox()
        txtTelefon = New Guna.UI2.WinForms.Guna2TextBox()
        txtNotlar = New Guna.UI2.WinForms.Guna2TextBox()
        nudKisiSayisi = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        pnlKontroller = New Guna.UI2.WinForms.Guna2Panel()
        AnalogSaat1 = New AnalogSaat()
        lblBaslik = New Label()
        PicSperator = New Guna.UI2.WinForms.Guna2PictureBox()
        btnIptal = New Guna.UI2.WinForms.Guna2Button()
        btnOnayla = New Guna.UI2.WinForms.Guna2Button()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Guna2HtmlLabel1 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        CType(nudKisiSayisi, ComponentModel.ISupportInitialize).BeginInit()
        pnlKontroller.SuspendLayout()
        CType(PicSperator, ComponentModel.ISupportInitialize).BeginInit()
        PnlTop.SuspendLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' dtpBaslangic
        ' 
        dtpBaslangic.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dtpBaslangic.BorderRadius = 8
        dtpBaslangic.BorderThickness = 1
        dtpBaslangic.Checked = True
        dtpBaslangic.Cursor = Cursors.Hand
        dtpBaslangic.CustomizableEdges = CustomizableEdges9
        dtpBaslangic.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dtpBaslangic.Font = New Font("Segoe UI", 9F)
        dtpBaslangic.ForeColor = Color.WhiteSmoke
        dtpBaslangic.Format = DateTimePickerFormat.Long
        dtpBaslangic.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        dtpBaslangic.Location = New Point(39, 265)
        dtpBaslangic.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        dtpBaslangic.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        dtpBaslangic.Name = "dtpBaslangic"
        dtpBaslangic.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        dtpBaslangic.Size = New Size(200, 36)
        dtpBaslangic.TabIndex = 5
        dtpBaslangic.Value = New Date(2025, 10, 12, 13, 13, 10, 520)
        ' 
        ' txtAdSoyad
        ' 
        txtAdSoyad.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtAdSoyad.BorderRadius = 8
        txtAdSoyad.CustomizableEdges = CustomizableEdges11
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
        txtAdSoyad.IconLeft = My.Resources.Resources.User
        txtAdSoyad.IconLeftOffset = New Point(5, 0)
        txtAdSoyad.IconLeftSize = New Size(18, 18)
        txtAdSoyad.Location = New Point(39, 65)
        txtAdSoyad.Name = "txtAdSoyad"
        txtAdSoyad.PlaceholderForeColor = Color.Gray
        txtAdSoyad.PlaceholderText = "Müşteri Adı Soyadı"
        txtAdSoyad.SelectedText = ""
        txtAdSoyad.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        txtAdSoyad.Size = New Size(200, 36)
        txtAdSoyad.TabIndex = 1
        ' 
        ' txtTelefon
        ' 
        txtTelefon.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtTelefon.BorderRadius = 8
        txtTelefon.CustomizableEdges = CustomizableEdges13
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
        txtTelefon.IconLeftOffset = New Point(5, 0)
        txtTelefon.IconLeftSize = New Size(18, 18)
        txtTelefon.Location = New Point(39, 107)
        txtTelefon.Name = "txtTelefon"
        txtTelefon.PlaceholderForeColor = Color.Gray
        txtTelefon.PlaceholderText = "Telefon Numarası"
        txtTelefon.SelectedText = ""
        txtTelefon.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        txtTelefon.Size = New Size(200, 36)
        txtTelefon.TabIndex = 2
        ' 
        ' txtNotlar
        ' 
        txtNotlar.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        txtNotlar.BorderRadius = 8
        txtNotlar.CustomizableEdges = CustomizableEdges15
        txtNotlar.DefaultText = ""
        txtNotlar.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtNotlar.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtNotlar.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNotlar.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNotlar.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        txtNotlar.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNotlar.Font = New Font("Segoe UI", 9F)
        txtNotlar.ForeColor = Color.White
        txtNotlar.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNotlar.Location = New Point(39, 191)
        txtNotlar.Multiline = True
        txtNotlar.Name = "txtNotlar"
        txtNotlar.PlaceholderForeColor = Color.Gray
        txtNotlar.PlaceholderText = "Varsa Notlar..."
        txtNotlar.SelectedText = ""
        txtNotlar.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        txtNotlar.Size = New Size(200, 68)
        txtNotlar.TabIndex = 4
        ' 
        ' nudKisiSayisi
        ' 
        nudKisiSayisi.BackColor = Color.Transparent
        nudKisiSayisi.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        nudKisiSayisi.BorderRadius = 8
        nudKisiSayisi.Cursor = Cursors.IBeam
        nudKisiSayisi.CustomizableEdges = CustomizableEdges17
        nudKisiSayisi.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        nudKisiSayisi.Font = New Font("Segoe UI", 9F)
        nudKisiSayisi.ForeColor = Color.White
        nudKisiSayisi.Location = New Point(39, 149)
        nudKisiSayisi.Name = "nudKisiSayisi"
        nudKisiSayisi.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        nudKisiSayisi.Size = New Size(200, 36)
        nudKisiSayisi.TabIndex = 3
        nudKisiSayisi.UpDownButtonFillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        nudKisiSayisi.UpDownButtonForeColor = Color.White
        ' 
        ' Guna2BorderlessForm1
        ' 
        Guna2BorderlessForm1.BorderRadius = 30
        Guna2BorderlessForm1.ContainerControl = Me
        Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Guna2BorderlessForm1.ResizeForm = False
        Guna2BorderlessForm1.ShadowColor = Color.FromArgb(CByte(0), CByte(192), CByte(0))
        Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' pnlKontroller
        ' 
        pnlKontroller.BackColor = Color.Transparent
        pnlKontroller.BorderRadius = 20
        pnlKontroller.Controls.Add(AnalogSaat1)
        pnlKontroller.Controls.Add(lblBaslik)
        pnlKontroller.Controls.Add(txtAdSoyad)
        pnlKontroller.Controls.Add(PicSperator)
        pnlKontroller.Controls.Add(btnIptal)
        pnlKontroller.Controls.Add(btnOnayla)
        pnlKontroller.Controls.Add(txtNotlar)
        pnlKontroller.Controls.Add(dtpBaslangic)
        pnlKontroller.Controls.Add(nudKisiSayisi)
        pnlKontroller.Controls.Add(txtTelefon)
        pnlKontroller.CustomizableEdges = CustomizableEdges19
        pnlKontroller.FillColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        pnlKontroller.Location = New Point(23, 42)
        pnlKontroller.Name = "pnlKontroller"
        pnlKontroller.ShadowDecoration.BorderRadius = 20
        pnlKontroller.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        pnlKontroller.ShadowDecoration.Depth = 10
        pnlKontroller.ShadowDecoration.Enabled = True
        pnlKontroller.Size = New Size(278, 661)
        pnlKontroller.TabIndex = 10
        ' 
        ' AnalogSaat1
        ' 
        AnalogSaat1.AmPmGoster = True
        AnalogSaat1.BackColor = Color.Transparent
        AnalogSaat1.DijitalGoster = True
        AnalogSaat1.Font = New Font("Segoe UI", 8F)
        AnalogSaat1.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        AnalogSaat1.Location = New Point(39, 307)
        AnalogSaat1.Name = "AnalogSaat1"
        AnalogSaat1.RenkCerceve = Color.DarkGray
        AnalogSaat1.RenkDijital = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        AnalogSaat1.RenkIbre = Color.Black
        AnalogSaat1.RenkKadran = Color.Black
        AnalogSaat1.RenkMerkez = Color.Yellow
        AnalogSaat1.RenkRakamlar = Color.Chartreuse
        AnalogSaat1.SecilenZaman = New Date(2025, 11, 23, 14, 0, 0, 0)
        AnalogSaat1.Size = New Size(204, 261)
        AnalogSaat1.SnapInterval = 5
        AnalogSaat1.TabIndex = 16
        ' 
        ' lblBaslik
        ' 
        lblBaslik.AutoSize = True
        lblBaslik.BackColor = Color.Transparent
        lblBaslik.Font = New Font("Segoe UI", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblBaslik.ForeColor = Color.White
        lblBaslik.Location = New Point(48, 12)
        lblBaslik.Name = "lblBaslik"
        lblBaslik.Size = New Size(187, 25)
        lblBaslik.TabIndex = 13
        lblBaslik.Text = "Masa Rezervasyonu"
        lblBaslik.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PicSperator
        ' 
        PicSperator.BackColor = Color.Transparent
        PicSperator.CustomizableEdges = CustomizableEdges21
        PicSperator.Image = My.Resources.Resources.speratorefeckt
        PicSperator.ImageRotate = 0F
        PicSperator.Location = New Point(39, 40)
        PicSperator.Name = "PicSperator"
        PicSperator.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        PicSperator.Size = New Size(200, 15)
        PicSperator.SizeMode = PictureBoxSizeMode.Zoom
        PicSperator.TabIndex = 15
        PicSperator.TabStop = False
        ' 
        ' btnIptal
        ' 
        btnIptal.BackColor = Color.Transparent
        btnIptal.BorderColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnIptal.BorderRadius = 8
        btnIptal.BorderThickness = 1
        btnIptal.Cursor = Cursors.Hand
        btnIptal.CustomizableEdges = CustomizableEdges23
        btnIptal.DisabledState.BorderColor = Color.DarkGray
        btnIptal.DisabledState.CustomBorderColor = Color.DarkGray
        btnIptal.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnIptal.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnIptal.FillColor = Color.FromArgb(CByte(40), CByte(10), CByte(10))
        btnIptal.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        btnIptal.ForeColor = Color.White
        btnIptal.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnIptal.Location = New Point(143, 586)
        btnIptal.Name = "btnIptal"
        btnIptal.ShadowDecoration.BorderRadius = 10
        btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        btnIptal.ShadowDecoration.Depth = 10
        btnIptal.ShadowDecoration.Enabled = True
        btnIptal.Size = New Size(100, 40)
        btnIptal.TabIndex = 7
        btnIptal.Text = "İptal"
        ' 
        ' btnOnayla
        ' 
        btnOnayla.BackColor = Color.Transparent
        btnOnayla.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnOnayla.BorderRadius = 8
        btnOnayla.BorderThickness = 1
        btnOnayla.Cursor = Cursors.Hand
        btnOnayla.CustomizableEdges = CustomizableEdges25
        btnOnayla.DisabledState.BorderColor = Color.DarkGray
        btnOnayla.DisabledState.CustomBorderColor = Color.DarkGray
        btnOnayla.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnOnayla.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnOnayla.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnOnayla.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        btnOnayla.ForeColor = Color.White
        btnOnayla.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnOnayla.Location = New Point(39, 586)
        btnOnayla.Name = "btnOnayla"
        btnOnayla.ShadowDecoration.BorderRadius = 10
        btnOnayla.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        btnOnayla.ShadowDecoration.Depth = 10
        btnOnayla.ShadowDecoration.Enabled = True
        btnOnayla.Size = New Size(100, 40)
        btnOnayla.TabIndex = 6
        btnOnayla.Text = "Onayla"
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges27
        Guna2ControlBox1.Dock = DockStyle.Right
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(297, 0)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Guna2ControlBox1.Size = New Size(30, 36)
        Guna2ControlBox1.TabIndex = 21
        ' 
        ' PnlTop
        ' 
        PnlTop.Controls.Add(Guna2HtmlLabel1)
        PnlTop.Controls.Add(Guna2PictureBox2)
        PnlTop.Controls.Add(Guna2ControlBox1)
        PnlTop.CustomizableEdges = CustomizableEdges1
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        PnlTop.Size = New Size(327, 36)
        PnlTop.TabIndex = 22
        ' 
        ' Guna2HtmlLabel1
        ' 
        Guna2HtmlLabel1.BackColor = Color.Transparent
        Guna2HtmlLabel1.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Guna2HtmlLabel1.Location = New Point(41, 12)
        Guna2HtmlLabel1.Name = "Guna2HtmlLabel1"
        Guna2HtmlLabel1.Size = New Size(137, 17)
        Guna2HtmlLabel1.TabIndex = 23
        Guna2HtmlLabel1.Text = "Masa Rezervasyon Formu"
        ' 
        ' Guna2PictureBox2
        ' 
        Guna2PictureBox2.CustomizableEdges = CustomizableEdges3
        Guna2PictureBox2.FillColor = Color.Transparent
        Guna2PictureBox2.Image = My.Resources.Resources.Rezerved3
        Guna2PictureBox2.ImageRotate = 0F
        Guna2PictureBox2.Location = New Point(3, 6)
        Guna2PictureBox2.Name = "Guna2PictureBox2"
        Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Guna2PictureBox2.Size = New Size(32, 25)
        Guna2PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox2.TabIndex = 22
        Guna2PictureBox2.TabStop = False
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = PnlTop
        Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' FormMasaRezervasyon
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(327, 728)
        Controls.Add(PnlTop)
        Controls.Add(pnlKontroller)
        FormBorderStyle = FormBorderStyle.None
        Name = "FormMasaRezervasyon"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Masa Rezervasyon Formu"
        CType(nudKisiSayisi, ComponentModel.ISupportInitialize).EndInit()
        pnlKontroller.ResumeLayout(False)
        pnlKontroller.PerformLayout()
        CType(PicSperator, ComponentModel.ISupportInitialize).EndInit()
        PnlTop.ResumeLayout(False)
        PnlTop.PerformLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents dtpBaslangic As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents txtAdSoyad As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtTelefon As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNotlar As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents nudKisiSayisi As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents pnlKontroller As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btnIptal As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnOnayla As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents PicSperator As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel1 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents AnalogSaat1 As AnalogSaat
End Class
