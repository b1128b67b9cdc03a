<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormEfektSecimi
    Inherits System.Windows.Forms.Form

    'Form geçersiz kılmaları kalan temizleme listesini temizler.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If

            If disposing Then
                ' Ses motorunu durdur
                If waveOutPreview IsNot Nothing Then
                    waveOutPreview.Stop()
                    waveOutPreview.Dispose()
                    waveOutPreview = Nothing
                End If
                ' ADIM 19
                If _emojiFont IsNot Nothing Then
                    _emojiFont.Dispose()
                    _emojiFont = Nothing
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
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
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEfektSecimi))
        Me.btnTamam = New Guna.UI2.WinForms.Guna2Button()
        Me.flpEfektListesi = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnOzelEfektEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.ofdOzelEfekt = New System.Windows.Forms.OpenFileDialog()
        Me.btnEfektSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnTumOzelEfectleriSil = New Guna.UI2.WinForms.Guna2Button()
        Me.pnlEfektListe = New Guna.UI2.WinForms.Guna2Panel()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.pnlEfektListe.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTamam
        '
        Me.btnTamam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTamam.BackColor = System.Drawing.Color.Transparent
        Me.btnTamam.BorderColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.btnTamam.BorderRadius = 5
        Me.btnTamam.BorderThickness = 1
        Me.btnTamam.CustomizableEdges = CustomizableEdges1
        Me.btnTamam.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTamam.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTamam.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTamam.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTamam.FillColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.btnTamam.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnTamam.ForeColor = System.Drawing.Color.White
        Me.btnTamam.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.btnTamam.Image = My.Resources.Resources.tamam
        Me.btnTamam.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnTamam.Location = New System.Drawing.Point(385, 15)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnTamam.Size = New System.Drawing.Size(100, 40)
        Me.btnTamam.TabIndex = 0
        Me.btnTamam.Text = "Tamam"
        '
        'flpEfektListesi
        '
        Me.flpEfektListesi.AutoScroll = True
        Me.flpEfektListesi.BackColor = System.Drawing.Color.Transparent
        Me.flpEfektListesi.Location = New System.Drawing.Point(17, 13)
        Me.flpEfektListesi.Name = "flpEfektListesi"
        Me.flpEfektListesi.Padding = New System.Windows.Forms.Padding(10)
        Me.flpEfektListesi.Size = New System.Drawing.Size(438, 313)
        Me.flpEfektListesi.TabIndex = 2
        '
        'btnOzelEfektEkle
        '
        Me.btnOzelEfektEkle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOzelEfektEkle.BackColor = System.Drawing.Color.Transparent
        Me.btnOzelEfektEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnOzelEfektEkle.BorderRadius = 5
        Me.btnOzelEfektEkle.BorderThickness = 1
        Me.btnOzelEfektEkle.CustomizableEdges = CustomizableEdges3
        Me.btnOzelEfektEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnOzelEfektEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnOzelEfektEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnOzelEfektEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnOzelEfektEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnOzelEfektEkle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOzelEfektEkle.ForeColor = System.Drawing.Color.White
        Me.btnOzelEfektEkle.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnOzelEfektEkle.Image = My.Resources.Resources.add
        Me.btnOzelEfektEkle.Location = New System.Drawing.Point(15, 15)
        Me.btnOzelEfektEkle.Name = "btnOzelEfektEkle"
        Me.btnOzelEfektEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnOzelEfektEkle.Size = New System.Drawing.Size(100, 40)
        Me.btnOzelEfektEkle.TabIndex = 3
        Me.btnOzelEfektEkle.Text = "Efekt Ekle"
        '
        'ofdOzelEfekt
        '
        Me.ofdOzelEfekt.FileName = "OpenFileDialog1"
        '
        'btnEfektSil
        '
        Me.btnEfektSil.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEfektSil.BackColor = System.Drawing.Color.Transparent
        Me.btnEfektSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEfektSil.BorderRadius = 5
        Me.btnEfektSil.BorderThickness = 1
        Me.btnEfektSil.CustomizableEdges = CustomizableEdges5
        Me.btnEfektSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnEfektSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnEfektSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEfektSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEfektSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnEfektSil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEfektSil.ForeColor = System.Drawing.Color.White
        Me.btnEfektSil.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEfektSil.Image = My.Resources.Resources.delete2
        Me.btnEfektSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnEfektSil.Location = New System.Drawing.Point(121, 15)
        Me.btnEfektSil.Name = "btnEfektSil"
        Me.btnEfektSil.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnEfektSil.Size = New System.Drawing.Size(100, 40)
        Me.btnEfektSil.TabIndex = 4
        Me.btnEfektSil.Text = "Efekt Sil"
        '
        'btnTumOzelEfectleriSil
        '
        Me.btnTumOzelEfectleriSil.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTumOzelEfectleriSil.BackColor = System.Drawing.Color.Transparent
        Me.btnTumOzelEfectleriSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTumOzelEfectleriSil.BorderRadius = 5
        Me.btnTumOzelEfectleriSil.BorderThickness = 1
        Me.btnTumOzelEfectleriSil.CustomizableEdges = CustomizableEdges7
        Me.btnTumOzelEfectleriSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTumOzelEfectleriSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTumOzelEfectleriSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTumOzelEfectleriSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTumOzelEfectleriSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.btnTumOzelEfectleriSil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTumOzelEfectleriSil.ForeColor = System.Drawing.Color.White
        Me.btnTumOzelEfectleriSil.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTumOzelEfectleriSil.Image = My.Resources.Resources.delete2
        Me.btnTumOzelEfectleriSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnTumOzelEfectleriSil.Location = New System.Drawing.Point(227, 15)
        Me.btnTumOzelEfectleriSil.Name = "btnTumOzelEfectleriSil"
        Me.btnTumOzelEfectleriSil.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.btnTumOzelEfectleriSil.Size = New System.Drawing.Size(150, 40)
        Me.btnTumOzelEfectleriSil.TabIndex = 5
        Me.btnTumOzelEfectleriSil.Text = "Tümünü Sil"
        '
        'pnlEfektListe
        '
        Me.pnlEfektListe.BackColor = System.Drawing.Color.Transparent
        Me.pnlEfektListe.BorderRadius = 20
        Me.pnlEfektListe.Controls.Add(Me.flpEfektListesi)
        Me.pnlEfektListe.CustomizableEdges = CustomizableEdges9
        Me.pnlEfektListe.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.pnlEfektListe.Location = New System.Drawing.Point(15, 45)
        Me.pnlEfektListe.Name = "pnlEfektListe"
        Me.pnlEfektListe.ShadowDecoration.BorderRadius = 20
        Me.pnlEfektListe.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.pnlEfektListe.ShadowDecoration.Depth = 10
        Me.pnlEfektListe.ShadowDecoration.Enabled = True
        Me.pnlEfektListe.Size = New System.Drawing.Size(470, 340)
        Me.pnlEfektListe.TabIndex = 6
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOzelEfektEkle)
        Me.pnlBottom.Controls.Add(Me.btnTamam)
        Me.pnlBottom.Controls.Add(Me.btnTumOzelEfectleriSil)
        Me.pnlBottom.Controls.Add(Me.btnEfektSil)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 390)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(500, 70)
        Me.pnlBottom.TabIndex = 7
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Label2)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox2)
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.CustomizableEdges = CustomizableEdges11
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.PnlTop.Size = New System.Drawing.Size(500, 35)
        Me.PnlTop.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(35, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Efekt Seçim Formu"
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges13
        Me.Guna2PictureBox2.Image = My.Resources.Resources.speratorefeckt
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
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges15
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(455, 3)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges16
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
        'FormEfektSecimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(500, 460)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.pnlEfektListe)
        Me.Controls.Add(Me.pnlBottom)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEfektSecimi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Efekt Seçim Formu"
        Me.pnlEfektListe.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnTamam As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents flpEfektListesi As FlowLayoutPanel
    Friend WithEvents btnOzelEfektEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents ofdOzelEfekt As OpenFileDialog
    Friend WithEvents btnEfektSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnTumOzelEfectleriSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents pnlEfektListe As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlBottom As Panel
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
