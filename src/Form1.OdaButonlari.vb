' Drives the room cards in FlowLayoutPanel1 and the windows opened from them. Each card is a
' Guna2GradientButton named "ButtonOda" plus the room id, and its Tag holds an OdaDurumMeta. Room
' changes from the room form and reservation moves from the calendar are turned into single-card
' refreshes. A refresh re-runs OdaDurumAnalizcisi for today and passes a new meta to
' CreateOrUpdateRoomCard. Clicking a card marks it in aktifButon and opens a folio window, or
' reuses the one held in acikFolioFormu. A timer blinks cards whose guests are expected to arrive,
' and the day summary collects a list of icon and message pairs and hands it to a tool form.
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Çekirdek Form Yönetimi ve Timer Mantığı"

#End Region

#Region "Tek Kart Yenileme ve Takvimden Gelen Olaylar"


    ''' <summary>
    ''' Refreshes one card in place. It analyses the room for today, finds its button by name and
    ''' rebuilds the meta. Ids of zero or less are ignored. If no button exists or the analysis
    ''' returns Nothing, nothing changes, so this method never creates a missing card.
    ''' </summary>
    Private Sub SadeceBirKartiGuncelle(odaId As Integer)
        If odaId <= 0 Then Exit Sub

        ' Veritabanından sadece bu odanın güncel durumunu al.
        ' Bu metot zaten var ve oda oluştururken de kullanılıyor.
        Dim analizci As New OdaDurumAnalizcisi()
        Dim durumDetaylari = analizci.AnalizEt(odaId, Date.Today)

        ' Arayüzde bu odanın butonunu bul (FindOdaButton metodunu kullanıyor).
        Dim butonToUpdate = FindOdaButton(odaId)

        ' Eğer buton bulunduysa ve veritabanından veri geldiyse, kartı yenile.
        ' Bu pozisyonu korur ve mevcut kartın üzerine yazar.
        If butonToUpdate IsNot Nothing AndAlso durumDetaylari IsNot Nothing Then
            ' OdaNo and OdaAdi are read late-bound from the existing Tag, not from the database.
            ' Every other field comes from the fresh analysis.
            Dim yeniMeta As New OdaDurumMeta() With {
                .OdaId = odaId,
                .OdaNo = CStr(butonToUpdate.Tag.OdaNo),
                .OdaAdi = CStr(butonToUpdate.Tag.OdaAdi),
                .Durum = durumDetaylari.AnaDurum,
                .MusteriAdi = durumDetaylari.MusteriAdi,
                .CikisTarihi = durumDetaylari.CikisTarihi,
                .CheckInYapildi = durumDetaylari.CheckInYapildi,
                .GirisTarihi = durumDetaylari.GirisTarihi,
                .RezId = durumDetaylari.RezId,
                .YetiskinSayisi = durumDetaylari.YetiskinSayisi,
                .CocukSayisi = durumDetaylari.CocukSayisi,
                .BebekSayisi = durumDetaylari.BebekSayisi
            }

            ' Bu metot, butondaki görsel ve yazıyı
            ' yenileyip, sırasını korur. Bu çağrı tüm işi yapıyor.
            CreateOrUpdateRoomCard(yeniMeta)
        End If
    End Sub

    Private Sub BtnMesaj_Click(sender As Object, e As EventArgs)
        GununOzetiVeHatirlatmalariGoster()
    End Sub

    ''' <summary>
    ''' Using disposes the modal report form once ShowDialog returns.
    ''' </summary>
    Private Sub BtnRaporlama_Click(sender As Object, e As EventArgs)
        Using raporForm As New FormRaporlama()
            raporForm.ShowDialog()
        End Using
    End Sub

    Public Sub OdaPaneliniYenile()

    End Sub

#End Region

