<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormOdaEkle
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
        Dim CustomizableEdges9 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges10 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges17 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges18 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges19 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges27 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges28 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges21 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges22 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges31 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges32 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges23 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges24 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges33 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges34 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges25 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges26 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges29 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges30 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges35 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges36 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges37 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges38 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges39 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges40 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges41 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges42 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOdaEkle))
        Me.txtOdaNumarasi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtOdaAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnYeniKayit = New Guna.UI2.WinForms.Guna2Button()
        Me.txtOdaNoAra = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtOdaAdiAra = New Guna.UI2.WinForms.Guna2TextBox()
        Me.cmbOdaTipi = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.PnlArama = New Guna.UI2.WinForms.Guna2Panel()
        Me.flwAraTextbox = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblBaslikArama = New System.Windows.Forms.Label()
        Me.EfektSol = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtKat = New Guna.UI2.WinForms.Guna2TextBox()
        Me.swKatDurumu = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvOdalar = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2vSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlArama.SuspendLayout()
        Me.flwAraTextbox.SuspendLayout()
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvOdalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtOdaNumarasi
        '
        Me.txtOdaNumarasi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtOdaNumarasi.BorderRadius = 5
        Me.txtOdaNumarasi.CustomizableEdges = CustomizableEdges11
        Me.txtOdaNumarasi.DefaultText = ""
        Me.txtOdaNumarasi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOdaNumarasi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOdaNumarasi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaNumarasi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaNumarasi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtOdaNumarasi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaNumarasi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOdaNumarasi.ForeColor = System.Drawing.Color.Silver
        Me.txtOdaNumarasi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaNumarasi.IconLeft = My.Resources.Resources.barcode
        Me.txtOdaNumarasi.Location = New System.Drawing.Point(3, 48)
        Me.txtOdaNumarasi.Name = "txtOdaNumarasi"
        Me.txtOdaNumarasi.PlaceholderText = "Oda Numarası"
        Me.txtOdaNumarasi.SelectedText = ""
        Me.txtOdaNumarasi.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtOdaNumarasi.Size = New System.Drawing.Size(200, 36)
        Me.txtOdaNumarasi.TabIndex = 1
        '
        'txtOdaAdi
        '
        Me.txtOdaAdi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtOdaAdi.BorderRadius = 5
        Me.txtOdaAdi.CustomizableEdges = CustomizableEdges9
        Me.txtOdaAdi.DefaultText = ""
        Me.txtOdaAdi.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOdaAdi.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOdaAdi.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaAdi.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaAdi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtOdaAdi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaAdi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOdaAdi.ForeColor = System.Drawing.Color.Silver
        Me.txtOdaAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaAdi.IconLeft = My.Resources.Resources.OdaAdi
        Me.txtOdaAdi.Location = New System.Drawing.Point(3, 90)
        Me.txtOdaAdi.Name = "txtOdaAdi"
        Me.txtOdaAdi.PlaceholderText = "Oda Adı"
        Me.txtOdaAdi.SelectedText = ""
        Me.txtOdaAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.txtOdaAdi.Size = New System.Drawing.Size(200, 36)
        Me.txtOdaAdi.TabIndex = 2
        '
        'btnKaydet
        '
        Me.btnKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 8
        Me.btnKaydet.BorderThickness = 1
        Me.btnKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKaydet.CustomizableEdges = CustomizableEdges17
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnKaydet.Image = My.Resources.Resources.doluoda
        Me.btnKaydet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnKaydet.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnKaydet.Location = New System.Drawing.Point(3, 174)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.BorderRadius = 10
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.btnKaydet.ShadowDecoration.Depth = 10
        Me.btnKaydet.ShadowDecoration.Enabled = True
        Me.btnKaydet.Size = New System.Drawing.Size(200, 40)
        Me.btnKaydet.TabIndex = 4
        Me.btnKaydet.Text = "Kaydet"
        '
        'btnSil
        '
        Me.btnSil.BackColor = System.Drawing.Color.Transparent
        Me.btnSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSil.BorderRadius = 8
        Me.btnSil.BorderThickness = 1
        Me.btnSil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSil.CustomizableEdges = CustomizableEdges15
        Me.btnSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSil.Image = My.Resources.Resources.Silme_Basarili
        Me.btnSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnSil.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSil.Location = New System.Drawing.Point(3, 266)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.BorderRadius = 10
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.btnSil.ShadowDecoration.Depth = 10
        Me.btnSil.ShadowDecoration.Enabled = True
        Me.btnSil.Size = New System.Drawing.Size(200, 40)
        Me.btnSil.TabIndex = 5
        Me.btnSil.Text = "Sil"
        '
        'btnYeniKayit
        '
        Me.btnYeniKayit.BackColor = System.Drawing.Color.Transparent
        Me.btnYeniKayit.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.btnYeniKayit.BorderRadius = 8
        Me.btnYeniKayit.BorderThickness = 1
        Me.btnYeniKayit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYeniKayit.CustomizableEdges = CustomizableEdges13
        Me.btnYeniKayit.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYeniKayit.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYeniKayit.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYeniKayit.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYeniKayit.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnYeniKayit.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYeniKayit.ForeColor = System.Drawing.Color.White
        Me.btnYeniKayit.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.btnYeniKayit.Image = My.Resources.Resources.odaekle
        Me.btnYeniKayit.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnYeniKayit.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnYeniKayit.Location = New System.Drawing.Point(3, 220)
        Me.btnYeniKayit.Name = "btnYeniKayit"
        Me.btnYeniKayit.ShadowDecoration.BorderRadius = 10
        Me.btnYeniKayit.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.btnYeniKayit.ShadowDecoration.Depth = 10
        Me.btnYeniKayit.ShadowDecoration.Enabled = True
        Me.btnYeniKayit.Size = New System.Drawing.Size(200, 40)
        Me.btnYeniKayit.TabIndex = 3
        Me.btnYeniKayit.Text = "Yeni Kayıt"
        '
        'txtOdaNoAra
        '
        Me.txtOdaNoAra.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtOdaNoAra.BorderRadius = 5
        Me.txtOdaNoAra.CustomizableEdges = CustomizableEdges19
        Me.txtOdaNoAra.DefaultText = ""
        Me.txtOdaNoAra.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOdaNoAra.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOdaNoAra.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaNoAra.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaNoAra.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtOdaNoAra.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaNoAra.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOdaNoAra.ForeColor = System.Drawing.Color.Silver
        Me.txtOdaNoAra.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaNoAra.IconLeft = My.Resources.Resources.arama
        Me.txtOdaNoAra.Location = New System.Drawing.Point(3, 3)
        Me.txtOdaNoAra.Name = "txtOdaNoAra"
        Me.txtOdaNoAra.PlaceholderText = "Oda numarası ile ara"
        Me.txtOdaNoAra.SelectedText = ""
        Me.txtOdaNoAra.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.txtOdaNoAra.Size = New System.Drawing.Size(200, 36)
        Me.txtOdaNoAra.TabIndex = 6
        '
        'txtOdaAdiAra
        '
        Me.txtOdaAdiAra.BackColor = System.Drawing.Color.Transparent
        Me.txtOdaAdiAra.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtOdaAdiAra.BorderRadius = 5
        Me.txtOdaAdiAra.CustomizableEdges = CustomizableEdges27
        Me.txtOdaAdiAra.DefaultText = ""
        Me.txtOdaAdiAra.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOdaAdiAra.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOdaAdiAra.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaAdiAra.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOdaAdiAra.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtOdaAdiAra.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaAdiAra.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOdaAdiAra.ForeColor = System.Drawing.Color.Silver
        Me.txtOdaAdiAra.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOdaAdiAra.IconLeft = My.Resources.Resources.OdaAra
        Me.txtOdaAdiAra.Location = New System.Drawing.Point(3, 45)
        Me.txtOdaAdiAra.Name = "txtOdaAdiAra"
        Me.txtOdaAdiAra.PlaceholderText = "Oda adı ile ara"
        Me.txtOdaAdiAra.SelectedText = ""
        Me.txtOdaAdiAra.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.txtOdaAdiAra.Size = New System.Drawing.Size(200, 36)
        Me.txtOdaAdiAra.TabIndex = 7
        '
        'cmbOdaTipi
        '
        Me.cmbOdaTipi.BackColor = System.Drawing.Color.Transparent
        Me.cmbOdaTipi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbOdaTipi.BorderRadius = 5
        Me.cmbOdaTipi.CustomizableEdges = CustomizableEdges21
        Me.cmbOdaTipi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOdaTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOdaTipi.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cmbOdaTipi.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOdaTipi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOdaTipi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbOdaTipi.ForeColor = System.Drawing.Color.White
        Me.cmbOdaTipi.ItemHeight = 30
        Me.cmbOdaTipi.Location = New System.Drawing.Point(3, 132)
        Me.cmbOdaTipi.Name = "cmbOdaTipi"
        Me.cmbOdaTipi.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.cmbOdaTipi.Size = New System.Drawing.Size(199, 36)
        Me.cmbOdaTipi.TabIndex = 14
        '
        'PnlArama
        '
        Me.PnlArama.BackColor = System.Drawing.Color.Transparent
        Me.PnlArama.BorderRadius = 20
        Me.PnlArama.Controls.Add(Me.flwAraTextbox)
        Me.PnlArama.Controls.Add(Me.lblBaslikArama)
        Me.PnlArama.Controls.Add(Me.EfektSol)
        Me.PnlArama.CustomizableEdges = CustomizableEdges31
        Me.PnlArama.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlArama.Location = New System.Drawing.Point(3, 3)
        Me.PnlArama.Name = "PnlArama"
        Me.PnlArama.ShadowDecoration.BorderRadius = 20
        Me.PnlArama.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.PnlArama.ShadowDecoration.Depth = 10
        Me.PnlArama.ShadowDecoration.Enabled = True
        Me.PnlArama.Size = New System.Drawing.Size(250, 156)
        Me.PnlArama.TabIndex = 51
        '
        'flwAraTextbox
        '
        Me.flwAraTextbox.Controls.Add(Me.txtOdaNoAra)
        Me.flwAraTextbox.Controls.Add(Me.txtOdaAdiAra)
        Me.flwAraTextbox.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwAraTextbox.Location = New System.Drawing.Point(17, 45)
        Me.flwAraTextbox.Name = "flwAraTextbox"
        Me.flwAraTextbox.Size = New System.Drawing.Size(208, 91)
        Me.flwAraTextbox.TabIndex = 17
        '
        'lblBaslikArama
        '
        Me.lblBaslikArama.AutoSize = True
        Me.lblBaslikArama.BackColor = System.Drawing.Color.Transparent
        Me.lblBaslikArama.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslikArama.ForeColor = System.Drawing.Color.White
        Me.lblBaslikArama.Location = New System.Drawing.Point(92, 11)
        Me.lblBaslikArama.Name = "lblBaslikArama"
        Me.lblBaslikArama.Size = New System.Drawing.Size(60, 21)
        Me.lblBaslikArama.TabIndex = 0
        Me.lblBaslikArama.Text = "Arama"
        '
        'EfektSol
        '
        Me.EfektSol.BackColor = System.Drawing.Color.Transparent
        Me.EfektSol.CustomizableEdges = CustomizableEdges23
        Me.EfektSol.Image = My.Resources.Resources.speratorefeckt
        Me.EfektSol.ImageRotate = CSng(0)
        Me.EfektSol.Location = New System.Drawing.Point(25, 36)
        Me.EfektSol.Name = "EfektSol"
        Me.EfektSol.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.EfektSol.Size = New System.Drawing.Size(200, 15)
        Me.EfektSol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektSol.TabIndex = 14
        Me.EfektSol.TabStop = False
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel1.BorderRadius = 20
        Me.Guna2Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Guna2Panel1.Controls.Add(Me.Label1)
        Me.Guna2Panel1.Controls.Add(Me.Guna2PictureBox1)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges33
        Me.Guna2Panel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2Panel1.Location = New System.Drawing.Point(3, 165)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.BorderRadius = 20
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.Guna2Panel1.ShadowDecoration.Depth = 10
        Me.Guna2Panel1.ShadowDecoration.Enabled = True
        Me.Guna2Panel1.Size = New System.Drawing.Size(250, 392)
        Me.Guna2Panel1.TabIndex = 52
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtOdaNumarasi)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtOdaAdi)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmbOdaTipi)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnKaydet)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnYeniKayit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSil)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(17, 45)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(208, 344)
        Me.FlowLayoutPanel1.TabIndex = 17
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 77.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtKat, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.swKatDurumu, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 39)
        Me.TableLayoutPanel1.TabIndex = 57
        '
        'txtKat
        '
        Me.txtKat.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtKat.BorderRadius = 5
        Me.txtKat.CustomizableEdges = CustomizableEdges25
        Me.txtKat.DefaultText = ""
        Me.txtKat.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKat.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtKat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtKat.ForeColor = System.Drawing.Color.Silver
        Me.txtKat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKat.IconLeft = My.Resources.Resources.resort
        Me.txtKat.Location = New System.Drawing.Point(3, 3)
        Me.txtKat.Name = "txtKat"
        Me.txtKat.PlaceholderText = "Kat Adı"
        Me.txtKat.SelectedText = ""
        Me.txtKat.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.txtKat.Size = New System.Drawing.Size(149, 33)
        Me.txtKat.TabIndex = 15
        '
        'swKatDurumu
        '
        Me.swKatDurumu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.swKatDurumu.Checked = True
        Me.swKatDurumu.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swKatDurumu.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.swKatDurumu.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.swKatDurumu.CheckedState.InnerColor = System.Drawing.Color.White
        Me.swKatDurumu.CustomizableEdges = CustomizableEdges29
        Me.swKatDurumu.Location = New System.Drawing.Point(160, 9)
        Me.swKatDurumu.Name = "swKatDurumu"
        Me.swKatDurumu.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.swKatDurumu.Size = New System.Drawing.Size(35, 20)
        Me.swKatDurumu.TabIndex = 18
        Me.swKatDurumu.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.swKatDurumu.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.swKatDurumu.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.swKatDurumu.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(40, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Oda Kayıt Panosu"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges35
        Me.Guna2PictureBox1.Image = My.Resources.Resources.speratorefeckt
        Me.Guna2PictureBox1.ImageRotate = CSng(0)
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(25, 36)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(200, 15)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 14
        Me.Guna2PictureBox1.TabStop = False
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox2)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges37
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.PnlTop.Size = New System.Drawing.Size(626, 35)
        Me.PnlTop.TabIndex = 26
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges39
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(581, 3)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 29)
        Me.Guna2ControlBox1.TabIndex = 25
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.BorderRadius = 5
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges41
        Me.Guna2PictureBox2.Image = My.Resources.Resources.customer_review
        Me.Guna2PictureBox2.ImageRotate = CSng(0)
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 23
        Me.Guna2PictureBox2.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.Silver
        Me.lblFormEtiket.Location = New System.Drawing.Point(35, 9)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(106, 17)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Oda Kayıt Formu"
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PnlArama)
        Me.Panel2.Controls.Add(Me.Guna2Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(257, 563)
        Me.Panel2.TabIndex = 53
        '
        'dgvOdalar
        '
        Me.dgvOdalar.AllowUserToAddRows = False
        Me.dgvOdalar.AllowUserToResizeRows = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        Me.dgvOdalar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvOdalar.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdalar.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOdalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvOdalar.ColumnHeadersHeight = 35
        Me.dgvOdalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOdalar.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvOdalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOdalar.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvOdalar.Location = New System.Drawing.Point(268, 35)
        Me.dgvOdalar.Name = "dgvOdalar"
        Me.dgvOdalar.ReadOnly = True
        Me.dgvOdalar.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvOdalar.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvOdalar.RowHeadersVisible = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdalar.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvOdalar.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvOdalar.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdalar.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvOdalar.RowTemplate.Height = 35
        Me.dgvOdalar.Size = New System.Drawing.Size(358, 563)
        Me.dgvOdalar.TabIndex = 54
        Me.dgvOdalar.Theme = CType(30, Guna.UI2.WinForms.Enums.DataGridViewPresetThemes)
        Me.dgvOdalar.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dgvOdalar.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvOdalar.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvOdalar.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dgvOdalar.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvOdalar.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvOdalar.ThemeStyle.ReadOnly = True
        Me.dgvOdalar.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvOdalar.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dgvOdalar.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.Gainsboro
        Me.dgvOdalar.ThemeStyle.RowsStyle.Height = 35
        Me.dgvOdalar.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.dgvOdalar.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        '
        'Guna2vSeparator1
        '
        Me.Guna2vSeparator1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Guna2vSeparator1.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2vSeparator1.Location = New System.Drawing.Point(257, 35)
        Me.Guna2vSeparator1.Name = "Guna2vSeparator1"
        Me.Guna2vSeparator1.Size = New System.Drawing.Size(11, 563)
        Me.Guna2vSeparator1.TabIndex = 55
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.CustomizableEdges = CustomizableEdges1
        Me.Guna2Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Guna2Panel3.Location = New System.Drawing.Point(0, 598)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.Guna2Panel3.Size = New System.Drawing.Size(626, 10)
        Me.Guna2Panel3.TabIndex = 56
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormOdaEkle
        '
        Me.AcceptButton = Me.btnKaydet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(626, 608)
        Me.Controls.Add(Me.dgvOdalar)
        Me.Controls.Add(Me.Guna2vSeparator1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Guna2Panel3)
        Me.Controls.Add(Me.PnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FormOdaEkle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Oda Ekleme Formu"
        Me.PnlArama.ResumeLayout(False)
        Me.PnlArama.PerformLayout()
        Me.flwAraTextbox.ResumeLayout(False)
        CType(Me.EfektSol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvOdalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtOdaNumarasi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtOdaAdi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnYeniKayit As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Transition1 As Guna.UI2.WinForms.Guna2Transition
    Friend WithEvents txtOdaNoAra As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtOdaAdiAra As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents cmbOdaTipi As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlArama As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents flwAraTextbox As FlowLayoutPanel
    Friend WithEvents txtArama As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents TxtTelArama As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents TxtTcArama As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents lblBaslikArama As Label
    Friend WithEvents EfektSol As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dgvOdalar As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2vSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents txtKat As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents swKatDurumu As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
