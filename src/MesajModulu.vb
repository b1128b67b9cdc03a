' Shows the application's styled modal message dialog. Each public function picks a title, text,
' icon and colours, passes them with a button layout into a new FormMesajDialog, shows it with
' ShowDialog and returns the DialogResult the user produced. The GosterMesaj overloads give
' OK-only notices, either with a fixed text per MesajTipi or with a title and text the caller
' supplies. GosterOzelSoru and the GosterOnayMesaji functions ask questions with Yes/No or
' Yes/No/Cancel buttons whose captions can be set. No state is kept between calls, and every call
' builds a fresh dialog and disposes it when its Using block ends.
Imports System.Drawing

Public Module MesajModulu
    ' Mesaj tipleri için enumeration
    Public Enum MesajTipi
        ''' <summary>
        ''' In the first GosterMesaj overload, Onay and Soru share one case, and Uyari and Doldur
        ''' differ only in their texts. The overloads where the caller gives the title style only
        ''' Hata, Uyari and, in one of them, Bilgi; every other value falls to a shared default.
        ''' </summary>
        KayitBasarili
        KayitGuncellendi
        KayitSilindi
        KayitTemizlendi
        Hata
        Uyari
        Doldur
        Onay
        Bilgi
        Soru
    End Enum

    ''' <summary>
    ''' Chooses which buttons FormMesajDialog shows. GosterMesaj always passes OK, the first
    ''' GosterOnayMesaji passes YesNo and GosterOzelSoru passes YesNoCancel, while the second
    ''' GosterOnayMesaji lets the caller pick.
    ''' </summary>
    Public Enum MesajButonTipi
        OK
        YesNo
        YesNoCancel
    End Enum

    ' Belirtilen mesaj tipine göre form gösterme fonksiyonu
    Public Function GosterMesaj(tip As MesajTipi, Optional özelMesaj As String = Nothing) As DialogResult
        ' Mesaj içeriğini belirle
        Dim baslik As String = ""
        Dim mesaj As String = ""
        Dim ikon As Image = Nothing

        ' Renkleri belirle
        Dim arkaPlanRenk As Color = Color.White
        ' These defaults apply only when a case skips an assignment: Bilgi sets neither colour, so
        ' it shows a white background with black title text.
        Dim baslikRenk As Color = Color.Black
        Dim baslikPanelRenk As Color = Color.Gray
        ' Starts as Color.Empty, the structure's default value. Every declared MesajTipi case
        ' assigns it, so only a value outside the enum reaches the dialog with it unset.
        Dim mesajPanelRenk As Color
        ' Mesajı tipine göre özelleştir
        Select Case tip
            ' Each case sets a fixed title, a default text, a project resource icon and four
            ' colours. KayitSilindi and KayitTemizlendi use the same red palette and differ only
            ' in their text and icon.
            Case MesajTipi.KayitBasarili
                baslik = "Başarılı"
                mesaj = "Kayıt başarıyla tamamlandı!"
                ikon = My.Resources.KayitBasarili
                arkaPlanRenk = Color.FromArgb(232, 245, 233)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(56, 142, 60)
                mesajPanelRenk = Color.FromArgb(245, 255, 245)
            Case MesajTipi.KayitGuncellendi
                baslik = "Başarılı"
                mesaj = "Kayıt başarıyla güncellendi!"
                ikon = My.Resources.Guncelleme_Basarili
                arkaPlanRenk = Color.FromArgb(227, 242, 253)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(25, 118, 210)
                mesajPanelRenk = Color.FromArgb(240, 248, 255)
            Case MesajTipi.KayitSilindi
                baslik = "Başarılı"
                mesaj = "Kayıt başarıyla silindi!"
                ikon = My.Resources.Silme_Basarili
                arkaPlanRenk = Color.FromArgb(255, 235, 238)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(211, 47, 47)
                mesajPanelRenk = Color.FromArgb(255, 245, 246)
            Case MesajTipi.KayitTemizlendi
                baslik = "Başarılı"
                mesaj = "Kayıt başarıyla temizlendi!"
                ikon = My.Resources.Temizlik
                arkaPlanRenk = Color.FromArgb(255, 235, 238)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(211, 47, 47)
                mesajPanelRenk = Color.FromArgb(255, 245, 246)
            Case MesajTipi.Hata
                baslik = "Hata"
                mesaj = "Beklenmedik bir hata oluştu!"
                ikon = My.Resources.Hata_Icon
                arkaPlanRenk = Color.FromArgb(252, 228, 236)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(183, 28, 28)
                mesajPanelRenk = Color.FromArgb(255, 240, 245)
            Case MesajTipi.Uyari
                baslik = "Uyarı"
                mesaj = "Lütfen dikkatli olun."
                ikon = My.Resources.Uyari_Icon
                arkaPlanRenk = Color.FromArgb(255, 249, 196)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(255, 179, 0)
                mesajPanelRenk = Color.FromArgb(255, 253, 230)
            Case MesajTipi.Doldur
                baslik = "Eksik Bilgi"
                mesaj = "Lütfen tüm zorunlu alanları doldurun!"
                ikon = My.Resources.Uyari_Icon
                arkaPlanRenk = Color.FromArgb(255, 249, 196)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(255, 179, 0)
                mesajPanelRenk = Color.FromArgb(255, 253, 230)
            Case MesajTipi.Bilgi
                baslik = "Bilgi"
                mesaj = "İşlem hakkında bilgilendirme."
                ikon = My.Resources.information
                baslikPanelRenk = Color.FromArgb(21, 101, 192)
                mesajPanelRenk = Color.FromArgb(232, 243, 255)
            Case MesajTipi.Onay, MesajTipi.Soru
                baslik = "İşlem Onayı"
                mesaj = "Lütfen işlemi onaylayın."
                ikon = My.Resources.question
                arkaPlanRenk = Color.FromArgb(227, 242, 253)
                baslikRenk = Color.White
                baslikPanelRenk = Color.FromArgb(2, 136, 209)
                mesajPanelRenk = Color.FromArgb(240, 250, 255)
        End Select

        ' Özel mesaj varsa, mesaj metnini özel mesaja göre ayarla
        If Not String.IsNullOrEmpty(özelMesaj) Then
            ' Nothing or an empty özelMesaj keeps the case's default text. Any other string, even
            ' whitespace, replaces it, while the title, icon and colours still follow tip.
            mesaj = özelMesaj
        End If

        ' Form'u göster
        Using dialog As New FormMesajDialog With {
            .Baslik = baslik,
            .Mesaj = mesaj,
            .Ikon = ikon,
            .ArkaPlanRenk = arkaPlanRenk,
            .BaslikRenk = baslikRenk,
            .BaslikPanelRenk = baslikPanelRenk,
            .ButonTipi = MesajButonTipi.OK,
            .MesajPanelRenk = mesajPanelRenk
        }
            ' ShowDialog blocks until the dialog closes. The Using block disposes the form as the
            ' result is returned, so callers receive only the DialogResult and never the form.
            Return dialog.ShowDialog()
        End Using
    End Function

    ' Özel soru mesajı göstermek için fonksiyon
    Public Function GosterOzelSoru(mesaj As String, baslik As String, btnEvetText As String, btnHayirText As String, btnIptalText As String) As DialogResult
        ' Always shows three buttons with the caller's captions and the question icon on a fixed
        ' orange palette. MesajPanelRenk is not assigned here, unlike in the other functions.
        ' Which of Yes, No or Cancel came back is left to the caller to act on.
        Using dialog As New FormMesajDialog With {
            .Baslik = baslik,
            .Mesaj = mesaj,
            .Ikon = My.Resources.question,
            .ButonTipi = MesajButonTipi.YesNoCancel,
            .YesButtonText = btnEvetText,
            .NoButtonText = btnHayirText,
            .CancelButtonText = btnIptalText,
            .ArkaPlanRenk = Color.FromArgb(255, 248, 225),  ' Yumuşak turuncu arka plan
            .BaslikPanelRenk = Color.FromArgb(255, 111, 0), ' Turuncu başlık
            .BaslikRenk = Color.White
        }
            Return dialog.ShowDialog()
        End Using
    End Function

    ' Özel mesaj için aşırı yükleme
    Public Function GosterMesaj(tip As MesajTipi, baslik As String, özelMesaj As String) As DialogResult
        ' Simge belirle
        Dim ikon As Image = Nothing

        ' Renkleri belirle
        Dim arkaPlanRenk As Color = Color.White
        ' A call with a tip and two strings binds to this overload, where the caller supplies both
        ' the title and the text. A call with a tip and one string binds to the first overload and
        ' keeps that tip's fixed title. Title text is white for every tip here, whereas the first
        ' overload starts from black.
        Dim baslikRenk As Color = Color.White
        Dim baslikPanelRenk As Color = Color.Gray
        Dim mesajPanelRenk As Color

        ' Mesajı tipine göre özelleştir
        Select Case tip
            ' Only Hata, Uyari and Bilgi get their own icon and palette. Every other tip, success
            ' types and Onay included, goes to Case Else and gets the information icon on plain
            ' white and grey.
            Case MesajTipi.Hata
                ikon = My.Resources.Hata_Icon
                arkaPlanRenk = Color.FromArgb(252, 228, 236)
                baslikPanelRenk = Color.FromArgb(183, 28, 28)
                mesajPanelRenk = Color.FromArgb(255, 240, 245)
            Case MesajTipi.Uyari
                ikon = My.Resources.Uyari_Icon
                arkaPlanRenk = Color.FromArgb(255, 249, 196)
                baslikPanelRenk = Color.FromArgb(255, 179, 0)
                mesajPanelRenk = Color.FromArgb(255, 253, 230)
            Case MesajTipi.Bilgi
                ikon = My.Resources.information
                arkaPlanRenk = Color.FromArgb(227, 242, 253)
                baslikPanelRenk = Color.FromArgb(21, 101, 192)
                mesajPanelRenk = Color.FromArgb(232, 243, 255)
            Case Else
                ikon = My.Resources.information
                arkaPlanRenk = Color.White
                baslikPanelRenk = Color.Gray
                mesajPanelRenk = Color.White
        End Select

        ' Form'u göster
        Using dialog As New FormMesajDialog With {
            .Baslik = baslik,
            .Mesaj = özelMesaj,
            .Ikon = ikon,
            .ArkaPlanRenk = arkaPlanRenk,
            .BaslikRenk = baslikRenk,
            .BaslikPanelRenk = baslikPanelRenk,
            .ButonTipi = MesajButonTipi.OK,
            .MesajPanelRenk = mesajPanelRenk
        }
            ' The text is shown exactly as given, without the empty-string fallback to a default
            ' text that the first overload applies.
            Return dialog.ShowDialog()
        End Using
    End Function

    ' Uyarı/onay mesajı göstermek için fonksiyon
    Public Function GosterOnayMesaji(mesaj As String, baslik As String, Optional tip As MesajTipi = MesajTipi.Onay) As DialogResult
        ' Simge belirle
        Dim ikon As Image = Nothing

        ' Renkleri belirle
        Dim arkaPlanRenk As Color = Color.White
        Dim baslikRenk As Color = Color.White
        Dim baslikPanelRenk As Color = Color.Gray
        Dim mesajPanelRenk As Color

        ' Mesajı tipine göre özelleştir
        Select Case tip
            ' Hata and Uyari reuse the error and warning palettes. Every other tip, including the
            ' default Onay, gets the question icon on a blue palette.
            Case MesajTipi.Hata
                ikon = My.Resources.Hata_Icon
                arkaPlanRenk = Color.FromArgb(252, 228, 236)
                baslikPanelRenk = Color.FromArgb(183, 28, 28)
                mesajPanelRenk = Color.FromArgb(255, 240, 245)
            Case MesajTipi.Uyari
                ikon = My.Resources.Uyari_Icon
                arkaPlanRenk = Color.FromArgb(255, 249, 196)
                baslikPanelRenk = Color.FromArgb(255, 179, 0)
                mesajPanelRenk = Color.FromArgb(255, 253, 230)
            Case Else
                ikon = My.Resources.question
                arkaPlanRenk = Color.FromArgb(227, 242, 253)
                baslikPanelRenk = Color.FromArgb(2, 136, 209)
                mesajPanelRenk = Color.FromArgb(240, 250, 255)
        End Select

        ' Form'u göster
        Using dialog As New FormMesajDialog With {
            .Baslik = baslik,
            .Mesaj = mesaj,
            .Ikon = ikon,
            .ButonTipi = MesajButonTipi.YesNo,
            .ArkaPlanRenk = arkaPlanRenk,
            .BaslikRenk = baslikRenk,
            .BaslikPanelRenk = baslikPanelRenk,
            .MesajPanelRenk = mesajPanelRenk
        }
            Return dialog.ShowDialog()
        End Using
    End Function

    ' Özel buton isimleriyle onay mesajı göstermek için fonksiyon
    Public Function GosterOnayMesaji(mesaj As String, baslik As String, tip As MesajTipi,
                                     yesButtonText As String, noButtonText As String,
                                     Optional cancelButtonText As String = "İptal",
                                     Optional butonTipi As MesajButonTipi = MesajButonTipi.YesNoCancel) As DialogResult
        ' Simge belirle
        Dim ikon As Image = Nothing

        ' Renkleri belirle
        Dim arkaPlanRenk As Color = Color.White
        ' cancelButtonText defaults to İptal and butonTipi defaults to YesNoCancel. All three
        ' captions are handed to the dialog whatever butonTipi is, so a YesNo call still passes a
        ' cancel caption.
        Dim baslikRenk As Color = Color.White
        Dim baslikPanelRenk As Color = Color.Gray
        Dim mesajPanelRenk As Color

        ' Mesajı tipine göre özelleştir
        Select Case tip
            Case MesajTipi.Hata
                ikon = My.Resources.Hata_Icon
                arkaPlanRenk = Color.FromArgb(252, 228, 236)
                baslikPanelRenk = Color.FromArgb(183, 28, 28)
                mesajPanelRenk = Color.FromArgb(255, 240, 245)
            Case MesajTipi.Uyari
                ikon = My.Resources.Uyari_Icon
                arkaPlanRenk = Color.FromArgb(255, 249, 196)
                baslikPanelRenk = Color.FromArgb(255, 179, 0)
                mesajPanelRenk = Color.FromArgb(255, 253, 230)
            ' The palette choice matches the first GosterOnayMesaji exactly; only the button
            ' layout and captions differ.
            Case Else
                ikon = My.Resources.question
                arkaPlanRenk = Color.FromArgb(227, 242, 253)
                baslikPanelRenk = Color.FromArgb(2, 136, 209)
                mesajPanelRenk = Color.FromArgb(240, 250, 255)
        End Select

        ' Form'u göster
        Using dialog As New FormMesajDialog With {
            .Baslik = baslik,
            .Mesaj = mesaj,
            .Ikon = ikon,
            .ButonTipi = butonTipi,
            .ArkaPlanRenk = arkaPlanRenk,
            .BaslikRenk = baslikRenk,
            .BaslikPanelRenk = baslikPanelRenk,
            .MesajPanelRenk = mesajPanelRenk,
            .YesButtonText = yesButtonText,
            .NoButtonText = noButtonText,
            .CancelButtonText = cancelButtonText
        }
            Return dialog.ShowDialog()
        End Using
    End Function
End Module
