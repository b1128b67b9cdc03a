<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUrunGorselSecim
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                ' Kullanılan PictureBox'lardaki resimleri serbest bırak
                If flpUrunler IsNot Nothing Then
                    For Each ctrl As Control In flpUrunler.Controls
                        If TypeOf ctrl Is Panel Then
                            For Each innerCtrl As Control In ctrl.Controls
                                If TypeOf innerCtrl Is PictureBox Then
                                    Dim pic As PictureBox = DirectCast(innerCtrl, PictureBox)
                                    If pic.Image IsNot Nothing Then pic.Image.Dispose()
                                End If
                            Next
                        End If
                    Next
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
        Me.components = New System.ComponentModel.Container()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUrunGorselSecim))
        Me.flpUrunler = New System.Windows.Forms.FlowLayoutPanel()
        Me.PnlHeader = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.PnlHeader.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'flpUrunler
        '
        Me.flpUrunler.AutoScroll = True
        Me.flpUrunler.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.flpUrunler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpUrunler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.flpUrunler.Location = New System.Drawing.Point(10, 45)
        Me.flpUrunler.Name = "flpUrunler"
        Me.flpUrunler.Padding = New System.Windows.Forms.Padding(5)
        Me.flpUrunler.Size = New System.Drawing.Size(780, 395)
        Me.flpUrunler.TabIndex = 0
        '
        'PnlHeader
        '
        Me.PnlHeader.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlHeader.Controls.Add(Me.lblBaslik)
        Me.PnlHeader.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlHeader.CustomizableEdges = CustomizableEdges1
        Me.PnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHeader.Location = New System.Drawing.Point(10, 10)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.PnlHeader.Size = New System.Drawing.Size(780, 35)
        Me.PnlHeader.TabIndex = 23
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
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(738, 0)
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
        Me.lblBaslik.Size = New System.Drawing.Size(155, 17)
        Me.lblBaslik.TabIndex = 20
        Me.lblBaslik.Text = "Ürün Görsel Seçim Ekranı"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges5
        Me.Guna2PictureBox1.Image = Global.Sollavio.My.Resources.Resources.Resimekle
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 19
        Me.Guna2PictureBox1.TabStop = False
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
        'FormUrunGorselSecim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.flpUrunler)
        Me.Controls.Add(Me.PnlHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUrunGorselSecim"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ürün Görsel Seşim Ekranı"
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flpUrunler As FlowLayoutPanel
    Friend WithEvents PnlHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
