' Admin password helpers, local backup and restore, Drive backup against the
' replacement server (stubs/DriveSunucusu, started as its own process here).
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

Public Class AyarlarYedeklemeTests

    Private Shared ReadOnly Ayarlar As Global.Sollavio.My.MySettings = Global.Sollavio.My.MySettings.Default
    Private Const YEDEK_ADI As String = "^OtelKiralama_\d{4}-\d{2}-\d{2}_\d{2}-\d{2}-\d{2}\.db$"

    <Fact>
    Public Sub SifreKurallari_HerKuralAyriNedenleReddeder()
        Dim hata As String = Nothing
        Assert.False(GuvenlikYardimcisi.SifreGecerliMi("Kisa1", hata))
        Assert.Contains("8 karakter", hata)
        Assert.False(GuvenlikYardimcisi.SifreGecerliMi("kucukharf1", hata))
        Assert.Contains("büyük harf", hata)
        Assert.False(GuvenlikYardimcisi.SifreGecerliMi("BUYUKHARF1", hata))
        Assert.Contains("küçük harf", hata)
        Assert.False(GuvenlikYardimcisi.SifreGecerliMi("Rakamsizsifre", hata))
        Assert.Contains("rakam", hata)
        Assert.True(GuvenlikYardimcisi.SifreGecerliMi("Gizli123", hata))
    End Sub

    <Fact>
    Public Sub SifreHash_DogruSifreTutarYanlisTutmaz_TuzHerSeferindeFarkli()
        Dim kayitli = GuvenlikYardimcisi.SifreyiHashleIleSalt("Gizli123")
        Assert.True(GuvenlikYardimcisi.SifreDogrula("Gizli123", kayitli))
        Assert.False(GuvenlikYardimcisi.SifreDogrula("gizli123", kayitli))
        Assert.NotEqual(kayitli, GuvenlikYardimcisi.SifreyiHashleIleSalt("Gizli123"))
        Assert.DoesNotContain("Gizli123", kayitli)
        ' No password set yet (FormSifreDogrulama with an empty AdminSifreHash).
        Assert.False(GuvenlikYardimcisi.SifreDogrula("Gizli123", ""))
    End Sub

    <Fact>
    Public Sub Sifrele_SifreCoz_GeriDonusturur_BosMetinBosKalir()
        Dim soru = "İlk evcil hayvanınızın adı?"
        Dim sifreli = GuvenlikYardimcisi.Sifrele(soru)
        Assert.NotEqual(soru, sifreli)
        Assert.Equal(soru, GuvenlikYardimcisi.SifreCoz(sifreli))
        Assert.Equal("", GuvenlikYardimcisi.SifreCoz(""))
    End Sub

    <Fact>
    Public Sub Kaydet_BuCalismadaOkunmayanAyarlarinVarsayilaniniKorur()
        Dim ayarlar = Sollavio.My.MySettings.Default
        ayarlar.Reload()
        ayarlar.FirmaAdi = "Deniz Otel"
        GuvenlikYardimcisi.Kaydet()
        ayarlar.Reload()
        Assert.Equal("Deniz Otel", ayarlar.FirmaAdi)
        Assert.Equal("https://example.com/", ayarlar.FirmaWeb)
    End Sub

    ''' <summary>
    ''' The local backup as Form1's timer takes it, then FormGeriYukleme lists it and restores it.
    ''' Application.Restart cannot run inside the test runner's AppDomain (no entry assembly), so
    ''' it throws there and the form's own Catch reports it; everything before it runs as written.
    ''' </summary>
    <Fact>
    Public Sub YerelYedek_GeriYukleme_YedektenSonrakiVeriGider()
        Dim klasor = TestOrtami.YeniVeritabani()
        Ayarlar.YerelYedeklemeYolu = Path.Combine(klasor, "yedekler")
        Using sunucu = SunucuBaslat(klasor)
            Using yedekFormu As New FormYedekleme()
                TestOrtami.Bekle(yedekFormu.SadeceYerelYedekYap(AyarlarHelper.GetAktifYerelYedekYolu(), False))
            End Using
            Dim yedekler = Directory.GetFiles(Ayarlar.YerelYedeklemeYolu)
            Assert.Single(yedekler)
            Assert.Matches(YEDEK_ADI, Path.GetFileName(yedekler(0)))

            Dim oncekiSayi = TestOrtami.Sayi("SELECT COUNT(*) FROM GiderKategorileri")
            GiderKategoriRepository.Insert("Yedekten sonra")

            ' Restart would relaunch the runner if this ran in the entry AppDomain.
            Assert.Null(Assembly.GetEntryAssembly())
            Using mesajlar As New MesajYanitlayici(DialogResult.Yes), frm As New FormGeriYukleme()
                frm.Show()
                Assert.True(TestOrtami.Bekle(Function() frm.lblDurum.Text.StartsWith("Toplam")))
                Assert.Equal(1, frm.lvYedekler.Items.Count)
                frm.lvYedekler.Items(0).Selected = True
                frm.btnGeriYukle.PerformClick()
                Assert.Contains(mesajlar.Mesajlar, Function(m) m.StartsWith("Geri yükleme başarıyla tamamlandı"))
            End Using

            Assert.Equal(oncekiSayi, TestOrtami.Sayi("SELECT COUNT(*) FROM GiderKategorileri"))
            Assert.True(File.Exists(VeriTabani.VeritabaniYolu & ".onceki"))
            Assert.True(File.Exists(yedekler(0)))
        End Using
    End Sub

    ''' <summary>
    ''' The Drive backup as Form1's timer takes it, then list, download and delete through
    ''' GoogleDriveHelper as FormGeriYukleme calls it.
    ''' </summary>
    <Fact>
    Public Sub DriveYedek_ListeleIndirSil_SunucuyaKarsi()
        Dim klasor = TestOrtami.YeniVeritabani()
        Using sunucu = SunucuBaslat(klasor)
            Using yedekFormu As New FormYedekleme()
                TestOrtami.Bekle(yedekFormu.SadeceDriveYedekYap(False))
            End Using

            Dim servis = TestOrtami.Bekle(GoogleDriveHelper.ConnectToDrive())
            Assert.NotNull(servis)
            Dim liste = TestOrtami.Bekle(GoogleDriveHelper.ListBackupFiles(servis))
            Assert.Single(liste)
            Assert.Matches(YEDEK_ADI, liste(0).Name)
            Assert.Equal(New FileInfo(VeriTabani.VeritabaniYolu).Length, liste(0).Size)
            Assert.True(liste(0).CreatedTimeDateTimeOffset.HasValue)

            Dim indirilen = Path.Combine(klasor, "indirilen.db")
            Assert.True(TestOrtami.Bekle(GoogleDriveHelper.DownloadFile(servis, liste(0), indirilen)))
            Assert.Equal(File.ReadAllBytes(VeriTabani.VeritabaniYolu), File.ReadAllBytes(indirilen))

            Assert.True(TestOrtami.Bekle(GoogleDriveHelper.DeleteFile(servis, liste(0).Id)))
            Assert.Empty(TestOrtami.Bekle(GoogleDriveHelper.ListBackupFiles(servis)))
            Assert.False(TestOrtami.Bekle(GoogleDriveHelper.DeleteFile(servis, liste(0).Id)))
        End Using
    End Sub

    ''' <summary>
    ''' Runs the replacement Drive server as its own process, as for the program. (In this
    ''' process Form1 registers CodePagesEncodingProvider, after which Mono's HttpListener fails
    ''' on its first request.)
    ''' </summary>
    Private Shared Function SunucuBaslat(klasor As String) As SunucuSureci
        Dim dinleyici As New TcpListener(IPAddress.Loopback, 0)
        dinleyici.Start()
        Dim port = CType(dinleyici.LocalEndpoint, IPEndPoint).Port
        dinleyici.Stop()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DriveSunucusu.exe")
        Dim argumanlar = $"""{Path.Combine(klasor, "drive")}"" {port}"
        Dim bilgi = If(Type.GetType("Mono.Runtime") IsNot Nothing,
                       New ProcessStartInfo("mono", $"""{exe}"" {argumanlar}"),
                       New ProcessStartInfo(exe, argumanlar))
        bilgi.UseShellExecute = False
        bilgi.RedirectStandardOutput = True
        Dim sunucu As New SunucuSureci With {.Surec = Process.Start(bilgi)}
        ' Ready once it prints its address line.
        sunucu.Surec.StandardOutput.ReadLine()
        Ayarlar.DriveSunucuAdresi = $"http://127.0.0.1:{port}/drive/v3/"
        Return sunucu
    End Function

    Private Class SunucuSureci
        Implements IDisposable
        Public Surec As Process
        Public Sub Dispose() Implements IDisposable.Dispose
            Surec.Kill()
            Surec.WaitForExit()
            Surec.Dispose()
        End Sub
    End Class
End Class
