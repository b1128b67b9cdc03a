<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormKoordinatYardimcisi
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
        Me.lblParentName = New System.Windows.Forms.Label()
        Me.lblMouseX = New System.Windows.Forms.Label()
        Me.lblMouseY = New System.Windows.Forms.Label()
        Me.tmrTakip = New System.Windows.Forms.Timer(Me.components)
        Me.lblRelativeY = New System.Windows.Forms.Label()
        Me.lblRelativeX = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblParentName
        '
        Me.lblParentName.AutoSize = True
        Me.lblParentName.Location = New System.Drawing.Point(3, 9)
        Me.lblParentName.Name = "lblParentName"
        Me.lblParentName.Size = New System.Drawing.Size(104, 15)
        Me.lblParentName.TabIndex = 0
        Me.lblParentName.Text = "Kontrol Bekleniyor"
        '
        'lblMouseX
        '
        Me.lblMouseX.AutoSize = True
        Me.lblMouseX.Location = New System.Drawing.Point(3, 33)
        Me.lblMouseX.Name = "lblMouseX"
        Me.lblMouseX.Size = New System.Drawing.Size(26, 15)
        Me.lblMouseX.TabIndex = 1
        Me.lblMouseX.Text = "X: 0"
        '
        'lblMouseY
        '
        Me.lblMouseY.AutoSize = True
        Me.lblMouseY.Location = New System.Drawing.Point(3, 57)
        Me.lblMouseY.Name = "lblMouseY"
        Me.lblMouseY.Size = New System.Drawing.Size(26, 15)
        Me.lblMouseY.TabIndex = 2
        Me.lblMouseY.Text = "Y: 0"
        '
        'tmrTakip
        '
        Me.tmrTakip.Interval = 50
        '
        'lblRelativeY
        '
        Me.lblRelativeY.AutoSize = True
        Me.lblRelativeY.Location = New System.Drawing.Point(91, 57)
        Me.lblRelativeY.Name = "lblRelativeY"
        Me.lblRelativeY.Size = New System.Drawing.Size(97, 15)
        Me.lblRelativeY.TabIndex = 3
        Me.lblRelativeY.Text = "Göreceli Y: %0.00"
        '
        'lblRelativeX
        '
        Me.lblRelativeX.AutoSize = True
        Me.lblRelativeX.Location = New System.Drawing.Point(91, 33)
        Me.lblRelativeX.Name = "lblRelativeX"
        Me.lblRelativeX.Size = New System.Drawing.Size(97, 15)
        Me.lblRelativeX.TabIndex = 4
        Me.lblRelativeX.Text = "Göreceli X: %0.00"
        '
        'FormKoordinatYardimcisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 121)
        Me.Controls.Add(Me.lblRelativeX)
        Me.Controls.Add(Me.lblRelativeY)
        Me.Controls.Add(Me.lblMouseY)
        Me.Controls.Add(Me.lblMouseX)
        Me.Controls.Add(Me.lblParentName)
        Me.Name = "FormKoordinatYardimcisi"
        Me.Text = "Koordinat Yardımcısı"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblParentName As Label
    Friend WithEvents lblMouseX As Label
    Friend WithEvents lblMouseY As Label
    Friend WithEvents tmrTakip As Timer
    Friend WithEvents lblRelativeY As Label
    Friend WithEvents lblRelativeX As Label
End Class
