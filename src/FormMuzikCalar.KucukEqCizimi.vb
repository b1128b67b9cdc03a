Imports System.Data.SQLite
Imports NAudio.Wave
Imports NAudio.Dsp
Imports System.Reflection.PortableExecutable

Partial Public Class FormMuzikCalar
    Inherits Form

    ''' <summary>
    ''' Draws one frame of the small equalizer for one deck in the chosen style. isDeckA only
    ''' selects which stored smoothing state is read and written. Most styles read fftArgs, while
    ''' activeFftArgs decides whether anything is drawn at all. Particles and vocal bars read
    ''' activeFftArgs.
    ''' </summary>
    Private Sub DrawSmallEq(g As Graphics, fftArgs As NAudio.Extras.FftEventArgs, visualType As GorsellestirmeTipi, areaWidth As Integer, areaHeight As Integer, isDeckA As Boolean)
        ' Bu fonksiyon, ana EQ çizim fonksiyonunun küçük versiyonudur

        ' Graphics objesini ana formdaki ayarlarla birebir eşleştir
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        ' FFT verisi yoksa çık
        If fftArgs Is Nothing Then Return

        ' A deck counts as playing only when it exists and its state is Playing. A paused or
        ' stopped deck is treated the same as a missing one.
        Dim isDeckAPlaying As Boolean = Not (deckA Is Nothing OrElse deckA.PlaybackState <> NAudio.Wave.PlaybackState.Playing)
        Dim isDeckBPlaying As Boolean = Not (deckB Is Nothing OrElse deckB.PlaybackState <> NAudio.Wave.PlaybackState.Playing)
        Dim activeFftArgs As NAudio.Extras.FftEventArgs = Nothing
        If isDeckAPlaying AndAlso isDeckBPlaying Then
            ' When both decks play, aktifDeck decides. If aktifDeck is neither deck, deck B's data
            ' is used.
            activeFftArgs = If(aktifDeck Is deckA, fftArgsA, fftArgsB)
        ElseIf isDeckAPlaying Then
            activeFftArgs = fftArgsA
        ElseIf isDeckBPlaying Then
            activeFftArgs = fftArgsB
        End If

        ' Arka plan temizleme. Ses durduysa ya da FFT verisi null ise
        If activeFftArgs Is Nothing Then
            ' No deck is playing, so the area is left black even when fftArgs holds data.
            g.Clear(Color.Black)
            Return
        End If

        ' Ana formdaki gibi temizle
        g.Clear(Color.Black)
        ' Özel görselleştirmeler için temel parametreler
        Dim barSayisi As Integer = 20
        Dim gorsellestirmeTipi2 As GorsellestirmeTipi = visualType
        Select Case gorsellestirmeTipi2
            ' The area was already cleared to black, so this style leaves it black.
            Case GorsellestirmeTipi.Yok
                Return
            Case GorsellestirmeTipi.DikeyBar
                ' Spektrum analizörü (logaritmik dağılım)
                ' Frekans alanını 3 kısma böleceğiz:
                ' - Alt bant (20-200 Hz): 5 band
                ' - Orta bant (200-3000 Hz): kalan 7 band
                ' - Üst bant (3000-12000 Hz): 8 band
                Dim subBassBandCount As Integer = 5          ' 20-200 Hz arası (subbass)
                Dim highFreqBandCount As Integer = 8         ' 3000-12000 Hz
                ' 20 - 5 - 8 = 7 mid bars. Changing barSayisi changes only this count.
                Dim midRangeBandCount As Integer = barSayisi - subBassBandCount - highFreqBandCount    ' 200-3000 Hz (orta frekanslar)
                ' Band genişliğini hesapla
                Dim bandWidth As Single = CSng(areaWidth) / barSayisi
                ' Her bir FFT elemanının karşılık geldiği frekans (Hz)
                Dim eachFreqForFftValue As Single = 21.533203F
                ' Frekans aralıkları (Hz)
                Dim lowFreqEnd As Single = 200        ' Alt bas sınırı
                ' Each region's start equals the previous region's end (200 and 3000), so the
                ' three regions meet without gaps.
                Dim lowMidFreqEnd As Single = 200    ' Alt orta sınırı
                Dim midFreqEnd As Single = 3000       ' Orta frekans sınırı
                Dim upperMidFreqEnd As Single = 3000  ' Üst orta sınırı
                Dim highFreqEnd As Single = 12000     ' Yüksek frekans sınırı
                ' Daha önce oluşturulmuşsa yeniden kullan yoksa yeni oluştur
                Dim barHeights As Single() = If(isDeckA, barHeightsEqA, barHeightsEqB)
                ' ReDim without Preserve fills the array with zeros, so bars rise from the floor
                ' after a size change. barHeightsEqA/B is also shared by the sphere, peak, line
                ' and wave styles, so switching style reuses whatever those left when the length
                ' matches.
                If barHeights Is Nothing OrElse barHeights.Length <> barSayisi Then
                    ReDim barHeights(barSayisi - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then barHeightsEqA = barHeights Else barHeightsEqB = barHeights
                End If
                ' Her band için ayrı ayrı yükseklikleri hesapla
                For i As Integer = 0 To barSayisi - 1
                    Dim barAmplitude As Single = 0
                    Dim fftStartIndex As Integer = 0
                    If i < subBassBandCount Then
                        ' Subbass bantları (20-200 Hz - en düşük frekanslar)
                        Dim relBand As Integer = i
                        Dim binStart As Integer = 1  ' DC bileşenini (0 Hz) atlıyoruz
                        ' CInt(200 / 21.533203) = CInt(9.29) = 9, so the sub-bass bars sample from
                        ' bins 1 up to 9.
                        Dim binEnd As Integer = CInt(lowFreqEnd / eachFreqForFftValue)
                        ' Each bar reads a single bin, not a sum over a range. For i = 0..4 this
                        ' gives bins 1, 3, 4, 6, 7, since CInt rounds 1.6 to 2, 3.2 to 3 and so
                        ' on.
                        fftStartIndex = binStart + CInt(CSng(relBand) / subBassBandCount * (binEnd - binStart))
                        ' An out-of-range bin leaves the amplitude at 0, so a short FFT result
                        ' gives flat bars instead of an index error.
                        If fftStartIndex >= 0 AndAlso fftStartIndex < fftArgs.Result.Length Then
                            barAmplitude = Math.Sqrt(fftArgs.Result(fftStartIndex).X * fftArgs.Result(fftStartIndex).X + fftArgs.Result(fftStartIndex).Y * fftArgs.Result(fftStartIndex).Y)
                        End If
                        ' Each region has its own gain: 55 for sub-bass, 20 for mid and 8 for
                        ' high. The result is capped at 1 below.
                        barAmplitude *= 55
                    ElseIf i < subBassBandCount + midRangeBandCount Then
                        ' Orta frekans bantları (200-3000 Hz - insan kulağının en hassas olduğu bölge)
                        Dim relBand As Integer = i - subBassBandCount
                        Dim binStart As Integer = CInt(lowMidFreqEnd / eachFreqForFftValue)
                        Dim binEnd As Integer = CInt(midFreqEnd / eachFreqForFftValue)
                        ' The mid region spans bins 9 to 139, because CInt(3000 / 21.533203) =
                        ' 139. With 7 bars the step is 130 / 7, so the last bar reads bin 9 +
                        ' CInt(111.43) = 120.
                        fftStartIndex = binStart + CInt(CSng(relBand) / midRangeBandCount * (binEnd - binStart))
                        If fftStartIndex >= 0 AndAlso fftStartIndex < fftArgs.Result.Length Then
                            barAmplitude = Math.Sqrt(fftArgs.Result(fftStartIndex).X * fftArgs.Result(fftStartIndex).X + fftArgs.Result(fftStartIndex).Y * fftArgs.Result(fftStartIndex).Y)
                        End If
                        barAmplitude *= 20
                    Else
                        ' Üst frekans bantları (3000-12000 Hz - tiz sesler)
                        Dim relBand As Integer = i - (subBassBandCount + midRangeBandCount)
                        Dim binStart As Integer = CInt(upperMidFreqEnd / eachFreqForFftValue)
                        Dim binEnd As Integer = CInt(highFreqEnd / eachFreqForFftValue)
                        ' The high region spans bins 139 to 557, because CInt(12000 / 21.533203) =
                        ' 557. The last of the 8 bars reads bin 139 + CInt(365.75) = 505.
                        fftStartIndex = binStart + CInt(CSng(relBand) / highFreqBandCount * (binEnd - binStart))
                        If fftStartIndex >= 0 AndAlso fftStartIndex < fftArgs.Result.Length Then
                            barAmplitude = Math.Sqrt(fftArgs.Result(fftStartIndex).X * fftArgs.Result(fftStartIndex).X + fftArgs.Result(fftStartIndex).Y * fftArgs.Result(fftStartIndex).Y)
                        End If
                        barAmplitude *= 8
                    End If
                    ' Band yüksekligini hesapla - normalize et
                    Dim normalizedAmplitude As Single = Math.Min(1.0F, barAmplitude)
                    Dim barHeightTarget As Single = areaHeight * normalizedAmplitude
                    ' Each frame moves the bar 40% of the way to its target. Starting from 0
                    ' toward 100, the bar goes to 40, then 64, then 78.4.
                    Dim smoothingFactor As Single = 0.4F      ' Yumuşatma faktörü
                    ' Yumuşatma uygula - geçiş anlarında hareketli ve akıcı görüntü için
                    barHeights(i) += (barHeightTarget - barHeights(i)) * smoothingFactor
                    ' Yükseklik sınırlarını kontrol et
                    If barHeights(i) > areaHeight Then barHeights(i) = areaHeight
                    ' The blend stays in range when both ends do. These clamps catch values left
                    ' in the shared array by the wave style, which is not clamped, or by a larger
                    ' areaHeight.
                    If barHeights(i) < 0 Then barHeights(i) = 0
                    ' Bar pozisyonunu hesapla
                    Dim barPos As Single = i * bandWidth
                    ' Renk paleti - düşükler yeşil, yükselince kırmızıya yakın
                    Using gradient As New Drawing2D.LinearGradientBrush(
                             New Point(0, areaHeight),                                         ' Başlangıç noktası (alttaki)
                                New Point(0, 0),                                                  ' Bitiş noktası (üstteki)
                                Color.LawnGreen,                                                ' Yeşil (düşük seviye)
                                Color.Red)                                                         ' Kırmızı (yüksek seviye)
                        ' Çubuğu çiz
                        g.FillRectangle(gradient, barPos, areaHeight - barHeights(i), bandWidth - 1, barHeights(i))
                    End Using
                Next

            Case GorsellestirmeTipi.Dairesel

                ' Dairesel Ekolayzır - çubukları yarım daire içinde, merkeze göre dağıtır
                Dim centerX As Single = areaWidth / 2.0F
                ' The center sits on the bottom edge. Angles run from -π toward 0, so the bars fan
                ' across the upper half.
                Dim centerY As Single = areaHeight
                Dim barLength As Single = 5 ' Daire yarıçapı

                ' Dairesel ekolayzer için 30 çubuk kullan
                barSayisi = 30

                ' Dairesel ekolayzer için barHeights dizisini hazırla
                Dim DaireselHeights As Single() = If(isDeckA, DaireselHeightsEqA, DaireselHeightsEqB)
                If DaireselHeights Is Nothing OrElse DaireselHeights.Length <> barSayisi Then
                    ReDim DaireselHeights(barSayisi - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then DaireselHeightsEqA = DaireselHeights Else DaireselHeightsEqB = DaireselHeights
                End If

                ' Her bir çubuk için yükseklikleri hesapla
                For i As Integer = 0 To barSayisi - 1
                    ' Her frekans bandına karşılık geldiği yer
                    Dim sampleAmount As Integer = 1 + CInt(CSng(i) / barSayisi * 512.0F)
                    Dim dataFft As Single = 0
                    If sampleAmount < fftArgs.Result.Length Then
                        dataFft = Math.Sqrt(fftArgs.Result(sampleAmount).X * fftArgs.Result(sampleAmount).X + fftArgs.Result(sampleAmount).Y * fftArgs.Result(sampleAmount).Y)
                    End If
                    ' The longest bar is areaHeight - 10. Added to the 5 px inner radius, its end
                    ' stays 5 px inside the top edge.
                    Dim barH As Single = (areaHeight - barLength - 5) * Math.Min(1.0F, dataFft * 15.0F)
                    DaireselHeights(i) += (barH - DaireselHeights(i)) * 0.4F
                    ' Çubuğu çiz
                    If DaireselHeights(i) > 0.1F Then
                        ' Step π / 30 per bar, so the last bar sits at -π / 30 and never reaches
                        ' the right horizontal.
                        Dim angle As Single = -Math.PI + (Math.PI * i / barSayisi)
                        ' Merkezden başlat ve dışarı doğru çiz
                        Dim startX As Single = centerX + CSng(barLength * Math.Cos(angle))
                        Dim startY As Single = centerY + CSng(barLength * Math.Sin(angle))
                        Dim endX As Single = centerX + CSng((barLength + DaireselHeights(i)) * Math.Cos(angle))
                        Dim endY As Single = centerY + CSng((barLength + DaireselHeights(i)) * Math.Sin(angle))
                        ' Gradient renk
                        Using gradientBrush As New Drawing2D.LinearGradientBrush(
                            New PointF(startX, startY),
                            New PointF(endX, endY),
                            Color.FromArgb(255, 100, 255, 120),
                            Color.FromArgb(255, 0, 150, 255))
                            Using Dairesselpen As New Pen(gradientBrush, 3)
                                g.DrawLine(Dairesselpen, startX, startY, endX, endY)
                            End Using
                        End Using
                    End If
                Next
            Case GorsellestirmeTipi.YumusakKureler

                ' barSayisi is still 20 here. Only the circular style sets it to 30, inside its
                ' own branch.
                Dim bandWidth As Single = CSng(areaWidth) / barSayisi

                ' Her frekans bandının boyuttan ve amplitüdden gelen yükseklik değeri
                Dim kureHeights As Single() = If(isDeckA, barHeightsEqA, barHeightsEqB)
                If kureHeights Is Nothing OrElse kureHeights.Length <> barSayisi Then
                    ReDim kureHeights(barSayisi - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then barHeightsEqA = kureHeights Else barHeightsEqB = kureHeights
                End If

                ' Her bir küre için yüksekliği hesapla
                For i As Integer = 0 To barSayisi - 1
                    ' Her grup için örnek aralığı belirle
                    Dim sampleAmount As Integer = 1 + CInt(CSng(i) / barSayisi * 512.0F)

                    ' FFT sonucundan amplitüd hesapla
                    Dim dataFft As Single = 0
                    If sampleAmount < fftArgs.Result.Length Then
                        dataFft = Math.Sqrt(fftArgs.Result(sampleAmount).X * fftArgs.Result(sampleAmount).X + fftArgs.Result(sampleAmount).Y * fftArgs.Result(sampleAmount).Y)
                    End If

                    ' Amplitüdü ölçekle
                    Dim barHeight As Single = areaHeight * 0.9F * Math.Min(1.0F, dataFft * 20.0F)

                    ' Yumuşak geçiş
                    kureHeights(i) += (barHeight - kureHeights(i)) * 0.4F

                    ' Baloncuk pozisyonu
                    Dim barPos As Single = i * bandWidth + (bandWidth / 2)
                    ' The ellipse is sphereDiameter wide, so this value acts as the diameter. It is
                    ' capped at bandWidth so neighbouring spheres do not overlap.
                    Dim sphereDiameter As Single = Math.Min(kureHeights(i), bandWidth)

                    ' Spheres under 2 px are skipped.
                    If sphereDiameter >= 2 Then
                        ' Yuvarlak şekilli dolgu
                        Using spherePath As New Drawing2D.GraphicsPath()
                            spherePath.AddEllipse(barPos - sphereDiameter / 2, areaHeight - kureHeights(i) - sphereDiameter / 2, sphereDiameter, sphereDiameter)

                            Using gradient As New Drawing2D.PathGradientBrush(spherePath)
                                gradient.CenterColor = Color.FromArgb(220, Color.LawnGreen)
                                ' A single surround color makes the fill fade from green at the
                                ' center to fully transparent at the edge.
                                gradient.SurroundColors = New Color() {Color.FromArgb(0, Color.Black)}
                                g.FillPath(gradient, spherePath)
                            End Using
                        End Using
                    End If
                Next

            Case GorsellestirmeTipi.KristalTepe

                Dim bandWidth As Single = CSng(areaWidth) / barSayisi
                Dim KristalTepeHeights As Single() = If(isDeckA, barHeightsEqA, barHeightsEqB)
                If KristalTepeHeights Is Nothing OrElse KristalTepeHeights.Length <> barSayisi Then
                    ReDim KristalTepeHeights(barSayisi - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then barHeightsEqA = KristalTepeHeights Else barHeightsEqB = KristalTepeHeights
                End If

                ' Her bir sütun için yüksekliği hesapla
                For i As Integer = 0 To barSayisi - 1
                    Dim sampleAmount As Integer = 1 + CInt(CSng(i) / barSayisi * 512.0F)
                    Dim dataFft As Single = 0
                    If sampleAmount < fftArgs.Result.Length Then
                        dataFft = Math.Sqrt(fftArgs.Result(sampleAmount).X * fftArgs.Result(sampleAmount).X + fftArgs.Result(sampleAmount).Y * fftArgs.Result(sampleAmount).Y)
                    End If
                    ' Sütun yüksekliği - dikey olarak yukarı uzanacak
                    Dim barHeight As Single = areaHeight * Math.Min(1.0F, dataFft * 20.0F)
                    KristalTepeHeights(i) += (barHeight - KristalTepeHeights(i)) * 0.4F
                    ' Sütun pozisyonu
                    Dim barPos As Single = i * bandWidth
                    Dim barHeight2 As Single = KristalTepeHeights(i)

                    ' Triangles lower than 1 px are not drawn.
                    If barHeight2 >= 1 Then
                        ' Üçgen (kristal tepe) poligonu hazırla
                        Dim points() As PointF = New PointF() {
                        New PointF(barPos, areaHeight),               ' Sol alt köşe
                        New PointF(barPos + bandWidth, areaHeight),    ' Sağ alt köşe
                        New PointF(barPos + bandWidth / 2, areaHeight - barHeight2)  ' Üst tepe noktası
                    }
                        Using triangleBrush As New SolidBrush(Color.FromArgb(200, 100, 255, 120))
                            g.FillPolygon(triangleBrush, points)
                        End Using
                    End If
                Next
            Case GorsellestirmeTipi.EnerjiHatti
                ' Enerji Hattı: noktaları yumuşak geçişlerle hareket eden bir hat ile birleştirir
                Dim bandWidth As Single = CSng(areaWidth) / barSayisi
                ' Her frekans noktasını düz yerine yumuşatılmış olarak tutmak için
                Dim energyLineHeights As Single() = If(isDeckA, barHeightsEqA, barHeightsEqB)
                If energyLineHeights Is Nothing OrElse energyLineHeights.Length <> barSayisi Then
                    ReDim energyLineHeights(barSayisi - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then barHeightsEqA = energyLineHeights Else barHeightsEqB = energyLineHeights
                End If
                ' The point (-1, -1) marks "no previous point". Real points have X >= bandWidth /
                ' 2 >= 0, so the first point draws no line.
                Dim lastPoint As New PointF(-1, -1) ' son çizilen noktayı saklamak için
                ' Frekans bantlarını noktalara dönüştür ve çizgiyle bağla
                For i As Integer = 0 To barSayisi - 1
                    Dim sampleAmount As Integer = 1 + CInt(CSng(i) / barSayisi * 512.0F)
                    Dim dataFft As Single = 0
                    If sampleAmount < fftArgs.Result.Length Then
                        dataFft = Math.Sqrt(fftArgs.Result(sampleAmount).X * fftArgs.Result(sampleAmount).X +
                                 fftArgs.Result(sampleAmount).Y * fftArgs.Result(sampleAmount).Y)
                    End If

                    ' Yükseklik değeri
                    Dim amplitude As Single = areaHeight * Math.Min(1.0F, dataFft * 20.0F)

                    ' Noktalar arasındaki geçişleri yumuşatarak daha akıcı bir görüntü sağla
                    energyLineHeights(i) += (amplitude - energyLineHeights(i)) * 0.4F

                    ' Pozisyonu hesapla
                    Dim barPos As Single = i * bandWidth + (bandWidth / 2)

                    ' Nokta pozisyonu
                    Dim pointPos As New PointF(barPos, areaHeight - energyLineHeights(i))

                    ' Noktayı yeşil küçük bir daire olarak çiz
                    Using pointBrush As New SolidBrush(Color.LawnGreen)
                        g.FillEllipse(pointBrush, pointPos.X - 2, pointPos.Y - 2, 4, 4)
                    End Using

                    ' Önceki noktayla çizgiyi birleştir
                    If lastPoint.X <> -1 Then
                        Using linePen As New Pen(Color.FromArgb(100, Color.LawnGreen), 1)
                            g.DrawLine(linePen, lastPoint, pointPos)
                        End Using
                    End If

                    ' Son çizilen noktayı güncelle
                    lastPoint = pointPos
                Next
            Case GorsellestirmeTipi.DalgaFormu
                ' DalgaFormu: FFT verisinden yumuşatılmış bir dalga çizgisi çizer
                ' Genişlik boyunda yükseklikler için dizi hazırla
                Dim dalgaFormuHeights As Single()
                ' This style stores one height per pixel column (length areaWidth) in the same
                ' per-deck array as the bar styles. A length mismatch makes either style rebuild
                ' it.
                dalgaFormuHeights = If(isDeckA, barHeightsEqA, barHeightsEqB)
                ' Null veya uzunluk farklı ise yeniden oluştur - bu dalga formu için genişlik kullanıyoruz
                If dalgaFormuHeights Is Nothing OrElse dalgaFormuHeights.Length <> areaWidth Then
                    ReDim dalgaFormuHeights(areaWidth - 1)
                    ' Tüm pozisyonları başlangıç değerleri ile doldur
                    For x As Integer = 0 To dalgaFormuHeights.Length - 1
                        ' Starting every column at mid-height makes the line begin flat across the
                        ' middle.
                        dalgaFormuHeights(x) = areaHeight / 2.0F
                    Next
                    ' Sonuç dizisine geri ata
                    If isDeckA Then barHeightsEqA = dalgaFormuHeights Else barHeightsEqB = dalgaFormuHeights
                End If
                Using wavePen As New Pen(Color.FromArgb(255, 128, 255, 128), 2)
                    For x As Integer = 0 To areaWidth - 1
                        ' FFT verisindeki konumu hesapla
                        Dim audioSample As Integer = CInt(Fix(CSng(x) / areaWidth * (fftArgs.Result.Length / 2.0)))
                        ' Uses only the signed real part, so the line swings above and below the
                        ' middle. It is scaled by 1.5 × areaHeight and not clamped, so it can
                        ' leave the area.
                        Dim dalgaYNoktasi As Single = areaHeight / 2.0F + (fftArgs.Result(audioSample).X * areaHeight * 1.5F)

                        ' Noktayı yumuşat
                        dalgaFormuHeights(x) += (dalgaYNoktasi - dalgaFormuHeights(x)) * 0.3F

                        ' İlk nokta değilse önceki nokta ile birleştir
                        If x > 0 Then
                            ' Draws from the smoothed previous column, so column x - 1 must be
                            ' updated before column x.
                            g.DrawLine(wavePen,
                         x - 1, dalgaFormuHeights(x - 1),
                         x, dalgaFormuHeights(x))
                        End If
                    Next
                End Using

            Case GorsellestirmeTipi.DaireselNabiz

                ' DaireselNabiz: Enerjiye duyarlı dairesel görselleştirme.
                ' Bas vuruşlarında halkalar yayılır, merkezdeki daire bas enerjisine göre büyür.

                ' 1. Ana dairenin boyutları
                Dim centerX As Single = areaWidth / 2.0F
                Dim centerY As Single = areaHeight / 2.0F
                ' The main circle uses 90% of half the smaller side, so it fits both ways.
                Dim mainCircleRadius As Single = Math.Min(centerX, centerY) * 0.9F

                ' 2. Vurgu halkaları
                Dim bandCount As Integer = 9
                Dim vurusHalkalari As List(Of VurusHalkasi)
                ' The ring list is changed in place with Add and RemoveAt, so it needs no
                ' write-back. The Single values below are copies and are written back after the
                ' update.
                vurusHalkalari = If(isDeckA, vurusHalkalariEqA, vurusHalkalariEqB)

                ' Basların oluşturacağı etkinin miktarı
                Dim nabizRadius As Single = If(isDeckA, nabizRadiusEqA, nabizRadiusEqB)
                Dim bassPeak As Single = If(isDeckA, bassPeakEqA, bassPeakEqB)

                ' İlk bantlardaki en yüksek amplitüd
                Dim maxAmplitude As Single = 0.0F
                ' Takes the largest magnitude of bins 1 to 9, not an average.
                For j As Integer = 1 To bandCount
                    Dim idx As Integer = j
                    If idx < fftArgs.Result.Length Then
                        Dim val As Single = Math.Sqrt(fftArgs.Result(idx).X * fftArgs.Result(idx).X +
                                                fftArgs.Result(idx).Y * fftArgs.Result(idx).Y)
                        If val > maxAmplitude Then maxAmplitude = val
                    End If
                Next

                ' Tepe değeri aşıldığında yeni bir halka ekle
                If maxAmplitude > bassPeak AndAlso maxAmplitude > bassPeakEsgigi Then
                    ' Mod keeps the palette index in range while renkPaletiIndex keeps counting
                    ' up.
                    vurusHalkalari.Add(New VurusHalkasi(mainCircleRadius, renkPaleti(renkPaletiIndex Mod renkPaleti.Count), maxAmplitude))
                    renkPaletiIndex += 1
                End If

                ' Tepe değeri yavaşça düşsün
                bassPeak = Math.Max(maxAmplitude, bassPeak - 0.05F)

                ' Bas bölgesinin ortalama enerjisi
                Dim bassSum As Single = 0.0F
                ' Bins 9 and 139 match CInt(200 / 21.533203) and CInt(3000 / 21.533203) used by
                ' the other styles.
                Dim bassStart As Integer = 9
                Dim bassEnd As Integer = 139
                For j As Integer = bassStart To bassEnd
                    ' Dizin taşmasını önlemek için sınır kontrolü
                    If j < fftArgs.Result.Length Then
                        ' Karmaşık sayıdan mutlak büyüklüğü al
                        Dim val As Single = Math.Sqrt(fftArgs.Result(j).X * fftArgs.Result(j).X +
                                                fftArgs.Result(j).Y * fftArgs.Result(j).Y)
                        bassSum += val
                    End If
                Next
                ' The sum of bins 9 to 139 is divided by 130.
                If bassEnd - bassStart > 0 Then bassSum /= (bassEnd - bassStart)

                ' Ölçeklendirilmiş yarıçap
                Const nabizOlcek As Single = 30.0F ' İhtiyaca göre hassasiyet ayarla
                ' For example, bassSum 0.02 gives a target of 0.6 × mainCircleRadius. The line
                ' below caps the target at mainCircleRadius and moves 20% toward it each frame.
                Dim targetNabizRadius As Single = bassSum * mainCircleRadius * nabizOlcek
                ' Yumuşak geçiş
                nabizRadius += (Math.Min(mainCircleRadius, targetNabizRadius) - nabizRadius) * 0.2F

                If (isDeckA) Then
                    nabizRadiusEqA = nabizRadius
                    bassPeakEqA = bassPeak
                Else
                    nabizRadiusEqB = nabizRadius
                    bassPeakEqB = bassPeak
                End If

                ' 3. Ana daireyi çiz
                If nabizRadius > 1 Then
                    Using circlePath As New Drawing2D.GraphicsPath()
                        circlePath.AddEllipse(centerX - nabizRadius, centerY - nabizRadius, nabizRadius * 2, nabizRadius * 2)
                        Using circleBrush As New Drawing2D.PathGradientBrush(circlePath)
                            circleBrush.CenterColor = Color.FromArgb(150, Color.LawnGreen)
                            circleBrush.SurroundColors = {Color.FromArgb(0, Color.Black)}
                            g.FillPath(circleBrush, circlePath)
                        End Using
                    End Using

                End If

                ' 4. Halkaları güncelle ve çiz
                For i As Integer = vurusHalkalari.Count - 1 To 0 Step -1
                    Dim halka As VurusHalkasi = vurusHalkalari(i)
                    halka.Update()
                    ' Update runs before this check, so a ring is removed in the frame its Life
                    ' reaches zero.
                    If halka.Life <= 0 Then
                        ' Ömrü tükenmişse sil
                        vurusHalkalari.RemoveAt(i)
                        Continue For
                    End If
                    ' Zamanla daha transparan görünecek
                    Dim alpha As Integer = CInt(halka.Life * 255)
                    ' Çizgi kalınlığı ömre bağlı azalsın
                    Dim lineWidth As Single = halka.Life * 10
                    ' The pen never gets thinner than 1 px.
                    If lineWidth < 1 Then lineWidth = 1
                    ' Halkayı çiz.
                    Using ringPen As New Pen(Color.FromArgb(alpha, halka.Renk), lineWidth)
                        g.DrawEllipse(ringPen, centerX - halka.Radius, centerY - halka.Radius, halka.Radius * 2, halka.Radius * 2)
                    End Using
                Next

            Case GorsellestirmeTipi.Parcaciklar

                ' Parcaciklar Görselleştirmesi
                ' Düşük frekans enerjisine göre merkezden parçacıklar oluşturur

                Dim energy As Single = 0
                ' İlk %10'luk bölgenin enerjisi
                For i As Integer = 0 To CInt(activeFftArgs.Result.Length * 0.1)
                    energy += Math.Sqrt(activeFftArgs.Result(i).X * activeFftArgs.Result(i).X + activeFftArgs.Result(i).Y * activeFftArgs.Result(i).Y)
                Next

                ' Enerji belirli bir eşiğin üzerindeyse yeni parçacıklar oluştur
                If energy > 1.0F Then
                    ' The center comes from areaWidth and areaHeight.
                    Dim nabizmerkezi As Drawing.PointF =
                        New PointF(areaWidth / 2.0F, areaHeight / 2.0F)
                    ' Six particles are added per frame while the energy stays above 1. The
                    ' parcaciklar list is not chosen by isDeckA, so both decks feed the same list.
                    For i As Integer = 0 To 5
                        parcaciklar.Add(New Parcacik(nabizmerkezi))
                    Next
                End If

                ' Parçacıkları güncelle ve çiz
                For i As Integer = parcaciklar.Count - 1 To 0 Step -1
                    Dim aktifParcacik As Parcacik = parcaciklar(i)
                    aktifParcacik.Update()
                    If aktifParcacik.IsDead Then
                        parcaciklar.RemoveAt(i)
                        Continue For
                    End If

                    ' Parçacığı çiz
                    Using parcacikBrush As New SolidBrush(Color.FromArgb(CInt(aktifParcacik.Life * 2.5F), aktifParcacik.Color))
                        ' Position is the top-left corner of the 5 × 5 dot.
                        g.FillEllipse(parcacikBrush, aktifParcacik.Position.X, aktifParcacik.Position.Y, 5, 5)
                    End Using
                Next
            Case GorsellestirmeTipi.VokalOdakli

                ' Vokal ses aralığına odaklanır; baskın banda göre renk ve arka plan değişir.

                Dim frequencyResolution As Single = 21.533203 ' Her FFT indeksinin karşılık geldiği frekans

                Dim bassAmplitude As Single = 0       ' Bas aralığındaki ortalama amplitüd
                Dim vocalAmplitude As Single = 0      ' Vokal aralığındaki ortalama amplitüd
                Dim trebleAmplitude As Single = 0     ' Tiz aralığındaki ortalama amplitüd
                ' Bass frekans aralığından örnekleri topla (20-200 Hz)
                Dim bassmax As Integer = CInt(200 / frequencyResolution)
                For i As Integer = 1 To bassmax
                    If i < activeFftArgs.Result.Length Then
                        bassAmplitude += Math.Sqrt(activeFftArgs.Result(i).X * activeFftArgs.Result(i).X + activeFftArgs.Result(i).Y * activeFftArgs.Result(i).Y)
                    End If
                Next
                If bassmax > 0 Then bassAmplitude /= bassmax

                ' Vokal frekans aralığından örnekleri topla (200-3000 Hz)
                Dim voicemin As Integer = CInt(200 / frequencyResolution)
                Dim voicemax As Integer = CInt(3000 / frequencyResolution)
                For i As Integer = voicemin To voicemax
                    If i < activeFftArgs.Result.Length Then
                        vocalAmplitude += Math.Sqrt(activeFftArgs.Result(i).X * activeFftArgs.Result(i).X + activeFftArgs.Result(i).Y * activeFftArgs.Result(i).Y)
                    End If
                Next
                If voicemax - voicemin > 0 Then vocalAmplitude /= (voicemax - voicemin)

                ' Tiz frekans aralığından örnekleri topla (3000-12000 Hz)
                Dim trebmin As Integer = CInt(3000 / frequencyResolution)
                Dim trebmax As Integer = CInt(12000 / frequencyResolution)
                For i As Integer = trebmin To trebmax
                    If i < activeFftArgs.Result.Length Then
                        trebleAmplitude += Math.Sqrt(activeFftArgs.Result(i).X * activeFftArgs.Result(i).X + activeFftArgs.Result(i).Y * activeFftArgs.Result(i).Y)
                    End If
                Next
                If trebmax - trebmin > 0 Then trebleAmplitude /= (trebmax - trebmin)

                ' Baskın frekans bandına göre renkleri ve arka planı değiştir
                Dim visualColor As Color = Color.FromArgb(220, 100, 255, 120) ' Varsayılan yeşil ton
                Dim arkaPlanRengi As Color = Color.FromArgb(20, 5, 25)
                ' Bass wins only when it beats the voice and 1.5 × treble. Treble is weighted by
                ' 1.5 before it is compared. Otherwise the green default stays.
                If bassAmplitude > vocalAmplitude AndAlso bassAmplitude > trebleAmplitude * 1.5F Then
                    visualColor = Color.FromArgb(220, 255, 80, 80)   ' Kırmızı ton - bas ağırlıklı
                    arkaPlanRengi = Color.FromArgb(30, 0, 0)           ' Hafif kırmızımsı arka plan

                ElseIf trebleAmplitude * 1.5F > vocalAmplitude AndAlso trebleAmplitude * 1.5F > bassAmplitude Then
                    visualColor = Color.FromArgb(220, 100, 200, 255) ' Açık mavi ton - tiz ağırlıklı
                    arkaPlanRengi = Color.FromArgb(0, 20, 30)           ' Hafif mavimsi arka plan
                End If

                ' Clears again with the chosen background, over the black cleared earlier.
                g.Clear(arkaPlanRengi)
                ' Çubuk çizim
                Dim barWidth As Single = CSng(areaWidth) / barSayisi
                Dim voiceRange As Integer = voicemax - voicemin
                ' This barHeights is not chosen by isDeckA, so both decks share it in this style.
                If barHeights Is Nothing OrElse barHeights.Length <> barSayisi Then
                    ReDim barHeights(barSayisi - 1)
                End If

                For i As Integer = 0 To barSayisi - 1
                    ' Her bir çubuk için vokal aralığındaki örnek indeksini hesapla
                    Dim sampleIndex As Integer = voicemin + CInt(CSng(i) / barSayisi * voiceRange)

                    If sampleIndex < activeFftArgs.Result.Length Then
                        ' Basit amplitüd hesaplaması
                        Dim rawAmplitude As Single = Math.Sqrt(activeFftArgs.Result(sampleIndex).X * activeFftArgs.Result(sampleIndex).X +
                                                      activeFftArgs.Result(sampleIndex).Y * activeFftArgs.Result(sampleIndex).Y)
                        ' Amplitüd işlemesi - yükseklik sınırlamamıza göre normalize edilmeli
                        Dim amplitude As Single = Math.Min(1.0F, rawAmplitude * 15.0F)
                        ' Merkeze doğru simetrik olacak şekilde yükseklikleri ayarla
                        Dim maxHeight As Single = areaHeight * 0.9F
                        Dim targetBarHeight As Single = maxHeight * amplitude
                        ' Yumuşak geçiş
                        Dim smoothing As Single = 0.5F
                        ' Smoothing is 0.5 here, faster than the 0.4 of the other styles.
                        barHeights(i) += (targetBarHeight - barHeights(i)) * smoothing
                        ' Çubuk pozisyonu hesabı
                        Dim barX As Single = i * barWidth
                        ' Half the height above and half below the middle centers each bar
                        ' vertically.
                        Dim halfHeight As Single = barHeights(i) / 2  ' Yarı yükseklik
                        Dim centerY As Single = areaHeight / 2.0F

                        Using brushMain As New SolidBrush(visualColor)
                            ' barWidth - 2 leaves a 2 px gap between bars.
                            g.FillRectangle(brushMain, barX, centerY - halfHeight, barWidth - 2, barHeights(i))
                        End Using
                    End If
                Next

            Case GorsellestirmeTipi.KareEko
                ' GorsellestirmeTipi.KareEko: Karelerle ekolayzır gösterimi
                ' Alttaki kareler yeşil, üsttekiler kırmızıya doğru

                Dim kareEkoHeights As Single() = If(isDeckA, kareEkoHeightsEqA, kareEkoHeightsEqB)
                Dim kareEkoWidth As Integer = 10  ' Sabit kolon sayısı - 10 bant
                Dim kareEkoHeight As Integer = 5  ' Sabit kare sayısı - 5 kare
                Dim kareEkoBandWidth As Single = CSng(areaWidth) / kareEkoWidth
                Dim kareEkoBarHeight As Single = CSng(areaHeight) / kareEkoHeight

                ' Diziyi hazırla
                If kareEkoHeights Is Nothing OrElse kareEkoHeights.Length <> kareEkoWidth Then
                    ReDim kareEkoHeights(kareEkoWidth - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then kareEkoHeightsEqA = kareEkoHeights Else kareEkoHeightsEqB = kareEkoHeights
                End If

                ' Her bir kare kolonu için yükseklik hesapla
                For i As Integer = 0 To kareEkoWidth - 1
                    ' Ses örnekleme aralığı
                    Dim sampleAmount As Integer = 1 + CInt(CSng(i) / kareEkoWidth * 410.0F)

                    ' When the bin is out of range, the whole column, including its empty squares,
                    ' is not drawn.
                    If sampleAmount < fftArgs.Result.Length Then
                        ' FFT sonucundan gerçek değer hesapla
                        Dim dataFft As Single = Math.Sqrt(fftArgs.Result(sampleAmount).X * fftArgs.Result(sampleAmount).X + fftArgs.Result(sampleAmount).Y * fftArgs.Result(sampleAmount).Y)

                        ' Kare sayısını normalize et (0-kareEkoHeight arasında)
                        Dim squaresInColumn As Single = Math.Min(1.0F, dataFft * 15.0F) * kareEkoHeight

                        ' Yumuşak geçiş için toparla
                        kareEkoHeights(i) += (squaresInColumn - kareEkoHeights(i)) * 0.4F

                        ' Doluluk sayısı
                        Dim filledSquares As Integer = CInt(kareEkoHeights(i))

                        ' Her kolon için kareleri çiz
                        For j As Integer = 0 To kareEkoHeight - 1
                            ' Kare pozisyonu
                            Dim squareRectangle As New RectangleF(i * kareEkoBandWidth, areaHeight - (j + 1) * kareEkoBarHeight, kareEkoBandWidth, kareEkoBarHeight)

                            ' Dolu kareler renkli, boş kareler koyu gri
                            Dim kareFircasi As Brush
                            ' The first HslToRgb argument goes from 0.66 at the bottom square down
                            ' to 0.02 at the top one.
                            If j < filledSquares Then
                                ' Alttan üste renk geçişi
                                kareFircasi = New SolidBrush(HslToRgb(0.66 - CSng(j) / kareEkoHeight * 0.8, 1.0, 0.5))
                            Else
                                ' Boş kare (koyu gri)
                                kareFircasi = New SolidBrush(Color.FromArgb(50, 50, 50))
                            End If

                            ' The fill is drawn first so the 1 px black outline stays on top.
                            g.FillRectangle(kareFircasi, squareRectangle)

                            ' Kenar çizgisi
                            Using kenarPen As New Pen(Color.Black, 1)
                                g.DrawRectangle(kenarPen, squareRectangle.X, squareRectangle.Y, squareRectangle.Width, squareRectangle.Height)
                            End Using
                            ' The brush is picked in two branches rather than a Using block, so it
                            ' is disposed here after both uses.
                            kareFircasi.Dispose()
                        Next
                    End If
                Next
            Case GorsellestirmeTipi.DonenIsiklar
                ' Dönen Işıklar: Parlak ışık noktaları daire üzerinde gösterilir
                Dim centerX As Single = areaWidth / 2.0F
                Dim centerY As Single = areaHeight / 2.0F
                Dim radius As Single = Math.Min(centerX, centerY) * 0.8F

                ' Işık hüzmesi sayısı ve özellikleri
                Dim lightCount As Integer = 5 ' Daha az sayıda parlak ışık
                Dim beamWidth As Single = 10 ' Daha dar ışık hüzmeleri

                ' Dönüş açısı ve renk desteye göre saklanır
                Dim lightAngle As Single = If(isDeckA, donenIsikAcisiA, donenIsikAcisiB)
                Dim lightColor As Color = If(isDeckA, donenIsikRengiA, donenIsikRengiB)

                ' Arka planda daire çiz
                Using circlePen As New Pen(Color.FromArgb(80, lightColor), 1)
                    g.DrawEllipse(circlePen, centerX - radius, centerY - radius, radius * 2, radius * 2)
                End Using

                ' Her ışık hüzmesini çiz
                For i As Integer = lightCount To 0 Step -1
                    ' Her ışık daha önceki ışığın arkasında olmalı
                    Dim angle As Single = lightAngle + (i * beamWidth)
                    Dim angleRad As Single = angle * Math.PI / 180.0

                    ' Işığın konumu
                    Dim sx As Single = centerX + radius * CSng(Math.Cos(angleRad))
                    Dim sy As Single = centerY + radius * CSng(Math.Sin(angleRad))

                    ' Işık büyüklüğü ve opaklığını index'e göre belirle
                    Dim intensity As Single = CSng(lightCount - i + 1) / (lightCount + 1) ' Önde olan daha parlak
                    Dim lightSize As Single = 2 + 8 * intensity
                    Dim alpha As Integer = CInt(255 * intensity)

                    ' Işık noktasını çiz
                    If lightSize > 1 Then
                        Using glowPath As New Drawing2D.GraphicsPath()
                            ' Merkez noktada saf renk, kenarlara doğru azalarak geçiş yapar
                            glowPath.AddEllipse(sx - lightSize / 2, sy - lightSize / 2, lightSize, lightSize)

                            Using glowBrush As New Drawing2D.PathGradientBrush(glowPath)
                                glowBrush.CenterColor = Color.FromArgb(alpha, lightColor)
                                glowBrush.SurroundColors = {Color.FromArgb(0, lightColor)}
                                g.FillPath(glowBrush, glowPath)
                            End Using
                        End Using
                    End If
                Next
            Case GorsellestirmeTipi.KareEko2
                ' Kare Eko Görselleştirmesi - Renk ve yoğunluk ile tepki veren kareler
                Dim KareEko2Heights As Single() = If(isDeckA, kareEkoHeightsEqA2, kareEkoHeightsEqB2)

                ' Kare boyutları
                Dim kareEkoWidth As Integer = 10
                Dim kareEkoHeight As Integer = 5
                Dim kareEkoBandWidth As Single = CSng(areaWidth) / kareEkoWidth
                Dim kareEkoBarHeight As Single = CSng(areaHeight) / kareEkoHeight

                ' Diziyi hazırla
                If KareEko2Heights Is Nothing OrElse KareEko2Heights.Length <> kareEkoWidth Then
                    ReDim KareEko2Heights(kareEkoWidth - 1)
                    ' Sonuç dizisine geri ata
                    If isDeckA Then kareEkoHeightsEqA2 = KareEko2Heights Else kareEkoHeightsEqB2 = KareEko2Heights
                End If

                ' Her bir kolon için yüksekliği hesapla
                For i As Integer = 0 To kareEkoWidth - 1
                    Dim sampleAmount As Integer = 1 + CInt(CSng(i) / kareEkoWidth * 410.0F)

                    If sampleAmount < fftArgs.Result.Length Then
                        ' FFT verisi
                        Dim dataFft As Single = Math.Sqrt(fftArgs.Result(sampleAmount).X * fftArgs.Result(sampleAmount).X + fftArgs.Result(sampleAmount).Y * fftArgs.Result(sampleAmount).Y)

                        ' Amplitüdü kareye çevir (0-kareEkoHeight arasında)
                        Dim squaresInColumn As Single = Math.Min(1.0F, dataFft * 15.0F) * kareEkoHeight

                        ' Yumuşak geçiş için toparla
                        KareEko2Heights(i) += (squaresInColumn - KareEko2Heights(i)) * 0.4F

                        ' Dolu kare sayısı
                        Dim filledSquares As Integer = CInt(KareEko2Heights(i))

                        ' Her bir kare
                        For j As Integer = 0 To kareEkoHeight - 1
                            Dim squareRect As New RectangleF(i * kareEkoBandWidth, areaHeight - (j + 1) * kareEkoBarHeight, kareEkoBandWidth, kareEkoBarHeight)

                            ' Renk geçişleri
                            Dim squareColor As Color
                            If j < filledSquares Then
                                ' Alttan üste renk geçişi
                                squareColor = HslToRgb(0.66 - CSng(j) / kareEkoHeight * 0.8, 1.0, 0.5)
                            Else
                                ' Boş kareler koyu gri
                                squareColor = Color.FromArgb(40, 40, 40)
                            End If

                            Using roundedPath As New Drawing2D.GraphicsPath()
                                ' Kenarlardan 1 piksel içeride kare oluştur
                                Dim r As RectangleF = squareRect
                                ' Inflate(-1, -1) shrinks each side by 1 px, leaving a 2 px gap
                                ' between neighbouring squares.
                                r.Inflate(-1, -1)
                                roundedPath.AddRectangle(r)

                                ' Merkezden kenarlara doğru solan dolgu
                                Using glassBrush As New Drawing2D.PathGradientBrush(roundedPath)
                                    glassBrush.CenterColor = squareColor
                                    ' Each square fades from its color at the center to
                                    ' transparent at the edge, so empty squares show only as dim
                                    ' gray centers.
                                    glassBrush.SurroundColors = {Color.FromArgb(0, squareColor)}
                                    g.FillPath(glassBrush, roundedPath)

                                End Using


                            End Using

                        Next
                    End If
                Next


        End Select
    End Sub

End Class
