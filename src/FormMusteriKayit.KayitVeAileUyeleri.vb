' Customer registration form logic: it validates and saves a new main customer, lists a chosen
' customer's family members, and adds, edits or removes them through MusteriYoneticisi, which
' returns tuples whose first item is the success flag. Load fills the gender combo and subscribes
' to MainEventHub.MusteriDegisti; FormClosing removes that subscription. The grid's Tag carries
' the family group id from AileUyeleriniYukle to the double-click editor. In selection mode a
' successful save closes the form with DialogResult.OK and leaves the new id in SecilenMusteriId
' for the caller.
Imports Guna.UI2.WinForms
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports Newtonsoft.Json.Linq

Partial Public Class FormMusteriKayit
    Inherits System.Windows.Forms.Form

    Private _veriYukleniyor As Boolean = False
    ''' <summary>
    ''' Stays -1 until a save succeeds, then holds the id returned by YeniAnaMusteriOlustur; it is
    ''' public so the caller can read it after the form closes.
    ''' </summary>
    Public KaydedilenMusteriId As Integer = -1
    ''' <summary>
    ''' Main customer whose family is being managed. The add button refuses to act while it is &lt;=
    ''' 0, and the id goes to FormAileUyesiEkle and to the reload after an edit.
    ''' </summary>
    Private SeciliMusteriId As Integer = -1
    Private _isFormatting As Boolean = False

    ''' <summary>
    ''' When True, Load forces the show-all switch on and hides it, and a successful save closes the
    ''' form with DialogResult.OK.
    ''' </summary>
    Public Property SecimModu As Boolean = False
    ''' <summary>
    ''' Set together with KaydedilenMusteriId on a successful save; in selection mode it is the
    ''' value the caller picks up after OK.
    ''' </summary>
    Public Property SecilenMusteriId As Integer = -1

