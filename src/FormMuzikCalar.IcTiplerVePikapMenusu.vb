Imports NAudio.Wave
Imports System.ComponentModel
Imports System.Reflection

Partial Public Class FormMuzikCalar
    Inherits Form

    ' =================================================================================
    ' === BİLEŞENLER VE GLOBAL DEĞİŞKENLER ===
    ' =================================================================================
#Region "Bileşenler ve Global Değişkenler"

    ' =================================================================================
    ' === EFEKT VE PARÇACIK SINIFLARI ===
    ' =================================================================================

    Private Class VurusHalkasi
        Public Life As Single = 1.0F, Radius As Single = 10.0F, MaxRadius As Single, Renk As Color, Intensity As Single
        Public Sub New(maxRadius As Single, renk As Color, intensity As Single)
            Me.MaxRadius = maxRadius : Me.Renk = renk : Me.Intensity = intensity
        End Sub
        Public Sub Update()
            ' Radius is taken before Life drops, so it grows linearly from 0 toward MaxRadius;
            ' with MaxRadius 100 the eleventh call sees Life 0.5 and sets Radius 50.
            Radius = (1.0F - Life) * MaxRadius
            Life -= 0.05F
        End Sub
    End Class
    Private Class Parcacik
        ''' <summary>
        ''' Position and Velocity are fields, not properties, so Update can change X and Y in place;
        ''' as properties of a structure type these assignments would not compile.
        ''' </summary>
        Public Position, Velocity As PointF, Life As Single = 100.0F, Color As Color = Color.White
        Public Sub New(center As PointF)
            ' Next(-5, 6) excludes the upper bound, giving each axis a speed from -5 to 5; a
            ' particle can also stand still.
            Me.Position = center : Me.Velocity = New PointF(rnd.Next(-5, 6), rnd.Next(-5, 6))
            Me.Color = HslToRgb(rnd.NextDouble(), 1.0, 0.5)
        End Sub
        Public Sub Update()
            Position.X += Velocity.X : Position.Y += Velocity.Y : Life -= 1
        End Sub
        Public ReadOnly Property IsDead As Boolean
            Get
                ' With Life starting at 100 and Update taking 1 each call, a particle dies after
                ' exactly 100 updates.
                Return Life <= 0
            End Get
        End Property
    End Class

#End Region

