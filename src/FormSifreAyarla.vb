''' <summary>
''' Collects a new administrator password and a security question with its answer, and checks them
''' in a fixed order, stopping at the first failure with a message. It then hashes the password and
''' answer, encrypts the question, writes all three to My.Settings and saves them through
''' GuvenlikYardimcisi.Kaydet. A placeholder item is kept at index 0 of the question list while it
''' is closed and removed while it is open. The last list item stands for writing a custom question.
''' </summary>
Public Class FormSifreAyarla

    ''' <summary>
    ''' Read only in the Load handler, so it must be set before the form is shown; changing it later
    ''' has no effect.
    ''' </summary>
    Public IsResetMode As Boolean = False

    Private Sub FormSifreAyarla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Güvenlik soruları için varsayılan metni ekle
        If Not cmbGuvenlikSorusu.Items.Contains("Güvenlik sorunuz...") Then
            cmbGuvenlikSorusu.Items.Insert(0, "Güvenlik sorunuz...")
        End If
        ' This fires SelectedIndexChanged; if the placeholder were the only item, index 0 would
        ' also be the last index and the custom-question box would appear.
        cmbGuvenlikSorusu.SelectedIndex = 0 ' Varsayılan metni göster
        If IsResetMode Then
            ' With Cancel and the title-bar close button hidden, Save is the only visible way out
            ' in reset mode.
            btnIptal.Visible = False ' Şifre sıfırlama modunda iptal butonunu gizle
            Me.ControlBox = False ' Sistem menüsünü (X butonu dahil) gizle
            Me.Text = "Yeni Yönetici Şifresi Belirleyin" ' Başlığı değiştir
        End If
        ' Tooltip texts are loaded first so that IpuclariniYapilandir has something to apply to
        ' the controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Me.Guna2HtmlToolTip1 IsNot Nothing Then
            Me.Guna2HtmlToolTip1.AllowLinksHandling = True
            Me.Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Me.Guna2HtmlToolTip1)
        End If
    End Sub

    Private Sub cmbGuvenlikSorusu_DropDown(sender As Object, e As EventArgs) Handles cmbGuvenlikSorusu.DropDown
        ' Removing the placeholder while the list is open shifts every remaining item down one
        ' index.
        If cmbGuvenlikSorusu.Items.Contains("Güvenlik sorunuz...") Then
            cmbGuvenlikSorusu.Items.Remove("Güvenlik sorunuz...")
        End If
    End Sub

    Private Sub cmbGuvenlikSorusu_DropDownClosed(sender As Object, e As EventArgs) Handles cmbGuvenlikSorusu.DropDownClosed
        ' If the list closes with nothing chosen, the placeholder is restored and reselected so
        ' the box is never left blank.
        If cmbGuvenlikSorusu.SelectedIndex = -1 Then
            If Not cmbGuvenlikSorusu.Items.Contains("Güvenlik sorunuz...") Then
                cmbGuvenlikSorusu.Items.Insert(0, "Güvenlik sorunuz...")
            End If
            cmbGuvenlikSorusu.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        ' The checks run in order: question, both password fields, password match, password
        ' strength, both answer fields, answer match, then the custom question text.
        If cmbGuvenlikSorusu.SelectedItem Is Nothing OrElse cmbGuvenlikSorusu.SelectedItem.ToString() = "Güvenlik sorunuz..." Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen geçerli bir güvenlik sorusu seçin.")
            Return
        End If
        If String.IsNullOrWhiteSpace(txtYeniSifre.Text) OrElse String.IsNullOrWhiteSpace(txtSifreTekrar.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen her iki şifre alanını da doldurun.")
            Return
        End If
        If txtYeniSifre.Text <> txtSifreTekrar.Text Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Girilen şifreler eşleşmiyor. Lütfen kontrol edin.")
            Return
        End If
        Dim hataMesaji As String = ""
        ' The warning shows whatever text hataMesaji holds after SifreGecerliMi returns.
        If Not GuvenlikYardimcisi.SifreGecerliMi(txtYeniSifre.Text, hataMesaji) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Güvenlik Uyarısı", hataMesaji)
            Return
        End If
        If String.IsNullOrWhiteSpace(txtGuvenlikCevap.Text) OrElse String.IsNullOrWhiteSpace(txtGuvenlikCevapTekrar.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen her iki güvenlik cevabı alanını da doldurun.")
            Return
        End If
        ' The answers are compared untrimmed, but only the trimmed answer is hashed, so "a "
        ' against "a" is rejected even though both would give the same input to the hash.
        If txtGuvenlikCevap.Text <> txtGuvenlikCevapTekrar.Text Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Girilen güvenlik cevapları eşleşmiyor. Lütfen kontrol edin.")
            Return
        End If
        Dim guvenlikSorusu As String = ""
        ' The custom option is matched here by its text but shown by position in
        ' SelectedIndexChanged, so that text must stay the last list item.
        If cmbGuvenlikSorusu.SelectedItem.ToString() = "Kendi özel sorumu yazmak istiyorum..." Then
            If String.IsNullOrWhiteSpace(txtOzelSoru.Text) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen kendi özel güvenlik sorunuzu yazın.")
                Return
            End If
            guvenlikSorusu = txtOzelSoru.Text.Trim()
        Else
            guvenlikSorusu = cmbGuvenlikSorusu.SelectedItem.ToString()
        End If
        Try
            Dim yeniHash As String = GuvenlikYardimcisi.SifreyiHashleIleSalt(txtYeniSifre.Text)
            ' The password is hashed as typed and the answer after trimming, so any check against
            ' these hashes must treat its input the same way.
            Dim cevapHash As String = GuvenlikYardimcisi.SifreyiHashleIleSalt(txtGuvenlikCevap.Text.Trim())
            My.Settings.AdminSifreHash = yeniHash
            My.Settings.GuvenlikCevapHash = cevapHash
            My.Settings.GuvenlikSorusu = GuvenlikYardimcisi.Sifrele(guvenlikSorusu)
            ' The form closes only after saving succeeds; on an exception it stays open with the
            ' entered values intact.
            GuvenlikYardimcisi.Kaydet()
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Yönetici şifresi ve güvenlik bilgileri başarıyla ayarlandı.")
            Me.Close()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Bilgiler kaydedilirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        Me.Close()
    End Sub

    Private Sub cmbGuvenlikSorusu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGuvenlikSorusu.SelectedIndexChanged
        ' The last index counts as the custom option, and txtOzelSoru is shown only then.
        If cmbGuvenlikSorusu.SelectedIndex = cmbGuvenlikSorusu.Items.Count - 1 Then
            txtOzelSoru.Visible = True
        Else
            txtOzelSoru.Visible = False
        End If
    End Sub

    Private Sub ImgGosterSifre1_MouseDown(sender As Object, e As MouseEventArgs) Handles ImgGosterSifre1.MouseDown
        ' Shows the password only while the button is held; MouseUp masks it again. The other
        ' three icon pairs do the same for their own fields.
        txtYeniSifre.PasswordChar = ""
    End Sub

    Private Sub ImgGosterSifre1_MouseUp(sender As Object, e As MouseEventArgs) Handles ImgGosterSifre1.MouseUp
        txtYeniSifre.PasswordChar = "*"
    End Sub

    Private Sub ImgGosterSifre2_MouseDown(sender As Object, e As MouseEventArgs) Handles ImgGosterSifre2.MouseDown
        txtSifreTekrar.PasswordChar = ""
    End Sub

    Private Sub ImgGosterSifre2_MouseUp(sender As Object, e As MouseEventArgs) Handles ImgGosterSifre2.MouseUp
        txtSifreTekrar.PasswordChar = "*"
    End Sub

    Private Sub ImgGosterCevap1_MouseDown(sender As Object, e As MouseEventArgs) Handles ImgGosterCevap1.MouseDown
        txtGuvenlikCevap.PasswordChar = ""
    End Sub

    Private Sub ImgGosterCevap1_MouseUp(sender As Object, e As MouseEventArgs) Handles ImgGosterCevap1.MouseUp
        txtGuvenlikCevap.PasswordChar = "*"
    End Sub

    Private Sub ImgGosterCevap2_MouseDown(sender As Object, e As MouseEventArgs) Handles ImgGosterCevap2.MouseDown
        txtGuvenlikCevapTekrar.PasswordChar = ""
    End Sub

    Private Sub ImgGosterCevap2_MouseUp(sender As Object, e As MouseEventArgs) Handles ImgGosterCevap2.MouseUp
        txtGuvenlikCevapTekrar.PasswordChar = "*"
    End Sub

End Class
