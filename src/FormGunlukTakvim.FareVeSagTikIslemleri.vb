' Handles mouse and keyboard input for the room-by-day calendar grid. A right-click builds a
' context menu that fits the clicked cell's type, and releasing a drag moves a reservation or
' stretches its checkout after a chain of confirmations. Mouse movement updates the drag preview
' and the hover and tooltip state, and the arrow keys and Home move the visible window. The _ctx
' fields filled on right-click are read later by the menu handlers, so a right-click must come
' before them, and the _drag fields are set when a drag starts and read here. After a successful
' database change the handlers usually raise OnOdaDurumuDegisti, call PreloadWindow to rebuild
' _cache and invalidate pnlTakvim.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports Guna.Charts.WinForms
Imports Guna.UI2.WinForms
Imports OdaYoneticisi

Partial Public Class FormGunlukTakvim
    Inherits Form

#Region "Sabitler"


#End Region

#Region "Durum"

#End Region


#Region "Sürükle-Bırak"
    ' ─── Takvimde sürükle-bırak ile rezervasyon taşıma / uzatma ─────────────────

#End Region

#Region "Sağ-Tık Menü"

#End Region

#Region "Fare Tıklamaları"
    ''' <summary>
    ''' Serves two roles: a right-button release opens the context menu, and any other release while
    ''' _dragging is set ends the drag. Tooltip suppression is lifted on every release.
    ''' </summary>
    Private Sub pnlTakvim_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlTakvim.MouseUp
        ' Tooltip bastırmayı kaldır
        _suppressTooltip = False

        ' Only the right button is checked here, so a right-button release builds a menu even
        ' while _dragging is set; only other buttons reach the drag branch.
        If e.Button = MouseButtons.Right Then
            Dim oidx As Integer, gidx As Integer
            ' TryHitCell turns the pixel position into a room row index and a day column index; a
            ' release outside the grid does nothing.
            If TryHitCell(e.Location, oidx, gidx) Then
                ' Hücre bilgisini (cell) yerel olarak çekiyoruz
                Dim odaId As Integer = _odaList(oidx).OdaId
                ' The day index is an offset from the window start: with _startDate on a Monday,
                ' gidx 3 gives Thursday.
                Dim tarih As Date = _startDate.AddDays(gidx)
                Dim cell As CellInfo = Nothing
                ' _cache is keyed by room id and then by date; a missing entry leaves cell as
                ' Nothing, which is handled like an empty cell.
                If _cache.ContainsKey(odaId) AndAlso _cache(odaId).ContainsKey(tarih) Then
                    cell = _cache(odaId)(tarih)
                End If

                ' Bilgileri sınıf değişkenlerine atıyoruz (Event Handlerlar için)
                _ctxOdaIdx = oidx
                ' Kept in fields because menu handlers such as OpenTakvimEditForm run after this
                ' method returns and need the clicked row.
                _ctxGunIdx = gidx

                ' One ContextMenuStrip is reused; clearing its items drops the previous click's
                ' entries and the handlers attached to them.
                If _ctx Is Nothing Then _ctx = New ContextMenuStrip()
                _ctx.Items.Clear()

                ' Missing, empty and departure-day cells all get the add menu, so a new booking
                ' can be started on the day another guest leaves.
                If cell Is Nothing OrElse cell.Tip = CellType.Bos OrElse cell.Tip = CellType.Cikis Then
                    ' BOŞ HÜCRE MENÜSÜ (Normal Ekleme)
                    AddHandler _ctx.Items.Add("Rezervasyon Ekle").Click, Sub(s, ev) AddReservationForCell(oidx, gidx)
                    _ctx.Items.Add(New ToolStripSeparator())
                    ' The same handler serves the designer item miRenkAyarlariniAc.
                    AddHandler _ctx.Items.Add("Takvim Renklerini Özelleştir...").Click, AddressOf RenkAyarlariniAc_Click

                ElseIf cell.Tip = CellType.TemizlikBekleniyor Then
                    ' Only the reservation and room ids are stored for a cleaning-pending cell;
                    ' OpenTakvimEditForm reads _ctxRezOdaId, so it must be set before that item is
                    ' offered.
                    _ctxRezId = cell.RezId
                    _ctxRezOdaId = odaId
                    ' The lambdas capture the cell object from this click, so RezId and Musteri
                    ' are read from the CellInfo of the right-clicked cell.
                    AddHandler _ctx.Items.Add("Temizlik Yapıldı mı? (Odayı Aç)").Click, Sub(s, ev) MarkRoomAsCleanedFromCalendar(cell.RezId, odaId)

                    ' ─────────────────────────────────────────────────────────────
                    '  Temizlik Bekleyen Odada Geçmiş Detayı Gösterme
                    ' ─────────────────────────────────────────────────────────────
                    _ctx.Items.Add(New ToolStripSeparator())
                    AddHandler _ctx.Items.Add("Geçmiş Rezervasyon Detayı").Click, Sub(s, ev) OpenRezervasyonDetayForm(cell.RezId, odaId)
                    _ctx.Items.Add(New ToolStripSeparator())
                    AddHandler _ctx.Items.Add("Tarihleri/Durumu Düzenle").Click, Sub(s, ev) OpenTakvimEditForm(cell.RezId, cell.Musteri)
                    ' The Boolean result is not used here; QuickDeleteReservation reloads and
                    ' repaints by itself when the delete succeeds.
                    AddHandler _ctx.Items.Add("Kaydı Sil (Hatalı Giriş)").Click, Sub(s, ev) QuickDeleteReservation(cell.RezId, odaId)

                ElseIf cell.Tip = CellType.Giris OrElse cell.Tip = CellType.Konaklama OrElse cell.Tip = CellType.Devir Then

                    ' Bu hücre tipleri için orijinal menü kalır
                    _ctxRezId = cell.RezId
                    _ctxRezOdaId = odaId
                    ' Giris and Cikis are read with .Value, so these cell types require both dates
                    ' to be filled in the cache, or an InvalidOperationException is thrown.
                    _ctxRezGiris = cell.Giris.Value
                    _ctxRezCikis = cell.Cikis.Value
                    _ctxRezCheckIn = cell.CheckIn

                    AddHandler _ctx.Items.Add("Düzenle").Click, Sub(s, ev) OpenTakvimEditForm(cell.RezId, cell.Musteri)
                    AddHandler _ctx.Items.Add("Detay").Click, Sub(s, ev) OpenRezervasyonDetayForm(cell.RezId, odaId)

                    _ctx.Items.Add(New ToolStripSeparator())

                    Dim itemCheckIn As ToolStripItem = _ctx.Items.Add("Check-in")
                    ' İŞ KURALI KONTROLÜ:
                    Dim mesaj As String = ""
                    ' The rules module decides whether check-in is allowed; when it refuses, the
                    ' message it fills in becomes the disabled item's tooltip.
                    itemCheckIn.Enabled = RezervasyonKurallari.CheckInYapilabilirMi(cell.RezId, mesaj)
                    If Not itemCheckIn.Enabled Then
                        itemCheckIn.ToolTipText = mesaj
                    End If

                    AddHandler itemCheckIn.Click, Sub(s, ev)
                                                      ' Marks the reservation as checked in; UpdateCheckIn
                                                      ' returns without a prompt, so clicking the enabled
                                                      ' item writes at once.
                                                      If Not UpdateCheckIn(cell.RezId, odaId, True) Then Return
                                                  End Sub

                    Dim miCheckOut As ToolStripItem = _ctx.Items.Add("Check-out (Kapat)")
                    ' Check-out needs a done check-in and an arrival day of today or earlier; a
                    ' checked-in booking that arrives tomorrow leaves the item disabled.
                    miCheckOut.Enabled = (cell.CheckIn AndAlso cell.Giris.HasValue AndAlso Date.Today >= cell.Giris.Value.Date)
                    AddHandler miCheckOut.Click, Sub(s, ev) UpdateCheckOut(cell.RezId, odaId)

                    ' Cancels without a confirmation prompt; UpdateCancel writes the cancelled
                    ' status immediately.
                    AddHandler _ctx.Items.Add("Rezervasyonu İptal Et").Click, Sub(s, ev) UpdateCancel(cell.RezId, odaId)

                    _ctx.Items.Add(New ToolStripSeparator())
                    AddHandler _ctx.Items.Add("Sil (Hızlı)").Click, Sub(s, ev)
                                                                        If QuickDeleteReservation(cell.RezId, odaId) Then
                                                                            ' Repaints again after a successful delete, although
                                                                            ' QuickDeleteReservation has already reloaded and
                                                                            ' invalidated.
                                                                            pnlTakvim.Invalidate()
                                                                        End If
                                                                    End Sub
                End If

                ' If the cell's type matches none of the branches, no items are added and the menu
                ' is not shown.
                If _ctx.Items.Count > 0 Then _ctx.Show(pnlTakvim, e.Location)
            End If

        ElseIf _dragging Then
            ' The drag state is torn down before any check, so every early Return below leaves the
            ' drag finished and the mouse capture released.
            _autoPanTimer.Stop()
            _dragging = False
            pnlTakvim.Capture = False
            _dragSrcMusteri = ""

            Dim oidx As Integer, gidx As Integer
            ' A release outside the grid changes nothing; the final Invalidate clears the preview.
            If TryHitCell(e.Location, oidx, gidx) Then
                ' Days between the released column and the drag's anchor date: anchor on day 12
                ' and release on day 15 gives +3, which MoveAll adds to both dates and ResizeEnd
                ' adds only to checkout.
                Dim gunDelta As Integer = CInt((_startDate.AddDays(gidx) - _dragAnchorDate).TotalDays)
                ' Resizing keeps the reservation in its original room row, so only moves can
                ' change the room.
                Dim newOdaIdx As Integer = If(_dragMode = DragMode.ResizeEnd, _dragAnchorOdaIdx, oidx)
                ' Guards against an anchor row that no longer exists in _odaList, for example
                ' after the list was reloaded.
                If newOdaIdx < 0 OrElse newOdaIdx >= _odaList.Count Then
                    pnlTakvim.Invalidate()
                    Return
                End If
                Dim newOdaId As Integer = _odaList(newOdaIdx).OdaId

                Dim newGiris As Date = _dragSrcGiris
                Dim newCikis As Date = _dragSrcCikis
                If _dragMode = DragMode.MoveAll Then
                    newGiris = _dragSrcGiris.AddDays(gunDelta)
                    newCikis = _dragSrcCikis.AddDays(gunDelta)
                ElseIf _dragMode = DragMode.ResizeEnd Then
                    newCikis = _dragSrcCikis.AddDays(gunDelta)
                    ' A resize never gives zero or negative nights: arrival 10, checkout 12
                    ' dragged by -4 gives 8, which is clamped to 11.
                    If newCikis <= newGiris Then newCikis = newGiris.AddDays(1)
                End If

                ' 1) Geçmişe taşınamaz.
                If newGiris.Date < Date.Today AndAlso (newGiris.Date <> _dragSrcGiris.Date OrElse newCikis.Date < Date.Today) Then
                    Media.SystemSounds.Hand.Play()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçmiş tarihe rezervasyon taşıyamazsınız.")
                    ' Return skips the method's final Invalidate, so the preview is cleared here.
                    pnlTakvim.Invalidate() : Return
                End If

                ' 2) Gerçek değişiklik yoksa no-op.
                If newOdaId = _dragSrcOdaId AndAlso newGiris = _dragSrcGiris AndAlso newCikis = _dragSrcCikis Then
                    ' no-op
                ElseIf WillOverlapDb(newOdaId, newGiris, newCikis, _dragSrcRezId) Then
                    ' The overlap test runs against the database and leaves out the dragged
                    ' reservation itself; the preview during the drag only checks the cache.
                    Media.SystemSounds.Exclamation.Play()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Hedef aralık odada mevcut bir rezervasyonla çakışıyor.")
                Else
                    ' --- DEVAM: ONAY AKIŞLARI ---
                    Dim vazgecildi As Boolean = False
                    ' vazgecildi carries a cancel through steps 3 to 6, and each later step runs
                    ' only while it is False. checkInSifirla and yeniBirimFiyat collect the user's
                    ' choices for ApplyDragUpdateDb.
                    Dim checkInSifirla As Boolean = False
                    ' Nothing here means the reservation keeps its current daily price.
                    Dim yeniBirimFiyat As Decimal? = Nothing

                    ' 3) Fiyat Güncelleme Onayı (Oda değişiyorsa)
                    If newOdaId <> _dragSrcOdaId Then
                        ' The target room's base price is compared with the price stored on the
                        ' reservation, not with the source room's base price.
                        Dim yeniOdaFiyati As Decimal = OdaYoneticisi.GetirOdaTabanFiyati(newOdaId)
                        Dim mevcutFiyat As Decimal = RezervasyonYoneticisi.GetirRezervasyonDuzenlemeBilgileri(_dragSrcRezId).OdaFiyati

                        If mevcutFiyat <> yeniOdaFiyati Then
                            ' Yes sets the new price, No keeps the old one by leaving
                            ' yeniBirimFiyat as Nothing, and Cancel aborts the whole move.
                            Dim sonuc As DialogResult = GosterOzelSoru(
                                $"Oda değişikliği algılandı.{vbCrLf}" &
                                $"Eski Fiyat: {mevcutFiyat:C2}{vbCrLf}" &
                                $"Yeni Oda ({_odaList(newOdaIdx).OdaAdi}) Fiyatı: {yeniOdaFiyati:C2}{vbCrLf}{vbCrLf}" &
                                "Günlük oda fiyatı yeni odaya göre güncellensin mi?",
                                "Fiyat Güncelleme", "Evet, Güncelle", "Hayır, Eski Fiyat Kalsın", "İptal")
                            If sonuc = DialogResult.Yes Then
                                yeniBirimFiyat = yeniOdaFiyati
                            ElseIf sonuc = DialogResult.Cancel Then
                                vazgecildi = True
                            End If
                        End If
                    End If

                    ' 4) Kapasite kontrolü (Oda değişiyorsa)
                    If Not vazgecildi AndAlso newOdaId <> _dragSrcOdaId Then
                        Dim kapasiteMsg As String = ""
                        ' Uygun continues quietly, Hata blocks with the rules message, and any
                        ' other result asks the user, where anything but Yes aborts.
                        Select Case RezervasyonKurallari.KapasiteYeterliMi(_dragSrcRezId, newOdaId, kapasiteMsg)

                            Case RezervasyonKurallari.KapasiteDurumu.Uygun
                                ' Kapasite yeterli, devam
                            Case RezervasyonKurallari.KapasiteDurumu.Hata
                                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, kapasiteMsg)
                                vazgecildi = True
                            Case Else
                                If GosterOnayMesaji(kapasiteMsg, "Kapasite Uyarısı", MesajModulu.MesajTipi.Uyari) <> DialogResult.Yes Then
                                    vazgecildi = True
                                End If
                        End Select
                    End If

                    ' 5) Check-in uyarısı
                    If Not vazgecildi AndAlso _dragSrcCheckIn AndAlso newGiris.Date <> _dragSrcGiris.Date Then
                        ' Only a change of arrival date resets check-in; a room change or a
                        ' checkout resize keeps the existing check-in flag.
                        Dim r As DialogResult = GosterOnayMesaji(
                            "Bu misafirin check-in işlemi yapılmıştır." & vbCrLf &
                            "Rezervasyonu bu tarihe taşırsanız, mevcut check-in durumu 'Bekleniyor' olarak sıfırlanacaktır." & vbCrLf &
                            "İşlemi onaylıyor musunuz?",
                            "Check-in Durumu Uyarısı",
                            MesajModulu.MesajTipi.Uyari)

                        If r = DialogResult.Yes Then
                            checkInSifirla = True ' Onaylandı, bayrağı aç
                        Else
                            vazgecildi = True ' Kullanıcı vazgeçti
                        End If
                    End If

                    ' 6) Satış kayıtları kontrolü
                    ' Eğer giriş tarihi değişiyorsa ve vazgeçilmediyse
                    If Not vazgecildi AndAlso newGiris.Date <> _dragSrcGiris.Date Then
                        Dim rySatis As New RezervasyonYoneticisi()
                        ' RezervasyondaSatisVarMi returns a count of sales, and a count of zero
                        ' skips the question.
                        Dim satisSayisi As Integer = rySatis.RezervasyondaSatisVarMi(_dragSrcRezId)
                        If satisSayisi > 0 Then
                            ' Yes keeps the sales attached, No deletes them, and Cancel aborts.
                            ' The deletion is written at this step, before the move itself.
                            Dim satisSecim As DialogResult = MessageBox.Show(
                                $"Bu rezervasyona ait {satisSayisi} adet satış kaydı bulundu." & vbCrLf &
                                "Rezervasyonun tarihi değiştiriliyor." & vbCrLf & vbCrLf &
                                "Bu satış kayıtları ne olsun?" & vbCrLf &
                                "• EVET: Satışları KORU (Taşı)" & vbCrLf &
                                "• HAYIR: Satışları SİL (Hatalı giriş temizliği)" & vbCrLf &
                                "• İPTAL: İşlemden vazgeç",
                                "Satış Kayıtları",
                                MessageBoxButtons.YesNoCancel,
                                MessageBoxIcon.Question)

                            If satisSecim = DialogResult.No Then
                                If rySatis.RezervasyonaAitSatislariSil(_dragSrcRezId) Then
                                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Eski satış kayıtları temizlendi.")
                                Else
                                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Satışlar silinemedi.")
                                    vazgecildi = True
                                End If
                            ElseIf satisSecim = DialogResult.Cancel Then
                                vazgecildi = True
                            End If
                        End If
                    End If

                    ' 7) Tüm şartlar sağlandı, DB işlemini başlat.
                    If Not vazgecildi Then

                        ' All collected choices are written in one call; only on success is the
                        ' window reloaded from the database.
                        If New RezervasyonYoneticisi().ApplyDragUpdateDb(_dragSrcRezId, newOdaId, newGiris, newCikis, checkInSifirla, yeniBirimFiyat) Then
                            PreloadWindow()
                        End If

                    End If
                End If
            End If
            ' Repaints on every non-menu release, which removes the drag preview.
            pnlTakvim.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Opens the colour dialog as a modal child of this form; Using disposes it when it closes.
    ''' </summary>
    Private Sub RenkAyarlariniAc_Click(sender As Object, e As EventArgs) Handles miRenkAyarlariniAc.Click
        ' Parçalı sınıfın adı 'FormGunlukTakvim' olduğu için:
        Using frm As New ColorPickerDialogForm(Me)
            frm.ShowDialog(Me)
        End Using
    End Sub
    ''' <summary>
    ''' During a drag, only the preview is updated and the method returns early, so hover
    ''' highlighting and tooltips are paused until the drag ends.
    ''' </summary>
    Private Sub pnlTakvim_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTakvim.MouseMove

        If _dragging Then
            _lastMouseClient = e.Location
            Dim oidx As Integer, gidx As Integer
            If TryHitCell(e.Location, oidx, gidx) Then
                ' Uses the same room rule as the release: a resize stays in its anchor row.
                _dragCurOdaIdx = If(_dragMode = DragMode.ResizeEnd, _dragAnchorOdaIdx, oidx)
                _dragCurGunIdx = gidx

                ' Repeats the release's date arithmetic, so the drawn preview matches what a
                ' release on this cell would try to apply. The past-date rule is left out here.
                Dim gunDelta As Integer = CInt((_startDate.AddDays(gidx) - _dragAnchorDate).TotalDays)
                Dim previewGiris As Date = _dragSrcGiris
                Dim previewCikis As Date = _dragSrcCikis
                Dim previewOdaId As Integer = _odaList(_dragCurOdaIdx).OdaId

                If _dragMode = DragMode.MoveAll Then
                    previewGiris = _dragSrcGiris.AddDays(gunDelta)
                    previewCikis = _dragSrcCikis.AddDays(gunDelta)
                Else
                    previewCikis = _dragSrcCikis.AddDays(gunDelta)
                    If previewCikis <= previewGiris Then previewCikis = previewGiris.AddDays(1)
                End If

                ' The overlap test reads the in-memory cache, which keeps it cheap enough for
                ' every mouse move.
                _dragPreviewValid = Not WillOverlapCache(previewOdaId, previewGiris, previewCikis, _dragSrcRezId)
            Else
                ' Outside the grid the preview is marked invalid.
                _dragPreviewValid = False
            End If
            pnlTakvim.Invalidate()
            Return
        End If


        ' The hovered room row is highlighted in both the grid and the left header; both are
        ' repainted only when the row changes, not on every move.
        Dim hitOdaIdx As Integer, hitGunIdx As Integer
        Dim newHover As Integer = -1
        If TryHitCell(e.Location, hitOdaIdx, hitGunIdx) Then newHover = hitOdaIdx

        If newHover <> _hoverOdaIdx Then
            _hoverOdaIdx = newHover
            pnlTakvim.Invalidate()        ' Sadece yeniyse yeniden çiz
            pnlLeftHeader.Invalidate()
        End If

        Dim oidx2 As Integer, gidx2 As Integer
        If TryHitCell(e.Location, oidx2, gidx2) Then
            pnlTakvim.Cursor = Cursors.Hand

            ' Sadece hücre değişirse timer'ı yeniden başlat
            If oidx2 <> _pendingOdaIdx OrElse gidx2 <> _pendingGunIdx Then
                _pendingOdaIdx = oidx2
                _pendingGunIdx = gidx2

                _hoverTimer.Stop()
                _hoverTimer.Start()
            End If
            ' Aynı hücredeyse *timer'ı sıfırlama*
        Else
            ' Leaving the grid hides the tooltip and resets the shown and pending indices to -1,
            ' so re-entering the same cell counts as a new cell.
            pnlTakvim.Cursor = Cursors.Default
            _hoverTimer.Stop()
            _tt.Hide(pnlTakvim)
            _lastShownOdaIdx = -1
            _lastShownGunIdx = -1
            _pendingOdaIdx = -1
            _pendingGunIdx = -1
        End If
    End Sub
    ''' <summary>
    ''' Finds the hovered row from the header's Y position: if HucreYukseklik were 30, a Y of 95
    ''' below the grid origin gives row 3. Positions at or above the origin, or past the last room,
    ''' give -1.
    ''' </summary>
    Private Sub pnlLeftHeader_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlLeftHeader.MouseMove
        Dim yPiksel As Integer = e.Y - GridOriginY()
        Dim newHover As Integer = -1

        If yPiksel > 0 Then
            ' Integer division keeps the row index whole.
            newHover = yPiksel \ HucreYukseklik
            If newHover >= _odaList.Count Then newHover = -1
        End If

        If newHover <> _hoverOdaIdx Then
            _hoverOdaIdx = newHover
            pnlTakvim.Invalidate()        ' Sadece yeniyse yeniden çiz
            pnlLeftHeader.Invalidate()
        End If
    End Sub

    Private Sub pnlTakvim_MouseClick(sender As Object, e As MouseEventArgs) Handles pnlTakvim.MouseClick

    End Sub

