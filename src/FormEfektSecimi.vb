Imports NAudio.Wave
Imports System.IO

''' <summary>
''' Dialog for choosing effects. The caller fills TumEfektler, MevcutSecimler and OzelEfektSozlugu
''' before it is shown, and reads SonSecimler, YeniEklenenYollar and SilinecekOzelEfektler after it
''' closes.
''' </summary>
Public Class FormEfektSecimi
    Public TumEfektler As List(Of String)
    Public MevcutSecimler As List(Of String)
    Public OzelEfektSozlugu As Dictionary(Of String, String)
    Public SonSecimler As New List(Of String)
    Public YeniEklenenYollar As New List(Of String)
    ' Kullanıcının silmek için işaretlediği efektler
    Public SilinecekOzelEfektler As New List(Of String)
    Private waveOutPreview As IWavePlayer
    Private suAnCalanEfektAdi As String = ""
    Private seciliEfektPanel As Panel = Nothing
    Private _emojiFont As Font
    ' EMOJİLERİN GÜZEL GÖRÜNMESİ İÇİN
    ''' <summary>
    ''' Form ilk yüklendiğinde çalışır, "kayıt defterini" okur.
    ''' </summary>
    Private Sub FormEfektSecimi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' --- İlk Açılış Kontrolü ---
        If TumEfektler Is Nothing Then
            ' With no effect list the form opens empty, and the emoji font is never created.
            Exit Sub
        End If

        ' EMOJİ FONTUNU OLUŞTUR
        ' Not: Font büyüklüğünü 9'dan 13'e çıkararak emojiyi panelde aşağı indiriyoruz.
        _emojiFont = New Font("Segoe UI Emoji", 13, FontStyle.Regular)

        ' 1. Panelin içini temizle
        flpEfektListesi.Controls.Clear()

        ' --- Alfabetik Sıralama ---
        ' 2. "Kayıt Defterini" (TumEfektler listesini) A-Z sırala.
        For Each efektAdi As String In TumEfektler.OrderBy(Function(x) x)

            ' 3. Excel'e o satırı ekle (Fonksiyonu çağır)
            EfektPaneliOlustur(efektAdi)
        Next

        ' Akıllı İpuçlarını Yükle
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    ''' <summary>
    ''' Akıllı İpuçlarını Yükler ve Uygular
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 Is Nothing Then
            Return ' Güvenlik kontrolü
        End If

        ' Etiketi biçimlendirilmiş (HTML) metinleri işleyecek şekilde ayarla
        Guna2HtmlToolTip1.AllowLinksHandling = True

        ' İpucunun yanındaki "i" ikonunu göster
        Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

        ' ToolTip'i forma uygula
        ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)

    End Sub

    ''' <summary>
    ''' Excel tablosuna yeni bir satır ekler (Checkbox, Dinle ve Etiket).
    ''' </summary>
    Private Sub EfektPaneliOlustur(efektAdi As String)
        Dim yeniSatirPanel As New Panel()
        ' With the list's 438 px width, each row is 413 px wide.
        yeniSatirPanel.Width = flpEfektListesi.Width - 25
        yeniSatirPanel.Height = 40
        yeniSatirPanel.Margin = New Padding(5)
        ' The row Tag holds the effect name, which is the key used for OzelEfektSozlugu and for
        ' deletion.
        yeniSatirPanel.Tag = efektAdi

        ' 1. Checkbox'ı oluştur (Sol Sütun)
        Dim chk As New CheckBox()
        chk.Text = ""
        chk.Dock = DockStyle.Left
        chk.Width = 40
        ' The checkbox Tag is what btnTamam_Click collects into SonSecimler.
        chk.Tag = efektAdi
        ' Checkbox İpucunu Ayarla
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.SetToolTip(chk, "<b>Seçim</b><br/>Bu efekti panele eklemek için işaretleyin.")
        End If

        ' Eğer bu efekt daha önceden kaydedilmişse (Ayarlardan geliyorsa) işaretli başlat.
        If MevcutSecimler.Contains(efektAdi) Then
            chk.Checked = True
        End If

        ' 2. Dinle Butonunu oluştur (Sağ Sütun)
        Dim btnDinle As New Button()
        btnDinle.Text = "🔊"
        btnDinle.Dock = DockStyle.Right
        btnDinle.Width = 40
        btnDinle.Tag = efektAdi
        ' EMOJİ FONTUNU UYGULA
        btnDinle.Font = _emojiFont
        btnDinle.ForeColor = Color.RoyalBlue
        ' Dinle Butonu İpucunu Ayarla
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.SetToolTip(btnDinle, "<b>Önizleme</b><br/>Sesi dinlemek veya durdurmak için tıklayın.")
        End If

        ' 3. Etiketi (Label) oluştur (Orta Sütun Dolduran)
        Dim lblEfektAdi As New Label()
        lblEfektAdi.Text = efektAdi
        lblEfektAdi.Dock = DockStyle.Fill
        lblEfektAdi.TextAlign = ContentAlignment.MiddleLeft

        ' Özel efektleri görsel olarak belirginleştir
        If OzelEfektSozlugu.ContainsKey(efektAdi) Then
            ' These colours must stay in step with the reset loop in EfektPanel_Click.
            yeniSatirPanel.BackColor = Color.FromArgb(45, 45, 48)
            lblEfektAdi.ForeColor = Color.Orange
            chk.ForeColor = Color.Orange
        Else
            yeniSatirPanel.BackColor = SystemColors.Control
            lblEfektAdi.ForeColor = SystemColors.ControlText
        End If

        ' 4. Seçim için tıklama olaylarını atama
        AddHandler yeniSatirPanel.Click, AddressOf EfektPanel_Click
        AddHandler lblEfektAdi.Click, AddressOf EfektPanel_Click
        AddHandler btnDinle.Click, AddressOf DinleButton_Click

        ' 5. Kontrolleri sayfaya ekle
        yeniSatirPanel.Controls.Add(lblEfektAdi)
        yeniSatirPanel.Controls.Add(chk)
        yeniSatirPanel.Controls.Add(btnDinle)

        flpEfektListesi.Controls.Add(yeniSatirPanel)
    End Sub

    ''' <summary>
    ''' Genel panel veya içindeki etiket tıklandığında çalışır (Seçim yapmak için)
    ''' </summary>
    Private Sub EfektPanel_Click(sender As Object, e As EventArgs)
        Dim clickedControl = CType(sender, Control)
        Dim clickedPanel As Panel

        If TypeOf clickedControl Is Panel Then
            clickedPanel = CType(clickedControl, Panel)
        Else
            ' Only the row panel and its label have this handler, so any other sender is the label
            ' and its parent is the row.
            clickedPanel = CType(clickedControl.Parent, Panel)
        End If

        Dim efektAdi As String = clickedPanel.Tag.ToString()

        ' Önceki seçimi sıfırla
        For Each satirPanel As Panel In flpEfektListesi.Controls
            If OzelEfektSozlugu.ContainsKey(satirPanel.Tag.ToString()) Then
                satirPanel.BackColor = Color.FromArgb(45, 45, 48) ' Koyu gri (Normal)
            Else
                satirPanel.BackColor = SystemColors.Control ' Sistem varsayılanı
            End If
        Next

        ' Yeni seçimi işaretle
        seciliEfektPanel = clickedPanel

        seciliEfektPanel.BackColor = SystemColors.Highlight ' Vurgu rengi

        ' Sil butonunu, seçili olanın özel olup olmadığına göre güncelle
        btnEfektSil.Enabled = OzelEfektSozlugu.ContainsKey(efektAdi)
    End Sub

    ''' <summary>
    ''' Seçili olan özel efekti silme işlemini yapar.
    ''' </summary>
    Private Sub btnEfektSil_Click(sender As Object, e As EventArgs) Handles btnEfektSil.Click
        If seciliEfektPanel Is Nothing Then
            Return
        End If

        Dim efektAdi As String = seciliEfektPanel.Tag.ToString()

        ' Kullanıcıya onay sor
        If MesajModulu.GosterOnayMesaji($"'{efektAdi}' isimli özel efekti kalıcı olarak silmek istediğinizden emin misiniz?",
                                       "Efekt Silme Onayı",
                                       MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
            ' 1. Silinecekler listesine ekle
            SilinecekOzelEfektler.Add(efektAdi)

            ' 2. OzelEfektSozlugu'ndan kaldır
            OzelEfektSozlugu.Remove(efektAdi)

            ' 3. Arayüzden kaldır
            flpEfektListesi.Controls.Remove(seciliEfektPanel)
            ' Cleared so a second click on Sil returns early.
            seciliEfektPanel = Nothing
            btnEfektSil.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Özel efekt yollarını kontrol eder ve günceller.
    ''' </summary>
    Private Sub OzelEfektYollariniKontrolEtVeGuncelle()
        ' Ayarlarda hiç özel efekt yolu kayıtlı değilse, işlem yapmaya gerek yok.
        If My.Settings.OzelEfektYollari Is Nothing OrElse My.Settings.OzelEfektYollari.Count = 0 Then
            Return
        End If

        ' Ayarlanmış ilk "fiziksel" dosya yolunu al.
        Dim ilkKayitliYol As String = My.Settings.OzelEfektYollari(0)
        ' Only the first stored path's folder is checked. All custom effects are assumed to share
        ' that one folder.
        Dim olasiKlasorYolu As String = System.IO.Path.GetDirectoryName(ilkKayitliYol)

        ' Eğer bu klasör yolu artık diskte yoksa (klasör adı değişmişse vb.)
        If Not System.IO.Directory.Exists(olasiKlasorYolu) Then

            Dim sb As New System.Text.StringBuilder()
            sb.AppendLine("Kaydedilmiş özel efektler klasörü bulunamadı.")
            sb.AppendLine() ' Boş satır
            sb.AppendLine($"Beklenen konum: {olasiKlasorYolu}")
            sb.AppendLine() ' Boş satır
            sb.Append("Klasörün yeni yerini göstermek ister misiniz?")

            ' Modern onay mesaj kutusu
            Dim cevap = MesajModulu.GosterOnayMesaji(sb.ToString(), "Efekt Klasörü Bulunamadı", MesajModulu.MesajTipi.Onay)


            If cevap = DialogResult.Yes Then
                Using fbd As New FolderBrowserDialog()
                    fbd.Description = "Lütfen özel efektlerin bulunduğu yeni klasörü seçin..."

                    If fbd.ShowDialog() = DialogResult.OK Then
                        Dim yeniKlasorYolu As String = fbd.SelectedPath

                        ' Tüm yolları eski dosya adı ile yeni klasör yoluyla birleştir.
                        Dim guncellenmisYollar As New System.Collections.Specialized.StringCollection()
                        ' Each stored path keeps its file name under the chosen folder. For
                        ' example, C:\A\gong.mp3 becomes D:\B\gong.mp3 when D:\B is picked.
                        For Each eskiYol As String In My.Settings.OzelEfektYollari
                            Dim dosyaAdi As String = System.IO.Path.GetFileName(eskiYol)
                            Dim yeniYol As String = System.IO.Path.Combine(yeniKlasorYolu, dosyaAdi)
                            guncellenmisYollar.Add(yeniYol)
                        Next

                        ' Ayarı yeni yollarla değiştir ve kaydet.
                        My.Settings.OzelEfektYollari = guncellenmisYollar
                        ' Saved immediately, independent of the Tamam button.
                        My.Settings.Save()

                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Efekt yolları başarıyla güncellendi.")
                    End If
                End Using
            End If

        End If
    End Sub

    ''' <summary>
    ''' Akıllı çoklu dosya ekleme butonu fonksiyonu.
    ''' </summary>
    Private Sub btnOzelEfektEkle_Click(sender As Object, e As EventArgs) Handles btnOzelEfektEkle.Click
        Using ofd As New OpenFileDialog()
            ofd.Title = "Özel Ses Efektleri Seçin"
            ofd.Filter = "Ses Dosyaları (*.mp3;*.wav)|*.mp3;*.wav"
            ofd.Multiselect = True

            If ofd.ShowDialog() = DialogResult.OK Then
                For Each yeniDosyaYolu As String In ofd.FileNames
                    ' The effect name is the file name without extension, so gong.mp3 and gong.wav
                    ' collide. A second file with the same name in one selection is rejected as a
                    ' duplicate.
                    Dim dosyaAdi As String = Path.GetFileNameWithoutExtension(yeniDosyaYolu)

                    ' Akıllı Kontrol
                    If Not OzelEfektSozlugu.ContainsKey(dosyaAdi) AndAlso Not TumEfektler.Contains(dosyaAdi) Then

                        ' 1. Yeni eklenenler listesine geçici olarak yolu ekle (Kullanıcı Kaydet'e basınca işlem yapılacak)
                        YeniEklenenYollar.Add(yeniDosyaYolu)

                        ' 2. Yeni efekti geçici kayıt defterine (sözlük) ekle
                        OzelEfektSozlugu.Add(dosyaAdi, yeniDosyaYolu)

                        ' 3. Arayüzde yeni efekt satırını oluştur
                        EfektPaneliOlustur(dosyaAdi)

                    Else
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"'{dosyaAdi}' isminde bir efekt zaten mevcut. Lütfen farklı bir isimde dosya seçin.")
                    End If
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Dinle/Durdur butonuna basıldığında çalışır.
    ''' </summary>
    Private Sub DinleButton_Click(sender As Object, e As EventArgs)
        Dim btn As Button = CType(sender, Button)
        Dim efektAdi As String = btn.Tag.ToString()

        Dim wasPlaying As Boolean = False
        If waveOutPreview IsNot Nothing AndAlso waveOutPreview.PlaybackState = PlaybackState.Playing Then

            For Each satir As Panel In flpEfektListesi.Controls
                For Each control As Control In satir.Controls
                    ' The button text doubles as the play state: "⏹️" marks a playing row and "🔊"
                    ' an idle one, so both glyphs must match wherever they are set.
                    If TypeOf control Is Button AndAlso CType(control, Button).Text = "⏹️" Then
                        CType(control, Button).Text = "🔊"
                    End If
                Next
            Next

            waveOutPreview.Stop()

            ' Clicking the row that is already playing only stops it; clicking any other row stops
            ' the current preview and starts the new one.
            If suAnCalanEfektAdi = efektAdi Then wasPlaying = True
        End If

        If Not wasPlaying Then
            Try
                suAnCalanEfektAdi = efektAdi ' Dinlemeyi başlatan efektin adını kaydet.

                ' Each preview's reader is captured by its own stopped handler, so stopping one
                ' preview releases only that preview's file or stream.
                Dim dosyaOkuyucu As WaveStream = Nothing

                ' 1. Önce bu efektin özel efekt olarak kayıtlı bir yolu var mı diye kontrol et.
                If OzelEfektSozlugu.ContainsKey(efektAdi) Then

                    Dim aktifFizikselYol As String = String.Empty
                    Dim kayitliYol As String = OzelEfektSozlugu(efektAdi)

                    ' a) Önce geçici hafızayı kontrol et (En hızlı yol)
                    If File.Exists(kayitliYol) Then
                        aktifFizikselYol = kayitliYol

                    Else
                        ' b) Geçici hafızada yoksa, 'OzelEfektler' standart klasörüne bak (Kaydedilmiş olabilir)
                        Dim standartKlasor As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Sollavio", "OzelEfektler")
                        Dim sadeceDosyaAdi As String = System.IO.Path.GetFileName(kayitliYol)
                        Dim kaliciYol As String = System.IO.Path.Combine(standartKlasor, sadeceDosyaAdi)

                        If File.Exists(kaliciYol) Then
                            aktifFizikselYol = kaliciYol
                        End If
                    End If

                    ' c) KONTROL: Eğer yol bulunduysa oynat.
                    If String.IsNullOrEmpty(aktifFizikselYol) Then
                        ' Thrown so the catch below shows the message and resets the button.
                        Throw New FileNotFoundException($"Özel efekt dosyası ('{Path.GetFileName(kayitliYol)}') hiçbir konumda bulunamadı.")
                    End If

                    dosyaOkuyucu = New AudioFileReader(aktifFizikselYol)

                Else
                    ' Standart efektler (MP3/byte[]) kaynaklardan okunur.
                    Dim resourceData = CType(New System.Resources.ResourceManager("Sollavio.Resource1", GetType(FormMuzikCalar).Assembly).GetObject(efektAdi), Byte())
                    Dim mp3Stream As New MemoryStream(resourceData)
                    dosyaOkuyucu = New Mp3FileReader(mp3Stream)

                End If


                ' Yeni motoru oluştur
                waveOutPreview = New WaveOutEvent()

                ' "Oynatma Durduruldu" sinyali (event) için kural:
                AddHandler waveOutPreview.PlaybackStopped, Sub(s, a)

                                                               ' Motor durdu.
                                                               ' Durumu güncelle.
                                                               If s Is waveOutPreview Then suAnCalanEfektAdi = ""

                                                               ' Kaynaklardaki dosya kilidini kaldır.
                                                               dosyaOkuyucu?.Dispose()
                                                               ' Disposes the sender rather than the waveOutPreview
                                                               ' field, because by the time this runs the field may
                                                               ' already hold a newer player started by another
                                                               ' click.
                                                               CType(s, IWavePlayer)?.Dispose()

                                                               ' Arayüz thread'ini güvenli şekilde çağırarak buton ikonunu sıfırla.
                                                               If btn.IsHandleCreated AndAlso Not btn.IsDisposed Then
                                                                   ' Invoke marshals the text change to the UI thread.
                                                                   ' The check skips it once the form and its buttons
                                                                   ' are gone.
                                                                   btn.Invoke(Sub() btn.Text = "🔊")
                                                               End If
                                                           End Sub


                waveOutPreview.Init(dosyaOkuyucu)
                waveOutPreview.Play()

                ' Sadece bu butonun ikonunu değiştirir.
                btn.Text = "⏹️"

            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Efekt önizlemesi çalınamadı: {ex.Message}")

                suAnCalanEfektAdi = ""
                btn.Text = "🔊"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Formdaki "Tamam" (Kaydet) butonu.
    ''' </summary>
    Private Sub btnTamam_Click(sender As Object, e As EventArgs) Handles btnTamam.Click
        ' Cleared so a rejected attempt with more than 10 does not leave duplicates behind.
        SonSecimler.Clear()
        For Each satirPanel As Panel In flpEfektListesi.Controls
            For Each control As Control In satirPanel.Controls
                If TypeOf control Is CheckBox AndAlso CType(control, CheckBox).Checked Then
                    SonSecimler.Add(CType(control, CheckBox).Tag.ToString())
                End If
            Next
        Next

        ' The form stays open with the checks intact until 10 or fewer remain.
        If SonSecimler.Count > 10 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "En fazla 10 adet efekt seçebilirsiniz.")
            Return ' Formun kapanmasını engelle
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form kapanırken ses motorunu durdurur.
    ''' </summary>
    Private Sub FormEfektSecimi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only stops playback here. Disposal happens in the stopped handler and in Dispose.
        If waveOutPreview IsNot Nothing Then
            waveOutPreview.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Kaydedilmiş tüm özel efektleri silme işlemini yapar.
    ''' </summary>
    Private Sub btnTumOzelEfectleriSil_Click(sender As Object, e As EventArgs) Handles btnTumOzelEfectleriSil.Click

        ' 1. Silinecek hiç özel efekt yoksa uyar
        If OzelEfektSozlugu Is Nothing OrElse OzelEfektSozlugu.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Listeden kaldırılacak özel efekt bulunmamaktadır.")
            Return
        End If

        ' 2. Onay kutusu göster
        Dim cevap As DialogResult = MesajModulu.GosterOnayMesaji("Eklediğiniz tüm özel efektler kalıcı olarak listeden kaldırılacaktır." & vbCrLf & vbCrLf &
                                                                 "Bu işlem geri alınamaz. Devam etmek istediğinizden emin misiniz?",
                                                                 "Tüm Özel Efektleri Sil",
                                                                 MesajModulu.MesajTipi.Onay)

        If cevap = DialogResult.Yes Then
            Try
                ' 3. Silinecekler listesine ekle (kaydet butonuna basınca silinecek)
                SilinecekOzelEfektler.AddRange(OzelEfektSozlugu.Keys)

                ' 4. Ekranda kaldırılacak panelleri bul
                Dim kaldirilacakPanelleri As New List(Of Panel)
                ' Panels are collected first and removed afterwards, because removing from
                ' Controls while enumerating it changes the collection.
                For Each pnl As Panel In flpEfektListesi.Controls.OfType(Of Panel)()
                    Dim etiket As String = pnl.Tag.ToString()
                    If OzelEfektSozlugu.ContainsKey(etiket) Then
                        kaldirilacakPanelleri.Add(pnl)
                    End If
                Next

                ' 5. Panelleri ekrandan kaldır
                For Each kaldirilacakPanel As Panel In kaldirilacakPanelleri
                    flpEfektListesi.Controls.Remove(kaldirilacakPanel)
                Next

                ' 6. Geçici kayıt defterini temizle
                OzelEfektSozlugu.Clear()

                ' 7. UI (Kullanıcı Arayüzü) butonlarını sıfırla
                seciliEfektPanel = Nothing
                btnEfektSil.Enabled = False

                ' 8. Bilgi ver
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Tüm özel efektler listeden kaldırıldı. Değişiklikleri kaydetmek için 'Tamam' butonuna tıklayın.")

            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Efektler silinirken bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

End Class
