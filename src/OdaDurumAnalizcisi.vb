' Restricts a WinForms control to Turkish-formatted decimal input and works out a room's status
' for a given day from reservations stored in SQLite. NumericTextBoxHandler hooks a control's
' KeyPress, Validating and Validated events: keystrokes are filtered, Validating parses the text
' and stores the number, and Validated rewrites the text in tr-TR format from that stored number.
' OdaDurumAnalizcisi.AnalizEt reads the room's reservations that matter on that day and picks one
' status by a fixed priority. It returns the result as an OdaDurumDetaylari, and runs a second
' query when that status comes out empty. OdaBilgisi holds a room's id, number and name for
' display.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Data.SQLite

Public Class NAudioHelpers

End Class

''' <summary>
''' Stays attached to one control and keeps the last parsed number, so callers read Value instead of
''' parsing Text again.
''' </summary>
Public Class NumericTextBoxHandler
    Private WithEvents TargetControl As Control
    Private ErrorProvider As ErrorProvider
    ''' <summary>
    ''' When True, one ₺ may be typed and OnValidated formats with the tr-TR currency pattern (C2)
    ''' instead of N2.
    ''' </summary>
    Private AllowCurrencySymbol As Boolean

    ' Kontrolün son geçerli değeri
    Private lastValidValue As Decimal = 0

    ' Yapıcı metot
    Public Sub New(targetControl As Control, errorProvider As ErrorProvider, Optional allowCurrencySymbol As Boolean = True)
        ' In the forms designer the constructor returns at once, so no handlers are attached and
        ' Value stays 0.
        If System.ComponentModel.LicenseManager.UsageMode = LicenseUsageMode.Designtime Then Return

        Me.TargetControl = targetControl
        Me.ErrorProvider = errorProvider
        Me.AllowCurrencySymbol = allowCurrencySymbol

        ' Olay işleyicilerini bağla
        AddHandler targetControl.KeyPress, AddressOf OnKeyPress
        ' WinForms raises Validated only when Validating was not cancelled, so OnValidated formats
        ' the value that OnValidating has just stored.
        AddHandler targetControl.Validating, AddressOf OnValidating
        AddHandler targetControl.Validated, AddressOf OnValidated
    End Sub

    ' KeyPress Olayı - Yalnızca sayı, virgül ve varsa ₺ kabul et
    Private Sub OnKeyPress(sender As Object, e As KeyPressEventArgs)
        ' A key passes if it is a control key or a digit. It also passes if it is the tr-TR
        ' decimal separator (a comma) and the text has none yet, or if it is ₺, allowed, and not
        ' yet present. Anything else is blocked, including a minus sign or a period. A second
        ' comma typed into "12,5" is dropped. The check looks at the whole text, not the
        ' selection. Pasted text raises no KeyPress, so OnValidating's parse is what catches it.
        Dim currentText As String = TargetControl.Text
        Dim decimalSeparator As String = New CultureInfo("tr-TR").NumberFormat.NumberDecimalSeparator

        ' Sayı tuşlarını kabul et
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            ' Ondalık ayırıcıyı kontrol et
            If e.KeyChar.ToString() <> decimalSeparator OrElse currentText.Contains(decimalSeparator) Then
                ' Tek bir ₺ sembolüne izin ver
                If Not (AllowCurrencySymbol AndAlso e.KeyChar = "₺" AndAlso Not currentText.Contains("₺")) Then
                    e.Handled = True ' Diğer tuşları engelle
                End If
            End If
        End If
    End Sub

    ' Validating Olayı - Yalnızca bir kez parse et
    Private Sub OnValidating(sender As Object, e As CancelEventArgs)
        ' Clearing first makes an earlier error disappear as soon as the text is valid or empty.
        ErrorProvider.SetError(TargetControl, "") ' Hata mesajını temizle

        ' Boşsa varsayılanı ayarla
        If String.IsNullOrWhiteSpace(TargetControl.Text) Then
            ' Empty text counts as a valid zero with no error, and OnValidated then writes the
            ' zero placeholder.
            lastValidValue = 0
            Return
        End If

        ' Sayıya çevir
        Dim parsedValue As Decimal
        ' Parsing uses tr-TR, like the formatting, after removing ₺ and spaces. "12,5 ₺"
        ' gives 12.5.
        If Decimal.TryParse(TargetControl.Text.Replace("₺", "").Trim(), NumberStyles.Number, New CultureInfo("tr-TR"), parsedValue) Then
            ' NumberStyles.Number also accepts the thousands dot that OnValidated writes, so
            ' "1.234,50" parses back to 1234.50 when the control is validated again.
            lastValidValue = parsedValue ' Geçerli değeri kaydet
        Else
            ErrorProvider.SetError(TargetControl, "Lütfen geçerli bir sayısal değer girin.")
            ' Cancelling keeps focus in the control and skips OnValidated, so the bad text stays
            ' for correction and lastValidValue keeps its earlier value.
            e.Cancel = True ' Focus kaybetmeyi iptal et
        End If
    End Sub

    ' Validated Olayı - Formatlamayı ve lastValidValue'yu güncelleştir
    Private Sub OnValidated(sender As Object, e As EventArgs)
        ' Boş değeri kontrol et ve varsayılanı formatla
        If String.IsNullOrWhiteSpace(TargetControl.Text) Then
            ' Empty text gets a literal zero string instead of a formatted lastValidValue, which
            ' OnValidating has just set to 0 anyway.
            TargetControl.Text = If(AllowCurrencySymbol, "0,00 ₺", "0,00")
        Else
            ' For example, 1234.5 becomes "1.234,50" with N2, and C2 shows the same digits with
            ' the tr-TR currency symbol. Both show two decimals, so "12,567" is displayed as
            ' "12,57" while Value stays 12.567 until the rounded text is validated again.
            TargetControl.Text = If(AllowCurrencySymbol,
                                lastValidValue.ToString("C2", New CultureInfo("tr-TR")),
                                lastValidValue.ToString("N2", New CultureInfo("tr-TR")))
        End If
    End Sub

    ' Dış dünya için değer okuma
    Public ReadOnly Property Value As Decimal
        Get
            ' Reflects the last successful validation, not the current Text, and is 0 before any
            ' validation.
            Return lastValidValue
        End Get
    End Property
