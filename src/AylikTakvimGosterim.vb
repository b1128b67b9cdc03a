' Renders a room-by-day occupancy calendar in a grid supplied by the caller, running in virtual
' mode, with one row per room and one column per day after a frozen room column. Goster loads the
' rooms once, reads every reservation that overlaps the range in one query and flattens them into
' per-room GunDetayi arrays. The grid's value, formatting and tooltip handlers then read only
' those arrays. Mouse handlers start drag-and-drop moves or exit-date resizes, which are checked
' and saved through the reservation manager. After a save, VeriyiYenileVeCiz rebuilds the arrays
' and the statistics. Goster must run before the other members, because it sets the date range,
' the room cache and the handlers.
Imports System.Data.SQLite
Imports System.Text

Public Class AylikTakvimGosterim
    Private eventsHooked As Boolean = False ' (aynı Bind olayının birden kez bağlanmasını engeller)
    ''' <summary>
    ''' Set at the start of DataGridView_DragDrop and cleared in its Finally, so a second drop that
    ''' arrives while the first is still saving or showing a message is ignored.
    ''' </summary>
    Private isProcessingDrop As Boolean = False ' (iç içe tetiklemeyi engeller)

    ' Çift uyarı yastığı
    Private lastWarnKey As String = Nothing
    ''' <summary>
    ''' Together with lastWarnKey, this remembers which message WarnOnce last showed and when. Both
    ''' start empty, so the first warning is always shown.
    ''' </summary>
    Private lastWarnAt As Date = Date.MinValue

    ''' <summary>
    ''' Shows the message unless the same non-null key was shown less than cooldownMs ago, and
    ''' returns True only when it shows it. With the default 800 ms, a warning at t=0 shows, the
    ''' same key at t=500 is dropped, and at t=900 it shows again. A different key, or Nothing,
    ''' always shows and becomes the new reference point.
    ''' </summary>
    Private Function WarnOnce(key As String, tip As MesajModulu.MesajTipi, metin As String, Optional cooldownMs As Integer = 800) As Boolean
        ' Aynı mesajı kısa süre içinde ikinci kez göstermeyi engeller
        Dim nowTs As Date = Date.Now
        If key IsNot Nothing AndAlso key = lastWarnKey AndAlso (nowTs - lastWarnAt).TotalMilliseconds < cooldownMs Then
            Return False
        End If
        lastWarnKey = key
        lastWarnAt = nowTs
        MesajModulu.GosterMesaj(tip, metin)
        Return True
    End Function

    Public Event RezervasyonDuzenleIstendi(rezId As Integer, odaId As Integer, odaNo As String, odaAdi As String, musteriAdi As String)
    ''' <summary>
    ''' Totals that HesaplaIstatistikleri recomputes after every rebuild and that the read-only
    ''' properties below expose. They count day cells across all rooms, not reservations.
    ''' </summary>
    Private _toplamDevirSayisi As Integer
    Private _toplamGirisSayisi As Integer
    Private _toplamKonaklamaGunu As Integer
    Private _toplamCikisSayisi As Integer
    Private _toplamBosGun As Integer
    ''' <summary>
    ''' Grid supplied by the caller; Goster resets its columns, mode, selection settings and
    ''' handlers on every call.
    ''' </summary>
    Private ReadOnly dgv As DataGridView
    ''' <summary>
    ''' Maps room id to number and name, filled only on the first Goster call and ordered by
    ''' OdaNumarasi. A grid row index is a position in this dictionary's enumeration, resolved with
    ''' ElementAt, so every handler maps rows to rooms through the same order.
    ''' </summary>
    Private odaCache As Dictionary(Of Integer, (OdaNumarasi As String, OdaAdi As String))
    ''' <summary>
    ''' Maps room id to one GunDetayi per displayed day, where index 0 is _baslangicTarihi and index
    ''' i is grid column i+1. Goster and VeriyiYenileVeCiz replace it as a whole.
    ''' </summary>
    Private gunlukDurumlar As Dictionary(Of Integer, GunDetayi())
    ''' <summary>
    ''' Month and year of the range midpoint, exposed as AktifAy and AktifYil.
    ''' </summary>
    Private mevcutAy As Integer
    Private mevcutYil As Integer
    ''' <summary>
    ''' Menu supplied by the caller; the right-click handler clears and refills it for each clicked
    ''' cell.
    ''' </summary>
    Private ReadOnly _menuStrip As ContextMenuStrip
    Private WithEvents clickTimer As New Timer
    ''' <summary>
    ''' Room and date captured on the last right-click, so that MenuItem_Click can still pass them
    ''' on after the menu closes.
    ''' </summary>
    Private _menuOdaId As Integer
    Private _menuOdaNo As String
    Private _menuOdaAdi As String
    Private _menuSecilenTarih As Date

    ''' <summary>
    ''' One search hit. Row is the grid row, Col is the grid column (day index plus one), Tarih is
    ''' the cell's date and Tip says which name field matched.
    ''' </summary>
    Public Structure AramaSonucu
        Public Row As Integer
        Public Col As Integer
        Public OdaMetni As String
        Public Tarih As Date
        Public Tip As String ' "GİRİŞ YAPAN", "ÇIKIŞ YAPAN", "KONAKLAYAN"
    End Structure

    ''' <summary>
    ''' Raised by GuncelleBilgiPaneli with the room label, the cell date and the day's actions
    ''' joined with " | ".
    ''' </summary>
    Public Event HucreSecimDegisti(odaMetni As String, secilenTarih As Date, musteriBilgisi As String)
    ''' <summary>
    ''' Raised with an empty list after Goster, and with the caller's affected room ids after
    ''' VeriyiYenileVeCiz.
    ''' </summary>
    Public Event TakvimYenilendi(etkilenenOdaIdler As List(Of Integer))
    ''' <summary>
    ''' Active reservation whose exit cell was pressed with the left button; a non-zero value lets
    ''' CellMouseMove start a RESIZE drag. ResetSecim clears it on mouse up, after each drag and at
    ''' each new left press.
    ''' </summary>
    Private _seciliRezervasyonId As Integer = 0
    Private _seciliExitRow As Integer = -1
    Private _seciliExitCol As Integer = -1
    ''' <summary>
    ''' While True, HucreleriKareYap returns without resizing the cells.
    ''' </summary>
    Private isDragging As Boolean = False ' Sürükleme durumunu takip etmek için
    ''' <summary>
    ''' Cells stored as Point(column, row) that CellFormatting paints orange or white depending on
    ''' IsBlinkStateOn, overriding every other colour. This class only reads these two members.
    ''' </summary>
    Public GirisBlinkCells As New HashSet(Of Point)
    Public IsBlinkStateOn As Boolean = False
    Private dragDropHandled As Boolean = False
    ' Arama/vurgulama için gereken kalıcı durumlar
    Private aramaVurgular As New HashSet(Of String)
    Public VurgulanacakHucre As New Point(-1, -1)
    ''' <summary>
    ''' Inclusive displayed range, stored without the time of day. Every day column's date is
    ''' _baslangicTarihi plus (column - 1).
    ''' </summary>
    Private _baslangicTarihi As DateTime
    Private _bitisTarihi As DateTime

    Public ReadOnly Property ToplamDevirSayisi As Integer
        Get
            Return _toplamDevirSayisi
        End Get
    End Property

    Public ReadOnly Property ToplamGirisSayisi As Integer
        Get
            Return _toplamGirisSayisi
        End Get
    End Property

    Public ReadOnly Property ToplamKonaklamaGunu As Integer
        Get
            Return _toplamKonaklamaGunu
        End Get
    End Property

    Public ReadOnly Property ToplamCikisSayisi As Integer
        Get
            Return _toplamCikisSayisi
        End Get
    End Property

    Public ReadOnly Property ToplamBosGun As Integer
        Get
            Return _toplamBosGun
        End Get
    End Property

    Public ReadOnly Property BaslangicTarihi As DateTime
        Get
            Return _baslangicTarihi
        End Get
    End Property

    ''' <summary>
    ''' Only stores the grid and the menu and gives the click timer the system double-click
    ''' interval. Nothing is drawn or wired until Goster is called.
    ''' </summary>
    Sub New(hedefDataGridView As DataGridView, hedefMenu As ContextMenuStrip)
        ' Constructor, dışarıdan bir DataGridView nesnesi alır
        dgv = hedefDataGridView
        _menuStrip = hedefMenu
        clickTimer.Interval = SystemInformation.DoubleClickTime
    End Sub

    ''' <summary>
    ''' Rebuilds the whole calendar for the inclusive range: columns, day states, statistics, row
    ''' count and event handlers, then makes the cells square. Any exception is reported through
    ''' MesajModulu and swallowed, which can leave the grid partly rebuilt.
    ''' </summary>
    Public Sub Goster(baslangicTarihi As DateTime, bitisTarihi As DateTime)
        Try
            ' Görünüm sabitleme / fokus sıkıntılarını önlemek için seçimi bırak
            VurgulanacakHucre = New Point(-1, -1)   'Menüden geri dönüldüğünde vurgulamayı kaldırır (opsiyonel)
            ResetSecim()           ' İç "seçim" state’lerini sıfırla
            dgv.ClearSelection()   ' Edit kalıntısını bırakmadan seçimi kaldır

            ' 0) Tarih aralığını sakla
            _baslangicTarihi = baslangicTarihi.Date
            _bitisTarihi = bitisTarihi.Date

            ' 1) Takvimde etiket amaçlı ayı/yılı hesapla
            Dim ortaTarih As DateTime = _baslangicTarihi.AddDays((_bitisTarihi - _baslangicTarihi).Days / 2)
            mevcutAy = ortaTarih.Month
            mevcutYil = ortaTarih.Year

            ' 2) Sütun sayısını hesapla
            Dim gunSayisi As Integer = (_bitisTarihi - _baslangicTarihi).Days + 1

            ' 3) DataGridView’ı temizleyip virtual moda hazırla
            dgv.DataSource = Nothing
            dgv.Rows.Clear()
            dgv.Columns.Clear()
            dgv.VirtualMode = True
            dgv.ShowCellToolTips = True
            dgv.AllowDrop = True
            dgv.RowHeadersVisible = False
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToDeleteRows = False

            ' Sütun başlıklarının otomatik yazı kaydırmasını ve hizalamasını yapar
            dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            dgv.ColumnHeadersHeight = 40 ' Başlıkların taşmaması için yüksekliği artırın
            dgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' 4) Oda önbellek (odaCache) iskeletini doldur (ilk çağrıda)
            If odaCache Is Nothing Then
                ' Rooms are read only once per instance; later calls keep this set and its order.
                odaCache = New Dictionary(Of Integer, (String, String))()
                Using baglanti = VeriTabani.BaglantiAc()
                    ' ORDER BY fixes the insertion order, and that order becomes the grid's row
                    ' order through ElementAt.
                    Using komut = New SQLiteCommand("SELECT OdaId, OdaNumarasi, OdaAdi FROM Odalar ORDER BY OdaNumarasi", baglanti)
                        Using rdr = komut.ExecuteReader()
                            While rdr.Read()
                                odaCache.Add(rdr.GetInt32(0), (rdr.GetString(1), rdr.GetString(2)))
                            End While
                        End Using
                    End Using
                End Using
            End If

            ' 5) Sabit kolon: Oda Numarası
            Dim odaKolonu As New DataGridViewTextBoxColumn With {
                .Name = "OdaBilgisi",
                .HeaderText = "Oda",
                .ReadOnly = True,
                .Frozen = True,
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            }
            odaKolonu.DefaultCellStyle.Font = New Font("Segoe UI", 8, FontStyle.Bold)
            dgv.Columns.Add(odaKolonu)

            ' 6) Sütun başlıklarını oluştur: her gün için GünNo ve Gün Adı
            Dim turkceKultur As New System.Globalization.CultureInfo("tr-TR")
            ' Columns are added in date order, so column i+1 is day i. Each header shows the day
            ' number and the upper-case Turkish month abbreviation, then the Turkish weekday
            ' abbreviation on a second line, e.g. 5 MAR over the weekday.
            For i As Integer = 0 To gunSayisi - 1
                Dim tarih As Date = _baslangicTarihi.AddDays(i)
                Dim gunAdi As String = turkceKultur.DateTimeFormat.AbbreviatedDayNames(tarih.DayOfWeek)
                Dim ayAdi As String = tarih.ToString("MMM", turkceKultur).ToUpper()
                Dim kolon As New DataGridViewTextBoxColumn With {
                    .Name = $"Gun{tarih.Day}",
                    .HeaderText = $"{tarih.Day} {ayAdi}{vbCrLf}{gunAdi}",
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
                    .MinimumWidth = 40
                }
                dgv.Columns.Add(kolon)
            Next

            ' 7) Tek SQL ile tüm odaların, o aralıktaki rezervasyonlarını oku
            Dim rezTuple As New Dictionary(Of Integer, List(Of (GirisTarihi As DateTime, CikisTarihi As DateTime, MusteriAdi As String, Durum As Integer, CheckInYapildi As Boolean)))()
            Using baglanti = VeriTabani.BaglantiAc()
                ' A reservation qualifies when it starts before the day after bitis and ends on or
                ' after baslangic, so one that checks out exactly on the first shown day is still
                ' read and can mark that exit. The LEFT JOIN from Odalar yields one NULL row for a
                ' room with no reservation, which is why the reader skips rows whose column 1 is
                ' NULL.
                Dim sql As String =
                    "SELECT o.OdaId, r.GirisTarihi, r.CikisTarihi, m.AdSoyad, r.Durum, r.CheckInYapildi " &
                    "FROM Odalar o " &
                    "LEFT JOIN Rezervasyonlar r ON o.OdaId = r.OdaId " &
                    "AND r.GirisTarihi < @cikisTarihi AND r.CikisTarihi >= @girisTarihi " &
                    "LEFT JOIN Musteriler m ON r.MusteriId = m.MusteriId"
                Using komut = New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@girisTarihi", _baslangicTarihi)
                    komut.Parameters.AddWithValue("@cikisTarihi", _bitisTarihi.AddDays(1)) ' Bitiş tarihini de dahil et
                    Using rdr = komut.ExecuteReader()
                        While rdr.Read()
                            Dim odaId As Integer = rdr.GetInt32(0)
                            ' The list is created even for a room whose only row is the NULL one,
                            ' so every room that was read has an entry.
                            If Not rezTuple.ContainsKey(odaId) Then rezTuple(odaId) = New List(Of (DateTime, DateTime, String, Integer, Boolean))()
                            If Not rdr.IsDBNull(1) Then
                                rezTuple(odaId).Add((rdr.GetDateTime(1), rdr.GetDateTime(2), rdr.GetString(3), rdr.GetInt32(4), rdr.GetBoolean(5)))
                            End If
                        End While
                    End Using
                End Using
            End Using

            ' 8) gunlukDurumlar sözlüğünü oluştur
            gunlukDurumlar = New Dictionary(Of Integer, GunDetayi())()
            ' Builds one array per cached room. Rooms with no overlapping reservation keep default
            ' cells and show as empty days. Reservations are applied in reader order, so where two
            ' touch the same day the later one overwrites the fields it sets.
            For Each odaKaydi In odaCache
                Dim odaId = odaKaydi.Key
                Dim dizi(gunSayisi - 1) As GunDetayi
                ' Dizinin her elemanı için yeni bir GunDetayi nesnesi oluştur
                For idx As Integer = 0 To dizi.Length - 1
                    dizi(idx) = New GunDetayi()
                Next
                If rezTuple.ContainsKey(odaId) Then
                    For Each rez In rezTuple(odaId)
                        ' CheckInYapildi sadece geçmiş ve bugünkü girişler için geçerli sayılır.
                        Dim isPastOrToday As Boolean = rez.CheckInYapildi AndAlso rez.GirisTarihi.Date <= DateTime.Today

                        ' Bir rezervasyonun konaklama boyunca doldurduğu hücreleri işaretler.
                        Dim currentDate As Date = rez.GirisTarihi
                        ' Steps one day at a time from the entry moment while still before the
                        ' exit moment, marking each night stayed. When entry and exit share the
                        ' same time of day, the exit day itself is not marked: 1 Mar 00:00 to 4
                        ' Mar 00:00 marks 1, 2 and 3 Mar. Days outside the shown range are walked
                        ' but skipped.
                        While currentDate < rez.CikisTarihi
                            If currentDate.Date >= _baslangicTarihi AndAlso currentDate.Date <= _bitisTarihi Then
                                Dim fark As TimeSpan = (currentDate.Date - _baslangicTarihi.Date)
                                Dim idx = fark.Days

                                If idx >= 0 AndAlso idx < dizi.Length Then
                                    dizi(idx).KonaklayanMusteri = rez.MusteriAdi
                                    dizi(idx).Durum = rez.Durum
                                    dizi(idx).CheckInYapildi = isPastOrToday
                                End If
                            End If
                            currentDate = currentDate.AddDays(1)
                        End While

                        ' Bir rezervasyonun sadece giriş gününü işaretle.
                        If rez.GirisTarihi.Date >= _baslangicTarihi AndAlso rez.GirisTarihi.Date <= _bitisTarihi Then
                            ' Fark hesaplaması tarih bazında yapılıyor
                            Dim farkGiris As TimeSpan = (rez.GirisTarihi.Date - _baslangicTarihi.Date)
                            Dim idxGiris = farkGiris.Days

                            If idxGiris >= 0 AndAlso idxGiris < dizi.Length Then
                                ' Entry data goes on the same cell the stay loop filled for that
                                ' date. GirisTarihi keeps its time of day and is compared by date
                                ' for the today icon and for the blink list.
                                dizi(idxGiris).GirisYapanMusteri = rez.MusteriAdi
                                dizi(idxGiris).GirisTarihi = rez.GirisTarihi
                                dizi(idxGiris).CheckInYapildi = isPastOrToday
                            End If
                        End If

                        ' Bir rezervasyonun sadece çıkış gününü işaretle.
                        If rez.CikisTarihi.Date >= _baslangicTarihi AndAlso rez.CikisTarihi.Date <= _bitisTarihi Then
                            ' Fark hesaplaması tarih bazında yapılıyor
                            Dim farkCikis As TimeSpan = (rez.CikisTarihi.Date - _baslangicTarihi.Date)
                            Dim idxCikis = farkCikis.Days

                            If idxCikis >= 0 AndAlso idxCikis < dizi.Length Then
                                ' The exit day is marked only by name, so a cell that has both an
                                ' exit name and an entry name is treated as a turnover (devir) day
                                ' in the statistics, the text and the colour.
                                dizi(idxCikis).CikisYapanMusteri = rez.MusteriAdi
                            End If
                        End If
                    Next

                    ' Görüntülenen tarih aralığının SONUNA denk gelen gün
                    Dim sonGun As DateTime = _bitisTarihi
                    ' FirstOrDefault on a value tuple returns a default tuple whose name is
                    ' Nothing when nothing matches, hence the name check below. Example: the range
                    ' ends 31 Mar and a stay runs 29 Mar–3 Apr. 31 Mar is occupied, the lookup
                    ' finds that stay, and 3 Apr is after 31 Mar, so the cell gets DevamEdiyor and
                    ' GercekCikisTarihi 3 Apr.
                    Dim sonGunIndex As Integer = gunSayisi - 1

                    ' Son gün bir rezervasyon tarafından dolduruluyor mu?
                    If Not String.IsNullOrEmpty(dizi(sonGunIndex).KonaklayanMusteri) Then
                        ' Eğer o gün dolu ise, o günü dolduran rezervasyonu bul
                        Dim sonGunRezervasyonu = rezTuple(odaId).FirstOrDefault(Function(r) sonGun >= r.GirisTarihi.Date AndAlso sonGun < r.CikisTarihi.Date)

                        ' Eğer rezervasyon varsa ve bitiş tarihi grafiğin son gününden sonraya uzanıyorsa...
                        If sonGunRezervasyonu.MusteriAdi IsNot Nothing AndAlso sonGunRezervasyonu.CikisTarihi.Date > sonGun Then
                            ' ...bu "devam ediyor" konaklamasıdır.
                            dizi(sonGunIndex).DevamEdiyor = True
                            ' Clearing the exit name keeps this cell from also counting or being
                            ' drawn as an exit or turnover day.
                            dizi(sonGunIndex).GercekCikisTarihi = sonGunRezervasyonu.CikisTarihi
                            ' Grafiği sadeleştirmek için sadece ikonu kullanacağız, "Ayrılıyor" yazısını kaldıralım.
                            dizi(sonGunIndex).CikisYapanMusteri = ""
                        End If
                    End If
                End If
                gunlukDurumlar.Add(odaId, dizi)
            Next

            ' İstatistik sayaçlarını sıfırla ve hesapla
            HesaplaIstatistikleri()

            ' 9) Virtual mode için satır sayısını ayarla
            dgv.RowCount = odaCache.Count

            ' 10) Önceki olay bağlarını kaldır
            RemoveHandler dgv.CellValueNeeded, AddressOf DataGridView_CellValueNeeded
            ' Removing a handler that is not attached does nothing. Removing before adding
            ' therefore stops repeated Goster calls from attaching the same handler twice, which
            ' would run each value and format callback more than once.
            RemoveHandler dgv.CellFormatting, AddressOf DataGridView_CellFormatting
            RemoveHandler dgv.CellToolTipTextNeeded, AddressOf DataGridView_CellToolTipTextNeeded
            RemoveHandler dgv.CellClick, AddressOf DataGridView_CellClick
            RemoveHandler dgv.CellMouseDown, AddressOf DataGridView_CellMouseDown
            RemoveHandler dgv.DragOver, AddressOf DataGridView_DragOver
            RemoveHandler dgv.DragDrop, AddressOf DataGridView_DragDrop
            RemoveHandler dgv.CellMouseMove, AddressOf dgv_CellMouseMove
            ' Re-entrancy sız tek bağlama
            WireGridEvents()
            ' The three data handlers are re-added here, after WireGridEvents has reattached the
            ' mouse and drag handlers.
            AddHandler dgv.CellValueNeeded, AddressOf DataGridView_CellValueNeeded
            AddHandler dgv.CellFormatting, AddressOf DataGridView_CellFormatting
            AddHandler dgv.CellToolTipTextNeeded, AddressOf DataGridView_CellToolTipTextNeeded

            ' ----- Seçim kipini ayarla
            dgv.SelectionMode = DataGridViewSelectionMode.CellSelect
            ' One cell at a time, and read-only, so clicks only select and never open an editor.
            dgv.MultiSelect = False
            dgv.ReadOnly = True

            ' 11) Hücreleri kare yap ve çizimi tamamla
            dgv.Invalidate()
            ' Square sizing runs after RowCount is set, because it divides by the row and column
            ' counts.
            HucreleriKareYap()
            RaiseEvent TakvimYenilendi(New List(Of Integer)())
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata,
                                    "Aylık takvim oluşturulurken hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Detaches and then attaches the seven mouse and drag handlers, so each is attached exactly
    ''' once however often this runs. Does nothing if the grid is missing or disposed.
    ''' </summary>
    Private Sub WireGridEvents()
        If dgv Is Nothing OrElse dgv.IsDisposed Then Exit Sub

        ' Her çağrıda önce tüm olay bağlarını KOŞULSUZ kaldır (önceki çağrılardan kalanlar dahil)
        RemoveHandler dgv.CellClick, AddressOf DataGridView_CellClick
        RemoveHandler dgv.CellMouseDown, AddressOf DataGridView_CellMouseDown
        RemoveHandler dgv.DragOver, AddressOf DataGridView_DragOver
        RemoveHandler dgv.DragDrop, AddressOf DataGridView_DragDrop
        RemoveHandler dgv.CellMouseMove, AddressOf dgv_CellMouseMove
        RemoveHandler dgv.DragLeave, AddressOf DataGridView_DragLeave
        RemoveHandler dgv.MouseUp, AddressOf DataGridView_MouseUp

        ' 2) Tek kez bağla
        AddHandler dgv.CellClick, AddressOf DataGridView_CellClick
        AddHandler dgv.CellMouseDown, AddressOf DataGridView_CellMouseDown ' Mouse basılınca işlem yapılır
        AddHandler dgv.DragOver, AddressOf DataGridView_DragOver ' Sürükleme öğesinin, grid'in üzerine gelip gelmediğini kontrol eder.
        AddHandler dgv.DragDrop, AddressOf DataGridView_DragDrop ' Sürükleme bittiğinde, öğenin bırakıldığı yerdeki verileri okur ve veritabanı güncellemesini başlatır.
        AddHandler dgv.CellMouseMove, AddressOf dgv_CellMouseMove ' Mouse hücrelerin üzerinde gezince hücre tipine göre imleç değişimini sağlar
        AddHandler dgv.DragLeave, AddressOf DataGridView_DragLeave ' sürükleme işlemi grid alanından çıkarsa iptal edilir.
        AddHandler dgv.MouseUp, AddressOf DataGridView_MouseUp ' sürükleme işleminin bittiği anı işaretler
        eventsHooked = True
    End Sub

    ''' <summary>
    ''' Counts day cells across all rooms. With Durum 0, a cell with both entry and exit counts as
    ''' one turnover, not as an entry or an exit; a stayer adds a stay day; a cell with no name at
    ''' all adds an empty day. Any non-zero Durum counts only as empty. A 1–3 Mar stay in a 1–5 Mar
    ''' view gives entry 1, exit 1, stay days 2 and empty days 2.
    ''' </summary>
    Private Sub HesaplaIstatistikleri()
        ' Her hesaplama öncesi sıfırlanır
        _toplamDevirSayisi = 0
        _toplamGirisSayisi = 0
        _toplamKonaklamaGunu = 0
        _toplamCikisSayisi = 0
        _toplamBosGun = 0
        If gunlukDurumlar IsNot Nothing Then
            For Each diziGun As GunDetayi() In gunlukDurumlar.Values
                For Each gun As GunDetayi In diziGun
                    ' İptal ve Oda Kapalı durumları boş gün sayılır
                    If gun.Durum = 0 Then
                        Dim girisVar As Boolean = Not String.IsNullOrEmpty(gun.GirisYapanMusteri)
                        Dim cikisVar As Boolean = Not String.IsNullOrEmpty(gun.CikisYapanMusteri)
                        Dim konaklayanVar As Boolean = Not String.IsNullOrEmpty(gun.KonaklayanMusteri)
                        ' Sayıları güncelle...
                        If girisVar AndAlso cikisVar Then
                            _toplamDevirSayisi += 1
                        ElseIf girisVar Then
                            _toplamGirisSayisi += 1
                        ElseIf cikisVar Then
                            _toplamCikisSayisi += 1
                        End If
                        If konaklayanVar Then _toplamKonaklamaGunu += 1
                        If Not girisVar AndAlso Not cikisVar AndAlso Not konaklayanVar Then _toplamBosGun += 1
                    Else
                        _toplamBosGun += 1
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the reservations for the current range and rebuilds every room's day array and the
    ''' statistics. It keeps the columns, rows and room cache made by Goster. The id list is only
    ''' passed on through TakvimYenilendi and does not limit the reload. It relies on Goster having
    ''' set the range and odaCache, and failures are reported and swallowed.
    ''' </summary>
    Public Sub VeriyiYenileVeCiz(etkilenenOdaIdler As List(Of Integer))
        Try
            ' Tarih aralığına göre gün sayısını yeniden hesapla
            Dim gunSayisi As Integer = (_bitisTarihi - _baslangicTarihi).Days + 1

            ' Her oda için tekrar rezervasyon verilerini oku ve gunlukDurumlar'ı doldur
            Dim rezTuple As New Dictionary(Of Integer, List(Of (GirisTarihi As DateTime, CikisTarihi As DateTime, MusteriAdi As String, Durum As Integer, CheckInYapildi As Boolean)))()
            ' Same overlap query and flattening as in Goster. Both copies must change together, or
            ' a redraw after a drag would show different cells from the first draw.
            Using baglanti = VeriTabani.BaglantiAc()
                Dim sql As String =
                    "SELECT o.OdaId, r.GirisTarihi, r.CikisTarihi, m.AdSoyad, r.Durum, r.CheckInYapildi " &
                    "FROM Odalar o " &
                    "LEFT JOIN Rezervasyonlar r ON o.OdaId = r.OdaId " &
                    "AND r.GirisTarihi < @cikisTarihi AND r.CikisTarihi >= @girisTarihi " &
                    "LEFT JOIN Musteriler m ON r.MusteriId = m.MusteriId"
                Using komut = New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@girisTarihi", _baslangicTarihi)
                    komut.Parameters.AddWithValue("@cikisTarihi", _bitisTarihi.AddDays(1)) ' Bitiş tarihini de dahil et
                    Using rdr = komut.ExecuteReader()
                        While rdr.Read()
                            Dim odaId As Integer = rdr.GetInt32(0)
                            If Not rezTuple.ContainsKey(odaId) Then rezTuple(odaId) = New List(Of (DateTime, DateTime, String, Integer, Boolean))()
                            If Not rdr.IsDBNull(1) Then
                                rezTuple(odaId).Add((rdr.GetDateTime(1), rdr.GetDateTime(2), rdr.GetString(3), rdr.GetInt32(4), rdr.GetBoolean(5)))
                            End If
                        End While
                    End Using
                End Using
            End Using

            ' gunlukDurumlar sözlüğü yeniden oluşturuluyor
            gunlukDurumlar = New Dictionary(Of Integer, GunDetayi())()
            For Each odaKaydi In odaCache
                Dim odaId = odaKaydi.Key
                Dim dizi(gunSayisi - 1) As GunDetayi
                ' Her eleman için nesneler birer birer oluşturulur
                For idx As Integer = 0 To dizi.Length - 1
                    dizi(idx) = New GunDetayi()
                Next
                If rezTuple.ContainsKey(odaId) Then
                    For Each rez In rezTuple(odaId)
                        ' CheckInYapildi sadece geçmiş ve bugünkü girişler için geçerli sayılır.
                        Dim isPastOrToday As Boolean = rez.CheckInYapildi AndAlso rez.GirisTarihi.Date <= DateTime.Today

                        ' Bir rezervasyonun konaklama boyunca doldurduğu hücreleri işaretler.
                        Dim currentDate As Date = rez.GirisTarihi
                        While currentDate < rez.CikisTarihi
                            If currentDate.Date >= _baslangicTarihi AndAlso currentDate.Date <= _bitisTarihi Then
                                Dim fark As TimeSpan = (currentDate.Date - _baslangicTarihi.Date)
                                Dim idx = fark.Days

                                If idx >= 0 AndAlso idx < dizi.Length Then
                                    dizi(idx).KonaklayanMusteri = rez.MusteriAdi
                                    dizi(idx).Durum = rez.Durum
                                    dizi(idx).CheckInYapildi = isPastOrToday
                                End If
                            End If
                            currentDate = currentDate.AddDays(1)
                        End While

                        ' Bir rezervasyonun sadece giriş gününü işaretle.
                        If rez.GirisTarihi.Date >= _baslangicTarihi AndAlso rez.GirisTarihi.Date <= _bitisTarihi Then
                            ' Fark hesaplaması tarih bazında yapılıyor
                            Dim farkGiris As TimeSpan = (rez.GirisTarihi.Date - _baslangicTarihi.Date)
                            Dim idxGiris = farkGiris.Days

                            If idxGiris >= 0 AndAlso idxGiris < dizi.Length Then
                                dizi(idxGiris).GirisYapanMusteri = rez.MusteriAdi
                                dizi(idxGiris).GirisTarihi = rez.GirisTarihi
                                dizi(idxGiris).CheckInYapildi = isPastOrToday
                            End If
                        End If

                        ' Bir rezervasyonun sadece çıkış gününü işaretle.
                        If rez.CikisTarihi.Date >= _baslangicTarihi AndAlso rez.CikisTarihi.Date <= _bitisTarihi Then
                            ' Fark hesaplaması tarih bazında yapılıyor
                            Dim farkCikis As TimeSpan = (rez.CikisTarihi.Date - _baslangicTarihi.Date)
                            Dim idxCikis = farkCikis.Days

                            If idxCikis >= 0 AndAlso idxCikis < dizi.Length Then
                                dizi(idxCikis).CikisYapanMusteri = rez.MusteriAdi
                            End If
                        End If
                    Next

                    ' Görüntülenen tarih aralığının SONUNA denk gelen gün
                    Dim sonGun As DateTime = _bitisTarihi
                    Dim sonGunIndex As Integer = gunSayisi - 1

                    ' Son gün bir rezervasyon tarafından dolduruluyor mu?
                    If Not String.IsNullOrEmpty(dizi(sonGunIndex).KonaklayanMusteri) Then
                        ' Eğer o gün dolu ise, o günü dolduran rezervasyonu bul
                        Dim sonGunRezervasyonu = rezTuple(odaId).FirstOrDefault(Function(r) sonGun >= r.GirisTarihi.Date AndAlso sonGun < r.CikisTarihi.Date)

                        ' Eğer rezervasyon varsa ve bitiş tarihi grafiğin son gününden sonraya uzanıyorsa...
                        If sonGunRezervasyonu.MusteriAdi IsNot Nothing AndAlso sonGunRezervasyonu.CikisTarihi.Date > sonGun Then
                            ' ...bu "devam ediyor" konaklamasıdır.
                            dizi(sonGunIndex).DevamEdiyor = True
                            dizi(sonGunIndex).GercekCikisTarihi = sonGunRezervasyonu.CikisTarihi
                            ' Grafiği sadeleştirmek için sadece ikonu kullanacağız, "Ayrılıyor" yazısını kaldıralım.
                            dizi(sonGunIndex).CikisYapanMusteri = ""
                        End If
                    End If
                End If
                gunlukDurumlar.Add(odaId, dizi)
            Next

            ' İstatistikleri yeniden hesapla
            HesaplaIstatistikleri()

            ' DataGridView'i yeniden çiz
            dgv.Invalidate()

            RaiseEvent TakvimYenilendi(etkilenenOdaIdler)

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata,
                            "Takvim verileri yenilenirken hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies cell text on demand in virtual mode. Column 0 is the room label, and column c is
    ''' day c-1 of the room on this row. The text is an icon, a line break and a shortened name,
    ''' picked in this order: continuation, turnover, entry, exit, stay, empty. Each call walks
    ''' odaCache with ElementAt to find the room.
    ''' </summary>
    Private Sub DataGridView_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
        If e.RowIndex < 0 OrElse e.RowIndex >= odaCache.Count Then Return

        Dim odaBilgisi = odaCache.ElementAt(e.RowIndex)
        Dim currentodaId As Integer = odaBilgisi.Key

        If e.ColumnIndex = 0 Then
            ' Oda sütunu
            e.Value = $"Oda {odaBilgisi.Value.OdaNumarasi} - {odaBilgisi.Value.OdaAdi}"
            Return
        End If

        ' Column 1 maps to index 0, the start of the range.
        Dim gunIndex As Integer = e.ColumnIndex - 1
        If Not gunlukDurumlar.ContainsKey(currentodaId) OrElse gunIndex >= gunlukDurumlar(currentodaId).Length Then
            Return
        End If

        Dim gunDetay As GunDetayi = gunlukDurumlar(currentodaId)(gunIndex)
        Dim gercekBugun = DateTime.Today ' Bu, gerçek zamanlı bugün
        Dim hucreIkonu As String = ""
        Dim hucreMetni As String = ""

        ' Özel durumları kontrol et
        If gunDetay.Durum = 1 Then ' KAPALI
            hucreIkonu = "🔒"
            hucreMetni = "KAPALI"
            Return
        ElseIf gunDetay.Durum = 2 Then ' İPTAL
            hucreIkonu = "❌"
            hucreMetni = "İPTAL"
            Return
        End If

        Dim girisVar = Not String.IsNullOrEmpty(gunDetay.GirisYapanMusteri)
        Dim cikisVar = Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri)
        Dim konaklayanVar = Not String.IsNullOrEmpty(gunDetay.KonaklayanMusteri)

        ' Durum 0 (AKTİF) ise, ikonları belirle
        If gunDetay.DevamEdiyor Then
            hucreIkonu = "➡️"
            hucreMetni = KisaIsim(gunDetay.KonaklayanMusteri)
        ElseIf girisVar AndAlso cikisVar Then
            ' Turnover text shows the leaving guest's short name, an arrow, then the arriving
            ' guest's short name.
            hucreIkonu = "🔄" : hucreMetni = KisaIsim(gunDetay.CikisYapanMusteri) & "→" & KisaIsim(gunDetay.GirisYapanMusteri)
        ElseIf girisVar Then
            ' Entry icon: checked in first, otherwise expected today, otherwise a planned arrival
            ' on another day.
            hucreIkonu = If(gunDetay.CheckInYapildi, "▶️", If(gunDetay.GirisTarihi.Date = gercekBugun, "⏰", "📅")) : hucreMetni = KisaIsim(gunDetay.GirisYapanMusteri)
        ElseIf cikisVar Then
            hucreIkonu = "◀️" : hucreMetni = KisaIsim(gunDetay.CikisYapanMusteri)
        ElseIf konaklayanVar Then
            ' Stay icon depends on whether the stay is checked in or still pending.
            hucreIkonu = If(gunDetay.CheckInYapildi, "🛌", "⏳") : hucreMetni = KisaIsim(gunDetay.KonaklayanMusteri)
        Else
            hucreIkonu = "" : hucreMetni = ""
        End If

        If String.IsNullOrWhiteSpace(hucreMetni) Then
            ' Sadece ikon varsa, sadece ikonu göster
            e.Value = hucreIkonu
        Else
            ' Hem ikon hem isim varsa ikisini de göster
            e.Value = hucreIkonu & vbCrLf & hucreMetni
        End If

    End Sub

    ''' <summary>
    ''' Colours a cell by its day state. Blink cells are checked first and override everything, even
    ''' before the row and column bounds test. Otherwise the order is closed, cancelled,
    ''' continuation, turnover, entry (checked in or planned), stay, exit, past empty day (grey),
    ''' then today or future empty day (light green).
    ''' </summary>
    Private Sub DataGridView_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' Blink points are Point(column, row), the same layout that
        ' GetirBugunkuTumGirisHucresiKoordinatlari produces.
        If GirisBlinkCells.Contains(New Point(e.ColumnIndex, e.RowIndex)) Then
            ' Hücre, yanıp sönmesi gereken giriş hücrelerinden biriyse, animasyon durumunu kontrol et.
            e.CellStyle.BackColor = If(IsBlinkStateOn, Color.Orange, Color.White)

            ' Okunabilirlik için yazı rengini değiştir
            e.CellStyle.ForeColor = Color.Black

            ' Diğer özellikleri bozmamak için yeniden ayarla.
            e.CellStyle.Font = New Font("Segoe UI", 8, FontStyle.Regular)
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            e.CellStyle.WrapMode = DataGridViewTriState.True

            Exit Sub ' Bu hücre yanıp sönüyor, başka bir renk atanmasına izin verme.
        End If

        ' Headers and the room column keep the grid's default style.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 1 OrElse e.RowIndex >= odaCache.Count Then Exit Sub

        Dim odaBilgisi = odaCache.ElementAt(e.RowIndex)
        Dim currentodaId As Integer = odaBilgisi.Key
        Dim gunIndex As Integer = e.ColumnIndex - 1

        If gunIndex >= gunlukDurumlar(currentodaId).Length Then
            e.CellStyle.BackColor = Color.White : Exit Sub
        End If
        Dim gunDetay As GunDetayi = gunlukDurumlar(currentodaId)(gunIndex)

        ' Hücre yazı tipi ve diğer standart özellikler
        e.CellStyle.Font = New Font("Segoe UI", 8, FontStyle.Regular)
        e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        e.CellStyle.WrapMode = DataGridViewTriState.True

        ' Özel durumları kontrol et
        If gunDetay.Durum = 1 Then ' KAPALI
            e.CellStyle.BackColor = Color.LightGray
            e.CellStyle.ForeColor = Color.DimGray
            Exit Sub
        ElseIf gunDetay.Durum = 2 Then ' İPTAL
            e.CellStyle.BackColor = Color.MistyRose
            e.CellStyle.ForeColor = Color.DarkRed
            e.CellStyle.Font = New Font("Segoe UI", 8, FontStyle.Strikeout)
            Exit Sub
        End If

        ' Durum 0 (AKTİF) ise, renk şeması uygulanır
        Dim girisVar = Not String.IsNullOrEmpty(gunDetay.GirisYapanMusteri)
        Dim cikisVar = Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri)

        ' Konaklamaya devam eden günler
        If gunDetay.DevamEdiyor Then
            e.CellStyle.BackColor = ColorTranslator.FromHtml("#00B4D8")
            e.CellStyle.ForeColor = Color.White
            Exit Sub
        End If

        If girisVar AndAlso cikisVar Then
            ' DEVİR: Bir girişle bir çıkış aynı hücreye denk geliyorsa
            e.CellStyle.BackColor = ColorTranslator.FromHtml("#ffab01")
            Exit Sub
        End If

        If girisVar Then
            ' Sadece giriş yapanların hücresi
            If gunDetay.CheckInYapildi Then  ' Giriş yapılmışlar ve planlananlar farklı renk gösterilir.
                e.CellStyle.BackColor = ColorTranslator.FromHtml("#2E7D32")
            Else
                e.CellStyle.BackColor = ColorTranslator.FromHtml("#a984cc")
            End If
            Exit Sub
        End If

        ' Stay is tested before exit, so a cell with both a stayer and an exit name takes the stay
        ' colour.
        If Not String.IsNullOrEmpty(gunDetay.KonaklayanMusteri) Then
            ' Devam eden konaklama günleri
            If gunDetay.CheckInYapildi Then
                e.CellStyle.BackColor = Color.Tomato
            Else
                e.CellStyle.BackColor = ColorTranslator.FromHtml("#bbcaea")
            End If

            Exit Sub
        End If

        If cikisVar Then
            ' Sadece çıkış yapanların hücresi
            e.CellStyle.BackColor = ColorTranslator.FromHtml("#48CAE4")  ' Koyu Açık Mavi
            Exit Sub
        End If

        ' Bugüne göre geçmiş olan boş tarihleri gri yap
        Dim cellDate As DateTime = _baslangicTarihi.AddDays(gunIndex)
        ' Only empty days reach this point. An empty day before today is greyed; today and later
        ' days stay green.
        If cellDate < DateTime.Today Then
            e.CellStyle.BackColor = Color.Gainsboro
            e.CellStyle.ForeColor = Color.DarkGray  ' Yazı rengini de uyumlu hale getiriyoruz
            Exit Sub
        End If

        ' Diğer tüm boş günler için Yeşil renk
        e.CellStyle.BackColor = ColorTranslator.FromHtml("#90EE90") ' Açık Yeşil
    End Sub

    ''' <summary>
    ''' Builds a multi-line tooltip: a date line, then either continuation details, a closed or
    ''' cancelled notice, or exit, entry and stay lines. When nothing beyond the date line was
    ''' added, it offers to add a reservation for that date instead.
    ''' </summary>
    Private Sub DataGridView_CellToolTipTextNeeded(sender As Object, e As DataGridViewCellToolTipTextNeededEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 1 OrElse e.RowIndex >= odaCache.Count Then Exit Sub

        Dim gunIndex As Integer = e.ColumnIndex - 1
        Dim gunSayisi As Integer = (_bitisTarihi - _baslangicTarihi).Days + 1
        If gunIndex >= gunSayisi Then
            e.ToolTipText = "" : Exit Sub
        End If

        Dim odaId As Integer = odaCache.ElementAt(e.RowIndex).Key
        Dim gunDetay As GunDetayi = gunlukDurumlar(odaId)(gunIndex)
        Dim tarih As Date = _baslangicTarihi.AddDays(gunIndex)

        Dim sb As New Text.StringBuilder
        sb.AppendLine($"{tarih:dd MMMM yyyy}")

        ' Önceliklendirme: Konaklaması devam eden varsa sadece onu göster
        If gunDetay.DevamEdiyor AndAlso gunDetay.GercekCikisTarihi.HasValue Then
            sb.AppendLine($"➡️ Devam Ediyor: {gunDetay.KonaklayanMusteri}")
            sb.AppendLine($"   Gerçek Çıkış: {gunDetay.GercekCikisTarihi.Value:dd MMMM yyyy}")
        Else
            If gunDetay.Durum = 1 Then
                e.ToolTipText = "Bu oda kullanıma kapatılmıştır."
                Exit Sub
            ElseIf gunDetay.Durum = 2 Then
                e.ToolTipText = "Bu rezervasyon İPTAL EDİLMİŞTİR."
                Exit Sub
            End If

            If Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri) Then sb.AppendLine($" Ayrılıyor: {gunDetay.CikisYapanMusteri}")
            If Not String.IsNullOrEmpty(gunDetay.GirisYapanMusteri) Then sb.AppendLine($" Giriş yapıyor: {gunDetay.GirisYapanMusteri}")
            ' A stay line is added only when there is no entry name, worded as checked in or
            ' pending according to CheckInYapildi.
            If String.IsNullOrEmpty(gunDetay.GirisYapanMusteri) AndAlso Not String.IsNullOrEmpty(gunDetay.KonaklayanMusteri) Then
                If gunDetay.CheckInYapildi Then
                    sb.AppendLine($" Konaklıyor: {gunDetay.KonaklayanMusteri}")
                Else
                    sb.AppendLine($" Beklemede Konaklama: {gunDetay.KonaklayanMusteri}")
                End If
            End If
        End If

        ' Boş hücreler için özel mesaj
        If sb.Length = $"{tarih:dd MMMM yyyy}".Length + vbCrLf.Length Then
            ' Emptiness is found by length: AppendLine adds the date text plus a CRLF, so a length
            ' equal to that means no detail line was added.
            e.ToolTipText = $"{tarih:dd MMMM} için yeni rezervasyon ekle."
        Else
            e.ToolTipText = sb.ToString.Trim
        End If
    End Sub

    ''' <summary>
    ''' A finished click on a day cell clears any drag state left over from the mouse press.
    ''' </summary>
    Private Sub DataGridView_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.ColumnIndex >= 1 AndAlso e.RowIndex >= 0 Then
            isDragging = False
        End If
    End Sub

    ''' <summary>
    ''' Any left or right press on a day cell first refreshes the info panel. A left press on an
    ''' entry or turnover cell starts a Move drag whose payload is the active entering reservation's
    ''' id as an Integer. A left press on an exit cell only prepares a resize, which CellMouseMove
    ''' starts once the mouse moves. A right press builds the context menu from that room's database
    ''' actions for the day.
    ''' </summary>
    Private Sub DataGridView_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 1 Then

            ' Sağ tık YA DA sol tık olduğunda bilgi panelini güncelle
            If e.Button = MouseButtons.Left OrElse e.Button = MouseButtons.Right Then
                GuncelleBilgiPaneli(e.RowIndex, e.ColumnIndex)
            End If

            ' Sürükleme, sadece SOL TIK ile yapılabilir.
            If e.Button = MouseButtons.Left Then
                ' Sol tıklayınca sürüklemeyi başlat
                isDragging = True
            End If
            ' The cache tells what kind of cell this is, but the reservation id is looked up fresh
            ' in the database through GetAksiyonlarForDay.
            If e.Button = MouseButtons.Left Then
                Dim odaId = odaCache.ElementAt(e.RowIndex).Key
                Dim gunDetay As GunDetayi = gunlukDurumlar(odaId)(e.ColumnIndex - 1)
                Dim hucreTarihi As Date = _baslangicTarihi.AddDays(e.ColumnIndex - 1)

                Dim girisVar As Boolean = Not String.IsNullOrEmpty(gunDetay.GirisYapanMusteri)
                Dim cikisVar As Boolean = Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri)
                Dim secilecekRezId As Integer = 0
                ' Clears the previous press's exit selection, so a press on any other cell cannot
                ' start a resize.
                ResetSecim()

                ' GİRİŞ veya DEVİR olan hücrelerde, aktif giriş rezervasyonu sürüklenir.
                If girisVar AndAlso cikisVar Then
                    ' DEVİR DURUMU
                    Dim aksiyonlar = GetAksiyonlarForDay(odaId, hucreTarihi)
                    ' Aktif GİRİŞ rezervasyonunu bul
                    Dim girisYapmayanRezervasyon = aksiyonlar.FirstOrDefault(Function(a) a.IslemTipi = "GİRİŞ YAPAN" AndAlso a.Durum = 0)
                    ' A zero id means no active (Durum 0) entry was found, so no drag starts.
                    ' DoDragDrop blocks until the drop finishes or is cancelled.
                    If girisYapmayanRezervasyon.RezId > 0 Then
                        dgv.DoDragDrop(girisYapmayanRezervasyon.RezId, DragDropEffects.Move)
                    End If
                ElseIf girisVar Then
                    Dim aksiyonlar = GetAksiyonlarForDay(odaId, hucreTarihi)
                    ' Aktif GİRİŞ rezervasyonunu bul
                    Dim girisYapmayanRezervasyon = aksiyonlar.FirstOrDefault(Function(a) a.IslemTipi = "GİRİŞ YAPAN" AndAlso a.Durum = 0)
                    If girisYapmayanRezervasyon.RezId > 0 Then
                        dgv.DoDragDrop(girisYapmayanRezervasyon.RezId, DragDropEffects.Move)
                    End If

                ElseIf cikisVar AndAlso TryGetExitRezId(e.RowIndex, e.ColumnIndex, secilecekRezId) Then
                    ' Çıkış hücresindeki aktif rezervasyon, süre uzatma/kısaltma için seçilir.
                    _seciliRezervasyonId = secilecekRezId
                    ' The row and column of the selected exit cell are kept with the id, and
                    ' ResetSecim clears all three.
                    _seciliExitRow = e.RowIndex
                    _seciliExitCol = e.ColumnIndex
                End If

                ' Kullanıcı sağ tık yaptıysa, o hücreyi seçili hücre yaparak bağlam menüsünü göster.
            ElseIf e.Button = MouseButtons.Right Then ' SAĞ TIK için özel işlemler
                ' Making the clicked cell current gives a right-click the same selection highlight
                ' as a left click.
                dgv.CurrentCell = dgv(e.ColumnIndex, e.RowIndex)
                Dim odaBilgisi = odaCache.ElementAt(e.RowIndex)
                _menuOdaId = odaBilgisi.Key
                _menuOdaNo = odaBilgisi.Value.OdaNumarasi
                _menuOdaAdi = odaBilgisi.Value.OdaAdi
                ' Stored here because the menu item handlers run later and read these fields.
                _menuSecilenTarih = _baslangicTarihi.AddDays(e.ColumnIndex - 1)

                Dim aksiyonlar = GetAksiyonlarForDay(_menuOdaId, _menuSecilenTarih)
                Dim menu = _menuStrip
                ' Items are rebuilt from scratch on every right-click.
                menu.Items.Clear()

                For Each aksiyon In aksiyonlar
                    ' One edit item per action row, so a turnover day lists the leaving and the
                    ' arriving reservation separately. Closed or cancelled ones get a suffix and
                    ' the lock image, and each item's Tag holds the reservation id.
                    Dim statusText = If(aksiyon.Durum = 1, " (KAPALI)", If(aksiyon.Durum = 2, " (İPTAL)", ""))
                    Dim menuText = $"Düzenle: {aksiyon.MusteriAdi}{statusText}"

                    Dim item As New ToolStripMenuItem(menuText)
                    item.Tag = aksiyon.RezId
                    item.Image = If(aksiyon.Durum = 0, My.Resources.pencil, My.Resources.lock)
                    AddHandler item.Click, AddressOf MenuItem_Click
                    menu.Items.Add(item)
                Next
                If aksiyonlar.Count > 0 Then menu.Items.Add(New ToolStripSeparator())

                Dim addNewItem As New ToolStripMenuItem("Bu Tarihe Yeni Rezervasyon Ekle")
                ' -1 marks the new-reservation item for MenuItem_Click.
                addNewItem.Tag = -1
                AddHandler addNewItem.Click, AddressOf MenuItem_Click

                ' Durum 0 olan KONAKLAYAN veya GİRİŞ YAPAN rezervasyon var mı diye kontrol et.
                Dim hasActiveCheckIn As Boolean = aksiyonlar.Any(Function(aks) aks.Durum = 0 AndAlso (aks.IslemTipi = "GİRİŞ YAPAN" OrElse aks.IslemTipi = "KONAKLAYAN"))
                ' Aktif giriş yapmış bir rezervasyon yoksa ve tarih geçmişte değilse seçenek ETKİN kalsın.
                addNewItem.Enabled = If(_menuSecilenTarih.Date < Date.Today, False, Not hasActiveCheckIn)
                menu.Items.Add(addNewItem)
                menu.Show(Cursor.Position)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes the chosen item through MainEventHub. A positive Tag opens that reservation with the
    ''' stored room and date, and -1 opens a blank new-reservation form. The guest name is taken
    ''' from the item text by removing the Düzenle: prefix and everything from the first '(':
    ''' Düzenle: &lt;name&gt; (İPTAL) gives &lt;name&gt;.
    ''' </summary>
    Private Sub MenuItem_Click(sender As Object, e As EventArgs)
        Dim clickedItem = CType(sender, ToolStripMenuItem)
        Dim rezId As Integer = CInt(clickedItem.Tag)
        If rezId > 0 Then
            Dim musteriAdi = clickedItem.Text.Replace("Düzenle: ", "").Split("(")(0).Trim()
            ' Merkezi olay hub
            MainEventHub.Instance.OnTakvimdenRezervasyonFormuAcIstendi(rezId,
                                                                       _menuOdaId,
                                                                       _menuOdaNo,
                                                                       _menuOdaAdi,
                                                                       musteriAdi,
                                                                       _menuSecilenTarih)
        ElseIf rezId = -1 Then
            ' yeni rezervasyon
            MainEventHub.Instance.OnTakvimdenRezervasyonFormuAcIstendi(rezId,
                                                                       _menuOdaId,
                                                                       _menuOdaNo,
                                                                       _menuOdaAdi,
                                                                       String.Empty,
                                                                       _menuSecilenTarih)
        End If
    End Sub

    ''' <summary>
    ''' Allows Move only while the pointer is over a day cell and the payload is an Integer id
    ''' (move) or a KeyValuePair (resize); anything else shows the no-drop cursor. Screen
    ''' coordinates from the event are converted to grid client coordinates before the hit test.
    ''' </summary>
    Private Sub DataGridView_DragOver(sender As Object, e As DragEventArgs)
        Dim client As Point = dgv.PointToClient(New Point(e.X, e.Y))
        Dim ht = dgv.HitTest(client.X, client.Y)
        e.Effect = DragDropEffects.None
        If ht.Type = DataGridViewHitTestType.Cell AndAlso ht.ColumnIndex > 0 AndAlso ht.RowIndex >= 0 Then
            If e.Data.GetDataPresent(GetType(Integer)) OrElse e.Data.GetDataPresent(GetType(KeyValuePair(Of String, Integer))) Then
                e.Effect = DragDropEffects.Move ' Only allow drops on cells
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies a drop. A RESIZE pair sets a new exit date; an Integer id moves the reservation to
    ''' the dropped room and date and keeps its length. Each path checks the new dates, saves
    ''' through RezervasyonYoneticisi and then calls VeriyiYenileVeCiz, and the horizontal scroll
    ''' position is restored at the end.
    ''' </summary>
    Private Sub DataGridView_DragDrop(sender As Object, e As DragEventArgs)
        If isProcessingDrop Then Exit Sub ' Re-entrancy kilidi
        isProcessingDrop = True
        Try
            isDragging = False
            Dim clientPoint = dgv.PointToClient(New Point(e.X, e.Y))
            Dim hit = dgv.HitTest(clientPoint.X, clientPoint.Y)
            If hit.Type <> DataGridViewHitTestType.Cell OrElse hit.ColumnIndex <= 0 OrElse hit.RowIndex < 0 Then Exit Sub
            Dim rezervasyonYoneticisi As New RezervasyonYoneticisi()
            Dim raporlamaYoneticisi As New RaporlamaYoneticisi()

            ' The horizontal scroll is saved so the redraw after saving keeps the same days in
            ' view; -1 means there is nothing to restore.
            Dim ilkGorunurSutun As Integer = -1
            If Me.dgv.ColumnCount > 0 AndAlso Me.dgv.FirstDisplayedScrollingColumnIndex >= 0 Then
                ilkGorunurSutun = Me.dgv.FirstDisplayedScrollingColumnIndex
            End If

            ' --- Süre Uzatma/Kısaltma Veri Bırakma Kontrolü ---
            If e.Data.GetDataPresent(GetType(KeyValuePair(Of String, Integer))) Then
                Dim data As KeyValuePair(Of String, Integer) = CType(e.Data.GetData(GetType(KeyValuePair(Of String, Integer))), KeyValuePair(Of String, Integer))
                Dim actionType As String = data.Key ' Eylem türünü al (Örn: RESIZE)
                Dim rezId As Integer = data.Value

                If actionType = "RESIZE" Then
                    Dim rezDetay = raporlamaYoneticisi.GetirRezervasyonDetaylari(rezId)
                    If rezDetay Is Nothing Then Exit Sub
                    Dim odaId = odaCache.ElementAt(hit.RowIndex).Key
                    ' The dropped column becomes the new exit date. With the range starting 1 Mar,
                    ' a drop on column 10 gives 10 Mar; if the entry is 6 Mar this passes the
                    ' first check, while a drop on 6 Mar or earlier is rejected.
                    Dim yeniCikisTarihi As Date = _baslangicTarihi.AddDays(hit.ColumnIndex - 1)
                    Dim girisTarihi As Date = rezDetay.GirisTarihi

                    ' 1. Yeni çıkış tarihi, giriş tarihinden sonra olmalı.
                    If yeniCikisTarihi <= girisTarihi Then
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Çıkış tarihi, giriş tarihinden sonraki bir gün olmalıdır.")
                        Exit Sub
                    End If

                    ' 2. Geçmiş tarihe uzatma/kısaltma kontrolü
                    If yeniCikisTarihi.Date < Date.Today Then
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Rezervasyonu geçmiş bir tarihe uzatamaz veya kısaltamazsınız.")
                        Exit Sub
                    End If

                    ' 3. Çakışma kontrolü
                    If rezervasyonYoneticisi.CakismaVarMi(odaId, girisTarihi, yeniCikisTarihi, rezId) Then
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Belirlediğiniz yeni süre başka bir rezervasyonla çakışıyor!")
                        Exit Sub
                    End If

                    ' The save is reached only after the date-order, past-date and conflict checks
                    ' all pass. On success, only the dropped row's room is reported in the event
                    ' list.
                    If rezervasyonYoneticisi.SuresiniUzatVeyaKisalt(rezId, yeniCikisTarihi) Then
                        VeriyiYenileVeCiz(New List(Of Integer) From {odaId})
                    End If
                End If

            ElseIf e.Data.GetDataPresent(GetType(Integer)) Then
                Dim rezId As Integer = CInt(e.Data.GetData(GetType(Integer)))
                Dim yeniOdaId As Integer = odaCache.ElementAt(hit.RowIndex).Key
                Dim rezDetay = raporlamaYoneticisi.GetirRezervasyonDetaylari(rezId)
                If rezDetay Is Nothing Then Exit Sub
                Dim eskiOdaId As Integer = rezDetay.OdaId
                Dim konaklamaSuresi As Integer = rezDetay.KonaklamaSuresi
                ' A recorded length below one night is treated as one night.
                If konaklamaSuresi < 1 Then konaklamaSuresi = 1
                Dim yeniGirisTarihi As Date = _baslangicTarihi.AddDays(hit.ColumnIndex - 1)
                ' A 3-night stay dropped on the 5 Mar column becomes 5 Mar to 8 Mar in the dropped
                ' room.
                Dim yeniCikisTarihi As Date = yeniGirisTarihi.AddDays(konaklamaSuresi)
                ' Dropping on its own room and entry date does nothing.
                If yeniOdaId = eskiOdaId AndAlso yeniGirisTarihi = rezDetay.GirisTarihi.Date Then Exit Sub

                If rezervasyonYoneticisi.CakismaVarMi(yeniOdaId, yeniGirisTarihi, yeniCikisTarihi, rezId) Then
                    ' Aynı rezId + oda/tarih için uyarıyı sadece BİR kez göster.
                    Dim warnKey = $"CAKISMA:{rezId}:{yeniOdaId}:{yeniGirisTarihi:yyyyMMdd}:{yeniCikisTarihi:yyyyMMdd}"
                    ' The key includes the id, the room and both dates. Repeated drops on the same
                    ' target within WarnOnce's cooldown show one warning, while a different target
                    ' warns at once.
                    Call WarnOnce(warnKey, MesajModulu.MesajTipi.Uyari,
                  "Taşımak istediğiniz yeni tarih aralığı başka bir rezervasyonla çakışıyor! (Devir günleri kabul edilir.)")
                    Exit Sub
                End If
                If rezervasyonYoneticisi.Tasi(rezId, yeniOdaId, yeniGirisTarihi, yeniCikisTarihi) Then
                    ' Both the old and the new room are reported as affected, since a move changes
                    ' two rows.
                    VeriyiYenileVeCiz(New List(Of Integer) From {eskiOdaId, yeniOdaId})
                End If
            End If
            ' Restoring the scroll is best effort, and any failure here is ignored.
            Try
                If ilkGorunurSutun >= 0 AndAlso Me.dgv.ColumnCount > ilkGorunurSutun Then
                    Me.dgv.FirstDisplayedScrollingColumnIndex = ilkGorunurSutun
                End If
            Catch
            End Try
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata,
                                    "Bırakma sırasında beklenmeyen hata: " & ex.Message)
        Finally
            ' Always released, even after an early Exit Sub inside the Try.
            isProcessingDrop = False
        End Try
    End Sub

    ''' <summary>
    ''' With the left button held and an exit cell selected, the first move starts a RESIZE drag
    ''' that carries the reservation id. Finally clears the selection, so one press gives at most
    ''' one resize. Otherwise this only sets the cursor: resize arrows over an active exit cell, a
    ''' hand over other active occupied cells, and the default elsewhere.
    ''' </summary>
    Private Sub dgv_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso _seciliRezervasyonId > 0 Then
            Try
                isDragging = True
                dragDropHandled = False
                Dim data As New KeyValuePair(Of String, Integer)("RESIZE", _seciliRezervasyonId)
                dgv.DoDragDrop(data, DragDropEffects.Move)
            Finally
                isDragging = False
                ResetSecim()
            End Try
            Return
        End If

        ' --- İmleç değişim mantığı (hücre üzerine gelince el/resize) ---
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 1 Then
            Dim odaId = odaCache.ElementAt(e.RowIndex).Key
            Dim gunDetay As GunDetayi = gunlukDurumlar(odaId)(e.ColumnIndex - 1)

            ' Exit is tested first, so a turnover cell shows the resize cursor even though a press
            ' on it starts a move.
            If Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri) AndAlso gunDetay.Durum = 0 Then
                dgv.Cursor = Cursors.SizeWE
            ElseIf (Not String.IsNullOrEmpty(gunDetay.GirisYapanMusteri) OrElse
                   Not String.IsNullOrEmpty(gunDetay.KonaklayanMusteri) OrElse
                   Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri)) AndAlso
                   gunDetay.Durum = 0 Then
                dgv.Cursor = Cursors.Hand
            Else
                dgv.Cursor = Cursors.Default
            End If
        Else
            dgv.Cursor = Cursors.Default
        End If
        isDragging = False
    End Sub

    Private Sub DataGridView_DragLeave(sender As Object, e As EventArgs)
        isDragging = False
    End Sub

    ''' <summary>
    ''' Releasing the button without moving cancels any pending resize selection.
    ''' </summary>
    Private Sub DataGridView_MouseUp(sender As Object, e As MouseEventArgs)
        isDragging = False
        ResetSecim()
    End Sub

    ''' <summary>
    ''' 0 and -1 mean that no exit cell is selected.
    ''' </summary>
    Private Sub ResetSecim()
        _seciliRezervasyonId = 0
        _seciliExitRow = -1
        _seciliExitCol = -1
    End Sub

    ''' <summary>
    ''' Maps a grid row to its room id by dictionary position. Returns -1 before the first Goster or
    ''' for a row out of range.
    ''' </summary>
    Public Function OdaIdAl(rowIndex As Integer) As Integer
        ' odaCache henüz yüklenmemişse -1 döner
        If odaCache Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= odaCache.Count Then
            Return -1
        End If
        ' Satır indeksine göre odaId’yi döndür
        Return odaCache.ElementAt(rowIndex).Key
    End Function

    ''' <summary>
    ''' Returns empty strings for an unknown id or before the rooms are loaded.
    ''' </summary>
    Public Function OdaBilgisiAl(odaId As Integer) As (OdaNumarasi As String, OdaAdi As String)
        If odaCache IsNot Nothing AndAlso odaCache.ContainsKey(odaId) Then
            Return odaCache(odaId)
        End If
        ' Bulunamazsa boş tuple dön
        Return ("", "")
    End Function
    Public ReadOnly Property AktifAy As Integer
        Get
            Return mevcutAy
        End Get
    End Property

    Public ReadOnly Property AktifYil As Integer
        Get
            Return mevcutYil
        End Get
    End Property

    ''' <summary>
    ''' Takvimin DataGridView’ını dışarıya verir (örneğin odaya göre kaydırma işlemi için)
    ''' </summary>
    Public ReadOnly Property TakvimDataGridView As DataGridView
        Get
            Return dgv
        End Get
    End Property

    ''' <summary>
    ''' Repaints one cell, where X is the column and Y the row, as in GirisBlinkCells. Negative
    ''' coordinates or a disposed grid are ignored.
    ''' </summary>
    Public Sub SadeceHucreyiYenidenCiz(hucreKonum As Point)
        ' Grid nesnesi geçerli değilse işlemi iptal et
        If dgv Is Nothing OrElse dgv.IsDisposed OrElse hucreKonum.X < 0 OrElse hucreKonum.Y < 0 Then
            Exit Sub
        End If

        ' Sadece belirtilen hücrenin çizimini yeniler
        ' Yanıp sönme için yeterlidir, bu da tüm takvimi yeniden çizmekten çok daha hızlıdır
        dgv.InvalidateCell(hucreKonum.X, hucreKonum.Y)
    End Sub

    ''' <summary>
    ''' Tests the inclusive displayed range rather than a calendar month: a view from 28 Feb to 2
    ''' Apr returns True for 1 Apr.
    ''' </summary>
    Public Function TarihAyniAydaMi(tarih As DateTime) As Boolean
        Return tarih.Date >= _baslangicTarihi.Date AndAlso tarih.Date <= _bitisTarihi.Date
    End Function

    ' Yardımcı fonksiyon
    Private Function KisaIsim(fullName As String) As String
        ' Shortens a full name to the first word plus the last word's initial, so Aaa Bbb Ccc
        ' becomes Aaa C. A single word is kept as it is, and blank input gives an empty string.
        If String.IsNullOrWhiteSpace(fullName) Then Return ""
        Dim parts = fullName.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length > 1 Then
            Return $"{parts(0)} {parts(parts.Length - 1).Substring(0, 1)}."
        ElseIf parts.Length = 1 Then
            Return parts(0)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Lists the cells whose entry is today and not yet checked in, as Point(column, row) with +1
    ''' for the room column. This is the layout CellFormatting looks up in GirisBlinkCells. Returns
    ''' an empty list before the first Goster.
    ''' </summary>
    Public Function GetirBugunkuTumGirisHucresiKoordinatlari() As List(Of Point)
        ' LINQ yerine güvenli FOR döngüsü kullanılır
        Dim koordinatlar As New List(Of Point)

        If gunlukDurumlar Is Nothing Then Return koordinatlar

        Dim bugun = Date.Today

        ' The row index here is the odaCache position, the same mapping the grid rows use.
        For odaIndex As Integer = 0 To odaCache.Count - 1
            Dim odaId As Integer = odaCache.ElementAt(odaIndex).Key

            If gunlukDurumlar.ContainsKey(odaId) Then
                Dim tumGunDetaylari = gunlukDurumlar(odaId)

                For gunIndex As Integer = 0 To tumGunDetaylari.Length - 1
                    Dim gun = tumGunDetaylari(gunIndex)

                    ' Bugün giriş yapması beklenen ama henüz giriş yapmamış rezervasyonun hücresi
                    If Not String.IsNullOrEmpty(gun.GirisYapanMusteri) AndAlso
                       Not gun.CheckInYapildi AndAlso
                       gun.GirisTarihi.Date = bugun.Date Then
                        ' A room on row 2 with an entry on the fourth shown day (index 3) gives
                        ' Point(4, 2).
                        koordinatlar.Add(New Point(gunIndex + 1, odaIndex))
                    End If
                Next
            End If
        Next

        Return koordinatlar
    End Function
    ''' <summary>
    ''' Reads from the database the reservation of a room whose half-open span from GirisTarihi up
    ''' to CikisTarihi contains tarih, or returns Nothing. For a stay from 1 Mar to 4 Mar at
    ''' midnight, 3 Mar finds it and 4 Mar 00:00 does not. ToplamUrunSatisi is always 0 from this
    ''' query, and LIMIT 1 keeps a single row if several match.
    ''' </summary>
    Public Function GetRezervasyonBilgisi(odaId As Integer, tarih As DateTime) As RezervasyonBilgisi
        Using baglanti = VeriTabani.BaglantiAc()
            Dim sql As String = "