#Region "Plak Seçimi"

    ' Menü Oluşturma Fonksiyonu
    Private Sub HazirlaPikapMenu()
        ' -- IŞIK RENKLERİ ANA MENÜSÜ --
        Dim menuIsikRenkleri As New ToolStripMenuItem("Deck A - Işık Rengi")
        Dim menuIsikRenkleriB As New ToolStripMenuItem("Deck B - Işık Rengi")

        ' Renk seçeneklerini oluştur
        Dim renkSecenekleri As New Dictionary(Of String, Color) From {
        {"Limon Yeşili", Color.Lime},
        {"Alev Kırmızısı", Color.Red},
        {"Gökyüzü Mavisi", Color.Cyan},
        {"Elektrik Moru", Color.Magenta},
        {"Altın Sarısı", Color.Gold}
    }

        ' A ToolStripItem can belong to only one drop-down, so each deck gets its own items built
        ' from the same dictionary.
        For Each renkSecenegi In renkSecenekleri
            Dim renkItem As New ToolStripMenuItem(renkSecenegi.Key)
            ' Hangi decke ait **olduğunu** ve rengi saklıyoruz
            renkItem.Tag = New With {.Renk = renkSecenegi.Value, .Deck = "A"}
            AddHandler renkItem.Click, AddressOf RenkMenuItem_Click
            menuIsikRenkleri.DropDownItems.Add(renkItem)
        Next

        For Each renkSecenegi In renkSecenekleri
            Dim renkItem As New ToolStripMenuItem(renkSecenegi.Key)
            ' Hangi decke ait **olduğunu** ve rengi saklıyoruz
            renkItem.Tag = New With {.Renk = renkSecenegi.Value, .Deck = "B"}
            AddHandler renkItem.Click, AddressOf RenkMenuItem_Click
            menuIsikRenkleriB.DropDownItems.Add(renkItem)
        Next

        ' Ana menülere ekle
        menuPikapAyarlari.Items.Add(menuIsikRenkleri)
        menuPikapAyarlari.Items.Add(menuIsikRenkleriB)
        menuPikapAyarlari.Items.Add(New ToolStripSeparator())

        ' -- PLAK GÖRSELİ ANA MENÜSÜ --
        Dim menuPlakGorselleri As New ToolStripMenuItem("Plak Görseli")

        ' Resources içindeki 'Plak_' ile başlayan resimleri bul ve menüye ekle
        For Each resimAdi As DictionaryEntry In My.Resources.Resources.ResourceManager.GetResourceSet(System.Globalization.CultureInfo.CurrentCulture, True, True)
            Dim anahtar As String = resimAdi.Key.ToString()
            ' The prefix match ignores case, and the raw resource key becomes both the menu text
            ' and the value saved to settings.
            If anahtar.StartsWith("Plak_", StringComparison.InvariantCultureIgnoreCase) Then
                Dim resimItem As New ToolStripMenuItem(anahtar)
                ' Resources'taki benzersiz anahtar adını saklıyoruz
                resimItem.Tag = anahtar
                AddHandler resimItem.Click, AddressOf PlakMenuItem_Click
                menuPlakGorselleri.DropDownItems.Add(resimItem)
            End If
        Next

        ' Ana menülere ekle
        menuPikapAyarlari.Items.Add(menuPlakGorselleri)
    End Sub
    Private Sub RenkMenuItem_Click(sender As Object, e As EventArgs)
        Dim tiklananItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim data = tiklananItem.Tag
        ' Tag is typed Object, so Renk and Deck are resolved at run time through late binding
        ' (Option Strict Off); the anonymous type built in HazirlaPikapMenu must keep exactly
        ' these member names or this line fails when clicked.
        Dim yeniRenk As Color = data.Renk
        Dim hedefDeck As String = data.Deck

        If hedefDeck = "A" Then
            ' Renk için yeni bir ayar değeri tanımlamaya gerek yok, doğrudan Settings'e kaydediyoruz.
            donenIsikRengiA = yeniRenk  ' Anlık görsel için hala bunu kullanıyoruz.
            ' Ayarı kaydet
            My.Settings.IsikRengiA = yeniRenk
            pnlTurntableA.Invalidate()
        Else
            donenIsikRengiB = yeniRenk
            ' Ayarı kaydet
            My.Settings.IsikRengiB = yeniRenk
            ' RunWorkerAsync throws InvalidOperationException on a busy worker, so while a deck B
            ' render is running no new one is requested here; the colour field and setting are
            ' still updated.
            If CirakB.IsBusy = False Then
                ' Gerekir ise boyutuda, işçiye gönderip yeni görüntüsünü oluşturmasını söylüyoruz.
                CirakB.RunWorkerAsync(pnlTurntableB.Size)
            End If
        End If
        ' Ayarları hemen kaydet
        My.Settings.Save()
    End Sub

    Private Sub PlakMenuItem_Click(sender As Object, e As EventArgs)
        ' aktifMenuPaneli is only set in menuPikapAyarlari_Opening; if the menu opened with no
        ' source control, the click is ignored.
        If aktifMenuPaneli Is Nothing Then
            Return
        End If

        Dim tiklananItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim resimAnahtarAdi As String = tiklananItem.Tag.ToString()

        ' ÖNEMLİ: Kaynak dosyasındaki anahtar adı resimAnahtarAdi olmalı
        ' Örneğin: Resources.resx'te "Plak_7" yazıyorsa resimAnahtarAdi de "Plak_7" olmalı
        Dim yeniResim As Image = DirectCast(My.Resources.ResourceManager.GetObject(resimAnahtarAdi), Image)

        If yeniResim IsNot Nothing Then
            ' The panel captured when the menu opened decides the deck, not the clicked item; if
            ' it is neither turntable, nothing changes but the settings are still saved.
            If aktifMenuPaneli Is pnlTurntableA Then
                imgPlakA = yeniResim
                ' Ayarı kaydet
                My.Settings.PlakGorseliAdiA = resimAnahtarAdi
                pnlTurntableA.Invalidate()
            ElseIf aktifMenuPaneli Is pnlTurntableB Then
                imgPlakB = yeniResim
                ' Ayarı kaydet
                My.Settings.PlakGorseliAdiB = resimAnahtarAdi
                ' Same busy check as for the colour: while CirakB is running, the new record image
                ' is stored but no new render is started from this click.
                If CirakB.IsBusy = False Then
                    ' Gerekir ise boyutuda, işçiye gönderip yeni görüntüsünü oluşturmasını söylüyoruz.
                    CirakB.RunWorkerAsync(pnlTurntableB.Size)
                End If
            End If
            ' Ayarları hemen kaydet
            My.Settings.Save()
        Else
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "'" & resimAnahtarAdi & "' isimli resim Resources içinde bulunamadı!")
        End If
    End Sub

