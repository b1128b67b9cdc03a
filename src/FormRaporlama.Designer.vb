<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRaporlama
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
        Dim FontOptions62 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim FontOptions63 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim FontOptions64 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim FontOptions65 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Grid68 As Guna.Charts.WinForms.Grid = New Guna.Charts.WinForms.Grid()
        Dim Tick68 As Guna.Charts.WinForms.Tick = New Guna.Charts.WinForms.Tick()
        Dim FontOptions66 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Grid69 As Guna.Charts.WinForms.Grid = New Guna.Charts.WinForms.Grid()
        Dim Tick69 As Guna.Charts.WinForms.Tick = New Guna.Charts.WinForms.Tick()
        Dim FontOptions67 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Grid70 As Guna.Charts.WinForms.Grid = New Guna.Charts.WinForms.Grid()
        Dim PointLabel7 As Guna.Charts.WinForms.PointLabel = New Guna.Charts.WinForms.PointLabel()
        Dim FontOptions68 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Tick70 As Guna.Charts.WinForms.Tick = New Guna.Charts.WinForms.Tick()
        Dim FontOptions69 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim FontOptions70 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim FontOptions71 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim FontOptions72 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim FontOptions73 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Grid71 As Guna.Charts.WinForms.Grid = New Guna.Charts.WinForms.Grid()
        Dim Tick71 As Guna.Charts.WinForms.Tick = New Guna.Charts.WinForms.Tick()
        Dim FontOptions74 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Grid72 As Guna.Charts.WinForms.Grid = New Guna.Charts.WinForms.Grid()
        Dim Tick72 As Guna.Charts.WinForms.Tick = New Guna.Charts.WinForms.Tick()
        Dim FontOptions75 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Grid73 As Guna.Charts.WinForms.Grid = New Guna.Charts.WinForms.Grid()
        Dim PointLabel8 As Guna.Charts.WinForms.PointLabel = New Guna.Charts.WinForms.PointLabel()
        Dim FontOptions76 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Dim Tick73 As Guna.Charts.WinForms.Tick = New Guna.Charts.WinForms.Tick()
        Dim FontOptions77 As Guna.Charts.WinForms.ChartFont = New Guna.Charts.WinForms.ChartFont()
        Me.cmbRaporTuru = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.dtpBaslangic = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.dtpBitis = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.lblToplamGelir = New System.Windows.Forms.Label()
        Me.lblOdaGeliri = New System.Windows.Forms.Label()
        Me.lblSatisGeliri = New System.Windows.Forms.Label()
        Me.BtnRaporla = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPdfAktar = New Guna.UI2.WinForms.Guna2Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblGrafikYili = New System.Windows.Forms.Label()
        Me.btnGrafikSonrakiYil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGrafikOncekiYil = New Guna.UI2.WinForms.Guna2Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GunaChart = New Guna.Charts.WinForms.GunaChart()
        Me.dgvRapor = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ChartAylikGelir = New Guna.Charts.WinForms.GunaChart()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PanelRestoran = New System.Windows.Forms.Panel()
        Me.lblRestoranGeliri = New System.Windows.Forms.Label()
        Me.Panelres = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PanelToplam = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelSatis = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelKonaklayan = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblKonaklayanBaslik = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblbilgi = New System.Windows.Forms.Label()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgvRapor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRestoran.SuspendLayout()
        Me.Panelres.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelToplam.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSatis.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelKonaklayan.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbRaporTuru
        '
        Me.cmbRaporTuru.BackColor = System.Drawing.Color.Transparent
        Me.cmbRaporTuru.BorderRadius = 5
        Me.cmbRaporTuru.CustomizableEdges = CustomizableEdges14
        Me.cmbRaporTuru.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRaporTuru.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRaporTuru.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRaporTuru.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRaporTuru.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbRaporTuru.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cmbRaporTuru.ItemHeight = 30
        Me.cmbRaporTuru.Location = New System.Drawing.Point(12, 12)
        Me.cmbRaporTuru.Name = "cmbRaporTuru"
        Me.cmbRaporTuru.ShadowDecoration.CustomizableEdges = CustomizableEdges15
        Me.cmbRaporTuru.Size = New System.Drawing.Size(200, 36)
        Me.cmbRaporTuru.TabIndex = 0
        '
        'dtpBaslangic
        '
        Me.dtpBaslangic.BorderRadius = 5
        Me.dtpBaslangic.Checked = True
        Me.dtpBaslangic.CustomizableEdges = CustomizableEdges16
        Me.dtpBaslangic.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpBaslangic.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.dtpBaslangic.Location = New System.Drawing.Point(12, 54)
        Me.dtpBaslangic.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpBaslangic.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpBaslangic.Name = "dtpBaslangic"
        Me.dtpBaslangic.ShadowDecoration.CustomizableEdges = CustomizableEdges17
        Me.dtpBaslangic.Size = New System.Drawing.Size(200, 36)
        Me.dtpBaslangic.TabIndex = 1
        Me.dtpBaslangic.Value = New Date(2025, 8, 21, 22, 35, 47, 560)
        '
        'dtpBitis
        '
        Me.dtpBitis.BorderRadius = 5
        Me.dtpBitis.Checked = True
        Me.dtpBitis.CustomizableEdges = CustomizableEdges18
        Me.dtpBitis.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpBitis.Format = System.Windows.Forms.DateTimePickerFormat.[Long]
        Me.dtpBitis.Location = New System.Drawing.Point(12, 96)
        Me.dtpBitis.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpBitis.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpBitis.Name = "dtpBitis"
        Me.dtpBitis.ShadowDecoration.CustomizableEdges = CustomizableEdges19
        Me.dtpBitis.Size = New System.Drawing.Size(200, 36)
        Me.dtpBitis.TabIndex = 1
        Me.dtpBitis.Value = New Date(2025, 8, 21, 22, 35, 47, 560)
        '
        'lblToplamGelir
        '
        Me.lblToplamGelir.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblToplamGelir.AutoSize = True
        Me.lblToplamGelir.BackColor = System.Drawing.Color.Transparent
        Me.lblToplamGelir.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.lblToplamGelir.ForeColor = System.Drawing.Color.Black
        Me.lblToplamGelir.Location = New System.Drawing.Point(0, 0)
        Me.lblToplamGelir.Name = "lblToplamGelir"
        Me.lblToplamGelir.Size = New System.Drawing.Size(128, 30)
        Me.lblToplamGelir.TabIndex = 3
        Me.lblToplamGelir.Text = "Toplam Gelir"
        Me.lblToplamGelir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOdaGeliri
        '
        Me.lblOdaGeliri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOdaGeliri.AutoSize = True
        Me.lblOdaGeliri.BackColor = System.Drawing.Color.Transparent
        Me.lblOdaGeliri.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.lblOdaGeliri.ForeColor = System.Drawing.Color.Black
        Me.lblOdaGeliri.Location = New System.Drawing.Point(0, 0)
        Me.lblOdaGeliri.Name = "lblOdaGeliri"
        Me.lblOdaGeliri.Size = New System.Drawing.Size(171, 30)
        Me.lblOdaGeliri.TabIndex = 4
        Me.lblOdaGeliri.Text = "Konaklayan Geliri"
        Me.lblOdaGeliri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSatisGeliri
        '
        Me.lblSatisGeliri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSatisGeliri.AutoSize = True
        Me.lblSatisGeliri.BackColor = System.Drawing.Color.Transparent
        Me.lblSatisGeliri.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.lblSatisGeliri.ForeColor = System.Drawing.Color.Black
        Me.lblSatisGeliri.Location = New System.Drawing.Point(0, 0)
        Me.lblSatisGeliri.Name = "lblSatisGeliri"
        Me.lblSatisGeliri.Size = New System.Drawing.Size(109, 30)
        Me.lblSatisGeliri.TabIndex = 5
        Me.lblSatisGeliri.Text = "Satis Geliri"
        Me.lblSatisGeliri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnRaporla
        '
        Me.BtnRaporla.BorderRadius = 5
        Me.BtnRaporla.CustomizableEdges = CustomizableEdges20
        Me.BtnRaporla.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnRaporla.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnRaporla.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRaporla.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnRaporla.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnRaporla.ForeColor = System.Drawing.Color.White
        Me.BtnRaporla.Image = My.Resources.Resources.Raporlar
        Me.BtnRaporla.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnRaporla.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnRaporla.Location = New System.Drawing.Point(12, 137)
        Me.BtnRaporla.Name = "BtnRaporla"
        Me.BtnRaporla.ShadowDecoration.CustomizableEdges = CustomizableEdges21
        Me.BtnRaporla.Size = New System.Drawing.Size(200, 36)
        Me.BtnRaporla.TabIndex = 6
        Me.BtnRaporla.Text = "Rapor Getir"
        '
        'btnPdfAktar
        '
        Me.btnPdfAktar.BorderRadius = 5
        Me.btnPdfAktar.CustomizableEdges = CustomizableEdges22
        Me.btnPdfAktar.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnPdfAktar.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnPdfAktar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnPdfAktar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnPdfAktar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPdfAktar.ForeColor = System.Drawing.Color.White
        Me.btnPdfAktar.Image = My.Resources.Resources.pdf
        Me.btnPdfAktar.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnPdfAktar.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnPdfAktar.Location = New System.Drawing.Point(12, 179)
        Me.btnPdfAktar.Name = "btnPdfAktar"
        Me.btnPdfAktar.ShadowDecoration.CustomizableEdges = CustomizableEdges23
        Me.btnPdfAktar.Size = New System.Drawing.Size(200, 36)
        Me.btnPdfAktar.TabIndex = 7
        Me.btnPdfAktar.Text = "Yazdır"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.btnGrafikSonrakiYil)
        Me.Panel1.Controls.Add(Me.btnGrafikOncekiYil)
        Me.Panel1.Controls.Add(Me.dtpBaslangic)
        Me.Panel1.Controls.Add(Me.btnPdfAktar)
        Me.Panel1.Controls.Add(Me.dtpBitis)
        Me.Panel1.Controls.Add(Me.BtnRaporla)
        Me.Panel1.Controls.Add(Me.cmbRaporTuru)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(221, 331)
        Me.Panel1.TabIndex = 8
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lblGrafikYili)
        Me.Panel9.Location = New System.Drawing.Point(55, 223)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(105, 35)
        Me.Panel9.TabIndex = 12
        '
        'lblGrafikYili
        '
        Me.lblGrafikYili.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblGrafikYili.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGrafikYili.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblGrafikYili.Location = New System.Drawing.Point(0, 0)
        Me.lblGrafikYili.Name = "lblGrafikYili"
        Me.lblGrafikYili.Size = New System.Drawing.Size(105, 35)
        Me.lblGrafikYili.TabIndex = 10
        Me.lblGrafikYili.Text = "Yıl"
        Me.lblGrafikYili.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGrafikSonrakiYil
        '
        Me.btnGrafikSonrakiYil.CustomizableEdges = CustomizableEdges24
        Me.btnGrafikSonrakiYil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGrafikSonrakiYil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGrafikSonrakiYil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGrafikSonrakiYil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGrafikSonrakiYil.FillColor = System.Drawing.Color.Transparent
        Me.btnGrafikSonrakiYil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGrafikSonrakiYil.ForeColor = System.Drawing.Color.White
        Me.btnGrafikSonrakiYil.Image = My.Resources.Resources.İleriYil
        Me.btnGrafikSonrakiYil.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnGrafikSonrakiYil.Location = New System.Drawing.Point(166, 223)
        Me.btnGrafikSonrakiYil.Name = "btnGrafikSonrakiYil"
        Me.btnGrafikSonrakiYil.ShadowDecoration.CustomizableEdges = CustomizableEdges25
        Me.btnGrafikSonrakiYil.Size = New System.Drawing.Size(35, 35)
        Me.btnGrafikSonrakiYil.TabIndex = 9
        '
        'btnGrafikOncekiYil
        '
        Me.btnGrafikOncekiYil.CustomizableEdges = CustomizableEdges26
        Me.btnGrafikOncekiYil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGrafikOncekiYil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGrafikOncekiYil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGrafikOncekiYil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGrafikOncekiYil.FillColor = System.Drawing.Color.Transparent
        Me.btnGrafikOncekiYil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGrafikOncekiYil.ForeColor = System.Drawing.Color.White
        Me.btnGrafikOncekiYil.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGrafikOncekiYil.HoverState.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGrafikOncekiYil.Image = My.Resources.Resources.GeriYil
        Me.btnGrafikOncekiYil.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnGrafikOncekiYil.Location = New System.Drawing.Point(14, 223)
        Me.btnGrafikOncekiYil.Name = "btnGrafikOncekiYil"
        Me.btnGrafikOncekiYil.ShadowDecoration.CustomizableEdges = CustomizableEdges27
        Me.btnGrafikOncekiYil.Size = New System.Drawing.Size(35, 35)
        Me.btnGrafikOncekiYil.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 572)
        Me.Panel2.TabIndex = 9
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GunaChart)
        Me.Panel6.Controls.Add(Me.dgvRapor)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 331)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1008, 241)
        Me.Panel6.TabIndex = 11
        '
        'GunaChart
        '
        Me.GunaChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GunaChart.Dock = System.Windows.Forms.DockStyle.Fill
        FontOptions62.FontName = "Arial"
        Me.GunaChart.Legend.LabelFont = FontOptions62
        Me.GunaChart.Location = New System.Drawing.Point(574, 0)
        Me.GunaChart.Name = "GunaChart"
        Me.GunaChart.Size = New System.Drawing.Size(434, 241)
        Me.GunaChart.TabIndex = 8
        FontOptions63.FontName = "Arial"
        FontOptions63.Size = 12
        FontOptions63.Style = Guna.Charts.WinForms.ChartFontStyle.Bold
        Me.GunaChart.Title.Font = FontOptions63
        FontOptions64.FontName = "Arial"
        Me.GunaChart.Tooltips.BodyFont = FontOptions64
        FontOptions65.FontName = "Arial"
        FontOptions65.Size = 9
        FontOptions65.Style = Guna.Charts.WinForms.ChartFontStyle.Bold
        Me.GunaChart.Tooltips.TitleFont = FontOptions65
        Me.GunaChart.XAxes.GridLines = Grid68
        FontOptions66.FontName = "Arial"
        Tick68.Font = FontOptions66
        Me.GunaChart.XAxes.Ticks = Tick68
        Me.GunaChart.YAxes.GridLines = Grid69
        FontOptions67.FontName = "Arial"
        Tick69.Font = FontOptions67
        Me.GunaChart.YAxes.Ticks = Tick69
        Me.GunaChart.ZAxes.GridLines = Grid70
        FontOptions68.FontName = "Arial"
        PointLabel7.Font = FontOptions68
        Me.GunaChart.ZAxes.PointLabels = PointLabel7
        FontOptions69.FontName = "Arial"
        Tick70.Font = FontOptions69
        Me.GunaChart.ZAxes.Ticks = Tick70
        '
        'dgvRapor
        '
        Me.dgvRapor.AllowUserToAddRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.dgvRapor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRapor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvRapor.ColumnHeadersHeight = 35
        Me.dgvRapor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRapor.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvRapor.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgvRapor.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvRapor.Location = New System.Drawing.Point(0, 0)
        Me.dgvRapor.Name = "dgvRapor"
        Me.dgvRapor.RowHeadersVisible = False
        Me.dgvRapor.Size = New System.Drawing.Size(574, 241)
        Me.dgvRapor.TabIndex = 2
        Me.dgvRapor.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvRapor.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvRapor.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvRapor.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvRapor.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvRapor.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dgvRapor.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvRapor.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvRapor.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvRapor.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvRapor.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvRapor.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvRapor.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvRapor.ThemeStyle.ReadOnly = False
        Me.dgvRapor.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvRapor.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvRapor.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvRapor.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvRapor.ThemeStyle.RowsStyle.Height = 25
        Me.dgvRapor.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvRapor.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1008, 331)
        Me.Panel4.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ChartAylikGelir)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(221, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(787, 331)
        Me.Panel5.TabIndex = 9
        '
        'ChartAylikGelir
        '
        Me.ChartAylikGelir.Dock = System.Windows.Forms.DockStyle.Fill
        FontOptions70.FontName = "Arial"
        Me.ChartAylikGelir.Legend.LabelFont = FontOptions70
        Me.ChartAylikGelir.Location = New System.Drawing.Point(0, 0)
        Me.ChartAylikGelir.Name = "ChartAylikGelir"
        Me.ChartAylikGelir.Size = New System.Drawing.Size(787, 331)
        Me.ChartAylikGelir.TabIndex = 3
        FontOptions71.FontName = "Arial"
        FontOptions71.Size = 12
        FontOptions71.Style = Guna.Charts.WinForms.ChartFontStyle.Bold
        Me.ChartAylikGelir.Title.Font = FontOptions71
        FontOptions72.FontName = "Arial"
        Me.ChartAylikGelir.Tooltips.BodyFont = FontOptions72
        FontOptions73.FontName = "Arial"
        FontOptions73.Size = 9
        FontOptions73.Style = Guna.Charts.WinForms.ChartFontStyle.Bold
        Me.ChartAylikGelir.Tooltips.TitleFont = FontOptions73
        Me.ChartAylikGelir.XAxes.GridLines = Grid71
        FontOptions74.FontName = "Arial"
        Tick71.Font = FontOptions74
        Me.ChartAylikGelir.XAxes.Ticks = Tick71
        Me.ChartAylikGelir.YAxes.GridLines = Grid72
        FontOptions75.FontName = "Arial"
        Tick72.Font = FontOptions75
        Me.ChartAylikGelir.YAxes.Ticks = Tick72
        Me.ChartAylikGelir.ZAxes.GridLines = Grid73
        FontOptions76.FontName = "Arial"
        PointLabel8.Font = FontOptions76
        Me.ChartAylikGelir.ZAxes.PointLabels = PointLabel8
        FontOptions77.FontName = "Arial"
        Tick73.Font = FontOptions77
        Me.ChartAylikGelir.ZAxes.Ticks = Tick73
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.PictureBox9)
        Me.Panel3.Controls.Add(Me.PanelRestoran)
        Me.Panel3.Controls.Add(Me.Panelres)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.PanelToplam)
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Controls.Add(Me.PanelSatis)
        Me.Panel3.Controls.Add(Me.Panel11)
        Me.Panel3.Controls.Add(Me.PanelKonaklayan)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 572)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1008, 157)
        Me.Panel3.TabIndex = 10
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.plus1
        Me.PictureBox9.InitialImage = Nothing
        Me.PictureBox9.Location = New System.Drawing.Point(473, 68)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 16
        Me.PictureBox9.TabStop = False
        '
        'PanelRestoran
        '
        Me.PanelRestoran.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PanelRestoran.Controls.Add(Me.lblRestoranGeliri)
        Me.PanelRestoran.Location = New System.Drawing.Point(520, 8)
        Me.PanelRestoran.Name = "PanelRestoran"
        Me.PanelRestoran.Size = New System.Drawing.Size(200, 42)
        Me.PanelRestoran.TabIndex = 15
        '
        'lblRestoranGeliri
        '
        Me.lblRestoranGeliri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRestoranGeliri.AutoSize = True
        Me.lblRestoranGeliri.BackColor = System.Drawing.Color.Transparent
        Me.lblRestoranGeliri.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.lblRestoranGeliri.ForeColor = System.Drawing.Color.Black
        Me.lblRestoranGeliri.Location = New System.Drawing.Point(0, 0)
        Me.lblRestoranGeliri.Name = "lblRestoranGeliri"
        Me.lblRestoranGeliri.Size = New System.Drawing.Size(147, 30)
        Me.lblRestoranGeliri.TabIndex = 5
        Me.lblRestoranGeliri.Text = "Restoran Geliri"
        Me.lblRestoranGeliri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panelres
        '
        Me.Panelres.BackColor = System.Drawing.Color.White
        Me.Panelres.Controls.Add(Me.PictureBox10)
        Me.Panelres.Controls.Add(Me.PictureBox11)
        Me.Panelres.Controls.Add(Me.Label6)
        Me.Panelres.Location = New System.Drawing.Point(520, 56)
        Me.Panelres.Name = "Panelres"
        Me.Panelres.Size = New System.Drawing.Size(200, 98)
        Me.Panelres.TabIndex = 14
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.Restoran
        Me.PictureBox10.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 3
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.liraSatis
        Me.PictureBox11.Location = New System.Drawing.Point(61, 14)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(90, 50)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 1
        Me.PictureBox11.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(58, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Restoran Geliri"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Esittir2
        Me.PictureBox5.Location = New System.Drawing.Point(727, 63)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(63, 50)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 13
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.plus1
        Me.PictureBox4.InitialImage = Nothing
        Me.PictureBox4.Location = New System.Drawing.Point(219, 68)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 12
        Me.PictureBox4.TabStop = False
        '
        'PanelToplam
        '
        Me.PanelToplam.BackColor = System.Drawing.Color.Orange
        Me.PanelToplam.Controls.Add(Me.lblToplamGelir)
        Me.PanelToplam.Location = New System.Drawing.Point(797, 8)
        Me.PanelToplam.Name = "PanelToplam"
        Me.PanelToplam.Size = New System.Drawing.Size(200, 42)
        Me.PanelToplam.TabIndex = 11
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.PictureBox8)
        Me.Panel13.Controls.Add(Me.PictureBox3)
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Location = New System.Drawing.Point(797, 56)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(200, 98)
        Me.Panel13.TabIndex = 10
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.calculator
        Me.PictureBox8.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.LiraGenelToplam
        Me.PictureBox3.Location = New System.Drawing.Point(46, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(110, 72)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(48, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 21)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Toplam Gelir"
        '
        'PanelSatis
        '
        Me.PanelSatis.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PanelSatis.Controls.Add(Me.lblSatisGeliri)
        Me.PanelSatis.Location = New System.Drawing.Point(266, 8)
        Me.PanelSatis.Name = "PanelSatis"
        Me.PanelSatis.Size = New System.Drawing.Size(200, 42)
        Me.PanelSatis.TabIndex = 11
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Controls.Add(Me.PictureBox7)
        Me.Panel11.Controls.Add(Me.PictureBox2)
        Me.Panel11.Controls.Add(Me.Label5)
        Me.Panel11.Location = New System.Drawing.Point(266, 56)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(200, 98)
        Me.Panel11.TabIndex = 10
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.market
        Me.PictureBox7.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.liraSatis
        Me.PictureBox2.Location = New System.Drawing.Point(61, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(71, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Satış Geliri"
        '
        'PanelKonaklayan
        '
        Me.PanelKonaklayan.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PanelKonaklayan.Controls.Add(Me.lblOdaGeliri)
        Me.PanelKonaklayan.Location = New System.Drawing.Point(12, 8)
        Me.PanelKonaklayan.Name = "PanelKonaklayan"
        Me.PanelKonaklayan.Size = New System.Drawing.Size(200, 42)
        Me.PanelKonaklayan.TabIndex = 9
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.PictureBox6)
        Me.Panel8.Controls.Add(Me.PictureBox1)
        Me.Panel8.Controls.Add(Me.lblKonaklayanBaslik)
        Me.Panel8.Location = New System.Drawing.Point(12, 56)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(200, 98)
        Me.Panel8.TabIndex = 8
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.customer_review
        Me.PictureBox6.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 2
        Me.PictureBox6.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.liraKonaklayan2
        Me.PictureBox1.Location = New System.Drawing.Point(52, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblKonaklayanBaslik
        '
        Me.lblKonaklayanBaslik.AutoSize = True
        Me.lblKonaklayanBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblKonaklayanBaslik.Location = New System.Drawing.Point(41, 77)
        Me.lblKonaklayanBaslik.Name = "lblKonaklayanBaslik"
        Me.lblKonaklayanBaslik.Size = New System.Drawing.Size(112, 17)
        Me.lblKonaklayanBaslik.TabIndex = 0
        Me.lblKonaklayanBaslik.Text = "Konaklayan Geliri"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lblbilgi)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(998, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(10, 157)
        Me.Panel7.TabIndex = 7
        '
        'lblbilgi
        '
        Me.lblbilgi.AutoSize = True
        Me.lblbilgi.Location = New System.Drawing.Point(3, 18)
        Me.lblbilgi.Name = "lblbilgi"
        Me.lblbilgi.Size = New System.Drawing.Size(41, 15)
        Me.lblbilgi.TabIndex = 0
        Me.lblbilgi.Text = "Label4"
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormRaporlama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FormRaporlama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRaporlama"
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.dgvRapor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRestoran.ResumeLayout(False)
        Me.PanelRestoran.PerformLayout()
        Me.Panelres.ResumeLayout(False)
        Me.Panelres.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelToplam.ResumeLayout(False)
        Me.PanelToplam.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSatis.ResumeLayout(False)
        Me.PanelSatis.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelKonaklayan.ResumeLayout(False)
        Me.PanelKonaklayan.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbRaporTuru As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents dtpBaslangic As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents dtpBitis As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents lblToplamGelir As Label
    Friend WithEvents lblOdaGeliri As Label
    Friend WithEvents lblSatisGeliri As Label
    Friend WithEvents BtnRaporla As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPdfAktar As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents GunaChart As Guna.Charts.WinForms.GunaChart
    Friend WithEvents Panel6 As Panel
    Friend WithEvents dgvRapor As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents GunaChart2 As Guna.Charts.WinForms.GunaChart
    Friend WithEvents ChartAylikGelir As Guna.Charts.WinForms.GunaChart
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PanelKonaklayan As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents lblKonaklayanBaslik As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PanelToplam As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PanelSatis As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents lblbilgi As Label
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents lblGrafikYili As Label
    Friend WithEvents btnGrafikSonrakiYil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnGrafikOncekiYil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PanelRestoran As Panel
    Friend WithEvents lblRestoranGeliri As Label
    Friend WithEvents Panelres As Panel
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents Label6 As Label
End Class
