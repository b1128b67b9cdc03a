<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSifreAyarla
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
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSifreAyarla))
        Me.txtYeniSifre = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtSifreTekrar = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnIptal = New Guna.UI2.WinForms.Guna2Button()
        Me.txtGuvenlikCevap = New Guna.UI2.WinForms.Guna2TextBox()
        Me.cmbGuvenlikSorusu = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtOzelSoru = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtGuvenlikCevapTekrar = New Guna.UI2.WinForms.Guna2TextBox()
        Me.ImgGosterCevap1 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.ImgGosterCevap2 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.ImgGosterSifre1 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.ImgGosterSifre2 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.PnlHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlHeader.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtYeniSifre
        '
        Me.txtYeniSifre.BackColor = System.Drawing.Color.Transparent
        Me.txtYeniSifre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtYeniSifre.BorderRadius = 5
        Me.txtYeniSifre.CustomizableEdges = CustomizableEdges1
        Me.txtYeniSifre.DefaultText = ""
        Me.txtYeniSifre.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtYeniSifre.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtYeniSifre.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtYeniSifre.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtYeniSifre.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtYeniSifre.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYeniSifre.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtYeniSifre.ForeColor = System.Drawing.Color.Silver
        Me.txtYeniSifre.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYeniSifre.IconRight = My.Resources.Resources.SifreGoster
        Me.txtYeniSifre.Location = New System.Drawing.Point(32, 55)
        Me.txtYeniSifre.Name = "txtYeniSifre"
        Me.txtYeniSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtYeniSifre.PlaceholderText = "Yeni şifrenizi giriniz"
        Me.txtYeniSifre.SelectedText = ""
        Me.txtYeniSifre.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.txtYeniSifre.Size = New System.Drawing.Size(240, 36)
        Me.txtYeniSifre.TabIndex = 0
        '
        'txtSifreTekrar
        '
        Me.txtSifreTekrar.BackColor = System.Drawing.Color.Transparent
        Me.txtSifreTekrar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtSifreTekrar.BorderRadius = 5
        Me.txtSifreTekrar.CustomizableEdges = CustomizableEdges3
        Me.txtSifreTekrar.DefaultText = ""
        Me.txtSifreTekrar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtSifreTekrar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtSifreTekrar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSifreTekrar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSifreTekrar.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtSifreTekrar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSifreTekrar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSifreTekrar.ForeColor = System.Drawing.Color.Silver
        Me.txtSifreTekrar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSifreTekrar.IconRight = My.Resources.Resources.SifreGoster
        Me.txtSifreTekrar.Location = New System.Drawing.Point(312, 55)
        Me.txtSifreTekrar.Name = "txtSifreTekrar"
        Me.txtSifreTekrar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSifreTekrar.PlaceholderText = "Yeni şifrenizi tekrar giriniz"
        Me.txtSifreTekrar.SelectedText = ""
        Me.txtSifreTekrar.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.txtSifreTekrar.Size = New System.Drawing.Size(240, 36)
        Me.txtSifreTekrar.TabIndex = 1
        '
        'btnKaydet
        '
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 5
        Me.btnKaydet.BorderThickness = 1
        Me.btnKaydet.CustomizableEdges = CustomizableEdges5
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnKaydet.Image = My.Resources.Resources.Save
        Me.btnKaydet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnKaydet.Location = New System.Drawing.Point(32, 300)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnKaydet.Size = New System.Drawing.Size(240, 45)
        Me.btnKaydet.TabIndex = 8
        Me.btnKaydet.Text = "Kaydet"
        '
        'btnIptal
        '
        Me.btnIptal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIptal.BorderRadius = 5
        Me.btnIptal.BorderThickness = 1
        Me.btnIptal.CustomizableEdges = CustomizableEdges7
        Me.btnIptal.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnIptal.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnIptal.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnIptal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnIptal.ForeColor = System.Drawing.Color.White
        Me.btnIptal.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIptal.Image = My.Resources.Resources.cencel
        Me.btnIptal.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnIptal.Location = New System.Drawing.Point(312, 300)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnIptal.Size = New System.Drawing.Size(240, 45)
        Me.btnIptal.TabIndex = 9
        Me.btnIptal.Text = "İptal"
        '
        'txtGuvenlikCevap
        '
        Me.txtGuvenlikCevap.BackColor = System.Drawing.Color.Transparent
        Me.txtGuvenlikCevap.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtGuvenlikCevap.BorderRadius = 5
        Me.txtGuvenlikCevap.CustomizableEdges = CustomizableEdges9
        Me.txtGuvenlikCevap.DefaultText = ""
        Me.txtGuvenlikCevap.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtGuvenlikCevap.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtGuvenlikCevap.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtGuvenlikCevap.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtGuvenlikCevap.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtGuvenlikCevap.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGuvenlikCevap.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGuvenlikCevap.ForeColor = System.Drawing.Color.Silver
        Me.txtGuvenlikCevap.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGuvenlikCevap.Location = New System.Drawing.Point(32, 179)
        Me.txtGuvenlikCevap.Name = "txtGuvenlikCevap"
        Me.txtGuvenlikCevap.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtGuvenlikCevap.PlaceholderText = "Cevabınızı giriniz"
        Me.txtGuvenlikCevap.SelectedText = ""
        Me.txtGuvenlikCevap.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.txtGuvenlikCevap.Size = New System.Drawing.Size(240, 36)
        Me.txtGuvenlikCevap.TabIndex = 4
        '
        'cmbGuvenlikSorusu
        '
        Me.cmbGuvenlikSorusu.BackColor = System.Drawing.Color.Transparent
        Me.cmbGuvenlikSorusu.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbGuvenlikSorusu.BorderRadius = 5
        Me.cmbGuvenlikSorusu.CustomizableEdges = CustomizableEdges11
        Me.cmbGuvenlikSorusu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGuvenlikSorusu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGuvenlikSorusu.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.cmbGuvenlikSorusu.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGuvenlikSorusu.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGuvenlikSorusu.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbGuvenlikSorusu.ForeColor = System.Drawing.Color.White
        Me.cmbGuvenlikSorusu.ItemHeight = 30
        Me.cmbGuvenlikSorusu.Items.AddRange(New Object() {"İlk evcil hayvanınızın adı?", "En sevdiğiniz çocukluk arkadaşınızın adı?", "Çocukken en sevdiğiniz çizgi film hangisiydi?", "İlk gittiğiniz şehir dışı tatil neresiydi?", "Çocukluk lakabınız neydi?", "İlk oturduğunuz sokağın adı neydi?", "İlk gittiğiniz sinema filmi hangisiydi?", "İlk defa ödül kazandığınız etkinlik neydi?", "İlk bilgisayar oyununuzun adı neydi?", "İlk defa dışarıda yemek yediğiniz restoranın adı neydi?", "İlk kez kendi paranızla satın aldığınız şey neydi?", "Kendi özel sorumu yazmak istiyorum..."})
        Me.cmbGuvenlikSorusu.Location = New System.Drawing.Point(32, 122)
        Me.cmbGuvenlikSorusu.Name = "cmbGuvenlikSorusu"
        Me.cmbGuvenlikSorusu.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.cmbGuvenlikSorusu.Size = New System.Drawing.Size(520, 36)
        Me.cmbGuvenlikSorusu.TabIndex = 3
        '
        'txtOzelSoru
        '
        Me.txtOzelSoru.BackColor = System.Drawing.Color.Transparent
        Me.txtOzelSoru.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtOzelSoru.BorderRadius = 5
        Me.txtOzelSoru.CustomizableEdges = CustomizableEdges13
        Me.txtOzelSoru.DefaultText = ""
        Me.txtOzelSoru.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOzelSoru.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOzelSoru.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOzelSoru.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOzelSoru.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtOzelSoru.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOzelSoru.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOzelSoru.ForeColor = System.Drawing.Color.Silver
        Me.txtOzelSoru.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOzelSoru.Location = New System.Drawing.Point(32, 237)
        Me.txtOzelSoru.Name = "txtOzelSoru"
        Me.txtOzelSoru.PlaceholderText = "İsteğe bağlı özel sorunuzu giriniz"
        Me.txtOzelSoru.SelectedText = ""
        Me.txtOzelSoru.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.txtOzelSoru.Size = New System.Drawing.Size(520, 36)
        Me.txtOzelSoru.TabIndex = 6
        Me.txtOzelSoru.Visible = False
        '
        'txtGuvenlikCevapTekrar
        '
        Me.txtGuvenlikCevapTekrar.BackColor = System.Drawing.Color.Transparent
        Me.txtGuvenlikCevapTekrar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.BorderRadius = 5
        Me.txtGuvenlikCevapTekrar.CustomizableEdges = CustomizableEdges15
        Me.txtGuvenlikCevapTekrar.DefaultText = ""
        Me.txtGuvenlikCevapTekrar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGuvenlikCevapTekrar.ForeColor = System.Drawing.Color.Silver
        Me.txtGuvenlikCevapTekrar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGuvenlikCevapTekrar.Location = New System.Drawing.Point(312, 179)
        Me.txtGuvenlikCevapTekrar.Name = "txtGuvenlikCevapTekrar"
        Me.txtGuvenlikCevapTekrar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtGuvenlikCevapTekrar.PlaceholderText = "Cevabı tekrar girin"
        Me.txtGuvenlikCevapTekrar.SelectedText = ""
        Me.txtGuvenlikCevapTekrar.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.txtGuvenlikCevapTekrar.Size = New System.Drawing.Size(240, 36)
        Me.txtGuvenlikCevapTekrar.TabIndex = 5
        '
        'ImgGosterCevap1
        '
        Me.ImgGosterCevap1.BackColor = System.Drawing.Color.Transparent
        Me.ImgGosterCevap1.HoverState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterCevap1.HoverState.ImageSize = New System.Drawing.Size(15, 15)
        Me.ImgGosterCevap1.Image = My.Resources.Resources.SifreGizli
        Me.ImgGosterCevap1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.ImgGosterCevap1.ImageRotate = 0!
        Me.ImgGosterCevap1.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterCevap1.Location = New System.Drawing.Point(278, 185)
        Me.ImgGosterCevap1.Name = "ImgGosterCevap1"
        Me.ImgGosterCevap1.PressedState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterCevap1.PressedState.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterCevap1.ShadowDecoration.CustomizableEdges = CustomizableEdges17
        Me.ImgGosterCevap1.Size = New System.Drawing.Size(27, 25)
        Me.ImgGosterCevap1.TabIndex = 13
        '
        'ImgGosterCevap2
        '
        Me.ImgGosterCevap2.BackColor = System.Drawing.Color.Transparent
        Me.ImgGosterCevap2.HoverState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterCevap2.HoverState.ImageSize = New System.Drawing.Size(15, 15)
        Me.ImgGosterCevap2.Image = My.Resources.Resources.SifreGizli
        Me.ImgGosterCevap2.ImageOffset = New System.Drawing.Point(0, 0)
        Me.ImgGosterCevap2.ImageRotate = 0!
        Me.ImgGosterCevap2.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterCevap2.Location = New System.Drawing.Point(558, 185)
        Me.ImgGosterCevap2.Name = "ImgGosterCevap2"
        Me.ImgGosterCevap2.PressedState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterCevap2.PressedState.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterCevap2.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.ImgGosterCevap2.Size = New System.Drawing.Size(27, 25)
        Me.ImgGosterCevap2.TabIndex = 14
        '
        'ImgGosterSifre1
        '
        Me.ImgGosterSifre1.BackColor = System.Drawing.Color.Transparent
        Me.ImgGosterSifre1.HoverState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterSifre1.HoverState.ImageSize = New System.Drawing.Size(15, 15)
        Me.ImgGosterSifre1.Image = My.Resources.Resources.SifreGizli
        Me.ImgGosterSifre1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.ImgGosterSifre1.ImageRotate = 0!
        Me.ImgGosterSifre1.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterSifre1.Location = New System.Drawing.Point(278, 61)
        Me.ImgGosterSifre1.Name = "ImgGosterSifre1"
        Me.ImgGosterSifre1.PressedState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterSifre1.PressedState.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterSifre1.ShadowDecoration.CustomizableEdges = CustomizableEdges19
        Me.ImgGosterSifre1.Size = New System.Drawing.Size(27, 25)
        Me.ImgGosterSifre1.TabIndex = 15
        '
        'ImgGosterSifre2
        '
        Me.ImgGosterSifre2.BackColor = System.Drawing.Color.Transparent
        Me.ImgGosterSifre2.HoverState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterSifre2.HoverState.ImageSize = New System.Drawing.Size(15, 15)
        Me.ImgGosterSifre2.Image = My.Resources.Resources.SifreGizli
        Me.ImgGosterSifre2.ImageOffset = New System.Drawing.Point(0, 0)
        Me.ImgGosterSifre2.ImageRotate = 0!
        Me.ImgGosterSifre2.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterSifre2.Location = New System.Drawing.Point(558, 61)
        Me.ImgGosterSifre2.Name = "ImgGosterSifre2"
        Me.ImgGosterSifre2.PressedState.Image = My.Resources.Resources.SifreGoster
        Me.ImgGosterSifre2.PressedState.ImageSize = New System.Drawing.Size(19, 19)
        Me.ImgGosterSifre2.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.ImgGosterSifre2.Size = New System.Drawing.Size(27, 25)
        Me.ImgGosterSifre2.TabIndex = 16
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlHeader.Controls.Add(Me.lblBaslik)
        Me.PnlHeader.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlHeader.CustomizableEdges = CustomizableEdges21
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.PnlHeader.Size = New System.Drawing.Size(594, 35)
        Me.PnlHeader.TabIndex = 22
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges23
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(552, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 35)
        Me.Guna2ControlBox1.TabIndex = 21
        '
        'lblBaslik
        '
        Me.lblBaslik.AutoSize = True
        Me.lblBaslik.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.ForeColor = System.Drawing.Color.Silver
        Me.lblBaslik.Location = New System.Drawing.Point(35, 9)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(130, 17)
        Me.lblBaslik.TabIndex = 20
        Me.lblBaslik.Text = "Yönetici Şifresi Belirle"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges25
        Me.Guna2PictureBox1.Image = My.Resources.Resources.SifreGoster
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 19
        Me.Guna2PictureBox1.TabStop = False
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
        Me.Guna2DragControl1.TargetControl = Me.PnlHeader
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Separator1.Location = New System.Drawing.Point(32, 109)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(520, 10)
        Me.Guna2Separator1.TabIndex = 23
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormSifreAyarla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(594, 369)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.ImgGosterSifre2)
        Me.Controls.Add(Me.ImgGosterSifre1)
        Me.Controls.Add(Me.ImgGosterCevap2)
        Me.Controls.Add(Me.ImgGosterCevap1)
        Me.Controls.Add(Me.txtGuvenlikCevapTekrar)
        Me.Controls.Add(Me.txtOzelSoru)
        Me.Controls.Add(Me.cmbGuvenlikSorusu)
        Me.Controls.Add(Me.txtGuvenlikCevap)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnKaydet)
        Me.Controls.Add(Me.txtSifreTekrar)
        Me.Controls.Add(Me.txtYeniSifre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSifreAyarla"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yönetici Şifresi Belirle"
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtYeniSifre As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtSifreTekrar As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnIptal As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtGuvenlikCevap As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents cmbGuvenlikSorusu As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtOzelSoru As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtGuvenlikCevapTekrar As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents ImgGosterCevap1 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImgGosterCevap2 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImgGosterSifre1 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents ImgGosterSifre2 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents PnlHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
