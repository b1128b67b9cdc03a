' Music player tests: a deck playing a WAV made here, and FormMuzikCalar's saved playlists, search, position bar and effects.
Imports System.Reflection
Imports System.Threading
Imports NAudio.Wave

Public Class MuzikCalarTests

    ''' <summary>Writes a mono 16-bit sine WAV of the given length and returns its path.</summary>
    Private Shared Function SinusWav(klasor As String, ad As String, saniye As Double) As String
        Dim yol = Path.Combine(klasor, ad & ".wav")
        Using yazici As New WaveFileWriter(yol, New WaveFormat(8000, 16, 1))
            For i = 0 To CInt(8000 * saniye) - 1
                yazici.WriteSample(CSng(0.5 * Math.Sin(2 * Math.PI * 440 * i / 8000.0)))
            Next
        End Using
        Return yol
    End Function

    ''' <summary>Opens the player with its left list loaded from the given files, as a saved list comes back.</summary>
    Private Shared Function CalarAc(ParamArray yollar() As String) As FormMuzikCalar
        Sollavio.My.MySettings.Default.SonCalmaListesiSol = New System.Collections.Specialized.StringCollection()
        Sollavio.My.MySettings.Default.SonCalmaListesiSol.AddRange(yollar)
        Dim form As New FormMuzikCalar()
        form.Show()
        Assert.True(TestOrtami.Bekle(Function() form.lstMuzikListesi.Items.Count = yollar.Length), "liste yüklenmedi")
        Return form
    End Function

    <Fact>
    Public Sub Deck_WaviSonunaKadarCalar_SesVeDuraklatmaIle()
        Dim wav = SinusWav(TestOrtami.YeniKlasor(), "parca", 1.0)
        Dim deck As New MusicDeck()
        Dim durdu As Boolean = False
        Dim hata As Exception = Nothing
        Dim fftSayisi As Integer = 0
        AddHandler deck.PlaybackStopped, Sub(s, e)
                                             hata = e.Exception
                                             durdu = True
                                         End Sub
        AddHandler deck.FftCalculated, Sub(s, e) Interlocked.Increment(fftSayisi)
        Try
            deck.Load(wav)
            Assert.Equal(1.0, deck.TotalTime.TotalSeconds, 2)
            deck.Volume = 0.25F
            deck.Play()
            Assert.Equal(PlaybackState.Playing, deck.PlaybackState)
            Thread.Sleep(300)

            deck.Pause()
            Assert.Equal(PlaybackState.Paused, deck.PlaybackState)
            Dim duraklatilanYer = deck.CurrentTime
            Assert.True(duraklatilanYer > TimeSpan.Zero AndAlso duraklatilanYer < deck.TotalTime)
            Thread.Sleep(400)
            Assert.Equal(duraklatilanYer, deck.CurrentTime)
            Assert.False(durdu)

            deck.Play()
            Assert.True(TestOrtami.Bekle(Function() durdu), "PlaybackStopped gelmedi")
            Assert.Null(hata)
            Assert.Equal(PlaybackState.Stopped, deck.PlaybackState)
            Assert.Equal(deck.TotalTime, deck.CurrentTime)
            Assert.Equal(0.25F, deck.Volume)
            Assert.True(fftSayisi > 0, "FftCalculated gelmedi")
        Finally
            deck.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Answers the next file dialog that ofd shows with the given paths. This reaches into Mono's
    ''' managed FileDialog (its form, file name box and open button): the dialog is modal and there
    ''' is no other way to fill it from the test.
    ''' </summary>
    Private Shared Function DosyaSec(ofd As FileDialog, ParamArray yollar() As String) As System.Windows.Forms.Timer
        Const BF = BindingFlags.Instance Or BindingFlags.NonPublic
        ' Mono's dialog remembers its last folder in ~/.mono/mwf_config and stops on a folder that a
        ' previous run deleted, so it opens on the files' own folder.
        ofd.InitialDirectory = Path.GetDirectoryName(yollar(0))
        Dim zamanlayici As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick, Sub()
                                         Dim form = CType(GetType(CommonDialog).GetField("form", BF).GetValue(ofd), Form)
                                         If form Is Nothing OrElse Not form.Visible Then Return
                                         zamanlayici.Stop()
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", BF).GetValue(ofd), ComboBox).Text =
                                             String.Join(" ", yollar.Select(Function(y) """" & y & """"))
                                         CType(GetType(FileDialog).GetField("openSaveButton", BF).GetValue(ofd), Button).PerformClick()
                                     End Sub
        zamanlayici.Start()
        Return zamanlayici
    End Function

    <Fact>
    Public Sub KapanistaKaydedilenListeler_SonrakiAcilistaGeriGelir()
        Dim klasor = TestOrtami.YeniKlasor()
        Dim Ayarlar = Sollavio.My.MySettings.Default
        Dim sol = {"a_bir", "a_iki", "a_uc", "a_dort", "a_bes"}.Select(Function(ad) SinusWav(klasor, ad, 0.2)).ToArray()
        Dim silinecek = SinusWav(klasor, "a_silinecek", 0.2)
        Dim sag = SinusWav(klasor, "b_bir", 0.2)
        Ayarlar.SonCalmaListesiSol = Nothing
        Ayarlar.SonCalmaListesiSag = Nothing
        Ayarlar.OzelEfektYollari = Nothing

        Using yanitlayici As New MesajYanitlayici(DialogResult.Yes)
            Dim ilk As New FormMuzikCalar()
            ilk.Show()
            Using DosyaSec(ilk.ofdMuzikSec, sol.Concat({silinecek}).ToArray())
                ilk.btnMuzikEkle.PerformClick()
            End Using
            Using DosyaSec(ilk.ofdMuzikSec, sag)
                ilk.btnMuzikEkleSag.PerformClick()
            End Using
            Assert.Equal(6, ilk.lstMuzikListesi.Items.Count)
            ' The shuffled order is shown but not saved.
            ilk.btnKaristir.PerformClick()
            ilk.Close()
            ilk.Dispose()

            ' The lists come back from the saved settings file; a file gone since is dropped.
            File.Delete(silinecek)
            Ayarlar.Reload()
            Dim ikinci As New FormMuzikCalar()
            Try
                ikinci.Show()
                Assert.True(TestOrtami.Bekle(Function() ikinci.lstMuzikListesiSag.Items.Count > 0), "listeler yüklenmedi")
                Assert.Equal({"a_bir", "a_iki", "a_uc", "a_dort", "a_bes"}, ikinci.lstMuzikListesi.Items.Cast(Of String)().ToArray())
                Assert.Equal({"b_bir"}, ikinci.lstMuzikListesiSag.Items.Cast(Of String)().ToArray())
            Finally
                ikinci.Close()
                ikinci.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AramaTemizlenince_CalaninArdindakiParcaCalar()
        Dim klasor = TestOrtami.YeniKlasor()
        Dim form = CalarAc({"c_bir", "c_iki", "c_uc"}.Select(Function(ad) SinusWav(klasor, ad, 0.5)).ToArray())
        Try
            ' Played from the narrowed list, then the search is cleared (the list loses its selection).
            form.txtMuzikAraSol.Text = "iki"
            form.lstMuzikListesi.SelectedIndex = 0
            TestOrtami.Tetikle(form, "lstMuzikListesi_DoubleClick", form.lstMuzikListesi, EventArgs.Empty)
            form.txtMuzikAraSol.Text = ""
            Assert.True(TestOrtami.Bekle(Function() form.lstMuzikListesi.SelectedIndex >= 0), "sonraki parça başlamadı")
            Assert.Equal("c_uc", form.lstMuzikListesi.SelectedItem)
        Finally
            form.Close()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AramaGizledigiParca_Temizlenince_KomsulariCalar()
        Dim klasor = TestOrtami.YeniKlasor()
        Dim form = CalarAc({"d_bir", "d_iki", "d_uc"}.Select(Function(ad) SinusWav(klasor, ad, 3)).ToArray())
        Try
            form.lstMuzikListesi.SelectedIndex = 1
            TestOrtami.Tetikle(form, "lstMuzikListesi_DoubleClick", form.lstMuzikListesi, EventArgs.Empty)
            ' A search that hides the playing d_iki, then cleared: its neighbours play, not the list's ends.
            form.txtMuzikAraSol.Text = "uc"
            form.txtMuzikAraSol.Text = ""
            form.btnSonraki.PerformClick()
            Assert.Equal("d_uc", form.lstMuzikListesi.SelectedItem)
            form.txtMuzikAraSol.Text = "bir"
            form.txtMuzikAraSol.Text = ""
            form.btnOnceki.PerformClick()
            Assert.Equal("d_iki", form.lstMuzikListesi.SelectedItem)
        Finally
            form.Close()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub KonumCubugu_Odaktayken_SureIlerler_TutulanCubuguEzmez()
        Dim form = CalarAc(SinusWav(TestOrtami.YeniKlasor(), "uzun", 4.0))
        Try
            form.lstMuzikListesi.SelectedIndex = 0
            TestOrtami.Tetikle(form, "lstMuzikListesi_DoubleClick", form.lstMuzikListesi, EventArgs.Empty)
            ' A seek from the bar leaves the focus on it.
            Assert.True(form.tbKonum.Focus())
            form.tbKonum.Value = 2
            TestOrtami.Tetikle(form, "tbKonum_Scroll", form.tbKonum, EventArgs.Empty)
            Assert.True(TestOrtami.Bekle(Function() form.lblMevcutSure.Text = "00:02"), "süre ilerlemedi")
            ' A mouse held on the bar has the capture: the timer leaves its value to the user.
            form.tbKonum.Capture = True
            form.tbKonum.Value = 0
            Assert.True(TestOrtami.Bekle(Function() form.lblMevcutSure.Text = "00:03"), "süre ilerlemedi")
            Assert.Equal(0, form.tbKonum.Value)
            form.tbKonum.Capture = False
        Finally
            form.Close()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub KaydedilenOzelEfekt_AcilistaHemenDogruGorunur()
        Dim Ayarlar = Sollavio.My.MySettings.Default
        Ayarlar.OzelEfektYollari = New System.Collections.Specialized.StringCollection From {SinusWav(TestOrtami.YeniKlasor(), "ozel_efekt", 0.2)}
        Ayarlar.SecilenEfektListesi = New System.Collections.Specialized.StringCollection From {"ozel_efekt"}
        Ayarlar.OnbelleklenmisOzelEfektler = Nothing
        Dim ilk As New FormMuzikCalar()
        ilk.Show()
        Assert.True(TestOrtami.Bekle(Function() ilk.pnlSecilenEfektler.Controls.Count = 1 AndAlso ilk.pnlSecilenEfektler.Controls(0).Text = "ozel_efekt"), "efekt yüklenmedi")
        ' The effects dialog is confirmed as it stands, which saves the choice.
        Using TestOrtami.FormlariYanitla(Sub(f) If TypeOf f Is FormEfektSecimi Then CType(f, FormEfektSecimi).btnTamam.PerformClick())
            ilk.btnEfektleriYonet.PerformClick()
        End Using
        ilk.Close()
        ilk.Dispose()

        ' At the next start the button is right before the background check has answered.
        Ayarlar.Reload()
        Dim ikinci As New FormMuzikCalar()
        Try
            ikinci.Show()
            TestOrtami.Tetikle(ikinci, "tmrArkaPlanYukleyici_Tick", ikinci, EventArgs.Empty)
            Assert.Equal("ozel_efekt", ikinci.pnlSecilenEfektler.Controls(0).Text)
        Finally
            ikinci.Close()
            ikinci.Dispose()
        End Try
    End Sub

End Class
