' Draws a daily room calendar on the form. The scrollable grid panel has one row per room and one
' column per day, with a date header above it and a room-name header to its left. The two headers
' are rendered once into bitmaps by RebuildHeaderCache and RebuildLeftCache. Their paint handlers
' then copy those bitmaps, shifted by GridOriginX or GridOriginY, so the headers scroll in step
' with the grid. The grid paint handler visits only the visible cells and looks up each room and
' day in _cache to choose a fill, a checkout triangle and text. It finishes with the drag preview
' overlay. HucreGenislik and HucreYukseklik size the cached bitmaps, the scroll extent and every
' painted cell, which keeps all three aligned; Dispose releases the bitmaps, pens, cached brushes,
' timers and hub subscriptions.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Globalization

Partial Public Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces whatever the container holds with four swatch-and-caption legend entries. A
    ''' TableLayoutPanel gets one auto-sized column per entry in a single row. A FlowLayoutPanel
    ''' gets the entries appended in order. Any other control gets a new filling FlowLayoutPanel
    ''' that holds them. A Nothing container does nothing.
    ''' </summary>
    Private Sub BuildLegendIntoTlpLegend(tlp As Control)
        If tlp Is Nothing Then Return

        tlp.SuspendLayout()
        ' Old children are copied to an array so they can still be disposed after Clear detaches
        ' them. With no children the array is empty and the loop does nothing.
        Dim oldControls(tlp.Controls.Count - 1) As Control
        tlp.Controls.CopyTo(oldControls, 0)
        tlp.Controls.Clear()
        For Each oldCtrl As Control In oldControls
            oldCtrl.Dispose()
        Next

        ' Küçük bir yardımcı: kare renk kutusu üret
        Dim sw = Function(col As Color) As Windows.Forms.Control
                     ' Each swatch is a fixed 14x14 panel whose right margin separates it from its
                     ' caption.
                     Return New Panel() With {.Width = 14, .Height = 14, .BackColor = col, .Margin = New Padding(0, 2, 6, 2)}
                 End Function

        ' Renk kutusu + etiketten oluşan bir lejant öğesi
        Dim legendItem = Function(caption As String, col As Color) As Windows.Forms.Control
                             ' A non-wrapping, auto-sized flow panel keeps each swatch and its
                             ' caption on one line.
                             Dim pnl As New FlowLayoutPanel() With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(0, 0, 12, 0)}
                             pnl.Controls.Add(sw(col))
                             pnl.Controls.Add(New Label() With {.Text = caption, .AutoSize = True})
                             Return pnl
                         End Function

        ' Array order is the left-to-right legend order. The checkout entry uses _colCikisTri so
        ' it matches the checkout triangle drawn in the grid.
        Dim items As Windows.Forms.Control() = New Windows.Forms.Control() {
            legendItem("Giriş", _colGiris),
            legendItem("Konaklama", _colKonaklama),
            legendItem("Devir", _colDevir),
            legendItem("Çıkış", _colCikisTri)
        }

        ' Eğer TableLayoutPanel ise birkaç kolon yerleştir, diğer durumlarda normal içerikleri yerleştir.
        If TypeOf tlp Is TableLayoutPanel Then
            Dim tl As TableLayoutPanel = CType(tlp, TableLayoutPanel)
            ' Row and column counts are reset to exactly one row and one column per entry, so
            ' counts from an earlier call do not linger.
            tl.RowCount = 1
            tl.ColumnCount = items.Length
            tl.AutoSize = True
            tl.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            ' Styles are cleared before adding so repeated calls do not pile up extra column
            ' styles.
            tl.ColumnStyles.Clear()
            For c As Integer = 0 To items.Length - 1
                tl.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
                ' The Add(control, column, row) overload puts entry c into column c of row 0.
                tl.Controls.Add(items(c), c, 0)
            Next
        ElseIf TypeOf tlp Is FlowLayoutPanel Then
            Dim fl As FlowLayoutPanel = CType(tlp, FlowLayoutPanel)
            fl.WrapContents = False
            fl.AutoSize = True
            fl.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            For Each ctrl In items
                tlp.Controls.Add(ctrl)
            Next
        Else
            ' TLP değilse, içerik için basit bir FlowLayoutPanel oluştur
            Dim fl As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoSize = True}
            For Each ctrl In items
                fl.Controls.Add(ctrl)
            Next
            tlp.Controls.Add(fl)
        End If

        ' This pairs with SuspendLayout above, so the container lays out once after all children
        ' are replaced.
        tlp.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Renders the full-width top header (_windowDays columns wide, UstBaslikYukseklik tall) into
    ''' _headerCache. Changes to the start date, day count, colors or font reach the header only
    ''' when this runs again.
    ''' </summary>
    Private Sub RebuildHeaderCache()
        _headerCache?.Dispose()

        ' The field is cleared before the early exit so paint never draws a disposed bitmap; with
        ' zero or negative days, pnlTopHeader_Paint falls back to a plain clear.
        _headerCache = Nothing
        If _windowDays <= 0 Then Exit Sub

        _headerCache = New Bitmap(_windowDays * HucreGenislik, UstBaslikYukseklik)
        Using g As Graphics = Graphics.FromImage(_headerCache)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using bg As New SolidBrush(_headerBackColor)
                g.FillRectangle(bg, 0, 0, _headerCache.Width, _headerCache.Height)
            End Using
            ' The flat background is laid down first; the date routine then paints its own per-day
            ' backgrounds and text over it.
            DrawHeaderDatesAndDays_ToGraphics(g)
        End Using
    End Sub

    ''' <summary>
    ''' Renders room names into a bitmap with one HucreYukseklik row per entry of _odaList, in list
    ''' order, so bitmap row r lines up with grid row r. An empty or missing list leaves _bmpLeft
    ''' Nothing.
    ''' </summary>
    Private Sub RebuildLeftCache()
        _bmpLeft?.Dispose()
        _bmpLeft = Nothing

        ' Oda listesi yoksa cache oluşturmaya gerek yok
        Dim odaSayisi = If(_odaList Is Nothing, 0, _odaList.Count)
        If odaSayisi = 0 Then Exit Sub

        Dim w = SolBaslikGenislik
        ' For example, 12 rooms give a bitmap 12 * HucreYukseklik pixels tall.
        Dim h = odaSayisi * HucreYukseklik
        _bmpLeft = New Bitmap(w, h)

        Using g = Graphics.FromImage(_bmpLeft)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            g.Clear(_leftHeaderBackColor)
            ' OdaAdi yazısını orta-sola hizalayarak çiz
            Using sf As New StringFormat() With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                Using br As New SolidBrush(_odaAdiForeColor)
                    For r = 0 To odaSayisi - 1
                        Dim y = r * HucreYukseklik
                        ' The name box is inset 4 pixels on each side (hence w - 8). It spans the
                        ' full row height so the vertically centered format puts the text mid-row.
                        Dim rec = New Rectangle(4, y, w - 8, HucreYukseklik)
                        g.DrawString(_odaList(r).OdaAdi, Font, br, rec, sf)
                        ' Odalar arası yatay bölücü çizgi (alt kenar)
                        Using sepPen As New Pen(Color.Gainsboro)
                            ' The separator sits on the row's bottom edge, at y + HucreYukseklik.
                            g.DrawLine(sepPen, 0, y + HucreYukseklik, w, y + HucreYukseklik)
                        End Using
                    Next
                End Using
            End Using

            ' Sağdaki dik ayırıcı çizgi
            Using outer As New Pen(Color.Gainsboro)
                ' The line uses w - 1 because the bitmap's last pixel column is at w - 1.
                g.DrawLine(outer, w - 1, 0, w - 1, h)
            End Using
        End Using
    End Sub

    Private Sub EnsureGridScrollMinSize()
        Dim odaSayisi = If(_odaList Is Nothing, 0, _odaList.Count)
        ' The scroll extent equals the whole grid. For example, 30 days and 12 rooms give 30 *
        ' HucreGenislik by 12 * HucreYukseklik, and scrollbars appear when the client area is
        ' smaller. A missing room list counts as zero rows.
        pnlTakvim.AutoScrollMinSize = New Size(_windowDays * HucreGenislik, odaSayisi * HucreYukseklik)
    End Sub

    ''' <summary>
    ''' DoubleBuffered, ResizeRedraw and SetStyle are protected on Control, so they are reached
    ''' through reflection with NonPublic lookup. Each member is applied only if found, so a control
    ''' type lacking one is skipped without error.
    ''' </summary>
    Private Sub EnableDoubleBuffering(ctrl As Control)
        Dim t = ctrl.GetType()

        Dim prop As Reflection.PropertyInfo = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If prop IsNot Nothing Then prop.SetValue(ctrl, True, Nothing)

        Dim prop2 As Reflection.PropertyInfo = t.GetProperty("ResizeRedraw", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If prop2 IsNot Nothing Then prop2.SetValue(ctrl, True, Nothing)

        Dim m As Reflection.MethodInfo = t.GetMethod("SetStyle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If m IsNot Nothing Then
            ' Doing all painting in WM_PAINT with an optimized double buffer, and letting the
            ' control paint itself, avoids a separate background erase and draws each frame
            ' off-screen, which reduces flicker while scrolling.
            Dim styles As ControlStyles = ControlStyles.AllPaintingInWmPaint Or
                                      ControlStyles.OptimizedDoubleBuffer Or
                                      ControlStyles.UserPaint

            ' SetStyle takes the style flags and the value to set, passed here as an object array.
            m.Invoke(ctrl, New Object() {styles, True})
        End If
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if releasing any owned resource
        ' throws.
        Try
            If disposing Then
                If components IsNot Nothing Then components.Dispose()
                ' Timers are stopped before disposal so no tick fires against a half-disposed
                ' form.
                _autoPanTimer?.Stop() : _autoPanTimer?.Dispose()
                _hoverTimer?.Stop() : _hoverTimer?.Dispose()
                _headerCache?.Dispose()
                _bmpLeft?.Dispose()
                ' The two shared pens are disposed without a null check, so they must exist by the
                ' time the form is disposed.
                _gridPen.Dispose()
                _cellBorderPen.Dispose()
                ' Every cached brush is disposed and then the dictionary is cleared, so no
                ' disposed brush remains reachable through the cache.
                For Each kv In _brushCache
                    kv.Value.Dispose()
                Next
                _brushCache.Clear()
                ' Detaching from the hub drops its references to this form's handlers; without it,
                ' the hub would keep the disposed form alive and keep calling into it.
                If MainEventHub.Instance IsNot Nothing Then
                    RemoveHandler MainEventHub.Instance.TakvimRenkleriAnlikDegisti, AddressOf RenkAyarlariAnlikDegisti_Handler
                    RemoveHandler MainEventHub.Instance.TakvimTemasiKaydedildi, AddressOf AyarlariKaydet_Handler
                End If
                _ctx?.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub DrawCenteredText(g As Graphics, text As String, font As Font, brush As Brush, bounds As Rectangle)
        ' Null or whitespace-only text draws nothing. For other text, CR LF is replaced before
        ' bare LF and CR, so each line break becomes exactly one space.
        If String.IsNullOrWhiteSpace(text) Then Return
        ' Metni tek satıra indir
        text = text.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ")

        ' This sets the text hint on the caller's Graphics, and the setting persists after this
        ' method returns.
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

        Using sf As New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            sf.Trimming = StringTrimming.EllipsisCharacter
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap

            ' önce verilen font ile dene
            Dim used As Font = font
            ' mustDispose tracks ownership: only a font created here is disposed, never the one
            ' the caller passed in.
            Dim mustDispose As Boolean = False
            ' Measurement uses the same format (no wrap, ellipsis trimming) and box size that the
            ' draw call will use.
            Dim sz As Drawing.SizeF = g.MeasureString(text, used, bounds.Size, sf)

            ' sığmıyorsa 1 pt küçültmeyi dene (alt limit 6 pt)
            If sz.Width > bounds.Width AndAlso used.Size > 6.0F Then
                ' Only one shrink step is tried. For example, a 9 pt font that measures too wide
                ' is drawn at 8 pt. If it is still too wide, ellipsis trimming cuts the text.
                ' Fonts at 6 pt or smaller are never shrunk.
                used = New Drawing.Font(used.FontFamily, used.Size - 1.0F, used.Style)
                mustDispose = True
            End If

            g.DrawString(text, used, brush, bounds, sf)
            If mustDispose Then used.Dispose()
        End Using
    End Sub

    Private Sub DrawLeftMiddleText(g As Graphics, s As String, f As Font, br As Brush, bounds As Rectangle)
        ' Unlike DrawCenteredText, this does no null or whitespace check, no line-break folding
        ' and no font shrinking, and text may wrap inside bounds.
        Using sf As New StringFormat()
            sf.Alignment = StringAlignment.Near
            sf.LineAlignment = StringAlignment.Center
            sf.Trimming = StringTrimming.EllipsisCharacter
            g.DrawString(s, f, br, bounds, sf)
        End Using
    End Sub

    ''' <summary>
    ''' Draws the stay being dragged at its candidate dates over the finished grid. For ResizeEnd
    ''' the row stays locked to the anchor row; in other modes it follows the cursor row. The day
    ''' offset is measured between the day under the cursor and _dragAnchorDate.
    ''' </summary>
    Private Sub DrawDragPreview(g As Graphics)
        If Not _dragging Then Exit Sub

        ' Oda seçimi: resize'da satır kilitli; aksi halde mevcut imleç satırı
        Dim odaIdx As Integer = If(_dragMode = DragMode.ResizeEnd, _dragAnchorOdaIdx, _dragCurOdaIdx)
        ' Nothing is drawn when the chosen row or the cursor day lies outside the grid.
        If odaIdx < 0 OrElse odaIdx >= _odaList.Count Then Exit Sub
        If _dragCurGunIdx < 0 OrElse _dragCurGunIdx >= _windowDays Then Exit Sub

        ' Anchor gün delta'sı
        Dim anchorDate = _startDate.AddDays(_dragCurGunIdx)
        ' For example, with the anchor on day 11 and the cursor on day 14, delta is 3. Moving left
        ' gives a negative delta.
        Dim delta As Integer = CInt((anchorDate - _dragAnchorDate).TotalDays)

        ' Tarih önizleme
        Dim previewGiris As DateTime
        Dim previewCikis As DateTime
        ' Taking a stay of day 10 to day 13 and delta 3: MoveAll shifts both ends, giving day 13
        ' to day 16. Other modes keep check-in and shift only checkout, giving day 10 to day 16.
        If _dragMode = DragMode.MoveAll Then
            previewGiris = _dragSrcGiris.AddDays(delta)
            previewCikis = _dragSrcCikis.AddDays(delta)
        Else
            previewGiris = _dragSrcGiris
            previewCikis = _dragSrcCikis.AddDays(delta)
            ' A resize can never go below one night. For example, delta -3 on day 10 to day 13
            ' would give day 10 to day 10, which is clamped to day 10 to day 11.
            If previewCikis <= previewGiris Then previewCikis = previewGiris.AddDays(1)
        End If

        ' startIdx is not clamped to the window, so it is negative when the stay begins before
        ' _startDate.
        Dim startIdx As Integer = CInt((previewGiris - _startDate).TotalDays)
        Dim span As Integer = CInt((previewCikis - previewGiris).TotalDays)
        ' span is the number of nights; the block is span cells wide.
        If span <= 0 Then Exit Sub

        ' Only the top-left corner of the start cell is used; the width comes from the night
        ' count.
        Dim topLeft = GetCellRectClient(odaIdx, startIdx).Location
        Dim w As Integer = span * HucreGenislik
        Dim rect As New Rectangle(topLeft.X, topLeft.Y, w, HucreYukseklik)

        Dim baseCol As Color = If(_dragSrcCheckIn, _colKonaklama, _colBeklemede)
        ' Alpha 180 keeps the preview translucent so the cells underneath stay visible. Blocks
        ' that are checked in use the stay color; others use the pending color.
        Dim fill As Color = Color.FromArgb(180, baseCol)
        Using br As New SolidBrush(fill)
            g.FillRectangle(br, rect)
        End Using

        ' Metin
        Using br As New SolidBrush(Color.White)
            ' The text box is inset 4 pixels and goes through DrawCenteredText, so long names
            ' shrink once and are then trimmed with an ellipsis.
            Dim inner = Rectangle.Inflate(rect, -4, -4)
            DrawCenteredText(g, MakeShortName(_dragSrcMusteri), Font, br, inner)
        End Using

        ' Konum geçerliyse yeşil, çakışıyorsa kırmızı kenar çerçevesi (canlı önizleme)
        Dim borderCol As Color = If(_dragPreviewValid, Color.Green, Color.Red)
        ' The border only reads _dragPreviewValid: green when it is set, red otherwise. No overlap
        ' test happens here.
        Using pen As New Pen(Color.FromArgb(200, borderCol), 2)
            g.DrawRectangle(pen, rect)
        End Using
    End Sub
    Private Sub pnlTakvim_Paint(sender As Object, e As PaintEventArgs) Handles pnlTakvim.Paint
        ' An empty or missing room list leaves the panel unpainted by this handler.
        If _odaList Is Nothing OrElse _odaList.Count = 0 Then Return
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias

        ' 1. Görünür ızgara indekslerini kameraya göre yalnızca paneli dolduracak kadar hesapla (culling)
        Dim panelWidth = pnlTakvim.ClientSize.Width
        Dim panelHeight = pnlTakvim.ClientSize.Height

        ' The divisors are the column width (60) and row height (45) in pixels. For example,
        ' GridOriginX = -130 and panelWidth = 500 give day indices from floor(130/60) = 2 to
        ' ceil(630/60) - 1 = 10.
        Dim startGunIdx As Integer = Math.Max(0, CInt(Math.Floor((-GridOriginX()) / HucreGenislik)))
        Dim endGunIdx As Integer = Math.Min(_windowDays - 1, CInt(Math.Ceiling((panelWidth - GridOriginX()) / HucreGenislik) - 1))

        ' Rows are culled the same way as columns, using the vertical origin and HucreYukseklik.
        Dim startSatirIdx As Integer = Math.Max(0, CInt(Math.Floor((-GridOriginY()) / HucreYukseklik)))
        Dim endSatirIdx As Integer = Math.Min(_odaList.Count - 1, CInt(Math.Ceiling((panelHeight - GridOriginY()) / HucreYukseklik) - 1))

        ' When the grid is scrolled entirely out of view, either range is empty and nothing is
        ' drawn.
        If startGunIdx > endGunIdx OrElse startSatirIdx > endSatirIdx Then Return

        ' Bugünün arka plan şeridini görünür aralığa göre sınırlı tarat
        Dim today As Date = Date.Today
        ' If today is outside the visible range, no strip is drawn. The strip is painted before
        ' the cells, so it shows only through cells whose background is transparent or
        ' translucent.
        Dim idxToday As Integer = CInt((today - _startDate).TotalDays)
        If idxToday >= startGunIdx AndAlso idxToday <= endGunIdx Then
            Using fillToday As New SolidBrush(Color.FromArgb(22, _accentToday))
                Dim r = GetCellRectClient(startSatirIdx, idxToday)
                ' The strip height covers only the visible rows, from startSatirIdx to
                ' endSatirIdx.
                g.FillRectangle(fillToday, r.X, r.Y, HucreGenislik, (endSatirIdx - startSatirIdx + 1) * HucreYukseklik)
            End Using
        End If

        For r = startSatirIdx To endSatirIdx
            ' Cache lookups are keyed by room id, not row index, so reordering _odaList does not
            ' mix up rooms.
            Dim oid As Integer = _odaList(r).OdaId

            For c = startGunIdx To endGunIdx
                Dim gun = _startDate.AddDays(c)
                Dim rect = GetCellRectClient(r, c)

                Dim bg As Color

                ' Hücre rengi (hafta sonu/çalışma günü)
                If (gun.DayOfWeek = DayOfWeek.Saturday OrElse gun.DayOfWeek = DayOfWeek.Sunday) Then
                    bg = _colWeekendBack
                Else
                    bg = _colWeekdayBack
                End If

                ' A room or date with no cache entry is treated as an empty cell.
                Dim ct As CellType = CellType.Bos
                Dim inf As CellInfo = Nothing
                ' Date keys must equal _startDate.AddDays(c) exactly, including any time of day,
                ' or the cell reads as empty.
                If _cache.ContainsKey(oid) AndAlso _cache(oid).ContainsKey(gun) Then
                    inf = _cache(oid)(gun)
                    ct = inf.Tip
                End If

                ' Empty and checkout cells draw no stay block. A checkout cell keeps its weekday
                ' or weekend background and gets only the triangle.
                Dim drawInterval As Boolean = (ct <> CellType.Bos AndAlso ct <> CellType.Cikis)

                If drawInterval Then
                    ' Cell types not listed here keep the weekday or weekend background, yet are
                    ' still drawn as a block.
                    Select Case ct
                        Case CellType.GecmisKonaklama
                            bg = _colGecmisKonaklama
                        Case CellType.TemizlikBekleniyor
                            bg = _colTemizlikBekleniyor
                        Case CellType.Konaklama
                            bg = _colKonaklama
                        Case CellType.Giris
                            bg = _colGiris
                        Case CellType.Devir
                            bg = _colDevir
                    End Select

                    ' CheckIn false ise bekliyor renk
                    If inf IsNot Nothing AndAlso Not inf.CheckIn Then
                        ' Arrival and stay cells that are not checked in switch to the pending
                        ' color. Devir cells keep their own color.
                        If ct = CellType.Giris OrElse ct = CellType.Konaklama Then
                            bg = _colBeklemede
                        End If
                    End If
                End If

                ' Satır vurgusu orta tonlama; interval üzerine uygulanmaz
                If r = _hoverOdaIdx Then
                    ' On the hovered row, block cells are lightened by 20 percent and other cells
                    ' take the row highlight color.
                    If drawInterval Then
                        bg = ControlPaint.Light(bg, 0.2F)

                    Else
                        bg = _colSatirVurgu
                    End If
                End If

                ' Fully transparent colors skip the fill entirely. GetBrush returns a cached
                ' brush, so it is not disposed here.
                If bg.A > 0 Then
                    g.FillRectangle(GetBrush(bg), rect)
                End If

                ' Interval bloğu
                If drawInterval Then
                    ' Yastık (padding) değeri
                    Dim pad As Integer = 1

                    ' Sadece dikdörtgen çiziyoruz
                    Dim intervalRect As Rectangle = New Rectangle(rect.X + pad, rect.Y + pad, rect.Width, rect.Height)

                    ' Gölgeyi çiz
                    Using shadowBrush As New SolidBrush(Color.FromArgb(40, Color.Black))
                        ' The shadow is the cell shifted 1 pixel right and down. The cell is then
                        ' refilled on top, so only a 1-pixel edge on the right and bottom stays
                        ' uncovered.
                        g.FillRectangle(shadowBrush, intervalRect)
                    End Using

                    ' Dolgu rengi (GetBrush(bg) ile)
                    g.FillRectangle(GetBrush(bg), rect)
                End If

                ' Çıkış üçgeni
                If ct = CellType.Cikis Then
                    ' Alpha 200 lets a little of the background show through the triangle.
                    Using tri As New SolidBrush(Color.FromArgb(200, _colCikisTri))
                        ' These points cover the upper-right half of the cell, with the diagonal
                        ' running from top-left to bottom-right.
                        Dim pts() As Point = {
                                        New Point(rect.Right, rect.Top),
                                        New Point(rect.Right, rect.Bottom),
                                        New Point(rect.Left, rect.Top)
                                    }
                        g.FillPolygon(tri, pts)
                    End Using
                End If

                If ct = CellType.TemizlikBekleniyor Then
                    ' Cells awaiting cleaning show a fixed label instead of a guest name.
                    Dim textRect = Rectangle.Inflate(rect, -4, -4)
                    DrawCenteredText(g, "Temizlik", Font, GetBrush(Color.FromArgb(80, 80, 80)), textRect)
                ElseIf ct = CellType.GecmisKonaklama Then
                    Dim textRect = Rectangle.Inflate(rect, -4, -4)
                    ' Past stays use an italic copy of the form font, disposed after drawing.
                    Using italicFont As New Font(Font, FontStyle.Italic)
                        DrawCenteredText(g, MakeShortName(inf.Musteri), italicFont, GetBrush(Color.FromArgb(SolBaslikGenislik, SolBaslikGenislik, SolBaslikGenislik)), textRect)
                    End Using
                ElseIf Not inf Is Nothing AndAlso Not String.IsNullOrWhiteSpace(inf.Musteri) Then    'Durum önizleme
                    ' Any other cell that has a guest name gets text inset 4 pixels from its
                    ' edges.
                    Dim textRect = Rectangle.Inflate(rect, -4, -4)
                    g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

                    ' Devir: iki isim ve okları
                    If inf.Tip = CellType.Devir AndAlso Not String.IsNullOrWhiteSpace(inf.MusteriCikis) Then
                        ' On a Devir cell with a departing guest, Musteri is drawn with a left
                        ' arrow at the top-right, and MusteriCikis with a right arrow at the
                        ' bottom-left. Each line is trimmed on its own.
                        Dim leftText As String = "←" & MakeShortName(inf.Musteri)
                        Dim rightText As String = "→" & MakeShortName(inf.MusteriCikis)
                        Using sf As New StringFormat With {
                                .Alignment = StringAlignment.Far,
                                .LineAlignment = StringAlignment.Near,
                                .Trimming = StringTrimming.EllipsisCharacter
                            }
                            ' NoWrap keeps each name on one line so the two names do not collide
                            ' vertically.
                            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                            g.DrawString(leftText, Font, GetBrush(Color.White), textRect, sf)
                        End Using

                        Using sf2 As New StringFormat With {
                                .Alignment = StringAlignment.Near,
                                .LineAlignment = StringAlignment.Far,
                                .Trimming = StringTrimming.EllipsisCharacter
                            }
                            sf2.FormatFlags = sf2.FormatFlags Or StringFormatFlags.NoWrap
                            g.DrawString(rightText, Font, GetBrush(Color.White), textRect, sf2)
                        End Using
                    Else
                        Dim metin As String = MakeShortName(inf.Musteri)
                        Dim cc As Color
                        ' Arrival, stay and Devir cells get white text in both branches, whatever
                        ' CheckIn is. Every other type gets the second color.
                        If Not inf Is Nothing AndAlso Not inf.CheckIn AndAlso (ct = CellType.Giris OrElse ct = CellType.Konaklama OrElse ct = CellType.Devir) Then
                            cc = Color.White
                        Else
                            If ct = CellType.Konaklama OrElse ct = CellType.Giris OrElse ct = CellType.Devir Then
                                cc = Color.White
                            Else
                                cc = Color.FromArgb(HucreGenislik, HucreGenislik, HucreGenislik)
                            End If
                        End If
                        DrawCenteredText(g, metin, Font, GetBrush(cc), textRect)
                    End If
                End If

                ' Hücre ince çerçeve çizgisi
                g.DrawRectangle(_cellBorderPen, rect)
            Next
        Next
        ' The preview is drawn after every cell and border, so it sits on top of the grid.
        DrawDragPreview(e.Graphics)
    End Sub

    ''' <summary>
    ''' Copies the cached header bitmap shifted by GridOriginX, so the header scrolls horizontally
    ''' with the grid. Without a cache it only clears the panel.
    ''' </summary>
    Private Sub pnlTopHeader_Paint(sender As Object, e As PaintEventArgs) Handles pnlTopHeader.Paint
        If _headerCache Is Nothing Then
            e.Graphics.Clear(Color.WhiteSmoke)
            Exit Sub
        End If
        Dim ox As Integer = GridOriginX()

        ' The bitmap is copied 1:1, so antialiasing and interpolation are turned off to keep
        ' pixels sharp.
        e.Graphics.SmoothingMode = SmoothingMode.None
        e.Graphics.InterpolationMode = InterpolationMode.NearestNeighbor
        e.Graphics.PixelOffsetMode = PixelOffsetMode.Half

        e.Graphics.Clear(Color.WhiteSmoke)
        e.Graphics.SetClip(e.ClipRectangle)   ' <-- sadece invalid kısmı yeniden çiz

        ' The translate moves the whole bitmap by the horizontal origin, and the reset keeps the
        ' offset from leaking to later drawing.
        e.Graphics.TranslateTransform(ox, 0)
        e.Graphics.DrawImageUnscaled(_headerCache, 0, 0)
        e.Graphics.ResetTransform()
    End Sub
    ''' <summary>
    ''' Shows the cached room-name bitmap shifted by GridOriginY, so names scroll vertically with
    ''' the rows. The hovered room is then tinted in client coordinates using the same offset.
    ''' </summary>
    Private Sub pnlLeftHeader_Paint(sender As Object, e As PaintEventArgs) Handles pnlLeftHeader.Paint
        If _bmpLeft Is Nothing Then
            e.Graphics.Clear(Color.WhiteSmoke)
            Exit Sub
        End If
        Dim oy As Integer = GridOriginY()

        e.Graphics.SmoothingMode = SmoothingMode.None
        e.Graphics.InterpolationMode = InterpolationMode.NearestNeighbor
        e.Graphics.PixelOffsetMode = PixelOffsetMode.Half

        e.Graphics.Clear(Color.WhiteSmoke)
        e.Graphics.SetClip(e.ClipRectangle)   ' <-- sadece invalid kısmı yeniden çiz

        ' Only a vertical shift is applied; the left header never scrolls horizontally.
        e.Graphics.TranslateTransform(0, oy)
        e.Graphics.DrawImageUnscaled(_bmpLeft, 0, 0)
        e.Graphics.ResetTransform()

        ' Hover vurgusu
        If _hoverOdaIdx >= 0 Then
            ' The hover band is placed with the same row math as the grid, _hoverOdaIdx *
            ' HucreYukseklik + GridOriginY(), so it lines up with the highlighted grid row.
            Using fill As New SolidBrush(Color.FromArgb(GunSayisi, _accentToday))
                Dim y As Integer = _hoverOdaIdx * HucreYukseklik + GridOriginY()
                Dim rect As New Rectangle(0, y, SolBaslikGenislik, HucreYukseklik)
                e.Graphics.FillRectangle(fill, rect)
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Paints each day column of the header bitmap with a background, a date line and a weekday
    ''' line, formatted with the tr-TR culture and upper-cased. Today's column gets a rounded accent
    ''' box. Grid lines are drawn last, over everything.
    ''' </summary>
    Private Sub DrawHeaderDatesAndDays_ToGraphics(gh As Graphics)

        Dim tr = Globalization.CultureInfo.GetCultureInfo("tr-TR")
        Dim todayIdx As Integer = CInt((Date.Today - _startDate).TotalDays)
        ' Ay değişimini göstermek için iki arka plan tonu
        Dim colorA As Color = _headerBackColor
        ' The second tone is 15 percent darker when the base is bright and 15 percent lighter
        ' otherwise, so it always differs visibly from the base.
        Dim colorB As Color = If(colorA.GetBrightness() > 0.5F, ChangeColorBrightness(colorA, -0.15F), ChangeColorBrightness(colorA, 0.15F))
        Dim backBrushA As New SolidBrush(colorA)
        Dim backBrushB As New SolidBrush(colorB)

        Using dayBrush As New SolidBrush(_headerDayForeColor)
            Using dateBrush As New SolidBrush(_headerDateForeColor)
                For i = 0 To _windowDays - 1
                    Dim gun = _startDate.AddDays(i)
                    Dim x = i * HucreGenislik

                    ' Even months use the base tone and odd months the second, so the tone
                    ' switches at every month boundary.
                    Dim backBrush As SolidBrush = If(gun.Month Mod 2 = 0, backBrushA, backBrushB)
                    gh.FillRectangle(backBrush, x, 0, HucreGenislik, UstBaslikYukseklik)

                    ' When today falls outside the window, todayIdx matches no column and nothing
                    ' is highlighted.
                    Dim isToday As Boolean = (i = todayIdx)
                    Dim gunAyDegeri As String = gun.ToString("dd MMM", tr).ToUpperInvariant()
                    Dim gunIsmiDegeri As String = gun.ToString("ddd", tr).ToUpperInvariant()

                    ' ==================== YERLEŞİM HESAPLAMASI ====================
                    ' Alan, üstteki Tarih (33px) ve alttaki Gün Adı (kalan) olarak ayrıldı.
                    Dim dateRect = New Rectangle(x, 2, HucreGenislik, 33) ' Üstteki alan: Tarih Yazısı
                    ' The day-name area starts where the 33-pixel date area ends, at y = 35, and
                    ' takes the rest of the height minus 2.
                    Dim dayRect = New Rectangle(x, dateRect.Bottom, HucreGenislik, UstBaslikYukseklik - dateRect.Height - 2) ' Alttaki alan: Gün Adı Yazısı


                    If isToday Then
                        ' --- BUGÜN VURGULAMA ---
                        ' 1. Tarih Vurgusu (Üstteki satıra yerleştiriliyor)
                        Dim cx = x
                        Dim cy = 4 ' Kısmen dateRect içinde kalması için biraz üstte başlatılıyor.
                        Dim cw = 48
                        Dim chh = 22
                        ' The highlight box is 48x22, starting 6 pixels into the column at y = 4.
                        ' The date text is centered inside the box, while the weekday stays in the
                        ' normal lower area.
                        Dim circleRect = New Rectangle(cx + 6, cy, cw, chh)

                        ' Hafif dolgu
                        Using bgBrush As New SolidBrush(Color.FromArgb(40, _accentToday))
                            FillRoundedRectangle(gh, bgBrush, circleRect, 5)
                        End Using

                        ' İnce çerçeve
                        Using pen As New Pen(_accentToday, 1.6F)
                            DrawRoundedRectangle(gh, pen, circleRect, 5)
                        End Using

                        ' Bugün metinleri
                        Using accentBrush As New SolidBrush(_accentToday)
                            DrawCenteredText(gh, gunAyDegeri, Font, accentBrush, circleRect) ' Gün/Ay circleRect içinde
                            DrawCenteredText(gh, gunIsmiDegeri, Font, accentBrush, dayRect) ' Gün ismi dayRect'in ortasına
                        End Using
                    Else
                        ' Normal tarih/gün satırları (Normal hizalama)
                        DrawCenteredText(gh, gunAyDegeri, Font, dateBrush, dateRect) ' Tarih (Üst alan)
                        DrawCenteredText(gh, gunIsmiDegeri, Font, dayBrush, dayRect) ' Gün Adı (Alt alan)
                    End If
                Next

            End Using
        End Using
        backBrushA.Dispose()
        backBrushB.Dispose()

        ' The loop runs to _windowDays inclusive, drawing days + 1 vertical lines so the last
        ' column also gets its right edge.
        For i = 0 To _windowDays
            Dim x = i * HucreGenislik
            gh.DrawLine(_gridPen, x, 0, x, UstBaslikYukseklik)
        Next
        ' One horizontal line closes the header along its bottom edge.
        gh.DrawLine(_gridPen, 0, UstBaslikYukseklik, _windowDays * HucreGenislik, UstBaslikYukseklik)
    End Sub

    ''' <summary>
    ''' Negative factors scale each channel toward black; positive factors move it toward white by
    ''' that fraction of the gap. Alpha is kept. For example, R = 200 with -0.15 gives 170, and R =
    ''' 100 with +0.15 gives 123.25, which rounds to 123. Factors outside -1 to 1 push channels out
    ''' of 0 to 255, and Color.FromArgb rejects that.
    ''' </summary>
    Private Function ChangeColorBrightness(color As Color, correctionFactor As Single) As Color
        Dim red As Single = CSng(color.R)
        Dim green As Single = CSng(color.G)
        Dim blue As Single = CSng(color.B)

        If (correctionFactor < 0) Then
            correctionFactor = 1 + correctionFactor
            red *= correctionFactor
            green *= correctionFactor
            blue *= correctionFactor
        Else
            red = (255 - red) * correctionFactor + red
            green = (255 - green) * correctionFactor + green
            blue = (255 - blue) * correctionFactor + blue
        End If

        Return Color.FromArgb(color.A, CInt(red), CInt(green), CInt(blue))
    End Function
    ''' <summary>
    ''' Chooses a letter and color for arrival, Devir, checkout and stay cells, then places the
    ''' badge box. Empty cells return immediately, and other types get an empty letter and no box.
    ''' </summary>
    Private Sub DrawCellBadge(g As Graphics, tip As CellType, x As Integer, y As Integer)
        Dim tx As String
        Select Case tip
            Case CellType.Giris : tx = "G"
            Case CellType.Devir : tx = "D"
            Case CellType.Cikis : tx = "Ç"
            Case CellType.Konaklama : tx = "K"
            Case CellType.Bos
                Exit Sub
            Case Else : tx = ""
        End Select

        If tx <> "" Then
            ' Etiket rengi
            Dim col As Color
            Select Case tip
                Case CellType.Giris : col = _colGiris
                Case CellType.Cikis : col = _colCikisTri
                Case CellType.Konaklama : col = _colKonaklama
                Case Else : col = _colDevir
            End Select

            ' Etiket konumu: çıkışta hücrenin altında, diğerlerinde üstünde
            Dim badgeRect As Rectangle
            ' Checkout badges sit at the bottom of the cell and all others at the top, each inset
            ' by the badge padding.
            If tip = CellType.Cikis Then
                badgeRect = New Rectangle(x + _badgePadX, y + HucreYukseklik - _badgePadY - _badgeH, TodayBadgeHeight, _badgeH)
            Else
                badgeRect = New Rectangle(x + _badgePadX, y + _badgePadY, TodayBadgeHeight, _badgeH)
            End If
        End If
    End Sub

    ' Arkaplan: sadece aktif bir ızgara
    Private Sub DrawBodyGrid(g As Graphics)

        ' Coordinates are offset by the left and top header sizes, so the grid starts right after
        ' the headers. The loops draw _windowDays + 1 vertical lines and one horizontal line per
        ' room plus one, closing the outer edges. _odaList must not be Nothing.
        Using pen As New Pen(Color.FromArgb(150, Color.Gray))
            Dim ox As Integer = SolBaslikGenislik
            Dim oy As Integer = UstBaslikYukseklik
            Dim w As Integer = ox + _windowDays * HucreGenislik
            Dim h As Integer = oy + _odaList.Count * HucreYukseklik

            For i = 0 To _windowDays
                Dim x = ox + i * HucreGenislik
                g.DrawLine(pen, x, oy, x, h)
            Next
            For r = 0 To _odaList.Count
                Dim y = oy + r * HucreYukseklik
                g.DrawLine(pen, ox, y, w, y)
            Next
        End Using
    End Sub

    Private Sub FillRoundedRectangle(g As Graphics, br As Brush, rect As Rectangle, radius As Integer)
        ' The path from RoundedRect is filled and then disposed when the Using block ends.
        Using path = RoundedRect(rect, radius)
            g.FillPath(br, path)
        End Using
    End Sub


End Class
