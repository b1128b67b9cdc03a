<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormMesajDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If

                ' Font kaynaklarını serbest bırak
                If lblMesaj IsNot Nothing AndAlso lblMesaj.Font IsNot Nothing AndAlso lblMesaj.Font.Name = "Segoe UI Emoji" Then
                    lblMesaj.Font.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CustomizableEdges1 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Me.btnTamam = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnNo = New Guna.UI2.WinForms.Guna2Button()
        Me.btnYes = New Guna.UI2.WinForms.Guna2Button()
        Me.pnlIcon = New System.Windows.Forms.Panel()
        Me.pbIcon = New System.Windows.Forms.PictureBox()
        Me.PnlMesaj = New System.Windows.Forms.Panel()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.PanelBaslik = New System.Windows.Forms.Panel()
        Me.flwButonlar = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlIcon.SuspendLayout()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMesaj.SuspendLayout()
        Me.PanelBaslik.SuspendLayout()
        Me.flwButonlar.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnTamam
        '
        Me.btnTamam.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnTamam.Animated = True
        Me.btnTamam.BackColor = System.Drawing.Color.Transparent
        Me.btnTamam.BorderColor = System.Drawing.Color.White
        Me.btnTamam.BorderRadius = 5
        Me.btnTamam.BorderThickness = 1
        Me.btnTamam.CustomizableEdges = CustomizableEdges1
        Me.btnTamam.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTamam.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTamam.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTamam.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTamam.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTamam.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTamam.FillColor2 = System.Drawing.Color.Empty
        Me.btnTamam.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTamam.ForeColor = System.Drawing.Color.White
        Me.btnTamam.Location = New System.Drawing.Point(4, 3)
        Me.btnTamam.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.ShadowDecoration.CustomizableEdges = CustomizableEdges2
        Me.btnTamam.Size = New System.Drawing.Size(107, 37)
        Me.btnTamam.TabIndex = 0
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseTransparentBackground = True
        '
        'btnNo
        '
        Me.btnNo.BorderColor = System.Drawing.Color.White
        Me.btnNo.BorderRadius = 5
        Me.btnNo.BorderThickness = 1
        Me.btnNo.CustomizableEdges = CustomizableEdges3
        Me.btnNo.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnNo.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnNo.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnNo.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnNo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnNo.ForeColor = System.Drawing.Color.White
        Me.btnNo.Location = New System.Drawing.Point(118, 3)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.ShadowDecoration.CustomizableEdges = CustomizableEdges4
        Me.btnNo.Size = New System.Drawing.Size(70, 37)
        Me.btnNo.TabIndex = 2
        Me.btnNo.Text = "Hayır"
        '
        'btnYes
        '
        Me.btnYes.BorderColor = System.Drawing.Color.White
        Me.btnYes.BorderRadius = 5
        Me.btnYes.BorderThickness = 1
        Me.btnYes.CustomizableEdges = CustomizableEdges5
        Me.btnYes.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnYes.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnYes.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnYes.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnYes.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnYes.ForeColor = System.Drawing.Color.White
        Me.btnYes.Location = New System.Drawing.Point(194, 3)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.ShadowDecoration.CustomizableEdges = CustomizableEdges6
        Me.btnYes.Size = New System.Drawing.Size(70, 37)
        Me.btnYes.TabIndex = 1
        Me.btnYes.Text = "Evet"
        '
        'pnlIcon
        '
        Me.pnlIcon.BackColor = System.Drawing.Color.Transparent
        Me.pnlIcon.Controls.Add(Me.pbIcon)
        Me.pnlIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlIcon.Location = New System.Drawing.Point(0, 0)
        Me.pnlIcon.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pnlIcon.Name = "pnlIcon"
        Me.pnlIcon.Size = New System.Drawing.Size(121, 178)
        Me.pnlIcon.TabIndex = 4
        '
        'pbIcon
        '
        Me.pbIcon.Location = New System.Drawing.Point(7, 45)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(102, 71)
        Me.pbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbIcon.TabIndex = 0
        Me.pbIcon.TabStop = False
        '
        'PnlMesaj
        '
        Me.PnlMesaj.BackColor = System.Drawing.Color.Transparent
        Me.PnlMesaj.Controls.Add(Me.lblMesaj)
        Me.PnlMesaj.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMesaj.Location = New System.Drawing.Point(121, 34)
        Me.PnlMesaj.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PnlMesaj.Name = "PnlMesaj"
        Me.PnlMesaj.Size = New System.Drawing.Size(270, 90)
        Me.PnlMesaj.TabIndex = 5
        '
        'lblMesaj
        '
        Me.lblMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMesaj.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.lblMesaj.ForeColor = System.Drawing.Color.White
        Me.lblMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(270, 90)
        Me.lblMesaj.TabIndex = 1
        Me.lblMesaj.Text = "Mesaj"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaslik
        '
        Me.lblBaslik.BackColor = System.Drawing.Color.Transparent
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBaslik.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.ForeColor = System.Drawing.Color.Black
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(270, 34)
        Me.lblBaslik.TabIndex = 0
        Me.lblBaslik.Text = "Başlık"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBaslik
        '
        Me.PanelBaslik.Controls.Add(Me.lblBaslik)
        Me.PanelBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBaslik.Location = New System.Drawing.Point(121, 0)
        Me.PanelBaslik.Name = "PanelBaslik"
        Me.PanelBaslik.Size = New System.Drawing.Size(270, 34)
        Me.PanelBaslik.TabIndex = 2
        '
        'flwButonlar
        '
        Me.flwButonlar.Controls.Add(Me.btnTamam)
        Me.flwButonlar.Controls.Add(Me.btnNo)
        Me.flwButonlar.Controls.Add(Me.btnYes)
        Me.flwButonlar.Dock = System.Windows.Forms.DockStyle.Top
        Me.flwButonlar.Location = New System.Drawing.Point(121, 124)
        Me.flwButonlar.Name = "flwButonlar"
        Me.flwButonlar.Size = New System.Drawing.Size(270, 47)
        Me.flwButonlar.TabIndex = 2
        '
        'FormMesajDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(391, 178)
        Me.Controls.Add(Me.flwButonlar)
        Me.Controls.Add(Me.PnlMesaj)
        Me.Controls.Add(Me.PanelBaslik)
        Me.Controls.Add(Me.pnlIcon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormMesajDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MesajDialogForm"
        Me.TopMost = True
        Me.pnlIcon.ResumeLayout(False)
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMesaj.ResumeLayout(False)
        Me.PanelBaslik.ResumeLayout(False)
        Me.flwButonlar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTamam As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents pnlIcon As Panel
    Friend WithEvents PnlMesaj As Panel
    Friend WithEvents lblBaslik As Label
    Friend WithEvents lblMesaj As Label
    Friend WithEvents pbIcon As PictureBox
    Friend WithEvents btnNo As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnYes As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents PanelBaslik As Panel
    Friend WithEvents flwButonlar As FlowLayoutPanel
End Class
