' Reservations: overlap, price with campaigns, check-in and cleaning rules, closing, drag updates
' and the folio's sales grid, through the managers and forms the program uses.
Public Class RezervasyonTests

    Private Shared ReadOnly Bugun As Date = Date.Today

    ''' <summary>
    ''' A fresh database with one room type (base 1000 for 2, extra adult 200, capacity 3) on every
    ''' room, and one customer. Returns the first two rooms and the customer.
    ''' </summary>
    Private Shared Function Kur() As (OdaA As Integer, OdaB As Integer, MusteriId As Integer)
        TestOrtami.YeniVeritabani()
        TestOrtami.OdaTipi(New OdaTipiDto With {.TipAdi = "Aile", .TabanFiyat = 1000D, .Kapasite = 3, .EkstraYetiskinUcreti = 200D, .CocukUcreti = 100D, .StandartKisiSayisi = 2, .MaxBebek = 1})
        TestOrtami.Calistir("UPDATE Odalar SET TipId = (SELECT MAX(TipId) FROM OdaTipleri)")
        Dim odaA = CInt(TestOrtami.Sayi("SELECT MIN(OdaId) FROM Odalar"))
        Dim odaB = CInt(TestOrtami.Sayi($"SELECT MIN(OdaId) FROM Odalar WHERE OdaId > {odaA}"))
        Return (odaA, odaB, TestOrtami.Musteri("Ali Veli", "5550000000"))
    End Function

    Private Shared Function Deger(sql As String) As Object
        Using conn = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub CakismaVarMi_OrtakGeceCakisir_AyniGunDevirVeBaskaOdaSerbest()
        Dim k = Kur()
        Dim ry As New RezervasyonYoneticisi()
        Dim rez = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(10), Bugun.AddDays(13))

        Assert.True(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(12), Bugun.AddDays(14), -1))
        Assert.True(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(8), Bugun.AddDays(11), -1))
        ' Leaving on the day the other arrives, in either order, is a turnover, not a clash.
        Assert.False(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(13), Bugun.AddDays(15), -1))
        Assert.False(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(7), Bugun.AddDays(10), -1))
        Assert.False(ry.CakismaVarMi(k.OdaB, Bugun.AddDays(11), Bugun.AddDays(12), -1))
        Assert.False(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(11), Bugun.AddDays(12), rez))
        ' A stay stored as a bare date, as a drag leaves it, still turns over on its arrival day.
        TestOrtami.Calistir("UPDATE Rezervasyonlar SET GirisTarihi = date(GirisTarihi) WHERE RezId = @p0", rez)
        Assert.False(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(7), Bugun.AddDays(10), -1))
        ' A cancelled stay no longer blocks the room.
        TestOrtami.Calistir($"UPDATE Rezervasyonlar SET Durum = {CInt(RezervasyonDurumu.IptalEdildi)} WHERE RezId = {rez}")
        Assert.False(ry.CakismaVarMi(k.OdaA, Bugun.AddDays(12), Bugun.AddDays(14), -1))
    End Sub

    <Fact>
    Public Sub RezervasyonFormu_GecelikFiyat_KampanyasizVeKampanyali()
        Dim k = Kur()
        TestOrtami.Calistir("INSERT INTO Kampanyalar (KampanyaAdi, FiyatlandirmaTipi, TemelFiyat, OdaTipiID, AktifMi) VALUES ('Kış', 'Yuzde', 10, 0, 1)")
        TestOrtami.Calistir("INSERT INTO Kampanyalar (KampanyaAdi, FiyatlandirmaTipi, TemelFiyat, OdaTipiID, AktifMi) VALUES ('Eski', 'Tutar', 300, 0, 0)")

        Using New MesajYanitlayici()
            Using frm As New FormRezervasyonEkle With {.OdaId = k.OdaA, .BaslangicTarihi = Bugun}
                frm.Show()
                ' Three adults in a room priced for two: base 1000 plus one extra adult at 200.
                frm.nudYetiskin.Value = 3
                Assert.Equal(1200D, Decimal.Parse(frm.txtFiyat.Text))

                ' Only the active campaign matches, so it is applied directly: 10% off.
                frm.btnKampanyaBul.PerformClick()
                Assert.Equal(1080D, Decimal.Parse(frm.txtFiyat.Text))

                frm.btnKampanyaKaldir.PerformClick()
                Assert.Equal(1200D, Decimal.Parse(frm.txtFiyat.Text))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CheckInVeTemizlikKurallari()
        Dim k = Kur()
        Dim ry As New RezervasyonYoneticisi()
        Dim mesaj As String = ""
        Dim gelecek = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(2), Bugun.AddDays(4))
        Dim bugunku = TestOrtami.Rezervasyon(k.OdaB, k.MusteriId, Bugun, Bugun.AddDays(2))
        Dim sonraki = TestOrtami.Rezervasyon(k.OdaB, k.MusteriId, Bugun, Bugun.AddDays(3))

        Assert.False(RezervasyonKurallari.CheckInYapilabilirMi(gelecek, mesaj))
        Assert.Contains("henüz gelmedi", mesaj)
        Assert.False(RezervasyonKurallari.CheckInYapilabilirMi(-1, mesaj))

        Assert.True(RezervasyonKurallari.CheckInYapilabilirMi(bugunku, mesaj))
        Assert.True(ry.CheckInYap(bugunku).Item1)
        Assert.False(ry.CheckInYap(bugunku).Item1)
        Assert.False(RezervasyonKurallari.CheckInYapilabilirMi(sonraki, mesaj))
        Assert.Contains("başka bir misafir", mesaj)

        ' Only a closed stay waits for cleaning, and while it waits the room takes no check-in.
        Assert.False(RezervasyonKurallari.TemizlenebilirMi(bugunku, mesaj))
        Assert.True(ry.Kapat(bugunku))
        Assert.True(RezervasyonKurallari.TemizlenebilirMi(bugunku, mesaj))
        Assert.False(RezervasyonKurallari.CheckInYapilabilirMi(sonraki, mesaj))
        Assert.Contains("temizliği", mesaj)
        Assert.False(RezervasyonKurallari.IptalEdilebilirMi(bugunku, mesaj))
        Assert.True(RezervasyonKurallari.IptalEdilebilirMi(gelecek, mesaj))
    End Sub

    <Fact>
    Public Sub Kapat_SatislarHaricOdaToplaminiTahsilEder_ErkenCikisKalanGeceleriDuser()
        Dim k = Kur()
        Dim ry As New RezervasyonYoneticisi()
        Dim urunId = TestOrtami.Urun("Su", 30)

        Dim rez = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(-2), Bugun, 500D)
        ' Two clicks on the quick-product tile make one sale of two units.
        Assert.True(HizliSatisYoneticisi.UrunEkle(rez, k.MusteriId, urunId).Item1)
        Assert.True(HizliSatisYoneticisi.UrunEkle(rez, k.MusteriId, urunId).Item1)
        Assert.Equal(2L, TestOrtami.Sayi($"SELECT SUM(Adet) FROM Satislar WHERE RezId = {rez}"))
        Assert.False(HizliSatisYoneticisi.UrunEkle(0, k.MusteriId, urunId).Item1)

        Dim detay = New RaporlamaYoneticisi().GetirRezervasyonDetaylari(rez)
        Assert.Equal(60.0, detay.ToplamUrunSatisi)
        Assert.Equal(1060.0, detay.GenelBakiye)

        Assert.True(ry.Kapat(rez))
        Assert.Equal(1000.0, Convert.ToDouble(Deger($"SELECT TahsilEdilenTutar FROM Rezervasyonlar WHERE RezId = {rez}")))
        Assert.Equal(CLng(RezervasyonDurumu.TemizlikBekleniyor), TestOrtami.Sayi($"SELECT Durum FROM Rezervasyonlar WHERE RezId = {rez}"))
        Assert.False(ry.Kapat(987654))
        Assert.Null(New RaporlamaYoneticisi().GetirRezervasyonDetaylari(987654))

        ' Booked for 4 nights, leaving after 1: only that night is charged and the stay ends today.
        Dim erken = TestOrtami.Rezervasyon(k.OdaB, k.MusteriId, Bugun.AddDays(-1), Bugun.AddDays(3), 400D)
        Assert.True(HizliSatisYoneticisi.UrunEkle(erken, k.MusteriId, urunId).Item1)
        Assert.True(ry.ErkenCikisYapVeKapat(erken, Bugun))
        Assert.Equal(400.0, Convert.ToDouble(Deger($"SELECT TahsilEdilenTutar FROM Rezervasyonlar WHERE RezId = {erken}")))
        Assert.Equal(Bugun, New RaporlamaYoneticisi().GetirRezervasyonDetaylari(erken).CikisTarihi.Date)
    End Sub

    <Fact>
    Public Sub TemizlikTamamlandi_KonaklamayiBitirirVeOdayiAcar()
        Dim k = Kur()
        Dim ry As New RezervasyonYoneticisi()
        Dim rez = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(-1), Bugun)

        Assert.False(ry.TemizlikTamamlandi(rez))
        Assert.True(ry.Kapat(rez))
        Assert.True(RezervasyonYoneticisi.IsOdaTemizlikteMi(k.OdaA))

        Assert.True(ry.TemizlikTamamlandi(rez))
        Assert.Equal(CLng(RezervasyonDurumu.IslemTamamlandi), TestOrtami.Sayi($"SELECT Durum FROM Rezervasyonlar WHERE RezId = {rez}"))
        Assert.False(RezervasyonYoneticisi.IsOdaTemizlikteMi(k.OdaA))
        Assert.False(ry.TemizlikTamamlandi(rez))
    End Sub

    ''' <summary>The maintenance clean-up reads the closed statuses that check-out and cleaning write.</summary>
    <Fact>
    Public Sub AyniGunKapananlariTemizle_EnYeniKapaliKalir()
        Dim k = Kur()
        Dim ry As New RezervasyonYoneticisi()
        Dim eski = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(-3), Bugun.AddDays(-1))
        Dim yeni = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(-2), Bugun.AddDays(-1))
        Dim tek = TestOrtami.Rezervasyon(k.OdaB, k.MusteriId, Bugun.AddDays(-2), Bugun.AddDays(-1))
        For Each rez In {eski, yeni, tek}
            Assert.True(ry.Kapat(rez) AndAlso ry.TemizlikTamamlandi(rez))
        Next

        Assert.Equal(1, ry.AyniGunKapananlariTemizle())
        Assert.Equal(0L, TestOrtami.Sayi($"SELECT COUNT(*) FROM Rezervasyonlar WHERE RezId = {eski}"))
        Assert.Equal(2L, TestOrtami.Sayi($"SELECT COUNT(*) FROM Rezervasyonlar WHERE RezId IN ({yeni}, {tek})"))
    End Sub

    <Fact>
    Public Sub ApplyDragUpdateDb_TasimaVeUzatmaKaydedilir()
        Dim k = Kur()
        Dim ry As New RezervasyonYoneticisi()
        Dim rez = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun.AddDays(5), Bugun.AddDays(7), 500D)
        TestOrtami.Calistir($"UPDATE Rezervasyonlar SET CheckInYapildi = 1 WHERE RezId = {rez}")
        Dim bildirilen As List(Of Integer) = Nothing
        Dim dinleyici As MainEventHub.OdaDurumuDegistiEventHandler = Sub(odalar) bildirilen = odalar
        AddHandler MainEventHub.Instance.OdaDurumuDegisti, dinleyici
        Try
            ' Move to the other room three days later, resetting check-in and taking its price.
            Assert.True(ry.ApplyDragUpdateDb(rez, k.OdaB, Bugun.AddDays(8), Bugun.AddDays(10), True, 650D))
            Dim d = New RaporlamaYoneticisi().GetirRezervasyonDetaylari(rez)
            Assert.Equal(k.OdaB, d.OdaId)
            Assert.Equal(Bugun.AddDays(8), d.GirisTarihi)
            Assert.Equal(Bugun.AddDays(10), d.CikisTarihi)
            Assert.False(d.CheckInYapildi)
            Assert.Equal(650.0, d.OdaFiyati)
            Assert.Equal(New List(Of Integer) From {k.OdaB, k.OdaA}, bildirilen)

            ' Extend: only the departure moves; price and room stay.
            Assert.True(ry.ApplyDragUpdateDb(rez, k.OdaB, Bugun.AddDays(8), Bugun.AddDays(12)))
            d = New RaporlamaYoneticisi().GetirRezervasyonDetaylari(rez)
            Assert.Equal(Bugun.AddDays(12), d.CikisTarihi)
            Assert.Equal(4, d.KonaklamaSuresi)
            Assert.Equal(650.0, d.OdaFiyati)
            Assert.Equal(New List(Of Integer) From {k.OdaB}, bildirilen)

            ' The stored dates still take part in the overlap check, turnover days included.
            Assert.True(ry.CakismaVarMi(k.OdaB, Bugun.AddDays(11), Bugun.AddDays(13), -1))
            Assert.False(ry.CakismaVarMi(k.OdaB, Bugun.AddDays(12), Bugun.AddDays(14), -1))
            Assert.False(ry.CakismaVarMi(k.OdaB, Bugun.AddDays(6), Bugun.AddDays(8), -1))
            Assert.False(ry.ApplyDragUpdateDb(987654, k.OdaA, Bugun, Bugun.AddDays(1)))
        Finally
            RemoveHandler MainEventHub.Instance.OdaDurumuDegisti, dinleyici
        End Try
    End Sub

    <Fact>
    Public Sub Folyo_SatisGridiArtiBirAdetEkler()
        Dim k = Kur()
        Dim urunId = TestOrtami.Urun("Çay", 15)
        Dim rez = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun, Bugun.AddDays(2))
        Assert.True(New RezervasyonYoneticisi().CheckInYap(rez).Item1)
        Assert.True(HizliSatisYoneticisi.UrunEkle(rez, k.MusteriId, urunId).Item1)
        Assert.True(HizliUrunYoneticisi.HizliUrunEkle(urunId).Item1)

        Using New MesajYanitlayici()
            Using frm As New FormRezervasyon(rez, k.OdaA)
                frm.Show()
                Dim grid = frm.dgvSatislar
                ' The "+" image cell raises CellContentClick once, as a user's click does.
                TestOrtami.Tetikle(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("ArtirColumn").Index, 0))
                Assert.Equal(2L, TestOrtami.Sayi($"SELECT Adet FROM Satislar WHERE RezId = {rez}"))
                Assert.Equal(30.0, New RaporlamaYoneticisi().GetirRezervasyonDetaylari(rez).ToplamUrunSatisi)
                ' A removed quick product's tile goes, and a suggestion tile takes its place.
                Assert.True(HizliUrunYoneticisi.HizliUrunKaldir(urunId))
                MainEventHub.Instance.OnHizliUrunKaldirildi(urunId)
                Assert.Equal({Cursors.Help}, frm.flpHizliUrunler.Controls.OfType(Of Panel)().Select(Function(p) p.Controls.OfType(Of PictureBox)().First().Cursor))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Folyo_CikisYapilmisKonaklamaninRaporlariOdayiVeMisafiriBilir()
        Dim k = Kur()
        Dim rez = TestOrtami.Rezervasyon(k.OdaA, k.MusteriId, Bugun, Bugun.AddDays(2))
        Dim ry As New RezervasyonYoneticisi()
        Assert.True(ry.CheckInYap(rez).Item1)
        Assert.True(ry.Kapat(rez))
        Dim odaNo = Deger($"SELECT OdaNumarasi FROM Odalar WHERE OdaId = {k.OdaA}").ToString()

        ' The previews' text, or the warning, in the order the two buttons open them; only those
        ' dialogs are answered, so the folio and other open forms are left alone.
        Dim acilanlar As New List(Of String)
        Using TestOrtami.FormlariYanitla(
            Sub(f)
                If TypeOf f Is FormPdfOnizleme Then acilanlar.Add(f.Controls.OfType(Of TextBox)().First().Text)
                If TypeOf f Is FormMesajDialog Then acilanlar.Add(CType(f, FormMesajDialog).Mesaj)
                If TypeOf f Is FormPdfOnizleme OrElse TypeOf f Is FormMesajDialog Then f.DialogResult = DialogResult.OK
            End Sub)
            Using frm As New FormRezervasyon(rez, k.OdaA)
                frm.Show()
                frm.btnAktifKonaklamaRaporu.PerformClick()
                frm.btnGenelMusteriRaporu.PerformClick()
            End Using
        End Using
        Assert.Equal(2, acilanlar.Count)
        Assert.Contains($"Oda: {odaNo} (", acilanlar(0))
        Assert.Contains("Ali Veli", acilanlar(1))
    End Sub
End Class
