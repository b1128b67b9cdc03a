''' <summary>
''' Gates an admin action behind a password: the caller shows this dialog and reads SifreDogru after
''' it closes, which is True only when the typed password matched the stored admin hash. Each
''' attempt, including the recovery link, first asks GirisDenemeYoneticisi whether another try is
''' allowed and reports success or failure back to it. The recovery link either clears the admin
''' password, question and answer hash when no question is set, or asks the stored question and
''' clears only the admin hash, then opens FormSifreAyarla. Both recovery paths close with
''' SifreDogru False.
''' </summary>
Public Class FormSifreDogrulama
    ''' <summary>
    ''' Stays False unless the OK handler verifies the password, so closing the window any other way
    ''' reads as failure.
    ''' </summary>
    Private _sifreDogru As Boolean = False
    Public ReadOnly Property SifreDogru As Boolean
        Get
            Return _sifreDogru
        End Get
    End Property
    Private Sub btnTamam_Click(sender As Object, e As EventArgs) Handles btnTamam.Click
        ' When attempts are blocked the handler returns silently; any message is left to
        ' GirisDenemeYoneticisi.
        If Not GirisDenemeYoneticisi.GirisDenemesiYapilabilirMi() Then Exit Sub

        If GuvenlikYardimcisi.SifreDogrula(txtSifre.Text, My.Settings.AdminSifreHash) Then
            GirisDenemeYoneticisi.BasariliGiris()
            _sifreDogru = True
            ' Closing only on success keeps the dialog open for another try after a wrong
            ' password.
            Me.Close()
        Else
            GirisDenemeYoneticisi.HataliGirisKaydet()
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Şifre yanlış.")
            _sifreDogru = False
        End If
    End Sub

    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        _sifreDogru = False
        Me.Close()
    End Sub
    Private Sub llblSifremiUnuttum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblSifremiUnuttum.LinkClicked
        If Not GirisDenemeYoneticisi.GirisDenemesiYapilabilirMi() Then Exit Sub

        ' The stored question goes through SifreCoz before display, while the answer is only ever
        ' compared as a hash.
        Dim kayitliSoru As String = GuvenlikYardimcisi.SifreCoz(My.Settings.GuvenlikSorusu)

        ' Recovery by question needs both values; if either is empty, the only route offered is
        ' clearing all three admin settings.
        If String.IsNullOrEmpty(kayitliSoru) OrElse String.IsNullOrEmpty(My.Settings.GuvenlikCevapHash) Then
            If MesajModulu.GosterOnayMesaji("Şifre sıfırlama için bir güvenlik sorusu ayarlanmamış." + vbCrLf + vbCrLf +
                                            "Şifrenizi kurtarmanın tek yolu, yönetici şifresi dahil tüm kullanıcı ayarlarını sıfırlamaktır." + vbCrLf + vbCrLf +
                                            "DİKKAT: Bu işlem geri alınamaz! Devam etmek istediğinize emin misiniz?",
                                            "Kurtarma Seçeneği", MesajModulu.MesajTipi.Hata) = DialogResult.Yes Then
                Try
                    My.Settings.AdminSifreHash = ""
                    My.Settings.GuvenlikSorusu = ""
                    My.Settings.GuvenlikCevapHash = ""
                    GuvenlikYardimcisi.Kaydet()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Tüm yönetici ayarları başarıyla sıfırlandı. Lütfen şimdi yeni bir şifre ve güvenlik sorusu belirleyin.")
                    Using ayarlaForm As New FormSifreAyarla()
                        ayarlaForm.ShowDialog(Me)
                    End Using
                    ' Even after a reset the caller is not granted access, and this dialog reports
                    ' failure.
                    _sifreDogru = False
                    Me.Close()
                Catch ex As Exception
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ayarlar sıfırlanırken bir hata oluştu: " & ex.Message)
                End Try
            End If
        Else
            ' InputBox gives an empty string on Cancel, so a cancelled prompt ends without
            ' counting a failed attempt.
            Dim cevap As String = InputBox(kayitliSoru, "Güvenlik Sorusu")

            If Not String.IsNullOrEmpty(cevap) Then
                ' Trimming stops surrounding spaces in the typed answer from causing a mismatch.
                If GuvenlikYardimcisi.SifreDogrula(cevap.Trim(), My.Settings.GuvenlikCevapHash) Then
                    GirisDenemeYoneticisi.BasariliGiris()
                    My.Settings.AdminSifreHash = ""
                    GuvenlikYardimcisi.Kaydet()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Güvenlik cevabı doğru. Lütfen yeni bir yönetici şifresi belirleyin.")
                    Using ayarlaForm As New FormSifreAyarla()
                        ayarlaForm.IsResetMode = True
                        ayarlaForm.ShowDialog(Me)
                    End Using
                    _sifreDogru = False
                    Me.Close()
                Else
                    GirisDenemeYoneticisi.HataliGirisKaydet()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Güvenlik cevabı yanlış. İşlem iptal edildi.")
                End If
            End If
        End If
    End Sub


    Private Sub FormSifreDogrulama_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ToolTipYoneticisi.Yukle("tooltips.json")
        ' Tooltip texts must be loaded before IpuclariniYapilandir applies them to this form's
        ' controls.
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

            'ipuclarını uygula
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub
End Class
