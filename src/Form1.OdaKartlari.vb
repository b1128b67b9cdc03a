' Builds and refreshes the room cards on the main form and hosts its toolbar click handlers. A
' BackgroundWorker prepares the database and reads every room's status off the UI thread. The
' completion handler queues the rooms, and a timer turns them into cards two per tick. Each card
' is a gradient button whose Tag holds its OdaDurumMeta. CreateOrUpdateRoomCard writes that Tag,
' and the hover, blink and appearance code reads it back to choose images, colours and text. The
' remaining handlers open tool forms, check the admin password, find a guest's current room in
' SQLite and turn on double buffering.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a card on first sight of an OdaId and otherwise reuses the existing one, so repeated
    ''' calls refresh a card in place and never duplicate it. Room, status strip and info text are
    ''' all driven by meta.
    ''' </summary>
    Private Sub CreateOrUpdateRoomCard(meta As OdaDurumMeta)
        Dim odaButon = FindOdaButton(meta.OdaId)
        Dim statusPanel As Panel
        Dim statusLabel As Label
        Dim infoLabel As Label

        ' A new card gets a fixed 150x115 size. FindOdaButton returning Nothing is the only path
        ' that creates controls or attaches handlers, so handlers are never attached twice.
        If odaButon Is Nothing Then
            odaButon = New Guna.UI2.WinForms.Guna2GradientButton()
            odaButon.Name = $"ButtonOda{meta.OdaId}"
            odaButon.Width = 150
            odaButon.Height = 115
            odaButon.Margin = New Padding(8)
            odaButon.BorderRadius = 8
            odaButon.Font = New Font("Segoe UI", 9, FontStyle.Bold)
            odaButon.ForeColor = Color.White
            odaButon.Image = My.Resources.bungalow
            odaButon.ImageSize = New Size(48, 48)
            odaButon.ImageAlign = HorizontalAlignment.Left
            odaButon.ImageOffset = New Point(-8, 11)
            odaButon.Text = ""

            ' Clicks on the status panel and both labels are routed to the same handler as the
            ' button, so a click anywhere on the card behaves alike.
            AddHandler odaButon.Click, AddressOf OdaButon_Click


            statusPanel = New Panel()
            statusPanel.Name = "pnlStatus"
            statusPanel.Dock = DockStyle.Top
            statusPanel.Height = 22
            statusPanel.BackColor = Color.Transparent
            AddHandler statusPanel.Click, AddressOf OdaButon_Click

            statusLabel = New Label()
            statusLabel.Name = "lblStatus"
            statusLabel.Dock = DockStyle.Fill
            statusLabel.ForeColor = Color.White
            statusLabel.Font = New Font("Segoe UI", 9, FontStyle.Bold)
            statusLabel.TextAlign = ContentAlignment.MiddleCenter
            AddHandler statusLabel.Click, AddressOf OdaButon_Click
            statusPanel.Controls.Add(statusLabel)


            infoLabel = New Label()
            infoLabel.Name = "lblInfo"
            infoLabel.Dock = DockStyle.Fill
            infoLabel.ForeColor = Color.White
            infoLabel.Font = New Font("Segoe UI", 8, FontStyle.Regular)
            infoLabel.TextAlign = ContentAlignment.MiddleCenter 'MiddleLeft değil, center olacak
            infoLabel.BackColor = Color.Transparent
            ' The left padding of 45 moves the text area to the right of the left-aligned 48x48
            ' image.
            infoLabel.Padding = New Padding(45, 20, 0, 0)
            AddHandler infoLabel.Click, AddressOf OdaButon_Click

            'HOVER
            AddHandler odaButon.MouseEnter, AddressOf RoomCard_MouseEnter
            AddHandler odaButon.MouseLeave, AddressOf RoomCard_MouseLeave

            ' Child controls get their own hover handlers. Moving the pointer from the button onto
            ' a child raises MouseLeave on the button and then MouseEnter on the child. Both
            ' handlers walk up to the same button, so the hover image comes back.
            AddHandler statusPanel.MouseEnter, AddressOf RoomCard_MouseEnter
            AddHandler statusPanel.MouseLeave, AddressOf RoomCard_MouseLeave

            AddHandler statusLabel.MouseEnter, AddressOf RoomCard_MouseEnter
            AddHandler statusLabel.MouseLeave, AddressOf RoomCard_MouseLeave

            AddHandler infoLabel.MouseEnter, AddressOf RoomCard_MouseEnter
            AddHandler infoLabel.MouseLeave, AddressOf RoomCard_MouseLeave


            ' The Else branch finds these children again by the names pnlStatus, lblStatus and
            ' lblInfo. Renaming them makes those lookups return Nothing, and the card refresh then
            ' fails.
            odaButon.Controls.Add(statusPanel)
            odaButon.Controls.Add(infoLabel)

            ' Only new cards are added to the flow panel, so the cards appear in the order the
            ' rooms are first processed.
            FlowLayoutPanel1.Controls.Add(odaButon)
        Else
            statusPanel = CType(odaButon.Controls("pnlStatus"), Panel)
            statusLabel = CType(statusPanel.Controls("lblStatus"), Label)
            infoLabel = CType(odaButon.Controls("lblInfo"), Label)
        End If

        ' Tag is replaced on every call. The hover handlers and BlinkDurumunuKontrolEtVeYonet read
        ' the current state from it, not from the labels.
        odaButon.Tag = meta

        Dim tooltipMetni As New StringBuilder()
        tooltipMetni.AppendLine($"{meta.OdaAdi} (No: {meta.OdaNo})")

        ' This runs before the colour overrides below. It resets the fill colours and ForeColor
        ' and picks the status image, so nothing from a previous status is left behind.
        SetButtonAppearanceByStatus(odaButon, meta)

        ' The forecolours are reset to white each time, because some cases below set black and a
        ' reused card would otherwise keep it.
        statusLabel.ForeColor = Color.White
        infoLabel.ForeColor = Color.White
        infoLabel.TextAlign = ContentAlignment.MiddleCenter

        ' A baby marker is added only to the occupied-type statuses. For example, BebekSayisi 1 in
        ' Dolu gives "101 - DOLU 🍼" when OdaNo is 101.
        Dim bebekBilgisi As String = If(meta.BebekSayisi > 0, " 🍼", "")

        ' A status with no case here, such as RezervasyonKapandi, leaves the status text and strip
        ' colour unchanged. A reused card keeps its old ones, and a new card keeps the defaults.
        Select Case meta.Durum
            Case OdaDurumu.Bos
                statusLabel.Text = $"{meta.OdaNo} - BOŞ"
                statusPanel.BackColor = Color.FromArgb(39, 174, 96)
                infoLabel.ForeColor = Color.FromArgb(39, 174, 96)
                tooltipMetni.Append("Bu oda temiz ve satışa hazır.")
            Case OdaDurumu.Dolu
                statusLabel.Text = $"{meta.OdaNo} - DOLU{bebekBilgisi}"
                statusPanel.BackColor = Color.FromArgb(192, 57, 43)
                infoLabel.ForeColor = Color.FromArgb(231, 76, 60)
                tooltipMetni.AppendLine($"Konaklayan: {meta.MusteriAdi}")
            Case OdaDurumu.CikisBekleniyor
                statusLabel.Text = $"{meta.OdaNo} - ÇIKIŞ{bebekBilgisi}"
                statusPanel.BackColor = Color.FromArgb(241, 196, 15)
                statusLabel.ForeColor = Color.Black
                infoLabel.ForeColor = Color.FromArgb(241, 196, 15)
                tooltipMetni.AppendLine($"Konaklayan: {meta.MusteriAdi}")
            Case OdaDurumu.GirisBekleniyor
                statusLabel.Text = $"{meta.OdaNo} - GİRİŞ{bebekBilgisi}"
                statusPanel.BackColor = Color.MediumOrchid
                infoLabel.ForeColor = Color.Black
                tooltipMetni.AppendLine($"Giriş yapacak: {meta.MusteriAdi}")
            Case OdaDurumu.DevirGunu
                statusLabel.Text = $"{meta.OdaNo} - DEVİR{bebekBilgisi}"
                statusPanel.BackColor = Color.FromArgb(230, 126, 34)
                statusLabel.ForeColor = Color.Black
                infoLabel.ForeColor = Color.FromArgb(200, 200, 200)
                ' MusteriAdi is expected to hold the leaving and arriving names joined by " ➔ ".
                ' Without the separator the array has one element, and isimler(1) throws.
                Dim isimler = meta.MusteriAdi.Split(New String() {" ➔ "}, StringSplitOptions.None)
                tooltipMetni.AppendLine($"Çıkacak: {isimler(0)}")
                tooltipMetni.AppendLine($"Girecek: {isimler(1)}")
            Case OdaDurumu.Temizlenecek
                statusLabel.Text = $"{meta.OdaNo} - TEMİZLİK"
                statusPanel.BackColor = Color.FromArgb(41, 128, 185)
                infoLabel.ForeColor = Color.FromArgb(41, 128, 185)
                tooltipMetni.Append("Oda boşaltıldı, temizlenmesi gerekiyor.")
            Case OdaDurumu.Bakimda
                statusLabel.Text = $"{meta.OdaNo} - BAKIMDA"
                statusPanel.BackColor = Color.FromArgb(100, 100, 100)
                infoLabel.ForeColor = Color.FromArgb(100, 100, 100)
                tooltipMetni.Append("Oda şu an bakımda veya kullanım dışı.")
            Case OdaDurumu.HesapKapanmamis
                statusLabel.Text = $"{meta.OdaNo} - UYARI{bebekBilgisi}"
                statusPanel.BackColor = Color.DarkRed
                infoLabel.ForeColor = Color.White
                tooltipMetni.AppendLine($"Müşteri: {meta.MusteriAdi}")
        End Select

        ' The info text is rebuilt from meta alone, so the previous label text has no influence.
        infoLabel.Text = GetInfoLabelText(meta)

        'TOOLTİP
        Guna2HtmlToolTip1.SetToolTip(odaButon, tooltipMetni.ToString())
    End Sub

    ''' <summary>
    ''' Builds up to six lines: an optional type line, then lines that depend on the status.
    ''' Statuses not listed, such as RezervasyonKapandi, get only the type line or an empty string.
    ''' </summary>
    Private Function GetInfoLabelText(meta As OdaDurumMeta) As String
        Dim sb As New StringBuilder()

        ' The type appears in brackets on its own line, for example "[Suite]", only when TipAdi is
        ' non-empty.
        If Not String.IsNullOrEmpty(meta.TipAdi) Then
            sb.AppendLine($"[{meta.TipAdi}]")
        End If

        Select Case meta.Durum
            ' Rooms with no guest show just the room name, with a limit of 15 passed to
            ' KisaltMetin. Occupied states pass 18.
            Case OdaDurumu.Bos, OdaDurumu.Temizlenecek, OdaDurumu.Bakimda
                sb.Append(KisaltMetin(meta.OdaAdi, 15))

            Case OdaDurumu.Dolu, OdaDurumu.CikisBekleniyor, OdaDurumu.GirisBekleniyor, OdaDurumu.HesapKapanmamis
                'SATIR 1: Oda Adı
                sb.AppendLine(KisaltMetin(meta.OdaAdi, 18))

                'SATIR 2: Müşteri Adı
                If Not String.IsNullOrEmpty(meta.MusteriAdi) Then
                    sb.AppendLine(KisaltMetin(meta.MusteriAdi, 16))
                End If

                'SATIR 3: Kişi Sayısı
                Dim kisiBilgisi As String = $"Kişi: {meta.YetiskinSayisi}"
                ' Children are appended after the adults only when there are any. YetiskinSayisi 2
                ' and CocukSayisi 1 give "Kişi: 2+1", and with no children it is "Kişi: 2".
                If meta.CocukSayisi > 0 Then
                    kisiBilgisi += $"+{meta.CocukSayisi}"
                End If
                sb.AppendLine(kisiBilgisi)

                'SATIR 4 ve 5: OTURUMDAKİ İLGİLİ TARİH
                If meta.Durum = OdaDurumu.GirisBekleniyor Then
                    'Giriş bekleniyorsa GİRİŞ TARİHİNİ göster
                    sb.AppendLine("Giriş Tarihi")
                    ' The date is formatted as dd.MM.yyyy, so 5 March 2024 becomes 05.03.2024. A
                    ' missing date shows "Belirsiz". The last line uses Append, so the text ends
                    ' without a trailing newline.
                    If meta.GirisTarihi.HasValue Then
                        sb.Append(meta.GirisTarihi.Value.ToString("dd.MM.yyyy"))
                    Else
                        sb.Append("Belirsiz")
                    End If
                Else
                    'Diğer tüm dolu halleri için ÇIKIŞ TARİHİNİ göster
                    sb.AppendLine("Çıkış Tarihi")
                    If meta.CikisTarihi.HasValue Then
                        sb.Append(meta.CikisTarihi.Value.ToString("dd.MM.yyyy"))
                    Else
                        sb.Append("Belirsiz")
                    End If
                End If

            Case OdaDurumu.DevirGunu
                ' Uses the same " ➔ " split as the tooltip. Each name goes through
                ' KisaIsimFormatla and then a limit of 10 to fit the narrow card.
                Dim isimler = meta.MusteriAdi.Split(New String() {" ➔ "}, StringSplitOptions.None)
                Dim cikisYapan = KisaltMetin(KisaIsimFormatla(isimler(0)), 10)
                Dim girisYapacak = KisaltMetin(KisaIsimFormatla(isimler(1)), 10)

                'SATIR 1: Çıkış Yapan
                sb.AppendLine($"Çıkış: {cikisYapan}")

                'SATIR 2: Giriş Yapacak
                sb.AppendLine($"Giriş: {girisYapacak}")

                sb.AppendLine($"Çıkış Tarihi")
                If meta.CikisTarihi.HasValue Then
                    sb.Append(meta.CikisTarihi.Value.ToString("dd.MM.yyyy"))
                Else
                    sb.Append("Belirsiz")
                End If
        End Select

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Sets only the fill colours, ForeColor and image. The status text and strip colours are
    ''' handled by CreateOrUpdateRoomCard. RoomCard_MouseLeave calls this method to undo the hover
    ''' image.
    ''' </summary>
    Private Sub SetButtonAppearanceByStatus(btn As Guna.UI2.WinForms.Guna2GradientButton, meta As OdaDurumMeta)

        ' The base dark gradient is applied for every status, so any colour change made elsewhere
        ' is overwritten on each refresh.
        btn.FillColor = Color.FromArgb(60, 60, 60)
        btn.FillColor2 = Color.FromArgb(40, 40, 40)
        btn.ForeColor = Color.White

        Select Case meta.Durum
            Case OdaDurumu.Bos
                btn.Image = My.Resources.BosOda
            Case OdaDurumu.Dolu
                btn.Image = My.Resources.doluoda
            Case OdaDurumu.CikisBekleniyor
                btn.ForeColor = Color.Black
                btn.Image = My.Resources.OtelCikis
            Case OdaDurumu.Temizlenecek
                btn.Image = My.Resources.TemizlikOda
            Case OdaDurumu.GirisBekleniyor
                btn.Image = My.Resources.GirisKart
            Case OdaDurumu.DevirGunu
                btn.Image = My.Resources.OtelGirisCikis
            Case OdaDurumu.Bakimda
                btn.Image = My.Resources.OdaBakimda
            Case OdaDurumu.RezervasyonKapandi
                btn.Image = My.Resources.lock
            Case OdaDurumu.HesapKapanmamis
                btn.Image = My.Resources.alarm
        End Select

    End Sub

    'HOVER
    Private Sub RoomCard_MouseEnter(sender As Object, e As EventArgs)
        ' The sender may be the button or one of its child controls. Walking up the Parent chain
        ' finds the owning card; if no gradient button is found, nothing changes.
        Dim butonButunu As Guna.UI2.WinForms.Guna2GradientButton = Nothing
        Dim kontrol As Control = TryCast(sender, Control)

        ' Olay, butona veya butonun bir çocuğuna geliyor. 
        ' Bu döngü, olayın geldiği kontrolden başlayarak ana butonu bulana kadar yukarı çıkar.
        While kontrol IsNot Nothing
            If TypeOf kontrol Is Guna.UI2.WinForms.Guna2GradientButton Then
                butonButunu = CType(kontrol, Guna.UI2.WinForms.Guna2GradientButton)
                Exit While ' Ana butonu bulduk, döngüyü bitir.
            End If
            kontrol = kontrol.Parent
        End While

        ' Eğer ana buton bulunduysa, tüm mantığı onun üzerinde çalıştır.
        If butonButunu IsNot Nothing Then

            'GENEL
            butonButunu.Cursor = Cursors.Hand

            ' Bakimda and RezervasyonKapandi have no hover image, so for them only the cursor
            ' changes.
            Dim meta = TryCast(butonButunu.Tag, OdaDurumMeta)
            If meta IsNot Nothing Then

                'BOŞ ODA
                If meta.Durum = OdaDurumu.Bos Then
                    butonButunu.Image = My.Resources.BosOda_Hover

                End If

                'TEMİZLİK
                If meta.Durum = OdaDurumu.Temizlenecek Then
                    butonButunu.Image = My.Resources.OdaTemiz_Hover

                End If

                'DOLU
                If meta.Durum = OdaDurumu.Dolu Then
                    butonButunu.Image = My.Resources.DoluOda_Hover

                End If

                'ÇIKIŞ
                If meta.Durum = OdaDurumu.CikisBekleniyor Then
                    butonButunu.Image = My.Resources.Cikis_Hover

                End If

                'DEVİR
                If meta.Durum = OdaDurumu.DevirGunu Then
                    butonButunu.Image = My.Resources.devirKart_Hover

                End If

                'HESAP KAPANMAMIŞ
                If meta.Durum = OdaDurumu.HesapKapanmamis Then
                    butonButunu.Image = My.Resources.KapanmamisKart_Hover

                End If

                'GİRİŞ
                If meta.Durum = OdaDurumu.GirisBekleniyor Then
                    butonButunu.Image = My.Resources.GirisKart_Hover

                End If
            End If

        End If
    End Sub

    Private Sub RoomCard_MouseLeave(sender As Object, e As EventArgs)
        ' Mirrors RoomCard_MouseEnter. It restores the status image through
        ' SetButtonAppearanceByStatus for the same seven statuses that had a hover image.
        Dim butonButunu As Guna.UI2.WinForms.Guna2GradientButton = Nothing
        Dim kontrol As Control = TryCast(sender, Control)

        ' Olay, butona veya butonun bir çocuğuna geliyor. 
        ' Bu döngü, olayın geldiği kontrolden başlayarak ana butonu bulana kadar yukarı çıkar.
        While kontrol IsNot Nothing
            If TypeOf kontrol Is Guna.UI2.WinForms.Guna2GradientButton Then
                butonButunu = CType(kontrol, Guna.UI2.WinForms.Guna2GradientButton)
                Exit While ' Ana butonu bulduk, döngüyü bitir.
            End If
            kontrol = kontrol.Parent
        End While

        ' Eğer ana buton bulunduysa, tüm mantığı onun üzerinde çalıştır.
        If butonButunu IsNot Nothing Then

            'GENEL
            butonButunu.Cursor = Cursors.Default

            Dim meta = TryCast(butonButunu.Tag, OdaDurumMeta)
            If meta IsNot Nothing Then

                'BOŞ ODA
                If meta.Durum = OdaDurumu.Bos Then
                    ' Calling SetButtonAppearanceByStatus also resets the fill colours and
                    ' ForeColor, not just the image.
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If

                'TEMİZLİK
                If meta.Durum = OdaDurumu.Temizlenecek Then
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If

                'DOLU
                If meta.Durum = OdaDurumu.Dolu Then
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If

                'ÇIKIŞ
                If meta.Durum = OdaDurumu.CikisBekleniyor Then
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If

                'DEVİR
                If meta.Durum = OdaDurumu.DevirGunu Then
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If

                'HESAP KAPANMAMIŞ
                If meta.Durum = OdaDurumu.HesapKapanmamis Then
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If

                'GİRİŞ
                If meta.Durum = OdaDurumu.GirisBekleniyor Then
                    SetButtonAppearanceByStatus(butonButunu, meta)

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the reservation form modally and disposes it when it closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Using frm As New FormRezervasyon()
            frm.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Timer1 runs only while at least one card in FlowLayoutPanel1 has GirisBekleniyor status. The
    ''' loop stops at the first match.
    ''' </summary>
    Private Sub BlinkDurumunuKontrolEtVeYonet()
        Dim blinkGerekli As Boolean = False
        For Each btn In FlowLayoutPanel1.Controls.OfType(Of Guna.UI2.WinForms.Guna2GradientButton)()
            ' Cards whose Tag is not an OdaDurumMeta are skipped by the TypeOf check, so
            ' DirectCast cannot fail here.
            If TypeOf btn.Tag Is OdaDurumMeta AndAlso DirectCast(btn.Tag, OdaDurumMeta).Durum = OdaDurumu.GirisBekleniyor Then
                blinkGerekli = True
                Exit For
            End If
        Next

        If blinkGerekli Then
            ' The Enabled check avoids restarting a timer that is already running.
            If Not Timer1.Enabled Then Timer1.Start()
        Else
            Timer1.Stop()
        End If
    End Sub

    Private Function GetOdaIdForActiveMusteri(musteriId As Integer) As Integer
        Try
            Using connection As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Bu sorgu, Konaklayanlar tablosunu da hesaba katar.
                ' 1. Ana müşteri (Rezervasyonlar.MusteriId) olarak bulunuyor mu?
                ' 2. VEYA Eşlik eden (Konaklayanlar.MusteriId) olarak bulunuyor mu?
                Dim sql = $"
                SELECT DISTINCT T1.OdaId FROM Rezervasyonlar T1
                LEFT JOIN Konaklayanlar T2 ON T1.RezId = T2.RezId
                WHERE (T1.MusteriId = @musteriId OR T2.MusteriId = @musteriId)
                AND date('now', 'localtime') BETWEEN date(T1.GirisTarihi) AND date(T1.CikisTarihi)
                AND T1.Durum = {0}; "

                ' The interpolated {0} inserts the literal 0 into the SQL. The LEFT JOIN keeps
                ' reservations that have no Konaklayanlar rows, so a main guest alone still
                ' matches. BETWEEN includes both ends: a stay from the 8th to the 10th matches on
                ' the 8th, 9th and 10th.
                Using command As New SQLiteCommand(sql, connection)
                    command.Parameters.AddWithValue("@musteriId", musteriId)
                    Dim result = command.ExecuteScalar()

                    ' ExecuteScalar returns only the first row's OdaId if the guest matches
                    ' several rooms. No row or a NULL value gives -1.
                    If result IsNot Nothing AndAlso Not Convert.IsDBNull(result) Then
                        Return Convert.ToInt32(result)
                    Else
                        Return -1 ' Veya uygun bir hata kodu
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' Any database error is written to the console and also returns -1, so callers cannot
            ' tell a failure apart from no match.
            Console.WriteLine("OdaId bulma hatası: " & ex.Message)
            Return -1
        End Try
    End Function


    Private Sub imgMuzikCalar_Click(sender As Object, e As EventArgs) Handles imgMuzikCalar.Click
        ' Keeps one music player instance and creates a new one only after the old one has been
        ' closed and disposed.
        If muzikCalarFormu Is Nothing OrElse muzikCalarFormu.IsDisposed Then
            muzikCalarFormu = New FormMuzikCalar()
        End If

        If Not muzikCalarFormu.Visible Then
            ' Show(Me) opens it modeless and owned by this form, so it stays above the main
            ' window.
            muzikCalarFormu.Show(Me)
        Else
            muzikCalarFormu.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Each tool button creates a fresh form and passes it to GosterVeyaDegistirAracFormu, which
    ''' decides how it is shown.
    ''' </summary>
    Private Sub imgGiderler_Click(sender As Object, e As EventArgs) Handles imgGiderler.Click
        GosterVeyaDegistirAracFormu(New FormGiderler())

    End Sub

    Private Sub ImgGorselDokum_Click(sender As Object, e As EventArgs) Handles ImgGorselDokum.Click
        GosterVeyaDegistirAracFormu(New FormPrintableCalendar())

    End Sub

    Private Sub ImgYedekleme_Click(sender As Object, e As EventArgs) Handles ImgYedekleme.Click
        GosterVeyaDegistirAracFormu(New FormYedekleme())

    End Sub

    Private Sub ImgGeriYukle_Click(sender As Object, e As EventArgs) Handles ImgGeriYukle.Click
        GosterVeyaDegistirAracFormu(New FormGeriYukleme())

    End Sub

    Private Sub ImageSifre_Click(sender As Object, e As EventArgs) Handles ImageSifre.Click

        ' With no stored hash, the set-password form opens directly. Once a hash exists, the
        ' current password must be verified first.
        If String.IsNullOrEmpty(My.Settings.AdminSifreHash) Then

            Using formSifreAyarla = New FormSifreAyarla()
                formSifreAyarla.ShowDialog(Me)
            End Using
        Else
            Dim sifreDogrulandi As Boolean = False

            Using formSifreDogrula = New FormSifreDogrulama()
                formSifreDogrula.ShowDialog(Me)

                ' SifreDogru is read after ShowDialog returns but before the Using block disposes
                ' the dialog.
                sifreDogrulandi = formSifreDogrula.SifreDogru
            End Using

            If sifreDogrulandi Then

                Using formSifreAyarla = New FormSifreAyarla()
                    formSifreAyarla.ShowDialog(Me)
                End Using
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the daily calendar modally, owned by this form, and disposes it on close.
    ''' </summary>
    Private Sub imageButton365_Click(sender As Object, e As EventArgs) Handles imageButton365.Click
        Using frm As New FormGunlukTakvim()
            frm.ShowDialog(Me)
        End Using

    End Sub

    ''' <summary>
    ''' Builds the daily stay report in memory for the date currently selected on the form; .Date
    ''' drops the time part.
    ''' </summary>
    Private Sub imageButtonRapor_Click(sender As Object, e As EventArgs) Handles imageButtonRapor.Click
        Try
            Dim raporOlusturucu As New RezervasyonRaporuOlusturucu()

            ' Raporu oluştur ve byte dizisini al
            Dim sonuc = raporOlusturucu.GunlukKonaklamaRaporuOlustur_Hafiza(_aktifTarih.Date)

            ' Empty or missing PDF bytes are treated as a warning rather than opening an empty
            ' preview.
            If sonuc.Item1 Then ' Başarı durumunu kontrol et (sonuc.Item1 -> basari)
                If sonuc.Item3 IsNot Nothing AndAlso sonuc.Item3.Length > 0 Then ' sonuc.Item3 -> pdfBytes
                    ' PDF byte'larını önizleme formuna gönder ve aç
                    Dim frmOnizleme As New FormPdfOnizleme(sonuc.Item3)
                    ' The preview form is handed to GosterVeyaDegistirAracFormu and is not
                    ' disposed here.
                    GosterVeyaDegistirAracFormu(frmOnizleme)
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Rapor oluşturuldu ancak içerik boş.")
                End If
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2) ' Hata mesajını göster (sonuc.Item2 -> mesaj)
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Günlük rapor oluşturulurken beklenmedik bir hata oluştu: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' The style flags apply to the form itself. Reflection then sets the non-public DoubleBuffered
    ''' property on each direct child control. Descendants of those controls are not visited.
    ''' </summary>
    Public Sub EnableDoubleBuffering()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()

        'Bazı panellerde (özellikle FlowLayoutPanel gibi konteynerlerde) ek olarak
        'DoubleBuffered özelliğinin de true yapılması gerekir.
        'Aşağıdaki kod ile formdaki tüm panelleri bulup DoubleBuffered = True yapalım
        For Each ctrl As Control In Me.Controls
            Try
                ' Errors are swallowed per control, so one failing control does not stop the rest
                ' of the loop.
                Dim pi = ctrl.GetType().GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                If pi IsNot Nothing Then
                    pi.SetValue(ctrl, True, Nothing)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: it prepares the database, then reads all room statuses for today.
    ''' </summary>
    Private Sub bwOdaYukleyici_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwOdaYukleyici.DoWork
        Try
            VeritabaniKur.VeritabaniOlustur()

            Dim odaListesi As List(Of OdaDurumMeta) = OdaYoneticisi.GetirTumOdaDurumlari(Date.Today)

            e.Result = odaListesi

        Catch ex As Exception
            ' The exception is returned as the Result rather than rethrown, so the completion
            ' handler checks both e.Error and an Exception in Result.
            e.Result = ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. On error, it resets the cursor and shows a message before returning,
    ''' and no cards are built.
    ''' </summary>
    Private Sub bwOdaYukleyici_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwOdaYukleyici.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            Me.Cursor = Cursors.Default
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Odalar yüklenirken beklenmedik bir hata oluştu: " & e.Error.Message)
            Return
        End If

        If TypeOf e.Result Is Exception Then
            Me.Cursor = Cursors.Default
            Dim hata As Exception = DirectCast(e.Result, Exception)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Odalar veritabanından okunurken bir hata oluştu: " & hata.Message)
            Return
        End If

        If e.Result IsNot Nothing Then
            Dim odaListesi As List(Of OdaDurumMeta) = DirectCast(e.Result, List(Of OdaDurumMeta))

            ' The cards-per-row setting falls back to 8 when zero or negative, with a minimum of
            ' 5. For example, 0 gives 8, 3 gives 5 and 10 gives 10.
            Dim kartSayisi = My.Settings.SatirBasinaKartSayisi
            If kartSayisi <= 0 Then kartSayisi = 8
            Dim hedefKartSayisi = Math.Max(kartSayisi, 5)
            FormGenisliginiAyarla(hedefKartSayisi)

            ' The queue takes a snapshot of the list. The timer then drains it in order, so the
            ' cards appear in the order the rooms were returned.
            odaYuklemeSirasi = New Queue(Of OdaDurumMeta)(odaListesi)

            ' Layout is suspended before the timer starts adding cards. FinalizeLayout runs once
            ' the queue is empty.
            Me.SuspendLayout()

            tmrKartYukleyici.Start()
        Else
            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub tmrKartYukleyici_Tick(sender As Object, e As EventArgs) Handles tmrKartYukleyici.Tick
        ' At most two cards are built per tick. With 5 rooms, the ticks build 2, 2 and then 1, and
        ' the third tick finds the queue empty on its second pass.
        For i As Integer = 1 To 2
            If odaYuklemeSirasi.Count > 0 Then
                Dim odaMeta As OdaDurumMeta = odaYuklemeSirasi.Dequeue()
                CreateOrUpdateRoomCard(odaMeta)
            Else

                ' The timer stops before FinalizeLayout, so the finishing step runs exactly once.
                tmrKartYukleyici.Stop()
                FinalizeLayout()
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' The restaurant form goes through the same shared routine as the other tool forms.
    ''' </summary>
    Private Sub ImageButtonResteurant_Click(sender As Object, e As EventArgs) Handles ImageButtonResteurant.Click

        GosterVeyaDegistirAracFormu(New FormRestoran())


    End Sub

    ''' <summary>
    ''' Settings opens as a new FormAyarlar instance on each click, through the same routine.
    ''' </summary>
    Private Sub btnAyarlar_Click(sender As Object, e As EventArgs) Handles btnAyarlar.Click
        GosterVeyaDegistirAracFormu(New FormAyarlar())

    End Sub


End Class