#Region "Buton Tıklama Olayı"

    ''' <summary>
    ''' Each tick flips isTimerToggled. Cards whose meta is GirisBekleniyor therefore alternate
    ''' between White and MediumOrchid, and all other cards keep their colours. The typed loop
    ''' variable assumes every control in the panel is a Guna2GradientButton.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        isTimerToggled = Not isTimerToggled
        For Each btn As Guna.UI2.WinForms.Guna2GradientButton In FlowLayoutPanel1.Controls
            If TypeOf btn.Tag Is OdaDurumMeta AndAlso CType(btn.Tag, OdaDurumMeta).Durum = OdaDurumu.GirisBekleniyor Then
                ' Sadece randevusu olan girişleri yanıp söndür
                If isTimerToggled Then
                    btn.FillColor = Color.White ' Parlak renklere geç
                Else
                    btn.FillColor = Color.MediumOrchid
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the day's message list in a fixed order. It starts with the welcome, then unchecked
    ''' arrivals and same-day turnover rooms with cleaning notes. Next come plain departures, rooms
    ''' already waiting for cleaning and checked-in arrivals. Empty rooms and one campaign tip come
    ''' last. A Nothing report shows an error and no summary form is created.
    ''' </summary>
    Private Sub GununOzetiVeHatirlatmalariGoster()

        ' Verileri veritabanından çekiyoruz
        Dim gunlukRapor As GununOzetiRaporu = RaporRepository.GetirGununOzeti(Date.Today)

        If gunlukRapor Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Günlük özet verileri alınırken bir hata oluştu.")
            Exit Sub
        End If

        ' --- MESAJLARI HAZIRLA ---
        ' Gösterilebilecek tüm mesajları özet formunun listesinde toplayacağız
        Dim ozetFormu As New FrmGunOzeti()

        ' 1. Karşılama Mesajı (Her zaman en başta)
        Dim karsilamaMesaji As String = KarsilamaMesajlari.RastgeleMesajGetir()
        ozetFormu.GununMesajlari.Add((My.Resources.emoji, karsilamaMesaji))

        ' 2. Check-in Yapılmamış Girişler
        Dim checkInYapilmayanlar As List(Of GunlukAksiyon) = gunlukRapor.Girisler.Where(Function(g) Not g.CheckInYapildi).ToList()
        ' This list is taken from all arrivals, so an arrival in a turnover room can also appear
        ' later in the turnover messages.
        If checkInYapilmayanlar.Any Then
            ozetFormu.GununMesajlari.Add((My.Resources.alarm, "DİKKAT: Check-in yapılması gereken misafirler var!"))
            For Each giris In checkInYapilmayanlar
                ozetFormu.GununMesajlari.Add((My.Resources.otelGiris, $"Bugün, {giris.OdaNumarasi} Nolu '{giris.OdaAdi}' → odasına {giris.MusteriAdi} giriş yapacak.Check-in yapmayı unutmayınız."))
            Next
        End If

        ' 1. Önce Çıkış yapacak odaların listesini ve ID'lerini alalım.
        Dim tumCikislar = gunlukRapor.Cikislar
        ' The HashSet gives fast room-id lookups, and several departures from one room collapse
        ' into one id.
        Dim cikisYapilacakOdaIdleri As New HashSet(Of Integer)(tumCikislar.Select(Function(c) c.OdaId))

        ' 2. Giriş yapacak misafiri olan odaları, çıkış yapacak odalarla karşılaştırıp filtreleyelim.
        Dim ortakCikisGirisOdaIslemleri = gunlukRapor.Girisler.Where(Function(g) cikisYapilacakOdaIdleri.Contains(g.OdaId)).ToList()

        ' 4. Bu odalar için özel mesajları oluşturalım.
        If ortakCikisGirisOdaIslemleri.Any() Then
            For Each odaIslemi In ortakCikisGirisOdaIslemleri
                ' Önce çıkış listesinden bu odadaki çıkışı bulalım.
                Dim ilgiliCikis = tumCikislar.FirstOrDefault(Function(c) c.OdaId = odaIslemi.OdaId)
                Dim cikisYapanMusteri As String = If(ilgiliCikis IsNot Nothing, ilgiliCikis.MusteriAdi, "Bilinmeyen")

                ' 'Bugün, X numaralı 'ODA ADI' odasından → [çıkan müşteri] çıkacak, [giren müşteri] girecek.'
                Dim karmaMesaj = $"Bugün {odaIslemi.OdaNumarasi} numaralı '{odaIslemi.OdaAdi}' adlı odadan → {cikisYapanMusteri} çıkacak, {odaIslemi.MusteriAdi} girecek."
                ' Each turnover room adds two messages: the leave and arrive line, then a cleaning
                ' line.
                ozetFormu.GununMesajlari.Add((My.Resources.OtelGirisCikis, karmaMesaj))

                ' Bu odalar temizlenmeli
                Dim temizlikMesaji = $" Bugün {odaIslemi.OdaNumarasi} Nolu oda '{odaIslemi.OdaAdi}' odasına hem giriş hem çıkış var  🧹 Oda temizliği ve bakımı yapılmalı."
                ozetFormu.GununMesajlari.Add((My.Resources.TemizlikGif, temizlikMesaji))
            Next
        End If

        ' 5. İçinde bir giriş olmayan, ama çıkış yapan odalar varsa onları ayrıca ele alalım.
        Dim saf_cikislar = tumCikislar.Where(Function(c) Not ortakCikisGirisOdaIslemleri.Any(Function(g) g.OdaId = c.OdaId)).ToList()

        For Each cikisYapanOda In saf_cikislar
            ozetFormu.GununMesajlari.Add((My.Resources.OtelCikis, $"Bugün, {cikisYapanOda.OdaNumarasi} Nolu '{cikisYapanOda.OdaAdi}' odasından → {cikisYapanOda.MusteriAdi} çıkış yapacak.Çıkış sonrası rezervasyonu kapatmayı unutmayınız."))
            ozetFormu.GununMesajlari.Add((My.Resources.TemizlikGif, $"Bugün, {cikisYapanOda.OdaNumarasi} Nolu '{cikisYapanOda.OdaAdi}' odası boşalıyor.🧹 Oda temizliği ve bakımı yapmayı unutmayınız."))
        Next

        ' Rooms from TemizlikBekleyenler are listed separately from today's departures, one
        ' cleaning message each.
        If gunlukRapor.TemizlikBekleyenler.Any Then

            ' SORGUDAN ELDE EDİLEN temizlik bekleyen odalar listesini dolaş.
            ' Listenin her bir item'ı bir "giris" nesnesidir.
            For Each giris In gunlukRapor.TemizlikBekleyenler

                ' Mesaj formatını kullanarak ekrana basılacak mesajı oluştur.
                ' Gerekli tüm bilgiler "giris" nesnesinin içinden geliyor.
                ozetFormu.GununMesajlari.Add((My.Resources.TemizlikGif, $"Temizlik Bekliyor: {giris.OdaNumarasi} Nolu '{giris.OdaAdi}' odası boşaltıldı. 🧹 Oda temizliği ve bakımı yapmayı unutmayınız."))

            Next

        End If

        ' 3. Gün Boyu Odada Kalacak Misafirler
        Dim checkInYapanGirisler = gunlukRapor.Girisler.Except(ortakCikisGirisOdaIslemleri).Where(Function(g) g.CheckInYapildi).ToList()

        For Each misafir In checkInYapanGirisler
            ozetFormu.GununMesajlari.Add((My.Resources.otelGiris,
                             $"Bugün, {misafir.OdaNumarasi} Nolu '{misafir.OdaAdi}' → odasına {misafir.MusteriAdi} giriş yaptı."))
        Next

        ' 5. Boş Oda Bilgisi ve Mesajı
        ' Önce gunlukRapor içindeki "BosOdaListesi"nin boş olup olmadığını kontrol et, eğer boş değilse aşağıdakileri yap:
        If gunlukRapor.BosOdaListesi.Any Then

            ' 5.1 (KALIP) Önce sayıyı yazdırıyoruz.
            ozetFormu.GununMesajlari.Add((My.Resources.bungalow, $"Bugün toplam {gunlukRapor.BosOdaListesi.Count} oda boş."))

            ' 5.2 Sonra 'For Each' döngüsü başlıyor. 'gunlukRapor.BosOdaListesi' listesini dolaşıyor.
            ' Listenin her bir item'ı (parçası) 'bosOda' adını alıyor.
            For Each bosOda In gunlukRapor.BosOdaListesi

                ' 5.3 Her döngü turunda, tek bir 'bosOda' için bir mesaj oluşturuluyor.
                ' Mesaja 'bosOda' değişkeninin içindeki bilgiler ekleniyor.
                ozetFormu.GununMesajlari.Add((My.Resources.bungalow, $"{bosOda.Item1} '{bosOda.Item2}' boş durumda."))

            Next ' Döngü burada biter, ta ki 'bosOdaListesi'ndeki tüm odalar bitene kadar.

            ' 6. Kampanya Önerileri ve Sosyal Medya Tavsiyeleri (Rastgele Birini Seçer)
            Dim kampanyaTavsiyeleriListesi As New List(Of String) From {
            "Bugün boş kalan odalarınız var. Sosyal medyada paylaşım yapabilir veya son dakika indirimi sunarak yeni misafirler kazanabilirsiniz...",
            "Odalarınız boş kalmasın! Sosyal medyada paylaşım yapın veya özel indirim tanımlayarak yeni misafirleri çekin.",
            "Hafta sonu yaklaşırken doluluk oranınızı artırın. Instagram’da hikaye paylaşın ve takipçilerinize özel fırsatlar sunun.",
            "Son dakika fırsatlarıyla müşteri çekin! ‘Bugün rezervasyon yapanlara %20 indirim’ gibi kampanyalar uygulayın.",
            "Boş odalarınızı iş seyahatine çıkanlara pazarlayın. LinkedIn veya Google Ads üzerinden kısa süreli konaklamalara odaklanın.",
            "Sadık müşterilerinize özel e-posta gönderin. Tekrar konaklamaları için bonus puan veya ekstra indirim teklif edin.",
            "Yakın çevredeki etkinlikleri (konser, festival, fuar) takip edin. Bu tarihlerde kampanyalar oluşturarak yeni misafirler çekin.",
            "Hafta içi doluluğu artırmak için '3 gece kal, 2 gece öde' kampanyası düzenleyin.",
            "Uzun süreli konaklamalara özel fiyat verin. Çalışanlar ve öğrenciler için aylık paketler sunabilirsiniz.",
            "Sosyal medyada çekiliş düzenleyin. Küçük bir ödül ile etkileşiminizi artırıp daha fazla kişiye ulaşabilirsiniz.",
            "Yaz tatili için erken rezervasyon kampanyası başlatın. ‘Şimdi ayırt, %25 indirim kazan’ mesajıyla dikkat çekin.",
            "Kış sezonunda sıcak içecek ve şömine keyfi gibi otelinizin avantajlarını öne çıkarın.",
            "Bayram tatilleri öncesi kampanya yaparak aileleri hedefleyin. Çocuklu ailelere özel paketler hazırlayın.",
            "Yılbaşı için özel gala programınızı duyurun. ‘Konaklamalı yılbaşı paketi’ ile müşterilerin ilgisini çekin.",
            "Balayı çiftlerine özel romantik oda süslemeleri ve indirimler sunun.",
            "Spor etkinlikleri (maraton, futbol maçı) dönemlerinde yakınınızdaki stadyum veya etkinlik alanına vurgu yapın.",
            "Yerel restoran ve işletmelerle işbirliği yapın. Misafirlere konaklama + indirimli yemek paketi sunun.",
            "Google yorumları için misafirlerinizi teşvik edin. Yorum yazanlara sonraki konaklamada indirim teklif edin.",
            "Hafta ortası boş kalan odaları doldurmak için ‘Çarşamba indirimi’ gibi yaratıcı kampanyalar yapın.",
            "Doğum günü veya özel günlerde kişisel tebrik mesajı gönderin. Küçük bir jestle müşteri sadakati kazanabilirsiniz."
            }

            Dim rastgele As New Random()

            ' Random.Next(Count) returns 0 to Count-1, so with these 20 tips the index is 0 to 19
            ' and every tip can be picked.
            Dim secilenMesaj As String = kampanyaTavsiyeleriListesi(rastgele.Next(kampanyaTavsiyeleriListesi.Count))

            ozetFormu.GununMesajlari.Add((My.Resources.megaphone, secilenMesaj))

        End If

        ' --- HAZIR MESAJLARI FORMA YÜKLE ---
        GosterVeyaDegistirAracFormu(ozetFormu)

    End Sub

