' Draws the two deck preview boxes and handles the visualizer-style menus. Each deck's Paint
' handler either stretches a static equalizer image over the box or passes that deck's FFT args
' and chosen style to DrawSmallEq. The per-deck context-menu handlers set eqVisualTypeA or
' eqVisualTypeB and invalidate that deck's box so the choice is applied on its next paint. The
' power-light methods keep a cached on/off flag per deck and invalidate the turntable panel only
' when playback state changes, while the main visualizer menu writes the shared
' seciliGorsellestirme field.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Partial Public Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    ' Equalizer için Görsel Tip Değişkenleri
    ''' <summary>
    ''' Paints deck A's preview box on every invalidate, so it must stay cheap and never assume FFT
    ''' data exists.
    ''' </summary>
    Private Sub picDeckA_Paint(sender As Object, e As PaintEventArgs) Handles picDeckA.Paint
        ' Quality settings are applied before either branch, so both the bicubic scaling of the
        ' static image and the live drawing use them.
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        g.PixelOffsetMode = PixelOffsetMode.HighQuality
        ' Reset Durumu: İhtişamlı Equalizer Resmi
        If deckA Is Nothing OrElse fftArgsA Is Nothing OrElse deckA.PlaybackState <> NAudio.Wave.PlaybackState.Playing OrElse deckA.Volume < 0.01F Then
            ' The fallback is taken when there is no deck, no FFT args yet, the deck is not
            ' Playing (paused or stopped), or volume is under 0.01. For example, Volume 0.005
            ' shows the static image, while exactly 0.01 fails the < test and goes to live
            ' drawing.
            g.Clear(Color.Black)
            ' The resource image is stretched to the box's current width and height and disposed
            ' when the Using block ends.
            Using img As Image = My.Resources.equalizer
                g.DrawImage(img, 0, 0, picDeckA.Width, picDeckA.Height)
            End Using
            ' Returning here keeps DrawSmallEq from running with a null deck or null FFT args.
            Return
        End If
        ' Müzik Oynuyorsa: Ana Çizim Fonksiyonunu Çağır (Küçultülmüş)
        DrawSmallEq(g, fftArgsA, eqVisualTypeA, picDeckA.Width, picDeckA.Height, True)
    End Sub

    ''' <summary>
    ''' Deck B's painter uses the same fallback test against deckB and fftArgsB. Its only other
    ''' difference is the final DrawSmallEq flag, False here versus True for deck A.
    ''' </summary>
    Private Sub picDeckB_Paint(sender As Object, e As PaintEventArgs) Handles picDeckB.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        g.PixelOffsetMode = PixelOffsetMode.HighQuality
        ' Reset Durumu: İhtişamlı Equalizer Resmi
        If deckB Is Nothing OrElse fftArgsB Is Nothing OrElse deckB.PlaybackState <> NAudio.Wave.PlaybackState.Playing OrElse deckB.Volume < 0.01F Then
            g.Clear(Color.Black)
            Using img As Image = My.Resources.equalizer
                g.DrawImage(img, 0, 0, picDeckB.Width, picDeckB.Height)
            End Using
            Return
        End If

        ' Müzik Oynuyorsa: Ana Çizim Fonksiyonunu Çağır (Küçultülmüş)
        DrawSmallEq(g, fftArgsB, eqVisualTypeB, picDeckB.Width, picDeckB.Height, False)
    End Sub

