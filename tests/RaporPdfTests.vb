Imports System.Text.RegularExpressions
Imports UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor

' The PDF report builders, as Form1, FormRezervasyon, FormPrintableCalendar and
' FormJandarmaRaporu call them, on rooms, guests and stays made here.
Public Class RaporPdfTests

    <Fact>
    Public Sub GunlukKonaklamaRaporu_CheckInYapilmisKonaklayanlar()
        TestOrtami.YeniVeritabani()
        Dim gun As New Date(2026, 3, 10)
        Dim deniz = OdaYoneticisi.InsertReturningId("101", "Deniz", 0, "1")
        Dim bahce = OdaYoneticisi.InsertReturningId("102", "Bahçe", 0, "1")
        Dim ayse = TestOrtami.Musteri("Ayşe Yılmaz"), mehmet = TestOrtami.Musteri("Mehmet Öztürk"), zeynep = TestOrtami.Musteri("Zeynep Kaya"), ali = TestOrtami.Musteri("Ali Çelik")
        Rezervasyon(deniz, gun.AddDays(-1), gun.AddDays(2), True, RezervasyonDurumu.Aktif, 0, ayse, mehmet)
        Rezervasyon(bahce, gun, gun.AddDays(1), True, RezervasyonDurumu.Aktif, 0, zeynep)
        Rezervasyon(bahce, gun.AddDays(-2), gun.AddDays(3), False, RezervasyonDurumu.Aktif, 0, ali) ' check-in yok
        ' A stay stored with clock times counts by its days: arriving at 14:00 is on the list.
        Rezervasyon(OdaYoneticisi.InsertReturningId("103", "Köşe", 0, "1"), gun.AddHours(14), gun.AddDays(1).AddHours(12), True, RezervasyonDurumu.Aktif, 0, TestOrtami.Musteri("Can Demir"))

        Dim sonuc = New RezervasyonRaporuOlusturucu().GunlukKonaklamaRaporuOlustur_Hafiza(gun)
        Assert.True(sonuc.Success, sonuc.Message)
        Dim metin = PdfMetni(sonuc.PdfBytes, 1)
        Assert.Contains("101 - Deniz", metin)
        Assert.Contains("Ayşe Yılmaz", metin)
        Assert.Contains("Mehmet Öztürk", metin)
        Assert.Contains("Zeynep Kaya", metin)
        Assert.Contains("Can Demir", metin)
        Assert.DoesNotContain("Ali Çelik", metin)

        ' Nobody stays the day before: no PDF, a message instead.
        Dim bos = New RezervasyonRaporuOlusturucu().GunlukKonaklamaRaporuOlustur_Hafiza(gun.AddDays(-5))
        Assert.False(bos.Success)
        Assert.Null(bos.PdfBytes)
    End Sub

    <Fact>
    Public Sub FolyoRaporlari_DordPdfTutarlarla()
        TestOrtami.YeniVeritabani()
        Dim deniz = OdaYoneticisi.InsertReturningId("101", "Deniz", 0, "1")
        Dim ayse = TestOrtami.Musteri("Ayşe Yılmaz"), mehmet = TestOrtami.Musteri("Mehmet Öztürk")
        ' 3 nights x 750,00 + 2 x 35,00 coffee = 2320,00, checked in.
        Dim rezId = Rezervasyon(deniz, New Date(2026, 3, 9), New Date(2026, 3, 12), True, RezervasyonDurumu.Aktif, 0, ayse, mehmet)
        Dim urun = TestOrtami.Urun("Türk Kahvesi", 35.0)
        TestOrtami.Calistir("INSERT INTO Satislar (RezId, MusteriId, UrunId, Adet, SatisTarihi) VALUES (@p0, @p1, @p2, 2, @p3)", rezId, ayse, urun, New Date(2026, 3, 10, 9, 30, 0))
        Dim olusturucu As New RezervasyonRaporuOlusturucu()

        Dim liste = olusturucu.KonaklayanListesiOlustur_Hafiza(rezId, "101", "Deniz")
        Assert.True(liste.Success, liste.Message)
        Dim metin = PdfMetni(liste.PdfBytes, 1)
        Assert.Contains("Oda 101 (Deniz)", metin)
        Assert.Contains("Mehmet Öztürk", metin)

        Dim satis = olusturucu.MusteriSatisDokumuOlustur_Hafiza(rezId, "Ayşe Yılmaz", "101", "Deniz")
        Assert.True(satis.Success, satis.Message)
        metin = PdfMetni(satis.PdfBytes, 1)
        Assert.Contains("Türk Kahvesi", metin)
        Assert.Contains(70.0.ToString("C2"), metin)

        Dim folyo = olusturucu.AktifKonaklamaDokumuOlustur_Hafiza(rezId, "101", "Deniz")
        Assert.True(folyo.Success, folyo.Message)
        metin = PdfMetni(folyo.PdfBytes, 1)
        Assert.Contains("3 Gece", metin)
        Assert.Contains(2320D.ToString("C2"), metin)

        ' Check-out stores the room total 2250,00 as collected and leaves Durum 4; the lifetime
        ' report counts that stay and adds its 70,00 of sales once.
        Assert.True(New RezervasyonYoneticisi().Kapat(rezId))
        Dim genel = olusturucu.GenelMusteriRaporuOlustur_Hafiza(ayse)
        Assert.True(genel.Success, genel.Message)
        metin = PdfMetni(genel.PdfBytes, 1)
        Assert.Contains("Toplam Konaklama Sayısı: 1 kez", metin)
        Assert.Contains("Toplam Konaklama Harcaması: " & 2250D.ToString("C2"), metin)
        Assert.Contains("Genel Toplam Harcama: " & 2320D.ToString("C2"), metin)
    End Sub

    <Fact>
    Public Sub YazdirilabilirTakvim_AyPlaniVeOdaAyi()
        TestOrtami.YeniVeritabani()
        ' 5 rooms come with the database; 20 rooms at 18 a page make two pages.
        Dim ilkOda = 0
        For i = 1 To 15
            Dim oda = OdaYoneticisi.InsertReturningId((100 + i).ToString(), "Oda " & (100 + i), 0, "1")
            If ilkOda = 0 Then ilkOda = oda
        Next
        Dim ayBasi As New Date(Date.Today.Year, Date.Today.Month, 1)
        Rezervasyon(1, ayBasi.AddDays(2), ayBasi.AddDays(5), True, RezervasyonDurumu.Aktif, 0, TestOrtami.Musteri("Ayşe Yılmaz"))
        Rezervasyon(ilkOda, ayBasi.AddDays(3), ayBasi.AddDays(4), False, RezervasyonDurumu.Aktif, 0, TestOrtami.Musteri("Zeynep Kaya"))

        Dim metinler As List(Of String)
        Using yanitlayici As New MesajYanitlayici(), frm As New FormPrintableCalendar()
            frm.Show()
            Application.DoEvents()
            metinler = Onizlemeler(Sub()
                                       frm.btnYazdir.PerformClick()
                                       frm.btnOdaSablonuYazdir.PerformClick() ' the first room, "Oda 1"
                                   End Sub)
            Assert.Empty(yanitlayici.Mesajlar)
        End Using

        Assert.Equal(2, metinler.Count)
        Assert.Contains("Sayfa sayısı: 2", metinler(0))
        Assert.Contains("Yılma", metinler(0)) ' narrow day cells wrap "A. Yılmaz"
        Assert.Contains("Kaya", metinler(0))
        Assert.Contains("Sayfa sayısı: 1", metinler(1))
        Assert.Contains("A. Yılmaz", metinler(1))
        Assert.Contains("(Giriş)", metinler(1))
        Assert.DoesNotContain("Z. Kaya", metinler(1))
    End Sub

    <Fact>
    Public Sub JandarmaListesi_AraliktakiHerKonaklamaBirSatir()
        TestOrtami.YeniVeritabani()
        Dim deniz = OdaYoneticisi.InsertReturningId("101", "Deniz", 0, "1")
        Dim bahce = OdaYoneticisi.InsertReturningId("102", "Bahçe", 0, "1")
        Dim ayse = TestOrtami.Musteri("Ayşe Yılmaz"), mehmet = TestOrtami.Musteri("Mehmet Öztürk"), zeynep = TestOrtami.Musteri("Zeynep Kaya")
        Dim ali = TestOrtami.Musteri("Ali Çelik"), can = TestOrtami.Musteri("Can Demir")
        Dim baslangic As New Date(2026, 3, 10), bitis As New Date(2026, 3, 15)
        Rezervasyon(deniz, New Date(2026, 3, 8), New Date(2026, 3, 11), True, RezervasyonDurumu.Aktif, 0, ayse, mehmet) ' içeri taşan
        Rezervasyon(bahce, New Date(2026, 3, 12), New Date(2026, 3, 14), True, RezervasyonDurumu.Aktif, 0, zeynep)
        Rezervasyon(deniz, New Date(2026, 3, 15), New Date(2026, 3, 17), False, RezervasyonDurumu.Aktif, 0, can) ' son gün giriş
        Rezervasyon(bahce, New Date(2026, 3, 1), New Date(2026, 3, 5), True, RezervasyonDurumu.Aktif, 0, ayse) ' önce
        Rezervasyon(deniz, New Date(2026, 3, 20), New Date(2026, 3, 22), False, RezervasyonDurumu.Aktif, 0, ali) ' sonra
        Rezervasyon(bahce, New Date(2026, 3, 10), New Date(2026, 3, 12), False, RezervasyonDurumu.IptalEdildi, 0, ali)

        ' As FormJandarmaRaporu: every guest, then one guest (whose reservation brings the roommate).
        Dim dt = MusteriYoneticisi.GetirJandarmaListesi(baslangic, bitis)
        Dim metin = PdfMetni(PdfRaporlayici.JandarmaListesiPdfOlustur(dt, baslangic, bitis), 1)
        Assert.Equal(4, dt.Rows.Count)
        For Each ad In {"Ayşe Yılmaz", "Mehmet Öztürk", "Zeynep Kaya", "Can Demir"}
            Assert.Equal(1, Regex.Matches(metin, ad).Count)
        Next
        Assert.DoesNotContain("Ali Çelik", metin)
        Assert.Contains("Bahçe", metin)
        Assert.Contains("12.03.2026", metin)

        dt = MusteriYoneticisi.GetirJandarmaListesi(baslangic, bitis, mehmet)
        metin = PdfMetni(PdfRaporlayici.JandarmaListesiPdfOlustur(dt, baslangic, bitis), 1)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Contains("Ayşe Yılmaz", metin)
        Assert.DoesNotContain("Zeynep Kaya", metin)

        ' A range with no stay gives no row, which the form reports instead of building a PDF.
        Assert.Equal(0, MusteriYoneticisi.GetirJandarmaListesi(New Date(2026, 4, 1), New Date(2026, 4, 30)).Rows.Count)
    End Sub

    ' --- yardımcılar ---

    ' Opens with the PDF package's reader, checks the page count and returns the pages' text.
    Private Shared Function PdfMetni(pdf As Byte(), beklenenSayfa As Integer) As String
        Assert.Equal(beklenenSayfa, New iTextSharp.text.pdf.PdfReader(pdf).NumberOfPages)
        Using belge = UglyToad.PdfPig.PdfDocument.Open(pdf)
            Return String.Join(vbLf, belge.GetPages().Select(Function(s) ContentOrderTextExtractor.GetText(s)))
        End Using
    End Function

    ' Runs islem and returns the text of every FormPdfOnizleme it opens (closing each), answering
    ' the room dialog of FormPrintableCalendar with OK.
    Private Shared Function Onizlemeler(islem As Action) As List(Of String)
        Dim metinler As New List(Of String)
        Using TestOrtami.FormlariYanitla(
            Sub(f)
                If TypeOf f Is FormPdfOnizleme Then
                    metinler.Add(f.Controls.OfType(Of TextBox)().First().Text)
                    f.DialogResult = DialogResult.Cancel
                ElseIf f.Text = "Oda Takvimi Yazdır" Then
                    f.DialogResult = DialogResult.OK
                End If
            End Sub)
            islem()
        End Using
        Return metinler
    End Function

    ' A stay at 750,00 a night whose guests are the main guest and the others given.
    Private Shared Function Rezervasyon(odaId As Integer, giris As Date, cikis As Date, checkIn As Boolean, durum As Integer, tahsil As Decimal, anaMusteri As Integer, ParamArray digerleri() As Integer) As Integer
        Return TestOrtami.DurumAyarla(TestOrtami.Rezervasyon(odaId, anaMusteri, giris, cikis, 750D, digerleri), checkIn, durum, tahsil)
    End Function
End Class
