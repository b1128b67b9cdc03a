' Builds the form's status panel from the room cards in FlowLayoutPanel1: each card is a
' Guna2GradientButton whose Tag holds an OdaDurumMeta, and both the per-status counters and the
' status filters read that Tag. Controls without such a Tag are ignored throughout. The filter
' handlers hide or show cards and then re-run layout. The future-reservations button shows the
' rows from RezervasyonYoneticisi in a modal grid. Two timers run local and Drive backups through
' a temporary FormYedekleme, each pausing its own timer so ticks do not overlap.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Meta Veri"

    ''' <summary>
    ''' Per-room data attached to a card's Tag; the panel methods here read only Durum, which
    ''' decides which counter a card adds to and whether a filter shows it.
    ''' </summary>
    Public Class OdaDurumMeta
        Public Property OdaId As Integer
        Public Property OdaNo As String
        Public Property OdaAdi As String
        Public Property Durum As OdaDurumu
        Public Property MusteriAdi As String
        Public Property CikisTarihi As Date?
        Public Property CheckInYapildi As Boolean
        Public Property GirisTarihi As Date?
        Public Property RezId As Integer
        Public Property CikanRezId As Integer
        Public Property CikanMusteriAdi As String
        Public Property GirenMusteriAdi As String
        Public Property TipAdi As String
        Public Property YetiskinSayisi As Integer
        Public Property CocukSayisi As Integer
        Public Property BebekSayisi As Integer
    End Class

    ''' <summary>
    ''' Holds one room's number, name, guest and check-in flag as a flat record; this file only
    ''' declares it.
    ''' </summary>
    Public Class GunlukAksiyon
        Public Property OdaId As Integer
        Public Property OdaNumarasi As String
        Public Property OdaAdi As String
        Public Property MusteriAdi As String
        Public Property CheckInYapildi As Boolean
    End Class

