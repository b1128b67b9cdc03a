' Runs the sound-effect pad of the two-deck player and the master mute. The effects dialog edits
' which custom files are known and which effects are selected, and both lists are kept in
' My.Settings. EfektListesiniYenile rebuilds the name list from the built-in names plus the saved
' custom paths that still exist on disk. SecilenEfektPaneliniGuncelle turns up to ten selected
' names into colored buttons; clicking a button only arms an effect in aktifEfektAdi, and
' SeciliEfektCal plays the armed one. A one-shot timer started after the form is shown performs
' the deferred startup work, and master mute zeroes both decks and stops any effect.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports NAudio.Wave

Partial Public Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands copies of the lists to the dialog, so a cancelled dialog leaves this form's state
    ''' untouched. On OK it merges added paths into settings, removes the paths of deleted custom
    ''' effects, rebuilds the lists if paths changed, and then stores the new selection.
    ''' </summary>
    Private Sub btnEfektleriYonet_Click(sender As Object, e As EventArgs) Handles btnEfektleriYonet.Click
        Using efektForm As New FormEfektSecimi
            efektForm.TumEfektler = New List(Of String)(Me.tumEfektAdlari)
            efektForm.MevcutSecimler = New List(Of String)(Me.secilenEfektler)
            efektForm.OzelEfektSozlugu = New Dictionary(Of String, String)(Me.ozelEfektSozlugu)

            If efektForm.ShowDialog(Me) = DialogResult.OK Then
                Dim listeDegisti As Boolean = False

                ' Yeni eklenenleri ham yolları ile kaydet
                If efektForm.YeniEklenenYollar.Any Then
                    ' The settings collection can be Nothing when no custom effect has ever been
                    ' saved.
                    If My.Settings.OzelEfektYollari Is Nothing Then My.Settings.OzelEfektYollari = New System.Collections.Specialized.StringCollection()
                    For Each eklenenYol As String In efektForm.YeniEklenenYollar
                        ' The Contains check keeps the same path from being stored twice.
                        If Not My.Settings.OzelEfektYollari.Contains(eklenenYol) Then My.Settings.OzelEfektYollari.Add(eklenenYol)
                    Next
                    listeDegisti = True
                End If

                ' Silinecekleri ham yolları ile bul ve temizle
                If efektForm.SilinecekOzelEfektler.Any Then
                    If My.Settings.OzelEfektYollari IsNot Nothing Then
                        Dim silinecekYollar As New List(Of String)
                        ' Deleted effects come back as names, so they are mapped to paths through
                        ' the current dictionary. This must happen before EfektListesiniYenile
                        ' clears and refills that dictionary.
                        For Each efektAdi As String In efektForm.SilinecekOzelEfektler
                            If Me.ozelEfektSozlugu.ContainsKey(efektAdi) Then silinecekYollar.Add(Me.ozelEfektSozlugu(efektAdi))
                        Next
                        For Each yol As String In silinecekYollar
                            My.Settings.OzelEfektYollari.Remove(yol)
                        Next
                    End If
                    listeDegisti = True
                End If

                ' The rebuild and save run only when paths changed; the rebuild also redraws the
                ' panel, which is drawn again below with the new selection.
                If listeDegisti Then
                    My.Settings.Save()
                    EfektListesiniYenile()
                End If

                ' The dialog's result replaces the selection outright rather than being merged
                ' with it.
                Me.secilenEfektler = efektForm.SonSecimler
                SecilenEfektPaneliniGuncelle()
                If My.Settings.SecilenEfektListesi Is Nothing Then My.Settings.SecilenEfektListesi = New System.Collections.Specialized.StringCollection()
                ' Clear followed by AddRange makes the saved list mirror the selection exactly, in
                ' the same order.
                My.Settings.SecilenEfektListesi.Clear()
                My.Settings.SecilenEfektListesi.AddRange(Me.secilenEfektler.ToArray())
                ' The custom effects are cached as "name|path", the form OnbellektenEfektleriYukle
                ' reads at the next start.
                My.Settings.OnbelleklenmisOzelEfektler = New System.Collections.Specialized.StringCollection()
                ' Built from the dictionary as it stands now, which after a rebuild holds only
                ' files found on disk.
                My.Settings.OnbelleklenmisOzelEfektler.AddRange(Me.ozelEfektSozlugu.Select(Function(k) k.Key & "|" & k.Value).ToArray())
                My.Settings.Save()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Rebuilds both lookups from scratch, adding the built-in names first. Each saved custom path
    ''' whose file exists is then keyed by its file name without extension. A custom file named
    ''' scratch_01.wav is skipped because that built-in name is already present, so the built-in
    ''' wins. Among custom files, the first path giving a name wins.
    ''' </summary>
    Private Sub EfektListesiniYenile()
        Me.tumEfektAdlari.Clear()
        Me.ozelEfektSozlugu.Clear()
        Me.tumEfektAdlari.AddRange(Me.gomuluEfektAdlari)

        ' --- HATA KONTROLÜ (Kullanıcı Geri Bildirimi) ---
        If My.Settings.OzelEfektYollari IsNot Nothing AndAlso My.Settings.OzelEfektYollari.Count > 0 Then
            ' Missing paths are collected and removed after the loop, because changing the
            ' collection while For Each walks it would throw.
            Dim kaldirilacakYollar As New List(Of String)()

            For Each kayitliYol As String In My.Settings.OzelEfektYollari
                If File.Exists(kayitliYol) Then
                    ' Dosya bulunduysa, adını ve yolunu ilgili koleksiyonlara ekle
                    Dim efektAdi As String = Path.GetFileNameWithoutExtension(kayitliYol)
                    ' Skipping names already present also prevents a duplicate-key exception from
                    ' Dictionary.Add.
                    If Not Me.tumEfektAdlari.Contains(efektAdi) Then
                        Me.tumEfektAdlari.Add(efektAdi)
                        Me.ozelEfektSozlugu.Add(efektAdi, kayitliYol)
                    End If
                Else
                    ' Dosya bulunamadıysa, kaldırılacaklar listesine ekle
                    kaldirilacakYollar.Add(kayitliYol)
                End If
            Next

            ' Eğer kaldırılacak bozuk kayıt varsa kullanıcıyı bilgilendir
            If kaldirilacakYollar.Any() Then
                ' The message lists only file names, not full paths, one per line.
                Dim mesaj As String = "Aşağıdaki özel efekt dosyaları belirtilen konumlarda bulunamadı ve listeden kaldırılacak:" & vbCrLf & vbCrLf
                For Each yol As String In kaldirilacakYollar
                    mesaj &= $"- {Path.GetFileName(yol)}" & vbCrLf
                Next

                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, mesaj)

                For Each yol As String In kaldirilacakYollar
                    My.Settings.OzelEfektYollari.Remove(yol)
                Next
                ' Saved so the removed paths stay gone at the next start.
                My.Settings.Save() ' Değişiklikleri kaydet
            End If
        End If

        ' Runs even when no custom paths exist, so the buttons are recolored against the rebuilt
        ' sets.
        SecilenEfektPaneliniGuncelle()
    End Sub

    ''' <summary>
    ''' Deferring the heavier setup to a timer lets the window appear before that work runs.
    ''' </summary>
    Private Sub FormMuzikCalar_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tmrArkaPlanYukleyici.Start()
    End Sub

    Private Sub tmrArkaPlanYukleyici_Tick(sender As Object, e As EventArgs) Handles tmrArkaPlanYukleyici.Tick
        ' Stopping first makes this handler run once; the handlers below are therefore attached
        ' only once.
        tmrArkaPlanYukleyici.Stop()

        ' EQ tiplerini yükle
        Dim safeValueA As Integer
        ' The setting is stored as text. TryParse rejects non-numeric values, and IsDefined
        ' rejects numbers that are not members of GorsellestirmeTipi; either case falls back to
        ' DikeyBar.
        If (Integer.TryParse(My.Settings.eqVisualTypeA, safeValueA) = True) AndAlso [Enum].IsDefined(GetType(GorsellestirmeTipi), safeValueA) Then
            eqVisualTypeA = CType(safeValueA, GorsellestirmeTipi)
        Else
            eqVisualTypeA = GorsellestirmeTipi.DikeyBar
        End If
        Dim safeValueB As Integer
        If (Integer.TryParse(My.Settings.eqVisualTypeB, safeValueB) = True) AndAlso [Enum].IsDefined(GetType(GorsellestirmeTipi), safeValueB) Then
            eqVisualTypeB = CType(safeValueB, GorsellestirmeTipi)
        Else
            eqVisualTypeB = GorsellestirmeTipi.DikeyBar
        End If

        ' Çalma listesini arka planda yükle
        AddHandler bwPlaylistLoader.DoWork, AddressOf bwPlaylistLoader_DoWork
        AddHandler bwPlaylistLoader.RunWorkerCompleted, AddressOf bwPlaylistLoader_RunWorkerCompleted
        ' The playlist loads on a worker thread while the rest of this setup continues on the UI
        ' thread.
        bwPlaylistLoader.RunWorkerAsync()

        ' Gerekli listeleri ve ayarları başlat
        orjinalMuzikYollariSol = New List(Of String)()
        orjinalMuzikYollariSag = New List(Of String)()
        ' Color.Empty means no color was stored, so the existing default is kept.
        If My.Settings.IsikRengiA <> Color.Empty Then donenIsikRengiA = My.Settings.IsikRengiA
        If My.Settings.IsikRengiB <> Color.Empty Then donenIsikRengiB = My.Settings.IsikRengiB

        ' Plak görsellerini yükle
        Try
            ' An empty setting is replaced with Plak_Default and persisted. An unknown resource
            ' name makes GetObject return Nothing, which falls back to Plak_Classical. A resource
            ' that is not an Image throws in CType and takes the same fallback.
            Dim plakGorselAdiA As String = My.Settings.PlakGorseliAdiA
            If String.IsNullOrEmpty(plakGorselAdiA) Then
                plakGorselAdiA = "Plak_Default"
                My.Settings.PlakGorseliAdiA = plakGorselAdiA
                My.Settings.Save()
            End If
            Me.imgPlakA = CType(My.Resources.ResourceManager.GetObject(plakGorselAdiA), Image)
            If Me.imgPlakA Is Nothing Then
                Me.imgPlakA = My.Resources.Plak_Classical
            End If
        Catch ex As Exception
            Me.imgPlakA = My.Resources.Plak_Classical
        End Try

        ' Repaints the turntable with the newly loaded image.
        pnlTurntableA.Invalidate()

        Try
            Dim plakGorselAdiB As String = My.Settings.PlakGorseliAdiB
            If String.IsNullOrEmpty(plakGorselAdiB) Then
                plakGorselAdiB = "Plak_Default"
                My.Settings.PlakGorseliAdiB = plakGorselAdiB
                My.Settings.Save()
            End If
            Me.imgPlakB = CType(My.Resources.ResourceManager.GetObject(plakGorselAdiB), Image)
            If Me.imgPlakB Is Nothing Then
                Me.imgPlakB = My.Resources.Plak_Classical
            End If
        Catch ex As Exception
            Me.imgPlakB = My.Resources.Plak_Classical
        End Try

        pnlTurntableB.Invalidate()

        ' Ses efektleri için renk paletini doldur
        renkPaleti.Add(Color.FromArgb(2, 136, 209))
        renkPaleti.Add(Color.FromArgb(0, 150, 136))
        renkPaleti.Add(Color.FromArgb(255, 143, 0))
        renkPaleti.Add(Color.FromArgb(216, 27, 96))
        renkPaleti.Add(Color.FromArgb(103, 58, 183))
        renkPaleti.Add(Color.FromArgb(255, 193, 7))
        renkPaleti.Add(Color.FromArgb(76, 175, 80))
        renkPaleti.Add(Color.FromArgb(244, 67, 54))
        renkPaleti.Add(Color.FromArgb(63, 81, 181))
        renkPaleti.Add(Color.FromArgb(0, 188, 212))

        ' Efektlerimizi tanımlıyoruz
        gomuluEfektAdlari.Add("aktivasyon_01")
        ' These names are also the keys SeciliEfektCal uses to fetch each built-in effect's bytes
        ' from resources.
        gomuluEfektAdlari.Add("aktivasyon_02")
        gomuluEfektAdlari.Add("applause_01")
        gomuluEfektAdlari.Add("applause_02")
        gomuluEfektAdlari.Add("applause_03")
        gomuluEfektAdlari.Add("applause_Cocuk_01")
        gomuluEfektAdlari.Add("applause_Cocuk_02")
        gomuluEfektAdlari.Add("clock_01")
        gomuluEfektAdlari.Add("countdown_01")
        gomuluEfektAdlari.Add("countdown_20Saniye")
        gomuluEfektAdlari.Add("countdown_fire")
        gomuluEfektAdlari.Add("countdown_robot")
        gomuluEfektAdlari.Add("Gerilim_01")
        gomuluEfektAdlari.Add("Gerilim_02")
        gomuluEfektAdlari.Add("hip_01")
        gomuluEfektAdlari.Add("hip_02")
        gomuluEfektAdlari.Add("hip_03")
        gomuluEfektAdlari.Add("Korku_Gulusu_01")
        gomuluEfektAdlari.Add("Korku_Gulusu_02")
        gomuluEfektAdlari.Add("scratch_01")
        gomuluEfektAdlari.Add("scratch_02")
        gomuluEfektAdlari.Add("scratch_03")
        gomuluEfektAdlari.Add("scratch_04")
        gomuluEfektAdlari.Add("scratch_05")
        gomuluEfektAdlari.Add("scratch_06")
        gomuluEfektAdlari.Add("scratch_07")

        ' The padding keeps the effect buttons off the panel's edges.
        pnlSecilenEfektler.Padding = New Padding(5)

        ' Runs after the palette and built-in names are filled.
        OnbellektenEfektleriYukle()

        Try
            ' The hand image is scaled to 32x32 with bicubic filtering and turned into a cursor
            ' through GetHicon. Any failure falls back to the system hand cursor.
            Dim el As Image = My.Resources.hand
            Using buyukBitmap As New Bitmap(32, 32)
                Using g As Graphics = Graphics.FromImage(buyukBitmap)
                    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g.DrawImage(el, 0, 0, 32, 32)
                End Using
                elCursuru = New Cursor(buyukBitmap.GetHicon())
            End Using
        Catch ex As Exception
            elCursuru = Cursors.Hand
        End Try

        ' Both turntable panels share one set of mouse handlers.
        AddHandler pnlTurntableA.MouseDown, AddressOf Plak_MouseDown
        AddHandler pnlTurntableA.MouseMove, AddressOf Plak_MouseMove
        AddHandler pnlTurntableA.MouseUp, AddressOf Plak_MouseUp

        AddHandler pnlTurntableB.MouseDown, AddressOf Plak_MouseDown
        AddHandler pnlTurntableB.MouseMove, AddressOf Plak_MouseMove
        AddHandler pnlTurntableB.MouseUp, AddressOf Plak_MouseUp

        ' Both decks start at the High level, and the icons are updated to match.
        Me.currentVolumeLevelA = VolumeLevel.High
        Me.currentVolumeLevelB = VolumeLevel.High
        UpdateVolumeIconA()
        UpdateVolumeIconB()

        HazirlaPikapMenu()

        ' The light-effect flags come from settings and are mirrored to the toggle switches.
        Me.isIsikEfektiAktifA = My.Settings.IsikEfektiAktifA
        Me.isIsikEfektiAktifB = My.Settings.IsikEfektiAktifB

        tsIsikA.Checked = Me.isIsikEfektiAktifA
        tsIsikB.Checked = Me.isIsikEfektiAktifB
    End Sub

    ''' <summary>
    ''' Disposes the old buttons and the fonts they own, clears the armed effect, and lays out the
    ''' first ten selected names in a 5 by 2 grid. With a client width of 500, (500 - 8*4)/5 = 93.6
    ''' rounds to 94, giving buttons 90 pixels wide.
    ''' </summary>
    Private Sub SecilenEfektPaneliniGuncelle()
        ' A ToList snapshot is needed because disposing a control removes it from the collection
        ' being walked.
        For Each eskiKontrol As Control In pnlSecilenEfektler.Controls.Cast(Of Control)().ToList()
            Dim eskiFont As Font = eskiKontrol.Font
            eskiKontrol.Dispose()
            ' Each button gets its own Font below, so it is disposed here; the panel's own font is
            ' left alone.
            If eskiFont IsNot pnlSecilenEfektler.Font Then eskiFont.Dispose()
        Next
        pnlSecilenEfektler.Controls.Clear()
        ' No button is highlighted after a rebuild, so nothing stays armed.
        aktifEfektAdi = ""
        Dim gosterilecekEfektler = secilenEfektler.Take(10).ToList()
        If gosterilecekEfektler.Count = 0 Then Return
        Dim butonAraligi As Integer = 8
        Dim kolonSayisi As Integer = 5
        Dim satirSayisi As Integer = 2
        Dim butonGenisligi As Integer = CInt((pnlSecilenEfektler.ClientSize.Width - (butonAraligi * (kolonSayisi - 1))) / kolonSayisi)
        Dim butonYuksekligi As Integer = CInt((pnlSecilenEfektler.ClientSize.Height - (butonAraligi * (satirSayisi - 1))) / satirSayisi)
        Dim renkIndex As Integer = 0
        For Each efektAdi In gosterilecekEfektler
            Dim btn As New Guna.UI2.WinForms.Guna2Button()
            btn.Text = efektAdi
            btn.Tag = efektAdi
            btn.Size = New Size(butonGenisligi - 4, butonYuksekligi - 4)
            btn.Margin = New Padding(0, 0, butonAraligi, butonAraligi)
            btn.BorderRadius = 3
            btn.Font = New Font("Segoe UI", 8, FontStyle.Bold)
            btn.ForeColor = Color.White
            btn.TextOffset = New Point(0, -1)

            ' Custom effects are dark gray and built-ins cycle through the palette. A name in
            ' neither set is shown in maroon with a marker; clicking it still arms it, and
            ' SeciliEfektCal then offers to remove it.
            Dim ozelMi As Boolean = ozelEfektSozlugu.ContainsKey(efektAdi)
            Dim gomuluMu As Boolean = gomuluEfektAdlari.Contains(efektAdi)

            If ozelMi Then
                btn.FillColor = Color.FromArgb(64, 64, 64)
            ElseIf gomuluMu Then
                ' The index advances only for built-ins, so the third built-in button gets palette
                ' entry 2 regardless of custom buttons between them.
                btn.FillColor = renkPaleti(renkIndex Mod renkPaleti.Count)
                renkIndex += 1
            Else
                btn.FillColor = Color.Maroon
                btn.Text = efektAdi & " (Hatalı)"
            End If

            btn.BorderColor = Color.Lime
            btn.BorderThickness = 0

            ' Hover uses a lighter shade of whichever fill color was chosen.
            btn.HoverState.FillColor = ControlPaint.Light(btn.FillColor)
            btn.HoverState.BorderColor = Color.White

            ' Clicking only arms or disarms the effect; playback happens in SeciliEfektCal.
            AddHandler btn.Click, AddressOf SecilenEfekt_Click
            AddHandler btn.Paint, AddressOf DinamikEfektButon_Paint
            pnlSecilenEfektler.Controls.Add(btn)
        Next
    End Sub

    ''' <summary>
    ''' Restores fill colors after the highlight changes. Here every button not in the custom
    ''' dictionary, built-in or not, takes the next palette color in panel order.
    ''' </summary>
    Private Sub ResetButonRenkleri()
        ' An empty palette would make the Mod below divide by zero.
        If renkPaleti Is Nothing OrElse renkPaleti.Count = 0 Then Return
        Dim renkIndex As Integer = 0
        For Each ctrl As Control In pnlSecilenEfektler.Controls
            If TypeOf ctrl Is Guna.UI2.WinForms.Guna2Button Then
                Dim btn = DirectCast(ctrl, Guna.UI2.WinForms.Guna2Button)
                Dim efektAdi As String = btn.Tag.ToString()
                Dim ozelMi As Boolean = ozelEfektSozlugu.ContainsKey(efektAdi)

                If ozelMi Then
                    btn.FillColor = Color.FromArgb(64, 64, 64)
                Else
                    btn.FillColor = renkPaleti(renkIndex Mod renkPaleti.Count)
                    renkIndex += 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stops only a playing output. Its PlaybackStopped handler then disposes the stream and clears
    ''' isEfektCaliyor.
    ''' </summary>
    Private Sub DurdurAktifEfekt()
        If waveOutEfekt IsNot Nothing AndAlso waveOutEfekt.PlaybackState = PlaybackState.Playing Then
            waveOutEfekt.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Converts hue, saturation and lightness, each in 0..1, to an opaque color. For h=0, s=1,
    ''' l=0.5: q=1 and p=0; red uses t=1/3, giving q=1; green uses t=0, giving p=0; blue's t wraps
    ''' to 2/3, giving p=0. The result is (255,0,0).
    ''' </summary>
    Public Shared Function HslToRgb(h As Double, s As Double, l As Double) As Color
        Dim r, g, b As Double
        If s = 0 Then
            r = l : g = l : b = l
        Else
            Dim q As Double = If(l < 0.5, l * (1 + s), l + s - l * s)
            Dim p As Double = 2 * l - q
            r = HueToRgb(p, q, h + 1.0 / 3.0)
            g = HueToRgb(p, q, h)
            b = HueToRgb(p, q, h - 1.0 / 3.0)
        End If
        Return Color.FromArgb(255, CInt(r * 255), CInt(g * 255), CInt(b * 255))
    End Function
    ''' <summary>
    ''' Wraps t into 0..1 once, then returns a piecewise-linear channel value between p and q.
    ''' </summary>
    Private Shared Function HueToRgb(p As Double, q As Double, t As Double) As Double
        If t < 0 Then t += 1
        If t > 1 Then t -= 1
        If t < 1.0 / 6.0 Then Return p + (q - p) * 6 * t
        If t < 1.0 / 2.0 Then Return q
        If t < 2.0 / 3.0 Then Return p + (q - p) * (2.0 / 3.0 - t) * 6
        Return p
    End Function
    ''' <summary>
    ''' Clicking the armed button disarms it and stops playback. Clicking another button stops the
    ''' current effect, restores all colors, then highlights and arms the new one.
    ''' </summary>
    Private Sub SecilenEfekt_Click(sender As Object, e As EventArgs)
        Dim clickedBtn As Guna.UI2.WinForms.Guna2Button = DirectCast(sender, Guna.UI2.WinForms.Guna2Button)
        Dim efektAdi As String = clickedBtn.Tag.ToString()

        If aktifEfektAdi = efektAdi Then
            DurdurAktifEfekt()
            aktifEfektAdi = ""
            ResetButonRenkleri()
        Else
            DurdurAktifEfekt()
            aktifEfektAdi = efektAdi
            ResetButonRenkleri()
            clickedBtn.FillColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Returns early when muted, when nothing is armed, or while an effect is still playing. Custom
    ''' effects stream from their file, and built-ins are decoded as MP3 from resource bytes. A name
    ''' in neither set triggers a removal prompt.
    ''' </summary>
    Private Sub SeciliEfektCal()
        If isMasterMuted OrElse String.IsNullOrEmpty(aktifEfektAdi) OrElse isEfektCaliyor Then Return
        Try
            Dim efektStream As WaveStream = Nothing
            Dim volumeProvider As NAudio.Wave.SampleProviders.VolumeSampleProvider
            If ozelEfektSozlugu.ContainsKey(aktifEfektAdi) Then
                ' The flag is set before the stream opens, which blocks re-entry; every failure
                ' path below clears it again.
                isEfektCaliyor = True
                Dim efektYolu As String = ozelEfektSozlugu(aktifEfektAdi)
                efektStream = New AudioFileReader(efektYolu)
            ElseIf gomuluEfektAdlari.Contains(aktifEfektAdi) Then
                isEfektCaliyor = True
                ' Looks up the armed name in the resource set; a missing entry gives Nothing and
                ' is reported.
                Dim byteDizisi As Byte() = CType(New Resources.ResourceManager("Sollavio.Resource1", Me.[GetType]().Assembly).GetObject(aktifEfektAdi), Byte())
                If byteDizisi Is Nothing Then
                    isEfektCaliyor = False
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"'{aktifEfektAdi}' isimli gömülü ses efekti kaynaklarda bulunamadı.")
                    Return
                End If
                Dim hafizaAkimi As New MemoryStream(byteDizisi)
                efektStream = New Mp3FileReader(hafizaAkimi)
            Else
                ' Releases any cursor confinement so the pointer can reach the dialog.
                Cursor.Clip = Rectangle.Empty
                Dim cevap = MesajModulu.GosterOnayMesaji($"'{aktifEfektAdi}' isimli özel efektin dosyası bulunamadı." & vbCrLf & "Bu bozuk kayıt listeden kaldırılsın mı?", "Efekt Bulunamadı", MesajModulu.MesajTipi.Onay)
                If cevap = DialogResult.Yes Then
                    ' Only the selection changes here; the saved custom paths are not touched on
                    ' this path.
                    secilenEfektler.Remove(aktifEfektAdi)
                    My.Settings.SecilenEfektListesi.Clear()
                    My.Settings.SecilenEfektListesi.AddRange(secilenEfektler.ToArray())
                    My.Settings.Save()
                    SecilenEfektPaneliniGuncelle()
                End If
                Return
            End If
            ' A volume of 3.0 triples each sample's amplitude.
            volumeProvider = New NAudio.Wave.SampleProviders.VolumeSampleProvider(efektStream.ToSampleProvider())
            volumeProvider.Volume = 3.0F
            ' The previous output device is disposed before a new one replaces it.
            If waveOutEfekt IsNot Nothing Then waveOutEfekt.Dispose()
            waveOutEfekt = New WaveOutEvent()
            ' When playback ends or is stopped, the stream is disposed and the flag cleared, which
            ' allows the next play.
            AddHandler waveOutEfekt.PlaybackStopped, Sub(ss, ee)
                                                         RemoveHandler waveOutEfekt.PlaybackStopped, Nothing
                                                         efektStream.Dispose()
                                                         isEfektCaliyor = False
                                                         Cursor.Clip = Rectangle.Empty
                                                     End Sub
            waveOutEfekt.Init(volumeProvider)
            waveOutEfekt.Play()
        Catch ex As FileNotFoundException
            isEfektCaliyor = False
            Cursor.Clip = Rectangle.Empty
            If ozelEfektSozlugu.ContainsKey(aktifEfektAdi) Then
                Dim cevap = MesajModulu.GosterOnayMesaji($"'{aktifEfektAdi}' isimli özel efektin dosyası bulunamadı." & vbCrLf & "Bu bozuk kayıt listeden kaldırılsın mı?", "Efekt Bulunamadı", MesajModulu.MesajTipi.Onay)
                If cevap = DialogResult.Yes Then
                    Dim dosyaYolu As String = ozelEfektSozlugu(aktifEfektAdi)
                    My.Settings.OzelEfektYollari.Remove(dosyaYolu)
                    secilenEfektler.Remove(aktifEfektAdi)
                    My.Settings.SecilenEfektListesi.Clear()
                    My.Settings.SecilenEfektListesi.AddRange(secilenEfektler.ToArray())
                    My.Settings.Save()
                    ' The rebuild drops the removed path from the dictionary before the panel is
                    ' redrawn.
                    EfektListesiniYenile()
                    SecilenEfektPaneliniGuncelle()
                    aktifEfektAdi = ""
                End If
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Efekt çalınırken hata: {ex.Message}")
            End If
        Catch ex As Exception
            isEfektCaliyor = False
            Cursor.Clip = Rectangle.Empty
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Efekt çalınırken hata: {ex.Message}")
        End Try
    End Sub
