<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmGunOzeti
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose'ı geçersiz kılar.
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

    'Windows Form Designer tarafından gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges7 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges8 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmGunOzeti))
        Me.lblBaslik = New Label()
        Me.btnKapat = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2AnimateWindow1 = New Guna.UI2.WinForms.Guna2AnimateWindow(Me.components)
        Me.flpListe = New FlowLayoutPanel()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' lblBaslik
        ' 
        Me.lblBaslik.BackColor = Color.Transparent
        Me.lblBaslik.Dock = DockStyle.Fill
        Me.lblBaslik.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Me.lblBaslik.ForeColor = Color.Silver
        Me.lblBaslik.Location = New Point(29, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New Size(548, 35)
        Me.lblBaslik.TabIndex = 0
        Me.lblBaslik.Text = "Günün Özeti"
        Me.lblBaslik.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnKapat
        ' 
        Me.btnKapat.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Me.btnKapat.BorderRadius = 1
        Me.btnKapat.BorderThickness = 1
        Me.btnKapat.Cursor = Cursors.Hand
        Me.btnKapat.CustomizableEdges = CustomizableEdges1
        Me.btnKapat.DisabledState.BorderColor = Color.DarkGray
        Me.btnKapat.DisabledState.CustomBorderColor = Color.DarkGray
        Me.btnKapat.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Me.btnKapat.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Me.btnKapat.Dock = DockStyle.Bottom
        Me.btnKapat.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Me.btnKapat.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        Me.btnKapat.ForeColor = Color.White
        Me.btnKapat.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        Me.btnKapat.Image = My.Resources.Resources.cencel
        Me.btnKapat.Location = New Point(0, 397)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnKapat.Size = New Size(619, 45)
        Me.btnKapat.TabIndex = 2
        Me.btnKapat.Text = "Pencereyi Kapat"
        ' 
        ' Guna2AnimateWindow1
        ' 
        Me.Guna2AnimateWindow1.TargetForm = Me
        ' 
        ' flpListe
        ' 
        Me.flpListe.AutoScroll = True
        Me.flpListe.BackColor = Color.FromArgb(CByte(6), CByte(5), CByte(39))
        Me.flpListe.Dock = DockStyle.Fill
        Me.flpListe.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Me.flpListe.Location = New Point(0, 35)
        Me.flpListe.Name = "flpListe"
        Me.flpListe.Padding = New Padding(10)
        Me.flpListe.Size = New Size(619, 362)
        Me.flpListe.TabIndex = 4
        ' 
        ' PnlTop
        ' 
        Me.PnlTop.Controls.Add(Me.lblBaslik)
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlTop.CustomizableEdges = CustomizableEdges3
        Me.PnlTop.Dock = DockStyle.Top
        Me.PnlTop.Location = New Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.PnlTop.Size = New Size(619, 35)
        Me.PnlTop.TabIndex = 5
        ' 
        ' Guna2ControlBox1
        ' 
        Me.Guna2ControlBox1.BorderColor = Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges5
        Me.Guna2ControlBox1.Dock = DockStyle.Right
        Me.Guna2ControlBox1.FillColor = Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Me.Guna2ControlBox1.IconColor = Color.White
        Me.Guna2ControlBox1.Location = New Point(577, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.Guna2ControlBox1.Size = New Size(42, 35)
        Me.Guna2ControlBox1.TabIndex = 21
        ' 
        ' Guna2PictureBox1
        ' 
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges7
        Me.Guna2PictureBox1.Dock = DockStyle.Left
        Me.Guna2PictureBox1.Image = My.Resources.Resources.megaphone
        Me.Guna2PictureBox1.ImageRotate = 0F
        Me.Guna2PictureBox1.Location = New Point(0, 0)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.Guna2PictureBox1.Size = New Size(29, 35)
        Me.Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 19
        Me.Guna2PictureBox1.TabStop = False
        ' 
        ' Guna2BorderlessForm1
        ' 
        Me.Guna2BorderlessForm1.AnimateWindow = True
        Me.Guna2BorderlessForm1.BorderRadius = 20
        Me.Guna2BorderlessForm1.ContainerControl = Me
        Me.Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2BorderlessForm1.ResizeForm = False
        Me.Guna2BorderlessForm1.ShadowColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Me.Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' Guna2DragControl1
        ' 
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.PnlTop
        Me.Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Me.Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Me.Guna2HtmlToolTip1.ForeColor = Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' FrmGunOzeti
        ' 
        Me.AutoScaleDimensions = New SizeF(7F, 15F)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        Me.ClientSize = New Size(619, 442)
        Me.Controls.Add(Me.flpListe)
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.PnlTop)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGunOzeti"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Günün Özeti"
        Me.PnlTop.ResumeLayout(False)
        CType(Me.Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lblBaslik As Label
    Friend WithEvents btnKapat As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2AnimateWindow1 As Guna.UI2.WinForms.Guna2AnimateWindow
    Friend WithEvents flpListe As FlowLayoutPanel
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