#Region "Filtre Kayıt için Geçiçi Değişikenler(Texboxların İçindeki Değer)(Seçim Ekranında)"
    ' Texboxların orjinal verileri
    Private orjinalTelefonYok As Boolean = False
    Private orjinalTCYok As Boolean = False
    Private orjinalPasaportNoYok As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form Erişicileri"
    ''' <summary>
    ''' Clearing DataSource and Tag first means an id &lt;= 0 or an exception leaves an empty grid
    ''' with no group id, not stale rows from a previous customer.
    ''' </summary>
    Private Sub AileUyeleriniYukle(hedefMusteriId As Integer)

        ' 1. Önce mevcut verileri temizle
        dgvAileUyeleri.DataSource = Nothing
        dgvAileUyeleri.Tag = Nothing

        ' Non-positive ids skip all loading, so the grid stays cleared.
        If hedefMusteriId > 0 Then
            Try
                ' ====================================================
                ' A. AİLE GRUBU BİLGİSİ
                ' ====================================================

                Dim temelMusteriBilgileri = MusteriYoneticisi.GetirTemelMusteriBilgileri(hedefMusteriId)
                Dim aileGrubuId As Integer = -1
                ' Item1 is the found flag and Item2 the group id; if the customer is not found,
                ' aileGrubuId stays -1 and Tag stays Nothing.
                If temelMusteriBilgileri.Item1 Then
                    aileGrubuId = temelMusteriBilgileri.Item2
                End If

                If aileGrubuId > 0 Then
                    dgvAileUyeleri.Tag = aileGrubuId
                End If
                ' ====================================================

                ' B. TABLO VERİSİNİ ÇEKME
                Dim dt As DataTable = MusteriYoneticisi.AileUyeleriniGetir(hedefMusteriId)
                ' Column tweaks come after binding; the Contains guards let a table without one of
                ' these columns load without error.
                dgvAileUyeleri.DataSource = dt

                ' C. KOLON AYARLARI
                If dgvAileUyeleri.Columns.Contains("MusteriId") Then dgvAileUyeleri.Columns("MusteriId").Visible = False
                If dgvAileUyeleri.Columns.Contains("Yakinlik") Then dgvAileUyeleri.Columns("Yakinlik").HeaderText = "Yakınlık Derecesi"
                If dgvAileUyeleri.Columns.Contains("AdSoyad") Then dgvAileUyeleri.Columns("AdSoyad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                ' ====================================================
                ' D. ZEKİ SEÇİM MANTIĞI (Otomatik Satır Seçimi)
                ' ====================================================

                dgvAileUyeleri.ClearSelection() ' Öncelikle her şeyin seçimini kaldır

                ' Row choice has two steps: first the first row whose AdSoyad contains the search
                ' text, then the row of hedefMusteriId itself. Example: searching "ali" over "Veli
                ' Ak" and "Ali Kaya" picks the second row, because the match is an ordinal,
                ' case-insensitive substring test.
                If dgvAileUyeleri.Rows.Count > 0 Then

                    ' Aramadaki metni al (Örn: "Kardeş")
                    Dim aramaKelimesi As String = txtArama.Text.Trim()
                    Dim hedeflenenSatir As DataGridViewRow = Nothing

                    ' SEÇENEK 1: ARAMA YAPILMIŞSA -> Filtreyi bulup bulunanı seç
                    ' (Eğer "Tümünü Göster" kapalıysa ve arama kutusu doluysa)
                    If Not swTumunuGoster.Checked AndAlso Not String.IsNullOrEmpty(aramaKelimesi) Then
                        ' Runs only while the show-all switch is off; in selection mode the switch
                        ' is forced on, so this step is skipped.
                        For Each row As DataGridViewRow In dgvAileUyeleri.Rows
                            If Not row.IsNewRow Then
                                Dim adSoyadVal = row.Cells("AdSoyad").Value
                                Dim adSoyadStr As String = ""

                                ' Boş ise "", değilse string çevir
                                If adSoyadVal IsNot Nothing Then adSoyadStr = adSoyadVal.ToString()

                                ' Arama kelimesini bu hücre içeriyor mu? (Örn: "Ali" aranıyor, "Ali Veli" bulundu)
                                If adSoyadStr.IndexOf(aramaKelimesi, StringComparison.OrdinalIgnoreCase) >= 0 Then
                                    hedeflenenSatir = row
                                    Exit For ' Bulduk, dön
                                End If
                            End If
                        Next
                    End If

                    ' SEÇENEK 2: ARAMA BOŞSA -> Varsayılan olarak ANA MÜŞTERİYİ seç
                    If hedeflenenSatir Is Nothing Then
                        ' Also runs when the search found nothing, not only when the search box is
                        ' empty; rows whose MusteriId cell is Nothing are skipped.
                        For Each row As DataGridViewRow In dgvAileUyeleri.Rows
                            If Not row.IsNewRow AndAlso row.Cells("MusteriId").Value IsNot Nothing Then
                                If Convert.ToInt32(row.Cells("MusteriId").Value) = hedefMusteriId Then
                                    hedeflenenSatir = row
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    ' SONUÇ: Seçilen satır varsa boya ve görünür yap
                    If hedeflenenSatir IsNot Nothing Then
                        ' Setting CurrentCell as well as Selected makes this the grid's
                        ' CurrentRow, which the remove button reads.
                        hedeflenenSatir.Selected = True
                        If dgvAileUyeleri.Columns.Contains("AdSoyad") Then
                            dgvAileUyeleri.CurrentCell = hedeflenenSatir.Cells("AdSoyad")
                        End If
                    End If
                End If
                ' ====================================================

            Catch ex As Exception
                ' Errors are only logged; no message is shown, and the grid may keep whatever was
                ' bound before the failure.
                LogYoneticisi.HataKaydet(ex, "FormMusteriKayit.AileUyeleriniYukle")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resolves the main customer's family group, first offering to create one if none exists, then
    ''' opens FormAileUyesiEkle with -1 as the member id to mean a new record. The grid is not
    ''' reloaded here after the dialog closes.
    ''' </summary>
    Private Sub btnAileUyesiEkle_Click(sender As Object, e As EventArgs) Handles btnAileUyesiEkle.Click
        ' Ana müşteri seçili değilse uyarı ver
        If SeciliMusteriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen önce bir ana müşteri seçin veya kaydedin.")
            Return
        End If

        Try
            ' 1. Ana müşterinin aile grubu ID'sini bul
            Dim temelMusteriBilgileri = MusteriYoneticisi.GetirTemelMusteriBilgileri(SeciliMusteriId)
            ' Item1 is the found flag; Item2 is the group id and Item3 the full name used in the
            ' prompt.
            If Not temelMusteriBilgileri.Item1 Then ' Müşteri bulunamadıysa
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Seçili müşteri bulunamadı.")
                Return
            End If

            Dim aileGrubuId As Integer = temelMusteriBilgileri.Item2
            Dim anaMusteriAdSoyad As String = temelMusteriBilgileri.Item3

            ' A group id <= 0 means no group yet. Only a Yes answer creates one; any other answer
            ' ends the click without opening the dialog.
            If aileGrubuId <= 0 Then
                ' Bu ana müşterinin henüz bir aile grubu yoksa, burada oluştur
                Dim secim = MesajModulu.GosterOnayMesaji($"'{anaMusteriAdSoyad}' için henüz bir aile grubu oluşturulmamış." & vbCrLf & "Şimdi oluşturmak ister misiniz?", "Aile Grubu Oluştur", MesajModulu.MesajTipi.Onay)
                If secim = DialogResult.Yes Then
                    ' The result carries success, new group id and an error message in Item3,
                    ' which is shown on failure.
                    Dim yeniAileGrubu = MusteriYoneticisi.AileGrubuOlustur(SeciliMusteriId, anaMusteriAdSoyad)
                    If yeniAileGrubu.Item1 Then
                        aileGrubuId = yeniAileGrubu.Item2
                    Else
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, yeniAileGrubu.Item3)
                        Return ' Aile grubu oluşturulamadıysa işlemi iptal et
                    End If
                Else
                    Return ' Kullanıcı iptal ettiyse bir şey yapma
                End If
            End If

            ' 2. Düzenlenecek bir kişi seçili mi?
            Dim duzenlenecekMusteriId As Integer = -1 ' Varsayılan: Yeni kayıt

            ' 3. Formu aç ve gerekli verileri gönder
            Using formAileUyesiEkle As New FormAileUyesiEkle(SeciliMusteriId, aileGrubuId, duzenlenecekMusteriId)
                ' Opened modal with this form as owner; its DialogResult is not checked.
                formAileUyesiEkle.ShowDialog(Me)
            End Using

        Catch ex As Exception
            ' Unexpected errors are both logged and shown to the user with the exception text.
            LogYoneticisi.HataKaydet(ex, "FormMusteriKayit.btnAileUyesiEkle_Click")
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"İşlem sırasında bir hata oluştu: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current row's member from the family only; the prompt says the person record
    ''' itself stays. The grid is not reloaded directly: the change is published through
    ''' MainEventHub, to which this form subscribes in Load.
    ''' </summary>
    Private Sub btnAileUyesiCikar_Click(sender As Object, e As EventArgs) Handles btnAileUyesiCikar.Click
        If dgvAileUyeleri.CurrentRow Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen listeden bir aile üyesi seçin.")
            Return
        End If

        Dim cikarilacakMusteriId = Convert.ToInt32(dgvAileUyeleri.CurrentRow.Cells("MusteriId").Value)
        Dim musteriAdSoyad = dgvAileUyeleri.CurrentRow.Cells("AdSoyad").Value.ToString()
        Dim sonuc = MesajModulu.GosterOnayMesaji($"'{musteriAdSoyad}' isimli kişiyi aile grubundan çıkarmak istediğinize emin misiniz?" & vbCrLf & vbCrLf & "Bu işlem kişiyi sistemden tamamen silmez, sadece bu aile ile olan bağını koparır.", "Onay", MesajModulu.MesajTipi.Onay)

        ' Removal goes ahead on any answer other than No.
        If sonuc <> DialogResult.No Then
            ' Returns a success flag and, on failure, the message in Item2.
            Dim cikarmaSonucu = MusteriYoneticisi.AiledenCikar(cikarilacakMusteriId)

            If cikarmaSonucu.Item1 Then

                ' Değişikliği MainEventHub üzerinden bildiriyoruz
                MainEventHub.Instance.OnMusteriDegisti(SeciliMusteriId)

            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, cikarmaSonucu.Item2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selection-mode setup runs first, so the switch is already on and hidden before anything is
    ''' loaded.
    ''' </summary>
    Private Sub FormMusteriKayit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If SecimModu Then
            ' Müşteri seçme modundaysak:
            ' 1. Her zaman tüm listeyi göster (kolaylık olsun diye)
            swTumunuGoster.Checked = True
            swTumunuGoster.Visible = False ' Kullanıcı değiştiremesin, her zaman açık olsun

            ' 2. Başlığı değiştir
            Me.Text = "Müşteri Seç"
        End If
        ' The placeholder must stay at index 0: the save button treats SelectedIndex <= 0 as no
        ' choice and stores the selected item's text, "Erkek" or "Kadın", as-is.
        cmbCinsiyet.Items.Clear()
        cmbCinsiyet.Items.Add("Cinsiyet Seçiniz...") ' Varsayılan/Placeholder
        cmbCinsiyet.Items.Add("Erkek")
        cmbCinsiyet.Items.Add("Kadın")
        cmbCinsiyet.SelectedIndex = 0 ' Varsayılanı seçili yap

        ' Paired with the RemoveHandler in FormClosing; AddressOf on the same method gives an
        ' equal delegate, so the removal matches. Without it, the hub singleton would keep calling
        ' this form after it closes.
        AddHandler MainEventHub.Instance.MusteriDegisti, AddressOf HandleMusteriDegisti

        ListeyiYenile(-1, True)

        FormuTemizle() ' Formu temizleyin
        ToplamMusteriEtiketiniGuncelle()
        txtArama.Clear()

        PaneleOrtala()


        ' The tooltip texts must be loaded from the JSON file before IpuclariniYapilandir applies
        ' them.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        ' Enables link clicks and the info icon, then lets ToolTipYoneticisi apply the loaded
        ' texts to this form's controls.
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True ' Linklere tıklamayı etkinleştir
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info ' İkonu 'Info' olarak ayarla

            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)

        End If

    End Sub
    ''' <summary>
    ''' Undoes the subscription made in Load.
    ''' </summary>
    Private Sub FormMusteriKayit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler MainEventHub.Instance.MusteriDegisti, AddressOf HandleMusteriDegisti
    End Sub
    ''' <summary>
    ''' Pairs each heading, effect control, grid and button row with the panel that contains it, for
    ''' the search, left, middle and right panels; it is called once from Load.
    ''' </summary>
    Private Sub PaneleOrtala()

        YatayHizala(flwAraTextbox, PnlArama)
        YatayHizala(lblBaslikArama, PnlArama)
        YatayHizala(EfektSol, PnlArama)

        ' --- SOL PANEL ---
        YatayHizala(lblMusteriGirisi, pnlSol)
        YatayHizala(EfektSol2, pnlSol)
        YatayHizala(flwtextButon, pnlSol)

        ' --- ORTA PANEL ---
        YatayHizala(lblMusteriListesi, pnlOrta)
        YatayHizala(EfektOrta, pnlOrta)
        YatayHizala(DgvMusteriler, pnlOrta)

        ' --- SAĞ PANEL ---
        YatayHizala(lblAileUyeleriBaslik, PnlSag)
        YatayHizala(EfektSag, PnlSag)
        YatayHizala(dgvAileUyeleri, PnlSag)
        YatayHizala(flwSag, PnlSag)
    End Sub
    ''' <summary>
    ''' Opens the member editor for the double-clicked row and reloads the family only when the
    ''' editor returns OK; header clicks (RowIndex -1) are ignored.
    ''' </summary>
    Private Sub dgvAileUyeleri_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvAileUyeleri.CellDoubleClick
        If e.RowIndex >= 0 Then
            ' Seçilen satırdaki müşterinin Id'sini al
            Dim uyeMusteriId As Integer = Convert.ToInt32(dgvAileUyeleri.Rows(e.RowIndex).Cells("MusteriId").Value)

            ' The group id comes from the Tag set in AileUyeleriniYukle; when Tag is Nothing,
            ' CType gives 0.
            Using formAileUyesiEkle As New FormAileUyesiEkle(SeciliMusteriId, CType(dgvAileUyeleri.Tag, Integer), uyeMusteriId)
                If formAileUyesiEkle.ShowDialog(Me) = DialogResult.OK Then
                    AileUyeleriniYukle(SeciliMusteriId)
                End If
            End Using
        End If
    End Sub
#End Region

#Region "Buton Erişicileri"

    Private Sub FormMusteriKayit_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    ''' <summary>
    ''' Disabling and clearing the box keeps it empty, and the save button skips its empty check
    ''' when this box is ticked, so an empty phone is sent. Unticking restores the input hint.
    ''' </summary>
    Private Sub chkTelefonYok_CheckedChanged(sender As Object, e As EventArgs) Handles chkTelefonYok.CheckedChanged
        ' Telefon kutusunu güvenli bir şekilde pasifleştir veya aktifleştir
        If chkTelefonYok.Checked Then
            txtTelefon.Enabled = False ' .Enabled, .ReadOnly'den daha iyidir
            txtTelefon.Clear()
            txtTelefon.PlaceholderText = "Telefon Yok"
        Else
            txtTelefon.Enabled = True
            txtTelefon.PlaceholderText = "(5XX) XXX XX XX"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the T.C. number: cleared and disabled while "none" is ticked, so the save
    ''' sends an empty value.
    ''' </summary>
    Private Sub chkTcYok_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTcYok.CheckedChanged
        If ChkTcYok.Checked Then
            txtTcKimlik.Enabled = False
            txtTcKimlik.Clear()
            txtTcKimlik.PlaceholderText = "T.C. Yok"
        Else
            txtTcKimlik.Enabled = True
            txtTcKimlik.PlaceholderText = "T.C. Kimlik No"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the passport number.
    ''' </summary>
    Private Sub chkPasaportNOYok_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPasaportNoYok.CheckedChanged
        If ChkPasaportNoYok.Checked Then
            txtPasaport.Enabled = False
            txtPasaport.Clear()
            txtPasaport.PlaceholderText = "Pasaport Yok"
        Else
            txtPasaport.Enabled = True
            txtPasaport.PlaceholderText = "Pasaport No"
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: name, phone, T.C., passport, gender, uniqueness, then birth
    ''' date. The first failure warns, focuses the field and stops, so nothing is saved until every
    ''' check passes.
    ''' </summary>
    Private Sub BtnMusteriKaydet_Click(sender As Object, e As EventArgs) Handles btnMusteriKaydet.Click

        ' Ad Soyad ve Telefon boş mu kontrolü
        If String.IsNullOrWhiteSpace(txtAdSoyad.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Ad Soyad boş olamaz!")
            Return
        End If

        ' Telefon Kontrolü (Eğer "Yok" işaretli DEĞİLSE ve kutu boşsa)
        If chkTelefonYok.Checked = False AndAlso String.IsNullOrWhiteSpace(txtTelefon.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Telefon numarası boş olamaz! (Veya 'Telefonu Yok' seçeneğini işaretleyin)")
            txtTelefon.Focus()
            Return
        End If

        If ChkTcYok.Checked = False AndAlso String.IsNullOrWhiteSpace(txtTcKimlik.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "T.C. kimlik numarası boş olamaz! (Veya 'T.C.Yok' seçeneğini işaretleyin)")
            txtTcKimlik.Focus()
            Return
        End If

        ' Pasaport Numarası Kontrolü (Eğer "Yok" işaretli DEĞİLSE ve kutu boşsa)
        If ChkPasaportNoYok.Checked = False AndAlso String.IsNullOrWhiteSpace(txtPasaport.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Pasaport numarası boş olamaz! (Veya 'Pasaport Yok' seçeneğini işaretleyin)")
            txtPasaport.Focus()
            Return
        End If
        ' <= 0 also covers SelectedIndex -1, where nothing is selected.
        If cmbCinsiyet.SelectedIndex <= 0 Then ' Index 0 "Cinsiyet Seçiniz..." placeholder'ı olacak
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen cinsiyet seçiniz.")
            cmbCinsiyet.Focus()
            Return
        End If

        ' Cinsiyet sadece "Erkek" veya "Kadın" olacak. Bunları veritabanındaki gibi kullanacağız.
        Dim cinsiyet As String = cmbCinsiyet.SelectedItem.ToString()

        ' Telefon numarasını hazırla
        Dim temizTelefon As String = ""
        Dim formatliTelefon As String = ""
        If Not chkTelefonYok.Checked Then
            ' Digits only for the uniqueness check, for example "(555) 000 11 22" becomes
            ' "5550001122", while the trimmed typed text is what gets saved.
            temizTelefon = System.Text.RegularExpressions.Regex.Replace(txtTelefon.Text, "[^0-9]", "")
            ' Kayıt için txtTelefon.Text'teki formatı koruyoruz.
            formatliTelefon = txtTelefon.Text.Trim()
        End If

        ' TC ve Pasaport değerlerini Null-kabul edilebilir yap
        Dim temizTc As String = ""
        ' Only digits are kept, so spaces or separators typed into the T.C. box do not reach the
        ' uniqueness check or the saved record.
        If Not ChkTcYok.Checked Then
            ' Sadece rakamları al
            temizTc = System.Text.RegularExpressions.Regex.Replace(txtTcKimlik.Text, "[^0-9]", "")
        End If

        Dim pasaportNo As String = ""
        If Not ChkPasaportNoYok.Checked Then
            pasaportNo = txtPasaport.Text.Trim()
        End If

        ' ====================================================
        ' VERİ YÖNETİCİSİ TARAFINDAN VERİ ÇEKME VE DOĞRULAMA
        ' ====================================================

        ' BENZERSİZLİK KONTROLÜ: MusteriYoneticisi üzerinden
        Dim uniqCheck = MusteriYoneticisi.MusteriBenzersizMi(temizTc, pasaportNo, txtEmail.Text.Trim(), temizTelefon, -1)
        ' The message text selects the field to focus, tested in the order T.C., Pasaport,
        ' Telefon, E-posta; a message with none of these words only warns.
        If Not uniqCheck.Item1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, uniqCheck.Item2)
            If uniqCheck.Item2.Contains("T.C.") Then txtTcKimlik.Focus() : Exit Sub
            If uniqCheck.Item2.Contains("Pasaport") Then txtPasaport.Focus() : Exit Sub
            If uniqCheck.Item2.Contains("Telefon") Then txtTelefon.Focus() : Exit Sub
            If uniqCheck.Item2.Contains("E-posta") Then txtEmail.Focus() : Exit Sub
            Exit Sub
        End If

        ' ===================================================================
        ' PARÇALA, DOĞRULA ve BİRLEŞTİR
        ' ===================================================================
        Dim dogumTarihiObj As Object = DBNull.Value ' Önce DBNull olarak başla

        ' 1. Formdan gelen şablonlu metni (örn: "  .  .    ") al
        If Not String.IsNullOrWhiteSpace(txtDogumTarihi.Text) Then

            ' Exactly three dot-separated parts are needed, for example "01.02.1990" gives "01",
            ' "02" and "1990"; a blank or non-numeric part fails TryParse and shows the format
            ' warning.
            Dim parcalar() As String = txtDogumTarihi.Text.Split("."c)

            ' ÖNEMLİ: Şablona göre "03.", "02." şeklinde gelebilir.
            ' Boşsa booleanlar hata fırlatır, kontrol ekliyoruz.

            Dim gun, ay, yil As Integer
            Dim parsedDateOk As Boolean = (parcalar.Length = 3 AndAlso Integer.TryParse(parcalar(0), gun) AndAlso
                                      Integer.TryParse(parcalar(1), ay) AndAlso
                                      Integer.TryParse(parcalar(2), yil))

            If Not parsedDateOk Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Tarih formatı bozuk. Lütfen 'gg.aa.yyyy' formatında giriniz.")
                txtDogumTarihi.Focus()
                Exit Sub
            Else
                ' --- MANTIKSAL TARİH KONTROLÜ ---

                If yil > DateTime.Now.Year Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum yılı, mevcut yıldan büyük olamaz.")
                    txtDogumTarihi.Focus()
                    Exit Sub
                End If

                ' Two-digit years use the current year's last two digits as the pivot. With a
                ' pivot of 25, 85 becomes 1985 and 10 becomes 2010. The box is rewritten as
                ' dd.MM.yyyy so TryParseExact below sees a four-digit year.
                If yil >= 0 AndAlso yil < 100 Then
                    ' (2 hanelik giriş için pivot: 85 > 25 ise 1985, değilse 2085)
                    If yil > (DateTime.Now.Year - 2000) Then
                        yil += 1900
                    Else
                        yil += 2000
                    End If
                    ' Text'i güncelle
                    txtDogumTarihi.Text = $"{gun:D2}.{ay:D2}.{yil}"
                End If

                ' 2. EĞER YIL HALA GEÇERSİZSE
                If yil < 1900 Then
                    ' Negative, three-digit and pre-1900 years all end here.
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum yılı geçersiz. Lütfen yılı 4 haneli olarak girin (örn: 1990).")
                    txtDogumTarihi.Focus()
                    Exit Sub
                End If

                ' 3. AY KONTROLÜ (1-12)
                If ay = 0 OrElse ay > 12 Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum ayı geçersiz. Ay, 01 ile 12 arasında olmalıdır.")
                    txtDogumTarihi.Focus()
                    Exit Sub
                End If

                ' 4. GÜN KONTROLÜ (1-31)
                If gun = 0 OrElse gun > 31 Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum günü geçersiz. Gün, 01 ile 31 arasında olmalıdır.")
                    txtDogumTarihi.Focus()
                    Exit Sub
                End If

                ' 5. ASIL KONTROL: DateTime.TryParseExact (Şubat 30 gibi takvim hatalarını yakalar)
                Dim parsedDate As DateTime
                Dim formats() As String = {"dd.MM.yyyy", "dd.MM.yy"}

                ' Kültür bağımsız format, katı (exact)
                If Not DateTime.TryParseExact(txtDogumTarihi.Text, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçersiz tarih. Girdiğiniz gün, o ay için geçersiz. (Örn: 31 Nisan veya 30 Şubat).")
                    txtDogumTarihi.Focus()
                    Exit Sub
                End If

                ' ====================================================
                ' İLERİ TARİH KONTROLÜ
                ' ====================================================
                If parsedDate > DateTime.Now Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum tarihi, şu andan daha ileri bir tarih olamaz.")
                    txtDogumTarihi.Focus()
                    Exit Sub
                End If
                ' ====================================================

                ' Tüm kontrollerden geçti, datetime objesini al
                dogumTarihiObj = parsedDate
            End If
        End If

        ' ====================================================
        ' VERİ YÖNETİCİSİ TARAFINDAN KAYIT İŞLEMİ
        ' ====================================================
        Dim opSonuc = MusteriYoneticisi.YeniAnaMusteriOlustur(txtAdSoyad.Text.Trim(), formatliTelefon, temizTc, pasaportNo, txtEmail.Text.Trim(), dogumTarihiObj, cinsiyet)

        ' Item1 is success, Item2 the new customer id and Item3 the message shown in either case.
        If opSonuc.Item1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, opSonuc.Item3)
            ' EKLEME SONRASI
            Me.KaydedilenMusteriId = opSonuc.Item2
            SecilenMusteriId = opSonuc.Item2
            ' Publishes the change, refreshes the list with the new id, then clears the inputs for
            ' the next entry.
            MainEventHub.Instance.OnMusteriDegisti(SecilenMusteriId)
            ListeyiYenile(SecilenMusteriId, True)
            FormuTemizle()


            ' Ekstra: Seçim modundaysak otomatik kapat
            If SecimModu Then
                ' DialogResult is set before Close so the caller's ShowDialog returns OK and can
                ' read SecilenMusteriId.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Else
            ' On failure the inputs are kept so the user can correct them and save again.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, opSonuc.Item3)
        End If
    End Sub

#End Region

End Class
