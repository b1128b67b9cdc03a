' Music player tests: a deck playing a WAV made here, and the playlists FormMuzikCalar saves on close.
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

End Class
