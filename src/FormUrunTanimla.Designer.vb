<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUrunTanimla
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If

                If PicResimSol.Image IsNot Nothing AndAlso
                   PicResimSol.Image IsNot defaultImage Then
                    PicResimSol.Image.Dispose()
                End If

                ' DGV'lerdeki veri kaynaklarını temizle
                If DgvUrunler IsNot Nothing Then
                    DgvUrunler.DataSource = Nothing
                End If
                If dgvKategoriler IsNot Nothing Then
                    dgvKategoriler.DataSource = Nothing
                End If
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUrunTanimla))
        Me.txtUrunAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtFiyat = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGuncelle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.txtAra = New Guna.UI2.WinForms.Guna2TextBox()
        Me.cmbKategori = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnKategoriEkle = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.txtYeniKategori = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnGuncelleKategori = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnSilKategori = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnResimEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnResimSil = New Guna.UI2.WinForms.Guna2Button()
        Me.DgvUrunler = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.dgvKategoriler = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.PicResimSol = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.BtnTemizle = New Guna.UI2.WinForms.Guna2Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.PnlSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlKontrolSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.TlpSolUst = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlSolAlt = New Guna.UI2.WinForms.Guna2Panel()
        Me.EfektSol = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblYeniUrunEklemeBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.PnlOrta = New Guna.UI2.WinForms.Guna2Panel()
        Me.PicEfektOrta = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.FlpOrta = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblUrunBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.PicEfektSag = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlSag = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlSagAlt = New Guna.UI2.WinForms.Guna2Panel()
        Me.LblKategoriLisesiBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.PicEfekSagAlt = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlSagUst = New Guna.UI2.WinForms.Guna2Panel()
        Me.flpKategoriButonlari = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblKaegoriBaslik = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        CType(Me.DgvUrunler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvKategoriler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicResimSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSol.SuspendLayout()
        Me.PnlKontrolSol.SuspendLayout()
        Me.TlpSolUst.SuspendLayout()
        Me.PnlSolAlt.SuspendLayout()
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOrta.SuspendLayout()
        CType(Me.PicEfektOrta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlpOrta.SuspendLayout()
        CType(Me.PicEfektSag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSag.SuspendLayout()
        Me.PnlSagAlt.SuspendLayout()
        CType(Me.PicEfekSagAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSagUst.SuspendLayout()
        Me.flpKategoriButonlari.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtUrunAdi
        '
        Me.txtUrunAdi.BackColor = System.Drawing.Color.Transparent
        Me.txtUrunAdi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtUrunAdi.BorderRadius = 8
        Me.txtUrunAdi.CustomizableEdges = CustomizableEdges1
        Me.txtUrunAdi.DefaultText = ""
        Me.txtUrunAdi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtUrunAdi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtUrunAdi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtUrunAdi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtUrunAdi.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtUrunAdi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUrunAdi.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtUrunAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUrunAdi.IconLeft = My.Resources.Resources.barcode
        Me.txtUrunAdi.Location = New System.Drawing.Point(6, 46)
        Me.txtUrunAdi.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUrunAdi.Name = "txtUrunAdi"
        Me.txtUrunAdi.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUrunAdi.PlaceholderText = "Ürün adını giriniz"
        Me.txtUrunAdi.SelectedText = ""
        Me.txtUrunAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.txtUrunAdi.Size = New System.Drawing.Size(200, 36)
        Me.txtUrunAdi.TabIndex = 2
        '
        'txtFiyat
        '
        Me.txtFiyat.BackColor = System.Drawing.Color.Transparent
        Me.txtFiyat.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFiyat.BorderRadius = 8
        Me.txtFiyat.CustomizableEdges = CustomizableEdges3
        Me.txtFiyat.DefaultText = ""
        Me.txtFiyat.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFiyat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFiyat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFiyat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFiyat.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtFiyat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFiyat.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtFiyat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFiyat.IconLeft = My.Resources.Resources.lira
        Me.txtFiyat.Location = New System.Drawing.Point(6, 88)
        Me.txtFiyat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFiyat.Name = "txtFiyat"
        Me.txtFiyat.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFiyat.PlaceholderText = "Ürün fiyatını giriniz"
        Me.txtFiyat.SelectedText = ""
        Me.txtFiyat.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.txtFiyat.Size = New System.Drawing.Size(200, 36)
        Me.txtFiyat.TabIndex = 3
        '
        'btnEkle
        '
        Me.btnEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnEkle.BorderRadius = 5
        Me.btnEkle.BorderThickness = 2
        Me.btnEkle.CustomizableEdges = CustomizableEdges5
        Me.btnEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEkle.ForeColor = System.Drawing.Color.White
        Me.btnEkle.Image = My.Resources.Resources.btnKayit
        Me.btnEkle.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnEkle.Location = New System.Drawing.Point(103, 3)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.ShadowDecoration.Color = System.Drawing.Color.White
        CustomizableEdges6.BottomLeft = False
        CustomizableEdges6.BottomRight = False
        Me.btnEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnEkle.ShadowDecoration.Shadow = New System.Windows.Forms.Padding(5, 5, 20, 5)
        Me.btnEkle.Size = New System.Drawing.Size(94, 76)
        Me.btnEkle.TabIndex = 4
        '
        'btnGuncelle
        '
        Me.btnGuncelle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGuncelle.BorderRadius = 5
        Me.btnGuncelle.BorderThickness = 2
        Me.btnGuncelle.CustomizableEdges = CustomizableEdges7
        Me.btnGuncelle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGuncelle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnGuncelle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnGuncelle.ForeColor = System.Drawing.Color.White
        Me.btnGuncelle.Image = My.Resources.Resources.loading_arrow
        Me.btnGuncelle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnGuncelle.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnGuncelle.Location = New System.Drawing.Point(125, 3)
        Me.btnGuncelle.Name = "btnGuncelle"
        Me.btnGuncelle.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnGuncelle.Size = New System.Drawing.Size(147, 51)
        Me.btnGuncelle.TabIndex = 5
        Me.btnGuncelle.Text = "Ürün Güncelle"
        Me.btnGuncelle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSil
        '
        Me.btnSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSil.BorderRadius = 5
        Me.btnSil.BorderThickness = 2
        Me.btnSil.CustomizableEdges = CustomizableEdges9
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.Image = My.Resources.Resources.delete
        Me.btnSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnSil.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnSil.Location = New System.Drawing.Point(278, 3)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnSil.Size = New System.Drawing.Size(105, 51)
        Me.btnSil.TabIndex = 5
        Me.btnSil.Text = "Ürün Sil"
        Me.btnSil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAra
        '
        Me.txtAra.BackColor = System.Drawing.Color.Transparent
        Me.txtAra.BorderRadius = 10
        Me.txtAra.BorderThickness = 0
        Me.txtAra.CustomizableEdges = CustomizableEdges11
        Me.txtAra.DefaultText = ""
        Me.txtAra.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtAra.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtAra.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAra.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAra.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtAra.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAra.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAra.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAra.IconLeft = My.Resources.Resources.search
        Me.txtAra.IconLeftSize = New System.Drawing.Size(25, 25)
        Me.txtAra.Location = New System.Drawing.Point(259, 36)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAra.PlaceholderText = "Ürün Ara..."
        Me.txtAra.SelectedText = ""
        Me.txtAra.ShadowDecoration.BorderRadius = 10
        Me.txtAra.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtAra.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtAra.ShadowDecoration.Enabled = True
        Me.txtAra.Size = New System.Drawing.Size(464, 36)
        Me.txtAra.TabIndex = 7
        '
        'cmbKategori
        '
        Me.cmbKategori.BackColor = System.Drawing.Color.Transparent
        Me.cmbKategori.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbKategori.BorderRadius = 8
        Me.cmbKategori.CustomizableEdges = CustomizableEdges13
        Me.cmbKategori.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKategori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKategori.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.cmbKategori.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKategori.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKategori.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbKategori.ForeColor = System.Drawing.Color.White
        Me.cmbKategori.ItemHeight = 30
        Me.cmbKategori.Location = New System.Drawing.Point(6, 3)
        Me.cmbKategori.Name = "cmbKategori"
        Me.cmbKategori.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.cmbKategori.Size = New System.Drawing.Size(200, 36)
        Me.cmbKategori.TabIndex = 1
        '
        'btnKategoriEkle
        '
        Me.btnKategoriEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKategoriEkle.BorderRadius = 8
        Me.btnKategoriEkle.BorderThickness = 1
        Me.btnKategoriEkle.CustomizableEdges = CustomizableEdges15
        Me.btnKategoriEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKategoriEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnKategoriEkle.FillColor2 = System.Drawing.Color.Empty
        Me.btnKategoriEkle.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btnKategoriEkle.ForeColor = System.Drawing.Color.White
        Me.btnKategoriEkle.Image = My.Resources.Resources.btnKayit
        Me.btnKategoriEkle.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnKategoriEkle.Location = New System.Drawing.Point(143, 3)
        Me.btnKategoriEkle.Name = "btnKategoriEkle"
        Me.btnKategoriEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.btnKategoriEkle.Size = New System.Drawing.Size(64, 64)
        Me.btnKategoriEkle.TabIndex = 11
        '
        'txtYeniKategori
        '
        Me.txtYeniKategori.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtYeniKategori.BorderRadius = 8
        Me.txtYeniKategori.CustomizableEdges = CustomizableEdges17
        Me.txtYeniKategori.DefaultText = ""
        Me.txtYeniKategori.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtYeniKategori.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtYeniKategori.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtYeniKategori.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYeniKategori.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtYeniKategori.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYeniKategori.IconLeft = My.Resources.Resources.categories
        Me.txtYeniKategori.Location = New System.Drawing.Point(8, 4)
        Me.txtYeniKategori.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYeniKategori.Name = "txtYeniKategori"
        Me.txtYeniKategori.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtYeniKategori.PlaceholderText = "Yeni kategori adı"
        Me.txtYeniKategori.SelectedText = ""
        Me.txtYeniKategori.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.txtYeniKategori.Size = New System.Drawing.Size(200, 36)
        Me.txtYeniKategori.TabIndex = 10
        '
        'btnGuncelleKategori
        '
        Me.btnGuncelleKategori.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGuncelleKategori.BorderRadius = 8
        Me.btnGuncelleKategori.BorderThickness = 1
        Me.btnGuncelleKategori.CustomizableEdges = CustomizableEdges19
        Me.btnGuncelleKategori.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGuncelleKategori.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnGuncelleKategori.FillColor2 = System.Drawing.Color.Empty
        Me.btnGuncelleKategori.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btnGuncelleKategori.ForeColor = System.Drawing.Color.White
        Me.btnGuncelleKategori.Image = My.Resources.Resources.BtnGuncelle
        Me.btnGuncelleKategori.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnGuncelleKategori.Location = New System.Drawing.Point(73, 3)
        Me.btnGuncelleKategori.Name = "btnGuncelleKategori"
        Me.btnGuncelleKategori.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.btnGuncelleKategori.Size = New System.Drawing.Size(64, 64)
        Me.btnGuncelleKategori.TabIndex = 12
        Me.btnGuncelleKategori.Tile = True
        '
        'btnSilKategori
        '
        Me.btnSilKategori.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSilKategori.BorderRadius = 8
        Me.btnSilKategori.BorderThickness = 1
        Me.btnSilKategori.CustomizableEdges = CustomizableEdges21
        Me.btnSilKategori.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSilKategori.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnSilKategori.FillColor2 = System.Drawing.Color.Empty
        Me.btnSilKategori.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btnSilKategori.ForeColor = System.Drawing.Color.White
        Me.btnSilKategori.Image = My.Resources.Resources.BtnSil
        Me.btnSilKategori.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnSilKategori.Location = New System.Drawing.Point(3, 3)
        Me.btnSilKategori.Name = "btnSilKategori"
        Me.btnSilKategori.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.btnSilKategori.Size = New System.Drawing.Size(64, 64)
        Me.btnSilKategori.TabIndex = 13
        '
        'btnResimEkle
        '
        Me.btnResimEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnResimEkle.BorderRadius = 5
        Me.btnResimEkle.BorderThickness = 2
        Me.btnResimEkle.CustomizableEdges = CustomizableEdges23
        Me.btnResimEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnResimEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnResimEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnResimEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnResimEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnResimEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnResimEkle.ForeColor = System.Drawing.Color.White
        Me.btnResimEkle.Image = My.Resources.Resources.Resimekle
        Me.btnResimEkle.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnResimEkle.Location = New System.Drawing.Point(3, 3)
        Me.btnResimEkle.Name = "btnResimEkle"
        Me.btnResimEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.btnResimEkle.Size = New System.Drawing.Size(94, 76)
        Me.btnResimEkle.TabIndex = 7
        '
        'btnResimSil
        '
        Me.btnResimSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnResimSil.BorderRadius = 5
        Me.btnResimSil.BorderThickness = 2
        Me.btnResimSil.CustomizableEdges = CustomizableEdges25
        Me.btnResimSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnResimSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnResimSil.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnResimSil.ForeColor = System.Drawing.Color.White
        Me.btnResimSil.Image = My.Resources.Resources.ResimSil
        Me.btnResimSil.ImageOffset = New System.Drawing.Point(0, -5)
        Me.btnResimSil.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnResimSil.Location = New System.Drawing.Point(86, 170)
        Me.btnResimSil.Name = "btnResimSil"
        Me.btnResimSil.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.btnResimSil.Size = New System.Drawing.Size(43, 51)
        Me.btnResimSil.TabIndex = 9
        Me.btnResimSil.Text = "Sil"
        Me.btnResimSil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnResimSil.TextOffset = New System.Drawing.Point(-1, 15)
        '
        'DgvUrunler
        '
        Me.DgvUrunler.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvUrunler.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvUrunler.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvUrunler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvUrunler.ColumnHeadersHeight = 35
        Me.DgvUrunler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvUrunler.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgvUrunler.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvUrunler.Location = New System.Drawing.Point(3, 44)
        Me.DgvUrunler.Name = "DgvUrunler"
        Me.DgvUrunler.ReadOnly = True
        Me.DgvUrunler.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvUrunler.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvUrunler.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgvUrunler.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvUrunler.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.RowTemplate.Height = 35
        Me.DgvUrunler.Size = New System.Drawing.Size(449, 362)
        Me.DgvUrunler.TabIndex = 28
        Me.DgvUrunler.Theme = CType(13, Guna.UI2.WinForms.Enums.DataGridViewPresetThemes)
        Me.DgvUrunler.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvUrunler.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgvUrunler.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvUrunler.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DgvUrunler.ThemeStyle.HeaderStyle.Height = 35
        Me.DgvUrunler.ThemeStyle.ReadOnly = True
        Me.DgvUrunler.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DgvUrunler.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DgvUrunler.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.RowsStyle.Height = 35
        Me.DgvUrunler.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DgvUrunler.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'dgvKategoriler
        '
        Me.dgvKategoriler.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvKategoriler.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvKategoriler.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKategoriler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvKategoriler.ColumnHeadersHeight = 35
        Me.dgvKategoriler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvKategoriler.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvKategoriler.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvKategoriler.Location = New System.Drawing.Point(22, 219)
        Me.dgvKategoriler.Name = "dgvKategoriler"
        Me.dgvKategoriler.ReadOnly = True
        Me.dgvKategoriler.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKategoriler.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvKategoriler.RowHeadersVisible = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvKategoriler.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvKategoriler.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.Size = New System.Drawing.Size(190, 289)
        Me.dgvKategoriler.TabIndex = 30
        Me.dgvKategoriler.Theme = CType(13, Guna.UI2.WinForms.Enums.DataGridViewPresetThemes)
        Me.dgvKategoriler.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvKategoriler.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvKategoriler.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvKategoriler.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvKategoriler.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvKategoriler.ThemeStyle.ReadOnly = True
        Me.dgvKategoriler.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvKategoriler.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dgvKategoriler.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.RowsStyle.Height = 25
        Me.dgvKategoriler.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvKategoriler.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'PicResimSol
        '
        Me.PicResimSol.BackColor = System.Drawing.Color.Transparent
        Me.PicResimSol.BorderRadius = 5
        Me.PicResimSol.CustomizableEdges = CustomizableEdges27
        Me.PicResimSol.ErrorImage = My.Resources.Resources.resimyok
        Me.PicResimSol.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PicResimSol.Image = My.Resources.Resources.NoFoto
        Me.PicResimSol.ImageRotate = 0!
        Me.PicResimSol.Location = New System.Drawing.Point(12, 11)
        Me.PicResimSol.Name = "PicResimSol"
        Me.PicResimSol.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.PicResimSol.Size = New System.Drawing.Size(194, 150)
        Me.PicResimSol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicResimSol.TabIndex = 15
        Me.PicResimSol.TabStop = False
        '
        'BtnTemizle
        '
        Me.BtnTemizle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnTemizle.BorderRadius = 5
        Me.BtnTemizle.BorderThickness = 2
        Me.BtnTemizle.CustomizableEdges = CustomizableEdges29
        Me.BtnTemizle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnTemizle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnTemizle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnTemizle.ForeColor = System.Drawing.Color.White
        Me.BtnTemizle.Image = My.Resources.Resources.reload
        Me.BtnTemizle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnTemizle.ImageSize = New System.Drawing.Size(35, 35)
        Me.BtnTemizle.Location = New System.Drawing.Point(3, 3)
        Me.BtnTemizle.Name = "BtnTemizle"
        Me.BtnTemizle.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.BtnTemizle.Size = New System.Drawing.Size(116, 51)
        Me.BtnTemizle.TabIndex = 6
        Me.BtnTemizle.Text = "Yeni Kayit"
        Me.BtnTemizle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges31
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.PnlTop.Size = New System.Drawing.Size(983, 30)
        Me.PnlTop.TabIndex = 26
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges33
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(941, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 30)
        Me.Guna2ControlBox1.TabIndex = 26
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.BorderRadius = 5
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges35
        Me.Guna2PictureBox1.Image = My.Resources.Resources.UrunAyarlari
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 23
        Me.Guna2PictureBox1.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFormEtiket.Location = New System.Drawing.Point(29, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(125, 15)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Yeni Ürün Kayıt Formu"
        '
        'PnlSol
        '
        Me.PnlSol.BackColor = System.Drawing.Color.Transparent
        Me.PnlSol.BorderRadius = 30
        Me.PnlSol.Controls.Add(Me.PnlKontrolSol)
        Me.PnlSol.Controls.Add(Me.PnlSolAlt)
        Me.PnlSol.Controls.Add(Me.EfektSol)
        Me.PnlSol.Controls.Add(Me.lblYeniUrunEklemeBaslik)
        Me.PnlSol.CustomizableEdges = CustomizableEdges37
        Me.PnlSol.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSol.Location = New System.Drawing.Point(12, 36)
        Me.PnlSol.Name = "PnlSol"
        Me.PnlSol.ShadowDecoration.BorderRadius = 20
        Me.PnlSol.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlSol.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.PnlSol.ShadowDecoration.Enabled = True
        Me.PnlSol.Size = New System.Drawing.Size(235, 527)
        Me.PnlSol.TabIndex = 27
        '
        'PnlKontrolSol
        '
        Me.PnlKontrolSol.BackColor = System.Drawing.Color.Transparent
        Me.PnlKontrolSol.BorderRadius = 20
        Me.PnlKontrolSol.Controls.Add(Me.txtFiyat)
        Me.PnlKontrolSol.Controls.Add(Me.TlpSolUst)
        Me.PnlKontrolSol.Controls.Add(Me.cmbKategori)
        Me.PnlKontrolSol.Controls.Add(Me.txtUrunAdi)
        Me.PnlKontrolSol.CustomizableEdges = CustomizableEdges39
        Me.PnlKontrolSol.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlKontrolSol.Location = New System.Drawing.Point(13, 54)
        Me.PnlKontrolSol.Name = "PnlKontrolSol"
        Me.PnlKontrolSol.ShadowDecoration.BorderRadius = 20
        Me.PnlKontrolSol.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlKontrolSol.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.PnlKontrolSol.ShadowDecoration.Enabled = True
        Me.PnlKontrolSol.Size = New System.Drawing.Size(211, 222)
        Me.PnlKontrolSol.TabIndex = 8
        '
        'TlpSolUst
        '
        Me.TlpSolUst.ColumnCount = 2
        Me.TlpSolUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpSolUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpSolUst.Controls.Add(Me.btnEkle, 1, 0)
        Me.TlpSolUst.Controls.Add(Me.btnResimEkle, 0, 0)
        Me.TlpSolUst.Location = New System.Drawing.Point(6, 131)
        Me.TlpSolUst.Name = "TlpSolUst"
        Me.TlpSolUst.RowCount = 1
        Me.TlpSolUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpSolUst.Size = New System.Drawing.Size(200, 84)
        Me.TlpSolUst.TabIndex = 0
        '
        'PnlSolAlt
        '
        Me.PnlSolAlt.BackColor = System.Drawing.Color.Transparent
        Me.PnlSolAlt.BorderRadius = 20
        Me.PnlSolAlt.Controls.Add(Me.PicResimSol)
        Me.PnlSolAlt.Controls.Add(Me.btnResimSil)
        Me.PnlSolAlt.CustomizableEdges = CustomizableEdges41
        Me.PnlSolAlt.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSolAlt.Location = New System.Drawing.Point(13, 282)
        Me.PnlSolAlt.Name = "PnlSolAlt"
        Me.PnlSolAlt.ShadowDecoration.BorderRadius = 30
        Me.PnlSolAlt.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlSolAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.PnlSolAlt.ShadowDecoration.Enabled = True
        Me.PnlSolAlt.Size = New System.Drawing.Size(213, 233)
        Me.PnlSolAlt.TabIndex = 9
        '
        'EfektSol
        '
        Me.EfektSol.CustomizableEdges = CustomizableEdges43
        Me.EfektSol.Image = My.Resources.Resources.speratorefeckt
        Me.EfektSol.ImageRotate = 0!
        Me.EfektSol.Location = New System.Drawing.Point(17, 44)
        Me.EfektSol.Name = "EfektSol"
        Me.EfektSol.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.EfektSol.Size = New System.Drawing.Size(200, 22)
        Me.EfektSol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSol.TabIndex = 15
        Me.EfektSol.TabStop = False
        '
        'lblYeniUrunEklemeBaslik
        '
        Me.lblYeniUrunEklemeBaslik.BackColor = System.Drawing.Color.Transparent
        Me.lblYeniUrunEklemeBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYeniUrunEklemeBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblYeniUrunEklemeBaslik.Location = New System.Drawing.Point(33, 17)
        Me.lblYeniUrunEklemeBaslik.Name = "lblYeniUrunEklemeBaslik"
        Me.lblYeniUrunEklemeBaslik.Size = New System.Drawing.Size(171, 23)
        Me.lblYeniUrunEklemeBaslik.TabIndex = 0
        Me.lblYeniUrunEklemeBaslik.Text = "Ürün İşlemleri" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Panosu"
        '
        'PnlOrta
        '
        Me.PnlOrta.BackColor = System.Drawing.Color.Transparent
        Me.PnlOrta.BorderRadius = 30
        Me.PnlOrta.Controls.Add(Me.DgvUrunler)
        Me.PnlOrta.Controls.Add(Me.PicEfektOrta)
        Me.PnlOrta.Controls.Add(Me.FlpOrta)
        Me.PnlOrta.Controls.Add(Me.lblUrunBaslik)
        Me.PnlOrta.CustomizableEdges = CustomizableEdges45
        Me.PnlOrta.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlOrta.Location = New System.Drawing.Point(259, 82)
        Me.PnlOrta.Name = "PnlOrta"
        Me.PnlOrta.ShadowDecoration.BorderRadius = 30
        Me.PnlOrta.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.PnlOrta.ShadowDecoration.Enabled = True
        Me.PnlOrta.Size = New System.Drawing.Size(464, 481)
        Me.PnlOrta.TabIndex = 29
        '
        'PicEfektOrta
        '
        Me.PicEfektOrta.CustomizableEdges = CustomizableEdges47
        Me.PicEfektOrta.Image = My.Resources.Resources.speratorefeckt
        Me.PicEfektOrta.ImageRotate = 0!
        Me.PicEfektOrta.Location = New System.Drawing.Point(134, 32)
        Me.PicEfektOrta.Name = "PicEfektOrta"
        Me.PicEfektOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.PicEfektOrta.Size = New System.Drawing.Size(200, 22)
        Me.PicEfektOrta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfektOrta.TabIndex = 16
        Me.PicEfektOrta.TabStop = False
        '
        'FlpOrta
        '
        Me.FlpOrta.Controls.Add(Me.BtnTemizle)
        Me.FlpOrta.Controls.Add(Me.btnGuncelle)
        Me.FlpOrta.Controls.Add(Me.btnSil)
        Me.FlpOrta.Location = New System.Drawing.Point(62, 412)
        Me.FlpOrta.Name = "FlpOrta"
        Me.FlpOrta.Size = New System.Drawing.Size(386, 57)
        Me.FlpOrta.TabIndex = 29
        '
        'lblUrunBaslik
        '
        Me.lblUrunBaslik.BackColor = System.Drawing.Color.Transparent
        Me.lblUrunBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblUrunBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblUrunBaslik.Location = New System.Drawing.Point(181, 3)
        Me.lblUrunBaslik.Name = "lblUrunBaslik"
        Me.lblUrunBaslik.Size = New System.Drawing.Size(112, 23)
        Me.lblUrunBaslik.TabIndex = 16
        Me.lblUrunBaslik.Text = "Ürünler Listesi"
        '
        'PicEfektSag
        '
        Me.PicEfektSag.CustomizableEdges = CustomizableEdges49
        Me.PicEfektSag.Image = My.Resources.Resources.speratorefeckt
        Me.PicEfektSag.ImageRotate = 0!
        Me.PicEfektSag.Location = New System.Drawing.Point(15, 44)
        Me.PicEfektSag.Name = "PicEfektSag"
        Me.PicEfektSag.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.PicEfektSag.Size = New System.Drawing.Size(200, 22)
        Me.PicEfektSag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfektSag.TabIndex = 16
        Me.PicEfektSag.TabStop = False
        '
        'PnlSag
        '
        Me.PnlSag.BackColor = System.Drawing.Color.Transparent
        Me.PnlSag.BorderRadius = 30
        Me.PnlSag.Controls.Add(Me.dgvKategoriler)
        Me.PnlSag.Controls.Add(Me.PnlSagAlt)
        Me.PnlSag.Controls.Add(Me.PnlSagUst)
        Me.PnlSag.Controls.Add(Me.lblKaegoriBaslik)
        Me.PnlSag.Controls.Add(Me.PicEfektSag)
        Me.PnlSag.CustomizableEdges = CustomizableEdges51
        Me.PnlSag.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSag.Location = New System.Drawing.Point(736, 36)
        Me.PnlSag.Name = "PnlSag"
        Me.PnlSag.ShadowDecoration.BorderRadius = 30
        Me.PnlSag.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlSag.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.PnlSag.ShadowDecoration.Enabled = True
        Me.PnlSag.Size = New System.Drawing.Size(235, 527)
        Me.PnlSag.TabIndex = 30
        '
        'PnlSagAlt
        '
        Me.PnlSagAlt.BackColor = System.Drawing.Color.Transparent
        Me.PnlSagAlt.BorderRadius = 20
        Me.PnlSagAlt.Controls.Add(Me.LblKategoriLisesiBaslik)
        Me.PnlSagAlt.Controls.Add(Me.PicEfekSagAlt)
        Me.PnlSagAlt.CustomizableEdges = CustomizableEdges53
        Me.PnlSagAlt.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSagAlt.Location = New System.Drawing.Point(11, 183)
        Me.PnlSagAlt.Name = "PnlSagAlt"
        Me.PnlSagAlt.ShadowDecoration.BorderRadius = 20
        Me.PnlSagAlt.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlSagAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.PnlSagAlt.ShadowDecoration.Enabled = True
        Me.PnlSagAlt.Size = New System.Drawing.Size(215, 327)
        Me.PnlSagAlt.TabIndex = 32
        '
        'LblKategoriLisesiBaslik
        '
        Me.LblKategoriLisesiBaslik.BackColor = System.Drawing.Color.Transparent
        Me.LblKategoriLisesiBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblKategoriLisesiBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblKategoriLisesiBaslik.Location = New System.Drawing.Point(44, 4)
        Me.LblKategoriLisesiBaslik.Name = "LblKategoriLisesiBaslik"
        Me.LblKategoriLisesiBaslik.Size = New System.Drawing.Size(119, 23)
        Me.LblKategoriLisesiBaslik.TabIndex = 34
        Me.LblKategoriLisesiBaslik.Text = "Kategori Listesi"
        '
        'PicEfekSagAlt
        '
        Me.PicEfekSagAlt.CustomizableEdges = CustomizableEdges55
        Me.PicEfekSagAlt.Image = My.Resources.Resources.isikefek2
        Me.PicEfekSagAlt.ImageRotate = 0!
        Me.PicEfekSagAlt.Location = New System.Drawing.Point(12, 23)
        Me.PicEfekSagAlt.Name = "PicEfekSagAlt"
        Me.PicEfekSagAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.PicEfekSagAlt.Size = New System.Drawing.Size(200, 17)
        Me.PicEfekSagAlt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfekSagAlt.TabIndex = 31
        Me.PicEfekSagAlt.TabStop = False
        '
        'PnlSagUst
        '
        Me.PnlSagUst.BackColor = System.Drawing.Color.Transparent
        Me.PnlSagUst.BorderRadius = 20
        Me.PnlSagUst.Controls.Add(Me.flpKategoriButonlari)
        Me.PnlSagUst.Controls.Add(Me.txtYeniKategori)
        Me.PnlSagUst.CustomizableEdges = CustomizableEdges57
        Me.PnlSagUst.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSagUst.Location = New System.Drawing.Point(11, 53)
        Me.PnlSagUst.Name = "PnlSagUst"
        Me.PnlSagUst.ShadowDecoration.BorderRadius = 20
        Me.PnlSagUst.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlSagUst.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        Me.PnlSagUst.ShadowDecoration.Enabled = True
        Me.PnlSagUst.Size = New System.Drawing.Size(215, 124)
        Me.PnlSagUst.TabIndex = 31
        '
        'flpKategoriButonlari
        '
        Me.flpKategoriButonlari.Controls.Add(Me.btnSilKategori)
        Me.flpKategoriButonlari.Controls.Add(Me.btnGuncelleKategori)
        Me.flpKategoriButonlari.Controls.Add(Me.btnKategoriEkle)
        Me.flpKategoriButonlari.Location = New System.Drawing.Point(5, 46)
        Me.flpKategoriButonlari.Name = "flpKategoriButonlari"
        Me.flpKategoriButonlari.Size = New System.Drawing.Size(210, 75)
        Me.flpKategoriButonlari.TabIndex = 30
        '
        'lblKaegoriBaslik
        '
        Me.lblKaegoriBaslik.BackColor = System.Drawing.Color.Transparent
        Me.lblKaegoriBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKaegoriBaslik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKaegoriBaslik.Location = New System.Drawing.Point(19, 17)
        Me.lblKaegoriBaslik.Name = "lblKaegoriBaslik"
        Me.lblKaegoriBaslik.Size = New System.Drawing.Size(193, 23)
        Me.lblKaegoriBaslik.TabIndex = 30
        Me.lblKaegoriBaslik.Text = "Kategori İşlemler Panosu"
        '
        'Guna2BorderlessForm1
        '
        Me.Guna2BorderlessForm1.AnimateWindow = True
        Me.Guna2BorderlessForm1.BorderRadius = 20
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
        'FormUrunTanimla
        '
        Me.AcceptButton = Me.btnEkle
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(983, 575)
        Me.Controls.Add(Me.PnlSag)
        Me.Controls.Add(Me.PnlOrta)
        Me.Controls.Add(Me.PnlSol)
        Me.Controls.Add(Me.txtAra)
        Me.Controls.Add(Me.PnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormUrunTanimla"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ürün Tanımlama Formu"
        CType(Me.DgvUrunler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvKategoriler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicResimSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSol.ResumeLayout(False)
        Me.PnlSol.PerformLayout()
        Me.PnlKontrolSol.ResumeLayout(False)
        Me.TlpSolUst.ResumeLayout(False)
        Me.PnlSolAlt.ResumeLayout(False)
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOrta.ResumeLayout(False)
        Me.PnlOrta.PerformLayout()
        CType(Me.PicEfektOrta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlpOrta.ResumeLayout(False)
        CType(Me.PicEfektSag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSag.ResumeLayout(False)
        Me.PnlSag.PerformLayout()
        Me.PnlSagAlt.ResumeLayout(False)
        Me.PnlSagAlt.PerformLayout()
        CType(Me.PicEfekSagAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSagUst.ResumeLayout(False)
        Me.flpKategoriButonlari.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtUrunAdi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtFiyat As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnGuncelle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtAra As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents cmbKategori As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnKategoriEkle As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents txtYeniKategori As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnGuncelleKategori As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnSilKategori As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnResimEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnResimSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents PnlSol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblYeniUrunEklemeBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PnlKontrolSol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents EfektSol As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlSolAlt As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents DgvUrunler As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents PnlOrta As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlSag As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents FlpOrta As FlowLayoutPanel
    Friend WithEvents PicEfektSag As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblUrunBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PnlSagUst As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblKaegoriBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PicEfektOrta As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlSagAlt As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents LblKategoriLisesiBaslik As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents dgvKategoriler As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents TlpSolUst As TableLayoutPanel
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents PicResimSol As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents BtnTemizle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents flpKategoriButonlari As FlowLayoutPanel
    Friend WithEvents PicEfekSagAlt As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
