<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAdisyon
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                ' Yönetilen bileşenleri temizle
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                ' Font nesnelerini temizle
                If _fontStrikeout IsNot Nothing Then
                    _fontStrikeout.Dispose()
                End If
                If _fontRegular IsNot Nothing Then
                    _fontRegular.Dispose()
                End If
                If _fontKategoriButon IsNot Nothing Then
                    _fontKategoriButon.Dispose()
                End If
                If _fontUrunButon IsNot Nothing Then
                    _fontUrunButon.Dispose()
                End If
            End If
        Finally
            ' En sonda base.Dispose çağrılmalı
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.cmsAdisyonKalem = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        Me.tsmiAdetDegistir = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIkramEt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiIptalEt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNormaleCevir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiSatiriSil = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnHesabiKapat = New Guna.UI2.WinForms.Guna2Button()
        Me.pnlSolAdisyon = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlLabel1 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.pnlMasaBilgi = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblToplamTutar = New System.Windows.Forms.Label()
        Me.lblAcilisTarihi = New System.Windows.Forms.Label()
        Me.lblMasaAdi = New System.Windows.Forms.Label()
        Me.picSperator = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.pnlDvgListe = New Guna.UI2.WinForms.Guna2Panel()
        Me.dgvUrunler = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.pnlOrtaKategoriler = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlButtonContainer = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlSagUrunler = New Guna.UI2.WinForms.Guna2Panel()
        Me.flpUrunler = New System.Windows.Forms.FlowLayoutPanel()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.pnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2ControlBox2 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.cmsAdisyonKalem.SuspendLayout()
        Me.pnlSolAdisyon.SuspendLayout()
        Me.pnlMasaBilgi.SuspendLayout()
        CType(Me.picSperator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDvgListe.SuspendLayout()
        CType(Me.dgvUrunler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOrtaKategoriler.SuspendLayout()
        Me.pnlSagUrunler.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmsAdisyonKalem
        '
        Me.cmsAdisyonKalem.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.cmsAdisyonKalem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdetDegistir, Me.tsmiIkramEt, Me.tsmiIptalEt, Me.tsmiNormaleCevir, Me.ToolStripMenuItem1, Me.tsmiSatiriSil})
        Me.cmsAdisyonKalem.Name = "cmsAdisyonKalem"
        Me.cmsAdisyonKalem.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmsAdisyonKalem.RenderStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmsAdisyonKalem.RenderStyle.ColorTable = Nothing
        Me.cmsAdisyonKalem.RenderStyle.RoundedEdges = True
        Me.cmsAdisyonKalem.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.cmsAdisyonKalem.RenderStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmsAdisyonKalem.RenderStyle.SelectionForeColor = System.Drawing.Color.White
        Me.cmsAdisyonKalem.RenderStyle.SeparatorColor = System.Drawing.Color.Gray
        Me.cmsAdisyonKalem.RenderStyle.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.cmsAdisyonKalem.Size = New System.Drawing.Size(151, 120)
        '
        'tsmiAdetDegistir
        '
        Me.tsmiAdetDegistir.ForeColor = System.Drawing.Color.White
        Me.tsmiAdetDegistir.Name = "tsmiAdetDegistir"
        Me.tsmiAdetDegistir.Size = New System.Drawing.Size(150, 22)
        Me.tsmiAdetDegistir.Text = "Adet Değiştir"
        '
        'tsmiIkramEt
        '
        Me.tsmiIkramEt.ForeColor = System.Drawing.Color.White
        Me.tsmiIkramEt.Name = "tsmiIkramEt"
        Me.tsmiIkramEt.Size = New System.Drawing.Size(150, 22)
        Me.tsmiIkramEt.Text = "İkram Et"
        '
        'tsmiIptalEt
        '
        Me.tsmiIptalEt.ForeColor = System.Drawing.Color.White
        Me.tsmiIptalEt.Name = "tsmiIptalEt"
        Me.tsmiIptalEt.Size = New System.Drawing.Size(150, 22)
        Me.tsmiIptalEt.Text = "İptal Et"
        '
        'tsmiNormaleCevir
        '
        Me.tsmiNormaleCevir.ForeColor = System.Drawing.Color.White
        Me.tsmiNormaleCevir.Name = "tsmiNormaleCevir"
        Me.tsmiNormaleCevir.Size = New System.Drawing.Size(150, 22)
        Me.tsmiNormaleCevir.Text = "Normale Çevir"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(147, 6)
        '
        'tsmiSatiriSil
        '
        Me.tsmiSatiriSil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tsmiSatiriSil.Name = "tsmiSatiriSil"
        Me.tsmiSatiriSil.Size = New System.Drawing.Size(150, 22)
        Me.tsmiSatiriSil.Text = "Satırı Sil"
        '
        'btnHesabiKapat
        '
        Me.btnHesabiKapat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnHesabiKapat.BackColor = System.Drawing.Color.Transparent
        Me.btnHesabiKapat.BorderColor = System.Drawing.Color.Transparent
        Me.btnHesabiKapat.BorderRadius = 15
        Me.btnHesabiKapat.BorderThickness = 1
        Me.btnHesabiKapat.CustomizableEdges = CustomizableEdges1
        Me.btnHesabiKapat.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnHesabiKapat.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnHesabiKapat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnHesabiKapat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnHesabiKapat.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnHesabiKapat.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnHesabiKapat.ForeColor = System.Drawing.Color.White
        Me.btnHesabiKapat.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnHesabiKapat.Image = My.Resources.Hesap_Kapat
        Me.btnHesabiKapat.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnHesabiKapat.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnHesabiKapat.Location = New System.Drawing.Point(20, 480)
        Me.btnHesabiKapat.Name = "btnHesabiKapat"
        Me.btnHesabiKapat.ShadowDecoration.BorderRadius = 15
        Me.btnHesabiKapat.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnHesabiKapat.ShadowDecoration.Depth = 10
        Me.btnHesabiKapat.ShadowDecoration.Enabled = True
        Me.btnHesabiKapat.Size = New System.Drawing.Size(280, 50)
        Me.btnHesabiKapat.TabIndex = 4
        Me.btnHesabiKapat.Text = "HESABI KAPAT"
        '
        'pnlSolAdisyon
        '
        Me.pnlSolAdisyon.BackColor = System.Drawing.Color.Transparent
        Me.pnlSolAdisyon.BorderRadius = 20
        Me.pnlSolAdisyon.Controls.Add(Me.Guna2HtmlLabel1)
        Me.pnlSolAdisyon.Controls.Add(Me.pnlMasaBilgi)
        Me.pnlSolAdisyon.Controls.Add(Me.picSperator)
        Me.pnlSolAdisyon.Controls.Add(Me.pnlDvgListe)
        Me.pnlSolAdisyon.Controls.Add(Me.btnHesabiKapat)
        Me.pnlSolAdisyon.CustomizableEdges = CustomizableEdges3
        Me.pnlSolAdisyon.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlSolAdisyon.Location = New System.Drawing.Point(12, 46)
        Me.pnlSolAdisyon.Name = "pnlSolAdisyon"
        Me.pnlSolAdisyon.ShadowDecoration.BorderRadius = 20
        Me.pnlSolAdisyon.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.pnlSolAdisyon.ShadowDecoration.Depth = 10
        Me.pnlSolAdisyon.ShadowDecoration.Enabled = True
        Me.pnlSolAdisyon.Size = New System.Drawing.Size(320, 550)
        Me.pnlSolAdisyon.TabIndex = 5
        '
        'Guna2HtmlLabel1
        '
        Me.Guna2HtmlLabel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlLabel1.Location = New System.Drawing.Point(22, 12)
        Me.Guna2HtmlLabel1.Name = "Guna2HtmlLabel1"
        Me.Guna2HtmlLabel1.Size = New System.Drawing.Size(159, 27)
        Me.Guna2HtmlLabel1.TabIndex = 5
        Me.Guna2HtmlLabel1.Text = "Adisyon Detayları"
        '
        'pnlMasaBilgi
        '
        Me.pnlMasaBilgi.BackColor = System.Drawing.Color.Transparent
        Me.pnlMasaBilgi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.pnlMasaBilgi.BorderRadius = 10
        Me.pnlMasaBilgi.BorderThickness = 1
        Me.pnlMasaBilgi.Controls.Add(Me.lblToplamTutar)
        Me.pnlMasaBilgi.Controls.Add(Me.lblAcilisTarihi)
        Me.pnlMasaBilgi.Controls.Add(Me.lblMasaAdi)
        Me.pnlMasaBilgi.CustomizableEdges = CustomizableEdges5
        Me.pnlMasaBilgi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.pnlMasaBilgi.Location = New System.Drawing.Point(20, 60)
        Me.pnlMasaBilgi.Name = "pnlMasaBilgi"
        Me.pnlMasaBilgi.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.pnlMasaBilgi.Size = New System.Drawing.Size(280, 110)
        Me.pnlMasaBilgi.TabIndex = 6
        '
        'lblToplamTutar
        '
        Me.lblToplamTutar.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblToplamTutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.lblToplamTutar.Location = New System.Drawing.Point(10, 70)
        Me.lblToplamTutar.Name = "lblToplamTutar"
        Me.lblToplamTutar.Size = New System.Drawing.Size(260, 35)
        Me.lblToplamTutar.TabIndex = 2
        Me.lblToplamTutar.Text = "₺ 0,00"
        Me.lblToplamTutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAcilisTarihi
        '
        Me.lblAcilisTarihi.AutoSize = True
        Me.lblAcilisTarihi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAcilisTarihi.ForeColor = System.Drawing.Color.Gray
        Me.lblAcilisTarihi.Location = New System.Drawing.Point(15, 45)
        Me.lblAcilisTarihi.Name = "lblAcilisTarihi"
        Me.lblAcilisTarihi.Size = New System.Drawing.Size(91, 15)
        Me.lblAcilisTarihi.TabIndex = 1
        Me.lblAcilisTarihi.Text = "12.12.2023 14:30"
        '
        'lblMasaAdi
        '
        Me.lblMasaAdi.AutoSize = True
        Me.lblMasaAdi.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblMasaAdi.ForeColor = System.Drawing.Color.White
        Me.lblMasaAdi.Location = New System.Drawing.Point(12, 10)
        Me.lblMasaAdi.Name = "lblMasaAdi"
        Me.lblMasaAdi.Size = New System.Drawing.Size(93, 25)
        Me.lblMasaAdi.TabIndex = 0
        Me.lblMasaAdi.Text = "Masa Adı"
        '
        'picSperator
        '
        Me.picSperator.CustomizableEdges = CustomizableEdges7
        Me.picSperator.Image = My.Resources.speratorefeckt
        Me.picSperator.ImageRotate = 0!
        Me.picSperator.Location = New System.Drawing.Point(10, 38)
        Me.picSperator.Name = "picSperator"
        Me.picSperator.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.picSperator.Size = New System.Drawing.Size(300, 20)
        Me.picSperator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSperator.TabIndex = 8
        Me.picSperator.TabStop = False
        '
        'pnlDvgListe
        '
        Me.pnlDvgListe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDvgListe.BackColor = System.Drawing.Color.Transparent
        Me.pnlDvgListe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.pnlDvgListe.BorderRadius = 10
        Me.pnlDvgListe.BorderThickness = 1
        Me.pnlDvgListe.Controls.Add(Me.dgvUrunler)
        Me.pnlDvgListe.CustomizableEdges = CustomizableEdges9
        Me.pnlDvgListe.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.pnlDvgListe.Location = New System.Drawing.Point(20, 180)
        Me.pnlDvgListe.Name = "pnlDvgListe"
        Me.pnlDvgListe.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.pnlDvgListe.Size = New System.Drawing.Size(280, 290)
        Me.pnlDvgListe.TabIndex = 7
        '
        'dgvUrunler
        '
        Me.dgvUrunler.AllowUserToAddRows = False
        Me.dgvUrunler.AllowUserToDeleteRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        Me.dgvUrunler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvUrunler.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.dgvUrunler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvUrunler.ColumnHeadersHeight = 35
        Me.dgvUrunler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvUrunler.ContextMenuStrip = Me.cmsAdisyonKalem
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.False
        Me.dgvUrunler.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvUrunler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUrunler.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvUrunler.Location = New System.Drawing.Point(0, 0)
        Me.dgvUrunler.Name = "dgvUrunler"
        Me.dgvUrunler.ReadOnly = True
        Me.dgvUrunler.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.dgvUrunler.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvUrunler.RowHeadersVisible = False
        Me.dgvUrunler.RowHeadersWidth = 25
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvUrunler.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvUrunler.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvUrunler.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvUrunler.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.dgvUrunler.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvUrunler.Size = New System.Drawing.Size(280, 290)
        Me.dgvUrunler.TabIndex = 0
        Me.dgvUrunler.Theme = Guna.UI2.WinForms.Enums.DataGridViewPresetThemes.Cityscapes
        Me.dgvUrunler.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvUrunler.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.White
        Me.dgvUrunler.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvUrunler.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvUrunler.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dgvUrunler.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvUrunler.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvUrunler.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvUrunler.ThemeStyle.ReadOnly = True
        Me.dgvUrunler.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvUrunler.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dgvUrunler.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.White
        Me.dgvUrunler.ThemeStyle.RowsStyle.Height = 25
        Me.dgvUrunler.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvUrunler.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        '
        'pnlOrtaKategoriler
        '
        Me.pnlOrtaKategoriler.BackColor = System.Drawing.Color.Transparent
        Me.pnlOrtaKategoriler.BorderRadius = 20
        Me.pnlOrtaKategoriler.Controls.Add(Me.pnlButtonContainer)
        Me.pnlOrtaKategoriler.CustomizableEdges = CustomizableEdges11
        Me.pnlOrtaKategoriler.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlOrtaKategoriler.Location = New System.Drawing.Point(345, 46)
        Me.pnlOrtaKategoriler.Name = "pnlOrtaKategoriler"
        Me.pnlOrtaKategoriler.ShadowDecoration.BorderRadius = 20
        Me.pnlOrtaKategoriler.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.pnlOrtaKategoriler.ShadowDecoration.Depth = 10
        Me.pnlOrtaKategoriler.ShadowDecoration.Enabled = True
        Me.pnlOrtaKategoriler.Size = New System.Drawing.Size(190, 550)
        Me.pnlOrtaKategoriler.TabIndex = 6
        '
        'pnlButtonContainer
        '
        Me.pnlButtonContainer.AutoScroll = True
        Me.pnlButtonContainer.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtonContainer.CustomizableEdges = CustomizableEdges13
        Me.pnlButtonContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButtonContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtonContainer.Name = "pnlButtonContainer"
        Me.pnlButtonContainer.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.pnlButtonContainer.Size = New System.Drawing.Size(190, 550)
        Me.pnlButtonContainer.TabIndex = 0
        '
        'pnlSagUrunler
        '
        Me.pnlSagUrunler.BackColor = System.Drawing.Color.Transparent
        Me.pnlSagUrunler.BorderRadius = 20
        Me.pnlSagUrunler.Controls.Add(Me.flpUrunler)
        Me.pnlSagUrunler.CustomizableEdges = CustomizableEdges15
        Me.pnlSagUrunler.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlSagUrunler.Location = New System.Drawing.Point(550, 46)
        Me.pnlSagUrunler.Name = "pnlSagUrunler"
        Me.pnlSagUrunler.ShadowDecoration.BorderRadius = 20
        Me.pnlSagUrunler.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.pnlSagUrunler.ShadowDecoration.Depth = 10
        Me.pnlSagUrunler.ShadowDecoration.Enabled = True
        Me.pnlSagUrunler.Size = New System.Drawing.Size(400, 550)
        Me.pnlSagUrunler.TabIndex = 7
        '
        'flpUrunler
        '
        Me.flpUrunler.AutoScroll = True
        Me.flpUrunler.BackColor = System.Drawing.Color.Transparent
        Me.flpUrunler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpUrunler.Location = New System.Drawing.Point(0, 0)
        Me.flpUrunler.Name = "flpUrunler"
        Me.flpUrunler.Padding = New System.Windows.Forms.Padding(10)
        Me.flpUrunler.Size = New System.Drawing.Size(400, 550)
        Me.flpUrunler.TabIndex = 0
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.pnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.pnlTop.Controls.Add(Me.Guna2ControlBox2)
        Me.pnlTop.CustomizableEdges = CustomizableEdges17
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.pnlTop.Size = New System.Drawing.Size(960, 35)
        Me.pnlTop.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(45, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Adisyon Detaylar Formu"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges19
        Me.Guna2PictureBox1.Image = My.Resources.bill
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(12, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 2
        Me.Guna2PictureBox1.TabStop = False
        '
        'Guna2ControlBox2
        '
        Me.Guna2ControlBox2.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox2.BorderRadius = 5
        Me.Guna2ControlBox2.CustomizableEdges = CustomizableEdges21
        Me.Guna2ControlBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox2.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox2.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox2.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox2.Location = New System.Drawing.Point(918, 0)
        Me.Guna2ControlBox2.Name = "Guna2ControlBox2"
        Me.Guna2ControlBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.Guna2ControlBox2.Size = New System.Drawing.Size(42, 35)
        Me.Guna2ControlBox2.TabIndex = 1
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
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormAdisyon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(960, 610)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlSagUrunler)
        Me.Controls.Add(Me.pnlOrtaKategoriler)
        Me.Controls.Add(Me.pnlSolAdisyon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormAdisyon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormAdisyon"
        Me.cmsAdisyonKalem.ResumeLayout(False)
        Me.pnlSolAdisyon.ResumeLayout(False)
        Me.pnlSolAdisyon.PerformLayout()
        Me.pnlMasaBilgi.ResumeLayout(False)
        Me.pnlMasaBilgi.PerformLayout()
        CType(Me.picSperator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDvgListe.ResumeLayout(False)
        CType(Me.dgvUrunler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOrtaKategoriler.ResumeLayout(False)
        Me.pnlSagUrunler.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmsAdisyonKalem As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents tsmiAdetDegistir As ToolStripMenuItem
    Friend WithEvents tsmiIkramEt As ToolStripMenuItem
    Friend WithEvents tsmiIptalEt As ToolStripMenuItem
    Friend WithEvents tsmiNormaleCevir As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents tsmiSatiriSil As ToolStripMenuItem
    Friend WithEvents btnHesabiKapat As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents pnlSolAdisyon As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlOrtaKategoriler As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlSagUrunler As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel1 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents pnlMasaBilgi As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlDvgListe As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblToplamTutar As Label
    Friend WithEvents lblAcilisTarihi As Label
    Friend WithEvents lblMasaAdi As Label
    Friend WithEvents dgvUrunler As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents pnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox2 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents pnlButtonContainer As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents flpUrunler As FlowLayoutPanel
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents picSperator As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
