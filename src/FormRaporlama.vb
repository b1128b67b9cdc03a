' Builds hotel revenue reports from a SQLite database: a yearly month-by-month line chart that
' compares lodging, extra sales and restaurant income with the previous year's total, and four
' date-range reports shown in dgvRapor and GunaChart, which can be exported to PDF. Button clicks
' and form load start worker methods through Task.Run. Each worker opens its own connection,
' builds its data away from the UI thread, then hands drawing back to the UI thread with
' Me.Invoke. The workers do not read the date pickers. BtnRaporla_Click copies the pickers into
' _raporBaslangic and _raporBitis before starting a worker, and the workers read those fields.
' _raporYili picks the chart year, and _raporYenidenCalistir queues one more report run when the
' year changes while a report is still running.
Imports Guna.Charts.WinForms
Imports System.Data.SQLite
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Globalization

Public Class FormRaporlama

    ' Grafik yılını takip etmek için üye değişkeni
    Private _raporYili As Integer
    ' Çalışan raporun tarih aralığı (rapor başlarken okunur)
    Private _raporBaslangic As Date
    ''' <summary>
    ''' Inclusive last day of the report range. Queries turn it into an exclusive bound one day
    ''' later, so the whole day counts.
    ''' </summary>
    Private _raporBitis As Date
    ' Rapor sürerken istenen yeniden çalıştırma
    Private _raporYenidenCalistir As Boolean

#Region "Olay Yöneticileri (Event Handlers)"

    ''' <summary>
    ''' Runs from form load after ToolTipYoneticisi.Yukle, so the tips are already loaded when they
    ''' are applied to the form's controls. If the tooltip component is absent, nothing is
    ''' configured.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Me.Guna2HtmlToolTip1 IsNot Nothing Then
            Me.Guna2HtmlToolTip1.AllowLinksHandling = True
            Me.Guna2HtmlToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info

            ' İpuçlarını forma uygula
            ToolTipYoneticisi.IpuclariniUygula(Me, Me.Guna2HtmlToolTip1)
        End If
    End Sub

#Region "Temizlenmiş Etiket Ortalama Metodu"
    ' Bu metot, paneller içindeki etiketleri ortalamaktadır.
    Private Sub OrtalaEtiketler()
        ' Konaklayan Geliri
        lblOdaGeliri.Left = (PanelKonaklayan.Width - lblOdaGeliri.Width) \ 2
        ' Together with the line above, this centres the label in its panel using integer
        ' division. With a 200×60 panel and a 90×20 label, Left becomes 55 and Top becomes 20.
        ' BtnRaporla_Click calls this again after writing the amounts, because a label's width can
        ' change with its text.
        lblOdaGeliri.Top = (PanelKonaklayan.Height - lblOdaGeliri.Height) \ 2

        ' Satış Geliri
        lblSatisGeliri.Left = (PanelSatis.Width - lblSatisGeliri.Width) \ 2
        lblSatisGeliri.Top = (PanelSatis.Height - lblSatisGeliri.Height) \ 2

        ' Toplam Gelir
        lblToplamGelir.Left = (PanelToplam.Width - lblToplamGelir.Width) \ 2
        lblToplamGelir.Top = (PanelToplam.Height - lblToplamGelir.Height) \ 2
    End Sub

#End Region

    ''' <summary>
    ''' There is no lower limit, so the user can step back to any year. Each step starts a fresh
    ''' background refresh for the new year.
    ''' </summary>
    Private Sub btnGrafikOncekiYil_Click(sender As Object, e As EventArgs) Handles btnGrafikOncekiYil.Click
        _raporYili -= 1
        YillikGrafigiYenile()
    End Sub

    Private Sub btnGrafikSonrakiYil_Click(sender As Object, e As EventArgs) Handles btnGrafikSonrakiYil.Click
        ' Stops the chart from moving past the current year. YillikGrafigiYenile also disables
        ' this button once a refresh for the current year finishes.
        If _raporYili < Date.Today.Year Then
            _raporYili += 1
            YillikGrafigiYenile()
        End If
    End Sub

#End Region

