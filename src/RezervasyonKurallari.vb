' İş kuralları sınıfı: Rezervasyon üzerinde yapılabilecek işlemlerin (iptal, check-in vb.)
' kurallara uygun olup olmadığını denetler ve kullanıcıya geri bildirim sağlar.
Public Module RezervasyonKurallari
    ''' <summary>
    ''' Hata is kept apart from the shortage values so callers can tell a failed check from a real
    ''' capacity shortage.
    ''' </summary>
    Public Enum KapasiteDurumu
        Uygun = 0
        YatakKapasitesiYetersiz = 1
        BebekKapasitesiYetersiz = 2
        IkisiDeYetersiz = 3
        Hata = 99
    End Enum
    ' Rezervasyonun iptal edilebilir olup olmadığını kontrol eder.
    Public Function IptalEdilebilirMi(ByVal rezId As Integer, ByRef hataMesaji As String) As Boolean
        ' As used in this module, Item1 is the found flag, Item2 the room id, Item3 the check-in
        ' flag, Item4 the status and Item5 the entry date.
        Dim bilgiTuple = RezervasyonYoneticisi.GetirTemelRezervasyonBilgileri(rezId)

        If Not bilgiTuple.Item1 Then
            hataMesaji = "Kontrol edilecek rezervasyon kaydı bulunamadı."
            Return False
        End If

        Dim rezDurumu As Integer = bilgiTuple.Item4
        Dim checkInYapildi As Boolean = bilgiTuple.Item3

        ' This runs before the status check, so a guest in the room always gets this message
        ' whatever the status.
        If checkInYapildi Then
            hataMesaji = "Misafir odada konaklarken bu işlem yapılamaz."
            Return False
        End If

        If rezDurumu <> RezervasyonDurumu.Aktif Then
            hataMesaji = "Sadece aktif durumdaki rezervasyonlar iptal edilebilir."
            Return False
        End If

        hataMesaji = ""
        Return True
    End Function

    ' Odanın temizlenebilir olup olmadığını kontrol eder.
    Public Function TemizlenebilirMi(ByVal rezId As Integer, ByRef hataMesaji As String) As Boolean
        Dim bilgiTuple = RezervasyonYoneticisi.GetirTemelRezervasyonBilgileri(rezId)

        If Not bilgiTuple.Item1 Then
            hataMesaji = "Kontrol edilecek rezervasyon kaydı bulunamadı."
            Return False
        End If

        Dim rezDurumu As Integer = bilgiTuple.Item4

        ' Only TemizlikBekleniyor allows cleaning; every other status is refused.
        If rezDurumu = RezervasyonDurumu.TemizlikBekleniyor Then
            hataMesaji = ""
            Return True
        Else
            hataMesaji = "Bu oda şu anda 'Temizlik Bekliyor' durumunda değil."
            Return False
        End If
    End Function

    ' Check-in işleminin yapılıp yapılamayacağını denetler.
    Public Function CheckInYapilabilirMi(ByVal rezId As Integer, ByRef hataMesaji As String) As Boolean
        Dim bilgiTuple = RezervasyonYoneticisi.GetirTemelRezervasyonBilgileri(rezId)

        If Not bilgiTuple.Item1 Then
            hataMesaji = "Check-in yapılacak rezervasyon kaydı bulunamadı."
            Return False
        End If

        Dim girisTarihi As Date = bilgiTuple.Item5
        Dim checkInYapildi As Boolean = bilgiTuple.Item3
        Dim rezDurumu As Integer = bilgiTuple.Item4

        If checkInYapildi Then
            hataMesaji = "Bu rezervasyon için zaten check-in yapılmış."
            Return False
        End If

        ' Only the date part is compared, so check-in opens at the start of the entry day. Entry
        ' dates in the past still pass.
        If girisTarihi.Date > Date.Today.Date Then
            hataMesaji = $"Bu rezervasyonun giriş tarihi ({girisTarihi:dd.MM.yyyy}) henüz gelmedi."
            Return False
        End If

        If rezDurumu <> RezervasyonDurumu.Aktif Then
            hataMesaji = "Sadece aktif durumdaki rezervasyonlar için check-in yapılabilir."
            Return False
        End If

        ' Only the room lookups are guarded. Any exception they throw becomes a False result with
        ' the message, rather than reaching the caller.
        Try
            Dim odaId As Integer = bilgiTuple.Item2

            If RezervasyonYoneticisi.IsOdaTemizlikteMi(odaId) Then
                hataMesaji = "Oda temizliği henüz tamamlanmadı. Check-in yapılamaz."
                Return False
            End If

            If RezervasyonYoneticisi.IsOdaBaskasiTarafindanKullaniliyorMu(odaId, rezId) Then
                hataMesaji = "Oda şu anda başka bir misafir tarafından kullanılıyor. Check-in yapılamaz."
                Return False
            End If

        Catch exYonetici As Exception
            hataMesaji = "Check-in kontrolü sırasında bir veritabanı hatası oluştu: " & exYonetici.Message
            Console.WriteLine("CheckInYapilabilirMi Hatası (Yönetici Çağrısı): " & exYonetici.Message)
            Return False
        End Try

        hataMesaji = ""
        Return True
    End Function

    ''' <summary>
    ''' Seçilen odanın gerekli yatak ve beşik ihtiyacını karşılayıp karşılamadığını kontrol eder.
    ''' </summary>
    ''' <param name="rezId">Kontrol edilecek rezervasyonun ID'si.</param>
    ''' <param name="hedefOdaId">Kapasitesi kontrol edilecek odanın ID'si.</param>
    ''' <param name="detayMesaji">Kural ihlali durumunda, kullanıcıya gösterilecek detaylı mesaj.</param>
    ''' <returns>Kapasitenin yeterliliğini belirten KapasiteDurumu enum değeri.</returns>
    Public Function KapasiteYeterliMi(ByVal rezId As Integer, ByVal hedefOdaId As Integer, ByRef detayMesaji As String) As KapasiteDurumu
        ' Cleared first so the Uygun result always comes back with an empty message.
        detayMesaji = ""
        Try
            ' Adım 1: Kendi içindeki yöneticiye rezervasyon detaylarını hazırlatıyoruz.
            Dim rezervasyonDetay = RezervasyonYoneticisi.GetirRezervasyonGoruntulemeDetaylari(rezId)
            If Not rezervasyonDetay.Exists Then
                detayMesaji = "Rezervasyon bilgileri okunamadı."
                Return KapasiteDurumu.Hata
            End If

            ' Adım 2: Hedef odanın hem yatak kapasitesini hem de beşik kapasitesini çekiyoruz.
            Dim odaYatakKapasitesi As Integer = OdaYoneticisi.GetirOdaKapasitesi(hedefOdaId)
            Dim odaBebekKapasitesi As Integer = OdaYoneticisi.GetirOdaBebekKapasitesi(hedefOdaId)

            ' Adım 3: GEREKEN ihtiyacı, tek bir kaynaktan gelen DTO'dan hesaplıyoruz.
            Dim gerekenYatakSayisi As Integer = rezervasyonDetay.YetiskinSayisi + rezervasyonDetay.CocukSayisi
            Dim gerekenBebekSayisi As Integer = rezervasyonDetay.BebekSayisi 'DTO'dan bebek sayısını da alıyoruz.

            ' Adım 4: Yatak ve beşik için ayrı ayrı kontrol yapıyoruz.
            Dim yatakYetmiyor As Boolean = gerekenYatakSayisi > odaYatakKapasitesi
            Dim bebekYetmiyor As Boolean = gerekenBebekSayisi > odaBebekKapasitesi

            ' Adım 5: Sonuca göre en uygun enum değerini döndürüyoruz ve mesajı oluşturuyoruz.
            If Not yatakYetmiyor AndAlso Not bebekYetmiyor Then
                Return KapasiteDurumu.Uygun
            End If

            Dim sb As New System.Text.StringBuilder()
            sb.AppendLine("Seçilen odanın kapasitesi bu rezervasyon için yetersiz görünüyor.")
            sb.AppendLine()
            If yatakYetmiyor Then
                sb.AppendLine($"• Gereken Yatak: {gerekenYatakSayisi} | Oda Kapasitesi: {odaYatakKapasitesi}")
            End If
            If bebekYetmiyor Then
                sb.AppendLine($"• Gereken Beşik: {gerekenBebekSayisi} | Oda Beşik Limiti: {odaBebekKapasitesi}")
            End If
            sb.AppendLine()
            ' The message ends as a yes/no question, so a shortage reads as a warning to confirm
            ' rather than a refusal.
            sb.AppendLine("Yine de ek yatak/beşik kullanarak işlemi onaylıyor musunuz?")
            detayMesaji = sb.ToString()

            ' The combined case is tested first so a double shortage is not reported as a bed
            ' shortage alone.
            If yatakYetmiyor AndAlso bebekYetmiyor Then
                Return KapasiteDurumu.IkisiDeYetersiz
            ElseIf yatakYetmiyor Then
                Return KapasiteDurumu.YatakKapasitesiYetersiz
            ElseIf bebekYetmiyor Then
                Return KapasiteDurumu.BebekKapasitesiYetersiz
            End If

            ' Genel hata durumu için bir geri dönüş
            Return KapasiteDurumu.Hata

        Catch ex As Exception
            ' Failures in any step, including the room capacity lookups, end here as Hata with the
            ' exception text.
            detayMesaji = "Kapasite kontrolü sırasında hata: " & ex.Message
            Return KapasiteDurumu.Hata
        End Try
    End Function


End Module
