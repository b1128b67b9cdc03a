''' <summary>
''' Folyodaki hızlı ürün kutucuklarının satış kaydı.
''' </summary>
Public Class HizliSatisYoneticisi

    ''' <summary>
    ''' Adds one unit of the product to the stay's sales through UrunYoneticisi's sales writer, so
    ''' a second click on the same day raises that sale's Adet. Item1 is the success flag and Item2
    ''' the error message.
    ''' </summary>
    Public Shared Function UrunEkle(rezId As Integer, musteriId As Integer, urunId As Integer) As (Boolean, String)
        If rezId <= 0 OrElse musteriId <= 0 Then
            Return (False, "Satış yapılacak geçerli bir müşteri veya rezervasyon bulunamadı.")
        End If

        Try
            Dim yonetici As New UrunYoneticisi()
            yonetici.SatisEkleVeyaGuncelle(musteriId, urunId, 1, rezId)
            Return (True, "")
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "HizliSatisYoneticisi.UrunEkle")
            Return (False, ex.Message)
        End Try
    End Function

End Class