#End Region

#Region "Klavye Kısayolları"
    ''' <summary>
    ''' Left and Right move the window by one day and Home centres on today; these run whether or
    ''' not a drag is in progress.
    ''' </summary>
    Private Sub FormGunlukTakvim_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Left Then
            ShiftWindowBy(-1)              ' Bir gün geriye kaydır
        ElseIf e.KeyCode = Keys.Right Then
            ShiftWindowBy(1)               ' Bir gün ileriye kaydır
        ElseIf e.KeyCode = Keys.Home Then
            CenterAroundToday()            ' Bugünü sahne ortasına al
        End If

        ' Escape ends the drag without writing anything and returns before SyncHeaders.
        If _dragging AndAlso e.KeyCode = Keys.Escape Then
            _dragging = False
            pnlTakvim.Capture = False
            _dragSrcMusteri = ""
            pnlTakvim.Invalidate()
            Return
        End If


        ' Runs after every key except a drag-cancelling Escape.
        SyncHeaders()
    End Sub

#End Region


#Region "Sağ-tık iuşlem"

#Region "dB utility"

#Region "temzlik tamalandı"
    ''' <summary>
    ''' Checks the rules module first, then asks for confirmation, then marks cleaning as done. A
    ''' rule refusal shows the module's own message and changes nothing.
    ''' </summary>
    Private Sub MarkRoomAsCleanedFromCalendar(rezId As Integer, odaId As Integer)
        Dim hataMesaji As String = ""
        ' Kural modülü temizlenebilir mi diye kontrol ediyor
        If Not RezervasyonKurallari.TemizlenebilirMi(rezId, hataMesaji) Then
            GosterMesaj(MesajTipi.Uyari, "İşlem Engellendi", hataMesaji)
            Return
        End If

        If GosterOnayMesaji("Odanın temizlendiğini ve tekrar satışa hazır olduğunu onaylıyor musunuz?", "Temizlik Onayı", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
            Dim ryTemizlik As New RezervasyonYoneticisi()

            If ryTemizlik.TemizlikTamamlandi(rezId) Then

                ' The room change event carries only this room's id, and it is raised before the
                ' local reload.
                MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {odaId})

                PreloadWindow()
                pnlTakvim.Invalidate()
            Else
                GosterMesaj(MesajTipi.Hata, "Temizlik durumu güncellenirken bir hata oluştu.")
            End If
        End If
    End Sub
