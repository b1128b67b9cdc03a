Imports System.Data.SQLite

''' <summary>
''' Fiyatlandırma ile ilgili tüm hesaplamaları merkezileştiren sınıf.
''' </summary>
Public Class FiyatlandirmaYoneticisi

    ''' <summary>
    ''' Belirtilen bir odanın, belirtilen misafir sayısı ve yaş gruplarına göre
    ''' dinamik gecelik fiyatını hesaplar.
    ''' </summary>
    ''' <param name="odaId">Fiyatı hesaplanacak odanın ID'si.</param>
    ''' <param name="yetiskinSayisi">Misafir listesindeki toplam yetişkin sayısı.</param>
    ''' <param name="cocukSayisi">Misafir listesindeki toplam çocuk sayısı.</param>
    ''' <param name="bebekSayisi">Misafir listesindeki toplam bebek sayısı (bu örnekte fiyata etkisi yok).</param>
    ''' <returns>Hesaplanan toplam gecelik ücreti (Decimal).</returns>
    Public Function GecelikFiyatHesapla(odaId As Integer, yetiskinSayisi As Integer, cocukSayisi As Integer, bebekSayisi As Integer) As Decimal

        Dim tabanFiyat As Decimal = 0
        Dim ekstraYetiskinUcreti As Decimal = 0
        Dim cocukUcreti As Decimal = 0
        ' Any path that reaches the calculation overwrites this from the row; without a row the
        ' method returns 0.
        Dim standartKisiSayisi As Integer = 2 ' Varsayılan değer, eğer odanın tipi olmasa bile

        ' Oda ve oda tipi bilgilerini veritabanından çek
        Using conn = VeriTabani.BaglantiAc()
            ' Odanın tipindeki tüm fiyatlandırma ve kapasite bilgilerini alıyoruz.
            Dim sql = "SELECT T.TabanFiyat, T.EkstraYetiskinUcreti, T.CocukUcreti, T.StandartKisiSayisi 
                       FROM Odalar AS O
                       INNER JOIN OdaTipleri AS T ON O.TipId = T.TipId
                       WHERE O.OdaId = @id"
            Using cmd = New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", odaId)
                Using rdr = cmd.ExecuteReader()
                    If rdr.Read() Then
                        ' A NULL price column throws here rather than counting as 0.
                        tabanFiyat = Convert.ToDecimal(rdr("TabanFiyat"))
                        ekstraYetiskinUcreti = Convert.ToDecimal(rdr("EkstraYetiskinUcreti"))
                        cocukUcreti = Convert.ToDecimal(rdr("CocukUcreti"))
                        standartKisiSayisi = Convert.ToInt32(rdr("StandartKisiSayisi"))
                    Else
                        ' Oda bulunamazsa veya tipi atanmamışsa fiyat 0 olur.
                        Return 0
                    End If
                End Using
            End Using
        End Using

        ' --- FİYAT HESAPLAMA MANTIĞI ---
        Dim toplamUcret As Decimal = 0
        Dim toplamKisiSayisi As Integer = yetiskinSayisi + cocukSayisi

        ' Durum 1: Misafir sayısı standart kapasite ile aynıysa sadece taban fiyat ödenir.
        If toplamKisiSayisi <= standartKisiSayisi Then
            toplamUcret = tabanFiyat
        Else
            ' Durum 2: Misafir sayısı standart kapasiteyi (örn: 2 kişi) aşıyorsa ek ücretler hesaplanır.
            toplamUcret = tabanFiyat ' İlk standart kapasiteli kişilerin ücreti taban fiyattır.

            ' Ekstra yetişkin sayısını belirle
            Dim ekstraYetiskinAdedi As Integer = 0
            ' Adults fill the standard slots first; children only get the slots adults leave
            ' empty.
            If yetiskinSayisi > standartKisiSayisi Then
                ' Standart kapasiteyi aşan kadar veya daha fazla yetişkin varsa
                ekstraYetiskinAdedi = yetiskinSayisi - standartKisiSayisi
            End If

            ' Standart kapasiteyi aşan yetişkin slotlarına kaç çocuk sığıyor?
            Dim yetiskinSlotuKalan As Integer = standartKisiSayisi - yetiskinSayisi
            If yetiskinSlotuKalan < 0 Then yetiskinSlotuKalan = 0

            ' Eğer o slotlara sığmayan çocuk varsa onlar için ekstra ücret al
            Dim ekstraCocukAdedi As Integer = 0
            If cocukSayisi > yetiskinSlotuKalan Then
                ekstraCocukAdedi = cocukSayisi - yetiskinSlotuKalan
            End If

            ' Toplam ek ücreti bul ve toplam ücrete ekle
            Dim ekstraUcret = (ekstraYetiskinAdedi * ekstraYetiskinUcreti) + (ekstraCocukAdedi * cocukUcreti)
            toplamUcret += ekstraUcret
        End If

        ' Not: Bu örnekte bebeklerin fiyata etkisi yoktur.

        Return toplamUcret
    End Function

End Class
