<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHizliUrunSec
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHizliUrunSec))
        Me.clbUrunler = New System.Windows.Forms.CheckedListBox()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnIptal = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnUrunler = New Guna.UI2.WinForms.Guna2Button()
        Me.TxtUrunAra = New Guna.UI2.WinForms.Guna2TextBox()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox6 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'clbUrunler
        '
        Me.clbUrunler.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.clbUrunler.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbUrunler.CheckOnClick = True
        Me.clbUrunler.Dock = System.Windows.Forms.DockStyle.Left
        Me.clbUrunler.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.clbUrunler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clbUrunler.FormattingEnabled = True
        Me.clbUrunler.Location = New System.Drawing.Point(0, 78)
        Me.clbUrunler.Name = "clbUrunler"
        Me.clbUrunler.Size = New System.Drawing.Size(250, 272)
        Me.clbUrunler.TabIndex = 0
        '
        'btnKaydet
        '
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 5
        Me.btnKaydet.BorderThickness = 1
        Me.btnKaydet.CustomizableEdges = CustomizableEdges1
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnKaydet.Image = My.Resources.Resources.kaydet
        Me.btnKaydet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnKaydet.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnKaydet.Location = New System.Drawing.Point(260, 84)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnKaydet.Size = New System.Drawing.Size(160, 45)
        Me.btnKaydet.TabIndex = 1
        Me.btnKaydet.Text = "Kaydet"
        '
        'btnIptal
        '
        Me.btnIptal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIptal.BorderRadius = 5
        Me.btnIptal.BorderThickness = 1
        Me.btnIptal.CustomizableEdges = CustomizableEdges3
        Me.btnIptal.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnIptal.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnIptal.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnIptal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIptal.ForeColor = System.Drawing.Color.White
        Me.btnIptal.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIptal.Image = My.Resources.Resources._exit
        Me.btnIptal.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnIptal.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnIptal.Location = New System.Drawing.Point(260, 135)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnIptal.Size = New System.Drawing.Size(160, 45)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "İptal"
        '
        'BtnUrunler
        '
        Me.BtnUrunler.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnUrunler.BorderRadius = 5
        Me.BtnUrunler.BorderThickness = 1
        Me.BtnUrunler.CustomizableEdges = CustomizableEdges5
        Me.BtnUrunler.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnUrunler.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnUrunler.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnUrunler.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnUrunler.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.BtnUrunler.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnUrunler.ForeColor = System.Drawing.Color.White
        Me.BtnUrunler.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.BtnUrunler.Image = My.Resources.Resources.UrunAyarlari
        Me.BtnUrunler.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnUrunler.ImageSize = New System.Drawing.Size(35, 35)
        Me.BtnUrunler.Location = New System.Drawing.Point(260, 186)
        Me.BtnUrunler.Name = "BtnUrunler"
        Me.BtnUrunler.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.BtnUrunler.Size = New System.Drawing.Size(160, 45)
        Me.BtnUrunler.TabIndex = 4
        Me.BtnUrunler.Text = "Ürün Yönetimi"
        Me.BtnUrunler.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtUrunAra
        '
        Me.TxtUrunAra.BackColor = System.Drawing.Color.Transparent
        Me.TxtUrunAra.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.TxtUrunAra.BorderRadius = 5
        Me.TxtUrunAra.CustomizableEdges = CustomizableEdges7
        Me.TxtUrunAra.DefaultText = ""
        Me.TxtUrunAra.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TxtUrunAra.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.TxtUrunAra.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtUrunAra.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtUrunAra.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TxtUrunAra.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtUrunAra.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TxtUrunAra.ForeColor = System.Drawing.Color.White
        Me.TxtUrunAra.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtUrunAra.IconRight = My.Resources.Resources.arama1
        Me.TxtUrunAra.Location = New System.Drawing.Point(3, 6)
        Me.TxtUrunAra.Name = "TxtUrunAra"
        Me.TxtUrunAra.PlaceholderText = "Ürün Adı Ara..."
        Me.TxtUrunAra.SelectedText = ""
        Me.TxtUrunAra.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.TxtUrunAra.Size = New System.Drawing.Size(424, 36)
        Me.TxtUrunAra.TabIndex = 5
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox6)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges9
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.PnlTop.Size = New System.Drawing.Size(430, 30)
        Me.PnlTop.TabIndex = 32
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges11
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(407, 5)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2ControlBox1.TabIndex = 30
        '
        'Guna2PictureBox6
        '
        Me.Guna2PictureBox6.BorderRadius = 5
        Me.Guna2PictureBox6.CustomizableEdges = CustomizableEdges13
        Me.Guna2PictureBox6.Image = My.Resources.Resources.hizliİslemler
        Me.Guna2PictureBox6.ImageRotate = 0!
        Me.Guna2PictureBox6.Location = New System.Drawing.Point(3, 5)
        Me.Guna2PictureBox6.Name = "Guna2PictureBox6"
        Me.Guna2PictureBox6.ShadowDecoration.CustomizableEdges = CustomizableEdges14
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
        Me.lblFormEtiket.Size = New System.Drawing.Size(126, 15)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Hızlı Ürün Kayıt Formu"
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'Guna2BorderlessForm1
        '
        Me.Guna2BorderlessForm1.ContainerControl = Me
        Me.Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2BorderlessForm1.ResizeForm = False
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.White
        Me.Guna2BorderlessForm1.TransparentWhileDrag = True
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Controls.Add(Me.TxtUrunAra)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges15
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.Guna2Panel1.Size = New System.Drawing.Size(430, 48)
        Me.Guna2Panel1.TabIndex = 33
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormHizliUrunSec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(430, 350)
        Me.Controls.Add(Me.clbUrunler)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.BtnUrunler)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnKaydet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormHizliUrunSec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hızlı Ürün Seç Formu"
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents clbUrunler As CheckedListBox
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnIptal As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnUrunler As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents TxtUrunAra As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox6 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