SELECT r.RezId, r.GirisTarihi, r.CikisTarihi,
       m.AdSoyad AS MusteriAdi,
       r.KaporaTutari, r.OdaFiyati AS OdaFiyati_Gecelik,
       0 AS ToplamUrunSatisi, r.Durum, r.TahsilEdilenTutar,
       r.OdaId, m.MusteriId
FROM Rezervasyonlar r
LEFT JOIN Musteriler m ON r.MusteriId = m.MusteriId
WHERE r.OdaId = @odaId
  AND @tarih >= r.GirisTarihi AND @tarih < r.CikisTarihi
LIMIT 1"
            Using cmd = New SQLiteCommand(sql, baglanti)
                cmd.Parameters.AddWithValue("@odaId", odaId)
                cmd.Parameters.AddWithValue("@tarih", tarih)
                Using rdr = cmd.ExecuteReader()
                    If rdr.Read() Then
                        Return New RezervasyonBilgisi With {
                        .RezId = rdr.GetInt32(0),
                        .GirisTarihi = rdr.GetDateTime(1),
                        .CikisTarihi = rdr.GetDateTime(2),
                        .MusteriAdi = rdr("MusteriAdi").ToString(),
                        .KaporaTutari = rdr.GetDouble(4),
                        .OdaFiyati = rdr.GetDouble(5),
                        .ToplamUrunSatisi = rdr.GetDouble(6),
                        .Durum = rdr.GetInt32(7),
                        .TahsilEdilenTutar = rdr.GetDouble(8),
                        .OdaId = rdr.GetInt32(9),
                        .MusteriId = rdr.GetInt32(10)
                    }
                    End If
                End Using
            End Using
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Lists what happens to a room on one calendar day, read from the database: reservations
    ''' leaving that day, arriving that day, and staying through it. For a 1–5 Mar stay at midnight,
    ''' 1 Mar gives GİRİŞ YAPAN, 3 Mar KONAKLAYAN and 5 Mar ÇIKIŞ YAPAN. The inner join on
    ''' Musteriler leaves out a reservation with no matching customer row. No ORDER BY is given, so
    ''' callers that take the first match follow the database's row order.
    ''' </summary>
    Private Function GetAksiyonlarForDay(odaId As Integer, tarih As Date) _
    As List(Of (RezId As Integer, MusteriAdi As String, IslemTipi As String, Durum As Integer))
        Dim list As New List(Of (Integer, String, String, Integer))
        ' The day runs from midnight up to the next midnight, so a time of day on the stored dates
        ' still falls in the right day.
        Dim gunBasi = tarih.Date
        Dim ertesiGun = gunBasi.AddDays(1)

        Const sql As String = "
        SELECT r.RezId, m.AdSoyad, 'ÇIKIŞ YAPAN'  AS IslemTipi, r.Durum
          FROM Rezervasyonlar r
          JOIN Musteriler m ON r.MusteriId = m.MusteriId
         WHERE r.OdaId = @odaId
           AND r.CikisTarihi >= @bas AND r.CikisTarihi < @son

        UNION ALL

        SELECT r.RezId, m.AdSoyad, 'GİRİŞ YAPAN'  AS IslemTipi, r.Durum
          FROM Rezervasyonlar r
          JOIN Musteriler m ON r.MusteriId = m.MusteriId
         WHERE r.OdaId = @odaId
           AND r.GirisTarihi >= @bas AND r.GirisTarihi < @son

        UNION ALL

        SELECT r.RezId, m.AdSoyad, 'KONAKLAYAN'  AS IslemTipi, r.Durum
          FROM Rezervasyonlar r
          JOIN Musteriler m ON r.MusteriId = m.MusteriId
         WHERE r.OdaId = @odaId
           AND r.GirisTarihi <  @bas
           AND r.CikisTarihi >  @bas
        "

        Using baglanti = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand(sql, baglanti)
                cmd.Parameters.AddWithValue("@odaId", odaId)
                cmd.Parameters.AddWithValue("@bas", gunBasi)
                cmd.Parameters.AddWithValue("@son", ertesiGun)
                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        list.Add((rdr.GetInt32(0), rdr.GetString(1), rdr.GetString(2), rdr.GetInt32(3)))
                    End While
                End Using
            End Using
        End Using

        Return list
    End Function

    ''' <summary>
    ''' Builds the info text for a day cell and raises HucreSecimDegisti. Actions are ordered by
    ''' reservation id, then exit, stay, entry. Stays are listed only when the day has no entry or
    ''' exit, and their checked-in wording comes from the cached cell. On a turnover day whose
    ''' leaving reservation has the lower id, the text reads Çıkış: X | Giriş: Y.
    ''' </summary>
    Private Sub GuncelleBilgiPaneli(rowIndex As Integer, columnIndex As Integer)
        ' Sadece geçerli satır ve sütunlar için
        If rowIndex < 0 OrElse columnIndex < 1 Then Exit Sub

        ' 1) Oda ve tarih bilgilerini al
        Dim odaBilgisi = odaCache.ElementAt(rowIndex)
        Dim odaNumara As String = $"Oda {odaBilgisi.Value.OdaNumarasi} - {odaBilgisi.Value.OdaAdi}"
        Dim tarih As Date = _baslangicTarihi.AddDays(columnIndex - 1)

        ' 2) O günün aksiyonlarını al
        Dim aksiyonlar = GetAksiyonlarForDay(odaBilgisi.Key, tarih)

        Dim aksiyonString As String = ""
        If aksiyonlar.Count > 0 Then
            ' İşlem tipine göre sırala, ardından uyarlanmış metni oluştur.
            Dim sirali_detaylar = aksiyonlar _
                                  .OrderBy(Function(aks) aks.RezId) _
                                  .ThenBy(Function(aks)
                                              Select Case aks.IslemTipi
                                                  Case "ÇIKIŞ YAPAN"
                                                      Return 1 ' Çıkış Yapan
                                                  Case "KONAKLAYAN"
                                                      Return 2 ' Konaklayan
                                                  Case "GİRİŞ YAPAN"
                                                      Return 3 ' Giriş Yapan
                                                  Case Else
                                                      Return 4
                                              End Select
                                          End Function)

            ' Sıralanmış olan listeyi stringe çevir.
            Dim details = New List(Of String)()
            For Each aks In sirali_detaylar
                Select Case aks.IslemTipi
                    Case "ÇIKIŞ YAPAN"
                        Dim ek As String = If(aks.Durum = 1, " (Kapalı)", If(aks.Durum = 2, " (İptal)", ""))
                        details.Add($"Çıkış: {aks.MusteriAdi}{ek}") ' Çıkışı göster
                    Case "GİRİŞ YAPAN"
                        details.Add($"Giriş: {aks.MusteriAdi}") ' Girişi göster
                    Case "KONAKLAYAN"
                        ' O gün giriş veya çıkış varsa Konaklayan listelenmez
                        If Not sirali_detaylar.Any(Function(a) a.IslemTipi = "GİRİŞ YAPAN" OrElse a.IslemTipi = "ÇIKIŞ YAPAN") Then
                            If gunlukDurumlar(odaBilgisi.Key)(columnIndex - 1).CheckInYapildi Then
                                details.Add($"Konaklıyor: {aks.MusteriAdi}")
                            Else
                                details.Add($"Beklemede Konaklama: {aks.MusteriAdi}")
                            End If

                        End If
                End Select
            Next

            aksiyonString = String.Join(" | ", details)
        End If

        ' 3) Dinleyicilere seçimi bildir
        RaiseEvent HucreSecimDegisti(
    odaNumara,
    tarih,
    aksiyonString
    )
        isDragging = False
    End Sub

    ' İşlemi tamamlanan rezervasyonun odasını yenileyen metot
    Private Sub IslemTamamlandi_Handler(rezId As Integer)
        ' İşlem tamamlandığında, rezervasyonun hangi odaya ait olduğunu bul
        Dim odaId As Integer = GetOdaIdFromRezId(rezId)

        ' Finds the room of the finished reservation and reloads. The whole grid is rebuilt
        ' anyway, and a reservation that is not found puts room id 0 in the event list.
        VeriyiYenileVeCiz(New List(Of Integer) From {odaId})
    End Sub

    ' Rezervasyon ID'sinden oda ID'sini bulan yardımcı fonksiyon
    Private Function GetOdaIdFromRezId(rezId As Integer) As Integer
        ' Non-positive ids, ids with no row, and a NULL OdaId all return 0.
        If rezId <= 0 Then Return 0

        Using baglanti = VeriTabani.BaglantiAc()
            Using komut As New SQLiteCommand("SELECT OdaId FROM Rezervasyonlar WHERE RezId = @rezId", baglanti)
                komut.Parameters.AddWithValue("@rezId", rezId)
                Dim result = komut.ExecuteScalar()
                If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                    Return Convert.ToInt32(result)
                End If
            End Using
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' Gives every column and row the same size so day cells are square and the grid fits its
    ''' client area. For example, 1000 px wide over 32 columns gives 31, and 600 px high minus a 40
    ''' px header over 20 rooms gives 28, so every cell becomes 28×28. It is skipped during a drag
    ''' and when the grid has no rows or columns, which also keeps the integer divisions from
    ''' dividing by zero.
    ''' </summary>
    Public Sub HucreleriKareYap()
        If isDragging Then Exit Sub ' Eğer bir sürükleme işlemi devam ediyorsa çizimi yapma.
        ' 1) Eğer grid’de hiç satır veya sütun yoksa bölme işlemi yapma
        If dgv.RowCount = 0 OrElse dgv.ColumnCount = 0 Then
            Exit Sub
        End If

        ' a) Önce yatay (sütun genişliği) hesabı:
        Dim totalAvailableWidth As Integer = dgv.ClientSize.Width - dgv.RowHeadersWidth
        Dim totalColumns As Integer = dgv.ColumnCount
        Dim columnWidth As Integer = totalAvailableWidth \ totalColumns

        ' b) Sonra dikey (satır yüksekliği) hesabı:
        Dim totalAvailableHeight As Integer = dgv.ClientSize.Height - dgv.ColumnHeadersHeight
        Dim totalRows As Integer = dgv.RowCount
        Dim rowHeight As Integer = totalAvailableHeight \ totalRows

        ' ----                                 yüksekliği (height)      =  genişliği     (width)
        Dim size As Integer = Math.Min(columnWidth, rowHeight)

        ' 2) Her bir sütun genişliğini ayarla
        For Each col As DataGridViewColumn In dgv.Columns
            col.Width = size
        Next

        ' 3) Her bir satır yüksekliğini ayarla
        For Each row As DataGridViewRow In dgv.Rows
            row.Height = size
        Next
    End Sub

    ''' <summary>
    ''' Finds the first active (Durum 0) reservation leaving the room on the cell's date, reading
    ''' the database rather than the cached cell. Returns False with rezId 0 when there is none.
    ''' </summary>
    Private Function TryGetExitRezId(rowIndex As Integer,
                                 columnIndex As Integer,
                                 ByRef rezId As Integer) As Boolean
        rezId = 0

        ' temel koordinat kontrolleri
        If rowIndex < 0 OrElse columnIndex < 1 Then Return False

        Dim odaId = odaCache.ElementAt(rowIndex).Key
        Dim tarih = _baslangicTarihi.AddDays(columnIndex - 1)

        ' her zaman DB’ye gidelim; cache tuzağına düşmeyin
        Dim aksiyonlar = GetAksiyonlarForDay(odaId, tarih)
        Dim op = aksiyonlar.FirstOrDefault(Function(a) a.IslemTipi = "ÇIKIŞ YAPAN" AndAlso a.Durum = 0)

        If op.RezId > 0 Then
            rezId = op.RezId
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' State of one room on one day. Name fields default to empty strings, so IsNullOrEmpty means
    ''' none. Durum 0 is active, 1 is shown as closed and 2 as cancelled; only the stay loop sets
    ''' it. DevamEdiyor and GercekCikisTarihi are set only on the range's last day, for a stay that
    ''' leaves after it.
    ''' </summary>
    Public Class GunDetayi
        Public GirisYapanMusteri As String = ""
        Public CikisYapanMusteri As String = ""
        Public KonaklayanMusteri As String = ""
        Public Durum As Integer = 0
        Public Property GirisTarihi As DateTime
        Public Property CheckInYapildi As Boolean
        Public DevamEdiyor As Boolean = False
        Public GercekCikisTarihi As Date? = Nothing
    End Class

    ''' <summary>
    ''' Merkez arama motoru – tüm görünür aralıktaki Giriş/Konaklayan/Çıkış kayıtlarında
    ''' (Row, Col, OdaMetni, Tarih, Tip) listesini üretir.
    ''' Tip: "GİRİŞ YAPAN", "KONAKLAYAN", "ÇIKIŞ YAPAN"
    ''' </summary>
    Public Function AraMusteri(aranan As String) As List(Of AramaSonucu)
        Dim sonuc As New List(Of AramaSonucu)
        ' A blank query, or a call before the first Goster, returns an empty list.
        If String.IsNullOrWhiteSpace(aranan) OrElse odaCache Is Nothing OrElse gunlukDurumlar Is Nothing Then Return sonuc

        ' Case-insensitive substring match through invariant lower-casing, so ali matches a name
        ' that contains Ali or ALI.
        Dim q = aranan.Trim().ToLowerInvariant()

        For rowIndex As Integer = 0 To odaCache.Count - 1
            Dim odaKaydi = odaCache.ElementAt(rowIndex)
            Dim odaId As Integer = odaKaydi.Key
            Dim odaMetni = $"Oda {odaKaydi.Value.OdaNumarasi} - {odaKaydi.Value.OdaAdi}"
            Dim diziGun = gunlukDurumlar(odaId)

            ' Each cell gives at most one hit, with entry before stay before exit, so on a
            ' turnover day where both names match only the entry is reported.
            For gunNo As Integer = 1 To diziGun.Length
                Dim gunDetay = diziGun(gunNo - 1)

                Dim tip As String = Nothing
                Dim mus As String = Nothing

                ' Öncelik sırası: GİRİŞ YAPAN → KONAKLAYAN → ÇIKIŞ YAPAN
                If Not String.IsNullOrEmpty(gunDetay.GirisYapanMusteri) AndAlso
           gunDetay.GirisYapanMusteri.ToLowerInvariant().Contains(q) Then
                    tip = "GİRİŞ YAPAN" : mus = gunDetay.GirisYapanMusteri

                ElseIf Not String.IsNullOrEmpty(gunDetay.KonaklayanMusteri) AndAlso
               gunDetay.KonaklayanMusteri.ToLowerInvariant().Contains(q) Then
                    tip = "KONAKLAYAN" : mus = gunDetay.KonaklayanMusteri

                ElseIf Not String.IsNullOrEmpty(gunDetay.CikisYapanMusteri) AndAlso
               gunDetay.CikisYapanMusteri.ToLowerInvariant().Contains(q) Then
                    tip = "ÇIKIŞ YAPAN" : mus = gunDetay.CikisYapanMusteri
                End If

                If tip IsNot Nothing Then
                    Dim tarih = _baslangicTarihi.AddDays(gunNo - 1)
                    sonuc.Add(New AramaSonucu With {
                    .Row = rowIndex,
                    .Col = gunNo,        ' Not: 0. kolon "Oda" sütunu olduğundan gün numarası kolon indeksidir.
                    .OdaMetni = odaMetni,
                    .Tarih = tarih,
                    .Tip = tip
                })
                End If
            Next gunNo
        Next rowIndex

        Return sonuc
    End Function

    ''' <summary>
    ''' Arama sonuçlarını vurgu listesine işler ve grid'i yeniden çizer.
    ''' </summary>
    Public Sub VurgulariAyarla(sonuclar As IEnumerable(Of AramaSonucu))
        If dgv Is Nothing OrElse dgv.IsDisposed Then Return

        ' Calls from another thread are run again on the grid's UI thread through Invoke, which
        ' waits until they finish.
        If dgv.InvokeRequired Then
            dgv.Invoke(Sub() VurgulariAyarla(sonuclar))
            Return
        End If

        Try
            ' Önce temizle
            aramaVurgular.Clear()

            ' Ayarla
            If sonuclar IsNot Nothing Then
                ' Each hit is stored as a row:col key such as 3:12, and ToList takes a snapshot of
                ' the sequence before the set is filled. Any exception in this block is swallowed.
                For Each s In sonuclar.ToList()
                    aramaVurgular.Add($"{s.Row}:{s.Col}")
                Next
            End If

            ' Yeniden çiz
            dgv.Invalidate()
        Catch ex As Exception
            ' No-op
        End Try
    End Sub

    ''' <summary>
    ''' Tüm arama vurgularını temizler ve grid'in yeniden çizilmesini sağlar.
    ''' </summary>
    Public Sub VurgulariTemizle()
        ' Empties the row:col keys and repaints the whole grid.
        aramaVurgular.Clear()
        dgv.Invalidate()
    End Sub
End Class
