' Plays tracks on two decks, each with its own left or right playlist, and keeps each deck's list
' selection, scrolling title, volume bar and spinning platter in step. OynatSarkiA and OynatSarkiB
' load and start a track and reset that deck's rotation state. The PlaybackStopped handlers call
' back into them to repeat the track or move to the next one when a track ends cleanly.
' tmrGorsellestirici_Tick is started by every play call and reads the shared flags, angles and
' timestamps to animate platters, lights, the position bar and the titles. tmrAutoFade_Tick eases
' crossfadeProgress toward a target, then pauses the outgoing deck and makes the other one
' aktifDeck.
Imports System.Windows.Forms ' Form nesnesi için gerekli
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders
Imports System.IO
Imports NAudio.Extras
Imports System.Numerics
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Drawing.Drawing2D
Partial Public Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An index outside 0..Count-1 does nothing at all. The index is stored before Load, so if Load
    ''' throws, mevcutSarkiIndexSol already points at the failed track while calanYolSol still holds
    ''' the previous path, and only the error message is shown.
    ''' </summary>
    Private Sub OynatSarkiA(index As Integer, Optional initialVolume As Single = 1.0F)
        If index >= 0 AndAlso index < muzikYollariSol.Count Then
            Try
                mevcutSarkiIndexSol = index
                deckA.Load(muzikYollariSol(mevcutSarkiIndexSol))
                calanYolSol = muzikYollariSol(mevcutSarkiIndexSol)
                deckA.Volume = initialVolume
                deckA.Play()

                ' Playback restarts the platter at full speed and cancels any slowdown.
                ' lastUpdateTimeA is reset so the first tick measures from now rather than from
                ' the last time this deck moved.
                currentRotationSpeedA = FULL_ROTATION_SPEED
                isRotatingA = True
                isDeceleratingA = False
                lastUpdateTimeA = DateTime.Now

                sarkiBilgisiA = Path.GetFileNameWithoutExtension(muzikYollariSol(mevcutSarkiIndexSol))
                lblSarkiBilgisiA.Text = sarkiBilgisiA
                ' Placing the title at the panel's right edge starts the marquee in the tick from
                ' the edge; short titles are re-centred on the next tick.
                lblSarkiBilgisiA.Left = pnlSarkiBilgisiA.Width
                ' The 0..1 volume maps to the bar's 0..100 scale, e.g. 0.75 gives 75.
                TrackBarVolumeA.Value = CInt(initialVolume * 100)
                btnOynatDuraklat.Image = My.Resources.pause_button
                tmrGorsellestirici.Start()
                ' The handler is detached while the selection is set from code, so highlighting
                ' the playing row does not re-enter the list's own selection logic.
                RemoveHandler lstMuzikListesi.SelectedIndexChanged, AddressOf lstMuzikListesi_SelectedIndexChanged
                lstMuzikListesi.SelectedIndex = mevcutSarkiIndexSol
                AddHandler lstMuzikListesi.SelectedIndexChanged, AddressOf lstMuzikListesi_SelectedIndexChanged

            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Müzik dosyası çalınamıyor: {ex.Message}")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mirror of OynatSarkiA for the right-hand list and deck B, with the same bounds check, the
    ''' same ordering of index and path updates, and the same error handling.
    ''' </summary>
    Private Sub OynatSarkiB(index As Integer, Optional initialVolume As Single = 1.0F)
        If index >= 0 AndAlso index < muzikYollariSag.Count Then
            Try
                mevcutSarkiIndexSag = index
                deckB.Load(muzikYollariSag(mevcutSarkiIndexSag))
                calanYolSag = muzikYollariSag(mevcutSarkiIndexSag)
                deckB.Volume = initialVolume
                deckB.Play()

                currentRotationSpeedB = FULL_ROTATION_SPEED
                isRotatingB = True
                isDeceleratingB = False
                lastUpdateTimeB = DateTime.Now

                sarkiBilgisiB = Path.GetFileNameWithoutExtension(muzikYollariSag(mevcutSarkiIndexSag))

                lblSarkiBilgisiB.Text = sarkiBilgisiB
                lblSarkiBilgisiB.Left = pnlSarkiBilgisiB.Width
                TrackBarVolumeB.Value = CInt(initialVolume * 100)
                btnOynatDuraklat.Image = My.Resources.pause_button
                tmrGorsellestirici.Start()
                ' The handler is detached for the same reason as on the left list: the selection
                ' change made here must not re-enter the right list's handler.
                RemoveHandler lstMuzikListesiSag.SelectedIndexChanged, AddressOf lstMuzikListesiSag_SelectedIndexChanged
                lstMuzikListesiSag.SelectedIndex = mevcutSarkiIndexSag
                AddHandler lstMuzikListesiSag.SelectedIndexChanged, AddressOf lstMuzikListesiSag_SelectedIndexChanged
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Müzik dosyası çalınamıyor: {ex.Message}")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Wraps to the first track after the last one. For example, with 5 tracks and the current
    ''' index 4, the next index is 5, which is reset to 0. An empty list returns before any index is
    ''' computed.
    ''' </summary>
    Private Sub OynatSonrakiSarkiA(Optional manuelGecis As Boolean = False)
        If muzikYollariSol.Count = 0 Then Return

        Dim sonrakiIndex = mevcutSarkiIndexSol + 1
        If sonrakiIndex >= muzikYollariSol.Count Then
            sonrakiIndex = 0 ' Listenin sonu, başa dön
        End If

        OynatSarkiA(sonrakiIndex, 1.0F)
    End Sub
    ''' <summary>
    ''' Same wrap-around as OynatSonrakiSarkiA, but using the right list and deck B.
    ''' </summary>
    Private Sub OynatSonrakiSarkiB(Optional manuelGecis As Boolean = False)
        If muzikYollariSag.Count = 0 Then Return
        Dim sonrakiIndex = mevcutSarkiIndexSag + 1
        If sonrakiIndex >= muzikYollariSag.Count Then
            sonrakiIndex = 0 ' Listenin sonu, başa dön
        End If
        OynatSarkiB(sonrakiIndex, 1.0F)
    End Sub
    ''' <summary>
    ''' When a track ends cleanly, the platter stops at once rather than decelerating. The next
    ''' action is then run on the UI thread.
    ''' </summary>
    Private Sub deckA_PlaybackStopped(sender As Object, e As NAudio.Wave.StoppedEventArgs)
        ' Eğer şarkı bir hata olmadan sona erdiyse
        If e.Exception Is Nothing Then
            isRotatingA = False
            isDeceleratingA = False
            currentRotationSpeedA = 0.0F
            ' Invoke needs a live window handle, so the call is skipped while the form is not yet
            ' created or is already disposed. Invoke waits until the UI thread has run the lambda.
            If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                Me.Invoke(New Action(Sub()
                                         ' With BtnYenile checked the same index is replayed at
                                         ' the default volume 1.0; otherwise playback advances,
                                         ' wrapping at the end of the list.
                                         If BtnYenile.Checked Then
                                             OynatSarkiA(mevcutSarkiIndexSol)
                                         Else
                                             OynatSonrakiSarkiA()
                                         End If
                                     End Sub))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same clean-end handling as deckA_PlaybackStopped, for deck B and the right list.
    ''' </summary>
    Private Sub deckB_PlaybackStopped(sender As Object, e As NAudio.Wave.StoppedEventArgs)
        If e.Exception Is Nothing Then

            isRotatingB = False
            isDeceleratingB = False
            currentRotationSpeedB = 0.0F
            ' For other threads
            If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                Me.Invoke(New Action(Sub()
                                         If BtnYenile.Checked Then
                                             OynatSarkiB(mevcutSarkiIndexSag)
                                         Else
                                             OynatSonrakiSarkiB()
                                         End If
                                     End Sub))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the latest FFT result is kept, each one overwriting the last; the visualiser drawing
    ''' can read fftArgsA between ticks.
    ''' </summary>
    Private Sub OnFftCalculatedA(sender As Object, e As NAudio.Extras.FftEventArgs)
        fftArgsA = e
    End Sub
    Private Sub OnFftCalculatedB(sender As Object, e As NAudio.Extras.FftEventArgs)
        fftArgsB = e
    End Sub
    ''' <summary>
    ''' A single timer drives all per-frame work: platter angles, rotating lights, power lights, the
    ''' position bar and time labels, title marquees and repaints.
    ''' </summary>
    Private Sub tmrGorsellestirici_Tick(sender As Object, e As EventArgs) Handles tmrGorsellestirici.Tick
        Dim isADeckPlaying As Boolean = deckA?.PlaybackState = PlaybackState.Playing
        Dim isBDeckPlaying As Boolean = deckB?.PlaybackState = PlaybackState.Playing
        Dim isAnyDeckPlaying = isADeckPlaying OrElse isBDeckPlaying
        ' The time is read once, so both decks measure their elapsed time against the same moment
        ' in this tick.
        Dim now = DateTime.Now
        ' While scratching, the angle and lastUpdateTimeA are left untouched, so the platter
        ' follows only the scratch input.
        If isRotatingA AndAlso Not _isScratchingA Then
            Dim deltaTime = CSng((now - lastUpdateTimeA).TotalSeconds)
            ' The angle advances by speed times elapsed seconds and wraps with Mod. For example,
            ' at 200 degrees per second and 0.1 s elapsed, 350 becomes 370 Mod 360 = 10.
            plakAngleA = (plakAngleA + currentRotationSpeedA * deltaTime) Mod 360.0F
            lastUpdateTimeA = now
        ElseIf isDeceleratingA Then
            Dim deltaTime = CSng((now - lastUpdateTimeA).TotalSeconds)
            ' Speed drops linearly with elapsed time and is clamped at 0, which ends the slowdown.
            ' The same step still moves the angle using the reduced speed.
            currentRotationSpeedA -= (DECELERATION_RATE * deltaTime)
            If currentRotationSpeedA <= 0.0F Then
                currentRotationSpeedA = 0.0F
                isDeceleratingA = False
            End If
            plakAngleA = (plakAngleA + currentRotationSpeedA * deltaTime) Mod 360.0F
            lastUpdateTimeA = now
        End If
        If isRotatingB AndAlso Not _isScratchingB Then
            Dim deltaTime = CSng((now - lastUpdateTimeB).TotalSeconds)
            plakAngleB = (plakAngleB + currentRotationSpeedB * deltaTime) Mod 360.0F
            lastUpdateTimeB = now
        ElseIf isDeceleratingB Then
            Dim deltaTime = CSng((now - lastUpdateTimeB).TotalSeconds)
            currentRotationSpeedB -= (DECELERATION_RATE * deltaTime)
            If currentRotationSpeedB <= 0.0F Then
                currentRotationSpeedB = 0.0F
                isDeceleratingB = False
            End If
            plakAngleB = (plakAngleB + currentRotationSpeedB * deltaTime) Mod 360.0F
            lastUpdateTimeB = now
        End If

        ' The light angle decreases by a fixed step per tick, not per second, and wraps back into
        ' 0..360 by adding 360 once it goes negative.
        If isADeckPlaying Then
            donenIsikAcisiA -= donenIsikHizi
            If donenIsikAcisiA < 0 Then donenIsikAcisiA += 360
        End If

        If isBDeckPlaying Then
            donenIsikAcisiB -= donenIsikHizi
            If donenIsikAcisiB < 0 Then donenIsikAcisiB += 360
        End If
        UpdateDeckA_PowerLight()
        UpdateDeckB_PowerLight()
        If aktifDeck IsNot Nothing AndAlso aktifDeck.PlaybackState = PlaybackState.Playing Then
            ' Maximum is written only when the rounded length changes, so the bar is not reset on
            ' every tick.
            If tbKonum.Maximum <> CInt(aktifDeck.TotalTime.TotalSeconds) Then
                tbKonum.Maximum = CInt(aktifDeck.TotalTime.TotalSeconds)
            End If

            Dim currentPosition = CInt(aktifDeck.CurrentTime.TotalSeconds)
            ' Value is kept inside Minimum..Maximum; a rounded position can briefly run past a
            ' rounded total. While the mouse holds the bar (a user drag) its value is left alone.
            If currentPosition >= tbKonum.Minimum AndAlso currentPosition <= tbKonum.Maximum AndAlso Not tbKonum.Capture Then
                tbKonum.Value = currentPosition
            End If

            ' The mm\:ss format escapes the colon; the minutes field alone does not show hours, so
            ' a track over an hour shows only the minutes past the hour.
            lblMevcutSure.Text = aktifDeck.CurrentTime.ToString("mm\:ss")
            lblToplamSure.Text = aktifDeck.TotalTime.ToString("mm\:ss")
        End If
        ' The marquee moves 1 pixel per tick while the title is wider than its panel. Once the
        ' title's right edge passes 0, it restarts at the panel's right edge.
        With pnlSarkiBilgisiA
            If lblSarkiBilgisiA.Width > .Width Then
                ' Şarkı adı paneli aşıyorsa, kayma animasyonunu uygula
                lblSarkiBilgisiA.Left -= 1
                ' Şarkı adı panelin dışına tamamen çıktıysa, başa dön
                If lblSarkiBilgisiA.Right < 0 Then
                    lblSarkiBilgisiA.Left = .Width
                End If
            Else
                ' Şarkı adı panelden küçükse, ortala
                lblSarkiBilgisiA.Left = (.Width - lblSarkiBilgisiA.Width) / 2
            End If
        End With
        With pnlSarkiBilgisiB
            If lblSarkiBilgisiB.Width > .Width Then
                ' Şarkı adı paneli aşıyorsa, kayma animasyonunu uygula
                lblSarkiBilgisiB.Left -= 1
                ' Şarkı adı panelin dışına tamamen çıktıysa, başa dön
                If lblSarkiBilgisiB.Right < 0 Then
                    lblSarkiBilgisiB.Left = .Width
                End If
            Else
                ' Şarkı adı panelden küçükse, ortala
                lblSarkiBilgisiB.Left = (.Width - lblSarkiBilgisiB.Width) / 2
            End If
        End With
        ' Platters are repainted only while they move, so an idle deck costs no redraw.
        If isADeckPlaying OrElse _isScratchingA OrElse isDeceleratingA Then
            pnlTurntableA.Invalidate()
        End If

        If isBDeckPlaying OrElse _isScratchingB OrElse isDeceleratingB Then
            pnlTurntableB.Invalidate()
        End If

        ' The deck picture is repainted only while its deck plays with volume above 0.01.
        If isADeckPlaying AndAlso deckA?.Volume > 0.01F Then
            picDeckA.Invalidate()
        End If


        If isBDeckPlaying AndAlso deckB?.Volume > 0.01F Then
            picDeckB.Invalidate()
        End If

        If isAnyDeckPlaying Then picGorsellestirici.Invalidate()
        ' The background worker is started with the right platter's size only when it is not
        ' already running, so ticks that arrive while it is busy are skipped rather than queued.
        If isBDeckPlaying OrElse _isScratchingB OrElse isDeceleratingB Then
            If Not CirakB.IsBusy Then
                CirakB.RunWorkerAsync(pnlTurntableB.Size)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the hand cursor only over the record's circle. The check is skipped during a scratch
    ''' so the cursor stays as it is.
    ''' </summary>
    Private Sub pnlTurntable_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTurntableA.MouseMove, pnlTurntableB.MouseMove
        If _isScratchingA OrElse _isScratchingB Then Return

        Dim panel = CType(sender, Control)
        Dim plakRect As RectangleF
        Dim plakX, plakY, plakYaricap As Single

        If sender Is pnlTurntableA Then
            ' The record is 80% of the panel's smaller side, placed at fixed offsets. For example,
            ' a 300x250 panel on deck A gives a 200 diameter, centre (195, 135) and radius 100.
            Dim plakCap = Math.Min(panel.Width, panel.Height) * 0.8F
            Dim katsayiA = 95.0F
            Dim katsayiB = 35.0F
            plakRect = New RectangleF(katsayiA, katsayiB, plakCap, plakCap)
        ElseIf sender Is pnlTurntableB Then
            Dim plakCap = Math.Min(panel.Width, panel.Height) * 0.8F
            Dim katsayiA = 22.0F
            Dim katsayiB = 30.0F
            plakRect = New RectangleF(katsayiA, katsayiB, plakCap, plakCap)
        Else
            Return
        End If

        plakX = plakRect.X + plakRect.Width / 2
        plakY = plakRect.Y + plakRect.Height / 2
        plakYaricap = plakRect.Width / 2

        If Math.Sqrt(Math.Pow(e.X - plakX, 2) + Math.Pow(e.Y - plakY, 2)) <= plakYaricap Then
            ' The cursor is assigned only when it differs from the current one, so the property is
            ' not rewritten on every mouse move.
            If panel.Cursor IsNot elCursuru Then
                panel.Cursor = elCursuru
            End If
        Else
            If panel.Cursor IsNot Cursors.Default Then
                panel.Cursor = Cursors.Default
            End If
        End If
    End Sub
    Private Sub tmrAutoFade_Tick(sender As Object, e As EventArgs)
        ' 1. GEÇEN SÜREYİ HESAPLA VE "ZAMAN ORANI"NI BUL
        Dim elapsedTime = DateTime.Now - animationStartTime
        ' timeRatio is elapsed over total time, clamped to 1. For example, 1500 ms of a 3000 ms
        ' fade gives 0.5, which the easing then reshapes before it is used as volume progress.
        Dim timeRatio = CSng(elapsedTime.TotalMilliseconds / animationDuration.TotalMilliseconds)
        timeRatio = Math.Min(1.0F, timeRatio) ' Oranın 1'i geçmesini engelle

        ' 2. İŞTE EASING FONKSİYONU: Zaman oranını ses oranına dönüştür.
        Dim progressRatio = ApplyEasing(timeRatio)

        ' 3. SESLERİ GÜNCELLE
        If autoFadeTargetProgress = 1.0F Then
            ' A target of 1 moves progress from 0 up to the eased value; any other target runs the
            ' same curve from 1 down toward 0.
            crossfadeProgress = progressRatio
        Else
            crossfadeProgress = 1.0F - progressRatio
        End If
        GuncelleCrossfaderVeSes()

        ' 4. ANİMASYONUN BİTİP BİTMEDİĞİNİ KONTROL ET
        If elapsedTime >= animationDuration Then
            ' On the last tick, progress is snapped exactly to the target so rounding in the eased
            ' curve cannot leave the fader slightly off its end.
            crossfadeProgress = autoFadeTargetProgress
            GuncelleCrossfaderVeSes()
            tmrAutoFade.Stop()

            ' Aktif decki ayarla
            If autoFadeTargetProgress = 1.0F Then
                ' The deck faded to becomes aktifDeck. The outgoing deck is paused only if it is
                ' still playing, and its platter is put into slowdown instead of stopping dead.
                aktifDeck = deckB
                If deckA IsNot Nothing AndAlso deckA.PlaybackState = PlaybackState.Playing Then
                    deckA.Pause()
                    isRotatingA = False
                    isDeceleratingA = True
                    isDeckA_LightOn = False
                    pnlTurntableA.Invalidate()
                    picDeckA.Invalidate()
                End If

            Else
                aktifDeck = deckA
                If deckB IsNot Nothing AndAlso deckB.PlaybackState = PlaybackState.Playing Then
                    deckB.Pause()
                    isRotatingB = False
                    isDeceleratingB = True
                    isDeckB_LightOn = False
                    pnlTurntableB.Invalidate()
                    picDeckB.Invalidate()
                End If
            End If

            ' The position bar and time labels are synced at once to the new aktifDeck instead of
            ' waiting for the next visualiser tick; a zero-length track skips this.
            If aktifDeck IsNot Nothing AndAlso aktifDeck.TotalTime.TotalSeconds > 0 Then
                ' Track bar'ın maksimum değerini şarkının toplam saniyesine eşitle
                tbKonum.Maximum = CInt(aktifDeck.TotalTime.TotalSeconds)

                ' Track bar'ın değerini şarkının mevcut saniyesine eşitle
                tbKonum.Value = CInt(aktifDeck.CurrentTime.TotalSeconds)
                ' Etiketleri güncelle
                lblMevcutSure.Text = aktifDeck.CurrentTime.ToString("mm\:ss")
                lblToplamSure.Text = aktifDeck.TotalTime.ToString("mm\:ss")
            End If
            UpdatePlayPauseButtonState()
        End If
    End Sub
End Class
