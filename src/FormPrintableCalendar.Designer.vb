<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPrintableCalendar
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrintableCalendar))
        PnlHeader = New Guna.UI2.WinForms.Guna2Panel()
        Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        lblBaslik = New Label()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        PanelControls = New Guna.UI2.WinForms.Guna2Panel()
        btnOdaSablonuYazdir = New Guna.UI2.WinForms.Guna2Button()
        btnYazdir = New Guna.UI2.WinForms.Guna2Button()
        btnYenile = New Guna.UI2.WinForms.Guna2Button()
        dtpAySecici = New Guna.UI2.WinForms.Guna2DateTimePicker()
        dgvTakvim = New Guna.UI2.WinForms.Guna2DataGridView()
        PrintDocument1 = New Printing.PrintDocument()
        PrintPreviewDialog1 = New PrintPreviewDialog()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        PnlHeader.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControls.SuspendLayout()
        CType(dgvTakvim, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PnlHeader
        ' 
        PnlHeader.Controls.Add(Guna2ControlBox1)
        PnlHeader.Controls.Add(lblBaslik)
        PnlHeader.Controls.Add(Guna2PictureBox1)
        PnlHeader.CustomizableEdges = CustomizableEdges1
        PnlHeader.Dock = DockStyle.Top
        PnlHeader.Location = New Point(0, 0)
        PnlHeader.Name = "PnlHeader"
        PnlHeader.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        PnlHeader.Size = New Size(994, 35)
        PnlHeader.TabIndex = 22
        ' 
        ' Guna2ControlBox1
        ' 
        Guna2ControlBox1.BorderColor = Color.Transparent
        Guna2ControlBox1.BorderRadius = 5
        Guna2ControlBox1.CustomizableEdges = CustomizableEdges3
        Guna2ControlBox1.Dock = DockStyle.Right
        Guna2ControlBox1.FillColor = Color.Transparent
        Guna2ControlBox1.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox1.IconColor = Color.White
        Guna2ControlBox1.Location = New Point(952, 0)
        Guna2ControlBox1.Name = "Guna2ControlBox1"
        Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Guna2ControlBox1.Size = New Size(42, 35)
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
        lblBaslik.Text = "Yazdırılabilir Takvim"
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges5
        Guna2PictureBox1.Image = My.Resources.Resources.calendar
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(9, 7)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Guna2PictureBox1.Size = New Size(20, 20)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox1.TabIndex = 19
        Guna2PictureBox1.TabStop = False
        ' 
        ' PanelControls
        ' 
        PanelControls.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        PanelControls.Controls.Add(btnOdaSablonuYazdir)
        PanelControls.Controls.Add(btnYazdir)
        PanelControls.Controls.Add(btnYenile)
        PanelControls.Controls.Add(dtpAySecici)
        PanelControls.CustomizableEdges = CustomizableEdges7
        PanelControls.Dock = DockStyle.Top
        PanelControls.Location = New Point(0, 35)
        PanelControls.Name = "PanelControls"
        PanelControls.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        PanelControls.Size = New Size(994, 50)
        PanelControls.TabIndex = 0
        ' 
        ' btnOdaSablonuYazdir
        ' 
        btnOdaSablonuYazdir.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnOdaSablonuYazdir.BorderRadius = 5
        btnOdaSablonuYazdir.BorderThickness = 1
        btnOdaSablonuYazdir.CustomizableEdges = CustomizableEdges9
        btnOdaSablonuYazdir.DisabledState.BorderColor = Color.DarkGray
        btnOdaSablonuYazdir.DisabledState.CustomBorderColor = Color.DarkGray
        btnOdaSablonuYazdir.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnOdaSablonuYazdir.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnOdaSablonuYazdir.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnOdaSablonuYazdir.Font = New Font("Segoe UI Semibold", 9F, FontStyle.Bold)
        btnOdaSablonuYazdir.ForeColor = Color.White
        btnOdaSablonuYazdir.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnOdaSablonuYazdir.Image = My.Resources.Resources.printerBos
        btnOdaSablonuYazdir.ImageAlign = HorizontalAlignment.Left
        btnOdaSablonuYazdir.Location = New Point(438, 6)
        btnOdaSablonuYazdir.Name = "btnOdaSablonuYazdir"
        btnOdaSablonuYazdir.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        btnOdaSablonuYazdir.Size = New Size(200, 36)
        btnOdaSablonuYazdir.TabIndex = 3
        btnOdaSablonuYazdir.Text = "Oda Şablonu Yazdır"
        ' 
        ' btnYazdir
        ' 
        btnYazdir.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnYazdir.BorderRadius = 5
        btnYazdir.BorderThickness = 1
        btnYazdir.CustomizableEdges = CustomizableEdges11
        btnYazdir.DisabledState.BorderColor = Color.DarkGray
        btnYazdir.DisabledState.CustomBorderColor = Color.DarkGray
        btnYazdir.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnYazdir.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnYazdir.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnYazdir.Font = New Font("Segoe UI Semibold", 9F, FontStyle.Bold)
        btnYazdir.ForeColor = Color.White
        btnYazdir.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnYazdir.Image = My.Resources.Resources.printing
        btnYazdir.Location = New Point(381, 6)
        btnYazdir.Name = "btnYazdir"
        btnYazdir.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        btnYazdir.Size = New Size(51, 36)
        btnYazdir.TabIndex = 2
        ' 
        ' btnYenile
        ' 
        btnYenile.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnYenile.BorderRadius = 5
        btnYenile.BorderThickness = 1
        btnYenile.CustomizableEdges = CustomizableEdges13
        btnYenile.DisabledState.BorderColor = Color.DarkGray
        btnYenile.DisabledState.CustomBorderColor = Color.DarkGray
        btnYenile.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnYenile.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnYenile.FillColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        btnYenile.Font = New Font("Segoe UI Semibold", 9F, FontStyle.Bold)
        btnYenile.ForeColor = Color.White
        btnYenile.HoverState.FillColor = Color.FromArgb(CByte(15), CByte(48), CByte(74))
        btnYenile.Image = My.Resources.Resources.calendar
        btnYenile.ImageAlign = HorizontalAlignment.Left
        btnYenile.Location = New Point(133, 6)
        btnYenile.Name = "btnYenile"
        btnYenile.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        btnYenile.Size = New Size(242, 36)
        btnYenile.TabIndex = 1
        btnYenile.Text = "Takvimi Getir"
        ' 
        ' dtpAySecici
        ' 
        dtpAySecici.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dtpAySecici.BorderRadius = 5
        dtpAySecici.BorderThickness = 1
        dtpAySecici.Checked = True
        dtpAySecici.CustomizableEdges = CustomizableEdges1
        dtpAySecici.FillColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dtpAySecici.Font = New Font("Segoe UI", 9F)
        dtpAySecici.ForeColor = Color.Silver
        dtpAySecici.Format = DateTimePickerFormat.Short
        dtpAySecici.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        dtpAySecici.Location = New Point(12, 6)
        dtpAySecici.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        dtpAySecici.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        dtpAySecici.Name = "dtpAySecici"
        dtpAySecici.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        dtpAySecici.Size = New Size(114, 36)
        dtpAySecici.TabIndex = 0
        dtpAySecici.Value = New Date(2025, 11, 21, 0, 0, 0, 0)
        ' 
        ' dgvTakvim
        ' 
        dgvTakvim.AllowUserToAddRows = False
        dgvTakvim.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle1.ForeColor = Color.Silver
        DataGridViewCellStyle1.SelectionBackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        DataGridViewCellStyle1.SelectionForeColor = Color.White
        dgvTakvim.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        dgvTakvim.BackgroundColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        DataGridViewCellStyle2.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = Color.White
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        DataGridViewCellStyle2.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.True
        dgvTakvim.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        dgvTakvim.ColumnHeadersHeight = 40
        dgvTakvim.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle3.Font = New Font("Segoe UI", 9F)
        DataGridViewCellStyle3.ForeColor = Color.Silver
        DataGridViewCellStyle3.SelectionBackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        DataGridViewCellStyle3.SelectionForeColor = Color.White
        DataGridViewCellStyle3.WrapMode = DataGridViewTriState.False
        dgvTakvim.DefaultCellStyle = DataGridViewCellStyle3
        dgvTakvim.Dock = DockStyle.Fill
        dgvTakvim.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvTakvim.Location = New Point(0, 85)
        dgvTakvim.Name = "dgvTakvim"
        dgvTakvim.ReadOnly = True
        dgvTakvim.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle4.ForeColor = Color.Silver
        DataGridViewCellStyle4.SelectionBackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvTakvim.RowsDefaultCellStyle = DataGridViewCellStyle4
        dgvTakvim.RowTemplate.Height = 22
        dgvTakvim.Size = New Size(994, 365)
        dgvTakvim.TabIndex = 1
        dgvTakvim.ThemeStyle.AlternatingRowsStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvTakvim.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dgvTakvim.ThemeStyle.AlternatingRowsStyle.ForeColor = Color.Silver
        dgvTakvim.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvTakvim.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = Color.White
        dgvTakvim.ThemeStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvTakvim.ThemeStyle.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvTakvim.ThemeStyle.HeaderStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvTakvim.ThemeStyle.HeaderStyle.BorderStyle = DataGridViewHeaderBorderStyle.None
        dgvTakvim.ThemeStyle.HeaderStyle.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        dgvTakvim.ThemeStyle.HeaderStyle.ForeColor = Color.White
        dgvTakvim.ThemeStyle.HeaderStyle.HeaightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        dgvTakvim.ThemeStyle.HeaderStyle.Height = 40
        dgvTakvim.ThemeStyle.ReadOnly = True
        dgvTakvim.ThemeStyle.RowsStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvTakvim.ThemeStyle.RowsStyle.BorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        dgvTakvim.ThemeStyle.RowsStyle.Font = New Font("Segoe UI", 9F)
        dgvTakvim.ThemeStyle.RowsStyle.ForeColor = Color.Silver
        dgvTakvim.ThemeStyle.RowsStyle.Height = 22
        dgvTakvim.ThemeStyle.RowsStyle.SelectionBackColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvTakvim.ThemeStyle.RowsStyle.SelectionForeColor = Color.White
        ' 
        ' PrintDocument1
        ' 
        ' 
        ' PrintPreviewDialog1
        ' 
        PrintPreviewDialog1.AutoScrollMargin = New Size(0, 0)
        PrintPreviewDialog1.AutoScrollMinSize = New Size(0, 0)
        PrintPreviewDialog1.ClientSize = New Size(400, 300)
        PrintPreviewDialog1.Enabled = True
        PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), Icon)
        PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        PrintPreviewDialog1.Visible = False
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
        Guna2DragControl1.TargetControl = PnlHeader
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
        ' FormPrintableCalendar
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(994, 450)
        Controls.Add(dgvTakvim)
        Controls.Add(PanelControls)
        Controls.Add(PnlHeader)
        FormBorderStyle = FormBorderStyle.None
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormPrintableCalendar"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Yazdırılabilir Takvim"
        PnlHeader.ResumeLayout(False)
        PnlHeader.PerformLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        PanelControls.ResumeLayout(False)
        CType(dgvTakvim, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents PanelControls As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents dtpAySecici As Guna.UI2.WinForms.Guna2DateTimePicker
    Friend WithEvents btnYazdir As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnYenile As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents dgvTakvim As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents btnOdaSablonuYazdir As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PnlHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents lblBaslik As Label
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
End Class