#End Region

    Private Sub menuPikapAyarlari_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles menuPikapAyarlari.Opening
        ' Bu, hangi pikabın ayar menüsü açıldıysa onu hafızaya alır. 
        ' Ayarlar menüsü açık kalsa bile, panelin kendi mi 'A' onun B'mi olduğu belli olmaktadır.
        aktifMenuPaneli = DirectCast(sender, ContextMenuStrip).SourceControl
    End Sub

    Private Sub FormMuzikCalar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            ' Form minimize edildiyse, tepsi ikonunun görünür olduğundan emin oluyoruz.
            Me.Hide()
            notifyIconMuzikCalar.Visible = True
        End If
    End Sub

#Region "Form Yaşam Döngüsü ve Temizleme (Dispose)"

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing one of the
        ' resources below throws.
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If

                ' === AYGIT KAYNAKLARINI BURADA SERBEST BIRAKIYORUZ ===

                ' 1. Efekt çalar sistemini temizle.
                If waveOutEfekt IsNot Nothing Then
                    waveOutEfekt.Stop()
                    waveOutEfekt.Dispose()
                    ' Clearing the reference keeps a second Dispose call from stopping an already
                    ' released player.
                    waveOutEfekt = Nothing
                End If

                ' 2. Çalarları temizle
                If deckA IsNot Nothing Then deckA.Dispose()
                If deckB IsNot Nothing Then deckB.Dispose()

                ' 3. Çizim ve UI kaynaklarını temizle
                If bmpTurntableA IsNot Nothing Then bmpTurntableA.Dispose()
                If bmpTurntableB IsNot Nothing Then bmpTurntableB.Dispose()
                If bmpDeckA IsNot Nothing Then bmpDeckA.Dispose()
                If bmpDeckB IsNot Nothing Then bmpDeckB.Dispose()
                ' Not: imgPlakA ve imgPlakB burada dispose edilmiyor.
                If elCursuru IsNot Nothing Then elCursuru.Dispose()
            End If
        Finally
            ' Formun doğal yok etme akışına devam et.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

    Private Structure EfektOnbellekSonucu
        Public TumGecerliAdlar As List(Of String)
        Public GecerliOzelEfektler As Dictionary(Of String, String)
        Public BulunamayanYollar As List(Of String)
    End Structure

    Private Enum GorsellestirmeTipi
        DikeyBar
        Dairesel
        YumusakKureler
        KristalTepe
        EnerjiHatti
        DalgaFormu
        DaireselNabiz
        Parcaciklar
        VokalOdakli
        KareEko
        KareEko2
        DonenIsiklar
        Yok
    End Enum

    Private Structure PlaylistLoadResult
        Public ValidPathsSol As List(Of String)
        Public ValidPathsSag As List(Of String)
    End Structure

    Private Enum VolumeLevel
        Mute = 0
        Low = 1
        Medium = 2
        High = 3
    End Enum

End Class
