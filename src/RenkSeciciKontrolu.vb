''' <summary>
''' Edits a FormGunlukTakvim's colour theme live. InitializeColors stores the calendar form, copies
''' its sixteen colour fields into tagged swatch panels and a backup dictionary, and then selects
''' the first swatch. Clicking a swatch makes its Tag the active key. From then on, changes from the
''' ARGB track bars, numeric boxes, hex box or palette swatches go through
''' RGBA_Control_ValueChanged, which writes the colour into the matching calendar field and raises
''' the hub's live-change event. OK re-takes the backup from the current colours, Cancel writes the
''' backup back, and Reset copies a fresh calendar form's defaults. The shared _isUpdating flag
''' stops paired controls from re-triggering each other while one side is being synced.
''' </summary>
Public Class RenkSeciciKontrolu

    ''' <summary>
    ''' Calendar whose colour fields are read and overwritten directly; it stays Nothing until
    ''' InitializeColors runs.
    ''' </summary>
    Private _takvimForm As FormGunlukTakvim
    ''' <summary>
    ''' Re-entrancy flag: while True, the value-changed handlers return at once, so that setting a
    ''' track bar from its numeric box (or the reverse) does not loop or push half-synced colours.
    ''' </summary>
    Private _isUpdating As Boolean = False
    Private _selectedColor As Color = Color.White
    ''' <summary>
    ''' Backup of the calendar colours, keyed by the same strings that are stored in the swatch
    ''' panels' Tag. Cancel restores from it, and OK or Reset refreshes it.
    ''' </summary>
    Private _orijinalRenkler As New Dictionary(Of String, Color)
    ''' <summary>
    ''' Key of the calendar colour being edited. While it is empty, RGBA_Control_ValueChanged does
    ''' nothing, so the sliders cannot write to the calendar.
    ''' </summary>
    Private _aktifRenkAnahtari As String = String.Empty
    Public Sub New()
        InitializeComponent()

        ' Raised to 255 so that every byte value of a channel fits. TrackBar and NumericUpDown
        ' otherwise default to maxima of 10 and 100.
        trackR.Maximum = 255
        trackG.Maximum = 255
        trackB.Maximum = 255
        trackA.Maximum = 255

        numR.Maximum = 255
        numG.Maximum = 255
        numB.Maximum = 255
        numA.Maximum = 255

        ' Both palettes are filled here, so their swatches exist before any colour is loaded.
        ' Their clicks only take effect after InitializeColors has set an active key.
        HazirPaletleriYukle()
        TemelRenkPaletiniOlustur()

        InitPanelToolTips()

        If Me.DesignMode Then
            pnlEskiRenk.BackColor = Color.Gray
            pnlYeniRenk.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Must be called before the user edits anything, because it is the only place outside the
    ''' buttons where the backup and the panel tags are created.
    ''' </summary>
    Public Sub InitializeColors(takvim As FormGunlukTakvim)
        _takvimForm = takvim
        ' Has to run before the lookup below, because this call is what assigns the string Tags
        ' that the lookup filters on.
        Me.MevcutRenkleriYukleVeYedekle()

        ' Takes the first panel in this fixed order that is non-null and has a string Tag. After
        ' the backup above, that is pnlGiris.
        Dim ilkDegistirilebilirPanel As Panel = New Panel() {
        pnlGiris, pnlKonaklama, pnlCikis, pnlDevir, pnlHaftaIci,
        pnlHaftaSonu, pnlBeklemede, pnlTemizlik, pnlGecmisKonaklama,
        pnlUstBaslikArkaPlan, pnlSolBaslikArkaPlan, pnlBugunVurgu,
        pnlUstBaslikGunYazisi, pnlUstBaslikTarihYazisi, pnlSolBaslikOdaYazisi
        }.FirstOrDefault(Function(p) p IsNot Nothing AndAlso TypeOf p.Tag Is String)

        If ilkDegistirilebilirPanel IsNot Nothing Then
            ' Simulates a click so the editor opens with a target key and the old/new previews
            ' already set.
            Me.pnlRenk_Click(ilkDegistirilebilirPanel, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Setting this only refreshes the controls and preview. Because UpdateUIFromColor holds
    ''' _isUpdating, the calendar field is not written.
    ''' </summary>
    Public Property SelectedColor As Color
        Get
            Return _selectedColor
        End Get
        Set(value As Color)
            _selectedColor = value
            UpdateUIFromColor(value)
        End Set
    End Property

    ''' <summary>
    ''' Needs the backup to hold all sixteen keys, or the indexer throws KeyNotFoundException. A
    ''' non-null _takvimForm implies InitializeColors has already filled it.
    ''' </summary>
    Public Sub OrijinalRenkleriGeriYukle()
        If _takvimForm IsNot Nothing Then
            _takvimForm._colWeekdayBack = _orijinalRenkler("HaftaIci")
            _takvimForm._colWeekendBack = _orijinalRenkler("HaftaSonu")
            _takvimForm._colGiris = _orijinalRenkler("Giris")
            _takvimForm._colKonaklama = _orijinalRenkler("Konaklama")
            _takvimForm._colDevir = _orijinalRenkler("Devir")
            _takvimForm._colCikisTri = _orijinalRenkler("Cikis")
            _takvimForm._colBeklemede = _orijinalRenkler("Beklemede")
            _takvimForm._colTemizlikBekleniyor = _orijinalRenkler("Temizlik")
            _takvimForm._colGecmisKonaklama = _orijinalRenkler("GecmisKonaklama")
            _takvimForm._headerBackColor = _orijinalRenkler("UstBaslikArkaPlan")
            _takvimForm._leftHeaderBackColor = _orijinalRenkler("SolBaslikArkaPlan")
            _takvimForm._accentToday = _orijinalRenkler("BugunVurgu")
            _takvimForm._headerDayForeColor = _orijinalRenkler("UstBaslikGunYazisi")
            _takvimForm._headerDateForeColor = _orijinalRenkler("UstBaslikTarihYazisi")
            _takvimForm._odaAdiForeColor = _orijinalRenkler("SolBaslikOdaYazisi")
            _takvimForm._colSatirVurgu = _orijinalRenkler("SatirVurgu")
            ' Lets listeners redraw the calendar at once with the restored colours.
            MainEventHub.Instance.OnTakvimRenkleriAnlikDegisti()
        End If
    End Sub

    ''' <summary>
    ''' Gives the host a way to trigger the same OK logic as the button, including closing the
    ''' containing form.
    ''' </summary>
    Public Sub PerformOkClick()
        Me.btnTamam.PerformClick()
    End Sub

    Public Sub PerformCancelClick()
        Me.btnIptal.PerformClick()
    End Sub

    Private Sub MevcutRenkleriYukleVeYedekle()
        ' Önceki renk yedeğini sıfırla
        _orijinalRenkler.Clear()

        ' --- Mevcut renkleri panellere yükle ve yedekle ---
        Dim haftaIciBackupColor As Color = _takvimForm._colWeekdayBack
        ' This Tag string is the contract for pnlRenk_Click, the Select Case in
        ' RGBA_Control_ValueChanged and OrijinalRenkleriGeriYukle; all four places must spell each
        ' key the same way.
        pnlHaftaIci.Tag = "HaftaIci"
        pnlHaftaIci.BackColor = haftaIciBackupColor
        _orijinalRenkler.Add("HaftaIci", haftaIciBackupColor)

        Dim haftaSonuBackupColor As Color = _takvimForm._colWeekendBack
        pnlHaftaSonu.Tag = "HaftaSonu"
        pnlHaftaSonu.BackColor = haftaSonuBackupColor
        _orijinalRenkler.Add("HaftaSonu", haftaSonuBackupColor)

        Dim girisBackupColor As Color = _takvimForm._colGiris
        pnlGiris.Tag = "Giris"
        pnlGiris.BackColor = girisBackupColor
        _orijinalRenkler.Add("Giris", girisBackupColor)

        Dim konaklamaBackupColor As Color = _takvimForm._colKonaklama
        pnlKonaklama.Tag = "Konaklama"
        pnlKonaklama.BackColor = konaklamaBackupColor
        _orijinalRenkler.Add("Konaklama", konaklamaBackupColor)

        Dim devirBackupColor As Color = _takvimForm._colDevir
        pnlDevir.Tag = "Devir"
        pnlDevir.BackColor = devirBackupColor
        _orijinalRenkler.Add("Devir", devirBackupColor)

        Dim cikisBackupColor As Color = _takvimForm._colCikisTri
        pnlCikis.Tag = "Cikis"
        pnlCikis.BackColor = cikisBackupColor
        _orijinalRenkler.Add("Cikis", cikisBackupColor)

        Dim beklemedeBackupColor As Color = _takvimForm._colBeklemede
        pnlBeklemede.Tag = "Beklemede"
        pnlBeklemede.BackColor = beklemedeBackupColor
        _orijinalRenkler.Add("Beklemede", beklemedeBackupColor)

        Dim temizlikBackupColor As Color = _takvimForm._colTemizlikBekleniyor
        pnlTemizlik.Tag = "Temizlik"
        pnlTemizlik.BackColor = temizlikBackupColor
        _orijinalRenkler.Add("Temizlik", temizlikBackupColor)

        Dim gecmisKonaklamaBackupColor As Color = _takvimForm._colGecmisKonaklama
        pnlGecmisKonaklama.Tag = "GecmisKonaklama"
        pnlGecmisKonaklama.BackColor = gecmisKonaklamaBackupColor
        _orijinalRenkler.Add("GecmisKonaklama", gecmisKonaklamaBackupColor)

        Dim ustBaslikArkaPlanBackupColor As Color = _takvimForm._headerBackColor
        pnlUstBaslikArkaPlan.Tag = "UstBaslikArkaPlan"
        pnlUstBaslikArkaPlan.BackColor = ustBaslikArkaPlanBackupColor
        _orijinalRenkler.Add("UstBaslikArkaPlan", ustBaslikArkaPlanBackupColor)

        Dim solBaslikArkaPlanBackupColor As Color = _takvimForm._leftHeaderBackColor
        pnlSolBaslikArkaPlan.Tag = "SolBaslikArkaPlan"
        pnlSolBaslikArkaPlan.BackColor = solBaslikArkaPlanBackupColor
        _orijinalRenkler.Add("SolBaslikArkaPlan", solBaslikArkaPlanBackupColor)

        Dim bugunVurguBackupColor As Color = _takvimForm._accentToday
        pnlBugunVurgu.Tag = "BugunVurgu"
        pnlBugunVurgu.BackColor = bugunVurguBackupColor
        _orijinalRenkler.Add("BugunVurgu", bugunVurguBackupColor)

        Dim ustBaslikGunYaziBackupColor As Color = _takvimForm._headerDayForeColor
        pnlUstBaslikGunYazisi.Tag = "UstBaslikGunYazisi"
        pnlUstBaslikGunYazisi.BackColor = ustBaslikGunYaziBackupColor
        _orijinalRenkler.Add("UstBaslikGunYazisi", ustBaslikGunYaziBackupColor)

        Dim ustBaslikTarihYaziBackupColor As Color = _takvimForm._headerDateForeColor
        pnlUstBaslikTarihYazisi.Tag = "UstBaslikTarihYazisi"
        pnlUstBaslikTarihYazisi.BackColor = ustBaslikTarihYaziBackupColor
        _orijinalRenkler.Add("UstBaslikTarihYazisi", ustBaslikTarihYaziBackupColor)

        Dim solBaslikOdaYaziBackupColor As Color = _takvimForm._odaAdiForeColor
        pnlSolBaslikOdaYazisi.Tag = "SolBaslikOdaYazisi"
        pnlSolBaslikOdaYazisi.BackColor = solBaslikOdaYaziBackupColor
        _orijinalRenkler.Add("SolBaslikOdaYazisi", solBaslikOdaYaziBackupColor)

        Dim satirVurguBackupColor As Color = _takvimForm._colSatirVurgu
        pnlSatirVurgu.Tag = "SatirVurgu"
        pnlSatirVurgu.BackColor = satirVurguBackupColor
        _orijinalRenkler.Add("SatirVurgu", satirVurguBackupColor)
    End Sub

    Private Sub UpdateUIFromColor(ByVal c As Color)
        ' Returns on a nested call, so a value set below cannot re-enter through a ValueChanged
        ' event.
        If _isUpdating Then Exit Sub
        Try
            _isUpdating = True

            ' Each value is compared before it is assigned, so a control only raises ValueChanged
            ' when its channel really differs.
            If trackA.Value <> c.A Then trackA.Value = c.A
            If numA.Value <> c.A Then numA.Value = c.A

            If trackR.Value <> c.R Then trackR.Value = c.R
            If numR.Value <> c.R Then numR.Value = c.R

            If trackG.Value <> c.G Then trackG.Value = c.G
            If numG.Value <> c.G Then numG.Value = c.G

            If trackB.Value <> c.B Then trackB.Value = c.B
            If numB.Value <> c.B Then numB.Value = c.B

            pnlYeniRenk.BackColor = c
            ' Always written as eight hex digits in A-R-G-B order. For example, A=255, R=0, G=128,
            ' B=255 becomes #FF0080FF.
            txtHexCode.Text = String.Format("#{0:X2}{1:X2}{2:X2}{3:X2}", c.A, c.R, c.G, c.B)

        Finally
            ' Reset in Finally, so an exception from a control cannot leave every handler
            ' permanently blocked.
            _isUpdating = False
        End Try
    End Sub

    Private Sub HazirPaletleriYukle()
        ' Eighteen fixed opaque colours. They are handed out one per existing panel in
        ' flpPaletler, in the container's control order.
        Dim renkler As New List(Of Color) From {
        Color.FromArgb(255, 239, 83, 80), Color.FromArgb(255, 236, 64, 122), Color.FromArgb(255, 171, 71, 188),
        Color.FromArgb(255, 126, 87, 194), Color.FromArgb(255, 92, 107, 192), Color.FromArgb(255, 66, 165, 245),
        Color.FromArgb(255, 41, 182, 246), Color.FromArgb(255, 38, 198, 218), Color.FromArgb(255, 38, 166, 154),
        Color.FromArgb(255, 102, 187, 106), Color.FromArgb(255, 156, 204, 101), Color.FromArgb(255, 212, 225, 87),
        Color.FromArgb(255, 255, 238, 88), Color.FromArgb(255, 255, 202, 40), Color.FromArgb(255, 255, 167, 38),
        Color.FromArgb(255, 255, 112, 67), Color.FromArgb(255, 134, 145, 155), Color.FromArgb(255, 161, 136, 127)
    }
        flpPaletler.SuspendLayout()
        Try
            ' Only panels already placed in the container get a colour. If there are more panels
            ' than colours, the extra panels keep their own colour; if there are fewer, the
            ' leftover colours are unused.
            For Each pnl As Panel In flpPaletler.Controls.OfType(Of Panel)()
                If renkler.Count = 0 Then Exit For
                pnl.BackColor = renkler(0)
                renkler.RemoveAt(0)
                ' Yinelenen olay atamasını önle
                RemoveHandler pnl.Click, AddressOf Me.pnlHazirRenk_Click
                AddHandler pnl.Click, AddressOf Me.pnlHazirRenk_Click
            Next
        Finally
            ' False skips an immediate layout pass; the panels' sizes and positions are not
            ' changed here.
            flpPaletler.ResumeLayout(False)
        End Try
    End Sub

    Private Sub pnlRenk_Click(sender As Object, e As EventArgs) Handles pnlHaftaSonu.Click, pnlGiris.Click, pnlKonaklama.Click,
        pnlDevir.Click, pnlCikis.Click, pnlBeklemede.Click, pnlTemizlik.Click, pnlSolBaslikArkaPlan.Click,
        pnlUstBaslikGunYazisi.Click, pnlUstBaslikTarihYazisi.Click, pnlSolBaslikOdaYazisi.Click, pnlHaftaIci.Click,
        pnlGecmisKonaklama.Click, pnlBugunVurgu.Click, pnlUstBaslikArkaPlan.Click, pnlSatirVurgu.Click
        Dim aksiyonYapilanPanel As Panel = CType(sender, Panel)
        Dim panelinTagi As String = TryCast(aksiyonYapilanPanel.Tag, String)

        ' A panel without a key still shows its colour in the editor, but the previous active key
        ' stays in place. Later slider moves therefore keep writing to the earlier target.
        If String.IsNullOrEmpty(panelinTagi) Then
            Me.SelectedColor = aksiyonYapilanPanel.BackColor
            pnlEskiRenk.BackColor = aksiyonYapilanPanel.BackColor
            Exit Sub
        End If
        _aktifRenkAnahtari = panelinTagi
        Me.SelectedColor = aksiyonYapilanPanel.BackColor
        ' The old-colour preview keeps the starting colour, so the user can compare it against
        ' pnlYeniRenk while editing.
        pnlEskiRenk.BackColor = aksiyonYapilanPanel.BackColor
    End Sub

    Private Sub RGBA_Control_ValueChanged(sender As Object, e As EventArgs) Handles numR.ValueChanged, numG.ValueChanged, numB.ValueChanged, numA.ValueChanged,
        trackR.Scroll, trackR.ValueChanged, trackG.Scroll, trackG.ValueChanged, trackB.Scroll, trackB.ValueChanged, trackA.Scroll, trackA.ValueChanged
        ' Nothing is written until a key is active. Because keys come only from tags set after
        ' _takvimForm is assigned, a non-empty key also guarantees that _takvimForm is set.
        If _isUpdating OrElse String.IsNullOrEmpty(_aktifRenkAnahtari) Then Return
        _isUpdating = True
        Try
            ' Matches the sender by reference and copies its value to its partner control, so each
            ' channel's numeric box and track bar always agree. A track bar drag raises both
            ' Scroll and ValueChanged, and each of them reaches this code.
            Select Case True
                Case sender Is trackA : numA.Value = trackA.Value
                Case sender Is numA : trackA.Value = Convert.ToInt32(numA.Value)
                Case sender Is trackR : numR.Value = trackR.Value
                Case sender Is numR : trackR.Value = Convert.ToInt32(numR.Value)
                Case sender Is trackG : numG.Value = trackG.Value
                Case sender Is numG : trackG.Value = Convert.ToInt32(numG.Value)
                Case sender Is trackB : numB.Value = trackB.Value
                Case sender Is numB : trackB.Value = Convert.ToInt32(numB.Value)
            End Select

            ' The numeric boxes are the source of truth once synced. Their Decimal values are
            ' converted to Integer, and the 255 maxima keep them in FromArgb's range.
            Dim yeniRenk As Color = Color.FromArgb(Convert.ToInt32(numA.Value), Convert.ToInt32(numR.Value), Convert.ToInt32(numG.Value), Convert.ToInt32(numB.Value))
            pnlYeniRenk.BackColor = yeniRenk
            txtHexCode.Text = String.Format("#{0:X2}{1:X2}{2:X2}{3:X2}", yeniRenk.A, yeniRenk.R, yeniRenk.G, yeniRenk.B)

            ' Assigned to the field rather than the property, so UpdateUIFromColor is not run
            ' again on values that were just synced.
            Me._selectedColor = yeniRenk
            ' Only the one calendar field named by the active key changes. A key not listed here
            ' leaves the calendar untouched but still raises the event below.
            Select Case Me._aktifRenkAnahtari
                Case "HaftaIci" : _takvimForm._colWeekdayBack = yeniRenk
                Case "HaftaSonu" : _takvimForm._colWeekendBack = yeniRenk
                Case "Giris" : _takvimForm._colGiris = yeniRenk
                Case "Konaklama" : _takvimForm._colKonaklama = yeniRenk
                Case "Devir" : _takvimForm._colDevir = yeniRenk
                Case "Cikis" : _takvimForm._colCikisTri = yeniRenk
                Case "Beklemede" : _takvimForm._colBeklemede = yeniRenk
                Case "Temizlik" : _takvimForm._colTemizlikBekleniyor = yeniRenk
                Case "GecmisKonaklama" : _takvimForm._colGecmisKonaklama = yeniRenk
                Case "UstBaslikArkaPlan" : _takvimForm._headerBackColor = yeniRenk
                Case "SolBaslikArkaPlan" : _takvimForm._leftHeaderBackColor = yeniRenk
                Case "BugunVurgu" : _takvimForm._accentToday = yeniRenk
                Case "UstBaslikGunYazisi" : _takvimForm._headerDayForeColor = yeniRenk
                Case "UstBaslikTarihYazisi" : _takvimForm._headerDateForeColor = yeniRenk
                Case "SolBaslikOdaYazisi" : _takvimForm._odaAdiForeColor = yeniRenk
                Case "SatirVurgu" : _takvimForm._colSatirVurgu = yeniRenk
            End Select

            MainEventHub.Instance.OnTakvimRenkleriAnlikDegisti()

        Finally
            _isUpdating = False
        End Try
    End Sub

    Private Sub txtHexCode_Validated(sender As Object, e As EventArgs) Handles txtHexCode.Validated
        If _isUpdating Then Return

        ' Surrounding spaces and any leading # signs are dropped. Only 6 digits (RRGGBB) or 8
        ' digits (AARRGGBB) are accepted; any other length simply redisplays the current colour.
        Dim hexText As String = txtHexCode.Text.Trim().TrimStart("#"c)
        If hexText.Length <> 6 AndAlso hexText.Length <> 8 Then
            txtHexCode.Text = String.Format("#{0:X2}{1:X2}{2:X2}{3:X2}", SelectedColor.A, SelectedColor.R, SelectedColor.G, SelectedColor.B)
            Exit Sub
        End If

        Try
            Dim alphaValue As Integer = 255
            ' With 8 digits the first pair is alpha. For example, 80FF0000 gives A=128 and then
            ' parses FF0000 as R=255, G=0, B=0; with 6 digits alpha stays at 255.
            If hexText.Length = 8 Then
                alphaValue = Convert.ToInt32(hexText.Substring(0, 2), 16)
                hexText = hexText.Substring(2)
            End If

            ' A non-hex pair makes Convert.ToInt32 throw a FormatException, which the Catch below
            ' turns into redisplaying the current colour.
            Dim r = Convert.ToInt32(hexText.Substring(0, 2), 16)
            Dim g = Convert.ToInt32(hexText.Substring(2, 2), 16)
            Dim b = Convert.ToInt32(hexText.Substring(4, 2), 16)
            Dim newColor = Color.FromArgb(alphaValue, r, g, b)

            ' Arayüzü yeni renkle güncelle
            numA.Value = newColor.A
            ' Each assignment that changes a value raises ValueChanged, so the handler already
            ' runs per channel. The explicit call below makes sure it runs at least once, even
            ' when the entered colour equals the current one.
            numR.Value = newColor.R
            numG.Value = newColor.G
            numB.Value = newColor.B
            Me.RGBA_Control_ValueChanged(numR, EventArgs.Empty)

        Catch ex As Exception
            txtHexCode.Text = String.Format("#{0:X2}{1:X2}{2:X2}{3:X2}", SelectedColor.A, SelectedColor.R, SelectedColor.G, SelectedColor.B)
        End Try
    End Sub

    Private Sub pnlHazirRenk_Click(sender As Object, e As EventArgs)
        ' Ignores clicks that arrive while a sync is in progress.
        If _isUpdating Then Exit Sub

        ' Works for swatches from both palettes, since the two share this handler.
        Dim tiklananRenk As Color = CType(sender, Panel).BackColor
        numA.Value = tiklananRenk.A
        numR.Value = tiklananRenk.R
        numG.Value = tiklananRenk.G
        numB.Value = tiklananRenk.B
        ' Her şeyi değer değişim olayına bırak.
        Me.RGBA_Control_ValueChanged(numR, EventArgs.Empty)
    End Sub

    Private Sub btnTamam_Click(sender As Object, e As EventArgs) Handles btnTamam.Click
        ' Onaylanan renkleri yeni yedek olarak kaydet
        Me.MevcutRenkleriYukleVeYedekle()
        ' The backup is refreshed first, so a later Cancel returns to these confirmed colours
        ' rather than to the ones shown when the editor opened.
        MainEventHub.Instance.OnTakvimTemasiKaydedildi()
        Dim form As Form = Me.FindForm()
        ' FindForm can return Nothing when the control is not hosted on a form, so closing is
        ' skipped in that case.
        If form IsNot Nothing Then form.Close()
    End Sub

    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        ' Undoes every live edit made since the last backup, then closes the host form.
        OrijinalRenkleriGeriYukle()
        Dim form As Form = Me.FindForm()
        If form IsNot Nothing Then form.Close()
    End Sub

    Private Sub btnSifirla_Click(sender As Object, e As EventArgs) Handles btnSifirla.Click
        If _takvimForm Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Takvim referansı bulunamadı.")
            Exit Sub
        End If

        Dim onay = MesajModulu.GosterOnayMesaji("Tüm renk ayarları varsayılan değerlerine döndürülecektir. Bu işlem geri alınamaz. Devam etmek istiyor musunuz?", "Ayarları Sıfırla", MesajModulu.MesajTipi.Uyari)

        ' Every answer except No goes ahead with the reset.
        If onay <> DialogResult.No Then
            ' A throwaway calendar form supplies its initial colour fields as the defaults. Using
            ' disposes it once the values have been copied.
            Using tempForm As New FormGunlukTakvim()
                _takvimForm._colWeekdayBack = tempForm._colWeekdayBack
                _takvimForm._colWeekendBack = tempForm._colWeekendBack
                _takvimForm._colGiris = tempForm._colGiris
                _takvimForm._colKonaklama = tempForm._colKonaklama
                _takvimForm._colDevir = tempForm._colDevir
                _takvimForm._colCikisTri = tempForm._colCikisTri
                _takvimForm._colBeklemede = tempForm._colBeklemede
                _takvimForm._colTemizlikBekleniyor = tempForm._colTemizlikBekleniyor
                _takvimForm._colGecmisKonaklama = tempForm._colGecmisKonaklama
                _takvimForm._headerBackColor = tempForm._headerBackColor
                _takvimForm._leftHeaderBackColor = tempForm._leftHeaderBackColor
                _takvimForm._accentToday = tempForm._accentToday
                _takvimForm._headerDayForeColor = tempForm._headerDayForeColor
                _takvimForm._headerDateForeColor = tempForm._headerDateForeColor
                _takvimForm._odaAdiForeColor = tempForm._odaAdiForeColor
                _takvimForm._colSatirVurgu = tempForm._colSatirVurgu
            End Using
            ' Reloads the swatches and overwrites the backup with the defaults, so Cancel after a
            ' reset keeps the defaults instead of the earlier colours.
            MevcutRenkleriYukleVeYedekle()
            MainEventHub.Instance.OnTakvimRenkleriAnlikDegisti()
            ' Re-selects the weekday swatch so the active key and the previews match the reset
            ' values.
            If pnlHaftaIci IsNot Nothing Then Me.pnlRenk_Click(pnlHaftaIci, EventArgs.Empty)
        End If
    End Sub

    Private Sub TemelRenkPaletiniOlustur()
        Dim temelRenkListesi As New List(Of Color)
        ' The three-argument FromArgb makes each of these colours fully opaque.
        temelRenkListesi.AddRange(
        {Color.FromArgb(255, 128, 128), Color.FromArgb(255, 255, 128), Color.FromArgb(128, 255, 128),
        Color.FromArgb(0, 255, 128), Color.FromArgb(128, 255, 255), Color.FromArgb(0, 128, 255),
        Color.FromArgb(255, 128, 192), Color.FromArgb(255, 128, 255), Color.FromArgb(255, 0, 0),
        Color.FromArgb(255, 255, 0), Color.FromArgb(128, 255, 0), Color.FromArgb(0, 255, 64),
        Color.FromArgb(0, 255, 255), Color.FromArgb(0, 128, 192), Color.FromArgb(128, 128, 192),
        Color.FromArgb(128, 0, 255), Color.FromArgb(128, 0, 128), Color.FromArgb(255, 0, 255),
        Color.FromArgb(192, 0, 192), Color.FromArgb(255, 128, 64), Color.FromArgb(255, 128, 0),
        Color.FromArgb(255, 64, 0), Color.FromArgb(255, 0, 128), Color.FromArgb(255, 0, 64),
        Color.FromArgb(128, 64, 64), Color.FromArgb(255, 192, 128), Color.FromArgb(255, 255, 128),
        Color.FromArgb(192, 255, 192), Color.FromArgb(128, 255, 192), Color.FromArgb(128, 255, 255),
        Color.FromArgb(128, 192, 255), Color.FromArgb(192, 192, 255), Color.FromArgb(128, 0, 64),
        Color.FromArgb(128, 0, 255), Color.FromArgb(64, 0, 0), Color.FromArgb(128, 64, 0),
        Color.FromArgb(0, 64, 0), Color.FromArgb(0, 64, 64), Color.FromArgb(0, 0, 128),
        Color.FromArgb(0, 0, 64), Color.FromArgb(64, 0, 64), Color.FromArgb(64, 0, 128),
        Color.FromArgb(0, 0, 0), Color.FromArgb(128, 128, 0), Color.FromArgb(128, 128, 64),
        Color.FromArgb(128, 128, 128), Color.FromArgb(64, 128, 128), Color.FromArgb(192, 192, 192),
        Color.FromArgb(255, 255, 255)
    })
        flpTemelRenkler.SuspendLayout()
        Try
            ' Clearing first means a rebuild does not stack duplicate swatches.
            flpTemelRenkler.Controls.Clear()
            For Each colorItem As Color In temelRenkListesi
                Dim pnl As New Panel()
                pnl.BackColor = colorItem
                ' Each swatch is a small bordered 16x16 panel that routes its click into the same
                ' ARGB path as the preset palette.
                pnl.Size = New Size(16, 16)
                pnl.Margin = New Padding(2)
                pnl.BorderStyle = BorderStyle.FixedSingle
                AddHandler pnl.Click, AddressOf Me.pnlHazirRenk_Click
                flpTemelRenkler.Controls.Add(pnl)
            Next
        Finally
            flpTemelRenkler.ResumeLayout(False)
        End Try
    End Sub

    Private Sub InitPanelToolTips()
        ' Skips all tooltip setup when the tooltip component is absent.
        If Guna2PanelToolTip1 Is Nothing Then Exit Sub

        ' İpucu için pencere genişliği ayarları
        Guna2PanelToolTip1.MaximumSize = New Size(320, 0)
        ' Every colour swatch, and both previews, gets a Turkish description of the calendar
        ' element that it colours.
        Guna2PanelToolTip1.AllowLinksHandling = True

        ' HÜCRE TİPLERİ
        Guna2PanelToolTip1.SetToolTip(pnlGiris, "GİRİŞ (Check-in) hücre rengi. Rezervasyonun başladığı günü temsil eder.")
        Guna2PanelToolTip1.SetToolTip(pnlKonaklama, "KONAKLAMA rengi. Misafirin otelde kaldığı ara günler.")
        Guna2PanelToolTip1.SetToolTip(pnlCikis, "ÇIKIŞ göstergesi rengi. Hücrenin köşesindeki üçgen olarak çizilir.")
        Guna2PanelToolTip1.SetToolTip(pnlDevir, "DEVİR günü rengi. Aynı gün çıkan ve giren misafirlerin ayrımını vurgular.")

        ' GÜN TİPLERİ
        Guna2PanelToolTip1.SetToolTip(pnlHaftaIci, "HAFTA İÇİ zemin rengi. Boş gün hücrelerinin arka planı.")
        Guna2PanelToolTip1.SetToolTip(pnlHaftaSonu, "HAFTA SONU zemin rengi. Cumartesi/Pazar günleri için arka plan.")

        ' DURUM RENKLERİ
        Guna2PanelToolTip1.SetToolTip(pnlBeklemede, "BEKLEMEDE rengi. Check-in yapılmamış giriş ve konaklama hücreleri.")
        Guna2PanelToolTip1.SetToolTip(pnlTemizlik, "TEMİZLİK BEKLENİYOR rengi. Çıkış sonrası oda temizliği gereksinimi.")
        Guna2PanelToolTip1.SetToolTip(pnlGecmisKonaklama, "GEÇMİŞ KONAKLAMA rengi. Tamamlanan konaklamaları soluk tonda gösterir.")

        ' TAKVİM ÜST / SOL BAŞLIK ÖGELERİ
        Guna2PanelToolTip1.SetToolTip(pnlUstBaslikArkaPlan, "ÜST BAŞLIK ARKA PLANI. Gün ve tarih şeridinin arka plan rengi.")
        Guna2PanelToolTip1.SetToolTip(pnlUstBaslikGunYazisi, "ÜST BAŞLIK GÜN YAZISI. PZT, SAL vb. gün metninin rengi.")
        Guna2PanelToolTip1.SetToolTip(pnlUstBaslikTarihYazisi, "ÜST BAŞLIK TARİH YAZISI. 01.10, 02.10 gibi tarih yazısı rengi.")
        Guna2PanelToolTip1.SetToolTip(pnlSolBaslikArkaPlan, "SOL BAŞLIK ARKA PLANI. Oda adlarının bulunduğu şeridin arka planı.")
        Guna2PanelToolTip1.SetToolTip(pnlSolBaslikOdaYazisi, "ODA ADI YAZI RENGİ. Sol başlıktaki oda isimlerinin rengi.")

        ' ÖZEL GÖRSEL ÖĞELER
        Guna2PanelToolTip1.SetToolTip(pnlBugunVurgu, "BUGÜN VURGUSU. Takvimde bugünün sütunünü öne çıkaran vurgu rengi.")
        Guna2PanelToolTip1.SetToolTip(pnlSatirVurgu, "SATIR VURGUSU. Takvimde, fareyle üzerine gelinen satırı anlık olarak vurgular.")

        ' RENK FORMU GEÇİŞ PANELLERİ
        Guna2PanelToolTip1.SetToolTip(pnlEskiRenk, "Şuanki mevcut renginiz.")
        Guna2PanelToolTip1.SetToolTip(pnlYeniRenk, "Yeni tercih ettiğiniz renk.")
    End Sub

    ''' <summary>
    ''' Nothing runs on load: all setup happens in the constructor and in InitializeColors.
    ''' </summary>
    Private Sub RenkSeciciKontrolu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
