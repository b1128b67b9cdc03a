<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOdemeAl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                ' Özel oluşturulan fontları serbest bırak
                If _fontBuyuk IsNot Nothing Then
                    _fontBuyuk.Dispose()
                    _fontBuyuk = Nothing
                End If
                If _fontOrta IsNot Nothing Then
                    _fontOrta.Dispose()
                    _fontOrta = Nothing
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges17 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges18 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges19 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges21 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges22 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges23 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges24 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges25 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges26 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        lblToplamTutar = New Label()
        btnHavale = New Guna.UI2.WinForms.Guna2Button()
        btnKrediKarti = New Guna.UI2.WinForms.Guna2Button()
        btnNakit = New Guna.UI2.WinForms.Guna2Button()
        lblKalanTutar = New Label()
        txtOdemeTutari = New Guna.UI2.WinForms.Guna2TextBox()
        Label1 = New Label()
        lblParaUstu = New Label()
        Label3 = New Label()
        Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(components)
        PnlKontrol = New Guna.UI2.WinForms.Guna2Panel()
        Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        dgvOdemeler = New Guna.UI2.WinForms.Guna2DataGridView()
        btnGeriAl = New Guna.UI2.WinForms.Guna2GradientButton()
        btnOdemeEkle = New Guna.UI2.WinForms.Guna2GradientButton()
        Label2 = New Label()
        cmbIndirimler = New Guna.UI2.WinForms.Guna2ComboBox()
        btnHesabiKapat = New Guna.UI2.WinForms.Guna2GradientButton()
        PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Guna2ControlBox2 = New Guna.UI2.WinForms.Guna2ControlBox()
        Label4 = New Label()
        Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        PnlKontrol.SuspendLayout()
        Guna2Panel2.SuspendLayout()
        CType(dgvOdemeler, ComponentModel.ISupportInitialize).BeginInit()
        PnlTop.SuspendLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' lblToplamTutar
        ' 
        lblToplamTutar.BackColor = Color.Transparent
        lblToplamTutar.Font = New Font("Segoe UI", 30F)
        lblToplamTutar.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblToplamTutar.Location = New Point(323, 28)
        lblToplamTutar.Name = "lblToplamTutar"
        lblToplamTutar.Size = New Size(170, 48)
        lblToplamTutar.TabIndex = 7
        lblToplamTutar.Text = "₺0,00"
        lblToplamTutar.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' btnHavale
        ' 
        btnHavale.BackColor = Color.Transparent
        btnHavale.BorderRadius = 7
        btnHavale.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        btnHavale.CheckedState.FillColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        btnHavale.CheckedState.ForeColor = Color.Black
        btnHavale.CustomizableEdges = CustomizableEdges1
        btnHavale.DisabledState.BorderColor = Color.DarkGray
        btnHavale.DisabledState.CustomBorderColor = Color.DarkGray
        btnHavale.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnHavale.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnHavale.FillColor = Color.FromArgb(CByte(45), CByte(50), CByte(65))
        btnHavale.Font = New Font("Segoe UI", 9F)
        btnHavale.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnHavale.Image = My.Resources.Resources.bank
        btnHavale.ImageSize = New Size(30, 30)
        btnHavale.Location = New Point(437, 127)
        btnHavale.Name = "btnHavale"
        btnHavale.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        btnHavale.Size = New Size(50, 30)
        btnHavale.TabIndex = 14
        btnHavale.Tag = "Havale"
        ' 
        ' btnKrediKarti
        ' 
        btnKrediKarti.BackColor = Color.Transparent
        btnKrediKarti.BorderColor = Color.Transparent
        btnKrediKarti.BorderRadius = 7
        btnKrediKarti.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        btnKrediKarti.CheckedState.FillColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        btnKrediKarti.CheckedState.ForeColor = Color.Black
        btnKrediKarti.CustomizableEdges = CustomizableEdges3
        btnKrediKarti.DisabledState.BorderColor = Color.DarkGray
        btnKrediKarti.DisabledState.CustomBorderColor = Color.DarkGray
        btnKrediKarti.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnKrediKarti.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnKrediKarti.FillColor = Color.FromArgb(CByte(45), CByte(50), CByte(65))
        btnKrediKarti.Font = New Font("Segoe UI", 9F)
        btnKrediKarti.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnKrediKarti.Image = My.Resources.Resources.card
        btnKrediKarti.ImageSize = New Size(25, 25)
        btnKrediKarti.Location = New Point(329, 127)
        btnKrediKarti.Name = "btnKrediKarti"
        btnKrediKarti.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        btnKrediKarti.Size = New Size(50, 30)
        btnKrediKarti.TabIndex = 13
        btnKrediKarti.Tag = "Kredi Kartı"
        ' 
        ' btnNakit
        ' 
        btnNakit.BackColor = Color.Transparent
        btnNakit.BorderRadius = 7
        btnNakit.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        btnNakit.CheckedState.FillColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        btnNakit.CheckedState.ForeColor = Color.Black
        btnNakit.CustomizableEdges = CustomizableEdges5
        btnNakit.DisabledState.BorderColor = Color.DarkGray
        btnNakit.DisabledState.CustomBorderColor = Color.DarkGray
        btnNakit.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnNakit.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnNakit.FillColor = Color.FromArgb(CByte(45), CByte(50), CByte(65))
        btnNakit.Font = New Font("Segoe UI", 9F)
        btnNakit.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnNakit.Image = My.Resources.Resources.NakitOdeme
        btnNakit.ImageOffset = New Point(0, 2)
        btnNakit.ImageSize = New Size(30, 25)
        btnNakit.Location = New Point(383, 127)
        btnNakit.Name = "btnNakit"
        btnNakit.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        btnNakit.Size = New Size(50, 30)
        btnNakit.TabIndex = 12
        btnNakit.Tag = "Nakit"
        ' 
        ' lblKalanTutar
        ' 
        lblKalanTutar.BackColor = Color.Transparent
        lblKalanTutar.Font = New Font("Segoe UI", 16F)
        lblKalanTutar.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblKalanTutar.Location = New Point(5, 36)
        lblKalanTutar.Name = "lblKalanTutar"
        lblKalanTutar.Size = New Size(130, 32)
        lblKalanTutar.TabIndex = 7
        lblKalanTutar.Text = "0,00 ₺"
        lblKalanTutar.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' txtOdemeTutari
        ' 
        txtOdemeTutari.BackColor = Color.Transparent
        txtOdemeTutari.BorderRadius = 8
        txtOdemeTutari.BorderThickness = 0
        txtOdemeTutari.CustomizableEdges = CustomizableEdges7
        txtOdemeTutari.DefaultText = ""
        txtOdemeTutari.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtOdemeTutari.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtOdemeTutari.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtOdemeTutari.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtOdemeTutari.FillColor = Color.FromArgb(CByte(45), CByte(50), CByte(65))
        txtOdemeTutari.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtOdemeTutari.Font = New Font("Segoe UI", 12F)
        txtOdemeTutari.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtOdemeTutari.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtOdemeTutari.Location = New Point(325, 87)
        txtOdemeTutari.Margin = New Padding(4, 5, 4, 5)
        txtOdemeTutari.Name = "txtOdemeTutari"
        txtOdemeTutari.PlaceholderText = "Ödenecek Tutar"
        txtOdemeTutari.SelectedText = ""
        txtOdemeTutari.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        txtOdemeTutari.Size = New Size(167, 37)
        txtOdemeTutari.TabIndex = 1
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Transparent
        Label1.Font = New Font("Segoe UI", 12F)
        Label1.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Label1.Location = New Point(358, 7)
        Label1.Name = "Label1"
        Label1.Size = New Size(100, 21)
        Label1.TabIndex = 15
        Label1.Text = "Toplam Tutar"
        ' 
        ' lblParaUstu
        ' 
        lblParaUstu.BackColor = Color.Transparent
        lblParaUstu.Font = New Font("Segoe UI", 16F)
        lblParaUstu.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        lblParaUstu.Location = New Point(125, 36)
        lblParaUstu.Name = "lblParaUstu"
        lblParaUstu.Size = New Size(130, 32)
        lblParaUstu.TabIndex = 16
        lblParaUstu.Text = "0,00 ₺"
        lblParaUstu.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.BackColor = Color.Transparent
        Label3.Font = New Font("Segoe UI", 12F)
        Label3.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Label3.Location = New Point(26, 7)
        Label3.Name = "Label3"
        Label3.Size = New Size(88, 21)
        Label3.TabIndex = 18
        Label3.Text = "Kalan Tutar"
        ' 
        ' Guna2BorderlessForm1
        ' 
        Guna2BorderlessForm1.BorderRadius = 40
        Guna2BorderlessForm1.ContainerControl = Me
        Guna2BorderlessForm1.DockIndicatorTransparencyValue = 0.6R
        Guna2BorderlessForm1.ResizeForm = False
        Guna2BorderlessForm1.TransparentWhileDrag = True
        ' 
        ' PnlKontrol
        ' 
        PnlKontrol.BackColor = Color.Transparent
        PnlKontrol.BorderRadius = 40
        PnlKontrol.Controls.Add(lblParaUstu)
        PnlKontrol.Controls.Add(lblKalanTutar)
        PnlKontrol.Controls.Add(Guna2Panel2)
        PnlKontrol.Controls.Add(btnGeriAl)
        PnlKontrol.Controls.Add(btnOdemeEkle)
        PnlKontrol.Controls.Add(Label2)
        PnlKontrol.Controls.Add(cmbIndirimler)
        PnlKontrol.Controls.Add(btnHesabiKapat)
        PnlKontrol.Controls.Add(lblToplamTutar)
        PnlKontrol.Controls.Add(Label3)
        PnlKontrol.Controls.Add(Label1)
        PnlKontrol.Controls.Add(txtOdemeTutari)
        PnlKontrol.Controls.Add(btnKrediKarti)
        PnlKontrol.Controls.Add(btnHavale)
        PnlKontrol.Controls.Add(btnNakit)
        PnlKontrol.CustomizableEdges = CustomizableEdges9
        PnlKontrol.FillColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        PnlKontrol.Location = New Point(27, 44)
        PnlKontrol.Name = "PnlKontrol"
        PnlKontrol.ShadowDecoration.BorderRadius = 30
        PnlKontrol.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        PnlKontrol.ShadowDecoration.Enabled = True
        PnlKontrol.Size = New Size(509, 448)
        PnlKontrol.TabIndex = 19
        ' 
        ' Guna2Panel2
        ' 
        Guna2Panel2.BackColor = Color.Transparent
        Guna2Panel2.BorderRadius = 20
        Guna2Panel2.Controls.Add(dgvOdemeler)
        Guna2Panel2.CustomizableEdges = CustomizableEdges11
        Guna2Panel2.FillColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2Panel2.Location = New Point(19, 87)
        Guna2Panel2.Name = "Guna2Panel2"
        Guna2Panel2.ShadowDecoration.BorderRadius = 15
        Guna2Panel2.ShadowDecoration.Color = Color.Gainsboro
        Guna2Panel2.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Guna2Panel2.ShadowDecoration.Depth = 15
        Guna2Panel2.ShadowDecoration.Enabled = True
        Guna2Panel2.Size = New Size(296, 235)
        Guna2Panel2.TabIndex = 25
        ' 
        ' dgvOdemeler
        ' 
        dgvOdemeler.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle1.Font = New Font("Segoe UI", 9F)
        DataGridViewCellStyle1.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle1.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        DataGridViewCellStyle1.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvOdemeler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        dgvOdemeler.BackgroundColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvOdemeler.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        DataGridViewCellStyle2.Font = New Font("Segoe UI", 9F)
        DataGridViewCellStyle2.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle2.SelectionBackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        DataGridViewCellStyle2.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.True
        dgvOdemeler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        dgvOdemeler.ColumnHeadersHeight = 35
        dgvOdemeler.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        DataGridViewCellStyle3.Font = New Font("Segoe UI", 10F)
        DataGridViewCellStyle3.ForeColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        DataGridViewCellStyle3.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        DataGridViewCellStyle3.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle3.WrapMode = DataGridViewTriState.False
        dgvOdemeler.DefaultCellStyle = DataGridViewCellStyle3
        dgvOdemeler.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvOdemeler.Location = New Point(7, 7)
        dgvOdemeler.Name = "dgvOdemeler"
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = SystemColors.Control
        DataGridViewCellStyle4.Font = New Font("Segoe UI", 9F)
        DataGridViewCellStyle4.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle4.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = DataGridViewTriState.True
        dgvOdemeler.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        dgvOdemeler.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewCellStyle5.SelectionForeColor = Color.FromArgb(CByte(0), CByte(224), CByte(255))
        dgvOdemeler.RowsDefaultCellStyle = DataGridViewCellStyle5
        dgvOdemeler.RowTemplate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvOdemeler.RowTemplate.DefaultCellStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvOdemeler.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.FromArgb(CByte(0), CByte(224), CByte(255))
        dgvOdemeler.Size = New Size(282, 220)
        dgvOdemeler.TabIndex = 23
        dgvOdemeler.ThemeStyle.AlternatingRowsStyle.BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        dgvOdemeler.ThemeStyle.AlternatingRowsStyle.Font = New Font("Segoe UI", 9F)
        dgvOdemeler.ThemeStyle.AlternatingRowsStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvOdemeler.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        dgvOdemeler.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvOdemeler.ThemeStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvOdemeler.ThemeStyle.GridColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        dgvOdemeler.ThemeStyle.HeaderStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvOdemeler.ThemeStyle.HeaderStyle.BorderStyle = DataGridViewHeaderBorderStyle.Single
        dgvOdemeler.ThemeStyle.HeaderStyle.Font = New Font("Segoe UI", 9F)
        dgvOdemeler.ThemeStyle.HeaderStyle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        dgvOdemeler.ThemeStyle.HeaderStyle.HeaightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        dgvOdemeler.ThemeStyle.HeaderStyle.Height = 35
        dgvOdemeler.ThemeStyle.ReadOnly = False
        dgvOdemeler.ThemeStyle.RowsStyle.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvOdemeler.ThemeStyle.RowsStyle.BorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        dgvOdemeler.ThemeStyle.RowsStyle.Font = New Font("Segoe UI", 10F)
        dgvOdemeler.ThemeStyle.RowsStyle.ForeColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        dgvOdemeler.ThemeStyle.RowsStyle.Height = 25
        dgvOdemeler.ThemeStyle.RowsStyle.SelectionBackColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        dgvOdemeler.ThemeStyle.RowsStyle.SelectionForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ' 
        ' btnGeriAl
        ' 
        btnGeriAl.BackColor = Color.Transparent
        btnGeriAl.BorderRadius = 8
        btnGeriAl.CustomizableEdges = CustomizableEdges13
        btnGeriAl.DisabledState.BorderColor = Color.DarkGray
        btnGeriAl.DisabledState.CustomBorderColor = Color.DarkGray
        btnGeriAl.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnGeriAl.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnGeriAl.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnGeriAl.FillColor = Color.FromArgb(CByte(34), CByte(57), CByte(90))
        btnGeriAl.FillColor2 = Color.FromArgb(CByte(32), CByte(86), CByte(146))
        btnGeriAl.Font = New Font("Segoe UI", 9F)
        btnGeriAl.ForeColor = Color.White
        btnGeriAl.Location = New Point(325, 246)
        btnGeriAl.Name = "btnGeriAl"
        btnGeriAl.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        btnGeriAl.Size = New Size(167, 34)
        btnGeriAl.TabIndex = 21
        btnGeriAl.Text = "Son Ödemeyi Geri Al"
        ' 
        ' btnOdemeEkle
        ' 
        btnOdemeEkle.BackColor = Color.Transparent
        btnOdemeEkle.BorderRadius = 8
        btnOdemeEkle.CustomizableEdges = CustomizableEdges15
        btnOdemeEkle.DisabledState.BorderColor = Color.DarkGray
        btnOdemeEkle.DisabledState.CustomBorderColor = Color.DarkGray
        btnOdemeEkle.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnOdemeEkle.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnOdemeEkle.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnOdemeEkle.FillColor = Color.FromArgb(CByte(32), CByte(86), CByte(146))
        btnOdemeEkle.FillColor2 = Color.FromArgb(CByte(34), CByte(57), CByte(90))
        btnOdemeEkle.Font = New Font("Segoe UI", 9F)
        btnOdemeEkle.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnOdemeEkle.Image = My.Resources.Resources.NakitOdeme2
        btnOdemeEkle.ImageAlign = HorizontalAlignment.Left
        btnOdemeEkle.ImageSize = New Size(50, 45)
        btnOdemeEkle.Location = New Point(325, 163)
        btnOdemeEkle.Name = "btnOdemeEkle"
        btnOdemeEkle.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        btnOdemeEkle.Size = New Size(167, 77)
        btnOdemeEkle.TabIndex = 24
        btnOdemeEkle.Text = "Ödeme Ekle"
        btnOdemeEkle.TextAlign = HorizontalAlignment.Left
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.BackColor = Color.Transparent
        Label2.Font = New Font("Segoe UI", 12F)
        Label2.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Label2.Location = New Point(152, 7)
        Label2.Name = "Label2"
        Label2.Size = New Size(76, 21)
        Label2.TabIndex = 23
        Label2.Text = "Para Üstü"
        ' 
        ' cmbIndirimler
        ' 
        cmbIndirimler.BackColor = Color.Transparent
        cmbIndirimler.BorderColor = Color.Transparent
        cmbIndirimler.BorderRadius = 8
        cmbIndirimler.BorderThickness = 0
        cmbIndirimler.CustomizableEdges = CustomizableEdges17
        cmbIndirimler.DrawMode = DrawMode.OwnerDrawFixed
        cmbIndirimler.DropDownStyle = ComboBoxStyle.DropDownList
        cmbIndirimler.FillColor = Color.FromArgb(CByte(45), CByte(50), CByte(65))
        cmbIndirimler.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbIndirimler.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbIndirimler.Font = New Font("Segoe UI", 10F)
        cmbIndirimler.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        cmbIndirimler.ItemHeight = 30
        cmbIndirimler.Location = New Point(325, 286)
        cmbIndirimler.Name = "cmbIndirimler"
        cmbIndirimler.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        cmbIndirimler.Size = New Size(167, 36)
        cmbIndirimler.TabIndex = 22
        ' 
        ' btnHesabiKapat
        ' 
        btnHesabiKapat.BackColor = Color.Transparent
        btnHesabiKapat.BorderRadius = 10
        btnHesabiKapat.CustomizableEdges = CustomizableEdges19
        btnHesabiKapat.DisabledState.BorderColor = Color.DarkGray
        btnHesabiKapat.DisabledState.CustomBorderColor = Color.DarkGray
        btnHesabiKapat.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnHesabiKapat.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnHesabiKapat.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnHesabiKapat.FillColor = Color.FromArgb(CByte(32), CByte(86), CByte(146))
        btnHesabiKapat.FillColor2 = Color.FromArgb(CByte(34), CByte(57), CByte(90))
        btnHesabiKapat.Font = New Font("Segoe UI", 9F)
        btnHesabiKapat.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnHesabiKapat.Image = My.Resources.Resources.HesabiKapat
        btnHesabiKapat.ImageAlign = HorizontalAlignment.Left
        btnHesabiKapat.ImageSize = New Size(100, 100)
        btnHesabiKapat.ImeMode = ImeMode.NoControl
        btnHesabiKapat.Location = New Point(19, 334)
        btnHesabiKapat.Name = "btnHesabiKapat"
        btnHesabiKapat.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        btnHesabiKapat.Size = New Size(470, 99)
        btnHesabiKapat.TabIndex = 20
        btnHesabiKapat.Text = "Hesabı Kapat"
        ' 
        ' PnlTop
        ' 
        PnlTop.BackColor = Color.Transparent
        PnlTop.BorderRadius = 20
        PnlTop.Controls.Add(Guna2ControlBox2)
        PnlTop.Controls.Add(Label4)
        PnlTop.Controls.Add(Guna2PictureBox1)
        PnlTop.CustomizableEdges = CustomizableEdges21
        PnlTop.Dock = DockStyle.Top
        PnlTop.Location = New Point(0, 0)
        PnlTop.Name = "PnlTop"
        PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        PnlTop.Size = New Size(570, 35)
        PnlTop.TabIndex = 21
        ' 
        ' Guna2ControlBox2
        ' 
        Guna2ControlBox2.BorderColor = Color.Transparent
        Guna2ControlBox2.BorderRadius = 5
        Guna2ControlBox2.CustomizableEdges = CustomizableEdges23
        Guna2ControlBox2.Dock = DockStyle.Right
        Guna2ControlBox2.FillColor = Color.Transparent
        Guna2ControlBox2.HoverState.FillColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Guna2ControlBox2.IconColor = Color.White
        Guna2ControlBox2.Location = New Point(528, 0)
        Guna2ControlBox2.Name = "Guna2ControlBox2"
        Guna2ControlBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Guna2ControlBox2.Size = New Size(42, 35)
        Guna2ControlBox2.TabIndex = 23
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Label4.Location = New Point(52, 10)
        Label4.Name = "Label4"
        Label4.Size = New Size(96, 15)
        Label4.TabIndex = 22
        Label4.Text = "Ödeme Yönetimi"
        ' 
        ' Guna2PictureBox1
        ' 
        Guna2PictureBox1.CustomizableEdges = CustomizableEdges25
        Guna2PictureBox1.Image = My.Resources.Resources.NakitOdeme
        Guna2PictureBox1.ImageRotate = 0F
        Guna2PictureBox1.Location = New Point(12, 7)
        Guna2PictureBox1.Name = "Guna2PictureBox1"
        Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Guna2PictureBox1.Size = New Size(28, 20)
        Guna2PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Guna2PictureBox1.TabIndex = 21
        Guna2PictureBox1.TabStop = False
        ' 
        ' Guna2HtmlToolTip1
        ' 
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.BackColor = Color.FromArgb(CByte(10), CByte(26), CByte(50))
        Guna2HtmlToolTip1.BorderColor = Color.FromArgb(CByte(24), CByte(76), CByte(116))
        Guna2HtmlToolTip1.ForeColor = Color.White
        Guna2HtmlToolTip1.MaximumSize = New Size(0, 0)
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = PnlTop
        Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' FormOdemeAl
        ' 
        AcceptButton = btnOdemeEkle
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(6), CByte(17), CByte(39))
        ClientSize = New Size(570, 502)
        Controls.Add(PnlTop)
        Controls.Add(PnlKontrol)
        FormBorderStyle = FormBorderStyle.None
        Name = "FormOdemeAl"
        StartPosition = FormStartPosition.CenterScreen
        Text = "FormOdemeAl"
        PnlKontrol.ResumeLayout(False)
        PnlKontrol.PerformLayout()
        Guna2Panel2.ResumeLayout(False)
        CType(dgvOdemeler, ComponentModel.ISupportInitialize).EndInit()
        PnlTop.ResumeLayout(False)
        PnlTop.PerformLayout()
        CType(Guna2PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents txtOdemeTutari As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblToplamTutar As Label
    Friend WithEvents PnlKontrol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblKalanTutar As Label
    Friend WithEvents btnHavale As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnKrediKarti As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnNakit As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblParaUstu As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents btnHesabiKapat As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents cmbIndirimler As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnOdemeEkle As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnGeriAl As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dgvOdemeler As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2ControlBox2 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
End Class
