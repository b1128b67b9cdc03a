<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenkSeciciKontrolu
    Inherits System.Windows.Forms.UserControl

    'UserControl, bileşen listesini temizlemek için Dispose'u geçersiz kılar.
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

    'Gerekli Bileşen Tasarımcısı
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Bileşen Tasarımcısı için gereklidir
    'Bileşen Tasarımcısı kullanılarak değiştirilebilir.
    'Kod düzenleyicisiyle değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        TableLayoutPanel2 = New TableLayoutPanel()
        trackR = New TrackBar()
        trackG = New TrackBar()
        trackB = New TrackBar()
        trackA = New TrackBar()
        Label1 = New Label()
        Label3 = New Label()
        Label2 = New Label()
        Label4 = New Label()
        numR = New Guna.UI2.WinForms.Guna2NumericUpDown()
        numG = New Guna.UI2.WinForms.Guna2NumericUpDown()
        numB = New Guna.UI2.WinForms.Guna2NumericUpDown()
        numA = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Label5 = New Label()
        txtHexCode = New Guna.UI2.WinForms.Guna2TextBox()
        pnlHaftaSonu = New Panel()
        pnlHaftaIci = New Panel()
        pnlGiris = New Panel()
        pnlKonaklama = New Panel()
        pnlDevir = New Panel()
        pnlCikis = New Panel()
        pnlBeklemede = New Panel()
        pnlSolBaslikArkaPlan = New Panel()
        pnlUstBaslikGunYazisi = New Panel()
        pnlUstBaslikTarihYazisi = New Panel()
        pnlSolBaslikOdaYazisi = New Panel()
        pnlTemizlik = New Panel()
        pnlSatirVurgu = New Panel()
        pnlBugunVurgu = New Panel()
        pnlUstBaslikArkaPlan = New Panel()
        pnlGecmisKonaklama = New Panel()
        pnlYeniRenk = New Panel()
        pnlEskiRenk = New Panel()
        flpPaletler = New FlowLayoutPanel()
        flpTemelRenkler = New FlowLayoutPanel()
        btnSifirla = New Guna.UI2.WinForms.Guna2GradientButton()
        btnTamam = New Guna.UI2.WinForms.Guna2GradientButton()
        pnlTasarim = New Panel()
        btnIptal = New Guna.UI2.WinForms.Guna2GradientButton()
        Guna2PanelToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        TableLayoutPanel2.SuspendLayout()
        CType(trackR, ComponentModel.ISupportInitialize).BeginInit()
        CType(trackG, ComponentModel.ISupportInitialize).BeginInit()
        CType(trackB, ComponentModel.ISupportInitialize).BeginInit()
        CType(trackA, ComponentModel.ISupportInitialize).BeginInit()
        CType(numR, ComponentModel.ISupportInitialize).BeginInit()
        CType(numG, ComponentModel.ISupportInitialize).BeginInit()
        CType(numB, ComponentModel.ISupportInitialize).BeginInit()
        CType(numA, ComponentModel.ISupportInitialize).BeginInit()
        pnlTasarim.SuspendLayout()
        SuspendLayout()
        ' 
        ' TableLayoutPanel2
        ' 
        TableLayoutPanel2.ColumnCount = 3
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 7.4183974F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 58.456974F))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 34.12463F))
        TableLayoutPanel2.Controls.Add(trackR, 1, 0)
        TableLayoutPanel2.Controls.Add(trackG, 1, 1)
        TableLayoutPanel2.Controls.Add(trackB, 1, 2)
        TableLayoutPanel2.Controls.Add(trackA, 1, 3)
        TableLayoutPanel2.Controls.Add(Label1, 0, 0)
        TableLayoutPanel2.Controls.Add(Label3, 0, 2)
        TableLayoutPanel2.Controls.Add(Label2, 0, 1)
        TableLayoutPanel2.Controls.Add(Label4, 0, 3)
        TableLayoutPanel2.Controls.Add(numR, 2, 0)
        TableLayoutPanel2.Controls.Add(numG, 2, 1)
        TableLayoutPanel2.Controls.Add(numB, 2, 2)
        TableLayoutPanel2.Controls.Add(numA, 2, 3)
        TableLayoutPanel2.Controls.Add(Label5, 1, 4)
        TableLayoutPanel2.Controls.Add(txtHexCode, 2, 4)
        TableLayoutPanel2.Location = New Point(247, 6)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 5
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel2.Size = New Size(285, 194)
        TableLayoutPanel2.TabIndex = 1
        ' 
        ' trackR
        ' 
        trackR.Dock = DockStyle.Fill
        trackR.Location = New Point(24, 3)
        trackR.Maximum = 255
        trackR.Name = "trackR"
        trackR.Size = New Size(160, 32)
        trackR.TabIndex = 20
        trackR.TickStyle = TickStyle.TopLeft
        ' 
        ' trackG
        ' 
        trackG.Dock = DockStyle.Fill
        trackG.Location = New Point(24, 41)
        trackG.Maximum = 255
        trackG.Name = "trackG"
        trackG.Size = New Size(160, 32)
        trackG.TabIndex = 19
        trackG.TickStyle = TickStyle.TopLeft
        ' 
        ' trackB
        ' 
        trackB.Dock = DockStyle.Fill
        trackB.Location = New Point(24, 79)
        trackB.Maximum = 255
        trackB.Name = "trackB"
        trackB.Size = New Size(160, 32)
        trackB.TabIndex = 17
        trackB.TickStyle = TickStyle.TopLeft
        ' 
        ' trackA
        ' 
        trackA.Dock = DockStyle.Fill
        trackA.Location = New Point(24, 117)
        trackA.Maximum = 255
        trackA.Name = "trackA"
        trackA.Size = New Size(160, 32)
        trackA.TabIndex = 1
        trackA.TickStyle = TickStyle.TopLeft
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Dock = DockStyle.Fill
        Label1.ForeColor = Color.Red
        Label1.Location = New Point(3, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(15, 38)
        Label1.TabIndex = 0
        Label1.Text = "R"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Dock = DockStyle.Fill
        Label3.ForeColor = Color.Blue
        Label3.Location = New Point(3, 76)
        Label3.Name = "Label3"
        Label3.Size = New Size(15, 38)
        Label3.TabIndex = 2
        Label3.Text = "B"
        Label3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Dock = DockStyle.Fill
        Label2.ForeColor = Color.Green
        Label2.Location = New Point(3, 38)
        Label2.Name = "Label2"
        Label2.Size = New Size(15, 38)
        Label2.TabIndex = 1
        Label2.Text = "G"
        Label2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.BackColor = Color.Black
        Label4.Dock = DockStyle.Fill
        Label4.ForeColor = Color.White
        Label4.Location = New Point(3, 114)
        Label4.Name = "Label4"
        Label4.Size = New Size(15, 38)
        Label4.TabIndex = 3
        Label4.Text = "A"
        Label4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' numR
        ' 
        numR.BackColor = Color.Transparent
        numR.CustomizableEdges = CustomizableEdges1
        numR.Dock = DockStyle.Fill
        numR.Font = New Font("Segoe UI", 9F)
        numR.Location = New Point(190, 3)
        numR.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        numR.Name = "numR"
        numR.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        numR.Size = New Size(92, 32)
        numR.TabIndex = 7
        ' 
        ' numG
        ' 
        numG.BackColor = Color.Transparent
        numG.CustomizableEdges = CustomizableEdges3
        numG.Dock = DockStyle.Fill
        numG.Font = New Font("Segoe UI", 9F)
        numG.Location = New Point(190, 41)
        numG.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        numG.Name = "numG"
        numG.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        numG.Size = New Size(92, 32)
        numG.TabIndex = 8
        ' 
        ' numB
        ' 
        numB.BackColor = Color.Transparent
        numB.CustomizableEdges = CustomizableEdges5
        numB.Dock = DockStyle.Fill
        numB.Font = New Font("Segoe UI", 9F)
        numB.Location = New Point(190, 79)
        numB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        numB.Name = "numB"
        numB.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        numB.Size = New Size(92, 32)
        numB.TabIndex = 9
        ' 
        ' numA
        ' 
        numA.BackColor = Color.Transparent
        numA.CustomizableEdges = CustomizableEdges7
        numA.Dock = DockStyle.Fill
        numA.Font = New Font("Segoe UI", 9F)
        numA.Location = New Point(190, 117)
        numA.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        numA.Name = "numA"
        numA.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        numA.Size = New Size(92, 32)
        numA.TabIndex = 10
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Dock = DockStyle.Fill
        Label5.Location = New Point(24, 152)
        Label5.Name = "Label5"
        Label5.Size = New Size(160, 42)
        Label5.TabIndex = 15
        Label5.Text = "Hex"
        Label5.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' txtHexCode
        ' 
        txtHexCode.CustomizableEdges = CustomizableEdges9
        txtHexCode.DefaultText = ""
        txtHexCode.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtHexCode.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtHexCode.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtHexCode.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtHexCode.Dock = DockStyle.Fill
        txtHexCode.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtHexCode.Font = New Font("Segoe UI", 9F)
        txtHexCode.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtHexCode.Location = New Point(190, 155)
        txtHexCode.Name = "txtHexCode"
        txtHexCode.PlaceholderText = ""
        txtHexCode.SelectedText = ""
        txtHexCode.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        txtHexCode.Size = New Size(92, 36)
        txtHexCode.TabIndex = 16
        ' 
        ' pnlHaftaSonu
        ' 
        pnlHaftaSonu.BorderStyle = BorderStyle.Fixed3D
        pnlHaftaSonu.Location = New Point(141, 29)
        pnlHaftaSonu.Name = "pnlHaftaSonu"
        pnlHaftaSonu.Size = New Size(46, 93)
        pnlHaftaSonu.TabIndex = 1
        ' 
        ' pnlHaftaIci
        ' 
        pnlHaftaIci.BorderStyle = BorderStyle.Fixed3D
        pnlHaftaIci.Location = New Point(34, 29)
        pnlHaftaIci.Name = "pnlHaftaIci"
        pnlHaftaIci.Size = New Size(101, 93)
        pnlHaftaIci.TabIndex = 5
        ' 
        ' pnlGiris
        ' 
        pnlGiris.BorderStyle = BorderStyle.Fixed3D
        pnlGiris.Location = New Point(63, 131)
        pnlGiris.Name = "pnlGiris"
        pnlGiris.Size = New Size(20, 20)
        pnlGiris.TabIndex = 2
        ' 
        ' pnlKonaklama
        ' 
        pnlKonaklama.BorderStyle = BorderStyle.Fixed3D
        pnlKonaklama.Location = New Point(89, 131)
        pnlKonaklama.Name = "pnlKonaklama"
        pnlKonaklama.Size = New Size(20, 20)
        pnlKonaklama.TabIndex = 2
        ' 
        ' pnlDevir
        ' 
        pnlDevir.BorderStyle = BorderStyle.Fixed3D
        pnlDevir.Location = New Point(115, 131)
        pnlDevir.Name = "pnlDevir"
        pnlDevir.Size = New Size(20, 20)
        pnlDevir.TabIndex = 2
        ' 
        ' pnlCikis
        ' 
        pnlCikis.BorderStyle = BorderStyle.Fixed3D
        pnlCikis.Location = New Point(141, 131)
        pnlCikis.Name = "pnlCikis"
        pnlCikis.Size = New Size(20, 20)
        pnlCikis.TabIndex = 2
        ' 
        ' pnlBeklemede
        ' 
        pnlBeklemede.BorderStyle = BorderStyle.Fixed3D
        pnlBeklemede.Location = New Point(167, 131)
        pnlBeklemede.Name = "pnlBeklemede"
        pnlBeklemede.Size = New Size(20, 20)
        pnlBeklemede.TabIndex = 2
        ' 
        ' pnlSolBaslikArkaPlan
        ' 
        pnlSolBaslikArkaPlan.BorderStyle = BorderStyle.Fixed3D
        pnlSolBaslikArkaPlan.Location = New Point(12, 29)
        pnlSolBaslikArkaPlan.Name = "pnlSolBaslikArkaPlan"
        pnlSolBaslikArkaPlan.Size = New Size(20, 20)
        pnlSolBaslikArkaPlan.TabIndex = 3
        ' 
        ' pnlUstBaslikGunYazisi
        ' 
        pnlUstBaslikGunYazisi.BorderStyle = BorderStyle.Fixed3D
        pnlUstBaslikGunYazisi.Location = New Point(89, 3)
        pnlUstBaslikGunYazisi.Name = "pnlUstBaslikGunYazisi"
        pnlUstBaslikGunYazisi.Size = New Size(20, 20)
        pnlUstBaslikGunYazisi.TabIndex = 3
        ' 
        ' pnlUstBaslikTarihYazisi
        ' 
        pnlUstBaslikTarihYazisi.BorderStyle = BorderStyle.Fixed3D
        pnlUstBaslikTarihYazisi.Location = New Point(115, 3)
        pnlUstBaslikTarihYazisi.Name = "pnlUstBaslikTarihYazisi"
        pnlUstBaslikTarihYazisi.Size = New Size(20, 20)
        pnlUstBaslikTarihYazisi.TabIndex = 3
        ' 
        ' pnlSolBaslikOdaYazisi
        ' 
        pnlSolBaslikOdaYazisi.BorderStyle = BorderStyle.Fixed3D
        pnlSolBaslikOdaYazisi.Location = New Point(12, 55)
        pnlSolBaslikOdaYazisi.Name = "pnlSolBaslikOdaYazisi"
        pnlSolBaslikOdaYazisi.Size = New Size(20, 20)
        pnlSolBaslikOdaYazisi.TabIndex = 3
        ' 
        ' pnlTemizlik
        ' 
        pnlTemizlik.BorderStyle = BorderStyle.Fixed3D
        pnlTemizlik.Location = New Point(37, 131)
        pnlTemizlik.Name = "pnlTemizlik"
        pnlTemizlik.Size = New Size(20, 20)
        pnlTemizlik.TabIndex = 2
        ' 
        ' pnlSatirVurgu
        ' 
        pnlSatirVurgu.BorderStyle = BorderStyle.Fixed3D
        pnlSatirVurgu.Location = New Point(193, 29)
        pnlSatirVurgu.Name = "pnlSatirVurgu"
        pnlSatirVurgu.Size = New Size(20, 20)
        pnlSatirVurgu.TabIndex = 4
        ' 
        ' pnlBugunVurgu
        ' 
        pnlBugunVurgu.BorderStyle = BorderStyle.Fixed3D
        pnlBugunVurgu.Location = New Point(60, 3)
        pnlBugunVurgu.Name = "pnlBugunVurgu"
        pnlBugunVurgu.Size = New Size(20, 20)
        pnlBugunVurgu.TabIndex = 8
        ' 
        ' pnlUstBaslikArkaPlan
        ' 
        pnlUstBaslikArkaPlan.BorderStyle = BorderStyle.Fixed3D
        pnlUstBaslikArkaPlan.Location = New Point(34, 3)
        pnlUstBaslikArkaPlan.Name = "pnlUstBaslikArkaPlan"
        pnlUstBaslikArkaPlan.Size = New Size(20, 20)
        pnlUstBaslikArkaPlan.TabIndex = 6
        ' 
        ' pnlGecmisKonaklama
        ' 
        pnlGecmisKonaklama.BorderStyle = BorderStyle.Fixed3D
        pnlGecmisKonaklama.Location = New Point(12, 131)
        pnlGecmisKonaklama.Name = "pnlGecmisKonaklama"
        pnlGecmisKonaklama.Size = New Size(20, 20)
        pnlGecmisKonaklama.TabIndex = 3
        ' 
        ' pnlYeniRenk
        ' 
        pnlYeniRenk.BorderStyle = BorderStyle.Fixed3D
        pnlYeniRenk.Location = New Point(536, 6)
        pnlYeniRenk.Name = "pnlYeniRenk"
        pnlYeniRenk.Size = New Size(99, 95)
        pnlYeniRenk.TabIndex = 5
        ' 
        ' pnlEskiRenk
        ' 
        pnlEskiRenk.BorderStyle = BorderStyle.Fixed3D
        pnlEskiRenk.Location = New Point(536, 105)
        pnlEskiRenk.Name = "pnlEskiRenk"
        pnlEskiRenk.Size = New Size(99, 95)
        pnlEskiRenk.TabIndex = 6
        ' 
        ' flpPaletler
        ' 
        flpPaletler.BackColor = Color.Transparent
        flpPaletler.ForeColor = SystemColors.ActiveCaption
        flpPaletler.Location = New Point(3, 6)
        flpPaletler.Name = "flpPaletler"
        flpPaletler.Size = New Size(228, 165)
        flpPaletler.TabIndex = 7
        ' 
        ' flpTemelRenkler
        ' 
        flpTemelRenkler.BorderStyle = BorderStyle.Fixed3D
        flpTemelRenkler.Location = New Point(3, 177)
        flpTemelRenkler.Name = "flpTemelRenkler"
        flpTemelRenkler.Size = New Size(226, 113)
        flpTemelRenkler.TabIndex = 9
        ' 
        ' btnSifirla
        ' 
        btnSifirla.BorderRadius = 5
        btnSifirla.CustomizableEdges = CustomizableEdges11
        btnSifirla.DisabledState.BorderColor = Color.DarkGray
        btnSifirla.DisabledState.CustomBorderColor = Color.DarkGray
        btnSifirla.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSifirla.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSifirla.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnSifirla.Font = New Font("Segoe UI", 9F)
        btnSifirla.ForeColor = Color.White
        btnSifirla.Location = New Point(250, 206)
        btnSifirla.Name = "btnSifirla"
        btnSifirla.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        btnSifirla.Size = New Size(177, 84)
        btnSifirla.TabIndex = 10
        btnSifirla.Text = "Sıfırla"
        ' 
        ' btnTamam
        ' 
        btnTamam.BorderRadius = 5
        btnTamam.CustomizableEdges = CustomizableEdges13
        btnTamam.DisabledState.BorderColor = Color.DarkGray
        btnTamam.DisabledState.CustomBorderColor = Color.DarkGray
        btnTamam.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnTamam.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnTamam.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnTamam.Font = New Font("Segoe UI", 9F)
        btnTamam.ForeColor = Color.White
        btnTamam.Location = New Point(536, 206)
        btnTamam.Name = "btnTamam"
        btnTamam.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        btnTamam.Size = New Size(99, 84)
        btnTamam.TabIndex = 12
        btnTamam.Text = "Tamam"
        ' 
        ' pnlTasarim
        ' 
        pnlTasarim.BorderStyle = BorderStyle.Fixed3D
        pnlTasarim.Controls.Add(pnlSatirVurgu)
        pnlTasarim.Controls.Add(pnlUstBaslikArkaPlan)
        pnlTasarim.Controls.Add(pnlBugunVurgu)
        pnlTasarim.Controls.Add(pnlSolBaslikArkaPlan)
        pnlTasarim.Controls.Add(pnlUstBaslikGunYazisi)
        pnlTasarim.Controls.Add(pnlGecmisKonaklama)
        pnlTasarim.Controls.Add(pnlBeklemede)
        pnlTasarim.Controls.Add(pnlHaftaIci)
        pnlTasarim.Controls.Add(pnlUstBaslikTarihYazisi)
        pnlTasarim.Controls.Add(pnlHaftaSonu)
        pnlTasarim.Controls.Add(pnlCikis)
        pnlTasarim.Controls.Add(pnlGiris)
        pnlTasarim.Controls.Add(pnlTemizlik)
        pnlTasarim.Controls.Add(pnlKonaklama)
        pnlTasarim.Controls.Add(pnlSolBaslikOdaYazisi)
        pnlTasarim.Controls.Add(pnlDevir)
        pnlTasarim.Location = New Point(3, 9)
        pnlTasarim.Name = "pnlTasarim"
        pnlTasarim.Size = New Size(228, 162)
        pnlTasarim.TabIndex = 0
        ' 
        ' btnIptal
        ' 
        btnIptal.BorderRadius = 5
        btnIptal.CustomizableEdges = CustomizableEdges15
        btnIptal.DisabledState.BorderColor = Color.DarkGray
        btnIptal.DisabledState.CustomBorderColor = Color.DarkGray
        btnIptal.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnIptal.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnIptal.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnIptal.Font = New Font("Segoe UI", 9F)
        btnIptal.ForeColor = Color.White
        btnIptal.Location = New Point(433, 206)
        btnIptal.Name = "btnIptal"
        btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        btnIptal.Size = New Size(99, 84)
        btnIptal.TabIndex = 11
        btnIptal.Text = "İptal"
        ' 
        ' Guna2PanelToolTip1
        ' 
        Guna2PanelToolTip1.AllowLinksHandling = True
        Guna2PanelToolTip1.AutoPopDelay = 5000
        Guna2PanelToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2PanelToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2PanelToolTip1.ForeColor = Color.White
        Guna2PanelToolTip1.InitialDelay = 100
        Guna2PanelToolTip1.MaximumSize = New Size(0, 0)
        Guna2PanelToolTip1.ReshowDelay = 10
        Guna2PanelToolTip1.ShowAlways = True
        Guna2PanelToolTip1.UseAnimation = False
        Guna2PanelToolTip1.UseFading = False
        ' 
        ' RenkSeciciKontrolu
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        Controls.Add(pnlTasarim)
        Controls.Add(btnTamam)
        Controls.Add(btnIptal)
        Controls.Add(btnSifirla)
        Controls.Add(flpTemelRenkler)
        Controls.Add(flpPaletler)
        Controls.Add(TableLayoutPanel2)
        Controls.Add(pnlEskiRenk)
        Controls.Add(pnlYeniRenk)
        DoubleBuffered = True
        Name = "RenkSeciciKontrolu"
        Size = New Size(648, 296)
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        CType(trackR, ComponentModel.ISupportInitialize).EndInit()
        CType(trackG, ComponentModel.ISupportInitialize).EndInit()
        CType(trackB, ComponentModel.ISupportInitialize).EndInit()
        CType(trackA, ComponentModel.ISupportInitialize).EndInit()
        CType(numR, ComponentModel.ISupportInitialize).EndInit()
        CType(numG, ComponentModel.ISupportInitialize).EndInit()
        CType(numB, ComponentModel.ISupportInitialize).EndInit()
        CType(numA, ComponentModel.ISupportInitialize).EndInit()
        pnlTasarim.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
    Friend WithEvents pnlHaftaSonu As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents numR As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents numG As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents numB As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents pnlGiris As Panel
    Friend WithEvents pnlKonaklama As Panel
    Friend WithEvents pnlDevir As Panel
    Friend WithEvents pnlCikis As Panel
    Friend WithEvents pnlBeklemede As Panel
    Friend WithEvents txtHexCode As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents trackA As TrackBar
    Friend WithEvents trackG As TrackBar
    Friend WithEvents trackB As TrackBar
    Friend WithEvents trackR As TrackBar
    Friend WithEvents pnlTemizlik As Panel
    Friend WithEvents pnlSolBaslikArkaPlan As Panel
    Friend WithEvents pnlUstBaslikGunYazisi As Panel
    Friend WithEvents pnlUstBaslikTarihYazisi As Panel
    Friend WithEvents pnlSolBaslikOdaYazisi As Panel
    Friend WithEvents pnlHaftaIci As Panel
    Friend WithEvents pnlYeniRenk As Panel
    Friend WithEvents pnlEskiRenk As Panel
    Friend WithEvents flpPaletler As FlowLayoutPanel
    Friend WithEvents pnlGecmisKonaklama As Panel
    Friend WithEvents pnlBugunVurgu As Panel
    Friend WithEvents pnlUstBaslikArkaPlan As Panel
    Friend WithEvents pnlSatirVurgu As Panel
    Friend WithEvents flpTemelRenkler As FlowLayoutPanel
    Friend WithEvents btnSifirla As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnTamam As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents pnlTasarim As Panel
    Friend WithEvents numA As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents btnIptal As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2PanelToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip

End Class
