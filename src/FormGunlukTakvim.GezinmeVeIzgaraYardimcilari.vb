' Supplies the helper logic behind a room-by-day reservation grid: moving a reservation by days or
' to a neighbouring room from the context menu, moving sales rows to another room's checked-in
' reservation, shifting the visible date window, converting between cell indexes and pixel
' rectangles, overlap checks, tooltips, colour settings and the legend. The window is defined by
' _startDate, _windowDays and _odaList, and per-room, per-date CellInfo entries live in _cache.
' Whenever _startDate or the column count changes, the code calls PreloadWindow to refill the
' cache, then rebuilds the header and left caches, fixes the scroll size and invalidates the
' panels. Moves are checked against the database by WillOverlapDb before they are written, while
' drag previews use the cheaper WillOverlapCache.
Imports System.Data.SQLite
Imports System.Drawing.Text
Imports System.Text
Imports System.Globalization


Partial Public Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

    ' Performance: brush cache

    ' Settings-backed colors

    Private Function SatislariOdayaAktar(eskiRezId As Integer, hedefOdaNo As String) As Boolean
        ' Stays 0 unless the lookup finds a row, so the check below uses <= 0 to mean no
        ' checked-in guest was found.
        Dim yeniRezId As Integer = 0

        Try
            ' The lookup and the update share this one connection, which is disposed before True
            ' is returned.
            Using conn = VeriTabani.BaglantiAc()
                ' 1. Hedef odada aktif (check-in yapılmış) rezervasyonu bul
                Dim sqlFind = "SELECT R.RezId FROM Rezervasyonlar R " &
                          "JOIN Odalar O ON R.OdaId = O.OdaId " &
                          "WHERE O.OdaNumarasi = @odaNo AND R.CheckInYapildi = 1 AND R.Durum = 1 " &
                          "ORDER BY R.GirisTarihi DESC LIMIT 1"

                ' Picks the checked-in reservation with Durum = 1 whose GirisTarihi is the latest
                ' in that room, so with two matches the most recent arrival receives the sales.
                Using cmd As New SQLiteCommand(sqlFind, conn)
                    ' Trimming lets a room number typed with stray spaces still match OdaNumarasi.
                    cmd.Parameters.AddWithValue("@odaNo", hedefOdaNo.Trim())
                    Dim res = cmd.ExecuteScalar()
                    ' ExecuteScalar gives Nothing when no row matches and DBNull for a null
                    ' column, and both leave yeniRezId at 0.
                    If res IsNot Nothing AndAlso Not IsDBNull(res) Then
                        yeniRezId = Convert.ToInt32(res)
                    End If
                End Using

                If yeniRezId <= 0 Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"'{hedefOdaNo}' numaralı odada şu an aktif (Check-In yapılmış) bir müşteri bulunamadı.")
                    Return False
                End If

                ' 2. Eski rezervasyona ait TÜM ek harcama (satış) kayıtlarını yeni rezervasyon ID'si ile güncelle
                Dim sqlUpdate = "UPDATE Satislar SET RezId = @yeniRezId WHERE RezId = @eskiRezId"
                ' Every Satislar row of the old reservation is repointed in one statement; with no
                ' rows, affected is 0 and the success message still reports 0 moved.
                Using cmd As New SQLiteCommand(sqlUpdate, conn)
                    cmd.Parameters.AddWithValue("@yeniRezId", yeniRezId)
                    cmd.Parameters.AddWithValue("@eskiRezId", eskiRezId)
                    Dim affected = cmd.ExecuteNonQuery()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, $"{affected} adet satış kaydı başarıyla '{hedefOdaNo}' numaralı odaya aktarıldı.")
                End Using
            End Using
            ' True means the statement ran, not that any row moved.
            Return True
        Catch ex As Exception
            ' Any failure in connecting, the lookup or the update lands here and returns False,
            ' the same result as the no-guest warning, so callers cannot tell the two apart.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Transfer hatası: " & ex.Message)
            Return False
        End Try
    End Function

    ' -------- Context menü: rezervasyonu gün kadar kaydır --------
    Private Sub Ctx_MoveByDays(delta As Integer)
        ' A value of 0 or less means the context menu was not opened on a reservation.
        If _ctxRezId <= 0 Then Return
        ' Both ends move by the same delta, so the stay length is kept; for example, arrival on
        ' the 10th, departure on the 13th and delta -2 give the 8th to the 11th.
        Dim yeniGiris As Date = _ctxRezGiris.AddDays(delta)
        Dim yeniCikis As Date = _ctxRezCikis.AddDays(delta)
        Dim odaId As Integer = _ctxRezOdaId

        ' Only the date parts are compared, so moving the arrival onto today is allowed.
        If yeniGiris.Date < Date.Today Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçmiş tarihe işlem yapamazsınız.")
            Return
        End If
        ' Because the length is preserved, this only triggers when the stored range was already
        ' empty or reversed.
        If yeniCikis <= yeniGiris Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Uyarı", "Geçersiz tarih aralığı.")
            Return
        End If
        ' The reservation's own id is excluded, so it cannot conflict with its current position.
        If WillOverlapDb(odaId, yeniGiris, yeniCikis, _ctxRezId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Uyarı", "Hedef aralıkta çakışma var.")
            Return
        End If

        Dim yonetici As New RezervasyonYoneticisi()
        Dim checkInSifirla As Boolean = False
        ' The check-in question is asked only for a checked-in reservation whose arrival date
        ' actually changes; answering anything but Yes cancels the whole move, not just the reset.
        If _ctxRezCheckIn AndAlso yeniGiris.Date <> _ctxRezGiris.Date Then
            If MesajModulu.GosterOnayMesaji("Tarih değişikliği nedeniyle Check-in durumu sıfırlansın mı?", "Onay", MesajModulu.MesajTipi.Soru) <> DialogResult.Yes Then Return
            checkInSifirla = True
        End If

        ' Nothing is passed for the price argument, the same value Ctx_MoveToNeighborRoom passes
        ' when the user keeps the old price.
        If yonetici.ApplyDragUpdateDb(_ctxRezId, odaId, yeniGiris, yeniCikis, checkInSifirla, Nothing) Then
            ' The window is reloaded from the database only after a successful write, and on
            ' failure the grid is left as it was.
            PreloadWindow()
            pnlTakvim.Invalidate()
        End If
    End Sub

    ' -------- Context menü: rezervasyonu komşu odaya taşı --------
    Private Sub Ctx_MoveToNeighborRoom(direction As Integer)
        ' direction is an offset into _odaList, so -1 targets the row above and 1 the row below.
        If _ctxRezId <= 0 Then Return
        Dim hedefIdx As Integer = _ctxOdaIdx + direction
        ' A target past the first or last room is ignored silently.
        If hedefIdx < 0 OrElse hedefIdx >= _odaList.Count Then Return

        Dim hedefOdaId As Integer = _odaList(hedefIdx).OdaId
        ' Dates stay the same and only the room changes, so only the target room is checked.
        If WillOverlapDb(hedefOdaId, _ctxRezGiris, _ctxRezCikis, _ctxRezId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Uyarı", "Hedef odada seçili aralık dolu.")
            Return
        End If

        Dim yonetici As New RezervasyonYoneticisi()
        Dim yeniFiyat As Decimal? = Nothing
        ' The target room's base price is compared with the daily room price stored on the
        ' reservation.
        Dim yeniOdaFiyati As Decimal = OdaYoneticisi.GetirOdaTabanFiyati(hedefOdaId)
        Dim eskiFiyat As Decimal = RezervasyonYoneticisi.GetirRezervasyonDuzenlemeBilgileri(_ctxRezId).OdaFiyati

        ' When the prices are equal no question is asked and yeniFiyat stays Nothing.
        If eskiFiyat <> yeniOdaFiyati Then
            Dim cevap As DialogResult = MesajModulu.GosterOzelSoru("Oda değişikliği yapılıyor." & vbCrLf &
                                                                 $"Eski Fiyat: {eskiFiyat:C2}" & vbCrLf &
                                                                 $"Yeni Oda ({_odaList(hedefIdx).OdaAdi}) Fiyatı: {yeniOdaFiyati:C2}" & vbCrLf & vbCrLf &
                                                                 "Günlük oda fiyatı yeni odaya göre güncellensin mi?",
                                                                 "Fiyat Güncelleme", "Evet, Güncelle", "Hayır, Eski Fiyat Kalsın", "İptal")
            ' Yes carries the new room's price, No leaves Nothing and continues the move, and
            ' Cancel aborts it.
            If cevap = DialogResult.Yes Then
                yeniFiyat = yeniOdaFiyati
            ElseIf cevap = DialogResult.Cancel Then
                Return
            End If
        End If

        ' Check-in reset is always False here because a room move keeps the dates.
        If yonetici.ApplyDragUpdateDb(_ctxRezId, hedefOdaId, _ctxRezGiris, _ctxRezCikis, False, yeniFiyat) Then
            PreloadWindow()
            pnlTakvim.Invalidate()
        End If
    End Sub

    ' Context menü yardımcıları

    ' Geometry

    ' Auto-scroll window controls

    ' =======================
    ' Window / State
    ' =======================

    ' =======================
    ' Cache
    ' =======================

    Private Class CellInfo
        ''' <summary>
        ''' One cache entry per room and date; Tip drives both the tooltip text and the cache
        ''' overlap test, and a RezId of 0 or less is treated as empty by both.
        ''' </summary>
        Public Property Tip As CellType
        Public Property RezId As Integer
        Public Property Musteri As String
        ''' <summary>
        ''' Nullable, and the tooltip prints a range only when both Giris and Cikis have values.
        ''' </summary>
        Public Property Giris As Date?
        Public Property Cikis As Date?
        Public Property CheckIn As Boolean
        Public Property RezIdCikis As Integer
        Public Property MusteriCikis As String
    End Class

    ' -------- Header senkronizasyonu --------
    Private Sub SyncHeaders()
        ' The header panels repaint from the grid's current scroll origin, which keeps them
        ' aligned with the grid.
        pnlTopHeader.Invalidate()
        pnlLeftHeader.Invalidate()
    End Sub

    ''' <summary>
    ''' Scrolling the grid must also redraw both headers and the grid itself.
    ''' </summary>
    Private Sub pnlTakvim_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlTakvim.Scroll
        ' BeginInvoke queues the repaint to run after this Scroll event finishes, so drawing reads
        ' the scroll position once the event has completed.
        Me.BeginInvoke(New Action(Sub()
                                      SyncHeaders()
                                      pnlTakvim.Invalidate()
                                  End Sub))
    End Sub

    ''' <summary>
    ''' Only the headers are invalidated here and the grid is not.
    ''' </summary>
    Private Sub pnlTakvim_MouseWheel(sender As Object, e As MouseEventArgs) Handles pnlTakvim.MouseWheel
        SyncHeaders()
    End Sub

    ' -------- Bugünü merkeze al --------
    Private Sub CenterAroundToday()
        ' Starting five days back puts today in column index 5, provided _windowDays is at least
        ' 6.
        _startDate = Date.Today.AddDays(-5)
        PreloadWindow()
        RebuildHeaderCache()
        RebuildLeftCache()
        EnsureGridScrollMinSize()
        pnlTakvim.Invalidate()
        pnlTopHeader.Invalidate()
        pnlLeftHeader.Invalidate()
        SyncHeaders()
    End Sub

    ' -------- Shift Window By Days --------
    Private Sub ShiftWindowBy(days As Integer)
        ' Tarihi day adımı kadar kaydır
        _startDate = _startDate.AddDays(days)

        ' 1 ay (maksimum) buffer ile tekrar ön-yükle
        PreloadWindow()

        ' Başlıkları (gün + tarih) ve sol kolonları yeni tarihe göre yeniden çiz
        RebuildHeaderCache()
        ' Both caches are rebuilt after PreloadWindow so they draw the new dates, and
        ' EnsureGridScrollMinSize keeps the scrollable area matched to the rows and columns.
        RebuildLeftCache()
        EnsureGridScrollMinSize()

        ' Gridleri tetikle
        pnlTakvim.Invalidate()
        pnlTopHeader.Invalidate()
        pnlLeftHeader.Invalidate()
        SyncHeaders()

    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        ' Jumps a full page of the current _windowDays, a value that pnlTakvim_SizeChanged
        ' recalculates when the panel is resized.
        ShiftWindowBy(-_windowDays)
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ShiftWindowBy(_windowDays)
    End Sub

    Private Sub btnGeri1Gun_Click(sender As Object, e As EventArgs) Handles btnGeri1Gun.Click
        ShiftWindowBy(-1)
    End Sub

    Private Sub btnIleri1Gun_Click(sender As Object, e As EventArgs) Handles btnIleri1Gun.Click
        ShiftWindowBy(1)
    End Sub

    Private Sub btnBuguneDon_Click(sender As Object, e As EventArgs) Handles btnBuguneDon.Click
        CenterAroundToday()
    End Sub

    ' -------- Auto Pan Timer --------
    Private Sub _autoPanTimer_Tick(sender As Object, e As EventArgs) Handles _autoPanTimer.Tick
        ' The timer may keep ticking, but it only pans while a drag is in progress.
        If Not _dragging Then Return
        Dim dir As Integer = 0
        Dim vw = pnlTakvim.ClientSize.Width
        ' Edge zones are _autoPanMargin pixels wide; for example, with a width of 800 and a margin
        ' of 40, X < 40 pans one day back and X > 760 one day forward.
        If _lastMouseClient.X < _autoPanMargin Then
            dir = -1
        ElseIf _lastMouseClient.X > vw - _autoPanMargin Then
            dir = 1
        End If
        If dir = 0 Then Return

        ' Each tick shifts one day, so the pan speed follows the timer interval.
        ShiftWindowBy(dir)

        Dim curOda As Integer, curGun As Integer  ' ByRef uyumu için değişkenler
        ' The content moved under a stationary mouse, so the hovered cell is hit-tested again.
        If TryHitCell(_lastMouseClient, curOda, curGun) Then
            _dragCurOdaIdx = curOda
            _dragCurGunIdx = curGun
            ' The offset is the number of days from the drag anchor to the hovered column's date;
            ' for example, anchor on the 10th, _startDate on the 8th and curGun 5 give the 13th, a
            ' delta of 3, so a 10th to 12th stay previews as the 13th to 15th.
            Dim deltaDaysPreview As Integer = CInt((_startDate.AddDays(curGun) - _dragAnchorDate).TotalDays)
            Dim newG As Date = _dragSrcGiris.AddDays(deltaDaysPreview)
            Dim newC As Date = _dragSrcCikis.AddDays(deltaDaysPreview)
            Dim targetOdaId As Integer = _odaList(_dragCurOdaIdx).OdaId
            ' The preview checks the in-memory cache rather than the database, which avoids a
            ' query on every tick.
            _dragPreviewValid = Not WillOverlapCache(targetOdaId, newG, newC, _dragSrcRezId)
        Else
            ' A pointer outside the grid marks the preview invalid.
            _dragPreviewValid = False
        End If
        pnlTakvim.Invalidate()
        SyncHeaders()
    End Sub

    Private Sub TarihEtiketiniGuncelle(d As Date)
        If LblGunAyYil Is Nothing Then Return
        ' A fixed tr-TR culture makes month and day names Turkish whatever the system culture is.
        Dim provider As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("tr-TR")
        LblGunAyYil.Text = d.ToString("dd MMMM yyyy / dddd", provider)
    End Sub

    ''' <summary>
    ''' Brushes are kept per Color in _brushCache, which owns them, so a caller must not dispose the
    ''' brush it receives.
    ''' </summary>
    Private Function GetBrush(color As Color) As SolidBrush
        If _brushCache.ContainsKey(color) Then Return _brushCache(color)
        Dim br As New SolidBrush(color)
        _brushCache.Add(color, br)
        Return br
    End Function

    ' -------- Origin okuma + dönüş --------
    Private Function GridOriginX() As Integer
        ' Yatay kaydırma değeri pozitif birikir; origin negatif olmalıdır.
        If pnlTakvim IsNot Nothing AndAlso pnlTakvim.HorizontalScroll IsNot Nothing Then
            ' Scroll Value grows as the content moves, and negating it gives the origin; for
            ' example, 120 pixels scrolled gives -120, so column 0 is drawn at x = -120.
            Return -pnlTakvim.HorizontalScroll.Value
        End If
        ' AutoScrollPosition is already negative when scrolled, so it is used unchanged.
        Return pnlTakvim.AutoScrollPosition.X
    End Function

    Private Function GridOriginY() As Integer
        ' Dikey kaydırmada da aynı hesap.
        If pnlTakvim IsNot Nothing AndAlso pnlTakvim.VerticalScroll IsNot Nothing Then
            Return -pnlTakvim.VerticalScroll.Value
        End If
        Return pnlTakvim.AutoScrollPosition.Y
    End Function


    Private Function ColToX(col As Integer) As Integer
        ' Example: with HucreGenislik 40 and an origin of -120, column 5 starts at x = 80.
        Return GridOriginX() + col * HucreGenislik
    End Function

    Private Function RowToY(row As Integer) As Integer
        Return GridOriginY() + row * HucreYukseklik
    End Function


    Private Function CellRect(row As Integer, col As Integer) As Rectangle
        Return New Rectangle(ColToX(col), RowToY(row), HucreGenislik, HucreYukseklik)
    End Function

    ''' <summary>
    ''' Gives the same rectangle as CellRect, in pnlTakvim client coordinates.
    ''' </summary>
    Private Function GetCellRectClient(row As Integer, col As Integer) As Rectangle
        Dim ox As Integer = (col * HucreGenislik) + GridOriginX()
        Dim oy As Integer = (row * HucreYukseklik) + GridOriginY()
        Return New Rectangle(ox, oy, HucreGenislik, HucreYukseklik)
    End Function

    Private Function GetCellBounds(odaIndex As Integer, gunIndex As Integer) As Rectangle
        ' Unlike CellRect, this adds the header sizes SolBaslikGenislik and UstBaslikYukseklik
        ' before applying the scroll.
        Dim x As Integer = SolBaslikGenislik + (gunIndex * HucreGenislik)
        Dim y As Integer = UstBaslikYukseklik + (odaIndex * HucreYukseklik)

        ' Subtracting the negated position adds it; for example, scrolled 120 pixels, column 0
        ' lands at SolBaslikGenislik - 120.
        x -= -pnlTakvim.AutoScrollPosition.X
        y -= -pnlTakvim.AutoScrollPosition.Y

        Return New Rectangle(x, y, HucreGenislik, HucreYukseklik)
    End Function

    Private Function BuildCellTooltip(odaIndex As Integer, gunIndex As Integer) As String
        Dim oda = _odaList(odaIndex)
        ' The column index is turned into a date from _startDate, which is the second key of
        ' _cache after OdaId.
        Dim tarih As Date = _startDate.AddDays(gunIndex)

        Dim tip As CellType = CellType.Bos
        Dim ci As CellInfo = Nothing
        Dim odaId As Integer = oda.OdaId

        ' A room or date missing from the cache keeps the Bos type and the "Boş" text.
        If _cache.ContainsKey(odaId) AndAlso _cache(odaId).ContainsKey(tarih) Then
            ci = _cache(odaId)(tarih)
            tip = ci.Tip
        End If

        Dim durumMetni As String = "Boş"
        ' Any type not listed here, such as TemizlikBekleniyor, also shows "Boş".
        Select Case tip
            Case CellType.Giris : durumMetni = "Giriş Günü"
            Case CellType.Konaklama : durumMetni = "Konaklama"
            Case CellType.Cikis : durumMetni = "Çıkış Günü"
            Case CellType.Devir : durumMetni = "Devir Günü (çıkış+giriş)"
        End Select

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine($"Tarih : {tarih:dd.MM.yyyy}")
        sb.AppendLine($"Oda   : {oda.OdaAdi}")
        sb.AppendLine($"Durum : {durumMetni}")

        ' Guest, range and check-in lines are added only when the cell belongs to a reservation.
        If ci IsNot Nothing AndAlso ci.RezId > 0 Then
            If Not String.IsNullOrEmpty(ci.Musteri) Then
                sb.AppendLine($"Misafir: {ci.Musteri}")
            End If
            If ci.Giris.HasValue AndAlso ci.Cikis.HasValue Then
                sb.AppendLine($"Aralık: {ci.Giris:dd.MM} → {ci.Cikis:dd.MM}")
            End If
            sb.AppendLine($"Check-in: {If(ci.CheckIn, "Yapıldı", "Bekleniyor")}")
        End If

        ' TrimEnd drops the newline left by the last AppendLine.
        Return sb.ToString().TrimEnd()
    End Function

    ' Ad + kısa soyad: "Ali Mehmet Bozkurt" -> "A.Bozkurt"
    Private Function FormatNameShort(fullName As String) As String
        ' Null, empty or whitespace-only input gives an empty string.
        If String.IsNullOrWhiteSpace(fullName) Then Return ""
        ' Runs of spaces give no empty parts, a single word is returned as is, and middle names
        ' are dropped; for example, "  ayşe   kaya " gives "A.kaya", with only the initial
        ' upper-cased.
        Dim parts = fullName.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length = 1 Then Return parts(0)
        Dim first = parts(0)
        Dim last = parts(parts.Length - 1)
        Return first.Substring(0, 1).ToUpperInvariant() & "." & last
    End Function

    ' Ad + kısa soyad: "Ali Mehmet Bozkurt" -> "A.Bozkurt"
    Private Function MakeShortName(fullName As String) As String
        ' Uses the same algorithm as FormatNameShort, with the same results.
        If String.IsNullOrWhiteSpace(fullName) Then Return ""
        Dim parts = fullName.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length = 1 Then Return parts(0)
        Dim first = parts(0)
        Dim last = parts(parts.Length - 1)
        Return first.Substring(0, 1).ToUpperInvariant() & "." & last
    End Function

    ' -------- Overlap (DB) --------
    Private Function WillOverlapDb(targetOdaId As Integer, newGiris As Date, newCikis As Date, rezId As Integer) As Boolean
        ' An empty or reversed range counts as a conflict, so callers reject it.
        If newCikis <= newGiris Then Return True

        ' Ranges are half-open: the new stay conflicts unless it ends on or before an existing
        ' arrival or starts on or after an existing departure, so a departure day may be another
        ' guest's arrival; only reservations with Durum < 2 count, and date() ignores time of day.
        Dim sql As String = "SELECT COUNT(1) FROM Rezervasyonlar WHERE OdaId = @odaId AND Durum < 2 AND RezId <> @rezId AND NOT (date(@newCikis) <= date(GirisTarihi) OR date(@newGiris) >= date(CikisTarihi));"
        Try
            Using conn = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@odaId", targetOdaId)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    cmd.Parameters.AddWithValue("@newGiris", newGiris.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@newCikis", newCikis.ToString("yyyy-MM-dd"))
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Çakışma kontrolünde hata: " & ex.Message)
            ' On any error the answer is "overlaps", so the move is blocked rather than written
            ' unchecked.
            Return True
        End Try
    End Function

    ' -------- Overlap (Cache) --------
    Private Function WillOverlapCache(targetOdaId As Integer, newGiris As Date, newCikis As Date, rezId As Integer) As Boolean
        ' Walks each night from arrival up to but not including departure; for example, the 10th
        ' to the 13th checks the 10th, 11th and 12th.
        Dim d As Date = newGiris
        While d < newCikis
            If _cache.ContainsKey(targetOdaId) AndAlso _cache(targetOdaId).ContainsKey(d) Then
                Dim ci = _cache(targetOdaId)(d)
                If ci IsNot Nothing AndAlso ci.RezId > 0 AndAlso ci.RezId <> rezId Then
                    ' Another reservation's Cikis or TemizlikBekleniyor cell does not block, which
                    ' matches the half-open rule used by WillOverlapDb.
                    If ci.Tip <> CellType.Cikis AndAlso ci.Tip <> CellType.TemizlikBekleniyor Then
                        Return True
                    End If
                End If
            End If
            d = d.AddDays(1)
        End While
        Return False
    End Function

    ' -------- Hit test --------
    Private Function TryHitCell(mouse As Point, ByRef odaIndex As Integer, ByRef gunIndex As Integer) As Boolean
        ' Both outputs are reset to -1 before any early return, so a False result never leaves
        ' stale indexes.
        odaIndex = -1
        gunIndex = -1
        If _odaList Is Nothing OrElse _odaList.Count = 0 Then Return False

        ' Removing the negative origin turns the client point into grid content coordinates; for
        ' example, mouse X 50 with an origin of -120 gives 170, which is column 4 at a width of
        ' 40.
        Dim localX As Integer = mouse.X - GridOriginX()
        Dim localY As Integer = mouse.Y - GridOriginY()
        If localX < 0 OrElse localY < 0 Then Return False

        gunIndex = localX \ HucreGenislik
        odaIndex = localY \ HucreYukseklik

        ' Hits are limited to the _windowDays loaded columns and to the existing rooms.
        If gunIndex < 0 OrElse gunIndex >= _windowDays Then Return False
        If odaIndex < 0 OrElse odaIndex >= _odaList.Count Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Returns whether the user accepted and the chosen colour, and on cancel gives back the
    ''' original colour.
    ''' </summary>
    Private Function ShowColorDialog(currentColor As Color) As (Boolean, Color)
        Using cdlg As New ColorDialog()
            cdlg.Color = currentColor
            cdlg.FullOpen = True
            If cdlg.ShowDialog(Me) = DialogResult.OK Then
                Return (True, cdlg.Color)
            End If
        End Using
        Return (False, currentColor)
    End Function

    Private Sub miHeaderBack_Click(sender As Object, e As EventArgs) Handles miHeaderBack.Click
        Dim res = ShowColorDialog(_headerBackColor)
        If res.Item1 Then
            _headerBackColor = res.Item2
            ' The colour is saved to settings at once, and only the cache and panel that use it
            ' are rebuilt.
            My.Settings.HeaderBackColor = _headerBackColor
            My.Settings.Save()
            RebuildHeaderCache()
            pnlTopHeader.Invalidate()
        End If
    End Sub

    Private Sub miHeaderDay_Click(sender As Object, e As EventArgs) Handles miHeaderDay.Click
        Dim res = ShowColorDialog(_headerDayForeColor)
        If res.Item1 Then
            _headerDayForeColor = res.Item2
            My.Settings.HeaderDayForeColor = _headerDayForeColor
            My.Settings.Save()
            RebuildHeaderCache()
            pnlTopHeader.Invalidate()
        End If
    End Sub

    Private Sub miHeaderDate_Click(sender As Object, e As EventArgs) Handles miHeaderDate.Click
        Dim res = ShowColorDialog(_headerDateForeColor)
        If res.Item1 Then
            _headerDateForeColor = res.Item2
            My.Settings.HeaderDateForeColor = _headerDateForeColor
            My.Settings.Save()
            RebuildHeaderCache()
            pnlTopHeader.Invalidate()
        End If
    End Sub

    Private Sub miHeaderToday_Click(sender As Object, e As EventArgs) Handles miHeaderToday.Click
        ' The today accent is drawn both in the header and in the grid, so both panels are
        ' invalidated.
        Dim res = ShowColorDialog(_accentToday)
        If res.Item1 Then
            _accentToday = res.Item2
            My.Settings.TodayHighlightColor = _accentToday
            My.Settings.Save()
            RebuildHeaderCache()
            pnlTopHeader.Invalidate()
            pnlTakvim.Invalidate()
        End If
    End Sub

    Private Sub miLeftHeaderBack_Click(sender As Object, e As EventArgs) Handles miLeftHeaderBack.Click
        Dim res = ShowColorDialog(_leftHeaderBackColor)
        If res.Item1 Then
            _leftHeaderBackColor = res.Item2
            My.Settings.LeftHeaderBackColor = _leftHeaderBackColor
            My.Settings.Save()
            RebuildLeftCache()
            pnlLeftHeader.Invalidate()
        End If
    End Sub

    Private Sub miLeftRoomName_Click(sender As Object, e As EventArgs) Handles miLeftRoomName.Click
        Dim res = ShowColorDialog(_odaAdiForeColor)
        If res.Item1 Then
            _odaAdiForeColor = res.Item2
            My.Settings.RoomNameColor = _odaAdiForeColor
            My.Settings.Save()
            RebuildLeftCache()
            pnlLeftHeader.Invalidate()
        End If
    End Sub

    Private Sub pnlTakvim_SizeChanged(sender As Object, e As EventArgs) Handles pnlTakvim.SizeChanged
        Dim oncekiGunSayisi As Integer = _windowDays
        ' The column count is recalculated from the new size; if it is unchanged, only the left
        ' cache and the grid are refreshed.
        CalculateDynamicWindowDays()
        If oncekiGunSayisi = _windowDays Then
            _leftCacheDirty = True
            RebuildLeftCache()
            pnlTakvim.Invalidate()
            Return
        End If

        ' When the column count changed, the window is reloaded like ShiftWindowBy but with
        ' _startDate kept.
        PreloadWindow()
        RebuildHeaderCache()
        RebuildLeftCache()
        EnsureGridScrollMinSize()
        _headerCacheDirty = True
        _leftCacheDirty = True
        pnlTakvim.Invalidate()
        pnlTopHeader.Invalidate()
        pnlLeftHeader.Invalidate()
    End Sub

    ' Legend item: küçük renk karesi + metin; host içine yerleştirildiğinde her öğe kendi FlowLayoutPanel konteynerinde olur.
    Private Function CreateLegendContainer() As FlowLayoutPanel
        ' Contents do not wrap, so the legend items stay on one row, and the transparent
        ' background shows the host behind it.
        Return New FlowLayoutPanel() With {
            .Name = "flLegend",
            .AutoSize = True,
            .AutoSizeMode = AutoSizeMode.GrowAndShrink,
            .WrapContents = False,
            .Margin = New Padding(0),
            .Padding = New Padding(8, 6, 8, 6),
            .BackColor = Color.Transparent
        }
    End Function

    Private Sub BuildLegendItems(host As FlowLayoutPanel)
        ' Clearing and refilling happen inside one suspended layout, so repeated calls rebuild the
        ' legend with a single layout pass.
        host.SuspendLayout()
        host.Controls.Clear()
        ' The legend colours are fixed here and are not read from settings.
        AddLegendItem(host, "Giriş", CreateRectChip(Color.Orange))
        AddLegendItem(host, "Konaklama", CreateRectChip(Color.Red))
        AddLegendItem(host, "Devir", CreateRectChip(Color.Yellow))
        AddLegendItem(host, "Çıkış", CreateExitTriangleChip(Color.Green))
        host.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Each entry gets its own auto-sized FlowLayoutPanel holding the chip and then the label.
    ''' </summary>
    Private Sub AddLegendItem(host As FlowLayoutPanel, text As String, chip As Control)
        chip.Margin = New Padding(6, 2, 4, 2)
        Dim lbl As New Label() With {.AutoSize = True, .Text = text, .Margin = New Padding(0, 4, 12, 0)}
        Dim item As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
        item.Controls.Add(chip)
        item.Controls.Add(lbl)
        host.Controls.Add(item)
    End Sub

    Private Function CreateRectChip(c As Color) As Control
        Return New Panel With {.Width = 14, .Height = 14, .BackColor = c}
    End Function

    Private Function CreateExitTriangleChip(c As Color) As Control
        Dim p As New Panel With {.Width = 14, .Height = 14}
        ' The handler captures c and creates and disposes a brush on each paint, drawing a right
        ' triangle with its right angle at the bottom-right, inset 1 pixel inside the 14-pixel
        ' panel.
        AddHandler p.Paint, Sub(s As Object, e As PaintEventArgs)
                                e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                                Using br As New SolidBrush(c)
                                    Dim rect As New Rectangle(1, 1, 12, 12)
                                    Dim pts() As PointF = {
                                        New PointF(rect.Left, rect.Bottom),
                                        New PointF(rect.Right, rect.Bottom),
                                        New PointF(rect.Right, rect.Top)
                                                                }
                                    e.Graphics.FillPolygon(br, pts)
                                End Using
                            End Sub
        Return p
    End Function


End Class
