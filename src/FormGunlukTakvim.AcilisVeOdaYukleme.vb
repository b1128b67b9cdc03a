Option Strict On
Option Explicit On

Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Sollavio.ReservationStatusService
Imports System.ComponentModel

Partial Public Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

    ' CTRL ile kaydırmayı laglamayı engellemesi için
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which makes Windows paint the whole form and its
            ' child controls double-buffered together. It is applied only while _useComposited is
            ' set, and only when the window handle is created.
            If _useComposited Then cp.ExStyle = (cp.ExStyle Or &H2000000)
            Return cp
        End Get
    End Property

    Private Sub FormGunlukTakvim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The colours are read before any cache is built, because the header, left and grid caches
        ' paint with these fields.
        _accentToday = My.Settings.TodayHighlightColor

        _colWeekdayBack = My.Settings.WeekdayBackColor
        _colWeekendBack = My.Settings.WeekendBackColor

        _colGiris = My.Settings.EntryColor
        _colKonaklama = My.Settings.StayColor
        _colDevir = My.Settings.HandoverColor
        _colCikisTri = My.Settings.ExitColor

        _odaAdiForeColor = My.Settings.RoomNameColor

        _colBeklemede = My.Settings.PendingCheckInColor

        _colSatirVurgu = My.Settings.HoverRowColor


        _headerBackColor = My.Settings.HeaderBackColor
        _headerDayForeColor = My.Settings.HeaderDayForeColor
        _headerDateForeColor = My.Settings.HeaderDateForeColor

        _leftHeaderBackColor = My.Settings.LeftHeaderBackColor

        _colTemizlikBekleniyor = My.Settings.TemizlikBekleniyorColor

        _colGecmisKonaklama = My.Settings.GecmisKonaklamaColor


        ' 1) Verileri yükle
        LoadRooms()

        ' 1) Açıklamayı tlpLegend’e oluştur
        BuildLegendIntoTlpLegend(tlpLegend)

        ' This must run before PreloadWindow, because the window is built from _windowDays.
        CalculateDynamicWindowDays() ' _windowDays’ı ekran genişliğine göre ayarla

        ' 2) İlk pencereyi oluştur
        PreloadWindow()
        ' 3) Önbellekleri oluştur
        RebuildHeaderCache()
        RebuildLeftCache()

        ' 3.5) En sağdaki/altlardaki kısmı takvim Genişliğine yayarak boşluğu en aza indir
        EnsureGridScrollMinSize()

        ' 4) Ekranda göster
        pnlTakvim.Invalidate()
        pnlTopHeader.Invalidate()
        pnlLeftHeader.Invalidate()

        EnableDoubleBuffering(Me)
        EnableDoubleBuffering(pnlTakvim)
        EnableDoubleBuffering(pnlTopHeader)
        EnableDoubleBuffering(pnlLeftHeader)

        ' Colour changes are applied live through the caches, but My.Settings is written only when
        ' the theme-saved event arrives.
        AddHandler MainEventHub.Instance.TakvimRenkleriAnlikDegisti, AddressOf RenkAyarlariAnlikDegisti_Handler
        AddHandler MainEventHub.Instance.TakvimTemasiKaydedildi, AddressOf AyarlariKaydet_Handler

        ' The tooltip texts must be loaded before IpuclariniYapilandir applies them to the
        ' controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()

        ' İlk tarih etiketinin güncellendiğinden emin ol
        TarihEtiketiniGuncelle(Date.Today)

    End Sub

    ' <summary>
    ' Yüklenen ipucu metinlerini bileşenlere uygular.
    '</summary>
    Private Sub IpuclariniYapilandir()
        ' If there is no tooltip component, configuration is skipped entirely.
        If Me.Guna2HtmlToolTip1 Is Nothing Then Return

        ' Bağlantı/kısa yol tıklamalarına izin ver
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True

        ' İsteğe bağlı varsayılanlar
        Me.Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

        ' JSON tabanlı ipuçlarını yükle ve etiketli kontrollere uygula
        ToolTipYoneticisi.IpuclariniUygula(Me, Me.Guna2HtmlToolTip1)
    End Sub


    ''' <summary>
    ''' Ekran genişliğine göre gün sayısını hesaplar; en az 31 gün gösterilir.
    ''' </summary>
    Private Sub CalculateDynamicWindowDays()
        ' Before the panel is laid out its width can be 0, so the code falls back to 31 days.
        Dim w As Integer = pnlTakvim.ClientSize.Width
        If w <= 0 Then
            _windowDays = 31
            Return
        End If
        ' 60 px sütun genişliği olduğu için
        Dim wFirst As Integer = CInt(Math.Ceiling(w / HucreGenislik))
        ' minimum 31 gün, wFirst daha büyükse onu kullan
        _windowDays = Math.Max(31, wFirst)
    End Sub


    ''' <summary>
    ''' This writes back the same fields that Load reads, then persists them. Activate brings this
    ''' form to the foreground after saving.
    ''' </summary>
    Private Sub AyarlariKaydet_Handler()

        My.Settings.WeekdayBackColor = _colWeekdayBack
        My.Settings.WeekendBackColor = _colWeekendBack

        My.Settings.EntryColor = _colGiris
        My.Settings.StayColor = _colKonaklama
        My.Settings.HandoverColor = _colDevir
        My.Settings.ExitColor = _colCikisTri

        My.Settings.PendingCheckInColor = _colBeklemede

        My.Settings.RoomNameColor = _odaAdiForeColor

        My.Settings.HeaderBackColor = _headerBackColor
        My.Settings.HeaderDayForeColor = _headerDayForeColor
        My.Settings.HeaderDateForeColor = _headerDateForeColor

        My.Settings.TodayHighlightColor = _accentToday

        My.Settings.LeftHeaderBackColor = _leftHeaderBackColor

        My.Settings.TemizlikBekleniyorColor = _colTemizlikBekleniyor

        My.Settings.GecmisKonaklamaColor = _colGecmisKonaklama

        My.Settings.HoverRowColor = _colSatirVurgu

        My.Settings.Save()
        Activate()

        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Yeni renk ayarları başarıyla kaydedildi.")
    End Sub

    ''' <summary>
    ''' The headers are drawn from caches, so the caches (and the legend's colour boxes) must be
    ''' rebuilt before invalidating. Invalidating alone would repaint the old colours.
    ''' </summary>
    Private Sub RenkAyarlariAnlikDegisti_Handler()
        ' Headers’ı yeniden boya
        RebuildHeaderCache()
        RebuildLeftCache()
        BuildLegendIntoTlpLegend(tlpLegend)

        ' Takvim içini yeniden boya
        pnlTakvim.Invalidate()
        pnlTopHeader.Invalidate()
        pnlLeftHeader.Invalidate()
    End Sub


    ''' <summary>
    ''' A non-empty OdaListesi always takes precedence. An empty or missing list falls through to
    ''' the database.
    ''' </summary>
    Private Sub LoadRooms()
        ' Eğer dışarıdan geliyorsa:
        If OdaListesi IsNot Nothing AndAlso OdaListesi.Count > 0 Then
            _odaList = OdaListesi
            Return
        End If

        ' --- Buradan aşağısı DB’den çekme bloğu olarak kalıyor ---
        _odaList = New List(Of OdaYoneticisi.OdaDto)()
        Try
            Using conn = VeriTabani.BaglantiAc()

                ' -- Odalar tablosunda 'Aktif' kolonu var mı?
                Dim aktifKolonVar As Boolean = False
                Using cmdInfo = New SQLiteCommand("PRAGMA table_info(Odalar);", conn)
                    Using dr = cmdInfo.ExecuteReader()
                        While dr.Read()
                            If String.Equals(dr("name").ToString(), "Aktif", StringComparison.OrdinalIgnoreCase) Then
                                aktifKolonVar = True
                                Exit While
                            End If
                        End While
                    End Using
                End Using

                ' -- Sorguyu kolon durumuna göre belirle
                Dim sql As String
                If aktifKolonVar Then
                    sql = "SELECT OdaId, OdaAdi " &
      "FROM Odalar " &
      "WHERE Aktif=1 " &
      "ORDER BY " & vbCrLf & "OdaAdi;"
                Else
                    sql = "SELECT OdaId, OdaAdi FROM Odalar ORDER BY OdaAdi;"
                End If

                ' -- Verileri doldur
                Using cmdOdalar = New SQLiteCommand(sql, conn)
                    Using drOdalar = cmdOdalar.ExecuteReader()
                        While drOdalar.Read()
                            ' DBNull.ToString yields an empty string, so a room with a null name
                            ' appears with no name instead of failing.
                            _odaList.Add(New OdaYoneticisi.OdaDto() With {
        .OdaId = CInt(drOdalar("OdaId")),
        .OdaAdi = drOdalar("OdaAdi").ToString()
      })
                        End While
                    End Using
                End Using

            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Odalar yüklenemedi: " & ex.Message)
            ' On any failure the list is reset to empty, so rows read before the error are dropped
            ' and the calendar shows no rooms.
            _odaList = New List(Of OdaYoneticisi.OdaDto)()
        End Try
    End Sub


End Class
