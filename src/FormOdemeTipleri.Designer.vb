<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOdemeTipleri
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
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOdemeTipleri))
        Me.btnYeni = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnGuncelle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.txtTipAdi = New Guna.UI2.WinForms.Guna2TextBox()
        Me.lstTipler = New System.Windows.Forms.ListBox()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox6 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnYeni
        '
        Me.btnYeni.BackColor = System.Drawing.Color.Transparent
        Me.btnYeni.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnYeni.BorderRadius = 5
        Me.btnYeni.BorderThickness = 1
        Me.btnYeni.CustomizableEdges = CustomizableEdges3
        Me.btnYeni.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYeni.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYeni.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYeni.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYeni.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnYeni.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnYeni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnYeni.Image = My.Resources.Resources.reload
        Me.btnYeni.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnYeni.Location = New System.Drawing.Point(198, 162)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.ShadowDecoration.BorderRadius = 5
        Me.btnYeni.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnYeni.ShadowDecoration.Depth = 10
        Me.btnYeni.ShadowDecoration.Enabled = True
        Me.btnYeni.Size = New System.Drawing.Size(120, 36)
        Me.btnYeni.TabIndex = 13
        Me.btnYeni.Text = "Yeni"
        '
        'btnSil
        '
        Me.btnSil.BackColor = System.Drawing.Color.Transparent
        Me.btnSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSil.BorderRadius = 5
        Me.btnSil.BorderThickness = 1
        Me.btnSil.CustomizableEdges = CustomizableEdges5
        Me.btnSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSil.Image = My.Resources.Resources.delete6
        Me.btnSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnSil.Location = New System.Drawing.Point(198, 120)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.BorderRadius = 5
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnSil.ShadowDecoration.Depth = 10
        Me.btnSil.ShadowDecoration.Enabled = True
        Me.btnSil.Size = New System.Drawing.Size(120, 36)
        Me.btnSil.TabIndex = 12
        Me.btnSil.Text = "Sil"
        '
        'btnGuncelle
        '
        Me.btnGuncelle.BackColor = System.Drawing.Color.Transparent
        Me.btnGuncelle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGuncelle.BorderRadius = 5
        Me.btnGuncelle.BorderThickness = 1
        Me.btnGuncelle.CustomizableEdges = CustomizableEdges7
        Me.btnGuncelle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGuncelle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGuncelle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGuncelle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGuncelle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnGuncelle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGuncelle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnGuncelle.Image = My.Resources.Resources.update1
        Me.btnGuncelle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnGuncelle.Location = New System.Drawing.Point(198, 78)
        Me.btnGuncelle.Name = "btnGuncelle"
        Me.btnGuncelle.ShadowDecoration.BorderRadius = 5
        Me.btnGuncelle.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnGuncelle.ShadowDecoration.Depth = 10
        Me.btnGuncelle.ShadowDecoration.Enabled = True
        Me.btnGuncelle.Size = New System.Drawing.Size(120, 36)
        Me.btnGuncelle.TabIndex = 11
        Me.btnGuncelle.Text = "Güncelle"
        '
        'btnEkle
        '
        Me.btnEkle.BackColor = System.Drawing.Color.Transparent
        Me.btnEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnEkle.BorderRadius = 5
        Me.btnEkle.BorderThickness = 1
        Me.btnEkle.CustomizableEdges = CustomizableEdges9
        Me.btnEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEkle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnEkle.Image = My.Resources.Resources.adding
        Me.btnEkle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnEkle.Location = New System.Drawing.Point(198, 36)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.ShadowDecoration.BorderRadius = 5
        Me.btnEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnEkle.ShadowDecoration.Depth = 10
        Me.btnEkle.ShadowDecoration.Enabled = True
        Me.btnEkle.Size = New System.Drawing.Size(120, 36)
        Me.btnEkle.TabIndex = 10
        Me.btnEkle.Text = "Ekle"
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
        Me.txtTipAdi.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTipAdi.Location = New System.Drawing.Point(12, 36)
        Me.txtTipAdi.Name = "txtTipAdi"
        Me.txtTipAdi.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.txtTipAdi.PlaceholderText = "Yeni odeme tipi gir"
        Me.txtTipAdi.SelectedText = ""
        Me.txtTipAdi.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtTipAdi.Size = New System.Drawing.Size(180, 36)
        Me.txtTipAdi.TabIndex = 9
        '
        'lstTipler
        '
        Me.lstTipler.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.lstTipler.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstTipler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lstTipler.FormattingEnabled = True
        Me.lstTipler.ItemHeight = 15
        Me.lstTipler.Location = New System.Drawing.Point(12, 78)
        Me.lstTipler.Name = "lstTipler"
        Me.lstTipler.Size = New System.Drawing.Size(180, 120)
        Me.lstTipler.TabIndex = 7
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox6)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges1
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.PnlTop.Size = New System.Drawing.Size(330, 30)
        Me.PnlTop.TabIndex = 32
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges13
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(310, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(20, 30)
        Me.Guna2ControlBox1.TabIndex = 30
        '
        'Guna2PictureBox6
        '
        Me.Guna2PictureBox6.BorderRadius = 5
        Me.Guna2PictureBox6.CustomizableEdges = CustomizableEdges15
        Me.Guna2PictureBox6.Image = My.Resources.Resources.lira1
        Me.Guna2PictureBox6.ImageRotate = 0!
        Me.Guna2PictureBox6.Location = New System.Drawing.Point(3, 5)
        Me.Guna2PictureBox6.Name = "Guna2PictureBox6"
        Me.Guna2PictureBox6.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.Guna2PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox6.TabIndex = 23
        Me.Guna2PictureBox6.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.Silver
        Me.lblFormEtiket.Location = New System.Drawing.Point(29, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(136, 15)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Ödeme Tipi Kayıt Formu"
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
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.Lime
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
        'FormOdemeTipleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 212)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.btnYeni)
        Me.Controls.Add(Me.btnSil)
        Me.Controls.Add(Me.btnGuncelle)
        Me.Controls.Add(Me.btnEkle)
        Me.Controls.Add(Me.txtTipAdi)
        Me.Controls.Add(Me.lstTipler)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOdemeTipleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödeme Tipi Belirleme Formu"
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnYeni As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnGuncelle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtTipAdi As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents lstTipler As System.Windows.Forms.ListBox
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox6 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
