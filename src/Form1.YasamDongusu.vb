Imports System.Runtime.InteropServices
Imports System.Text
Imports AutoUpdaterDotNET
Imports Guna.UI2.WinForms
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '------------------------[ Sınıf Seviyesi Değişkenler ]------------------------
#Region "Değişkenler"
    ' Durum bayrakları için
    Private isBackupRunning As Boolean = False
    Private isTimerToggled As Boolean = False
    Private isLocalBackupRunning As Boolean = False
    Private isDriveBackupRunning As Boolean = False
    ' Açık formların takibi için
    Private isAdjustingHeight As Boolean = False
    ' Aktif müşteri detaylarını tutan değişken
    Private aktifOdaId As Integer = 0
    ' Takvim Kodu
    Private _aktifTarih As Date = Date.Today
#End Region

    '------------------------[ Form Başlangıç (Constructor) Metodu ]------------------------
#Region "Constructor"
    Public Sub New()
        ' Bu çağrı, Designer için gereklidir.
        InitializeComponent()
        ' CodePages sağlayıcısını kaydetmek Windows-1254 dışı karakterler içeren
        ' kayıtların doğru okunması için gereklidir.
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
    End Sub
#End Region

    '------------------------[ Form Yükleme Metodları ]------------------------
#Region "Başlangıç Kodları"

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' --- AutoUpdater Başlatma ---
        ' Kurulu versiyonu mevcut assembly'den al.
        AutoUpdater.InstalledVersion = Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Yönetici yetkisiyle çalıştırmayı zorla (gerekirse)
        AutoUpdater.RunUpdateAsAdmin = True
        ' Güncelleme kontrolünü başlat
        AutoUpdater.Start("https://updates.example/update.xml")

        ' Tüm arka plan hizmetlerini yükle ve başlat
        EnsureLoader()
        ' The null-conditional call skips starting the timer if it was never created.
        tmrSysCheck?.Start()

        ' Merkezi Olay Merkezi'ne abone ol
        AddHandler MainEventHub.Instance.MusteriDegisti, AddressOf HandleMusteriDegisti
        ' Each AddHandler here needs a matching RemoveHandler with the same AddressOf in
        ' EventAbonelikleriniKaldir. Otherwise the shared hub keeps calling this form after it
        ' closes.
        AddHandler MainEventHub.Instance.RezervasyonIslemiTamamlandi, AddressOf HandleRezervasyonIslemi
        AddHandler MainEventHub.Instance.OdaDurumuDegisti, AddressOf HandleOdaDurumuDegisti

        ' Otomatik yedekleme iş parçacığını başlat
        OtomatikYedeklemeyiBaslat()

        ' ToolTip sistemini yükle
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()

        ' UI DURUMUNU GÜNCELLE (LİSANS, LİSANS DURUMU LABLE VE PANEL) buton ve interface durumları
        UpdateUIState()
    End Sub

    ''' <summary>
    ''' Sets the title, the buy button and the licence label together, so they always show the same
    ''' state. The null checks allow the method to run even if a control is missing.
    ''' </summary>
    Private Sub UpdateUIState()
        If FontModulu.GetFontStatusLevel() * 2 - 1000 = 908 Then 'Tam lisans
            Me.Text = FontModulu.GetFontName("UmV6UGlsb3QgLSBQcm9mZXN5b25lbCBTw7xyw7xt") & " | v" & Application.ProductVersion
            If btnSatinAl IsNot Nothing Then btnSatinAl.Visible = False
            If lblLisansDurumu IsNot Nothing Then
                lblLisansDurumu.Text = FontModulu.GetFontName("TGlzYW5zbMSxIFPDvHLDvG0gW09LXQ==") & " (v" & Application.ProductVersion & ")"
                lblLisansDurumu.ForeColor = Color.Green
            End If
        Else 'Lisanssız
            Me.Text = FontModulu.GetFontName("UmV6UGlsb3QgKExpc2Fuc3NpeiBTw7xyw7xtKQ==") & " | v" & Application.ProductVersion
            If btnSatinAl IsNot Nothing Then btnSatinAl.Visible = True
            If lblLisansDurumu IsNot Nothing Then
                lblLisansDurumu.Text = FontModulu.GetFontName("TGlzYW5zc8SxeiBTw7xyw7xtIFtYXQ==") & " (v" & Application.ProductVersion & ")"
                lblLisansDurumu.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Özel başlık çubuğundan fare (mouse) ile forma tutunarak sürüklenmesini sağlar.
    ''' </summary>
    ''' <param name="sender">Olayı tetikleyen nesne (örn: PnlTop veya Label1).</param>
    ''' <param name="e">Fare olay bilgilerini içeren e verisi.</param>
    Private Sub TopBar_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlTop.MouseDown, Guna2PictureBox1.MouseDown, lblLisansDurumu.MouseDown, Label1.MouseDown

        ' Eğer fare ile tutup sürükleme yapılıyorsa...
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Farenin forma göre konumunu sakla; taşıma TopBar_MouseMove'da yapılır.
            suruklemeFarki = New Size(Cursor.Position.X - Me.Left, Cursor.Position.Y - Me.Top)

        End If

    End Sub

    Private Sub TopBar_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlTop.MouseMove, Guna2PictureBox1.MouseMove, lblLisansDurumu.MouseMove, Label1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then Me.Location = Cursor.Position - suruklemeFarki
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            ' Başlangıç Ayarları
            Guna2HtmlToolTip1.AllowLinksHandling = True
            ' Bu özelliği ToolTip üzerinden yapılandırmak yeterlidir.
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

            ' ToolTip Bileşenini Aktifleştir
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

#End Region

    '------------------------[ Form Kapatma ve Temizlik Metotları ]------------------------
#Region "Form Kapatma ve Temizlik"
    ' Formun kapatılmadan hemen önce bir kez çağırılır.
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Bu metodun sırası çok önemlidir, kaynakları doğru sırayla serbest bırakmalıyız.

        ' 1. Olay Dinleyicilerinin Aboneliğini İptal Et (En Önemlisi)
        ' Bu işlem, yöneticilerin artık siliniyor olan forma olaylar göndermesini engeller.
        EventAbonelikleriniKaldir()

        ' 2. Zamanlayıcıları Durdur ve Yok Et
        ' Artık yeni görev ateşlenmeyecek.
        ZamanlayicilariDurdur()

        ' 3. Sistem Tepsisi İkonunu Temizle ve Yok Et
        If notifyIconAnaForm IsNot Nothing Then
            ' The icon is hidden before disposal so it is removed from the tray straight away.
            notifyIconAnaForm.Visible = False
            notifyIconAnaForm.Icon = Nothing ' COM kaynaklarını serbest bırakmak için bu adım gereklidir.
            notifyIconAnaForm.Dispose()
            notifyIconAnaForm = Nothing
        End If

        ' 4. Arayüzdeki Panelleri Temizle (Opsiyonel ama iyi bir pratik)
        PanelKontrolleriniTemizle()

        ' 5. Kullanıcının formu kapatmayı iptal etme isteğini işle
        If e.CloseReason = CloseReason.UserClosing Then
            ' Eğer çıkış işlemi gerçekten başlatıldıysa (yani kullanıcı "Çıkış" seçeneğini kullandıysa),
            ' formun kapanmasını engelleme.
            If Not gercektenCikisYapiliyor Then
            End If
        End If
    End Sub

    ' Artık kullanılmayan olay dinleyicilerinin abonelikleri
    Private Sub EventAbonelikleriniKaldir()
        ' A failure on one RemoveHandler skips the ones after it; the error is only written to the
        ' console.
        Try
            ' Merkezi Olay Merkezi
            RemoveHandler MainEventHub.Instance.MusteriDegisti, AddressOf HandleMusteriDegisti
            RemoveHandler MainEventHub.Instance.RezervasyonIslemiTamamlandi, AddressOf HandleRezervasyonIslemi
            RemoveHandler MainEventHub.Instance.OdaDurumuDegisti, AddressOf HandleOdaDurumuDegisti

            ' Form Bazlı Event Handling
            If acikAracFormu IsNot Nothing AndAlso Not acikAracFormu.IsDisposed Then
                ' FormClosed event aboneliğini kaldır
                RemoveHandler acikAracFormu.FormClosed, AddressOf AcikAracFormu_FormClosed

                ' Eğer form bir FormOdaEkle ise olay aboneliklerini kaldır
                Dim ozelForm = TryCast(acikAracFormu, FormOdaEkle)
                ' Only FormOdaEkle raises the room added, updated and deleted events. For any
                ' other tool form, only the FormClosed handler is removed.
                If ozelForm IsNot Nothing Then
                    RemoveHandler ozelForm.OdaEklendi, AddressOf HandleOdaEklendi
                    RemoveHandler ozelForm.OdaGuncellendi, AddressOf HandleOdaGuncellendi
                    RemoveHandler ozelForm.OdaSilindi, AddressOf HandleOdaSilindi
                End If
            End If

        Catch ex As Exception
            ' Olası event temizleme hatalarını yakala ve programın çökmesini engelle.
            ' Bu hatalar genellikle programın akışını etkilemez, sadece loglanabilir.
            Console.WriteLine($"Event temizliği sırasında hata: {ex.Message}")
        End Try
    End Sub

    Private Sub ZamanlayicilariDurdur()
        If Timer1 IsNot Nothing Then Timer1.Stop()
        If tmrSysCheck IsNot Nothing Then tmrSysCheck.Stop()
        If tmrKartYukleyici IsNot Nothing Then tmrKartYukleyici.Stop()
        If TimerYerelYedek IsNot Nothing Then TimerYerelYedek.Stop()
        If TimerDriveYedek IsNot Nothing Then TimerDriveYedek.Stop()
    End Sub

    Private Sub PanelKontrolleriniTemizle()
        If FlowLayoutPanel1 IsNot Nothing Then
            ' O anki tüm alt kontrollerin bir listesini al, böylece koleksiyon değiştirilirken
            ' da üzerinde işlem yapmaya devam edebiliriz.
            Dim kartlar = FlowLayoutPanel1.Controls.Cast(Of Control)().ToList()
            ' Panelden tüm kontrolleri kaldır.
            FlowLayoutPanel1.Controls.Clear()
            ' Listedeki her bir kontrolü sadece panelden çıkarmakla kalma, aynı zamanda tamamen bellekten sil.
            For Each kart As Control In kartlar
                ' Kontrolü yok etmeden önce Null kontrolü yaparak hataları engelle.
                If kart IsNot Nothing Then
                    ' Clearing the panel does not free the cards, so each one is disposed here.
                    kart.Dispose()
                End If
            Next
        End If
    End Sub

#End Region

    '------------------------[ Çift Tamponlama Kodları ]------------------------
#Region "Çift Tamponlama"
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' WS_EX_COMPOSITED double-buffers the whole window including child controls, which
            ' reduces flicker when many room cards repaint at once.
            Const WS_EX_COMPOSITED As Integer = &H2000000
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or WS_EX_COMPOSITED
            Return cp
        End Get
    End Property
#End Region

    '------------------------[ Form Boyutlandırma ve Pozisyonlandırma Metodları ]------------------------
#Region "Boyut ve Konum"
    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Resize events raised while UpdateFormHeight is itself changing Height are ignored here.
        ' This stops the method from re-entering itself.
        If Not isAdjustingHeight Then
            If Me.WindowState = FormWindowState.Minimized Then
                ' Minimizing hides the form from the taskbar and leaves only the tray icon to
                ' bring it back.
                Me.Hide()
                notifyIconAnaForm.Visible = True
            Else
                UpdateFormHeight()
            End If
        End If
    End Sub

    Private Sub AcikFolio_FormClosed(sender As Object, e As FormClosedEventArgs)
        ' Kapanan folio formunun referansını temizle
        acikFolioFormu = Nothing
        ' Butonun durumunu normale getir
        If aktifButon IsNot Nothing Then
            ButonuNormalHalineGetir(aktifButon)
            aktifButon = Nothing
        End If
    End Sub

    Private Sub AcikAracFormu_FormClosed(sender As Object, e As FormClosedEventArgs)
        ' Kapatılan formdan olay aboneliklerini kaldır.
        Dim kapatilanForm As FormOdaEkle = TryCast(sender, FormOdaEkle)
        If kapatilanForm IsNot Nothing Then
            RemoveHandler kapatilanForm.OdaEklendi, AddressOf HandleOdaEklendi
            RemoveHandler kapatilanForm.OdaGuncellendi, AddressOf HandleOdaGuncellendi
            RemoveHandler kapatilanForm.OdaSilindi, AddressOf HandleOdaSilindi
        End If

        acikAracFormu = Nothing
    End Sub

    Private Sub GosterVeyaDegistirAracFormu(yeniForm As Form)
        If yeniForm Is Nothing Then Return

        ' Eğer zaten açık bir form varsa
        If acikAracFormu IsNot Nothing AndAlso Not acikAracFormu.IsDisposed Then
            ' Eğer açık form, açılmak istenen formla aynı türdeyse
            If acikAracFormu.GetType() Is yeniForm.GetType() Then
                ' Formu öne getir ve yeni instance'ı yok et.
                acikAracFormu.BringToFront()
                ' The duplicate instance was never shown, so it is disposed here. The form already
                ' open stays the only tool form.
                yeniForm.Dispose()
                Return
            Else
                ' Farklı bir türdeyse, RemoveHandler yapıp eski formu kapat.
                RemoveHandler acikAracFormu.FormClosed, AddressOf AcikAracFormu_FormClosed
                acikAracFormu.Close()
            End If
        End If

        ' Only one tool form is kept open at a time, and this field always points to it.
        acikAracFormu = yeniForm
        AddHandler acikAracFormu.FormClosed, AddressOf AcikAracFormu_FormClosed
        ' Passing Me as owner keeps the tool form above the main window and minimizes it along
        ' with it.
        acikAracFormu.Show(Me)
    End Sub
#End Region

    '------------------------[ Sistem Tepsisi (SysTray) Mantığı ]------------------------
#Region "Sistem Tepsisi (SysTray)"

    Private Sub tsmiCikisAna_Click(sender As Object, e As EventArgs) Handles tsmiCikisAna.Click
        ' The flag is set before Application.Exit so the closing code can tell an intentional exit
        ' from the tray menu.
        gercektenCikisYapiliyor = True
        Application.Exit()
    End Sub

    Private Sub tsmiGosterAna_Click(sender As Object, e As EventArgs) Handles tsmiGosterAna.Click
        Me.Show()
        ' Restoring to Normal fires Resize, which recalculates the height and position.
        Me.WindowState = FormWindowState.Normal
        notifyIconAnaForm.Visible = False
    End Sub

    Private Sub notifyIconAnaForm_DoubleClick(sender As Object, e As EventArgs) Handles notifyIconAnaForm.DoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        notifyIconAnaForm.Visible = False
    End Sub
#End Region

    '------------------------[ Odaları Yükleme (BackgroundWorker) Kodları ]------------------------
#Region "Odaları Yükleme (BackgroundWorker)"
    Private Sub FinalizeLayout()
        ' Pending layout is applied first so the panel's preferred size reflects every loaded card
        ' before the height is measured.
        Me.ResumeLayout(True)
        ' UpdateFormHeight keeps Form1_Resize out while it changes Height itself.
        UpdateFormHeight()
        Me.Cursor = Cursors.Default
        BlinkDurumunuKontrolEtVeYonet() ' Son olarak kartlara görsel efektleri Uygula.
        ' This runs last, after the cards and the form height are final.
        GuncelleDurumPanelini() ' Yüklenen kutunun üzerindeki giriş-çıkış sayılarını güncelle
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Eğer arka plan işlemcisi şu anda meşgul değilse yeni bir işlem başlat.
        If Not bwOdaYukleyici.IsBusy Then
            Me.Cursor = Cursors.WaitCursor
            ' The panel is emptied before loading so cards are not added twice. The removed
            ' controls are not disposed here.
            FlowLayoutPanel1.Controls.Clear()

            bwOdaYukleyici.RunWorkerAsync()
        End If

        ' Form gösterildiğinde ilk yükseklik ayarlamasını yap.
        UpdateFormHeight()
        PositionFormAboveTaskbar()
    End Sub
#End Region

    '------------------------[ Otomatik Yedekleme Kodları ]------------------------
#Region "Otomatik Yedekleme"
    Private Sub OtomatikYedeklemeyiBaslat()
        ' Yerel yedeklemeyi başlat
        If My.Settings.OtomatikYerelYedekAktif Then
            TimerYerelYedek.Interval = GetIntervalFromIndex(My.Settings.YerelYedekAralikIndex)
            TimerYerelYedek.Start()
        End If

        ' Drive yedeklemeyi başlat
        If My.Settings.OtomatikDriveYedekAktif Then
            TimerDriveYedek.Interval = GetIntervalFromIndex(My.Settings.DriveYedekAralikIndex)
            TimerDriveYedek.Start()
        End If
    End Sub

    Private Function GetIntervalFromIndex(index As Integer) As Integer
        Select Case index
            ' Index 0 is 60,000 ms and index 4 is 86,400,000 ms. All values fit in an Integer
            ' timer interval.
            Case 0 : Return 1 * 60 * 1000
            Case 1 : Return 60 * 60 * 1000
            Case 2 : Return 4 * 60 * 60 * 1000
            Case 3 : Return 12 * 60 * 60 * 1000
            Case 4 : Return 24 * 60 * 60 * 1000
            ' An unknown or out-of-range index falls back to one hour, the same as index 1.
            Case Else : Return 60 * 60 * 1000
        End Select
    End Function
#End Region

    '------------------------[ Olay Yönetimi (MainEventHub ve Form İçi) ]------------------------
#Region "Olay Yönetimi"

    Private Sub HandleRezervasyonIslemi(rezId As Integer)
        If rezId > 0 Then
            Dim ilgiliOdaId As Integer = OdaYoneticisi.GetOdaIdByRezId(rezId)
            ' The hub may raise this event off the UI thread. Invoke runs the refresh on the UI
            ' thread and waits for it to finish.
            If ilgiliOdaId > 0 Then Me.Invoke(Sub() OdaKartiniYenile(ilgiliOdaId))
        End If
    End Sub

    Private Sub HandleOdaDurumuDegisti(odaIdler As List(Of Integer))
        If odaIdler IsNot Nothing Then
            For Each odaId As Integer In odaIdler
                ' Invoke is synchronous, so each card finishes refreshing before the next id is
                ' taken.
                If odaId > 0 Then Me.Invoke(Sub() OdaKartiniYenile(odaId))
            Next
        End If
    End Sub

    Public Sub OdaKartiniYenile(odaId As Integer)
        ' Zero and negative ids are not real rooms and are ignored.
        If odaId <= 0 Then Return
        Try
            ' Önce ekranda bu odaya ait bir kart var mı diye kontrol et.
            ' Eğer kart yoksa, yüklemenin bitmesini bekle. Bu, oda ekleme/silme gibi durumları yönetir.
            If FindOdaButton(odaId) Is Nothing Then
                Return ' Kart henüz oluşturulmamış, bu yenileme talebini yoksay.
            End If
            ' Status is always analysed for Date.Today, whatever _aktifTarih holds.
            Dim analizci As New OdaDurumAnalizcisi() : Dim sonuc = analizci.AnalizEt(odaId, Date.Today) : Dim odaDetay As OdaYoneticisi.OdaDto = OdaYoneticisi.GetById(odaId)
            ' If GetById returns Nothing, reading its fields throws. The Catch below logs it and
            ' leaves the card as it was.
            Dim meta As New OdaDurumMeta() With {.OdaId = odaId, .OdaNo = odaDetay.OdaNumarasi, .OdaAdi = odaDetay.OdaAdi, .TipAdi = odaDetay.TipAdi, .Durum = sonuc.AnaDurum, .MusteriAdi = sonuc.MusteriAdi, .CikisTarihi = sonuc.CikisTarihi, .GirisTarihi = sonuc.GirisTarihi, .CheckInYapildi = sonuc.CheckInYapildi, .RezId = sonuc.RezId, .YetiskinSayisi = sonuc.YetiskinSayisi, .CocukSayisi = sonuc.CocukSayisi, .BebekSayisi = sonuc.BebekSayisi}

            CreateOrUpdateRoomCard(meta)
            GuncelleDurumPanelini() : BlinkDurumunuKontrolEtVeYonet()

        Catch ex As Exception
            Console.WriteLine($"OdaKartiniYenile Hatası (OdaId: {odaId}): {ex.Message}")
        End Try
    End Sub

    Private Sub HandleMusteriDegisti(musteriId As Integer)
        ' Değişen müşterinin şu anda aktif olduğu odayı bul.
        Dim ilgiliOdaId As Integer = GetOdaIdForActiveMusteri(musteriId)

        ' Eğer bu müşteri şu anda herhangi bir odada aktifse,
        ' o zaman o odanın kartını yenilememiz gerekir.
        If ilgiliOdaId > 0 Then
            OdaKartiniYenile(ilgiliOdaId)
        End If
    End Sub

#End Region

    '------------------------[ Yardımcı (Utility) Metotlar ]------------------------
#Region "Yardımcı Metotlar"
    ''' <summary>
    ''' Verilen metni belirtilen maksimum uzunluğa göre kısaltır.
    ''' </summary>
    ''' <param name="metin">Kısaltılacak orijinal metin.</param>
    ''' <param name="maksUzunluk">Metnin alabileceği maksimum karakter sayısı.</param>
    ''' <returns>Uzunluk kontrolünden geçirilmiş, kısaltılmış veya orijinal metin.</returns>
    Private Function KisaltMetin(metin As String, maksUzunluk As Integer) As String
        ' Null and empty strings come back unchanged. A longer string is cut to exactly
        ' maksUzunluk characters including the dots: a 17-character text with a limit of 10
        ' becomes its first 7 characters plus "...".
        If String.IsNullOrEmpty(metin) OrElse metin.Length <= maksUzunluk Then
            ' Eğer metin boşsa veya zaten belirlenen uzunluğa eşit/kısa ise olduğu gibi döndür.
            Return metin
        Else
            ' Uzunsa, istenen uzunluğa göre kısaltıp sonuna "..." ekle ve döndür.
            Return metin.Substring(0, maksUzunluk - 3) & "..."
        End If
    End Function
    ''' <summary>
    ''' Tam ismi "Ad S." formatına çevirir.
    ''' </summary>
    ''' <param name="tamAd">Formatlanacak olan tam isim.</param>
    Private Function KisaIsimFormatla(ByVal tamAd As String) As String
        ' Eğer isim boşsa veya sadece boşluklardan oluşuyorsa boş döndür.
        If String.IsNullOrWhiteSpace(tamAd) Then Return ""

        ' İsmi boşluklardan ayırarak bir diziye dönüştür.
        Dim parcalar As String() = tamAd.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

        ' Eğer isim tek bir parçadan oluşuyorsa (sadece adı varsa), ismi olduğu gibi geri döndür.
        If parcalar.Length <= 1 Then
            ' A single-word name is returned as passed in, not trimmed.
            Return tamAd
        End If

        ' Soyadı, dizinin son elemanı olarak al.
        Dim soyad As String = parcalar.Last()

        ' Adı, soyadı dışındaki tüm parçaları birleştirerek bul.
        Dim ad As String = String.Join(" ", parcalar.Take(parcalar.Length - 1))

        ' Soyadın yalnızca ilk harfini al ve yanına bir nokta koy.
        Dim soyadOzeti As String = soyad.Substring(0, 1) & "."

        ' Sonucu "Ad Soyad." formatında birleştir ve geri döndür.
        Return $"{ad} {soyadOzeti}"
    End Function

    Private Sub UpdateFormHeight()
        Dim screenHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height
        ' Caps the form at 95% of the working area. For example, a 1040 px working area gives
        ' CInt(988.0) = 988.
        Dim maksYukseklik As Integer = CInt(screenHeight * 0.95)
        ' This is the height of everything around the card panel, such as the title bar and status
        ' panels. It assumes the panel grows and shrinks one-for-one with the form.
        Dim panelMargins As Integer = Me.Height - FlowLayoutPanel1.Height

        Dim contentHeight As Integer = 0
        ' Panel içinde hiç kart yoksa yüksekliği 50 varsay, bu da formun en küçük boyutuna dönmesini sağlar.
        If FlowLayoutPanel1.Controls.Count > 0 Then
            ' Fixing the width to the panel's client width and asking for a height of 1 makes the
            ' flow panel report the height it needs to wrap every card at the current width.
            Dim preferredSize As Size = FlowLayoutPanel1.GetPreferredSize(New Size(FlowLayoutPanel1.ClientSize.Width, 1))
            contentHeight = preferredSize.Height
        Else
            contentHeight = 50
        End If

        ' Formun ihtiyaç duyacağı ideal yükseklik
        Dim requiredHeight As Integer = panelMargins + contentHeight + 1

        ' Hesaplanan ideal yüksekliği, Minimum ve Maksimum sınırlar arasında tut.
        Dim newHeight As Integer = Math.Max(250, Math.Min(maksYukseklik, requiredHeight))

        ' Boyutu ata
        If Me.Height <> newHeight Then
            ' Changing Height fires Form1_Resize, which would run this method again nested in the
            ' setter; under Mono the setter then moves the window back, undoing that nested
            ' placement. The flag keeps the handler out.
            isAdjustingHeight = True : Me.Height = newHeight : isAdjustingHeight = False
        End If

        ' Boyut ne olursa olsun, formu görev çubuğunun hemen üstüne konumlandır.
        PositionFormAboveTaskbar()
    End Sub

    Private Sub PositionFormAboveTaskbar()
        Dim screenArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Centres the form horizontally in the working area. With Left 0, Width 1920 and a form
        ' width of 800, the result is (1920 - 800) / 2.0 = 560.
        Dim centerX As Integer = CInt(screenArea.Left + (screenArea.Width - Me.Width) / 2.0)
        ' The form's bottom edge sits on the bottom of the working area, so with a bottom taskbar
        ' it rests directly above it.
        Dim bottomY As Integer = screenArea.Bottom - Me.Height
        Me.Location = New Point(centerX, bottomY)
    End Sub
    Private Sub RefreshLayoutAndPosition()
        UpdateFormHeight()
    End Sub
#End Region

End Class
