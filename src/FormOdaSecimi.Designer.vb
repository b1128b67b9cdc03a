<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormOdaSecimi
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
        components = New ComponentModel.Container()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges7 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges8 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        dgvOdalar = New Guna.UI2.WinForms.Guna2DataGridView()
        lblBaslik = New Label()
        btnSec = New Guna.UI2.WinForms.Guna2Button()
        Guna2AnimateWindow1 = New Guna.UI2.WinForms.Guna2AnimateWindow(components)
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        CType(dgvOdalar, ComponentModel.ISupportInitialize).BeginInit()
        PnlTop.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' dgvOdalar
        ' 
        dgvOdalar.AllowUserToAddRows = False
        dgvOdalar.AllowUserToDeleteRows = False
        dgvOdalar.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        DataGridViewCellStyle1.Font = New Font("Segoe UI", 9.75F)
        DataGridViewCellStyle1.ForeColor = Color.White
        DataGridViewCellStyle1.SelectionBackColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        DataGridViewCellStyle1.SelectionForeColor = Color.White
        dgvOdalar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        dgvOdalar.BackgroundColor = Color.FromArgb(CByte(6), CByte(5), CByte(39))
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        DataGridViewCellStyle2.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle2.ForeColor = Color.White
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        DataGridViewCellStyle2.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.True
        dgvOdalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        dgvOdalar.ColumnHeadersHeight = 35
        dgvOdalar.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle3.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle3.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle3.SelectionBackColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        DataGridViewCellStyle3.SelectionForeColor = Color.White
        DataGridViewCellStyle3.WrapMode = DataGridViewTriState.False
        dgvOdalar.DefaultCellStyle = DataGridViewCellStyle3
        dgvOdalar.Dock = DockStyle.Fill
        dgvOdalar.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvOdalar.Location = New Point(0, 35)
        dgvOdalar.MultiSelect = False
        dgvOdalar.Name = "dgvOdalar"
        dgvOdalar.ReadOnly = True
        dgvOdalar.RowHeadersVisible = False
        dgvOdalar.RowTemplate.Height = 30
        dgvOdalar.Size = New Size(600, 365)
        dgvOdalar.TabIndex = 4
        dgvOdalar.ThemeStyle.AlternatingRowsStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvOdalar.ThemeStyle.AlternatingRowsStyle.Font = New Font("Segoe UI", 9.75F)
        dgvOdalar.ThemeStyle.AlternatingRowsStyle.ForeColor = Color.White
        dgvOdalar.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        dgvOdalar.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = Color.White
        dgvOdalar.ThemeStyle.BackColor = Color.FromArgb(CByte(6), CByte(5), CByte(39))
        dgvOdalar.ThemeStyle.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvOdalar.ThemeStyle.HeaderStyle.BackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvOdalar.ThemeStyle.HeaderStyle.BorderStyle = DataGridViewHeaderBorderStyle.None
        dgvOdalar.ThemeStyle.HeaderStyle.Font = New Font("Segoe UI Semibold", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        dgvOdalar.ThemeStyle.HeaderStyle.ForeColor = Color.White
        dgvOdalar.ThemeStyle.HeaderStyle.HeaightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        dgvOdalar.ThemeStyle.HeaderStyle.Height = 35
        dgvOdalar.ThemeStyle.ReadOnly = True
        dgvOdalar.ThemeStyle.RowsStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvOdalar.ThemeStyle.RowsStyle.BorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        dgvOdalar.ThemeStyle.RowsStyle.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        dgvOdalar.ThemeStyle.RowsStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvOdalar.ThemeStyle.RowsStyle.Height = 30
        dgvOdalar.ThemeStyle.RowsStyle.SelectionBackColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        dgvOdalar.ThemeStyle.RowsStyle.SelectionForeColor = Color.White
        ' 
        ' lblBaslik
        ' 
        lblBaslik.BackColor = Color.Transparent
        lblBaslik.Dock = DockStyle.Fill
        lblBaslik.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        lblBaslik.ForeColor = Color.Silver
        lblBaslik.Location = New Point(29, 0)
        lblBaslik.Name = "lblBaslik"
        lblBaslik.Size = New Size(529, 35)
        lblBaslik.TabIndex = 0
        lblBaslik.Text = "Aktif Oda Seçimi"
        lblBaslik.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnSec
        ' 
        btnSec.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnSec.BorderRadius = 1
        btnSec.BorderThickness = 1
        btnSec.Cursor = Cursors.Hand
        btnSec.CustomizableEdges = CustomizableEdges1
        btnSec.DisabledState.BorderColor = Color.DarkGray
        btnSec.DisabledState.CustomBorderColor = Color.DarkGray
        btnSec.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSec.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnSec.Dock = DockStyle.Bottom
        btnSec.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnSec.Font = New Font("Segoe UI Semibold", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        btnSec.ForeColor = Color.White
        btnSec.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnSec.Location = New Point(0, 400)
        btnSec.Name = "btnSec"
        btnSec.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        btnSec.Size = New Size(600, 45)
        btnSec.TabIndex = 2
        btnSec.Text = "SEÇ VE AKTAR"
        ' 
        ' Guna2AnimateWindow1
        ' 
        Guna2AnimateWindow1.TargetForm = Me
        ' 
        ' PnlTop
        ' 
        PnlTop.Controls.Add(lblBaslik)
        PnlTop.Controls.Add(Guna2ControlBox1)
        PnlTop.Controls.Add(Guna2PictureBox1)
        PnlTop.CustomizableEdges = CustomizableEdges3
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        PnlTop.Size = New Size(600, 35)
        PnlTop.TabIndex = 5
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges5
        Guna2ControlBox1.Dock = DockStyle.Right
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(558, 0)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Guna2ControlBox1.Size = New Size(42, 35)
        Guna2ControlBox1.TabIndex = 21
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges7
        Guna2PictureBox1.Dock = DockStyle.Left
        Guna2PictureBox1.Image = My.Resources.Resources.room_service
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(0, 0)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Guna2PictureBox1.Size = New Size(29, 35)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox1.TabIndex = 19
        Guna2PictureBox1.TabStop = False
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
        ' FormOdaSecimi
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(600, 445)
        Controls.Add(dgvOdalar)
        Controls.Add(btnSec)
        Controls.Add(PnlTop)
        FormBorderStyle = FormBorderStyle.None
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormOdaSecimi"
        StartPosition = FormStartPosition.CenterParent
        Text = "Oda Seçimi"
        CType(dgvOdalar, ComponentModel.ISupportInitialize).EndInit()
        PnlTop.ResumeLayout(False)
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents dgvOdalar As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents lblBaslik As Label
    Friend WithEvents btnSec As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2AnimateWindow1 As Guna.UI2.WinForms.Guna2AnimateWindow
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
