' Restaurant: bills and their lines, closing with payments, moving/merging/grouping tables, the
' quick-product limit and table bookings, through RestoranYoneticisi and HizliUrunYoneticisi as
' the restaurant forms call them.
Public Class RestoranTests

    ''' <summary>
    ''' Files the product under the smallest KategoriId in UrunKategorileri, so a test needs no
    ''' category of its own. The id from UrunEkle comes back as an Integer.
    ''' </summary>
    Private Shared Function Urun(ad As String, fiyat As Double) As Integer
        Dim kategoriId = CInt(TestOrtami.Sayi("SELECT MIN(KategoriId) FROM UrunKategorileri"))
        Return CInt(New UrunYoneticisi().UrunEkle(ad, fiyat, kategoriId, Nothing))
    End Function

    ' A bill as FormAdisyon opens it: the first product tap creates the bill, later taps add lines.
    Private Shared Function AdisyonAc(y As RestoranYoneticisi, masaId As Integer, ParamArray urunler() As (Id As Integer, Fiyat As Decimal)) As Integer
        ' The bill is created before any product is added, and its id is returned even when
        ' urunler is empty. Each product then becomes its own line with quantity 1 and an empty
        ' note.
        Dim adisyonId = y.YeniAdisyonOlustur(masaId)
        For Each u In urunler
            Assert.True(y.AdisyonaUrunEkle(adisyonId, u.Id, 1, u.Fiyat, ""))
        Next
        Return adisyonId
    End Function

    ''' <summary>
    ''' Each tuple becomes one payment row. Passing two rows with different OdemeTipi values is how
    ''' a split payment is expressed.
    ''' </summary>
    Private Shared Function Odemeler(ParamArray satirlar() As (Tutar As Decimal, Tip As String)) As DataTable
        ' The columns FormOdemeAl.OdemeListesi has.
        Dim dt As New DataTable()
        dt.Columns.Add("Tutar", GetType(Decimal))
        dt.Columns.Add("OdemeTipi", GetType(String))
        For Each s In satirlar
            dt.Rows.Add(s.Tutar, s.Tip)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub Adisyon_IlkUrunleAcilir_IkramVeIptalToplamaGirmez()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        Dim masa = y.MasaEkle("Masa 1")
        Dim cay = Urun("Çay", 10), kebap = Urun("Kebap", 150), tatli = Urun("Tatlı", 60)
        ' A table without a bill reports status 0. After the first product opens a bill, it
        ' reports 1.
        Assert.Equal(0, y.MasaDurumuHesapla(masa))

        Dim adisyonId = AdisyonAc(y, masa, (cay, 10D))
        Assert.Equal(adisyonId, y.AktifAdisyonGetir(masa))
        Assert.Equal(1, y.MasaDurumuHesapla(masa))

        ' A second tap on the same product raises its quantity instead of adding a line.
        Dim kalem = y.AdisyondaUrunVarMi(adisyonId, cay)
        ' AdisyondaUrunVarMi returns a nullable pair of DetayID and Adet. Reading .Value assumes
        ' the line exists, which the first tap above ensures.
        Assert.True(y.AdisyonKalemAdetGuncelle(kalem.Value.DetayID, kalem.Value.Adet + 1))
        Assert.True(y.AdisyonaUrunEkle(adisyonId, kebap, 1, 150D, ""))
        Assert.True(y.AdisyonaUrunEkle(adisyonId, tatli, 1, 60D, ""))
        ' Two teas at 10, plus 150 and 60: 20 + 150 + 60 = 230.
        Assert.Equal(230D, y.GetAdisyonAktifTutar(adisyonId))

        Dim detaylar = y.AdisyonDetayGetir(adisyonId).Tables("Detaylar")
        ' The detail table is read once, so the lookup only finds lines that already exist. A line
        ' keeps its DetayID when its status changes.
        Dim detayId = Function(urunId As Integer) CInt(detaylar.Select($"UrunID = {urunId}")(0)("DetayID"))
        Assert.True(y.AdisyonKalemDurumGuncelle(detayId(kebap), "İKRAM"))
        Assert.True(y.AdisyonKalemDurumGuncelle(detayId(tatli), "İPTAL"))
        ' With kebap as İKRAM and tatlı as İPTAL, only the two teas count: 2 × 10 = 20.
        Assert.Equal(20D, y.GetAdisyonAktifTutar(adisyonId))
        Assert.True(y.AdisyonKalemDurumGuncelle(detayId(tatli), "NORMAL"))
        ' Setting tatlı back to NORMAL restores its 60 while kebap stays İKRAM: 20 + 60 = 80.
        Assert.Equal(80D, y.GetAdisyonAktifTutar(adisyonId))
    End Sub

    <Fact>
    Public Sub AdisyonKapat_TekVeParcaliOdeme_GrupMasalariBosalir()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        Dim anaMasa = y.MasaEkle("Masa 1"), bagliMasa = y.MasaEkle("Masa 2"), masa3 = y.MasaEkle("Masa 3")
        Dim pizza = Urun("Pizza", 200)

        ' Grouping (FormRestoran's BtnMasaGrupla + btnGrubuOnayla) opens the main table's bill and
        ' links the other table to it.
        Assert.True(y.MasaGrubuOlustur(anaMasa, New List(Of Integer) From {bagliMasa}))
        ' A table linked into a group reports status 3, which differs from the 1 of a table
        ' holding its own bill.
        Assert.Equal(3, y.MasaDurumuHesapla(bagliMasa))
        Dim adisyon1 = y.AktifAdisyonGetir(anaMasa)
        Assert.True(y.AdisyonaUrunEkle(adisyon1, pizza, 2, 200D, ""))

        ' One cash payment of 400 matches the bill: 2 × 200.
        Dim sonuc = y.AdisyonKapat(adisyon1, Odemeler((400D, "Nakit")))
        Assert.True(sonuc.Basarili)
        ' KapatilanMasalar lists the linked tables freed by the close, not the main table.
        Assert.Equal(New List(Of Integer) From {bagliMasa}, sonuc.KapatilanMasalar)
        Assert.Equal(0, y.MasaDurumuHesapla(anaMasa))
        Assert.Equal(0, y.MasaDurumuHesapla(bagliMasa))
        Assert.Equal(-1, y.AktifAdisyonGetir(anaMasa))
        ' Sayi returns a Long, hence 400L. The query also checks that the bill was stored as
        ' KAPALI with Nakit as its method.
        Assert.Equal(400L, TestOrtami.Sayi($"SELECT ToplamTutar FROM Adisyonlar WHERE AdisyonID = {adisyon1} AND Durum = 'KAPALI' AND OdemeYontemi = 'Nakit'"))

        Dim adisyon2 = AdisyonAc(y, masa3, (pizza, 200D))
        ' Two payment types, 150 + 50 = 200, make the stored OdemeYontemi 'Parçalı Ödeme' rather
        ' than either type.
        Assert.True(y.AdisyonKapat(adisyon2, Odemeler((150D, "Nakit"), (50D, "Kredi Kartı"))).Basarili)
        Assert.Equal(0, y.MasaDurumuHesapla(masa3))
        Assert.Equal(1L, TestOrtami.Sayi($"SELECT COUNT(*) FROM Adisyonlar WHERE AdisyonID = {adisyon2} AND OdemeYontemi = 'Parçalı Ödeme'"))

        ' The restaurant reports read the closed bills.
        Dim ciro = y.GetCiroRaporu(Date.Today, Date.Today)
        ' Summing every row's ToplamCiro keeps the check independent of how the report groups its
        ' rows: 400 + 200 = 600.
        Assert.Equal(600D, ciro.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("ToplamCiro"))))
        Assert.Equal(2, y.GetGecmisAdisyonlar(Date.Today, Date.Today).Rows.Count)
    End Sub

    <Fact>
    Public Sub AdisyonKapat_Indirimle_AlinanTutarSaklanirRaporlanirYazdirilir()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        Dim adisyonId = AdisyonAc(y, y.MasaEkle("Masa 1"), (Urun("Kebap", 150), 150D), (Urun("Meze", 165), 165D))

        ' 315 at %10 off in FormOdemeAl: 31,50 off and 283,50 paid, as the forms hand it on.
        Assert.True(y.AdisyonKapat(adisyonId, Odemeler((283.5D, "Nakit")), 31.5D).Basarili)
        ' Both the turnover and the history report show the discounted 283,50, not the line total
        ' of 315.
        Assert.Equal(283.5D, CDec(y.GetCiroRaporu(Date.Today, Date.Today).Rows(0)("ToplamCiro")))
        Assert.Equal(283.5D, CDec(y.GetGecmisAdisyonlar(Date.Today, Date.Today).Rows(0)("ToplamTutar")))

        ' The receipt offered after closing prints the charged total.
        Dim fis As String = Nothing
        Using TestOrtami.FormlariYanitla(Sub(f)
                                             If TypeOf f Is FormPdfOnizleme Then fis = f.Controls.OfType(Of TextBox)().First().Text : f.DialogResult = DialogResult.Cancel
                                         End Sub)
            ' Call is needed because VB cannot start a statement with New followed by a method
            ' call.
            Call New PdfFisYazdirici(adisyonId).OlusturVeGoster()
        End Using
        ' ToString("C2") uses the test's current culture, so the receipt's amount must be
        ' formatted the same way to match.
        Assert.Contains(283.5D.ToString("C2"), fis)
    End Sub

    <Fact>
    Public Sub FormAdisyon_SatirMenusuVeYazilanAdet_ToplamiGunceller()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        Dim masa = y.MasaEkle("Masa 1")
        AdisyonAc(y, masa, (Urun("Kebap", 150), 150D), (Urun("Meze", 165), 165D))
        Using frm As New FormAdisyon(masa)
            frm.Show()
            Application.DoEvents()
            ' Passing True to Controls.Find searches nested containers. Single also asserts that
            ' exactly one control has the name.
            Dim grid = CType(frm.Controls.Find("dgvUrunler", True).Single(), DataGridView)
            Dim toplam = frm.Controls.Find("lblToplamTutar", True).Single()

            ' A right click on Meze's line selects it for the line menu; İkram takes it off the total.
            Dim r = grid.GetCellDisplayRectangle(grid.Columns("Adet").Index, 1, False)
            ' Tetikle raises the protected OnMouseDown directly, standing in for a real right
            ' click so the row becomes selected before the menu item runs.
            TestOrtami.Tetikle(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, r.X + 5, r.Y + 5, 0))
            grid.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "İkram Et").PerformClick()
            ' Meze's 165 leaves the total: 315 − 165 = 150.
            Assert.Equal(150D.ToString("C2"), toplam.Text)

            ' A quantity typed into Kebap's Adet cell shows the new amount and total.
            grid.CurrentCell = grid.Rows(0).Cells("Adet")
            grid.BeginEdit(True)
            grid.EditingControl.Text = "3"
            ' EndEdit commits the typed value, which is what drives the quantity update.
            grid.EndEdit()
            ' The label is awaited through Bekle instead of being read at once. With Meze still
            ' İkram the total is 3 × 150 = 450. On failure, the current text is shown.
            Assert.True(TestOrtami.Bekle(Function() toplam.Text = 450D.ToString("C2")), toplam.Text)
            Assert.Equal(450D, CDec(grid.Rows(0).Cells("Tutar").Value))
        End Using
    End Sub

    <Fact>
    Public Sub MasaTasiVeBirlestir_KalemlerHedefeGecer_KaynakBosalir()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        Dim a = y.MasaEkle("Masa 1"), b = y.MasaEkle("Masa 2"), c = y.MasaEkle("Masa 3")
        Dim su = Urun("Su", 5), corba = Urun("Çorba", 40)
        Dim adisyonA = AdisyonAc(y, a, (su, 5D))
        Dim adisyonC = AdisyonAc(y, c, (corba, 40D))

        ' After the move, the source table has no bill and the target holds the same bill id.
        Assert.True(y.MasaTasi(adisyonA, a, b))
        Assert.Equal(0, y.MasaDurumuHesapla(a))
        Assert.Equal(1, y.MasaDurumuHesapla(b))
        Assert.Equal(adisyonA, y.AktifAdisyonGetir(b))

        ' Merging onto a table without a bill is refused with a warning.
        Using yanit As New MesajYanitlayici()
            ' Table a has no bill after the move, so merging into it is refused with exactly one
            ' message.
            Assert.False(y.MasaBirlestir(b, a))
            Assert.Single(yanit.Mesajlar)
        End Using

        ' b's water line joins c's bill: 5 + 40 = 45 across two detail rows, and b is left empty.
        Assert.True(y.MasaBirlestir(b, c))
        Assert.Equal(0, y.MasaDurumuHesapla(b))
        Assert.Equal(-1, y.AktifAdisyonGetir(b))
        Assert.Equal(45D, y.GetAdisyonAktifTutar(adisyonC))
        Assert.Equal(2, y.AdisyonDetayGetir(adisyonC).Tables("Detaylar").Rows.Count)
    End Sub

    <Fact>
    Public Sub HizliUrun_LimitteEklemeReddedilir_KaldirincaYerAcilir()
        TestOrtami.YeniVeritabani()
        ' One product more than the limit is created. The names use two-digit numbering, and each
        ' price equals its index.
        Dim idler = Enumerable.Range(1, MAKSIMUM_HIZLI_URUN_SAYISI + 1).Select(Function(i) Urun($"Ürün {i:00}", i)).ToList()
        For Each id In idler.Take(MAKSIMUM_HIZLI_URUN_SAYISI)
            Assert.True(HizliUrunYoneticisi.HizliUrunEkle(id).Item1)
        Next

        Dim fazla = HizliUrunYoneticisi.HizliUrunEkle(idler.Last())
        Assert.False(fazla.Item1)
        ' The refusal message contains the limit itself.
        Assert.Contains(MAKSIMUM_HIZLI_URUN_SAYISI.ToString(), fazla.Item2)
        ' The strip lists the quick products first and the rest as suggestions.
        Dim liste = HizliUrunYoneticisi.GetirHizliUrunListesi()
        Assert.Equal(MAKSIMUM_HIZLI_URUN_SAYISI, liste.TakeWhile(Function(u) u.IsHizliUrun).Count())
        ' With nothing excluded, the only product that is not a quick product is offered as the
        ' suggestion.
        Assert.Equal(idler.Last(), HizliUrunYoneticisi.GetirYeniOneri(New List(Of Integer)).UrunId)

        Assert.True(HizliUrunYoneticisi.HizliUrunKaldir(idler.First()))
        ' Removing one quick product frees a slot, so the product refused earlier is now accepted.
        Assert.True(HizliUrunYoneticisi.HizliUrunEkle(idler.Last()).Item1)
        Assert.False(HizliUrunYoneticisi.GetirHizliUrunDetay(idler.First()).IsHizliUrun)
    End Sub

    <Fact>
    Public Sub MasaRezervasyonu_MasaRezerveOlur_IptalleBosalir()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        Dim masa = y.MasaEkle("Masa 1")
        Dim baslangic = Date.Now.AddHours(2)

        ' The arguments are the tables, the name, the phone, the start, the end (four hours
        ' later), the party size and a note.
        Assert.True(y.MasaGrubuRezerveEt(New List(Of Integer) From {masa}, "Ayşe Yılmaz", "(532) 123-4567", baslangic, baslangic.AddHours(4), 4, "Cam kenarı"))
        ' A table with an upcoming reservation reports status 2.
        Assert.Equal(2, y.MasaDurumuHesapla(masa))
        Dim rez = y.GelecekAktifRezervasyonGetir(masa)
        Assert.Equal("Ayşe Yılmaz", rez("AdSoyad").ToString())
        Dim rezId = CInt(rez("MasaRezId"))

        ' The update shifts the booking by one hour, changes the party size to 6 and clears the
        ' note.
        Assert.True(y.MasaRezervasyonGuncelle(rezId, "Ayşe Yılmaz", "(532) 123-4567", baslangic.AddHours(1), baslangic.AddHours(5), 6, ""))
        Assert.Equal(6, CInt(y.RezervasyonDetayGetir(rezId)("KisiSayisi")))

        Assert.True(y.MasaRezervasyonIptal(rezId))
        Assert.Equal(0, y.MasaDurumuHesapla(masa))
        ' After cancelling, no future reservation is found and the table returns to status 0.
        Assert.Null(y.GelecekAktifRezervasyonGetir(masa))
    End Sub

    <Fact>
    Public Sub FormRestoran_Acilis_MasalariVeHizliUrunSeridiniCizer()
        TestOrtami.YeniVeritabani()
        Dim y As New RestoranYoneticisi()
        ' The last two arguments to MasaEkle are placement coordinates, spread apart so both
        ' tables are drawn.
        Dim masa1 = y.MasaEkle("Masa 1", 20, 20), masa2 = y.MasaEkle("Masa 2", 200, 20)
        Dim kahve = Urun("Kahve", 30)
        Urun("Limonata", 25)
        HizliUrunYoneticisi.HizliUrunEkle(kahve)

        Using frm As New FormRestoran()
            frm.Show()
            Application.DoEvents()
            ' Each table's control is named "Masa" followed by its id.
            Assert.Single(frm.Controls.Find("Masa" & masa1, True))
            Assert.Single(frm.Controls.Find("Masa" & masa2, True))
            Dim serit = frm.Controls.Find("FlpHizliUrunler", True).Single()
            ' One quick product and one suggestion.
            Assert.Equal(2, serit.Controls.Count)

            ' Unticking Kahve in FormHizliUrunSec: İptal leaves its tile a quick product (hand
            ' cursor), Kaydet turns it into a suggestion (help cursor).
            For Each dugme In {"btnIptal_Click", "btnKaydet_Click"}
                Using secici As New FormHizliUrunSec()
                    secici.Show()
                    ' Item 0 is unticked. The assertion below relies on it being Kahve.
                    CType(secici.Controls.Find("clbUrunler", True).Single(), CheckedListBox).SetItemChecked(0, False)
                    TestOrtami.Tetikle(secici, dugme, secici, EventArgs.Empty)
                End Using
                ' The cursor of the first tile's first child tells the two kinds apart. Only the
                ' save handler changes it.
                Assert.Equal(If(dugme = "btnIptal_Click", Cursors.Hand, Cursors.Help), serit.Controls(0).Controls(0).Cursor)
            Next
        End Using
    End Sub
End Class
