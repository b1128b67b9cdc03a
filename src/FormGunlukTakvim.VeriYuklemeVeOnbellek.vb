' Builds and shows the calendar grid's cell data for a window of days starting at _startDate, and
' handles hover tooltips and the start of a drag on that grid. PreloadWindow clears _cache and
' gives each room in _odaList an empty day dictionary. It then reads overlapping reservations,
' writes cells through SetCell, SetCellExitMarker and SetCellCleaningMarker, marks turnover days,
' and lets a second query overwrite days of completed stays. The hover timer and MouseDown turn a
' room index and a day index into a room id and _startDate plus that many days, and use them to
' look up _cache. Both therefore depend on PreloadWindow having filled _cache for the same
' _startDate and _odaList.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D

Partial Public Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

#Region "Cizim yardimcilari"

    ''' <summary>
    ''' Builds the outline with RoundedRect and strokes it with the given pen; the Using disposes
    ''' the path once it is drawn.
    ''' </summary>
    Private Sub DrawRoundedRectangle(g As Graphics, p As Pen, rect As Rectangle, radius As Integer)
        Using gp As GraphicsPath = RoundedRect(rect, radius)
            g.DrawPath(p, gp)
        End Using
    End Sub
    Private Function RoundedRect(rect As Rectangle, radius As Integer) As GraphicsPath
        Dim p As New GraphicsPath
        ' d is the corner diameter, so radius 5 on a 100x40 rectangle gives a 10x10 arc box in
        ' each corner.
        Dim d As Integer = radius * 2
        If d > 0 Then
            ' Arcs run clockwise from top-left (start 180°) to top-right (270°), bottom-right (0°)
            ' and bottom-left (90°). GraphicsPath joins consecutive arcs with straight segments,
            ' and CloseFigure adds the last left edge.
            p.AddArc(rect.X, rect.Y, d, d, 180, 90)
            p.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
            p.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
            p.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
            p.CloseFigure()
        Else
            ' A radius of zero or less gives a square-cornered rectangle and no arcs.
            p.AddRectangle(rect)
        End If
        ' The caller receives the path and must dispose it, as DrawRoundedRectangle does.
        Return p
    End Function

#End Region

