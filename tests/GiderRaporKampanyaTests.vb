' Expenses (GiderYoneticisi, FormGiderler, FormGiderKategorileri), income reports
' (FormRaporlama) and campaigns (FormKampanyaYonetimi, KampanyaYoneticisi).
Public Class GiderRaporKampanyaTests

    ''' <summary>
    ''' Three expenses sit around 3 March 2025: 100.5 at 15:00 on that day, 40 on 1 March and 7 on 4
    ''' March, so only the first two fall in the 1 to 3 March range.
    ''' </summary>
    <Fact>
    Public Sub Gider_EkleGuncelleSil_TarihVeKategoriFiltreleri()
        TestOrtami.YeniVeritabani()
        Dim kategoriler = GiderKategoriRepository.GetAll()
        Dim k1 = kategoriler(0), k2 = kategoriler(1)
        Dim gun As New Date(2025, 3, 3)
        ' The 15:00 time on the range's last day shows that the end date is not cut off at
        ' midnight.
        GiderYoneticisi.Insert(New GiderDto With {.KategoriID = k1.KategoriID, .Tutar = 100.5D, .Tarih = gun.AddHours(15), .Aciklama = "Elektrik"})
        GiderYoneticisi.Insert(New GiderDto With {.KategoriID = k2.KategoriID, .Tutar = 40D, .Tarih = gun.AddDays(-2)})
        ' One day past the range end, so it must stay out of every search over 1 to 3 March.
        GiderYoneticisi.Insert(New GiderDto With {.KategoriID = k1.KategoriID, .Tutar = 7D, .Tarih = gun.AddDays(1)})

        ' Both ends of the range are whole days; newest first.
        Dim liste = GiderYoneticisi.Search(gun.AddDays(-2), gun)
        ' 100.5 (3 March) comes before 40 (1 March) because the newest is first, and 7 (4 March)
        ' is left out.
        Assert.Equal({100.5D, 40D}, liste.Select(Function(g) g.Tutar).ToArray())
        ' Search results carry the category name as well as its ID.
        Assert.Equal(k1.KategoriAdi, liste(0).KategoriAdi)
        ' The category argument narrows the results to k1. Its 7 is out of the dates, so only
        ' 100.5 is left.
        Assert.Equal({100.5D}, GiderYoneticisi.Search(gun.AddDays(-2), gun, k1.KategoriID).Select(Function(g) g.Tutar).ToArray())

        Dim gider = liste(0)
        gider.Tutar = 120D
        gider.KategoriID = k2.KategoriID
        gider.Tarih = gun.AddDays(5)
        ' The row read back from Search is changed in place, so its description "Elektrik" goes
        ' back unchanged with the new amount, category and date.
        GiderYoneticisi.Update(gider)
        ' With the expense moved five days on, only the 40 stays in the original range.
        Assert.Equal({40D}, GiderYoneticisi.Search(gun.AddDays(-2), gun).Select(Function(g) g.Tutar).ToArray())
        ' Single() fails if the update added a row instead of changing one.
        Dim guncel = GiderYoneticisi.Search(gun.AddDays(5), gun.AddDays(5), k2.KategoriID).Single()
        Assert.Equal(120D, guncel.Tutar)
        Assert.Equal("Elektrik", guncel.Aciklama)

        GiderYoneticisi.Delete(gider.GiderID)
        Assert.Empty(GiderYoneticisi.Search(gun.AddDays(5), gun.AddDays(5)))
        ' Three rows inserted minus the one deleted leaves 2, so Delete removes only the given ID.
        Assert.Equal(2L, TestOrtami.Sayi("SELECT COUNT(*) FROM Giderler"))
    End Sub

    <Fact>
    Public Sub GiderFormlari_Denetimler_KategoriTutarMukerrerVeKullanimdaKategori()
        TestOrtami.YeniVeritabani()
        ' Every message box is answered with Yes, and its text is collected in Mesajlar for the
        ' checks below.
        Using cevap As New MesajYanitlayici(DialogResult.Yes)
            Using f As New FormGiderler()
                f.Show()
                f.txtTutar.Text = "250"
                f.btnKaydet.PerformClick() ' no category
                ' With a category chosen, only the zero amount is left to fail.
                f.cmbGiderKategorisi.SelectedIndex = 1
                f.txtTutar.Text = "0"
                f.btnKaydet.PerformClick() ' amount 0
                ' Neither rejected click stores a row, and the two messages come in the order of
                ' the clicks.
                Assert.Equal(0L, TestOrtami.Sayi("SELECT COUNT(*) FROM Giderler"))
                Assert.Equal({"Lütfen bir kategori seçin.", "Lütfen geçerli bir tutar girin."}, cevap.Mesajlar.ToArray())

                ' Dot for thousands and comma for decimals give 1234.5. With no payment type
                ' chosen, OdemeTipi is stored as an empty string.
                f.txtTutar.Text = "1.234,50"
                f.btnKaydet.PerformClick()
                Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM Giderler WHERE Tutar = 1234.5 AND OdemeTipi = ''"))

                ' Year filter: the whole current year, shown in the grid and the range pickers.
                f.btnBuYil.PerformClick()
                Assert.Equal(1, f.dgvGiderler.RowCount)
                Assert.Equal(New Date(Date.Today.Year, 1, 1), f.dtpBaslangic.Value)
            End Using

            ' Cleared so that the category form's messages are counted from index zero.
            cevap.Mesajlar.Clear()
            Using f As New FormGiderKategorileri()
                f.Show()
                Dim kategoriSayisi = TestOrtami.Sayi("SELECT COUNT(*) FROM GiderKategorileri")
                ' The spaces around an existing name must not hide the duplicate, as the first
                ' message below shows.
                f.txtKategoriAdi.Text = " " & GiderKategoriRepository.GetAll()(0).KategoriAdi & " "
                f.btnEkle.PerformClick() ' duplicate
                Assert.Equal(kategoriSayisi, TestOrtami.Sayi("SELECT COUNT(*) FROM GiderKategorileri"))

                ' The category the expense above uses cannot be deleted.
                Dim kullanilanId = TestOrtami.Sayi("SELECT KategoriID FROM Giderler LIMIT 1")
                ' The index is taken from the bound list itself, so it matches the list box's
                ' order.
                Dim liste = CType(f.lstKategoriler.DataSource, List(Of GiderKategoriDto))
                f.lstKategoriler.SelectedIndex = liste.FindIndex(Function(k) k.KategoriID = kullanilanId)
                f.btnSil.PerformClick()
                Assert.Equal(kategoriSayisi, TestOrtami.Sayi("SELECT COUNT(*) FROM GiderKategorileri"))
                Assert.Equal({"Bu kategori adı zaten mevcut.", "Bu kategoriye ait gider kayıtları olduğu için silinemez."}, cevap.Mesajlar.ToArray())

                ' Renaming a category to its own name is no duplicate.
                f.txtKategoriAdi.Text = liste(f.lstKategoriler.SelectedIndex).KategoriAdi
                f.btnGuncelle.PerformClick()
                Assert.Equal("Kayıt başarıyla güncellendi!", cevap.Mesajlar.Last())
            End Using

            ' A payment type that an expense uses stays, whatever the name box holds.
            Using f As New FormOdemeTipleri()
                f.Show()
                f.lstTipler.SelectedIndex = 0
                ' Selecting the first type fills txtTipAdi with its name, and that name is written
                ' as OdemeTipi on the one expense, so the type is in use.
                TestOrtami.Calistir("UPDATE Giderler SET OdemeTipi = @p0", f.txtTipAdi.Text)
                f.txtTipAdi.Text = "Başka"
                f.btnSil.PerformClick()
                ' One joined row means the used type still exists after Sil.
                Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM OdemeTipleri JOIN Giderler ON OdemeTipi = TipAdi"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Stays, extra sales and restaurant bills around the range 10-20 June 2025; the totals the
    ''' form shows for that range are 500 (stay), 3 x 20 = 60 (sales) and 80 (closed bill).
    ''' </summary>
    Private Shared Sub GelirVerisiOlustur()
        Dim odaId = CInt(TestOrtami.Sayi("SELECT MIN(OdaId) FROM Odalar"))
        Dim musteri = TestOrtami.Musteri("Ayşe Kaya", "555")
        Dim urun = TestOrtami.Urun("Su", 20)
        ' MasaEkle's return value is used as the bills' MasaID.
        Dim masa = New RestoranYoneticisi().MasaEkle("M1")
        ' The stay runs 7 to 10 June and is counted, while the 18 to 21 June stay is not. Between
        ' the two, the last date decides: 10 June lies in the range, 21 June does not.
        Dim rez = TestOrtami.DurumAyarla(TestOrtami.Rezervasyon(odaId, musteri, New Date(2025, 6, 7), New Date(2025, 6, 10)), False, RezervasyonDurumu.Aktif, 500D) ' first day: counted
        TestOrtami.DurumAyarla(TestOrtami.Rezervasyon(odaId, musteri, New Date(2025, 6, 18), New Date(2025, 6, 21)), False, RezervasyonDurumu.Aktif, 900D)          ' after the range
        ' This stay lies inside the range but adds nothing, because its amount is 0.
        TestOrtami.DurumAyarla(TestOrtami.Rezervasyon(odaId, musteri, New Date(2025, 6, 12), New Date(2025, 6, 14)), False, RezervasyonDurumu.Aktif, 0D)            ' nothing collected
        Dim satisSql = "INSERT INTO Satislar (RezId, MusteriId, UrunId, Adet, SatisTarihi) VALUES (@p0, @p1, @p2, @p3, @p4)"
        ' 3 x 20 = 60 at 18:00 on 20 June is counted, so the range end takes in that whole day.
        TestOrtami.Calistir(satisSql, rez, musteri, urun, 3, New Date(2025, 6, 20, 18, 0, 0)) ' last day: counted
        ' This sale at 23:00 on 9 June is one hour before the range starts.
        TestOrtami.Calistir(satisSql, rez, musteri, urun, 5, New Date(2025, 6, 9, 23, 0, 0))  ' before the range
        Dim adisyonSql = "INSERT INTO Adisyonlar (MasaID, AcilisTarihi, KapanisTarihi, ToplamTutar, Durum) VALUES (@p0, @p1, @p2, @p3, @p4)"
        ' The closed bill of 80 counts. 500 + 60 + 80 gives the 640 expected in the date-range
        ' test.
        TestOrtami.Calistir(adisyonSql, masa, "2025-06-20 21:00:00", "2025-06-20 23:30:00", 80D, "KAPALI")
        ' An open bill with no closing time adds nothing, although it opened inside the range.
        TestOrtami.Calistir(adisyonSql, masa, "2025-06-15 12:00:00", DBNull.Value, 70D, "ACIK")
        ' This bill opened on 20 June but closed at 00:00 on 21 June and is not counted, so its
        ' closing time decides.
        TestOrtami.Calistir(adisyonSql, masa, "2025-06-20 23:00:00", "2025-06-21 00:00:00", 60D, "KAPALI")
    End Sub

    ''' <summary>Waits until the form's own opening work (yearly chart, first reports) has finished.</summary>
    Private Shared Sub RaporlamaAcilisiniBekle(f As FormRaporlama)
        Dim sakinSayac = 0
        Assert.True(TestOrtami.Bekle(Function()
                                         ' The state must hold on more than 25 checks in a row.
                                         ' Any check that misses resets the count, so a passing
                                         ' moment between background steps does not end the wait.
                                         If f.ChartAylikGelir.Datasets.Count = 5 AndAlso f.BtnRaporla.Enabled Then sakinSayac += 1 Else sakinSayac = 0
                                         Return sakinSayac > 25
                                     End Function))
    End Sub

    <Fact>
    Public Sub Raporlama_TarihAraligiGelirToplamlari_KonaklamaSatisRestoran()
        TestOrtami.YeniVeritabani()
        GelirVerisiOlustur()
        Using cevap As New MesajYanitlayici(), f As New FormRaporlama()
            f.Show()
            RaporlamaAcilisiniBekle(f)
            f.dtpBaslangic.Value = New Date(2025, 6, 10)
            f.dtpBitis.Value = New Date(2025, 6, 20)
            f.BtnRaporla.PerformClick()
            ' C2 uses the current culture, which is how the labels are formatted too.
            Dim beklenen = String.Format("{0:C2}", 640D)
            ' The result of this wait is not asserted. If it times out, the Equal checks below
            ' fail instead.
            TestOrtami.Bekle(Function() f.lblToplamGelir.Text = beklenen AndAlso f.BtnRaporla.Enabled AndAlso f.GunaChart.Datasets.Count = 4)
            Assert.Equal(String.Format("{0:C2}", 500D), f.lblOdaGeliri.Text)
            Assert.Equal(String.Format("{0:C2}", 60D), f.lblSatisGeliri.Text)
            Assert.Equal(String.Format("{0:C2}", 80D), f.lblRestoranGeliri.Text)
            Assert.Equal(beklenen, f.lblToplamGelir.Text)
            ' The general report's grid lists the same three incomes.
            Assert.Equal(3, f.dgvRapor.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            Assert.Empty(cevap.Mesajlar)
        End Using
    End Sub

    <Fact>
    Public Sub Raporlama_RaporTurleriVeYillikGrafik_TabloVeGrafikDolar()
        TestOrtami.YeniVeritabani()
        GelirVerisiOlustur()
        Using cevap As New MesajYanitlayici(), f As New FormRaporlama()
            f.Show()
            RaporlamaAcilisiniBekle(f)
            f.dtpBaslangic.Value = New Date(2025, 6, 1)
            f.dtpBitis.Value = New Date(2025, 6, 30)
            ' Each report kind at indexes 1 to 3 must fill the chart and the grid. The kind's name
            ' labels the assert that fails.
            For i = 1 To 3
                f.cmbRaporTuru.SelectedIndex = i
                f.BtnRaporla.PerformClick()
                Assert.True(TestOrtami.Bekle(Function() f.BtnRaporla.Enabled AndAlso f.GunaChart.Datasets.Count > 0 AndAlso f.dgvRapor.Rows.Count > 0), f.cmbRaporTuru.Text)
            Next
            Assert.Empty(cevap.Mesajlar)

            ' Yearly chart: one year back, then forward again (never past the current year).
            Dim yil = Date.Today.Year
            ' The chart opens on the current year, so it cannot move forward.
            Assert.False(f.btnGrafikSonrakiYil.Enabled)
            f.btnGrafikOncekiYil.PerformClick()
            Assert.True(TestOrtami.Bekle(Function() f.lblGrafikYili.Text = (yil - 1).ToString() AndAlso f.btnGrafikSonrakiYil.Enabled AndAlso f.ChartAylikGelir.Title.Text.StartsWith((yil - 1).ToString())))
            ' Waits for the previous year's chart to settle before the forward click.
            RaporlamaAcilisiniBekle(f)
            f.btnGrafikSonrakiYil.PerformClick()
            Assert.True(TestOrtami.Bekle(Function() f.lblGrafikYili.Text = yil.ToString() AndAlso Not f.btnGrafikSonrakiYil.Enabled))
            ' The yearly chart has one point per month.
            Assert.Equal(12, f.ChartAylikGelir.Datasets(0).DataPoints.Count)
        End Using
    End Sub

    <Fact>
    Public Sub KampanyaYonetimi_EkleGuncelleSil()
        TestOrtami.YeniVeritabani()
        ' OdaTipi returns the new type's ID, which the combo box takes as its SelectedValue.
        Dim tip = TestOrtami.OdaTipi(New OdaTipiDto With {.TipAdi = "Suit"})
        Using cevap As New MesajYanitlayici(DialogResult.Yes), f As New FormKampanyaYonetimi()
            f.Show()
            Assert.NotNull(f.Icon)
            ' No name is given, so nothing is stored. This message is the first one in Mesajlar,
            ' checked at the end.
            f.btnKaydet.PerformClick() ' no name
            Assert.Equal(0L, TestOrtami.Sayi("SELECT COUNT(*) FROM Kampanyalar"))

            f.txtKampanyaAdi.Text = "Yaz"
            f.txtTemelFiyat.Text = "15"
            f.cmbOdaTipi.SelectedValue = tip
            f.btnKaydet.PerformClick()
            ' The defaults left untouched are stored as FiyatlandirmaTipi 'Yuzde' and AktifMi 1.
            Assert.Equal(1L, TestOrtami.Sayi($"SELECT COUNT(*) FROM Kampanyalar WHERE KampanyaAdi = 'Yaz' AND FiyatlandirmaTipi = 'Yuzde' AND TemelFiyat = 15 AND OdaTipiID = {tip} AND AktifMi = 1"))

            ' A grid row click loads the campaign; saving then updates it.
            TestOrtami.Tetikle(f, "DgvKampanyalar_CellClick", f.dgvKampanyalar, New DataGridViewCellEventArgs(0, 0))
            Assert.Equal("Yaz", f.txtKampanyaAdi.Text)
            f.txtKampanyaAdi.Text = "Yaz Sonu"
            ' Package index 1 is stored as 'Tutar', as the check below shows.
            f.cmbPaketTuru.SelectedIndex = 1
            f.chkAktif.Checked = False
            f.btnKaydet.PerformClick()
            ' A count of 1 means the save changed the loaded row instead of adding one.
            Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM Kampanyalar"))
            Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM Kampanyalar WHERE KampanyaAdi = 'Yaz Sonu' AND FiyatlandirmaTipi = 'Tutar' AND AktifMi = 0"))

            ' After the list was reloaded, a click still loads the whole row (also the active flag) and allows Sil.
            TestOrtami.Tetikle(f, "DgvKampanyalar_CellClick", f.dgvKampanyalar, New DataGridViewCellEventArgs(0, 0))
            Assert.False(f.chkAktif.Checked)
            ' The delete confirmation is answered Yes by the responder.
            f.btnSil.PerformClick()
            Assert.Equal(0L, TestOrtami.Sayi("SELECT COUNT(*) FROM Kampanyalar"))
            Assert.Equal("Kampanya adı boş olamaz.", cevap.Mesajlar(0))
        End Using
    End Sub

    <Fact>
    Public Sub KampanyaYoneticisi_UygunKampanyalar_AktifGenelVeOdaTipineUyanlar()
        TestOrtami.YeniVeritabani()
        Dim suit = TestOrtami.OdaTipi(New OdaTipiDto With {.TipAdi = "Suit"})
        Dim standart = TestOrtami.OdaTipi(New OdaTipiDto With {.TipAdi = "Standart"})
        Dim odaId = TestOrtami.Sayi("SELECT MIN(OdaId) FROM Odalar")
        ' The lowest-ID room becomes a Suit, so campaigns are matched against that type.
        TestOrtami.Calistir("UPDATE Odalar SET TipId = @p0 WHERE OdaId = @p1", suit, odaId)
        Dim kampanyaSql = "INSERT INTO Kampanyalar (KampanyaAdi, FiyatlandirmaTipi, TemelFiyat, OdaTipiID, AktifMi) VALUES (@p0, 'Yuzde', 10, @p1, @p2)"
        ' OdaTipiID 0 makes a general campaign that is offered for any room.
        TestOrtami.Calistir(kampanyaSql, "Genel", 0, 1)
        TestOrtami.Calistir(kampanyaSql, "Suit Fırsatı", suit, 1)
        TestOrtami.Calistir(kampanyaSql, "Standart Fırsatı", standart, 1)
        ' Calistir's return value is used below as the new campaign's ID.
        Dim pasif = TestOrtami.Calistir(kampanyaSql, "Eski Suit", suit, 0)

        ' As FormRezervasyonEkle's campaign button asks for the chosen room.
        Dim uygun = KampanyaYoneticisi.GetirUygunKampanyalar(odaId)
        ' The Standart campaign (other type) and the inactive Suit campaign are left out.
        Assert.Equal({"Genel", "Suit Fırsatı"}, uygun.Select(Function(k) k.KampanyaAdi).ToArray())
        ' The general campaign reports "Genel" as its room type name.
        Assert.Equal({"Genel", "Suit"}, uygun.Select(Function(k) k.OdaTipiAdi).ToArray())
        ' As the booking form loads a saved booking's campaign.
        Dim detay = KampanyaYoneticisi.GetirKampanyaDetay(CInt(pasif))
        Assert.Equal("Eski Suit", detay.KampanyaAdi)
        Assert.False(detay.AktifMi)
    End Sub
End Class