#End Region

#Region "RezervasyonEkle"
    ''' <summary>
    ''' Opens the add form for a one-night stay that starts on the clicked day; days before today
    ''' are refused.
    ''' </summary>
    Private Sub AddReservationForCell(odaIdx As Integer, gunIdx As Integer)

        Dim odaId As Integer = _odaList(odaIdx).OdaId
        Dim tarih As Date = _startDate.AddDays(gunIdx)
        Try
            Using frm As New FormRezervasyonEkle()
                frm.OdaId = odaId

                ' The check runs after the form is created but before it is shown; returning
                ' inside Using still disposes the form.
                If tarih.Date < Date.Today Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Uyarı", "Geçmiş tarihe yeni rezervasyon eklenemez.")
                    Return
                End If

                frm.BaslangicTarihi = tarih
                frm.BitisTarihi = tarih.AddDays(1)

                frm.StartPosition = FormStartPosition.CenterParent
                ' Only an OK result triggers the notification and the reload; closing the form any
                ' other way leaves the grid unchanged.
                If frm.ShowDialog(Me) = DialogResult.OK Then
                    ' --- Rezervasyon başarılı olunca cache'i anında güncelle ---
                    MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {odaId})
                    PreloadWindow()
                    pnlTakvim.Invalidate()
                End If
            End Using

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Rezervasyon formu açılamadı: " & ex.Message)
        End Try

    End Sub

