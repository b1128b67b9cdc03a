<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormGeriYukleme
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                If driveService IsNot Nothing Then
                    driveService.Dispose()
                    driveService = Nothing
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
        components = New ComponentModel.Container()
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormGeriYukleme))
        lvYedekler = New ListView()
        ColumnHeader1 = New ColumnHeader()
        ColumnHeader2 = New ColumnHeader()
        ColumnHeader3 = New ColumnHeader()
        ColumnHeader4 = New ColumnHeader()
        btnGeriYukle = New Guna.UI2.WinForms.Guna2Button()
        btnYenile = New Guna.UI2.WinForms.Guna2Button()
        lblDurum = New Label()
        btnSecileniSil = New Guna.UI2.WinForms.Guna2Button()
        btnTumunuSil = New Guna.UI2.WinForms.Guna2Button()
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        lblBaslik = New Label()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlContent = New Guna.UI2.WinForms.Guna2Panel()
        lblListeBaslik = New Label()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        PnlTop.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        PnlContent.SuspendLayout()
        SuspendLayout()
        ' 
        ' lvYedekler
        ' 
        lvYedekler.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        lvYedekler.BorderStyle = BorderStyle.None
        lvYedekler.Columns.AddRange(New ColumnHeader() {ColumnHeader1, ColumnHeader2, ColumnHeader3, ColumnHeader4})
        lvYedekler.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lvYedekler.ForeColor = Color.White
        lvYedekler.FullRowSelect = True
        lvYedekler.HeaderStyle = ColumnHeaderStyle.Nonclickable
        lvYedekler.Location = New Point(15, 45)
        lvYedekler.Name = "lvYedekler"
        lvYedekler.Size = New Size(760, 280)
        lvYedekler.TabIndex = 0
        lvYedekler.UseCompatibleStateImageBehavior = False
        lvYedekler.View = View.Details
        ' 
        ' ColumnHeader1
        ' 
        ColumnHeader1.Text = "Yedek Dosyası"
        ColumnHeader1.Width = 300
        ' 
        ' ColumnHeader2
        ' 
        ColumnHeader2.Text = "Yedekleme Tarihi"
        ColumnHeader2.Width = 180
        ' 
        ' ColumnHeader3
        ' 
        ColumnHeader3.Text = "Kaynak"
        ColumnHeader3.Width = 120
        ' 
        ' ColumnHeader4
        ' 
        ColumnHeader4.Text = "Boyut"
        ColumnHeader4.Width = 120
        ' 
        ' btnGeriYukle
        ' 
        btnGeriYukle.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnGeriYukle.BackColor = Color.Transparent
        btnGeriYukle.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnGeriYukle.BorderRadius = 8
        btnGeriYukle.BorderThickness = 1
        btnGeriYukle.CustomizableEdges = CustomizableEdges1
        btnGeriYukle.DisabledState.BorderColor = Color.DarkGray
        btnGeriYukle.DisabledState.CustomBorderColor = Color.DarkGray
        btnGeriYukle.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnGeriYukle.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnGeriYukle.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnGeriYukle.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        btnGeriYukle.ForeColor = Color.White
        btnGeriYukle.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnGeriYukle.Image = My.Resources.Resources.data_recovery
        btnGeriYukle.ImageSize = New Size(25, 25)
        btnGeriYukle.Location = New Point(568, 342)
        btnGeriYukle.Name = "btnGeriYukle"
        btnGeriYukle.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        btnGeriYukle.Size = New Size(207, 45)
        btnGeriYukle.TabIndex = 1
        btnGeriYukle.Text = "Seçili Veriyi Geri Yükle"
        ' 
        ' btnYenile
        ' 
        btnYenile.Anchor = AnchorStyles.Bottom
        btnYenile.BackColor = Color.Transparent
        btnYenile.BorderColor = Color.Gray
        btnYenile.BorderRadius = 8
        btnYenile.BorderThickness = 1
        btnYenile.CustomizableEdges = CustomizableEdges3
        btnYenile.DisabledState.BorderColor = Color.DarkGray
        btnYenile.DisabledState.CustomBorderColor = Color.DarkGray
        btnYenile.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnYenile.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnYenile.FillColor = Color.Transparent
        btnYenile.Font = New Font("Segoe UI", 9F)
        btnYenile.ForeColor = Color.Silver
        btnYenile.HoverState.BorderColor = Color.White
        btnYenile.HoverState.ForeColor = Color.White
        btnYenile.Image = My.Resources.Resources.Refresh
        btnYenile.ImageSize = New Size(25, 25)
        btnYenile.Location = New Point(332, 342)
        btnYenile.Name = "btnYenile"
        btnYenile.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        btnYenile.Size = New Size(132, 45)
        btnYenile.TabIndex = 2
        btnYenile.Text = "Listeyi Yenile"
        ' 
        ' lblDurum
        ' 
        lblDurum.AutoSize = True
        lblDurum.Font = New Font("Segoe UI", 9F, FontStyle.Italic, GraphicsUnit.Point, CByte(162))
        lblDurum.ForeColor = Color.Gray
        lblDurum.Location = New Point(15, 328)
        lblDurum.Name = "lblDurum"
        lblDurum.Size = New Size(204, 15)
        lblDurum.TabIndex = 3
        lblDurum.Text = "Yedekler listeleniyor, lütfen bekleyin..."
        lblDurum.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' btnSecileniSil
        ' 
        btnSecileniSil.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnSecileniSil.BackColor = Color.Transparent
        btnSecileniSil.BorderColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnSecileniSil.BorderRadius = 8
        btnSecileniSil.BorderThickness = 1
        btnSecileniSil.CustomizableEdges = CustomizableEdges5
        btnSecileniSil.DisabledState.BorderColor = Color.DarkGray
        btnSecileniSil.DisabledState.CustomBorderColor = Color.DarkGray
        btnSecileniSil.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSecileniSil.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnSecileniSil.FillColor = Color.FromArgb(CByte(40), CByte(10), CByte(10))
        btnSecileniSil.Font = New Font("Segoe UI", 9F)
        btnSecileniSil.ForeColor = Color.White
        btnSecileniSil.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnSecileniSil.Image = My.Resources.Resources.delete1
        btnSecileniSil.Location = New Point(15, 346)
        btnSecileniSil.Name = "btnSecileniSil"
        btnSecileniSil.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        btnSecileniSil.Size = New Size(128, 41)
        btnSecileniSil.TabIndex = 5
        btnSecileniSil.Text = "Seçileni Sil"
        ' 
        ' btnTumunuSil
        ' 
        btnTumunuSil.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnTumunuSil.BackColor = Color.Transparent
        btnTumunuSil.BorderColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnTumunuSil.BorderRadius = 8
        btnTumunuSil.BorderThickness = 1
        btnTumunuSil.CustomizableEdges = CustomizableEdges7
        btnTumunuSil.DisabledState.BorderColor = Color.DarkGray
        btnTumunuSil.DisabledState.CustomBorderColor = Color.DarkGray
        btnTumunuSil.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnTumunuSil.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnTumunuSil.FillColor = Color.FromArgb(CByte(40), CByte(10), CByte(10))
        btnTumunuSil.Font = New Font("Segoe UI", 9F)
        btnTumunuSil.ForeColor = Color.White
        btnTumunuSil.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnTumunuSil.Image = My.Resources.Resources.delete2
        btnTumunuSil.Location = New Point(149, 346)
        btnTumunuSil.Name = "btnTumunuSil"
        btnTumunuSil.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        btnTumunuSil.Size = New Size(100, 41)
        btnTumunuSil.TabIndex = 6
        btnTumunuSil.Text = "Tümü Sil"
        ' 
        ' PnlTop
        ' 
        PnlTop.Controls.Add(Guna2ControlBox1)
        PnlTop.Controls.Add(lblBaslik)
        PnlTop.Controls.Add(Guna2PictureBox1)
        PnlTop.CustomizableEdges = CustomizableEdges9
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        PnlTop.Size = New Size(814, 35)
        PnlTop.TabIndex = 22
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges11
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(763, 3)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Guna2ControlBox1.Size = New Size(42, 29)
        Guna2ControlBox1.TabIndex = 21
        ' 
        ' lblBaslik
        ' 
        lblBaslik.AutoSize = True
        lblBaslik.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lblBaslik.ForeColor = Color.Silver
        lblBaslik.Location = New Point(35, 9)
        lblBaslik.Name = "lblBaslik"
        lblBaslik.Size = New Size(121, 17)
        lblBaslik.TabIndex = 20
        lblBaslik.Text = "Veri Kurtarma Aracı"
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges13
        Guna2PictureBox1.Image = My.Resources.Resources.data_recovery
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(9, 7)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Guna2PictureBox1.Size = New Size(20, 20)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox1.TabIndex = 19
        Guna2PictureBox1.TabStop = False
        ' 
        ' PnlContent
        ' 
        PnlContent.BackColor = Color.Transparent
        PnlContent.BorderRadius = 20
        PnlContent.Controls.Add(lblListeBaslik)
        PnlContent.Controls.Add(lvYedekler)
        PnlContent.Controls.Add(btnGeriYukle)
        PnlContent.Controls.Add(btnTumunuSil)
        PnlContent.Controls.Add(btnYenile)
        PnlContent.Controls.Add(btnSecileniSil)
        PnlContent.Controls.Add(lblDurum)
        PnlContent.CustomizableEdges = CustomizableEdges15
        PnlContent.FillColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        PnlContent.Location = New Point(12, 50)
        PnlContent.Name = "PnlContent"
        PnlContent.ShadowDecoration.BorderRadius = 20
        PnlContent.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        PnlContent.ShadowDecoration.Depth = 10
        PnlContent.ShadowDecoration.Enabled = True
        PnlContent.Size = New Size(790, 400)
        PnlContent.TabIndex = 23
        ' 
        ' lblListeBaslik
        ' 
        lblListeBaslik.AutoSize = True
        lblListeBaslik.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblListeBaslik.ForeColor = Color.White
        lblListeBaslik.Location = New Point(15, 15)
        lblListeBaslik.Name = "lblListeBaslik"
        lblListeBaslik.Size = New Size(168, 21)
        lblListeBaslik.TabIndex = 21
        lblListeBaslik.Text = "Mevcut Yedek Listesi"
        ' 
        ' Guna2BorderlessForm1
        ' 
        Guna2BorderlessForm1.AnimateWindow = True
        Guna2BorderlessForm1.BorderRadius = 20
        Guna2BorderlessForm1.ContainerControl = Me
        Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Guna2BorderlessForm1.ResizeForm = False
        Guna2BorderlessForm1.ShadowColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = PnlTop
        Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' FormGeriYukleme
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(814, 462)
        Controls.Add(PnlContent)
        Controls.Add(PnlTop)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormGeriYukleme"
        StartPosition = FormStartPosition.CenterScreen
        Text = "FormGeriYukleme"
        PnlTop.ResumeLayout(False)
        PnlTop.PerformLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        PnlContent.ResumeLayout(False)
        PnlContent.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents lvYedekler As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents btnGeriYukle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnYenile As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblDurum As Label
    Friend WithEvents btnSecileniSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnTumunuSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PnlContent As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblListeBaslik As Label
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
