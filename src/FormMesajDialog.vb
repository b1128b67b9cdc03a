Public Class FormMesajDialog
    Public Property Baslik As String
    Public Property Mesaj As String
    Public Property Ikon As Image
    Public Property ArkaPlanRenk As Color
    Public Property BaslikRenk As Color
    Public Property ButonTipi As MesajModulu.MesajButonTipi
    Public Property BaslikPanelRenk As Color
    Public Property MesajPanelRenk As Color = Color.White

    'butun butonlarin textlerini düzenleyelim
    Public Property YesButtonText As String = "Evet"
    Public Property NoButtonText As String = "Hayır"
    Public Property CancelButtonText As String = "İptal"

    ''' <summary>
    ''' The properties are read only here, so set them before showing the form.
    ''' </summary>
    Private Sub MesajDialogForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Bilgileri atayalım
        lblBaslik.Text = Baslik
        lblMesaj.Text = Mesaj
        pbIcon.Image = Ikon

        ' Font'u daha özel, etrafa saçılan bir istisna yaratmadan güvenli kurulumu

        Try
            ' Önce Emoji fontunu dene
            Me.lblMesaj.Font = New Font("Segoe UI Emoji", Me.lblMesaj.Font.Size, Me.lblMesaj.Font.Style)
        Catch ex As Exception
            ' Emoji fontu yoksa normal Segoe UI kullan
            Try
                Me.lblMesaj.Font = New Font("Segoe UI", Me.lblMesaj.Font.Size, Me.lblMesaj.Font.Style)
            Catch ex2 As Exception
                ' Eğer Segoe UI da yoksa varsayılan fontu kullan, sessizce devam et
            End Try
        End Try

        Me.BackColor = Me.ArkaPlanRenk
        Me.PnlMesaj.BackColor = Me.MesajPanelRenk ' Mesaj panelinin arka plan rengini ayarla
        Me.PanelBaslik.BackColor = Me.BaslikPanelRenk ' Başlık panelinin arka plan rengini ayarla
        Me.lblBaslik.ForeColor = Me.BaslikRenk

        ' The message text is always black, whatever colours were set.
        Me.lblMesaj.ForeColor = Color.Black

        ' Görünüm güncelleştirmeyi askıya al
        Me.SuspendLayout()

        ' Lbl mesajın yüksekliğini ayarlayın - FormMesajDialog için daha küçük değerler kullanın
        Dim clientWidth As Integer = lblMesaj.ClientRectangle.Width

        ' The height is measured with wrapping at the label's current width and no height limit,
        ' then 10 is added as padding.
        Dim textSize As Size = TextRenderer.MeasureText(lblMesaj.Text, lblMesaj.Font, New Size(clientWidth, Integer.MaxValue), TextFormatFlags.WordBreak)
        Dim messageHeight As Integer = textSize.Height + 10 ' Daha az padding

        ' Form boyutlarını güncelle
        If messageHeight > Me.lblMesaj.Height Then
            ' The window only grows, never shrinks. For example, a 90-high label with text
            ' measuring 120 gives 130, so the panel and form each grow by 40.
            Dim heightDiff As Integer = messageHeight - Me.lblMesaj.Height
            Me.lblMesaj.Height = messageHeight
            Me.PnlMesaj.Height += heightDiff
            Me.Height += heightDiff
        End If

        ' Ikonu mesajın ortasına yerleştirelim
        Me.pbIcon.Top = CInt(Me.PnlMesaj.Top + (Me.PnlMesaj.Height - Me.pbIcon.Height) / 2)

        ' Butonları eklemeden önce varsayılan durumlarını ayarlayın
        Me.flwButonlar.FlowDirection = FlowDirection.RightToLeft

        ' Butonların text etiketlerini düzenliyoruz
        btnYes.Text = YesButtonText
        btnNo.Text = NoButtonText
        btnTamam.Text = CancelButtonText

        ' Daha iyi işletme için:
        btnYes.Visible = False
        btnNo.Visible = False
        btnTamam.Visible = False

        ' Sizin belirtilen butonlarınızı ayarla
        Select Case Me.ButonTipi
            Case MesajModulu.MesajButonTipi.OK
                btnTamam.Visible = True
                ' İptal butonu OK'da "Tamam" olarak görülmeli
                btnTamam.Text = If(String.IsNullOrEmpty(CancelButtonText) OrElse CancelButtonText = "İptal", "Tamam", CancelButtonText)

            Case MesajModulu.MesajButonTipi.YesNo
                btnYes.Visible = True
                btnNo.Visible = True
                ' The flow panel runs right to left, so index 0 sits rightmost. Yes ends up on the
                ' right and No to its left.
                flwButonlar.Controls.SetChildIndex(btnYes, 0)
                flwButonlar.Controls.SetChildIndex(btnNo, 1)

            Case MesajModulu.MesajButonTipi.YesNoCancel
                btnYes.Visible = True
                btnNo.Visible = True
                btnTamam.Visible = True
                ' İptal butonu ayarlanmış isim alabiliyor
                btnTamam.Text = CancelButtonText
                ' The order here is Yes rightmost, then No, then the cancel button leftmost.
                flwButonlar.Controls.SetChildIndex(btnYes, 0)
                flwButonlar.Controls.SetChildIndex(btnNo, 1)
                flwButonlar.Controls.SetChildIndex(btnTamam, 2)

        End Select

        ' Görünüm güncellemeyi tekrar etkinleştir
        Me.ResumeLayout(True)
    End Sub

    Private Sub btnTamam_Click(sender As Object, e As EventArgs) Handles btnTamam.Click
        ' The Tamam button does double duty: it returns OK when ButonTipi is OK and Cancel in
        ' every other mode.
        If Me.ButonTipi = MesajModulu.MesajButonTipi.OK Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub
    Public Function GosterOnayMesaji(mesaj As String, baslik As String) As DialogResult
        Using dialog As New FormMesajDialog()
            dialog.Baslik = baslik
            dialog.Mesaj = mesaj 'bir şey sidilmek üzere yazı düzenlem
            dialog.Ikon = My.Resources.question 'sorusu icons resimleri

            dialog.ButonTipi = MesajModulu.MesajButonTipi.YesNo
            dialog.ArkaPlanRenk = Color.FromArgb(227, 242, 253)
            dialog.BaslikRenk = Color.White
            dialog.BaslikPanelRenk = Color.FromArgb(2, 136, 209)
            dialog.MesajPanelRenk = Color.FromArgb(240, 250, 255)

            ' Using disposes the dialog once ShowDialog returns the chosen result.
            Return dialog.ShowDialog()
        End Using
    End Function
End Class