#Region "Veri Yukleme ve Cache"

    ' Pencere kaydırıldığında 2 veritabanı sorgusu (Rezervasyon + Geçmiş konaklama) ile tüm hücreleri önceden doldurur.
    Private Sub PreloadWindow()
        ' Clearing first means the room-list exit below leaves an empty cache, and every cell then
        ' reads as absent.
        _cache.Clear()
        If _odaList Is Nothing OrElse _odaList.Count = 0 Then Exit Sub

        ' Sorgu tarihi: pencere başlangıcının dünü (AddDays ile pencereye yakın geçmiş devirler alınır)
        Dim qStart As Date = _startDate.AddDays(-1)
        ' The query range runs from the day before the window to the day after its last day. For
        ' example, _windowDays = 14 queries from _startDate-1 through _startDate+14 inclusive, so
        ' stays touching the window edges are found.
        Dim qEnd As Date = _startDate.AddDays(_windowDays)
        For Each oda In _odaList
            ' Every listed room gets an empty dictionary before any row is read, because SetCell
            ' and the marker helpers index _cache(odaId) directly.
            _cache(oda.OdaId) = New Dictionary(Of Date, CellInfo)()
        Next

        ' Returns reservations whose day range overlaps the query range, except cancelled and
        ' completed ones. date() compares whole days, and ordering by room then entry date puts an
        ' earlier stay's exit cell in place before a later stay's entry on the same day.
        Dim sql As String = "SELECT R.RezId, R.OdaId, R.GirisTarihi, R.CikisTarihi, R.CheckInYapildi, R.Durum, M.AdSoyad " &
                "FROM Rezervasyonlar R " &
                "JOIN Musteriler M ON R.MusteriId = M.MusteriId " &
                "WHERE date(R.CikisTarihi) >= date(@p0) " &
                "AND date(R.GirisTarihi) <= date(@p1) " &
                "AND R.Durum NOT IN (@iptalDurumu, @islemTamamlandiDurumu) " &
                "ORDER BY R.OdaId, R.GirisTarihi;"

        ' Takes only completed reservations over the same range; they are painted by a separate
        ' pass after the turnover and cleaning steps.
        Dim gecmisKonaklamaSql As String =
            "SELECT R.RezId, R.OdaId, R.GirisTarihi, R.CikisTarihi, M.AdSoyad " &
            "FROM Rezervasyonlar R " &
            "JOIN Musteriler M ON R.MusteriId = M.MusteriId " &
            "WHERE date(R.CikisTarihi) >= date(@p0) " &
            "AND date(R.GirisTarihi) <= date(@p1) " &
            "AND R.Durum = @islemTamamlandiDurumu "

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sql, baglanti)
                    ' Dates are passed as yyyy-MM-dd text so they compare against date() output as
                    ' plain day strings.
                    komut.Parameters.AddWithValue("@p0", qStart.ToString("yyyy-MM-dd"))
                    komut.Parameters.AddWithValue("@p1", qEnd.ToString("yyyy-MM-dd"))
                    komut.Parameters.AddWithValue("@iptalDurumu", CInt(RezervasyonDurumu.IptalEdildi))
                    komut.Parameters.AddWithValue("@islemTamamlandiDurumu", CInt(RezervasyonDurumu.IslemTamamlandi))

                    Using okuyucu As SQLiteDataReader = komut.ExecuteReader()
                        ' Maps room to day to the reservation ids entering (checkInMeta) or
                        ' leaving (checkOutMeta) that day; a day found in both for a room is a
                        ' turnover candidate.
                        Dim checkInMeta As New Dictionary(Of Integer, Dictionary(Of DateTime, List(Of Integer)))()
                        Dim checkOutMeta As New Dictionary(Of Integer, Dictionary(Of DateTime, List(Of Integer)))()
                        ' Keeps, per reservation id, the fields needed to fill both halves of a
                        ' turnover cell.
                        Dim rezMeta As New Dictionary(Of Integer, (OdaId As Integer, Giris As DateTime, Cikis As DateTime, Musteri As String, CheckIn As Boolean))()
                        ' Cleaning rows are held back and applied after the turnover pass, so they
                        ' override entry, stay and exit cells but never a Devir cell.
                        Dim cleaningRowsInCache As New List(Of (odaId As Integer, rezId As Integer, musteri As String, giris As DateTime, cikis As DateTime, checkIn As Boolean))()

                        While okuyucu.Read()
                            Dim rezId As Integer = CInt(okuyucu("RezId"))
                            Dim odaId As Integer = CInt(okuyucu("OdaId"))
                            Dim girisDate As DateTime = CDate(okuyucu("GirisTarihi"))
                            ' The time of day is dropped so cache keys compare as whole days
                            ' against _startDate.AddDays(n).
                            Dim giris As Date = girisDate.Date
                            Dim cikisDate As DateTime = CDate(okuyucu("CikisTarihi"))
                            Dim cikis As Date = cikisDate.Date
                            Dim musteri As String = okuyucu("AdSoyad").ToString()
                            ' Convert.ToBoolean also accepts the integer 0/1 that SQLite stores
                            ' for flags.
                            Dim checkIn As Boolean = Convert.ToBoolean(okuyucu("CheckInYapildi"))
                            Dim rezStatus As RezervasyonDurumu = CType(CInt(okuyucu("Durum")), RezervasyonDurumu)

                            If rezStatus = RezervasyonDurumu.TemizlikBekleniyor Then
                                cleaningRowsInCache.Add((odaId, rezId, musteri, giris, cikis, checkIn))
                            End If

                            ' Only Aktif and Kapatildi rows get entry, stay and exit cells and
                            ' turnover data. Other statuses from this query only feed the cleaning
                            ' list above.
                            If rezStatus = RezervasyonDurumu.Aktif OrElse
                               rezStatus = RezervasyonDurumu.Kapatildi Then
                                rezMeta(rezId) = (odaId, giris, cikis, musteri, checkIn)

                                ' --- Giris & Konaklama ---
                                If giris >= _startDate AndAlso giris < _startDate.AddDays(_windowDays) Then
                                    ' An entry cell is written only when the entry day falls
                                    ' inside the visible window.
                                    SetCell(odaId, giris, CellType.Giris, rezId, musteri, giris, cikis, checkIn)
                                End If
                                ' Stay cells cover the days strictly between entry and exit: entry
                                ' on the 10th and exit on the 13th gives the 11th and 12th. A
                                ' one-night stay (10th to 11th) gives start 11 > end 10, so no
                                ' stay cells.
                                Dim konaklamaStart As Date = giris.AddDays(1)
                                Dim konaklamaEnd As Date = cikis.AddDays(-1)
                                If konaklamaStart <= konaklamaEnd Then
                                    Dim viewStart As Date = If(konaklamaStart < _startDate, _startDate, konaklamaStart)
                                    ' The stay range is clipped to the window, whose last day is
                                    ' _startDate+_windowDays-1. A stay ending beyond that is cut
                                    ' there, and one starting before _startDate starts at
                                    ' _startDate.
                                    Dim viewEnd As Date = If(konaklamaEnd >= _startDate.AddDays(_windowDays), _startDate.AddDays(_windowDays).AddDays(-1), konaklamaEnd)
                                    Dim d As Date = viewStart
                                    While d <= viewEnd
                                        SetCell(odaId, d, CellType.Konaklama, rezId, musteri, giris, cikis, checkIn)
                                        d = d.AddDays(1)
                                    End While
                                End If

                                ' --- Cikis (hucre: cikis gunu) ---
                                If cikis >= _startDate AndAlso cikis < _startDate.AddDays(_windowDays) Then
                                    ' Example: A runs 10th to 13th and B runs 13th to 15th in one
                                    ' room. A's exit marker makes the 13th a Cikis cell, and B's
                                    ' later SetCell Giris call leaves the type as Cikis. The
                                    ' turnover pass below then turns the cell into Devir.
                                    SetCellExitMarker(odaId, cikis, rezId, musteri, giris, cikis, checkIn)
                                End If

                                ' --- Meta sakla (devir icin) ---
                                If Not checkInMeta.ContainsKey(odaId) Then
                                    checkInMeta(odaId) = New Dictionary(Of DateTime, List(Of Integer))()
                                End If
                                If Not checkOutMeta.ContainsKey(odaId) Then
                                    checkOutMeta(odaId) = New Dictionary(Of DateTime, List(Of Integer))()
                                End If
                                If Not checkInMeta(odaId).ContainsKey(giris) Then
                                    checkInMeta(odaId)(giris) = New List(Of Integer)()
                                End If
                                ' Entry and exit days are recorded even outside the window; the
                                ' turnover pass writes into _cache without a window check.
                                checkInMeta(odaId)(giris).Add(rezId)
                                If Not checkOutMeta(odaId).ContainsKey(cikis) Then
                                    checkOutMeta(odaId)(cikis) = New List(Of Integer)()
                                End If
                                checkOutMeta(odaId)(cikis).Add(rezId)
                            End If
                        End While

                        For Each odaKayit In _cache
                            Dim odaId As Integer = odaKayit.Key

                            If checkInMeta.ContainsKey(odaId) AndAlso checkOutMeta.ContainsKey(odaId) Then
                                For Each tarih In checkInMeta(odaId).Keys
                                    If checkOutMeta(odaId).ContainsKey(tarih) Then
                                        Dim ayniGunGirisler = checkInMeta(odaId)(tarih)
                                        Dim ayniGunCikislar = checkOutMeta(odaId)(tarih)
                                        ' A turnover needs at least one reservation entering that
                                        ' day that is not also leaving it, so a row whose entry
                                        ' and exit fall on the same day does not count by itself.
                                        If ayniGunGirisler.Any(Function(r) Not ayniGunCikislar.Contains(r)) Then
                                            ' The cell's main fields come from the first
                                            ' reservation entering that day, and
                                            ' RezIdCikis/MusteriCikis from the leaving one.
                                            Dim eskiRezId As Integer = ayniGunGirisler(0)
                                            ' Prefers a leaving id that is not also entering.
                                            ' FirstOrDefault yields 0 when there is none, and the
                                            ' first leaving id is used instead.
                                            Dim yeniRezId As Integer = ayniGunCikislar.FirstOrDefault(Function(r) Not ayniGunGirisler.Contains(r))
                                            If yeniRezId = 0 AndAlso ayniGunCikislar.Count > 0 Then
                                                yeniRezId = ayniGunCikislar(0)
                                            End If
                                            If rezMeta.ContainsKey(eskiRezId) AndAlso rezMeta.ContainsKey(yeniRezId) Then
                                                Dim eskiMeta = rezMeta(eskiRezId)
                                                Dim yeniMeta = rezMeta(yeniRezId)
                                                ' Replaces any Cikis or Giris cell already on that
                                                ' day with a fresh Devir cell holding both
                                                ' reservations.
                                                _cache(odaId)(tarih) = New CellInfo() With {
                                                    .Tip = CellType.Devir,
                                                    .RezId = eskiRezId,
                                                    .Musteri = eskiMeta.Musteri,
                                                    .Giris = eskiMeta.Giris,
                                                    .Cikis = eskiMeta.Cikis,
                                                    .CheckIn = eskiMeta.CheckIn,
                                                    .RezIdCikis = yeniRezId,
                                                    .MusteriCikis = yeniMeta.Musteri
                                                }
                                            Else
                                                If _cache(odaId).ContainsKey(tarih) Then
                                                    _cache(odaId)(tarih).Tip = CellType.Devir
                                                Else
                                                    _cache(odaId)(tarih) = New CellInfo() With {.Tip = CellType.Devir}
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        Next

                        For Each temizlikSatiri In cleaningRowsInCache
                            Dim cikisGunu As Date = temizlikSatiri.cikis.Date
                            ' The cleaning marker goes on the exit day, and only when that day is
                            ' visible.
                            If cikisGunu >= _startDate AndAlso cikisGunu < _startDate.AddDays(_windowDays) Then
                                SetCellCleaningMarker(temizlikSatiri.odaId, cikisGunu, temizlikSatiri.rezId, temizlikSatiri.musteri, temizlikSatiri.giris, temizlikSatiri.cikis, temizlikSatiri.checkIn)
                            End If
                        Next
                    End Using
                End Using

                ' --- Geçmiş Konaklama (Durum = 3) ---
                Using komut As New SQLiteCommand(gecmisKonaklamaSql, baglanti)
                    komut.Parameters.AddWithValue("@p0", qStart.ToString("yyyy-MM-dd"))
                    komut.Parameters.AddWithValue("@p1", qEnd.ToString("yyyy-MM-dd"))
                    komut.Parameters.AddWithValue("@islemTamamlandiDurumu", CInt(RezervasyonDurumu.IslemTamamlandi))

                    Using okuyucu As SQLiteDataReader = komut.ExecuteReader()
                        While okuyucu.Read()
                            Dim odaId As Integer = CInt(okuyucu("OdaId"))
                            Dim rezId As Integer = CInt(okuyucu("RezId"))
                            Dim girisDate As DateTime = CDate(okuyucu("GirisTarihi"))
                            Dim giris As Date = girisDate.Date
                            Dim cikisDate As DateTime = CDate(okuyucu("CikisTarihi"))
                            Dim cikis As Date = cikisDate.Date
                            Dim musteri As String = okuyucu("AdSoyad").ToString()

                            ' Past-stay cells run from the entry day up to but not including the
                            ' exit day (entry 10th, exit 12th gives the 10th and 11th). Each
                            ' replaces whatever the first query left there, including Devir.
                            Dim d = giris
                            While d < cikis
                                If d >= _startDate AndAlso d < _startDate.AddDays(_windowDays) Then
                                    ' A room id missing from _cache raises here, and the Catch
                                    ' below reports it.
                                    _cache(odaId)(d) = New CellInfo() With {
                                        .Tip = CellType.GecmisKonaklama,
                                        .RezId = rezId,
                                        .Musteri = musteri,
                                        .Giris = giris,
                                        .Cikis = cikis
                                    }
                                End If
                                d = d.AddDays(1)
                            End While
                        End While
                    End Using
                End Using

            End Using
        Catch ex As Exception
            ' Errors are written to the console and shown to the user, and the grid shows whatever
            ' was cached before the failure.
            Console.WriteLine("PreloadWindow hata: " & ex.Message)
            ' Any failure in either query ends loading at that point, and the message goes to the
            ' user.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Takvim verileri yüklenemedi: " & ex.Message)
        End Try
    End Sub

    ' Cache'e hücre yazar. Devir ve Cikis tipli hücreler üzerine yazılmaz.
    Private Sub SetCell(odaId As Integer, d As Date, tip As CellType, rezId As Integer, musteri As String, g As Date, c As Date, checkIn As Boolean)
        ' Requires the room's dictionary from PreloadWindow; a missing day is created as a fresh
        ' cell first.
        Dim odaDict = _cache(odaId)
        If Not odaDict.ContainsKey(d) Then odaDict(d) = New CellInfo()
        Dim cell = odaDict(d)
        If cell.Tip <> CellType.Devir AndAlso cell.Tip <> CellType.Cikis Then
            ' Giris may upgrade a Konaklama cell and any type may fill a Bos cell, but other
            ' non-Bos types keep their type. The reservation fields below are still overwritten by
            ' the latest call.
            If tip = CellType.Giris AndAlso cell.Tip = CellType.Konaklama Then
                cell.Tip = CellType.Giris
            ElseIf cell.Tip = CellType.Bos Then
                cell.Tip = tip
            End If
            cell.RezId = rezId
            cell.Musteri = musteri
            cell.Giris = g
            cell.Cikis = c
            cell.CheckIn = checkIn
        End If
    End Sub

    ''' <summary>
    ''' Overrides every type except Devir, including Cikis, and takes over the cell's reservation
    ''' fields.
    ''' </summary>
    Private Sub SetCellCleaningMarker(odaId As Integer, d As Date, rezId As Integer, musteri As String, g As Date, c As Date, checkIn As Boolean)
        Dim odaDict = _cache(odaId)
        If Not odaDict.ContainsKey(d) Then odaDict(d) = New CellInfo()
        Dim cell = odaDict(d)
        If cell.Tip <> CellType.Devir Then
            cell.Tip = CellType.TemizlikBekleniyor
            cell.RezId = rezId
            cell.Musteri = musteri
            cell.Giris = g
            cell.Cikis = c
            cell.CheckIn = checkIn
        End If
    End Sub

    ''' <summary>
    ''' Within the read loop no Devir cells exist yet, so this sets Cikis. The reservation fields
    ''' are written whatever the type.
    ''' </summary>
    Private Sub SetCellExitMarker(odaId As Integer, d As Date, rezId As Integer, musteri As String, g As Date, c As Date, checkIn As Boolean)
        Dim odaDict = _cache(odaId)
        If Not odaDict.ContainsKey(d) Then odaDict(d) = New CellInfo()
        Dim cell = odaDict(d)
        If cell.Tip <> CellType.Devir Then
            cell.Tip = CellType.Cikis
        End If
        cell.RezId = rezId
        cell.Musteri = musteri
        cell.Giris = g
        cell.Cikis = c
        cell.CheckIn = checkIn
    End Sub

