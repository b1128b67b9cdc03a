<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormResimSec
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                ' TabControl içindeki tüm PictureBox'ların resimlerini temizle
                If TabControl1 IsNot Nothing Then
                    For Each tab As TabPage In TabControl1.TabPages
                        If tab.Controls.Count > 0 AndAlso TypeOf tab.Controls(0) Is FlowLayoutPanel Then
                            Dim flp As FlowLayoutPanel = DirectCast(tab.Controls(0), FlowLayoutPanel)
                            Dim kontroller(flp.Controls.Count - 1) As Control
                            flp.Controls.CopyTo(kontroller, 0)
                            For Each ctrl As Control In kontroller
                                If TypeOf ctrl Is PictureBox Then
                                    Dim pb As PictureBox = DirectCast(ctrl, PictureBox)
                                    If pb.Image IsNot Nothing Then
                                        ' 1. Görseli, kullandığı dosya kilidiyle birlikte anında serbest bırak.
                                        pb.Image.Dispose()
                                    End If
                                    ' 2. PictureBox kontrolünü de anında temizle.
                                    pb.Dispose()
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
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Guna2Panel1_CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2Panel1_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2ControlBox1_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2ControlBox1_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2PictureBox1_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2PictureBox1_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2Panel2_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim Guna2Panel2_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim TxtResimyolu_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim TxtResimyolu_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim BtnResimYoluSec_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim BtnResimYoluSec_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim BtnResimEkle_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim BtnResimEkle_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim BtnResimSil_CustomizableEdges As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim BtnResimSil_ShadowDecoration As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormResimSec))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTipResim = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New Guna.UI2.WinForms.Guna2TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.PnlFooter = New Guna.UI2.WinForms.Guna2Panel()
        Me.TxtResimyolu = New Guna.UI2.WinForms.Guna2TextBox()
        Me.BtnResimYoluSec = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnResimEkle = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnResimSil = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.TabControl1.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 655)
        Me.ProgressBar1.MarqueeAnimationSpeed = 50
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(900, 5)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(180, 30)
        Me.TabControl1.Location = New System.Drawing.Point(0, 35)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 560)
        Me.TabControl1.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.TabControl1.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.TabControl1.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.TabControl1.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.TabControl1.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.TabControl1.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.TabControl1.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TabControl1.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.TabControl1.TabButtonIdleState.ForeColor = System.Drawing.Color.Silver
        Me.TabControl1.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TabControl1.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.TabControl1.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabControl1.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.TabControl1.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.TabControl1.TabButtonSelectedState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.TabControl1.TabButtonSize = New System.Drawing.Size(180, 30)
        Me.TabControl1.TabIndex = 6
        Me.TabControl1.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(184, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(712, 552)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Kategoriler"
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox1)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = Guna2Panel1_CustomizableEdges4
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = Guna2Panel1_ShadowDecoration
        Me.PnlTop.Size = New System.Drawing.Size(900, 35)
        Me.PnlTop.TabIndex = 27
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = Guna2ControlBox1_CustomizableEdges
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(858, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = Guna2ControlBox1_ShadowDecoration
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(42, 35)
        Me.Guna2ControlBox1.TabIndex = 28
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = Guna2PictureBox1_CustomizableEdges
        Me.Guna2PictureBox1.Image = My.Resources.Resources.Resimekle
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(9, 7)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = Guna2PictureBox1_ShadowDecoration
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 23
        Me.Guna2PictureBox1.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.Silver
        Me.lblFormEtiket.Location = New System.Drawing.Point(35, 9)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(148, 17)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Ürün Resimleri ve Galeri"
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
        'PnlFooter
        '
        Me.PnlFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PnlFooter.Controls.Add(Me.TxtResimyolu)
        Me.PnlFooter.Controls.Add(Me.BtnResimYoluSec)
        Me.PnlFooter.Controls.Add(Me.BtnResimEkle)
        Me.PnlFooter.Controls.Add(Me.BtnResimSil)
        Me.PnlFooter.CustomizableEdges = Guna2Panel2_CustomizableEdges
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 595)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.ShadowDecoration.CustomizableEdges = Guna2Panel2_ShadowDecoration
        Me.PnlFooter.Size = New System.Drawing.Size(900, 60)
        Me.PnlFooter.TabIndex = 29
        '
        'TxtResimyolu
        '
        Me.TxtResimyolu.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.TxtResimyolu.BorderRadius = 5
        Me.TxtResimyolu.CustomizableEdges = TxtResimyolu_CustomizableEdges
        Me.TxtResimyolu.DefaultText = ""
        Me.TxtResimyolu.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TxtResimyolu.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.TxtResimyolu.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtResimyolu.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtResimyolu.FillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TxtResimyolu.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtResimyolu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TxtResimyolu.ForeColor = System.Drawing.Color.Silver
        Me.TxtResimyolu.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtResimyolu.Location = New System.Drawing.Point(12, 12)
        Me.TxtResimyolu.Name = "TxtResimyolu"
        Me.TxtResimyolu.PlaceholderForeColor = System.Drawing.Color.Gray
        Me.TxtResimyolu.PlaceholderText = "Seçilen dosya yolu burada görünecek..."
        Me.TxtResimyolu.ReadOnly = True
        Me.TxtResimyolu.SelectedText = ""
        Me.TxtResimyolu.ShadowDecoration.CustomizableEdges = TxtResimyolu_ShadowDecoration
        Me.TxtResimyolu.Size = New System.Drawing.Size(438, 36)
        Me.TxtResimyolu.TabIndex = 10
        '
        'BtnResimYoluSec
        '
        Me.BtnResimYoluSec.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnResimYoluSec.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnResimYoluSec.BorderRadius = 5
        Me.BtnResimYoluSec.BorderThickness = 1
        Me.BtnResimYoluSec.CustomizableEdges = BtnResimYoluSec_CustomizableEdges
        Me.BtnResimYoluSec.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnResimYoluSec.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnResimYoluSec.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnResimYoluSec.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnResimYoluSec.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnResimYoluSec.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnResimYoluSec.ForeColor = System.Drawing.Color.White
        Me.BtnResimYoluSec.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.BtnResimYoluSec.Image = My.Resources.Resources.folder
        Me.BtnResimYoluSec.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnResimYoluSec.Location = New System.Drawing.Point(468, 12)
        Me.BtnResimYoluSec.Name = "BtnResimYoluSec"
        Me.BtnResimYoluSec.ShadowDecoration.CustomizableEdges = BtnResimYoluSec_ShadowDecoration
        Me.BtnResimYoluSec.Size = New System.Drawing.Size(140, 36)
        Me.BtnResimYoluSec.TabIndex = 11
        Me.BtnResimYoluSec.Text = "Resim Seç"
        '
        'BtnResimEkle
        '
        Me.BtnResimEkle.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnResimEkle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnResimEkle.BorderRadius = 5
        Me.BtnResimEkle.BorderThickness = 1
        Me.BtnResimEkle.CustomizableEdges = BtnResimEkle_CustomizableEdges
        Me.BtnResimEkle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnResimEkle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnResimEkle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnResimEkle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnResimEkle.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnResimEkle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnResimEkle.ForeColor = System.Drawing.Color.White
        Me.BtnResimEkle.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.BtnResimEkle.Image = My.Resources.Resources.Resimekle
        Me.BtnResimEkle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnResimEkle.Location = New System.Drawing.Point(614, 12)
        Me.BtnResimEkle.Name = "BtnResimEkle"
        Me.BtnResimEkle.ShadowDecoration.CustomizableEdges = BtnResimEkle_ShadowDecoration
        Me.BtnResimEkle.Size = New System.Drawing.Size(140, 36)
        Me.BtnResimEkle.TabIndex = 8
        Me.BtnResimEkle.Text = "Kayıt Ekle"
        '
        'BtnResimSil
        '
        Me.BtnResimSil.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnResimSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnResimSil.BorderRadius = 5
        Me.BtnResimSil.BorderThickness = 1
        Me.BtnResimSil.CustomizableEdges = BtnResimSil_CustomizableEdges
        Me.BtnResimSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnResimSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnResimSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnResimSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnResimSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.BtnResimSil.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnResimSil.ForeColor = System.Drawing.Color.White
        Me.BtnResimSil.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnResimSil.Image = My.Resources.Resources.ResimSil
        Me.BtnResimSil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnResimSil.Location = New System.Drawing.Point(760, 12)
        Me.BtnResimSil.Name = "BtnResimSil"
        Me.BtnResimSil.ShadowDecoration.CustomizableEdges = BtnResimSil_ShadowDecoration
        Me.BtnResimSil.Size = New System.Drawing.Size(128, 36)
        Me.BtnResimSil.TabIndex = 9
        Me.BtnResimSil.Text = "Sil"
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Guna2HtmlToolTip1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2HtmlToolTip1.ForeColor = System.Drawing.Color.White
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        '
        'FormResimSec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 660)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormResimSec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ürün Resimleri Ekleme Formu"
        Me.TabControl1.ResumeLayout(False)
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ToolTipResim As ToolTip
    Friend WithEvents TabControl1 As Guna.UI2.WinForms.Guna2TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents PnlFooter As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TxtResimyolu As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents BtnResimYoluSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnResimSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnResimEkle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
