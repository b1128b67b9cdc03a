Option Strict On
Option Explicit On

''' <summary>
''' Rezervasyon oluşturma ve düzenleme işlemlerini yöneten form.
''' Sorumlulukları:
''' 1. Kullanıcıdan rezervasyon detaylarını almak
''' 2. Girilen verileri doğrulamak
''' 3. İş katmanını (RezervasyonYoneticisi) kullanarak verileri kaydetmek/güncellemek
''' 4. Kullanıcıyı bilgilendirmek
''' </summary>
Public Class FormRezervasyonEkle

    ''' <summary>
    ''' -1 means no room was given. Capacity loading, pricing and campaign search all do nothing for
    ''' OdaId &lt;= 0.
    ''' </summary>
    Public Property OdaId As Integer = -1
    ''' <summary>
    ''' Above 0 puts Load into edit mode. Save inserts when this is 0 or less and updates otherwise.
    ''' </summary>
    Public Property RezId As Integer = -1
    Public Property BaslangicTarihi As Date
    Public Property BitisTarihi As Date
    Public Property SecilenOdaNumarasi As String
    Public Property SecilenOdaAdi As String
    Public Property SecilenMusteriAdi As String
    ''' <summary>
    ''' This can hold a name-only placeholder with MusteriId -1, which save refuses.
    ''' </summary>
    Private AnaMusteriDto As MusteriTemelDto = Nothing
    ''' <summary>
    ''' This never contains the main guest or duplicate IDs. DigerKonaklayanlariYukle replaces the
    ''' instance, so do not keep references to it.
    ''' </summary>
    Private DigerKonaklayanlarDto As New List(Of MusteriTemelDto)
    ' Oda kapasitesini sınıf seviyesinde tutacak değişkenler
    Private _odaKapasitesi_YetiskinCocuk As Integer = 0
    Private _odaKapasitesi_Bebek As Integer = 0
    Dim adetTextBox As TextBox
    Private seciliKampanya As KampanyaDto = Nothing
    Private normalFiyatlandirmaYoneticisi As New FiyatlandirmaYoneticisi()
    Private WithEvents checkInBlinkTimer As New Timer
    Private isCheckInBlinking As Boolean = False
    Private originalCheckInButtonColor As Color

    Private Shared ReadOnly TrCulture As New System.Globalization.CultureInfo("tr-TR")

    Private Sub AdetTextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Sadece sayı tuşlarına, Backspace ve Delete'e izin ver
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Capacity limits must exist before mode setup. Edit loading only raises a Maximum that is too
    ''' low, and limits set afterwards could cut stored counts.
    ''' </summary>
    Private Sub FormRezervasyonEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 1. Odanın kapasitesini en başta yükle ve ayarla
        OdaKapasitesiniYukleVeAyarla()

        ' 2. Formu moduna göre ayarla (düzenleme veya yeni kayıt)
        If RezId > 0 Then
            ' This may close the form when the booking is missing, but the rest of Load still
            ' runs.
            Call FormuDuzenlemeModundaAyarla()
        Else
            Call FormuYeniKayitModundaAyarla()
        End If

        If Not String.IsNullOrEmpty(SecilenMusteriAdi) AndAlso AnaMusteriDto Is Nothing AndAlso Not String.IsNullOrEmpty(SecilenMusteriAdi) Then
            txtSeciliMusteri.Text = SecilenMusteriAdi
        End If

        ' Oda bilgisini form başlığına ekle
        If Not String.IsNullOrEmpty(SecilenOdaNumarasi) Then
            ' The room suffix goes after any text set during mode setup, including " (KAPALI)".
            Me.Text = Me.Text & $" - (Oda: {SecilenOdaNumarasi} - {SecilenOdaAdi})"
        End If

        ' 3. UI elemanlarını hizala
        Hizala()

        'tooltip dosyasının yüklenmesi
        ToolTipYoneticisi.Yukle("tooltips.json")
        'tooltip'lerin formu yüklemesi
        IpuclariniYapilandir()
    End Sub

    ''' <summary>
    ''' Dates change only the total, not the nightly price.
    ''' </summary>
    Private Sub Tarih_ValueChanged(sender As Object, e As EventArgs) Handles dtpGiris.ValueChanged, dtpCikis.ValueChanged
        ToplamFiyatiHesaplaVeYazdir()
    End Sub

    ''' <summary>
    ''' This expects ToolTipYoneticisi.Yukle to have run already; Load calls it just before.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True ' Etkileşimli linklere izin ver
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info ' Standart bir ikon ekle
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub
    Private Sub Hizala()
        Call YatayHizala(btnMusteriSec, PnlSolUst)
        Call YatayHizala(txtSeciliMusteri, PnlSolUst)

        Call YatayHizala(TlpAileButonlar, PnlSolAlt)
        Call YatayHizala(lstDigerKonaklayanlar, PnlSolAlt)

        Call YatayHizala(TlpRezKontrol, PnlOrta)
        Call YatayHizala(btnDoldurListe, PnlOrta)

        Call YatayHizala(TlpRezButonlar, PnlOrtaButonlar)

        Call YatayHizala(LblKampanyaPanosu, PnlSag)
        Call YatayHizala(picEfektSagUst, PnlSag)
        Call YatayHizala(flpKampanya, PnlSag)

    End Sub

    ''' <summary>
    ''' Checks run in this order: room, real customer, date order, then overlap. The first failure
    ''' shows a warning and keeps the form open.
    ''' </summary>
    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        Try
            ' 1. VERİ DOĞRULAMA İŞLEMLERİ
            ' -----------------------------------------------------------------
            If OdaId <= 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Oda seçilmedi.")
                Return
            End If

            ' A name-only placeholder guest has MusteriId -1 and is rejected here until a customer
            ' is picked through btnMusteriSec.
            If AnaMusteriDto Is Nothing OrElse AnaMusteriDto.MusteriId <= 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen müşteri seçiniz.")
                Return
            End If

            ' Dates are compared without time, so checkout must be at least one day after
            ' check-in. The same day on both sides is rejected.
            If dtpCikis.Value.Date <= dtpGiris.Value.Date Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Çıkış tarihi, giriş tarihinden sonra olmalıdır.")
                Return
            End If

            ' 2. VERİ TOPLAMA (UI Kontrollerinden)
            ' -----------------------------------------------------------------
            Dim baslangicTarihi As Date = dtpGiris.Value.Date
            Dim bitisTarihi As Date = dtpCikis.Value.Date
            Dim yetiskinSayisi As Integer = CInt(nudYetiskin.Value)
            Dim cocukSayisi As Integer = CInt(nudCocuk.Value)
            Dim bebekSayisi As Integer = CInt(nudBebek.Value)
            Dim kaporaVarMi As Boolean = ChkKapora.Checked
            ' Empty text counts as 0. Text that cannot be converted throws, and the Catch below
            ' reports it.
            Dim kaporaTutari As Decimal = If(String.IsNullOrWhiteSpace(txtKapora.Text), 0, Convert.ToDecimal(txtKapora.Text))
            ' This is the nightly price after any campaign, not the stay total.
            Dim odaFiyati As Decimal = If(String.IsNullOrWhiteSpace(txtFiyat.Text), 0, Convert.ToDecimal(txtFiyat.Text))

            ' Ana ve diğer konaklayanların ID listesini oluştur
            Dim tumKonaklayanIdList As New List(Of Integer) From {AnaMusteriDto.MusteriId}
            For Each digerMisafir In DigerKonaklayanlarDto
                tumKonaklayanIdList.Add(digerMisafir.MusteriId)
            Next

            ' Kampanya bilgisini al
            Dim kampanyaId As Integer? = Nothing
            If seciliKampanya IsNot Nothing Then
                kampanyaId = seciliKampanya.KampanyaID
            End If

            ' 3. ÇAKIŞMA KONTROLÜ
            ' -----------------------------------------------------------------
            Dim rezYonetici As New RezervasyonYoneticisi()
            ' RezId is passed so an existing booking is not reported as overlapping itself. It is
            ' -1 for a new booking.
            If rezYonetici.CakismaVarMi(OdaId, baslangicTarihi, bitisTarihi, RezId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Seçtiğiniz tarihler arasında bu oda için başka bir rezervasyon bulunmaktadır. Lütfen tarihleri değiştirin.")
                Return
            End If

            ' 4. KAYIT OLUŞTURMA VEYA GÜNCELLEME
            ' -----------------------------------------------------------------
            If RezId <= 0 Then ' YENİ KAYIT EKLE
                Dim yeniRezervasyonId As Integer = rezYonetici.Ekle(OdaId, AnaMusteriDto.MusteriId, baslangicTarihi, bitisTarihi, yetiskinSayisi, cocukSayisi, bebekSayisi, kaporaVarMi, kaporaTutari, odaFiyati, tumKonaklayanIdList, kampanyaId)
                RezId = yeniRezervasyonId ' Yeni ID'yi forma ata
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Rezervasyon başarıyla eklendi.")
                ' Ana pencereye bilgi ver
                MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(yeniRezervasyonId)
            Else ' MEVCUT KAYDI GÜNCELLE
                Dim basarili As Boolean = rezYonetici.Guncelle(RezId, AnaMusteriDto.MusteriId, baslangicTarihi, bitisTarihi, yetiskinSayisi, cocukSayisi, bebekSayisi, kaporaVarMi, kaporaTutari, odaFiyati, tumKonaklayanIdList, kampanyaId)
                If basarili Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Rezervasyon güncellendi.")
                    MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(RezId)
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon güncellenemedi.")
                    Return
                End If
            End If

            ' Formun işlendiğini belirt ve kapat
            Me.DialogResult = DialogResult.OK
            ' The caller tells a save apart from a close or delete by OK versus Abort.
            Me.Close()

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "İşlem sırasında bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' There are three outcomes. With no sales, Sil removes the booking. With sales and Yes, Kapat
    ''' keeps it as closed. With sales and No, a second confirmation leads to TumunuSil. Answering
    ''' No to the first question does not cancel; cancelling the second question leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        ' Sadece düzenleme modundaysak ve geçerli bir ID'miz varsa silme yap
        If RezId > 0 Then
            Try
                Dim rezYonetici As New RezervasyonYoneticisi()

                ' 1. KRİTİK KONTROL: Bu rezervasyonun bağlı olduğu bir satış var mı?
                If rezYonetici.SatisVarMi(RezId) Then
                    ' Satış varsa, kullanıcıyı bilgilendir ve alternatif sun.
                    Dim mesaj As String = "Bu rezervasyona ait satış kayıtları bulundu. Bu nedenle doğrudan silinemez." & vbCrLf & vbCrLf &
                                          "Önerilen işlem, rezervasyonu silmek yerine 'KAPAT' durumuna getirmektir." & vbCrLf & vbCrLf &
                                          "Rezervasyonu 'KAPAT' olarak güncellemek ister misiniz?"

                    If MesajModulu.GosterOnayMesaji(mesaj, "Satış Kaydı Bulundu", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
                        ' Kullanıcı onaylarsa, rezervasyonu 'KAPAT' olarak güncelle
                        If rezYonetici.Kapat(RezId) Then
                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Rezervasyon başarıyla 'KAPALI' olarak güncellendi.")
                            ' Closing reports the booking ID, while both delete paths report the
                            ' room ID through OnOdaDurumuDegisti.
                            MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(RezId)
                            Me.DialogResult = DialogResult.Abort
                            Me.Close()
                        Else
                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon kapatılırken bir hata oluştu.")
                        End If
                    Else
                        Dim mesaj2 As String = "EMİN MİSİNİZ?" & vbCrLf & vbCrLf &
                                                "Bu işlem, rezervasyonu ve ona bağlı TÜM SATIŞLARI geri döndürülemez şekilde silecektir!" & vbCrLf &
                                                "Bu işlem geri alınamaz."

                        Dim mesaj3 As String = "Kalıcı Silme Onayı"
                        If MesajModulu.GosterOnayMesaji(mesaj2, mesaj3, MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
                            ' Her şeyi bir transaction içinde sil
                            If rezYonetici.TumunuSil(RezId) Then
                                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Rezervasyon ve tüm ilişkili satışlar kalıcı olarak silindi.")
                                ' main.vb'nin etkilenmeyi beklediği oda ID'sini yolla
                                MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {Me.OdaId})
                                ' Formu 'Abort' (iptal) sonucu ile kapat, main.vb'nin listeden silmesini sağlar.
                                Me.DialogResult = DialogResult.Abort
                                Me.Close()
                            Else
                                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Toplu silme işlemi sırasında bir hata oluştu.")
                            End If
                        End If

                    End If
                Else
                    ' 2. GÜVENLİ SİLME: Satış yoksa, normal silme işlemini yap.
                    Dim onayMesaji As String = "Bu rezervasyonu kalıcı olarak silmek istediğinize emin misiniz?"
                    If MesajModulu.GosterOnayMesaji(onayMesaji, "Silme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then

                        If rezYonetici.Sil(RezId) Then
                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Rezervasyon başarıyla silindi.")
                            ' main.vb'nin etkilenmeyi beklediği oda ID'sini yolla
                            MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {Me.OdaId})
                            ' Formu 'Abort' (iptal) sonucu ile kapat, main.vb'nin listeden silmesini sağlar.
                            Me.DialogResult = DialogResult.Abort
                            Me.Close()
                        Else
                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme işlemi sırasında bir hata oluştu.")
                        End If
                    End If
                End If

            Catch ex As Exception
                LogYoneticisi.HataKaydet(ex, "FormRezervasyonEkle.BtnSil_Click")
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme işlemi sırasında beklenmedik bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' With no matching campaign, any applied one is removed. A single match is applied directly.
    ''' Several matches open a picker, and cancelling it keeps the current campaign.
    ''' </summary>
    Private Sub btnKampanyaBul_Click(sender As Object, e As EventArgs) Handles btnKampanyaBul.Click
        ' Önce oda seçili mi kontrol et
        If Me.OdaId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen önce bir oda seçin.")
            Return
        End If

        ' Seçili oda için uygun kampanyaları veritabanından çek
        Dim uygunKampanyalar As List(Of KampanyaDto)
        Try
            uygunKampanyalar = KampanyaYoneticisi.GetirUygunKampanyalar(Me.OdaId)
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kampanyalar okunamadı: " & ex.Message)
            Return
        End Try

        ' Bulunan kampanya sayısına göre işlem yap
        If uygunKampanyalar.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda tipi için tanımlı aktif bir kampanya bulunamadı.")
            ' Daha önce bir kampanya seçiliyse, onu kaldır.
            KampanyaKaldir() ' Yardımcı metodu çağır
            Return
        End If

        If uygunKampanyalar.Count = 1 Then
            ' TEK KAMPANYA VARSA: Doğrudan uygula.
            KampanyaUygula(uygunKampanyalar(0))
        Else
            ' BİRDEN FAZLA KAMPANYA VARSA: Kullanıcıya seçim yaptır.
            Using secimForm As New FormKampanyaSec(uygunKampanyalar)
                ' Kendi formumuzu modal olarak göster
                If secimForm.ShowDialog(Me) = DialogResult.OK Then
                    ' Kullanıcı bir seçim yaptıysa, seçilen kampanyayı uygula
                    KampanyaUygula(secimForm.SecilenKampanya)
                End If
            End Using
        End If
    End Sub

    Private Sub KampanyaUygula(kampanya As KampanyaDto)
        ' Nothing is ignored, so the current campaign and price stay as they are.
        If kampanya IsNot Nothing Then
            Me.seciliKampanya = kampanya
            ' Arayüzü güncelle
            Me.lblUygulananKampanya.Text = $"Uygulanan: {kampanya.KampanyaAdi}"
            Me.lblUygulananKampanya.Enabled = True
            Me.btnKampanyaKaldir.Enabled = True
            FiyatiGuncelle()
        End If
    End Sub

    Private Sub KampanyaKaldir()
        ' Kampanyayı iptal et ve arayüzü sıfırla
        Me.seciliKampanya = Nothing
        Me.lblUygulananKampanya.Text = "(Kampanya uygulanmadı)"
        Me.lblUygulananKampanya.Enabled = False
        Me.btnKampanyaKaldir.Enabled = False
        FiyatiGuncelle()
    End Sub

    ''' <summary>
    ''' Nights are the whole-day difference of the two dates, ignoring time of day, and a negative
    ''' result is clamped to 0. Example: in on the 10th, out on the 13th, at 1500.00 a night gives 3
    ''' nights and 4500.00.
    ''' </summary>
    Private Sub ToplamFiyatiHesaplaVeYazdir()
        ' UI'daki tarih kontrollerinden tarihleri al
        Dim baslangicTarihi As Date = dtpGiris.Value.Date
        Dim bitisTarihi As Date = dtpCikis.Value.Date

        ' Gece sayısını hesapla
        Dim geceSayisi As Integer = (bitisTarihi - baslangicTarihi).Days
        If geceSayisi < 0 Then geceSayisi = 0

        ' Günlük fiyatı TextBox'tan al
        Dim gunlukFiyat As Decimal = 0
        ' txtFiyat is written with "F2" in the current culture, and TryParse reads it back in that
        ' same culture. Unparsable text counts as 0.
        If Not Decimal.TryParse(txtFiyat.Text, gunlukFiyat) Then gunlukFiyat = 0

        ' Toplamı hesapla
        Dim toplamFiyat As Decimal = geceSayisi * gunlukFiyat

        ' Ekranda göster
        If Me.LblToplamOdaFiyati IsNot Nothing Then
            Me.LblToplamOdaFiyati.Text = $"Toplam ({geceSayisi} Gece): {toplamFiyat.ToString("C2")}"
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the nightly price from the current counts and overwrites txtFiyat. "Yuzde"
    ''' subtracts a percentage, so 1000 at 15 gives 850. "Tutar" subtracts a fixed amount, so 1000
    ''' minus 200 gives 800. Any other type applies no discount.
    ''' </summary>
    Private Sub FiyatiGuncelle()
        If OdaId <= 0 Then Return

        Dim yetiskinSayisi As Integer = CInt(nudYetiskin.Value)
        Dim cocukSayisi As Integer = CInt(nudCocuk.Value)
        Dim bebekSayisi As Integer = CInt(nudBebek.Value)

        ' 1. Önce, tüm bu kişi sayılarını hesaba katarak normal (kampanyasız) fiyatı bul.
        Dim baseFiyat As Decimal = normalFiyatlandirmaYoneticisi.GecelikFiyatHesapla(Me.OdaId, yetiskinSayisi, cocukSayisi, bebekSayisi)

        ' 2. Şimdi bu baseFiyat üzerinde kampanya indirimini uygula.
        If seciliKampanya IsNot Nothing Then
            Dim kampanyaIndirimi As Decimal = seciliKampanya.TemelFiyat

            If seciliKampanya.FiyatlandirmaTipi = "Yuzde" Then
                ' Yüzdelik indirimde, indirim tutarını hesapla ve baseFiyat'tan düş.
                Dim indirimTutari As Decimal = (baseFiyat * kampanyaIndirimi) / 100
                baseFiyat -= indirimTutari
            ElseIf seciliKampanya.FiyatlandirmaTipi = "Tutar" Then
                ' Sabit tutar indiriminde, doğrudan düş.
                baseFiyat -= kampanyaIndirimi
            End If
        End If

        ' Fiyat negatif olamaz, 0'ın altına düşürme.
        If baseFiyat < 0 Then baseFiyat = 0

        ' --- Formu Güncelle ---
        txtFiyat.Text = baseFiyat.ToString("F2")
        ' This enables saving after every repricing, so FormuKilitle has to run after any call
        ' that reaches here.
        btnKaydet.Enabled = True

        ' Toplam fiyatı hesapla ve yazdır
        ToplamFiyatiHesaplaVeYazdir()
    End Sub

    ''' <summary>
    ''' The three count handlers are detached while stored values are written. Otherwise each
    ''' assignment would run KisiSayisi_Degisti, which shrinks the maxima and calls FiyatiGuncelle,
    ''' replacing the saved nightly price with a freshly computed one. The Finally block re-attaches
    ''' them even when loading fails.
    ''' </summary>
    Private Sub MevcutRezervasyonVerileriniYukle(dto As RezervasyonDuzenlemeDto)
        ' Event'leri geçici olarak devre dışı bırak.
        RemoveHandler nudYetiskin.ValueChanged, AddressOf KisiSayisi_Degisti
        RemoveHandler nudCocuk.ValueChanged, AddressOf KisiSayisi_Degisti
        RemoveHandler nudBebek.ValueChanged, AddressOf KisiSayisi_Degisti

        Try
            ' Ana misafirin doğum tarihini ayrı bir sorgu ile al
            Dim dogumTarihiObj As Object = MusteriYoneticisi.GetirTekMusteriAlani(dto.AnaMusteriId, "DogumTarihi")

            ' AnaMusteriDto'yu doldur
            AnaMusteriDto = New MusteriTemelDto() With {
            .MusteriId = dto.AnaMusteriId,
            .AdSoyad = dto.AdSoyad,
            .DogumTarihi = If(dogumTarihiObj Is Nothing OrElse IsDBNull(dogumTarihiObj), CType(Nothing, DateTime?), CType(dogumTarihiObj, DateTime?))
        }
            txtSeciliMusteri.Text = dto.AdSoyad ' TextBox'ı güncelle

            ' UI kontrollerini doldur
            dtpGiris.Value = dto.GirisTarihi
            dtpCikis.Value = dto.CikisTarihi
            Dim yetiskinSayisi As Decimal = dto.YetiskinSayisi
            ' Maximum is raised only when the stored count is above the capacity limit already
            ' set, so a booking saved under a larger room capacity can still be shown. This is why
            ' Load sets the capacity limits before this method runs.
            If yetiskinSayisi > nudYetiskin.Maximum Then nudYetiskin.Maximum = yetiskinSayisi
            nudYetiskin.Value = yetiskinSayisi

            Dim cocukSayisi As Decimal = dto.CocukSayisi
            If cocukSayisi > nudCocuk.Maximum Then nudCocuk.Maximum = cocukSayisi
            nudCocuk.Value = cocukSayisi


            Dim bebekSayisi As Decimal = dto.BebekSayisi
            If bebekSayisi > nudBebek.Maximum Then nudBebek.Maximum = bebekSayisi
            nudBebek.Value = bebekSayisi

            ChkKapora.Checked = dto.KaporaVarMi
            txtKapora.Text = dto.KaporaTutari.ToString("F2")
            txtFiyat.Text = dto.OdaFiyati.ToString("F2")

            ' Kampanya bilgisini yükle
            If dto.KampanyaID.HasValue Then
                ' A found campaign goes through KampanyaUygula, which calls FiyatiGuncelle. That
                ' overwrites the stored OdaFiyati written just above with a price recomputed from
                ' today's pricing and the campaign.
                Dim kampanya As KampanyaDto = KampanyaYoneticisi.GetirKampanyaDetay(dto.KampanyaID.Value)
                If kampanya IsNot Nothing Then
                    KampanyaUygula(kampanya) ' Kampanya bulunduysa arayüzü güncelle
                End If
            End If

            ' Rezervasyon 'KAPALI' ise formu kilitle
            If dto.Durum = RezervasyonDurumu.Kapatildi Then
                ' This must stay after KampanyaUygula. That path re-enables btnKampanyaKaldir and
                ' btnKaydet, and FormuKilitle disables them again.
                Me.FormuKilitle()
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon verileri forma yüklenirken bir hata oluştu: " & ex.Message)
            ' This can close the form during Load.
            Me.Close()
        Finally
            ' Event'leri tekrar aktif et
            AddHandler nudYetiskin.ValueChanged, AddressOf KisiSayisi_Degisti
            AddHandler nudCocuk.ValueChanged, AddressOf KisiSayisi_Degisti
            AddHandler nudBebek.ValueChanged, AddressOf KisiSayisi_Degisti
        End Try
        ' Her şey yüklendikten SONRA toplam fiyatı hesapla ve ekranı güncelle
        ToplamFiyatiHesaplaVeYazdir()
    End Sub

    ''' <summary>
    ''' BaslangicTarihi must fall within the pickers' MinDate and MaxDate. Checkout defaults to the
    ''' next day, so the save date rule holds from the start.
    ''' </summary>
    Private Sub FormuYeniKayitModundaAyarla()
        ' "Yeni Kayıt" modu için UI'ı ayarla
        Me.Text = "Yeni Rezervasyon Ekle"
        btnSil.Enabled = False
        dtpGiris.Value = Me.BaslangicTarihi
        dtpCikis.Value = Me.BaslangicTarihi.AddDays(1) ' Giriş tarihinin bir sonraki gününü varsay

        If AnaMusteriDto Is Nothing AndAlso Not String.IsNullOrEmpty(SecilenMusteriAdi) Then
            ' This is a placeholder with no ID. Save and the family button both treat an ID of 0
            ' or less as no customer.
            AnaMusteriDto = New MusteriTemelDto() With {.AdSoyad = SecilenMusteriAdi, .MusteriId = -1} ' ID'siz, sadece adla
            txtSeciliMusteri.Text = SecilenMusteriAdi ' TextBox'ı güncelle
        End If
    End Sub

    Private Sub FormuDuzenlemeModundaAyarla()
        ' Düzenleme modu için verileri yükle
        Dim rezDetayDto = RezervasyonYoneticisi.GetirRezervasyonDuzenlemeBilgileri(Me.RezId)
        ' When the record is missing, the form closes before anything is loaded.
        If Not rezDetayDto.Exists Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Belirtilen rezervasyon kaydı veritabanında bulunamadı.")
            Me.Close()
            Return
        End If

        ' Verileri forma yükle
        MevcutRezervasyonVerileriniYukle(rezDetayDto)
        If AnaMusteriDto Is Nothing Then Return

        ' Rezervasyon 'Kapalı' ise form düzenlenemez
        If rezDetayDto.Durum <> RezervasyonDurumu.Kapatildi Then
            ' Düzenleme modu için butonları ayarla
            btnKaydet.Enabled = True
            btnKaydet.Text = "Güncelle"
            btnSil.Enabled = True

            ' Aile butonunu aile üyesine göre aktif yap
            btnAiledenEkle.Enabled = MusterininAilesiVarMi(AnaMusteriDto.MusteriId)

            ' Diğer konaklayanları yükle
            DigerKonaklayanlariYukle()

        End If
    End Sub

    ''' <summary>
    ''' Capacity is read once per form. Without a room, both capacities stay 0 and the designer
    ''' limits remain.
    ''' </summary>
    Private Sub OdaKapasitesiniYukleVeAyarla()
        ' Eğer elimizde geçerli bir oda ID'si varsa kapasiteyi yükle
        If OdaId > 0 Then
            Try
                ' Odanın kapasite bilgisini SADECE BİR KERE veritabanından alıp sınıf değişkenine ata.
                _odaKapasitesi_YetiskinCocuk = OdaYoneticisi.GetirOdaKapasitesi(OdaId)
                _odaKapasitesi_Bebek = OdaYoneticisi.GetirOdaBebekKapasitesi(OdaId)

                ' Alınan kapasite bilgisini NumericUpDown kontrollerinin Maximum değerine ata.
                nudYetiskin.Maximum = _odaKapasitesi_YetiskinCocuk
                nudCocuk.Maximum = _odaKapasitesi_YetiskinCocuk

                ' Beşik kapasitesine göre Max limiti koy.
                nudBebek.Maximum = _odaKapasitesi_Bebek

            Catch ex As Exception
                ' Hata olursa varsayılan değerler ata
                _odaKapasitesi_YetiskinCocuk = 2 ' Varsayılan kapasite
                _odaKapasitesi_Bebek = 0
                LogYoneticisi.HataKaydet(ex, "FormRezervasyonEkle.OdaKapasitesiniYukleVeAyarla")
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Oda kapasite bilgileri alınamadı: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keeps adults plus children within _odaKapasitesi_YetiskinCocuk by giving each counter the
    ''' room left by the other. Example: capacity 4 with 3 adults gives children a maximum of 1. A
    ''' capacity of 0 means no limit was loaded, and the rule is skipped.
    ''' </summary>
    Private Sub KisiSayisi_Degisti(sender As Object, e As EventArgs) Handles nudYetiskin.ValueChanged, nudCocuk.ValueChanged, nudBebek.ValueChanged
        ' Bu event, nudYetiskin, nudCocuk veya nudBebek değiştiğinde tetiklenir.
        ' Amacı, sayaçların Maximum değerlerini oda kapasitesine göre ayarlamak.

        ' Event'leri geçici olarak devre dışı bırak.
        RemoveHandler nudYetiskin.ValueChanged, AddressOf KisiSayisi_Degisti
        ' The handler detaches itself because changing Maximum can change Value and raise
        ' ValueChanged again on the same counters.
        RemoveHandler nudCocuk.ValueChanged, AddressOf KisiSayisi_Degisti
        RemoveHandler nudBebek.ValueChanged, AddressOf KisiSayisi_Degisti

        Try
            ' --- KURAL 1: Yetişkin ve Çocuk Toplamı ---
            If _odaKapasitesi_YetiskinCocuk > 0 Then
                Dim yetiskinSayisi As Integer = CInt(nudYetiskin.Value)
                Dim cocukSayisi As Integer = CInt(nudCocuk.Value)

                ' Çocuk için maksimum limiti, toplam kapasiteden seçilen yetişkin sayısını çıkararak ayarla.
                nudCocuk.Maximum = Math.Max(0, _odaKapasitesi_YetiskinCocuk - yetiskinSayisi)

                ' Yetişkin için maksimum limiti, toplam kapasiteden seçilen çocuk sayısını çıkararak ayarla.
                nudYetiskin.Maximum = Math.Max(0, _odaKapasitesi_YetiskinCocuk - cocukSayisi)
            End If

            ' --- KURAL 2: Bebekler (Beşik) ---
            ' Bebek sayısı, direkt kapasite kadar olabilir.
            If _odaKapasitesi_Bebek > 0 Then
                nudBebek.Maximum = _odaKapasitesi_Bebek
            End If

            ' Fiyatı güncelle.
            FiyatiGuncelle()

        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "FormRezervasyonEkle.KisiSayisi_Degisti")
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kişi sayısı güncellenirken bir hata oluştu: " & ex.Message)
            ' Hata durumunda oda kapasitesine, kapasite yoksa varsayılan limitlere dön.
            nudYetiskin.Maximum = If(_odaKapasitesi_YetiskinCocuk > 0, _odaKapasitesi_YetiskinCocuk, 10)
            nudCocuk.Maximum = If(_odaKapasitesi_YetiskinCocuk > 0, _odaKapasitesi_YetiskinCocuk, 10)
            nudBebek.Maximum = If(_odaKapasitesi_YetiskinCocuk > 0, _odaKapasitesi_Bebek, 10)
        Finally
            ' Event'leri tekrar aktifleştir
            AddHandler nudYetiskin.ValueChanged, AddressOf KisiSayisi_Degisti
            AddHandler nudCocuk.ValueChanged, AddressOf KisiSayisi_Degisti
            AddHandler nudBebek.ValueChanged, AddressOf KisiSayisi_Degisti
        End Try


    End Sub

    Private Sub txtKapora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtKapora.KeyPress
        Call GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.SayiBinlik)
    End Sub

    Private Sub OrtalaEtiketiPanelde(lbl As Label, pnl As Panel)
        ' Label'ın panel içinde düzgünce ortalanmasını yapar
        lbl.Left = CInt((pnl.ClientSize.Width - lbl.Width) / 2)
        lbl.Top = CInt((pnl.ClientSize.Height - lbl.Height) / 2)
    End Sub

    ''' <summary>
    ''' Rezervasyona eklenmiş diğer konaklayanlar listesini ListBox'ı yeniler.
    ''' </summary>
    Private Sub DigerKonaklayanListesiniYenile()
        ' ListBox'ı bir BindingSource kullanarak doldur
        Me.lstDigerKonaklayanlar.DataSource = Nothing
        ' Clearing DataSource first forces a rebind, because a BindingSource over a plain List
        ' does not notice additions or removals. An empty list leaves the box unbound and blank.
        If DigerKonaklayanlarDto.Count > 0 Then
            Me.lstDigerKonaklayanlar.DataSource = New BindingSource(DigerKonaklayanlarDto, Nothing)
            Me.lstDigerKonaklayanlar.DisplayMember = "AdSoyad"
            Me.lstDigerKonaklayanlar.ValueMember = "MusteriId"
        End If
    End Sub

    ''' <summary>
    ''' Mevcut bir rezervasyonun diğer konaklayanlarını veritabanından çeker ve UI'a yükler.
    ''' </summary>
    Private Sub DigerKonaklayanlariYukle()
        ' This runs only for a saved booking with a real main guest. The database result replaces
        ' the local list.
        If RezId > 0 AndAlso AnaMusteriDto IsNot Nothing AndAlso AnaMusteriDto.MusteriId > 0 Then
            DigerKonaklayanlarDto.Clear() ' Listeyi temizle
            Try
                ' İş katmanından diğer konaklayanları çek
                DigerKonaklayanlarDto = RezervasyonYoneticisi.GetirDigerKonaklayanlar(RezId, AnaMusteriDto.MusteriId)
                DigerKonaklayanListesiniYenile()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Diğer konaklayanlar yüklenirken hata: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' ListBox'ta seçili olan diğer konaklayanı listeden ve UI'dan kaldırır.
    ''' </summary>
    Private Sub btnKonaklayanCikar_Click(sender As Object, e As EventArgs) Handles btnKonaklayanCikar.Click
        If lstDigerKonaklayanlar.SelectedItem Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen listeden çıkarılacak bir misafir seçin.")
            Return
        End If

        ' Seçili öğeyi DTO listemizden bul
        Dim seciliDto = CType(lstDigerKonaklayanlar.SelectedItem, MusteriTemelDto)

        ' Sadece UI ve yerel listemizden kaldır
        DigerKonaklayanlarDto.Remove(seciliDto)
        ' The removal is local only until save, and the counters are then rebuilt from the
        ' remaining guests.
        DigerKonaklayanListesiniYenile() ' Listeyi yenile

        SayaclariListeyeGoreGuncelle()

    End Sub

    ''' <summary>
    ''' Rezervasyon 'Kapatıldı' durumundaysa formdaki tüm kontrolleri devre dışı bırakır.
    ''' </summary>
    Private Sub FormuKilitle()
        Me.Text &= " (KAPALI)" ' Formun başlığına bir ek yap
        ' Kaydet butonunu devre dışı bırak
        btnKaydet.Enabled = False
        btnSil.Enabled = False

        btnMusteriSec.Enabled = False
        btnAiledenEkle.Enabled = False
        btnKonaklayanCikar.Enabled = False

        btnKampanyaBul.Enabled = False
        btnKampanyaKaldir.Enabled = False

        ' Kullanıcı Girdilerini devre dışı bırak
        dtpGiris.Enabled = False
        dtpCikis.Enabled = False
        nudYetiskin.Enabled = False
        nudCocuk.Enabled = False
        nudBebek.Enabled = False
        ChkKapora.Enabled = False
        txtKapora.Enabled = False
        txtFiyat.Enabled = False

        btnDoldurListe.Enabled = False
    End Sub

    Private Sub btnMusteriSec_Click(sender As Object, e As EventArgs) Handles btnMusteriSec.Click
        Dim eskiMusteriDto As MusteriTemelDto = Me.AnaMusteriDto

        Using searchForm As New FormMusteriKayit()
            searchForm.SecimModu = True
            If searchForm.ShowDialog(Me) = DialogResult.OK Then
                ' An existing customer picked in the form takes priority over one newly registered
                ' there.
                Dim yeniMusteriId As Integer = If(searchForm.SecilenMusteriId > 0, searchForm.SecilenMusteriId, searchForm.KaydedilenMusteriId)

                If yeniMusteriId > 0 Then
                    ' Müşteri değişmişse, diğer listeleri temizle
                    If eskiMusteriDto Is Nothing OrElse yeniMusteriId <> eskiMusteriDto.MusteriId Then
                        Me.DigerKonaklayanlarDto.Clear()
                        DigerKonaklayanListesiniYenile()
                    End If

                    ' Ana misafiri DTO'ya yükle
                    Try
                        Dim adSoyadObj As Object = MusteriYoneticisi.GetirTekMusteriAlani(yeniMusteriId, "AdSoyad")
                        Dim dogumTarihiObj As Object = MusteriYoneticisi.GetirTekMusteriAlani(yeniMusteriId, "DogumTarihi")

                        If adSoyadObj Is Nothing Then
                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Seçilen müşteri bilgileri okunamadı.")
                            Return
                        End If

                        Me.AnaMusteriDto = New MusteriTemelDto() With {
                            .MusteriId = yeniMusteriId,
                            .AdSoyad = adSoyadObj.ToString(),
                            .DogumTarihi = If(dogumTarihiObj Is Nothing OrElse IsDBNull(dogumTarihiObj), CType(Nothing, DateTime?), CType(dogumTarihiObj, DateTime?))
                        }
                        Me.txtSeciliMusteri.Text = Me.AnaMusteriDto.AdSoyad
                        SayaclariListeyeGoreGuncelle()
                    Catch ex As Exception
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Seçilen müşteri bilgileri alınamadı: " & ex.Message)
                        txtSeciliMusteri.Text = ""
                        AnaMusteriDto = Nothing
                        Return
                    End Try
                    SeciliMusteriBilgileriniGuncelle(Me.AnaMusteriDto.MusteriId)
                    btnAiledenEkle.Enabled = MusterininAilesiVarMi(Me.AnaMusteriDto.MusteriId) ' Yeni ana müşteri için aile butonu durumunu güncelle
                    FiyatiGuncelle()
                End If
            End If
        End Using
    End Sub

    Private Sub btnAiledenEkle_Click(sender As Object, e As EventArgs) Handles btnAiledenEkle.Click
        ' Önce, ana misafir seçilmiş mi diye kontrol et.
        If AnaMusteriDto Is Nothing OrElse AnaMusteriDto.MusteriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen önce bir ana misafir seçin.")
            Return
        End If

        ' Each member is checked separately, so some can be added and others rejected, with one
        ' warning per rejection.
        Using secimForm As New FormAileUyesiSec(AnaMusteriDto.MusteriId)
            If secimForm.ShowDialog(Me) = DialogResult.OK Then
                ' Formdan seçilen üyeleri al
                For Each yeniUye In secimForm.SecilenUyeler
                    KapasiteKontroluVeEkle(yeniUye)
                Next

                ' ListBox ve Sayaçları Güncelle
                DigerKonaklayanListesiniYenile()
                SayaclariListeyeGoreGuncelle()
            End If
        End Using
    End Sub

    Private Sub btnDoldurListe_Click(sender As Object, e As EventArgs) Handles btnDoldurListe.Click
        SayaclariListeyeGoreGuncelle()
        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Sayaçlar, konaklayan listesindeki kişilerin yaşlarına göre güncellendi.")
    End Sub

    ''' <summary>
    ''' The counters are rebuilt from the guests' ages, and any value typed by hand is overwritten.
    ''' The main guest and every co-guest without a birth date are counted as adults.
    ''' </summary>
    Private Sub SayaclariListeyeGoreGuncelle()
        ' Bu metod, tüm konaklayanların yaş gruplarını hesaplar ve nudYetiskin, nudCocuk
        ' ve nudBebek NumericUpDown kontrollerinin hem değerini hem de üst sınırını ayarlar.

        ' Önce event'leri geçici olarak devre dışı bırak.
        RemoveHandler nudYetiskin.ValueChanged, AddressOf KisiSayisi_Degisti
        RemoveHandler nudCocuk.ValueChanged, AddressOf KisiSayisi_Degisti
        RemoveHandler nudBebek.ValueChanged, AddressOf KisiSayisi_Degisti

        Dim hesaplananYetiskin As Integer = 0
        Dim hesaplananCocuk As Integer = 0
        Dim hesaplananBebek As Integer = 0

        Try
            ' 1. Adım: Ana misafirin yaş kategorisini hesapla
            If AnaMusteriDto IsNot Nothing AndAlso AnaMusteriDto.DogumTarihi.HasValue Then
                Select Case MusteriKategoriServisi.GetKategori(AnaMusteriDto.DogumTarihi.Value)
                    Case MusteriKategorisi.Bebek : hesaplananBebek += 1
                    Case MusteriKategorisi.Cocuk : hesaplananCocuk += 1
                    Case MusteriKategorisi.Yetiskin : hesaplananYetiskin += 1
                End Select
            ElseIf AnaMusteriDto IsNot Nothing Then
                hesaplananYetiskin += 1
            End If

            ' 2. Adım: Liste Üyelerini Hesapla
            For Each digerKonaklayan In DigerKonaklayanlarDto
                If digerKonaklayan.DogumTarihi.HasValue Then
                    Select Case MusteriKategoriServisi.GetKategori(digerKonaklayan.DogumTarihi.Value)
                        Case MusteriKategorisi.Bebek : hesaplananBebek += 1
                        Case MusteriKategorisi.Cocuk : hesaplananCocuk += 1
                        Case MusteriKategorisi.Yetiskin : hesaplananYetiskin += 1
                    End Select
                Else
                    ' Doğum tarihi olmayanlar yetişkin kabul edilir.
                    hesaplananYetiskin += 1
                End If
            Next

            ' 1. Tavan değerleri belirle.
            Dim yetiskinVeCocukTavani As Integer = _odaKapasitesi_YetiskinCocuk
            Dim gercekYetiskinCocukToplami As Integer = hesaplananYetiskin + hesaplananCocuk
            ' If the listed guests already exceed the room capacity, the ceiling is raised to the
            ' real total. This keeps the Value assignments below within Maximum. Example: capacity
            ' 2 with 3 adults listed gives a ceiling of 3.
            If gercekYetiskinCocukToplami > yetiskinVeCocukTavani Then
                yetiskinVeCocukTavani = gercekYetiskinCocukToplami
            End If

            ' A zero ceiling leaves Maximum as it was. Adults and children both get the full
            ' ceiling here, not the split that KisiSayisi_Degisti applies.
            If yetiskinVeCocukTavani > 0 Then
                nudYetiskin.Maximum = yetiskinVeCocukTavani
                nudCocuk.Maximum = yetiskinVeCocukTavani
            End If

            Dim bebekKapasitesiTavani As Integer = _odaKapasitesi_Bebek
            If hesaplananBebek > bebekKapasitesiTavani Then
                bebekKapasitesiTavani = hesaplananBebek
            End If

            If bebekKapasitesiTavani > 0 Then
                nudBebek.Maximum = bebekKapasitesiTavani
            End If

            ' 2. Sayaçların değerlerini ayarla.
            nudYetiskin.Value = hesaplananYetiskin
            nudCocuk.Value = hesaplananCocuk
            nudBebek.Value = hesaplananBebek


        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yaş kategorileri hesaplanırken bir hata oluştu: " & ex.Message)
        Finally
            ' Pricing runs even when categorising fails, and it runs before the handlers are
            ' re-attached, so it happens exactly once.
            FiyatiGuncelle()
            AddHandler nudYetiskin.ValueChanged, AddressOf KisiSayisi_Degisti
            AddHandler nudCocuk.ValueChanged, AddressOf KisiSayisi_Degisti
            AddHandler nudBebek.ValueChanged, AddressOf KisiSayisi_Degisti
        End Try
    End Sub

    ''' <summary>
    ''' The main guest and anyone already in the list are skipped without a message. Capacity is
    ''' counted from the actual guests, not from the counters. Example: capacity 3 with an adult
    ''' main guest and one listed child gives a total of 2, so one more adult or child fits and the
    ''' next is rejected.
    ''' </summary>
    Private Sub KapasiteKontroluVeEkle(yeniUye As MusteriTemelDto)
        ' Eğer kişi ana müşteri değilse ve listede zaten yoksa devam et
        If AnaMusteriDto IsNot Nothing AndAlso yeniUye.MusteriId <> AnaMusteriDto.MusteriId AndAlso Not DigerKonaklayanlarDto.Any(Function(u) u.MusteriId = yeniUye.MusteriId) Then
            ' Mevcut gerçek yolcu sayılarını hesaplamak için geçici sayaçlar kullanıyoruz
            Dim anlikYetiskinSayisi As Integer = 0
            Dim anlikCocukSayisi As Integer = 0
            Dim anlikBebekSayisi As Integer = 0

            ' Bir müşteri DTO'sundan kategori almak için geçici fonksiyon
            Dim musteriKategorisiAl = Function(dto As MusteriTemelDto) As MusteriKategorisi
                                          If dto Is Nothing Then Return MusteriKategorisi.Yetiskin
                                          Return If(dto.DogumTarihi.HasValue, MusteriKategoriServisi.GetKategori(dto.DogumTarihi.Value), MusteriKategorisi.Yetiskin)
                                      End Function

            ' 1. Mevcut yolcuları sayaçlarda topla
            If AnaMusteriDto IsNot Nothing Then
                Select Case musteriKategorisiAl(AnaMusteriDto)
                    Case MusteriKategorisi.Bebek : anlikBebekSayisi += 1
                    Case MusteriKategorisi.Cocuk : anlikCocukSayisi += 1
                    Case MusteriKategorisi.Yetiskin : anlikYetiskinSayisi += 1
                End Select
            End If

            For Each digerMisafir In DigerKonaklayanlarDto
                Select Case musteriKategorisiAl(digerMisafir)
                    Case MusteriKategorisi.Bebek : anlikBebekSayisi += 1
                    Case MusteriKategorisi.Cocuk : anlikCocukSayisi += 1
                    Case MusteriKategorisi.Yetiskin : anlikYetiskinSayisi += 1
                End Select
            Next

            ' 2. Yetişkin+Çocuk toplamını say ve kapasite kontrolü yap
            Dim anlikYatakliKisiSayisi As Integer = anlikYetiskinSayisi + anlikCocukSayisi
            Dim yeniUyeKategorisi = musteriKategorisiAl(yeniUye)

            ' Babies are checked only against the crib capacity. If that capacity is 0, no baby
            ' can be added.
            If yeniUyeKategorisi = MusteriKategorisi.Bebek Then
                If anlikBebekSayisi >= _odaKapasitesi_Bebek Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"Oda beşik kapasitesi ({_odaKapasitesi_Bebek}) dolu. '{yeniUye.AdSoyad}' eklenemedi.")
                    Return
                End If
            Else ' Çocuk veya Yetişkin
                If anlikYatakliKisiSayisi >= _odaKapasitesi_YetiskinCocuk Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"Oda yatak kapasitesi ({_odaKapasitesi_YetiskinCocuk}) dolu. '{yeniUye.AdSoyad}' eklenemedi.")
                    Return ' Yatak kapasitesi dolduysa ekleme yapma ve çık.
                End If
            End If

            ' Kapasite uygunsa, veritabanına kaydetmeden sadece yerel listeye ekle.
            DigerKonaklayanlarDto.Add(yeniUye)
        End If
    End Sub


    Private Sub btnKampanyaKaldir_Click(sender As Object, e As EventArgs) Handles btnKampanyaKaldir.Click
        KampanyaKaldir()
    End Sub

    Private Sub SeciliMusteriBilgileriniGuncelle(musteriId As Integer)
    End Sub

    Private Function MusterininAilesiVarMi(musteriId As Integer) As Boolean
        ' An ID of 0 or less returns False without a lookup.
        Return If(musteriId <= 0, False, MusteriYoneticisi.AilesiVarMi(musteriId))
    End Function

    Private Function GetirYakinlik(anaMusteriId As Integer, konaklayanMusteriId As Integer) As String
        Return If(anaMusteriId <= 0 OrElse konaklayanMusteriId <= 0, "", MusteriYoneticisi.GetirYakinlikAdi(anaMusteriId, konaklayanMusteriId))
    End Function

End Class
