<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKampanyaSec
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
        Dim CustomizableEdges28 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges30 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges31 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges29 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges22 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges24 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges26 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges27 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges18 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges8 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges10 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKampanyaSec))
        Me.lstKampanyalar = New System.Windows.Forms.ListBox()
        Me.btnSec = New Guna.UI2.WinForms.Guna2Button()
        Me.btnIptal = New Guna.UI2.WinForms.Guna2Button()
        Me.pnlControl = New Guna.UI2.WinForms.Guna2Panel()
        Me.PnlButonlar = New Guna.UI2.WinForms.Guna2Panel()
        Me.TblButonlar = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2vSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.FlwKontrol = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.EfektKontrol = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.pnlControl.SuspendLayout()
        Me.PnlButonlar.SuspendLayout()
        Me.TblButonlar.SuspendLayout()
        Me.FlwKontrol.SuspendLayout()
        CType(Me.EfektKontrol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstKampanyalar
        '
        Me.lstKampanyalar.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.lstKampanyalar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstKampanyalar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lstKampanyalar.ForeColor = System.Drawing.Color.White
        Me.lstKampanyalar.FormattingEnabled = True
        Me.lstKampanyalar.ItemHeight = 20
        Me.lstKampanyalar.Location = New System.Drawing.Point(3, 3)
        Me.lstKampanyalar.Name = "lstKampanyalar"
        Me.lstKampanyalar.Size = New System.Drawing.Size(268, 220)
        Me.lstKampanyalar.TabIndex = 0
        '
        'btnSec
        '
        Me.btnSec.BackColor = System.Drawing.Color.Transparent
        Me.btnSec.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSec.BorderRadius = 10
        Me.btnSec.BorderThickness = 1
        Me.btnSec.CustomizableEdges = CustomizableEdges28
        Me.btnSec.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSec.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSec.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSec.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSec.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSec.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSec.ForeColor = System.Drawing.Color.White
        Me.btnSec.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnSec.Image = Global.Sollavio.My.Resources.Resources.KampanyaSec
        Me.btnSec.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnSec.Location = New System.Drawing.Point(101, 3)
        Me.btnSec.Name = "btnSec"
        Me.btnSec.ShadowDecoration.BorderRadius = 10
        Me.btnSec.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.btnSec.ShadowDecoration.Depth = 10
        Me.btnSec.ShadowDecoration.Enabled = True
        Me.btnSec.Size = New System.Drawing.Size(78, 50)
        Me.btnSec.TabIndex = 1
        Me.btnSec.Text = "Seç"
        '
        'btnIptal
        '
        Me.btnIptal.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIptal.BorderRadius = 10
        Me.btnIptal.BorderThickness = 1
        Me.btnIptal.CustomizableEdges = CustomizableEdges31
        Me.btnIptal.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnIptal.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnIptal.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnIptal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIptal.ForeColor = System.Drawing.Color.White
        Me.btnIptal.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIptal.Image = Global.Sollavio.My.Resources.Resources.cencel
        Me.btnIptal.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnIptal.Location = New System.Drawing.Point(3, 3)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.ShadowDecoration.BorderRadius = 10
        Me.btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges29
        Me.btnIptal.ShadowDecoration.Depth = 10
        Me.btnIptal.ShadowDecoration.Enabled = True
        Me.btnIptal.Size = New System.Drawing.Size(78, 50)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "İptal"
        '
        'pnlControl
        '
        Me.pnlControl.BackColor = System.Drawing.Color.Transparent
        Me.pnlControl.BorderRadius = 20
        Me.pnlControl.Controls.Add(Me.PnlButonlar)
        Me.pnlControl.Controls.Add(Me.FlwKontrol)
        Me.pnlControl.Controls.Add(Me.lblBaslik)
        Me.pnlControl.Controls.Add(Me.EfektKontrol)
        Me.pnlControl.CustomizableEdges = CustomizableEdges4
        Me.pnlControl.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlControl.Location = New System.Drawing.Point(20, 50)
        Me.pnlControl.Name = "pnlControl"
        Me.pnlControl.ShadowDecoration.BorderRadius = 20
        Me.pnlControl.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.pnlControl.ShadowDecoration.Depth = 10
        Me.pnlControl.ShadowDecoration.Enabled = True
        Me.pnlControl.Size = New System.Drawing.Size(310, 380)
        Me.pnlControl.TabIndex = 3
        '
        'PnlButonlar
        '
        Me.PnlButonlar.BackColor = System.Drawing.Color.Transparent
        Me.PnlButonlar.BorderRadius = 15
        Me.PnlButonlar.Controls.Add(Me.TblButonlar)
        Me.PnlButonlar.CustomizableEdges = CustomizableEdges22
        Me.PnlButonlar.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PnlButonlar.Location = New System.Drawing.Point(62, 300)
        Me.PnlButonlar.Name = "PnlButonlar"
        Me.PnlButonlar.ShadowDecoration.BorderRadius = 15
        Me.PnlButonlar.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.PnlButonlar.ShadowDecoration.Enabled = True
        Me.PnlButonlar.Size = New System.Drawing.Size(186, 65)
        Me.PnlButonlar.TabIndex = 55
        '
        'TblButonlar
        '
        Me.TblButonlar.ColumnCount = 3
        Me.TblButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.8406!))
        Me.TblButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.32348!))
        Me.TblButonlar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.83592!))
        Me.TblButonlar.Controls.Add(Me.btnSec, 2, 0)
        Me.TblButonlar.Controls.Add(Me.btnIptal, 0, 0)
        Me.TblButonlar.Controls.Add(Me.Guna2vSeparator1, 1, 0)
        Me.TblButonlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblButonlar.Location = New System.Drawing.Point(0, 0)
        Me.TblButonlar.Name = "TblButonlar"
        Me.TblButonlar.RowCount = 1
        Me.TblButonlar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TblButonlar.Size = New System.Drawing.Size(186, 65)
        Me.TblButonlar.TabIndex = 56
        '
        'Guna2vSeparator1
        '
        Me.Guna2vSeparator1.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2vSeparator1.Location = New System.Drawing.Point(90, 3)
        Me.Guna2vSeparator1.Name = "Guna2vSeparator1"
        Me.Guna2vSeparator1.Size = New System.Drawing.Size(3, 59)
        Me.Guna2vSeparator1.TabIndex = 5
        '
        'FlwKontrol
        '
        Me.FlwKontrol.BackColor = System.Drawing.Color.Transparent
        Me.FlwKontrol.Controls.Add(Me.lstKampanyalar)
        Me.FlwKontrol.Location = New System.Drawing.Point(18, 65)
        Me.FlwKontrol.Name = "FlwKontrol"
        Me.FlwKontrol.Size = New System.Drawing.Size(274, 229)
        Me.FlwKontrol.TabIndex = 20
        '
        'lblBaslik
        '
        Me.lblBaslik.AutoSize = True
        Me.lblBaslik.BackColor = System.Drawing.Color.Transparent
        Me.lblBaslik.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.ForeColor = System.Drawing.Color.White
        Me.lblBaslik.Location = New System.Drawing.Point(80, 10)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(162, 25)
        Me.lblBaslik.TabIndex = 18
        Me.lblBaslik.Text = "Kampanya Seçim"
        '
        'EfektKontrol
        '
        Me.EfektKontrol.BackColor = System.Drawing.Color.Transparent
        Me.EfektKontrol.CustomizableEdges = CustomizableEdges26
        Me.EfektKontrol.Image = Global.Sollavio.My.Resources.Resources.speratorefeckt
        Me.EfektKontrol.ImageRotate = 0!
        Me.EfektKontrol.Location = New System.Drawing.Point(20, 35)
        Me.EfektKontrol.Name = "EfektKontrol"
        Me.EfektKontrol.ShadowDecoration.CustomizableEdges = CustomizableEdges27
        Me.EfektKontrol.Size = New System.Drawing.Size(270, 24)
        Me.EfektKontrol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EfektKontrol.TabIndex = 19
        Me.EfektKontrol.TabStop = False
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Label2)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox2)
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.CustomizableEdges = CustomizableEdges18
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.PnlTop.Size = New System.Drawing.Size(350, 35)
        Me.PnlTop.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(35, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Kampanya Seçim Formu"
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges13
        Me.Guna2PictureBox2.Image = Global.Sollavio.My.Resources.Resources.KampanyaSec
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 19
        Me.Guna2PictureBox2.TabStop = False
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges8
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(305, 3)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 29)
        Me.Guna2ControlBox1.TabIndex = 18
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
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormKampanyaSec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(350, 450)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.pnlControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormKampanyaSec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kampanya Seçim Formu"
        Me.pnlControl.ResumeLayout(False)
        Me.pnlControl.PerformLayout()
        Me.PnlButonlar.ResumeLayout(False)
        Me.TblButonlar.ResumeLayout(False)
        Me.FlwKontrol.ResumeLayout(False)
        CType(Me.EfektKontrol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstKampanyalar As ListBox
    Friend WithEvents btnSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnIptal As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents pnlControl As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents EfektKontrol As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents FlwKontrol As FlowLayoutPanel
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents PnlButonlar As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TblButonlar As TableLayoutPanel
    Friend WithEvents Guna2vSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
