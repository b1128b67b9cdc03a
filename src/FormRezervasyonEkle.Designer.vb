<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRezervasyonEkle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Formun kaynaklarını temizler. Özellikle zamanlayıcı durdurulur ve serbest bırakılır.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                ' Zamanlayıcıyı güvenli bir şekilde durdur ve serbest bırak
                If checkInBlinkTimer IsNot Nothing Then
                    checkInBlinkTimer.Stop()
                    checkInBlinkTimer.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Form Designer için gerekli
    Private components As System.ComponentModel.IContainer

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
        Me.lstDigerKonaklayanlar = New System.Windows.Forms.ListBox()
        Me.lblAiledenEkle = New System.Windows.Forms.Label()
        Me.lblUygulananKampanya = New System.Windows.Forms.Label()
        Me.btnKampanyaKaldir = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKampanyaBul = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.txtSeciliMusteri = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnMusteriSec = New Guna.UI2.WinForms.Guna2Button()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.PnlSolUst = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlSolAlt = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnDoldurListe = New Guna.UI2.WinForms.Guna2Button()
        Me.TlpAileButonlar = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAiledenEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKonaklayanCikar = New Guna.UI2.WinForms.Guna2Button()
        Me.PnlOrta = New Guna.UI2.WinForms.Guna2Panel()
        Me.TlpRezKontrol = New System.Windows.Forms.TableLayoutPanel()
        Me.txtFiyat = New Guna.UI2.WinForms.Guna2TextBox()
        Me.nudYetiskin = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.nudBebek = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.dtpCikis = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.txtKapora = New Guna.UI2.WinForms.Guna2TextBox()
        Me.dtpGiris = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.nudCocuk = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.ChkKapora = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.lblBaslikGiris = New System.Windows.Forms.Label()
        Me.lblBaslikCikis = New System.Windows.Forms.Label()
        Me.lblBaslikYetiskin = New System.Windows.Forms.Label()
        Me.lblBaslikCocuk = New System.Windows.Forms.Label()
        Me.lblBaslikBebek = New System.Windows.Forms.Label()
        Me.lblBaslikGunlukFiyat = New System.Windows.Forms.Label()
        Me.lblBaslikKapora = New System.Windows.Forms.Label()
        Me.PnlSag = New Guna.UI2.WinForms.Guna2Panel()
        Me.flpKampanya = New System.Windows.Forms.FlowLayoutPanel()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2PictureBox3 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.picEfektSagUst = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.LblKampanyaPanosu = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.PnlOrtaButonlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.TlpRezButonlar = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2vSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.LblToplamOdaFiyati = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSolUst.SuspendLayout()
        Me.PnlSolAlt.SuspendLayout()
        Me.TlpAileButonlar.SuspendLayout()
        Me.PnlOrta.SuspendLayout()
        Me.TlpRezKontrol.SuspendLayout()
        CType(Me.nudYetiskin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBebek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCocuk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSag.SuspendLayout()
        Me.flpKampanya.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEfektSagUst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOrtaButonlar.SuspendLayout()
        Me.TlpRezButonlar.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstDigerKonaklayanlar
        '
        Me.lstDigerKonaklayanlar.BackColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.lstDigerKonaklayanlar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstDigerKonaklayanlar.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.lstDigerKonaklayanlar.ForeColor = System.Drawing.Color.FromArgb(125, 137, 149)
        Me.lstDigerKonaklayanlar.FormattingEnabled = True
        Me.lstDigerKonaklayanlar.ItemHeight = 20
        Me.lstDigerKonaklayanlar.Location = New System.Drawing.Point(15, 36)
        Me.lstDigerKonaklayanlar.Name = "lstDigerKonaklayanlar"
        Me.lstDigerKonaklayanlar.Size = New System.Drawing.Size(221, 162)
        Me.lstDigerKonaklayanlar.TabIndex = 0
        '
        'lblAiledenEkle
        '
        Me.lblAiledenEkle.AutoSize = True
        Me.lblAiledenEkle.BackColor = System.Drawing.Color.Transparent
        Me.lblAiledenEkle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAiledenEkle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblAiledenEkle.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblAiledenEkle.Location = New System.Drawing.Point(33, 0)
        Me.lblAiledenEkle.Name = "lblAiledenEkle"
        Me.lblAiledenEkle.Size = New System.Drawing.Size(84, 31)
        Me.lblAiledenEkle.TabIndex = 0
        Me.lblAiledenEkle.Text = "Aile Bireyleri"
        Me.lblAiledenEkle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUygulananKampanya
        '
        Me.lblUygulananKampanya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUygulananKampanya.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUygulananKampanya.ForeColor = System.Drawing.Color.FromArgb(125, 137, 149)
        Me.lblUygulananKampanya.Location = New System.Drawing.Point(3, 89)
        Me.lblUygulananKampanya.Name = "lblUygulananKampanya"
        Me.lblUygulananKampanya.Size = New System.Drawing.Size(146, 113)
        Me.lblUygulananKampanya.TabIndex = 43
        Me.lblUygulananKampanya.Text = "Aktif Kampanya"
        Me.lblUygulananKampanya.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnKampanyaKaldir
        '
        Me.btnKampanyaKaldir.BackColor = System.Drawing.Color.Transparent
        Me.btnKampanyaKaldir.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnKampanyaKaldir.BorderRadius = 10
        Me.btnKampanyaKaldir.BorderThickness = 1
        Me.btnKampanyaKaldir.CustomizableEdges = CustomizableEdges1
        Me.btnKampanyaKaldir.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKampanyaKaldir.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKampanyaKaldir.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnKampanyaKaldir.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnKampanyaKaldir.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKampanyaKaldir.Enabled = False
        Me.btnKampanyaKaldir.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.btnKampanyaKaldir.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKampanyaKaldir.ForeColor = System.Drawing.Color.White
        Me.btnKampanyaKaldir.Image = My.Resources.Resources.delete
        Me.btnKampanyaKaldir.Location = New System.Drawing.Point(3, 215)
        Me.btnKampanyaKaldir.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.btnKampanyaKaldir.Name = "btnKampanyaKaldir"
        Me.btnKampanyaKaldir.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnKampanyaKaldir.Size = New System.Drawing.Size(146, 73)
        Me.btnKampanyaKaldir.TabIndex = 42
        Me.btnKampanyaKaldir.Text = "Kampanya Kaldır"
        '
        'btnKampanyaBul
        '
        Me.btnKampanyaBul.BackColor = System.Drawing.Color.Transparent
        Me.btnKampanyaBul.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnKampanyaBul.BorderRadius = 10
        Me.btnKampanyaBul.BorderThickness = 1
        Me.btnKampanyaBul.CustomizableEdges = CustomizableEdges3
        Me.btnKampanyaBul.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKampanyaBul.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKampanyaBul.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnKampanyaBul.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnKampanyaBul.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKampanyaBul.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.btnKampanyaBul.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKampanyaBul.ForeColor = System.Drawing.Color.White
        Me.btnKampanyaBul.Image = My.Resources.Resources.gift
        Me.btnKampanyaBul.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnKampanyaBul.Location = New System.Drawing.Point(3, 3)
        Me.btnKampanyaBul.Name = "btnKampanyaBul"
        Me.btnKampanyaBul.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnKampanyaBul.Size = New System.Drawing.Size(146, 73)
        Me.btnKampanyaBul.TabIndex = 41
        Me.btnKampanyaBul.Text = "Kampanya Bul"
        '
        'btnSil
        '
        Me.btnSil.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnSil.BorderRadius = 10
        Me.btnSil.BorderThickness = 2
        Me.btnSil.CustomizableEdges = CustomizableEdges5
        Me.btnSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnSil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSil.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.Image = My.Resources.Resources.BtnSil
        Me.btnSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnSil.ImageSize = New System.Drawing.Size(65, 65)
        Me.btnSil.Location = New System.Drawing.Point(3, 3)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnSil.Size = New System.Drawing.Size(188, 73)
        Me.btnSil.TabIndex = 9
        Me.btnSil.Text = "Sil"
        Me.btnSil.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnSil.TextOffset = New System.Drawing.Point(15, 0)
        '
        'btnKaydet
        '
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnKaydet.BorderRadius = 10
        Me.btnKaydet.BorderThickness = 2
        Me.btnKaydet.CustomizableEdges = CustomizableEdges7
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnKaydet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.Image = My.Resources.Resources.btnKayit
        Me.btnKaydet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnKaydet.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnKaydet.Location = New System.Drawing.Point(208, 3)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnKaydet.Size = New System.Drawing.Size(205, 73)
        Me.btnKaydet.TabIndex = 8
        Me.btnKaydet.Text = "Kaydet"
        Me.btnKaydet.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtSeciliMusteri
        '
        Me.txtSeciliMusteri.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.txtSeciliMusteri.BorderRadius = 5
        Me.txtSeciliMusteri.CustomizableEdges = CustomizableEdges9
        Me.txtSeciliMusteri.DefaultText = ""
        Me.txtSeciliMusteri.DisabledState.BorderColor = System.Drawing.Color.FromArgb(208, 208, 208)
        Me.txtSeciliMusteri.DisabledState.FillColor = System.Drawing.Color.FromArgb(226, 226, 226)
        Me.txtSeciliMusteri.DisabledState.ForeColor = System.Drawing.Color.FromArgb(138, 138, 138)
        Me.txtSeciliMusteri.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(138, 138, 138)
        Me.txtSeciliMusteri.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.txtSeciliMusteri.FocusedState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.txtSeciliMusteri.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSeciliMusteri.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.txtSeciliMusteri.HoverState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.txtSeciliMusteri.Location = New System.Drawing.Point(17, 120)
        Me.txtSeciliMusteri.Name = "txtSeciliMusteri"
        Me.txtSeciliMusteri.PlaceholderForeColor = System.Drawing.Color.FromArgb(54, 75, 110)
        Me.txtSeciliMusteri.PlaceholderText = "Müşteri Adı Soyadı"
        Me.txtSeciliMusteri.ReadOnly = True
        Me.txtSeciliMusteri.SelectedText = ""
        Me.txtSeciliMusteri.ShadowDecoration.Color = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.txtSeciliMusteri.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.txtSeciliMusteri.Size = New System.Drawing.Size(224, 36)
        Me.txtSeciliMusteri.TabIndex = 40
        '
        'btnMusteriSec
        '
        Me.btnMusteriSec.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnMusteriSec.BorderRadius = 10
        Me.btnMusteriSec.BorderThickness = 1
        Me.btnMusteriSec.CustomizableEdges = CustomizableEdges11
        Me.btnMusteriSec.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriSec.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMusteriSec.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnMusteriSec.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnMusteriSec.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.btnMusteriSec.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnMusteriSec.ForeColor = System.Drawing.Color.White
        Me.btnMusteriSec.Image = My.Resources.Resources.MusteriSec
        Me.btnMusteriSec.ImageOffset = New System.Drawing.Point(0, -15)
        Me.btnMusteriSec.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnMusteriSec.Location = New System.Drawing.Point(17, 8)
        Me.btnMusteriSec.Name = "btnMusteriSec"
        Me.btnMusteriSec.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.btnMusteriSec.Size = New System.Drawing.Size(224, 106)
        Me.btnMusteriSec.TabIndex = 20
        Me.btnMusteriSec.Text = "Müşteri Seç"
        Me.btnMusteriSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnMusteriSec.TextOffset = New System.Drawing.Point(45, 30)
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges13
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.PnlTop.Size = New System.Drawing.Size(898, 30)
        Me.PnlTop.TabIndex = 32
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.BorderRadius = 5
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges15
        Me.Guna2PictureBox1.Image = My.Resources.Resources.customer_review
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 23
        Me.Guna2PictureBox1.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblFormEtiket.Location = New System.Drawing.Point(29, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(137, 15)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Rezervasyon İşleri Formu"
        '
        'PnlSolUst
        '
        Me.PnlSolUst.BackColor = System.Drawing.Color.Transparent
        Me.PnlSolUst.BorderRadius = 30
        Me.PnlSolUst.Controls.Add(Me.txtSeciliMusteri)
        Me.PnlSolUst.Controls.Add(Me.btnMusteriSec)
        Me.PnlSolUst.CustomizableEdges = CustomizableEdges17
        Me.PnlSolUst.FillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.PnlSolUst.Location = New System.Drawing.Point(12, 36)
        Me.PnlSolUst.Name = "PnlSolUst"
        Me.PnlSolUst.ShadowDecoration.BorderRadius = 30
        Me.PnlSolUst.ShadowDecoration.Color = System.Drawing.Color.FromArgb(4, 12, 28)
        Me.PnlSolUst.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.PnlSolUst.ShadowDecoration.Enabled = True
        Me.PnlSolUst.Size = New System.Drawing.Size(250, 166)
        Me.PnlSolUst.TabIndex = 33
        '
        'PnlSolAlt
        '
        Me.PnlSolAlt.BackColor = System.Drawing.Color.Transparent
        Me.PnlSolAlt.BorderRadius = 30
        Me.PnlSolAlt.Controls.Add(Me.btnDoldurListe)
        Me.PnlSolAlt.Controls.Add(Me.TlpAileButonlar)
        Me.PnlSolAlt.Controls.Add(Me.lstDigerKonaklayanlar)
        Me.PnlSolAlt.CustomizableEdges = CustomizableEdges19
        Me.PnlSolAlt.FillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.PnlSolAlt.Location = New System.Drawing.Point(12, 208)
        Me.PnlSolAlt.Name = "PnlSolAlt"
        Me.PnlSolAlt.ShadowDecoration.BorderRadius = 30
        Me.PnlSolAlt.ShadowDecoration.Color = System.Drawing.Color.FromArgb(4, 12, 28)
        Me.PnlSolAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.PnlSolAlt.ShadowDecoration.Enabled = True
        Me.PnlSolAlt.Size = New System.Drawing.Size(250, 209)
        Me.PnlSolAlt.TabIndex = 34
        '
        'btnDoldurListe
        '
        Me.btnDoldurListe.CustomizableEdges = CustomizableEdges21
        Me.btnDoldurListe.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDoldurListe.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDoldurListe.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnDoldurListe.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnDoldurListe.FillColor = System.Drawing.Color.Transparent
        Me.btnDoldurListe.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDoldurListe.ForeColor = System.Drawing.Color.White
        Me.btnDoldurListe.Image = My.Resources.Resources.reload
        Me.btnDoldurListe.Location = New System.Drawing.Point(206, 6)
        Me.btnDoldurListe.Name = "btnDoldurListe"
        Me.btnDoldurListe.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.btnDoldurListe.Size = New System.Drawing.Size(26, 25)
        Me.btnDoldurListe.TabIndex = 60
        '
        'TlpAileButonlar
        '
        Me.TlpAileButonlar.ColumnCount = 3
        Me.TlpAileButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.255728!))
        Me.TlpAileButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.5012!))
        Me.TlpAileButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.243069!))
        Me.TlpAileButonlar.Controls.Add(Me.btnAiledenEkle, 2, 0)
        Me.TlpAileButonlar.Controls.Add(Me.lblAiledenEkle, 1, 0)
        Me.TlpAileButonlar.Controls.Add(Me.btnKonaklayanCikar, 0, 0)
        Me.TlpAileButonlar.Location = New System.Drawing.Point(48, 3)
        Me.TlpAileButonlar.Name = "TlpAileButonlar"
        Me.TlpAileButonlar.RowCount = 1
        Me.TlpAileButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAileButonlar.Size = New System.Drawing.Size(152, 31)
        Me.TlpAileButonlar.TabIndex = 56
        '
        'btnAiledenEkle
        '
        Me.btnAiledenEkle.BackColor = System.Drawing.Color.Transparent
        Me.btnAiledenEkle.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnAiledenEkle.BorderRadius = 5
        Me.btnAiledenEkle.CustomizableEdges = CustomizableEdges23
        Me.btnAiledenEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAiledenEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAiledenEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnAiledenEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnAiledenEkle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAiledenEkle.FillColor = System.Drawing.Color.Transparent
        Me.btnAiledenEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAiledenEkle.ForeColor = System.Drawing.Color.White
        Me.btnAiledenEkle.HoverState.FillColor = System.Drawing.Color.RosyBrown
        Me.btnAiledenEkle.Image = My.Resources.Resources.adding
        Me.btnAiledenEkle.Location = New System.Drawing.Point(123, 3)
        Me.btnAiledenEkle.Name = "btnAiledenEkle"
        Me.btnAiledenEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.btnAiledenEkle.Size = New System.Drawing.Size(26, 25)
        Me.btnAiledenEkle.TabIndex = 1
        '
        'btnKonaklayanCikar
        '
        Me.btnKonaklayanCikar.BackColor = System.Drawing.Color.Transparent
        Me.btnKonaklayanCikar.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.btnKonaklayanCikar.BorderRadius = 5
        Me.btnKonaklayanCikar.CustomizableEdges = CustomizableEdges25
        Me.btnKonaklayanCikar.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKonaklayanCikar.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKonaklayanCikar.DisabledState.FillColor = System.Drawing.Color.FromArgb(169, 169, 169)
        Me.btnKonaklayanCikar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(141, 141, 141)
        Me.btnKonaklayanCikar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKonaklayanCikar.FillColor = System.Drawing.Color.Transparent
        Me.btnKonaklayanCikar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKonaklayanCikar.ForeColor = System.Drawing.Color.White
        Me.btnKonaklayanCikar.HoverState.FillColor = System.Drawing.Color.RosyBrown
        Me.btnKonaklayanCikar.Image = My.Resources.Resources.minus
        Me.btnKonaklayanCikar.Location = New System.Drawing.Point(3, 3)
        Me.btnKonaklayanCikar.Name = "btnKonaklayanCikar"
        Me.btnKonaklayanCikar.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.btnKonaklayanCikar.Size = New System.Drawing.Size(24, 25)
        Me.btnKonaklayanCikar.TabIndex = 2
        '
        'PnlOrta
        '
        Me.PnlOrta.BackColor = System.Drawing.Color.Transparent
        Me.PnlOrta.BorderRadius = 30
        Me.PnlOrta.Controls.Add(Me.TlpRezKontrol)
        Me.PnlOrta.CustomizableEdges = CustomizableEdges27
        Me.PnlOrta.FillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.PnlOrta.Location = New System.Drawing.Point(268, 36)
        Me.PnlOrta.Name = "PnlOrta"
        Me.PnlOrta.ShadowDecoration.BorderRadius = 30
        Me.PnlOrta.ShadowDecoration.Color = System.Drawing.Color.FromArgb(4, 12, 28)
        Me.PnlOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.PnlOrta.ShadowDecoration.Depth = 80
        Me.PnlOrta.ShadowDecoration.Enabled = True
        Me.PnlOrta.Size = New System.Drawing.Size(436, 240)
        Me.PnlOrta.TabIndex = 35
        '
        'TlpRezKontrol
        '
        Me.TlpRezKontrol.ColumnCount = 6
        Me.TlpRezKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.666668!))
        Me.TlpRezKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.666664!))
        Me.TlpRezKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.666664!))
        Me.TlpRezKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.666664!))
        Me.TlpRezKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.666664!))
        Me.TlpRezKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.666664!))
        Me.TlpRezKontrol.Controls.Add(Me.txtFiyat, 0, 5)
        Me.TlpRezKontrol.Controls.Add(Me.nudYetiskin, 0, 3)
        Me.TlpRezKontrol.Controls.Add(Me.nudBebek, 4, 3)
        Me.TlpRezKontrol.Controls.Add(Me.dtpCikis, 3, 1)
        Me.TlpRezKontrol.Controls.Add(Me.txtKapora, 3, 5)
        Me.TlpRezKontrol.Controls.Add(Me.dtpGiris, 0, 1)
        Me.TlpRezKontrol.Controls.Add(Me.nudCocuk, 2, 3)
        Me.TlpRezKontrol.Controls.Add(Me.ChkKapora, 5, 4)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikGiris, 0, 0)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikCikis, 3, 0)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikYetiskin, 0, 2)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikCocuk, 2, 2)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikBebek, 4, 2)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikGunlukFiyat, 0, 4)
        Me.TlpRezKontrol.Controls.Add(Me.lblBaslikKapora, 3, 4)
        Me.TlpRezKontrol.Location = New System.Drawing.Point(9, 18)
        Me.TlpRezKontrol.Name = "TlpRezKontrol"
        Me.TlpRezKontrol.RowCount = 6
        Me.TlpRezKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpRezKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.333332!))
        Me.TlpRezKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpRezKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.333332!))
        Me.TlpRezKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpRezKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.333332!))
        Me.TlpRezKontrol.Size = New System.Drawing.Size(422, 212)
        Me.TlpRezKontrol.TabIndex = 57
        '
        'txtFiyat
        '
        Me.txtFiyat.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.txtFiyat.BorderRadius = 5
        Me.TlpRezKontrol.SetColumnSpan(Me.txtFiyat, 3)
        Me.txtFiyat.CustomizableEdges = CustomizableEdges29
        Me.txtFiyat.DefaultText = ""
        Me.txtFiyat.DisabledState.BorderColor = System.Drawing.Color.FromArgb(208, 208, 208)
        Me.txtFiyat.DisabledState.FillColor = System.Drawing.Color.FromArgb(226, 226, 226)
        Me.txtFiyat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(138, 138, 138)
        Me.txtFiyat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(138, 138, 138)
        Me.txtFiyat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFiyat.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.txtFiyat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.txtFiyat.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtFiyat.HoverState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.txtFiyat.IconLeft = My.Resources.Resources.lira
        Me.txtFiyat.Location = New System.Drawing.Point(3, 174)
        Me.txtFiyat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFiyat.Name = "txtFiyat"
        Me.txtFiyat.PlaceholderText = "Günlük Oda Fiyatı"
        Me.txtFiyat.ReadOnly = True
        Me.txtFiyat.SelectedText = ""
        Me.txtFiyat.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.txtFiyat.Size = New System.Drawing.Size(204, 34)
        Me.txtFiyat.TabIndex = 19
        '
        'nudYetiskin
        '
        Me.nudYetiskin.BackColor = System.Drawing.Color.Transparent
        Me.nudYetiskin.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.nudYetiskin.BorderRadius = 5
        Me.TlpRezKontrol.SetColumnSpan(Me.nudYetiskin, 2)
        Me.nudYetiskin.CustomizableEdges = CustomizableEdges31
        Me.nudYetiskin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudYetiskin.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.nudYetiskin.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nudYetiskin.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.nudYetiskin.Location = New System.Drawing.Point(3, 103)
        Me.nudYetiskin.Name = "nudYetiskin"
        Me.nudYetiskin.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.nudYetiskin.Size = New System.Drawing.Size(134, 34)
        Me.nudYetiskin.TabIndex = 3
        Me.nudYetiskin.UpDownButtonFillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.nudYetiskin.UpDownButtonForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        '
        'nudBebek
        '
        Me.nudBebek.BackColor = System.Drawing.Color.Transparent
        Me.nudBebek.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.nudBebek.BorderRadius = 5
        Me.TlpRezKontrol.SetColumnSpan(Me.nudBebek, 2)
        Me.nudBebek.CustomizableEdges = CustomizableEdges33
        Me.nudBebek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBebek.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.nudBebek.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nudBebek.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.nudBebek.Location = New System.Drawing.Point(283, 103)
        Me.nudBebek.Name = "nudBebek"
        Me.nudBebek.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.nudBebek.Size = New System.Drawing.Size(136, 34)
        Me.nudBebek.TabIndex = 58
        Me.nudBebek.UpDownButtonFillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.nudBebek.UpDownButtonForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        '
        'dtpCikis
        '
        Me.dtpCikis.BackColor = System.Drawing.Color.Transparent
        Me.dtpCikis.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.dtpCikis.BorderRadius = 5
        Me.dtpCikis.Checked = True
        Me.TlpRezKontrol.SetColumnSpan(Me.dtpCikis, 3)
        Me.dtpCikis.CustomizableEdges = CustomizableEdges35
        Me.dtpCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpCikis.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.dtpCikis.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpCikis.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.dtpCikis.Format = System.Windows.Forms.DateTimePickerFormat.Long
        Me.dtpCikis.Location = New System.Drawing.Point(213, 33)
        Me.dtpCikis.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpCikis.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpCikis.Name = "dtpCikis"
        Me.dtpCikis.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.dtpCikis.Size = New System.Drawing.Size(206, 34)
        Me.dtpCikis.TabIndex = 2
        Me.dtpCikis.Value = New Date(2025, 7, 8, 14, 5, 5, 978)
        '
        'txtKapora
        '
        Me.txtKapora.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.txtKapora.BorderRadius = 5
        Me.TlpRezKontrol.SetColumnSpan(Me.txtKapora, 3)
        Me.txtKapora.CustomizableEdges = CustomizableEdges37
        Me.txtKapora.DefaultText = ""
        Me.txtKapora.DisabledState.BorderColor = System.Drawing.Color.FromArgb(208, 208, 208)
        Me.txtKapora.DisabledState.FillColor = System.Drawing.Color.FromArgb(226, 226, 226)
        Me.txtKapora.DisabledState.ForeColor = System.Drawing.Color.FromArgb(138, 138, 138)
        Me.txtKapora.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(138, 138, 138)
        Me.txtKapora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKapora.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.txtKapora.FocusedState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.txtKapora.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.txtKapora.HoverState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.txtKapora.IconLeft = My.Resources.Resources.lira
        Me.txtKapora.Location = New System.Drawing.Point(213, 174)
        Me.txtKapora.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtKapora.Name = "txtKapora"
        Me.txtKapora.PlaceholderText = "Kapora Tutar"
        Me.txtKapora.SelectedText = ""
        Me.txtKapora.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.txtKapora.Size = New System.Drawing.Size(206, 34)
        Me.txtKapora.TabIndex = 7
        '
        'dtpGiris
        '
        Me.dtpGiris.BackColor = System.Drawing.Color.Transparent
        Me.dtpGiris.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.dtpGiris.BorderRadius = 5
        Me.dtpGiris.BorderThickness = 1
        Me.dtpGiris.Checked = True
        Me.TlpRezKontrol.SetColumnSpan(Me.dtpGiris, 3)
        Me.dtpGiris.CustomizableEdges = CustomizableEdges39
        Me.dtpGiris.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpGiris.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.dtpGiris.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpGiris.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.dtpGiris.Format = System.Windows.Forms.DateTimePickerFormat.Long
        Me.dtpGiris.Location = New System.Drawing.Point(3, 33)
        Me.dtpGiris.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpGiris.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpGiris.Name = "dtpGiris"
        Me.dtpGiris.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.dtpGiris.Size = New System.Drawing.Size(204, 34)
        Me.dtpGiris.TabIndex = 1
        Me.dtpGiris.Value = New Date(2025, 7, 9, 14, 5, 5, 978)
        '
        'nudCocuk
        '
        Me.nudCocuk.BackColor = System.Drawing.Color.Transparent
        Me.nudCocuk.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.nudCocuk.BorderRadius = 5
        Me.TlpRezKontrol.SetColumnSpan(Me.nudCocuk, 2)
        Me.nudCocuk.CustomizableEdges = CustomizableEdges41
        Me.nudCocuk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCocuk.FillColor = System.Drawing.Color.FromArgb(8, 21, 50)
        Me.nudCocuk.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nudCocuk.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.nudCocuk.Location = New System.Drawing.Point(143, 103)
        Me.nudCocuk.Name = "nudCocuk"
        Me.nudCocuk.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.nudCocuk.Size = New System.Drawing.Size(134, 34)
        Me.nudCocuk.TabIndex = 4
        Me.nudCocuk.UpDownButtonFillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.nudCocuk.UpDownButtonForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        '
        'ChkKapora
        '
        Me.ChkKapora.BackColor = System.Drawing.Color.Transparent
        Me.ChkKapora.CheckedState.BorderColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.ChkKapora.CheckedState.BorderRadius = 2
        Me.ChkKapora.CheckedState.BorderThickness = 0
        Me.ChkKapora.CheckedState.FillColor = System.Drawing.Color.FromArgb(94, 148, 255)
        Me.ChkKapora.CustomizableEdges = CustomizableEdges43
        Me.ChkKapora.Location = New System.Drawing.Point(353, 143)
        Me.ChkKapora.Name = "ChkKapora"
        Me.ChkKapora.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.ChkKapora.Size = New System.Drawing.Size(64, 22)
        Me.ChkKapora.TabIndex = 53
        Me.ChkKapora.Text = "Guna2CustomCheckBox1"
        Me.ChkKapora.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(125, 137, 149)
        Me.ChkKapora.UncheckedState.BorderRadius = 2
        Me.ChkKapora.UncheckedState.BorderThickness = 0
        Me.ChkKapora.UncheckedState.FillColor = System.Drawing.Color.FromArgb(36, 58, 111)
        '
        'lblBaslikGiris
        '
        Me.lblBaslikGiris.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikGiris, 3)
        Me.lblBaslikGiris.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikGiris.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikGiris.Location = New System.Drawing.Point(3, 0)
        Me.lblBaslikGiris.Name = "lblBaslikGiris"
        Me.lblBaslikGiris.Size = New System.Drawing.Size(204, 30)
        Me.lblBaslikGiris.TabIndex = 59
        Me.lblBaslikGiris.Text = "Giriş Tarihi"
        Me.lblBaslikGiris.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslikCikis
        '
        Me.lblBaslikCikis.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikCikis, 3)
        Me.lblBaslikCikis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikCikis.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikCikis.Location = New System.Drawing.Point(213, 0)
        Me.lblBaslikCikis.Name = "lblBaslikCikis"
        Me.lblBaslikCikis.Size = New System.Drawing.Size(206, 30)
        Me.lblBaslikCikis.TabIndex = 60
        Me.lblBaslikCikis.Text = "Çıkış Tarihi"
        Me.lblBaslikCikis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslikYetiskin
        '
        Me.lblBaslikYetiskin.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikYetiskin, 2)
        Me.lblBaslikYetiskin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikYetiskin.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikYetiskin.Location = New System.Drawing.Point(3, 70)
        Me.lblBaslikYetiskin.Name = "lblBaslikYetiskin"
        Me.lblBaslikYetiskin.Size = New System.Drawing.Size(134, 30)
        Me.lblBaslikYetiskin.TabIndex = 61
        Me.lblBaslikYetiskin.Text = "Yetişkin Sayısı"
        Me.lblBaslikYetiskin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslikCocuk
        '
        Me.lblBaslikCocuk.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikCocuk, 2)
        Me.lblBaslikCocuk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikCocuk.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikCocuk.Location = New System.Drawing.Point(143, 70)
        Me.lblBaslikCocuk.Name = "lblBaslikCocuk"
        Me.lblBaslikCocuk.Size = New System.Drawing.Size(134, 30)
        Me.lblBaslikCocuk.TabIndex = 62
        Me.lblBaslikCocuk.Text = "Çocuk Sayısı"
        Me.lblBaslikCocuk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslikBebek
        '
        Me.lblBaslikBebek.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikBebek, 2)
        Me.lblBaslikBebek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikBebek.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikBebek.Location = New System.Drawing.Point(283, 70)
        Me.lblBaslikBebek.Name = "lblBaslikBebek"
        Me.lblBaslikBebek.Size = New System.Drawing.Size(136, 30)
        Me.lblBaslikBebek.TabIndex = 63
        Me.lblBaslikBebek.Text = "Bebek Sayısı"
        Me.lblBaslikBebek.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslikGunlukFiyat
        '
        Me.lblBaslikGunlukFiyat.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikGunlukFiyat, 3)
        Me.lblBaslikGunlukFiyat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikGunlukFiyat.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikGunlukFiyat.Location = New System.Drawing.Point(3, 140)
        Me.lblBaslikGunlukFiyat.Name = "lblBaslikGunlukFiyat"
        Me.lblBaslikGunlukFiyat.Size = New System.Drawing.Size(204, 30)
        Me.lblBaslikGunlukFiyat.TabIndex = 64
        Me.lblBaslikGunlukFiyat.Text = "Günlük Oda Fiyatı"
        Me.lblBaslikGunlukFiyat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslikKapora
        '
        Me.lblBaslikKapora.AutoSize = True
        Me.TlpRezKontrol.SetColumnSpan(Me.lblBaslikKapora, 2)
        Me.lblBaslikKapora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslikKapora.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.lblBaslikKapora.Location = New System.Drawing.Point(213, 140)
        Me.lblBaslikKapora.Name = "lblBaslikKapora"
        Me.lblBaslikKapora.Size = New System.Drawing.Size(134, 30)
        Me.lblBaslikKapora.TabIndex = 65
        Me.lblBaslikKapora.Text = "Kapora Alındı mı?"
        Me.lblBaslikKapora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSag
        '
        Me.PnlSag.BackColor = System.Drawing.Color.Transparent
        Me.PnlSag.BorderRadius = 30
        Me.PnlSag.Controls.Add(Me.flpKampanya)
        Me.PnlSag.Controls.Add(Me.picEfektSagUst)
        Me.PnlSag.Controls.Add(Me.LblKampanyaPanosu)
        Me.PnlSag.CustomizableEdges = CustomizableEdges45
        Me.PnlSag.FillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.PnlSag.Location = New System.Drawing.Point(710, 36)
        Me.PnlSag.Name = "PnlSag"
        Me.PnlSag.ShadowDecoration.BorderRadius = 30
        Me.PnlSag.ShadowDecoration.Color = System.Drawing.Color.FromArgb(4, 12, 28)
        Me.PnlSag.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.PnlSag.ShadowDecoration.Enabled = True
        Me.PnlSag.Size = New System.Drawing.Size(178, 381)
        Me.PnlSag.TabIndex = 44
        '
        'flpKampanya
        '
        Me.flpKampanya.Controls.Add(Me.btnKampanyaBul)
        Me.flpKampanya.Controls.Add(Me.Guna2PictureBox2)
        Me.flpKampanya.Controls.Add(Me.lblUygulananKampanya)
        Me.flpKampanya.Controls.Add(Me.Guna2PictureBox3)
        Me.flpKampanya.Controls.Add(Me.btnKampanyaKaldir)
        Me.flpKampanya.Location = New System.Drawing.Point(14, 69)
        Me.flpKampanya.Name = "flpKampanya"
        Me.flpKampanya.Size = New System.Drawing.Size(154, 300)
        Me.flpKampanya.TabIndex = 58
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges47
        Me.Guna2PictureBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2PictureBox2.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(3, 79)
        Me.Guna2PictureBox2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(147, 7)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 59
        Me.Guna2PictureBox2.TabStop = False
        '
        'Guna2PictureBox3
        '
        Me.Guna2PictureBox3.CustomizableEdges = CustomizableEdges49
        Me.Guna2PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2PictureBox3.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox3.ImageRotate = 0!
        Me.Guna2PictureBox3.Location = New System.Drawing.Point(3, 205)
        Me.Guna2PictureBox3.Name = "Guna2PictureBox3"
        Me.Guna2PictureBox3.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.Guna2PictureBox3.Size = New System.Drawing.Size(147, 7)
        Me.Guna2PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox3.TabIndex = 60
        Me.Guna2PictureBox3.TabStop = False
        '
        'picEfektSagUst
        '
        Me.picEfektSagUst.BackColor = System.Drawing.Color.Transparent
        Me.picEfektSagUst.CustomizableEdges = CustomizableEdges51
        Me.picEfektSagUst.Image = My.Resources.Resources.speratorefeckt
        Me.picEfektSagUst.ImageRotate = 0!
        Me.picEfektSagUst.Location = New System.Drawing.Point(14, 58)
        Me.picEfektSagUst.Name = "picEfektSagUst"
        Me.picEfektSagUst.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.picEfektSagUst.Size = New System.Drawing.Size(146, 22)
        Me.picEfektSagUst.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picEfektSagUst.TabIndex = 57
        Me.picEfektSagUst.TabStop = False
        '
        'LblKampanyaPanosu
        '
        Me.LblKampanyaPanosu.AutoSize = True
        Me.LblKampanyaPanosu.BackColor = System.Drawing.Color.Transparent
        Me.LblKampanyaPanosu.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblKampanyaPanosu.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.LblKampanyaPanosu.Location = New System.Drawing.Point(33, 8)
        Me.LblKampanyaPanosu.Name = "LblKampanyaPanosu"
        Me.LblKampanyaPanosu.Size = New System.Drawing.Size(108, 50)
        Me.LblKampanyaPanosu.TabIndex = 17
        Me.LblKampanyaPanosu.Text = "Kampanya " & vbCrLf & "Panosu"
        Me.LblKampanyaPanosu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'Guna2BorderlessForm1
        '
        Me.Guna2BorderlessForm1.ContainerControl = Me
        Me.Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.Yellow
        Me.Guna2BorderlessForm1.TransparentWhileDrag = True
        '
        'PnlOrtaButonlar
        '
        Me.PnlOrtaButonlar.BackColor = System.Drawing.Color.Transparent
        Me.PnlOrtaButonlar.BorderRadius = 30
        Me.PnlOrtaButonlar.Controls.Add(Me.TlpRezButonlar)
        Me.PnlOrtaButonlar.CustomizableEdges = CustomizableEdges53
        Me.PnlOrtaButonlar.FillColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.PnlOrtaButonlar.Location = New System.Drawing.Point(268, 282)
        Me.PnlOrtaButonlar.Name = "PnlOrtaButonlar"
        Me.PnlOrtaButonlar.ShadowDecoration.BorderRadius = 20
        Me.PnlOrtaButonlar.ShadowDecoration.Color = System.Drawing.Color.FromArgb(8, 16, 28)
        Me.PnlOrtaButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.PnlOrtaButonlar.ShadowDecoration.Enabled = True
        Me.PnlOrtaButonlar.Size = New System.Drawing.Size(436, 135)
        Me.PnlOrtaButonlar.TabIndex = 57
        '
        'TlpRezButonlar
        '
        Me.TlpRezButonlar.ColumnCount = 3
        Me.TlpRezButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.840595!))
        Me.TlpRezButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.849741!))
        Me.TlpRezButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.518135!))
        Me.TlpRezButonlar.Controls.Add(Me.Guna2vSeparator2, 1, 0)
        Me.TlpRezButonlar.Controls.Add(Me.btnSil, 0, 0)
        Me.TlpRezButonlar.Controls.Add(Me.btnKaydet, 2, 0)
        Me.TlpRezButonlar.Controls.Add(Me.LblToplamOdaFiyati, 0, 1)
        Me.TlpRezButonlar.Location = New System.Drawing.Point(12, 12)
        Me.TlpRezButonlar.Name = "TlpRezButonlar"
        Me.TlpRezButonlar.RowCount = 2
        Me.TlpRezButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpRezButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpRezButonlar.Size = New System.Drawing.Size(416, 111)
        Me.TlpRezButonlar.TabIndex = 56
        '
        'Guna2vSeparator2
        '
        Me.Guna2vSeparator2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2vSeparator2.FillColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.Guna2vSeparator2.Location = New System.Drawing.Point(197, 3)
        Me.Guna2vSeparator2.Name = "Guna2vSeparator2"
        Me.Guna2vSeparator2.Size = New System.Drawing.Size(5, 73)
        Me.Guna2vSeparator2.TabIndex = 5
        '
        'LblToplamOdaFiyati
        '
        Me.LblToplamOdaFiyati.AutoSize = False
        Me.LblToplamOdaFiyati.BackColor = System.Drawing.Color.Transparent
        Me.TlpRezButonlar.SetColumnSpan(Me.LblToplamOdaFiyati, 3)
        Me.LblToplamOdaFiyati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblToplamOdaFiyati.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.LblToplamOdaFiyati.ForeColor = System.Drawing.Color.Yellow
        Me.LblToplamOdaFiyati.Location = New System.Drawing.Point(3, 82)
        Me.LblToplamOdaFiyati.Name = "LblToplamOdaFiyati"
        Me.LblToplamOdaFiyati.Size = New System.Drawing.Size(410, 26)
        Me.LblToplamOdaFiyati.TabIndex = 10
        Me.LblToplamOdaFiyati.Text = "Toplam Oda Fiyati"
        Me.LblToplamOdaFiyati.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(10, 26, 50)
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(24, 76, 116)
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges55
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(856, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 30)
        Me.Guna2ControlBox1.TabIndex = 25
        '
        'FormRezervasyonEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(6, 17, 39)
        Me.ClientSize = New System.Drawing.Size(898, 424)
        Me.Controls.Add(Me.PnlOrtaButonlar)
        Me.Controls.Add(Me.PnlSag)
        Me.Controls.Add(Me.PnlOrta)
        Me.Controls.Add(Me.PnlSolAlt)
        Me.Controls.Add(Me.PnlSolUst)
        Me.Controls.Add(Me.PnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRezervasyonEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rezervasyon işleri Formu"
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSolUst.ResumeLayout(False)
        Me.PnlSolAlt.ResumeLayout(False)
        Me.TlpAileButonlar.ResumeLayout(False)
        Me.TlpAileButonlar.PerformLayout()
        Me.PnlOrta.ResumeLayout(False)
        Me.TlpRezKontrol.ResumeLayout(False)
        Me.TlpRezKontrol.PerformLayout()
        CType(Me.nudYetiskin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBebek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCocuk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSag.ResumeLayout(False)
        Me.PnlSag.PerformLayout()
        Me.flpKampanya.ResumeLayout(False)
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEfektSagUst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOrtaButonlar.ResumeLayout(False)
        Me.TlpRezButonlar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnMusteriSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2GroupBox1 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents lstDigerKonaklayanlar As ListBox
    Friend WithEvents txtSeciliMusteri As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnKampanyaKaldir As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnKampanyaBul As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblUygulananKampanya As Label
    Friend WithEvents lblAiledenEkle As Label
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents PnlSolUst As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlSolAlt As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlOrta As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents EfektSol2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlSag As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents LblKampanyaPanosu As Label
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2PictureBox5 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2PictureBox4 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2PictureBox3 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents picEfektSagUst As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpAileButonlar As TableLayoutPanel
    Friend WithEvents btnAiledenEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnKonaklayanCikar As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlOrtaButonlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TlpRezButonlar As TableLayoutPanel
    Friend WithEvents Guna2vSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents flpKampanya As FlowLayoutPanel
    Friend WithEvents btnDoldurListe As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents LblToplamOdaFiyati As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents txtFiyat As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents nudYetiskin As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents nudBebek As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents dtpCikis As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents txtKapora As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents dtpGiris As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents nudCocuk As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents ChkKapora As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents TlpRezKontrol As TableLayoutPanel
    Friend WithEvents lblBaslikGiris As Label
    Friend WithEvents lblBaslikCikis As Label
    Friend WithEvents lblBaslikYetiskin As Label
    Friend WithEvents lblBaslikCocuk As Label
    Friend WithEvents lblBaslikBebek As Label
    Friend WithEvents lblBaslikGunlukFiyat As Label
    Friend WithEvents lblBaslikKapora As Label
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
End Class
