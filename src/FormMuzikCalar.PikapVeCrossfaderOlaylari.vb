' Drives a two-deck player's input and drawing. It adds files to each deck's list, starts tracks
' from the lists, and handles the volume and seek sliders. It paints the spinning turntables and
' renders turntable and equalizer bitmaps on background workers. The rest covers the crossfader,
' by drag or by timed auto-fade, and scratching the record with the mouse. The rotation angles
' plakAngleA/B, the light flags, crossFadeProgress and the transition flags are shared, so
' scratching changes what the paint handlers and workers draw next. The record images imgPlakA/B
' are read under plakLock, and each worker returns a two-bitmap array that its completion handler
' swaps in on the UI thread.
#Region "Imports (Dosya Başı)"
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports Guna.UI2.WinForms
Imports NAudio.Dsp
Imports System.Numerics

#End Region

Partial Public Class FormMuzikCalar
    Inherits Form

#Region "Buton ve Kontrol Olayları (Dosya Başı)"
    ''' <summary>
    ''' The one open-file dialog serves both decks, so its title, multiselect and filter are set
    ''' again on every click before showing it. Nothing changes if the dialog is cancelled.
    ''' </summary>
    Private Sub btnMuzikEkle_Click(sender As Object, e As EventArgs) Handles btnMuzikEkle.Click
        ofdMuzikSec.Title = "Sol Deck İçin Müzik Dosyaları Seçin"
        ofdMuzikSec.Multiselect = True
        ofdMuzikSec.Filter = "MP3 Dosyaları (*.mp3)|*.mp3|Tüm Dosyalar (*.*)|*.*"
        If ofdMuzikSec.ShowDialog() = DialogResult.OK Then
            For Each dosya As String In ofdMuzikSec.FileNames
                ' Duplicate paths are skipped, so each file appears once per deck. New paths join
                ' the deck's full list, and the shown list is rebuilt from it with the current
                ' search, so list index i still names muzikYollariSol(i).
                If Not orjinalMuzikYollariSol.Contains(dosya) Then
                    orjinalMuzikYollariSol.Add(dosya)
                End If
            Next
            ' The search handler is called directly with the left search box as sender, so the new
            ' files show up at once under whatever filter is typed.
            txtMuzikAra_TextChanged(txtMuzikAraSol, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the left-deck add button, working on the right deck's full list and refreshing
    ''' through the right search handler.
    ''' </summary>
    Private Sub btnMuzikEkleSag_Click(sender As Object, e As EventArgs) Handles btnMuzikEkleSag.Click
        ofdMuzikSec.Title = "Sağ Deck İçin Müzik Dosyaları Seçin"
        ofdMuzikSec.Multiselect = True
        ofdMuzikSec.Filter = "MP3 Dosyaları (*.mp3)|*.mp3|Tüm Dosyalar (*.*)|*.*"
        If ofdMuzikSec.ShowDialog() = DialogResult.OK Then
            For Each dosya As String In ofdMuzikSec.FileNames
                ' Same duplicate rule as the left deck, on the right deck's full list.
                If Not orjinalMuzikYollariSag.Contains(dosya) Then
                    orjinalMuzikYollariSag.Add(dosya)
                End If
            Next
            ' Refreshes the right list through its search handler, so the current right-side
            ' filter still applies.
            txtMuzikAraSag_TextChanged(txtMuzikAraSag, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' aktifDeck is set before the track starts, so the seek slider (tbKonum_Scroll) moves this
    ''' deck from then on. A double-click with nothing selected (index -1) does nothing.
    ''' </summary>
    Private Sub lstMuzikListesi_DoubleClick(sender As Object, e As EventArgs) Handles lstMuzikListesi.DoubleClick
        If lstMuzikListesi.SelectedIndex >= 0 Then
            aktifDeck = deckA
            ' Passes 1.0F as the second argument, where the auto-crossfade start passes 0F.
            OynatSarkiA(lstMuzikListesi.SelectedIndex, 1.0F)
        End If
    End Sub

    ''' <summary>
    ''' Right-list counterpart: makes deck B the deck the seek slider controls, then plays the
    ''' selected index on it.
    ''' </summary>
    Private Sub lstMuzikListesiSag_DoubleClick(sender As Object, e As EventArgs) Handles lstMuzikListesiSag.DoubleClick
        If lstMuzikListesiSag.SelectedIndex >= 0 Then
            aktifDeck = deckB
            OynatSarkiB(lstMuzikListesiSag.SelectedIndex, 1.0F)
        End If
    End Sub

    ''' <summary>
    ''' The slider value is divided by 100 to get the deck volume, so a value of 75 gives 0.75. The
    ''' icon is updated even when no deck exists yet.
    ''' </summary>
    Private Sub TrackBarVolumeA_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarVolumeA.ValueChanged
        If deckA IsNot Nothing Then
            deckA.Volume = TrackBarVolumeA.Value / 100.0F
        End If
        UpdateVolumeIconA()
    End Sub

    ''' <summary>
    ''' Same mapping for deck B: value 40 gives volume 0.40.
    ''' </summary>
    Private Sub TrackBarVolumeB_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarVolumeB.ValueChanged
        If deckB IsNot Nothing Then
            deckB.Volume = TrackBarVolumeB.Value / 100.0F
        End If
        UpdateVolumeIconB()
    End Sub

    ''' <summary>
    ''' The slider value is read as whole seconds, so 90 seeks to 1:30. It is ignored when no deck
    ''' is active or the active deck is stopped.
    ''' </summary>
    Private Sub tbKonum_Scroll(sender As Object, e As EventArgs) Handles tbKonum.Scroll
        If aktifDeck IsNot Nothing AndAlso aktifDeck.PlaybackState <> NAudio.Wave.PlaybackState.Stopped Then
            aktifDeck.CurrentTime = TimeSpan.FromSeconds(tbKonum.Value)
        End If
    End Sub
#End Region

#Region "PICTURE BOX PAINT EVENTLERİ (Dosya Başı)"
    ''' <summary>
    ''' The record image reference is copied to a local first, so the null check and the drawing use
    ''' the same object. The bitmap copy is made under plakLock, shared with the background workers,
    ''' and drawing uses that copy. Example: a 300x280 panel gives plakBoyut = 280 * 0.93 = 260.4, a
    ''' square at (81,17), centre (211.2,147.2).
    ''' </summary>
    Private Sub pnlTurntableA_Paint(sender As Object, e As PaintEventArgs) Handles pnlTurntableA.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.HighSpeed
        g.InterpolationMode = InterpolationMode.Bilinear
        g.PixelOffsetMode = PixelOffsetMode.HighSpeed

        Dim plakImage As Image = imgPlakA
        If plakImage IsNot Nothing Then
            SyncLock plakLock
                Using safeImage As New Bitmap(plakImage)
                    Dim plakBoyut As Single = Math.Min(pnlTurntableA.Width, pnlTurntableA.Height) * 0.93F
                    Dim offsetX As Single = 81
                    Dim offsetY As Single = 17
                    Dim vinylRect As New RectangleF(offsetX, offsetY, plakBoyut, plakBoyut)

                    ' The rotation is done about the record's centre by translate, rotate,
                    ' translate back. Saving and restoring the state keeps the rotation off the
                    ' overlay and light drawn afterwards.
                    Dim state As GraphicsState = g.Save()
                    Dim merkezX As Single = vinylRect.X + vinylRect.Width / 2
                    Dim merkezY As Single = vinylRect.Y + vinylRect.Height / 2
                    g.TranslateTransform(merkezX, merkezY)
                    g.RotateTransform(plakAngleA)
                    g.TranslateTransform(-merkezX, -merkezY)
                    g.DrawImage(safeImage, vinylRect)
                    g.Restore(state)

                    ' The rotating lights only show when the deck light and the light effect are
                    ' both on. Their ring radius is 42% of the record size, 109.4 for a 260.4
                    ' record.
                    If isDeckA_LightOn AndAlso isIsikEfektiAktifA Then
                        Dim merkez As New PointF(vinylRect.X + vinylRect.Width / 2, vinylRect.Y + vinylRect.Height / 2)
                        Dim isikHalkasiYaricapi As Single = plakBoyut * 0.42F
                        CizDonenIsiklar(g, donenIsikAcisiA, merkez, isikHalkasiYaricapi, donenIsikRengiA)
                    End If
                End Using
            End SyncLock

            ' trimSol Resmini Ekleme (Overlay)
            Using trimSolImage As Image = My.Resources.trimSol
                ' The trim overlay is scaled to 16% of its own pixel size and placed at a fixed
                ' fraction of the panel (10.8% across, 15.5% down). Like the green light, it is
                ' only drawn when a record image exists, because both sit inside that If.
                If trimSolImage IsNot Nothing Then
                    Dim olcek As Single = 0.16F
                    Dim overlayWidth As Single = trimSolImage.Width * olcek
                    Dim overlayHeight As Single = trimSolImage.Height * olcek
                    Dim overlayX As Single = pnlTurntableA.Width * 0.108F
                    Dim overlayY As Single = pnlTurntableA.Height * 0.155F
                    g.DrawImage(trimSolImage, overlayX, overlayY, overlayWidth, overlayHeight)
                End If
            End Using

            ' Yeşil ışık
            If isDeckA_LightOn Then
                Using lightBrush As New SolidBrush(Color.Lime)
                    ' The 15-pixel green dot sits at 88% across and 89% down the panel, so it
                    ' follows panel resizes while keeping a fixed size.
                    Dim lightX As Single = pnlTurntableA.Width * 0.88F
                    Dim lightY As Single = pnlTurntableA.Height * 0.89F
                    Dim lightSize As Single = 15F
                    g.FillEllipse(lightBrush, lightX, lightY, lightSize, lightSize)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on a background worker thread and repeats the turntable painting into an offscreen
    ''' bitmap, plus an equalizer bitmap for picDeckA. The light ring here uses 40% of the record
    ''' size instead of the paint handler's 42%. e.Argument sets the turntable bitmap size, and the
    ''' equalizer bitmap takes the picture box's current size.
    ''' </summary>
    Private Sub CirakA_DoWork(sender As Object, e As DoWorkEventArgs) Handles CirakA.DoWork
        If Me.IsDisposed Then Return

        ' The argument has to be a boxed Size. Any other type makes DirectCast throw, which
        ' reaches the completion handler as e.Error, so no bitmaps are swapped in.
        Dim args = DirectCast(e.Argument, Size)

        Dim bmpNewTurntable As New Bitmap(args.Width, args.Height)
        Dim bmpNewDeck As New Bitmap(picDeckA.Width, picDeckA.Height)

        ' Turntable çizimi
        Using gTurntable = Graphics.FromImage(bmpNewTurntable)
            gTurntable.SmoothingMode = SmoothingMode.HighSpeed
            gTurntable.InterpolationMode = InterpolationMode.Bilinear
            gTurntable.PixelOffsetMode = PixelOffsetMode.HighSpeed
            ' Clearing to transparent leaves everything outside the record, overlay and light
            ' see-through when the bitmap is drawn over the panel.
            gTurntable.Clear(Color.Transparent)

            Dim plakImage = imgPlakA
            If plakImage IsNot Nothing Then
                SyncLock plakLock
                    Using safeImage As New Bitmap(plakImage)
                        Dim plakBoyutTurntable As Single = Math.Min(bmpNewTurntable.Width, bmpNewTurntable.Height) * 0.93F
                        Dim offsetXTurntable As Single = 81
                        Dim offsetYTurntable As Single = 17
                        Dim vinylRectTurntable As New RectangleF(offsetXTurntable, offsetYTurntable, plakBoyutTurntable, plakBoyutTurntable)

                        Dim stateTurntable As GraphicsState = gTurntable.Save()
                        Dim merkezXTurntable As Single = vinylRectTurntable.X + vinylRectTurntable.Width / 2
                        Dim merkezYTurntable As Single = vinylRectTurntable.Y + vinylRectTurntable.Height / 2
                        gTurntable.TranslateTransform(merkezXTurntable, merkezYTurntable)
                        gTurntable.RotateTransform(plakAngleA)
                        gTurntable.TranslateTransform(-merkezXTurntable, -merkezYTurntable)
                        gTurntable.DrawImage(safeImage, vinylRectTurntable)
                        gTurntable.Restore(stateTurntable)

                        If isDeckA_LightOn AndAlso isIsikEfektiAktifA Then
                            Dim merkezTurntable As New PointF(vinylRectTurntable.X + vinylRectTurntable.Width / 2, vinylRectTurntable.Y + vinylRectTurntable.Height / 2)
                            Dim isikHalkasiYaricapi As Single = plakBoyutTurntable * 0.4F
                            CizDonenIsiklar(gTurntable, donenIsikAcisiA, merkezTurntable, isikHalkasiYaricapi, donenIsikRengiA)
                        End If
                    End Using
                End SyncLock

                ' trimSol Resmini Ekleme (Overlay)
                Using trimSolImage As Image = My.Resources.trimSol
                    Dim olcek As Single = 0.16F
                    Dim overlayWidth As Single = trimSolImage.Width * olcek
                    Dim overlayHeight As Single = trimSolImage.Height * olcek
                    Dim overlayX As Single = bmpNewTurntable.Width * 0.108F
                    Dim overlayY As Single = bmpNewTurntable.Height * 0.155F
                    gTurntable.DrawImage(trimSolImage, overlayX, overlayY, overlayWidth, overlayHeight)
                End Using

                ' Yeşil ışık
                If isDeckA_LightOn Then
                    Using lightBrush As New SolidBrush(Color.Lime)
                        Dim lightX As Single = bmpNewTurntable.Width * 0.88F
                        Dim lightY As Single = bmpNewTurntable.Height * 0.89F
                        Dim lightSize As Single = 15F
                        gTurntable.FillEllipse(lightBrush, lightX, lightY, lightSize, lightSize)
                    End Using
                End If
            End If
        End Using

        ' Ekolayzer çizimi
        Using gDeck = Graphics.FromImage(bmpNewDeck)
            gDeck.SmoothingMode = SmoothingMode.HighSpeed
            gDeck.InterpolationMode = InterpolationMode.Bilinear
            gDeck.PixelOffsetMode = PixelOffsetMode.HighSpeed
            ' The static equalizer picture is drawn whenever there is no deck, no FFT data,
            ' playback is not Playing, or volume is under 0.01. A muted or paused deck therefore
            ' shows the image instead of a flat spectrum.
            If deckA Is Nothing OrElse fftArgsA Is Nothing OrElse deckA.PlaybackState <> NAudio.Wave.PlaybackState.Playing OrElse deckA.Volume < 0.01F Then
                gDeck.Clear(Color.Black)
                Using eqImage As Image = My.Resources.equalizer
                    gDeck.DrawImage(eqImage, 0, 0, bmpNewDeck.Width, bmpNewDeck.Height)
                End Using
            Else
                ' The live bars come from DrawSmallEq with this deck's FFT data and visual type.
                ' True marks the left deck, and deck B passes False.
                DrawSmallEq(gDeck, fftArgsA, eqVisualTypeA, bmpNewDeck.Width, bmpNewDeck.Height, True)
            End If
        End Using

        ' Order matters: index 0 is the turntable and index 1 is the equalizer, as the completion
        ' handler reads them.
        e.Result = New Bitmap() {bmpNewTurntable, bmpNewDeck}
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so replacing the bitmap fields here does not race the paint handlers.
    ''' The old bitmaps are disposed before being overwritten, and on error, cancel or a disposed
    ''' form the new pair is not stored.
    ''' </summary>
    Private Sub CirakA_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CirakA.RunWorkerCompleted
        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso Not Me.IsDisposed Then
            Dim sonuclar As Bitmap() = DirectCast(e.Result, Bitmap())
            Dim newTurntable As Bitmap = sonuclar(0)
            Dim newDeck As Bitmap = sonuclar(1)
            ' Eski bitmapleri dispose etme ve yenilerini atama
            If Me.bmpTurntableA IsNot Nothing Then Me.bmpTurntableA.Dispose()
            If Me.bmpDeckA IsNot Nothing Then Me.bmpDeckA.Dispose()
            Me.bmpTurntableA = newTurntable
            Me.bmpDeckA = newDeck
            ' Both surfaces are invalidated so they repaint with the new bitmaps.
            pnlTurntableA.Invalidate()
            picDeckA.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the deck A painter with deck B's state. The record square starts at (17.5,17), the
    ''' overlay sits at 52% across, and the green dot sits near the lower-left corner (7.7%, 89.1%).
    ''' </summary>
    Private Sub pnlTurntableB_Paint(sender As Object, e As PaintEventArgs) Handles pnlTurntableB.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.HighSpeed
        g.InterpolationMode = InterpolationMode.Bilinear
        g.PixelOffsetMode = PixelOffsetMode.HighSpeed

        Dim plakImage As Image = imgPlakB
        If plakImage IsNot Nothing Then
            SyncLock plakLock
                Using safeImage As New Bitmap(plakImage)
                    Dim plakBoyut As Single = Math.Min(pnlTurntableB.Width, pnlTurntableB.Height) * 0.93F
                    Dim offsetX As Single = 17.5F
                    Dim offsetY As Single = 17
                    Dim vinylRect As New RectangleF(offsetX, offsetY, plakBoyut, plakBoyut)

                    Dim state As GraphicsState = g.Save()
                    Dim merkezX As Single = vinylRect.X + vinylRect.Width / 2
                    Dim merkezY As Single = vinylRect.Y + vinylRect.Height / 2
                    g.TranslateTransform(merkezX, merkezY)
                    g.RotateTransform(plakAngleB)
                    g.TranslateTransform(-merkezX, -merkezY)
                    g.DrawImage(safeImage, vinylRect)
                    g.Restore(state)

                    If isDeckB_LightOn AndAlso isIsikEfektiAktifB Then
                        Dim merkez As New PointF(vinylRect.X + vinylRect.Width / 2, vinylRect.Y + vinylRect.Height / 2)
                        Dim isikHalkasiYaricapi As Single = plakBoyut * 0.42F
                        CizDonenIsiklar(g, donenIsikAcisiB, merkez, isikHalkasiYaricapi, donenIsikRengiB)
                    End If
                End Using
            End SyncLock

            ' trimSağ Resmini Ekleme (Overlay)
            Using trimSagImage As Image = My.Resources.trimSag
                If trimSagImage IsNot Nothing Then
                    Dim olcek As Single = 0.16F
                    Dim overlayWidth As Single = trimSagImage.Width * olcek
                    Dim overlayHeight As Single = trimSagImage.Height * olcek
                    Dim overlayX As Single = pnlTurntableB.Width * 0.52F
                    Dim overlayY As Single = pnlTurntableB.Height * 0.155F
                    g.DrawImage(trimSagImage, overlayX, overlayY, overlayWidth, overlayHeight)
                End If
            End Using

            ' Yeşil ışık
            If isDeckB_LightOn Then
                Using lightBrush As New SolidBrush(Color.Lime)
                    Dim lightX As Single = pnlTurntableB.Width * 0.077F
                    Dim lightY As Single = pnlTurntableB.Height * 0.891F
                    Dim lightSize As Single = 15F
                    g.FillEllipse(lightBrush, lightX, lightY, lightSize, lightSize)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deck B counterpart of CirakA_DoWork, with the same bitmap order in e.Result and False passed
    ''' to DrawSmallEq.
    ''' </summary>
    Private Sub CirakB_DoWork(sender As Object, e As DoWorkEventArgs) Handles CirakB.DoWork
        If Me.IsDisposed Then Return

        Dim args = DirectCast(e.Argument, Size)

        Dim bmpNewTurntable As New Bitmap(args.Width, args.Height)
        Dim bmpNewDeck As New Bitmap(picDeckB.Width, picDeckB.Height)

        ' Turntable çizimi
        Using gTurntable = Graphics.FromImage(bmpNewTurntable)
            gTurntable.SmoothingMode = SmoothingMode.HighSpeed
            gTurntable.InterpolationMode = InterpolationMode.Bilinear
            gTurntable.PixelOffsetMode = PixelOffsetMode.HighSpeed
            gTurntable.Clear(Color.Transparent)

            Dim plakImage = imgPlakB
            If plakImage IsNot Nothing Then
                SyncLock plakLock
                    Using safeImage As New Bitmap(plakImage)
                        Dim plakBoyutTurntable As Single = Math.Min(bmpNewTurntable.Width, bmpNewTurntable.Height) * 0.93F
                        Dim offsetXTurntable As Single = 17.5F
                        Dim offsetYTurntable As Single = 17
                        Dim vinylRectTurntable As New RectangleF(offsetXTurntable, offsetYTurntable, plakBoyutTurntable, plakBoyutTurntable)

                        Dim stateTurntable As GraphicsState = gTurntable.Save()
                        Dim merkezXTurntable As Single = vinylRectTurntable.X + vinylRectTurntable.Width / 2
                        Dim merkezYTurntable As Single = vinylRectTurntable.Y + vinylRectTurntable.Height / 2
                        gTurntable.TranslateTransform(merkezXTurntable, merkezYTurntable)
                        gTurntable.RotateTransform(plakAngleB)
                        gTurntable.TranslateTransform(-merkezXTurntable, -merkezYTurntable)
                        gTurntable.DrawImage(safeImage, vinylRectTurntable)
                        gTurntable.Restore(stateTurntable)

                        If isDeckB_LightOn AndAlso isIsikEfektiAktifB Then
                            Dim merkezTurntable As New PointF(vinylRectTurntable.X + vinylRectTurntable.Width / 2, vinylRectTurntable.Y + vinylRectTurntable.Height / 2)
                            Dim isikHalkasiYaricapi As Single = plakBoyutTurntable * 0.4F
                            CizDonenIsiklar(gTurntable, donenIsikAcisiB, merkezTurntable, isikHalkasiYaricapi, donenIsikRengiB)
                        End If
                    End Using
                End SyncLock

                ' trimSağ Resmini Ekleme (Overlay)
                Using trimSagImage As Image = My.Resources.trimSag
                    Dim olcek As Single = 0.16F
                    Dim overlayWidth As Single = trimSagImage.Width * olcek
                    Dim overlayHeight As Single = trimSagImage.Height * olcek
                    Dim overlayX As Single = bmpNewTurntable.Width * 0.52F
                    Dim overlayY As Single = bmpNewTurntable.Height * 0.155F
                    gTurntable.DrawImage(trimSagImage, overlayX, overlayY, overlayWidth, overlayHeight)
                End Using

                ' Yeşil ışık
                If isDeckB_LightOn Then
                    Using lightBrush As New SolidBrush(Color.Lime)
                        Dim lightX As Single = bmpNewTurntable.Width * 0.077F
                        Dim lightY As Single = bmpNewTurntable.Height * 0.891F
                        Dim lightSize As Single = 15F
                        gTurntable.FillEllipse(lightBrush, lightX, lightY, lightSize, lightSize)
                    End Using
                End If
            End If
        End Using

        ' Ekolayzer çizimi
        Using gDeck = Graphics.FromImage(bmpNewDeck)
            gDeck.SmoothingMode = SmoothingMode.HighSpeed
            gDeck.InterpolationMode = InterpolationMode.Bilinear
            gDeck.PixelOffsetMode = PixelOffsetMode.HighSpeed
            If deckB Is Nothing OrElse fftArgsB Is Nothing OrElse deckB.PlaybackState <> NAudio.Wave.PlaybackState.Playing OrElse deckB.Volume < 0.01F Then
                gDeck.Clear(Color.Black)
                Using eqImage As Image = My.Resources.equalizer
                    gDeck.DrawImage(eqImage, 0, 0, bmpNewDeck.Width, bmpNewDeck.Height)
                End Using
            Else
                DrawSmallEq(gDeck, fftArgsB, eqVisualTypeB, bmpNewDeck.Width, bmpNewDeck.Height, False)
            End If
        End Using

        e.Result = New Bitmap() {bmpNewTurntable, bmpNewDeck}
    End Sub

    ''' <summary>
    ''' Same swap as deck A: dispose the old pair, store the new one, then invalidate both surfaces.
    ''' </summary>
    Private Sub CirakB_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CirakB.RunWorkerCompleted
        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso Not Me.IsDisposed Then
            Dim sonuclar As Bitmap() = DirectCast(e.Result, Bitmap())
            Dim newTurntable As Bitmap = sonuclar(0)
            Dim newDeck As Bitmap = sonuclar(1)

            ' Eski bitmapleri dispose etme ve yenilerini atama
            If Me.bmpTurntableB IsNot Nothing Then Me.bmpTurntableB.Dispose()
            If Me.bmpDeckB IsNot Nothing Then Me.bmpDeckB.Dispose()

            Me.bmpTurntableB = newTurntable
            Me.bmpDeckB = newDeck

            pnlTurntableB.Invalidate()
            picDeckB.Invalidate()
        End If
    End Sub
#End Region

#Region "CROSSFADER EVENTLERİ (Dosya Başı)"
    ''' <summary>
    ''' A manual grab stops any running auto-fade. Clearing both transition flags lets the first
    ''' move start either deck again, and calling the move handler at once makes a plain click jump
    ''' the fader to the pointer.
    ''' </summary>
    Private Sub picCrossfader_MouseDown(sender As Object, e As MouseEventArgs) Handles PicCrossFader.MouseDown
        If tmrAutoFade.Enabled Then tmrAutoFade.Stop()
        If e.Button = MouseButtons.Left Then
            _isDraggingFader = True
            isTransitioningToA = False
            isTransitioningToB = False
            picCrossfader_MouseMove(sender, e)
        End If
    End Sub

    Private Sub picCrossfader_MouseMove(sender As Object, e As MouseEventArgs) Handles PicCrossFader.MouseMove
        If Not _isDraggingFader Then Return

        Dim mousePos As Integer = e.X
        Dim sliderWidth As Integer = PicCrossFader.Width
        ' Progress is the pointer's x over the control width, clamped to 0..1. A width of 200 with
        ' x = 150 gives 0.75, and x = -10, after capture beyond the edge, gives 0.
        Dim newProgress As Single = CSng(mousePos) / CSng(sliderWidth)
        If newProgress < 0.0F Then newProgress = 0.0F
        If newProgress > 1.0F Then newProgress = 1.0F
        ' Past 0.05 deck B is brought in, and below 0.95 deck A is. So in the middle both decks
        ' get started during the same drag.
        crossFadeProgress = newProgress

        ' Sağ deck (B) devreye giriyor
        If newProgress > 0.05F AndAlso Not isTransitioningToB AndAlso deckB IsNot Nothing Then
            ' The flag makes this run once per grab, not on every move. A paused deck resumes at
            ' full spin with its light on, and a stopped deck plays the selected right-list track
            ' if one is selected.
            isTransitioningToB = True
            If deckB.PlaybackState = NAudio.Wave.PlaybackState.Paused Then
                deckB.Play()
                currentRotationSpeedB = FULL_ROTATION_SPEED
                isRotatingB = True
                isDeceleratingB = False
                lastUpdateTimeB = DateTime.Now
                isDeckB_LightOn = True
            ElseIf deckB.PlaybackState = NAudio.Wave.PlaybackState.Stopped Then
                If lstMuzikListesiSag.SelectedIndex >= 0 Then
                    OynatSarkiB(lstMuzikListesiSag.SelectedIndex, 1.0F)
                End If
            End If
        End If

        ' Deck A counterpart, triggered while progress is under 0.95. At progress 0.5 both this
        ' block and the deck B block run on the first move.
        If newProgress < 0.95F AndAlso Not isTransitioningToA AndAlso deckA IsNot Nothing Then
            isTransitioningToA = True
            If deckA.PlaybackState = NAudio.Wave.PlaybackState.Paused Then
                deckA.Play()
                currentRotationSpeedA = FULL_ROTATION_SPEED
                isRotatingA = True
                isDeceleratingA = False
                lastUpdateTimeA = DateTime.Now
                isDeckA_LightOn = True
            ElseIf deckA.PlaybackState = NAudio.Wave.PlaybackState.Stopped Then
                If lstMuzikListesi.SelectedIndex >= 0 Then
                    OynatSarkiA(lstMuzikListesi.SelectedIndex, 1.0F)
                End If
            End If
        End If

        ' Applies the new crossFadeProgress to the crossfader display and the deck volumes.
        GuncelleCrossfaderVeSes()
    End Sub

    ''' <summary>
    ''' A deck is paused only if the fader is released fully at the opposite end: 0 pauses B and 1
    ''' pauses A, which the clamp in MouseMove makes reachable. The paused record switches from
    ''' spinning to decelerating and its light goes off.
    ''' </summary>
    Private Sub picCrossfader_MouseUp(sender As Object, e As MouseEventArgs) Handles PicCrossFader.MouseUp
        _isDraggingFader = False
        If crossFadeProgress <= 0.0F AndAlso deckB IsNot Nothing AndAlso deckB.PlaybackState = NAudio.Wave.PlaybackState.Playing Then
            deckB.Pause()
            isRotatingB = False
            isDeceleratingB = True
            isDeckB_LightOn = False
        End If
        If crossFadeProgress >= 1.0F AndAlso deckA IsNot Nothing AndAlso deckA.PlaybackState = NAudio.Wave.PlaybackState.Playing Then
            deckA.Pause()
            isRotatingA = False
            isDeceleratingA = True
            isDeckA_LightOn = False
        End If
        UpdatePlayPauseButtonState()
    End Sub

    ''' <summary>
    ''' A second click while the fade timer is running is ignored, so a fade in progress is never
    ''' restarted.
    ''' </summary>
    Private Sub btnAutoCrossfade_Click(sender As Object, e As EventArgs) Handles btnAutoCrossfade.Click
        If tmrAutoFade.Enabled Then Return

        ' Hangi deck'in aktif çaldığına göre geçiş yön ve hedefini belirle
        Dim hedefDeck As IDeck
        ' The direction comes from which deck plays. If A plays, the fade goes to B and ends at 1.
        ' If only B plays, it goes to A and ends at 0. When both play, A wins. hedefDeck holds
        ' the target deck.
        If deckA IsNot Nothing AndAlso deckA.PlaybackState = NAudio.Wave.PlaybackState.Playing Then
            hedefDeck = deckB
            autoFadeTargetProgress = 1.0F
        ElseIf deckB IsNot Nothing AndAlso deckB.PlaybackState = NAudio.Wave.PlaybackState.Playing Then
            ' Sağ deck'ten sol deck'e geçiş
            hedefDeck = deckA
            autoFadeTargetProgress = 0.0F
        Else
            ' Hiç çalan deck yoksa uyarı ver
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Otomatik geçişin başlayabilmesi için bir deck'in çalıyor olması gerekir.")
            Return
        End If

        ' Hedef deck için şarkı seçimi kontrolü
        If hedefDeck Is deckB Then
            ' A target track must be selected in the right list. Without one the fade is cancelled
            ' after the warning and the timer never starts.
            Dim seciliIndexSag As Integer = lstMuzikListesiSag.SelectedIndex
            If seciliIndexSag < 0 Then
                ' Hiç şarkı seçilmemişse uyarı ver ve iptal et
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen sağ listeden (Deck B) geçiş yapılacak bir şarkı seçin.")
                Return
            End If
            ' If the target deck is stopped or the selection differs from the loaded track, the
            ' selection is started with 0F. Otherwise the same track resumes and its spin state is
            ' reset.
            If deckB.PlaybackState = NAudio.Wave.PlaybackState.Stopped OrElse seciliIndexSag <> mevcutSarkiIndexSag Then
                ' Seçili şarkı çalmıyorsa, baştan başlat
                OynatSarkiB(seciliIndexSag, 0F)
            Else
                ' Zaten çalıyorsa sadece oynatmaya devam et
                deckB.Play()
                ' baseAngleB and startTimeB are reset so the record's rotation carries on from its
                ' current angle, not from an older start.
                baseAngleB = plakAngleB
                startTimeB = DateTime.Now
                isRotatingB = True
                currentRotationSpeedB = FULL_ROTATION_SPEED
                isDeceleratingB = False
                lastUpdateTimeB = DateTime.Now
                isDeckB_LightOn = True
            End If
        Else
            ' Deck A branch, with the same rules applied to the left list and mevcutSarkiIndexSol.
            Dim seciliIndexSol As Integer = lstMuzikListesi.SelectedIndex
            If seciliIndexSol < 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen sol listeden (Deck A) geçiş yapılacak bir şarkı seçin.")
                Return
            End If
            If deckA.PlaybackState = NAudio.Wave.PlaybackState.Stopped OrElse seciliIndexSol <> mevcutSarkiIndexSol Then
                ' Seçili şarkı çalmıyorsa, baştan başlat
                OynatSarkiA(seciliIndexSol, 0F)
            Else
                ' Zaten çalıyorsa sadece oynatmaya devam et
                deckA.Play()
                ' baseAngleA and startTimeA are reset so the rotation carries on from the current
                ' angle.
                baseAngleA = plakAngleA
                startTimeA = DateTime.Now
                isRotatingA = True
                currentRotationSpeedA = FULL_ROTATION_SPEED
                isDeceleratingA = False
                lastUpdateTimeA = DateTime.Now
                isDeckA_LightOn = True
            End If
        End If

        ' Otomatik geçiş için gerekli tüm değişkenleri ayarla
        animationDuration = TimeSpan.FromMilliseconds(4000)
        ' The 4000 ms duration and the start time are set before the timer starts, so both are in
        ' place for its first tick.
        animationStartTime = DateTime.Now
        tmrAutoFade.Start()
    End Sub

    ''' <summary>
    ''' There is no Handles clause; the sender decides which turntable is scratched. Scratching
    ''' starts only with the left button on a deck that is not stopped. The deck is muted and its
    ''' volume saved, unless shift-muting already holds it silent, so releasing cannot restore a
    ''' wrong level.
    ''' </summary>
    Private Sub Plak_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return

        If sender Is pnlTurntableA AndAlso deckA IsNot Nothing AndAlso deckA.PlaybackState <> NAudio.Wave.PlaybackState.Stopped Then
            _isScratchingA = True
            lastMousePoint = e.Location

            If Not isShiftMutingA Then
                originalVolumeA = deckA.Volume
                deckA.Volume = 0
            End If

            ' Capturing the mouse and clipping the cursor keep the drag over the record. With a
            ' 300x280 panel, clipSize = 224 and the clip is (95,35,224,224) in client coordinates,
            ' turned into screen coordinates.
            pnlTurntableA.Capture = True
            Dim clipSize As Single = Math.Min(pnlTurntableA.Width, pnlTurntableA.Height) * 0.8F
            Dim clipX As Single = 95F
            Dim clipY As Single = 35F
            Cursor.Clip = pnlTurntableA.RectangleToScreen(New Rectangle(CInt(clipX), CInt(clipY), CInt(clipSize), CInt(clipSize)))

        ElseIf sender Is pnlTurntableB AndAlso deckB IsNot Nothing AndAlso deckB.PlaybackState <> NAudio.Wave.PlaybackState.Stopped Then
            _isScratchingB = True
            lastMousePoint = e.Location

            If Not isShiftMutingB Then
                originalVolumeB = deckB.Volume
                deckB.Volume = 0
            End If

            ' Deck B's clip square starts at (22,30) with the same 80% size.
            pnlTurntableB.Capture = True
            Dim clipSize As Single = Math.Min(pnlTurntableB.Width, pnlTurntableB.Height) * 0.8F
            Dim clipX As Single = 22F
            Dim clipY As Single = 30F
            Cursor.Clip = pnlTurntableB.RectangleToScreen(New Rectangle(CInt(clipX), CInt(clipY), CInt(clipSize), CInt(clipSize)))
        End If
    End Sub

    ''' <summary>
    ''' While scratching, the pointer's angle around the record centre is compared with its last
    ''' angle, and the difference turns the record. The centre comes from a diameter of 95% (A) or
    ''' 85% (B) of the smaller panel side plus a fixed offset. With no scratch in progress the event
    ''' goes on to the normal hover handler.
    ''' </summary>
    Private Sub Plak_MouseMove(sender As Object, e As MouseEventArgs)
        Dim control As Control = DirectCast(sender, Control)
        Dim plateX, plateY, plateDiameter As Single

        If _isScratchingA Then
            plateDiameter = Math.Min(control.Width, control.Height) * 0.95F
            Dim offsetX As Single = 79.5F
            Dim offsetY As Single = 14.5F
            plateX = offsetX + (plateDiameter / 2.0F)
            plateY = offsetY + (plateDiameter / 2.0F)

        ElseIf _isScratchingB Then
            plateDiameter = Math.Min(control.Width, control.Height) * 0.85F
            Dim offsetX As Single = 8.0F
            Dim offsetY As Single = 23F
            plateX = offsetX + (plateDiameter / 2.0F)
            plateY = offsetY + (plateDiameter / 2.0F)

        Else
            ' Outside a scratch the event is forwarded unchanged to pnlTurntable_MouseMove.
            pnlTurntable_MouseMove(sender, e)
            Return
        End If

        Dim oldMouseAngle As Double = Math.Atan2(lastMousePoint.Y - plateY, lastMousePoint.X - plateX)
        Dim newMouseAngle As Double = Math.Atan2(e.Y - plateY, e.X - plateX)
        Dim deltaAngle As Double = newMouseAngle - oldMouseAngle

        ' Atan2 jumps between +π and -π at the left of the centre, so the raw difference is
        ' wrapped into -π..π. Going from 170° to -170° gives -340°, which becomes +20°, a small
        ' clockwise step, not a near-full turn back.
        If deltaAngle > Math.PI Then
            deltaAngle -= (2.0 * Math.PI)
        ElseIf deltaAngle < -Math.PI Then
            deltaAngle += (2.0 * Math.PI)
        End If

        Dim angleDiffDegrees As Single = CSng(deltaAngle * (180.0 / Math.PI))

        ' Only the deck being scratched gets the angle, so the paint handler and worker draw it
        ' turned by the pointer's movement.
        If _isScratchingA Then
            plakAngleA += angleDiffDegrees

        ElseIf _isScratchingB Then
            plakAngleB += angleDiffDegrees

        End If

        control.Invalidate()
        ' The selected scratch effect sound is triggered on every move step of a scratch.
        SeciliEfektCal()
        ' Saving the point makes the next move measure only the new motion.
        lastMousePoint = e.Location
    End Sub

    ''' <summary>
    ''' Each scratching deck gets its saved volume back, unless shift-muting is on, and releases
    ''' capture. Clearing Cursor.Clip frees the pointer whichever deck was scratched.
    ''' </summary>
    Private Sub Plak_MouseUp(sender As Object, e As MouseEventArgs)
        If _isScratchingA Then
            _isScratchingA = False

            If Not isShiftMutingA AndAlso deckA IsNot Nothing Then
                deckA.Volume = originalVolumeA
            End If

            pnlTurntableA.Capture = False
            pnlTurntableA.Invalidate()
        End If
        If _isScratchingB Then
            _isScratchingB = False

            If Not isShiftMutingB AndAlso deckB IsNot Nothing Then
                deckB.Volume = originalVolumeB
            End If

            pnlTurntableB.Capture = False
            pnlTurntableB.Invalidate()
        End If
        Cursor.Clip = Rectangle.Empty

        Dim control = DirectCast(sender, Control)
        ' A move at the current cursor position, converted to client coordinates, is sent to the
        ' hover handler so the panel's hover state matches where the pointer ended up.
        pnlTurntable_MouseMove(sender, New MouseEventArgs(e.Button, e.Clicks, control.PointToClient(Cursor.Position).X, control.PointToClient(Cursor.Position).Y, e.Delta))
    End Sub
#End Region

End Class
