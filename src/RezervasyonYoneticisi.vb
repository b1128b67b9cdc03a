Imports System.Data.SQLite

''' <summary>
''' Each method opens its own connection through VeriTabani.BaglantiAc. Only Ekle, Guncelle and
''' TumunuSil group their writes in a transaction. Durum values come from RezervasyonDurumu
''' everywhere except AyniGunKapananlariTemizle.
''' </summary>
Public Class RezervasyonYoneticisi

    ''' <summary>
    ''' Belirtilen ID'deki rezervasyonun check-in işlemini yapar ve durumunu günceller.
    ''' </summary>
    ''' <param name="rezId">Check-in yapılacak rezervasyonun ID'si.</param>
    ''' <returns>Bir Tuple: (bool islemBasariliMi, string mesaj)</returns>
    Public Function CheckInYap(rezId As Integer) As (Boolean, String)
        Dim hataMesaji As String = ""
        ' Önce kuralları kontrol et
        If Not RezervasyonKurallari.CheckInYapilabilirMi(rezId, hataMesaji) Then
            Return (False, hataMesaji) ' Kural ihlali varsa, yapılamadığını ve nedenini döndür.
        End If

        ' Kurallar uygunsa, veritabanını güncelle
        Try
            Using con = VeriTabani.BaglantiAc()
                ' Only the check-in flag is set; Durum stays as it is.
                Dim sql = "UPDATE Rezervasyonlar SET CheckInYapildi = 1 WHERE RezId = @rezId"
                Using cmd = New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Dim etkilenenSatirSayisi = cmd.ExecuteNonQuery()

                    ' Zero affected rows means no reservation has this id.
                    If etkilenenSatirSayisi > 0 Then
                        Return (True, "Check-in işlemi başarıyla tamamlandı!")
                    Else
                        Return (False, "İşlem sırasında veritabanında bir kayıt güncellenemedi.")
                    End If
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("CheckInYap Hatası: " & ex.Message)
            ' Errors come back as (False, message), never as exceptions.
            Return (False, "Check-in işlemi sırasında bir veritabanı hatası oluştu: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gelecek tarihli, aktif rezervasyonların sayısını getirir.
    ''' </summary>
    ''' <returns>Rezervasyon sayısı veya hata durumunda 0.</returns>
    Public Shared Function GetirGelecekRezervasyonSayisi() As Integer
        Dim sayi As Integer = 0
        Try
            Using con = Sollavio.VeriTabani.BaglantiAc()
                ' Counts only arrivals strictly after today, so today's arrivals are left out.
                Const sql As String = "SELECT COUNT(*) FROM Rezervasyonlar WHERE date(GirisTarihi) > date('now', 'localtime') AND Durum = @aktifDurum"
                Using cmd As New SQLiteCommand(sql, con)
                    ' SADECE `0` (Aktif) durumu sayılıyor.
                    cmd.Parameters.AddWithValue("@aktifDurum", CInt(Sollavio.RezervasyonDurumu.Aktif))
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        sayi = Convert.ToInt32(result)
                    End If
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("RezervasyonYoneticisi.GetirGelecekRezervasyonSayisi Hatası: " & ex.Message)
        End Try
        ' 0 is also the result on error, so callers cannot tell an error from having no bookings.
        Return sayi
    End Function

    ''' <summary>
    ''' Gelecek tarihli, aktif rezervasyonların listesini, dashboard gridi için getirir.
    ''' </summary>
    ''' <returns>Rezervasyon bilgilerini içeren bir System.Data.DataTable.</returns>
    Public Shared Function GetirGelecekRezervasyonListesi() As DataTable
        Dim dt As New DataTable()
        Try
            Using con = VeriTabani.BaglantiAc()
                ' Tarih karşılaştırması "date()" fonksiyonu ile yapılır.
                Const sql As String = "
                SELECT 
                    O.OdaNumarasi AS 'Oda',
                    M.AdSoyad AS 'Misafir',
                    M.Telefon AS 'Telefon',
                    R.GirisTarihi AS 'Giriş Tarihi',
                    R.CikisTarihi AS 'Çıkış Tarihi',
                    (R.YetiskinSayisi + R.CocukSayisi) AS 'Kişi Sayısı'
                FROM Rezervasyonlar R
                INNER JOIN Odalar O ON R.OdaId = O.OdaId
                INNER JOIN Musteriler M ON R.MusteriId = M.MusteriId
                WHERE date(R.GirisTarihi) > date('now', 'localtime') 
                  AND R.Durum = @aktifDurum
                ORDER BY R.GirisTarihi ASC"

                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@aktifDurum", CInt(Sollavio.RezervasyonDurumu.Aktif))
                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' After logging, the table is returned as it stands, possibly empty.
            LogYoneticisi.HataKaydet(ex, "GetirGelecekRezervasyonListesi")
        End Try
        Return dt
    End Function


    ''' <summary>
    ''' Belirtilen ID'deki bir rezervasyonun formun başlangıç durumu için hayati temel bilgilerini getirir.
    ''' </summary>
    ''' <param name="rezId">Bilgileri alınacak rezervasyonun ID'si.</param>
    ''' <returns>Bir Tuple: (bool Exists, int OdaId, bool CheckInYapildi, int RezDurumu, DateTime GirisTarihi)</returns>
    Public Shared Function GetirTemelRezervasyonBilgileri(rezId As Integer) As (Exists As Boolean, OdaId As Integer, CheckInYapildi As Boolean, Durum As Integer, GirisTarihi As Date)
        ' An invalid id, a missing row and an error all give the same result: Exists False, Durum
        ' -1 and GirisTarihi Nothing (Date.MinValue).
        If rezId <= 0 Then Return (False, 0, False, -1, Nothing)

        Const sql As String = "SELECT OdaId, CheckInYapildi, Durum, GirisTarihi FROM Rezervasyonlar WHERE RezId = @rezId"
        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            Dim odaId As Integer = Convert.ToInt32(reader("OdaId"))
                            Dim checkInYapildi As Boolean = Convert.ToBoolean(reader("CheckInYapildi"))
                            Dim durum As Integer = Convert.ToInt32(reader("Durum"))
                            Dim girisTarihi As Date = CType(reader("GirisTarihi"), Date)
                            Return (True, odaId, checkInYapildi, durum, girisTarihi)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine($"GetirTemelRezervasyonBilgileri Hatası: {ex.Message}")
            Return (False, 0, False, -1, Nothing)
        End Try
        Return (False, 0, False, -1, Nothing)
    End Function

    ''' <summary>
    ''' Rezervasyon Düzenleme formu için tek bir rezervasyonun tüm düzenlenebilir bilgilerini getirir.
    ''' </summary>
    ''' <param name="rezId">Bilgileri alınacak rezervasyonun ID'si.</param>
    ''' <returns>Rezervasyonun düzenlenebilir bilgilerini içeren bir RezervasyonDuzenlemeDto nesnesi.</returns>
    Public Shared Function GetirRezervasyonDuzenlemeBilgileri(rezId As Integer) As RezervasyonDuzenlemeDto
        ' Boş bir Dto nesnesi oluştur, hata veya boş senaryoda bu döndürülecek
        Dim resultDto As New RezervasyonDuzenlemeDto()
        If rezId <= 0 Then Return resultDto

        ' Because of the INNER JOIN on Musteriler, a reservation whose customer row is missing
        ' comes back with Exists False.
        Dim sql As String = "SELECT r.MusteriId, r.GirisTarihi, r.CikisTarihi, r.YetiskinSayisi, r.CocukSayisi, r.BebekSayisi, r.KaporaVarMi, r.KaporaTutari, r.OdaFiyati, r.KampanyaID, r.Durum, m.AdSoyad FROM Rezervasyonlar r INNER JOIN Musteriler m ON r.MusteriId = m.MusteriId WHERE r.RezId = @rezId"
        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' Veriyi reader'dan okuyup Dto nesnesinin özelliklerini doldur
                            resultDto.Exists = True
                            resultDto.AnaMusteriId = Convert.ToInt32(reader("MusteriId"))
                            resultDto.AdSoyad = reader("AdSoyad").ToString()
                            resultDto.GirisTarihi = CType(reader("GirisTarihi"), Date)
                            resultDto.CikisTarihi = CType(reader("CikisTarihi"), Date)
                            resultDto.YetiskinSayisi = Convert.ToInt32(reader("YetiskinSayisi"))
                            resultDto.CocukSayisi = Convert.ToInt32(reader("CocukSayisi"))
                            resultDto.BebekSayisi = Convert.ToInt32(reader("BebekSayisi"))
                            resultDto.KaporaVarMi = Convert.ToBoolean(reader("KaporaVarMi"))
                            resultDto.KaporaTutari = Convert.ToDecimal(reader("KaporaTutari"))
                            resultDto.OdaFiyati = Convert.ToDecimal(reader("OdaFiyati"))
                            ' KampanyaID null olabileceği için özel kontrol ile oku
                            If Not reader.IsDBNull(reader.GetOrdinal("KampanyaID")) Then
                                resultDto.KampanyaID = CInt(reader("KampanyaID"))
                            Else
                                resultDto.KampanyaID = Nothing ' Nullable Integer için 'Nothing' atanır
                            End If
                            resultDto.Durum = CType(Convert.ToInt32(reader("Durum")), RezervasyonDurumu)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"RezervasyonYoneticisi.GetirRezervasyonDuzenlemeBilgileri (RezID: {rezId})")
            ' A fresh Dto is returned so that a failure partway through reading never hands back a
            ' partly filled one.
            Return New RezervasyonDuzenlemeDto() ' Hata durumunda boş Dto döndür
        End Try
        Return resultDto
    End Function

    ''' <summary>
    ''' Rezervasyon Görüntüleme formu için detaylı rezervasyon bilgilerini getirir.
    ''' </summary>
    ''' <param name="rezId">Bilgileri alınacak rezervasyonun ID'si.</param>
    ''' <returns>Rezervasyonun detaylarını içeren bir RezervasyonGoruntulemeDto nesnesi.</returns>
    Public Shared Function GetirRezervasyonGoruntulemeDetaylari(rezId As Integer) As RezervasyonGoruntulemeDto
        Dim resultDto As New RezervasyonGoruntulemeDto()
        If rezId <= 0 Then Return resultDto

        ' The LEFT JOIN on OdaTipleri keeps rooms without a type, whose TipAdi falls back to
        ' "Standart" below. A missing room or customer row still drops the reservation.
        Const sql As String = "
            SELECT 
                R.MusteriId, R.GirisTarihi, R.CikisTarihi, R.CheckInYapildi, R.Durum,
                R.YetiskinSayisi, R.CocukSayisi, R.BebekSayisi,
                O.OdaNumarasi, O.OdaAdi, T.TipAdi,
                M.AdSoyad, M.Telefon
            FROM Rezervasyonlar R
            INNER JOIN Odalar O ON R.OdaId = O.OdaId
            LEFT JOIN OdaTipleri T ON O.TipId = T.TipId
            INNER JOIN Musteriler M ON R.MusteriId = M.MusteriId
            WHERE R.RezId = @rezId"

        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' Veriyi reader'dan okuyup Dto'yu doldur
                            resultDto.Exists = True
                            resultDto.OdaNo = reader("OdaNumarasi").ToString()
                            resultDto.OdaAdi = reader("OdaAdi").ToString()
                            resultDto.TipAdi = If(reader.IsDBNull(reader.GetOrdinal("TipAdi")), "Standart", reader("TipAdi").ToString())
                            resultDto.MusteriId = CInt(reader("MusteriId"))
                            resultDto.MusteriAdi = reader("AdSoyad").ToString()
                            resultDto.Telefon = reader("Telefon").ToString()
                            resultDto.Durum = CType(CInt(reader("Durum")), RezervasyonDurumu)
                            resultDto.CheckInYapildi = Convert.ToBoolean(reader("CheckInYapildi"))
                            resultDto.GirisTarihi = CType(reader("GirisTarihi"), Date)
                            resultDto.CikisTarihi = CType(reader("CikisTarihi"), Date)
                            resultDto.YetiskinSayisi = CInt(reader("YetiskinSayisi"))
                            resultDto.CocukSayisi = CInt(reader("CocukSayisi"))
                            resultDto.BebekSayisi = CInt(reader("BebekSayisi"))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"RezervasyonYoneticisi.GetirRezervasyonGoruntulemeDetaylari (RezID: {rezId})")
            Return New RezervasyonGoruntulemeDto()
        End Try
        Return resultDto
    End Function

    ''' <summary>
    ''' Bir rezervasyona dahil olan ancak ana rezervasyon kaydi sahibi olmayan konaklayanları getirir.
    ''' Bu metot aynı zamanda yaş hesaplamak için gereken doğum tarihini de alır.
    ''' </summary>
    ''' <param name="rezId">Konaklayanlar getirilecek rezervasyonun ID'si.</param>
    ''' <param name="anaMusteriId">Ana rezervasyon kayıt sahibi müşterinin ID'si.</param>
    ''' <returns>Konaklayan müşterileri içeren bir liste (List of MusteriTemelDto).</returns>
    Public Shared Function GetirDigerKonaklayanlar(rezId As Integer, anaMusteriId As Integer) As List(Of MusteriTemelDto)
        Dim konaklayanlar As New List(Of MusteriTemelDto)()
        ' Invalid ids return an empty list without querying; errors also return a new empty list.
        If rezId <= 0 OrElse anaMusteriId <= 0 Then Return konaklayanlar

        Try
            Using con = VeriTabani.BaglantiAc()
                ' The main customer is excluded by id. DogumTarihi may be NULL and then becomes
                ' Nothing.
                Dim sql = "SELECT M.MusteriId, M.AdSoyad, M.DogumTarihi FROM Konaklayanlar K INNER JOIN Musteriler M ON K.MusteriId = M.MusteriId WHERE K.RezId = @rezId AND K.MusteriId <> @anaMusteriId"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                    Using rdr = cmd.ExecuteReader()
                        While rdr.Read()
                            konaklayanlar.Add(New MusteriTemelDto With {
                            .MusteriId = CInt(rdr("MusteriId")),
                            .AdSoyad = rdr("AdSoyad").ToString(),
                            .DogumTarihi = If(Not IsDBNull(rdr("DogumTarihi")), CType(rdr("DogumTarihi"), Date?), Nothing)
                        })
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"RezervasyonYoneticisi.GetirDigerKonaklayanlar (RezID: {rezId}, AnaMusteriID: {anaMusteriId})")
            Return New List(Of MusteriTemelDto)()
        End Try
        Return konaklayanlar
    End Function

    ''' <summary>
    ''' Belirtilen ID'ye sahip odanın o anda `Temizlik` durumunda olan bir rezervasyonu olup olmadığını kontrol eder.
    ''' </summary>
    ''' <param name="odaId">Kontrol edilecek odanın ID'si.</param>
    ''' <returns>Oda temizlikteyse True, değilse False döndürür.</returns>
    Public Shared Function IsOdaTemizlikteMi(odaId As Integer) As Boolean
        ' An id <= 0 returns False without querying, while the error path returns True.
        If odaId <= 0 Then Return False

        ' Any reservation of the room in TemizlikBekleniyor status counts, whatever its dates.
        Dim sql = "SELECT 1 FROM Rezervasyonlar WHERE OdaId = @odaId AND Durum = @temizlikDurum LIMIT 1"
        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@odaId", odaId)
                    cmd.Parameters.AddWithValue("@temizlikDurum", CInt(RezervasyonDurumu.TemizlikBekleniyor))
                    ' Eğer sonuç Nothing ise kayıt yoktur, değilse kayıt vardır.
                    Return cmd.ExecuteScalar() IsNot Nothing
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"RezervasyonYoneticisi.IsOdaTemizlikteMi (OdaID: {odaId})")
            Return True ' Hata durumunda veri kaybını önlemek için işlemi engelle
        End Try
    End Function

    ''' <summary>
    ''' DashboardForm üzerindeki drag-drop/resize işlemi sonrasında rezervasyonun
    ''' temel bilgilerini ve fiyatını veritabanında günceller.
    ''' </summary>
    ''' <param name="rezId">Güncellenecek rezervasyonun ID'si.</param>
    ''' <param name="newOdaId">Yeni atanacak oda ID'si.</param>
    ''' <param name="newGiris">Yeni giriş tarihi.</param>
    ''' <param name="newCikis">Yeni çıkış tarihi.</param>
    ''' <param name="resetCheckIn">Eğer True ise, check-in durumunu sıfırlar. Gelecek tarihli rezervasyonlar taşındığında genelde True gider.</param>
    ''' <param name="yeniFiyat">Eğer null değilse, bu yeni fiyat güncellenir.</param>
    ''' <returns>İşlem başarılıysa True döner.</returns>
    Public Function ApplyDragUpdateDb(rezId As Integer, newOdaId As Integer, newGiris As DateTime, newCikis As DateTime, Optional resetCheckIn As Boolean = False, Optional yeniFiyat As Decimal? = Nothing) As Boolean
        ' The old room is read first so both the old and the new room can be refreshed after a
        ' move. A failed read is only logged; eskiOdaId stays 0 and only the new room is reported.
        Dim eskiOdaId As Integer = 0
        Try
            ' Önce eski oda ID'sini alıyoruz (olay tetiklemek için)
            Using con = VeriTabani.BaglantiAc()
                Using selectCmd = New SQLiteCommand("SELECT OdaId FROM Rezervasyonlar WHERE RezId = @rezId", con)
                    selectCmd.Parameters.AddWithValue("@rezId", rezId)
                    Dim result = selectCmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then eskiOdaId = Convert.ToInt32(result)
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("Eski Oda ID Bulunamadı: " & ex.Message)
        End Try

        ' Hesaplanan parametrelere göre UPDATE komutu oluştur.
        Dim updates As List(Of String) = New List(Of String) From {
            "OdaId = @odaId",
            "GirisTarihi = @giris",
            "CikisTarihi = @cikis"
        }

        ' resetCheckIn and yeniFiyat only add columns; when they are False or Nothing, check-in
        ' and price keep their stored values.
        If resetCheckIn Then updates.Add("CheckInYapildi = 0")
        If yeniFiyat.HasValue Then updates.Add("OdaFiyati = @yeniFiyat")

        Dim sql As String = $"UPDATE Rezervasyonlar SET {String.Join(", ", updates)} WHERE RezId = @rezId;"

        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd = New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@odaId", newOdaId)
                    ' Dates are written at midnight in the same form as Ekle writes them, so any
                    ' time part of newGiris and newCikis is dropped and CakismaVarMi still compares
                    ' them with other bookings.
                    cmd.Parameters.AddWithValue("@giris", newGiris.Date)
                    cmd.Parameters.AddWithValue("@cikis", newCikis.Date)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    If yeniFiyat.HasValue Then cmd.Parameters.AddWithValue("@yeniFiyat", yeniFiyat.Value)

                    ' The event fires only after a row actually changed; an unknown rezId returns
                    ' False and raises nothing.
                    If cmd.ExecuteNonQuery() > 0 Then
                        ' Güncelleme başarılı olduğunda ilgili odaların durumlarını yenilemek için olayı tetikle.
                        Dim etkilenenOdalar As New List(Of Integer) From {newOdaId}
                        ' The old room is added only when it differs, so a resize inside one room
                        ' reports that room once.
                        If eskiOdaId > 0 AndAlso eskiOdaId <> newOdaId Then etkilenenOdalar.Add(eskiOdaId)

                        MainEventHub.Instance.OnOdaDurumuDegisti(etkilenenOdalar)
                        Return True
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("ApplyDragUpdateDb Hatası: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when another reservation of the room is both checked in and Aktif; dates
    ''' are not compared. An id &lt;= 0 returns False, and a database error returns True.
    ''' </summary>
    Public Shared Function IsOdaBaskasiTarafindanKullaniliyorMu(odaId As Integer, haricTutulanRezId As Integer) As Boolean
        If odaId <= 0 Then Return False

        Const sql = "SELECT 1 FROM Rezervasyonlar WHERE OdaId = @odaId AND RezId <> @rezId AND CheckInYapildi = 1 AND Durum = @aktifDurum LIMIT 1"
        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@odaId", odaId)
                    cmd.Parameters.AddWithValue("@rezId", haricTutulanRezId)
                    cmd.Parameters.AddWithValue("@aktifDurum", CInt(RezervasyonDurumu.Aktif))
                    ' Eğer aktif bir check-in'i olan başka bir rezervasyon bulursa, True döner.
                    Return cmd.ExecuteScalar() IsNot Nothing
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"RezervasyonYoneticisi.IsOdaBaskasiTarafindanKullaniliyorMu (OdaID: {odaId}, HaricRezID: {haricTutulanRezId})")
            Return True ' Emin olmak için hata durumunda engel koy.
        End Try
    End Function

    ''' <summary>
    ''' Belirtilen oda için verilen tarih aralığında mevcut aktif rezervasyonlarla çakışma olup olmadığını kontrol eder.
    ''' </summary>
    ''' <param name="odaId">Kontrol edilecek odanın ID'si.</param>
    ''' <param name="giris">Yeni giriş tarihi.</param>
    ''' <param name="cikis">Yeni çıkış tarihi.</param>
    ''' <param name="haricTutulanRezId">Sürükleme sırasında kontrolden muaf tutulacak rezervasyonun ID'si (kendisiyle kıyaslamayı engeller).</param>
    ''' <returns>Çakışma varsa True, yoksa False döndürür.</returns>
    Public Function CakismaVarMi(odaId As Integer, giris As DateTime, cikis As DateTime, haricTutulanRezId As Integer) As Boolean
        ' There is no Try here, so a database error reaches the caller instead of becoming False.
        Using con = VeriTabani.BaglantiAc()
            ' Two stays overlap only if each starts before the other ends, so a stay leaving on
            ' the day another arrives does not count. Example: existing 10→12 and new 12→14 give
            ' 10 < 14 true but 12 > 12 false, so there is no clash. Only Aktif rows are compared;
            ' rows in cleaning, maintenance or closed status never block.
            Using cmd = New SQLiteCommand("
            SELECT COUNT(*) FROM Rezervasyonlar 
            WHERE OdaId = @odaId 
            AND RezId != @rezId
            AND Durum = @aktifDurum
            AND date(GirisTarihi) < date(@cikis) AND date(CikisTarihi) > date(@giris)
            ", con)
                cmd.Parameters.AddWithValue("@odaId", odaId)
                ' Passing the dragged reservation's own id keeps it from clashing with its old
                ' dates; when checking a brand new booking, pass an id that no row has.
                cmd.Parameters.AddWithValue("@rezId", haricTutulanRezId)
                cmd.Parameters.AddWithValue("@giris", giris)
                cmd.Parameters.AddWithValue("@cikis", cikis)
                ' SADECE `0` (Aktif) durumu kontrol ediliyor.
                cmd.Parameters.AddWithValue("@aktifDurum", CInt(RezervasyonDurumu.Aktif))

                Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Mevcut bir rezervasyonu yeni bir oda ve tarih aralığı için günceller.
    ''' </summary>
    ''' <param name="rezId">Düzenlenecek rezervasyonun ID'si.</param>
    ''' <param name="yeniOdaId">Rezervasyonun taşınacağı yeni oda ID'si.</param>
    ''' <param name="yeniGirisTarihi">Rezervasyonun yeni giriş tarihi.</param>
    ''' <param name="yeniCikisTarihi">Rezervasyonun yeni çıkış tarihi.</param>
    ''' <returns>Güncelleme başarılıysa true, değilse false döndürür.</returns>
    Public Function Tasi(rezId As Integer, yeniOdaId As Integer, yeniGirisTarihi As Date, yeniCikisTarihi As Date) As Boolean
        ' A zero-night or reversed range is refused before the database is touched.
        If yeniCikisTarihi <= yeniGirisTarihi Then Return False

        ' No Try here; database errors reach the caller.
        Using con = VeriTabani.BaglantiAc()
            ' Adım 1: Rezervasyonun mevcut check-in durumunu öğren.
            Dim checkInYapildi = False
            Using cmdGetStatus = New SQLiteCommand("SELECT CheckInYapildi FROM Rezervasyonlar WHERE RezId = @rezId", con)
                cmdGetStatus.Parameters.AddWithValue("@rezId", rezId)
                Dim result = cmdGetStatus.ExecuteScalar()
                If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                    checkInYapildi = Convert.ToBoolean(result)
                End If
            End Using

            ' Adım 2: Güncelleme sorgusunu mevcut duruma göre dinamik olarak oluştur.
            Dim updateSql = New Text.StringBuilder("UPDATE Rezervasyonlar SET OdaId = @odaId, GirisTarihi = @giris, CikisTarihi = @cikis")

            ' Gelecek tarihli ve check-in'i olan bir rezervasyon taşınıyorsa, check-in'i iptal et.
            If checkInYapildi AndAlso yeniGirisTarihi.Date > DateTime.Today Then
                updateSql.Append(", CheckInYapildi = 0")
            End If

            updateSql.Append(" WHERE RezId = @rezId")

            ' Adım 3: Oluşturulan sorguyu çalıştır.
            Using cmd = New SQLiteCommand(updateSql.ToString(), con)
                cmd.Parameters.AddWithValue("@rezId", rezId)
                cmd.Parameters.AddWithValue("@odaId", yeniOdaId)
                cmd.Parameters.AddWithValue("@giris", yeniGirisTarihi)
                cmd.Parameters.AddWithValue("@cikis", yeniCikisTarihi)
                Return cmd.ExecuteNonQuery() > 0
            End Using
        End Using
    End Function




    ''' <summary>
    ''' Veritabanına yeni bir rezervasyon ekler.
    ''' </summary>
    ''' <returns>Yeni rezervasyonun ID'si.</returns>
    Public Function Ekle(odaId As Integer, anaMusteriId As Integer, giris As Date, cikis As Date, yetiskin As Integer, cocuk As Integer, bebekSayisi As Integer, kaporaVar As Boolean, kaporaTutar As Decimal, fiyat As Decimal, tumMusteriIdleri As List(Of Integer), kampanyaId As Integer?) As Integer
        ' The reservation row and its guest rows are written in one transaction; any failure rolls
        ' them all back and rethrows to the caller.
        Using con = VeriTabani.BaglantiAc()
            Using transaction = con.BeginTransaction()
                Try
                    Dim kapasite As Integer = 0

                    ' The room type's capacity is copied into KayitliKapasite at booking time, so
                    ' later edits to OdaTipleri do not change stored bookings.
                    Const kapasiteSql As String = "SELECT T.Kapasite FROM Odalar O JOIN OdaTipleri T ON O.TipId = T.TipId WHERE O.OdaId = @odaId"
                    Using cmdKapasite = New SQLiteCommand(kapasiteSql, con, transaction)
                        cmdKapasite.Parameters.AddWithValue("@odaId", odaId)
                        ' A room with no matching type makes ExecuteScalar return Nothing, which
                        ' Convert.ToInt32 turns into 0, so 0 is stored as the capacity.
                        kapasite = Convert.ToInt32(cmdKapasite.ExecuteScalar())
                    End Using

                    Const sql = "
                INSERT INTO Rezervasyonlar 
                         (OdaId, MusteriId, GirisTarihi, CikisTarihi, YetiskinSayisi, CocukSayisi, BebekSayisi, KaporaVarMi, KaporaTutari, OdaFiyati, KampanyaID, KayitliKapasite, CheckInYapildi) 
                VALUES 
                         (@oda, @musteri, @giris, @cikis, @yetiskin, @cocuk, @bebekSayisi, @kaporaVar, @kaporaTutar, @fiyat, @kampanyaId, @kapasite, @checkIn)"
                    Using cmd = New SQLiteCommand(sql, con, transaction)
                        cmd.Parameters.AddWithValue("@oda", odaId)
                        cmd.Parameters.AddWithValue("@musteri", anaMusteriId)
                        cmd.Parameters.AddWithValue("@giris", giris)
                        cmd.Parameters.AddWithValue("@cikis", cikis)
                        cmd.Parameters.AddWithValue("@yetiskin", yetiskin)
                        cmd.Parameters.AddWithValue("@cocuk", cocuk)
                        cmd.Parameters.AddWithValue("@bebekSayisi", bebekSayisi)
                        cmd.Parameters.AddWithValue("@kaporaVar", If(kaporaVar, 1, 0))
                        cmd.Parameters.AddWithValue("@kaporaTutar", kaporaTutar)
                        cmd.Parameters.AddWithValue("@fiyat", fiyat)
                        ' Nothing for kampanyaId is written as NULL.
                        cmd.Parameters.AddWithValue("@kampanyaId", If(kampanyaId.HasValue, CType(kampanyaId.Value, Object), DBNull.Value))
                        cmd.Parameters.AddWithValue("@kapasite", kapasite)
                        ' New bookings always start not checked in; Durum is not set by this
                        ' insert.
                        cmd.Parameters.AddWithValue("@checkIn", 0)
                        cmd.ExecuteNonQuery()
                    End Using

                    Dim yeniRezId As Long
                    ' last_insert_rowid is read on the same connection inside the transaction, so
                    ' it gives the RezId of the row just inserted.
                    Using cmdRowId = New SQLiteCommand("SELECT last_insert_rowid()", con, transaction)
                        yeniRezId = Convert.ToInt64(cmdRowId.ExecuteScalar())
                    End Using

                    Const konaklayanSql = "INSERT INTO Konaklayanlar (RezId, MusteriId) VALUES (@rezId, @musteriId)"
                    ' Distinct keeps a guest listed twice from being inserted twice. The main
                    ' guest gets a Konaklayanlar row only if the caller put anaMusteriId in the
                    ' list.
                    For Each musteriId In tumMusteriIdleri.Distinct()
                        Using cmdKonaklayan = New SQLiteCommand(konaklayanSql, con, transaction)
                            cmdKonaklayan.Parameters.AddWithValue("@rezId", yeniRezId)
                            cmdKonaklayan.Parameters.AddWithValue("@musteriId", musteriId)
                            cmdKonaklayan.ExecuteNonQuery()
                        End Using
                    Next

                    transaction.Commit()
                    Return CInt(yeniRezId)
                Catch ex As Exception
                    transaction.Rollback()
                    Throw
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Mevcut bir rezervasyonu günceller.
    ''' </summary>
    ''' <returns>Güncelleme başarılıysa true, değilse false döndürür.</returns>
    Public Function Guncelle(rezId As Integer, anaMusteriId As Integer, giris As Date, cikis As Date, yetiskin As Integer, cocuk As Integer, bebekSayisi As Integer, kaporaVar As Boolean, kaporaTutar As Decimal, fiyat As Decimal, tumMusteriIdleri As List(Of Integer), Optional kampanyaId As Integer? = Nothing) As Boolean
        ' Room and check-in state are not part of this update; OdaId and CheckInYapildi keep their
        ' stored values.
        Using con = VeriTabani.BaglantiAc()
            Using transaction = con.BeginTransaction()
                Try
                    Const updateSql = "
UPDATE Rezervasyonlar SET 
    MusteriId = @musteri,
    GirisTarihi = @giris,
    CikisTarihi = @cikis,
    YetiskinSayisi = @yetiskin,
    CocukSayisi = @cocuk,
    BebekSayisi = @bebekSayisi,
    KaporaVarMi = @kaporaVar,
    KaporaTutari = @kaporaTutar,
    OdaFiyati = @fiyat,
    KampanyaID = @kampanyaId
WHERE RezId = @rezId"
                    Using cmd As New SQLiteCommand(updateSql, con, transaction)
                        cmd.Parameters.AddWithValue("@rezId", rezId)
                        cmd.Parameters.AddWithValue("@musteri", anaMusteriId)
                        cmd.Parameters.AddWithValue("@giris", giris)
                        cmd.Parameters.AddWithValue("@cikis", cikis)
                        cmd.Parameters.AddWithValue("@yetiskin", yetiskin)
                        cmd.Parameters.AddWithValue("@cocuk", cocuk)
                        cmd.Parameters.AddWithValue("@bebekSayisi", bebekSayisi)
                        cmd.Parameters.AddWithValue("@kaporaVar", If(kaporaVar, 1, 0))
                        cmd.Parameters.AddWithValue("@kaporaTutar", kaporaTutar)
                        cmd.Parameters.AddWithValue("@fiyat", fiyat)
                        ' Leaving kampanyaId out writes NULL, which clears any campaign already on
                        ' the reservation.
                        cmd.Parameters.AddWithValue("@kampanyaId", If(kampanyaId.HasValue, CType(kampanyaId.Value, Object), DBNull.Value))
                        cmd.ExecuteNonQuery()
                    End Using

                    ' The guest list is replaced, not merged: all rows go, then the given list is
                    ' inserted. An empty list leaves the reservation with no Konaklayanlar rows.
                    Const deleteSql = "DELETE FROM Konaklayanlar WHERE RezId = @rezId"
                    Using cmd As New SQLiteCommand(deleteSql, con, transaction)
                        cmd.Parameters.AddWithValue("@rezId", rezId)
                        cmd.ExecuteNonQuery()
                    End Using

                    Const insertSql = "INSERT INTO Konaklayanlar (RezId, MusteriId) VALUES (@rezId, @musteriId)"
                    For Each musId In tumMusteriIdleri.Distinct()
                        Using cmd As New SQLiteCommand(insertSql, con, transaction)
                            cmd.Parameters.AddWithValue("@rezId", rezId)
                            cmd.Parameters.AddWithValue("@musteriId", musId)
                            cmd.ExecuteNonQuery()
                        End Using
                    Next

                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    Console.WriteLine("Rezervasyon Güncelleme Hatası: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Belirtilen ID'deki rezervasyonu siler.
    ''' </summary>
    ''' <returns>Silme işlemi başarılıysa true, değilse false döndürür.</returns>
    Public Function Sil(rezId As Integer) As Boolean
        Try
            Using con = VeriTabani.BaglantiAc()
                ' This statement deletes only the Rezervasyonlar row; TumunuSil also removes the
                ' reservation's sales.
                Using cmd As New SQLiteCommand("DELETE FROM Rezervasyonlar WHERE RezId = @rezId", con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Return cmd.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("Rezervasyon Silme Hatası: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Belirtilen ID'deki rezervasyonun çıkışını yapar (temizlik durumuna alır), oda toplamını (satışlar hariç) tahsil edilen tutar olarak işaretler.
    ''' </summary>
    ''' <returns>İşlem başarılıysa true, değilse false döndürür.</returns>
    Public Function Kapat(rezId As Integer) As Boolean
        Try
            Using con = VeriTabani.BaglantiAc()
                Dim tahsilEdilecekTutar As Double = 0
                Dim raporlamaYoneticisi As New RaporlamaYoneticisi()

                Dim detay = raporlamaYoneticisi.GetirRezervasyonDetaylari(rezId)

                If detay IsNot Nothing Then
                    ' TahsilEdilenTutar holds the room total only; the reports add the sales
                    ' from Satislar themselves.
                    tahsilEdilecekTutar = detay.ToplamOdaUcreti
                Else
                    Return False ' Rezervasyon detayı bulunamadıysa işlemi durdur.
                End If

                ' Closing sets TemizlikBekleniyor, so IsOdaTemizlikteMi reports the room until
                ' TemizlikTamamlandi moves the reservation to IslemTamamlandi.
                Const sql As String = "UPDATE Rezervasyonlar SET Durum = @yeniDurum, TahsilEdilenTutar = @tutar WHERE RezId = @rezId"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@yeniDurum", CInt(RezervasyonDurumu.TemizlikBekleniyor))
                    cmd.Parameters.AddWithValue("@tutar", tahsilEdilecekTutar)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Return cmd.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("Rezervasyon Kapatma Hatası: " & ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Bir rezervasyona ait en az bir ürün satışı olup olmadığını kontrol eder.
    ''' </summary>
    ''' <param name="rezId">Rezervasyon ID'si.</param>
    ''' <returns>Satış varsa true, yoksa false döndürür.</returns>
    Public Function SatisVarMi(rezId As Integer) As Boolean
        ' No Try here; errors reach the caller, unlike in RezervasyondaSatisVarMi.
        Using con = VeriTabani.BaglantiAc()
            Const sql = "SELECT 1 FROM Satislar WHERE RezId = @rezId LIMIT 1"
            Using cmd As New SQLiteCommand(sql, con)
                cmd.Parameters.AddWithValue("@rezId", rezId)
                Return cmd.ExecuteScalar() IsNot Nothing
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Belirtilen ID'deki rezervasyonu ve varsa tüm ilişkisel verilerini (satışlar vb.) siler.
    ''' </summary>
    ''' <returns>Silme işlemi başarılıysa true, değilse false döndürür.</returns>
    Public Function TumunuSil(rezId As Integer) As Boolean
        Using con = VeriTabani.BaglantiAc()
            Using transaction = con.BeginTransaction()
                Try
                    ' Sales are deleted first, in the same transaction as the reservation, so
                    ' either both deletes happen or neither does. True is returned even when no
                    ' rows matched.
                    Const sqlSatis = "DELETE FROM Satislar WHERE RezId = @rezId"
                    Using cmd As New SQLiteCommand(sqlSatis, con, transaction)
                        cmd.Parameters.AddWithValue("@rezId", rezId)
                        cmd.ExecuteNonQuery()
                    End Using
                    Const sqlRez = "DELETE FROM Rezervasyonlar WHERE RezId = @rezId"
                    Using cmd As New SQLiteCommand(sqlRez, con, transaction)
                        cmd.Parameters.AddWithValue("@rezId", rezId)
                        cmd.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    Console.WriteLine("Toplu Silme Hatası: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Bir rezervasyonu, yeni çıkış tarihine göre günceller ve çıkışını yapar.
    ''' </summary>
    ''' <param name="rezId">Güncellencek rezervasyonun ID'si.</param>
    ''' <param name="yeniCikisTarihi">Rezervasyonun yeni çıkış tarihi.</param>
    ''' <returns>İşlem başarılıysa true, değilse false döndürür.</returns>
    Public Function ErkenCikisYapVeKapat(rezId As Integer, yeniCikisTarihi As Date) As Boolean
        ' Status goes to TemizlikBekleniyor, not IslemTamamlandi, the same as in Kapat; TemizlikTamamlandi does
        ' the final step.
        Try
            ' Bu metodun işi, önce yeni tarihe göre ücreti yeniden hesaplamak, sonra kapatmaktır.
            Dim raporlamaYoneticisi As New RaporlamaYoneticisi()
            Dim detay = raporlamaYoneticisi.GetirRezervasyonDetaylari(rezId)
            If detay Is Nothing Then Return False

            ' Konaklanan yeni gün sayısını hesapla.
            Dim gunSayisi As Integer = (yeniCikisTarihi.Date - detay.GirisTarihi.Date).Days
            ' Leaving on the arrival day, or giving an earlier date, still charges one night.
            If gunSayisi <= 0 Then gunSayisi = 1

            ' Eski toplam gün sayısını hesapla.
            Dim eskiGunSayisi As Integer = (detay.CikisTarihi.Date - detay.GirisTarihi.Date).Days
            ' Keeps a zero-night booking from dividing by zero; its whole room total then counts
            ' as one night.
            If eskiGunSayisi <= 0 Then eskiGunSayisi = 1

            ' Günlük oda ücretini bul.
            Dim gunlukOdaUcreti As Double = detay.ToplamOdaUcreti / eskiGunSayisi

            ' Yeni oda tutarını hesapla; satışlar, Kapat'taki gibi, tutara katılmaz.
            Dim yeniToplamTutar As Double = gunSayisi * gunlukOdaUcreti

            Using con = VeriTabani.BaglantiAc()
                ' Şimdi yeni tarihi, durumu ve tutarı tek bir sorguda güncelle.
                Const sql As String = "UPDATE Rezervasyonlar SET CikisTarihi = @cikis, Durum = @yeniDurum, TahsilEdilenTutar = @tutar WHERE RezId = @rezId"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@cikis", yeniCikisTarihi)
                    cmd.Parameters.AddWithValue("@yeniDurum", CInt(RezervasyonDurumu.TemizlikBekleniyor))
                    cmd.Parameters.AddWithValue("@tutar", yeniToplamTutar)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    Return cmd.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("Erken Çıkış ve Kapatma Hatası: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Aynı oda ve aynı çıkış tarihine sahip birden fazla kapanmış rezervasyondan en büyük ID'li olan dışındakileri siler.
    ''' </summary>
    ''' <returns>Temizlenen kayıt sayısı.</returns>
    Public Function AyniGunKapananlariTemizle() As Integer
        ' For each room and checkout day, only the highest RezId among closed rows (Durum 1 from
        ' old data, 3 cleaned, 4 awaiting cleaning) is kept. Example: room 5 has closed RezIds 7, 9
        ' and 12 with the same checkout day; 7 and 9 are deleted and 12 stays. A single such row is
        ' never deleted.
        Dim temizlenenKayitSayisi As Integer = 0

        Try
            Using con = VeriTabani.BaglantiAc()
                ' Mantık: Bir odanın, aynı CikisTarihine sahip ve "kapandı" durumunda birden fazla rezervasyonu varsa,
                ' bunlardan sadece en büyük ID'li olanın kalmasını, diğerlerinin silinmesini sağlar.

                Dim sql As String =
                    "
            DELETE FROM Rezervasyonlar
            WHERE RezId IN (
                SELECT r1.RezId
                FROM Rezervasyonlar r1
                WHERE
                    r1.Durum IN (1, 3, 4)
                    AND (SELECT COUNT(*)
                         FROM Rezervasyonlar r2
                         WHERE r2.OdaId = r1.OdaId
                         AND DATE(r2.CikisTarihi) = DATE(r1.CikisTarihi)
                           AND r2.Durum IN (1, 3, 4)) > 1
                    AND r1.RezId < (SELECT MAX(r4.RezId)
                                     FROM Rezervasyonlar r4
                                     WHERE r4.OdaId = r1.OdaId
                                     AND DATE(r4.CikisTarihi) = DATE(r1.CikisTarihi)
                                     AND r4.Durum IN (1, 3, 4))
            )"

                Using cmd As New SQLiteCommand(sql, con)
                    ' ExecuteNonQuery returns the number of deleted rows; this statement deletes
                    ' from Rezervasyonlar only.
                    temizlenenKayitSayisi = cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' Errors are shown to the user and reported as 0 removed, the same result as finding
            ' nothing.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Veritabanı Hatası", "Temizleme işlemi sırasında bir veritabanı hatası oluştu: " & ex.Message)
            Return 0
        End Try

        Return temizlenenKayitSayisi
    End Function
    ''' <summary>
    ''' Bir rezervasyonun çıkış tarihini günceller. Ücret hesaplaması yapmaz.
    ''' </summary>
    ''' <param name="rezId">Güncellenecek rezervasyonun ID'si.</param>
    ''' <param name="yeniCikisTarihi">Rezervasyonun yeni çıkış tarihi.</param>
    ''' <returns>İşlem başarılıysa true, değilse false döndürür.</returns>
    Public Function SuresiniUzatVeyaKisalt(rezId As Integer, yeniCikisTarihi As Date) As Boolean
        Try
            Using con = VeriTabani.BaglantiAc()
                ' Only CikisTarihi changes. Room price and collected amount are not touched, and
                ' the new date is not compared with the arrival date.
                Const sql As String = "UPDATE Rezervasyonlar SET CikisTarihi = @cikis WHERE RezId = @rezId"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    cmd.Parameters.AddWithValue("@cikis", yeniCikisTarihi)
                    Return cmd.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("Rezervasyon Süre Güncelleme Hatası: " & ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns the maintenance reservation of the room with the latest CikisTarihi; 0 means none
    ''' was found or a database error occurred.
    ''' </summary>
    Public Function GetBakimdakiRezId(odaId As Integer) As Integer
        Try
            Using con = VeriTabani.BaglantiAc()
                Const sql = "SELECT RezId FROM Rezervasyonlar WHERE OdaId = @odaId AND Durum = @bakimDurumu ORDER BY CikisTarihi DESC LIMIT 1"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@odaId", odaId)
                    cmd.Parameters.AddWithValue("@bakimDurumu", CInt(RezervasyonDurumu.Bakimda))
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        Return Convert.ToInt32(result)
                    End If
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine($"GetBakimdakiRezId Hatası: {ex.Message}")
        End Try
        Return 0 ' Bakımda rezervasyon bulunamadıysa 0 döndür.
    End Function

    ''' <summary>
    ''' Bir rezervasyonun temizlik işlemini tamamlamış olarak işaretler ve durumunu `Kapandı` olarak günceller.
    ''' </summary>
    ''' <param name="rezId">Güncellenecek rezervasyonun ID'si.</param>
    ''' <returns>İşlem başarılıysa true, değilse false döndürür.</returns>
    Public Function TemizlikTamamlandi(rezId As Integer) As Boolean
        Try
            Using con = VeriTabani.BaglantiAc()
                ' The Durum = TemizlikBekleniyor condition makes this a one-way step. A reservation in any
                ' other status, including one already moved on by an earlier call, is left
                ' unchanged and False comes back.
                Const sql = "UPDATE Rezervasyonlar SET Durum = @yeniDurum WHERE RezId = @rezId AND Durum = @eskiDurum"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@yeniDurum", CInt(RezervasyonDurumu.IslemTamamlandi))
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    cmd.Parameters.AddWithValue("@eskiDurum", CInt(RezervasyonDurumu.TemizlikBekleniyor))
                    Return cmd.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine($"TemizlikTamamlandi Hatası: {ex.Message}")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Bir rezervasyona ait ürün satışı olup olmadığını kontrol eder.
    ''' </summary>
    ''' <param name="rezId">Rezervasyon ID'si.</param>
    ''' <returns>Satış varsa 1 veya daha büyük bir sayı, yoksa 0.</returns>
    Public Function RezervasyondaSatisVarMi(rezId As Integer) As Integer
        Dim satisSayisi As Integer = 0
        Const sql = "SELECT COUNT(*) FROM Satislar WHERE RezId = @rezId"
        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    satisSayisi = Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("Satis Kontrol Hatası: " & ex.Message)
        End Try
        ' 0 is returned on error as well as when there are no sales.
        Return satisSayisi
    End Function

    ''' <summary>
    ''' Bir rezervasyona ait tüm ürün satışlarını siler.
    ''' </summary>
    ''' <param name="rezId">Rezervasyon ID'si.</param>
    ''' <returns>İşlem başarılıysa true döner.</returns>
    Public Function RezervasyonaAitSatislariSil(rezId As Integer) As Boolean
        Try
            Using con = VeriTabani.BaglantiAc()
                Const sql = "DELETE FROM Satislar WHERE RezId = @rezId"
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' True only means no error occurred; it is also returned when there were no sales to
            ' delete.
            Return True
        Catch ex As Exception
            Console.WriteLine("Satis Silme Hatası: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Bir rezervasyona ait satışları eski rezervasyondan yeni rezervasyona transfer eder.
    ''' </summary>
    ''' <param name="eskiRezId">Eski rezervasyon ID'si.</param>
    ''' <param name="yeniRezId">Yeni rezervasyon ID'si.</param>
    ''' <returns>İşlem başarılıysa true döner.</returns>
    Public Function SatislaTransferEt(eskiRezId As Integer, yeniRezId As Integer) As Boolean
        ' Moves every sale of eskiRezId; yeniRezId is not checked here. True is returned even when
        ' no sale moved.
        Const sql = "UPDATE Satislar SET RezId = @yeniRezId WHERE RezId = @eskiRezId"
        Try
            Using con = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, con)
                    cmd.Parameters.AddWithValue("@yeniRezId", yeniRezId)
                    cmd.Parameters.AddWithValue("@eskiRezId", eskiRezId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True ' Başarılı
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "RezervasyonYoneticisi.SatislaTransferEt")
            Return False ' Hatalı
        End Try
    End Function

End Class
