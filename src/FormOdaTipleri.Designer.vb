<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormOdaTipleri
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOdaTipleri))
        Me.txtTipAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtTabanFiyat = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtKapasite = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtEkstraYetiskin = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtCocukUcreti = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnTemizle = New Guna.UI2.WinForms.Guna2Button()
        Me.txtStandartKisi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.pnlSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlKontol = New Guna.UI2.WinForms.Guna2Panel()
        Me.TlpMaxBebek = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2PictureBox6 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblMaxBebekBaslik = New System.Windows.Forms.Label()
        Me.txtMaxBebek = New Guna.UI2.WinForms.Guna2TextBox()
        Me.TlpStandartKisi = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2PictureBox4 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TlpTipAdi = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PicEfekSagAlt = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.TlpEktraCocuk = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2PictureBox3 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TlpTabanFiyat = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2PictureBox7 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TlpEksraYetiskin = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2PictureBox5 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TlpOdaKapasitesi = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblBaslikEkle = New System.Windows.Forms.Label()
        Me.EfektSol = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlSag = New Guna.UI2.WinForms.Guna2Panel()
        Me.dgvOdaTipleri = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.lblBaslikListe = New System.Windows.Forms.Label()
        Me.EfektSag = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.pnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.PnlButonlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2vSeparator3 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2vSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2vSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.BtnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGuncelle = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.pnlSol.SuspendLayout()
        Me.PnlKontol.SuspendLayout()
        Me.TlpMaxBebek.SuspendLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpStandartKisi.SuspendLayout()
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTipAdi.SuspendLayout()
        CType(Me.PicEfekSagAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpEktraCocuk.SuspendLayout()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTabanFiyat.SuspendLayout()
        CType(Me.Guna2PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpEksraYetiskin.SuspendLayout()
        CType(Me.Guna2PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpOdaKapasitesi.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSag.SuspendLayout()
        CType(Me.dgvOdaTipleri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EfektSag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlButonlar.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTipAdi
        '
        Me.txtTipAdi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtTipAdi.BorderRadius = 5
        Me.txtTipAdi.CustomizableEdges = CustomizableEdges11
        Me.txtTipAdi.DefaultText = ""
        Me.txtTipAdi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTipAdi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTipAdi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTipAdi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTipAdi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtTipAdi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTipAdi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTipAdi.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTipAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTipAdi.IconLeft = My.Resources.Resources.OdaTipi
        Me.txtTipAdi.Location = New System.Drawing.Point(3, 32)
        Me.txtTipAdi.Name = "txtTipAdi"
        Me.txtTipAdi.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtTipAdi.PlaceholderText = "Yani oda tipi adı giriniz"
        Me.txtTipAdi.SelectedText = ""
        Me.txtTipAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtTipAdi.Size = New System.Drawing.Size(194, 33)
        Me.txtTipAdi.TabIndex = 1
        '
        'txtTabanFiyat
        '
        Me.txtTabanFiyat.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtTabanFiyat.BorderRadius = 5
        Me.txtTabanFiyat.CustomizableEdges = CustomizableEdges13
        Me.txtTabanFiyat.DefaultText = ""
        Me.txtTabanFiyat.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTabanFiyat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTabanFiyat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTabanFiyat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTabanFiyat.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtTabanFiyat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTabanFiyat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTabanFiyat.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTabanFiyat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTabanFiyat.IconLeft = My.Resources.Resources.LiraGenelToplam
        Me.txtTabanFiyat.Location = New System.Drawing.Point(3, 32)
        Me.txtTabanFiyat.Name = "txtTabanFiyat"
        Me.txtTabanFiyat.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtTabanFiyat.PlaceholderText = "Taban fiyat giriniz"
        Me.txtTabanFiyat.SelectedText = ""
        Me.txtTabanFiyat.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.txtTabanFiyat.Size = New System.Drawing.Size(194, 33)
        Me.txtTabanFiyat.TabIndex = 2
        '
        'txtKapasite
        '
        Me.txtKapasite.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtKapasite.BorderRadius = 5
        Me.txtKapasite.CustomizableEdges = CustomizableEdges15
        Me.txtKapasite.DefaultText = ""
        Me.txtKapasite.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKapasite.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKapasite.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKapasite.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKapasite.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtKapasite.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKapasite.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtKapasite.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtKapasite.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKapasite.IconLeft = My.Resources.Resources.OdaKapasitesi
        Me.txtKapasite.Location = New System.Drawing.Point(3, 32)
        Me.txtKapasite.Name = "txtKapasite"
        Me.txtKapasite.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtKapasite.PlaceholderText = "Oda kapasitesi giriniz"
        Me.txtKapasite.SelectedText = ""
        Me.txtKapasite.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.txtKapasite.Size = New System.Drawing.Size(194, 33)
        Me.txtKapasite.TabIndex = 3
        '
        'txtEkstraYetiskin
        '
        Me.txtEkstraYetiskin.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtEkstraYetiskin.BorderRadius = 5
        Me.txtEkstraYetiskin.CustomizableEdges = CustomizableEdges17
        Me.txtEkstraYetiskin.DefaultText = ""
        Me.txtEkstraYetiskin.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtEkstraYetiskin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtEkstraYetiskin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEkstraYetiskin.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEkstraYetiskin.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtEkstraYetiskin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEkstraYetiskin.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEkstraYetiskin.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtEkstraYetiskin.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEkstraYetiskin.IconLeft = My.Resources.Resources.liraSatis
        Me.txtEkstraYetiskin.Location = New System.Drawing.Point(3, 32)
        Me.txtEkstraYetiskin.Name = "txtEkstraYetiskin"
        Me.txtEkstraYetiskin.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtEkstraYetiskin.PlaceholderText = "Extra yetişkin ücreti giriniz"
        Me.txtEkstraYetiskin.SelectedText = ""
        Me.txtEkstraYetiskin.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.txtEkstraYetiskin.Size = New System.Drawing.Size(194, 33)
        Me.txtEkstraYetiskin.TabIndex = 5
        '
        'txtCocukUcreti
        '
        Me.txtCocukUcreti.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtCocukUcreti.BorderRadius = 5
        Me.txtCocukUcreti.CustomizableEdges = CustomizableEdges19
        Me.txtCocukUcreti.DefaultText = ""
        Me.txtCocukUcreti.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtCocukUcreti.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCocukUcreti.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCocukUcreti.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCocukUcreti.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtCocukUcreti.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCocukUcreti.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCocukUcreti.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtCocukUcreti.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCocukUcreti.IconLeft = My.Resources.Resources.liraKonaklayan2
        Me.txtCocukUcreti.Location = New System.Drawing.Point(3, 32)
        Me.txtCocukUcreti.Name = "txtCocukUcreti"
        Me.txtCocukUcreti.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtCocukUcreti.PlaceholderText = "Extra Çocuk Ücreti giriniz"
        Me.txtCocukUcreti.SelectedText = ""
        Me.txtCocukUcreti.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.txtCocukUcreti.Size = New System.Drawing.Size(194, 33)
        Me.txtCocukUcreti.TabIndex = 6
        '
        'btnTemizle
        '
        Me.btnTemizle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTemizle.BorderRadius = 5
        Me.btnTemizle.CustomizableEdges = CustomizableEdges21
        Me.btnTemizle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTemizle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTemizle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTemizle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTemizle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnTemizle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTemizle.ForeColor = System.Drawing.Color.White
        Me.btnTemizle.Image = My.Resources.Resources.reload
        Me.btnTemizle.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnTemizle.Location = New System.Drawing.Point(263, 14)
        Me.btnTemizle.Name = "btnTemizle"
        Me.btnTemizle.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.btnTemizle.Size = New System.Drawing.Size(48, 48)
        Me.btnTemizle.TabIndex = 10
        '
        'txtStandartKisi
        '
        Me.txtStandartKisi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtStandartKisi.BorderRadius = 5
        Me.txtStandartKisi.CustomizableEdges = CustomizableEdges23
        Me.txtStandartKisi.DefaultText = ""
        Me.txtStandartKisi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtStandartKisi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtStandartKisi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStandartKisi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStandartKisi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtStandartKisi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStandartKisi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtStandartKisi.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtStandartKisi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStandartKisi.IconLeft = My.Resources.Resources.kisisayisi
        Me.txtStandartKisi.Location = New System.Drawing.Point(3, 32)
        Me.txtStandartKisi.Name = "txtStandartKisi"
        Me.txtStandartKisi.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtStandartKisi.PlaceholderText = "Standart kişi sayısı giriniz"
        Me.txtStandartKisi.SelectedText = ""
        Me.txtStandartKisi.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.txtStandartKisi.Size = New System.Drawing.Size(194, 33)
        Me.txtStandartKisi.TabIndex = 4
        '
        'pnlSol
        '
        Me.pnlSol.BackColor = System.Drawing.Color.Transparent
        Me.pnlSol.BorderRadius = 30
        Me.pnlSol.Controls.Add(Me.PnlKontol)
        Me.pnlSol.Controls.Add(Me.lblBaslikEkle)
        Me.pnlSol.Controls.Add(Me.EfektSol)
        Me.pnlSol.CustomizableEdges = CustomizableEdges1
        Me.pnlSol.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlSol.Location = New System.Drawing.Point(12, 36)
        Me.pnlSol.Name = "pnlSol"
        Me.pnlSol.ShadowDecoration.BorderRadius = 20
        Me.pnlSol.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.pnlSol.ShadowDecoration.Depth = 10
        Me.pnlSol.ShadowDecoration.Enabled = True
        Me.pnlSol.Size = New System.Drawing.Size(250, 585)
        Me.pnlSol.TabIndex = 12
        '
        'PnlKontol
        '
        Me.PnlKontol.BackColor = System.Drawing.Color.Transparent
        Me.PnlKontol.BorderRadius = 20
        Me.PnlKontol.Controls.Add(Me.TlpMaxBebek)
        Me.PnlKontol.Controls.Add(Me.TlpStandartKisi)
        Me.PnlKontol.Controls.Add(Me.TlpTipAdi)
        Me.PnlKontol.Controls.Add(Me.TlpEktraCocuk)
        Me.PnlKontol.Controls.Add(Me.TlpTabanFiyat)
        Me.PnlKontol.Controls.Add(Me.TlpEksraYetiskin)
        Me.PnlKontol.Controls.Add(Me.TlpOdaKapasitesi)
        Me.PnlKontol.CustomizableEdges = CustomizableEdges3
        Me.PnlKontol.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlKontol.Location = New System.Drawing.Point(19, 56)
        Me.PnlKontol.Name = "PnlKontol"
        Me.PnlKontol.ShadowDecoration.BorderRadius = 20
        Me.PnlKontol.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.PnlKontol.ShadowDecoration.Depth = 10
        Me.PnlKontol.ShadowDecoration.Enabled = True
        Me.PnlKontol.Size = New System.Drawing.Size(216, 518)
        Me.PnlKontol.TabIndex = 20
        '
        'TlpMaxBebek
        '
        Me.TlpMaxBebek.ColumnCount = 1
        Me.TlpMaxBebek.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMaxBebek.Controls.Add(Me.Guna2PictureBox6, 0, 1)
        Me.TlpMaxBebek.Controls.Add(Me.lblMaxBebekBaslik, 0, 0)
        Me.TlpMaxBebek.Controls.Add(Me.txtMaxBebek, 0, 2)
        Me.TlpMaxBebek.Location = New System.Drawing.Point(8, 442)
        Me.TlpMaxBebek.Name = "TlpMaxBebek"
        Me.TlpMaxBebek.RowCount = 3
        Me.TlpMaxBebek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpMaxBebek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpMaxBebek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpMaxBebek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpMaxBebek.Size = New System.Drawing.Size(200, 68)
        Me.TlpMaxBebek.TabIndex = 107
        '
        'Guna2PictureBox6
        '
        Me.Guna2PictureBox6.CustomizableEdges = CustomizableEdges5
        Me.Guna2PictureBox6.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox6.ImageRotate = 0!
        Me.Guna2PictureBox6.Location = New System.Drawing.Point(3, 23)
        Me.Guna2PictureBox6.Name = "Guna2PictureBox6"
        Me.Guna2PictureBox6.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.Guna2PictureBox6.Size = New System.Drawing.Size(194, 3)
        Me.Guna2PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox6.TabIndex = 32
        Me.Guna2PictureBox6.TabStop = False
        '
        'lblMaxBebekBaslik
        '
        Me.lblMaxBebekBaslik.AutoSize = True
        Me.lblMaxBebekBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMaxBebekBaslik.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblMaxBebekBaslik.ForeColor = System.Drawing.Color.White
        Me.lblMaxBebekBaslik.Location = New System.Drawing.Point(3, 0)
        Me.lblMaxBebekBaslik.Name = "lblMaxBebekBaslik"
        Me.lblMaxBebekBaslik.Size = New System.Drawing.Size(194, 20)
        Me.lblMaxBebekBaslik.TabIndex = 37
        Me.lblMaxBebekBaslik.Text = "Max Bebek Sayısı"
        Me.lblMaxBebekBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMaxBebek
        '
        Me.txtMaxBebek.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtMaxBebek.BorderRadius = 5
        Me.txtMaxBebek.CustomizableEdges = CustomizableEdges7
        Me.txtMaxBebek.DefaultText = ""
        Me.txtMaxBebek.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtMaxBebek.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtMaxBebek.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMaxBebek.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMaxBebek.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtMaxBebek.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMaxBebek.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtMaxBebek.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMaxBebek.IconLeft = My.Resources.Resources.liraKonaklayan2
        Me.txtMaxBebek.Location = New System.Drawing.Point(3, 32)
        Me.txtMaxBebek.Name = "txtMaxBebek"
        Me.txtMaxBebek.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtMaxBebek.PlaceholderText = "Max Bebek Sayısı"
        Me.txtMaxBebek.SelectedText = ""
        Me.txtMaxBebek.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.txtMaxBebek.Size = New System.Drawing.Size(194, 33)
        Me.txtMaxBebek.TabIndex = 7
        '
        'TlpStandartKisi
        '
        Me.TlpStandartKisi.ColumnCount = 1
        Me.TlpStandartKisi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpStandartKisi.Controls.Add(Me.Guna2PictureBox4, 0, 1)
        Me.TlpStandartKisi.Controls.Add(Me.txtStandartKisi, 0, 2)
        Me.TlpStandartKisi.Controls.Add(Me.Label6, 0, 0)
        Me.TlpStandartKisi.Location = New System.Drawing.Point(8, 222)
        Me.TlpStandartKisi.Name = "TlpStandartKisi"
        Me.TlpStandartKisi.RowCount = 3
        Me.TlpStandartKisi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpStandartKisi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpStandartKisi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpStandartKisi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpStandartKisi.Size = New System.Drawing.Size(200, 68)
        Me.TlpStandartKisi.TabIndex = 104
        '
        'Guna2PictureBox4
        '
        Me.Guna2PictureBox4.CustomizableEdges = CustomizableEdges9
        Me.Guna2PictureBox4.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox4.ImageRotate = 0!
        Me.Guna2PictureBox4.Location = New System.Drawing.Point(3, 23)
        Me.Guna2PictureBox4.Name = "Guna2PictureBox4"
        Me.Guna2PictureBox4.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.Guna2PictureBox4.Size = New System.Drawing.Size(194, 3)
        Me.Guna2PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox4.TabIndex = 32
        Me.Guna2PictureBox4.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 20)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Standart Kişi Sayısı"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpTipAdi
        '
        Me.TlpTipAdi.ColumnCount = 1
        Me.TlpTipAdi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTipAdi.Controls.Add(Me.Label1, 0, 0)
        Me.TlpTipAdi.Controls.Add(Me.PicEfekSagAlt, 0, 1)
        Me.TlpTipAdi.Controls.Add(Me.txtTipAdi, 0, 2)
        Me.TlpTipAdi.Location = New System.Drawing.Point(8, 3)
        Me.TlpTipAdi.Name = "TlpTipAdi"
        Me.TlpTipAdi.RowCount = 3
        Me.TlpTipAdi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpTipAdi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpTipAdi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpTipAdi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpTipAdi.Size = New System.Drawing.Size(200, 68)
        Me.TlpTipAdi.TabIndex = 101
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 20)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Tipi Adınız"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicEfekSagAlt
        '
        Me.PicEfekSagAlt.CustomizableEdges = CustomizableEdges25
        Me.PicEfekSagAlt.Image = My.Resources.Resources.isikefek2
        Me.PicEfekSagAlt.ImageRotate = 0!
        Me.PicEfekSagAlt.Location = New System.Drawing.Point(3, 23)
        Me.PicEfekSagAlt.Name = "PicEfekSagAlt"
        Me.PicEfekSagAlt.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.PicEfekSagAlt.Size = New System.Drawing.Size(194, 3)
        Me.PicEfekSagAlt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfekSagAlt.TabIndex = 32
        Me.PicEfekSagAlt.TabStop = False
        '
        'TlpEktraCocuk
        '
        Me.TlpEktraCocuk.ColumnCount = 1
        Me.TlpEktraCocuk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpEktraCocuk.Controls.Add(Me.Guna2PictureBox3, 0, 1)
        Me.TlpEktraCocuk.Controls.Add(Me.Label4, 0, 0)
        Me.TlpEktraCocuk.Controls.Add(Me.txtCocukUcreti, 0, 2)
        Me.TlpEktraCocuk.Location = New System.Drawing.Point(8, 368)
        Me.TlpEktraCocuk.Name = "TlpEktraCocuk"
        Me.TlpEktraCocuk.RowCount = 3
        Me.TlpEktraCocuk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpEktraCocuk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpEktraCocuk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpEktraCocuk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpEktraCocuk.Size = New System.Drawing.Size(200, 68)
        Me.TlpEktraCocuk.TabIndex = 106
        '
        'Guna2PictureBox3
        '
        Me.Guna2PictureBox3.CustomizableEdges = CustomizableEdges27
        Me.Guna2PictureBox3.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox3.ImageRotate = 0!
        Me.Guna2PictureBox3.Location = New System.Drawing.Point(3, 23)
        Me.Guna2PictureBox3.Name = "Guna2PictureBox3"
        Me.Guna2PictureBox3.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.Guna2PictureBox3.Size = New System.Drawing.Size(194, 3)
        Me.Guna2PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox3.TabIndex = 32
        Me.Guna2PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 20)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Ektra Çocuk Ücreti"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpTabanFiyat
        '
        Me.TlpTabanFiyat.ColumnCount = 1
        Me.TlpTabanFiyat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTabanFiyat.Controls.Add(Me.Guna2PictureBox7, 0, 1)
        Me.TlpTabanFiyat.Controls.Add(Me.Label2, 0, 0)
        Me.TlpTabanFiyat.Controls.Add(Me.txtTabanFiyat, 0, 2)
        Me.TlpTabanFiyat.Location = New System.Drawing.Point(8, 76)
        Me.TlpTabanFiyat.Name = "TlpTabanFiyat"
        Me.TlpTabanFiyat.RowCount = 3
        Me.TlpTabanFiyat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpTabanFiyat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpTabanFiyat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpTabanFiyat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpTabanFiyat.Size = New System.Drawing.Size(200, 68)
        Me.TlpTabanFiyat.TabIndex = 102
        '
        'Guna2PictureBox7
        '
        Me.Guna2PictureBox7.CustomizableEdges = CustomizableEdges29
        Me.Guna2PictureBox7.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox7.ImageRotate = 0!
        Me.Guna2PictureBox7.Location = New System.Drawing.Point(3, 23)
        Me.Guna2PictureBox7.Name = "Guna2PictureBox7"
        Me.Guna2PictureBox7.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.Guna2PictureBox7.Size = New System.Drawing.Size(194, 3)
        Me.Guna2PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox7.TabIndex = 32
        Me.Guna2PictureBox7.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(194, 20)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Taban Fiyat"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpEksraYetiskin
        '
        Me.TlpEksraYetiskin.ColumnCount = 1
        Me.TlpEksraYetiskin.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpEksraYetiskin.Controls.Add(Me.Guna2PictureBox5, 0, 1)
        Me.TlpEksraYetiskin.Controls.Add(Me.Label3, 0, 0)
        Me.TlpEksraYetiskin.Controls.Add(Me.txtEkstraYetiskin, 0, 2)
        Me.TlpEksraYetiskin.Location = New System.Drawing.Point(8, 295)
        Me.TlpEksraYetiskin.Name = "TlpEksraYetiskin"
        Me.TlpEksraYetiskin.RowCount = 3
        Me.TlpEksraYetiskin.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpEksraYetiskin.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpEksraYetiskin.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpEksraYetiskin.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpEksraYetiskin.Size = New System.Drawing.Size(200, 68)
        Me.TlpEksraYetiskin.TabIndex = 105
        '
        'Guna2PictureBox5
        '
        Me.Guna2PictureBox5.CustomizableEdges = CustomizableEdges31
        Me.Guna2PictureBox5.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox5.ImageRotate = 0!
        Me.Guna2PictureBox5.Location = New System.Drawing.Point(3, 23)
        Me.Guna2PictureBox5.Name = "Guna2PictureBox5"
        Me.Guna2PictureBox5.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.Guna2PictureBox5.Size = New System.Drawing.Size(194, 3)
        Me.Guna2PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox5.TabIndex = 32
        Me.Guna2PictureBox5.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 20)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Ektra Yetişkin Ücreti"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpOdaKapasitesi
        '
        Me.TlpOdaKapasitesi.ColumnCount = 1
        Me.TlpOdaKapasitesi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOdaKapasitesi.Controls.Add(Me.Guna2PictureBox1, 0, 1)
        Me.TlpOdaKapasitesi.Controls.Add(Me.Label5, 0, 0)
        Me.TlpOdaKapasitesi.Controls.Add(Me.txtKapasite, 0, 2)
        Me.TlpOdaKapasitesi.Location = New System.Drawing.Point(8, 149)
        Me.TlpOdaKapasitesi.Name = "TlpOdaKapasitesi"
        Me.TlpOdaKapasitesi.RowCount = 3
        Me.TlpOdaKapasitesi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.75391!))
        Me.TlpOdaKapasitesi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.131855!))
        Me.TlpOdaKapasitesi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.114235!))
        Me.TlpOdaKapasitesi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpOdaKapasitesi.Size = New System.Drawing.Size(200, 68)
        Me.TlpOdaKapasitesi.TabIndex = 103
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges33
        Me.Guna2PictureBox1.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(3, 23)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(194, 3)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 32
        Me.Guna2PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 20)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Oda Kapasitesi"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBaslikEkle
        '
        Me.lblBaslikEkle.AutoSize = True
        Me.lblBaslikEkle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslikEkle.ForeColor = System.Drawing.Color.White
        Me.lblBaslikEkle.Location = New System.Drawing.Point(61, 16)
        Me.lblBaslikEkle.Name = "lblBaslikEkle"
        Me.lblBaslikEkle.Size = New System.Drawing.Size(127, 25)
        Me.lblBaslikEkle.TabIndex = 18
        Me.lblBaslikEkle.Text = "Oda Tipi Ekle"
        '
        'EfektSol
        '
        Me.EfektSol.CustomizableEdges = CustomizableEdges35
        Me.EfektSol.FillColor = System.Drawing.Color.Transparent
        Me.EfektSol.Image = My.Resources.Resources.speratorefeckt
        Me.EfektSol.ImageRotate = 0!
        Me.EfektSol.Location = New System.Drawing.Point(20, 34)
        Me.EfektSol.Name = "EfektSol"
        Me.EfektSol.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.EfektSol.Size = New System.Drawing.Size(207, 41)
        Me.EfektSol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSol.TabIndex = 19
        Me.EfektSol.TabStop = False
        '
        'PnlSag
        '
        Me.PnlSag.BackColor = System.Drawing.Color.Transparent
        Me.PnlSag.BorderRadius = 30
        Me.PnlSag.Controls.Add(Me.dgvOdaTipleri)
        Me.PnlSag.Controls.Add(Me.lblBaslikListe)
        Me.PnlSag.Controls.Add(Me.EfektSag)
        Me.PnlSag.CustomizableEdges = CustomizableEdges37
        Me.PnlSag.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSag.Location = New System.Drawing.Point(268, 36)
        Me.PnlSag.Name = "PnlSag"
        Me.PnlSag.ShadowDecoration.BorderRadius = 30
        Me.PnlSag.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.PnlSag.ShadowDecoration.Depth = 10
        Me.PnlSag.ShadowDecoration.Enabled = True
        Me.PnlSag.Size = New System.Drawing.Size(733, 503)
        Me.PnlSag.TabIndex = 13
        '
        'dgvOdaTipleri
        '
        Me.dgvOdaTipleri.AllowUserToResizeRows = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdaTipleri.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvOdaTipleri.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdaTipleri.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOdaTipleri.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvOdaTipleri.ColumnHeadersHeight = 35
        Me.dgvOdaTipleri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOdaTipleri.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvOdaTipleri.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvOdaTipleri.Location = New System.Drawing.Point(3, 56)
        Me.dgvOdaTipleri.Name = "dgvOdaTipleri"
        Me.dgvOdaTipleri.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOdaTipleri.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvOdaTipleri.RowHeadersVisible = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvOdaTipleri.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvOdaTipleri.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvOdaTipleri.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdaTipleri.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvOdaTipleri.Size = New System.Drawing.Size(727, 422)
        Me.dgvOdaTipleri.TabIndex = 22
        Me.dgvOdaTipleri.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvOdaTipleri.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvOdaTipleri.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvOdaTipleri.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvOdaTipleri.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvOdaTipleri.ThemeStyle.ReadOnly = True
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.Height = 25
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvOdaTipleri.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'lblBaslikListe
        '
        Me.lblBaslikListe.AutoSize = True
        Me.lblBaslikListe.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslikListe.ForeColor = System.Drawing.Color.White
        Me.lblBaslikListe.Location = New System.Drawing.Point(302, 16)
        Me.lblBaslikListe.Name = "lblBaslikListe"
        Me.lblBaslikListe.Size = New System.Drawing.Size(167, 25)
        Me.lblBaslikListe.TabIndex = 20
        Me.lblBaslikListe.Text = "Oda Tipleri Listesi"
        '
        'EfektSag
        '
        Me.EfektSag.BackColor = System.Drawing.Color.Transparent
        Me.EfektSag.CustomizableEdges = CustomizableEdges39
        Me.EfektSag.FillColor = System.Drawing.Color.Transparent
        Me.EfektSag.Image = My.Resources.Resources.speratorefeckt
        Me.EfektSag.ImageRotate = 0!
        Me.EfektSag.Location = New System.Drawing.Point(258, 34)
        Me.EfektSag.Name = "EfektSag"
        Me.EfektSag.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.EfektSag.Size = New System.Drawing.Size(255, 41)
        Me.EfektSag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSag.TabIndex = 21
        Me.EfektSag.TabStop = False
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.pnlTop.Controls.Add(Me.lblFormEtiket)
        Me.pnlTop.Controls.Add(Me.Guna2PictureBox2)
        Me.pnlTop.CustomizableEdges = CustomizableEdges41
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.pnlTop.Size = New System.Drawing.Size(1013, 30)
        Me.pnlTop.TabIndex = 14
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges43
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(983, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(30, 30)
        Me.Guna2ControlBox1.TabIndex = 26
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFormEtiket.Location = New System.Drawing.Point(31, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(103, 15)
        Me.lblFormEtiket.TabIndex = 25
        Me.lblFormEtiket.Text = "Oda Tipleri Formu"
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.BorderRadius = 5
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges45
        Me.Guna2PictureBox2.Image = My.Resources.Resources.OdaTipi
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(3, 5)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 24
        Me.Guna2PictureBox2.TabStop = False
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.pnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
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
        'PnlButonlar
        '
        Me.PnlButonlar.BackColor = System.Drawing.Color.Transparent
        Me.PnlButonlar.BorderRadius = 20
        Me.PnlButonlar.Controls.Add(Me.Guna2vSeparator3)
        Me.PnlButonlar.Controls.Add(Me.Guna2vSeparator2)
        Me.PnlButonlar.Controls.Add(Me.Guna2vSeparator1)
        Me.PnlButonlar.Controls.Add(Me.BtnSil)
        Me.PnlButonlar.Controls.Add(Me.btnTemizle)
        Me.PnlButonlar.Controls.Add(Me.btnKaydet)
        Me.PnlButonlar.Controls.Add(Me.btnGuncelle)
        Me.PnlButonlar.CustomizableEdges = CustomizableEdges47
        Me.PnlButonlar.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlButonlar.Location = New System.Drawing.Point(447, 545)
        Me.PnlButonlar.Name = "PnlButonlar"
        Me.PnlButonlar.ShadowDecoration.BorderRadius = 20
        Me.PnlButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.PnlButonlar.ShadowDecoration.Depth = 10
        Me.PnlButonlar.ShadowDecoration.Enabled = True
        Me.PnlButonlar.Size = New System.Drawing.Size(323, 76)
        Me.PnlButonlar.TabIndex = 55
        '
        'Guna2vSeparator3
        '
        Me.Guna2vSeparator3.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2vSeparator3.Location = New System.Drawing.Point(247, 7)
        Me.Guna2vSeparator3.Name = "Guna2vSeparator3"
        Me.Guna2vSeparator3.Size = New System.Drawing.Size(10, 62)
        Me.Guna2vSeparator3.TabIndex = 7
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
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.Color.Transparent
        Me.BtnSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnSil.BorderRadius = 5
        Me.BtnSil.CustomizableEdges = CustomizableEdges49
        Me.BtnSil.DisabledState.BorderColor = System.Drawing.Color.Transparent
        Me.BtnSil.DisabledState.CustomBorderColor = System.Drawing.Color.Transparent
        Me.BtnSil.DisabledState.FillColor = System.Drawing.Color.Transparent
        Me.BtnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnSil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnSil.ForeColor = System.Drawing.Color.White
        Me.BtnSil.Image = My.Resources.Resources.BtnSil
        Me.BtnSil.ImageSize = New System.Drawing.Size(48, 48)
        Me.BtnSil.Location = New System.Drawing.Point(9, 6)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.BtnSil.Size = New System.Drawing.Size(64, 64)
        Me.BtnSil.TabIndex = 4
        '
        'btnKaydet
        '
        Me.btnKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 5
        Me.btnKaydet.CustomizableEdges = CustomizableEdges51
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
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.btnKaydet.Size = New System.Drawing.Size(64, 64)
        Me.btnKaydet.TabIndex = 4
        '
        'btnGuncelle
        '
        Me.btnGuncelle.BackColor = System.Drawing.Color.Transparent
        Me.btnGuncelle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGuncelle.BorderRadius = 5
        Me.btnGuncelle.CustomizableEdges = CustomizableEdges53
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
        Me.btnGuncelle.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.btnGuncelle.Size = New System.Drawing.Size(64, 64)
        Me.btnGuncelle.TabIndex = 4
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormOdaTipleri
        '
        Me.AcceptButton = Me.btnKaydet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 630)
        Me.Controls.Add(Me.PnlButonlar)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.PnlSag)
        Me.Controls.Add(Me.pnlSol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOdaTipleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Oda Tipleri"
        Me.pnlSol.ResumeLayout(False)
        Me.pnlSol.PerformLayout()
        Me.PnlKontol.ResumeLayout(False)
        Me.TlpMaxBebek.ResumeLayout(False)
        Me.TlpMaxBebek.PerformLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpStandartKisi.ResumeLayout(False)
        Me.TlpStandartKisi.PerformLayout()
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTipAdi.ResumeLayout(False)
        Me.TlpTipAdi.PerformLayout()
        CType(Me.PicEfekSagAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpEktraCocuk.ResumeLayout(False)
        Me.TlpEktraCocuk.PerformLayout()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTabanFiyat.ResumeLayout(False)
        Me.TlpTabanFiyat.PerformLayout()
        CType(Me.Guna2PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpEksraYetiskin.ResumeLayout(False)
        Me.TlpEksraYetiskin.PerformLayout()
        CType(Me.Guna2PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpOdaKapasitesi.ResumeLayout(False)
        Me.TlpOdaKapasitesi.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSag.ResumeLayout(False)
        Me.PnlSag.PerformLayout()
        CType(Me.dgvOdaTipleri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EfektSag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlButonlar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtTipAdi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtTabanFiyat As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtKapasite As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtEkstraYetiskin As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtCocukUcreti As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnTemizle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtStandartKisi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents pnlSol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents EfektSol As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblBaslikEkle As System.Windows.Forms.Label
    Friend WithEvents PnlSag As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblBaslikListe As System.Windows.Forms.Label
    Friend WithEvents EfektSag As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents dgvOdaTipleri As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As System.Windows.Forms.Label
    Friend WithEvents PnlKontol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PicEfekSagAlt As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TlpTipAdi As TableLayoutPanel
    Friend WithEvents TlpTabanFiyat As TableLayoutPanel
    Friend WithEvents Guna2PictureBox7 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpStandartKisi As TableLayoutPanel
    Friend WithEvents Guna2PictureBox4 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpEktraCocuk As TableLayoutPanel
    Friend WithEvents Guna2PictureBox3 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpEksraYetiskin As TableLayoutPanel
    Friend WithEvents Guna2PictureBox5 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents TlpOdaKapasitesi As TableLayoutPanel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlButonlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2vSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2vSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents BtnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnGuncelle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2vSeparator3 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents TlpMaxBebek As TableLayoutPanel
    Friend WithEvents Guna2PictureBox6 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblMaxBebekBaslik As Label
    Friend WithEvents txtMaxBebek As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