#End Region

    ''' <summary>
    ''' Creates loader on the first call only, and later calls reuse the same instance.
    ''' </summary>
    Private Sub EnsureLoader()
        If loader Is Nothing Then
            loader = New YuklemeDenetcisi(Me)
        End If
    End Sub

#Region "Oda Butonları"

    ''' <summary>
    ''' Linear search of the panel by control name. For example, id 12 looks for "ButtonOda12". It
    ''' returns the first match, or Nothing when no card has that name.
    ''' </summary>
    Private Function FindOdaButton(odaId As Integer) As Guna.UI2.WinForms.Guna2GradientButton
        Dim buttonName As String = "ButtonOda" & odaId.ToString()
        For Each ctrl As Control In FlowLayoutPanel1.Controls
            Dim btn = TryCast(ctrl, Guna.UI2.WinForms.Guna2GradientButton)
            If btn IsNot Nothing AndAlso btn.Name = buttonName Then
                Return btn
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Handles clicks on a card. It selects the card and either feeds its data to the open folio
    ''' window or opens a new one.
    ''' </summary>
    Private Sub OdaButon_Click(sender As Object, e As EventArgs)
        Dim tiklananButton As Guna.UI2.WinForms.Guna2GradientButton = Nothing
        Dim currentControl As Control = TryCast(sender, Control)

        ' Tıklanan kontrolden üst hiyerarşiye doğru gidip Guna2GradientButton'u bul
        While currentControl IsNot Nothing
            If TypeOf currentControl Is Guna.UI2.WinForms.Guna2GradientButton Then
                tiklananButton = CType(currentControl, Guna.UI2.WinForms.Guna2GradientButton)
                Exit While
            End If
            currentControl = currentControl.Parent
        End While
        If tiklananButton Is Nothing Then Exit Sub

        Dim meta = TryCast(tiklananButton.Tag, Form1.OdaDurumMeta)
        ' A card without meta, or with an id of zero or less, cannot open a folio. The user is
        ' warned and nothing is selected.
        If meta Is Nothing OrElse meta.OdaId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Oda bilgisi bulunamadı.")
            Exit Sub
        End If

        ' Clicking the card that is already selected only brings the folio to the front. Its data
        ' is not reloaded.
        If tiklananButton Is aktifButon Then
            If acikFolioFormu IsNot Nothing Then
                acikFolioFormu.BringToFront()
            End If
            Return
        End If

        ' The previous card gets its status colours back before the new one is greyed out, so only
        ' one card looks selected at a time.
        If aktifButon IsNot Nothing Then
            ButonuNormalHalineGetir(aktifButon)
        End If
        ButonuSeciliHaleGetir(tiklananButton)
        aktifButon = tiklananButton

        ' An open folio window is reused by pushing the new room's data into it, so only one folio
        ' window exists at a time.
        If acikFolioFormu IsNot Nothing AndAlso Not acikFolioFormu.IsDisposed Then
            acikFolioFormu.VerileriDinamikGuncelle(
            meta.RezId,
            meta.OdaId,
            meta.Durum,
            meta.CikanMusteriAdi,
            meta.GirenMusteriAdi,
            meta.CikanRezId
        )
            acikFolioFormu.BringToFront()
        Else
            Dim newFolioForm As FormRezervasyon = Nothing

            ' DevirGunu also needs the leaving guest's name and reservation and the arriving
            ' guest's name. Other states use the three-argument constructor.
            If meta.Durum = Form1.OdaDurumu.DevirGunu Then
                newFolioForm = New FormRezervasyon(
                meta.RezId,
                meta.OdaId,
                meta.Durum,
                meta.CikanMusteriAdi,
                meta.GirenMusteriAdi,
                meta.CikanRezId
            )
            Else

                newFolioForm = New FormRezervasyon(meta.RezId, meta.OdaId, meta.Durum)
            End If

            ' The close handler is attached before Show, and acikFolioFormu refers to this form
            ' from now on.
            AddHandler newFolioForm.FormClosed, AddressOf AcikFolio_FormClosed
            acikFolioFormu = newFolioForm
            ' Show(Me) opens the folio without blocking and makes Form1 its owner.
            newFolioForm.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the card is not found.
    ''' </summary>
    Private Sub RemoveRoomButton(odaId As Integer)
        Dim btn = FindOdaButton(odaId)
        If btn IsNot Nothing Then
            FlowLayoutPanel1.Controls.Remove(btn)
            ' Removing a control from the panel does not dispose it, so it is disposed explicitly
            ' before the layout is refreshed.
            btn.Dispose()
            RefreshLayoutAndPosition()
        End If
    End Sub

    Private Sub GenelTakvim_RezervasyonTasimaTamamlandi_Handler(sender As Object, e As TakvimTasimaEventArgs)
        ' Eğer bu olay ana gui thread'inden değilse, onu ana thread'e işaretle.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Object, TakvimTasimaEventArgs)(AddressOf GenelTakvim_RezervasyonTasimaTamamlandi_Handler), sender, e)
            Return
        End If

        ' Eski kartı yenile
        SadeceBirKartiGuncelle(e.EskiOdaId)

        ' Yeni kartı yenile
        SadeceBirKartiGuncelle(e.YeniOdaId)
    End Sub

    Public Sub HandleTakvimGuncellendi(etkilenenOdaIdler As List(Of Integer))
        ' Same UI-thread marshalling as the move handler.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of List(Of Integer))(AddressOf HandleTakvimGuncellendi), etkilenenOdaIdler)
            Return
        End If

        ' A Nothing list does nothing. Each id gets its own single-card refresh, so a repeated id
        ' is refreshed twice.
        If etkilenenOdaIdler IsNot Nothing Then
            For Each odaId In etkilenenOdaIdler
                ' PAHALI METOT YERINE UCUZ OLANI CAGIRALIM
                SadeceBirKartiGuncelle(odaId)
            Next
        End If
    End Sub