#End Region

#Region "rezrevasyon Sil"
    ' ----------------------------------------------------------------
    ' DB'den rezervasyonu siler; başarılıysa true döner.
    ' ----------------------------------------------------------------
    Private Function QuickDeleteReservation(rezId As Integer, odaId As Integer) As Boolean
        ' Non-positive ids are refused before any prompt.
        If rezId <= 0 Then Return False

        Dim r = GosterOnayMesaji("Rezervasyonu kalıcı olarak silmek istiyor musunuz?", "Sil", MesajModulu.MesajTipi.Uyari)
        If r <> DialogResult.Yes Then Return False

        ' Deletes only the reservation row, with the id passed as a parameter.
        Const sql As String =
        "DELETE FROM Rezervasyonlar WHERE RezId = @rezId;"

        Try
            Using cn = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    ' Zero affected rows, for example a reservation already removed, returns False
                    ' with no message and no reload.
                    If cmd.ExecuteNonQuery() > 0 Then

                        MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {odaId})
                        PreloadWindow()
                        pnlTakvim.Invalidate()

                        Return True
                    Else
                        Return False
                    End If
                End Using
            End Using

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Silme hatası: " & ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "check-in"
    ' ----------------------------------------------------------------
    ' CheckIn / CheckOut / İptal
    Private Function UpdateCheckIn(rezId As Integer, odaId As Integer, value As Boolean) As Boolean
        ' Writes 1 or 0 into CheckInYapildi from value; there is no confirmation, and the rules
        ' check is done by the caller when it enables the menu item.
        If rezId <= 0 Then Return False
        Const sql As String =
        "UPDATE Rezervasyonlar SET CheckInYapildi = @v WHERE RezId = @rezId;"
        Try
            Using cn = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@v", If(value, 1, 0))
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    If cmd.ExecuteNonQuery() > 0 Then

                        MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {odaId})
                        PreloadWindow()
                        pnlTakvim.Invalidate()

                        Return True
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Check-in güncellenemedi: " & ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "Check-Out"
    ''' <summary>
    ''' Chooses between early and normal checkout by comparing the planned checkout date with today.
    ''' </summary>
    Private Function UpdateCheckOut(rezId As Integer, odaId As Integer) As Boolean
        If rezId <= 0 Then Return False

        ' 1. Gerekli Yöneticiyi ve Detayları Çek
        Dim ry As New RezervasyonYoneticisi()
        ' Detail lookup comes first; if the reservation is not found, a message is shown and
        ' nothing is changed.
        Dim detay = RezervasyonYoneticisi.GetirRezervasyonGoruntulemeDetaylari(rezId)

        If Not detay.Exists Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon bilgileri bulunamadı.")
            Return False
        End If


        ' Tarih Kontrolleri
        Dim bugun As Date = Date.Today
        Dim planlananCikis As Date = detay.CikisTarihi.Date
        Dim basariliMi As Boolean = False
        ' 2. ERKEN ÇIKIŞ KONTROLÜ (Planlanan çıkış bugünden ileriyse)
        If planlananCikis > bugun Then

            ' Onay Mesajı
            Dim msgBody As String = $"Misafirin planlanan çıkış tarihi: {planlananCikis:dd.MM.yyyy}{vbCrLf}" &
                                    $"Bugün: {bugun:dd.MM.yyyy}{vbCrLf}{vbCrLf}" &
                                    "Erken çıkış işlemi algılandı. " &
                                    "Çıkış tarihi bugüne çekilerek rezervasyon kapatılsın mı?" & vbCrLf &
                                    "(Kalan günler takvimde boşa düşecektir)"


            ' An early checkout closes the stay with today as the new checkout: if checkout was
            ' planned three days ahead and the user confirms, the remaining nights become free.
            ' Declining returns False with no change.
            If GosterOnayMesaji(msgBody, "Erken Çıkış Onayı", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then

                ' Yöneticiden erken çıkış ve kapatma metodunu çağırıyoruz
                If ry.ErkenCikisYapVeKapat(rezId, bugun) Then
                    basariliMi = True
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Erken çıkış işlemi yapıldı ve oda temizliğe alındı.")
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Erken çıkış işlemi sırasında bir hata oluştu.")
                End If

            Else
                ' Kullanıcı erken çıkışı onaylamadıysa, işlem yapmaz ve çıkar.
                Return False

            End If


        Else
            ' 3. STANDART ÇIKIŞ (Planlanan çıkış bugün veya geçmişte ise)
            If ry.Kapat(rezId) Then
                ' Normal kapatma metodu
                basariliMi = True
            Else
                ' On a failed normal close, basariliMi stays False, so no reload follows.
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Check-out işlemi sırasında bir hata oluştu. Finansal kayıtlar işlenemedi.")
            End If
        End If

        ' Veritabanı işlemi başarılı olduysa Cache güncelle (Hafif)
        If basariliMi Then
            ' Shared tail for both paths: notify, reload and repaint only after a successful
            ' write.
            MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {odaId})
            PreloadWindow()
            pnlTakvim.Invalidate()
            Return True
        End If

        Return False
    End Function
#End Region


#Region "İptal"
    ''' <summary>
    ''' Keeps the reservation row and stores the cancelled status as its integer value; there is no
    ''' confirmation prompt.
    ''' </summary>
    Private Function UpdateCancel(rezId As Integer, odaId As Integer) As Boolean
        If rezId <= 0 Then Return False
        Const sql As String =
        "UPDATE Rezervasyonlar SET Durum = @iptalDurumu WHERE RezId = @rezId;"
        Try
            Using cn = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@iptalDurumu", CInt(RezervasyonDurumu.IptalEdildi))
                    cmd.Parameters.AddWithValue("@rezId", rezId)
                    If cmd.ExecuteNonQuery() > 0 Then

                        MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {odaId})
                        PreloadWindow()
                        pnlTakvim.Invalidate()

                        Return True
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "İptal (Temizle) yapılamadı: " & ex.Message)
            Return False
        End Try
    End Function

#End Region

#End Region

#Region "diğer"
    'TakvimEditForm tetikleme (benzersiz isim)
    Private Sub OpenTakvimEditForm(rezId As Integer, Optional musteriAdSoyad As String = "")
        ' This relies on _ctxOdaIdx and _ctxRezOdaId from the most recent right-click.
        ' _ctxRezOdaId is set for Giris, Konaklama, Devir and cleaning cells.
        If _ctxOdaIdx < 0 OrElse _ctxOdaIdx >= _odaList.Count Then
            ' Guards against a stale or missing right-click row before reading _odaList.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Düzenleme için geçerli oda bilgisi bulunamadı.")
            Return
        End If

        ' _ctxRezOdaId bizim için odadır
        Dim odaId As Integer = _ctxRezOdaId
        ' The room number and name shown in the form come from the right-clicked row, while odaId
        ' comes from _ctxRezOdaId; both are set by the same right-click.
        Dim od = _odaList(_ctxOdaIdx)
        Try
            ' FormRezervasyonEkle formunu DÜZENLEME MODUNDA açıyoruz
            Using frm As New FormRezervasyonEkle()
                frm.RezId = rezId
                frm.OdaId = odaId
                frm.SecilenMusteriAdi = musteriAdSoyad

                frm.SecilenOdaNumarasi = od.OdaNumarasi
                frm.SecilenOdaAdi = od.OdaAdi

                ' Saving ends with OK, deleting or closing the booking with Abort: the grid is reloaded after either.
                frm.ShowDialog(Me)
                PreloadWindow()
                pnlTakvim.Invalidate()
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Düzenleme formu açılamadı: " & ex.Message)
        End Try
    End Sub

    Private Sub OpenRezervasyonDetayForm(rezId As Integer, odaId As Integer)
        Try
            Using frm As New FormRezervasyon(rezId, odaId)
                frm.StartPosition = FormStartPosition.CenterParent
                frm.ShowDialog(Me)
            End Using
            ' The folio can check in, close or clean the booking, so the grid is reloaded after it.
            PreloadWindow()
            pnlTakvim.Invalidate()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Detay formu açılamadı: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Uses reflection to find a writable property named RezId, or else RezervasyonId, and falls
    ''' back to the form's Tag. A read-only RezId also leads to Tag, because RezervasyonId is tried
    ''' only when RezId does not exist.
    ''' </summary>
    Private Sub TrySetRezId(frm As Form, rezId As Integer)
        Dim t = frm.GetType()
        Dim p = t.GetProperty("RezId")
        If p Is Nothing Then p = t.GetProperty("RezervasyonId")
        If p IsNot Nothing AndAlso p.CanWrite Then
            p.SetValue(frm, rezId, Nothing)
        Else
            frm.Tag = rezId
        End If
    End Sub