#End Region

#Region "Tooltip - Hover Event'leri"

    ''' <summary>
    ''' Clears the shown and pending indices to -1 so that re-entering over the same cell shows its
    ''' tooltip again. It also stops auto-panning so a drag does not keep scrolling once the pointer
    ''' leaves.
    ''' </summary>
    Private Sub pnlTakvim_MouseLeave(sender As Object, e As EventArgs) Handles pnlTakvim.MouseLeave
        _hoverTimer.Stop()
        _tt.Hide(pnlTakvim)
        _lastShownOdaIdx = -1
        _lastShownGunIdx = -1
        _pendingOdaIdx = -1
        _pendingGunIdx = -1
        pnlTakvim.Cursor = Cursors.Default
        _autoPanTimer.Stop()
    End Sub

    ''' <summary>
    ''' The timer is stopped first, so each hover produces at most one tooltip attempt.
    ''' </summary>
    Private Sub _hoverTimer_Tick(sender As Object, e As EventArgs) Handles _hoverTimer.Tick
        _hoverTimer.Stop()
        If _suppressTooltip Then Exit Sub
        If _pendingOdaIdx < 0 OrElse _pendingGunIdx < 0 Then Exit Sub
        ' Nothing changes when the pending cell is the one already showing.
        If _pendingOdaIdx = _lastShownOdaIdx AndAlso _pendingGunIdx = _lastShownGunIdx Then Exit Sub
        Dim odaId As Integer = _odaList(_pendingOdaIdx).OdaId
        Dim d As Date = _startDate.AddDays(_pendingGunIdx)
        Dim hasCell As Boolean =
            _cache.ContainsKey(odaId) AndAlso
            _cache(odaId).ContainsKey(d) AndAlso
            _cache(odaId)(d).Tip <> CellType.Bos
        _tt.Hide(pnlTakvim)
        If Not hasCell Then
            _lastShownOdaIdx = -1
            _lastShownGunIdx = -1
            Exit Sub
        End If
        Dim text As String = BuildCellTooltip(_pendingOdaIdx, _pendingGunIdx)
        Dim rect As Rectangle = GetCellRectClient(_pendingOdaIdx, _pendingGunIdx)
        ' The tooltip opens 12 px to the right of the cell and flips to 12 px left of it past the
        ' width limit. It is then clamped to the panel's top-left corner.
        Dim x As Integer = rect.Right + 12
        Dim y As Integer = rect.Top
        Dim maxScrollableWidth As Integer = pnlTakvim.ClientSize.Width - OdaSayisi
        If x > maxScrollableWidth Then x = rect.Left - 12
        If x < 0 Then x = 0
        If y < 0 Then y = 0
        ' The tooltip stays up for at most 6000 ms.
        _tt.Show(text, pnlTakvim, x, y, 6000)
        _lastShownOdaIdx = _pendingOdaIdx
        _lastShownGunIdx = _pendingGunIdx
    End Sub

