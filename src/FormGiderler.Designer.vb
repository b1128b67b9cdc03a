<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormGiderler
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGiderler))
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
        Dim CustomizableEdges27 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges28 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges29 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges30 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges31 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges32 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges33 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges34 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges35 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges36 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges37 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges38 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges39 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges40 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges41 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges42 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges43 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges44 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges45 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges46 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CustomizableEdges47 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges48 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges49 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges50 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges51 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges52 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges53 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges54 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges55 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges56 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges57 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges58 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges59 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges60 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges61 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges62 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges63 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges64 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges65 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges66 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges67 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges68 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges69 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges70 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges71 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges72 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges73 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges74 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges75 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges76 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges77 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges78 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges79 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges80 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges81 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges82 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges83 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges84 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges85 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges86 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Me.lblToplamGider = New System.Windows.Forms.Label()
        Me.btnFiltreTemizle = New Guna.UI2.WinForms.Guna2Button()
        Me.btnFiltrele = New Guna.UI2.WinForms.Guna2Button()
        Me.cmbKategoriFiltre = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtFaturaNo = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtAciklama = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtTutar = New Guna.UI2.WinForms.Guna2TextBox()
        Me.cmbOdemeTipi = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnOdemeTipleriYonet = New Guna.UI2.WinForms.Guna2Button()
        Me.cmbGiderKategorisi = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnKategorileriYonet = New Guna.UI2.WinForms.Guna2Button()
        Me.btnYeni = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSil = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKaydet = New Guna.UI2.WinForms.Guna2Button()
        Me.cmbYilFiltre = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.btnGecenAy = New Guna.UI2.WinForms.Guna2Button()
        Me.btnBuAy = New Guna.UI2.WinForms.Guna2Button()
        Me.btnBuYil = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.PicEfektOrta = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2HtmlLabel1 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.dtpGiderTarihi = New Sollavio.CustomDateTimePicker()
        Me.Guna2HtmlLabel2 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox1 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2HtmlLabel3 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.PicEfektOdaNo = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.DgvGiderler = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Panel4 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2Panel6 = New Guna.UI2.WinForms.Guna2Panel()
        Me.BtnTarihselRapor = New Guna.UI2.WinForms.Guna2Button()
        Me.dtpBaslangic = New Sollavio.CustomDateTimePicker()
        Me.Guna2HtmlLabel5 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox2 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2HtmlLabel7 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox5 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2Panel7 = New Guna.UI2.WinForms.Guna2Panel()
        Me.dtpBitis = New Sollavio.CustomDateTimePicker()
        Me.Guna2HtmlLabel6 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox4 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2Panel5 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2PictureBox3 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Guna2HtmlLabel4 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2Panel8 = New Guna.UI2.WinForms.Guna2Panel()
        Me.BtnBuGunRapor = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnBuAyRapor = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnGecenAyRapor = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnYilRapor = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnTumRapor = New Guna.UI2.WinForms.Guna2Button()
        Me.BtnBuGun = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2HtmlLabel9 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Me.Guna2PictureBox7 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.PnlTop = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2PictureBox6 = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.lblFormEtiket = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.Guna2BorderlessForm1 = New Guna.UI2.WinForms.Guna2BorderlessForm(Me.components)
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.Guna2Panel1.SuspendLayout()
        CType(Me.PicEfektOrta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEfektOdaNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvGiderler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel4.SuspendLayout()
        Me.Guna2Panel6.SuspendLayout()
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel7.SuspendLayout()
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel5.SuspendLayout()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2Panel8.SuspendLayout()
        CType(Me.Guna2PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblToplamGider
        '
        Me.lblToplamGider.Font = New System.Drawing.Font("Segoe UI", 22.0!)
        Me.lblToplamGider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.lblToplamGider.Location = New System.Drawing.Point(13, 46)
        Me.lblToplamGider.Name = "lblToplamGider"
        Me.lblToplamGider.Size = New System.Drawing.Size(608, 70)
        Me.lblToplamGider.TabIndex = 8
        Me.lblToplamGider.Text = "0,00 TL"
        Me.lblToplamGider.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFiltreTemizle
        '
        Me.btnFiltreTemizle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnFiltreTemizle.BorderRadius = 5
        Me.btnFiltreTemizle.BorderThickness = 2
        Me.btnFiltreTemizle.CustomizableEdges = CustomizableEdges1
        Me.btnFiltreTemizle.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltreTemizle.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltreTemizle.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFiltreTemizle.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFiltreTemizle.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnFiltreTemizle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFiltreTemizle.ForeColor = System.Drawing.Color.White
        Me.btnFiltreTemizle.Image = My.Resources.Resources.temizle
        Me.btnFiltreTemizle.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnFiltreTemizle.Location = New System.Drawing.Point(13, 250)
        Me.btnFiltreTemizle.Name = "btnFiltreTemizle"
        Me.btnFiltreTemizle.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnFiltreTemizle.Size = New System.Drawing.Size(192, 36)
        Me.btnFiltreTemizle.TabIndex = 7
        Me.btnFiltreTemizle.Text = "Temizle"
        '
        'btnFiltrele
        '
        Me.btnFiltrele.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnFiltrele.BorderRadius = 5
        Me.btnFiltrele.BorderThickness = 2
        Me.btnFiltrele.CustomizableEdges = CustomizableEdges3
        Me.btnFiltrele.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltrele.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltrele.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFiltrele.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFiltrele.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnFiltrele.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnFiltrele.ForeColor = System.Drawing.Color.White
        Me.btnFiltrele.Image = My.Resources.Resources.arama1
        Me.btnFiltrele.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnFiltrele.Location = New System.Drawing.Point(13, 210)
        Me.btnFiltrele.Name = "btnFiltrele"
        Me.btnFiltrele.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnFiltrele.Size = New System.Drawing.Size(192, 36)
        Me.btnFiltrele.TabIndex = 6
        Me.btnFiltrele.Text = "Filtrele"
        '
        'cmbKategoriFiltre
        '
        Me.cmbKategoriFiltre.BackColor = System.Drawing.Color.Transparent
        Me.cmbKategoriFiltre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbKategoriFiltre.BorderRadius = 5
        Me.cmbKategoriFiltre.CustomizableEdges = CustomizableEdges5
        Me.cmbKategoriFiltre.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKategoriFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKategoriFiltre.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cmbKategoriFiltre.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKategoriFiltre.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbKategoriFiltre.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbKategoriFiltre.ForeColor = System.Drawing.Color.White
        Me.cmbKategoriFiltre.ItemHeight = 30
        Me.cmbKategoriFiltre.Location = New System.Drawing.Point(13, 170)
        Me.cmbKategoriFiltre.Name = "cmbKategoriFiltre"
        Me.cmbKategoriFiltre.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.cmbKategoriFiltre.Size = New System.Drawing.Size(192, 36)
        Me.cmbKategoriFiltre.TabIndex = 5
        '
        'txtFaturaNo
        '
        Me.txtFaturaNo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtFaturaNo.BorderRadius = 5
        Me.txtFaturaNo.CustomizableEdges = CustomizableEdges7
        Me.txtFaturaNo.DefaultText = ""
        Me.txtFaturaNo.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFaturaNo.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFaturaNo.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFaturaNo.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFaturaNo.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtFaturaNo.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFaturaNo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFaturaNo.ForeColor = System.Drawing.Color.White
        Me.txtFaturaNo.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFaturaNo.Location = New System.Drawing.Point(9, 190)
        Me.txtFaturaNo.Name = "txtFaturaNo"
        Me.txtFaturaNo.PlaceholderText = "Fatura No (Opsiyonel)"
        Me.txtFaturaNo.SelectedText = ""
        Me.txtFaturaNo.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.txtFaturaNo.Size = New System.Drawing.Size(192, 36)
        Me.txtFaturaNo.TabIndex = 10
        '
        'txtAciklama
        '
        Me.txtAciklama.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtAciklama.BorderRadius = 5
        Me.txtAciklama.CustomizableEdges = CustomizableEdges9
        Me.txtAciklama.DefaultText = ""
        Me.txtAciklama.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtAciklama.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtAciklama.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAciklama.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAciklama.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtAciklama.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAciklama.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAciklama.ForeColor = System.Drawing.Color.White
        Me.txtAciklama.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAciklama.Location = New System.Drawing.Point(207, 43)
        Me.txtAciklama.Multiline = True
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.PlaceholderText = "Açıklama giriniz"
        Me.txtAciklama.SelectedText = ""
        Me.txtAciklama.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.txtAciklama.Size = New System.Drawing.Size(192, 99)
        Me.txtAciklama.TabIndex = 12
        '
        'txtTutar
        '
        Me.txtTutar.BackColor = System.Drawing.Color.Transparent
        Me.txtTutar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.txtTutar.BorderRadius = 5
        Me.txtTutar.CustomizableEdges = CustomizableEdges11
        Me.txtTutar.DefaultText = ""
        Me.txtTutar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTutar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTutar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTutar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTutar.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtTutar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTutar.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtTutar.ForeColor = System.Drawing.Color.White
        Me.txtTutar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTutar.Location = New System.Drawing.Point(207, 148)
        Me.txtTutar.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTutar.Name = "txtTutar"
        Me.txtTutar.PlaceholderText = "Tutar giriniz"
        Me.txtTutar.SelectedText = ""
        Me.txtTutar.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.txtTutar.Size = New System.Drawing.Size(192, 78)
        Me.txtTutar.TabIndex = 6
        Me.txtTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbOdemeTipi
        '
        Me.cmbOdemeTipi.BackColor = System.Drawing.Color.Transparent
        Me.cmbOdemeTipi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbOdemeTipi.BorderRadius = 5
        Me.cmbOdemeTipi.CustomizableEdges = CustomizableEdges13
        Me.cmbOdemeTipi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOdemeTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOdemeTipi.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cmbOdemeTipi.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOdemeTipi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbOdemeTipi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbOdemeTipi.ForeColor = System.Drawing.Color.White
        Me.cmbOdemeTipi.ItemHeight = 30
        Me.cmbOdemeTipi.Location = New System.Drawing.Point(9, 148)
        Me.cmbOdemeTipi.Name = "cmbOdemeTipi"
        Me.cmbOdemeTipi.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.cmbOdemeTipi.Size = New System.Drawing.Size(192, 36)
        Me.cmbOdemeTipi.TabIndex = 8
        '
        'btnOdemeTipleriYonet
        '
        Me.btnOdemeTipleriYonet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnOdemeTipleriYonet.BorderRadius = 5
        Me.btnOdemeTipleriYonet.BorderThickness = 2
        Me.btnOdemeTipleriYonet.CustomizableEdges = CustomizableEdges15
        Me.btnOdemeTipleriYonet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnOdemeTipleriYonet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnOdemeTipleriYonet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnOdemeTipleriYonet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnOdemeTipleriYonet.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnOdemeTipleriYonet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOdemeTipleriYonet.ForeColor = System.Drawing.Color.White
        Me.btnOdemeTipleriYonet.Image = My.Resources.Resources.lira1
        Me.btnOdemeTipleriYonet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnOdemeTipleriYonet.Location = New System.Drawing.Point(13, 38)
        Me.btnOdemeTipleriYonet.Name = "btnOdemeTipleriYonet"
        Me.btnOdemeTipleriYonet.ShadowDecoration.CustomizableEdges = CustomizableEdges16
        Me.btnOdemeTipleriYonet.Size = New System.Drawing.Size(192, 36)
        Me.btnOdemeTipleriYonet.TabIndex = 16
        Me.btnOdemeTipleriYonet.Text = "Ödeme Tipi Tanımla"
        '
        'cmbGiderKategorisi
        '
        Me.cmbGiderKategorisi.BackColor = System.Drawing.Color.Transparent
        Me.cmbGiderKategorisi.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbGiderKategorisi.BorderRadius = 5
        Me.cmbGiderKategorisi.CustomizableEdges = CustomizableEdges17
        Me.cmbGiderKategorisi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGiderKategorisi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGiderKategorisi.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cmbGiderKategorisi.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGiderKategorisi.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGiderKategorisi.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbGiderKategorisi.ForeColor = System.Drawing.Color.White
        Me.cmbGiderKategorisi.ItemHeight = 30
        Me.cmbGiderKategorisi.Location = New System.Drawing.Point(9, 106)
        Me.cmbGiderKategorisi.Name = "cmbGiderKategorisi"
        Me.cmbGiderKategorisi.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.cmbGiderKategorisi.Size = New System.Drawing.Size(192, 36)
        Me.cmbGiderKategorisi.TabIndex = 3
        '
        'btnKategorileriYonet
        '
        Me.btnKategorileriYonet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKategorileriYonet.BorderRadius = 5
        Me.btnKategorileriYonet.BorderThickness = 2
        Me.btnKategorileriYonet.CustomizableEdges = CustomizableEdges19
        Me.btnKategorileriYonet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKategorileriYonet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKategorileriYonet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKategorileriYonet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKategorileriYonet.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnKategorileriYonet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKategorileriYonet.ForeColor = System.Drawing.Color.White
        Me.btnKategorileriYonet.Image = My.Resources.Resources.categories
        Me.btnKategorileriYonet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnKategorileriYonet.Location = New System.Drawing.Point(13, 80)
        Me.btnKategorileriYonet.Name = "btnKategorileriYonet"
        Me.btnKategorileriYonet.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.btnKategorileriYonet.Size = New System.Drawing.Size(192, 36)
        Me.btnKategorileriYonet.TabIndex = 4
        Me.btnKategorileriYonet.Text = "Kategori Tanımla"
        '
        'btnYeni
        '
        Me.btnYeni.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnYeni.BorderRadius = 5
        Me.btnYeni.BorderThickness = 2
        Me.btnYeni.CustomizableEdges = CustomizableEdges21
        Me.btnYeni.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYeni.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYeni.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYeni.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYeni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnYeni.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnYeni.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnYeni.ForeColor = System.Drawing.Color.White
        Me.btnYeni.Image = My.Resources.Resources.BtnYeniKayit
        Me.btnYeni.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnYeni.Location = New System.Drawing.Point(3, 3)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.btnYeni.Size = New System.Drawing.Size(90, 56)
        Me.btnYeni.TabIndex = 15
        Me.btnYeni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSil
        '
        Me.btnSil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnSil.BorderRadius = 5
        Me.btnSil.BorderThickness = 2
        Me.btnSil.CustomizableEdges = CustomizableEdges23
        Me.btnSil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSil.DisabledState.Image = My.Resources.Resources.BtnSil
        Me.btnSil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSil.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnSil.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnSil.ForeColor = System.Drawing.Color.White
        Me.btnSil.Image = My.Resources.Resources.BtnSil
        Me.btnSil.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnSil.Location = New System.Drawing.Point(99, 3)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.btnSil.Size = New System.Drawing.Size(90, 56)
        Me.btnSil.TabIndex = 14
        Me.btnSil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnKaydet
        '
        Me.btnKaydet.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnKaydet.BorderRadius = 5
        Me.btnKaydet.BorderThickness = 2
        Me.btnKaydet.CustomizableEdges = CustomizableEdges25
        Me.btnKaydet.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKaydet.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKaydet.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKaydet.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnKaydet.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnKaydet.ForeColor = System.Drawing.Color.White
        Me.btnKaydet.Image = My.Resources.Resources.btnKayit
        Me.btnKaydet.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnKaydet.ImageSize = New System.Drawing.Size(60, 60)
        Me.btnKaydet.Location = New System.Drawing.Point(207, 232)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.btnKaydet.Size = New System.Drawing.Size(192, 62)
        Me.btnKaydet.TabIndex = 13
        Me.btnKaydet.Text = "Kaydet"
        Me.btnKaydet.TextOffset = New System.Drawing.Point(10, 0)
        '
        'cmbYilFiltre
        '
        Me.cmbYilFiltre.BackColor = System.Drawing.Color.Transparent
        Me.cmbYilFiltre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.cmbYilFiltre.BorderRadius = 5
        Me.cmbYilFiltre.CustomizableEdges = CustomizableEdges27
        Me.cmbYilFiltre.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYilFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYilFiltre.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cmbYilFiltre.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYilFiltre.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbYilFiltre.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbYilFiltre.ForeColor = System.Drawing.Color.White
        Me.cmbYilFiltre.ItemHeight = 30
        Me.cmbYilFiltre.Location = New System.Drawing.Point(6, 42)
        Me.cmbYilFiltre.Name = "cmbYilFiltre"
        Me.cmbYilFiltre.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.cmbYilFiltre.Size = New System.Drawing.Size(170, 36)
        Me.cmbYilFiltre.TabIndex = 0
        '
        'btnGecenAy
        '
        Me.btnGecenAy.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnGecenAy.BorderRadius = 5
        Me.btnGecenAy.BorderThickness = 2
        Me.btnGecenAy.CustomizableEdges = CustomizableEdges29
        Me.btnGecenAy.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGecenAy.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGecenAy.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGecenAy.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGecenAy.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnGecenAy.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGecenAy.ForeColor = System.Drawing.Color.White
        Me.btnGecenAy.Image = My.Resources.Resources.GecenAy
        Me.btnGecenAy.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnGecenAy.Location = New System.Drawing.Point(6, 135)
        Me.btnGecenAy.Name = "btnGecenAy"
        Me.btnGecenAy.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.btnGecenAy.Size = New System.Drawing.Size(170, 45)
        Me.btnGecenAy.TabIndex = 3
        Me.btnGecenAy.Text = "Geçen Ay"
        '
        'btnBuAy
        '
        Me.btnBuAy.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnBuAy.BorderRadius = 5
        Me.btnBuAy.BorderThickness = 2
        Me.btnBuAy.CustomizableEdges = CustomizableEdges31
        Me.btnBuAy.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnBuAy.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnBuAy.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnBuAy.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnBuAy.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnBuAy.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnBuAy.ForeColor = System.Drawing.Color.White
        Me.btnBuAy.Image = My.Resources.Resources.Bu_ay
        Me.btnBuAy.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnBuAy.Location = New System.Drawing.Point(33, 186)
        Me.btnBuAy.Name = "btnBuAy"
        Me.btnBuAy.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.btnBuAy.Size = New System.Drawing.Size(170, 45)
        Me.btnBuAy.TabIndex = 2
        Me.btnBuAy.Text = "Bu Ay"
        '
        'btnBuYil
        '
        Me.btnBuYil.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.btnBuYil.BorderRadius = 5
        Me.btnBuYil.BorderThickness = 2
        Me.btnBuYil.CustomizableEdges = CustomizableEdges33
        Me.btnBuYil.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnBuYil.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnBuYil.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnBuYil.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnBuYil.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnBuYil.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnBuYil.ForeColor = System.Drawing.Color.White
        Me.btnBuYil.Image = My.Resources.Resources.Bu_yıl
        Me.btnBuYil.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.btnBuYil.Location = New System.Drawing.Point(33, 84)
        Me.btnBuYil.Name = "btnBuYil"
        Me.btnBuYil.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.btnBuYil.Size = New System.Drawing.Size(170, 45)
        Me.btnBuYil.TabIndex = 1
        Me.btnBuYil.Text = "Bu Yıl"
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Panel1.BorderRadius = 10
        Me.Guna2Panel1.BorderThickness = 2
        Me.Guna2Panel1.Controls.Add(Me.lblToplamGider)
        Me.Guna2Panel1.Controls.Add(Me.PicEfektOrta)
        Me.Guna2Panel1.Controls.Add(Me.Guna2HtmlLabel1)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges35
        Me.Guna2Panel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel1.Location = New System.Drawing.Point(237, 342)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.Guna2Panel1.Size = New System.Drawing.Size(631, 123)
        Me.Guna2Panel1.TabIndex = 5
        '
        'PicEfektOrta
        '
        Me.PicEfektOrta.CustomizableEdges = CustomizableEdges37
        Me.PicEfektOrta.Image = My.Resources.Resources.isikefek2
        Me.PicEfektOrta.ImageRotate = 0!
        Me.PicEfektOrta.Location = New System.Drawing.Point(230, 37)
        Me.PicEfektOrta.Name = "PicEfektOrta"
        Me.PicEfektOrta.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.PicEfektOrta.Size = New System.Drawing.Size(200, 17)
        Me.PicEfektOrta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfektOrta.TabIndex = 17
        Me.PicEfektOrta.TabStop = False
        '
        'Guna2HtmlLabel1
        '
        Me.Guna2HtmlLabel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel1.Location = New System.Drawing.Point(262, 8)
        Me.Guna2HtmlLabel1.Name = "Guna2HtmlLabel1"
        Me.Guna2HtmlLabel1.Size = New System.Drawing.Size(146, 23)
        Me.Guna2HtmlLabel1.TabIndex = 0
        Me.Guna2HtmlLabel1.Text = "TOPLAM GİDERLER"
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel2.BorderRadius = 30
        Me.Guna2Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Guna2Panel2.Controls.Add(Me.txtAciklama)
        Me.Guna2Panel2.Controls.Add(Me.btnKaydet)
        Me.Guna2Panel2.Controls.Add(Me.txtTutar)
        Me.Guna2Panel2.Controls.Add(Me.Guna2Panel3)
        Me.Guna2Panel2.Controls.Add(Me.Guna2HtmlLabel3)
        Me.Guna2Panel2.Controls.Add(Me.cmbGiderKategorisi)
        Me.Guna2Panel2.Controls.Add(Me.PicEfektOdaNo)
        Me.Guna2Panel2.Controls.Add(Me.cmbOdemeTipi)
        Me.Guna2Panel2.Controls.Add(Me.txtFaturaNo)
        Me.Guna2Panel2.CustomizableEdges = CustomizableEdges39
        Me.Guna2Panel2.FillColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Guna2Panel2.Location = New System.Drawing.Point(12, 36)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.BorderRadius = 30
        Me.Guna2Panel2.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel2.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.Guna2Panel2.ShadowDecoration.Enabled = True
        Me.Guna2Panel2.Size = New System.Drawing.Size(410, 300)
        Me.Guna2Panel2.TabIndex = 21
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnYeni, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSil, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(9, 232)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(192, 62)
        Me.TableLayoutPanel1.TabIndex = 25
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Panel3.BorderRadius = 5
        Me.Guna2Panel3.BorderThickness = 2
        Me.Guna2Panel3.Controls.Add(Me.dtpGiderTarihi)
        Me.Guna2Panel3.Controls.Add(Me.Guna2HtmlLabel2)
        Me.Guna2Panel3.Controls.Add(Me.Guna2PictureBox1)
        Me.Guna2Panel3.CustomizableEdges = CustomizableEdges41
        Me.Guna2Panel3.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel3.Location = New System.Drawing.Point(9, 43)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.Guna2Panel3.Size = New System.Drawing.Size(192, 59)
        Me.Guna2Panel3.TabIndex = 6
        '
        'dtpGiderTarihi
        '
        Me.dtpGiderTarihi.BackColor = System.Drawing.Color.Transparent
        Me.dtpGiderTarihi.DateFormat = "dd MMMM yyyy, ddd"
        Me.dtpGiderTarihi.DropDownIcon = My.Resources.Resources.up_arrow
        Me.dtpGiderTarihi.DropDownIconUp = My.Resources.Resources.Down_arrow
        Me.dtpGiderTarihi.Icon = CType(resources.GetObject("dtpGiderTarihi.Icon"), System.Drawing.Image)
        Me.dtpGiderTarihi.Location = New System.Drawing.Point(13, 25)
        Me.dtpGiderTarihi.Name = "dtpGiderTarihi"
        Me.dtpGiderTarihi.PanelFillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtpGiderTarihi.Size = New System.Drawing.Size(155, 30)
        Me.dtpGiderTarihi.TabIndex = 20
        Me.dtpGiderTarihi.Value = New Date(0L)
        '
        'Guna2HtmlLabel2
        '
        Me.Guna2HtmlLabel2.AutoSize = False
        Me.Guna2HtmlLabel2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel2.Location = New System.Drawing.Point(63, 4)
        Me.Guna2HtmlLabel2.Name = "Guna2HtmlLabel2"
        Me.Guna2HtmlLabel2.Size = New System.Drawing.Size(68, 15)
        Me.Guna2HtmlLabel2.TabIndex = 18
        Me.Guna2HtmlLabel2.Text = "Gider Tarihi"
        Me.Guna2HtmlLabel2.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.CustomizableEdges = CustomizableEdges43
        Me.Guna2PictureBox1.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(26, 14)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(142, 16)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox1.TabIndex = 19
        Me.Guna2PictureBox1.TabStop = False
        '
        'Guna2HtmlLabel3
        '
        Me.Guna2HtmlLabel3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel3.Location = New System.Drawing.Point(119, 4)
        Me.Guna2HtmlLabel3.Name = "Guna2HtmlLabel3"
        Me.Guna2HtmlLabel3.Size = New System.Drawing.Size(170, 23)
        Me.Guna2HtmlLabel3.TabIndex = 19
        Me.Guna2HtmlLabel3.Text = "GİDER KAYIT PANOSU"
        '
        'PicEfektOdaNo
        '
        Me.PicEfektOdaNo.BackColor = System.Drawing.Color.Transparent
        Me.PicEfektOdaNo.CustomizableEdges = CustomizableEdges45
        Me.PicEfektOdaNo.Image = My.Resources.Resources.speratorefeckt
        Me.PicEfektOdaNo.ImageRotate = 0!
        Me.PicEfektOdaNo.Location = New System.Drawing.Point(12, 33)
        Me.PicEfektOdaNo.Name = "PicEfektOdaNo"
        Me.PicEfektOdaNo.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.PicEfektOdaNo.Size = New System.Drawing.Size(387, 18)
        Me.PicEfektOdaNo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicEfektOdaNo.TabIndex = 24
        Me.PicEfektOdaNo.TabStop = False
        '
        'DgvGiderler
        '
        Me.DgvGiderler.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvGiderler.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.DgvGiderler.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvGiderler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvGiderler.ColumnHeadersHeight = 35
        Me.DgvGiderler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvGiderler.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgvGiderler.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvGiderler.Location = New System.Drawing.Point(12, 471)
        Me.DgvGiderler.Name = "DgvGiderler"
        Me.DgvGiderler.ReadOnly = True
        Me.DgvGiderler.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvGiderler.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvGiderler.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgvGiderler.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvGiderler.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.Size = New System.Drawing.Size(856, 266)
        Me.DgvGiderler.TabIndex = 29
        Me.DgvGiderler.Theme = CType(13, Guna.UI2.WinForms.Enums.DataGridViewPresetThemes)
        Me.DgvGiderler.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.AlternatingRowsStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvGiderler.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgvGiderler.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DgvGiderler.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DgvGiderler.ThemeStyle.HeaderStyle.Height = 35
        Me.DgvGiderler.ThemeStyle.ReadOnly = True
        Me.DgvGiderler.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DgvGiderler.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DgvGiderler.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.RowsStyle.Height = 25
        Me.DgvGiderler.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DgvGiderler.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'Guna2Panel4
        '
        Me.Guna2Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel4.BorderRadius = 30
        Me.Guna2Panel4.Controls.Add(Me.cmbKategoriFiltre)
        Me.Guna2Panel4.Controls.Add(Me.Guna2Panel6)
        Me.Guna2Panel4.Controls.Add(Me.Guna2HtmlLabel7)
        Me.Guna2Panel4.Controls.Add(Me.btnFiltreTemizle)
        Me.Guna2Panel4.Controls.Add(Me.btnFiltrele)
        Me.Guna2Panel4.Controls.Add(Me.Guna2PictureBox5)
        Me.Guna2Panel4.Controls.Add(Me.Guna2Panel7)
        Me.Guna2Panel4.CustomizableEdges = CustomizableEdges47
        Me.Guna2Panel4.FillColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Guna2Panel4.Location = New System.Drawing.Point(428, 36)
        Me.Guna2Panel4.Name = "Guna2Panel4"
        Me.Guna2Panel4.ShadowDecoration.BorderRadius = 30
        Me.Guna2Panel4.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel4.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.Guna2Panel4.ShadowDecoration.Enabled = True
        Me.Guna2Panel4.Size = New System.Drawing.Size(217, 300)
        Me.Guna2Panel4.TabIndex = 26
        '
        'Guna2Panel6
        '
        Me.Guna2Panel6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Panel6.BorderRadius = 5
        Me.Guna2Panel6.BorderThickness = 2
        Me.Guna2Panel6.Controls.Add(Me.BtnTarihselRapor)
        Me.Guna2Panel6.Controls.Add(Me.dtpBaslangic)
        Me.Guna2Panel6.Controls.Add(Me.Guna2HtmlLabel5)
        Me.Guna2Panel6.Controls.Add(Me.Guna2PictureBox2)
        Me.Guna2Panel6.CustomizableEdges = CustomizableEdges49
        Me.Guna2Panel6.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel6.Location = New System.Drawing.Point(13, 43)
        Me.Guna2Panel6.Name = "Guna2Panel6"
        Me.Guna2Panel6.ShadowDecoration.CustomizableEdges = CustomizableEdges50
        Me.Guna2Panel6.Size = New System.Drawing.Size(192, 59)
        Me.Guna2Panel6.TabIndex = 21
        '
        'BtnTarihselRapor
        '
        Me.BtnTarihselRapor.CustomizableEdges = CustomizableEdges51
        Me.BtnTarihselRapor.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnTarihselRapor.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnTarihselRapor.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnTarihselRapor.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnTarihselRapor.FillColor = System.Drawing.Color.Transparent
        Me.BtnTarihselRapor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnTarihselRapor.ForeColor = System.Drawing.Color.White
        Me.BtnTarihselRapor.Image = My.Resources.Resources.RaporGiderlerYazici
        Me.BtnTarihselRapor.Location = New System.Drawing.Point(166, 4)
        Me.BtnTarihselRapor.Name = "BtnTarihselRapor"
        Me.BtnTarihselRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges52
        Me.BtnTarihselRapor.Size = New System.Drawing.Size(25, 25)
        Me.BtnTarihselRapor.TabIndex = 32
        '
        'dtpBaslangic
        '
        Me.dtpBaslangic.BackColor = System.Drawing.Color.Transparent
        Me.dtpBaslangic.DateFormat = "dd MMMM yyyy, ddd"
        Me.dtpBaslangic.DropDownIcon = My.Resources.Resources.up_arrow
        Me.dtpBaslangic.DropDownIconUp = My.Resources.Resources.Down_arrow
        Me.dtpBaslangic.Icon = CType(resources.GetObject("dtpBaslangic.Icon"), System.Drawing.Image)
        Me.dtpBaslangic.Location = New System.Drawing.Point(13, 25)
        Me.dtpBaslangic.Name = "dtpBaslangic"
        Me.dtpBaslangic.PanelFillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtpBaslangic.Size = New System.Drawing.Size(155, 30)
        Me.dtpBaslangic.TabIndex = 20
        Me.dtpBaslangic.Value = New Date(0L)
        '
        'Guna2HtmlLabel5
        '
        Me.Guna2HtmlLabel5.AutoSize = False
        Me.Guna2HtmlLabel5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel5.Location = New System.Drawing.Point(53, 4)
        Me.Guna2HtmlLabel5.Name = "Guna2HtmlLabel5"
        Me.Guna2HtmlLabel5.Size = New System.Drawing.Size(94, 15)
        Me.Guna2HtmlLabel5.TabIndex = 18
        Me.Guna2HtmlLabel5.Text = "Başlangıç Tarihi"
        Me.Guna2HtmlLabel5.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'Guna2PictureBox2
        '
        Me.Guna2PictureBox2.CustomizableEdges = CustomizableEdges53
        Me.Guna2PictureBox2.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox2.ImageRotate = 0!
        Me.Guna2PictureBox2.Location = New System.Drawing.Point(26, 14)
        Me.Guna2PictureBox2.Name = "Guna2PictureBox2"
        Me.Guna2PictureBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges54
        Me.Guna2PictureBox2.Size = New System.Drawing.Size(142, 16)
        Me.Guna2PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox2.TabIndex = 19
        Me.Guna2PictureBox2.TabStop = False
        '
        'Guna2HtmlLabel7
        '
        Me.Guna2HtmlLabel7.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel7.Location = New System.Drawing.Point(25, 4)
        Me.Guna2HtmlLabel7.Name = "Guna2HtmlLabel7"
        Me.Guna2HtmlLabel7.Size = New System.Drawing.Size(183, 23)
        Me.Guna2HtmlLabel7.TabIndex = 25
        Me.Guna2HtmlLabel7.Text = "GİDER ARAMA PANOSU"
        '
        'Guna2PictureBox5
        '
        Me.Guna2PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox5.CustomizableEdges = CustomizableEdges55
        Me.Guna2PictureBox5.Image = My.Resources.Resources.speratorefeckt
        Me.Guna2PictureBox5.ImageRotate = 0!
        Me.Guna2PictureBox5.Location = New System.Drawing.Point(13, 33)
        Me.Guna2PictureBox5.Name = "Guna2PictureBox5"
        Me.Guna2PictureBox5.ShadowDecoration.CustomizableEdges = CustomizableEdges56
        Me.Guna2PictureBox5.Size = New System.Drawing.Size(192, 18)
        Me.Guna2PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox5.TabIndex = 26
        Me.Guna2PictureBox5.TabStop = False
        '
        'Guna2Panel7
        '
        Me.Guna2Panel7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Guna2Panel7.BorderRadius = 5
        Me.Guna2Panel7.BorderThickness = 2
        Me.Guna2Panel7.Controls.Add(Me.dtpBitis)
        Me.Guna2Panel7.Controls.Add(Me.Guna2HtmlLabel6)
        Me.Guna2Panel7.Controls.Add(Me.Guna2PictureBox4)
        Me.Guna2Panel7.CustomizableEdges = CustomizableEdges57
        Me.Guna2Panel7.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel7.Location = New System.Drawing.Point(13, 106)
        Me.Guna2Panel7.Name = "Guna2Panel7"
        Me.Guna2Panel7.ShadowDecoration.CustomizableEdges = CustomizableEdges58
        Me.Guna2Panel7.Size = New System.Drawing.Size(192, 59)
        Me.Guna2Panel7.TabIndex = 22
        '
        'dtpBitis
        '
        Me.dtpBitis.BackColor = System.Drawing.Color.Transparent
        Me.dtpBitis.DateFormat = "dd MMMM yyyy, ddd"
        Me.dtpBitis.DropDownIcon = My.Resources.Resources.up_arrow
        Me.dtpBitis.DropDownIconUp = My.Resources.Resources.Down_arrow
        Me.dtpBitis.Icon = CType(resources.GetObject("dtpBitis.Icon"), System.Drawing.Image)
        Me.dtpBitis.Location = New System.Drawing.Point(13, 25)
        Me.dtpBitis.Name = "dtpBitis"
        Me.dtpBitis.PanelFillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtpBitis.Size = New System.Drawing.Size(155, 30)
        Me.dtpBitis.TabIndex = 20
        Me.dtpBitis.Value = New Date(0L)
        '
        'Guna2HtmlLabel6
        '
        Me.Guna2HtmlLabel6.AutoSize = False
        Me.Guna2HtmlLabel6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel6.Location = New System.Drawing.Point(63, 4)
        Me.Guna2HtmlLabel6.Name = "Guna2HtmlLabel6"
        Me.Guna2HtmlLabel6.Size = New System.Drawing.Size(68, 15)
        Me.Guna2HtmlLabel6.TabIndex = 18
        Me.Guna2HtmlLabel6.Text = "Bitiş Tarihi "
        Me.Guna2HtmlLabel6.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'Guna2PictureBox4
        '
        Me.Guna2PictureBox4.CustomizableEdges = CustomizableEdges59
        Me.Guna2PictureBox4.Image = My.Resources.Resources.isikefek2
        Me.Guna2PictureBox4.ImageRotate = 0!
        Me.Guna2PictureBox4.Location = New System.Drawing.Point(26, 14)
        Me.Guna2PictureBox4.Name = "Guna2PictureBox4"
        Me.Guna2PictureBox4.ShadowDecoration.CustomizableEdges = CustomizableEdges60
        Me.Guna2PictureBox4.Size = New System.Drawing.Size(142, 16)
        Me.Guna2PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox4.TabIndex = 19
        Me.Guna2PictureBox4.TabStop = False
        '
        'Guna2Panel5
        '
        Me.Guna2Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel5.BorderRadius = 30
        Me.Guna2Panel5.Controls.Add(Me.btnOdemeTipleriYonet)
        Me.Guna2Panel5.Controls.Add(Me.Guna2PictureBox3)
        Me.Guna2Panel5.Controls.Add(Me.btnKategorileriYonet)
        Me.Guna2Panel5.Controls.Add(Me.Guna2HtmlLabel4)
        Me.Guna2Panel5.CustomizableEdges = CustomizableEdges61
        Me.Guna2Panel5.FillColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Guna2Panel5.Location = New System.Drawing.Point(12, 342)
        Me.Guna2Panel5.Name = "Guna2Panel5"
        Me.Guna2Panel5.ShadowDecoration.BorderRadius = 30
        Me.Guna2Panel5.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel5.ShadowDecoration.CustomizableEdges = CustomizableEdges62
        Me.Guna2Panel5.ShadowDecoration.Enabled = True
        Me.Guna2Panel5.Size = New System.Drawing.Size(217, 123)
        Me.Guna2Panel5.TabIndex = 27
        '
        'Guna2PictureBox3
        '
        Me.Guna2PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox3.CustomizableEdges = CustomizableEdges63
        Me.Guna2PictureBox3.Image = My.Resources.Resources.speratorefeckt
        Me.Guna2PictureBox3.ImageRotate = 0!
        Me.Guna2PictureBox3.Location = New System.Drawing.Point(13, 36)
        Me.Guna2PictureBox3.Name = "Guna2PictureBox3"
        Me.Guna2PictureBox3.ShadowDecoration.CustomizableEdges = CustomizableEdges64
        Me.Guna2PictureBox3.Size = New System.Drawing.Size(180, 18)
        Me.Guna2PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox3.TabIndex = 26
        Me.Guna2PictureBox3.TabStop = False
        '
        'Guna2HtmlLabel4
        '
        Me.Guna2HtmlLabel4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel4.Location = New System.Drawing.Point(26, 8)
        Me.Guna2HtmlLabel4.Name = "Guna2HtmlLabel4"
        Me.Guna2HtmlLabel4.Size = New System.Drawing.Size(172, 23)
        Me.Guna2HtmlLabel4.TabIndex = 0
        Me.Guna2HtmlLabel4.Text = "TANIMLAMA PANOSU"
        '
        'Guna2Panel8
        '
        Me.Guna2Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel8.BorderRadius = 30
        Me.Guna2Panel8.Controls.Add(Me.BtnBuGunRapor)
        Me.Guna2Panel8.Controls.Add(Me.BtnBuAyRapor)
        Me.Guna2Panel8.Controls.Add(Me.BtnGecenAyRapor)
        Me.Guna2Panel8.Controls.Add(Me.BtnYilRapor)
        Me.Guna2Panel8.Controls.Add(Me.BtnTumRapor)
        Me.Guna2Panel8.Controls.Add(Me.BtnBuGun)
        Me.Guna2Panel8.Controls.Add(Me.cmbYilFiltre)
        Me.Guna2Panel8.Controls.Add(Me.btnGecenAy)
        Me.Guna2Panel8.Controls.Add(Me.Guna2HtmlLabel9)
        Me.Guna2Panel8.Controls.Add(Me.btnBuAy)
        Me.Guna2Panel8.Controls.Add(Me.Guna2PictureBox7)
        Me.Guna2Panel8.Controls.Add(Me.btnBuYil)
        Me.Guna2Panel8.CustomizableEdges = CustomizableEdges65
        Me.Guna2Panel8.FillColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Guna2Panel8.Location = New System.Drawing.Point(651, 36)
        Me.Guna2Panel8.Name = "Guna2Panel8"
        Me.Guna2Panel8.ShadowDecoration.BorderRadius = 30
        Me.Guna2Panel8.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2Panel8.ShadowDecoration.CustomizableEdges = CustomizableEdges66
        Me.Guna2Panel8.ShadowDecoration.Enabled = True
        Me.Guna2Panel8.Size = New System.Drawing.Size(217, 300)
        Me.Guna2Panel8.TabIndex = 27
        '
        'BtnBuGunRapor
        '
        Me.BtnBuGunRapor.CustomizableEdges = CustomizableEdges67
        Me.BtnBuGunRapor.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnBuGunRapor.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnBuGunRapor.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnBuGunRapor.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnBuGunRapor.FillColor = System.Drawing.Color.Transparent
        Me.BtnBuGunRapor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnBuGunRapor.ForeColor = System.Drawing.Color.White
        Me.BtnBuGunRapor.Image = My.Resources.Resources.RaporGiderlerYazici
        Me.BtnBuGunRapor.Location = New System.Drawing.Point(178, 247)
        Me.BtnBuGunRapor.Name = "BtnBuGunRapor"
        Me.BtnBuGunRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges68
        Me.BtnBuGunRapor.Size = New System.Drawing.Size(25, 25)
        Me.BtnBuGunRapor.TabIndex = 31
        '
        'BtnBuAyRapor
        '
        Me.BtnBuAyRapor.CustomizableEdges = CustomizableEdges69
        Me.BtnBuAyRapor.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnBuAyRapor.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnBuAyRapor.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnBuAyRapor.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnBuAyRapor.FillColor = System.Drawing.Color.Transparent
        Me.BtnBuAyRapor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnBuAyRapor.ForeColor = System.Drawing.Color.White
        Me.BtnBuAyRapor.Image = My.Resources.Resources.RaporGiderlerYazici
        Me.BtnBuAyRapor.Location = New System.Drawing.Point(6, 201)
        Me.BtnBuAyRapor.Name = "BtnBuAyRapor"
        Me.BtnBuAyRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges70
        Me.BtnBuAyRapor.Size = New System.Drawing.Size(25, 25)
        Me.BtnBuAyRapor.TabIndex = 30
        '
        'BtnGecenAyRapor
        '
        Me.BtnGecenAyRapor.CustomizableEdges = CustomizableEdges71
        Me.BtnGecenAyRapor.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnGecenAyRapor.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnGecenAyRapor.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnGecenAyRapor.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnGecenAyRapor.FillColor = System.Drawing.Color.Transparent
        Me.BtnGecenAyRapor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnGecenAyRapor.ForeColor = System.Drawing.Color.White
        Me.BtnGecenAyRapor.Image = My.Resources.Resources.RaporGiderlerYazici
        Me.BtnGecenAyRapor.Location = New System.Drawing.Point(178, 145)
        Me.BtnGecenAyRapor.Name = "BtnGecenAyRapor"
        Me.BtnGecenAyRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges72
        Me.BtnGecenAyRapor.Size = New System.Drawing.Size(25, 25)
        Me.BtnGecenAyRapor.TabIndex = 29
        '
        'BtnYilRapor
        '
        Me.BtnYilRapor.CustomizableEdges = CustomizableEdges73
        Me.BtnYilRapor.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnYilRapor.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnYilRapor.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnYilRapor.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnYilRapor.FillColor = System.Drawing.Color.Transparent
        Me.BtnYilRapor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnYilRapor.ForeColor = System.Drawing.Color.White
        Me.BtnYilRapor.Image = My.Resources.Resources.RaporGiderlerYazici
        Me.BtnYilRapor.Location = New System.Drawing.Point(6, 94)
        Me.BtnYilRapor.Name = "BtnYilRapor"
        Me.BtnYilRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges74
        Me.BtnYilRapor.Size = New System.Drawing.Size(25, 25)
        Me.BtnYilRapor.TabIndex = 28
        '
        'BtnTumRapor
        '
        Me.BtnTumRapor.CustomizableEdges = CustomizableEdges75
        Me.BtnTumRapor.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnTumRapor.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnTumRapor.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnTumRapor.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnTumRapor.FillColor = System.Drawing.Color.Transparent
        Me.BtnTumRapor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnTumRapor.ForeColor = System.Drawing.Color.White
        Me.BtnTumRapor.Image = My.Resources.Resources.RaporGiderlerYazici
        Me.BtnTumRapor.Location = New System.Drawing.Point(178, 48)
        Me.BtnTumRapor.Name = "BtnTumRapor"
        Me.BtnTumRapor.ShadowDecoration.CustomizableEdges = CustomizableEdges76
        Me.BtnTumRapor.Size = New System.Drawing.Size(25, 25)
        Me.BtnTumRapor.TabIndex = 18
        '
        'BtnBuGun
        '
        Me.BtnBuGun.BorderColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.BtnBuGun.BorderRadius = 5
        Me.BtnBuGun.BorderThickness = 2
        Me.BtnBuGun.CustomizableEdges = CustomizableEdges77
        Me.BtnBuGun.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnBuGun.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnBuGun.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnBuGun.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnBuGun.FillColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.BtnBuGun.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnBuGun.ForeColor = System.Drawing.Color.White
        Me.BtnBuGun.Image = My.Resources.Resources.GecenAy
        Me.BtnBuGun.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnBuGun.Location = New System.Drawing.Point(6, 237)
        Me.BtnBuGun.Name = "BtnBuGun"
        Me.BtnBuGun.ShadowDecoration.CustomizableEdges = CustomizableEdges78
        Me.BtnBuGun.Size = New System.Drawing.Size(170, 45)
        Me.BtnBuGun.TabIndex = 27
        Me.BtnBuGun.Text = "Bu Gün"
        '
        'Guna2HtmlLabel9
        '
        Me.Guna2HtmlLabel9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2HtmlLabel9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Guna2HtmlLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2HtmlLabel9.Location = New System.Drawing.Point(25, 4)
        Me.Guna2HtmlLabel9.Name = "Guna2HtmlLabel9"
        Me.Guna2HtmlLabel9.Size = New System.Drawing.Size(182, 23)
        Me.Guna2HtmlLabel9.TabIndex = 25
        Me.Guna2HtmlLabel9.Text = "YILLIK ARAMA PANOSU"
        '
        'Guna2PictureBox7
        '
        Me.Guna2PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox7.CustomizableEdges = CustomizableEdges79
        Me.Guna2PictureBox7.Image = My.Resources.Resources.speratorefeckt
        Me.Guna2PictureBox7.ImageRotate = 0!
        Me.Guna2PictureBox7.Location = New System.Drawing.Point(16, 32)
        Me.Guna2PictureBox7.Name = "Guna2PictureBox7"
        Me.Guna2PictureBox7.ShadowDecoration.CustomizableEdges = CustomizableEdges80
        Me.Guna2PictureBox7.Size = New System.Drawing.Size(192, 18)
        Me.Guna2PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox7.TabIndex = 26
        Me.Guna2PictureBox7.TabStop = False
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.Guna2ControlBox1)
        Me.PnlTop.Controls.Add(Me.Guna2PictureBox6)
        Me.PnlTop.Controls.Add(Me.lblFormEtiket)
        Me.PnlTop.CustomizableEdges = CustomizableEdges81
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.ShadowDecoration.CustomizableEdges = CustomizableEdges82
        Me.PnlTop.Size = New System.Drawing.Size(882, 30)
        Me.PnlTop.TabIndex = 30
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.BorderRadius = 5
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges83
        Me.Guna2ControlBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ControlBox1.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(852, 0)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges84
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(30, 30)
        Me.Guna2ControlBox1.TabIndex = 25
        '
        'Guna2PictureBox6
        '
        Me.Guna2PictureBox6.BorderRadius = 5
        Me.Guna2PictureBox6.CustomizableEdges = CustomizableEdges85
        Me.Guna2PictureBox6.Image = My.Resources.Resources.NakitOdeme
        Me.Guna2PictureBox6.ImageRotate = 0!
        Me.Guna2PictureBox6.Location = New System.Drawing.Point(3, 5)
        Me.Guna2PictureBox6.Name = "Guna2PictureBox6"
        Me.Guna2PictureBox6.ShadowDecoration.CustomizableEdges = CustomizableEdges86
        Me.Guna2PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Guna2PictureBox6.TabIndex = 23
        Me.Guna2PictureBox6.TabStop = False
        '
        'lblFormEtiket
        '
        Me.lblFormEtiket.AutoSize = True
        Me.lblFormEtiket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFormEtiket.Location = New System.Drawing.Point(29, 8)
        Me.lblFormEtiket.Name = "lblFormEtiket"
        Me.lblFormEtiket.Size = New System.Drawing.Size(115, 15)
        Me.lblFormEtiket.TabIndex = 24
        Me.lblFormEtiket.Text = "Giderler Kayıt Formu"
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
        Me.Guna2BorderlessForm1.ShadowColor = System.Drawing.Color.Red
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
        'FormGiderler
        '
        Me.AcceptButton = Me.btnKaydet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(882, 750)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.DgvGiderler)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.Controls.Add(Me.Guna2Panel8)
        Me.Controls.Add(Me.Guna2Panel5)
        Me.Controls.Add(Me.Guna2Panel4)
        Me.Controls.Add(Me.Guna2Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormGiderler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gider Kayıtları Formu"
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel1.PerformLayout()
        CType(Me.PicEfektOrta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel2.ResumeLayout(False)
        Me.Guna2Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Guna2Panel3.ResumeLayout(False)
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicEfektOdaNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvGiderler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel4.ResumeLayout(False)
        Me.Guna2Panel4.PerformLayout()
        Me.Guna2Panel6.ResumeLayout(False)
        CType(Me.Guna2PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Guna2PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel7.ResumeLayout(False)
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel5.ResumeLayout(False)
        Me.Guna2Panel5.PerformLayout()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guna2Panel8.ResumeLayout(False)
        Me.Guna2Panel8.PerformLayout()
        CType(Me.Guna2PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.Guna2PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblToplamGider As Label
    Friend WithEvents btnFiltreTemizle As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnFiltrele As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cmbKategoriFiltre As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents cmbOdemeTipi As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtTutar As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnKategorileriYonet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cmbGiderKategorisi As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnYeni As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnKaydet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtAciklama As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtFaturaNo As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnOdemeTipleriYonet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents cmbYilFiltre As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents btnGecenAy As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnBuAy As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnBuYil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel1 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PicEfektOrta As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel2 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents dtpGiderTarihi As CustomDateTimePicker
    Friend WithEvents Guna2HtmlLabel3 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents PicEfektOdaNo As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel4 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel5 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel4 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox3 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel6 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents dtpBaslangic As CustomDateTimePicker
    Friend WithEvents Guna2HtmlLabel5 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox2 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2HtmlLabel7 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox5 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel7 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents dtpBitis As CustomDateTimePicker
    Friend WithEvents Guna2HtmlLabel6 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox4 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2Panel8 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2HtmlLabel9 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2PictureBox7 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents DgvGiderler As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents PnlTop As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents lblFormEtiket As Label
    Friend WithEvents Guna2PictureBox6 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Guna2ControlBox1 As Guna.UI2.WinForms.Guna2ControlBox
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents Guna2BorderlessForm1 As Guna.UI2.WinForms.Guna2BorderlessForm
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents BtnBuGun As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnBuGunRapor As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnBuAyRapor As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnGecenAyRapor As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnYilRapor As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnTumRapor As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents BtnTarihselRapor As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2PictureBox12 As Guna.UI2.WinForms.Guna2PictureBox
End Class