#Region "Deck A ve B Çalar Arayüzü"
    ' Bu fonksiyon, müziği açar/kapatır açmaz Panel'in paint olayını tetikler
    ' modern ve neon hafif uyku modu gibi bir durum oluşturur.
    ' Kullanılmaz olduğunda kaynağı idareli kullanır.
    Private Sub UpdateDeckA_PowerLight()
        ' Akıllı Kontrol: Sadece durum değiştiyse güncelle
        Dim shouldBeOn As Boolean = (deckA IsNot Nothing AndAlso deckA.PlaybackState = NAudio.Wave.PlaybackState.Playing)

        ' Comparing against the cached isDeckA_LightOn makes repeated calls during steady playback
        ' do nothing. Only a transition, such as Playing to Paused (true to false), updates the
        ' flag and invalidates the panel. A null deck counts as off.
        If shouldBeOn <> isDeckA_LightOn Then
            isDeckA_LightOn = shouldBeOn
            pnlTurntableA.Invalidate() ' Sadece değişirse çiz
        End If
    End Sub

    ''' <summary>
    ''' Deck B uses the same transition-only logic with isDeckB_LightOn and pnlTurntableB.
    ''' </summary>
    Private Sub UpdateDeckB_PowerLight()
        Dim shouldBeOn As Boolean = (deckB IsNot Nothing AndAlso deckB.PlaybackState = NAudio.Wave.PlaybackState.Playing)

        If shouldBeOn <> isDeckB_LightOn Then
            isDeckB_LightOn = shouldBeOn
            pnlTurntableB.Invalidate()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' One handler serves all twelve main-menu items. It maps the clicked item's Name to a
    ''' GorsellestirmeTipi and stores it in seciliGorsellestirme, which is separate from the
    ''' per-deck eqVisualTypeA/B fields. Nothing here requests a repaint.
    ''' </summary>
    Private Sub GorselTipiMenu_Click(sender As Object, e As EventArgs) Handles _
        menuDikeyBar.Click, menuDairesel.Click, menuYumusakKureler.Click,
        menuEnerjiHatti.Click, menuKristalTepe.Click, menuDalgaFormu.Click,
        menuVokalOdakli.Click, menuParcaciklar.Click, menuDaireselNabiz.Click,
        menuKareEko.Click, menuKareEko2.Click, menuDonenIsiklar.Click

        ' The cast assumes each handled sender is a ToolStripMenuItem; CType throws
        ' InvalidCastException otherwise.
        Dim tiklananItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ' Matching is by the Name string, so a renamed menu item matches no case and leaves the
        ' field unchanged.
        Select Case tiklananItem.Name
            Case "menuDikeyBar" : seciliGorsellestirme = GorsellestirmeTipi.DikeyBar
            Case "menuDairesel" : seciliGorsellestirme = GorsellestirmeTipi.Dairesel
            Case "menuYumusakKureler" : seciliGorsellestirme = GorsellestirmeTipi.YumusakKureler
            Case "menuKristalTepe" : seciliGorsellestirme = GorsellestirmeTipi.KristalTepe
            Case "menuEnerjiHatti" : seciliGorsellestirme = GorsellestirmeTipi.EnerjiHatti
            Case "menuDalgaFormu" : seciliGorsellestirme = GorsellestirmeTipi.DalgaFormu
            Case "menuDaireselNabiz" : seciliGorsellestirme = GorsellestirmeTipi.DaireselNabiz
            Case "menuParcaciklar" : seciliGorsellestirme = GorsellestirmeTipi.Parcaciklar
            Case "menuVokalOdakli" : seciliGorsellestirme = GorsellestirmeTipi.VokalOdakli
            Case "menuKareEko" : seciliGorsellestirme = GorsellestirmeTipi.KareEko
            Case "menuKareEko2" : seciliGorsellestirme = GorsellestirmeTipi.KareEko2
            Case "menuDonenIsiklar" : seciliGorsellestirme = GorsellestirmeTipi.DonenIsiklar
        End Select
    End Sub
    ''' <summary>
    ''' Deck A's context-menu handler uses the same Name-to-style mapping but writes eqVisualTypeA,
    ''' which picDeckA_Paint passes to DrawSmallEq.
    ''' </summary>
    Private Sub CmsEqA_Item_Click(sender As Object, e As EventArgs) Handles _
        menuEqADikeyBar.Click, menuEqADairesel.Click, menuEqAYumusakKureler.Click,
        menuEqAKristalTepe.Click, menuEqAEnerjiHatti.Click, menuEqADalgaFormu.Click,
        menuEqADaireselNabiz.Click, menuEqAParcaciklar.Click, menuEqAVokalOdakli.Click,
        menuEqAKareEko.Click, menuEqAKareEko2.Click, menuEqADonenIsiklar.Click

        Dim tiklananItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ' Switch Case ile akıllı seçim
        Select Case tiklananItem.Name
            Case "menuEqADikeyBar" : eqVisualTypeA = GorsellestirmeTipi.DikeyBar
            Case "menuEqADairesel" : eqVisualTypeA = GorsellestirmeTipi.Dairesel
            Case "menuEqAYumusakKureler" : eqVisualTypeA = GorsellestirmeTipi.YumusakKureler
            Case "menuEqAKristalTepe" : eqVisualTypeA = GorsellestirmeTipi.KristalTepe
            Case "menuEqAEnerjiHatti" : eqVisualTypeA = GorsellestirmeTipi.EnerjiHatti
            Case "menuEqADalgaFormu" : eqVisualTypeA = GorsellestirmeTipi.DalgaFormu
            Case "menuEqADaireselNabiz" : eqVisualTypeA = GorsellestirmeTipi.DaireselNabiz
            Case "menuEqAParcaciklar" : eqVisualTypeA = GorsellestirmeTipi.Parcaciklar
            Case "menuEqAVokalOdakli" : eqVisualTypeA = GorsellestirmeTipi.VokalOdakli
            Case "menuEqAKareEko" : eqVisualTypeA = GorsellestirmeTipi.KareEko
            Case "menuEqAKareEko2" : eqVisualTypeA = GorsellestirmeTipi.KareEko2
            Case "menuEqADonenIsiklar" : eqVisualTypeA = GorsellestirmeTipi.DonenIsiklar
        End Select

        ' Invalidating asks for a repaint so the new style appears even if no other redraw is
        ' pending. While deck A is not playing, that repaint still shows the static image.
        picDeckA.Invalidate()
    End Sub

    ''' <summary>
    ''' Deck B's counterpart writes eqVisualTypeB. Its cases use the menuEqB prefix, so a menuEqA
    ''' name reaching this handler would match no case.
    ''' </summary>
    Private Sub CmsEqB_Item_Click(sender As Object, e As EventArgs) Handles _
        menuEqBDikeyBar.Click, menuEqBDairesel.Click, menuEqBYumusakKureler.Click,
        menuEqBKristalTepe.Click, menuEqBEnerjiHatti.Click, menuEqBDalgaFormu.Click,
        menuEqBDaireselNabiz.Click, menuEqBParcaciklar.Click, menuEqBVokalOdakli.Click,
        menuEqBKareEko.Click, menuEqBKareEko2.Click, menuEqBDonenIsiklar.Click

        Dim tiklananItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Select Case tiklananItem.Name
            Case "menuEqBDikeyBar" : eqVisualTypeB = GorsellestirmeTipi.DikeyBar
            Case "menuEqBDairesel" : eqVisualTypeB = GorsellestirmeTipi.Dairesel
            Case "menuEqBYumusakKureler" : eqVisualTypeB = GorsellestirmeTipi.YumusakKureler
            Case "menuEqBKristalTepe" : eqVisualTypeB = GorsellestirmeTipi.KristalTepe
            Case "menuEqBEnerjiHatti" : eqVisualTypeB = GorsellestirmeTipi.EnerjiHatti
            Case "menuEqBDalgaFormu" : eqVisualTypeB = GorsellestirmeTipi.DalgaFormu
            Case "menuEqBDaireselNabiz" : eqVisualTypeB = GorsellestirmeTipi.DaireselNabiz
            Case "menuEqBParcaciklar" : eqVisualTypeB = GorsellestirmeTipi.Parcaciklar
            Case "menuEqBVokalOdakli" : eqVisualTypeB = GorsellestirmeTipi.VokalOdakli
            Case "menuEqBKareEko" : eqVisualTypeB = GorsellestirmeTipi.KareEko
            Case "menuEqBKareEko2" : eqVisualTypeB = GorsellestirmeTipi.KareEko2
            Case "menuEqBDonenIsiklar" : eqVisualTypeB = GorsellestirmeTipi.DonenIsiklar
        End Select
        ' Invalidates picDeckB so the chosen style is used on its next paint.
        picDeckB.Invalidate()
    End Sub


End Class