End Class

Public Class OdaBilgisi
    Public Property OdaId As Integer
    Public Property OdaNumarasi As String
    Public Property OdaAdi As String

    Public Overrides Function ToString() As String
        ' A room with number "101" and name "Deniz" gives "101 - Deniz".
        Return $"{OdaNumarasi} - {OdaAdi}"
    End Function
End Class

Public Class OdaDurumAnalizcisi

    ' Odanın günlük durumunu analiz edip detaylarını döndürür
    Public Function AnalizEt(odaId As Integer, tarih As DateTime) As OdaDurumDetaylari
        ' Only the calendar day counts: the time part of tarih is dropped, and the day is passed
        ' to SQLite as yyyy-MM-dd so date() can compare it.
        Dim bugun As Date = tarih.Date
        Dim gunlukRezervasyonlar As New List(Of GunlukRezervasyonAksiyonu)

        Try
            Using conn = VeriTabani.BaglantiAc()
                ' Veritabanı sorgusu, ayrılanların odasını "Dolu" göstermez.
                Dim sorgu As String = "SELECT R.RezId, M.AdSoyad, R.GirisTarihi, R.CikisTarihi, R.CheckInYapildi, R.Durum, R.YetiskinSayisi, R.CocukSayisi, R.BebekSayisi FROM Rezervasyonlar R INNER JOIN Musteriler M ON R.MusteriId = M.MusteriId WHERE R.OdaId = @odaId AND ( (R.Durum = @aktifDurum AND ((date(R.GirisTarihi) = date(@bugun)) OR (date(R.CikisTarihi) = date(@bugun)) OR (date(R.GirisTarihi) < date(@bugun) AND date(R.CikisTarihi) > date(@bugun)))) OR (R.Durum = @temizlikDurum) )"

                ' The query returns Aktif reservations that arrive on, leave on, or span this day.
                ' It also returns every TemizlikBekleniyor reservation for the room, whatever its
                ' dates.
                Using cmd As New SQLiteCommand(sorgu, conn)
                    cmd.Parameters.AddWithValue("@odaId", odaId)
                    cmd.Parameters.AddWithValue("@bugun", bugun.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@aktifDurum", CInt(RezervasyonDurumu.Aktif))
                    cmd.Parameters.AddWithValue("@temizlikDurum", CInt(RezervasyonDurumu.TemizlikBekleniyor))

                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            gunlukRezervasyonlar.Add(New GunlukRezervasyonAksiyonu With {
                                .RezId = CInt(reader("RezId")),
                                .MusteriAdi = reader("AdSoyad").ToString(),
                                .GirisTarihi = CDate(reader("GirisTarihi")),
                                .CikisTarihi = CDate(reader("CikisTarihi")),
                                .CheckInYapildi = Convert.ToBoolean(reader("CheckInYapildi")),
                                .Durum = CType(CInt(reader("Durum")), RezervasyonDurumu),
                                .YetiskinSayisi = CInt(reader("YetiskinSayisi")),
                                .CocukSayisi = CInt(reader("CocukSayisi")),
                                .BebekSayisi = CInt(reader("BebekSayisi"))
                            })
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("OdaDurumAnalizcisi Veritabanı Hatası: " & ex.Message)
            ' Any query or conversion error, including a null date in CDate, ends here. Nothing
            ' tells the callers that the room's status is unknown, so it is not shown as empty.
            Return Nothing
        End Try

        ' --- ANA DURUM İŞ MANTIĞI ---
        Dim sonuc As New OdaDurumDetaylari()
        ' cikan matches any returned status leaving today, so it can be an active stay or one
        ' already awaiting cleaning. giren and suAnkiMisafir need Aktif. When several rows match,
        ' FirstOrDefault takes the first in query order.
        Dim cikan As GunlukRezervasyonAksiyonu = gunlukRezervasyonlar.FirstOrDefault(Function(r) r.CikisTarihi.Date = bugun)
        Dim giren As GunlukRezervasyonAksiyonu = gunlukRezervasyonlar.FirstOrDefault(Function(r) r.GirisTarihi.Date = bugun AndAlso r.Durum = RezervasyonDurumu.Aktif)
        Dim suAnkiMisafir As GunlukRezervasyonAksiyonu = gunlukRezervasyonlar.FirstOrDefault(Function(r) r.GirisTarihi.Date < bugun AndAlso r.CikisTarihi.Date > bugun AndAlso r.Durum = RezervasyonDurumu.Aktif)
        ' Sorting by checkout descending picks the most recently departed reservation that awaits
        ' cleaning.
        Dim temizleyecek As GunlukRezervasyonAksiyonu = gunlukRezervasyonlar.OrderByDescending(Function(r) r.CikisTarihi).FirstOrDefault(Function(r) r.Durum = RezervasyonDurumu.TemizlikBekleniyor)

        ' The branches run in priority order: turnover, leaving, awaiting cleaning, arriving,
        ' staying, empty. A reservation that arrives and leaves the same day is both cikan and
        ' giren, so the RezId check sends it to the leaving branch.
        If cikan IsNot Nothing AndAlso giren IsNot Nothing AndAlso cikan.RezId <> giren.RezId Then
            ' Once the departing guest's room awaits cleaning, only the arriving reservation is
            ' shown, as occupied or awaiting arrival.
            If cikan.Durum = RezervasyonDurumu.TemizlikBekleniyor Then
                sonuc.AnaDurum = If(giren.CheckInYapildi, Form1.OdaDurumu.Dolu, Form1.OdaDurumu.GirisBekleniyor)
                sonuc.MusteriAdi = giren.MusteriAdi
                sonuc.GirisTarihi = giren.GirisTarihi
                sonuc.CikisTarihi = giren.CikisTarihi
                sonuc.RezId = giren.RezId
                sonuc.CheckInYapildi = giren.CheckInYapildi
                sonuc.YetiskinSayisi = giren.YetiskinSayisi
                sonuc.CocukSayisi = giren.CocukSayisi
                sonuc.BebekSayisi = giren.BebekSayisi
            Else
                ' While the departing stay is still active, the result names both guests, as in "A
                ' ➔ B", and runs from giren's arrival to cikan's departure. It carries the
                ' departing reservation's id and guest counts.
                sonuc.AnaDurum = Form1.OdaDurumu.DevirGunu
                sonuc.MusteriAdi = $"{cikan.MusteriAdi} ➔ {giren.MusteriAdi}"
                sonuc.GirisTarihi = giren.GirisTarihi
                sonuc.CikisTarihi = cikan.CikisTarihi
                sonuc.RezId = cikan.RezId
                sonuc.CheckInYapildi = cikan.CheckInYapildi
                sonuc.YetiskinSayisi = cikan.YetiskinSayisi
                sonuc.CocukSayisi = cikan.CocukSayisi
                sonuc.BebekSayisi = cikan.BebekSayisi
            End If
            ' These are set in both turnover cases, so the departing reservation stays reachable
            ' even when the arriving one is shown. Other branches leave them 0 or Nothing.
            sonuc.CikanRezId = cikan.RezId
            sonuc.CikanMusteriAdi = cikan.MusteriAdi
            sonuc.GirenMusteriAdi = giren.MusteriAdi
        ElseIf cikan IsNot Nothing Then
            ' Departing today: awaiting cleaning means CikisBekleniyor, still active means
            ' HesapKapanmamis.
            sonuc.AnaDurum = If(cikan.Durum = RezervasyonDurumu.TemizlikBekleniyor, Form1.OdaDurumu.CikisBekleniyor, Form1.OdaDurumu.HesapKapanmamis)
            sonuc.MusteriAdi = cikan.MusteriAdi
            sonuc.GirisTarihi = cikan.GirisTarihi
            sonuc.CikisTarihi = cikan.CikisTarihi
            sonuc.RezId = cikan.RezId
            sonuc.CheckInYapildi = cikan.CheckInYapildi
            sonuc.YetiskinSayisi = cikan.YetiskinSayisi
            sonuc.CocukSayisi = cikan.CocukSayisi
            sonuc.BebekSayisi = cikan.BebekSayisi
        ElseIf temizleyecek IsNot Nothing Then
            ' This branch runs only when nothing leaves today, so this reservation awaiting
            ' cleaning left on another day. It outranks today's arrival, which is then not shown.
            sonuc.AnaDurum = Form1.OdaDurumu.Temizlenecek
            sonuc.MusteriAdi = temizleyecek.MusteriAdi
            sonuc.GirisTarihi = temizleyecek.GirisTarihi
            sonuc.CikisTarihi = temizleyecek.CikisTarihi
            sonuc.RezId = temizleyecek.RezId
            sonuc.CheckInYapildi = temizleyecek.CheckInYapildi
            sonuc.YetiskinSayisi = temizleyecek.YetiskinSayisi
            sonuc.CocukSayisi = temizleyecek.CocukSayisi
            sonuc.BebekSayisi = temizleyecek.BebekSayisi
        ElseIf giren IsNot Nothing Then
            ' CheckInYapildi separates an arrival that is already in the room from one still
            ' expected.
            sonuc.AnaDurum = If(giren.CheckInYapildi, Form1.OdaDurumu.Dolu, Form1.OdaDurumu.GirisBekleniyor)
            sonuc.MusteriAdi = giren.MusteriAdi
            sonuc.GirisTarihi = giren.GirisTarihi
            sonuc.CikisTarihi = giren.CikisTarihi
            sonuc.RezId = giren.RezId
            sonuc.CheckInYapildi = giren.CheckInYapildi
            sonuc.YetiskinSayisi = giren.YetiskinSayisi
            sonuc.CocukSayisi = giren.CocukSayisi
            sonuc.BebekSayisi = giren.BebekSayisi
        ElseIf suAnkiMisafir IsNot Nothing Then
            sonuc.AnaDurum = Form1.OdaDurumu.Dolu
            sonuc.MusteriAdi = suAnkiMisafir.MusteriAdi
            sonuc.GirisTarihi = suAnkiMisafir.GirisTarihi
            sonuc.CikisTarihi = suAnkiMisafir.CikisTarihi
            sonuc.RezId = suAnkiMisafir.RezId
            sonuc.CheckInYapildi = suAnkiMisafir.CheckInYapildi
            sonuc.YetiskinSayisi = suAnkiMisafir.YetiskinSayisi
            sonuc.CocukSayisi = suAnkiMisafir.CocukSayisi
            sonuc.BebekSayisi = suAnkiMisafir.BebekSayisi
        Else
            ' GirisTarihi and CikisTarihi stay Nothing in this branch.
            sonuc.AnaDurum = Form1.OdaDurumu.Bos
            sonuc.MusteriAdi = String.Empty
            sonuc.RezId = 0
            sonuc.CheckInYapildi = False
            sonuc.YetiskinSayisi = 0
            sonuc.CocukSayisi = 0
            sonuc.BebekSayisi = 0
        End If

        ' "Hesap Kapanmamış" durumu için veritabanı kontrolü
        If sonuc.AnaDurum = Form1.OdaDurumu.Bos Then
            ' An empty room is checked once more for an Aktif reservation whose checkout day is
            ' already past. The latest such one turns the status into HesapKapanmamis, using that
            ' reservation's details.
            Try
                Using conn = VeriTabani.BaglantiAc()
                    ' Sorgu R.GirisTarihi ve kişi sayılarını da seçer.
                    Dim sorgu As String = "SELECT R.RezId, M.AdSoyad, R.CikisTarihi, R.CheckInYapildi, R.GirisTarihi, R.YetiskinSayisi, R.CocukSayisi, R.BebekSayisi FROM Rezervasyonlar R JOIN Musteriler M ON R.MusteriId = M.MusteriId WHERE R.OdaId = @odaId AND date(R.CikisTarihi) < date(@bugun) AND R.Durum = @aktifDurum ORDER BY R.CikisTarihi DESC LIMIT 1"
                    Using cmd As New SQLiteCommand(sorgu, conn)
                        cmd.Parameters.AddWithValue("@odaId", odaId)
                        cmd.Parameters.AddWithValue("@bugun", bugun.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@aktifDurum", CInt(RezervasyonDurumu.Aktif))

                        Using reader = cmd.ExecuteReader()
                            If reader.Read() Then
                                sonuc.AnaDurum = Form1.OdaDurumu.HesapKapanmamis
                                sonuc.RezId = CInt(reader("RezId"))
                                sonuc.MusteriAdi = reader("AdSoyad").ToString()
                                sonuc.CikisTarihi = CDate(reader("CikisTarihi"))
                                ' Veritabanından gelen bilgileri nesneye ata
                                sonuc.GirisTarihi = CDate(reader("GirisTarihi"))
                                sonuc.CheckInYapildi = Convert.ToBoolean(reader("CheckInYapildi"))
                                sonuc.YetiskinSayisi = CInt(reader("YetiskinSayisi"))
                                sonuc.CocukSayisi = CInt(reader("CocukSayisi"))
                                sonuc.BebekSayisi = CInt(reader("BebekSayisi"))
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                ' A failure here is only logged, and the result is still returned with status Bos
                ' rather than Nothing.
                Console.WriteLine("Unutulmuş rezervasyon kontrolü sırasında hata: " & ex.Message)
            End Try
        End If

        Return sonuc
    End Function

    ' Analiz sonucunu döndürmek için kullanılan basit bir sınıf
    Public Class OdaDurumDetaylari
        ''' <summary>
        ''' AnalizEt fills the status, guest name, dates, ids and counts, but never sets
        ''' DurumAciklamasi, Renk or Ikon.
        ''' </summary>
        Public Property AnaDurum As Form1.OdaDurumu
        Public Property DurumAciklamasi As String ' Örn: "Devir Günü", "Dolu - Yarın Ayrılacak" vb.
        Public Property MusteriAdi As String
        ''' <summary>
        ''' Nullable so the empty status can leave the dates unset.
        ''' </summary>
        Public Property CikisTarihi As Date?
        Public Property CheckInYapildi As Boolean
        Public Property Renk As Color
        Public Property Ikon As Image
        Public Property RezId As Integer
        Public Property GirisTarihi As Date?
        ''' <summary>
        ''' CikanRezId, CikanMusteriAdi and GirenMusteriAdi are filled only on turnover days.
        ''' </summary>
        Public Property CikanRezId As Integer
        Public Property CikanMusteriAdi As String
        Public Property GirenMusteriAdi As String

        Public Property YetiskinSayisi As Integer
        Public Property CocukSayisi As Integer
        Public Property BebekSayisi As Integer

    End Class
    ' Dahili olarak kullanılacak yardımcı sınıf
    Private Class GunlukRezervasyonAksiyonu
        ''' <summary>
        ''' Holds one row of AnalizEt's first query, used only by its status rules.
        ''' </summary>
        Public Property RezId As Integer
        Public Property MusteriAdi As String
        Public Property GirisTarihi As Date
        Public Property CikisTarihi As Date
        Public Property CheckInYapildi As Boolean
        Public Property Durum As RezervasyonDurumu

        Public Property YetiskinSayisi As Integer
        Public Property CocukSayisi As Integer
        Public Property BebekSayisi As Integer
    End Class

End Class
