' Part of a two-deck music player form. It restores the window from the tray icon, keeps the
' custom sound-effect lists in step with user settings, and custom-paints the effect buttons and
' the crossfader. It also handles seeking, mouse-wheel list navigation and search filtering of the
' two track lists. ozelEfektSozlugu, tumEfektAdlari and secilenEfektler are first filled from
' cached settings by OnbellektenEfektleriYukle; the background worker's completion handler later
' replaces them with what it found on disk. crossfadeProgress is shared state:
' GuncelleCrossfaderVeSes turns it into deck volumes and slider values, and PicCrossFader_Paint
' turns it into the star's position and colour.
Imports System.IO
Imports System.ComponentModel
Imports System.Reflection
Imports NAudio.Wave
Imports Guna.UI2.WinForms

Partial Public Class FormMuzikCalar
    Inherits Form


    ''' <summary>
    ''' Brings the form back from the tray: it shows the form, restores the window state and hides
    ''' the tray icon. Both the menu item and a double-click on the icon use this.
    ''' </summary>
    Private Sub GosterFormu()
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        notifyIconMuzikCalar.Visible = False
    End Sub

    Private Sub tsmiGoster_Click(sender As Object, e As EventArgs) Handles tsmiGoster.Click
        GosterFormu()
    End Sub

    Private Sub notifyIconMuzikCalar_DoubleClick(sender As Object, e As EventArgs) Handles notifyIconMuzikCalar.DoubleClick
        GosterFormu()
    End Sub

    Private Sub tsmiCikis_Click(sender As Object, e As EventArgs) Handles tsmiCikis.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the effect lookup from the cached setting, where each entry has the form
    ''' "name|path". Entries that do not split into exactly two parts are skipped, so a path that
    ''' itself contains '|' is dropped. When a name repeats, the first entry wins.
    ''' </summary>
    Private Sub OnbellektenEfektleriYukle()
        ozelEfektSozlugu.Clear()
        If My.Settings.OnbelleklenmisOzelEfektler IsNot Nothing Then
            For Each kayit In My.Settings.OnbelleklenmisOzelEfektler
                Dim parcalar = kayit.Split("|"c)
                If parcalar.Length = 2 Then
                    Dim anahtar = parcalar(0)
                    Dim yol = parcalar(1)
                    If Not ozelEfektSozlugu.ContainsKey(anahtar) Then
                        ozelEfektSozlugu.Add(anahtar, yol)
                    End If
                End If
            Next
        End If
        ' The combined name list always puts the built-in effect names before the cached custom
        ' ones, in dictionary key order.
        tumEfektAdlari.Clear()
        tumEfektAdlari.AddRange(gomuluEfektAdlari)
        tumEfektAdlari.AddRange(ozelEfektSozlugu.Keys)
        ' The selection is replaced only when the setting exists; a Nothing setting leaves the
        ' current selection as it is.
        If My.Settings.SecilenEfektListesi IsNot Nothing Then
            secilenEfektler.Clear()
            For Each efektAdi In My.Settings.SecilenEfektListesi
                secilenEfektler.Add(efektAdi)
            Next
        End If
        SecilenEfektPaneliniGuncelle()
    End Sub

    ''' <summary>
    ''' Only the folder of the first saved path is checked. The remap below assumes every custom
    ''' effect lives in that one folder, because it keeps each file name and swaps only the
    ''' directory.
    ''' </summary>
    Private Sub OzelEfektYollariniKontrolEtVeGuncelle()

        If My.Settings.OzelEfektYollari IsNot Nothing AndAlso My.Settings.OzelEfektYollari.Count > 0 Then
            Dim beklenenEfektKlasoru = Path.GetDirectoryName(My.Settings.OzelEfektYollari(0))
            If Not Directory.Exists(beklenenEfektKlasoru) Then

                Dim soru = $"Kaydedilmiş özel efektler klasörü bulunamadı." & vbCrLf & vbCrLf &
                                   $"Beklenen konum: {beklenenEfektKlasoru}" & vbCrLf & vbCrLf &
                                   "Klasörün yeni yerini göstermek ister misiniz?"

                If MesajModulu.GosterOnayMesaji(soru, "Efekt Klasörü Bulunamadı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then

                    Using dialog As New FolderBrowserDialog()
                        dialog.Description = "Lütfen özel efektlerin bulunduğu yeni klasörü seçin..."
                        ' If the user cancels either the question or the folder dialog, the saved
                        ' paths stay unchanged.
                        If dialog.ShowDialog() = DialogResult.OK Then
                            Dim yeniKlasor = dialog.SelectedPath

                            Dim yeniYollarKoleksiyonu As New System.Collections.Specialized.StringCollection()

                            ' Example: "D:\Old\boom.wav" with the new folder "E:\Fx" becomes
                            ' "E:\Fx\boom.wav". The file is not checked for existence here; the
                            ' background worker reports any path that is still missing.
                            For Each eskiYol In My.Settings.OzelEfektYollari
                                Dim dosyaAdi = Path.GetFileName(eskiYol)
                                Dim yeniYol = Path.Combine(yeniKlasor, dosyaAdi)
                                yeniYollarKoleksiyonu.Add(yeniYol)
                            Next

                            My.Settings.OzelEfektYollari = yeniYollarKoleksiyonu
                            My.Settings.Save()
                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Efekt yolları başarıyla güncellendi.")
                        End If
                    End Using
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the deck A slider to one of four icon bands: 0 is mute, 1–40 low, 41–80 medium, and
    ''' anything above 80 high. For example, 55 gives Medium. The image is swapped only when the
    ''' band differs from currentVolumeLevelA, so moving within a band does not reload the resource.
    ''' </summary>
    Private Sub UpdateVolumeIconA()
        Dim targetLevel As VolumeLevel
        Dim currentValue As Integer = TrackBarVolumeA.Value

        If currentValue = 0 Then
            targetLevel = VolumeLevel.Mute
        ElseIf currentValue >= 1 AndAlso currentValue <= 40 Then
            targetLevel = VolumeLevel.Low
        ElseIf currentValue >= 41 AndAlso currentValue <= 80 Then
            targetLevel = VolumeLevel.Medium
        Else
            targetLevel = VolumeLevel.High
        End If

        If targetLevel <> currentVolumeLevelA Then
            currentVolumeLevelA = targetLevel
            Select Case targetLevel
                Case VolumeLevel.Mute
                    picVolumeIconA.Image = My.Resources.volume_mute
                Case VolumeLevel.Low
                    picVolumeIconA.Image = My.Resources.volume_low
                Case VolumeLevel.Medium
                    picVolumeIconA.Image = My.Resources.volume_medium
                Case VolumeLevel.High
                    picVolumeIconA.Image = My.Resources.volume_high
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same banding as UpdateVolumeIconA, but for deck B's slider, icon and cached level.
    ''' </summary>
    Private Sub UpdateVolumeIconB()
        Dim targetLevel As VolumeLevel
        Dim currentValue As Integer = TrackBarVolumeB.Value

        If currentValue = 0 Then
            targetLevel = VolumeLevel.Mute
        ElseIf currentValue >= 1 AndAlso currentValue <= 40 Then
            targetLevel = VolumeLevel.Low
        ElseIf currentValue >= 41 AndAlso currentValue <= 80 Then
            targetLevel = VolumeLevel.Medium
        Else
            targetLevel = VolumeLevel.High
        End If

        If targetLevel <> currentVolumeLevelB Then
            currentVolumeLevelB = targetLevel
            Select Case targetLevel
                Case VolumeLevel.Mute
                    picVolumeIconB.Image = My.Resources.volume_mute
                Case VolumeLevel.Low
                    picVolumeIconB.Image = My.Resources.volume_low
                Case VolumeLevel.Medium
                    picVolumeIconB.Image = My.Resources.volume_medium
                Case VolumeLevel.High
                    picVolumeIconB.Image = My.Resources.volume_high
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows the pause image only while the active deck is actually playing. A missing deck, a
    ''' paused deck and a stopped deck all show play.
    ''' </summary>
    Private Sub UpdatePlayPauseButtonState()
        If aktifDeck Is Nothing Then
            btnOynatDuraklat.Image = My.Resources.play
        Else
            If aktifDeck.PlaybackState = PlaybackState.Playing Then
                btnOynatDuraklat.Image = My.Resources.pause_button
            Else
                btnOynatDuraklat.Image = My.Resources.play
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a closed rounded rectangle clockwise, starting at the top-left corner. Each corner
    ''' arc spans 90 degrees inside a 2×radius square: top-left from 180°, top-right from 270°,
    ''' bottom-right from 0°, bottom-left from 90°. The straight edges join the arcs' end points.
    ''' The caller disposes the returned path.
    ''' </summary>
    Private Function GetRoundedRectPath(rect As RectangleF, radius As Single) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath()
        path.StartFigure()
        path.AddArc(rect.X, rect.Y, radius * 2, radius * 2, 180, 90)
        path.AddLine(rect.X + radius, rect.Y, rect.Right - radius, rect.Y)
        path.AddArc(rect.Right - radius * 2, rect.Y, radius * 2, radius * 2, 270, 90)
        path.AddLine(rect.Right, rect.Y + radius, rect.Right, rect.Bottom - radius)
        path.AddArc(rect.Right - radius * 2, rect.Bottom - radius * 2, radius * 2, radius * 2, 0, 90)
        path.AddLine(rect.Right - radius, rect.Bottom, rect.X + radius, rect.Bottom)
        path.AddArc(rect.X, rect.Bottom - radius * 2, radius * 2, radius * 2, 90, 90)
        path.CloseFigure()
        Return path
    End Function

    ''' <summary>
    ''' Paints a soft white radial glow over the centre of the button. It is an ellipse covering 75%
    ''' of the bounds, opaque 80 of 255 at its centre and fading to fully transparent at its edge.
    ''' </summary>
    Private Sub CizButonIsiltiEfekti(g As Graphics, bounds As Rectangle, butonRengi As Color)
        Const isiltiBoyutu As Single = 0.75F
        Const isiltiSeffaflik As Integer = 80

        Dim isiltiGenisligi As Integer = CInt(bounds.Width * isiltiBoyutu)
        Dim isiltiYuksekligi As Integer = CInt(bounds.Height * isiltiBoyutu)
        ' Centring example: 100×40 bounds at (0,0) give a 75×30 ellipse. The X offset is
        ' CInt(12.5), which rounds half to even and becomes 12; the Y offset is 5.
        Dim isiltiX As Integer = CInt(bounds.X + (bounds.Width - isiltiGenisligi) / 2.0)
        Dim isiltiY As Integer = CInt(bounds.Y + (bounds.Height - isiltiYuksekligi) / 2.0)
        Dim isiltiDikdortgeni As New Rectangle(isiltiX, isiltiY, isiltiGenisligi, isiltiYuksekligi)

        Using yol As New Drawing2D.GraphicsPath()
            yol.AddEllipse(isiltiDikdortgeni)
            Using pgb As New Drawing2D.PathGradientBrush(yol)
                pgb.CenterColor = Color.FromArgb(isiltiSeffaflik, Color.White)
                pgb.SurroundColors = {Color.FromArgb(0, Color.White)}
                ' A zero focus scale puts the full centre colour at a single point, so the fade
                ' runs across the whole ellipse.
                pgb.FocusScales = New PointF(0.0F, 0.0F)
                g.FillPath(pgb, yol)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Paint handler for effect buttons. It draws a 3-pixel bevel-style ring just inside the button
    ''' edge and then the centre glow. It is not bound with Handles here, so it must be attached to
    ''' each button at run time. Senders that are not Guna2Button are ignored.
    ''' </summary>
    Private Sub DinamikEfektButon_Paint(sender As Object, e As PaintEventArgs)
        If TypeOf sender Is Guna.UI2.WinForms.Guna2Button Then
            Dim btn As Guna.UI2.WinForms.Guna2Button = CType(sender, Guna.UI2.WinForms.Guna2Button)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality


            Const ringKalinligi As Integer = 3


            Const halkaGradyanKuvveti As Single = 0.3F

            Dim butonRengi As Color = btn.FillColor
            Dim yuvarlamaYariCapi As Single = btn.BorderRadius


            Dim ustSolRenk As Color = ControlPaint.Light(butonRengi)
            Dim altSagRenk As Color = ControlPaint.Dark(butonRengi)

            ' Moves the darkened colour 30% of the way back toward the fill colour, which softens
            ' the lower ring. Example: dark (40,40,40) with fill (100,100,100) gives (58,58,58).
            Dim altSagKararlıRenk As Color = InterpoleRenk(altSagRenk, butonRengi, halkaGradyanKuvveti)

            Using ustSolKalem As New Pen(ustSolRenk, ringKalinligi)
                Using altSagKalem As New Pen(altSagKararlıRenk, ringKalinligi)
                    ustSolKalem.LineJoin = Drawing2D.LineJoin.Round
                    altSagKalem.LineJoin = Drawing2D.LineJoin.Round

                    ' The rectangle is inset by half the pen width (1.5 px) on each side so the
                    ' whole 3-pixel stroke stays inside the button's client area.
                    Dim kenarlikDikdortgen As RectangleF = New RectangleF(ringKalinligi / 2.0F, ringKalinligi / 2.0F, btn.Width - ringKalinligi, btn.Height - ringKalinligi)
                    Using yuvarlatilmisYolKenar As Drawing2D.GraphicsPath = GetRoundedRectPath(kenarlikDikdortgen, yuvarlamaYariCapi)

                        g.DrawPath(altSagKalem, yuvarlatilmisYolKenar)
                        g.DrawPath(ustSolKalem, yuvarlatilmisYolKenar)
                    End Using
                End Using
            End Using

            CizButonIsiltiEfekti(g, btn.ClientRectangle, butonRengi)
        End If
    End Sub

    ''' <summary>
    ''' Draws only the glow, with no ring, using the button's own fill colour. The cast assumes the
    ''' sender is always a Guna2Button.
    ''' </summary>
    Private Sub btnHipHop_Paint(sender As Object, e As PaintEventArgs)
        Dim btn = DirectCast(sender, Guna.UI2.WinForms.Guna2Button)
        Dim g As Graphics = e.Graphics
        CizButonIsiltiEfekti(g, btn.ClientRectangle, btn.FillColor)
    End Sub

    ''' <summary>
    ''' Linear blend from renk1 to renk2 on all four channels. The ratio is clamped to 0..1, and NaN
    ''' counts as 0. Example: black to (200,100,50) at 0.3 gives (60,30,15) with alpha unchanged.
    ''' Each channel is clamped to 0..255 before CInt rounds it.
    ''' </summary>
    Private Function InterpoleRenk(renk1 As Color, renk2 As Color, oran As Single) As Color

        If Single.IsNaN(oran) Then oran = 0.0F
        If oran > 1.0F Then oran = 1.0F
        If oran < 0.0F Then oran = 0.0F

        Dim r1 As Single = renk1.R, g1 As Single = renk1.G, b1 As Single = renk1.B, a1 As Single = renk1.A
        Dim r2 As Single = renk2.R, g2 As Single = renk2.G, b2 As Single = renk2.B, a2 As Single = renk2.A

        Dim a As Single = a1 + (a2 - a1) * oran
        Dim r As Single = r1 + (r2 - r1) * oran
        Dim g As Single = g1 + (g2 - g1) * oran
        Dim b As Single = b1 + (b2 - b1) * oran


        Return Color.FromArgb(CInt(Math.Max(0.0F, Math.Min(255.0F, a))),
                                      CInt(Math.Max(0.0F, Math.Min(255.0F, r))),
                                      CInt(Math.Max(0.0F, Math.Min(255.0F, g))),
                                      CInt(Math.Max(0.0F, Math.Min(255.0F, b))))
    End Function

    ''' <summary>
    ''' Draws nine glowing dots along a circle at angles mevcutAci+16°, +14°, … down to mevcutAci.
    ''' The dots are drawn from the far end inward, so the brightest one, at mevcutAci, is painted
    ''' last and sits on top.
    ''' </summary>
    Private Sub CizDonenIsiklar(g As Graphics, mevcutAci As Single, merkez As PointF, yariCap As Single, renk As Color)

        Const TOP_ISIK_SAYISI As Integer = 8
        Const ISIK_ARALIGI As Single = 2.0F

        For i As Integer = TOP_ISIK_SAYISI To 0 Step -1
            Dim delta As Single = i * ISIK_ARALIGI
            Dim noktaAci As Single = CSng((mevcutAci + delta) * Math.PI / 180.0)
            Dim currentX As Single = merkez.X + yariCap * CSng(Math.Cos(noktaAci))
            Dim currentY As Single = merkez.Y + yariCap * CSng(Math.Sin(noktaAci))
            ' Example: i=8 gives alpha 1/9, a dot of about 5.6 px and centre alpha
            ' 100+CInt(155/9)=117. i=0 gives alpha 1, a 10 px dot and centre alpha 255.
            Dim alpha As Single = CSng(TOP_ISIK_SAYISI - i + 1) / CSng(TOP_ISIK_SAYISI + 1)
            Dim largeDot As Single = 5.0F + (5.0F * alpha)
            Const maxAlpha As Integer = 255
            Const minAlpha As Integer = 100
            Dim currentAlpha As Integer = minAlpha + CInt((maxAlpha - minAlpha) * alpha)
            If largeDot <= 1 Then Continue For
            Using p As New Drawing2D.GraphicsPath()
                p.AddEllipse(currentX - largeDot / 2, currentY - largeDot / 2, largeDot, largeDot)
                Using pgb As New Drawing2D.PathGradientBrush(p)
                    pgb.CenterColor = Color.FromArgb(currentAlpha, renk)
                    pgb.SurroundColors = {Color.FromArgb(0, renk)}
                    g.FillPath(pgb, p)
                End Using
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Draws a comet as nine radial-gradient dots on a horizontal line. The head is at kafaMerkezi,
    ''' and the tail extends 5 px per step away from the direction of travel. A yon of zero is
    ''' treated as positive, so a still comet trails to the left.
    ''' </summary>
    Private Sub CizKayanKuyrukluYildiz(g As Graphics, kafaMerkezi As PointF, kafaRengi As Color, kuyrukSonuRengi As Color, yon As Integer)
        Const KUYRUK_NOKTA_SAYISI As Integer = 8
        Const KUYRUK_ARALIGI As Single = 5.0F
        Const KUYRUK_MAKS_BOYUT As Single = 24.0F

        Dim yonCarpani As Integer = Math.Sign(yon)
        If yonCarpani = 0 Then yonCarpani = 1

        For i As Integer = KUYRUK_NOKTA_SAYISI To 0 Step -1
            Dim currentX As Single = kafaMerkezi.X - (yonCarpani * i * KUYRUK_ARALIGI)
            Dim currentY As Single = kafaMerkezi.Y
            ' Example for the farthest dot (i=8): alpha=1/9. Its colour is only 1/9 of the way
            ' from the tail colour to the head colour, it is 24/9 ≈ 2.7 px across, and it sits 40
            ' px behind the head. With both colours opaque, its centre alpha is CInt(255/9)=28.
            ' The head (i=0) is 24 px and fully the head colour.
            Dim alpha As Single = CSng(KUYRUK_NOKTA_SAYISI - i + 1) / CSng(KUYRUK_NOKTA_SAYISI + 1)
            Dim currentColor As Color = InterpoleRenk(kuyrukSonuRengi, kafaRengi, alpha)
            Dim currentSize As Single = (KUYRUK_MAKS_BOYUT * alpha)
            Dim currentAlpha As Integer = CInt(currentColor.A * alpha)
            If currentSize <= 1 Then Continue For

            Using p As New Drawing2D.GraphicsPath()
                p.AddEllipse(currentX - currentSize / 2, currentY - currentSize / 2, currentSize, currentSize)
                Using pgb As New Drawing2D.PathGradientBrush(p)
                    pgb.CenterColor = Color.FromArgb(currentAlpha, currentColor)
                    pgb.SurroundColors = {Color.FromArgb(0, currentColor)}
                    g.FillPath(pgb, p)
                End Using
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Draws the crossfader: the "A" and "B" labels at the two ends, then a comet whose horizontal
    ''' position follows crossfadeProgress.
    ''' </summary>
    Private Sub PicCrossFader_Paint(sender As Object, e As PaintEventArgs) Handles PicCrossFader.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality


        Using font = New Font("Arial", 8, FontStyle.Bold)
            Using brush = New SolidBrush(Color.WhiteSmoke)
                g.DrawString("A", font, brush, 5, CSng(PicCrossFader.Height / 2 - 7))
                Dim bSize = g.MeasureString("B", font)
                g.DrawString("B", font, brush, PicCrossFader.Width - bSize.Width - 5, CSng(PicCrossFader.Height / 2 - 7))
            End Using
        End Using

        Dim aColor = Color.Cyan
        Dim bColor = Color.OrangeRed
        Dim tailColor = Color.FromArgb(255, 48, 2, 94)
        Dim starColor As Color

        ' The star stays cyan for the first half of the travel. Above 0.5 it blends toward
        ' orange-red, reaching it at 1.0. For example, progress 0.75 gives a blend ratio of 0.5.
        If crossfadeProgress < 0.5F Then
            starColor = aColor
        Else
            Dim renkOrani = (crossfadeProgress - 0.5F) * 2.0F
            starColor = InterpoleRenk(aColor, bColor, renkOrani)
        End If

        ' The direction comes from the change since the previous paint, so the tail trails behind
        ' the movement. Repaints with no movement give 0, which the comet method draws as
        ' rightward.
        Dim yildizYonu As Integer = Math.Sign(crossfadeProgress - lastCrossfadeProgress)

        Const YILDIZ_GENISLIK As Integer = 48
        ' The star's 48-pixel box slides across the width left over after its own size. Example: a
        ' 400 px wide control at progress 0.5 puts the box at x=176, with its centre at 200.
        Dim yildizX As Single = (PicCrossFader.Width - YILDIZ_GENISLIK) * crossfadeProgress
        Dim yildizY As Single = (PicCrossFader.Height - YILDIZ_GENISLIK) / 2.0F
        Dim yildizMerkez As New PointF(yildizX + (YILDIZ_GENISLIK / 2.0F), yildizY + (YILDIZ_GENISLIK / 2.0F))
        CizKayanKuyrukluYildiz(g, yildizMerkez, starColor, tailColor, yildizYonu)
        ' Stored after drawing so that the next paint can work out which way the fader moved.
        lastCrossfadeProgress = crossfadeProgress
    End Sub

    ''' <summary>
    ''' Applies the crossfade as complementary volumes. Progress 0.25 gives deck A 0.75 and deck B
    ''' 0.25, and the sliders show 75 and 25. A deck that is shift-muted keeps its volume, but its
    ''' slider still moves. Invalidate makes the crossfader repaint with the new position.
    ''' </summary>
    Private Sub GuncelleCrossfaderVeSes()

        If deckA IsNot Nothing AndAlso Not isShiftMutingA Then
            deckA.Volume = 1.0F - crossfadeProgress
        End If

        If deckB IsNot Nothing AndAlso Not isShiftMutingB Then
            deckB.Volume = crossfadeProgress
        End If
        TrackBarVolumeA.Value = CInt((1.0F - crossfadeProgress) * 100)
        TrackBarVolumeB.Value = CInt(crossfadeProgress * 100)
        PicCrossFader.Invalidate()
    End Sub

    ''' <summary>
    ''' Seeks the active deck proportionally to the click's X position on the position bar. Example:
    ''' a click at x=150 on a 300 px bar in a 240 s track seeks to 120 s. Clicks outside the bar are
    ''' clamped to the track's start or end. Nothing happens when no deck exists or it is stopped.
    ''' </summary>
    Private Sub SetAudioPosition(e As MouseEventArgs)
        If aktifDeck Is Nothing OrElse aktifDeck.PlaybackState = PlaybackState.Stopped Then Return
        Dim clickPosition As Single = e.X
        Dim totalWidth As Single = tbKonum.Width
        Dim progress As Single = clickPosition / totalWidth
        Dim newPositionSeconds As Double = aktifDeck.TotalTime.TotalSeconds * progress
        If newPositionSeconds < 0 Then newPositionSeconds = 0
        If newPositionSeconds > aktifDeck.TotalTime.TotalSeconds Then newPositionSeconds = aktifDeck.TotalTime.TotalSeconds
        aktifDeck.CurrentTime = TimeSpan.FromSeconds(newPositionSeconds)
    End Sub

    Private Sub ListBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles lstMuzikListesiSag.MouseWheel, lstMuzikListesi.MouseWheel
        Dim lb = DirectCast(sender, ListBox)
        If lb.Items.Count = 0 Then Return
        ' Wheel up (positive Delta) moves the selection one row up, and wheel down moves it one
        ' row down; the result is clamped to the list's bounds. With no selection (-1), either
        ' direction lands on row 0.
        Dim direction As Integer = -Math.Sign(e.Delta)
        Dim newIndex As Integer = lb.SelectedIndex

        If direction < 0 Then
            newIndex = Math.Max(0, lb.SelectedIndex - 1)
        Else
            newIndex = Math.Min(lb.Items.Count - 1, lb.SelectedIndex + 1)
        End If

        If newIndex <> lb.SelectedIndex Then
            lb.SelectedIndex = newIndex
            ' Scrolls only when the new row would be off screen. Example: a 200 px list with 20 px
            ' rows shows 10 rows; from TopIndex 0, selecting row 10 sets TopIndex to 1.
            If newIndex < lb.TopIndex Then
                lb.TopIndex = newIndex
            ElseIf newIndex >= lb.TopIndex + lb.ClientSize.Height \ lb.ItemHeight Then
                lb.TopIndex = Math.Max(0, newIndex - lb.ClientSize.Height \ lb.ItemHeight + 1)
            End If
        End If
        ' Marking the event handled stops the list's own wheel scrolling from running as well, so
        ' the list does not move twice.
        Dim handledArgs = TryCast(e, HandledMouseEventArgs)
        If handledArgs IsNot Nothing Then handledArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Turns on double buffering for the form and, through reflection on the protected
    ''' DoubleBuffered property, for each control directly on the form; nested controls are not
    ''' reached. A control whose property cannot be set is skipped silently. The crossfader is set
    ''' explicitly at the end.
    ''' </summary>
    Sub EnableDoubleBuffering()

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        Me.UpdateStyles()
        For Each ctrl As Control In Me.Controls
            Try

                Dim prop = ctrl.GetType().GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic)
                If prop IsNot Nothing Then prop.SetValue(ctrl, True, Nothing)
            Catch ex As Exception
            End Try
        Next
        PicCrossFader.GetType().InvokeMember("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.SetProperty, Nothing, PicCrossFader, New Object() {True})
    End Sub

    ''' <summary>
    ''' Rebuilds the visible list from the full path list. guncelYollar and the list box rows are
    ''' filled in parallel, so row i always plays guncelYollar(i). guncelYollar is cleared and
    ''' refilled in place, not replaced. The search text is compared against lower-cased names, so
    ''' callers must pass it already lower-cased; both text handlers lower-case and trim it.
    ''' </summary>
    Private Sub FiltreleMuzikListesi(listBox As ListBox, orjinalYollar As List(Of String), ByRef guncelYollar As List(Of String), aramaMetni As String, ByRef mevcutIndex As Integer, calanYol As String)

        guncelYollar.Clear()
        listBox.Items.Clear()

        ' An empty or whitespace-only search restores every track in its original order.
        If String.IsNullOrWhiteSpace(aramaMetni) Then

            For Each yol In orjinalYollar
                guncelYollar.Add(yol)
                listBox.Items.Add(Path.GetFileNameWithoutExtension(yol))
            Next
        Else

            For Each yol In orjinalYollar
                Dim sarkiAdi = Path.GetFileNameWithoutExtension(yol)
                If sarkiAdi.ToLower().Contains(aramaMetni) Then
                    guncelYollar.Add(yol)
                    listBox.Items.Add(sarkiAdi)
                End If
            Next
        End If
        ' The deck's index follows the playing track to its row in the new list, or is -1 while the
        ' search hides it; clearing the search finds it again by its path.
        mevcutIndex = guncelYollar.IndexOf(calanYol)
    End Sub

    ''' <summary>
    ''' Filters the left list as the user types; the text is lower-cased and trimmed first, as the
    ''' filter expects.
    ''' </summary>
    Private Sub txtMuzikAra_TextChanged(sender As Object, e As EventArgs) Handles txtMuzikAraSol.TextChanged
        Dim arama As String = txtMuzikAraSol.Text.ToLower().Trim()

        FiltreleMuzikListesi(lstMuzikListesi, orjinalMuzikYollariSol, muzikYollariSol, arama, mevcutSarkiIndexSol, calanYolSol)
    End Sub

    ''' <summary>
    ''' Same filtering as the left search box, applied to the right-hand list, its paths, index and
    ''' playing track.
    ''' </summary>
    Private Sub txtMuzikAraSag_TextChanged(sender As Object, e As EventArgs) Handles txtMuzikAraSag.TextChanged
        Dim arama As String = txtMuzikAraSag.Text.ToLower().Trim()

        FiltreleMuzikListesi(lstMuzikListesiSag, orjinalMuzikYollariSag, muzikYollariSag, arama, mevcutSarkiIndexSag, calanYolSag)
    End Sub

    ''' <summary>
    ''' Enter plays the first filtered row on the deck that matches the search box. The box is told
    ''' apart by its control Name. SuppressKeyPress stops Enter from reaching the text box. An empty
    ''' list leaves the key alone.
    ''' </summary>
    Private Sub txtMuzikAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMuzikAraSol.KeyDown, txtMuzikAraSag.KeyDown

        If e.KeyCode = Keys.Enter Then

            Dim txtBox = DirectCast(sender, Guna.UI2.WinForms.Guna2TextBox)

            If txtBox.Name = "txtMuzikAraSol" AndAlso lstMuzikListesi.Items.Count > 0 Then

                lstMuzikListesi.SelectedIndex = 0

                OynatSarkiA(0, 1.0F)
                e.SuppressKeyPress = True

            ElseIf txtBox.Name = "txtMuzikAraSag" AndAlso lstMuzikListesiSag.Items.Count > 0 Then

                lstMuzikListesiSag.SelectedIndex = 0

                OynatSarkiB(0, 1.0F)
                e.SuppressKeyPress = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It reads the saved custom effect paths and sorts them into
    ''' existing files (stored by file name without extension) and missing paths. Nothing on the
    ''' form is touched here; the result goes back through e.Result to the completion handler.
    ''' </summary>
    Private Sub bwEfektOnbellekleyici_DoWork(sender As Object, e As DoWorkEventArgs)

        Dim sonuc As New EfektOnbellekSonucu
        sonuc.TumGecerliAdlar = New List(Of String)
        sonuc.GecerliOzelEfektler = New Dictionary(Of String, String)()
        sonuc.BulunamayanYollar = New List(Of String)


        sonuc.TumGecerliAdlar.AddRange(gomuluEfektAdlari)
        If My.Settings.OzelEfektYollari IsNot Nothing AndAlso My.Settings.OzelEfektYollari.Count > 0 Then
            For Each kayitliYol In My.Settings.OzelEfektYollari

                If File.Exists(kayitliYol) Then

                    Dim efektAdi = Path.GetFileNameWithoutExtension(kayitliYol)


                    ' A custom file whose name matches a built-in effect, or a custom file seen
                    ' earlier, is skipped without being reported as missing. The first path wins.
                    If Not sonuc.TumGecerliAdlar.Contains(efektAdi) Then
                        sonuc.TumGecerliAdlar.Add(efektAdi)
                        sonuc.GecerliOzelEfektler.Add(efektAdi, kayitliYol)
                    End If
                Else

                    sonuc.BulunamayanYollar.Add(kayitliYol)
                End If
            Next
        End If


        e.Result = sonuc
    End Sub

    ''' <summary>
    ''' Runs after the worker finishes and applies its findings. A worker exception is shown as an
    ''' error, and the current lists are kept.
    ''' </summary>
    Private Sub bwEfektOnbellekleyici_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)


        If e.Error IsNot Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Efektler kontrol edilirken bir hata oluştu: " & e.Error.Message)
            Return
        End If


        Dim sonuc = DirectCast(e.Result, EfektOnbellekSonucu)


        ' The lists are replaced only when the number of valid custom effects differs from the
        ' cached count, or when some paths are missing.
        If ozelEfektSozlugu.Count <> sonuc.GecerliOzelEfektler.Count OrElse sonuc.BulunamayanYollar.Any() Then


            ozelEfektSozlugu = sonuc.GecerliOzelEfektler

            tumEfektAdlari = sonuc.TumGecerliAdlar



            ' Iterates over a copy, because removing from secilenEfektler while enumerating it
            ' directly would throw. Selected effects that no longer exist are dropped before the
            ' panel is redrawn.
            For Each secilenAd In secilenEfektler.ToList()

                If Not tumEfektAdlari.Contains(secilenAd) Then

                    secilenEfektler.Remove(secilenAd)
                End If
            Next


            SecilenEfektPaneliniGuncelle()


            ' Missing paths are removed from the saved setting, and the setting is saved, so they
            ' are not reported again on the next check; the user sees one warning listing them.
            If sonuc.BulunamayanYollar.Any() Then
                Dim mesaj As String = "Aşağıdaki özel efekt dosyaları diskte bulunamadı ve listeden kaldırıldı:" & vbCrLf & vbCrLf

                For Each eksikYol In sonuc.BulunamayanYollar
                    mesaj &= $"- {Path.GetFileName(eksikYol)}" & vbCrLf
                    My.Settings.OzelEfektYollari.Remove(eksikYol)
                Next

                My.Settings.Save()
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, mesaj)
            End If
        End If
    End Sub

End Class
