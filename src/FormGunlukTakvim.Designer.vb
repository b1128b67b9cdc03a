Partial Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGunlukTakvim))
        Me.btnPrev = New Guna.UI2.WinForms.Guna2Button()
        Me.btnNext = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGeri1Gun = New Guna.UI2.WinForms.Guna2Button()
        Me.btnIleri1Gun = New Guna.UI2.WinForms.Guna2Button()
        Me.btnBuguneDon = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.LblGunAyYil = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpLegend = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlLeftHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.cmsHeaderLeft = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        Me.miLeftHeaderBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miLeftRoomName = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlTopHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.cmsHeaderTop = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        Me.miHeaderBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miHeaderDay = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHeaderDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miHeaderToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlTakvim = New Guna.UI2.WinForms.Guna2Panel()
        Me.miRenkAyarlariniAc = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.pnlSol = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlSolUstKose = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.Guna2Panel1.SuspendLayout
        Me.Guna2Panel2.SuspendLayout
        Me.TableLayoutPanel1.SuspendLayout
        Me.cmsHeaderLeft.SuspendLayout
        Me.cmsHeaderTop.SuspendLayout
        Me.pnlSol.SuspendLayout
        Me.pnlSolUstKose.SuspendLayout
        Me.SuspendLayout
        '
        'btnPrev
        '
        Me.btnPrev.BorderColor = System.Drawing.Color.Transparent
        Me.btnPrev.BorderRadius = 5
        Me.btnPrev.BorderThickness = 1
        Me.btnPrev.CustomizableEdges = CustomizableEdges2
        Me.btnPrev.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnPrev.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnPrev.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.btnPrev.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer))
        Me.btnPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrev.FillColor = System.Drawing.Color.Transparent
        Me.btnPrev.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btnPrev.ForeColor = System.Drawing.Color.White
        Me.btnPrev.Image = My.Resources.Resources._1Ayileri
        Me.btnPrev.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnPrev.Location = New System.Drawing.Point(138, 3)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnPrev.Size = New System.Drawing.Size(39, 36)
        Me.btnPrev.TabIndex = 0
        Me.btnPrev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btnPrev.TextOffset = New System.Drawing.Point(0, 10)
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BorderColor = System.Drawing.Color.Transparent
        Me.btnNext.BorderRadius = 5
        Me.btnNext.CustomizableEdges = CustomizableEdges1
        Me.btnNext.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnNext.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnNext.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.btnNext.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer))
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.FillColor = System.Drawing.Color.Transparent
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Image = My.Resources.Resources._1AyGeri
        Me.btnNext.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnNext.Location = New System.Drawing.Point(183, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ShadowDecoration.CustomizableEdges = CustomizableEdges3
        Me.btnNext.Size = New System.Drawing.Size(43, 36)
        Me.btnNext.TabIndex = 1
        Me.btnNext.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnGeri1Gun
        '
        Me.btnGeri1Gun.BackColor = System.Drawing.Color.Transparent
        Me.btnGeri1Gun.BorderColor = System.Drawing.Color.Transparent
        Me.btnGeri1Gun.BorderRadius = 5
        Me.btnGeri1Gun.CustomizableEdges = CustomizableEdges5
        Me.btnGeri1Gun.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGeri1Gun.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGeri1Gun.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.btnGeri1Gun.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer))
        Me.btnGeri1Gun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGeri1Gun.FillColor = System.Drawing.Color.Transparent
        Me.btnGeri1Gun.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btnGeri1Gun.ForeColor = System.Drawing.Color.White
        Me.btnGeri1Gun.Image = My.Resources.Resources._1GunGeri
        Me.btnGeri1Gun.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnGeri1Gun.Location = New System.Drawing.Point(3, 3)
        Me.btnGeri1Gun.Name = "btnGeri1Gun"
        Me.btnGeri1Gun.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnGeri1Gun.Size = New System.Drawing.Size(39, 36)
        Me.btnGeri1Gun.TabIndex = 2
        Me.btnGeri1Gun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnIleri1Gun
        '
        Me.btnIleri1Gun.BorderRadius = 5
        Me.btnIleri1Gun.CustomizableEdges = CustomizableEdges7
        Me.btnIleri1Gun.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnIleri1Gun.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnIleri1Gun.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.btnIleri1Gun.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer))
        Me.btnIleri1Gun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIleri1Gun.FillColor = System.Drawing.Color.Transparent
        Me.btnIleri1Gun.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btnIleri1Gun.ForeColor = System.Drawing.Color.White
        Me.btnIleri1Gun.Image = My.Resources.Resources._1Gunileri
        Me.btnIleri1Gun.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnIleri1Gun.Location = New System.Drawing.Point(48, 3)
        Me.btnIleri1Gun.Name = "btnIleri1Gun"
        Me.btnIleri1Gun.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnIleri1Gun.Size = New System.Drawing.Size(39, 36)
        Me.btnIleri1Gun.TabIndex = 3
        Me.btnIleri1Gun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBuguneDon
        '
        Me.btnBuguneDon.BorderColor = System.Drawing.Color.Transparent
        Me.btnBuguneDon.BorderRadius = 5
        Me.btnBuguneDon.BorderThickness = 1
        Me.btnBuguneDon.CustomizableEdges = CustomizableEdges9
        Me.btnBuguneDon.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnBuguneDon.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnBuguneDon.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.btnBuguneDon.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer))
        Me.btnBuguneDon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBuguneDon.FillColor = System.Drawing.Color.Transparent
        Me.btnBuguneDon.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.btnBuguneDon.ForeColor = System.Drawing.Color.White
        Me.btnBuguneDon.Image = My.Resources.Resources.Bugun
        Me.btnBuguneDon.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnBuguneDon.Location = New System.Drawing.Point(93, 3)
        Me.btnBuguneDon.Name = "btnBuguneDon"
        Me.btnBuguneDon.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnBuguneDon.Size = New System.Drawing.Size(39, 36)
        Me.btnBuguneDon.TabIndex = 4
        Me.btnBuguneDon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.Guna2Panel2)
        Me.Guna2Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Guna2Panel1.Controls.Add(Me.tlpLegend)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges11
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.Guna2Panel1.Size = New System.Drawing.Size(1241, 42)
        Me.Guna2Panel1.TabIndex = 5
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Controls.Add(Me.LblGunAyYil)
        Me.Guna2Panel2.CustomizableEdges = CustomizableEdges13
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guna2Panel2.Location = New System.Drawing.Point(296, 0)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.Guna2Panel2.Size = New System.Drawing.Size(716, 42)
        Me.Guna2Panel2.TabIndex = 6
        '
        'LblGunAyYil
        '
        Me.LblGunAyYil.AutoSize = false
        Me.LblGunAyYil.BackColor = System.Drawing.Color.Transparent
        Me.LblGunAyYil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGunAyYil.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.LblGunAyYil.Location = New System.Drawing.Point(0, 0)
        Me.LblGunAyYil.Name = "LblGunAyYil"
        Me.LblGunAyYil.Size = New System.Drawing.Size(716, 42)
        Me.LblGunAyYil.TabIndex = 0
        Me.LblGunAyYil.Text = "Bugün Günlerden Ve Aylardan"
        Me.LblGunAyYil.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.999205!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.9992!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.9992!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.9992!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0032!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnIleri1Gun, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBuguneDon, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPrev, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGeri1Gun, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnNext, 4, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1012, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(229, 42)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'tlpLegend
        '
        Me.tlpLegend.ColumnCount = 4
        Me.tlpLegend.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tlpLegend.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tlpLegend.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tlpLegend.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.tlpLegend.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlpLegend.Location = New System.Drawing.Point(0, 0)
        Me.tlpLegend.Name = "tlpLegend"
        Me.tlpLegend.RowCount = 1
        Me.tlpLegend.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.00001!))
        Me.tlpLegend.Size = New System.Drawing.Size(296, 42)
        Me.tlpLegend.TabIndex = 5
        '
        'pnlLeftHeader
        '
        Me.pnlLeftHeader.ContextMenuStrip = Me.cmsHeaderLeft
        Me.pnlLeftHeader.CustomizableEdges = CustomizableEdges15
        Me.pnlLeftHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeftHeader.Location = New System.Drawing.Point(0, UstBaslikYukseklik)
        Me.pnlLeftHeader.Name = "pnlLeftHeader"
        Me.pnlLeftHeader.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.pnlLeftHeader.Size = New System.Drawing.Size(91, 470)
        Me.pnlLeftHeader.TabIndex = 7
        '
        'cmsHeaderLeft
        '
        Me.cmsHeaderLeft.BackColor = System.Drawing.Color.White
        Me.cmsHeaderLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLeftHeaderBack, Me.ToolStripMenuItem3, Me.miLeftRoomName})
        Me.cmsHeaderLeft.Name = "Guna2ContextMenuStrip1"
        Me.cmsHeaderLeft.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.cmsHeaderLeft.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte),Integer), CType(CType(143, Byte),Integer), CType(CType(255, Byte),Integer))
        Me.cmsHeaderLeft.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.cmsHeaderLeft.RenderStyle.ColorTable = Nothing
        Me.cmsHeaderLeft.RenderStyle.RoundedEdges = true
        Me.cmsHeaderLeft.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.cmsHeaderLeft.RenderStyle.SelectionBackColor = System.Drawing.Color.FromArgb(SolBaslikGenislik, CType(CType(88, Byte),Integer), CType(CType(255, Byte),Integer))
        Me.cmsHeaderLeft.RenderStyle.SelectionForeColor = System.Drawing.Color.White
        Me.cmsHeaderLeft.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.cmsHeaderLeft.RenderStyle.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.cmsHeaderLeft.ShowImageMargin = false
        Me.cmsHeaderLeft.Size = New System.Drawing.Size(158, 54)
        '
        'miLeftHeaderBack
        '
        Me.miLeftHeaderBack.Name = "miLeftHeaderBack"
        Me.miLeftHeaderBack.Size = New System.Drawing.Size(157, 22)
        Me.miLeftHeaderBack.Text = "Arka Plan Rengi"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(154, 6)
        '
        'miLeftRoomName
        '
        Me.miLeftRoomName.Name = "miLeftRoomName"
        Me.miLeftRoomName.Size = New System.Drawing.Size(157, 22)
        Me.miLeftRoomName.Text = "Oda Adı Yazı Rengi..."
        '
        'pnlTopHeader
        '
        Me.pnlTopHeader.ContextMenuStrip = Me.cmsHeaderTop
        Me.pnlTopHeader.CustomizableEdges = CustomizableEdges17
        Me.pnlTopHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopHeader.Location = New System.Drawing.Point(91, 42)
        Me.pnlTopHeader.Name = "pnlTopHeader"
        Me.pnlTopHeader.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.pnlTopHeader.Size = New System.Drawing.Size(1150, UstBaslikYukseklik)
        Me.pnlTopHeader.TabIndex = 8
        '
        'cmsHeaderTop
        '
        Me.cmsHeaderTop.BackColor = System.Drawing.Color.White
        Me.cmsHeaderTop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miHeaderBack, Me.ToolStripMenuItem1, Me.miHeaderDay, Me.miHeaderDate, Me.ToolStripMenuItem2, Me.miHeaderToday})
        Me.cmsHeaderTop.Name = "cmsHeaderTop"
        Me.cmsHeaderTop.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.cmsHeaderTop.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte),Integer), CType(CType(143, Byte),Integer), CType(CType(255, Byte),Integer))
        Me.cmsHeaderTop.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.cmsHeaderTop.RenderStyle.ColorTable = Nothing
        Me.cmsHeaderTop.RenderStyle.RoundedEdges = true
        Me.cmsHeaderTop.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.cmsHeaderTop.RenderStyle.SelectionBackColor = System.Drawing.Color.FromArgb(SolBaslikGenislik, CType(CType(88, Byte),Integer), CType(CType(255, Byte),Integer))
        Me.cmsHeaderTop.RenderStyle.SelectionForeColor = System.Drawing.Color.White
        Me.cmsHeaderTop.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.cmsHeaderTop.RenderStyle.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.cmsHeaderTop.ShowImageMargin = false
        Me.cmsHeaderTop.Size = New System.Drawing.Size(175, 104)
        '
        'miHeaderBack
        '
        Me.miHeaderBack.Name = "miHeaderBack"
        Me.miHeaderBack.Size = New System.Drawing.Size(174, 22)
        Me.miHeaderBack.Text = "Genel Arka Plan Rengi..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(171, 6)
        '
        'miHeaderDay
        '
        Me.miHeaderDay.Name = "miHeaderDay"
        Me.miHeaderDay.Size = New System.Drawing.Size(174, 22)
        Me.miHeaderDay.Text = "Gün Yazı Rengi"
        '
        'miHeaderDate
        '
        Me.miHeaderDate.Name = "miHeaderDate"
        Me.miHeaderDate.Size = New System.Drawing.Size(174, 22)
        Me.miHeaderDate.Text = "Tarih Yazı Rengi "
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(171, 6)
        '
        'miHeaderToday
        '
        Me.miHeaderToday.Name = "miHeaderToday"
        Me.miHeaderToday.Size = New System.Drawing.Size(174, 22)
        Me.miHeaderToday.Text = "Bugün' Vurgu Rengi"
        '
        'pnlTakvim
        '
        Me.pnlTakvim.CustomizableEdges = CustomizableEdges19
        Me.pnlTakvim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTakvim.Location = New System.Drawing.Point(91, 97)
        Me.pnlTakvim.Name = "pnlTakvim"
        Me.pnlTakvim.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.pnlTakvim.Size = New System.Drawing.Size(1150, 470)
        Me.pnlTakvim.TabIndex = 9
        '
        'miRenkAyarlariniAc
        '
        Me.miRenkAyarlariniAc.CustomizableEdges = CustomizableEdges21
        Me.miRenkAyarlariniAc.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.miRenkAyarlariniAc.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.miRenkAyarlariniAc.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.miRenkAyarlariniAc.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer), CType(CType(169, Byte),Integer))
        Me.miRenkAyarlariniAc.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer), CType(CType(141, Byte),Integer))
        Me.miRenkAyarlariniAc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.miRenkAyarlariniAc.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.miRenkAyarlariniAc.ForeColor = System.Drawing.Color.White
        Me.miRenkAyarlariniAc.Location = New System.Drawing.Point(0, 0)
        Me.miRenkAyarlariniAc.Name = "miRenkAyarlariniAc"
        Me.miRenkAyarlariniAc.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.miRenkAyarlariniAc.Size = New System.Drawing.Size(91, UstBaslikYukseklik)
        Me.miRenkAyarlariniAc.TabIndex = 0
        Me.miRenkAyarlariniAc.Text = "Renk Paleti"
        '
        'pnlSol
        '
        Me.pnlSol.Controls.Add(Me.pnlLeftHeader)
        Me.pnlSol.Controls.Add(Me.pnlSolUstKose)
        Me.pnlSol.CustomizableEdges = CustomizableEdges23
        Me.pnlSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSol.Location = New System.Drawing.Point(0, 42)
        Me.pnlSol.Name = "pnlSol"
        Me.pnlSol.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.pnlSol.Size = New System.Drawing.Size(91, 525)
        Me.pnlSol.TabIndex = 10
        '
        'pnlSolUstKose
        '
        Me.pnlSolUstKose.Controls.Add(Me.miRenkAyarlariniAc)
        Me.pnlSolUstKose.CustomizableEdges = CustomizableEdges25
        Me.pnlSolUstKose.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSolUstKose.Location = New System.Drawing.Point(0, 0)
        Me.pnlSolUstKose.Name = "pnlSolUstKose"
        Me.pnlSolUstKose.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.pnlSolUstKose.Size = New System.Drawing.Size(91, UstBaslikYukseklik)
        Me.pnlSolUstKose.TabIndex = 11
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = true
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte),Integer), CType(CType(26, Byte),Integer), CType(CType(50, Byte),Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(_autoPanMargin, CType(CType(76, Byte),Integer), CType(CType(116, Byte),Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormGunlukTakvim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1241, 567)
        Me.Controls.Add(Me.pnlTakvim)
        Me.Controls.Add(Me.pnlTopHeader)
        Me.Controls.Add(Me.pnlSol)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.DoubleBuffered = true
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimizeBox = false
        Me.Name = "FormGunlukTakvim"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rezervasyon Takvimi 365"
        Me.Guna2Panel1.ResumeLayout(false)
        Me.Guna2Panel2.ResumeLayout(false)
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.cmsHeaderLeft.ResumeLayout(false)
        Me.cmsHeaderTop.ResumeLayout(false)
        Me.pnlSol.ResumeLayout(false)
        Me.pnlSolUstKose.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
