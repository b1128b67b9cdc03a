<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormYedekleme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormYedekleme))
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlYerelYedek = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblYerelBaslik = New System.Windows.Forms.Label()
        Me.btnKlasorSec = New Guna.UI2.WinForms.Guna2Button()
        Me.txtYedeklemeYolu = New Guna.UI2.WinForms.Guna2TextBox()
        Me.switchOtomatikYerel = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnYedekle = New Guna.UI2.WinForms.Guna2Button()
        Me.cmbYerelAralik = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.PnlDriveYedek = New Guna.UI2.WinForms.Guna2Panel()
        Me.lblDriveDurum = New System.Windows.Forms.Label()
        Me.lblDriveBaslik = New System.Windows.Forms.Label()
        Me.switchOtomatikDrive = New Guna.UI2.WinForms.Guna2ToggleSwitch()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDriveManuelYedek = New Guna.UI2.WinForms.Guna2Button()
        Me.btnDriveBaglantiyiKes = New Guna.UI2.WinForms.Guna2Button()
        Me.cmbDriveAralik = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnDriveBaglan = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.lblSonYedekleme = New System.Windows.Forms.Label()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlYerelYedek.SuspendLayout()
        Me.PnlDriveYedek.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.lblBaslik)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlTop.CustomizableEdges = CustomizableEdges1
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.PnlTop.Size = New System.Drawing.Size(760, 35)
        Me.PnlTop.TabIndex = 21
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges3
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(718, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 35)
        Me.Guna2ControlBox1.TabIndex = 21
        '
        'lblBaslik
        '
        Me.lblBaslik.AutoSize = True
        Me.lblBaslik.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.ForeColor = System.Drawing.Color.Silver
        Me.lblBaslik.Location = New System.Drawing.Point(35, 9)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(118, 17)
        Me.lblBaslik.TabIndex = 20
        Me.lblBaslik.Text = "Yedekleme Ayarları"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges5
        Me.Guna2PictureBox1.Image = Global.Sollavio.My.Resources.Resources.backup
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 19
        Me.Guna2PictureBox1.TabStop = False
        '
        'PnlYerelYedek
        '
        Me.PnlYerelYedek.BackColor = System.Drawing.Color.Transparent
        Me.PnlYerelYedek.BorderRadius = 20
        Me.PnlYerelYedek.Controls.Add(Me.lblYerelBaslik)
        Me.PnlYerelYedek.Controls.Add(Me.btnKlasorSec)
        Me.PnlYerelYedek.Controls.Add(Me.txtYedeklemeYolu)
        Me.PnlYerelYedek.Controls.Add(Me.switchOtomatikYerel)
        Me.PnlYerelYedek.Controls.Add(Me.Label2)
        Me.PnlYerelYedek.Controls.Add(Me.btnYedekle)
        Me.PnlYerelYedek.Controls.Add(Me.cmbYerelAralik)
        Me.PnlYerelYedek.CustomizableEdges = CustomizableEdges7
        Me.PnlYerelYedek.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlYerelYedek.Location = New System.Drawing.Point(12, 46)
        Me.PnlYerelYedek.Name = "PnlYerelYedek"
        Me.PnlYerelYedek.ShadowDecoration.BorderRadius = 20
        Me.PnlYerelYedek.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.PnlYerelYedek.ShadowDecoration.Depth = 10
        Me.PnlYerelYedek.ShadowDecoration.Enabled = True
        Me.PnlYerelYedek.Size = New System.Drawing.Size(360, 300)
        Me.PnlYerelYedek.TabIndex = 22
        '
        'lblYerelBaslik
        '
        Me.lblYerelBaslik.AutoSize = True
        Me.lblYerelBaslik.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYerelBaslik.ForeColor = System.Drawing.Color.White
        Me.lblYerelBaslik.Location = New System.Drawing.Point(15, 15)
        Me.lblYerelBaslik.Name = "lblYerelBaslik"
        Me.lblYerelBaslik.Size = New System.Drawing.Size(136, 21)
        Me.lblYerelBaslik.TabIndex = 17
        Me.lblYerelBaslik.Text = "Yerel Yedekleme"
        '
        'btnKlasorSec
        '
        Me.btnKlasorSec.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKlasorSec.BorderRadius = 5
        Me.btnKlasorSec.BorderThickness = 1
        Me.btnKlasorSec.CustomizableEdges = CustomizableEdges9
        Me.btnKlasorSec.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKlasorSec.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKlasorSec.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKlasorSec.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKlasorSec.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKlasorSec.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKlasorSec.ForeColor = System.Drawing.Color.White
        Me.btnKlasorSec.Location = New System.Drawing.Point(287, 175)
        Me.btnKlasorSec.Name = "btnKlasorSec"
        Me.btnKlasorSec.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnKlasorSec.Size = New System.Drawing.Size(58, 40)
        Me.btnKlasorSec.TabIndex = 16
        Me.btnKlasorSec.Text = "Seç"
        '
        'txtYedeklemeYolu
        '
        Me.txtYedeklemeYolu.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtYedeklemeYolu.BorderRadius = 5
        Me.txtYedeklemeYolu.CustomizableEdges = CustomizableEdges11
        Me.txtYedeklemeYolu.DefaultText = ""
        Me.txtYedeklemeYolu.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtYedeklemeYolu.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtYedeklemeYolu.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtYedeklemeYolu.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtYedeklemeYolu.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtYedeklemeYolu.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYedeklemeYolu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtYedeklemeYolu.ForeColor = System.Drawing.Color.Silver
        Me.txtYedeklemeYolu.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYedeklemeYolu.Location = New System.Drawing.Point(19, 175)
        Me.txtYedeklemeYolu.Name = "txtYedeklemeYolu"
        Me.txtYedeklemeYolu.PlaceholderText = "Yedekleme Klasörü"
        Me.txtYedeklemeYolu.ReadOnly = True
        Me.txtYedeklemeYolu.SelectedText = ""
        Me.txtYedeklemeYolu.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtYedeklemeYolu.Size = New System.Drawing.Size(262, 40)
        Me.txtYedeklemeYolu.TabIndex = 15
        '
        'switchOtomatikYerel
        '
        Me.switchOtomatikYerel.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.switchOtomatikYerel.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.switchOtomatikYerel.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.switchOtomatikYerel.CheckedState.InnerColor = System.Drawing.Color.White
        Me.switchOtomatikYerel.CustomizableEdges = CustomizableEdges13
        Me.switchOtomatikYerel.Location = New System.Drawing.Point(293, 55)
        Me.switchOtomatikYerel.Name = "switchOtomatikYerel"
        Me.switchOtomatikYerel.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.switchOtomatikYerel.Size = New System.Drawing.Size(52, 25)
        Me.switchOtomatikYerel.TabIndex = 9
        Me.switchOtomatikYerel.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.switchOtomatikYerel.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.switchOtomatikYerel.UncheckedState.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.switchOtomatikYerel.UncheckedState.InnerColor = System.Drawing.Color.Silver
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(16, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Otomatik Yedekleme"
        '
        'btnYedekle
        '
        Me.btnYedekle.BackColor = System.Drawing.Color.Transparent
        Me.btnYedekle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnYedekle.BorderRadius = 8
        Me.btnYedekle.BorderThickness = 1
        Me.btnYedekle.CustomizableEdges = CustomizableEdges15
        Me.btnYedekle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYedekle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYedekle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYedekle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYedekle.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnYedekle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYedekle.ForeColor = System.Drawing.Color.White
        Me.btnYedekle.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnYedekle.Image = Global.Sollavio.My.Resources.Resources.backup
        Me.btnYedekle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnYedekle.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnYedekle.Location = New System.Drawing.Point(19, 235)
        Me.btnYedekle.Name = "btnYedekle"
        Me.btnYedekle.ShadowDecoration.BorderRadius = 10
        Me.btnYedekle.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.btnYedekle.ShadowDecoration.Depth = 10
        Me.btnYedekle.ShadowDecoration.Enabled = True
        Me.btnYedekle.Size = New System.Drawing.Size(326, 45)
        Me.btnYedekle.TabIndex = 0
        Me.btnYedekle.Text = "Şimdi Yerel Yedek Al"
        '
        'cmbYerelAralik
        '
        Me.cmbYerelAralik.BackColor = System.Drawing.Color.Transparent
        Me.cmbYerelAralik.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbYerelAralik.BorderRadius = 5
        Me.cmbYerelAralik.CustomizableEdges = CustomizableEdges17
        Me.cmbYerelAralik.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYerelAralik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYerelAralik.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cmbYerelAralik.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYerelAralik.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYerelAralik.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbYerelAralik.ForeColor = System.Drawing.Color.White
        Me.cmbYerelAralik.ItemHeight = 30
        Me.cmbYerelAralik.Location = New System.Drawing.Point(19, 106)
        Me.cmbYerelAralik.Name = "cmbYerelAralik"
        Me.cmbYerelAralik.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.cmbYerelAralik.Size = New System.Drawing.Size(326, 36)
        Me.cmbYerelAralik.TabIndex = 8
        '
        'PnlDriveYedek
        '
        Me.PnlDriveYedek.BackColor = System.Drawing.Color.Transparent
        Me.PnlDriveYedek.BorderRadius = 20
        Me.PnlDriveYedek.Controls.Add(Me.lblDriveDurum)
        Me.PnlDriveYedek.Controls.Add(Me.lblDriveBaslik)
        Me.PnlDriveYedek.Controls.Add(Me.switchOtomatikDrive)
        Me.PnlDriveYedek.Controls.Add(Me.Label1)
        Me.PnlDriveYedek.Controls.Add(Me.btnDriveManuelYedek)
        Me.PnlDriveYedek.Controls.Add(Me.btnDriveBaglantiyiKes)
        Me.PnlDriveYedek.Controls.Add(Me.cmbDriveAralik)
        Me.PnlDriveYedek.Controls.Add(Me.btnDriveBaglan)
        Me.PnlDriveYedek.CustomizableEdges = CustomizableEdges19
        Me.PnlDriveYedek.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlDriveYedek.Location = New System.Drawing.Point(388, 46)
        Me.PnlDriveYedek.Name = "PnlDriveYedek"
        Me.PnlDriveYedek.ShadowDecoration.BorderRadius = 20
        Me.PnlDriveYedek.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.PnlDriveYedek.ShadowDecoration.Depth = 10
        Me.PnlDriveYedek.ShadowDecoration.Enabled = True
        Me.PnlDriveYedek.Size = New System.Drawing.Size(360, 300)
        Me.PnlDriveYedek.TabIndex = 23
        '
        'lblDriveDurum
        '
        Me.lblDriveDurum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDriveDurum.ForeColor = System.Drawing.Color.Gray
        Me.lblDriveDurum.Location = New System.Drawing.Point(165, 15)
        Me.lblDriveDurum.Name = "lblDriveDurum"
        Me.lblDriveDurum.Size = New System.Drawing.Size(177, 21)
        Me.lblDriveDurum.TabIndex = 18
        Me.lblDriveDurum.Text = "Durum: Bağlı Değil"
        Me.lblDriveDurum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDriveBaslik
        '
        Me.lblDriveBaslik.AutoSize = True
        Me.lblDriveBaslik.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDriveBaslik.ForeColor = System.Drawing.Color.White
        Me.lblDriveBaslik.Location = New System.Drawing.Point(15, 15)
        Me.lblDriveBaslik.Name = "lblDriveBaslik"
        Me.lblDriveBaslik.Size = New System.Drawing.Size(110, 21)
        Me.lblDriveBaslik.TabIndex = 17
        Me.lblDriveBaslik.Text = "Google Drive"
        '
        'switchOtomatikDrive
        '
        Me.switchOtomatikDrive.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.switchOtomatikDrive.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.switchOtomatikDrive.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.switchOtomatikDrive.CheckedState.InnerColor = System.Drawing.Color.White
        Me.switchOtomatikDrive.CustomizableEdges = CustomizableEdges21
        Me.switchOtomatikDrive.Location = New System.Drawing.Point(290, 113)
        Me.switchOtomatikDrive.Name = "switchOtomatikDrive"
        Me.switchOtomatikDrive.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.switchOtomatikDrive.Size = New System.Drawing.Size(52, 25)
        Me.switchOtomatikDrive.TabIndex = 12
        Me.switchOtomatikDrive.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.switchOtomatikDrive.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.switchOtomatikDrive.UncheckedState.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.switchOtomatikDrive.UncheckedState.InnerColor = System.Drawing.Color.Silver
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(16, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Otomatik Yedekleme"
        '
        'btnDriveManuelYedek
        '
        Me.btnDriveManuelYedek.BackColor = System.Drawing.Color.Transparent
        Me.btnDriveManuelYedek.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnDriveManuelYedek.BorderRadius = 8
        Me.btnDriveManuelYedek.BorderThickness = 1
        Me.btnDriveManuelYedek.CustomizableEdges = CustomizableEdges23
        Me.btnDriveManuelYedek.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDriveManuelYedek.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDriveManuelYedek.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDriveManuelYedek.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDriveManuelYedek.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnDriveManuelYedek.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnDriveManuelYedek.ForeColor = System.Drawing.Color.White
        Me.btnDriveManuelYedek.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnDriveManuelYedek.Image = Global.Sollavio.My.Resources.Resources.CloudYedekBlack
        Me.btnDriveManuelYedek.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnDriveManuelYedek.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnDriveManuelYedek.Location = New System.Drawing.Point(19, 235)
        Me.btnDriveManuelYedek.Name = "btnDriveManuelYedek"
        Me.btnDriveManuelYedek.ShadowDecoration.BorderRadius = 10
        Me.btnDriveManuelYedek.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.btnDriveManuelYedek.ShadowDecoration.Depth = 10
        Me.btnDriveManuelYedek.ShadowDecoration.Enabled = True
        Me.btnDriveManuelYedek.Size = New System.Drawing.Size(323, 45)
        Me.btnDriveManuelYedek.TabIndex = 10
        Me.btnDriveManuelYedek.Text = "Şimdi Drive'a Yedekle"
        '
        'btnDriveBaglantiyiKes
        '
        Me.btnDriveBaglantiyiKes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDriveBaglantiyiKes.BorderRadius = 8
        Me.btnDriveBaglantiyiKes.BorderThickness = 1
        Me.btnDriveBaglantiyiKes.CustomizableEdges = CustomizableEdges25
        Me.btnDriveBaglantiyiKes.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDriveBaglantiyiKes.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDriveBaglantiyiKes.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDriveBaglantiyiKes.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDriveBaglantiyiKes.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnDriveBaglantiyiKes.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnDriveBaglantiyiKes.ForeColor = System.Drawing.Color.White
        Me.btnDriveBaglantiyiKes.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDriveBaglantiyiKes.Image = Global.Sollavio.My.Resources.Resources.baglantiyikes
        Me.btnDriveBaglantiyiKes.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnDriveBaglantiyiKes.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnDriveBaglantiyiKes.Location = New System.Drawing.Point(188, 55)
        Me.btnDriveBaglantiyiKes.Name = "btnDriveBaglantiyiKes"
        Me.btnDriveBaglantiyiKes.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.btnDriveBaglantiyiKes.Size = New System.Drawing.Size(154, 40)
        Me.btnDriveBaglantiyiKes.TabIndex = 9
        Me.btnDriveBaglantiyiKes.Text = "Bağlantıyı Kes"
        '
        'cmbDriveAralik
        '
        Me.cmbDriveAralik.BackColor = System.Drawing.Color.Transparent
        Me.cmbDriveAralik.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbDriveAralik.BorderRadius = 5
        Me.cmbDriveAralik.CustomizableEdges = CustomizableEdges27
        Me.cmbDriveAralik.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDriveAralik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDriveAralik.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cmbDriveAralik.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbDriveAralik.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbDriveAralik.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbDriveAralik.ForeColor = System.Drawing.Color.White
        Me.cmbDriveAralik.ItemHeight = 30
        Me.cmbDriveAralik.Location = New System.Drawing.Point(19, 164)
        Me.cmbDriveAralik.Name = "cmbDriveAralik"
        Me.cmbDriveAralik.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.cmbDriveAralik.Size = New System.Drawing.Size(323, 36)
        Me.cmbDriveAralik.TabIndex = 11
        '
        'btnDriveBaglan
        '
        Me.btnDriveBaglan.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnDriveBaglan.BorderRadius = 8
        Me.btnDriveBaglan.BorderThickness = 1
        Me.btnDriveBaglan.CustomizableEdges = CustomizableEdges29
        Me.btnDriveBaglan.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDriveBaglan.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDriveBaglan.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDriveBaglan.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDriveBaglan.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.btnDriveBaglan.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnDriveBaglan.ForeColor = System.Drawing.Color.White
        Me.btnDriveBaglan.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnDriveBaglan.Image = Global.Sollavio.My.Resources.Resources.link
        Me.btnDriveBaglan.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnDriveBaglan.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnDriveBaglan.Location = New System.Drawing.Point(19, 55)
        Me.btnDriveBaglan.Name = "btnDriveBaglan"
        Me.btnDriveBaglan.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.btnDriveBaglan.Size = New System.Drawing.Size(163, 40)
        Me.btnDriveBaglan.TabIndex = 5
        Me.btnDriveBaglan.Text = "Hesabı Bağla"
        '
        'btnKaydet
        '
        Me.btnKaydet.BackColor = System.Drawing.Color.Transparent
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 8
        Me.btnKaydet.BorderThickness = 1
        Me.btnKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKaydet.CustomizableEdges = CustomizableEdges31
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnKaydet.Image = Global.Sollavio.My.Resources.Resources.kaydet
        Me.btnKaydet.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnKaydet.Location = New System.Drawing.Point(510, 365)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.BorderRadius = 10
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.btnKaydet.ShadowDecoration.Depth = 10
        Me.btnKaydet.ShadowDecoration.Enabled = True
        Me.btnKaydet.Size = New System.Drawing.Size(238, 45)
        Me.btnKaydet.TabIndex = 10
        Me.btnKaydet.Text = "Ayarları Kaydet ve Kapat"
        '
        'lblSonYedekleme
        '
        Me.lblSonYedekleme.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSonYedekleme.ForeColor = System.Drawing.Color.Gray
        Me.lblSonYedekleme.Location = New System.Drawing.Point(12, 365)
        Me.lblSonYedekleme.Name = "lblSonYedekleme"
        Me.lblSonYedekleme.Size = New System.Drawing.Size(360, 45)
        Me.lblSonYedekleme.TabIndex = 3
        Me.lblSonYedekleme.Text = "Son Yedekleme: ..."
        Me.lblSonYedekleme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'FormYedekleme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(760, 430)
        Me.Controls.Add(Me.PnlDriveYedek)
        Me.Controls.Add(Me.PnlYerelYedek)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.lblSonYedekleme)
        Me.Controls.Add(Me.btnKaydet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormYedekleme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yedekleme Formu"
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlYerelYedek.ResumeLayout(False)
        Me.PnlYerelYedek.PerformLayout()
        Me.PnlDriveYedek.ResumeLayout(False)
        Me.PnlDriveYedek.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnYedekle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblSonYedekleme As Label
    Friend WithEvents btnDriveBaglan As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblDriveDurum As Label
    Friend WithEvents btnDriveBaglantiyiKes As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnDriveManuelYedek As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cmbDriveAralik As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents cmbYerelAralik As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents switchOtomatikYerel As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents switchOtomatikDrive As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtYedeklemeYolu As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnKlasorSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlYerelYedek As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblYerelBaslik As Label
    Friend WithEvents PnlDriveYedek As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblDriveBaslik As Label
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
