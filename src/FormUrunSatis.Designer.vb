<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormUrunSatis
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If

                ' --- MEMORY LEAK ÖNLEME: Grid Temizliği ---
                If DgvSatislar IsNot Nothing Then
                    DgvSatislar.DataSource = Nothing
                End If

                ' --- MEMORY LEAK ÖNLEME: Önbellek Temizliği ---
                If UrunOnbellek IsNot Nothing Then
                    UrunOnbellek.Clear()
                    UrunOnbellek = Nothing
                End If

                ' --- MEMORY LEAK ÖNLEME: Yüklenen ürün resmini serbest bırak (varsayılan görsel hariç) ---
                If picUrunResmi.Image IsNot Nothing AndAlso picUrunResmi.Image IsNot defaultProductImage Then
                    picUrunResmi.Image.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUrunSatis))
        Me.numAdet = New Guna.UI2.WinForms.Guna2NumericUpDown()
        Me.lblFiyat = New System.Windows.Forms.Label()
        Me.lblToplam = New System.Windows.Forms.Label()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGuncelle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.lblOdaAdi = New System.Windows.Forms.Label()
        Me.picUrunResmi = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblSeciliUrunAdi = New System.Windows.Forms.Label()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox6 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.DgvSatislar = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.PnlOrta = New Guna.UI2.WinForms.Guna2Panel()
        Me.PicEfektOrta = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.LblUrunSatisPanosu = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.cmbKategori = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnGorselSecim = New Guna.UI2.WinForms.Guna2Button()
        Me.PnlSagUst = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblMusteriAdi = New System.Windows.Forms.Label()
        Me.BtnYeniKayit = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlSolAlt = New Guna.UI2.WinForms.Guna2Panel()
        Me.FlpKontrollerSolAlt = New System.Windows.Forms.FlowLayoutPanel()
        Me.picBaslik = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.LblBaslik = New System.Windows.Forms.Label()
        Me.PnlButonlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2vSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2vSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.pnlHesapOzeti = New Guna.UI2.WinForms.Guna2Panel()
        Me.TlpHesapOzeti = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlGenelToplam = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblGenelToplam = New System.Windows.Forms.Label()
        Me.LblBirimFiyatBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox4 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PicEfekSagAlt = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.LblGenelToplamBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.PnlToplamOdaUcreti = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel5 = New Guna.UI2.WinForms.Guna2Panel()
        Me.LblToplamFiyatBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PicEfektSagAlt = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.LblHesapOzetiBaslik = New System.Windows.Forms.Label()
        Me.Guna2Panel4 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        CType(Me.numAdet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUrunResmi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvSatislar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOrta.SuspendLayout()
        CType(Me.PicEfektOrta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSagUst.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel1.SuspendLayout()
        Me.PnlSolAlt.SuspendLayout()
        Me.FlpKontrollerSolAlt.SuspendLayout()
        CType(Me.picBaslik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlButonlar.SuspendLayout()
        Me.pnlHesapOzeti.SuspendLayout()
        Me.TlpHesapOzeti.SuspendLayout()
        Me.pnlGenelToplam.SuspendLayout()
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEfekSagAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlToplamOdaUcreti.SuspendLayout()
        Me.Guna2Panel5.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEfektSagAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'numAdet
        '
        Me.numAdet.BackColor = System.Drawing.Color.Transparent
        Me.numAdet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.numAdet.BorderRadius = 8
        Me.numAdet.BorderThickness = 2
        Me.numAdet.CustomizableEdges = CustomizableEdges11
        Me.numAdet.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.numAdet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.numAdet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.numAdet.Location = New System.Drawing.Point(3, 138)
        Me.numAdet.Name = "numAdet"
        Me.numAdet.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.numAdet.Size = New System.Drawing.Size(200, 36)
        Me.numAdet.TabIndex = 1
        Me.numAdet.UpDownButtonFillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.numAdet.UpDownButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'lblFiyat
        '
        Me.lblFiyat.BackColor = System.Drawing.Color.Transparent
        Me.lblFiyat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFiyat.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.lblFiyat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFiyat.Location = New System.Drawing.Point(0, 0)
        Me.lblFiyat.Name = "lblFiyat"
        Me.lblFiyat.Size = New System.Drawing.Size(200, 33)
        Me.lblFiyat.TabIndex = 2
        Me.lblFiyat.Text = "Birim Fiyat"
        Me.lblFiyat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblToplam
        '
        Me.lblToplam.BackColor = System.Drawing.Color.Transparent
        Me.lblToplam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblToplam.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.lblToplam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblToplam.Location = New System.Drawing.Point(0, 0)
        Me.lblToplam.Name = "lblToplam"
        Me.lblToplam.Size = New System.Drawing.Size(200, 33)
        Me.lblToplam.TabIndex = 3
        Me.lblToplam.Text = "Toplam Fiyat"
        Me.lblToplam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnKaydet
        '
        Me.btnKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 5
        Me.btnKaydet.CustomizableEdges = CustomizableEdges13
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.Transparent
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.Transparent
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.Transparent
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.Image = My.Resources.Resources.btnKayit
        Me.btnKaydet.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnKaydet.Location = New System.Drawing.Point(177, 6)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.btnKaydet.Size = New System.Drawing.Size(64, 64)
        Me.btnKaydet.TabIndex = 4
        '
        'btnGuncelle
        '
        Me.btnGuncelle.BackColor = System.Drawing.Color.Transparent
        Me.btnGuncelle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGuncelle.BorderRadius = 5
        Me.btnGuncelle.CustomizableEdges = CustomizableEdges15
        Me.btnGuncelle.DisabledState.BorderColor = System.Drawing.Color.Transparent
        Me.btnGuncelle.DisabledState.CustomBorderColor = System.Drawing.Color.Transparent
        Me.btnGuncelle.DisabledState.FillColor = System.Drawing.Color.Transparent
        Me.btnGuncelle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGuncelle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnGuncelle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGuncelle.ForeColor = System.Drawing.Color.White
        Me.btnGuncelle.Image = My.Resources.Resources.BtnGuncelle
        Me.btnGuncelle.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnGuncelle.Location = New System.Drawing.Point(93, 6)
        Me.btnGuncelle.Name = "btnGuncelle"
        Me.btnGuncelle.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.btnGuncelle.Size = New System.Drawing.Size(64, 64)
        Me.btnGuncelle.TabIndex = 4
        '
        'btnSil
        '
        Me.btnSil.BackColor = System.Drawing.Color.Transparent
        Me.btnSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSil.BorderRadius = 5
        Me.btnSil.CustomizableEdges = CustomizableEdges17
        Me.btnSil.DisabledState.BorderColor = System.Drawing.Color.Transparent
        Me.btnSil.DisabledState.CustomBorderColor = System.Drawing.Color.Transparent
        Me.btnSil.DisabledState.FillColor = System.Drawing.Color.Transparent
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.Image = My.Resources.Resources.BtnSil
        Me.btnSil.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnSil.Location = New System.Drawing.Point(9, 6)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.btnSil.Size = New System.Drawing.Size(64, 64)
        Me.btnSil.TabIndex = 4
        '
        'lblOdaAdi
        '
        Me.lblOdaAdi.AutoSize = True
        Me.lblOdaAdi.BackColor = System.Drawing.Color.Transparent
        Me.lblOdaAdi.Font = New System.Drawing.Font("Segoe UI Emoji", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOdaAdi.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.lblOdaAdi.Location = New System.Drawing.Point(86, 23)
        Me.lblOdaAdi.Name = "lblOdaAdi"
        Me.lblOdaAdi.Size = New System.Drawing.Size(71, 20)
        Me.lblOdaAdi.TabIndex = 10
        Me.lblOdaAdi.Text = "Oda Adı"
        Me.lblOdaAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picUrunResmi
        '
        Me.picUrunResmi.BackColor = System.Drawing.Color.Transparent
        Me.picUrunResmi.CustomizableEdges = CustomizableEdges19
        Me.picUrunResmi.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.picUrunResmi.Image = My.Resources.Resources.NoFoto
        Me.picUrunResmi.ImageRotate = 0!
        Me.picUrunResmi.Location = New System.Drawing.Point(67, 3)
        Me.picUrunResmi.Name = "picUrunResmi"
        Me.picUrunResmi.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.picUrunResmi.Size = New System.Drawing.Size(141, 89)
        Me.picUrunResmi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picUrunResmi.TabIndex = 15
        Me.picUrunResmi.TabStop = False
        '
        'lblSeciliUrunAdi
        '
        Me.lblSeciliUrunAdi.BackColor = System.Drawing.Color.Transparent
        Me.lblSeciliUrunAdi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSeciliUrunAdi.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblSeciliUrunAdi.ForeColor = System.Drawing.Color.White
        Me.lblSeciliUrunAdi.Location = New System.Drawing.Point(0, 0)
        Me.lblSeciliUrunAdi.Name = "lblSeciliUrunAdi"
        Me.lblSeciliUrunAdi.Size = New System.Drawing.Size(200, 45)
        Me.lblSeciliUrunAdi.TabIndex = 10
        Me.lblSeciliUrunAdi.Text = "Seçilen Ürün Adı"
        Me.lblSeciliUrunAdi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox6)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges21
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.PnlTop.Size = New System.Drawing.Size(1088, 30)
        Me.PnlTop.TabIndex = 31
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
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(1046, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 30)
        Me.Guna2ControlBox1.TabIndex = 25
        '
        'Guna2PictureBox6
        '
        Me.Guna2PictureBox6.BorderRadius = 5
        Me.Guna2PictureBox6.CustomizableEdges = CustomizableEdges25
        Me.Guna2PictureBox6.Image = My.Resources.Resources.NakitOdeme
        Me.Guna2PictureBox6.ImageRotate = 0!
        Me.Guna2PictureBox6.Location = New System.Drawing.Point(3, 5)
        Me.Guna2PictureBox6.Name = "Guna2PictureBox6"
        Me.Guna2PictureBox6.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.Guna2PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox6.TabIndex = 23
        Me.Guna2PictureBox6.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFormEtiket.Location = New System.Drawing.Point(29, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(98, 15)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Ürün Satış Formu"
        '
        'DgvSatislar
        '
        Me.DgvSatislar.AllowUserToAddRows = False
        Me.DgvSatislar.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvSatislar.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvSatislar.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvSatislar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvSatislar.ColumnHeadersHeight = 35
        Me.DgvSatislar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvSatislar.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgvSatislar.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvSatislar.Location = New System.Drawing.Point(9, 43)
        Me.DgvSatislar.Name = "DgvSatislar"
        Me.DgvSatislar.ReadOnly = True
        Me.DgvSatislar.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvSatislar.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvSatislar.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgvSatislar.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvSatislar.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.RowTemplate.Height = 35
        Me.DgvSatislar.Size = New System.Drawing.Size(513, 315)
        Me.DgvSatislar.TabIndex = 29
        Me.DgvSatislar.Theme = Guna.UI2.WinForms.Enums.DataGridViewPresetThemes.DarkCustom
        Me.DgvSatislar.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvSatislar.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgvSatislar.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvSatislar.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DgvSatislar.ThemeStyle.HeaderStyle.Height = 35
        Me.DgvSatislar.ThemeStyle.ReadOnly = True
        Me.DgvSatislar.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DgvSatislar.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DgvSatislar.ThemeStyle.RowsStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvSatislar.ThemeStyle.RowsStyle.Height = 35
        Me.DgvSatislar.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DgvSatislar.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'PnlOrta
        '
        Me.PnlOrta.BackColor = System.Drawing.Color.Transparent
        Me.PnlOrta.BorderRadius = 30
        Me.PnlOrta.Controls.Add(Me.DgvSatislar)
        Me.PnlOrta.Controls.Add(Me.PicEfektOrta)
        Me.PnlOrta.Controls.Add(Me.LblUrunSatisPanosu)
        Me.PnlOrta.CustomizableEdges = CustomizableEdges27
        Me.PnlOrta.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlOrta.Location = New System.Drawing.Point(280, 36)
        Me.PnlOrta.Name = "PnlOrta"
        Me.PnlOrta.ShadowDecoration.BorderRadius = 30
        Me.PnlOrta.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.PnlOrta.ShadowDecoration.Enabled = True
        Me.PnlOrta.Size = New System.Drawing.Size(529, 370)
        Me.PnlOrta.TabIndex = 33
        '
        'PicEfektOrta
        '
        Me.PicEfektOrta.BackColor = System.Drawing.Color.Transparent
        Me.PicEfektOrta.CustomizableEdges = CustomizableEdges29
        Me.PicEfektOrta.Image = My.Resources.Resources.speratorefeckt
        Me.PicEfektOrta.ImageRotate = 0!
        Me.PicEfektOrta.Location = New System.Drawing.Point(129, 34)
        Me.PicEfektOrta.Name = "PicEfektOrta"
        Me.PicEfektOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.PicEfektOrta.Size = New System.Drawing.Size(192, 18)
        Me.PicEfektOrta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfektOrta.TabIndex = 26
        Me.PicEfektOrta.TabStop = False
        '
        'LblUrunSatisPanosu
        '
        Me.LblUrunSatisPanosu.BackColor = System.Drawing.Color.Transparent
        Me.LblUrunSatisPanosu.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblUrunSatisPanosu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblUrunSatisPanosu.Location = New System.Drawing.Point(142, 11)
        Me.LblUrunSatisPanosu.Name = "LblUrunSatisPanosu"
        Me.LblUrunSatisPanosu.Size = New System.Drawing.Size(168, 23)
        Me.LblUrunSatisPanosu.TabIndex = 25
        Me.LblUrunSatisPanosu.Text = "ÜRÜN SATIŞ PANOSU"
        '
        'cmbKategori
        '
        Me.cmbKategori.BackColor = System.Drawing.Color.Transparent
        Me.cmbKategori.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbKategori.BorderRadius = 5
        Me.cmbKategori.CustomizableEdges = CustomizableEdges31
        Me.cmbKategori.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKategori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKategori.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cmbKategori.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKategori.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKategori.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbKategori.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbKategori.ItemHeight = 30
        Me.cmbKategori.Location = New System.Drawing.Point(3, 3)
        Me.cmbKategori.Name = "cmbKategori"
        Me.cmbKategori.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.cmbKategori.Size = New System.Drawing.Size(200, 36)
        Me.cmbKategori.TabIndex = 0
        '
        'btnGorselSecim
        '
        Me.btnGorselSecim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGorselSecim.BorderRadius = 5
        Me.btnGorselSecim.BorderThickness = 2
        Me.btnGorselSecim.CustomizableEdges = CustomizableEdges33
        Me.btnGorselSecim.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGorselSecim.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGorselSecim.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGorselSecim.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGorselSecim.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnGorselSecim.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGorselSecim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnGorselSecim.Image = My.Resources.Resources.denizurunleri_fish__2_
        Me.btnGorselSecim.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnGorselSecim.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnGorselSecim.Location = New System.Drawing.Point(3, 45)
        Me.btnGorselSecim.Name = "btnGorselSecim"
        Me.btnGorselSecim.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.btnGorselSecim.Size = New System.Drawing.Size(200, 36)
        Me.btnGorselSecim.TabIndex = 1
        Me.btnGorselSecim.Text = "Ürün Seç"
        '
        'PnlSagUst
        '
        Me.PnlSagUst.BackColor = System.Drawing.Color.Transparent
        Me.PnlSagUst.BorderRadius = 30
        Me.PnlSagUst.Controls.Add(Me.lblOdaAdi)
        Me.PnlSagUst.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlSagUst.Controls.Add(Me.lblMusteriAdi)
        Me.PnlSagUst.CustomizableEdges = CustomizableEdges35
        Me.PnlSagUst.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSagUst.Location = New System.Drawing.Point(10, 36)
        Me.PnlSagUst.Name = "PnlSagUst"
        Me.PnlSagUst.ShadowDecoration.BorderRadius = 30
        Me.PnlSagUst.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlSagUst.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.PnlSagUst.ShadowDecoration.Enabled = True
        Me.PnlSagUst.Size = New System.Drawing.Size(264, 96)
        Me.PnlSagUst.TabIndex = 49
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges37
        Me.Guna2PictureBox1.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2PictureBox1.Image = My.Resources.Resources.User
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(18, 16)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 0
        Me.Guna2PictureBox1.TabStop = False
        '
        'lblMusteriAdi
        '
        Me.lblMusteriAdi.BackColor = System.Drawing.Color.Transparent
        Me.lblMusteriAdi.Font = New System.Drawing.Font("Segoe UI Emoji", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblMusteriAdi.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.lblMusteriAdi.Location = New System.Drawing.Point(86, 43)
        Me.lblMusteriAdi.Name = "lblMusteriAdi"
        Me.lblMusteriAdi.Size = New System.Drawing.Size(174, 33)
        Me.lblMusteriAdi.TabIndex = 0
        Me.lblMusteriAdi.Text = "Müşteri Adı"
        Me.lblMusteriAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnYeniKayit
        '
        Me.BtnYeniKayit.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnYeniKayit.BorderRadius = 5
        Me.BtnYeniKayit.BorderThickness = 2
        Me.BtnYeniKayit.CustomizableEdges = CustomizableEdges39
        Me.BtnYeniKayit.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnYeniKayit.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnYeniKayit.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnYeniKayit.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnYeniKayit.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.BtnYeniKayit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnYeniKayit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnYeniKayit.Image = My.Resources.Resources.reload
        Me.BtnYeniKayit.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnYeniKayit.ImageSize = New System.Drawing.Size(25, 25)
        Me.BtnYeniKayit.Location = New System.Drawing.Point(3, 180)
        Me.BtnYeniKayit.Name = "BtnYeniKayit"
        Me.BtnYeniKayit.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.BtnYeniKayit.Size = New System.Drawing.Size(200, 36)
        Me.BtnYeniKayit.TabIndex = 50
        Me.BtnYeniKayit.Text = "Yeni Satış"
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Panel1.BorderRadius = 8
        Me.Guna2Panel1.BorderThickness = 1
        Me.Guna2Panel1.Controls.Add(Me.lblSeciliUrunAdi)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges41
        Me.Guna2Panel1.Location = New System.Drawing.Point(3, 87)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.Guna2Panel1.Size = New System.Drawing.Size(200, 45)
        Me.Guna2Panel1.TabIndex = 51
        '
        'PnlSolAlt
        '
        Me.PnlSolAlt.BackColor = System.Drawing.Color.Transparent
        Me.PnlSolAlt.BorderRadius = 30
        Me.PnlSolAlt.Controls.Add(Me.FlpKontrollerSolAlt)
        Me.PnlSolAlt.Controls.Add(Me.picBaslik)
        Me.PnlSolAlt.Controls.Add(Me.LblBaslik)
        Me.PnlSolAlt.CustomizableEdges = CustomizableEdges43
        Me.PnlSolAlt.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSolAlt.Location = New System.Drawing.Point(10, 138)
        Me.PnlSolAlt.Name = "PnlSolAlt"
        Me.PnlSolAlt.ShadowDecoration.BorderRadius = 30
        Me.PnlSolAlt.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlSolAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.PnlSolAlt.Size = New System.Drawing.Size(264, 350)
        Me.PnlSolAlt.TabIndex = 52
        '
        'FlpKontrollerSolAlt
        '
        Me.FlpKontrollerSolAlt.Controls.Add(Me.cmbKategori)
        Me.FlpKontrollerSolAlt.Controls.Add(Me.btnGorselSecim)
        Me.FlpKontrollerSolAlt.Controls.Add(Me.Guna2Panel1)
        Me.FlpKontrollerSolAlt.Controls.Add(Me.numAdet)
        Me.FlpKontrollerSolAlt.Controls.Add(Me.BtnYeniKayit)
        Me.FlpKontrollerSolAlt.Location = New System.Drawing.Point(28, 37)
        Me.FlpKontrollerSolAlt.Name = "FlpKontrollerSolAlt"
        Me.FlpKontrollerSolAlt.Size = New System.Drawing.Size(207, 225)
        Me.FlpKontrollerSolAlt.TabIndex = 52
        '
        'picBaslik
        '
        Me.picBaslik.BackColor = System.Drawing.Color.Transparent
        Me.picBaslik.CustomizableEdges = CustomizableEdges45
        Me.picBaslik.Image = My.Resources.Resources.speratorefeckt
        Me.picBaslik.ImageRotate = 0!
        Me.picBaslik.Location = New System.Drawing.Point(3, 31)
        Me.picBaslik.Name = "picBaslik"
        Me.picBaslik.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.picBaslik.Size = New System.Drawing.Size(255, 12)
        Me.picBaslik.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBaslik.TabIndex = 21
        Me.picBaslik.TabStop = False
        '
        'LblBaslik
        '
        Me.LblBaslik.AutoSize = True
        Me.LblBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblBaslik.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.LblBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblBaslik.Location = New System.Drawing.Point(73, 6)
        Me.LblBaslik.Name = "LblBaslik"
        Me.LblBaslik.Size = New System.Drawing.Size(122, 28)
        Me.LblBaslik.TabIndex = 1
        Me.LblBaslik.Text = "Ürün Panosu"
        '
        'PnlButonlar
        '
        Me.PnlButonlar.BackColor = System.Drawing.Color.Transparent
        Me.PnlButonlar.BorderRadius = 20
        Me.PnlButonlar.Controls.Add(Me.Guna2vSeparator2)
        Me.PnlButonlar.Controls.Add(Me.Guna2vSeparator1)
        Me.PnlButonlar.Controls.Add(Me.btnSil)
        Me.PnlButonlar.Controls.Add(Me.btnKaydet)
        Me.PnlButonlar.Controls.Add(Me.btnGuncelle)
        Me.PnlButonlar.CustomizableEdges = CustomizableEdges47
        Me.PnlButonlar.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlButonlar.Location = New System.Drawing.Point(419, 412)
        Me.PnlButonlar.Name = "PnlButonlar"
        Me.PnlButonlar.ShadowDecoration.BorderRadius = 20
        Me.PnlButonlar.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.PnlButonlar.ShadowDecoration.Enabled = True
        Me.PnlButonlar.Size = New System.Drawing.Size(250, 76)
        Me.PnlButonlar.TabIndex = 54
        '
        'Guna2vSeparator2
        '
        Me.Guna2vSeparator2.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2vSeparator2.Location = New System.Drawing.Point(162, 7)
        Me.Guna2vSeparator2.Name = "Guna2vSeparator2"
        Me.Guna2vSeparator2.Size = New System.Drawing.Size(10, 62)
        Me.Guna2vSeparator2.TabIndex = 6
        '
        'Guna2vSeparator1
        '
        Me.Guna2vSeparator1.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2vSeparator1.Location = New System.Drawing.Point(78, 7)
        Me.Guna2vSeparator1.Name = "Guna2vSeparator1"
        Me.Guna2vSeparator1.Size = New System.Drawing.Size(10, 62)
        Me.Guna2vSeparator1.TabIndex = 5
        '
        'pnlHesapOzeti
        '
        Me.pnlHesapOzeti.BackColor = System.Drawing.Color.Transparent
        Me.pnlHesapOzeti.BorderRadius = 30
        Me.pnlHesapOzeti.Controls.Add(Me.TlpHesapOzeti)
        Me.pnlHesapOzeti.Controls.Add(Me.PicEfektSagAlt)
        Me.pnlHesapOzeti.Controls.Add(Me.LblHesapOzetiBaslik)
        Me.pnlHesapOzeti.CustomizableEdges = CustomizableEdges49
        Me.pnlHesapOzeti.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlHesapOzeti.Location = New System.Drawing.Point(815, 138)
        Me.pnlHesapOzeti.Name = "pnlHesapOzeti"
        Me.pnlHesapOzeti.ShadowDecoration.BorderRadius = 30
        Me.pnlHesapOzeti.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.pnlHesapOzeti.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.pnlHesapOzeti.ShadowDecoration.Enabled = True
        Me.pnlHesapOzeti.Size = New System.Drawing.Size(264, 350)
        Me.pnlHesapOzeti.TabIndex = 53
        '
        'TlpHesapOzeti
        '
        Me.TlpHesapOzeti.ColumnCount = 1
        Me.TlpHesapOzeti.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpHesapOzeti.Controls.Add(Me.pnlGenelToplam, 0, 8)
        Me.TlpHesapOzeti.Controls.Add(Me.LblBirimFiyatBaslik, 0, 0)
        Me.TlpHesapOzeti.Controls.Add(Me.Guna2PictureBox4, 0, 7)
        Me.TlpHesapOzeti.Controls.Add(Me.PicEfekSagAlt, 0, 1)
        Me.TlpHesapOzeti.Controls.Add(Me.LblGenelToplamBaslik, 0, 6)
        Me.TlpHesapOzeti.Controls.Add(Me.PnlToplamOdaUcreti, 0, 2)
        Me.TlpHesapOzeti.Controls.Add(Me.Guna2Panel5, 0, 5)
        Me.TlpHesapOzeti.Controls.Add(Me.LblToplamFiyatBaslik, 0, 3)
        Me.TlpHesapOzeti.Controls.Add(Me.Guna2PictureBox2, 0, 4)
        Me.TlpHesapOzeti.Location = New System.Drawing.Point(33, 37)
        Me.TlpHesapOzeti.Name = "TlpHesapOzeti"
        Me.TlpHesapOzeti.RowCount = 9
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.281203!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.3667846!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.281201!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.281201!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.3672807!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.281203!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.712461!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.3672807!))
        Me.TlpHesapOzeti.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.061384!))
        Me.TlpHesapOzeti.Size = New System.Drawing.Size(207, 298)
        Me.TlpHesapOzeti.TabIndex = 30
        '
        'pnlGenelToplam
        '
        Me.pnlGenelToplam.BackColor = System.Drawing.Color.Transparent
        Me.pnlGenelToplam.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.pnlGenelToplam.BorderRadius = 5
        Me.pnlGenelToplam.BorderThickness = 1
        Me.pnlGenelToplam.Controls.Add(Me.lblGenelToplam)
        Me.pnlGenelToplam.CustomizableEdges = CustomizableEdges51
        Me.pnlGenelToplam.Location = New System.Drawing.Point(3, 235)
        Me.pnlGenelToplam.Name = "pnlGenelToplam"
        Me.pnlGenelToplam.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.pnlGenelToplam.Size = New System.Drawing.Size(200, 39)
        Me.pnlGenelToplam.TabIndex = 17
        '
        'lblGenelToplam
        '
        Me.lblGenelToplam.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(7, Byte), Integer))
        Me.lblGenelToplam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGenelToplam.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGenelToplam.ForeColor = System.Drawing.Color.Black
        Me.lblGenelToplam.Location = New System.Drawing.Point(0, 0)
        Me.lblGenelToplam.Name = "lblGenelToplam"
        Me.lblGenelToplam.Size = New System.Drawing.Size(200, 39)
        Me.lblGenelToplam.TabIndex = 0
        Me.lblGenelToplam.Text = "Genel Toplam"
        Me.lblGenelToplam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBirimFiyatBaslik
        '
        Me.LblBirimFiyatBaslik.AutoSize = False
        Me.LblBirimFiyatBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblBirimFiyatBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBirimFiyatBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblBirimFiyatBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblBirimFiyatBaslik.Location = New System.Drawing.Point(3, 3)
        Me.LblBirimFiyatBaslik.Name = "LblBirimFiyatBaslik"
        Me.LblBirimFiyatBaslik.Size = New System.Drawing.Size(201, 33)
        Me.LblBirimFiyatBaslik.TabIndex = 5
        Me.LblBirimFiyatBaslik.Text = "Birim Fiyat"
        Me.LblBirimFiyatBaslik.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        '
        'Guna2PictureBox4
        '
        Me.Guna2PictureBox4.CustomizableEdges = CustomizableEdges53
        Me.Guna2PictureBox4.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox4.ImageRotate = 0!
        Me.Guna2PictureBox4.Location = New System.Drawing.Point(3, 225)
        Me.Guna2PictureBox4.Name = "Guna2PictureBox4"
        Me.Guna2PictureBox4.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.Guna2PictureBox4.Size = New System.Drawing.Size(200, 2)
        Me.Guna2PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox4.TabIndex = 34
        Me.Guna2PictureBox4.TabStop = False
        '
        'PicEfekSagAlt
        '
        Me.PicEfekSagAlt.CustomizableEdges = CustomizableEdges55
        Me.PicEfekSagAlt.Image = My.Resources.Resources.isikefek2
        Me.PicEfekSagAlt.ImageRotate = 0!
        Me.PicEfekSagAlt.Location = New System.Drawing.Point(3, 42)
        Me.PicEfekSagAlt.Name = "PicEfekSagAlt"
        Me.PicEfekSagAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.PicEfekSagAlt.Size = New System.Drawing.Size(200, 4)
        Me.PicEfekSagAlt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfekSagAlt.TabIndex = 32
        Me.PicEfekSagAlt.TabStop = False
        '
        'LblGenelToplamBaslik
        '
        Me.LblGenelToplamBaslik.AutoSize = False
        Me.LblGenelToplamBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblGenelToplamBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGenelToplamBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblGenelToplamBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblGenelToplamBaslik.Location = New System.Drawing.Point(3, 179)
        Me.LblGenelToplamBaslik.Name = "LblGenelToplamBaslik"
        Me.LblGenelToplamBaslik.Size = New System.Drawing.Size(201, 40)
        Me.LblGenelToplamBaslik.TabIndex = 4
        Me.LblGenelToplamBaslik.Text = "Genel Toplam"
        Me.LblGenelToplamBaslik.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        '
        'PnlToplamOdaUcreti
        '
        Me.PnlToplamOdaUcreti.BackColor = System.Drawing.Color.Transparent
        Me.PnlToplamOdaUcreti.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PnlToplamOdaUcreti.BorderRadius = 5
        Me.PnlToplamOdaUcreti.BorderThickness = 1
        Me.PnlToplamOdaUcreti.Controls.Add(Me.lblFiyat)
        Me.PnlToplamOdaUcreti.CustomizableEdges = CustomizableEdges57
        Me.PnlToplamOdaUcreti.Location = New System.Drawing.Point(3, 52)
        Me.PnlToplamOdaUcreti.Name = "PnlToplamOdaUcreti"
        Me.PnlToplamOdaUcreti.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlToplamOdaUcreti.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        Me.PnlToplamOdaUcreti.Size = New System.Drawing.Size(200, 33)
        Me.PnlToplamOdaUcreti.TabIndex = 6
        '
        'Guna2Panel5
        '
        Me.Guna2Panel5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Panel5.BorderRadius = 5
        Me.Guna2Panel5.BorderThickness = 1
        Me.Guna2Panel5.Controls.Add(Me.lblToplam)
        Me.Guna2Panel5.CustomizableEdges = CustomizableEdges59
        Me.Guna2Panel5.Location = New System.Drawing.Point(3, 140)
        Me.Guna2Panel5.Name = "Guna2Panel5"
        Me.Guna2Panel5.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Guna2Panel5.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        Me.Guna2Panel5.Size = New System.Drawing.Size(200, 33)
        Me.Guna2Panel5.TabIndex = 35
        '
        'LblToplamFiyatBaslik
        '
        Me.LblToplamFiyatBaslik.AutoSize = False
        Me.LblToplamFiyatBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblToplamFiyatBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblToplamFiyatBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblToplamFiyatBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblToplamFiyatBaslik.Location = New System.Drawing.Point(3, 91)
        Me.LblToplamFiyatBaslik.Name = "LblToplamFiyatBaslik"
        Me.LblToplamFiyatBaslik.Size = New System.Drawing.Size(201, 33)
        Me.LblToplamFiyatBaslik.TabIndex = 2
        Me.LblToplamFiyatBaslik.Text = "Toplam Fiyat"
        Me.LblToplamFiyatBaslik.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges61
        Me.Guna2PictureBox2.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(3, 130)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(200, 3)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 33
        Me.Guna2PictureBox2.TabStop = False
        '
        'PicEfektSagAlt
        '
        Me.PicEfektSagAlt.BackColor = System.Drawing.Color.Transparent
        Me.PicEfektSagAlt.CustomizableEdges = CustomizableEdges63
        Me.PicEfektSagAlt.Image = My.Resources.Resources.speratorefeckt
        Me.PicEfektSagAlt.ImageRotate = 0!
        Me.PicEfektSagAlt.Location = New System.Drawing.Point(6, 31)
        Me.PicEfektSagAlt.Name = "PicEfektSagAlt"
        Me.PicEfektSagAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        Me.PicEfektSagAlt.Size = New System.Drawing.Size(255, 12)
        Me.PicEfektSagAlt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfektSagAlt.TabIndex = 22
        Me.PicEfektSagAlt.TabStop = False
        '
        'LblHesapOzetiBaslik
        '
        Me.LblHesapOzetiBaslik.AutoSize = True
        Me.LblHesapOzetiBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblHesapOzetiBaslik.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.LblHesapOzetiBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblHesapOzetiBaslik.Location = New System.Drawing.Point(70, 6)
        Me.LblHesapOzetiBaslik.Name = "LblHesapOzetiBaslik"
        Me.LblHesapOzetiBaslik.Size = New System.Drawing.Size(117, 28)
        Me.LblHesapOzetiBaslik.TabIndex = 1
        Me.LblHesapOzetiBaslik.Text = "Hesap Özeti"
        '
        'Guna2Panel4
        '
        Me.Guna2Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel4.BorderRadius = 30
        Me.Guna2Panel4.Controls.Add(Me.picUrunResmi)
        Me.Guna2Panel4.CustomizableEdges = CustomizableEdges65
        Me.Guna2Panel4.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2Panel4.Location = New System.Drawing.Point(815, 36)
        Me.Guna2Panel4.Name = "Guna2Panel4"
        Me.Guna2Panel4.ShadowDecoration.BorderRadius = 30
        Me.Guna2Panel4.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Guna2Panel4.ShadowDecoration.CustomizableEdges = CustomizableEdges66
        Me.Guna2Panel4.ShadowDecoration.Enabled = True
        Me.Guna2Panel4.Size = New System.Drawing.Size(264, 96)
        Me.Guna2Panel4.TabIndex = 50
        '
        'Guna2BorderlessForm1
        '
        Me.Guna2BorderlessForm1.ContainerControl = Me
        Me.Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2BorderlessForm1.ResizeForm = False
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2BorderlessForm1.TransparentWhileDrag = True
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormUrunSatis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1088, 498)
        Me.Controls.Add(Me.Guna2Panel4)
        Me.Controls.Add(Me.PnlButonlar)
        Me.Controls.Add(Me.pnlHesapOzeti)
        Me.Controls.Add(Me.PnlSolAlt)
        Me.Controls.Add(Me.PnlSagUst)
        Me.Controls.Add(Me.PnlOrta)
        Me.Controls.Add(Me.PnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUrunSatis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ürün Satış Formu"
        CType(Me.numAdet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUrunResmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvSatislar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOrta.ResumeLayout(False)
        Me.PnlOrta.PerformLayout()
        CType(Me.PicEfektOrta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSagUst.ResumeLayout(False)
        Me.PnlSagUst.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel1.ResumeLayout(False)
        Me.PnlSolAlt.ResumeLayout(False)
        Me.PnlSolAlt.PerformLayout()
        Me.FlpKontrollerSolAlt.ResumeLayout(False)
        CType(Me.picBaslik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlButonlar.ResumeLayout(False)
        Me.pnlHesapOzeti.ResumeLayout(False)
        Me.pnlHesapOzeti.PerformLayout()
        Me.TlpHesapOzeti.ResumeLayout(False)
        Me.pnlGenelToplam.ResumeLayout(False)
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEfekSagAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlToplamOdaUcreti.ResumeLayout(False)
        Me.Guna2Panel5.ResumeLayout(False)
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEfektSagAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents numAdet As Guna.UI2.WinForms.Guna2NumericUpDown
    Friend WithEvents lblFiyat As Label
    Friend WithEvents lblToplam As Label
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnGuncelle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblOdaAdi As Label
    Friend WithEvents Guna2GroupBox3 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2GroupBox7 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2GroupBox8 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2GroupBox9 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents picUrunResmi As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2GroupBox10 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents lblSeciliUrunAdi As Label
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox6 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents DgvSatislar As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlOrta As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents cmbKategori As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents LblUrunSatisPanosu As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PicEfektOrta As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents btnGorselSecim As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlSagUst As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblMusteriAdi As Label
    Friend WithEvents BtnYeniKayit As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlSolAlt As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents picBaslik As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents LblBaslik As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents pnlHesapOzeti As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents LblToplamFiyatBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents pnlGenelToplam As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblGenelToplam As Label
    Friend WithEvents LblGenelToplamBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Label2 As Label
    Friend WithEvents LblBirimFiyatBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PnlToplamOdaUcreti As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PicEfektSagAlt As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PicEfekSagAlt As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2PictureBox4 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2vSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2vSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2Panel4 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents FlpKontrollerSolAlt As FlowLayoutPanel
    Friend WithEvents PnlButonlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents LblHesapOzetiBaslik As Label
    Friend WithEvents Guna2Panel5 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TlpHesapOzeti As TableLayoutPanel
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
End Class
