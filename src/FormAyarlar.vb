''' <summary>
''' Loads company details, the cards-per-row count and the baby and child maximum ages from
''' My.Settings into the form's controls when it opens. Numeric values outside their spinner's range
''' are replaced by fixed defaults. Hizala then passes each control, with the panel that contains
''' it, to YatayHizala. Each of the three save buttons writes only its own group back to
''' My.Settings, calls Save to persist it, and reports success through GosterMesaj.
''' </summary>
Public Class FormAyarlar
    Private Sub FormAyarlar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Firma bilgilerini My.Settings'ten yükle
        txtFirmaAdi.Text = My.Settings.FirmaAdi
        txtFirmaTelefon.Text = My.Settings.FirmaTelefon
        txtFirmaAdres.Text = My.Settings.FirmaAdres
        txtFirmaWeb.Text = My.Settings.FirmaWeb

        ' A NumericUpDown throws ArgumentOutOfRangeException when Value is set outside
        ' Minimum..Maximum, so a stored value is checked against the spinner's range before it is
        ' assigned.
        If My.Settings.SatirBasinaKartSayisi >= numKartSayisi.Minimum AndAlso My.Settings.SatirBasinaKartSayisi <= numKartSayisi.Maximum Then
            numKartSayisi.Value = My.Settings.SatirBasinaKartSayisi
        Else
            numKartSayisi.Value = 8 ' Geçersizse varsayılan değer
        End If

        If My.Settings.BebekMaksYasi >= numBebekMaksYasi.Minimum AndAlso My.Settings.BebekMaksYasi <= numBebekMaksYasi.Maximum Then
            numBebekMaksYasi.Value = My.Settings.BebekMaksYasi
        Else
            numBebekMaksYasi.Value = 2
        End If

        ' Each age is checked only against its own spinner's range, never against the other age.
        If My.Settings.CocukMaksYasi >= numCocukMaksYasi.Minimum AndAlso My.Settings.CocukMaksYasi <= numCocukMaksYasi.Maximum Then
            numCocukMaksYasi.Value = My.Settings.CocukMaksYasi
        Else
            numCocukMaksYasi.Value = 11
        End If

        ' Runs after all values are filled in, so alignment is the last step of loading.
        Hizala()
    End Sub
    Private Sub Hizala()
        YatayHizala(lblFirmaBaslik, pnlKontroller)
        YatayHizala(picFirma, pnlKontroller)
        YatayHizala(FlpFirmaKontroller, pnlKontroller)

        YatayHizala(lblAnaFormKartSayisi, PnlAnaKart)
        YatayHizala(PicKart, PnlAnaKart)
        YatayHizala(PnlKartKontrol, PnlAnaKart)
        YatayHizala(lblKartSayisi, PnlKartKontrol)
        YatayHizala(numKartSayisi, PnlKartKontrol)
        YatayHizala(btnGorunumKaydet, PnlAnaKart)

        ' PnlYasBebek is placed inside PnlYasSinirlari before its own labels and spinners are
        ' placed inside it.
        YatayHizala(PnlYasBebek, PnlYasSinirlari)
        YatayHizala(lblYasSinirlariBaslik, PnlYasSinirlari)
        YatayHizala(picYas, PnlYasSinirlari)
        YatayHizala(lblBebekMaksYasi, PnlYasBebek)
        YatayHizala(numBebekMaksYasi, PnlYasBebek)
        YatayHizala(lblCocukMaksYasi, PnlYasBebek)
        YatayHizala(numCocukMaksYasi, PnlYasBebek)
        YatayHizala(btnYasSinirlariKaydet, PnlYasSinirlari)

    End Sub

    Private Sub btnFirmaKaydet_Click(sender As Object, e As EventArgs) Handles btnFirmaKaydet.Click
        ' EN ÖNEMLİ SATIRLAR: Değerleri ayar kutusuna yazıyoruz.
        My.Settings.FirmaAdi = txtFirmaAdi.Text
        My.Settings.FirmaTelefon = txtFirmaTelefon.Text
        My.Settings.FirmaAdres = txtFirmaAdres.Text
        My.Settings.FirmaWeb = txtFirmaWeb.Text

        ' Ayarları diske kaydediyoruz.
        My.Settings.Save()

        ' Shown only after Save returns, so an exception from Save skips the message.
        GosterMesaj(MesajTipi.KayitBasarili, "Firma bilgileri başarıyla güncellendi.")
    End Sub

    Private Sub btnGorunumKaydet_Click(sender As Object, e As EventArgs) Handles btnGorunumKaydet.Click
        ' Görünüm ayarlarını My.Settings'e kaydet
        My.Settings.SatirBasinaKartSayisi = CInt(numKartSayisi.Value)
        My.Settings.Save()
        GosterMesaj(MesajTipi.KayitBasarili, "Görünüm ayarları başarıyla güncellendi." & vbCrLf & "Değişikliğin uygulanması için lütfen uygulamayı yeniden başlatın.")
    End Sub

    Private Sub btnYasSinirlariKaydet_Click(sender As Object, e As EventArgs) Handles btnYasSinirlariKaydet.Click
        ' Yaş sınırı ayarlarını My.Settings'e kaydet
        My.Settings.BebekMaksYasi = CInt(numBebekMaksYasi.Value)
        ' CInt rounds the Decimal spinner value to an integer, using banker's rounding if
        ' fractions were ever allowed, so 2.5 would become 2.
        My.Settings.CocukMaksYasi = CInt(numCocukMaksYasi.Value)
        My.Settings.Save()
        GosterMesaj(MesajTipi.KayitBasarili, "Yaş kategorisi ayarları başarıyla güncellendi.")
    End Sub

End Class