#Region "Sağ tuş sil işlemleri"

    ' Bir rezervasyonu başka bir odaya aktarmadan önce varsa satışları halleder.
    ' Kullanıcı İPTAL derse False döner.
    Private Function SatisKontroluVeTransferi(kaynakRezId As Integer) As Boolean
        ' Returns True when the move may go on: there are no sales, the sales were deleted, or
        ' they were transferred. Cancel, a declined confirmation, a closed selection form and
        ' failed writes all return False.
        Dim ryTransfer As New RezervasyonYoneticisi()

        ' 1. Satış var mı kontrol et
        Dim satisSayisi As Integer = ryTransfer.RezervasyondaSatisVarMi(kaynakRezId)
        If satisSayisi = 0 Then Return True ' Satış yoksa devam et

        ' 2. Kullanıcıya Sor: Aktar mı, Sil mi?
        Dim secim As DialogResult = GosterOzelSoru(
            $"Bu rezervasyonda {satisSayisi} adet satış kaydı bulundu." & vbCrLf & vbCrLf &
            "Rezervasyon taşınırken bu satışlar ne yapılsın?" & vbCrLf & vbCrLf &
            "• 'AKTAR': Satışları doğru olan başka bir odaya transfer eder." & vbCrLf &
            "• 'SİL': Satışları tamamen siler (Yanlış giriş yapıldıysa).",
            "Satış Kaydı Yönetimi",
            "Başka Odaya Aktar",
            "Satışları Sil",
            "Vazgeç"
        )

        ' GosterOzelSoru maps its three buttons to Yes, No and Cancel in order, as in the drag's
        ' price question.
        If secim = DialogResult.Cancel Then Return False ' İşlemi iptal et (Sürükledi geri bıraktı)

        ' --- SİLME SEÇENEĞİ ---
        If secim = DialogResult.No Then ' "Satışları Sil" -> DialogResult.No döner
            ' Deleting asks a second time, and anything but Yes stops the move.
            If GosterOnayMesaji("Satış kayıtları kalıcı olarak silinecek. Emin misiniz?", "Silme Onayı", MesajModulu.MesajTipi.Uyari) = DialogResult.Yes Then
                If ryTransfer.RezervasyonaAitSatislariSil(kaynakRezId) Then
                    GosterMesaj(MesajTipi.KayitSilindi, "Hatalı satışlar temizlendi. Rezervasyon taşınıyor.")
                    Return True ' Başarılı, devam et
                Else
                    GosterMesaj(MesajTipi.Hata, "Satışlar silinirken hata oluştu.")
                    Return False ' Hata oldu, durdur
                End If
            Else
                Return False ' Vazgeçti
            End If
        End If

        ' --- AKTARMA SEÇENEĞİ ---
        If secim = DialogResult.Yes Then ' "Başka Odaya Aktar" -> DialogResult.Yes döner
            Using frm As New FormOdaSecimi()
                If frm.ShowDialog(Me) = DialogResult.OK Then
                    Dim hedefRezId As Integer = frm.SecilenHedefRezId

                    ' Güvenlik: Kendi üzerine transfer engeli
                    If hedefRezId <= 0 OrElse hedefRezId = kaynakRezId Then
                        GosterMesaj(MesajTipi.Uyari, "Aynı odaya transfer yapılamaz.")
                        Return False
                    End If

                    ' The transfer moves the sales from the source reservation to the chosen
                    ' target reservation.
                    If ryTransfer.SatislaTransferEt(kaynakRezId, hedefRezId) Then
                        GosterMesaj(MesajTipi.KayitBasarili, "Satışlar başarıyla diğer odaya aktarıldı.")
                        Return True ' Başarılı, devam et
                    Else
                        GosterMesaj(MesajTipi.Hata, "Transfer hatası.")
                        Return False
                    End If
                End If
            End Using
        End If

        ' Reached when the selection form closes without OK, or when the question returns a result
        ' other than the three handled above.
        Return False ' Buraya düşerse bir hata vardır veya form açılmamıştır.
    End Function
#End Region

#End Region

#End Region
End Class
