Imports System.Data.SQLite

''' <summary>
''' Folyo, takvim ve kapatma işlemlerinin okuduğu rezervasyon özetini (RezervasyonBilgisi) hazırlar.
''' </summary>
Public Class RaporlamaYoneticisi

    ''' <summary>
    ''' Bir rezervasyonun tarihlerini, fiyatını, kaporasını ve ürün satış toplamını getirir.
    ''' ToplamUrunSatisi is the sum of Adet × the product's current BirimFiyat over the booking's
    ''' sales. IndirimOrani is left at 0; the folio sets it from its discount box. Nothing comes
    ''' back when no booking has this id or the read fails.
    ''' </summary>
    Public Function GetirRezervasyonDetaylari(rezId As Integer) As RezervasyonBilgisi
        If rezId <= 0 Then Return Nothing

        Const sql As String = "
SELECT r.RezId, r.GirisTarihi, r.CikisTarihi,
       m.AdSoyad AS MusteriAdi, m.Telefon,
       r.KaporaTutari, r.KaporaVarMi, r.OdaFiyati, r.Durum, r.TahsilEdilenTutar,
       r.OdaId, r.MusteriId, r.CheckInYapildi, r.YetiskinSayisi, r.CocukSayisi,
       (SELECT IFNULL(SUM(s.Adet * u.BirimFiyat), 0)
          FROM Satislar s
          JOIN Urunler u ON s.UrunId = u.UrunId
         WHERE s.RezId = r.RezId) AS ToplamUrunSatisi
FROM Rezervasyonlar r
LEFT JOIN Musteriler m ON r.MusteriId = m.MusteriId
WHERE r.RezId = @rezId"

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, baglanti)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Using rdr = cmd.ExecuteReader()
                        If Not rdr.Read() Then Return Nothing

                        ' NULL numbers count as 0, and a missing customer row leaves the name empty.
                        Dim sayi = Function(alan As String) As Double
                                       Return If(IsDBNull(rdr(alan)), 0, Convert.ToDouble(rdr(alan)))
                                   End Function

                        Return New RezervasyonBilgisi With {
                            .RezId = Convert.ToInt32(rdr("RezId")),
                            .GirisTarihi = Convert.ToDateTime(rdr("GirisTarihi")),
                            .CikisTarihi = Convert.ToDateTime(rdr("CikisTarihi")),
                            .MusteriAdi = rdr("MusteriAdi").ToString(),
                            .Telefon = rdr("Telefon").ToString(),
                            .KaporaTutari = sayi("KaporaTutari"),
                            .KaporaVar = sayi("KaporaVarMi") <> 0,
                            .OdaFiyati = sayi("OdaFiyati"),
                            .Durum = CInt(sayi("Durum")),
                            .TahsilEdilenTutar = sayi("TahsilEdilenTutar"),
                            .OdaId = CInt(sayi("OdaId")),
                            .MusteriId = CInt(sayi("MusteriId")),
                            .CheckInYapildi = sayi("CheckInYapildi") <> 0,
                            .YetiskinSayisi = CInt(sayi("YetiskinSayisi")),
                            .CocukSayisi = CInt(sayi("CocukSayisi")),
                            .ToplamUrunSatisi = sayi("ToplamUrunSatisi")
                        }
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"RaporlamaYoneticisi.GetirRezervasyonDetaylari (RezID: {rezId})")
            Return Nothing
        End Try
    End Function

End Class