#End Region

#Region "Drag"

    Private Sub pnlTakvim_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTakvim.MouseDown
        ' Tooltips are suppressed for any button, before the left-button check, so a right click
        ' also hides and blocks them.
        _suppressTooltip = True
        _hoverTimer.Stop()
        _tt.Hide(pnlTakvim)

        If e.Button <> MouseButtons.Left Then Exit Sub

        Dim odaIdx, gunIdx As Integer
        ' TryHitCell fills the room and day indices; a press outside the grid does nothing
        ' further.
        If Not TryHitCell(e.Location, odaIdx, gunIdx) Then Exit Sub
        Dim odaId As Integer = _odaList(odaIdx).OdaId
        Dim cellDate As Date = _startDate.AddDays(gunIdx)
        ' The date label follows any hit cell, even one without a reservation.
        TarihEtiketiniGuncelle(cellDate)

        If Not _cache.ContainsKey(odaId) OrElse Not _cache(odaId).ContainsKey(cellDate) Then Exit Sub
        Dim cell As CellInfo = _cache(odaId)(cellDate)
        ' Only cells carrying a reservation id above zero start a drag.
        If cell Is Nothing OrElse cell.RezId <= 0 Then Exit Sub

        _dragging = True
        _dragAnchorOdaIdx = odaIdx
        _dragAnchorGunIdx = gunIdx
        _dragSrcRezId = cell.RezId
        _dragSrcOdaId = odaId
        ' Giris and Cikis are read with .Value; cells with a positive RezId come from writers that
        ' set both dates.
        _dragSrcGiris = cell.Giris.Value.Date
        _dragSrcCikis = cell.Cikis.Value.Date
        _dragSrcCheckIn = cell.CheckIn
        _dragSrcMusteri = cell.Musteri
        ' Stay length in nights: entry on the 10th and exit on the 13th gives 3.
        _dragStayLen = CInt((_dragSrcCikis - _dragSrcGiris).TotalDays)
        _dragAnchorDate = _startDate.AddDays(gunIdx)

        ' Pressing an exit cell drags only the end date; any other cell, Devir included, moves the
        ' whole reservation.
        _dragMode = If(cell.Tip = CellType.Cikis, DragMode.ResizeEnd, DragMode.MoveAll)

        _dragCurOdaIdx = odaIdx
        _dragCurGunIdx = gunIdx
        _dragPreviewValid = True
        ' Mouse capture keeps move and up events coming to the panel while the pointer is outside
        ' it.
        pnlTakvim.Capture = True
        _lastMouseClient = e.Location
        ' The auto-pan timer scrolls the view while dragging near the edges; MouseLeave stops it.
        _autoPanTimer.Start()
        pnlTakvim.Invalidate()
    End Sub

#End Region

End Class
