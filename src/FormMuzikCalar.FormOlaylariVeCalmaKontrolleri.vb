' Runs a two-deck music player form. On load it creates deckA and deckB, subscribes to their FFT
' and stop events, and makes deckA the active deck. bwPlaylistLoader filters the saved left and
' right playlists down to files that still exist, and its completion handler fills the path lists
' and list boxes, copies the unshuffled order, then starts bwEfektOnbellekleyici. The transport
' buttons and the space key act on aktifDeck, which follows the last list selection. On close, the
' decks and the effect output are disposed and the unshuffled playlists, visualizer types and
' light switches are saved to settings.
Imports System.Collections.Specialized
Imports System.IO
Imports Guna.UI2.WinForms
Imports NAudio.Extras
Imports NAudio.Wave

Partial Public Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the worker thread, so it only checks the file system and builds a result; the
    ''' controls and path lists are filled later on the UI thread. A missing file is dropped without
    ''' a message, and a null saved collection gives an empty list.
    ''' </summary>
    Private Sub bwPlaylistLoader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim result As New PlaylistLoadResult With {.ValidPathsSol = New List(Of String)(), .ValidPathsSag = New List(Of String)()}
        If My.Settings.SonCalmaListesiSol IsNot Nothing Then
            For Each dosyaYolu As String In My.Settings.SonCalmaListesiSol
                If File.Exists(dosyaYolu) Then result.ValidPathsSol.Add(dosyaYolu)
            Next
        End If
        If My.Settings.SonCalmaListesiSag IsNot Nothing Then
            For Each dosyaYolu As String In My.Settings.SonCalmaListesiSag
                If File.Exists(dosyaYolu) Then result.ValidPathsSag.Add(dosyaYolu)
            Next
        End If
        e.Result = result
    End Sub

    Private Sub bwPlaylistLoader_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' On error no playlist is loaded, but bwEfektOnbellekleyici still starts, so a failed load
        ' does not hold up that later step.
        If e.Error IsNot Nothing Then
            GosterMesaj(MesajTipi.Hata, "Çalma listeleri yüklenirken bir hata oluştu: " & e.Error.Message)
            If Not bwEfektOnbellekleyici.IsBusy Then
                AddHandler bwEfektOnbellekleyici.DoWork, AddressOf bwEfektOnbellekleyici_DoWork
                AddHandler bwEfektOnbellekleyici.RunWorkerCompleted, AddressOf bwEfektOnbellekleyici_RunWorkerCompleted
                bwEfektOnbellekleyici.RunWorkerAsync()
            End If
            Return
        End If
        ' e.Result is read only after the error check, because reading it when DoWork threw would
        ' raise that exception again.
        Dim results = CType(e.Result, PlaylistLoadResult)
        For Each dosyaYolu As String In results.ValidPathsSol
            muzikYollariSol.Add(dosyaYolu)
            lstMuzikListesi.Items.Add(Path.GetFileNameWithoutExtension(dosyaYolu))
        Next
        ' This copy keeps the unshuffled order; btnKaristir restores from it and FormClosing saves
        ' it, so it must be taken after every path has been added.
        orjinalMuzikYollariSol = New List(Of String)(muzikYollariSol)

        For Each dosyaYolu As String In results.ValidPathsSag
            muzikYollariSag.Add(dosyaYolu)
            lstMuzikListesiSag.Items.Add(Path.GetFileNameWithoutExtension(dosyaYolu))
        Next
        orjinalMuzikYollariSag = New List(Of String)(muzikYollariSag)

        If Not bwEfektOnbellekleyici.IsBusy Then
            AddHandler bwEfektOnbellekleyici.DoWork, AddressOf bwEfektOnbellekleyici_DoWork
            AddHandler bwEfektOnbellekleyici.RunWorkerCompleted, AddressOf bwEfektOnbellekleyici_RunWorkerCompleted
            bwEfektOnbellekleyici.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' The decks must exist before their events are subscribed and before aktifDeck points at
    ''' deckA. Pointing it at deckA lets the transport buttons work before any list selection.
    ''' </summary>
    Private Sub FormMuzikCalar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EnableDoubleBuffering()
        deckA = New MusicDeck()
        deckB = New MusicDeck()
        AddHandler deckA.FftCalculated, AddressOf OnFftCalculatedA
        AddHandler deckB.FftCalculated, AddressOf OnFftCalculatedB
        AddHandler deckA.PlaybackStopped, AddressOf deckA_PlaybackStopped
        AddHandler deckB.PlaybackStopped, AddressOf deckB_PlaybackStopped
        aktifDeck = deckA
        AddHandler tmrAutoFade.Tick, AddressOf tmrAutoFade_Tick
        ' 15 ms and 16 ms give roughly 66 and 62 ticks per second.
        tmrAutoFade.Interval = 15
        tmrGorsellestirici.Interval = 16
        varsayilanCursor = Me.Cursor
        ' The tooltip texts are loaded from the file before IpuclariniYapilandir applies them to
        ' the form's controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    Private Sub EkolayzirSecimiA_Click(sender As Object, e As EventArgs)
        Dim Item = CType(sender, ToolStripMenuItem)
        ' The menu item's Tag holds the integer value of the visual type, which is converted with
        ' CInt and then cast to the enum.
        eqVisualTypeA = CType(CInt(Item.Tag), GorsellestirmeTipi)
        ' If CirakA is already busy, the new type is stored but no new run is started here.
        If CirakA IsNot Nothing AndAlso Not CirakA.IsBusy Then
            CirakA.RunWorkerAsync(New Size(pnlTurntableA.Width, pnlTurntableA.Height))
        End If
    End Sub

    Private Sub EkolayzirSecimiB_Click(sender As Object, e As EventArgs)
        Dim Item = CType(sender, ToolStripMenuItem)
        eqVisualTypeB = CType(CInt(Item.Tag), GorsellestirmeTipi)
        If CirakB IsNot Nothing AndAlso Not CirakB.IsBusy Then
            CirakB.RunWorkerAsync(New Size(pnlTurntableB.Width, pnlTurntableB.Height))
        End If
    End Sub

    ''' <summary>
    ''' The audio objects are released first; settings are written afterwards.
    ''' </summary>
    Private Sub FormMuzikCalar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If notifyIconMuzikCalar IsNot Nothing Then notifyIconMuzikCalar.Visible = False : notifyIconMuzikCalar.Dispose()
        If waveOutEfekt IsNot Nothing Then waveOutEfekt.Stop() : waveOutEfekt.Dispose() : waveOutEfekt = Nothing
        deckA?.Dispose() : deckB?.Dispose()
        ' The stored collection is cleared when it exists, so saving twice never appends duplicate
        ' paths.
        If My.Settings.SonCalmaListesiSol Is Nothing Then
            My.Settings.SonCalmaListesiSol = New StringCollection()
        Else
            My.Settings.SonCalmaListesiSol.Clear()
        End If
        ' The unshuffled copy is saved, so a shuffled order is never persisted.
        My.Settings.SonCalmaListesiSol.AddRange(orjinalMuzikYollariSol.ToArray())

        If My.Settings.SonCalmaListesiSag Is Nothing Then
            My.Settings.SonCalmaListesiSag = New StringCollection()
        Else
            My.Settings.SonCalmaListesiSag.Clear()
        End If
        My.Settings.SonCalmaListesiSag.AddRange(orjinalMuzikYollariSag.ToArray())
        ' The equalizer styles and light switches are read back in tmrArkaPlanYukleyici_Tick.
        My.Settings.eqVisualTypeA = CInt(eqVisualTypeA).ToString()
        My.Settings.eqVisualTypeB = CInt(eqVisualTypeB).ToString()
        My.Settings.IsikEfektiAktifA = isIsikEfektiAktifA
        My.Settings.IsikEfektiAktifB = isIsikEfektiAktifB

        My.Settings.Save()

    End Sub

    Private Sub FormMuzikCalar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.ShiftKey Then


            ' isShiftMutingA stops key repeat from overwriting the saved volume. For example, at a
            ' volume of 0.8 the first KeyDown stores 0.8 and sets 0, later repeats are skipped,
            ' and KeyUp restores 0.8. A deck that is not playing is left alone.
            If deckA IsNot Nothing AndAlso deckA.PlaybackState = PlaybackState.Playing AndAlso Not isShiftMutingA Then
                isShiftMutingA = True
                originalVolumeA = deckA.Volume
                deckA.Volume = 0.0F
            End If

            If deckB IsNot Nothing AndAlso deckB.PlaybackState = PlaybackState.Playing AndAlso Not isShiftMutingB Then
                isShiftMutingB = True
                originalVolumeB = deckB.Volume
                deckB.Volume = 0.0F
            End If
        End If

        If e.KeyCode = Keys.Space Then
            ' Space acts as the play/pause button. SuppressKeyPress keeps the key from also
            ' reaching the focused control.
            btnOynatDuraklat.PerformClick()
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub tsIsikA_CheckedChanged(sender As Object, e As EventArgs) Handles tsIsikA.CheckedChanged
        ' Only the flag changes here; Invalidate makes the panel repaint with the new light
        ' setting.
        isIsikEfektiAktifA = tsIsikA.Checked
        pnlTurntableA.Invalidate()
    End Sub

    Private Sub tsIsikB_CheckedChanged(sender As Object, e As EventArgs) Handles tsIsikB.CheckedChanged
        isIsikEfektiAktifB = tsIsikB.Checked
        pnlTurntableB.Invalidate()
    End Sub

    Private Sub FormMuzikCalar_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.ShiftKey Then
            ' Only a deck muted by Shift is restored, so a deck that started playing while Shift
            ' was held keeps its volume.
            If isShiftMutingA AndAlso deckA IsNot Nothing Then
                deckA.Volume = originalVolumeA
                isShiftMutingA = False
            End If

            If isShiftMutingB AndAlso deckB IsNot Nothing Then
                deckB.Volume = originalVolumeB
                isShiftMutingB = False
            End If
        End If
    End Sub

    Private Sub btnTemizleSol_Click(sender As Object, e As EventArgs) Handles btnTemizleSol.Click
        ' An empty list returns without showing the confirmation prompt.
        If lstMuzikListesi.Items.Count = 0 Then Return
        If GosterOnayMesaji("Sol çalma listesini tamamen temizlemek istediğinizden emin misiniz?", "Listeyi Temizle", MesajTipi.Onay) = DialogResult.Yes Then

            If deckA IsNot Nothing Then
                ' The deck is replaced rather than stopped. The new instance needs its handlers,
                ' because the old subscriptions went with the disposed deck, and the active-deck
                ' pointer when it named the old one.
                Dim aktifti As Boolean = aktifDeck Is deckA
                ' Disposing and recreating the deck ends whatever was playing or paused on it.
                deckA.Dispose()
                deckA = New MusicDeck()
                If aktifti Then aktifDeck = deckA
                AddHandler deckA.FftCalculated, AddressOf OnFftCalculatedA
                AddHandler deckA.PlaybackStopped, AddressOf deckA_PlaybackStopped
            End If
            lstMuzikListesi.Items.Clear()
            muzikYollariSol.Clear()
            orjinalMuzikYollariSol.Clear()
            ' An index of -1 means no current song. From there, btnOnceki wraps to the last song.
            mevcutSarkiIndexSol = -1
            calanYolSol = Nothing
            sarkiBilgisiA = "(Sol Deck İçin Şarkı Seçin)"
            lblSarkiBilgisiA.Text = sarkiBilgisiA
            ' Centers the placeholder text. For example, a 300-pixel panel and a 120-pixel label
            ' give Left = 90.
            lblSarkiBilgisiA.Left = CInt((pnlSarkiBilgisiA.Width - lblSarkiBilgisiA.Width) / 2)
            UpdatePlayPauseButtonState()
        End If
    End Sub

    Private Sub btnTemizleSag_Click(sender As Object, e As EventArgs) Handles btnTemizleSag.Click
        ' Mirrors the left-list clear for deckB and the right list.
        If lstMuzikListesiSag.Items.Count = 0 Then Return
        If GosterOnayMesaji("Sağ çalma listesini tamamen temizlemek istediğinizden emin misiniz?", "Listeyi Temizle", MesajTipi.Onay) = DialogResult.Yes Then

            If deckB IsNot Nothing Then
                Dim aktifti As Boolean = aktifDeck Is deckB
                deckB.Dispose()
                deckB = New MusicDeck()
                If aktifti Then aktifDeck = deckB
                AddHandler deckB.FftCalculated, AddressOf OnFftCalculatedB
                AddHandler deckB.PlaybackStopped, AddressOf deckB_PlaybackStopped
            End If
            lstMuzikListesiSag.Items.Clear()
            muzikYollariSag.Clear()
            orjinalMuzikYollariSag.Clear()
            mevcutSarkiIndexSag = -1
            calanYolSag = Nothing
            sarkiBilgisiB = "(Sağ Deck İçin Şarkı Seçin)"
            lblSarkiBilgisiB.Text = sarkiBilgisiB
            lblSarkiBilgisiB.Left = CInt((pnlSarkiBilgisiB.Width - lblSarkiBilgisiB.Width) / 2)
            UpdatePlayPauseButtonState()
        End If
    End Sub

    Private Sub lstMuzikListesi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMuzikListesi.SelectedIndexChanged
        If lstMuzikListesi.SelectedIndex >= 0 Then
            ' Selecting in the left list makes deckA the target of play/pause, next and previous.
            aktifDeck = deckA
            sarkiBilgisiA = lstMuzikListesi.SelectedItem.ToString()
            lblSarkiBilgisiA.Text = sarkiBilgisiA
            ' The label is placed just past the panel's right edge, unlike the centered
            ' placeholder set when the list is cleared.
            lblSarkiBilgisiA.Left = pnlSarkiBilgisiA.Width
            UpdatePlayPauseButtonState()
        End If
    End Sub

    Private Sub lstMuzikListesiSag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMuzikListesiSag.SelectedIndexChanged
        If lstMuzikListesiSag.SelectedIndex >= 0 Then
            aktifDeck = deckB
            sarkiBilgisiB = lstMuzikListesiSag.SelectedItem.ToString()
            lblSarkiBilgisiB.Text = sarkiBilgisiB
            lblSarkiBilgisiB.Left = pnlSarkiBilgisiB.Width
            UpdatePlayPauseButtonState()
        End If
    End Sub


    Private Sub btnOynatDuraklat_Click(sender As Object, e As EventArgs) Handles btnOynatDuraklat.Click
        ' Handles three states: playing pauses, paused resumes, and stopped starts a song from the
        ' list.
        If aktifDeck Is Nothing Then Return


        If aktifDeck.PlaybackState = PlaybackState.Playing Then

            aktifDeck.Pause()
            If aktifDeck Is deckA Then
                ' After a pause the turntable is set to decelerate rather than stop at once.
                isRotatingA = False : isDeceleratingA = True
            Else
                isRotatingB = False : isDeceleratingB = True
            End If
        ElseIf aktifDeck.PlaybackState = PlaybackState.Paused Then

            aktifDeck.Play()
            If aktifDeck Is deckA Then
                ' Resuming restores full rotation speed and resets the last update time to the
                ' moment of resuming.
                currentRotationSpeedA = FULL_ROTATION_SPEED : isRotatingA = True : isDeceleratingA = False : lastUpdateTimeA = DateTime.Now
            Else
                currentRotationSpeedB = FULL_ROTATION_SPEED : isRotatingB = True : isDeceleratingB = False : lastUpdateTimeB = DateTime.Now
            End If
        ElseIf aktifDeck.PlaybackState = PlaybackState.Stopped Then

            Dim secili As Integer = -1
            If aktifDeck Is deckA Then
                secili = lstMuzikListesi.SelectedIndex
                ' With no selection, the first song (index 0) is played.
                OynatSarkiA(If(secili >= 0, secili, 0), 1.0F)
            ElseIf aktifDeck Is deckB Then
                secili = lstMuzikListesiSag.SelectedIndex
                OynatSarkiB(If(secili >= 0, secili, 0), 1.0F)
            End If
        End If

        UpdatePlayPauseButtonState()
    End Sub


    Private Sub btnSonraki_Click(sender As Object, e As EventArgs) Handles btnSonraki.Click
        ' Next only acts on the active deck; if aktifDeck is neither deck, nothing happens.
        If aktifDeck Is deckA Then
            OynatSonrakiSarkiA(True)
        ElseIf aktifDeck Is deckB Then
            OynatSonrakiSarkiB(True)
        End If
    End Sub


    Private Sub btnOnceki_Click(sender As Object, e As EventArgs) Handles btnOnceki.Click
        If aktifDeck Is deckA Then
            If muzikYollariSol.Count = 0 Then Return
            ' The index wraps backward. With 5 songs, index 0 becomes 4, and index -1 becomes -2
            ' and also wraps to 4.
            mevcutSarkiIndexSol -= 1
            If mevcutSarkiIndexSol < 0 Then mevcutSarkiIndexSol = muzikYollariSol.Count - 1
            OynatSarkiA(mevcutSarkiIndexSol, 1.0F)
        ElseIf aktifDeck Is deckB Then
            If muzikYollariSag.Count = 0 Then Return
            mevcutSarkiIndexSag -= 1
            If mevcutSarkiIndexSag < 0 Then mevcutSarkiIndexSag = muzikYollariSag.Count - 1
            OynatSarkiB(mevcutSarkiIndexSag, 1.0F)
        End If
    End Sub

    Private Sub btnKaristir_Click(sender As Object, e As EventArgs) Handles btnKaristir.Click
        ' The checked state is toggled here in code, and the new state decides which branch runs.
        btnKaristir.Checked = Not btnKaristir.Checked
        If btnKaristir.Checked Then
            ' Turning shuffle on first copies the current order and then sorts by random keys.
            ' Turning it off restores that copy. Only the left playlist is affected.
            orjinalMuzikYollariSol = New List(Of String)(muzikYollariSol)
            muzikYollariSol = muzikYollariSol.OrderBy(Function(x) rnd.Next()).ToList()
        Else
            muzikYollariSol = New List(Of String)(orjinalMuzikYollariSol)
        End If
        ' The list box is rebuilt from the path list so that list indices keep matching path
        ' indices.
        lstMuzikListesi.Items.Clear()
        For Each dosyaYolu As String In muzikYollariSol
            lstMuzikListesi.Items.Add(Path.GetFileNameWithoutExtension(dosyaYolu))
        Next
    End Sub

    Private Sub btnYenile_Click(sender As Object, e As EventArgs) Handles BtnYenile.Click
        ' The click only toggles the button's checked state; nothing else happens here.
        BtnYenile.Checked = Not BtnYenile.Checked
    End Sub


End Class
