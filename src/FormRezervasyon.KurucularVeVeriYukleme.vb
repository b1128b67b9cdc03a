' Drives the reservation window for one room, switching it between an edit view for an existing
' reservation and an empty-room view. The constructors only store ids and status context.
' InitializeFormState runs on Load, and again from VerileriDinamikGuncelle, and picks the mode
' from _rezId. In edit mode, VerileriYukle fetches a display DTO into _aktifRezervasyonDto, fills
' labels and enables buttons by reservation state, then refreshes totals, the sales grid and the
' stay progress bar. Handlers subscribed on MainEventHub at Load and removed at FormClosing reload
' the matching reservation and add or remove quick-product tiles in flpHizliUrunler.
Imports System.Drawing
Imports System.Windows.Forms
Imports Sollavio.Form1
Imports System.Data.SQLite

Partial Public Class FormRezervasyon
    Inherits System.Windows.Forms.Form

    Dim _musteriAdi As String = ""

    ''' <summary>
    ''' Room status supplied by the caller; every constructor and VerileriDinamikGuncelle overwrite
    ''' it, with Bos as the default.
    ''' </summary>
    Dim _initialOdaDurumu As Form1.OdaDurumu = OdaDurumu.Bos
    ''' <summary>
    ''' The outgoing and incoming customer names and the outgoing reservation id are always set
    ''' together; callers that omit them get empty strings and 0.
    ''' </summary>
    Dim _cikanMusteriAdi As String = ""
    Dim _girenMusteriAdi As String = ""
    Dim _cikanRezId As Integer = 0

    Dim _aktifRezId As Integer = 0
    Dim _aktifMusteriId As Integer = 0
    Dim _aktifOdaId As Integer = 0
    ''' <summary>
    ''' Room type name, filled only by SadeceOdaBilgileriniYukle and shown in parentheses after the
    ''' room name.
    ''' </summary>
    Dim _odaTipAdi As String = ""

    ''' <summary>
    ''' Chains to the full constructor with zero ids, so the form opens in empty-room mode and skips
    ''' loading room details because _odaId is 0.
    ''' </summary>
    Public Sub New()
        Me.New(0, 0, OdaDurumu.Bos, "", "", 0)
    End Sub

    Public Sub New(ByVal rezervasyonId As Integer, ByVal odaId As Integer)
        Me.New(rezervasyonId, odaId, OdaDurumu.Bos, "", "", 0)
    End Sub

    Public Sub New(ByVal rezervasyonId As Integer, ByVal odaId As Integer, ByVal initialStatus As OdaDurumu)
        Me.New(rezervasyonId, odaId, initialStatus, "", "", 0)
    End Sub

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist; nothing is loaded here, since
    ''' InitializeFormState waits for the Load event.
    ''' </summary>
    Public Sub New(ByVal rezervasyonId As Integer, ByVal odaId As Integer, ByVal initialStatus As OdaDurumu, ByVal cikanMusteri As String, ByVal girenMusteri As String, Optional ByVal cikanRezId As Integer = 0)
        InitializeComponent()
        _rezId = rezervasyonId
        _odaId = odaId
        _initialOdaDurumu = initialStatus
        _cikanMusteriAdi = cikanMusteri
        _girenMusteriAdi = girenMusteri
        _cikanRezId = cikanRezId
    End Sub

    ''' <summary>
    ''' Lets an already open form be pointed at another reservation or room: it overwrites the same
    ''' fields as the constructor and calls InitializeFormState directly, because Load does not fire
    ''' again and the hub handlers are already attached.
    ''' </summary>
    Public Sub VerileriDinamikGuncelle(ByVal rezervasyonId As Integer, ByVal odaId As Integer, ByVal initialStatus As OdaDurumu, ByVal cikanMusteri As String, ByVal girenMusteri As String, Optional ByVal cikanRezId As Integer = 0)
        _rezId = rezervasyonId
        _odaId = odaId
        _initialOdaDurumu = initialStatus
        _cikanMusteriAdi = cikanMusteri
        _girenMusteriAdi = girenMusteri
        _cikanRezId = cikanRezId

        InitializeFormState()
    End Sub

    Private Sub FormRezervasyon_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitializeFormState()
        ' Each AddHandler here has a matching RemoveHandler in FormClosing, so the shared hub
        ' stops calling into a closed form.
        AddHandler MainEventHub.Instance.RezervasyonIslemiTamamlandi, AddressOf HandleRezervasyonGuncellemesi
        AddHandler MainEventHub.Instance.HizliUrunEklendi, AddressOf HandleHizliUrunEklendi
        AddHandler MainEventHub.Instance.HizliUrunKaldirildi, AddressOf HandleHizliUrunKaldirildi

    End Sub
    ''' <summary>
    ''' Returns early when the tooltip component is absent; otherwise it enables links and the info
    ''' icon before ToolTipYoneticisi applies the tips to this form's controls.
    ''' </summary>
    Private Sub IpuclariniYapilandir()


        If Me.Guna2HtmlToolTip1 Is Nothing Then
            Exit Sub
        End If

        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info


        ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)

    End Sub
    ''' <summary>
    ''' Items.Clear is needed because this runs again on every VerileriDinamikGuncelle; without it
    ''' the discount entries would pile up.
    ''' </summary>
    Private Sub InitializeFormState()
        CmbIndirim.DropDownStyle = ComboBoxStyle.DropDownList
        CmbIndirim.IntegralHeight = False
        CmbIndirim.DropDownHeight = 200

        CmbIndirim.Items.Clear()

        ' A positive _rezId selects edit mode; zero or negative selects the empty-room branch.
        If _rezId > 0 Then
            BtnHizliUrunSec.Enabled = True
            ' These buttons are enabled up front, but VerileriYukle disables btnSatisYap again
            ' unless the reservation is active and checked in.
            btnSatisYap.Enabled = True
            btnMusteriSatisRaporu.Enabled = True
            btnAktifKonaklamaRaporu.Enabled = True
            btnGenelMusteriRaporu.Enabled = True

            CmbIndirim.Items.Add("0%")
            CmbIndirim.Items.Add("1%")
            CmbIndirim.Items.Add("2%")
            CmbIndirim.Items.Add("3%")
            CmbIndirim.Items.Add("4%")
            CmbIndirim.Items.Add("5%")
            CmbIndirim.Items.Add("6%")
            CmbIndirim.Items.Add("7%")
            CmbIndirim.Items.Add("8%")
            CmbIndirim.Items.Add("9%")
            CmbIndirim.Items.Add("10%")
            CmbIndirim.Items.Add("15%")
            CmbIndirim.Items.Add("20%")
            CmbIndirim.Items.Add("25%")
            CmbIndirim.Items.Add("50%")
            ' Edit mode is set before VerileriYukle, because that method may close the form and it
            ' sets the final button states itself.
            ButonuDuzenlemeModunaGecir()

            VerileriYukle()
            HizliUrunButonlariniYukle()

        Else
            ' Empty-room branch: it stops the stay timer, drops the DTO, clears tiles, grid and
            ' totals, and disables every action button.
            ButonuYeniKayitModunaGecir()
            tmrKonaklamaGuncelle.Stop()
            _aktifRezervasyonDto = Nothing
            pbKonaklamaSuresi.Text = "Konaklama Aktif Değil"
            pbKonaklamaSuresi.Value = 0
            HizliUrunKutulariniTemizle()
            dgvSatislar.DataSource = Nothing
            FinansalOzetiTemizle()
            MusteriDurumunuKontrolEt(0)

            btnCheckIn.Enabled = False
            btnCheckOut.Enabled = False
            btnTemizlik.Enabled = False
            btnSatisYap.Enabled = False
            BtnHizliUrunSec.Enabled = False
            btnMusteriSatisRaporu.Enabled = False
            btnAktifKonaklamaRaporu.Enabled = False
            btnGenelMusteriRaporu.Enabled = False
            ' At this point FinansalOzetiTemizle has already run on an empty list and so skipped
            ' its selection; the check below then selects this single "0%" entry.
            CmbIndirim.Items.Add("0%")

            ' With a room but no reservation, only the room details are loaded.
            If _odaId > 0 Then
                SadeceOdaBilgileriniYukle()
            End If
        End If

        ' After Items.Clear the SelectedIndex is -1, so the first entry is chosen only if nothing
        ' else selected one, which keeps the combo from showing blank.
        If CmbIndirim.Items.Count > 0 AndAlso CmbIndirim.SelectedIndex = -1 Then
            CmbIndirim.SelectedIndex = 0
        End If

        SetLabelAppearanceByStatus(lblOdaDurumu)
        Hizala()
        ' Tooltip definitions are reloaded from tooltips.json on every call, before they are
        ' applied to the controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub
    ''' <summary>
    ''' Resets the five total labels to zero-lira text, selects the first discount only when the
    ''' list has entries, and disables the combo; only VerileriYukle turns it back on, for
    ''' checked-in active stays.
    ''' </summary>
    Private Sub FinansalOzetiTemizle()
        lblToplamOdaUcreti.Text = "₺0,00"
        lblKapora.Text = "₺0,00"
        lblToplamSatis.Text = "₺0,00"
        lblToplamIndirim.Text = "₺0,00"
        lblGenelToplam.Text = "₺0,00"

        If CmbIndirim.Items.Count > 0 Then
            CmbIndirim.SelectedIndex = 0
        End If
        CmbIndirim.Enabled = False
    End Sub

    Private Sub ButonuYeniKayitModunaGecir()
        ' The _isDuzenlemeModu guard makes repeated calls cheap: the layout is rebuilt only on a
        ' real mode change.
        If _isDuzenlemeModu Then
            Me.Text = "Oda Kontrol Formu"
            btnRezEkle.Text = "Rezervasyon Ekle"
            ' If the resource lookup throws, the button keeps working without an image and a
            ' warning goes to the console; the edit-mode counterpart has no such guard.
            Try
                btnRezEkle.Image = My.Resources.RezervasyonEkle
            Catch ex As System.Exception
                btnRezEkle.Image = Nothing
                System.Console.WriteLine("Uyarı: 'RezervasyonEkle' resmi bulunamadı.")
            End Try
            ' The icon is a PANEL_W square shifted up 10, and the text is pushed down 25 so it
            ' sits below the icon.
            btnRezEkle.ImageSize = New System.Drawing.Size(PANEL_W, PANEL_W)
            btnRezEkle.ImageAlign = HorizontalAlignment.Center
            btnRezEkle.ImageOffset = New System.Drawing.Point(0, -10)
            btnRezEkle.TextAlign = HorizontalAlignment.Left
            btnRezEkle.TextOffset = New System.Drawing.Point(0, 25)
            _isDuzenlemeModu = False
        End If
    End Sub

    Private Sub ButonuDuzenlemeModunaGecir()
        If Not _isDuzenlemeModu Then
            Me.Text = "Rezervasyon Detayları"
            btnRezEkle.Text = "Rezervasyon Düzenle"
            btnRezEkle.Image = My.Resources.RezervasyonDuzenle
            btnRezEkle.ImageSize = New System.Drawing.Size(PANEL_W, PANEL_W)
            btnRezEkle.ImageAlign = HorizontalAlignment.Center
            btnRezEkle.ImageOffset = New System.Drawing.Point(0, 5)
            btnRezEkle.TextAlign = HorizontalAlignment.Center
            btnRezEkle.TextOffset = New System.Drawing.Point(0, 8)
            _isDuzenlemeModu = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the room labels from OdaYoneticisi.GetById and resets the customer fields to an
    ''' unselected state. A missing room gives a warning and an exception gives an error message;
    ''' neither closes the form.
    ''' </summary>
    Private Sub SadeceOdaBilgileriniYukle()
        If _odaId > 0 Then
            Try
                Dim dto As OdaYoneticisi.OdaDto = OdaYoneticisi.GetById(_odaId)

                If dto IsNot Nothing Then
                    _odaNo = dto.OdaNumarasi
                    _odaAdi = dto.OdaAdi
                    _odaTipAdi = dto.TipAdi

                    lblOdaNo.Text = _odaNo
                    lblOdaAdi.Text = _odaAdi
                    lblOdaAdi.Text = $"{_odaAdi} ({_odaTipAdi})"

                    lblMusteriAdi.Text = "👤 Müşteri Seçilmedi"
                    lblMusteriTel.Text = "📞 (---) --- ----"
                    _musteriAdi = ""
                    _musteriId = 0
                    lblOdaDurumu.Text = "Boş Oda"
                    SetLabelAppearanceByStatus(lblOdaDurumu)
                    lblKonaklayanKisiDurumu.Text = "✅ Herhangi bir konaklayan kişi yok."
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"ID'si {_odaId} olan oda bulunamadı.")
                End If
            Catch ex As System.Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Oda bilgileri yüklenirken bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The hub raises this for any reservation, so only the id matching the current _rezId reloads.
    ''' Invoke runs VerileriYukle on the UI thread, and the handle and disposed checks keep it from
    ''' invoking on a form that has no handle or is gone.
    ''' </summary>
    Private Sub HandleRezervasyonGuncellemesi(ByVal rezId As Integer)
        If _rezId > 0 AndAlso rezId = _rezId Then
            If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                Me.Invoke(New System.Action(Sub()
                                                VerileriYukle()
                                            End Sub))
            End If
        End If
    End Sub

    Private Sub FormRezervasyon_FormClosing(ByVal sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler MainEventHub.Instance.RezervasyonIslemiTamamlandi, AddressOf HandleRezervasyonGuncellemesi
        RemoveHandler MainEventHub.Instance.HizliUrunEklendi, AddressOf HandleHizliUrunEklendi
        RemoveHandler MainEventHub.Instance.HizliUrunKaldirildi, AddressOf HandleHizliUrunKaldirildi
    End Sub


    ''' <summary>
    ''' A panel whose first PictureBox has the Help cursor is treated as a free slot. That panel is
    ''' reused by storing urunId in the Tag and converting it. Only when no such slot exists is a
    ''' new tile built from the product detail, with False as the last argument.
    ''' </summary>
    Private Sub HandleHizliUrunEklendi(urunId As Integer)

        Dim boslukPaneli = flpHizliUrunler.Controls.OfType(Of Panel)().FirstOrDefault(Function(p)
                                                                                          Dim pic = p.Controls.OfType(Of PictureBox)().FirstOrDefault()
                                                                                          Return pic IsNot Nothing AndAlso pic.Cursor = Cursors.Help
                                                                                      End Function)

        If boslukPaneli IsNot Nothing Then


            Dim pic = boslukPaneli.Controls.OfType(Of PictureBox)().FirstOrDefault()
            If pic IsNot Nothing Then
                pic.Tag = urunId

                PaneliGercekUruneDonustur(boslukPaneli)
            End If

        Else


            Dim dto = HizliUrunYoneticisi.GetirHizliUrunDetay(urunId)
            If dto IsNot Nothing Then

                ' Products without stored image bytes get the resimyok resource image; if the
                ' detail lookup returns Nothing, no tile is added.
                Dim resim As Image
                If dto.Resim IsNot Nothing Then
                    resim = HizliUrunYoneticisi.BytesToImage(dto.Resim)
                Else
                    resim = My.Resources.resimyok
                End If
                Dim pnl = UrunPaneliOlustur(dto.UrunId, dto.UrunAdi, resim, False)


                flpHizliUrunler.Controls.Add(pnl)
            End If
        End If


        ' Forces the flow panel to reflow after the tile change; both handlers do this even when
        ' nothing changed.
        flpHizliUrunler.PerformLayout()

    End Sub

    Private Sub HandleHizliUrunKaldirildi(urunId As Integer)


        ' Removal matches on the Tag of the tile's PictureBox, where UrunPaneliOlustur puts the
        ' product id.
        Dim panelToRemove = flpHizliUrunler.Controls.OfType(Of Panel)().
                        FirstOrDefault(Function(p) p.Controls.OfType(Of PictureBox)().Any(Function(pb) pb.Tag IsNot Nothing AndAlso CInt(pb.Tag) = urunId))

        ' Nothing else happens when no tile carries this id. Otherwise the tile is removed and
        ' disposed first, so the id list passed to GetirYeniOneri is built without it.
        If panelToRemove IsNot Nothing Then

            flpHizliUrunler.Controls.Remove(panelToRemove)
            panelToRemove.Dispose()


            Dim yeniOneriDto = HizliUrunYoneticisi.GetirYeniOneri(GetMevcutOneriIdleri())

            If yeniOneriDto IsNot Nothing Then
                Dim resim As Image
                If yeniOneriDto.Resim IsNot Nothing Then
                    resim = HizliUrunYoneticisi.BytesToImage(yeniOneriDto.Resim)
                Else
                    resim = My.Resources.resimyok
                End If

                ' A replacement suggestion tile is appended with True as the last argument, unlike
                ' the False used for tiles added through HandleHizliUrunEklendi.
                Dim pnl = UrunPaneliOlustur(yeniOneriDto.UrunId, yeniOneriDto.UrunAdi, resim, True)
                flpHizliUrunler.Controls.Add(pnl)
            End If
        End If

        flpHizliUrunler.PerformLayout()

    End Sub
    Private Sub VerileriYukle()
        lblKonaklayanKisiDurumu.Text = ""

        ' Without a reservation, the form shows the "nobody staying" text and drops the DTO.
        If _rezId <= 0 Then


            lblKonaklayanKisiDurumu.Text = "✅ Herhangi bir konaklayan kişi yok."

            _aktifRezervasyonDto = Nothing
            Exit Sub
        End If


        _aktifRezervasyonDto = RezervasyonYoneticisi.GetirRezervasyonGoruntulemeDetaylari(_rezId)


        ' A missing or non-existent reservation closes the form; Exit Sub is still needed because
        ' Close does not end this method.
        If _aktifRezervasyonDto Is Nothing OrElse Not _aktifRezervasyonDto.Exists Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Rezervasyon bilgileri bulunamadı.")
            _aktifRezervasyonDto = Nothing
            Me.Close()
            Exit Sub
        End If


        _musteriId = _aktifRezervasyonDto.MusteriId
        _odaNo = _aktifRezervasyonDto.OdaNo
        _odaAdi = _aktifRezervasyonDto.OdaAdi
        _musteriAdi = _aktifRezervasyonDto.MusteriAdi

        ' Closed states get a read-only view: totals and grid are cleared and the timer stopped.
        ' Only btnTemizlik stays enabled, and the method returns before the customer check and the
        ' financial refresh.
        If _aktifRezervasyonDto.Durum = RezervasyonDurumu.TemizlikBekleniyor OrElse
           _aktifRezervasyonDto.Durum = RezervasyonDurumu.Kapatildi OrElse
           _aktifRezervasyonDto.Durum = RezervasyonDurumu.IslemTamamlandi Then


            lblOdaNo.Text = _aktifRezervasyonDto.OdaNo
            lblOdaAdi.Text = _aktifRezervasyonDto.OdaAdi
            lblMusteriAdi.Text = $"🛑 Çıkış Yapıldı: {_aktifRezervasyonDto.MusteriAdi}"
            lblMusteriTel.Text = ""
            rtbMusteriDurum.Clear()
            SetOdaDurumEtiketleri(_aktifRezervasyonDto)
            FinansalOzetiTemizle()
            dgvSatislar.DataSource = Nothing

            btnCheckIn.Enabled = False
            btnCheckOut.Enabled = False
            btnSatisYap.Enabled = False
            CmbIndirim.Enabled = False
            BtnHizliUrunSec.Enabled = False


            btnTemizlik.Enabled = True


            tmrKonaklamaGuncelle.Stop()
            pbKonaklamaSuresi.Value = 0
            pbKonaklamaSuresi.Text = "Oda Temizlik Bekliyor"

            Exit Sub
        End If

        MusteriDurumunuKontrolEt(_musteriId)


        lblOdaNo.Text = _odaNo
        lblOdaAdi.Text = $"{_aktifRezervasyonDto.OdaAdi} ({_aktifRezervasyonDto.TipAdi})"
        lblMusteriAdi.Text = "👤 " & _aktifRezervasyonDto.MusteriAdi
        lblMusteriTel.Text = "📞 " & _aktifRezervasyonDto.Telefon


        Dim guncelDurum As RezervasyonDurumu = _aktifRezervasyonDto.Durum
        Dim guncelCheckInDurumu As Boolean = _aktifRezervasyonDto.CheckInYapildi


        ' Everything is disabled first and then re-enabled by state, so states other than Aktif
        ' leave all of these buttons off.
        btnCheckIn.Enabled = False
        btnCheckOut.Enabled = False
        btnSatisYap.Enabled = False
        btnTemizlik.Enabled = False
        CmbIndirim.Enabled = False

        SetOdaDurumEtiketleri(_aktifRezervasyonDto)

        If guncelDurum = RezervasyonDurumu.Aktif Then
            If guncelCheckInDurumu = True Then
                btnCheckOut.Enabled = True
                btnSatisYap.Enabled = True
                CmbIndirim.Enabled = True
            Else
                ' Check-in is allowed only on or after the arrival day; for example, an arrival
                ' date of tomorrow keeps btnCheckIn disabled.
                Dim bugunMu = (_aktifRezervasyonDto.GirisTarihi.Date <= Date.Today)
                btnCheckIn.Enabled = bugunMu
            End If
        End If

        ' Totals, sales grid and progress bar refresh only for open reservations, after the labels
        ' and buttons are set.
        GuncelleFinansalOzeti()
        Satis_Gridini_Doldur()
        GuncelleKonaklamaDurumCizgisini()
    End Sub

    ' --- Fonksiyon: GuncelleKonaklamaDurumCizgisini (DTO ile) ---
    Private Sub GuncelleKonaklamaDurumCizgisini()

        ' Without a loaded, existing DTO the bar resets and the timer stops.
        If _aktifRezervasyonDto Is Nothing OrElse Not _aktifRezervasyonDto.Exists Then
            tmrKonaklamaGuncelle.Stop()
            pbKonaklamaSuresi.Value = 0
            pbKonaklamaSuresi.Text = "Konaklama Aktif Değil"
            Exit Sub
        End If


        Try
            Dim girisTarihi As Date = _aktifRezervasyonDto.GirisTarihi
            Dim cikisTarihi As Date = _aktifRezervasyonDto.CikisTarihi
            Dim guncelCheckInDurumu As Boolean = _aktifRezervasyonDto.CheckInYapildi
            Dim guncelDurum As RezervasyonDurumu = _aktifRezervasyonDto.Durum


            If guncelCheckInDurumu = True AndAlso guncelDurum = RezervasyonDurumu.Aktif Then

                ' Compares whole dates: with checkout on Monday and today Tuesday, the stay shows
                ' as overdue and the timer stops.
                If Date.Today > cikisTarihi.Date Then
                    tmrKonaklamaGuncelle.Stop()
                    pbKonaklamaSuresi.Value = 0
                    pbKonaklamaSuresi.Text = "HESAP KAPANMAMIŞ (Çıkış Tarihi Geçti)"
                    Exit Sub
                End If

                ' The checkout moment is fixed at noon on the checkout date.
                Dim cikisSaati As Date = cikisTarihi.Date.AddHours(12)

                If Date.Now < cikisSaati Then

                    tmrKonaklamaGuncelle.Start()

                    ' The bar shows the remaining share of the stay. Example: check-in Mon 14:00,
                    ' checkout Wed 12:00 gives 46 h in total; at Tue 12:00, 24 h remain, and
                    ' 24/46*100 ≈ 52.17, which CInt makes 52.
                    Dim toplamSure As TimeSpan = cikisSaati - girisTarihi
                    Dim kalanSure As TimeSpan = cikisSaati - Date.Now

                    ' A zero or negative total, such as check-in after the checkout noon, is
                    ' replaced by one hour so the division stays defined.
                    If toplamSure.TotalSeconds <= 0 Then toplamSure = New TimeSpan(1, 0, 0)

                    Dim yuzde As Integer = CInt((kalanSure.TotalSeconds / toplamSure.TotalSeconds) * 100)
                    ' Clamps the bar to 0–100; a check-in time still in the future makes the
                    ' remaining time exceed the total, which would give over 100.
                    pbKonaklamaSuresi.Value = Math.Max(0, Math.Min(100, yuzde))

                    Dim kalanText As String = "Çıkışa Kalan Süre: "
                    ' Days, hours and minutes appear only when positive, seconds always: 1 day 0 h
                    ' 5 min 3 s reads "1 gün 5 dk 3 sn".
                    If kalanSure.Days > 0 Then kalanText &= $"{kalanSure.Days} gün "
                    If kalanSure.Hours > 0 Then kalanText &= $"{kalanSure.Hours} saat "
                    If kalanSure.Minutes > 0 Then kalanText &= $"{kalanSure.Minutes} dk "
                    kalanText &= $"{kalanSure.Seconds} sn"
                    pbKonaklamaSuresi.Text = kalanText

                Else

                    ' The checkout day is reached but it is already past noon, so the bar empties
                    ' and the timer stops.
                    pbKonaklamaSuresi.Value = 0
                    pbKonaklamaSuresi.Text = "Çıkış Saati Geldi"
                    tmrKonaklamaGuncelle.Stop()
                End If

            Else

                ' Covers reservations that are not checked in or not Aktif.
                tmrKonaklamaGuncelle.Stop()
                pbKonaklamaSuresi.Value = 0
                pbKonaklamaSuresi.Text = "Konaklama Aktif Değil"
            End If
        Catch ex As System.Exception

            ' Any failure while computing resets the bar, stops the timer and logs the message to
            ' the console instead of propagating.
            tmrKonaklamaGuncelle.Stop()
            pbKonaklamaSuresi.Value = 0
            pbKonaklamaSuresi.Text = "Hata Oluştu"
            System.Console.WriteLine($"GuncelleKonaklamaDurumCizgisini Hatası (DTO): {ex.Message}")
        End Try
    End Sub
End Class