#End Region
#Region "Odaları Seçili Halde Gösterme"
    ''' <summary>
    ''' Restores a card by re-applying its status appearance. Buttons without an OdaDurumMeta Tag
    ''' are left as they are.
    ''' </summary>
    Private Sub ButonuNormalHalineGetir(buton As Guna.UI2.WinForms.Guna2GradientButton)
        ' Önce null kontrolü yapalım, sonra kendi metodumuzu çağıralım
        If buton Is Nothing OrElse Not (TypeOf buton.Tag Is Form1.OdaDurumMeta) Then Exit Sub

        ' Var olan renklendirme metodunu çağırıyorum.
        Dim meta = CType(buton.Tag, Form1.OdaDurumMeta)
        SetButtonAppearanceByStatus(buton, meta)
    End Sub

    ''' <summary>
    ''' The grey gradient marks the selected card until ButonuNormalHalineGetir restores it.
    ''' </summary>
    Private Sub ButonuSeciliHaleGetir(buton As Guna.UI2.WinForms.Guna2GradientButton)
        If buton IsNot Nothing Then
            buton.FillColor = Color.DarkGray
            buton.FillColor2 = Color.LightGray
        End If
    End Sub

    Private Sub ImageBtnMusteriYonetimi_Click(sender As Object, e As EventArgs) Handles ImageBtnMusteriYonetimi.Click
        GosterVeyaDegistirAracFormu(New FormMusteriKayit())
    End Sub

    Private Sub ImageButtonOtaTipiAyarlari_Click(sender As Object, e As EventArgs) Handles ImageButtonOtaTipiAyarlari.Click
        GosterVeyaDegistirAracFormu(New FormOdaTipleri())
    End Sub

    Private Sub ImageBtnOdaEklendi_Click(sender As Object, e As EventArgs) Handles ImageBtnOdaEklendi.Click
        ' If the room form is already the open tool form, it is only brought forward.
        If acikAracFormu IsNot Nothing AndAlso TypeOf acikAracFormu Is FormOdaEkle Then acikAracFormu.BringToFront() : Return
        ' The replaced tool form's FormClosed handler is removed before it is closed, so
        ' AcikAracFormu_FormClosed does not run for it.
        If acikAracFormu IsNot Nothing AndAlso Not acikAracFormu.IsDisposed Then RemoveHandler acikAracFormu.FormClosed, AddressOf AcikAracFormu_FormClosed : acikAracFormu.Close()

        Dim odaEklemeFormu As New FormOdaEkle()
        ' The room events are subscribed before the form is shown, so every add, update or delete
        ' raised while it is open reaches this form.
        AddHandler odaEklemeFormu.OdaEklendi, AddressOf HandleOdaEklendi
        AddHandler odaEklemeFormu.OdaGuncellendi, AddressOf HandleOdaGuncellendi
        AddHandler odaEklemeFormu.OdaSilindi, AddressOf HandleOdaSilindi

        acikAracFormu = odaEklemeFormu
        AddHandler acikAracFormu.FormClosed, AddressOf AcikAracFormu_FormClosed

        odaEklemeFormu.Show(Me)
    End Sub

    ''' <summary>
    ''' Builds a card for a newly added room. No card exists yet to copy the number and name from,
    ''' so number, name and type come from OdaYoneticisi.GetById. Any exception is written to the
    ''' console and no card is made.
    ''' </summary>
    Private Sub HandleOdaEklendi(odaId As Integer, odaNo As String, odaAdi As String)
        If odaId <= 0 Then Return
        Try
            ' 1. Yeni eklenen odanın yeni durum bilgisini veritabanından al
            Dim analizci As New OdaDurumAnalizcisi()
            Dim durumDetaylari = analizci.AnalizEt(odaId, Date.Today)

            ' 2. Odanın detaylarını veritabanından al
            Dim odaDto As OdaYoneticisi.OdaDto = OdaYoneticisi.GetById(odaId)

            ' 3. Yeni bir OdaDurumMeta nesnesi oluştur ve EN GÜNCEL bilgilerle doldur.
            Dim meta As New OdaDurumMeta() With {
                .OdaId = odaId,
                .OdaNo = odaDto.OdaNumarasi,
                .OdaAdi = odaDto.OdaAdi,
                .TipAdi = odaDto.TipAdi,
                .Durum = durumDetaylari.AnaDurum,
                .MusteriAdi = durumDetaylari.MusteriAdi,
                .CikisTarihi = durumDetaylari.CikisTarihi,
                .GirisTarihi = durumDetaylari.GirisTarihi,
                .CheckInYapildi = durumDetaylari.CheckInYapildi,
                .RezId = durumDetaylari.RezId,
                .YetiskinSayisi = durumDetaylari.YetiskinSayisi,
                .CocukSayisi = durumDetaylari.CocukSayisi,
                .BebekSayisi = durumDetaylari.BebekSayisi
            }

            ' 4. Kart oluşturma metodunu çağır
            CreateOrUpdateRoomCard(meta)

            ' 5. Diğer tekrar eden metotları çağır
            RefreshLayoutAndPosition()
            GuncelleDurumPanelini()

        Catch ex As Exception
            Console.WriteLine($"HandleOdaEklendi Hatası (OdaId: {odaId}): {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the whole meta from the database and a fresh analysis, so a changed number, name or
    ''' type shows on the card. Errors are only written to the console.
    ''' </summary>
    Private Sub HandleOdaGuncellendi(odaId As Integer, odaNo As String, odaAdi As String)
        If odaId <= 0 Then Return
        Try
            Dim analizci As New OdaDurumAnalizcisi()
            Dim durumDetaylari = analizci.AnalizEt(odaId, Date.Today)
            ' 1. Odanın yeni yapılandırmasını veritabanından oku
            ' GetById metoduna odaId'yi de gönderiyoruz.
            Dim odaDto As OdaYoneticisi.OdaDto = OdaYoneticisi.GetById(odaId)


            ' Meta'yı tamamen yeni bilgilerle dolduruyoruz
            Dim meta As New OdaDurumMeta() With {
                .OdaId = odaId,
                .OdaNo = odaDto.OdaNumarasi, ' Yeni Oda No'yu oku
                .OdaAdi = odaDto.OdaAdi,     ' Yeni Oda Adı'nı oku
                .TipAdi = odaDto.TipAdi,
                .Durum = durumDetaylari.AnaDurum,
                .MusteriAdi = durumDetaylari.MusteriAdi,
                .CikisTarihi = durumDetaylari.CikisTarihi,
                .GirisTarihi = durumDetaylari.GirisTarihi,
                .CheckInYapildi = durumDetaylari.CheckInYapildi,
                .RezId = durumDetaylari.RezId,
                .YetiskinSayisi = durumDetaylari.YetiskinSayisi,
                .CocukSayisi = durumDetaylari.CocukSayisi,
                .BebekSayisi = durumDetaylari.BebekSayisi
            }
            ' 2. Mevcut kart metodunu kullanarak dikdörtgeni TAMAMEN güncelle
            CreateOrUpdateRoomCard(meta)

            ' 3. Durum panelini yenile
            GuncelleDurumPanelini()

        Catch ex As Exception
            Console.WriteLine($"HandleOdaGuncellendi Hatası (OdaId: {odaId}): {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' The card is removed first, so the status panel update that follows no longer sees it.
    ''' </summary>
    Private Sub HandleOdaSilindi(odaId As Integer)
        ' Önce butonu listeden sil
        RemoveRoomButton(odaId)


        GuncelleDurumPanelini()
    End Sub

    Private Sub ImageBtnUrunAyarlari_Click(sender As Object, e As EventArgs) Handles ImageBtnUrunAyarlari.Click
        GosterVeyaDegistirAracFormu(New FormUrunTanimla())
    End Sub

    Private Sub ImageBtnKampanyalar_Click(sender As Object, e As EventArgs) Handles ImageBtnKampanyalar.Click
        GosterVeyaDegistirAracFormu(New FormKampanyaYonetimi())
    End Sub

    Private Sub ImageBtnRaporlama_Click(sender As Object, e As EventArgs) Handles ImageBtnRaporlama.Click
        GosterVeyaDegistirAracFormu(New FormRaporlama())
    End Sub

    Private Sub ImageButtonHatirlatma_Click(sender As Object, e As EventArgs) Handles ImageButtonHatirlatma.Click
        GununOzetiVeHatirlatmalariGoster()
    End Sub


    ''' <summary>
    ''' Asks for confirmation before permanent cleanup. Only a No answer cancels, so any other
    ''' dialog result continues.
    ''' </summary>
    Private Sub ImageButtonBakim_Click(sender As Object, e As EventArgs) Handles ImageButtonBakim.Click
        ' Özel onay mesajı
        Dim onayMesaji As String = "Bu işlem, aynı gün içinde birden fazla kez giriş-çıkış yapılıp kapatılmış olan eski rezervasyon kayıtlarını veritabanından kalıcı olarak silecektir." & vbCrLf & vbCrLf &
                                   "Bu işlem genellikle takvimi temizlemek için güvenlidir ve geri alınamaz." & vbCrLf & vbCrLf &
                                   "Devam etmek istiyor musunuz?"

        ' MesajModulu kullanarak onay isteme
        If MesajModulu.GosterOnayMesaji(onayMesaji, "Arşiv Temizleme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.No Then
            Exit Sub ' Kullanıcı hayır derse hiçbir şey yapma
        End If

        ' Onay verildiyse, bakım metodunu çağır
        Dim yonetici As New RezervasyonYoneticisi()
        ' The returned count decides the message: above zero reports how many records were
        ' cleaned, otherwise a warning says nothing was found.
        Dim silinenSatir As Integer = yonetici.AyniGunKapananlariTemizle()

        ' MesajModulu kullanarak sonucu bildirme
        If silinenSatir > 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitTemizlendi, $"{silinenSatir} adet eski ve gereksiz kayıt başarıyla temizlendi.")
        Else
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Temizlenecek herhangi bir gereksiz kayıt bulunamadı.")
        End If
    End Sub

#End Region

End Class
