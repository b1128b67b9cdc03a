<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKampanyaYonetimi
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose override eder.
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

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gerekmektedir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CustomizableEdges59 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges60 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges57 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges58 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomizableEdges61 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges62 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges67 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges68 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges63 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges64 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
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
        Me.PnlAna = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlSag = New Guna.UI2.WinForms.Guna2Panel()
        Me.dgvKampanyalar = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.PnlSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlGirisAlanlari = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlButonlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnYeniKampanya = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.chkAktif = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.lblAktif = New System.Windows.Forms.Label()
        Me.TlpIndirimDegeri = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTemelFiyat = New Guna.UI2.WinForms.Guna2TextBox()
        Me.pbIndirim = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TlpIndirimTuru = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbPaketTuru = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.pbTuru = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TlpOdaTipi = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbOdaTipi = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.pbOda = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TlpKampanyaAdi = New System.Windows.Forms.TableLayoutPanel()
        Me.txtKampanyaAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.pbAd = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.EfektSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlAna.SuspendLayout()
        Me.PnlSag.SuspendLayout()
        CType(Me.dgvKampanyalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSol.SuspendLayout()
        Me.PnlGirisAlanlari.SuspendLayout()
        Me.PnlButonlar.SuspendLayout()
        Me.TlpIndirimDegeri.SuspendLayout()
        CType(Me.pbIndirim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpIndirimTuru.SuspendLayout()
        CType(Me.pbTuru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpOdaTipi.SuspendLayout()
        CType(Me.pbOda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpKampanyaAdi.SuspendLayout()
        CType(Me.pbAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlAna
        '
        Me.PnlAna.Controls.Add(Me.PnlSag)
        Me.PnlAna.Controls.Add(Me.PnlSol)
        Me.PnlAna.CustomizableEdges = CustomizableEdges59
        Me.PnlAna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlAna.Location = New System.Drawing.Point(0, 0)
        Me.PnlAna.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlAna.Name = "PnlAna"
        Me.PnlAna.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        Me.PnlAna.Size = New System.Drawing.Size(1167, 692)
        Me.PnlAna.TabIndex = 0
        '
        'PnlSag
        '
        Me.PnlSag.Controls.Add(Me.dgvKampanyalar)
        Me.PnlSag.CustomizableEdges = CustomizableEdges57
        Me.PnlSag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSag.Location = New System.Drawing.Point(420, 0)
        Me.PnlSag.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlSag.Name = "PnlSag"
        Me.PnlSag.Padding = New System.Windows.Forms.Padding(12)
        Me.PnlSag.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        Me.PnlSag.Size = New System.Drawing.Size(747, 692)
        Me.PnlSag.TabIndex = 1
        '
        'dgvKampanyalar
        '
        Me.dgvKampanyalar.AllowUserToAddRows = False
        Me.dgvKampanyalar.AllowUserToDeleteRows = False
        DataGridViewCellStyle91.BackColor = System.Drawing.Color.White
        Me.dgvKampanyalar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle91
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(133, Byte), Integer))
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        DataGridViewCellStyle92.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKampanyalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.dgvKampanyalar.ColumnHeadersHeight = 40
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle93.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        DataGridViewCellStyle93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvKampanyalar.DefaultCellStyle = DataGridViewCellStyle93
        Me.dgvKampanyalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvKampanyalar.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvKampanyalar.Location = New System.Drawing.Point(12, 12)
        Me.dgvKampanyalar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dgvKampanyalar.Name = "dgvKampanyalar"
        Me.dgvKampanyalar.ReadOnly = True
        Me.dgvKampanyalar.RowHeadersVisible = False
        Me.dgvKampanyalar.RowTemplate.Height = 35
        Me.dgvKampanyalar.Size = New System.Drawing.Size(723, 668)
        Me.dgvKampanyalar.TabIndex = 0
        Me.dgvKampanyalar.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvKampanyalar.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvKampanyalar.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvKampanyalar.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvKampanyalar.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvKampanyalar.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dgvKampanyalar.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvKampanyalar.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvKampanyalar.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvKampanyalar.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.dgvKampanyalar.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvKampanyalar.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvKampanyalar.ThemeStyle.HeaderStyle.Height = 40
        Me.dgvKampanyalar.ThemeStyle.ReadOnly = True
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.Height = 35
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvKampanyalar.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'PnlSol
        '
        Me.PnlSol.BackColor = System.Drawing.Color.White
        Me.PnlSol.Controls.Add(Me.PnlGirisAlanlari)
        Me.PnlSol.Controls.Add(Me.lblBaslik)
        Me.PnlSol.Controls.Add(Me.EfektSol)
        Me.PnlSol.CustomizableEdges = CustomizableEdges61
        Me.PnlSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSol.Location = New System.Drawing.Point(0, 0)
        Me.PnlSol.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlSol.Name = "PnlSol"
        Me.PnlSol.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        Me.PnlSol.Size = New System.Drawing.Size(420, 692)
        Me.PnlSol.TabIndex = 0
        '
        'PnlGirisAlanlari
        '
        Me.PnlGirisAlanlari.Controls.Add(Me.PnlButonlar)
        Me.PnlGirisAlanlari.Controls.Add(Me.Guna2Separator1)
        Me.PnlGirisAlanlari.Controls.Add(Me.chkAktif)
        Me.PnlGirisAlanlari.Controls.Add(Me.lblAktif)
        Me.PnlGirisAlanlari.Controls.Add(Me.TlpIndirimDegeri)
        Me.PnlGirisAlanlari.Controls.Add(Me.TlpIndirimTuru)
        Me.PnlGirisAlanlari.Controls.Add(Me.TlpOdaTipi)
        Me.PnlGirisAlanlari.Controls.Add(Me.TlpKampanyaAdi)
        Me.PnlGirisAlanlari.CustomizableEdges = CustomizableEdges67
        Me.PnlGirisAlanlari.Location = New System.Drawing.Point(14, 69)
        Me.PnlGirisAlanlari.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlGirisAlanlari.Name = "PnlGirisAlanlari"
        Me.PnlGirisAlanlari.ShadowDecoration.CustomizableEdges = CustomizableEdges68
        Me.PnlGirisAlanlari.Size = New System.Drawing.Size(392, 519)
        Me.PnlGirisAlanlari.TabIndex = 2
        '
        'PnlButonlar
        '
        Me.PnlButonlar.Controls.Add(Me.btnYeniKampanya)
        Me.PnlButonlar.Controls.Add(Me.btnSil)
        Me.PnlButonlar.Controls.Add(Me.btnKaydet)
        Me.PnlButonlar.CustomizableEdges = CustomizableEdges63
        Me.PnlButonlar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlButonlar.Location = New System.Drawing.Point(0, 427)
        Me.PnlButonlar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlButonlar.Name = "PnlButonlar"
        Me.PnlButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        Me.PnlButonlar.Size = New System.Drawing.Size(392, 92)
        Me.PnlButonlar.TabIndex = 7
        '
        'btnYeniKampanya
        '
        Me.btnYeniKampanya.BorderRadius = 5
        Me.btnYeniKampanya.CustomizableEdges = CustomizableEdges1
        Me.btnYeniKampanya.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYeniKampanya.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYeniKampanya.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYeniKampanya.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYeniKampanya.FillColor = System.Drawing.Color.Gray
        Me.btnYeniKampanya.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnYeniKampanya.ForeColor = System.Drawing.Color.White
        Me.btnYeniKampanya.Location = New System.Drawing.Point(4, 12)
        Me.btnYeniKampanya.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnYeniKampanya.Name = "btnYeniKampanya"
        Me.btnYeniKampanya.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnYeniKampanya.Size = New System.Drawing.Size(93, 52)
        Me.btnYeniKampanya.TabIndex = 2
        Me.btnYeniKampanya.Text = "Yeni"
        '
        'btnSil
        '
        Me.btnSil.BorderRadius = 5
        Me.btnSil.CustomizableEdges = CustomizableEdges3
        Me.btnSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSil.FillColor = System.Drawing.Color.Crimson
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.Location = New System.Drawing.Point(104, 12)
        Me.btnSil.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnSil.Size = New System.Drawing.Size(93, 52)
        Me.btnSil.TabIndex = 1
        Me.btnSil.Text = "Sil"
        '
        'btnKaydet
        '
        Me.btnKaydet.BorderRadius = 5
        Me.btnKaydet.CustomizableEdges = CustomizableEdges5
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.Location = New System.Drawing.Point(204, 12)
        Me.btnKaydet.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnKaydet.Size = New System.Drawing.Size(181, 52)
        Me.btnKaydet.TabIndex = 0
        Me.btnKaydet.Text = "Kaydet"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(10, 300)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(368, 12)
        Me.Guna2Separator1.TabIndex = 6
        '
        'chkAktif
        '
        Me.chkAktif.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkAktif.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkAktif.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.chkAktif.CheckedState.InnerColor = System.Drawing.Color.White
        Me.chkAktif.CustomizableEdges = CustomizableEdges37
        Me.chkAktif.Location = New System.Drawing.Point(337, 265)
        Me.chkAktif.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkAktif.Name = "chkAktif"
        Me.chkAktif.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.chkAktif.Size = New System.Drawing.Size(41, 23)
        Me.chkAktif.TabIndex = 5
        Me.chkAktif.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkAktif.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkAktif.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.chkAktif.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'lblAktif
        '
        Me.lblAktif.AutoSize = True
        Me.lblAktif.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAktif.ForeColor = System.Drawing.Color.Gray
        Me.lblAktif.Location = New System.Drawing.Point(210, 268)
        Me.lblAktif.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAktif.Name = "lblAktif"
        Me.lblAktif.Size = New System.Drawing.Size(98, 15)
        Me.lblAktif.TabIndex = 4
        Me.lblAktif.Text = "Kampanya Aktif:"
        '
        'TlpIndirimDegeri
        '
        Me.TlpIndirimDegeri.ColumnCount = 2
        Me.TlpIndirimDegeri.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TlpIndirimDegeri.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpIndirimDegeri.Controls.Add(Me.txtTemelFiyat, 1, 0)
        Me.TlpIndirimDegeri.Controls.Add(Me.pbIndirim, 0, 0)
        Me.TlpIndirimDegeri.Location = New System.Drawing.Point(4, 196)
        Me.TlpIndirimDegeri.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TlpIndirimDegeri.Name = "TlpIndirimDegeri"
        Me.TlpIndirimDegeri.RowCount = 1
        Me.TlpIndirimDegeri.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpIndirimDegeri.Size = New System.Drawing.Size(385, 52)
        Me.TlpIndirimDegeri.TabIndex = 3
        '
        'txtTemelFiyat
        '
        Me.txtTemelFiyat.BorderRadius = 5
        Me.txtTemelFiyat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTemelFiyat.CustomizableEdges = CustomizableEdges39
        Me.txtTemelFiyat.DefaultText = ""
        Me.txtTemelFiyat.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTemelFiyat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTemelFiyat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTemelFiyat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTemelFiyat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemelFiyat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTemelFiyat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTemelFiyat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTemelFiyat.Location = New System.Drawing.Point(56, 3)
        Me.txtTemelFiyat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTemelFiyat.Name = "txtTemelFiyat"
        Me.txtTemelFiyat.PlaceholderText = "İndirim Değeri (Örn: 10)"
        Me.txtTemelFiyat.SelectedText = ""
        Me.txtTemelFiyat.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.txtTemelFiyat.Size = New System.Drawing.Size(325, 46)
        Me.txtTemelFiyat.TabIndex = 0
        '
        'pbIndirim
        '
        Me.pbIndirim.CustomizableEdges = CustomizableEdges41
        Me.pbIndirim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbIndirim.FillColor = System.Drawing.Color.Transparent
        Me.pbIndirim.ImageRotate = 0!
        Me.pbIndirim.Location = New System.Drawing.Point(4, 3)
        Me.pbIndirim.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pbIndirim.Name = "pbIndirim"
        Me.pbIndirim.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.pbIndirim.Size = New System.Drawing.Size(44, 46)
        Me.pbIndirim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbIndirim.TabIndex = 1
        Me.pbIndirim.TabStop = False
        '
        'TlpIndirimTuru
        '
        Me.TlpIndirimTuru.ColumnCount = 2
        Me.TlpIndirimTuru.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TlpIndirimTuru.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpIndirimTuru.Controls.Add(Me.cmbPaketTuru, 1, 0)
        Me.TlpIndirimTuru.Controls.Add(Me.pbTuru, 0, 0)
        Me.TlpIndirimTuru.Location = New System.Drawing.Point(4, 133)
        Me.TlpIndirimTuru.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TlpIndirimTuru.Name = "TlpIndirimTuru"
        Me.TlpIndirimTuru.RowCount = 1
        Me.TlpIndirimTuru.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpIndirimTuru.Size = New System.Drawing.Size(385, 52)
        Me.TlpIndirimTuru.TabIndex = 2
        '
        'cmbPaketTuru
        '
        Me.cmbPaketTuru.BackColor = System.Drawing.Color.Transparent
        Me.cmbPaketTuru.BorderRadius = 5
        Me.cmbPaketTuru.CustomizableEdges = CustomizableEdges43
        Me.cmbPaketTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPaketTuru.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPaketTuru.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaketTuru.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbPaketTuru.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbPaketTuru.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbPaketTuru.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cmbPaketTuru.ItemHeight = 30
        Me.cmbPaketTuru.Location = New System.Drawing.Point(56, 3)
        Me.cmbPaketTuru.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbPaketTuru.Name = "cmbPaketTuru"
        Me.cmbPaketTuru.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.cmbPaketTuru.Size = New System.Drawing.Size(325, 36)
        Me.cmbPaketTuru.TabIndex = 0
        '
        'pbTuru
        '
        Me.pbTuru.CustomizableEdges = CustomizableEdges45
        Me.pbTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbTuru.FillColor = System.Drawing.Color.Transparent
        Me.pbTuru.ImageRotate = 0!
        Me.pbTuru.Location = New System.Drawing.Point(4, 3)
        Me.pbTuru.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pbTuru.Name = "pbTuru"
        Me.pbTuru.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.pbTuru.Size = New System.Drawing.Size(44, 46)
        Me.pbTuru.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbTuru.TabIndex = 1
        Me.pbTuru.TabStop = False
        '
        'TlpOdaTipi
        '
        Me.TlpOdaTipi.ColumnCount = 2
        Me.TlpOdaTipi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TlpOdaTipi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOdaTipi.Controls.Add(Me.cmbOdaTipi, 1, 0)
        Me.TlpOdaTipi.Controls.Add(Me.pbOda, 0, 0)
        Me.TlpOdaTipi.Location = New System.Drawing.Point(4, 69)
        Me.TlpOdaTipi.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TlpOdaTipi.Name = "TlpOdaTipi"
        Me.TlpOdaTipi.RowCount = 1
        Me.TlpOdaTipi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOdaTipi.Size = New System.Drawing.Size(385, 52)
        Me.TlpOdaTipi.TabIndex = 1
        '
        'cmbOdaTipi
        '
        Me.cmbOdaTipi.BackColor = System.Drawing.Color.Transparent
        Me.cmbOdaTipi.BorderRadius = 5
        Me.cmbOdaTipi.CustomizableEdges = CustomizableEdges47
        Me.cmbOdaTipi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbOdaTipi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOdaTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOdaTipi.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOdaTipi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOdaTipi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbOdaTipi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cmbOdaTipi.ItemHeight = 30
        Me.cmbOdaTipi.Location = New System.Drawing.Point(56, 3)
        Me.cmbOdaTipi.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbOdaTipi.Name = "cmbOdaTipi"
        Me.cmbOdaTipi.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.cmbOdaTipi.Size = New System.Drawing.Size(325, 36)
        Me.cmbOdaTipi.TabIndex = 0
        '
        'pbOda
        '
        Me.pbOda.CustomizableEdges = CustomizableEdges49
        Me.pbOda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbOda.FillColor = System.Drawing.Color.Transparent
        Me.pbOda.ImageRotate = 0!
        Me.pbOda.Location = New System.Drawing.Point(4, 3)
        Me.pbOda.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pbOda.Name = "pbOda"
        Me.pbOda.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.pbOda.Size = New System.Drawing.Size(44, 46)
        Me.pbOda.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbOda.TabIndex = 1
        Me.pbOda.TabStop = False
        '
        'TlpKampanyaAdi
        '
        Me.TlpKampanyaAdi.ColumnCount = 2
        Me.TlpKampanyaAdi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TlpKampanyaAdi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpKampanyaAdi.Controls.Add(Me.txtKampanyaAdi, 1, 0)
        Me.TlpKampanyaAdi.Controls.Add(Me.pbAd, 0, 0)
        Me.TlpKampanyaAdi.Location = New System.Drawing.Point(4, 6)
        Me.TlpKampanyaAdi.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TlpKampanyaAdi.Name = "TlpKampanyaAdi"
        Me.TlpKampanyaAdi.RowCount = 1
        Me.TlpKampanyaAdi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpKampanyaAdi.Size = New System.Drawing.Size(385, 52)
        Me.TlpKampanyaAdi.TabIndex = 0
        '
        'txtKampanyaAdi
        '
        Me.txtKampanyaAdi.BorderRadius = 5
        Me.txtKampanyaAdi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKampanyaAdi.CustomizableEdges = CustomizableEdges51
        Me.txtKampanyaAdi.DefaultText = ""
        Me.txtKampanyaAdi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKampanyaAdi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKampanyaAdi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKampanyaAdi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKampanyaAdi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKampanyaAdi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKampanyaAdi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtKampanyaAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKampanyaAdi.Location = New System.Drawing.Point(56, 3)
        Me.txtKampanyaAdi.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtKampanyaAdi.Name = "txtKampanyaAdi"
        Me.txtKampanyaAdi.PlaceholderText = "Kampanya Adı"
        Me.txtKampanyaAdi.SelectedText = ""
        Me.txtKampanyaAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.txtKampanyaAdi.Size = New System.Drawing.Size(325, 46)
        Me.txtKampanyaAdi.TabIndex = 0
        '
        'pbAd
        '
        Me.pbAd.CustomizableEdges = CustomizableEdges53
        Me.pbAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbAd.FillColor = System.Drawing.Color.Transparent
        Me.pbAd.ImageRotate = 0!
        Me.pbAd.Location = New System.Drawing.Point(4, 3)
        Me.pbAd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pbAd.Name = "pbAd"
        Me.pbAd.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.pbAd.Size = New System.Drawing.Size(44, 46)
        Me.pbAd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbAd.TabIndex = 1
        Me.pbAd.TabStop = False
        '
        'lblBaslik
        '
        Me.lblBaslik.AutoSize = True
        Me.lblBaslik.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.ForeColor = System.Drawing.Color.DimGray
        Me.lblBaslik.Location = New System.Drawing.Point(14, 21)
        Me.lblBaslik.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(163, 21)
        Me.lblBaslik.TabIndex = 1
        Me.lblBaslik.Text = "KAMPANYA EKLEME"
        '
        'EfektSol
        '
        Me.EfektSol.CustomizableEdges = CustomizableEdges55
        Me.EfektSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.EfektSol.FillColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.EfektSol.Location = New System.Drawing.Point(0, 0)
        Me.EfektSol.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EfektSol.Name = "EfektSol"
        Me.EfektSol.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.EfektSol.Size = New System.Drawing.Size(6, 692)
        Me.EfektSol.TabIndex = 0
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormKampanyaYonetimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1167, 692)
        Me.Controls.Add(Me.PnlAna)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormKampanyaYonetimi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kampanya Yönetimi"
        Me.PnlAna.ResumeLayout(False)
        Me.PnlSag.ResumeLayout(False)
        CType(Me.dgvKampanyalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSol.ResumeLayout(False)
        Me.PnlSol.PerformLayout()
        Me.PnlGirisAlanlari.ResumeLayout(False)
        Me.PnlGirisAlanlari.PerformLayout()
        Me.PnlButonlar.ResumeLayout(False)
        Me.TlpIndirimDegeri.ResumeLayout(False)
        CType(Me.pbIndirim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpIndirimTuru.ResumeLayout(False)
        CType(Me.pbTuru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpOdaTipi.ResumeLayout(False)
        CType(Me.pbOda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpKampanyaAdi.ResumeLayout(False)
        CType(Me.pbAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlAna As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlSol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents EfektSol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblBaslik As Label
    Friend WithEvents PnlSag As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents dgvKampanyalar As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents PnlGirisAlanlari As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TlpKampanyaAdi As TableLayoutPanel
    Friend WithEvents txtKampanyaAdi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents pbAd As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpOdaTipi As TableLayoutPanel
    Friend WithEvents cmbOdaTipi As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents pbOda As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpIndirimTuru As TableLayoutPanel
    Friend WithEvents cmbPaketTuru As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents pbTuru As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpIndirimDegeri As TableLayoutPanel
    Friend WithEvents txtTemelFiyat As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents pbIndirim As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblAktif As Label
    Friend WithEvents chkAktif As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents PnlButonlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnYeniKampanya As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