#Region "Grafik Metotları - Yıllık Analiz"

    ' YILLIK GRAFİK FONKSİYONU
    ' Bu metot hem Konaklamayı, hem Ekstra Satışı hem de Restoranı ayrı ayrı hesaplıyor
    ' ve grafiğe toplam ile geçen yılın toplamıyla birlikte yansıtıyor.
    Private Sub YillikAylikGelirGrafigi_Async(ByVal yil As Integer)
        ' Runs on a thread-pool thread started by YillikGrafigiYenile, so it must not touch
        ' controls until the Me.Invoke block. It makes six queries on one connection: three for
        ' the chosen year and three reused for the year before.
        Try
            Dim oncekiYil As Integer = yil - 1

            ' --- Veri Sözlükleri ---
            Dim mevcutYilKonaklamaVerisi As New Dictionary(Of Integer, Double)()
            Dim mevcutYilSatisVerisi As New Dictionary(Of Integer, Double)()
            Dim mevcutYilRestoranVerisi As New Dictionary(Of Integer, Double)()
            Dim oncekiYilToplamVerisi As New Dictionary(Of Integer, Double)()

            ' Every month starts at 0, so a month with no matching rows still plots as zero. The
            ' drawing loop can then read keys 1 to 12 without a missing-key error.
            For ay As Integer = 1 To 12
                mevcutYilKonaklamaVerisi.Add(ay, 0)
                mevcutYilSatisVerisi.Add(ay, 0)
                mevcutYilRestoranVerisi.Add(ay, 0)
                oncekiYilToplamVerisi.Add(ay, 0)
            Next

            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()

                ' --- SORGULAMA VE VERİLERİ DOLDURMA (Her Şey Ayrı Sorgulanıyor) ---

                ' 1. Mevcut Yıl Konaklama Gelirleri (Rezervasyonlar tablosundan)
                Dim reservationQuery As String = "SELECT strftime('%m', CikisTarihi) AS Ay, SUM(TahsilEdilenTutar) AS Tutar " &
                                                     "FROM Rezervasyonlar " &
                                                     "WHERE strftime('%Y', CikisTarihi) = @Yil AND TahsilEdilenTutar > 0 " &
                                                     "GROUP BY Ay"
                Using cmd As New SQLiteCommand(reservationQuery, baglanti)
                    ' The year is bound as text so it compares equal to the text that
                    ' strftime('%Y', ...) returns in SQLite.
                    cmd.Parameters.AddWithValue("@Yil", yil.ToString())
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            ' strftime('%m') gives a zero-padded month such as "03", which CInt
                            ' turns into 3 to match the dictionary keys. The ContainsKey guard
                            ' ignores any value outside 1–12.
                            Dim ay As Integer = CInt(reader("Ay"))
                            If mevcutYilKonaklamaVerisi.ContainsKey(ay) Then mevcutYilKonaklamaVerisi(ay) = Convert.ToDouble(reader("Tutar"))
                        End While
                    End Using
                End Using

                ' 2. Mevcut Yıl Ekstra Satışlar (Satislar ve Urunler tablolarından)
                Dim storeQuery As String = "SELECT strftime('%m', S.SatisTarihi) AS Ay, SUM(S.Adet * U.BirimFiyat) AS Tutar " &
                                               "FROM Satislar S " &
                                               "JOIN Urunler U ON S.UrunId = U.UrunId " &
                                               "WHERE strftime('%Y', S.SatisTarihi) = @Yil " &
                                               "GROUP BY Ay"
                ' The sales amount is quantity times the unit price currently stored in Urunler,
                ' summed per month of SatisTarihi.
                Using cmd As New SQLiteCommand(storeQuery, baglanti)
                    cmd.Parameters.AddWithValue("@Yil", yil.ToString())
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim ay As Integer = CInt(reader("Ay"))
                            If mevcutYilSatisVerisi.ContainsKey(ay) Then mevcutYilSatisVerisi(ay) = Convert.ToDouble(reader("Tutar"))
                        End While
                    End Using
                End Using

                ' 3. Mevcut Yıl Restoran Gelirleri (Adisyonlar tablosundan)
                Dim restorantQuery As String = "SELECT strftime('%m', KapanisTarihi) AS Ay, SUM(ToplamTutar) AS Tutar " &
                                                 "FROM Adisyonlar " &
                                                 "WHERE Durum='KAPALI' AND strftime('%Y', KapanisTarihi) = @Yil " &
                                                 "GROUP BY Ay"
                ' Only checks with Durum 'KAPALI' count, and they are placed in the month of
                ' KapanisTarihi.
                Using cmd As New SQLiteCommand(restorantQuery, baglanti)
                    cmd.Parameters.AddWithValue("@Yil", yil.ToString())
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim ay As Integer = CInt(reader("Ay"))
                            If mevcutYilRestoranVerisi.ContainsKey(ay) Then mevcutYilRestoranVerisi(ay) = Convert.ToDouble(reader("Tutar"))
                        End While
                    End Using
                End Using

                ' 4. Önceki Yıl Toplam Gelir (Bilgi amaçlı)
                Using cmd As New SQLiteCommand(reservationQuery, baglanti)
                    ' The previous year reuses the three query strings above with oncekiYil. All
                    ' three results are added into one dictionary with +=, so each month holds
                    ' lodging plus restaurant plus sales. This relies on the 1–12 keys seeded
                    ' earlier, because there is no ContainsKey check here.
                    cmd.Parameters.AddWithValue("@Yil", oncekiYil.ToString())
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            oncekiYilToplamVerisi(CInt(reader("Ay"))) += Convert.ToDouble(reader("Tutar"))
                        End While
                    End Using
                End Using
                Using cmd As New SQLiteCommand(restorantQuery, baglanti)
                    cmd.Parameters.AddWithValue("@Yil", oncekiYil.ToString())
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            oncekiYilToplamVerisi(CInt(reader("Ay"))) += Convert.ToDouble(reader("Tutar"))
                        End While
                    End Using
                End Using
                Using cmd As New SQLiteCommand(storeQuery, baglanti) ' Satış da dahil edilirse toplam daha gerçekçi olur.
                    cmd.Parameters.AddWithValue("@Yil", oncekiYil.ToString())
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            oncekiYilToplamVerisi(CInt(reader("Ay"))) += Convert.ToDouble(reader("Tutar"))
                        End While
                    End Using
                End Using

            End Using ' Veritabanı bağlantısı burada kapanır

            ' --- UI ÇİZİM KODU ---
            Me.Invoke(New Action(
                Sub()
                    ' Drawing happens only if _raporYili still equals the year this run was
                    ' started for. If the user pressed "previous" twice quickly, the earlier run
                    ' finishes after _raporYili has moved on, and its result is dropped so it
                    ' cannot overwrite the newer chart.
                    If ChartAylikGelir IsNot Nothing AndAlso yil = _raporYili Then

                        ' The chart is emptied first, because each refresh adds a full new set of
                        ' five lines.
                        ChartAylikGelir.Datasets.Clear()
                        ChartAylikGelir.Title.Text = $"{yil} Yılı Detaylı Gelir Analizi ve {oncekiYil} Karşılaştırması"

                        ' --- VERİ SETLERİ ---
                        Dim setGuncelOda As New GunaLineDataset() With {.Label = $"Konaklama ({yil})", .BorderColor = Color.FromArgb(52, 152, 219), .FillColor = Color.FromArgb(50, 52, 152, 219), .BorderWidth = 2, .YFormat = "{0:C0}"}
                        ' "{0:C0}" shows whole-currency values in the current culture's format,
                        ' the same as for the other series.
                        Dim setGuncelSatis As New GunaLineDataset() With {.Label = $"Ekstra Satış ({yil})", .BorderColor = Color.FromArgb(243, 156, 18), .FillColor = Color.Transparent, .BorderWidth = 2, .YFormat = "{0:C0}"}
                        Dim setGuncelRestoran As New GunaLineDataset() With {.Label = $"Restoran ({yil})", .BorderColor = Color.FromArgb(231, 76, 60), .FillColor = Color.FromArgb(50, 231, 76, 60), .BorderWidth = 2, .YFormat = "{0:C0}"}
                        Dim setToplam As New GunaLineDataset() With {.Label = $"TOPLAM ({yil})", .BorderColor = Color.FromArgb(39, 174, 96), .FillColor = Color.Transparent, .BorderWidth = 4, .PointRadius = 5, .YFormat = "{0:C0}"}

                        ' A single grey line for last year's combined total. Only the current year
                        ' is split by income type.
                        Dim setOncekiYil As New GunaLineDataset() With {.Label = $"Geçen Yıl Toplam ({oncekiYil})", .BorderColor = Color.Silver, .FillColor = Color.Transparent, .BorderWidth = 2, .PointRadius = 2, .YFormat = "{0:C0}"}

                        ' The culture returns 13 abbreviated month names, with the last one empty,
                        ' so index ay - 1 for months 1–12 maps to the twelve real names.
                        Dim aylar() As String = CultureInfo.GetCultureInfo("tr-TR").DateTimeFormat.AbbreviatedMonthNames

                        For ay As Integer = 1 To 12
                            Dim ayAdi As String = aylar(ay - 1)

                            Dim guncelKonaklama As Double = mevcutYilKonaklamaVerisi(ay)
                            Dim guncelSatis As Double = mevcutYilSatisVerisi(ay)
                            Dim guncelRestoran As Double = mevcutYilRestoranVerisi(ay)
                            ' The TOPLAM series is computed here, not queried. For example,
                            ' lodging 1000, sales 200 and restaurant 300 give a point of 1500 for
                            ' that month.
                            Dim guncelToplam As Double = guncelKonaklama + guncelSatis + guncelRestoran

                            ' Önceki yıl tek bir toplam çizgisi olarak gösterilir
                            Dim oncekiVeri As Double = oncekiYilToplamVerisi(ay)

                            setGuncelOda.DataPoints.Add(ayAdi, guncelKonaklama)
                            setGuncelSatis.DataPoints.Add(ayAdi, guncelSatis)
                            setGuncelRestoran.DataPoints.Add(ayAdi, guncelRestoran)
                            setToplam.DataPoints.Add(ayAdi, guncelToplam)
                            setOncekiYil.DataPoints.Add(ayAdi, oncekiVeri)
                        Next

                        ' Veri setlerini grafiğe ekle
                        ChartAylikGelir.Datasets.Add(setGuncelOda)
                        ' The order of these Add calls sets the drawing and legend order: lodging,
                        ' restaurant, sales, total, then last year.
                        ChartAylikGelir.Datasets.Add(setGuncelRestoran)
                        ChartAylikGelir.Datasets.Add(setGuncelSatis)
                        ChartAylikGelir.Datasets.Add(setToplam)
                        ChartAylikGelir.Datasets.Add(setOncekiYil)

                        ChartAylikGelir.Update()
                    End If
                End Sub))

        Catch ex As Exception
            ' Any database or conversion error in this worker is caught here and shown on the UI
            ' thread, so YillikGrafigiYenile's await finishes normally.
            HataMesajiGoster($"Yıllık analiz grafiği oluşturulurken hata: {ex.Message}")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows a report worker's error on the UI thread. A form closed while the worker ran has
    ''' nothing to show it on, so the message is dropped instead of failing a second time.
    ''' </summary>
    Private Sub HataMesajiGoster(mesaj As String)
        ' The When filter swallows the Invoke failure only when the form is disposed or has no
        ' handle. Any other failure still propagates to the worker that called this.
        Try
            Me.Invoke(New Action(Sub() MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, mesaj)))
        Catch When Me.IsDisposed OrElse Not Me.IsHandleCreated
        End Try
    End Sub

