Imports System.Data.SQLite
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Builds the hotel's PDF reports. Every public method returns a tuple instead of throwing. Invalid
''' ids and empty results give Success = False with a Turkish message, and any exception is caught
''' and its message returned. The in-memory variants fill PdfBytes, and the disk variants write to
''' dosyaYolu.
''' </summary>
Public Class RezervasyonRaporuOlusturucu

    Private ReadOnly _rezId As Integer
    Private ReadOnly _musteriId As Integer
    ''' <summary>
    ''' _odaNo, _odaAdi and _musteriAdi are read only by the three-parameter PdfOlustur_MusteriSatis
    ''' overload, which prints them in its customer and room line. As ReadOnly fields they can be
    ''' assigned only in a constructor or a field initializer.
    ''' </summary>
    Private ReadOnly _odaNo As String
    Private ReadOnly _odaAdi As String
    Private ReadOnly _musteriAdi As String


#Region "Rapor Veri Modelleri (Public)"

    ''' <summary>
    ''' One row per guest, shared by the room guest list and the daily stay report.
    ''' </summary>
    Public Class RaporVerisi
        ''' <summary>
        ''' Both guest queries turn a NULL text column into "", so every text property reaches the
        ''' PDF cells as a string and never as Nothing.
        ''' </summary>
        Public Property AdSoyad As String
        Public Property Telefon As String
        Public Property TcKimlik As String
        ''' <summary>
        ''' GetirGununKonaklayanlari maps a NULL date to Nothing, which for DateTime is
        ''' DateTime.MinValue and prints as 01.01.0001. GetirKonaklayanlar calls CDate directly, so
        ''' a NULL date there throws and the public caller returns the error text instead.
        ''' </summary>
        Public Property GirisTarihi As DateTime
        Public Property CikisTarihi As DateTime
        ''' <summary>
        ''' Both guest queries fill the room number and name, but only the daily report prints them.
        ''' The room guest list takes its room text from the caller's parameters and puts it in the
        ''' title.
        ''' </summary>
        Public Property OdaNumarasi As String
        Public Property OdaAdi As String
    End Class

    ''' <summary>
    ''' Money here is Double while the summary models use Decimal. C2 formatting rounds both to two
    ''' decimals for printing.
    ''' </summary>
    Public Class SatisRaporVerisi
        ''' <summary>
        ''' Printed with the full year (dd.MM.yyyy HH:mm) in the sales statement and with a
        ''' two-digit year in the shared table built by PdfOlustur_GetSatisTablosu.
        ''' </summary>
        Public Property SatisTarihi As DateTime
        Public Property UrunAdi As String
        Public Property BirimFiyat As Double
        Public Property Adet As Integer
        ''' <summary>
        ''' Comes straight from the SQL product BirimFiyat × Adet. In the lifetime report it passes
        ''' through Decimal first and is then stored back here as Double.
        ''' </summary>
        Public Property ToplamTutar As Double
    End Class

    Public Class AktifRezervasyonRaporVerisi
        Public Property MusteriAdi As String
        Public Property OdaBilgisi As String
        Public Property GirisTarihi As DateTime
        Public Property CikisTarihi As DateTime
        ''' <summary>
        ''' The number of nights billed. When GetirAktifRezervasyonVerisi fills it, it is at least
        ''' 1.
        ''' </summary>
        Public Property KonaklamaSuresi As Integer
        ''' <summary>
        ''' Taken from Rezervasyonlar.OdaFiyati, the price stored on the reservation row itself, so
        ''' later changes elsewhere do not alter a reservation's folio price.
        ''' </summary>
        Public Property GecelikOdaFiyati As Decimal
        ''' <summary>
        ''' Set once, as KonaklamaSuresi × GecelikOdaFiyati, while the row is read. Changing either
        ''' input afterwards does not update it, and GenelToplam reads this stored value.
        ''' </summary>
        Public Property ToplamOdaUcreti As Decimal
        ''' <summary>
        ''' Set as the Decimal sum of DetayliSatislar immediately after that list is loaded, so the
        ''' printed total and the listed rows come from the same query.
        ''' </summary>
        Public Property ToplamEkstraSatisGeliri As Decimal
        ''' <summary>
        ''' Computed on each read and never stored, so it always matches its two parts: 2250,00 room
        ''' + 70,00 extras = 2320,00.
        ''' </summary>
        Public ReadOnly Property GenelToplam As Decimal
            Get
                Return ToplamOdaUcreti + ToplamEkstraSatisGeliri
            End Get
        End Property
        ''' <summary>
        ''' Filled only by GetirAktifRezervasyonVerisi. On a fresh instance it is Nothing, and the
        ''' PDF code calls Any() on it.
        ''' </summary>
        Public Property DetayliSatislar As List(Of SatisRaporVerisi)
    End Class

    Public Class GenelMusteriRaporVerisi
        Public Property MusteriAdi As String
        ''' <summary>
        ''' Equals the number of closed stays read into KonaklamaGecmisi.
        ''' </summary>
        Public Property ToplamKonaklamaSayisi As Integer
        ''' <summary>
        ''' The sum of the stored TahsilEdilenTutar of each listed stay, for example 1500,00 +
        ''' 2250,00 = 3750,00 for two stays.
        ''' </summary>
        Public Property ToplamOdaGeliri As Decimal
        ''' <summary>
        ''' Summed in Decimal from each sale's SQL line total, across every reservation under this
        ''' customer id.
        ''' </summary>
        Public Property ToplamEkstraSatisGeliri As Decimal
        ''' <summary>
        ''' Computed on each read from the two totals, so it cannot drift from them.
        ''' </summary>
        Public ReadOnly Property GenelToplamGelir As Decimal
            Get
                Return ToplamOdaGeliri + ToplamEkstraSatisGeliri
            End Get
        End Property
        ''' <summary>
        ''' Both lists are created in GetirGenelMusteriRaporVerisi before any query runs, so the PDF
        ''' code can call Any() on them even when nothing was found.
        ''' </summary>
        Public Property KonaklamaGecmisi As List(Of KonaklamaGecmisiVerisi)
        ''' <summary>
        ''' The customer's sales across all reservations, newest first, built from the same query
        ''' that produces ToplamEkstraSatisGeliri.
        ''' </summary>
        Public Property DetayliSatislar As List(Of SatisRaporVerisi)
    End Class

    ''' <summary>
    ''' One closed stay as it appears in the lifetime report's history table.
    ''' </summary>
    Public Class KonaklamaGecmisiVerisi
        Public Property GirisTarihi As DateTime
        Public Property CikisTarihi As DateTime
        Public Property OdaAdi As String
        ''' <summary>
        ''' The amount recorded as collected for the stay (TahsilEdilenTutar), printed as stored
        ''' rather than recomputed from nights and price.
        ''' </summary>
        Public Property Tutar As Decimal
    End Class

#End Region

#Region "Public Fonksiyonlar"

#Region "Public Fonksiyonlar (Hafızada PDF Oluşturan)"

    ''' <summary>
    ''' Returns the room's guest list as PDF bytes. PdfBytes is Nothing whenever Success is False,
    ''' and ids of 0 or below are rejected before the database is touched.
    ''' </summary>
    Public Function KonaklayanListesiOlustur_Hafiza(rezId As Integer, odaNo As String, odaAdi As String) As (Success As Boolean, Message As String, PdfBytes As Byte())
        ' The guard returns before any database work, so 0 or a negative id never reaches a query.
        If rezId <= 0 Then Return (False, "Rapor oluşturabilmek için geçerli bir rezervasyon gereklidir.", Nothing)
        Try
            ' GetirKonaklayanlar opens its own connection and returns a new list for every call,
            ' which is empty when the reservation has no guests.
            Dim veriler As List(Of RaporVerisi) = GetirKonaklayanlar(rezId)
            ' An empty list is reported as a failure, so a PDF with only table headers is never
            ' produced.
            If veriler Is Nothing OrElse veriler.Count = 0 Then Return (False, "Bu rezervasyona ait konaklayan kaydı bulunamadı.", Nothing)

            ' The title uses the room number and name passed in, not the values in the rows.
            Dim raporBasligi As String = $"Oda {odaNo} ({odaAdi}) Konaklayan Listesi"
            ' Font loading and iText errors raised while the PDF is built propagate out of this
            ' call and are turned into the failure tuple by the Catch below.
            Dim pdfBytes As Byte() = PdfOlustur_KonaklayanListesi_Hafiza(veriler, raporBasligi)
            Return (True, "Rapor önizleme için hazırlandı!", pdfBytes)
        Catch ex As Exception
            ' Only ex.Message is appended to the Turkish prefix. The exception type and any inner
            ' exception are not passed on to the caller.
            Return (False, "Rapor oluşturulurken bir hata oluştu: " & ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Builds the lifetime spending report for one customer, covering closed stays and every sale
    ''' recorded under the customer id, and returns it as PDF bytes or Nothing on failure.
    ''' </summary>
    Public Function GenelMusteriRaporuOlustur_Hafiza(musteriId As Integer) As (Success As Boolean, Message As String, PdfBytes As Byte())
        ' The id is checked before any query, so 0 or a negative id gives this message and no
        ' database access.
        If musteriId <= 0 Then Return (False, "Geçerli bir müşteri gerekli.", Nothing)
        Try
            ' GetirGenelMusteriRaporVerisi creates both lists before it queries and returns the
            ' object in every path shown, so the Nothing test below is only a guard.
            Dim data As GenelMusteriRaporVerisi = GetirGenelMusteriRaporVerisi(musteriId)
            ' The report is refused when both totals are zero. A customer whose closed stays
            ' were all recorded with 0 and who has no sales gets the "no record" message, even
            ' though KonaklamaGecmisi has rows.
            If data Is Nothing OrElse (data.ToplamOdaGeliri = 0 AndAlso data.ToplamEkstraSatisGeliri = 0) Then
                Return (False, "Bu müşteriye ait herhangi bir geçmiş harcama kaydı bulunamadı.", Nothing)
            End If
            ' The summary, history and sales sections are all written from this one data object,
            ' so the printed totals and tables agree.
            Dim pdfBytes As Byte() = PdfOlustur_GenelMusteri_Hafiza(data)
            Return (True, "Rapor önizleme için hazırlandı!", pdfBytes)
        Catch ex As Exception
            Return (False, "Genel müşteri raporu oluşturulurken bir hata oluştu: " & ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' musteriAdi, odaNo and odaAdi are only printed in the subheading. The sales lookup uses rezId
    ''' alone, so mismatched names would still print beside that reservation's sales.
    ''' </summary>
    Public Function MusteriSatisDokumuOlustur_Hafiza(rezId As Integer, musteriAdi As String, odaNo As String, odaAdi As String) As (Success As Boolean, Message As String, PdfBytes As Byte())
        If rezId <= 0 Then Return (False, "Lütfen önce geçerli bir rezervasyon seçin.", Nothing)
        Try
            ' Returns that reservation's sales in ascending time, each line total being the
            ' current product price × Adet.
            Dim veriler As List(Of SatisRaporVerisi) = GetirSatislar(rezId)
            If veriler Is Nothing OrElse veriler.Count = 0 Then Return (False, "Bu rezervasyona ait herhangi bir satış kaydı bulunamadı.", Nothing)
            ' The title is fixed. The customer and room appear on a separate line built inside the
            ' content method.
            Dim raporBasligi As String = "Müşteri Ekstra Harcama Dökümü"
            ' The statement sums its own grand total from the rows, in Double, while it draws the
            ' table.
            Dim pdfBytes As Byte() = PdfOlustur_MusteriSatis_Hafiza(veriler, raporBasligi, musteriAdi, odaNo, odaAdi)
            Return (True, "Rapor önizleme için hazırlandı!", pdfBytes)
        Catch ex As Exception
            Return (False, "Satış raporu oluşturulurken bir hata oluştu: " & ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Builds the folio for one reservation: room charges, any extra sales and a grand total.
    ''' </summary>
    Public Function AktifKonaklamaDokumuOlustur_Hafiza(rezId As Integer, odaNo As String, odaAdi As String) As (Success As Boolean, Message As String, PdfBytes As Byte())
        If rezId <= 0 Then Return (False, "Geçerli bir rezervasyon gerekli.", Nothing)
        Try
            ' odaNo and odaAdi are passed through and only formatted into OdaBilgisi. The nightly
            ' price and dates come from the reservation row.
            Dim data As AktifRezervasyonRaporVerisi = GetirAktifRezervasyonVerisi(rezId, odaNo, odaAdi)
            ' Nothing here means no reservation row exists with this id.
            If data Is Nothing Then Return (False, "Rapor verileri çekilirken bir sorun oluştu.", Nothing)
            ' The PDF code reads DetayliSatislar, which GetirAktifRezervasyonVerisi always sets
            ' before returning a non-Nothing result.
            Dim pdfBytes As Byte() = PdfOlustur_AktifRezervasyon_Hafiza(data)
            Return (True, "Rapor önizleme için hazırlandı!", pdfBytes)
        Catch ex As Exception
            Return (False, "Rapor oluşturulurken bir hata oluştu: " & ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' There is no range check on the date. Any date is queried, and a day with no guests returns a
    ''' failure message.
    ''' </summary>
    Public Function GunlukKonaklamaRaporuOlustur_Hafiza(raporTarihi As Date) As (Success As Boolean, Message As String, PdfBytes As Byte())
        ' Every failure inside the data and PDF steps, including a missing font file, comes back
        ' as the failure tuple rather than an exception.
        Try
            ' Only the date part of raporTarihi is sent to the query, so any time of day passed in
            ' gives the same rows.
            Dim veriler As List(Of RaporVerisi) = GetirGununKonaklayanlari(raporTarihi)
            ' MMMM prints the month name in the current culture.
            If veriler Is Nothing OrElse veriler.Count = 0 Then Return (False, $"{raporTarihi:dd MMMM yyyy} tarihinde konaklayan misafir bulunamadı.", Nothing)
            ' Uses the same format string as the failure message above, so both name the day
            ' identically.
            Dim raporBasligi As String = $"{raporTarihi:dd MMMM yyyy} Tarihli Konaklama Raporu"
            ' Builds a landscape page with the six-column table and no output timestamp.
            Dim pdfBytes As Byte() = PdfOlustur_GunlukRapor_Hafiza(veriler, raporBasligi)
            Return (True, "Rapor önizleme için hazırlandı!", pdfBytes)
        Catch ex As Exception
            Return (False, "Günlük rapor oluşturulurken bir hata oluştu: " & ex.Message, Nothing)
        End Try
    End Function

#End Region

#Region "Public Fonksiyonlar (Diske Kayıt Eden)"

    ''' <summary>
    ''' dosyaYolu is not checked here. An invalid path makes the FileStream throw, which is returned
    ''' as a failure message.
    ''' </summary>
    Public Function KonaklayanListesiOlustur(rezId As Integer, odaNo As String, odaAdi As String, dosyaYolu As String) As (Success As Boolean, Message As String)
        ' Same guard and wording as the in-memory version, so both entry points reject the same
        ' ids with the same message.
        If rezId <= 0 Then Return (False, "Rapor oluşturabilmek için geçerli bir rezervasyon gereklidir.")

        Try
            ' The query runs before any file is opened, so an empty result returns here and leaves
            ' any existing file at dosyaYolu untouched.
            Dim veriler As List(Of RaporVerisi) = GetirKonaklayanlar(rezId)
            If veriler Is Nothing OrElse veriler.Count = 0 Then Return (False, "Bu rezervasyona ait konaklayan kaydı bulunamadı.")

            Dim raporBasligi As String = $"Oda {odaNo} ({odaAdi}) Konaklayan Listesi"
            ' The file is created only inside this call, after the data check has passed.
            PdfOlustur_KonaklayanListesi_Diske(veriler, dosyaYolu, raporBasligi)
            Return (True, "Rapor başarıyla oluşturuldu!")
        Catch ex As Exception
            Return (False, "Rapor oluşturulurken bir hata oluştu: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Disk counterpart of MusteriSatisDokumuOlustur_Hafiza with the same guard, query and layout.
    ''' </summary>
    Public Function MusteriSatisDokumuOlustur(rezId As Integer, musteriAdi As String, odaNo As String, odaAdi As String, dosyaYolu As String) As (Success As Boolean, Message As String)
        If rezId <= 0 Then Return (False, "Lütfen önce geçerli bir rezervasyon seçin.")

        Try
            ' An empty result returns below before dosyaYolu is opened.
            Dim veriler As List(Of SatisRaporVerisi) = GetirSatislar(rezId)
            If veriler Is Nothing OrElse veriler.Count = 0 Then Return (False, "Bu rezervasyona ait herhangi bir satış kaydı bulunamadı.")

            Dim raporBasligi As String = "Müşteri Ekstra Harcama Dökümü"
            ' The content is the same layout the in-memory version produces, written to the file
            ' stream instead.
            PdfOlustur_MusteriSatis_Diske(veriler, dosyaYolu, raporBasligi, musteriAdi, odaNo, odaAdi)
            Return (True, "Rapor başarıyla oluşturuldu!")
        Catch ex As Exception
            Return (False, "Satış raporu oluşturulurken bir hata oluştu: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Disk counterpart of GunlukKonaklamaRaporuOlustur_Hafiza. Like it, it has no date guard.
    ''' </summary>
    Public Function GunlukKonaklamaRaporuOlustur(raporTarihi As Date, dosyaYolu As String) As (Success As Boolean, Message As String)
        Try
            ' The same query as the in-memory version, so the file and the preview list the same
            ' guests for a given day.
            Dim veriler As List(Of RaporVerisi) = GetirGununKonaklayanlari(raporTarihi)
            If veriler Is Nothing OrElse veriler.Count = 0 Then Return (False, $"{raporTarihi:dd MMMM yyyy} tarihinde konaklayan misafir bulunamadı.")

            Dim raporBasligi As String = $"{raporTarihi:dd MMMM yyyy} Tarihli Konaklama Raporu"
            ' Writes the landscape daily report. Any existing file at the path is replaced.
            PdfOlustur_GunlukRapor_Diske(veriler, dosyaYolu, raporBasligi)
            Return (True, "Günlük rapor başarıyla oluşturuldu!")
        Catch ex As Exception
            Return (False, "Günlük rapor oluşturulurken bir hata oluştu: " & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Belirtilen bir tarihte aktif rezervasyonu olan ve check-in'i yapılmış tüm konukları getirir.
    ''' </summary>
    Private Function GetirGununKonaklayanlari(raporTarihi As Date) As List(Of RaporVerisi)
        ' One row per guest in Konaklayanlar, so a room with three guests yields three rows.
        ' Because of the inner joins, a checked-in reservation with no Konaklayanlar rows is left
        ' out.
        Dim veriler As New List(Of RaporVerisi)()
        ' Raporu sadece check-in yapılmış, aktif rezervasyonlar için çekiyoruz.
        Dim sql As String = "
            SELECT M.AdSoyad, M.Telefon, M.TcKimlik, R.GirisTarihi, R.CikisTarihi, O.OdaNumarasi, O.OdaAdi
            FROM Rezervasyonlar AS R
            INNER JOIN Konaklayanlar AS K ON R.RezId = K.RezId
            INNER JOIN Musteriler AS M ON K.MusteriId = M.MusteriId
            INNER JOIN Odalar AS O ON R.OdaId = O.OdaId
            WHERE R.Durum = 0
              AND R.CheckInYapildi = 1
              AND date(@tarih) >= date(R.GirisTarihi)
              AND date(@tarih) < date(R.CikisTarihi)
            ORDER BY O.OdaNumarasi, M.AdSoyad"

        ' The connection is disposed when the Using block ends, including when the query or a
        ' CDate conversion throws.
        Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand(sql, conn)
                ' Only the date part is sent, and the stored dates are cut to their day in SQL, so
                ' clock times are ignored. The half-open range above means a stay from
                ' 10.03 to 12.03 appears in the reports for the 10th and the 11th but not the
                ' 12th, the checkout day.
                cmd.Parameters.AddWithValue("@tarih", raporTarihi.Date)
                ' Rows arrive sorted by room number and then by guest name, and the daily report
                ' prints them in that order.
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Each row becomes one RaporVerisi. A guest who stays in two rooms at once
                    ' would appear once per room.
                    While reader.Read()
                        veriler.Add(New RaporVerisi With {
                            .AdSoyad = If(IsDBNull(reader("AdSoyad")), "", reader("AdSoyad").ToString()),
                            .Telefon = If(IsDBNull(reader("Telefon")), "", reader("Telefon").ToString()),
                            .TcKimlik = If(IsDBNull(reader("TcKimlik")), "", reader("TcKimlik").ToString()),
                            .GirisTarihi = If(IsDBNull(reader("GirisTarihi")), Nothing, CDate(reader("GirisTarihi"))),
                            .CikisTarihi = If(IsDBNull(reader("CikisTarihi")), Nothing, CDate(reader("CikisTarihi"))),
                            .OdaNumarasi = If(IsDBNull(reader("OdaNumarasi")), "", reader("OdaNumarasi").ToString()),
                            .OdaAdi = If(IsDBNull(reader("OdaAdi")), "", reader("OdaAdi").ToString())
                        })
                    End While
                End Using
            End Using
        End Using
        ' An empty list, never Nothing, when no checked-in stay covers the day.
        Return veriler
    End Function


    ''' <summary>
    ''' Disk counterpart of AktifKonaklamaDokumuOlustur_Hafiza: same guard, same data, same folio
    ''' layout.
    ''' </summary>
    Public Function AktifKonaklamaDokumuOlustur(rezId As Integer, odaNo As String, odaAdi As String, dosyaYolu As String) As (Success As Boolean, Message As String)
        If rezId <= 0 Then Return (False, "Geçerli bir rezervasyon gerekli.")
        Try
            ' Nothing means no reservation row joined to a customer was found for this id.
            Dim data As AktifRezervasyonRaporVerisi = GetirAktifRezervasyonVerisi(rezId, odaNo, odaAdi)
            If data Is Nothing Then Return (False, "Rapor verileri çekilirken bir sorun oluştu.")
            ' The file is opened only after the data has been loaded successfully.
            PdfOlustur_AktifRezervasyon_Diske(data, dosyaYolu)
            Return (True, "Hesap dökümü başarıyla oluşturuldu!")
        Catch ex As Exception
            Return (False, "Rapor oluşturulurken bir hata oluştu: " & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Disk counterpart of GenelMusteriRaporuOlustur_Hafiza, with the same zero-total rule for
    ''' refusing the report.
    ''' </summary>
    Public Function GenelMusteriRaporuOlustur(musteriId As Integer, dosyaYolu As String) As (Success As Boolean, Message As String)
        If musteriId <= 0 Then Return (False, "Geçerli bir müşteri gerekli.")

        Try
            ' The data is gathered in full before the path is touched.
            Dim data As GenelMusteriRaporVerisi = GetirGenelMusteriRaporVerisi(musteriId)
            ' The same refusal rule as the in-memory version: both totals being zero counts as no
            ' record, whatever the row counts.
            If data Is Nothing OrElse (data.ToplamOdaGeliri = 0 AndAlso data.ToplamEkstraSatisGeliri = 0) Then
                Return (False, "Bu müşteriye ait herhangi bir geçmiş harcama kaydı bulunamadı.")
            End If

            ' The file is written only when at least one total is non-zero.
            PdfOlustur_GenelMusteri_Diske(data, dosyaYolu)
            Return (True, "Genel müşteri raporu başarıyla oluşturuldu!")
        Catch ex As Exception
            Return (False, "Genel müşteri raporu oluşturulurken bir hata oluştu: " & ex.Message)
        End Try
    End Function

#End Region

#End Region

#Region "Private Fonksiyonlar (Veri Getirici)"


    ''' <summary>
    ''' Lists every guest linked to one reservation. There is no condition on Durum or check-in, so
    ''' the list is produced for a reservation in any state.
    ''' </summary>
    Private Function GetirKonaklayanlar(rezervasyonId As Integer) As List(Of RaporVerisi)
        Dim veriler As New List(Of RaporVerisi)()
        ' One connection serves the single query and is disposed at the end of the Using block.
        Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
            Dim sql As String = "
                SELECT M.AdSoyad, M.Telefon, M.TcKimlik, R.GirisTarihi, R.CikisTarihi, O.OdaNumarasi, O.OdaAdi
                FROM Konaklayanlar AS K
                INNER JOIN Musteriler AS M ON K.MusteriId = M.MusteriId
                INNER JOIN Rezervasyonlar AS R ON K.RezId = R.RezId
                INNER JOIN Odalar AS O ON R.OdaId = O.OdaId
                WHERE K.RezId = @rezId ORDER BY M.AdSoyad"
            Using cmd As New SQLiteCommand(sql, conn)
                ' The id is bound as a parameter, never concatenated into the SQL text.
                cmd.Parameters.AddWithValue("@rezId", rezervasyonId)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Rows come sorted by guest name. The inner joins drop a Konaklayanlar row
                    ' whose customer or room has no matching record.
                    While reader.Read()
                        veriler.Add(New RaporVerisi With {
                        .AdSoyad = If(IsDBNull(reader("AdSoyad")), "", reader("AdSoyad").ToString()),
                        .Telefon = If(IsDBNull(reader("Telefon")), "", reader("Telefon").ToString()),
                        .TcKimlik = If(IsDBNull(reader("TcKimlik")), "", reader("TcKimlik").ToString()),
                        .GirisTarihi = CDate(reader("GirisTarihi")),
                        .CikisTarihi = CDate(reader("CikisTarihi")),
                        .OdaNumarasi = If(IsDBNull(reader("OdaNumarasi")), "", reader("OdaNumarasi").ToString()),
                        .OdaAdi = If(IsDBNull(reader("OdaAdi")), "", reader("OdaAdi").ToString())
                    })
                    End While
                End Using
            End Using
        End Using
        ' Empty when the reservation has no guests. Both public callers turn that into a failure
        ' message.
        Return veriler
    End Function

    ''' <summary>
    ''' Lists one reservation's sales, matched on Satislar.RezId, oldest first. The folio and the
    ''' per-stay statement both use it.
    ''' </summary>
    Private Function GetirSatislar(rezervasyonId As Integer) As List(Of SatisRaporVerisi)
        Dim veriler As New List(Of SatisRaporVerisi)()
        Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
            ' The line total is computed in SQL from the unit price currently in Urunler times
            ' Adet, for example 2 × 35,00 = 70,00. Changing a product's price therefore changes
            ' the amount shown for every earlier sale of it in these reports.
            Dim sql As String = "SELECT S.SatisTarihi, U.UrunAdi, U.BirimFiyat, S.Adet, (U.BirimFiyat * S.Adet) AS ToplamTutar FROM Satislar S INNER JOIN Urunler U ON S.UrunId = U.UrunId WHERE S.RezId = @rezId ORDER BY S.SatisTarihi ASC"
            ' The inner join to Urunler leaves out any sale whose product row is missing.
            Using cmd As New SQLiteCommand(sql, conn)
                ' The reservation id is bound as a parameter.
                cmd.Parameters.AddWithValue("@rezId", rezervasyonId)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Each row's ToplamTutar is the SQL product of the current price and Adet, for
                    ' example 3 × 12,50 = 37,50.
                    While reader.Read()
                        veriler.Add(New SatisRaporVerisi With {
                        .SatisTarihi = CDate(reader("SatisTarihi")),
                        .UrunAdi = reader("UrunAdi").ToString(),
                        .BirimFiyat = Convert.ToDouble(reader("BirimFiyat")),
                        .Adet = Convert.ToInt32(reader("Adet")),
                        .ToplamTutar = Convert.ToDouble(reader("ToplamTutar"))
                    })
                    End While
                End Using
            End Using
        End Using
        ' An empty list when there are no sales. The folio then skips its sales section, and the
        ' statement reports no record.
        Return veriler
    End Function

    ''' <summary>
    ''' Loads one reservation's folio data by id. There is no condition on Durum, so open and closed
    ''' reservations are handled alike.
    ''' </summary>
    Private Function GetirAktifRezervasyonVerisi(rezId As Integer, odaNo As String, odaAdi As String) As AktifRezervasyonRaporVerisi
        ' The object is created before the query. When no row is found, Nothing is returned and
        ' this instance is discarded.
        Dim data As New AktifRezervasyonRaporVerisi()
        Using conn = VeriTabani.BaglantiAc()
            ' The inner join means a reservation whose customer row is missing returns no row and
            ' is treated like an unknown id.
            Dim sql = "SELECT r.GirisTarihi, r.CikisTarihi, r.OdaFiyati, m.AdSoyad FROM Rezervasyonlar r JOIN Musteriler m ON r.MusteriId = m.MusteriId WHERE r.RezId = @rezId"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@rezId", rezId)
                Using reader = cmd.ExecuteReader()
                    ' Only the first row is read. Any further row for the same id would be
                    ' ignored.
                    If reader.Read() Then
                        ' A NULL name gives "" because DBNull.ToString returns an empty string.
                        data.MusteriAdi = reader("AdSoyad").ToString()
                        data.GirisTarihi = CDate(reader("GirisTarihi"))
                        data.CikisTarihi = CDate(reader("CikisTarihi"))
                        ' A NULL OdaFiyati makes Convert.ToDecimal throw, and the public caller
                        ' returns the error text.
                        data.GecelikOdaFiyati = Convert.ToDecimal(reader("OdaFiyati"))
                        ' Room number and name come from the caller, not from the reservation row,
                        ' so they print exactly as passed.
                        data.OdaBilgisi = $"Oda: {odaNo} ({odaAdi})"
                        ' Nights are counted from the calendar days only, ignoring clock times. A
                        ' check-in at 10.03 14:00 and a check-out at 12.03 11:00 give 2. A
                        ' same-day or reversed range gives 0 or less and is billed as 1 night, so
                        ' at least one night is always charged.
                        data.KonaklamaSuresi = (data.CikisTarihi.Date - data.GirisTarihi.Date).Days
                        If data.KonaklamaSuresi <= 0 Then data.KonaklamaSuresi = 1
                        ' The room total is recomputed here as nights × the stored nightly price,
                        ' for example 3 × 750,00 = 2250,00. It is not read from any stored total.
                        data.ToplamOdaUcreti = data.KonaklamaSuresi * data.GecelikOdaFiyati
                    Else
                        ' No reservation with this id. Both public callers treat Nothing as a data
                        ' error and return a failure message.
                        Return Nothing
                    End If
                End Using
            End Using
            ' GetirSatislar opens its own connection through VeriTabani.BaglantiAc while this one
            ' is still open, and returns the sales in ascending time order.
            data.DetayliSatislar = GetirSatislar(rezId)
            ' Each sale's Double amount is converted to Decimal before summing. With no sales the
            ' sum is 0, and GenelToplam then equals the room total.
            data.ToplamEkstraSatisGeliri = data.DetayliSatislar.Sum(Function(s) CDec(s.ToplamTutar))
        End Using
        Return data
    End Function

    ''' <summary>
    ''' Gathers a customer's lifetime data in three steps on one connection: the name, the closed
    ''' stays with their collected amounts, then every sale under the customer id.
    ''' </summary>
    Private Function GetirGenelMusteriRaporVerisi(musteriId As Integer) As GenelMusteriRaporVerisi
        ' Returned in every path shown, so callers judge "no data" by the two totals, not by
        ' Nothing.
        Dim data As New GenelMusteriRaporVerisi()
        ' Both lists exist before any query, so a query that returns no rows still leaves an empty
        ' list for the PDF code's Any() calls.
        data.KonaklamaGecmisi = New List(Of KonaklamaGecmisiVerisi)()
        data.DetayliSatislar = New List(Of SatisRaporVerisi)()

        ' The three commands run one after another on the same connection, and each reader is
        ' disposed before the next command executes.
        Using conn = VeriTabani.BaglantiAc()
            ' 1. Müşteri Adını Çek
            Using cmd As New SQLiteCommand("SELECT AdSoyad FROM Musteriler WHERE MusteriId = @id", conn)
                cmd.Parameters.AddWithValue("@id", musteriId)
                ' ExecuteScalar returns Nothing when no customer has this id, and ?. keeps that as
                ' Nothing instead of throwing. The report then goes on only if stays or sales
                ' exist under the id.
                data.MusteriAdi = cmd.ExecuteScalar()?.ToString()
            End Using

            ' 2. Konaklama Geçmişini Çek
            Dim sqlOdalar = "SELECT r.GirisTarihi, r.CikisTarihi, o.OdaAdi, r.TahsilEdilenTutar FROM Rezervasyonlar r JOIN Odalar o ON r.OdaId = o.OdaId WHERE r.MusteriId = @id AND r.Durum IN (1, 3, 4) ORDER BY r.GirisTarihi DESC"
            ' Only closed reservations (Durum 1 from old data, 3 cleaned, 4 awaiting cleaning) are
            ' listed and counted. Their amount is
            ' TahsilEdilenTutar as stored, not nights × price as in the folio.
            Using cmd As New SQLiteCommand(sqlOdalar, conn)
                ' The same customer id is bound in each of the three commands.
                cmd.Parameters.AddWithValue("@id", musteriId)
                ' Rows arrive with the newest check-in first, and the history table keeps that
                ' order.
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        ' A NULL TahsilEdilenTutar makes Convert.ToDecimal throw. The public
                        ' caller turns that into a failure message, and no report is produced.
                        Dim tutar = Convert.ToDecimal(r("TahsilEdilenTutar"))
                        ' Dates are read with CDate, so a NULL check-in or check-out date throws
                        ' and no report is produced.
                        data.KonaklamaGecmisi.Add(New KonaklamaGecmisiVerisi With {
                        .GirisTarihi = CDate(r("GirisTarihi")),
                        .CikisTarihi = CDate(r("CikisTarihi")),
                        .OdaAdi = r("OdaAdi").ToString(),
                        .Tutar = tutar
                    })
                        ' The running total is built in Decimal from the same value stored in the
                        ' row. For stays of 1200,00 and 800,00 it ends at 2000,00.
                        data.ToplamOdaGeliri += tutar
                    End While
                End Using
            End Using
            ' The count is the number of rows read above, so it and ToplamOdaGeliri always
            ' describe the same set of stays.
            data.ToplamKonaklamaSayisi = data.KonaklamaGecmisi.Count

            ' 3. Ekstra Harcamaları Çek
            Dim sqlSatislar = "SELECT S.SatisTarihi, U.UrunAdi, U.BirimFiyat, S.Adet, (U.BirimFiyat * S.Adet) AS ToplamTutar FROM Satislar S INNER JOIN Urunler U ON S.UrunId = U.UrunId WHERE S.MusteriId = @id ORDER BY S.SatisTarihi DESC"
            ' Sales are matched on Satislar.MusteriId across all reservations, while the per-stay
            ' reports match on RezId. A sale counts here by the customer recorded on it, not by
            ' the reservation. Newest first, unlike GetirSatislar.
            Using cmd As New SQLiteCommand(sqlSatislar, conn)
                ' Bound to the customer id, not to a reservation, so sales from every stay are
                ' included.
                cmd.Parameters.AddWithValue("@id", musteriId)
                ' Rows arrive newest first, which is the order of the lifetime report's sales
                ' table.
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        ' Kept as Decimal for the running total but stored in the row as Double.
                        ' The summary total and the table rows both come from the same SQL value.
                        Dim tutar = Convert.ToDecimal(r("ToplamTutar"))
                        ' Each row is stored with its Double line total and the unit price read
                        ' from the join.
                        data.DetayliSatislar.Add(New SatisRaporVerisi With {
                        .SatisTarihi = CDate(r("SatisTarihi")),
                        .UrunAdi = r("UrunAdi").ToString(),
                        .BirimFiyat = Convert.ToDouble(r("BirimFiyat")),
                        .Adet = Convert.ToInt32(r("Adet")),
                        .ToplamTutar = Convert.ToDouble(tutar)
                    })
                        ' With sales of 70,00 and 37,50 the extras total becomes 107,50, and
                        ' GenelToplamGelir adds it to the room total.
                        data.ToplamEkstraSatisGeliri += tutar
                    End While
                End Using
            End Using
        End Using
        ' The summary, history and sales all come from this one object, so the printed figures are
        ' consistent with each other.
        Return data
    End Function
#End Region


#Region "Private Fonksiyonlar (Diske Kayıt Eden)"

    ''' <summary>
    ''' Writes the lifetime report body into a document the caller has already opened. The caller
    ''' must close it afterwards, and only the PDF wrappers call it.
    ''' </summary>
    Private Sub PdfOlustur_GenelMusteri_Icerik(data As GenelMusteriRaporVerisi, document As Document, writer As PdfWriter)
        ' Identity-H encoding lets Unicode text, including Turkish letters such as ğ, ş and İ, be
        ' written with this TrueType font. The font is loaded from the user's fonts folder on
        ' every call. If that file is missing, CreateFont throws and the public caller returns the
        ' error text.
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        ' Sizes in points: 16 bold title, 10 italic subtitles, 12 bold section headings, 9 bold
        ' table headers, 8 table text, and 9 bold for the grand total.
        Dim fontBaslik As New Font(bf, 16, Font.BOLD)
        Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
        Dim fontBaslik2 As New Font(bf, 12, Font.BOLD)
        Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
        Dim fontToplam As New Font(bf, 9, Font.BOLD)
        document.Add(New Paragraph("Genel Müşteri Harcama Raporu", fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
        ' The customer name from Musteriler is printed as the centered subtitle.
        document.Add(New Paragraph(data.MusteriAdi, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 15})
        ' DateAndTime.Now is the local machine time when the PDF is built, so two runs over the
        ' same data differ only in this line.
        Dim tarihSaat = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
        document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 25})
        document.Add(New Paragraph("Genel Özet", fontBaslik2) With {.SpacingAfter = 10})
        ' Qualified with its namespace to name the iTextSharp list element rather than the generic
        ' List(Of T).
        Dim ozetListesi = New iTextSharp.text.List()
        ' An empty list symbol removes the bullets, so the summary lines print as plain text.
        ozetListesi.SetListSymbol("")
        ' The count is printed followed by "kez". A customer with only sales shows 0 here.
        ozetListesi.Add(New ListItem($"Toplam Konaklama Sayısı: {data.ToplamKonaklamaSayisi} kez", fontTabloIcerik))
        ' C2 uses the current culture's currency symbol and separators.
        ozetListesi.Add(New ListItem($"Toplam Konaklama Harcaması: {data.ToplamOdaGeliri:C2}", fontTabloIcerik))
        ozetListesi.Add(New ListItem($"Toplam Ekstra Harcamalar: {data.ToplamEkstraSatisGeliri:C2}", fontTabloIcerik))
        ' Wrapped in a Phrase with the bold total font so the grand total stands out from the
        ' normal summary lines.
        ozetListesi.Add(New ListItem(New Phrase($"Genel Toplam Harcama: {data.GenelToplamGelir:C2}", fontToplam)))
        document.Add(ozetListesi)
        ' Each section is skipped when its list is empty. A customer with sales but no closed
        ' stays gets the summary and the sales table only.
        If data.KonaklamaGecmisi.Any() Then
            document.Add(New Paragraph("Konaklama Geçmişi", fontBaslik2) With {.SpacingBefore = 15, .SpacingAfter = 10})
            ' Four relative column widths, 25/25/35/15, spread across the full page width.
            Dim odaTablosu As New PdfPTable(4) With {.WidthPercentage = 100}
            odaTablosu.SetWidths({25.0F, 25.0F, 35.0F, 15.0F})
            ' Header cells get a light gray background, and the amount header is right-aligned to
            ' sit over its column.
            odaTablosu.AddCell(New PdfPCell(New Phrase("Giriş Tarihi", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
            odaTablosu.AddCell(New PdfPCell(New Phrase("Çıkış Tarihi", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
            odaTablosu.AddCell(New PdfPCell(New Phrase("Oda", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
            odaTablosu.AddCell(New PdfPCell(New Phrase("Tutar", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_RIGHT})
            ' One row per closed stay, newest first as loaded.
            For Each k In data.KonaklamaGecmisi
                ' ToShortDateString follows the machine's culture, unlike the fixed dd.MM.yyyy
                ' used in the other tables.
                odaTablosu.AddCell(New Phrase(k.GirisTarihi.ToShortDateString(), fontTabloIcerik))
                odaTablosu.AddCell(New Phrase(k.CikisTarihi.ToShortDateString(), fontTabloIcerik))
                odaTablosu.AddCell(New Phrase(k.OdaAdi, fontTabloIcerik))
                ' Amounts are right-aligned so their decimal places line up down the column.
                odaTablosu.AddCell(New PdfPCell(New Phrase(k.Tutar.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
            Next
            document.Add(odaTablosu)
        End If
        ' This section is skipped when there are no sales.
        If data.DetayliSatislar.Any() Then
            document.Add(New Paragraph("Ekstra Harcama Detayları", fontBaslik2) With {.SpacingBefore = 15, .SpacingAfter = 10})
            ' The shared sales table builds its own fonts and prints dates with a two-digit year.
            Dim satisTablosu = PdfOlustur_GetSatisTablosu(data.DetayliSatislar)
            document.Add(satisTablosu)
        End If
    End Sub

    ''' <summary>
    ''' Builds the lifetime report in memory and returns the finished PDF bytes.
    ''' </summary>
    Private Function PdfOlustur_GenelMusteri_Hafiza(data As GenelMusteriRaporVerisi) As Byte()
        ' Portrait A4 with margins of 25 points left and right and 30 points top and bottom.
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using memStream As New System.IO.MemoryStream()
            ' GetInstance attaches the writer to the document. It must come before Open, or
            ' nothing is written to the stream.
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, memStream)
            ' Open must precede every Add. Content added to an unopened document throws.
            document.Open()
            PdfOlustur_GenelMusteri_Icerik(data, document, writer)
            ' Close the document before reading the stream: closing writes the end of the PDF, and
            ' ToArray taken earlier would return an incomplete file. ToArray still works after the
            ' MemoryStream itself has been closed.
            document.Close()
            ' The writer is closed after the document, as in every two-step wrapper here.
            writer.Close()
            Return memStream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Disk version of the lifetime report, with the same page size, margins and content as the
    ''' in-memory one.
    ''' </summary>
    Private Sub PdfOlustur_GenelMusteri_Diske(data As GenelMusteriRaporVerisi, dosyaYolu As String)
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        ' FileMode.Create replaces any existing file at this path. If writing fails midway, the
        ' partially written file stays there.
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            ' The writer streams directly into the file as content is added.
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()
            ' An exception here leaves the Using block, which disposes the file stream.
            PdfOlustur_GenelMusteri_Icerik(data, document, writer)
            document.Close()
            ' The document is closed first, which finishes the PDF, and the writer is closed after
            ' it.
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the folio body into an open document: header lines, room charges, optional sales,
    ''' then the grand total.
    ''' </summary>
    Private Sub PdfOlustur_AktifRezervasyon_Icerik(data As AktifRezervasyonRaporVerisi, document As Document, writer As PdfWriter)
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontBaslik As New Font(bf, 16, Font.BOLD)
        Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
        Dim fontBaslik2 As New Font(bf, 12, Font.BOLD)
        Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
        Dim fontToplam As New Font(bf, 9, Font.BOLD)
        ' Title, customer, room and stay dates are centered one after another. Only the stay dates
        ' line and the timestamp add spacing below.
        document.Add(New Paragraph("Hesap Dökümü (Folio)", fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
        document.Add(New Paragraph(data.MusteriAdi, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER})
        document.Add(New Paragraph(data.OdaBilgisi, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER})
        ' Both stay dates print as dd.MM.yyyy whatever the machine culture, with times dropped.
        document.Add(New Paragraph($"Konaklama Tarihleri: {data.GirisTarihi:dd.MM.yyyy} - {data.CikisTarihi:dd.MM.yyyy}", fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 25})
        Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
        document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 25})
        document.Add(New Paragraph("Konaklama Ücretleri", fontBaslik2) With {.SpacingAfter = 10})
        ' Two columns, 85/15: description and amount.
        Dim odaTablosu As New PdfPTable(2) With {.WidthPercentage = 100}
        odaTablosu.SetWidths({85.0F, 15.0F})
        odaTablosu.AddCell(New PdfPCell(New Phrase("Açıklama", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .Padding = 5})
        odaTablosu.AddCell(New PdfPCell(New Phrase("Tutar", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5})
        ' The description shows the nights and the nightly price, for example "2 Gece x" followed
        ' by 900,00 in the currency format, with 1800,00 in the amount cell.
        Dim gecelikAciklama As String = $"Konaklama Süresi: {data.KonaklamaSuresi} Gece x {data.GecelikOdaFiyati:C2}"
        odaTablosu.AddCell(New PdfPCell(New Phrase(gecelikAciklama, fontTabloIcerik)) With {.Padding = 5})
        ' Prints the stored ToplamOdaUcreti rather than recomputing it from the two numbers shown
        ' in the description.
        odaTablosu.AddCell(New PdfPCell(New Phrase(data.ToplamOdaUcreti.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5})
        document.Add(odaTablosu)
        ' With no sales the section and its heading are left out, and the grand total equals the
        ' room total.
        If data.DetayliSatislar.Any() Then
            document.Add(New Paragraph("Ekstra Harcamalar", fontBaslik2) With {.SpacingBefore = 15, .SpacingAfter = 10})
            Dim satisTablosu As PdfPTable = PdfOlustur_GetSatisTablosu(data.DetayliSatislar)
            document.Add(satisTablosu)
        End If
        ' The total row reuses the 85/15 widths so its amount lines up under the room table's
        ' amount column.
        Dim toplamTablosu As New PdfPTable(2) With {.WidthPercentage = 100}
        toplamTablosu.SetWidths({85.0F, 15.0F})
        ' Only the top border is drawn, giving a single rule above the grand total.
        toplamTablosu.AddCell(New PdfPCell(New Phrase("GENEL TOPLAM:", fontToplam)) With {.Border = iTextSharp.text.Rectangle.TOP_BORDER, .HorizontalAlignment = Element.ALIGN_RIGHT, .PaddingTop = 10})
        ' GenelToplam is computed on read as room total + extras total.
        toplamTablosu.AddCell(New PdfPCell(New Phrase(data.GenelToplam.ToString("C2"), fontToplam)) With {.Border = iTextSharp.text.Rectangle.TOP_BORDER, .HorizontalAlignment = Element.ALIGN_RIGHT, .PaddingTop = 10})
        document.Add(toplamTablosu)
    End Sub

    ''' <summary>
    ''' Builds the folio in memory. Its portrait A4 page and margins are the same as the disk
    ''' version's.
    ''' </summary>
    Private Function PdfOlustur_AktifRezervasyon_Hafiza(data As AktifRezervasyonRaporVerisi) As Byte()
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using memStream As New System.IO.MemoryStream()
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, memStream)
            document.Open()
            PdfOlustur_AktifRezervasyon_Icerik(data, document, writer)
            ' The document is closed before the bytes are taken, so the PDF is complete.
            document.Close()
            writer.Close()
            ' The bytes are a copy of the stream's contents, so they stay valid after the Using
            ' block.
            Return memStream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Disk version of the folio, with the same content method and page setup.
    ''' </summary>
    Private Sub PdfOlustur_AktifRezervasyon_Diske(data As AktifRezervasyonRaporVerisi, dosyaYolu As String)
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        ' Creates or overwrites the file at dosyaYolu.
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()
            ' An exception from the content code leaves the Using block, and the stream is
            ' disposed.
            PdfOlustur_AktifRezervasyon_Icerik(data, document, writer)
            document.Close()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the per-stay sales statement, made of the title, the customer and room line, the
    ''' timestamp and a five-column table ending in a grand-total row.
    ''' </summary>
    Private Sub PdfOlustur_MusteriSatis_Icerik(veriler As List(Of SatisRaporVerisi), raporBasligi As String, musteriAdi As String, odaNo As String, odaAdi As String, document As Document, writer As PdfWriter)
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontBaslik As New Font(bf, 16, Font.BOLD)
        Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
        Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
        Dim fontToplam As New Font(bf, 9, Font.BOLD)
        ' The title comes in from the caller. Both public callers pass the same fixed text.
        document.Add(New Paragraph(raporBasligi, fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
        ' Printed as "Müşteri: name | Oda: number (name)" from the caller's values.
        Dim musteriVeOda = $"Müşteri: {musteriAdi} | Oda: {odaNo} ({odaAdi})"
        document.Add(New Paragraph(musteriVeOda, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
        Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
        document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
        ' Five columns across the full page width, which the header, the data rows and the total
        ' row must each fill.
        Dim tablo As New PdfPTable(5) With {.WidthPercentage = 100}
        ' Five widths for five columns. SetWidths throws if the counts differ, and every data row
        ' must add exactly five cells.
        tablo.SetWidths({25.0F, 40.0F, 15.0F, 15.0F, 15.0F})
        ' Header cells are centered, both horizontally and vertically, on a light gray background
        ' with 5 points of padding.
        Dim basliklar = New String() {"Satış Tarihi", "Ürün Adı", "Adet", "Birim Fiyat", "Toplam Tutar"}
        For Each baslikText As String In basliklar
            Dim hucre As New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER, .VerticalAlignment = Element.ALIGN_MIDDLE, .Padding = 5}
            tablo.AddCell(hucre)
        Next
        ' Summed from the unrounded Double amounts. Each row and the total are rounded to two
        ' decimals only when printed.
        Dim genelToplam As Double = 0
        ' Rows keep the ascending time order from GetirSatislar.
        For Each satis As SatisRaporVerisi In veriler
            ' The date and time print as dd.MM.yyyy HH:mm, independent of culture.
            tablo.AddCell(New Phrase(satis.SatisTarihi.ToString("dd.MM.yyyy HH:mm"), fontTabloIcerik))
            tablo.AddCell(New Phrase(satis.UrunAdi, fontTabloIcerik))
            tablo.AddCell(New PdfPCell(New Phrase(satis.Adet.ToString(), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
            tablo.AddCell(New PdfPCell(New Phrase(satis.BirimFiyat.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
            tablo.AddCell(New PdfPCell(New Phrase(satis.ToplamTutar.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
            ' Two sales of 70,00 and 20,00 give 90,00 in the total row.
            genelToplam += satis.ToplamTutar
        Next
        ' Colspan 4 plus the total cell fills the five columns. A row left short is not drawn by
        ' PdfPTable.
        Dim toplamBaslikHucre As New PdfPCell(New Phrase("GENEL TOPLAM", fontToplam)) With {.Colspan = 4, .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5, .VerticalAlignment = Element.ALIGN_MIDDLE}
        ' The label spans the first four columns, so the sum lands under the line-total column.
        tablo.AddCell(toplamBaslikHucre)
        Dim toplamHucre As New PdfPCell(New Phrase(genelToplam.ToString("C2"), fontToplam)) With {.HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5, .VerticalAlignment = Element.ALIGN_MIDDLE}
        ' Added last, so the total row is the table's final row.
        tablo.AddCell(toplamHucre)
        ' The table is added to the document only after every row has been appended.
        document.Add(tablo)
    End Sub

    ''' <summary>
    ''' Builds the per-stay sales statement in memory on portrait A4.
    ''' </summary>
    Private Function PdfOlustur_MusteriSatis_Hafiza(veriler As List(Of SatisRaporVerisi), raporBasligi As String, musteriAdi As String, odaNo As String, odaAdi As String) As Byte()
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using memStream As New System.IO.MemoryStream()
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, memStream)
            document.Open()
            ' The customer and room values pass straight through to the content method.
            PdfOlustur_MusteriSatis_Icerik(veriler, raporBasligi, musteriAdi, odaNo, odaAdi, document, writer)
            document.Close()
            writer.Close()
            Return memStream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Disk version of the sales statement. Note the parameter order: dosyaYolu comes second,
    ''' before the title.
    ''' </summary>
    Private Sub PdfOlustur_MusteriSatis_Diske(veriler As List(Of SatisRaporVerisi), dosyaYolu As String, raporBasligi As String, musteriAdi As String, odaNo As String, odaAdi As String)
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()
            ' The content is the same as the in-memory version's.
            PdfOlustur_MusteriSatis_Icerik(veriler, raporBasligi, musteriAdi, odaNo, odaAdi, document, writer)
            document.Close()
            writer.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Writes the room guest list body: the title, the timestamp and a five-column guest table.
    ''' </summary>
    Private Sub PdfOlustur_KonaklayanListesi_Icerik(veriler As List(Of RaporVerisi), raporBasligi As String, document As Document, writer As PdfWriter)
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontBaslik As New Font(bf, 16, Font.BOLD)
        Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
        Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
        document.Add(New Paragraph(raporBasligi, fontBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
        Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
        document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
        ' Five columns, 30/20/20/15/15, with the name column widest.
        Dim tabloKonaklayanlar As New PdfPTable(5) With {.WidthPercentage = 100}
        tabloKonaklayanlar.SetWidths({30.0F, 20.0F, 20.0F, 15.0F, 15.0F})
        ' There is no room column. The room is named in the title, which the caller builds from
        ' its own parameters.
        Dim basliklar = New String() {"Ad Soyad", "Telefon", "T.C. Kimlik No", "Giriş Tarihi", "Çıkış Tarihi"}
        For Each baslikText As String In basliklar
            Dim hucre As New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER, .VerticalAlignment = Element.ALIGN_MIDDLE, .Padding = 5}
            tabloKonaklayanlar.AddCell(hucre)
        Next
        ' One row per guest in the name order of GetirKonaklayanlar. Every row shows the same
        ' reservation dates.
        For Each konaklayan In veriler
            tabloKonaklayanlar.AddCell(New Phrase(konaklayan.AdSoyad, fontTabloIcerik))
            tabloKonaklayanlar.AddCell(New Phrase(konaklayan.Telefon, fontTabloIcerik))
            tabloKonaklayanlar.AddCell(New Phrase(konaklayan.TcKimlik, fontTabloIcerik))
            ' The dates are centered and printed as dd.MM.yyyy.
            tabloKonaklayanlar.AddCell(New PdfPCell(New Phrase(konaklayan.GirisTarihi.ToString("dd.MM.yyyy"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
            tabloKonaklayanlar.AddCell(New PdfPCell(New Phrase(konaklayan.CikisTarihi.ToString("dd.MM.yyyy"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
        Next
        document.Add(tabloKonaklayanlar)
    End Sub

    ''' <summary>
    ''' Builds the guest list in memory.
    ''' </summary>
    Private Function PdfOlustur_KonaklayanListesi_Hafiza(veriler As List(Of RaporVerisi), raporBasligi As String) As Byte()
        ' Landscape A4 gives the five-column guest table room for names and id numbers.
        Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
        ' The stream lives only inside this method. The returned array is its copy.
        Using memStream As New System.IO.MemoryStream()
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, memStream)
            document.Open()
            PdfOlustur_KonaklayanListesi_Icerik(veriler, raporBasligi, document, writer)
            document.Close()
            writer.Close()
            Return memStream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Disk version of the guest list, on the same landscape page.
    ''' </summary>
    Private Sub PdfOlustur_KonaklayanListesi_Diske(veriler As List(Of RaporVerisi), dosyaYolu As String, raporBasligi As String)
        Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            ' The writer must be attached before Open.
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()
            ' The content comes from the shared guest-list method, so the disk and in-memory
            ' outputs look the same.
            PdfOlustur_KonaklayanListesi_Icerik(veriler, raporBasligi, document, writer)
            document.Close()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the same guest list layout as PdfOlustur_KonaklayanListesi_Icerik in a single method,
    ''' straight to dosyaYolu.
    ''' </summary>
    Private Sub PdfOlustur_KonaklayanListesi(veriler As List(Of RaporVerisi), dosyaYolu As String, raporBasligi As String)
        ' Landscape A4 with the same margins as the guest-list wrappers.
        Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()

            ' The font is loaded after Open. A missing font file throws inside the Using block,
            ' and the file stream is disposed.
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
            Dim fontBaslik As New Font(bf, 16, Font.BOLD)
            Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
            Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
            Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)

            ' The title comes first, with 20 points of spacing below.
            document.Add(New Paragraph(raporBasligi, fontBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
            Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
            document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})

            ' Same 30/20/20/15/15 widths as the shared guest-list layout.
            Dim tabloKonaklayanlar As New PdfPTable(5) With {.WidthPercentage = 100}
            tabloKonaklayanlar.SetWidths({30.0F, 20.0F, 20.0F, 15.0F, 15.0F})

            Dim basliklar = New String() {"Ad Soyad", "Telefon", "T.C. Kimlik No", "Giriş Tarihi", "Çıkış Tarihi"}
            For Each baslikText As String In basliklar
                Dim hucre As New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {
                    .BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER, .VerticalAlignment = Element.ALIGN_MIDDLE, .Padding = 5
                }
                tabloKonaklayanlar.AddCell(hucre)
            Next

            ' Rows are appended in the order of the list passed in.
            For Each konaklayan In veriler
                tabloKonaklayanlar.AddCell(New Phrase(konaklayan.AdSoyad, fontTabloIcerik))
                tabloKonaklayanlar.AddCell(New Phrase(konaklayan.Telefon, fontTabloIcerik))
                tabloKonaklayanlar.AddCell(New Phrase(konaklayan.TcKimlik, fontTabloIcerik))
                tabloKonaklayanlar.AddCell(New PdfPCell(New Phrase(konaklayan.GirisTarihi.ToString("dd.MM.yyyy"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
                tabloKonaklayanlar.AddCell(New PdfPCell(New Phrase(konaklayan.CikisTarihi.ToString("dd.MM.yyyy"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
            Next

            document.Add(tabloKonaklayanlar)
            ' Closing the document writes the end of the PDF before the file stream is disposed by
            ' End Using.
            document.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the same sales layout as PdfOlustur_MusteriSatis_Icerik in a single method, straight
    ''' to dosyaYolu.
    ''' </summary>
    Private Sub PdfOlustur_MusteriSatis(veriler As List(Of SatisRaporVerisi), dosyaYolu As String, raporBasligi As String, musteriAdi As String, odaNo As String, odaAdi As String)
        ' Portrait A4, matching the two-step sales statement wrappers.
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        ' FileMode.Create replaces any existing file at the path.
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()

            ' The font is loaded after the document has been opened.
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
            Dim fontBaslik As New Font(bf, 16, Font.BOLD)
            Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
            Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
            Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
            Dim fontToplam As New Font(bf, 9, Font.BOLD)

            document.Add(New Paragraph(raporBasligi, fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
            ' The customer and room line is built from the parameters.
            Dim musteriVeOda = $"Müşteri: {musteriAdi} | Oda: {odaNo} ({odaAdi})"
            document.Add(New Paragraph(musteriVeOda, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
            Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
            document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})

            Dim tablo As New PdfPTable(5) With {.WidthPercentage = 100}
            ' The widths 25/40/15/15/15 match the shared sales statement layout.
            tablo.SetWidths({25.0F, 40.0F, 15.0F, 15.0F, 15.0F})

            Dim basliklar = New String() {"Satış Tarihi", "Ürün Adı", "Adet", "Birim Fiyat", "Toplam Tutar"}
            For Each baslikText As String In basliklar
                Dim hucre As New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER, .VerticalAlignment = Element.ALIGN_MIDDLE, .Padding = 5}
                tablo.AddCell(hucre)
            Next

            ' The sum is accumulated in Double while the rows are drawn.
            Dim genelToplam As Double = 0
            For Each satis As SatisRaporVerisi In veriler
                tablo.AddCell(New Phrase(satis.SatisTarihi.ToString("dd.MM.yyyy HH:mm"), fontTabloIcerik))
                tablo.AddCell(New Phrase(satis.UrunAdi, fontTabloIcerik))
                tablo.AddCell(New PdfPCell(New Phrase(satis.Adet.ToString(), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
                tablo.AddCell(New PdfPCell(New Phrase(satis.BirimFiyat.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
                tablo.AddCell(New PdfPCell(New Phrase(satis.ToplamTutar.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
                ' For sales of 37,50 and 12,50 the total row shows 50,00.
                genelToplam += satis.ToplamTutar
            Next

            ' The label spans four columns, so the sum sits under the line totals.
            Dim toplamBaslikHucre As New PdfPCell(New Phrase("GENEL TOPLAM", fontToplam)) With {
                .Colspan = 4, .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5, .VerticalAlignment = Element.ALIGN_MIDDLE
            }
            tablo.AddCell(toplamBaslikHucre)
            Dim toplamHucre As New PdfPCell(New Phrase(genelToplam.ToString("C2"), fontToplam)) With {
                .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5, .VerticalAlignment = Element.ALIGN_MIDDLE
            }
            tablo.AddCell(toplamHucre)

            document.Add(tablo)
            ' Closing the document writes the PDF trailer before End Using disposes the stream.
            document.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Same sales layout, but the customer and room line comes from the instance fields
    ''' _musteriAdi, _odaNo and _odaAdi instead of parameters.
    ''' </summary>
    Private Sub PdfOlustur_MusteriSatis(veriler As List(Of SatisRaporVerisi), dosyaYolu As String, raporBasligi As String)
        ' Same page setup as the other sales-statement writers.
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()

            ' The font is loaded once per call, like in every other PDF method here.
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
            Dim fontBaslik As New Font(bf, 16, Font.BOLD)
            Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
            Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
            Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
            Dim fontToplam As New Font(bf, 9, Font.BOLD)

            document.Add(New Paragraph(raporBasligi, fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
            ' The fields are read at call time. If they are Nothing or empty, that part of the
            ' line prints blank.
            Dim musteriVeOda = $"Müşteri: {_musteriAdi} | Oda: {_odaNo} ({_odaAdi})"
            document.Add(New Paragraph(musteriVeOda, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})
            Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
            document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})

            Dim tablo As New PdfPTable(5) With {.WidthPercentage = 100}
            ' Five widths for the five cells each row adds.
            tablo.SetWidths({25.0F, 40.0F, 15.0F, 15.0F, 15.0F})

            Dim basliklar = New String() {"Satış Tarihi", "Ürün Adı", "Adet", "Birim Fiyat", "Toplam Tutar"}
            For Each baslikText As String In basliklar
                Dim hucre As New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {
                    .BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER, .VerticalAlignment = Element.ALIGN_MIDDLE, .Padding = 5
                }
                tablo.AddCell(hucre)
            Next

            ' Double running total, formatted only at print time.
            Dim genelToplam As Double = 0
            For Each satis As SatisRaporVerisi In veriler
                tablo.AddCell(New Phrase(satis.SatisTarihi.ToString("dd.MM.yyyy HH:mm"), fontTabloIcerik))
                tablo.AddCell(New Phrase(satis.UrunAdi, fontTabloIcerik))
                tablo.AddCell(New PdfPCell(New Phrase(satis.Adet.ToString(), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
                tablo.AddCell(New PdfPCell(New Phrase(satis.BirimFiyat.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
                tablo.AddCell(New PdfPCell(New Phrase(satis.ToplamTutar.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
                ' Accumulates the unrounded line totals, as the other sales writers do.
                genelToplam += satis.ToplamTutar
            Next

            ' The four-column label plus the single total cell completes the final row.
            Dim toplamBaslikHucre As New PdfPCell(New Phrase("GENEL TOPLAM", fontToplam)) With {
                .Colspan = 4, .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5, .VerticalAlignment = Element.ALIGN_MIDDLE
            }
            tablo.AddCell(toplamBaslikHucre)
            Dim toplamHucre As New PdfPCell(New Phrase(genelToplam.ToString("C2"), fontToplam)) With {
                .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5, .VerticalAlignment = Element.ALIGN_MIDDLE
            }
            tablo.AddCell(toplamHucre)

            document.Add(tablo)
            ' The document is closed before the stream is disposed.
            document.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Unlike the other reports, this one prints no output timestamp and uses slightly larger fonts
    ''' (10 and 9 pt).
    ''' </summary>
    Private Sub PdfOlustur_GunlukRapor_Icerik(veriler As List(Of RaporVerisi), raporBasligi As String, document As Document, writer As PdfWriter)
        ' The font sizes are 16 for the title, 10 bold for headers and 9 for the rows, one step
        ' larger than in the other table reports.
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontBaslik As New Font(bf, 16, Font.BOLD)
        Dim fontTabloBaslik As New Font(bf, 10, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 9, Font.NORMAL)

        ' The title is the only text above the table. There is no subtitle or timestamp.
        Dim baslik As New Paragraph(raporBasligi, fontBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20}
        document.Add(baslik)

        ' Six columns, one more than the guest list, because rooms from many reservations appear
        ' together.
        Dim tablo As New PdfPTable(6) With {.WidthPercentage = 100}
        ' Six widths for six columns, summing to 100.
        tablo.SetWidths({20.0F, 25.0F, 15.0F, 15.0F, 12.5F, 12.5F})

        ' Header cells are centered on light gray with 5 points of padding.
        Dim basliklar() As String = {"Oda", "Ad Soyad", "Telefon", "T.C. Kimlik No", "Giriş Tarihi", "Çıkış Tarihi"}
        For Each baslikText As String In basliklar
            Dim hucre As New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {
                .BackgroundColor = BaseColor.LightGray,
                .HorizontalAlignment = Element.ALIGN_CENTER,
                .VerticalAlignment = Element.ALIGN_MIDDLE,
                .Padding = 5
            }
            tablo.AddCell(hucre)
        Next

        ' Rows keep the query's order, by room number and then by guest name.
        For Each satir In veriler
            ' The room shows as number and name in one cell, for example "101 - Suite".
            tablo.AddCell(New Phrase($"{satir.OdaNumarasi} - {satir.OdaAdi}", fontTabloIcerik))
            tablo.AddCell(New Phrase(satir.AdSoyad, fontTabloIcerik))
            tablo.AddCell(New Phrase(satir.Telefon, fontTabloIcerik))
            tablo.AddCell(New Phrase(satir.TcKimlik, fontTabloIcerik))
            ' The dates print as dd.MM.yyyy in default left-aligned cells, unlike the centered
            ' dates in the guest list.
            tablo.AddCell(New Phrase(satir.GirisTarihi.ToString("dd.MM.yyyy"), fontTabloIcerik))
            tablo.AddCell(New Phrase(satir.CikisTarihi.ToString("dd.MM.yyyy"), fontTabloIcerik))
        Next
        ' The whole table is added at once after all the rows have been built.
        document.Add(tablo)
    End Sub


    ''' <summary>
    ''' Writes the same folio layout as PdfOlustur_AktifRezervasyon_Icerik in a single method,
    ''' straight to dosyaYolu.
    ''' </summary>
    Private Sub PdfOlustur_AktifRezervasyon(data As AktifRezervasyonRaporVerisi, dosyaYolu As String)
        ' Portrait A4 with the folio's usual margins.
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()
            ' Fonts are loaded after Open, and the sizes match the two-step folio content.
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
            Dim fontBaslik As New Font(bf, 16, Font.BOLD)
            Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
            Dim fontBaslik2 As New Font(bf, 12, Font.BOLD)
            Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
            Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
            Dim fontToplam As New Font(bf, 9, Font.BOLD)
            document.Add(New Paragraph("Hesap Dökümü (Folio)", fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
            document.Add(New Paragraph(data.MusteriAdi, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER})
            document.Add(New Paragraph(data.OdaBilgisi, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER})
            ' The stay dates print as dd.MM.yyyy with times dropped.
            document.Add(New Paragraph($"Konaklama Tarihleri: {data.GirisTarihi:dd.MM.yyyy} - {data.CikisTarihi:dd.MM.yyyy}", fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 25})
            Dim tarihSaat As String = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
            document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 25})
            document.Add(New Paragraph("Konaklama Ücretleri", fontBaslik2) With {.SpacingAfter = 10})
            Dim odaTablosu As New PdfPTable(2) With {.WidthPercentage = 100}
            odaTablosu.SetWidths({85.0F, 15.0F})
            odaTablosu.AddCell(New PdfPCell(New Phrase("Açıklama", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .Padding = 5})
            odaTablosu.AddCell(New PdfPCell(New Phrase("Tutar", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5})
            ' Shows nights × nightly price, for example "1 Gece x" and the price for a same-day
            ' stay billed as one night.
            Dim gecelikAciklama As String = $"Konaklama Süresi: {data.KonaklamaSuresi} Gece x {data.GecelikOdaFiyati:C2}"
            odaTablosu.AddCell(New PdfPCell(New Phrase(gecelikAciklama, fontTabloIcerik)) With {.Padding = 5})
            odaTablosu.AddCell(New PdfPCell(New Phrase(data.ToplamOdaUcreti.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT, .Padding = 5})
            document.Add(odaTablosu)
            ' Sales go through the shared table, the same as in the two-step folio.
            If data.DetayliSatislar.Any() Then
                document.Add(New Paragraph("Ekstra Harcamalar", fontBaslik2) With {.SpacingBefore = 15, .SpacingAfter = 10})
                Dim satisTablosu As PdfPTable = PdfOlustur_GetSatisTablosu(data.DetayliSatislar)
                document.Add(satisTablosu)
            End If
            ' An 85/15 total row that aligns with the room table's amount column.
            Dim toplamTablosu As New PdfPTable(2) With {.WidthPercentage = 100}
            toplamTablosu.SetWidths({85.0F, 15.0F})
            toplamTablosu.AddCell(New PdfPCell(New Phrase("GENEL TOPLAM:", fontToplam)) With {.Border = iTextSharp.text.Rectangle.TOP_BORDER, .HorizontalAlignment = Element.ALIGN_RIGHT, .PaddingTop = 10})
            toplamTablosu.AddCell(New PdfPCell(New Phrase(data.GenelToplam.ToString("C2"), fontToplam)) With {.Border = iTextSharp.text.Rectangle.TOP_BORDER, .HorizontalAlignment = Element.ALIGN_RIGHT, .PaddingTop = 10})
            document.Add(toplamTablosu)
            ' Closing the document completes the file before End Using.
            document.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the same lifetime report layout as PdfOlustur_GenelMusteri_Icerik in a single method,
    ''' straight to dosyaYolu.
    ''' </summary>
    Private Sub PdfOlustur_GenelMusteri(data As GenelMusteriRaporVerisi, dosyaYolu As String)
        ' Portrait A4, the same setup as the lifetime report wrappers.
        Dim document As New Document(PageSize.A4, 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()

            ' The font is read from the fonts folder after the document is opened.
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
            Dim fontBaslik As New Font(bf, 16, Font.BOLD)
            Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
            Dim fontBaslik2 As New Font(bf, 12, Font.BOLD)
            Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
            Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)
            Dim fontToplam As New Font(bf, 9, Font.BOLD)

            document.Add(New Paragraph("Genel Müşteri Harcama Raporu", fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
            ' The customer name is centered under the title.
            document.Add(New Paragraph(data.MusteriAdi, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 15})
            Dim tarihSaat = $"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}"
            document.Add(New Paragraph(tarihSaat, fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 25})

            ' Genel Özet Bölümü
            document.Add(New Paragraph("Genel Özet", fontBaslik2) With {.SpacingAfter = 10})
            ' The empty list symbol leaves the summary lines unbulleted.
            Dim ozetListesi = New iTextSharp.text.List()
            ozetListesi.SetListSymbol("")
            ' The same four summary lines as the shared content method.
            ozetListesi.Add(New ListItem($"Toplam Konaklama Sayısı: {data.ToplamKonaklamaSayisi} kez", fontTabloIcerik))
            ozetListesi.Add(New ListItem($"Toplam Konaklama Harcaması: {data.ToplamOdaGeliri:C2}", fontTabloIcerik))
            ozetListesi.Add(New ListItem($"Toplam Ekstra Harcamalar: {data.ToplamEkstraSatisGeliri:C2}", fontTabloIcerik))
            ' The grand total is bold, through a Phrase with fontToplam.
            ozetListesi.Add(New ListItem(New Phrase($"Genel Toplam Harcama: {data.GenelToplamGelir:C2}", fontToplam)))
            document.Add(ozetListesi)

            ' Konaklama Geçmişi Bölümü
            If data.KonaklamaGecmisi.Any() Then
                ' The heading and table appear only when there are closed stays.
                document.Add(New Paragraph("Konaklama Geçmişi", fontBaslik2) With {.SpacingBefore = 15, .SpacingAfter = 10})
                Dim odaTablosu As New PdfPTable(4) With {.WidthPercentage = 100}
                odaTablosu.SetWidths({25.0F, 25.0F, 35.0F, 15.0F})
                odaTablosu.AddCell(New PdfPCell(New Phrase("Giriş Tarihi", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
                odaTablosu.AddCell(New PdfPCell(New Phrase("Çıkış Tarihi", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
                odaTablosu.AddCell(New PdfPCell(New Phrase("Oda", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
                odaTablosu.AddCell(New PdfPCell(New Phrase("Tutar", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_RIGHT})

                ' Dates use ToShortDateString, so their format follows the machine culture.
                For Each k In data.KonaklamaGecmisi
                    odaTablosu.AddCell(New Phrase(k.GirisTarihi.ToShortDateString(), fontTabloIcerik))
                    odaTablosu.AddCell(New Phrase(k.CikisTarihi.ToShortDateString(), fontTabloIcerik))
                    odaTablosu.AddCell(New Phrase(k.OdaAdi, fontTabloIcerik))
                    odaTablosu.AddCell(New PdfPCell(New Phrase(k.Tutar.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
                Next
                document.Add(odaTablosu)
            End If

            ' Ekstra Harcamalar Bölümü
            If data.DetayliSatislar.Any() Then
                ' The heading and shared sales table appear only when sales exist.
                document.Add(New Paragraph("Ekstra Harcama Detayları", fontBaslik2) With {.SpacingBefore = 15, .SpacingAfter = 10})
                Dim satisTablosu = PdfOlustur_GetSatisTablosu(data.DetayliSatislar)
                document.Add(satisTablosu)
            End If

            ' Closing the document finishes the PDF before the stream is disposed.
            document.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Shared by the folio and the lifetime report. It builds its own fonts, so it needs nothing
    ''' from the caller but the rows. Dates print with a two-digit year.
    ''' </summary>
    Private Function PdfOlustur_GetSatisTablosu(veriler As List(Of SatisRaporVerisi)) As PdfPTable
        ' Creates its own font objects, so callers need not pass theirs. The font file is read
        ' again on each call.
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)

        ' Five columns, 20/45/10/12.5/12.5, with the product name widest.
        Dim satisTablosu As New PdfPTable(5) With {.WidthPercentage = 100}
        satisTablosu.SetWidths({20.0F, 45.0F, 10.0F, 12.5F, 12.5F})
        ' Header cells have a gray background and no extra padding. Only Adet is centered, and the
        ' price columns are right-aligned.
        satisTablosu.AddCell(New PdfPCell(New Phrase("Tarih", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
        satisTablosu.AddCell(New PdfPCell(New Phrase("Ürün Adı", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray})
        satisTablosu.AddCell(New PdfPCell(New Phrase("Adet", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER})
        satisTablosu.AddCell(New PdfPCell(New Phrase("Fiyat", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_RIGHT})
        satisTablosu.AddCell(New PdfPCell(New Phrase("Tutar", fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_RIGHT})
        ' Rows are appended in the list's order: ascending in the folio, newest first in the
        ' lifetime report.
        For Each satis In veriler
            ' A two-digit year keeps the narrow date column on one line.
            satisTablosu.AddCell(New Phrase(satis.SatisTarihi.ToString("dd.MM.yy HH:mm"), fontTabloIcerik))
            satisTablosu.AddCell(New Phrase(satis.UrunAdi, fontTabloIcerik))
            satisTablosu.AddCell(New PdfPCell(New Phrase(satis.Adet.ToString(), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
            satisTablosu.AddCell(New PdfPCell(New Phrase(satis.BirimFiyat.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
            ' The line total shows the SQL price × Adet value, formatted to two decimals in the
            ' current culture.
            satisTablosu.AddCell(New PdfPCell(New Phrase(satis.ToplamTutar.ToString("C2"), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
        Next
        ' The table is returned unattached. Each caller adds it under its own section heading.
        Return satisTablosu
    End Function

    ''' <summary>
    ''' Writes the daily report to disk on landscape A4.
    ''' </summary>
    Private Sub PdfOlustur_GunlukRapor_Diske(veriler As List(Of RaporVerisi), dosyaYolu As String, raporBasligi As String)
        Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Create)
            ' The writer is attached before the document is opened.
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
            document.Open()
            ' The content comes from the shared daily-report method, so the disk and in-memory
            ' outputs match.
            PdfOlustur_GunlukRapor_Icerik(veriler, raporBasligi, document, writer)
            document.Close()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Builds the daily report in memory and returns its bytes.
    ''' </summary>
    Private Function PdfOlustur_GunlukRapor_Hafiza(veriler As List(Of RaporVerisi), raporBasligi As String) As Byte()
        ' Landscape, like the room guest list, to fit the six-column table.
        Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
        Using memStream As New System.IO.MemoryStream()
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, memStream)
            document.Open()
            ' A font or iText error here propagates to the public caller's Catch.
            PdfOlustur_GunlukRapor_Icerik(veriler, raporBasligi, document, writer)
            document.Close()
            writer.Close()
            ' Called after document.Close, so the returned bytes hold the complete PDF.
            Return memStream.ToArray()
        End Using
    End Function
#End Region


End Class
