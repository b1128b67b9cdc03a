' Paints the visualiser box with one of several audio effects, chosen by seciliGorsellestirme and
' fed by the FFT result of whichever deck is playing. When no deck is playing, a stock wave image
' is shown. Otherwise the handler picks fftArgsA or fftArgsB, clears to black and runs one Select
' Case branch. Most branches turn complex FFT bins into magnitudes with sqrt(X² + Y²) and map
' hertz to bins through a fixed step of 44100 / 2 / 1024 ≈ 21.53 Hz. Fields such as barHeights,
' wavePoints, the kareEko arrays, nabizRadius, bassPeak, vurusHalkalari and parcaciklar keep their
' values across calls, so the smoothed effects only move toward new targets as the box is
' repainted again and again.
Imports System.ComponentModel.DataAnnotations
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports AutoUpdaterDotNET
Imports Microsoft.Win32
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports NAudio.CoreAudioApi
Imports NAudio.Extras
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Net.Http
Imports System.Net.Http.Json
Imports System.Net.Security

Partial Public Class FormMuzikCalar
    Inherits Form

    ''' <summary>
    ''' Smoothing state changes only inside this handler, so each effect settles over successive
    ''' repaints. Several modes share barHeights and ReDim it when their bar count differs from its
    ''' length, which resets every stored height to zero.
    ''' </summary>
    Private Sub picGorsellestirici_Paint(sender As Object, e As PaintEventArgs) Handles picGorsellestirici.Paint
        Dim g = e.Graphics
        ' These quality settings apply to every branch below, including the stretched resource
        ' image and the grid cells.
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        g.PixelOffsetMode = PixelOffsetMode.HighQuality

        ' Eğer hiçbir deck aktif olarak çalmıyorsa varsayılan resmi çiz
        If Not (deckA?.PlaybackState = PlaybackState.Playing OrElse deckB?.PlaybackState = PlaybackState.Playing).GetValueOrDefault() Then
            ' Reached when neither deck reports Playing. A deck that is Nothing makes its ?.
            ' comparison Nothing, OrElse then decides on the other operand, and GetValueOrDefault
            ' turns an all-Nothing result into False.
            g.Clear(Color.Black)
            ' The image is stretched over the whole client rectangle, and the Using disposes it
            ' once it has been drawn.
            Using dalgaResmi As Image = My.Resources.sound_wave__1_
                If dalgaResmi IsNot Nothing Then g.DrawImage(dalgaResmi, picGorsellestirici.ClientRectangle)
            End Using
            ' Returning here leaves all smoothing state untouched, so the effects resume from
            ' their last values when playback starts again.
            Return
        End If

        ' Görselleştirmeyi çiz
        Dim aDeckCalıyor As Boolean = (deckA IsNot Nothing AndAlso deckA.PlaybackState = PlaybackState.Playing)
        ' Both flags use a plain Nothing check, so a missing deck simply counts as not playing.
        Dim bDeckCalıyor As Boolean = (deckB IsNot Nothing AndAlso deckB.PlaybackState = PlaybackState.Playing)

        ' Her zaman en son çalan (aktif olan) deck'in verisini kullan
        Dim aktifFftArgs As FftEventArgs = Nothing

        ' With both decks playing, aktifDeck decides. Any value other than deckA, including
        ' Nothing, selects fftArgsB.
        If aDeckCalıyor AndAlso bDeckCalıyor Then
            ' İki deck de çalıyorsa, aktifDeck değişkenine göre karar ver
            aktifFftArgs = If(aktifDeck Is deckA, fftArgsA, fftArgsB)
        ElseIf aDeckCalıyor Then
            ' Sadece A deck'i çalıyorsa
            aktifFftArgs = fftArgsA
        ElseIf bDeckCalıyor Then
            ' Sadece B deck'i çalıyorsa
            aktifFftArgs = fftArgsB
        End If

        ' Stays Nothing while the chosen deck's FFT field has not been assigned, so the frame is
        ' left black instead of reading a Result that does not exist.
        If aktifFftArgs Is Nothing Then
            ' Bu durum aslında gerçekleşmemeli ama bir güvenlik önlemi
            g.Clear(Color.Black)
            Return
        End If

        ' Bar count for most modes. It is a local that returns to 32 on every paint, and only the
        ' Dairesel branch raises it to 70 for its own frame.
        Dim fftLength = 32
        ' Cleared once here for every mode; VokalOdakli clears again later with its own background
        ' colour.
        g.Clear(Color.Black)
        Select Case seciliGorsellestirme
            Case GorsellestirmeTipi.DikeyBar
                ' Each bass, middle or top bar samples a single bin from its own frequency span
                ' rather than averaging across the span.
                Dim bassBars = 5
                Dim trebleBars = 8
                ' 32 − 5 − 8 = 19 middle bars. The last 8 bars, counted by trebleBars, cover 3000
                ' to 12000 Hz.
                Dim midBars = fftLength - bassBars - trebleBars

                ' Slot width per bar as a Single; a 320-pixel box gives 10 pixels. The bar is
                ' drawn 2 pixels narrower than its slot to leave a gap.
                Dim barWidth = picGorsellestirici.Width / CSng(fftLength)
                ' About 21.53 Hz per bin. Frequencies divided by it and assigned to an Integer
                ' round to bin indices: 200 Hz ≈ 9.29 gives 9, 3000 Hz gives 139 and 12000 Hz
                ' gives 557.
                Dim frequencyResolution = 44100.0F / 2 / 1024
                ' The sub-bass and bass ends are both 200 Hz and the mid and high-mid ends are
                ' both 3000 Hz, so the three ranges meet at bins 9 and 139 with no gap.
                Dim subBassEndFrequency = 200.0F
                Dim bassEndFrequency = 200.0F
                Dim midEndFrequency = 3000.0F
                Dim highMidEndFrequency = 3000.0F
                Dim trebleEndFrequency = 12000.0F

                ' Yüksekliklere göre ölçekle
                If barHeights Is Nothing OrElse barHeights.Length <> fftLength Then ReDim barHeights(fftLength - 1)

                ' Her bar için frekans aralığına göre FFT sonucunu analiz et
                For i As Integer = 0 To fftLength - 1
                    ' Stays 0 when the chosen bin lies past the end of Result, so such a bar
                    ' decays toward zero through the easing step.
                    Dim magnitude As Single = 0

                    ' Frekans aralığına göre büyüklüğü bul
                    Dim startIndex As Integer = 0

                    ' Bass bars use startIndex = 1 + CInt(i / 5 × 8), which gives bins 1, 3, 4, 6
                    ' and 7 for i = 0 to 4 (CInt rounds 1.6 up to 2 and 6.4 down to 6).
                    If i < bassBars Then
                        Dim t1 As Integer = i
                        Dim startFreq As Integer = 1
                        Dim endFreq As Integer = subBassEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(bassBars) * (endFreq - startFreq))

                        If startIndex < aktifFftArgs.Result.Length Then
                            ' The complex bin's length is the square root of the real part squared
                            ' plus the imaginary part squared.
                            magnitude = Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y)

                        End If
                        ' Bass bins are multiplied by 55, mids by 20 and highs by 8 before
                        ' clamping, so a bass bin of only 0.01 already reaches 0.55 of the box
                        ' height.
                        magnitude *= 55 ' Bass barların genliğini artır
                    ElseIf i < bassBars + midBars Then
                        ' Middle bars use startIndex = 9 + CInt(t1 / 19 × 130), so t1 = 0 reads
                        ' bin 9 and t1 = 18 reads 9 + 123 = 132.
                        Dim t1 As Integer = i - bassBars
                        Dim startFreq As Integer = bassEndFrequency / frequencyResolution
                        Dim endFreq As Integer = midEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(midBars) * (endFreq - startFreq))

                        If startIndex < aktifFftArgs.Result.Length Then
                            magnitude = Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y)
                        End If
                        magnitude *= 20 ' Orta frekansları vurgulamak için
                    Else
                        ' Top bars use startIndex = 139 + CInt(t1 / 8 × 418), running from bin 139
                        ' up to 139 + 366 = 505 (about 10.9 kHz) for t1 = 7.
                        Dim t1 As Integer = i - (bassBars + midBars)
                        Dim startFreq As Integer = highMidEndFrequency / frequencyResolution
                        Dim endFreq As Integer = trebleEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(trebleBars) * (endFreq - startFreq))

                        If startIndex < aktifFftArgs.Result.Length Then
                            magnitude = Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y)
                        End If

                        magnitude *= 8 ' Yüksek frekanstaki çubuğun genliğini artır
                    End If

                    ' Clamped to 1, so any louder bin fills exactly the box height. Magnitudes
                    ' come from a square root, so the value is never negative.
                    Dim barHeightRaw = Math.Min(1.0F, magnitude)
                    Dim desiredHeight As Single = picGorsellestirici.Height * barHeightRaw


                    ' Pürüzsüz geçiş için bar yüksekliğini interpolasyonla yapın
                    Dim smoothingFactor As Single = 0.4 ' Bu değeri ayarlayarak yumuşatma derecesini değiştirebilirsiniz
                    ' Exponential easing: each frame covers 40% of the remaining gap, so a bar at
                    ' 0 aiming at 100 px reads 40, 64 and 78.4 on successive frames.
                    barHeights(i) += (desiredHeight - barHeights(i)) * smoothingFactor

                    ' Yükseklik sınırlandırması
                    If barHeights(i) > picGorsellestirici.Height Then barHeights(i) = picGorsellestirici.Height

                    ' Bars are laid out from x = 0 with no left margin. The gradient brush spans
                    ' the full box height, LawnGreen at the bottom to Red at the top, so a bar's
                    ' top colour depends on its height, not on its band.
                    Dim x As Single = i * barWidth

                    ' Gradient fırçası ile bar çiz
                    Using barBrush = New LinearGradientBrush(New Point(0, picGorsellestirici.Height), New Point(0, 0), Color.LawnGreen, Color.Red)
                        ' Barı çiz
                        g.FillRectangle(barBrush, x, picGorsellestirici.Height - barHeights(i), barWidth - 2, barHeights(i))
                    End Using
                Next

            ' Radial burst: a glow disc whose radius follows the bass level, plus 70 rotated beams
            ' whose lengths follow magnitudes spread over bins 1 to about 392.
            Case GorsellestirmeTipi.Dairesel
                ' --- DEĞER HESAPLAMALARI ---
                Dim centerX As Single = picGorsellestirici.Width / 2.0F
                Dim centerY As Single = picGorsellestirici.Height / 2.0F

                ' Switching to 70 makes barHeights reallocate when arriving from a 32-bar mode,
                ' and again when leaving, so the stored heights restart from zero on each switch.
                fftLength = 70          ' Toplam çubuk sayısı
                ' Inner radius where the beams start; the bass term below adds 0 to 20 pixels on
                ' top of it.
                Dim minRadius As Single = 30.0F        ' Logo'nun çıkış noktası (Daire yarıçapı)

                ' Bar Yükseklikleri dizisini başlat (diğer görseller gibi)
                If barHeights Is Nothing OrElse barHeights.Length <> fftLength Then ReDim barHeights(fftLength - 1)

                ' Averages the magnitudes of bins 1 to 10, about 21 to 215 Hz. Bins past Result's
                ' end add nothing, but the sum is still divided by 10.
                Dim totalLowFreqEnergy As Single = 0
                Const lowFreqEndIndex As Integer = 10
                For i As Integer = 1 To lowFreqEndIndex ' DC offset'i (index 0) atla
                    If i < aktifFftArgs.Result.Length Then
                        totalLowFreqEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                totalLowFreqEnergy /= lowFreqEndIndex ' Ortalama bas enerjisini bul

                ' Ortalama Bas Enerjisini (0 - ~0.05 aralığında olur) 0 - ~20 aralığına taşı:
                Dim lowFreqLength As Single = Math.Min(20.0F, totalLowFreqEnergy * 50.0F)

                ' An average of 0.2 gives min(20, 10) = 10, putting the glow rim and beam roots at
                ' radius 40. An average of 0.4 or more caps the radius at 50.
                Dim totalRadius As Single = minRadius + lowFreqLength


                ' --- RENKLİ ARKA PLAN (Parlama Efekti) ---
                ' Renk geçişini gölgelendirmek yerine merkezi beyazlaştıracağız, kenarlarda sıcak ton kalacak.
                Using bgPath As New GraphicsPath()
                    ' The glow is a circle of radius totalRadius about the box centre. The path
                    ' gradient fades from the cream centre to fully transparent orange at the rim.
                    bgPath.AddEllipse(centerX - totalRadius, centerY - totalRadius, totalRadius * 2, totalRadius * 2)

                    ' Dairesel bir gradient fırça oluştur (Merkez beyaz, kenarlar mevcut sıcak ton)
                    Using bgBrush As New PathGradientBrush(bgPath)
                        bgBrush.CenterColor = Color.FromArgb(255, 255, 230)
                        bgBrush.SurroundColors = {Color.FromArgb(0, 255, 165, 0)} ' Kenarlar (Parlak turuncu, tamamen şeffaf)

                        g.FillPath(bgBrush, bgPath)
                    End Using
                End Using


                ' --- Parlak Işınlar ---
                For i As Integer = 0 To fftLength - 1
                    ' A 1.5 power curve spreads the bins so low indices are covered more densely:
                    ' i = 0 reads bin 1, i = 35 reads 1 + CInt(0.354 × 400) = 142, and i = 69
                    ' reads bin 392.
                    Dim freqIndex As Integer = 1 + CInt(Math.Pow(i / CSng(fftLength), 1.5) * 400)

                    Dim rawMagnitude As Single = 0.0
                    If freqIndex < aktifFftArgs.Result.Length Then
                        rawMagnitude = CSng(Math.Sqrt(aktifFftArgs.Result(freqIndex).X * aktifFftArgs.Result(freqIndex).X + aktifFftArgs.Result(freqIndex).Y * aktifFftArgs.Result(freqIndex).Y))
                    End If

                    ' Room left for a beam inside the shorter half-axis after the 30-pixel core
                    ' and a 15-pixel margin; a 300 × 200 box gives 100 − 45 = 55. In a box with a
                    ' half-axis of 45 or less this is zero or negative, and then no beam passes
                    ' the height test below.
                    Dim availableBeamLength As Single = Math.Min(centerX, centerY) - minRadius - 15.0F
                    ' Magnitude times 15, clamped to 1, so a bin of about 0.067 or more asks for
                    ' the full available length.
                    Dim scaledHeight = availableBeamLength * Math.Min(1.0F, rawMagnitude * 15.0F)

                    Dim smoothingFactor As Single = 0.4
                    ' Same 40% easing as the bar modes, stored per beam in barHeights.
                    barHeights(i) += (scaledHeight - barHeights(i)) * smoothingFactor

                    ' Beams of one pixel or less are skipped, so no transform is applied for them.
                    If barHeights(i) > 1 Then

                        ' Save and Restore bracket the translate and rotate so transforms do not
                        ' build up from beam to beam. Beam i is turned 360 × i / 70 ≈ 5.14° × i
                        ' about the box centre.
                        Dim state = g.Save()
                        g.TranslateTransform(centerX, centerY)
                        g.RotateTransform(360.0F * i / fftLength)

                        ' Fraction of the available length the beam now fills, clamped to 0..1. It
                        ' is forced to 1 when there is no room, which avoids dividing by zero.
                        Dim progress = If(availableBeamLength > 0, Math.Max(0.0F, Math.Min(1.0F, barHeights(i) / availableBeamLength)), 1.0F)
                        Dim beamColor As Color
                        ' Two-stage colour ramp. Below half length it runs from pale yellow to
                        ' orange with t = progress × 2; above it, from orange to deep red with t =
                        ' (progress − 0.5) × 2. Progress 0.75 lands halfway between orange and
                        ' red.
                        If progress < 0.5F Then
                            beamColor = InterpoleRenk(Color.FromArgb(255, 255, 180), Color.FromArgb(255, 255, 100, 0), progress * 2)
                        Else
                            beamColor = InterpoleRenk(Color.FromArgb(255, 255, 100, 0), Color.FromArgb(255, 210, 0, 0), (progress - 0.5F) * 2)
                        End If

                        ' Opacity grows with the square root of progress, so short beams stay
                        ' visible: progress 0.25 gives CInt(220 × 0.5) = 110.
                        Dim alpha As Integer = CInt(220 * Math.Pow(progress, 0.5F))
                        Dim beamWidth As Single = 5


                        Using beamBrush As New SolidBrush(Color.FromArgb(alpha, beamColor))
                            ' In the rotated frame the beam lies along the positive x axis. It
                            ' starts 5 pixels inside the glow radius, is lengthened by the same 5
                            ' pixels and is centred on the axis with a 5-pixel thickness.
                            g.FillRectangle(beamBrush, totalRadius - 5, -beamWidth / 2, barHeights(i) + 5, beamWidth)
                        End Using

                        g.Restore(state)
                    End If
                Next

            ' Mirrored glowing balls: the same 32-slot band mapping as DikeyBar, but each value
            ' becomes a vertical offset from the middle line, where a pair of balls is drawn.
            Case GorsellestirmeTipi.YumusakKureler
                Dim centerY As Single = picGorsellestirici.Height / 2.0F
                ' Each of the 32 slots holds one ball pair; the slot width also caps the ball
                ' diameter.
                Dim ballSlotWidth As Single = CSng(picGorsellestirici.Width) / fftLength

                Dim bassBars = 5
                Dim trebleBars = 8
                ' 5 bass, 19 middle and 8 top slots read the same bins as the vertical bars: 1, 3,
                ' 4, 6 and 7 for bass, 9 to 132 for mids, and 139 to 505 for the top.
                Dim midBars = fftLength - bassBars - trebleBars

                Dim frequencyResolution = 44100.0F / 2 / 1024
                Dim subBassEndFrequency = 200.0F
                Dim bassEndFrequency = 200.0F
                Dim midEndFrequency = 3000.0F
                Dim highMidEndFrequency = 3000.0F
                Dim trebleEndFrequency = 12000.0F

                ' Yüksekliklere göre ölçekle
                If barHeights Is Nothing OrElse barHeights.Length <> fftLength Then ReDim barHeights(fftLength - 1)

                ' Her bar için frekans aralığına göre FFT sonucunu analiz et
                For i As Integer = 0 To fftLength - 1
                    Dim magnitude As Single = 0

                    ' Frekans aralığına göre büyüklüğü bul
                    Dim startIndex As Integer = 0

                    If i < bassBars Then
                        Dim t1 As Integer = i
                        Dim startFreq As Integer = 1
                        Dim endFreq As Integer = subBassEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(bassBars) * (endFreq - startFreq))

                        If startIndex < aktifFftArgs.Result.Length Then
                            magnitude = Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y)
                        End If
                        magnitude *= 55 ' Bass barların genliğini artır
                    ElseIf i < bassBars + midBars Then
                        Dim t1 As Integer = i - bassBars
                        Dim startFreq As Integer = bassEndFrequency / frequencyResolution
                        Dim endFreq As Integer = midEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(midBars) * (endFreq - startFreq))

                        If startIndex < aktifFftArgs.Result.Length Then
                            magnitude = Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y)
                        End If
                        magnitude *= 20 ' Orta frekansları vurgulamak için
                    Else
                        Dim t1 As Integer = i - (bassBars + midBars)
                        Dim startFreq As Integer = highMidEndFrequency / frequencyResolution
                        Dim endFreq As Integer = trebleEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(trebleBars) * (endFreq - startFreq))

                        If startIndex < aktifFftArgs.Result.Length Then
                            magnitude = Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y)
                        End If
                        magnitude *= 8 ' Yüksek frekanstaki çubuğun genliğini artır
                    End If

                    Dim barHeightRaw = Math.Min(1.0F, magnitude)
                    ' Dividing by 2.1 keeps a full-scale offset just under half the box height; a
                    ' 200-pixel box allows about 95 pixels above and below the middle.
                    Dim desiredHeight As Single = (picGorsellestirici.Height / 2.1F) * barHeightRaw ' Yükseklik oranı

                    ' Pürüzsüz geçiş için bar yüksekliğini interpolasyonla yapın
                    Dim smoothingFactor As Single = 0.4 ' Bu değeri ayarlayarak yumuşatma derecesini değiştirebilirsiniz
                    barHeights(i) += (desiredHeight - barHeights(i)) * smoothingFactor

                    ' Keeps the offset non-negative, so the upper ball never drops below the
                    ' middle line and the lower one never rises above it.
                    If barHeights(i) < 0 Then barHeights(i) = 0

                    Dim ballX As Single = i * ballSlotWidth + (ballSlotWidth / 2)
                    ' The smoothed value is the distance of each ball's centre from the middle
                    ' line, not a size. The drawn size is that same distance, capped by the slot
                    ' width.
                    Dim ballDiameter As Single = barHeights(i)

                    Dim visualBallDiameter As Single = Math.Min(ballDiameter, ballSlotWidth)

                    ' Balls narrower than 2 pixels are not drawn, so quiet slots leave only the
                    ' black background.
                    If visualBallDiameter < 2 Then Continue For

                    Dim ballColor As Color
                    ' Colour marks the band: red for the 5 bass slots, cyan for the 8 top slots
                    ' and LawnGreen for the middle.
                    If i < bassBars Then
                        ballColor = Color.Red
                    ElseIf i >= bassBars + midBars Then
                        ballColor = Color.Cyan
                    Else
                        ballColor = Color.LawnGreen
                    End If


                    ' Both balls go into one path, so a single path gradient brush built from the
                    ' combined path fills the pair, from the band colour at alpha 220 to
                    ' transparent black.
                    Using ballPath As New GraphicsPath()
                        ballPath.AddEllipse(ballX - visualBallDiameter / 2, centerY - ballDiameter - visualBallDiameter / 2, visualBallDiameter, visualBallDiameter)
                        ballPath.AddEllipse(ballX - visualBallDiameter / 2, centerY + ballDiameter - visualBallDiameter / 2, visualBallDiameter, visualBallDiameter)

                        Using ballBrush As New PathGradientBrush(ballPath)
                            ballBrush.CenterColor = Color.FromArgb(220, ballColor)
                            ballBrush.SurroundColors = {Color.FromArgb(0, Color.Black)}

                            g.FillPath(ballBrush, ballPath)
                        End Using
                    End Using
                Next

            ' Triangular peaks: 32 columns read bins spread linearly from 1 to 497. Each column is
            ' a translucent green triangle whose apex height follows the smoothed magnitude.
            Case GorsellestirmeTipi.KristalTepe
                Dim columnSlotWidth As Single = CSng(picGorsellestirici.Width) / fftLength

                ' Yüksekliklere göre ölçekle
                If barHeights Is Nothing OrElse barHeights.Length <> fftLength Then ReDim barHeights(fftLength - 1)

                For count As Integer = 0 To fftLength - 1
                    ' Column 0 reads bin 1, column 16 reads bin 257 and column 31 reads 1 + 496 =
                    ' 497, about 10.7 kHz.
                    Dim valueIndex As Integer = 1 + CInt(count / CSng(fftLength) * 512)

                    Dim rawMagnitude As Single = 0.0
                    If valueIndex < aktifFftArgs.Result.Length Then
                        rawMagnitude = CSng(Math.Sqrt(aktifFftArgs.Result(valueIndex).X * aktifFftArgs.Result(valueIndex).X + aktifFftArgs.Result(valueIndex).Y * aktifFftArgs.Result(valueIndex).Y))
                    End If

                    ' Magnitude times 20, clamped to 1, so a bin of 0.05 already reaches the full
                    ' box height.
                    Dim desiredHeight As Single = picGorsellestirici.Height * Math.Min(1.0F, rawMagnitude * 20)
                    Dim smoothingFactor As Single = 0.4
                    barHeights(count) += (desiredHeight - barHeights(count)) * smoothingFactor

                    Dim x As Single = count * columnSlotWidth

                    Dim currentHeight As Single = barHeights(count)

                    ' Columns under one pixel are skipped, after the easing above has already
                    ' updated their stored height.
                    If currentHeight < 1 Then Continue For

                    ' The base spans the whole slot along the bottom edge and the apex is centred
                    ' in the slot at the smoothed height, so neighbouring peaks touch at their
                    ' base corners.
                    Dim Tepe As PointF() = {New PointF(x, picGorsellestirici.Height), New PointF(x + columnSlotWidth, picGorsellestirici.Height), New PointF(x + columnSlotWidth / 2, picGorsellestirici.Height - currentHeight)}
                    Using ColumnBrush As SolidBrush = New SolidBrush(Color.FromArgb(200, 100, 255, 120))
                        g.FillPolygon(ColumnBrush, Tepe)
                    End Using
                Next


            ' Mirrored line graph: 32 points above and below the middle line, each joined to its
            ' neighbour, split into 8 bass, 12 middle and 12 top slots.
            Case GorsellestirmeTipi.EnerjiHatti
                Dim centerY As Single = picGorsellestirici.Height / 2.0F
                Dim vizSlotWidth As Single = CSng(picGorsellestirici.Width) / fftLength

                ' With 8 bass bars and 12 top bars, 32 − 8 − 12 = 12 middle bars remain. The top
                ' band is counted by trebleBars.
                Dim bassBars = 8            ' Bass bölgesindeki çubuk sayısı
                Dim trebleBars = 12        ' Tiz bölgesindeki çubuk sayısı
                Dim midBars = fftLength - bassBars - trebleBars

                ' Frekans aralıklarını tanımla
                Dim frequencyResolution = 44100.0F / 2 / 1024
                Dim subBassEndFrequency = 200.0F
                Dim bassEndFrequency = 200.0F
                Dim midEndFrequency = 3000.0F
                Dim highMidEndFrequency = 3000.0F
                Dim trebleEndFrequency = 12000.0F

                ' Yükseklikler dizisini başlat
                If barHeights Is Nothing OrElse barHeights.Length <> fftLength Then ReDim barHeights(fftLength - 1)

                ' X = −1 means that no previous point exists yet. Real x centres are always at
                ' least half a slot, so the first iteration draws only dots and no joining line.
                Dim previousPointTop As PointF = New PointF(-1, -1)    ' İlk çizgi noktası için kontrol
                Dim previousPointBottom As PointF = New PointF(-1, -1) ' İlk çizgi noktası için kontrol

                For i As Integer = 0 To fftLength - 1
                    Dim magnitude As Single = 0
                    Dim startIndex As Integer = 0

                    ' Frekans aralığına göre büyüklüğü bul ve büyüt
                    If i < bassBars Then ' Bass bölgesi
                        ' With 8 bass slots and endFreq − startFreq = 8, 1 + CInt(t1 / 8 × 8) is
                        ' just 1 + t1, so the bass points read bins 1 to 8 one by one.
                        Dim t1 As Integer = i
                        Dim startFreq As Integer = 1
                        Dim endFreq As Integer = subBassEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(bassBars) * (endFreq - startFreq))
                        If startIndex < aktifFftArgs.Result.Length Then magnitude = CSng(Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y))
                        magnitude *= 55
                    ElseIf i < bassBars + midBars Then ' Mid bölgesi
                        ' Middle points use 9 + CInt(t1 / 12 × 130), from bin 9 up to 9 + 119 =
                        ' 128 for t1 = 11.
                        Dim t1 As Integer = i - bassBars
                        Dim startFreq As Integer = bassEndFrequency / frequencyResolution
                        Dim endFreq As Integer = midEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(midBars) * (endFreq - startFreq))
                        If startIndex < aktifFftArgs.Result.Length Then magnitude = CSng(Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y))
                        magnitude *= 20
                    Else ' Treble bölgesi
                        ' Top points use 139 + CInt(t1 / 12 × 418), from bin 139 up to 139 + 383 =
                        ' 522 for t1 = 11.
                        Dim t1 As Integer = i - (bassBars + midBars)
                        Dim startFreq As Integer = highMidEndFrequency / frequencyResolution
                        Dim endFreq As Integer = trebleEndFrequency / frequencyResolution
                        startIndex = startFreq + CInt(t1 / CSng(trebleBars) * (endFreq - startFreq))
                        If startIndex < aktifFftArgs.Result.Length Then magnitude = CSng(Math.Sqrt(aktifFftArgs.Result(startIndex).X * aktifFftArgs.Result(startIndex).X + aktifFftArgs.Result(startIndex).Y * aktifFftArgs.Result(startIndex).Y))
                        magnitude *= 8
                    End If

                    ' Yükseklik oranı (0 ile 1 arasına sıkıştır)
                    Dim magnitudeScaled As Single = Math.Min(1.0F, magnitude)

                    ' Maksimum yüksekliği ekran yüksekliğinin yarısı olarak ayarla
                    Dim desiredHeight As Single = (picGorsellestirici.Height / 2.0F) * magnitudeScaled

                    ' Yumuşatma
                    Dim smoothingFactor As Single = 0.4
                    ' 40% easing as elsewhere. The target is at most half the box height, so a
                    ' full-scale point reaches the top or bottom edge.
                    barHeights(i) += (desiredHeight - barHeights(i)) * smoothingFactor

                    ' Negatifle sıfırla
                    If barHeights(i) < 0 Then barHeights(i) = 0

                    ' X pozisyonu (Boşlukları dahil et)
                    Dim xCenter As Single = i * vizSlotWidth + (vizSlotWidth / 2)
                    Dim currentHeight As Single = barHeights(i)

                    ' Y pozisyonları (Merkezin etrafında)
                    Dim currentPointTop As PointF = New PointF(xCenter, centerY - currentHeight)
                    Dim currentPointBottom As PointF = New PointF(xCenter, centerY + currentHeight)

                    ' Renk belirleme (Bass/Mid/Treble)
                    Dim dotColor As Color
                    If i < bassBars Then
                        dotColor = Color.Red
                    ElseIf i >= bassBars + midBars Then
                        dotColor = Color.Cyan
                    Else
                        dotColor = Color.LawnGreen
                    End If

                    ' Üst ve alt dalga noktalarını çiz (Küçük birer daire olarak)
                    Using dotBrush As New SolidBrush(dotColor)
                        ' Each point is a 4 × 4 dot centred on it, drawn on both the upper curve
                        ' and its mirrored lower curve.
                        g.FillEllipse(dotBrush, currentPointTop.X - 2, currentPointTop.Y - 2, 4, 4)
                        g.FillEllipse(dotBrush, currentPointBottom.X - 2, currentPointBottom.Y - 2, 4, 4)
                    End Using

                    ' Noktaları birleştiren çizgiyi çiz (Dalganın ana çizgisi)
                    If previousPointTop.X <> -1 Then ' Önceki nokta varsa çizgi çiz
                        ' The segment back to the previous point uses the current point's colour
                        ' at alpha 100, so the segment that crosses a band boundary takes the new
                        ' band's colour.
                        Using linePen As New Pen(Color.FromArgb(100, dotColor), 1) ' Daha şeffaf çizgi
                            g.DrawLine(linePen, previousPointTop, currentPointTop)
                            g.DrawLine(linePen, previousPointBottom, currentPointBottom)
                        End Using
                    End If

                    ' Şimdiki noktaları bir sonraki çizim için 'önceki' olarak ata
                    previousPointTop = currentPointTop
                    previousPointBottom = currentPointBottom
                Next


            ' Wave line: the real parts of the lower half of the FFT result are stretched across
            ' the box width and drawn as a smoothed line. Its colour and thickness depend on which
            ' band has the highest average.
            Case GorsellestirmeTipi.DalgaFormu
                ' --- 1. FREKANS BANTLARINI TANIMLA VE ENERJİLERİNİ TOPLA ---
                Dim frequencyResolution = 44100.0F / 2 / 1024

                ' Frekans bant sınırları (Hz)
                Const subBassEndFrequency = 200.0F
                ' Bass, mid and top again meet at 200 Hz and 3000 Hz, which gives bins 1 to 9, 9
                ' to 139 and 139 to 557.
                Const bassEndFrequency = 200.0F
                Const midEndFrequency = 3000.0F
                Const highMidEndFrequency = 3000.0F
                Const trebleEndFrequency = 12000.0F

                Dim lowEnergy As Single = 0.0F
                Dim midEnergy As Single = 0.0F
                Dim highEnergy As Single = 0.0F

                ' Bas bandındaki toplam enerji
                Dim lowEndBin As Integer = CInt(subBassEndFrequency / frequencyResolution)
                For i As Integer = 1 To lowEndBin
                    If i < aktifFftArgs.Result.Length Then
                        lowEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                lowEnergy /= lowEndBin ' Ortalama bas enerjisi

                ' Mid bandındaki toplam enerji
                Dim midStartBin As Integer = CInt(bassEndFrequency / frequencyResolution)
                Dim midEndBin As Integer = CInt(midEndFrequency / frequencyResolution)
                For i As Integer = midStartBin To midEndBin
                    If i < aktifFftArgs.Result.Length Then
                        midEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                ' The divisor is the bin span end − start: 130 for mids and 418 for the top band.
                midEnergy /= (midEndBin - midStartBin) ' Ortalama mid enerjisi

                ' Tiz bandındaki toplam enerji
                Dim highStartBin As Integer = CInt(highMidEndFrequency / frequencyResolution)
                Dim highEndBin As Integer = CInt(trebleEndFrequency / frequencyResolution)
                For i As Integer = highStartBin To highEndBin
                    If i < aktifFftArgs.Result.Length Then
                        highEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                highEnergy /= (highEndBin - highStartBin) ' Ortalama tiz enerjisi


                ' --- 2. DİNAMİK RENKLENDİRME MANTIĞI ---
                Dim waveColor As Color = Color.FromArgb(220, 128, 255, 128) ' Varsayılan: Yumuşak Yeşil (Orta Enerji)
                Dim glowColor As Color = Color.FromArgb(50, 0, 255, 0)    ' Kenar parıltısı - Orta
                Dim outlineColor As Color = Color.FromArgb(100, 0, 255, 0)   ' İnce kenar çizgisi - Orta
                ' Green at thickness 2 stays when neither test below passes. Bass wins only when
                ' it beats mid and is more than 1.5 times the top band. Otherwise the top band
                ' wins when 1.5 times its average beats both others. Example: low 0.02, mid 0.01,
                ' high 0.01 gives red (0.02 > 0.015); low 0.01, mid 0.01, high 0.008 gives blue
                ' (0.012 beats both).
                Dim waveThickness As Single = 2.0F ' Varsayılan kalınlık

                ' Hangi frekans bandı baskınsa renklendirme yap
                If lowEnergy > midEnergy AndAlso lowEnergy > highEnergy * 1.5F Then
                    ' BAS baskın (En Yüksek enerji bas bandında ve tiz enerjisinden belirgin şekilde yüksek)
                    waveColor = Color.FromArgb(255, 255, 80, 80) ' Yoğun Kırmızı
                    glowColor = Color.FromArgb(70, 255, 0, 0)    ' Kırmızı parıltı
                    outlineColor = Color.FromArgb(120, 255, 0, 0)
                    waveThickness = 3.0F ' Bas baskınsa kalın dalga

                ElseIf highEnergy * 1.5F > midEnergy AndAlso highEnergy * 1.5F > lowEnergy Then
                    ' TİZ baskın (En Yüksek enerji tiz bandında ve bas enerjisinden belirgin şekilde yüksek)
                    waveColor = Color.FromArgb(255, 100, 200, 255) ' Parlak Mavi/Beyaz
                    glowColor = Color.FromArgb(70, 0, 200, 255)   ' Mavi parıltı
                    outlineColor = Color.FromArgb(120, 0, 200, 255)
                    waveThickness = 1.5F ' Tiz baskınsa ince dalga
                End If


                ' --- 3. DALGA FORMU ÇİZİMİ ---
                ' Dalga noktaları dizisini boyuta göre yeniden oluştur (Form/PictureBox yeniden boyutlandırıldığında gerekli olabilir)
                If wavePoints Is Nothing OrElse wavePoints.Length <> picGorsellestirici.Width Then
                    ' Resized to one value per pixel column whenever the width changes. Every
                    ' point restarts at the middle line instead of 0, which would be the top edge.
                    ReDim wavePoints(picGorsellestirici.Width - 1)
                    For i As Integer = 0 To wavePoints.Length - 1
                        wavePoints(i) = picGorsellestirici.Height / 2.0F ' Başlangıç değeri orta nokta
                    Next
                End If

                ' Kalemleri tanımla
                Using wavePen As New Pen(glowColor, 1.0F),
                      glowPen As New Pen(outlineColor, waveThickness * 2.0F),
                      wavePen2 As New Pen(waveColor, waveThickness)

                    ' Three pens share each segment: a 1-pixel pen in glowColor, a pen twice
                    ' waveThickness wide in outlineColor, and a waveThickness pen in waveColor.
                    ' They are drawn in that order, so the last lies on top.
                    Dim fftDataLength As Integer = aktifFftArgs.Result.Length
                    ' İlk nokta için başlangıç değeri
                    Dim previousX_plot As Single = 0.0F
                    ' The first segment starts at x = 0 from column 0's stored value before this
                    ' frame's update, so it joins the old and new value of the same column.
                    Dim previousVizValue_plot As Single = wavePoints(0) ' wavePoints dizisinden mevcut değeri al

                    '  Döngüde önceki noktanın hesabını yap
                    For x_plot = 0 To picGorsellestirici.Width - 1
                        ' Mevcut noktanın FFT verisi indeksini hesapla
                        Dim currentFftIndex As Integer = CInt(Fix(x_plot / CSng(picGorsellestirici.Width) * (fftDataLength / 2)))
                        ' Column x reads index Fix(x / Width × Length / 2), which always stays
                        ' below half the result length; with 1024 entries and a 400-pixel box,
                        ' column 200 reads index 256. Only the real part X is used, scaled by 1.5
                        ' times the box height around the middle, and positive values move the
                        ' line down because screen y grows downward.
                        Dim targetValue As Single = picGorsellestirici.Height / 2.0F + aktifFftArgs.Result(currentFftIndex).X * picGorsellestirici.Height * 1.5F

                        ' Yumuşatma
                        Dim smoothingFactor As Single = 0.3 ' Örneklerde değiştirilebilir
                        ' 30% easing per frame for each column, kept in wavePoints between paints.
                        wavePoints(x_plot) += (targetValue - wavePoints(x_plot)) * smoothingFactor
                        Dim currentVizValue As Single = wavePoints(x_plot)

                        ' Çizgileri çiz önceki ve şimdiki değer ile
                        g.DrawLine(wavePen, previousX_plot, previousVizValue_plot, CSng(x_plot), currentVizValue)
                        g.DrawLine(glowPen, previousX_plot, previousVizValue_plot, CSng(x_plot), currentVizValue)
                        g.DrawLine(wavePen2, previousX_plot, previousVizValue_plot, CSng(x_plot), currentVizValue)

                        ' Önceki noktayı güncelle
                        previousX_plot = x_plot
                        previousVizValue_plot = currentVizValue ' currentVizValue, wavePoints(x_plot) değerinin kopyası olduğu için direkt onu kullanabiliriz.
                    Next


                End Using

                ' --- 4. DALGA FORMU ÇİZİMİ SONU ---
            Case GorsellestirmeTipi.DaireselNabiz
                ' --- Temel Parametreler ve Alanlar ---
                Dim centerX As Single = picGorsellestirici.Width / 2.0F
                ' Pulse mode: a central glow sized by mid energy and tinted by treble energy, plus
                ' rings added on bass peaks and kept in vurusHalkalari until their Life runs out.
                Dim centerY As Single = picGorsellestirici.Height / 2.0F
                ' New rings start at 95% of the shorter half-axis; the central pulse is capped at
                ' 80% of this value.
                Dim baseNabizRadius As Single = Math.Min(centerX, centerY) * 0.95F ' Başlangıç yarıçapı

                Dim frequencyResolution = 44100.0F / 2 / 1024

                ' Maksimum genlik (Bas vurusu tespiti için)
                Dim maxAmplitude As Single = 0.0F
                ' The beat signal is the largest single magnitude, not an average, over bins 1 up
                ' to CInt(DECELERATION_RATE / frequencyResolution).
                For i As Integer = 1 To CInt(DECELERATION_RATE / frequencyResolution)
                    If i < aktifFftArgs.Result.Length Then
                        Dim magnitude = CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                        If magnitude > maxAmplitude Then maxAmplitude = magnitude
                    End If
                Next

                ' --- 1. Ortalama Enerjileri Hesapla ---
                ' Mid enerjisi
                Dim averageMidEnergy As Single = 0.0F
                ' The mid range starts where the peak search ended and runs to CInt(2000 / 21.53)
                ' = 93. The sum is divided by end − start only when that span is positive;
                ' otherwise it stays a plain sum.
                Dim midFreqStartBin = CInt(DECELERATION_RATE / frequencyResolution)
                Dim midFreqEndBin = CInt(2000 / frequencyResolution)
                For i As Integer = midFreqStartBin To midFreqEndBin
                    If i < aktifFftArgs.Result.Length Then
                        averageMidEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                If (midFreqEndBin - midFreqStartBin) > 0 Then
                    averageMidEnergy /= (midFreqEndBin - midFreqStartBin)
                End If

                ' Treble enerjisi
                Dim averageTrebleEnergy As Single = 0.0F
                ' Treble covers bins 186 to 557 (4000 to 12000 Hz) and is divided by 371.
                Dim trebleFreqStartBin = CInt(4000 / frequencyResolution)
                Dim trebleFreqEndBin = CInt(12000 / frequencyResolution)
                For i As Integer = trebleFreqStartBin To trebleFreqEndBin
                    If i < aktifFftArgs.Result.Length Then
                        averageTrebleEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                If (trebleFreqEndBin - trebleFreqStartBin) > 0 Then
                    averageTrebleEnergy /= (trebleFreqEndBin - trebleFreqStartBin)
                End If

                ' --- 2. Bas vurusunda yeni halka oluştur ---
                If maxAmplitude > bassPeak AndAlso maxAmplitude > bassPeakEsgigi * 1.5F Then
                    ' A ring is added only when the peak rises above the decaying bassPeak and
                    ' above 1.5 times bassPeakEsgigi. Ring colours cycle through renkPaleti via
                    ' renkPaletiIndex Mod its Count.
                    Dim halkaRengi As Color = renkPaleti(renkPaletiIndex Mod renkPaleti.Count)
                    vurusHalkalari.Add(New VurusHalkasi(baseNabizRadius, halkaRengi, maxAmplitude))
                    renkPaletiIndex += 1
                End If
                ' bassPeak drops by 0.04 per frame but never below the current peak. A steady 0.3
                ' keeps bassPeak at 0.3 and adds no new ring. If the next peak is 0.1, bassPeak
                ' becomes 0.26, and a later frame needs more than 0.26 to fire.
                bassPeak = Math.Max(maxAmplitude, bassPeak - 0.04F)

                ' --- 3. Merkezdeki nabız dairesi ---
                Dim targetRadius As Single = averageMidEnergy * baseNabizRadius * 35.0F
                ' Target radius = mid average × base × 35, capped at 80% of the base and
                ' approached by 25% per frame. With base 95 and mid 0.01 the target is 33.25, so a
                ' radius starting at 0 reads about 8.3 after one frame.
                nabizRadius += (Math.Min(baseNabizRadius * 0.8F, targetRadius) - nabizRadius) * 0.25F

                ' The pulse is drawn only when its radius is more than one pixel.
                If nabizRadius > 1 Then
                    ' Treble average times 50, clamped to 1, moves the colour from dark blue to
                    ' light blue; a treble average of 0.01 lands halfway.
                    Dim nabizRengi As Color = InterpoleRenk(Color.FromArgb(20, 20, 80), Color.FromArgb(100, 200, 255), Math.Min(1.0F, averageTrebleEnergy * 50.0F))

                    Using nabizPath As New GraphicsPath()
                        nabizPath.AddEllipse(centerX - nabizRadius, centerY - nabizRadius, nabizRadius * 2, nabizRadius * 2)
                        Using nabizBrush As New PathGradientBrush(nabizPath)
                            nabizBrush.CenterColor = Color.FromArgb(220, nabizRengi)
                            nabizBrush.SurroundColors = {Color.FromArgb(0, nabizRengi)}
                            g.FillPath(nabizBrush, nabizPath)
                        End Using
                    End Using

                    ' Parlak çekirdek
                    Using corePath As New GraphicsPath()
                        ' A brighter core at 40% of the pulse radius is laid over the glow, fading
                        ' from near-white to the transparent pulse colour.
                        Dim coreRadius As Single = nabizRadius * 0.4F
                        corePath.AddEllipse(centerX - coreRadius, centerY - coreRadius, coreRadius * 2, coreRadius * 2)
                        Using coreBrush As New PathGradientBrush(corePath)
                            coreBrush.CenterColor = Color.FromArgb(255, 240, 240, 255)
                            coreBrush.SurroundColors = {Color.FromArgb(0, nabizRengi)}
                            g.FillPath(coreBrush, corePath)
                        End Using
                    End Using
                End If

                ' --- 4. Vuruş halkalarını güncelle ve çiz ---
                For i As Integer = vurusHalkalari.Count - 1 To 0 Step -1
                    ' The list is walked from the end so that RemoveAt does not shift items still
                    ' waiting to be visited.
                    Dim halka = vurusHalkalari(i)
                    ' Update runs before the Life test, so a ring is removed in the same frame its
                    ' Life reaches zero or below.
                    halka.Update()

                    If halka.Life <= 0 Then
                        vurusHalkalari.RemoveAt(i)
                    Else
                        ' Pen width is Life × Intensity × 25, clamped to 1..25; Life 0.5 and
                        ' Intensity 0.4 give 5 pixels.
                        Dim kalemKalinligi As Single = halka.Life * (halka.Intensity * 25.0F)
                        If kalemKalinligi < 1 Then kalemKalinligi = 1
                        If kalemKalinligi > 25 Then kalemKalinligi = 25

                        ' Opacity follows Life directly and is clamped into 0..255; Life 0.5 gives
                        ' CInt(127.5) = 128 under banker's rounding.
                        Dim halkaAlpha As Integer = CInt(halka.Life * 255.0F)
                        If halkaAlpha > 255 Then halkaAlpha = 255
                        If halkaAlpha < 0 Then halkaAlpha = 0

                        Using halkaPen As New Pen(Color.FromArgb(halkaAlpha, halka.Renk), kalemKalinligi)
                            halkaPen.StartCap = LineCap.Round
                            halkaPen.EndCap = LineCap.Round
                            ' Each ring is a circle of its current Radius about the box centre.
                            g.DrawEllipse(halkaPen, centerX - halka.Radius, centerY - halka.Radius, halka.Radius * 2, halka.Radius * 2)
                        End Using
                    End If
                Next

            ' Particles: bass energy adds bursts at the centre, and every particle in parcaciklar
            ' is updated and drawn each frame, whether or not a burst fired.
            Case GorsellestirmeTipi.Parcaciklar
                ' --- Parçacık Efekti için Tetikleme ---
                Dim totalLowEnergy As Single = 0.0F
                ' Sums the magnitudes of bins 0 up to CInt(Length × 0.1), including the DC bin,
                ' without averaging, so the 1.0 threshold applies to the total.
                For i As Integer = 0 To CInt(aktifFftArgs.Result.Length * 0.1) ' Frekans doğruluğu için
                    totalLowEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                Next

                If totalLowEnergy > 1.0F Then ' Bir eşik değer belirle
                    ' Ekranın merkezinden 6 adet yeni parçacık oluştur
                    Dim center As New PointF(picGorsellestirici.Width / 2.0F, picGorsellestirici.Height / 2.0F)
                    ' Six particles are added on every frame the threshold holds, so loud passages
                    ' keep adding more.
                    For i As Integer = 0 To 5
                        parcaciklar.Add(New Parcacik(center))
                    Next
                End If

                ' Tüm Parçacıkları Güncelle ve Çiz
                For i As Integer = parcaciklar.Count - 1 To 0 Step -1
                    ' Walked backwards so removals skip no entries; IsDead is checked after
                    ' Update.
                    Dim p = parcaciklar(i)
                    p.Update()

                    If p.IsDead Then
                        parcaciklar.RemoveAt(i)
                    Else
                        ' Parçacığı çiz: Yarı şeffaflık ile daire şeklinde
                        Using b = New SolidBrush(Color.FromArgb(CInt(p.Life * 2.5F), p.Color))
                            ' Alpha is Life × 2.5, so Life 40 draws at alpha 100. The 5 × 5
                            ' circle's top-left corner, not its centre, sits at Position.
                            g.FillEllipse(b, p.Position.X, p.Position.Y, 5, 5) ' 5x5 boyutlu daireler
                        End Using
                    End If
                Next

            ' Vocal-focused bars: 32 bars spread only over 200 to 3000 Hz. The background and bar
            ' colours come from comparing the bass, vocal and treble averages.
            Case GorsellestirmeTipi.VokalOdakli
                ' --- 1. Frekans İlgi Alanlarını Tanımla ---

                Dim baseFreqResolution = 44100.0F / 2 / 1024 ' Örnek Rate'in / 2 / FFT boyutunun yarısı 21.533203 ~ 22 Hz / bin

                Dim bassEnergy As Single = 0.0F
                Dim vocalEnergy As Single = 0.0F
                Dim trebleEnergy As Single = 0.0F

                ' Bass Bant Sınırı (200 Hz'e kadar)
                Const bassMaxFreq As Integer = 200
                ' 200 / 21.53 rounds to bin 9 on assignment to an Integer.
                Dim bassEndBin As Integer = bassMaxFreq / baseFreqResolution

                ' --- 2. Ortalama Enerjileri Hesapla (Renk kararı için) ---
                For i As Integer = 1 To bassEndBin
                    If i < aktifFftArgs.Result.Length Then
                        bassEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                ' Each band average divides by its bin span and is skipped when that span is zero
                ' or less, which leaves the plain sum.
                If bassEndBin > 0 Then bassEnergy /= bassEndBin

                ' Vokal Hat Bant Sınırları (200 Hz - 3000 Hz) VURGULANACAK ALAN
                Const vocalMinFreq As Integer = 200   ' Vokal aralığının alt sınırı
                Const vocalMaxFreq As Integer = 3000  ' Vokal aralığının üst sınırı
                Dim vocalStartBin As Integer = vocalMinFreq / baseFreqResolution
                ' The vocal range is bins 9 to 139, and the bar layout below uses it too.
                Dim vocalEndBin As Integer = vocalMaxFreq / baseFreqResolution
                For i As Integer = vocalStartBin To vocalEndBin
                    If i < aktifFftArgs.Result.Length Then
                        vocalEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                If vocalEndBin - vocalStartBin > 0 Then vocalEnergy /= (vocalEndBin - vocalStartBin)

                ' Tiz Bant Sınırları (3000 Hz - 12000 Hz)
                Const trebleMinFreq As Integer = 3000
                Const trebleMaxFreq As Integer = 12000
                Dim trebleStartBin As Integer = trebleMinFreq / baseFreqResolution
                ' Treble covers bins 139 to 557.
                Dim trebleEndBin As Integer = trebleMaxFreq / baseFreqResolution
                For i As Integer = trebleStartBin To trebleEndBin
                    If i < aktifFftArgs.Result.Length Then
                        trebleEnergy += CSng(Math.Sqrt(aktifFftArgs.Result(i).X * aktifFftArgs.Result(i).X + aktifFftArgs.Result(i).Y * aktifFftArgs.Result(i).Y))
                    End If
                Next
                If trebleEndBin - trebleStartBin > 0 Then trebleEnergy /= (trebleEndBin - trebleStartBin)

                ' --- 3. Renklendirme Kararı (Enerjilere Göre) ---
                Dim baseColor As Color = Color.FromArgb(220, 100, 255, 120) ' Varsayılan yeşil
                ' Same dominance rule as DalgaFormu: bass must beat vocal and 1.5 × treble;
                ' otherwise treble wins when 1.5 × treble beats both; otherwise the
                ' green-on-violet default stays.
                Dim bgColor As Color = Color.FromArgb(20, 5, 25)      ' Varsayılan koyu menekşe

                ' Hangi bant daha enerjik?
                If bassEnergy > vocalEnergy AndAlso bassEnergy > trebleEnergy * 1.5F Then
                    ' Bas baskın
                    baseColor = Color.FromArgb(220, 255, 80, 80)   ' Çubuklar Kırmızı
                    bgColor = Color.FromArgb(30, 0, 0)             ' Koyu kırmızı arkaplan
                ElseIf trebleEnergy * 1.5F > vocalEnergy AndAlso trebleEnergy * 1.5F > bassEnergy Then
                    ' Tiz baskın
                    baseColor = Color.FromArgb(220, 100, 200, 255) ' Mavi/Beyaz çubuklar
                    bgColor = Color.FromArgb(0, 20, 30)           ' Koyu mavi arkaplan
                End If

                ' --- 4. Çizim ---
                g.Clear(bgColor) ' Arka plan rengini ayarla

                Dim barWidth = CSng(picGorsellestirici.Width) / fftLength
                ' 130 bins lie between the vocal edges. Bar i reads 9 + CInt(i / 32 × 130), so bar
                ' 0 reads bin 9 and bar 31 reads 9 + 126 = 135.
                Dim frequencyRange = vocalEndBin - vocalStartBin

                ' barHeights dizisinin boyutunu doğrula
                If barHeights Is Nothing OrElse barHeights.Length <> fftLength Then ReDim barHeights(fftLength - 1)

                For i As Integer = 0 To fftLength - 1
                    ' Vokal aralığına odaklanarak FFT verisini indeksle
                    Dim valueIndex As Integer = vocalStartBin + CInt(i / CSng(fftLength) * frequencyRange)

                    ' Vokal alanındaki verinin indexine göre yüksekliği belirle
                    If valueIndex < aktifFftArgs.Result.Length Then
                        Dim rawMagnitude = CSng(Math.Sqrt(aktifFftArgs.Result(valueIndex).X * aktifFftArgs.Result(valueIndex).X + aktifFftArgs.Result(valueIndex).Y * aktifFftArgs.Result(valueIndex).Y))
                        Dim scaledMagnitude As Single = Math.Min(1.0F, rawMagnitude * 15)
                        ' Magnitude times 15, clamped to 1, then scaled to 90% of the box height;
                        ' bars grow evenly up and down from the middle line.
                        Dim targetHeight As Single = picGorsellestirici.Height * 0.9F * scaledMagnitude

                        ' Yumuşak geçiş için interpole et
                        Dim smoothingFactor As Single = 0.5
                        ' 50% easing here, faster than the 0.4 used by the other bar modes. A bar
                        ' whose bin lies past Result's end is neither updated nor drawn.
                        barHeights(i) += (targetHeight - barHeights(i)) * smoothingFactor
                        Dim x = i * barWidth
                        Dim halfHeight = barHeights(i) / 2
                        Dim centerY = picGorsellestirici.Height / 2.0F

                        ' Çiz
                        Using barBrush As New SolidBrush(baseColor)
                            g.FillRectangle(barBrush, x, centerY - halfHeight, barWidth - 2, barHeights(i))
                        End Using
                    End If

                Next

            ' LED grid: 32 columns of 16 cells. Each column lights, from the bottom up, as many
            ' cells as its rounded smoothed level.
            Case GorsellestirmeTipi.KareEko
                Dim KareSayisiX = 32 ' Yatay sayı
                Dim KareSayisiY = 16 ' Dikey sayı

                ' Cell size in pixels; a 320 × 160 box gives 10 × 10 cells.
                Dim Genislik = CSng(picGorsellestirici.Width) / KareSayisiX
                Dim Yukseklik = CSng(picGorsellestirici.Height) / KareSayisiY

                ' barHeights burada kullanılmıyor; Kareler dizisini başlat
                If kareEkoHeightsSol Is Nothing OrElse kareEkoHeightsSol.Length <> KareSayisiX Then ReDim kareEkoHeightsSol(KareSayisiX - 1)

                ' FFT verisini X ekseni için grupla
                For i As Integer = 0 To KareSayisiX - 1
                    ' Column i reads bin 1 + CInt(i / 32 × 409.6), so column 31 reads bin 398. kareEkoHeightsSol
                    ' and kareEkoHeightsSag keep their own per-column state, separate from barHeights.
                    Dim ValueIndex As Integer = 1 + CInt(i / CSng(KareSayisiX) * 409.6F)

                    If ValueIndex < aktifFftArgs.Result.Length Then
                        Dim rawValue = CSng(Math.Sqrt(aktifFftArgs.Result(ValueIndex).X * aktifFftArgs.Result(ValueIndex).X + aktifFftArgs.Result(ValueIndex).Y * aktifFftArgs.Result(ValueIndex).Y))
                        ' A NaN magnitude is treated as silence so it cannot spread into the
                        ' stored level through the easing.
                        If Single.IsNaN(rawValue) Then rawValue = 0

                        ' Level in cells: magnitude × 15, clamped to 1, times 16; 0.03 gives 0.45
                        ' × 16 = 7.2 cells.
                        Dim amplitude = Math.Min(1.0F, rawValue * 15) * KareSayisiY ' Sütun yüksekliği (kaç kareye denk geliyor)

                        ' Smooth transition için interpole et
                        kareEkoHeightsSol(i) += (amplitude - kareEkoHeightsSol(i)) * 0.4F

                        ' CInt rounds the smoothed level, so 7.2 lights 7 cells and 7.6 lights 8.
                        Dim ActiveSquaresHeight As Integer = CInt(kareEkoHeightsSol(i)) ' Yükseklik olarak kullanılacak kare sayısı

                        ' Sütundaki kareleri çiz (Alttan üste)
                        For j As Integer = 0 To KareSayisiY - 1
                            ' Row j counts up from the bottom edge; row 0 is the lowest cell.
                            Dim SquareRect As New RectangleF(i * Genislik, picGorsellestirici.Height - (j + 1) * Yukseklik, Genislik, Yukseklik)

                            Dim SquareBrush As Brush
                            If j < ActiveSquaresHeight Then
                                ' Karenin rengini yüksekliğine göre belirle
                                Dim hue = 0.66 - (j / CSng(KareSayisiY)) * 0.8 ' Kırmızı -> Mavi Geçiş
                                ' Hue drops by 0.8 / 16 = 0.05 per row, from 0.66 at the bottom to
                                ' −0.09 at row 15, and is passed to HslToRgb with saturation 1 and
                                ' lightness 0.5.
                                SquareBrush = New SolidBrush(HslToRgb(hue, 1, 0.5))
                            Else
                                ' Pasif kareler için koyu bir renk
                                SquareBrush = New SolidBrush(Color.FromArgb(50, 50, 50))
                            End If

                            ' Every cell is painted, lit or dark, then outlined in black, so the
                            ' grid lines show on unlit cells too.
                            g.FillRectangle(SquareBrush, SquareRect)


                            ' Karelerin kenarlık çizgilerinin eklenmesi
                            Using blackPen As New Pen(Color.Black, 1)
                                g.DrawRectangle(blackPen, SquareRect.X, SquareRect.Y, SquareRect.Width, SquareRect.Height)
                            End Using


                            ' The brush type depends on the branch, so it is created outside a
                            ' Using and disposed here by hand after each cell.
                            SquareBrush.Dispose()

                        Next
                    End If
                Next


            ' Same grid, bins and level maths as KareEko, but cells are painted as soft glows and
            ' unlit cells use a slightly darker grey.
            Case GorsellestirmeTipi.KareEko2
                Dim KareSayisiX = 32
                Dim KareSayisiY = 16


                Dim Genislik = CSng(picGorsellestirici.Width) / KareSayisiX
                Dim Yukseklik = CSng(picGorsellestirici.Height) / KareSayisiY

                'yine kullanılmıyor barheights
                If kareEkoHeightsSag Is Nothing OrElse kareEkoHeightsSag.Length <> KareSayisiX Then ReDim kareEkoHeightsSag(KareSayisiX - 1)

                For i As Integer = 0 To KareSayisiX - 1
                    ' As in KareEko, column 0 reads bin 1 and column 16 reads 1 + CInt(204.8) =
                    ' 206.
                    Dim ValueIndex As Integer = 1 + CInt(i / CSng(KareSayisiX) * 409.6F)

                    If ValueIndex < aktifFftArgs.Result.Length Then
                        Dim rawValue = CSng(Math.Sqrt(aktifFftArgs.Result(ValueIndex).X * aktifFftArgs.Result(ValueIndex).X + aktifFftArgs.Result(ValueIndex).Y * aktifFftArgs.Result(ValueIndex).Y))

                        If Single.IsNaN(rawValue) Then rawValue = 0

                        Dim amplitude = Math.Min(1.0F, rawValue * 15) * KareSayisiY

                        ' 40% easing toward the cell level, kept per column between paints.
                        kareEkoHeightsSag(i) += (amplitude - kareEkoHeightsSag(i)) * 0.4F

                        Dim ActiveSquaresHeight As Integer = CInt(kareEkoHeightsSag(i))

                        For j As Integer = 0 To KareSayisiY - 1
                            Dim Kare As New RectangleF(i * Genislik, picGorsellestirici.Height - (j + 1) * Yukseklik, Genislik, Yukseklik)

                            Dim KareRengi As Color
                            If j < ActiveSquaresHeight Then
                                Dim hue = 0.66 - (j / CSng(KareSayisiY)) * 0.8 ' Kırmızı -> Mavi 
                                KareRengi = HslToRgb(hue, 1, 0.5)
                            Else
                                KareRengi = Color.FromArgb(40, 40, 40)
                            End If

                            Using ledPath As New GraphicsPath()

                                ' Copying the RectangleF structure leaves Kare unchanged. The glow
                                ' rectangle is the cell shrunk by one pixel on every side, which
                                ' leaves a dark gap between neighbours without an outline pen.
                                Dim glowRect = Kare
                                glowRect.Inflate(-1, -1)
                                ledPath.AddRectangle(glowRect)

                                Using PathFircasi As New PathGradientBrush(ledPath)
                                    ' Colour is full at the cell centre and fades to transparent
                                    ' at its edges.
                                    PathFircasi.CenterColor = KareRengi
                                    PathFircasi.SurroundColors = {Color.FromArgb(0, KareRengi)}
                                    g.FillPath(PathFircasi, ledPath)
                                End Using
                            End Using
                        Next
                    End If
                Next

            ' Orbiting lights: seven glowing dots trail along a faint circle, starting from the
            ' angle stored for the active deck; the FFT data is not read in this mode.
            Case GorsellestirmeTipi.DonenIsiklar
                Dim centerX As Single = picGorsellestirici.Width / 2.0F
                Dim centerY As Single = picGorsellestirici.Height / 2.0F
                ' The orbit radius is 70% of the shorter half-axis.
                Dim maxRadius = Math.Min(centerX, centerY) * 0.7F ' Yarıçapı biraz küçült

                Dim barCount = 6            ' Işık izi sayısı
                Dim angleBetweenBars As Single = 7    ' Çubuklar arasındaki açı
                ' The angle is only read here. When aktifDeck is not deckA, including Nothing, the
                ' B angle is used.
                Dim currentAngle = If(aktifDeck Is deckA, donenIsikAcisiA, donenIsikAcisiB)

                ' Arka plana hafif bir daire çiz
                Using basePen As New Pen(Color.FromArgb(100, donenIsikRengi), 2)
                    ' A faint guide circle in donenIsikRengi at alpha 100 traces the orbit.
                    g.DrawEllipse(basePen, centerX - maxRadius, centerY - maxRadius, maxRadius * 2, maxRadius * 2)
                End Using

                ' Dots are drawn from i = 6 down to 0, so the largest, opaque dot at currentAngle
                ' is painted last, over the trail; each trail dot sits 7° further on.
                For i As Integer = barCount To 0 Step -1
                    Dim barSpecificAngle = i * angleBetweenBars
                    Dim beamAngle = currentAngle + barSpecificAngle
                    ' Converts degrees to radians. Because screen y grows downward, rising angles
                    ' move a dot clockwise, with 0° to the right of the centre.
                    Dim angleRad = CSng(beamAngle * Math.PI / 180)

                    Dim barX = centerX + maxRadius * CSng(Math.Cos(angleRad))
                    Dim barY = centerY + maxRadius * CSng(Math.Sin(angleRad))

                    ' Parlaklık hesabı:
                    Dim progress = CSng(barCount - i + 1) / (barCount + 1)
                    ' progress = (7 − i) / 7. i = 0 gives 1, a 25-pixel dot at alpha 255; i = 6
                    ' gives 1/7, about 7.9 pixels at alpha 36.
                    Dim dotDiameter = 5 + (20 * progress)
                    Dim alpha As Integer = CInt(255 * progress)

                    If dotDiameter > 1 Then
                        Using lightPath As New GraphicsPath()
                            ' dotDiameter is passed as the ellipse's diameter.
                            lightPath.AddEllipse(barX - dotDiameter / 2, barY - dotDiameter / 2, dotDiameter, dotDiameter)
                            Using pth As New PathGradientBrush(lightPath)
                                ' Each light fades from the deck colour at the computed alpha in
                                ' its centre to transparent at its rim.
                                pth.CenterColor = Color.FromArgb(alpha, donenIsikRengi)
                                pth.SurroundColors = {Color.FromArgb(0, donenIsikRengi)}
                                g.FillPath(pth, lightPath)
                            End Using
                        End Using
                    End If
                Next


        End Select
    End Sub
End Class
