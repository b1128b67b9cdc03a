<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSifreDogrulama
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSifreDogrulama))
        Me.txtSifre = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnTamam = New Guna.UI2.WinForms.Guna2Button()
        Me.btnIptal = New Guna.UI2.WinForms.Guna2Button()
        Me.llblSifremiUnuttum = New System.Windows.Forms.LinkLabel()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.PnlHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlHeader.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSifre
        '
        Me.txtSifre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtSifre.BorderRadius = 5
        Me.txtSifre.CustomizableEdges = CustomizableEdges1
        Me.txtSifre.DefaultText = ""
        Me.txtSifre.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtSifre.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtSifre.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSifre.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSifre.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtSifre.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSifre.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSifre.ForeColor = System.Drawing.Color.Silver
        Me.txtSifre.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSifre.IconLeft = My.Resources.Resources.SifreGoster
        Me.txtSifre.Location = New System.Drawing.Point(12, 53)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSifre.PlaceholderText = "Yönetici şifresini giriniz"
        Me.txtSifre.SelectedText = ""
        Me.txtSifre.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.txtSifre.Size = New System.Drawing.Size(246, 36)
        Me.txtSifre.TabIndex = 0
        '
        'btnTamam
        '
        Me.btnTamam.BorderRadius = 5
        Me.btnTamam.CustomizableEdges = CustomizableEdges3
        Me.btnTamam.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTamam.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTamam.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTamam.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTamam.FillColor = System.Drawing.Color.SeaGreen
        Me.btnTamam.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnTamam.ForeColor = System.Drawing.Color.White
        Me.btnTamam.Image = My.Resources.Resources.tamam
        Me.btnTamam.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnTamam.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnTamam.Location = New System.Drawing.Point(12, 98)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnTamam.Size = New System.Drawing.Size(120, 40)
        Me.btnTamam.TabIndex = 1
        Me.btnTamam.Text = "Onayla"
        '
        'btnIptal
        '
        Me.btnIptal.BorderRadius = 5
        Me.btnIptal.CustomizableEdges = CustomizableEdges5
        Me.btnIptal.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnIptal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnIptal.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnIptal.FillColor = System.Drawing.Color.DarkRed
        Me.btnIptal.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnIptal.ForeColor = System.Drawing.Color.White
        Me.btnIptal.Image = My.Resources.Resources.cencel
        Me.btnIptal.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnIptal.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnIptal.Location = New System.Drawing.Point(138, 98)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnIptal.Size = New System.Drawing.Size(120, 40)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "İptal"
        '
        'llblSifremiUnuttum
        '
        Me.llblSifremiUnuttum.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.llblSifremiUnuttum.AutoSize = True
        Me.llblSifremiUnuttum.LinkColor = System.Drawing.Color.Silver
        Me.llblSifremiUnuttum.Location = New System.Drawing.Point(156, 145)
        Me.llblSifremiUnuttum.Name = "llblSifremiUnuttum"
        Me.llblSifremiUnuttum.Size = New System.Drawing.Size(100, 15)
        Me.llblSifremiUnuttum.TabIndex = 3
        Me.llblSifremiUnuttum.TabStop = True
        Me.llblSifremiUnuttum.Text = "Şifremi Unuttum?"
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
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlHeader.Controls.Add(Me.lblBaslik)
        Me.PnlHeader.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlHeader.CustomizableEdges = CustomizableEdges7
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.PnlHeader.Size = New System.Drawing.Size(270, 35)
        Me.PnlHeader.TabIndex = 23
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges9
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(228, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges10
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
        Me.lblBaslik.Size = New System.Drawing.Size(121, 17)
        Me.lblBaslik.TabIndex = 20
        Me.lblBaslik.Text = "Yönetici Doğrulama"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges11
        Me.Guna2PictureBox1.Image = My.Resources.Resources.SifreGoster
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 19
        Me.Guna2PictureBox1.TabStop = False
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlHeader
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
        'FormSifreDogrulama
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(270, 175)
        Me.Controls.Add(Me.PnlHeader)
        Me.Controls.Add(Me.llblSifremiUnuttum)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.txtSifre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSifreDogrulama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Doğrulama"
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtSifre As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnTamam As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnIptal As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents llblSifremiUnuttum As LinkLabel
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents PnlHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
