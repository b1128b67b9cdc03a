<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAileUyesiSec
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
        components = New ComponentModel.Container()
        Dim CustomizableEdges11 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges12 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges7 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges8 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges9 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges17 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges18 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges19 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges21 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges22 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAileUyesiSec))
        clbAileUyeleri = New CheckedListBox()
        btnEkle = New Guna.UI2.WinForms.Guna2Button()
        btnIptal = New Guna.UI2.WinForms.Guna2Button()
        pnlControl = New Guna.UI2.WinForms.Guna2Panel()
        PnlButonlar = New Guna.UI2.WinForms.Guna2Panel()
        TblButonlar = New TableLayoutPanel()
        Guna2vSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        FlwKontrol = New FlowLayoutPanel()
        lblBaslik = New Label()
        EfektKontrol = New Guna.UI2.WinForms.Guna2PictureBox()
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Label2 = New Label()
        Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        pnlControl.SuspendLayout()
        PnlButonlar.SuspendLayout()
        TblButonlar.SuspendLayout()
        FlwKontrol.SuspendLayout()
        CType(EfektKontrol, ComponentModel.ISupportInitialize).BeginInit()
        PnlTop.SuspendLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' clbAileUyeleri
        ' 
        clbAileUyeleri.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        clbAileUyeleri.BorderStyle = BorderStyle.None
        clbAileUyeleri.CheckOnClick = True
        clbAileUyeleri.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        clbAileUyeleri.ForeColor = Color.White
        clbAileUyeleri.FormattingEnabled = True
        clbAileUyeleri.Location = New Point(3, 3)
        clbAileUyeleri.Name = "clbAileUyeleri"
        clbAileUyeleri.Size = New Size(268, 220)
        clbAileUyeleri.TabIndex = 0
        ' 
        ' btnEkle
        ' 
        btnEkle.BackColor = Color.Transparent
        btnEkle.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnEkle.BorderRadius = 10
        btnEkle.BorderThickness = 1
        btnEkle.CustomizableEdges = CustomizableEdges11
        btnEkle.DisabledState.BorderColor = Color.DarkGray
        btnEkle.DisabledState.CustomBorderColor = Color.DarkGray
        btnEkle.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnEkle.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnEkle.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnEkle.Font = New Font("Segoe UI", 9F)
        btnEkle.ForeColor = Color.White
        btnEkle.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnEkle.Image = My.Resources.Resources.adding
        btnEkle.ImageSize = New Size(30, 30)
        btnEkle.Location = New Point(101, 3)
        btnEkle.Name = "btnEkle"
        btnEkle.ShadowDecoration.BorderRadius = 10
        btnEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        btnEkle.ShadowDecoration.Depth = 10
        btnEkle.ShadowDecoration.Enabled = True
        btnEkle.Size = New Size(78, 50)
        btnEkle.TabIndex = 1
        ' 
        ' btnIptal
        ' 
        btnIptal.BackColor = Color.Transparent
        btnIptal.BorderColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnIptal.BorderRadius = 10
        btnIptal.BorderThickness = 1
        btnIptal.CustomizableEdges = CustomizableEdges13
        btnIptal.DisabledState.BorderColor = Color.DarkGray
        btnIptal.DisabledState.CustomBorderColor = Color.DarkGray
        btnIptal.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnIptal.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnIptal.FillColor = Color.FromArgb(CByte(40), CByte(10), CByte(10))
        btnIptal.Font = New Font("Segoe UI", 9F)
        btnIptal.ForeColor = Color.White
        btnIptal.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        btnIptal.Image = My.Resources.Resources.logout
        btnIptal.ImageSize = New Size(30, 30)
        btnIptal.Location = New Point(3, 3)
        btnIptal.Name = "btnIptal"
        btnIptal.ShadowDecoration.BorderRadius = 10
        btnIptal.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        btnIptal.ShadowDecoration.Depth = 10
        btnIptal.ShadowDecoration.Enabled = True
        btnIptal.Size = New Size(78, 50)
        btnIptal.TabIndex = 2
        ' 
        ' pnlControl
        ' 
        pnlControl.BackColor = Color.Transparent
        pnlControl.BorderRadius = 20
        pnlControl.Controls.Add(PnlButonlar)
        pnlControl.Controls.Add(FlwKontrol)
        pnlControl.Controls.Add(lblBaslik)
        pnlControl.Controls.Add(EfektKontrol)
        pnlControl.CustomizableEdges = CustomizableEdges1
        pnlControl.FillColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        pnlControl.Location = New Point(20, 50)
        pnlControl.Name = "pnlControl"
        pnlControl.ShadowDecoration.BorderRadius = 20
        pnlControl.ShadowDecoration.CustomizableEdges = CustomizableEdges7
        pnlControl.ShadowDecoration.Depth = 10
        pnlControl.ShadowDecoration.Enabled = True
        pnlControl.Size = New Size(310, 380)
        pnlControl.TabIndex = 3
        ' 
        ' PnlButonlar
        ' 
        PnlButonlar.BackColor = Color.Transparent
        PnlButonlar.BorderRadius = 15
        PnlButonlar.Controls.Add(TblButonlar)
        PnlButonlar.CustomizableEdges = CustomizableEdges8
        PnlButonlar.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        PnlButonlar.Location = New Point(62, 300)
        PnlButonlar.Name = "PnlButonlar"
        PnlButonlar.ShadowDecoration.BorderRadius = 15
        PnlButonlar.ShadowDecoration.Color = Color.FromArgb(CByte(4), CByte(12), CByte(28))
        PnlButonlar.ShadowDecoration.CustomizableEdges = CustomizableEdges9
        PnlButonlar.ShadowDecoration.Enabled = True
        PnlButonlar.Size = New Size(186, 61)
        PnlButonlar.TabIndex = 55
        ' 
        ' TblButonlar
        ' 
        TblButonlar.ColumnCount = 3
        TblButonlar.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 46.8405952F))
        TblButonlar.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 6.32348156F))
        TblButonlar.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 46.8359222F))
        TblButonlar.Controls.Add(btnEkle, 2, 0)
        TblButonlar.Controls.Add(btnIptal, 0, 0)
        TblButonlar.Controls.Add(Guna2vSeparator1, 1, 0)
        TblButonlar.Dock = DockStyle.Fill
        TblButonlar.Location = New Point(0, 0)
        TblButonlar.Name = "TblButonlar"
        TblButonlar.RowCount = 1
        TblButonlar.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TblButonlar.Size = New Size(186, 61)
        TblButonlar.TabIndex = 56
        ' 
        ' Guna2vSeparator1
        ' 
        Guna2vSeparator1.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2vSeparator1.Location = New Point(90, 3)
        Guna2vSeparator1.Name = "Guna2vSeparator1"
        Guna2vSeparator1.Size = New Size(3, 55)
        Guna2vSeparator1.TabIndex = 5
        ' 
        ' FlwKontrol
        ' 
        FlwKontrol.BackColor = Color.Transparent
        FlwKontrol.Controls.Add(clbAileUyeleri)
        FlwKontrol.Location = New Point(18, 65)
        FlwKontrol.Name = "FlwKontrol"
        FlwKontrol.Size = New Size(274, 229)
        FlwKontrol.TabIndex = 20
        ' 
        ' lblBaslik
        ' 
        lblBaslik.AutoSize = True
        lblBaslik.BackColor = Color.Transparent
        lblBaslik.Font = New Font("Segoe UI", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        lblBaslik.ForeColor = Color.White
        lblBaslik.Location = New Point(80, 10)
        lblBaslik.Name = "lblBaslik"
        lblBaslik.Size = New Size(154, 25)
        lblBaslik.TabIndex = 18
        lblBaslik.Text = "Aile Üyesi Seçim"
        ' 
        ' EfektKontrol
        ' 
        EfektKontrol.BackColor = Color.Transparent
        EfektKontrol.CustomizableEdges = CustomizableEdges15
        EfektKontrol.Image = My.Resources.Resources.speratorefeckt
        EfektKontrol.ImageRotate = 0F
        EfektKontrol.Location = New Point(20, 35)
        EfektKontrol.Name = "EfektKontrol"
        EfektKontrol.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        EfektKontrol.Size = New Size(270, 24)
        EfektKontrol.SizeMode = PictureBoxSizeMode.Zoom
        EfektKontrol.TabIndex = 19
        EfektKontrol.TabStop = False
        ' 
        ' PnlTop
        ' 
        PnlTop.Controls.Add(Label2)
        PnlTop.Controls.Add(Guna2PictureBox2)
        PnlTop.Controls.Add(Guna2ControlBox1)
        PnlTop.CustomizableEdges = CustomizableEdges17
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        PnlTop.Size = New Size(350, 35)
        PnlTop.TabIndex = 20
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label2.ForeColor = Color.Silver
        Label2.Location = New Point(35, 9)
        Label2.Name = "Label2"
        Label2.Size = New Size(143, 17)
        Label2.TabIndex = 20
        Label2.Text = "Aile Üyesi Seçim Formu"
        ' 
        ' Guna2PictureBox2
        ' 
        Guna2PictureBox2.CustomizableEdges = CustomizableEdges19
        Guna2PictureBox2.Image = My.Resources.Resources.AileKayit
        Guna2PictureBox2.ImageRotate = 0F
        Guna2PictureBox2.Location = New Point(9, 7)
        Guna2PictureBox2.Name = "Guna2PictureBox2"
        Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Guna2PictureBox2.Size = New Size(20, 20)
        Guna2PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox2.TabIndex = 19
        Guna2PictureBox2.TabStop = False
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges21
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(305, 3)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Guna2ControlBox1.Size = New Size(42, 29)
        Guna2ControlBox1.TabIndex = 18
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = PnlTop
        Guna2DragControl1.UseTransparentDrag = True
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
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' FormAileUyesiSec
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(350, 450)
        Controls.Add(PnlTop)
        Controls.Add(pnlControl)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "FormAileUyesiSec"
        StartPosition = FormStartPosition.CenterScreen
        Text = "FormAileUyesiSec"
        pnlControl.ResumeLayout(False)
        pnlControl.PerformLayout()
        PnlButonlar.ResumeLayout(False)
        TblButonlar.ResumeLayout(False)
        FlwKontrol.ResumeLayout(False)
        CType(EfektKontrol, ComponentModel.ISupportInitialize).EndInit()
        PnlTop.ResumeLayout(False)
        PnlTop.PerformLayout()
        CType(Guna2PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents clbAileUyeleri As CheckedListBox
    Friend WithEvents btnEkle As Guna.UI2.WinForms.Guna2Button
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
