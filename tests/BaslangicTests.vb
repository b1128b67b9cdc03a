' The start path's licence result, the room cards' status analysis and the day summary.
Public Class BaslangicTests

    ''' <summary>
    ''' The licence server cannot be reached here, so the client's error path decides: only a stored
    ''' licensed result at most 3 days old passes (954); anything else refuses (111).
    ''' </summary>
    <Theory>
    <InlineData(0, -1, 111)>
    <InlineData(1, 1, 954)>
    <InlineData(1, 5, 111)>
    Public Sub LisansDurumu_SunucuYokken_CevrimdisiTolerans(lisansliMi As Integer, kacGunOnce As Integer, beklenen As Integer)
        TestOrtami.YeniVeritabani()
        If kacGunOnce >= 0 Then
            TestOrtami.Calistir("ALTER TABLE Ayarlar ADD COLUMN SonKontrolTarihi TEXT")
            TestOrtami.Calistir("UPDATE Ayarlar SET LisansliMi=@p0, SonKontrolTarihi=@p1 WHERE Id=1", lisansliMi, DateTime.Now.AddDays(-kacGunOnce).ToString("yyyy-MM-dd HH:mm:ss"))
        End If

        Assert.Equal(beklenen, FontModulu.GetFontStatusLevel())
        ' The id shown on the licence screens and sent as HardwareId is the settings row's KullaniciID.
        Using conn = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand("SELECT KullaniciID FROM Ayarlar WHERE Id=1", conn)
                Assert.Equal(CStr(cmd.ExecuteScalar()), FontModulu.KullaniciIDGetir())
            End Using
        End Using
        Assert.NotEqual("", FontModulu.KullaniciIDGetir())
    End Sub

    <Fact>
    Public Sub AnalizEt_GirisCikisDevirVeKonaklayan()
        TestOrtami.YeniVeritabani()
        OrnekGunuKur()
        Dim analizci As New OdaDurumAnalizcisi()

        Assert.Equal(Form1.OdaDurumu.GirisBekleniyor, analizci.AnalizEt(1, Date.Today).AnaDurum)
        Assert.Equal(Form1.OdaDurumu.CikisBekleniyor, analizci.AnalizEt(2, Date.Today).AnaDurum)
        Dim devir = analizci.AnalizEt(3, Date.Today)
        Assert.Equal(Form1.OdaDurumu.DevirGunu, devir.AnaDurum)
        Assert.Equal("Can Eski ➔ Deniz Yeni", devir.MusteriAdi)
        Assert.Equal(devir.CikanRezId, devir.RezId)
        Dim kalan = analizci.AnalizEt(4, Date.Today)
        Assert.Equal(Form1.OdaDurumu.Dolu, kalan.AnaDurum)
        Assert.Equal("Ece Kalan", kalan.MusteriAdi)
        Assert.Equal(Form1.OdaDurumu.HesapKapanmamis, analizci.AnalizEt(5, Date.Today).AnaDurum)

        ' A row that cannot be read leaves the card as it was, rather than showing the room as empty.
        TestOrtami.Calistir("UPDATE Rezervasyonlar SET CikisTarihi=NULL WHERE OdaId=1")
        Assert.Null(analizci.AnalizEt(1, Date.Today))
    End Sub

    <Fact>
    Public Sub GununOzeti_Listeleri()
        TestOrtami.YeniVeritabani()
        OrnekGunuKur()

        Dim rapor = RaporRepository.GetirGununOzeti(Date.Today)

        Assert.Equal({1, 3}, rapor.Girisler.Select(Function(g) g.OdaId).OrderBy(Function(i) i))
        Assert.False(rapor.Girisler.First(Function(g) g.OdaId = 1).CheckInYapildi)
        Assert.Equal({3, 5}, rapor.Cikislar.Select(Function(c) c.OdaId).OrderBy(Function(i) i))
        Assert.Equal("Can Eski", rapor.Cikislar.First(Function(c) c.OdaId = 3).MusteriAdi)
        Assert.Equal({2}, rapor.TemizlikBekleyenler.Select(Function(t) t.OdaId))
        Assert.Equal({"2", "5"}, rapor.BosOdaListesi.Select(Function(b) b.Item1).OrderBy(Function(s) s))
    End Sub

    ''' <summary>Form1's counters and blinking follow the hub event that the folio's check-in raises.</summary>
    <Fact>
    Public Sub Form1_SayaclarHubOlayinaUyar()
        TestOrtami.YeniVeritabani()
        Dim rezId = TestOrtami.Rezervasyon(1, TestOrtami.Musteri("Ali Giren"), Date.Today, Date.Today.AddDays(2))
        Using frm As New Form1()
            frm.Show()
            Assert.True(TestOrtami.Bekle(Function() frm.lblDoluOda.Text = "0" AndAlso frm.Timer1.Enabled))
            Assert.True(New RezervasyonYoneticisi().CheckInYap(rezId).Item1)
            MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(rezId)
            Assert.Equal("1", frm.lblDoluOda.Text)
            Assert.False(frm.Timer1.Enabled)
            frm.Close() ' leaves the hub, so later tests' events don't reach a disposed form
        End Using
    End Sub

    ''' <summary>
    ''' Rooms 1-5 as seeded: 1 arrival today (not checked in), 2 left today (closed, awaiting
    ''' cleaning), 3 changeover, 4 in-house, 5 due out today with the stay still open.
    ''' </summary>
    Private Shared Sub OrnekGunuKur()
        Dim bugun = Date.Today
        Rezervasyon(1, "Ali Giren", bugun, bugun.AddDays(2), RezervasyonDurumu.Aktif, False)
        Rezervasyon(2, "Ayşe Cikan", bugun.AddDays(-2), bugun, RezervasyonDurumu.TemizlikBekleniyor, True)
        Rezervasyon(3, "Can Eski", bugun.AddDays(-2), bugun, RezervasyonDurumu.Aktif, True)
        Rezervasyon(3, "Deniz Yeni", bugun, bugun.AddDays(3), RezervasyonDurumu.Aktif, False)
        Rezervasyon(4, "Ece Kalan", bugun.AddDays(-1), bugun.AddDays(1), RezervasyonDurumu.Aktif, True)
        Rezervasyon(5, "Fatih Gec", bugun.AddDays(-3), bugun, RezervasyonDurumu.Aktif, True)
    End Sub

    Private Shared Sub Rezervasyon(odaId As Integer, adSoyad As String, giris As Date, cikis As Date, durum As Integer, checkIn As Boolean)
        TestOrtami.DurumAyarla(TestOrtami.Rezervasyon(odaId, TestOrtami.Musteri(adSoyad), giris, cikis), checkIn, durum)
    End Sub
End Class
