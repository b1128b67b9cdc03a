<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormJandarmaRaporu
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.LabelBaslik = New System.Windows.Forms.Label()
        Me.btnKapat = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.pnlMain = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlSagUst = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblMusteriAdi = New System.Windows.Forms.Label()
        Me.btnSecimiTemizle = New Guna.UI2.WinForms.Guna2Button()
        Me.lblListeBaslik = New System.Windows.Forms.Label()
        Me.txtArama = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnRaporla = New Guna.UI2.WinForms.Guna2Button()
        Me.lblBitis = New System.Windows.Forms.Label()
        Me.lblBaslangic = New System.Windows.Forms.Label()
        Me.dtpJandarmaBitis = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.dtpJandarmaBaslangic = New Guna.UI2.WinForms.Guna2DateTimePicker()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.DgvMusteriSecim = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.PnlTop.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.PnlSagUst.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvMusteriSecim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.LabelBaslik)
        Me.PnlTop.Controls.Add(Me.btnKapat)
        Me.PnlTop.CustomizableEdges = CustomizableEdges1
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.PnlTop.Size = New System.Drawing.Size(933, 46)
        Me.PnlTop.TabIndex = 0
        '
        'LabelBaslik
        '
        Me.LabelBaslik.AutoSize = True
        Me.LabelBaslik.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelBaslik.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelBaslik.Location = New System.Drawing.Point(14, 10)
        Me.LabelBaslik.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelBaslik.Name = "LabelBaslik"
        Me.LabelBaslik.Size = New System.Drawing.Size(168, 19)
        Me.LabelBaslik.TabIndex = 21
        Me.LabelBaslik.Text = "Jandarma / KBS Raporu"
        '
        'btnKapat
        '
        Me.btnKapat.BorderColor = System.Drawing.Color.Transparent
        Me.btnKapat.BorderRadius = 5
        Me.btnKapat.CustomizableEdges = CustomizableEdges3
        Me.btnKapat.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnKapat.FillColor = System.Drawing.Color.Transparent
        Me.btnKapat.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnKapat.IconColor = System.Drawing.Color.White
        Me.btnKapat.Location = New System.Drawing.Point(895, 0)
        Me.btnKapat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnKapat.Size = New System.Drawing.Size(38, 46)
        Me.btnKapat.TabIndex = 19
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.BorderRadius = 20
        Me.pnlMain.Controls.Add(Me.DgvMusteriSecim)
        Me.pnlMain.Controls.Add(Me.PnlSagUst)
        Me.pnlMain.Controls.Add(Me.btnSecimiTemizle)
        Me.pnlMain.Controls.Add(Me.lblListeBaslik)
        Me.pnlMain.Controls.Add(Me.txtArama)
        Me.pnlMain.Controls.Add(Me.btnRaporla)
        Me.pnlMain.Controls.Add(Me.lblBitis)
        Me.pnlMain.Controls.Add(Me.lblBaslangic)
        Me.pnlMain.Controls.Add(Me.dtpJandarmaBitis)
        Me.pnlMain.Controls.Add(Me.dtpJandarmaBaslangic)
        Me.pnlMain.CustomizableEdges = CustomizableEdges5
        Me.pnlMain.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlMain.Location = New System.Drawing.Point(29, 58)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.pnlMain.Size = New System.Drawing.Size(875, 496)
        Me.pnlMain.TabIndex = 1
        '
        'PnlSagUst
        '
        Me.PnlSagUst.BackColor = System.Drawing.Color.Transparent
        Me.PnlSagUst.BorderRadius = 20
        Me.PnlSagUst.Controls.Add(Me.Guna2PictureBox2)
        Me.PnlSagUst.Controls.Add(Me.lblMusteriAdi)
        Me.PnlSagUst.CustomizableEdges = CustomizableEdges7
        Me.PnlSagUst.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlSagUst.Location = New System.Drawing.Point(37, 23)
        Me.PnlSagUst.Name = "PnlSagUst"
        Me.PnlSagUst.ShadowDecoration.BorderRadius = 20
        Me.PnlSagUst.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.PnlSagUst.ShadowDecoration.Depth = 10
        Me.PnlSagUst.ShadowDecoration.Enabled = True
        Me.PnlSagUst.Size = New System.Drawing.Size(334, 126)
        Me.PnlSagUst.TabIndex = 50
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges9
        Me.Guna2PictureBox2.FillColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox2.Image = My.Resources.Resources.User
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(14, 31)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 0
        Me.Guna2PictureBox2.TabStop = False
        '
        'lblMusteriAdi
        '
        Me.lblMusteriAdi.BackColor = System.Drawing.Color.Transparent
        Me.lblMusteriAdi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusteriAdi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMusteriAdi.Location = New System.Drawing.Point(77, 45)
        Me.lblMusteriAdi.Name = "lblMusteriAdi"
        Me.lblMusteriAdi.Size = New System.Drawing.Size(174, 33)
        Me.lblMusteriAdi.TabIndex = 17
        Me.lblMusteriAdi.Text = "Müşteri Adı"
        Me.lblMusteriAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSecimiTemizle
        '
        Me.btnSecimiTemizle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSecimiTemizle.BorderRadius = 10
        Me.btnSecimiTemizle.BorderThickness = 1
        Me.btnSecimiTemizle.CustomizableEdges = CustomizableEdges11
        Me.btnSecimiTemizle.FillColor = System.Drawing.Color.Transparent
        Me.btnSecimiTemizle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSecimiTemizle.ForeColor = System.Drawing.Color.Silver
        Me.btnSecimiTemizle.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnSecimiTemizle.Location = New System.Drawing.Point(37, 420)
        Me.btnSecimiTemizle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSecimiTemizle.Name = "btnSecimiTemizle"
        Me.btnSecimiTemizle.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.btnSecimiTemizle.Size = New System.Drawing.Size(334, 35)
        Me.btnSecimiTemizle.TabIndex = 9
        Me.btnSecimiTemizle.Text = "Seçimi Temizle (Tümünü Raporla)"
        '
        'lblListeBaslik
        '
        Me.lblListeBaslik.AutoSize = True
        Me.lblListeBaslik.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblListeBaslik.ForeColor = System.Drawing.Color.Silver
        Me.lblListeBaslik.Location = New System.Drawing.Point(397, 23)
        Me.lblListeBaslik.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblListeBaslik.Name = "lblListeBaslik"
        Me.lblListeBaslik.Size = New System.Drawing.Size(179, 15)
        Me.lblListeBaslik.TabIndex = 8
        Me.lblListeBaslik.Text = "Müşteri Listesi (Seçim Yapılabilir)"
        '
        'txtArama
        '
        Me.txtArama.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtArama.BorderRadius = 8
        Me.txtArama.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArama.CustomizableEdges = CustomizableEdges13
        Me.txtArama.DefaultText = ""
        Me.txtArama.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtArama.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtArama.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtArama.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtArama.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtArama.IconLeft = My.Resources.Resources.arama
        Me.txtArama.Location = New System.Drawing.Point(400, 46)
        Me.txtArama.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtArama.Name = "txtArama"
        Me.txtArama.PlaceholderText = "Müşteri Ara..."
        Me.txtArama.SelectedText = ""
        Me.txtArama.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.txtArama.Size = New System.Drawing.Size(449, 42)
        Me.txtArama.TabIndex = 5
        '
        'btnRaporla
        '
        Me.btnRaporla.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnRaporla.BorderRadius = 10
        Me.btnRaporla.BorderThickness = 1
        Me.btnRaporla.CustomizableEdges = CustomizableEdges15
        Me.btnRaporla.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnRaporla.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnRaporla.ForeColor = System.Drawing.Color.White
        Me.btnRaporla.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnRaporla.Location = New System.Drawing.Point(37, 346)
        Me.btnRaporla.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnRaporla.Name = "btnRaporla"
        Me.btnRaporla.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.btnRaporla.Size = New System.Drawing.Size(334, 52)
        Me.btnRaporla.TabIndex = 4
        Me.btnRaporla.Text = "Rapor Oluştur"
        '
        'lblBitis
        '
        Me.lblBitis.AutoSize = True
        Me.lblBitis.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBitis.ForeColor = System.Drawing.Color.Silver
        Me.lblBitis.Location = New System.Drawing.Point(37, 254)
        Me.lblBitis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBitis.Name = "lblBitis"
        Me.lblBitis.Size = New System.Drawing.Size(61, 15)
        Me.lblBitis.TabIndex = 3
        Me.lblBitis.Text = "Bitiş Tarihi"
        '
        'lblBaslangic
        '
        Me.lblBaslangic.AutoSize = True
        Me.lblBaslangic.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslangic.ForeColor = System.Drawing.Color.Silver
        Me.lblBaslangic.Location = New System.Drawing.Point(37, 160)
        Me.lblBaslangic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBaslangic.Name = "lblBaslangic"
        Me.lblBaslangic.Size = New System.Drawing.Size(89, 15)
        Me.lblBaslangic.TabIndex = 2
        Me.lblBaslangic.Text = "Başlangıç Tarihi"
        '
        'dtpJandarmaBitis
        '
        Me.dtpJandarmaBitis.BorderRadius = 8
        Me.dtpJandarmaBitis.Checked = True
        Me.dtpJandarmaBitis.CustomizableEdges = CustomizableEdges17
        Me.dtpJandarmaBitis.FillColor = System.Drawing.Color.White
        Me.dtpJandarmaBitis.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpJandarmaBitis.Format = System.Windows.Forms.DateTimePickerFormat.Long
        Me.dtpJandarmaBitis.Location = New System.Drawing.Point(37, 275)
        Me.dtpJandarmaBitis.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dtpJandarmaBitis.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpJandarmaBitis.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpJandarmaBitis.Name = "dtpJandarmaBitis"
        Me.dtpJandarmaBitis.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.dtpJandarmaBitis.Size = New System.Drawing.Size(334, 49)
        Me.dtpJandarmaBitis.TabIndex = 1
        Me.dtpJandarmaBitis.Value = New Date(2025, 1, 1, 0, 0, 0, 0)
        '
        'dtpJandarmaBaslangic
        '
        Me.dtpJandarmaBaslangic.BorderRadius = 8
        Me.dtpJandarmaBaslangic.Checked = True
        Me.dtpJandarmaBaslangic.CustomizableEdges = CustomizableEdges19
        Me.dtpJandarmaBaslangic.FillColor = System.Drawing.Color.White
        Me.dtpJandarmaBaslangic.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpJandarmaBaslangic.Format = System.Windows.Forms.DateTimePickerFormat.Long
        Me.dtpJandarmaBaslangic.Location = New System.Drawing.Point(37, 181)
        Me.dtpJandarmaBaslangic.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dtpJandarmaBaslangic.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpJandarmaBaslangic.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpJandarmaBaslangic.Name = "dtpJandarmaBaslangic"
        Me.dtpJandarmaBaslangic.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.dtpJandarmaBaslangic.Size = New System.Drawing.Size(334, 49)
        Me.dtpJandarmaBaslangic.TabIndex = 0
        Me.dtpJandarmaBaslangic.Value = New Date(2025, 1, 1, 0, 0, 0, 0)
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'DgvMusteriSecim
        '
        Me.DgvMusteriSecim.AllowUserToAddRows = False
        Me.DgvMusteriSecim.AllowUserToResizeRows = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        Me.DgvMusteriSecim.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DgvMusteriSecim.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvMusteriSecim.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvMusteriSecim.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DgvMusteriSecim.ColumnHeadersHeight = 35
        Me.DgvMusteriSecim.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvMusteriSecim.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgvMusteriSecim.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvMusteriSecim.Location = New System.Drawing.Point(400, 94)
        Me.DgvMusteriSecim.Name = "DgvMusteriSecim"
        Me.DgvMusteriSecim.ReadOnly = True
        Me.DgvMusteriSecim.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvMusteriSecim.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DgvMusteriSecim.RowHeadersVisible = False
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriSecim.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DgvMusteriSecim.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvMusteriSecim.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriSecim.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DgvMusteriSecim.RowTemplate.Height = 35
        Me.DgvMusteriSecim.Size = New System.Drawing.Size(449, 361)
        Me.DgvMusteriSecim.TabIndex = 51
        Me.DgvMusteriSecim.Theme = Guna.UI2.WinForms.Enums.DataGridViewPresetThemes.Midnight
        Me.DgvMusteriSecim.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvMusteriSecim.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DgvMusteriSecim.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgvMusteriSecim.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DgvMusteriSecim.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DgvMusteriSecim.ThemeStyle.HeaderStyle.Height = 35
        Me.DgvMusteriSecim.ThemeStyle.ReadOnly = True
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.Gainsboro
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.Height = 35
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.DgvMusteriSecim.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.White
        '
        'FormJandarmaRaporu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(933, 577)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.PnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormJandarmaRaporu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jandarma Raporu"
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.PnlSagUst.ResumeLayout(False)
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvMusteriSecim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents btnKapat As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents LabelBaslik As Label
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents pnlMain As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents dtpJandarmaBaslangic As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents dtpJandarmaBitis As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents lblBaslangic As Label
    Friend WithEvents lblBitis As Label
    Friend WithEvents btnRaporla As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtArama As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents lblListeBaslik As Label
    Friend WithEvents btnSecimiTemizle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlSagUst As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblMusteriAdi As Label
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents DgvMusteriSecim As Guna.UI2.WinForms.Guna2DataGridView
End Class