#End Region
    ''' <summary>
    ''' Supplies one greeting chosen at random from a fixed list.
    ''' </summary>
    Private Class KarsilamaMesajlari
        ''' <summary>
        ''' A single shared Random instance, so repeated calls draw from one sequence instead of
        ''' creating a new generator each time.
        ''' </summary>
        Private Shared ReadOnly _random As New Random()
        Private Shared ReadOnly _mesajlar As New List(Of String) From {
        "Merhaba! Umarım harika bir gün geçirirsiniz.",
        "Bugün yeni başarılara imza atma günü! Kolay gelsin.",
        "İşlerinizde bol bereket ve kolaylıklar dilerim.",
        "Unutmayın, her mutlu müşteri, en iyi reklamdır. Harika bir gün olsun!",
        "Güne bir kahve ile başlamaya ne dersiniz? Enerjiniz bol olsun!",
        "Bugünün operasyonlarına bir göz atalım mı? İşte günün özeti:",
        "Merhaba! İşte bugünün yol haritası:",
        "Her şeyin yolunda gideceği harika bir gün dilerim.",
        "Misafir memnuniyeti bizim için her şeyden önemli. Bugün de harikalar yaratalım!",
        "Küçük detaylar büyük farklar yaratır. Bugün detaylara odaklanalım.",
        "Yoğun bir gün sizi bekliyor olabilir, enerjinizi yüksek tutun!",
        "Gününüzün bir öncekinden daha verimli geçmesi dileğiyle.",
        "Bugünkü hedeflerinize ulaşmanız için harika bir gün!",
        "İyi bir planlama, günün yarısıdır. İşte bugünün planı:",
        "Ekip çalışması başarının anahtarıdır. Ekibinize güvenin!",
        "Her yeni gün, yeni bir fırsattır. Bugünü en iyi şekilde değerlendirelim!",
        "Müşterilerinizin yüzündeki gülümseme, gününüzün en güzel ödülü olsun.",
        "Başarı, sabır ve özverinin ürünüdür. Bugün de aynı şekilde ilerleyelim.",
        "Her sorun bir fırsattır, her fırsat bir başarıya dönüşebilir.",
        "Pozitif enerji ile başladığınız gün, pozitif sonuçlar getirir.",
        "Bugün küçük bir jestle büyük bir mutluluk yaratabilirsiniz.",
        "Mükemmellik detaylarda gizlidir. Detayları yakalayın!",
        "Her işin sonunda gururla bakacağınız bir sonuç olsun.",
        "Misafirlerinize gösterdiğiniz ilgi, markanızı unutulmaz kılar.",
        "Bugün ekibinizle daha güçlü bağlar kurma zamanı.",
        "Zorluklar, başarıya giden yolda sadece bir adımdır.",
        "Her gün, yeni bir başarı hikayesinin başlangıcı olabilir.",
        "Daha iyisi her zaman mümkündür. Bugün çıtayı bir adım yukarı taşıyalım.",
        "Samimiyet, misafirperverliğin en önemli parçasıdır. Bugün de bunu gösterelim.",
        "Unutmayın, iyi bir hizmet, binlerce güzel hatıranın temelidir."
    }
        Public Shared Function RastgeleMesajGetir() As String
            ' Next(Count) returns 0 through Count - 1, so the index is always valid for the list
            ' of 30 messages.
            Dim index As Integer = _random.Next(_mesajlar.Count)
            Return _mesajlar(index)
        End Function
    End Class

#Region "Durum Paneli Güncelleme ve Boyutlandırma"

    ''' <summary>
    ''' Recounts every tagged room card by status and writes each count to its label, also resetting
    ''' that label's colours. Call it after cards are added or their Tag states change, because
    ''' nothing here updates automatically.
    ''' </summary>
    Private Sub GuncelleDurumPanelini()
        ' Both containers can be missing, for example before the designer has created them, so the
        ' method quits without touching any label.
        If PnlDurum Is Nothing OrElse FlowLayoutPanel1 Is Nothing Then Exit Sub

        Dim toplam As Integer = 0
        Dim bos As Integer = 0
        Dim dolu As Integer = 0
        Dim giris As Integer = 0
        Dim cikis As Integer = 0
        Dim devir As Integer = 0
        Dim temizlenecek As Integer = 0
        Dim bakimda As Integer = 0
        Dim hesapKapanmamis As Integer = 0

        Try
            For Each ctrl As Control In FlowLayoutPanel1.Controls
                ' Skips any child control that is not a room button, so spacers or other controls
                ' do not inflate the total.
                Dim btn = TryCast(ctrl, Guna.UI2.WinForms.Guna2GradientButton)
                If btn Is Nothing Then Continue For

                Dim meta = TryCast(btn.Tag, OdaDurumMeta)
                If meta Is Nothing Then Continue For

                ' The total counts only buttons that carry metadata. A card in a status with no
                ' case below, such as Bakimda, which has no label here, still adds to the total.
                ' The total can therefore exceed the sum of the shown labels.
                toplam += 1
                Select Case meta.Durum
                    Case OdaDurumu.Bos : bos += 1
                    Case OdaDurumu.Dolu : dolu += 1
                    Case OdaDurumu.GirisBekleniyor : giris += 1
                    Case OdaDurumu.CikisBekleniyor : cikis += 1
                    Case OdaDurumu.DevirGunu : devir += 1
                    Case OdaDurumu.Temizlenecek : temizlenecek += 1
                    Case OdaDurumu.Bakimda : bakimda += 1
                    Case OdaDurumu.HesapKapanmamis : hesapKapanmamis += 1
                End Select
            Next

            ' Label Değerlerini ve Renklerini Ayarla
            If lblToplamOda IsNot Nothing Then
                ' Each label block is guarded separately, so a missing label skips only its own
                ' value and does not block the others.
                lblToplamOda.Text = toplam.ToString()
                lblToplamOda.BackColor = Color.DarkGray
                lblToplamOda.ForeColor = Color.Black

            End If

            If lblDoluOda IsNot Nothing Then
                lblDoluOda.Text = dolu.ToString()
                lblDoluOda.BackColor = Color.FromArgb(192, 57, 43)
                lblDoluOda.ForeColor = Color.White
            End If

            If lblBosOda IsNot Nothing Then
                lblBosOda.Text = bos.ToString()
                lblBosOda.BackColor = Color.FromArgb(39, 174, 96)
                lblBosOda.ForeColor = Color.White
            End If

            If lblGirisBekleyen IsNot Nothing Then
                lblGirisBekleyen.Text = giris.ToString()
                lblGirisBekleyen.BackColor = Color.MediumOrchid
                lblGirisBekleyen.ForeColor = Color.White
            End If

            If lblCikisBekleyen IsNot Nothing Then
                lblCikisBekleyen.Text = cikis.ToString()
                lblCikisBekleyen.BackColor = Color.FromArgb(241, 196, 15)
                lblCikisBekleyen.ForeColor = Color.Black
            End If

            If LblDevir IsNot Nothing Then
                LblDevir.Text = devir.ToString()
                LblDevir.BackColor = Color.FromArgb(230, 126, 34)
                LblDevir.ForeColor = Color.White
            End If

            If LblTemiz IsNot Nothing Then
                LblTemiz.Text = temizlenecek.ToString()
                LblTemiz.BackColor = Color.FromArgb(41, 128, 185)
                LblTemiz.ForeColor = Color.White
            End If

            If LblKapanmamisOda IsNot Nothing Then
                LblKapanmamisOda.Text = hesapKapanmamis.ToString()
                LblKapanmamisOda.BackColor = Color.DarkRed
                LblKapanmamisOda.ForeColor = Color.White
            End If

            If lblGelecek IsNot Nothing Then
                ' Unlike the other counts, this one comes from RezervasyonYoneticisi rather than
                ' from the cards, so it can be nonzero even when no card is in a matching status.
                Dim gelecekSayisi As Integer = RezervasyonYoneticisi.GetirGelecekRezervasyonSayisi()
                lblGelecek.Text = gelecekSayisi.ToString()
                lblGelecek.BackColor = Color.FromArgb(22, 160, 133) ' Turkuaz Rengi
                lblGelecek.ForeColor = Color.White
            End If

        Catch ex As Exception
            ' Any failure during counting or label updates is only written to the console. Labels
            ' set before the failure keep their new values, and the rest keep the old ones.
            Console.WriteLine($"GuncelleDurumPanelini Hatası: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Widens the form to fit the requested number of card columns, capped to the screen. A value
    ''' of 0 or less falls back to 8 columns.
    ''' </summary>
    Private Sub FormGenisliginiAyarla(hedefKartSayisi As Integer)
        Try
            Dim kartSayisi = If(hedefKartSayisi > 0, hedefKartSayisi, 8)

            Dim padding As Integer = 0
            If FlowLayoutPanel1 IsNot Nothing Then
                padding = FlowLayoutPanel1.Padding.Left + FlowLayoutPanel1.Padding.Right
            End If

            ' Example: 8 cards with 3 px of left and right padding gives 8 * 166 + 6 = 1334.
            Dim desiredWidth As Integer = (kartSayisi * 166) + padding
            ' The difference between the form and panel widths covers borders and side areas. With
            ' a 16 px difference, the example grows to 1350.
            Dim framePadding As Integer = Me.Width - FlowLayoutPanel1.Width
            desiredWidth += framePadding

            ' The width is capped at 98% of the primary screen's working area. On a 1366 px wide
            ' area, CInt(1338.68) = 1339, so the 1350 example ends at 1339.
            Dim screenWidth As Integer = CInt(Screen.PrimaryScreen.WorkingArea.Width * 0.98)
            desiredWidth = Math.Min(desiredWidth, screenWidth)

            Me.Width = desiredWidth
        Catch ex As Exception
            Console.WriteLine($"FormGenisliginiAyarla Hatası: {ex.Message}")
        End Try
    End Sub

#End Region

#Region "Buton Click İşleyicileri"

    ''' <summary>
    ''' Shows only the room cards whose Durum equals the filter, or every tagged card when the
    ''' filter is Nothing. Untagged controls keep their current visibility.
    ''' </summary>
    Private Sub FiltreleOdaKartlari(filtre As OdaDurumu?)
        If FlowLayoutPanel1 Is Nothing Then Return

        ' Suspending layout stops the panel from reflowing after each Visible change and lets it
        ' do one reflow at the end.
        FlowLayoutPanel1.SuspendLayout()
        Try
            For Each ctrl As Control In FlowLayoutPanel1.Controls
                Dim btn = TryCast(ctrl, Guna.UI2.WinForms.Guna2GradientButton)
                If btn Is Nothing Then Continue For

                Dim meta = TryCast(btn.Tag, OdaDurumMeta)
                If meta Is Nothing Then Continue For

                If filtre.HasValue Then
                    btn.Visible = (meta.Durum = filtre.Value)
                Else
                    btn.Visible = True
                End If
            Next
        Catch ex As Exception
            Console.WriteLine($"FiltreleOdaKartlari Hatası: {ex.Message}")
        Finally
            ' Runs in Finally, so layout is resumed and repositioning happens even if the loop
            ' throws. The ResumeLayout(True) call comes first, so RefreshLayoutAndPosition sees
            ' the updated visibility.
            FlowLayoutPanel1.ResumeLayout(True)
            RefreshLayoutAndPosition()
        End Try
    End Sub

    Private Sub BtnToplamOda_Click(sender As Object, e As EventArgs) Handles BtnToplamOda.Click
        ' Nothing clears the filter, which makes every tagged card visible again.
        FiltreleOdaKartlari(Nothing)
    End Sub

    Private Sub BtnBosOda_Click(sender As Object, e As EventArgs) Handles BtnBosOda.Click
        FiltreleOdaKartlari(OdaDurumu.Bos)
    End Sub

    Private Sub BtnDoluOda_Click(sender As Object, e As EventArgs) Handles BtnDoluOda.Click
        FiltreleOdaKartlari(OdaDurumu.Dolu)
    End Sub

    Private Sub BtnGiris_Click(sender As Object, e As EventArgs) Handles BtnGiris.Click
        FiltreleOdaKartlari(OdaDurumu.GirisBekleniyor)
    End Sub

    Private Sub BtnCikis_Click(sender As Object, e As EventArgs) Handles BtnCikis.Click
        FiltreleOdaKartlari(OdaDurumu.CikisBekleniyor)
    End Sub

    Private Sub BtnDevir_Click(sender As Object, e As EventArgs) Handles BtnDevir.Click
        FiltreleOdaKartlari(OdaDurumu.DevirGunu)
    End Sub

    Private Sub BtnTemizlik_Click(sender As Object, e As EventArgs) Handles BtnTemizlik.Click
        FiltreleOdaKartlari(OdaDurumu.Temizlenecek)
    End Sub

    Private Sub LblKapanmamisOda_Click(sender As Object, e As EventArgs) Handles LblKapanmamisOda.Click
    End Sub

    Private Sub BtnKapanma_Click(sender As Object, e As EventArgs) Handles BtnKapanma.Click
        FiltreleOdaKartlari(OdaDurumu.HesapKapanmamis)
    End Sub

    ''' <summary>
    ''' Loads future reservations and, if there are any, shows them in a read-only modal grid built
    ''' in code.
    ''' </summary>
    Private Sub BtnGelecek_Click(sender As Object, e As EventArgs) Handles BtnGelecek.Click
        ' 1. Verileri al
        Dim dt As DataTable = RezervasyonYoneticisi.GetirGelecekRezervasyonListesi()

        ' An empty result shows an information message instead of opening an empty window.
        If dt.Rows.Count = 0 Then
            MessageBox.Show("Gelecek tarihli kayıtlı rezervasyon bulunmamaktadır.", "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' 2. Yeni bir Form oluştur
        Using popup As New Form()
            popup.Text = "Gelecek Rezervasyonlar Listesi"
            popup.Size = New Size(650, 450)
            popup.StartPosition = FormStartPosition.CenterScreen
            popup.MinimizeBox = False
            popup.MaximizeBox = False
            popup.FormBorderStyle = FormBorderStyle.FixedDialog
            popup.Icon = Me.Icon ' Ana formun ikonunu kullan

            ' 3. DataGridView oluştur
            Dim dgv As New DataGridView()
            dgv.Dock = DockStyle.Fill
            ' Binding the DataTable directly creates one column per table column, so the grid's
            ' headers follow whatever columns the query returns.
            dgv.DataSource = dt
            dgv.ReadOnly = True
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToDeleteRows = False
            dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Fill mode spreads the columns across the fixed 650 px dialog instead of sizing them
            ' to their content.
            dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            dgv.RowHeadersVisible = False

            ' Stil Ayarları
            dgv.BackgroundColor = Color.WhiteSmoke
            dgv.DefaultCellStyle.Font = New Font("Segoe UI", 9)
            dgv.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 9, FontStyle.Bold)
            dgv.ColumnHeadersHeight = 35
            dgv.EnableHeadersVisualStyles = False
            dgv.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(22, 160, 133)
            dgv.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

            popup.Controls.Add(dgv)
            ' ShowDialog(Me) blocks this handler until the user closes the popup, keeping the main
            ' form as owner.
            popup.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the registration form modally. Any exception while creating or showing it is reported
    ''' to the user instead of propagating.
    ''' </summary>
    Private Sub btnSatinAl_Click(sender As Object, e As EventArgs) Handles btnSatinAl.Click
        Try
            ' Bu formu ShowDialog ile açarız, böylece ana kilit ekranı etkileşimli olmaz.
            Using kayitFormu As New FrmKayitOl()
                kayitFormu.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show("Kayıt formu açılamadı. Hata: " & ex.Message, "Hata")
        End Try
    End Sub

#End Region

#Region "Yedekleme Zamanlayıcıları"
    ''' <summary>
    ''' Runs a local backup on each tick through a temporary FormYedekleme instance, passing the
    ''' active local backup path from the settings.
    ''' </summary>
    Private Async Sub TimerYerelYedek_Tick(sender As Object, e As EventArgs) Handles TimerYerelYedek.Tick
        ' Stopping first keeps another Tick from starting a second backup while this one is still
        ' awaited.
        TimerYerelYedek.Stop()
        Try
            ' FormYedekleme'den yalnızca yerel yedeği almasını istiyoruz
            Using yedekFormu As New FormYedekleme()
                ' Ayarlardan yerel yedek yolu alınır ve en son parametre False olarak geçirilir.
                Await yedekFormu.SadeceYerelYedekYap(AyarlarHelper.GetAktifYerelYedekYolu(), False)
            End Using
        Finally
            ' Restarting in Finally keeps the timer alive even when the backup throws. The
            ' interval restarts from this point, so it is measured from the end of the previous
            ' backup.
            TimerYerelYedek.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the local backup, but it calls the Drive upload method with False.
    ''' </summary>
    Private Async Sub TimerDriveYedek_Tick(sender As Object, e As EventArgs) Handles TimerDriveYedek.Tick
        ' The timer stays stopped while the upload is awaited, so uploads never overlap.
        TimerDriveYedek.Stop()
        Try
            Using yedekFormu As New FormYedekleme()
                ' Drive'a yüklemeyi yapan metodu çağırıyoruz
                Await yedekFormu.SadeceDriveYedekYap(False)
            End Using
        Finally
            ' Restarts the schedule whether the upload succeeded or failed, counting the interval
            ' from when this run finished.
            TimerDriveYedek.Start()
        End Try
    End Sub

#End Region
End Class