#Region "Rapor Fonksiyonları"

    ' 1. GENEL GELİR RAPORU
    Private Sub GenelGelirRaporuVeGrafigi_Async()
        ' Lists every income item in the range (lodging by checkout, sales by sale date, closed
        ' restaurant checks by closing date) in a grid. It also draws a daily chart with one line
        ' per type plus a total line.
        Try
            ' Tarih aralığı sınırlarını en başta hesapla.
            Dim baslangicSiniri As Date = _raporBaslangic
            Dim bitisSiniri As Date = _raporBitis ' Bitiş günü dahil edildiği için bitiş tarihinden bir gün sonrasına kadar alınır.
            ' Makes the range half-open: [start, end + 1 day). If the end day is the 31st, the
            ' bound is 00:00 on the next day, so a checkout at 18:00 on the 31st is still
            ' included.
            Dim bitisSinirArtiBir = bitisSiniri.AddDays(1)

            ' Rapor verisini tutacak DataTable
            Dim raporTablosu As New DataTable()
            ' The column names are the grid headers. The "Gelir Türü" values written below must
            ' match the strings filtered on further down ("Konaklama", "Ekstra Satış",
            ' "Restoran").
            raporTablosu.Columns.Add("Tarih", GetType(Date))
            raporTablosu.Columns.Add("Açıklama", GetType(String))
            raporTablosu.Columns.Add("Gelir Türü", GetType(String))
            raporTablosu.Columns.Add("Tutar", GetType(Decimal))

            ' One connection serves all three queries and is closed before any UI work starts.
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()

                ' 1. Konaklama Gelirlerini Çek (Konaklama)
                ' NOT: ToplamTutar (Kalan Borç) yerine TahsilEdilenTutar (Ödenen) alınır.
                ' RAPOR TARİHİ olarak Rezervasyonların ÇIKIŞ TARİHİ baz alınır.
                Dim reservationQuery As String = "SELECT R.CikisTarihi, M.AdSoyad || ' - ' || O.OdaAdi AS Aciklama, R.TahsilEdilenTutar " &
                                                     "FROM Rezervasyonlar R " &
                                                     "JOIN Musteriler M ON R.MusteriId = M.MusteriId " &
                                                     "JOIN Odalar O ON R.OdaId = O.OdaId " &
                                                     "WHERE R.CikisTarihi >= @Baslangic AND R.CikisTarihi < @Bitis AND R.TahsilEdilenTutar > 0"

                ' Only reservations with a positive collected amount are listed, described as
                ' customer and room name.
                Using cmd As New SQLiteCommand(reservationQuery, baglanti)
                    cmd.Parameters.AddWithValue("@Baslangic", baslangicSiniri)
                    cmd.Parameters.AddWithValue("@Bitis", bitisSinirArtiBir)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            ' The reservation row is dated by its checkout time, and "
                            ' (Konaklama)" is appended to its description.
                            raporTablosu.Rows.Add(Convert.ToDateTime(reader("CikisTarihi")), reader("Aciklama").ToString() & " (Konaklama)", "Konaklama", Convert.ToDecimal(reader("TahsilEdilenTutar")))
                        End While
                    End Using
                End Using

                ' 2. Satış Gelirlerini Çek (Satışlar)
                Dim storeQuery As String = "SELECT S.SatisTarihi, M.AdSoyad || ' - ' || U.UrunAdi AS Aciklama, (S.Adet * U.BirimFiyat) AS Tutar " &
                                                     "FROM Satislar S " &
                                                     "JOIN Urunler U ON S.UrunId = U.UrunId " &
                                                     "JOIN Musteriler M ON S.MusteriId = M.MusteriId " &
                                                     "WHERE S.SatisTarihi >= @Baslangic AND S.SatisTarihi < @Bitis"

                ' The inner join with Musteriler means only sales whose customer row exists are
                ' listed.
                Using cmd As New SQLiteCommand(storeQuery, baglanti)
                    cmd.Parameters.AddWithValue("@Baslangic", baslangicSiniri)
                    cmd.Parameters.AddWithValue("@Bitis", bitisSinirArtiBir)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            raporTablosu.Rows.Add(Convert.ToDateTime(reader("SatisTarihi")), reader("Aciklama").ToString(), "Ekstra Satış", Convert.ToDecimal(reader("Tutar")))
                        End While
                    End Using
                End Using

                ' 3. Restoran Gelirlerini Çek (Adisyonlar)
                Dim restoranQuery As String = "SELECT A.KapanisTarihi, 'Masa ' || IFNULL(M.MasaAdi, 'Bilinmeyen') || ' - Adisyon' AS Aciklama, A.ToplamTutar " &
                                            "FROM Adisyonlar A " &
                                            "LEFT JOIN Masalar M ON A.MasaID = M.MasaID " &
                                            "WHERE A.Durum = 'KAPALI' AND A.KapanisTarihi >= @Baslangic AND A.KapanisTarihi < @Bitis"

                ' The LEFT JOIN keeps checks whose table is missing; IFNULL labels those as
                ' 'Bilinmeyen'.
                Using cmd As New SQLiteCommand(restoranQuery, baglanti)
                    cmd.Parameters.AddWithValue("@Baslangic", baslangicSiniri)
                    cmd.Parameters.AddWithValue("@Bitis", bitisSinirArtiBir)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            raporTablosu.Rows.Add(Convert.ToDateTime(reader("KapanisTarihi")), reader("Aciklama").ToString(), "Restoran", Convert.ToDecimal(reader("ToplamTutar")))
                        End While
                    End Using
                End Using

            End Using ' Veritabanı bağlantısı burada kapanır

            ' Verileri tarihe göre sırala
            Dim dv As DataView = raporTablosu.DefaultView
            ' The grid shows the newest items first. ToTable copies the rows into a new table in
            ' that sorted order.
            dv.Sort = "Tarih DESC"
            raporTablosu = dv.ToTable()

            ' Grafikte gösterilecek günler ve gelir türüne göre günlük toplamlar
            Dim gunler As List(Of Date) = raporTablosu.AsEnumerable().Select(Function(r) r.Field(Of Date)("Tarih").Date).Distinct().OrderBy(Function(d) d).ToList()
            ' Per-day sums for one income type, keyed by date with the time removed, converted
            ' from Decimal to Double for the chart. The next two lines do the same for sales and
            ' restaurant.
            Dim GunlukOdaGelirleri As Dictionary(Of Date, Double) = raporTablosu.AsEnumerable().Where(Function(r) r.Field(Of String)("Gelir Türü") = "Konaklama").GroupBy(Function(r) r.Field(Of Date)("Tarih").Date).ToDictionary(Function(g) g.Key, Function(g) Convert.ToDouble(g.Sum(Function(r) r.Field(Of Decimal)("Tutar"))))
            Dim GunlukSatisGelirleri As Dictionary(Of Date, Double) = raporTablosu.AsEnumerable().Where(Function(r) r.Field(Of String)("Gelir Türü") = "Ekstra Satış").GroupBy(Function(r) r.Field(Of Date)("Tarih").Date).ToDictionary(Function(g) g.Key, Function(g) Convert.ToDouble(g.Sum(Function(r) r.Field(Of Decimal)("Tutar"))))
            Dim GunlukRestoranGelirleri As Dictionary(Of Date, Double) = raporTablosu.AsEnumerable().Where(Function(r) r.Field(Of String)("Gelir Türü") = "Restoran").GroupBy(Function(r) r.Field(Of Date)("Tarih").Date).ToDictionary(Function(g) g.Key, Function(g) Convert.ToDouble(g.Sum(Function(r) r.Field(Of Decimal)("Tutar"))))

            ' --- UI ÇİZİM KODU ---
            Me.Invoke(New Action(
                Sub()
                    ' 1. DataGrid'i Doldur
                    dgvRapor.DataSource = raporTablosu

                    ' 2. Kolon formatlamaları uygula
                    FormatDataGridViewColumns()

                    ' 3. Bilgi metnini temizle
                    lblbilgi.Text = ""
                    ' 4. Grafiği Doldur (Günlük Gelir Tablosu)
                    If gunler.Count > 0 Then

                        ' GÜNLÜK AYRI GELİR SÜTUNLARI
                        Dim setKonaklama As New GunaSplineDataset() With {.Label = "Konaklama", .BorderColor = Color.FromArgb(52, 152, 219), .FillColor = Color.FromArgb(50, 52, 152, 219), .BorderWidth = 2, .YFormat = "{0:C0}"}
                        Dim setEkstraSatis As New GunaSplineDataset() With {.Label = "Ekstra Satış", .BorderColor = Color.FromArgb(46, 204, 113), .FillColor = Color.FromArgb(50, 46, 204, 113), .BorderWidth = 2, .YFormat = "{0:C0}"}
                        Dim setRestoran As New GunaSplineDataset() With {.Label = "Restoran", .BorderColor = Color.FromArgb(231, 76, 60), .FillColor = Color.FromArgb(50, 231, 76, 60), .BorderWidth = 2, .YFormat = "{0:C0}"}

                        ' GENEL TOPLAM ÇİZGİSİNİ EKLE
                        Dim setToplam As New GunaSplineDataset() With {.Label = "Genel Toplam", .BorderColor = Color.FromArgb(243, 156, 18), .FillColor = Color.Transparent, .BorderWidth = 3, .PointStyle = PointStyle.Circle, .PointRadius = 4, .YFormat = "{0:C0}"}

                        ' --- Verileri grafiğe ekle (Gün Gün) ---
                        For Each tarih As Date In gunler
                            ' Gün Etiketi
                            Dim gunEtiketi As String = tarih.ToString("dd MMM", System.Globalization.CultureInfo.GetCultureInfo("tr-TR"))

                            ' Günlük toplam verilerini al. Eğer o gün için veri yoksa 0 kabul edilir.
                            Dim odaGun As Double = If(GunlukOdaGelirleri.ContainsKey(tarih), GunlukOdaGelirleri(tarih), 0)
                            ' A day missing from one type's dictionary counts as 0. For example, a
                            ' day with only a 500 restaurant check plots lodging 0, sales 0,
                            ' restaurant 500 and total 500.
                            Dim satisGun As Double = If(GunlukSatisGelirleri.ContainsKey(tarih), GunlukSatisGelirleri(tarih), 0)
                            Dim restoranGun As Double = If(GunlukRestoranGelirleri.ContainsKey(tarih), GunlukRestoranGelirleri(tarih), 0)

                            ' DataPoints'e ekle
                            setKonaklama.DataPoints.Add(gunEtiketi, odaGun)
                            setEkstraSatis.DataPoints.Add(gunEtiketi, satisGun)
                            setRestoran.DataPoints.Add(gunEtiketi, restoranGun)
                            setToplam.DataPoints.Add(gunEtiketi, odaGun + satisGun + restoranGun)
                        Next

                        ' Unlike the other report workers, this one clears the chart's datasets
                        ' itself before adding its own, even though BtnRaporla_Click has already
                        ' cleared them.
                        Me.GunaChart.Title.Text = "Günlük Gelir Dağılımı (Oda, Satış ve Restoran)"
                        Me.GunaChart.Datasets.Clear()
                        Me.GunaChart.Datasets.Add(setKonaklama)
                        Me.GunaChart.Datasets.Add(setEkstraSatis)
                        Me.GunaChart.Datasets.Add(setRestoran)
                        Me.GunaChart.Datasets.Add(setToplam) ' Toplam çizgisini grafiğe ekle
                        Me.GunaChart.Update()
                    End If
                End Sub))

        Catch ex As Exception
            HataMesajiGoster($"Genel gelir raporu hatası: {ex.Message}")
        End Try
    End Sub


    ' 2. ODA GELİR RAPORU
    Private Sub OdaDolulukRaporuVeGrafigi_Async()
        ' For every room, counts the occupied nights that fall inside the range and sums the
        ' collected amount of the stays that check out inside it. The result is shown as a grid
        ' and a doughnut chart.
        Try
            ' Tarih aralığı sınırlarını Metodun başında hesapla
            Dim baslangicSiniri As Date
            Dim bitisSiniri As Date
            Dim toplamGunSayisi As Integer

            baslangicSiniri = _raporBaslangic
            bitisSiniri = _raporBitis

            ' Gün sayısını hesapla
            toplamGunSayisi = (bitisSiniri - baslangicSiniri).Days + 1

            ' This is an inclusive day count for the info label only. A range from the 1st to the
            ' 10th gives 9 + 1 = 10. An end before the start is forced to 1.
            If toplamGunSayisi <= 0 Then toplamGunSayisi = 1

            Dim raporTablosu As New DataTable()
            raporTablosu.Columns.Add("Oda Adı", GetType(String))
            raporTablosu.Columns.Add("Dolu Gün Sayısı", GetType(Integer))
            raporTablosu.Columns.Add("Toplam Gelir", GetType(Decimal))

            ' --- VERİ ÇEKME VE HESAPLAMA KODLARI ---

            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' All rooms are read first, then one reservation query runs per room on the same
                ' connection.
                Dim odaBilgileri As New Dictionary(Of Integer, String)()
                Using cmd As New SQLiteCommand("SELECT OdaId, OdaAdi FROM Odalar", baglanti)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            odaBilgileri.Add(CInt(reader("OdaId")), reader("OdaAdi").ToString())
                        End While
                    End Using
                End Using

                For Each odaBilgisi As KeyValuePair(Of Integer, String) In odaBilgileri

                    ' The counters are reset for each room, so every room's row has only its own
                    ' totals.
                    Dim toplamDoluGun As Integer = 0
                    Dim toplamKonaklamaTutari As Decimal = 0

                    ' Rezervasyonları çekerken, çıkış tarihi başlangıçtan sonra olmalıdır.
                    ' Giriş tarihi bitiş aralığından önce başlamalı.
                    Dim resQuery As String = "SELECT GirisTarihi, CikisTarihi, TahsilEdilenTutar FROM Rezervasyonlar " &
                                                "WHERE OdaId = @OdaId AND CikisTarihi > @Baslangic AND GirisTarihi <= @Bitis"

                    Using cmd As New SQLiteCommand(resQuery, baglanti)
                        ' The query returns stays that overlap the range: checkout after the
                        ' start, and check-in on or before the last day.
                        cmd.Parameters.AddWithValue("@OdaId", odaBilgisi.Key)
                        cmd.Parameters.AddWithValue("@Baslangic", baslangicSiniri)
                        cmd.Parameters.AddWithValue("@Bitis", bitisSiniri)

                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            While reader.Read()
                                Dim rezGiris As Date = Convert.ToDateTime(reader("GirisTarihi"))
                                Dim rezCikis As Date = Convert.ToDateTime(reader("CikisTarihi"))

                                ' 1. Doluluk hesabı:
                                Dim gecerliGirisTarihi As Date = If(rezGiris > baslangicSiniri, rezGiris, baslangicSiniri)

                                ' Çerçeve sonuna dahil olmak için, çıkış tarihi aralığın bir gün sonrasıyla sınırlanır.
                                ' Bu sayede, örneğin iki tarih de bu aralığın içinde kalmışsa, aradaki gece sayılmış olur.
                                Dim gecerliCikisTarihi As Date = If(rezCikis < bitisSiniri.AddDays(1), rezCikis, bitisSiniri.AddDays(1))

                                ' Each stay's nights are clipped to the window [start, end + 1
                                ' day). For a range from the 1st to the 10th, a stay from the 8th
                                ' to the 14th counts the 8th to the 11th, which is 3 nights. A
                                ' stay from the 28th of the previous month to the 3rd counts the
                                ' 1st to the 3rd, which is 2 nights.
                                If gecerliCikisTarihi > gecerliGirisTarihi Then
                                    toplamDoluGun += (gecerliCikisTarihi - gecerliGirisTarihi).Days
                                End If

                                ' 2. Gelir hesabı:
                                ' Sadece çıkış (kapanış) tarihi, rapor aralığı içinde ise geliri sayılır (tarihler dahil).
                                If rezCikis.Date >= baslangicSiniri AndAlso rezCikis.Date <= bitisSiniri Then
                                    ' Revenue follows a different rule from nights. It counts only
                                    ' when the checkout date falls inside the range, so a stay
                                    ' that checks out after the range still adds nights but no
                                    ' money.
                                    toplamKonaklamaTutari += Convert.ToDecimal(reader("TahsilEdilenTutar"))
                                End If
                            End While
                        End Using
                    End Using

                    ' Every room gets a row, including rooms with zero nights and zero income.
                    raporTablosu.Rows.Add(odaBilgisi.Value, toplamDoluGun, toplamKonaklamaTutari)
                Next
            End Using
            ' --- UI ÇİZİM KODU ---
            Me.Invoke(New Action(
                Sub()
                    dgvRapor.DataSource = raporTablosu
                    FormatDataGridViewColumns()
                    ' This label is the only report that shows the range length.
                    lblbilgi.Text = $"Rapor Aralığı: {toplamGunSayisi} gün"

                    Dim setOdaGelirDagilim As New GunaDoughnutDataset() With {.Label = "Toplam Gelir", .YFormat = "{0:C2}"}

                    ' En yüksek gelirden küçüğe sıralanmış odalar
                    For Each satir As DataRow In raporTablosu.AsEnumerable().OrderBy(Function(r) r.Field(Of Decimal)("Toplam Gelir")).Reverse()
                        ' Sorting ascending and then reversing lists rooms from highest to lowest
                        ' income. Rooms with zero income are added as points too.
                        setOdaGelirDagilim.DataPoints.Add(satir("Oda Adı").ToString(), Convert.ToDouble(satir("Toplam Gelir")))
                    Next

                    ' This worker only adds to the chart. The datasets were cleared by
                    ' BtnRaporla_Click before it started.
                    If setOdaGelirDagilim.DataPoints.Count > 0 Then
                        GunaChart.Title.Text = "Oda Bazında Toplam Gelir Dağılımı"
                        GunaChart.Datasets.Add(setOdaGelirDagilim)
                        GunaChart.Update()
                    End If
                End Sub))

        Catch ex As Exception
            HataMesajiGoster($"Oda gelir raporu hatası: {ex.Message}")
        End Try
    End Sub

    ' 3. EN ÇOK SATILAN EK ÜRÜNLER RAPORU
    Private Sub EnCokSatilanUrunlerRaporuVeGrafigi_Async()
        ' Groups sales in the half-open range by product name, with total quantity and total
        ' amount. The query already sorts by amount, highest first.
        Try
            Dim baslangicSiniri As Date = _raporBaslangic
            Dim bitisSiniri As Date = _raporBitis
            Dim bitisSinirArtiBir = bitisSiniri.AddDays(1)

            Dim raporTablosu As New DataTable()

            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Satışlar (Tutar) tabloya işlenmeden önce hesaplandığı için,
                ' Bitiş tarihi, raporlama aralığına göre direkt sınırlandırılabilir.
                Dim query As String =
                    "SELECT U.UrunAdi, SUM(S.Adet) AS ToplamAdet, SUM(S.Adet * U.BirimFiyat) AS ToplamTutar " &
                    "FROM Satislar S " &
                    "JOIN Urunler U ON S.UrunId = U.UrunId " &
                    "WHERE S.SatisTarihi >= @Baslangic AND S.SatisTarihi < @Bitis " &
                    "GROUP BY U.UrunAdi ORDER BY ToplamTutar DESC"
                Using cmd As New SQLiteCommand(query, baglanti)
                    cmd.Parameters.AddWithValue("@Baslangic", baslangicSiniri)
                    cmd.Parameters.AddWithValue("@Bitis", bitisSinirArtiBir)
                    ' The adapter creates the table's columns from the query aliases UrunAdi,
                    ' ToplamAdet and ToplamTutar, which are read by name below.
                    Dim adapter As New SQLiteDataAdapter(cmd)
                    adapter.Fill(raporTablosu)
                End Using
            End Using

            Me.Invoke(New Action(
                Sub()
                    dgvRapor.DataSource = raporTablosu
                    FormatDataGridViewColumns()
                    lblbilgi.Text = ""
                    ' The two bar series share the same product labels. One holds amounts and the
                    ' other holds quantities.
                    Dim setUrunTutar As New GunaBarDataset() With {.Label = "Toplam Tutar (TL)", .YFormat = "{0:C2}"}
                    Dim setUrunAdet As New GunaBarDataset() With {.Label = "Toplam Adet", .YFormat = "{0} Adet"}

                    Dim renkPaleti As New List(Of Color) From {Color.FromArgb(52, 152, 219), Color.FromArgb(46, 204, 113), Color.FromArgb(231, 76, 60), Color.FromArgb(241, 196, 15), Color.FromArgb(155, 89, 182), Color.FromArgb(52, 73, 94), Color.FromArgb(26, 188, 156), Color.FromArgb(230, 126, 34), Color.FromArgb(149, 165, 166), Color.FromArgb(211, 84, 0)}

                    ' Sadece Top 10
                    Dim sayac As Integer = 0
                    ' En çok satılan (tutar bazında) en üstte gösterilecek.
                    For Each satir As DataRow In raporTablosu.AsEnumerable().Take(10).Reverse()
                        ' Rows come from the amount-sorted query. Take(10) keeps the top ten, and
                        ' Reverse puts the largest one last in the point list.
                        Dim urunAdi As String = satir("UrunAdi").ToString()
                        Dim toplamTutar As Double = Convert.ToDouble(satir("ToplamTutar"))
                        Dim toplamAdet As Double = Convert.ToDouble(satir("ToplamAdet"))
                        setUrunTutar.DataPoints.Add(urunAdi, toplamTutar)
                        setUrunAdet.DataPoints.Add(urunAdi, toplamAdet)

                        ' The colour index wraps with Mod. With ten colours and at most ten bars,
                        ' each bar gets its own colour. The third bar, for example, uses index 2.
                        ' The quantity bar uses the same colour at alpha 150.
                        Dim renk As Color = renkPaleti(sayac Mod renkPaleti.Count)
                        setUrunTutar.FillColors.Add(renk)
                        setUrunAdet.FillColors.Add(Color.FromArgb(150, renk))
                        sayac += 1
                    Next

                    ' When the range has no sales, no dataset is added and the cleared chart stays
                    ' empty.
                    If setUrunTutar.DataPoints.Count > 0 Then
                        GunaChart.Title.Text = "En Çok Satılan 10 Ürün (Tutar ve Adet)"
                        GunaChart.Datasets.Add(setUrunTutar)
                        GunaChart.Datasets.Add(setUrunAdet)
                        GunaChart.Update()
                    End If
                End Sub))

        Catch ex As Exception
            HataMesajiGoster($"En çok satılan ürünler raporu hatası: {ex.Message}")
        End Try
    End Sub

    ' 4. MÜŞTERİ BAZINDA HARCAMA RAPORU
    Private Sub MusteriHarcamaRaporuVeGrafigi_Async()
        ' Gives one row per customer, holding their lodging and extra-sales spending in the
        ' half-open range. Customers who spent nothing are hidden afterwards.
        Try
            Dim baslangicSiniri As Date = _raporBaslangic
            Dim bitisSiniri As Date = _raporBitis
            Dim bitisSinirArtiBir = bitisSiniri.AddDays(1)
            Dim raporTablosu As New DataTable()
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Bu sorgu, belirtilen tarih aralığındaki ekstra harcamalar ve genel konaklama harcamasını toplar.
                Dim query As String = "SELECT M.AdSoyad, M.Telefon, " &
                                                "(SELECT IFNULL(SUM(TahsilEdilenTutar), 0) FROM Rezervasyonlar WHERE MusteriId = M.MusteriId AND CikisTarihi >= @Baslangic AND CikisTarihi < @Bitis) AS KonaklamaHarcamasi, " &
                                                "(SELECT IFNULL(SUM(S.Adet * U.BirimFiyat), 0) FROM Satislar S JOIN Urunler U ON S.UrunId = U.UrunId WHERE S.MusteriId = M.MusteriId AND S.SatisTarihi >= @Baslangic AND S.SatisTarihi < @Bitis) AS EkstraHarcama " &
                                                "FROM Musteriler M ORDER BY (KonaklamaHarcamasi + EkstraHarcama) DESC"
                Using cmd As New SQLiteCommand(query, baglanti)
                    cmd.Parameters.AddWithValue("@Baslangic", baslangicSiniri)
                    cmd.Parameters.AddWithValue("@Bitis", bitisSinirArtiBir)
                    Dim adapter As New SQLiteDataAdapter(cmd)
                    adapter.Fill(raporTablosu)
                End Using
            End Using

            ' This expression column is computed by the DataTable from the two queried sums and
            ' typed as Decimal, so Field(Of Decimal) below can read it. IFNULL in the query keeps
            ' both operands non-null.
            raporTablosu.Columns.Add("Toplam Harcama", GetType(Decimal), "KonaklamaHarcamasi + EkstraHarcama")

            ' Tablodan harcama sıfır olanları çıkartmak için filtre ekleyelim
            Dim filtrelenmisTablo As New DataView(raporTablosu)
            ' The grid binds to this filtered view. The chart applies the same "> 0" test with
            ' Where, because it reads the underlying table.
            filtrelenmisTablo.RowFilter = "[Toplam Harcama] > 0"
            Me.Invoke(New Action(
                Sub()
                    dgvRapor.DataSource = filtrelenmisTablo
                    FormatDataGridViewColumns()
                    lblbilgi.Text = ""

                    Dim setMusteriHarcama As New GunaHorizontalBarDataset() With {.Label = "Toplam Harcama", .YFormat = "{0:C2}"}

                    ' En çok harcamadan az harcamaya sıralanmış ilk 10 müşteri
                    For Each satir As DataRow In raporTablosu.AsEnumerable().Where(Function(r) r.Field(Of Decimal)("Toplam Harcama") > 0).Take(10).Reverse()
                        ' The rows are already in descending total order from the query's ORDER
                        ' BY. The first ten are taken and reversed, so the top spender is the last
                        ' point.
                        setMusteriHarcama.DataPoints.Add(satir("AdSoyad").ToString(), Convert.ToDouble(satir("Toplam Harcama")))
                    Next

                    If setMusteriHarcama.DataPoints.Count > 0 Then
                        GunaChart.Title.Text = "En Çok Harcama Yapan 10 Müşteri"
                        GunaChart.Datasets.Add(setMusteriHarcama)
                        GunaChart.Update()
                    End If
                End Sub))

        Catch ex As Exception
            HataMesajiGoster($"Müşteri harcama raporu hatası: {ex.Message}")
        End Try
    End Sub

#End Region

#Region "Ortak Metodlar ve Kolon Formatlamaları"

    ' Rapor sütunlarını para ve yüzde birimlerine göre formatla
    Private Sub FormatDataGridViewColumns()
        ' Runs after each report binds its data. It chooses formats from each column's type and
        ' name, because the four reports produce different columns.
        dgvRapor.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill ' Sütunları otomatik genişlet

        ' A column gets currency format if it is Decimal or its name contains TUTAR or HARCAMA.
        ' This catches SQL-named columns such as ToplamTutar or KonaklamaHarcamasi whatever type
        ' the adapter gave them. ToplamAdet matches neither test.
        For Each kolon As DataGridViewColumn In dgvRapor.Columns
            ' Para Birimi Olanlar
            If kolon.ValueType = GetType(Decimal) OrElse kolon.Name.ToUpper().Contains("TUTAR") OrElse kolon.Name.ToUpper().Contains("HARCAMA") Then
                kolon.DefaultCellStyle.Format = "C2" ' Yerel ayara göre para birimi
                kolon.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If

            ' Yüzde veya Oran Olanlar
            If kolon.ValueType = GetType(Double) OrElse kolon.Name.ToUpper().Contains("ORAN") Then
                ' This check runs after the currency block, so a Double column whose name contains
                ' TUTAR ends up with N2 and centred text.
                kolon.DefaultCellStyle.Format = "N2" ' 2 Ondalık basamaklı sayı
                kolon.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the PDF from what the grid currently shows, in memory, and opens it in a modal
    ''' preview form. Errors, including font loading, are caught and shown here.
    ''' </summary>
    Private Sub btnPdfAktar_Click(sender As Object, e As EventArgs) Handles btnPdfAktar.Click
        ' DataGridView'de veri olup olmadığını kontrol et
        If dgvRapor.Rows.Count = 0 Then
            ' A grid with no rows (no report yet, or an empty result) produces no PDF.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Aktarılacak veri bulunmamaktadır.")
            Exit Sub
        End If

        Try
            ' 1. Rapor tablosundan PDF byte'larını oluştur
            Dim pdfByteArray As Byte() = RaporuPdfByteDonustur()

            ' A null or empty byte array counts as a failure and is reported instead of opening
            ' the preview.
            If pdfByteArray IsNot Nothing AndAlso pdfByteArray.Length > 0 Then
                ' 2. Byte dizisini içeren önizleme formunu aç
                Using pdfForm As New FormPdfOnizleme(pdfByteArray)
                    ' ShowDialog() ile formu açıyoruz çünkü modal bir pencere istiyoruz.
                    pdfForm.ShowDialog()
                End Using
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "PDF verisi oluşturulamadı.")
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"PDF önizleme oluşturulurken bir hata oluştu: {ex.Message}")
        End Try
    End Sub

    ' 1. FORM LOAD (SADECE VERİ HAZIRLIĞI)
    Private Async Sub FormRaporlama_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rapor türlerini doldur ve varsayılan tarihleri ayarla
        cmbRaporTuru.Items.Add("Genel Gelir Raporu (Tarih Aralığı)")
        ' These texts must match the Case labels in BtnRaporla_Click exactly. A renamed item would
        ' make the report button do nothing.
        cmbRaporTuru.Items.Add("Oda Bazında Gelir Raporu")
        cmbRaporTuru.Items.Add("En Çok Satılan Ekstra Ürünler")
        cmbRaporTuru.Items.Add("Müşteri Bazında Harcama Raporu")
        ' Selecting index 0 makes the general income report the default one that the first click
        ' runs.
        cmbRaporTuru.SelectedIndex = 0

        ' Varsayılan Tarihler: Bu ayın başından bugüne
        dtpBaslangic.Value = New DateTime(Today.Year, Today.Month, 1)
        ' These current-month defaults are used by the first report started below. When the yearly
        ' chart refresh finishes, it overwrites both pickers with the chosen year's range and runs
        ' the report again.
        dtpBitis.Value = Today

        ' Grafik yılını başlangıçta mevcut yıl olarak ayarla
        _raporYili = Date.Today.Year

        ' Yıllık grafiği ilk kez oluştur
        YillikGrafigiYenile()

        ' Raporlama penceresi açılışında ilk raporu da oluştur (Genel Gelir)
        BtnRaporla.PerformClick()

        ' Centres the labels once at load. BtnRaporla_Click centres them again after filling in
        ' the amounts.
        OrtalaEtiketler()

        ' --- İPUÇLARI (TOOLTIP) ENTEGRASYONU ---
        ToolTipYoneticisi.Yukle("tooltips.json")
        ' Runs after ToolTipYoneticisi.Yukle so the loaded tips are applied.
        IpuclariniYapilandir()
    End Sub

    ' YILLIK VERİLERİ YENİLER
    Private Async Sub YillikGrafigiYenile()
        ' Yıl etiketini güncelle
        Dim yil As Integer = _raporYili
        ' The year is copied into a local before the await, so the worker and the staleness check
        ' after it both use the year this call was made for, even if _raporYili changes meanwhile.
        lblGrafikYili.Text = yil.ToString()

        ' Asenkron olarak yıllık analiz grafiğini oluştur
        Await Task.Run(Sub() YillikAylikGelirGrafigi_Async(yil))
        ' Bu arada yıl değiştiyse, güncel yılın yenilemesi devam eder
        If yil <> _raporYili Then Return

        ' İleri butonunun etkinliğini ayarla
        btnGrafikSonrakiYil.Enabled = _raporYili < Date.Today.Year

        ' dtpBaslangic ve dtpBitis kontrollerini seçili yıla göre güncelle
        dtpBaslangic.Value = New DateTime(_raporYili, 1, 1)
        ' For the current year the range ends today. A past year covers the whole year, up to the
        ' 31st of December.
        If _raporYili = Date.Today.Year Then
            dtpBitis.Value = Date.Today
        Else
            dtpBitis.Value = New DateTime(_raporYili, 12, 31)
        End If

        ' Seçili raporu yeni tarih aralığıyla yeniden oluştur
        If BtnRaporla.Enabled Then
            ' A disabled BtnRaporla means a report is running (KontrolleriAyarla turned it off).
            ' In that case the rerun is queued through _raporYenidenCalistir, which
            ' BtnRaporla_Click's Finally block picks up.
            BtnRaporla.PerformClick()
        Else
            ' Rapor sürüyorsa, bittiğinde yeniden çalıştırılır
            _raporYenidenCalistir = True
        End If
    End Sub

    ' KODUN ASENKRON YÖNETİMİ VE KONTROLÜ
    Private Async Sub BtnRaporla_Click(sender As Object, e As EventArgs) Handles BtnRaporla.Click
        ' 1. Kontrolleri kilitle
        KontrolleriAyarla(False, "Rapor oluşturuluyor, lütfen bekleyin...")

        ' Önceki grafikleri ve tablo veri kaynağını temizle
        dgvRapor.DataSource = Nothing
        ' Most report workers only add datasets, so the chart must be emptied here before they
        ' start.
        GunaChart.Datasets.Clear()
        GunaChart.Update()

        ' Etiketleri ve bilgi metnini temizle
        lblToplamGelir.Text = "0,00 ₺"
        ' The cards are reset before the totals query runs, so a failed query leaves zeros rather
        ' than the previous range's amounts.
        lblOdaGeliri.Text = "0,00 ₺"
        lblSatisGeliri.Text = "0,00 ₺"
        ' The restaurant card is found by name across all nested controls at run time. If the form
        ' has no such label, this step is skipped.
        If TryCast(Controls.Find("lblRestoranGeliri", True).FirstOrDefault(), Label) IsNot Nothing Then
            Controls.Find("lblRestoranGeliri", True).FirstOrDefault().Text = "0,00 ₺"
        End If
        lblbilgi.Text = "" ' Gerçek bilgi metot içinde eklenecek

        ' Any failure in the totals query or the card updates below is caught here and reported.
        ' Report workers catch their own errors through HataMesajiGoster.
        Try
            ' Genel Gelir Bilgilerini (Konaklama, Satış, Restoran) ana etiketlerde göster.
            Dim odaGelir, satisGelir, restoranGelir As Decimal

            ' Asenkron olarak tarih aralığı verilerini çek
            Dim seciliTarihBaslangic As DateTime = dtpBaslangic.Value.Date
            Dim seciliTarihBitis As DateTime = dtpBitis.Value.Date
            ' The range is copied into fields on the UI thread before any worker starts, because
            ' the workers read these fields rather than the pickers.
            _raporBaslangic = seciliTarihBaslangic
            _raporBitis = seciliTarihBitis

            ' The card totals come from their own summary query, separate from the selected
            ' report's rows.
            Dim gelirler As Tuple(Of Decimal, Decimal, Decimal) = Await GetGenelGelirlerAsync(seciliTarihBaslangic, seciliTarihBitis)

            odaGelir = gelirler.Item1
            satisGelir = gelirler.Item2
            restoranGelir = gelirler.Item3

            ' For example, lodging 1000, sales 250 and restaurant 400 give 1650 on the total card.
            Dim toplamGenelGelir As Decimal = odaGelir + satisGelir + restoranGelir

            ' Ana Etiketleri güncelle
            lblOdaGeliri.Text = String.Format("{0:C2}", odaGelir)
            lblSatisGeliri.Text = String.Format("{0:C2}", satisGelir)
            ' The restaurant card is looked up again by name, and a missing label is skipped.
            Dim lblRestoran As Control = Controls.Find("lblRestoranGeliri", True).FirstOrDefault()
            If lblRestoran IsNot Nothing Then lblRestoran.Text = String.Format("{0:C2}", restoranGelir)
            lblToplamGelir.Text = String.Format("{0:C2}", toplamGenelGelir)

            ' Etiketleri Ortala
            OrtalaEtiketler()

            ' Seçili rapor türüne göre asenkron metodu çağır
            Select Case cmbRaporTuru.SelectedItem.ToString()
                ' The case texts mirror the combo items added in form load. An item that matches
                ' none of them starts no worker.
                Case "Genel Gelir Raporu (Tarih Aralığı)"
                    ' The chosen worker runs on the thread pool. It draws its results through
                    ' Me.Invoke, and awaiting it keeps the controls locked until it has finished.
                    Await Task.Run(AddressOf GenelGelirRaporuVeGrafigi_Async)
                Case "Oda Bazında Gelir Raporu"
                    Await Task.Run(AddressOf OdaDolulukRaporuVeGrafigi_Async)
                Case "En Çok Satılan Ekstra Ürünler"
                    Await Task.Run(AddressOf EnCokSatilanUrunlerRaporuVeGrafigi_Async)
                Case "Müşteri Bazında Harcama Raporu"
                    Await Task.Run(AddressOf MusteriHarcamaRaporuVeGrafigi_Async)
            End Select

        Catch ex As Exception
            ' The message shows the exception text as it is, prefixed with a note that report
            ' generation failed.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Rapor oluşturulurken bir hata oluştu: {ex.Message}")
        Finally
            ' İşlem bitince kontrolleri tekrar etkinleştir
            KontrolleriAyarla(True, "")
            ' The controls are re-enabled just above, so PerformClick can fire on the now-enabled
            ' button. The flag is cleared first, so the queued rerun happens only once.
            If _raporYenidenCalistir Then
                _raporYenidenCalistir = False
                BtnRaporla.PerformClick()
            End If
        End Try
    End Sub

    ' Tarih aralığındaki konaklama, satış ve restoran gelirlerinin toplamlarını döndürür
    Private Async Function GetGenelGelirlerAsync(baslangicTarihi As DateTime, bitisTarihi As DateTime) As Task(Of Tuple(Of Decimal, Decimal, Decimal))
        ' The query runs on the thread pool and returns lodging, sales and restaurant totals as
        ' Item1, Item2 and Item3.
        Return Await Task.Run(
            Function()
                Dim odaToplam As Decimal = 0
                Dim satisToplam As Decimal = 0
                Dim restoranToplam As Decimal = 0
                ' Removing the time and adding one day gives the same half-open range that the
                ' report workers use.
                Dim bitisSinirArtiBir As DateTime = bitisTarihi.Date.AddDays(1)

                Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                    ' Each amount is tagged with its type in a UNION ALL, then summed per type
                    ' with CASE. When no rows fall in the range, SUM returns NULL, which is
                    ' handled below.
                    Dim query As String = "SELECT " &
                                          "   SUM(CASE WHEN GelirTuru = 'Konaklama' THEN Tutar ELSE 0 END) AS ToplamOda, " &
                                          "   SUM(CASE WHEN GelirTuru = 'Satis' THEN Tutar ELSE 0 END) AS ToplamSatis, " &
                                          "   SUM(CASE WHEN GelirTuru = 'Restoran' THEN Tutar ELSE 0 END) AS ToplamRestoran " &
                                          "FROM ( " &
                                          "  SELECT TahsilEdilenTutar AS Tutar, 'Konaklama' AS GelirTuru FROM Rezervasyonlar WHERE CikisTarihi >= @Baslangic AND CikisTarihi < @Bitis AND TahsilEdilenTutar > 0 " &
                                          "   UNION ALL " &
                                          "   SELECT (S.Adet * U.BirimFiyat) AS Tutar, 'Satis' AS GelirTuru FROM Satislar S JOIN Urunler U ON S.UrunId = U.UrunId WHERE S.SatisTarihi >= @Baslangic AND S.SatisTarihi < @Bitis " &
                                          "   UNION ALL " &
                                          "   SELECT ToplamTutar AS Tutar, 'Restoran' AS GelirTuru FROM Adisyonlar WHERE Durum = 'KAPALI' AND KapanisTarihi >= @Baslangic AND KapanisTarihi < @Bitis " &
                                          ")"
                    Using cmd As New SQLiteCommand(query, baglanti)
                        cmd.Parameters.AddWithValue("@Baslangic", baslangicTarihi)
                        cmd.Parameters.AddWithValue("@Bitis", bitisSinirArtiBir)
                        Using reader As SQLiteDataReader = cmd.ExecuteReader()
                            If reader.Read() Then
                                ' A NULL sum becomes Decimal.Zero, so an empty range gives (0, 0,
                                ' 0) instead of a conversion error.
                                odaToplam = If(reader("ToplamOda") IsNot DBNull.Value, Convert.ToDecimal(reader("ToplamOda")), Decimal.Zero)
                                satisToplam = If(reader("ToplamSatis") IsNot DBNull.Value, Convert.ToDecimal(reader("ToplamSatis")), Decimal.Zero)
                                restoranToplam = If(reader("ToplamRestoran") IsNot DBNull.Value, Convert.ToDecimal(reader("ToplamRestoran")), Decimal.Zero)
                            End If
                        End Using
                    End Using
                End Using

                ' If the reader returns no row, all three totals stay at their starting value of
                ' 0.
                Return Tuple.Create(odaToplam, satisToplam, restoranToplam)
            End Function)
    End Function

    Private Function RaporuPdfByteDonustur() As Byte()
        Using ms As New MemoryStream() ' Diske kaydetmek yerine bir RAM akışı oluşturur
            ' The page is A4 in landscape, with left, right, top and bottom margins of 25, 25, 30
            ' and 30 points.
            Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, ms) ' Writer örneğini MemoryStream ile başlat

            ' --- BAŞLANGIÇ: PDF Tasarımı ---
            ' Fontları yapılandır
            Dim baseFont As BaseFont = BaseFont.CreateFont(System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
            ' The Arial font from the Windows Fonts folder is loaded with IDENTITY_H encoding, so
            ' Turkish letters and the ₺ sign can be written. If the file cannot be opened,
            ' CreateFont throws, and btnPdfAktar_Click reports the error.
            Dim baslikFont As New Font(baseFont, 16, iTextSharp.text.Font.BOLD)
            Dim altBaslikFont As New Font(baseFont, 10, iTextSharp.text.Font.ITALIC)
            Dim basliklarFont As New Font(baseFont, 9, iTextSharp.text.Font.BOLD)
            Dim hucrelerFont As New Font(baseFont, 8, iTextSharp.text.Font.ITALIC)

            ' Content can be added only after Open.
            document.Open()

            ' Başlık
            Dim raporAdi As String = If(cmbRaporTuru.SelectedItem IsNot Nothing, cmbRaporTuru.SelectedItem.ToString(), "Rapor")
            ' The report name is the selected combo text, with a fallback title when nothing is
            ' selected.
            Dim baslik As New Paragraph(raporAdi, baslikFont) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 5}
            document.Add(baslik)

            ' The month names in the subtitle follow the current culture's format.
            Dim altBaslik As New Paragraph($"Tarih Aralığı: {dtpBaslangic.Value:dd MMMM yyyy} - {dtpBitis.Value:dd MMMM yyyy}", altBaslikFont) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20}
            document.Add(altBaslik)

            ' Tablo Oluşturma
            Dim kolonSayisi As Integer = dgvRapor.Columns.Count
            Dim pdfTable As New PdfPTable(kolonSayisi)
            pdfTable.WidthPercentage = 100

            ' The grid's pixel widths act as relative proportions. Columns 300 and 100 pixels wide
            ' become 75% and 25% of the full page width.
            Dim kolonGenislikleri(kolonSayisi - 1) As Single
            For i As Integer = 0 To kolonSayisi - 1
                kolonGenislikleri(i) = dgvRapor.Columns(i).Width
            Next

            pdfTable.SetWidths(kolonGenislikleri)

            ' Tablo Başlıkları
            For Each kolon As DataGridViewColumn In dgvRapor.Columns
                ' Header cells use the grid's header text with a grey background, so the PDF
                ' headings match the grid.
                Dim cell As PdfPCell = New PdfPCell(New Phrase(kolon.HeaderText, basliklarFont)) With {
                    .BackgroundColor = BaseColor.LightGray,
                    .HorizontalAlignment = Element.ALIGN_CENTER,
                    .VerticalAlignment = Element.ALIGN_MIDDLE,
                    .Padding = 5
                }
                pdfTable.AddCell(cell)
            Next

            ' Tablo Satırları
            For Each row As DataGridViewRow In dgvRapor.Rows
                ' The grid's empty new-row placeholder, if it has one, is skipped.
                If Not row.IsNewRow Then
                    For Each cell As DataGridViewCell In row.Cells
                        ' FormattedValue is used so the PDF shows the same C2 and N2 text as the
                        ' grid.
                        Dim deger As String = If(cell.FormattedValue IsNot Nothing, cell.FormattedValue.ToString(), "")
                        Dim pdfCell As New PdfPCell(New Phrase(deger, hucrelerFont)) With {.Padding = 5}
                        ' After the ₺ sign is removed, text that IsNumeric accepts under the
                        ' current culture is right-aligned. Descriptions stay left-aligned.
                        If IsNumeric(deger.Replace("₺", "").Trim()) Then
                            pdfCell.HorizontalAlignment = Element.ALIGN_RIGHT
                        End If
                        pdfTable.AddCell(pdfCell)
                    Next
                End If
            Next

            document.Add(pdfTable)
            ' Close writes the end of the PDF, so it must come before ms.ToArray.
            ' MemoryStream.ToArray still works after the stream has been closed.
            document.Close()
            ' --- BİTİŞ: PDF Tasarımı ---

            ' PDF'i bellekten byte dizisi olarak döndür
            Return ms.ToArray()
        End Using
    End Function


    ' 1. Kontrolleri Ayarlama Metodu (Kullanıcı arayüzünü kilitler)
    Private Sub KontrolleriAyarla(enabled As Boolean, durumMesaji As String)
        ' Locks or unlocks the inputs. BtnRaporla.Enabled doubles as the "report running" flag
        ' checked in YillikGrafigiYenile.
        cmbRaporTuru.Enabled = enabled
        dtpBaslangic.Enabled = enabled
        dtpBitis.Enabled = enabled
        BtnRaporla.Enabled = enabled
        btnPdfAktar.Enabled = enabled

        ' Processes pending window messages, so the change in enabled state is painted before the
        ' caller goes on to the data work.
        Application.DoEvents() ' UI'ın donmasını engeller
    End Sub

#End Region

End Class
