''' <summary>
''' Checks the customer, family, room, room type and product managers against a fresh database per
''' test, mostly by calling the manager classes directly and reading back through them or
''' TestOrtami's SQL helpers. Where a rule lives in a form, the test opens it, answers its message
''' boxes through MesajYanitlayici and fires private handlers by name through Tetikle. Each test
''' rebuilds the database first, so no rows carry over from one test to the next.
''' </summary>
Public Class MusteriOdaUrunTests
    <Fact>
    Public Sub Musteri_EkleAraGuncelleSil_BenzersizlikVeAileReisiKurali()
        TestOrtami.YeniVeritabani()
        Dim ali = TestOrtami.Musteri("Ali Veli", "(555) 111-2233", "12345678901")
        Dim ayse = TestOrtami.Musteri("Ayşe Kaya", "5554445566", "10987654321")

        ' The national ID repeats Ali's, so the new customer is refused.
        Dim ikinci = MusteriYoneticisi.YeniAnaMusteriOlustur("Başka Biri", "5559990000", "12345678901", "", "", New Date(1990, 1, 1), "Kadın")
        Assert.False(ikinci.Basarili)

        ' Name part, phone digits and ID prefix together match only Ali.
        Dim bulunan = MusteriYoneticisi.MusteriAra("ali", "555111", "123", False)
        Assert.Equal(1, bulunan.Rows.Count)
        Assert.Equal(ali, Convert.ToInt32(bulunan.Rows(0)("MusteriId")))
        ' "5551112" runs across the ") " and "-" of Ali's formatted phone and still matches.
        Assert.Equal(1, MusteriYoneticisi.MusteriAra("", "5551112", "", False).Rows.Count)

        Dim guncelle = MusteriYoneticisi.Guncelle(ayse, "Ayşe Demir", "5554445566", "10987654321", "", "", New Date(1985, 5, 5), "Kadın")
        Assert.True(guncelle.Basarili, guncelle.Mesaj)
        Assert.Equal("Ayşe Demir", MusteriYoneticisi.GetirTekMusteriAlani(ayse, "AdSoyad").ToString())

        ' Adding a member makes Ali the head of a family, and that blocks his deletion below.
        Assert.True(MusteriYoneticisi.AileUyesiEkle(ali, "Zeynep Veli", "", "", "", "", New Date(2010, 2, 2), "Kadın", 3, "Kızı"))
        Dim reddedilen = MusteriYoneticisi.Sil(ali)
        Assert.False(reddedilen.Basarili)
        ' The refused delete leaves the customer's row in place.
        Assert.NotNull(MusteriYoneticisi.GetirTekMusteriAlani(ali, "AdSoyad"))

        Assert.True(MusteriYoneticisi.Sil(ayse).Basarili)
        ' After the delete, a search by her ID finds nothing.
        Assert.Equal(0, MusteriYoneticisi.MusteriAra("", "", "10987654321", False).Rows.Count)

        ' Backspace right after the phone mask's fixed leading 0 keeps every area-code digit.
        Using kutu As New Guna.UI2.WinForms.Guna2TextBox()
            Guna2TextBoxKontrol.KontroluCalistir(kutu, KontrolTipleriGuna.TelefonMaske)
            kutu.Text = "0 (555) 123 4567"
            ' The caret sits right after the fixed leading 0.
            kutu.SelectionStart = 1
            TestOrtami.Tetikle(kutu, "OnKeyDown", New KeyEventArgs(Keys.Back))
            Assert.Equal("0 (555) 123 4567", kutu.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Aile_UyeEklemeYakinlikTekEsVeAiledenCikarma()
        TestOrtami.YeniVeritabani()
        Dim anne = TestOrtami.Musteri("Fatma Yıldız", "5551230000")
        Assert.True(MusteriYoneticisi.AileUyesiEkle(anne, "Mehmet Yıldız", "", "", "", "", New Date(1978, 3, 3), "Erkek", 1, "Eşi"))
        Assert.True(MusteriYoneticisi.AileUyesiEkle(anne, "Can Yıldız", "", "", "", "", New Date(2012, 4, 4), "Erkek", 2, "Oğlu"))
        Dim uyeler = MusteriYoneticisi.GetAileUyeleri(anne)
        Dim es = uyeler.First(Function(u) u.AdSoyad = "Mehmet Yıldız").MusteriId
        Dim ogul = uyeler.First(Function(u) u.AdSoyad = "Can Yıldız").MusteriId

        ' İkinci bir eş reddedilir, mevcut eşin yeniden doğrulanması geçer.
        Assert.False(MusteriYoneticisi.IliskiGecerliMi(anne, ogul, 1).Basarili)
        Assert.True(MusteriYoneticisi.IliskiGecerliMi(anne, es, 1).Basarili)

        ' Annenin eşi, oğlun babasıdır: ilişki motoru bunu zincirden çıkarır.
        Dim iliskiler = MusteriYoneticisi.AileUyeleriniGetir(ogul)
        ' ToDictionary throws on a repeated MusteriId, so each relative must appear once. The two
        ' rows are the mother and her spouse.
        Dim yakinlik = iliskiler.Rows.Cast(Of DataRow)().ToDictionary(Function(r) CInt(r("MusteriId")), Function(r) r("Yakinlik").ToString())
        Assert.Equal(2, yakinlik.Count)
        Assert.NotEqual("Aile Üyesi", yakinlik(es))

        ' The mother added the members, so she cannot leave the family, while her son can.
        Assert.False(MusteriYoneticisi.AiledenCikar(anne).Basarili)
        Assert.True(MusteriYoneticisi.AiledenCikar(ogul).Basarili)
        ' After the son leaves, only the spouse is listed under the mother.
        Assert.Equal(1, MusteriYoneticisi.AileUyeleriniGetir(anne).Rows.Count)

        ' Eşin yakınlığı değişince karşı taraftaki eş satırı da kalkar, yeni bir eş eklenebilir.
        Assert.True(MusteriYoneticisi.AileUyesiGuncelle(anne, es, "Mehmet Yıldız", "", "", "", "", New Date(1978, 3, 3), "Erkek", 6, "Kardeşi"))
        Assert.True(MusteriYoneticisi.IliskiGecerliMi(anne, ogul, 1).Basarili)
    End Sub

    <Fact>
    Public Sub OdaVeOdaTipi_EkleSilKurallari()
        TestOrtami.YeniVeritabani()
        Dim tip = TestOrtami.OdaTipi(New OdaTipiDto With {.TipAdi = "Aile", .TabanFiyat = 1500D, .Kapasite = 4, .StandartKisiSayisi = 2})
        Dim odaId = OdaYoneticisi.InsertReturningId("101", "Deniz", tip, "1")
        Assert.True(OdaYoneticisi.ExistsNumara("101"))
        ' Passing the room's own ID leaves that room out of the check, so an edit can keep its
        ' number.
        Assert.False(OdaYoneticisi.ExistsNumara("101", odaId))
        Assert.True(OdaTipiYoneticisi.IsTypeUsedByRoom(tip))

        Dim musteri = TestOrtami.Musteri("Oda Misafiri", "5550000001")
        TestOrtami.Rezervasyon(odaId, musteri, Date.Today, Date.Today.AddDays(2))
        ' A booking from today makes the type count as used by an active reservation.
        Assert.True(OdaTipiYoneticisi.IsTypeUsedInActiveReservation(tip))

        ' FormOdaEkle'nin Sil düğmesi: rezervasyonlu oda silinmez, boş oda onayla silinir.
        Dim bosOda = OdaYoneticisi.InsertReturningId("102", "Orman", tip, "1")
        Using yanit As New MesajYanitlayici(DialogResult.Yes)
            ' The booked room and the empty room go through the same delete path.
            For Each id In {odaId, bosOda}
                Using frm As New FormOdaEkle With {.OdaId = id}
                    frm.Show()
                    ' A click on the room's row shows its type for editing.
                    Dim satir = frm.dgvOdalar.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("OdaId").Value) = id).Index
                    TestOrtami.Tetikle(frm, "DgvOdalar_CellClick", frm.dgvOdalar, New DataGridViewCellEventArgs(0, satir))
                    Assert.Equal(CLng(tip), frm.cmbOdaTipi.SelectedValue)
                    frm.btnSil.PerformClick()
                End Using
            Next
            ' Only the booked room's delete gives a message about reservations.
            Assert.Contains(yanit.Mesajlar, Function(m) m.Contains("rezervasyon"))
        End Using
        Assert.NotNull(OdaYoneticisi.GetById(odaId))
        ' The empty room was deleted once the confirmation was answered Yes.
        Assert.False(OdaYoneticisi.ExistsNumara("102"))

        ' A room type left on the "-- Oda Tipi Seçiniz --" entry is asked for; no room is stored.
        Using yanit As New MesajYanitlayici(), frm As New FormOdaEkle()
            frm.Show()
            frm.txtOdaNumarasi.Text = "103"
            frm.txtOdaAdi.Text = "Vadi"
            frm.btnKaydet.PerformClick()
            Assert.False(OdaYoneticisi.ExistsNumara("103"))
        End Using
    End Sub

    <Fact>
    Public Sub Urun_EkleAyniAdSatilanUrunSilinmez()
        TestOrtami.YeniVeritabani()
        Dim yonetici As New UrunYoneticisi()
        Dim kategori = Convert.ToInt32(yonetici.KategorileriGetir().Rows(0)("KategoriId"))
        ' UrunEkle returns the new product's ID.
        Dim cay = CInt(yonetici.UrunEkle("Çay", 20, kategori, Nothing))
        Dim kola = CInt(yonetici.UrunEkle("Kola", 40, kategori, Nothing))
        Assert.True(yonetici.UrunVarMi("Çay"))
        ' Passing the product's own ID leaves it out of the name check.
        Assert.False(yonetici.UrunVarMi("Çay", cay))

        Dim musteri = TestOrtami.Musteri("Satış Müşterisi", "5550000002")
        Dim rezId = TestOrtami.Rezervasyon(1, musteri, Date.Today, Date.Today)
        yonetici.SatisEkleVeyaGuncelle(musteri, cay, 2, rezId)

        ' UrunSil returns a message when it refuses and an empty string when it deletes. Çay has a
        ' sale, so it stays.
        Assert.NotEqual(String.Empty, yonetici.UrunSil(cay))
        Assert.Equal(String.Empty, yonetici.UrunSil(kola))
        ' Only Çay is left after Kola is deleted.
        Assert.Equal(1, yonetici.UrunleriGetir().Rows.Count)

        ' A price typed with a dot is read as a decimal point, not as a thousands mark.
        Using New MesajYanitlayici()
            Using f As New FormUrunTanimla()
                f.Show()
                ' After Kola's deletion, row 0 is Çay.
                f.DgvUrunler.Rows(0).Selected = True
                f.txtFiyat.Text = "25.5"
                f.btnGuncelle.PerformClick()
            End Using
        End Using
        Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM Urunler WHERE BirimFiyat = 25.5"))
    End Sub
End Class