#Region "Diğer Fonksiyonlar"
    ''' <summary>
    ''' A cubic ease-in-out curve: 0.25 maps to 0.0625, 0.5 to 0.5, and 0.75 to 1 - 0.5^3/2 =
    ''' 0.9375.
    ''' </summary>
    Private Function ApplyEasing(progress As Single) As Single
        Return If(progress < 0.5, 4 * progress * progress * progress, CSng(1 - Math.Pow((-2 * progress + 2), 3) / 2.0))
    End Function
#End Region
#Region "SESİ KAPAT AÇ"
    ''' <summary>
    ''' Toggles master mute. Muting saves both deck volumes before zeroing them and disables the
    ''' controls that could change volume. Unmuting restores the saved volumes, and the trackbars
    ''' get volume*100, so 0.8 becomes 80.
    ''' </summary>
    Private Sub btnMuteAll_Click(sender As Object, e As EventArgs) Handles btnMuteAll.Click
        isMasterMuted = Not isMasterMuted
        If isMasterMuted Then
            volumeBeforeMuteA = deckA.Volume
            volumeBeforeMuteB = deckB.Volume
            deckA.Volume = 0
            deckB.Volume = 0
            TrackBarVolumeA.Value = 0
            TrackBarVolumeB.Value = 0
            TrackBarVolumeA.Enabled = False
            TrackBarVolumeB.Enabled = False
            PicCrossFader.Enabled = False
            btnAutoCrossfade.Enabled = False
            ' Stops any playing effect; SeciliEfektCal also refuses to start one while muted.
            Call DurdurAktifEfekt()
            btnMuteAll.Image = My.Resources.SesiKapat
        Else
            deckA.Volume = volumeBeforeMuteA
            deckB.Volume = volumeBeforeMuteB
            TrackBarVolumeA.Value = CInt(volumeBeforeMuteA * 100)
            TrackBarVolumeB.Value = CInt(volumeBeforeMuteB * 100)
            TrackBarVolumeA.Enabled = True
            TrackBarVolumeB.Enabled = True
            PicCrossFader.Enabled = True
            btnAutoCrossfade.Enabled = True
            btnMuteAll.Image = My.Resources.SesiAc
        End If
    End Sub
#End Region

End Class
