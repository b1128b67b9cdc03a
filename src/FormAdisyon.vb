' Shows and edits the open bill for one table. On load it asks RestoranYoneticisi for the table's
' active bill, binds its lines to the grid and builds the category buttons. A category click loads
' that category's product buttons asynchronously, and a product click creates the bill on first
' use, then adds the product or increments its quantity. _adisyonId is shared by every handler and
' stays -1 until a bill exists. After each change AdisyonuYenile reloads the grid and recomputes
' the total, and MainEventHub is told the table changed. Closing the bill parses the shown total,
' runs the payment dialog and closes the form on success.
Imports Guna.UI2.WinForms
Imports System.IO

Public Class FormAdisyon
    Private _loadedTabs As New List(Of TabPage)

    ''' <summary>
    ''' Single data-access object used for every read and write in the form.
    ''' </summary>
    Private yonetici As New RestoranYoneticisi()
    ''' <summary>
    ''' Set by the constructor, but AdisyonuYenile overwrites it with the MasaID stored on the bill,
    ''' so later notifications go to the bill's table.
    ''' </summary>
    Private _masaId As Integer
    ''' <summary>
    ''' -1 means no bill yet; AdisyonuYenile does nothing while it is -1, and UrunButonu_Click
    ''' creates the bill lazily when the first product is added.
    ''' </summary>
    Private _adisyonId As Integer = -1
    ''' <summary>
    ''' Remembers the highlighted category so a repeated click is ignored and the previous button's
    ''' colour can be restored.
    ''' </summary>
    Private _seciliKategoriButonu As Guna2Button = Nothing

    ' --- FONT NESNELERİ ---
    Private _fontStrikeout As Font
    ''' <summary>
    ''' These fonts are created once in Load and reused by CellFormatting and the button builders,
    ''' so no font is allocated per painted cell.
    ''' </summary>
    Private _fontRegular As Font
    Private _fontKategoriButon As Font
    Private _fontUrunButon As Font

    ''' <summary>
    ''' Only stores the table id; loading waits for the Load event, when the controls exist.
    ''' </summary>
    Public Sub New(masaId As Integer)
        InitializeComponent()
        _masaId = masaId
    End Sub
    ''' <summary>
    ''' Fonts are created first because AdisyonuYenile binds the grid, which raises CellFormatting
    ''' using them, and the category buttons use _fontKategoriButon.
    ''' </summary>
    Private Sub FormAdisyon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' --- Font nesnelerini başlatma ---
        _fontRegular = New Font(dgvUrunler.Font, FontStyle.Regular)
        _fontStrikeout = New Font(dgvUrunler.Font, FontStyle.Strikeout)
        _fontKategoriButon = New Font("Segoe UI", 9.75, FontStyle.Bold)
        _fontUrunButon = New Font("Segoe UI", 9.0, FontStyle.Bold)

        ' Any value above -1 is treated as the id of an already open bill.
        Dim acikAdisyonId As Integer = yonetici.AktifAdisyonGetir(_masaId)

        If acikAdisyonId > -1 Then
            _adisyonId = acikAdisyonId
            AdisyonuYenile()
        Else
            Dim masaDetay As DataRow = yonetici.MasaDetayGetir(_masaId)
            If masaDetay IsNot Nothing Then
                lblMasaAdi.Text = masaDetay("MasaAdi").ToString()
            End If
            lblAcilisTarihi.Text = "Henüz ürün eklenmedi"
            ' Zero is written with the same "C2" format AdisyonuYenile uses, so btnHesabiKapat can
            ' parse the label back in either case.
            lblToplamTutar.Text = 0R.ToString("C2")
        End If

        KategoriButonlariniYukle() ' Kategori butonlarını yükle

        PaneleOrtala() 'Paneller Ortalama 
        ' Tooltip texts are loaded from the JSON file before IpuclariniYapilandir applies them to
        ' the form's controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub
    ''' <summary>
    ''' Configures the HTML tooltip component and hands the whole form to ToolTipYoneticisi; nothing
    ''' happens if the component is absent.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub
    ''' <summary>
    ''' Calls Moduller.YatayHizala for each listed control with pnlSolAdisyon as the container.
    ''' </summary>
    Private Sub PaneleOrtala()
        Moduller.YatayHizala(Me.Guna2HtmlLabel1, Me.pnlSolAdisyon)
        Moduller.YatayHizala(Me.picSperator, Me.pnlSolAdisyon)
        Moduller.YatayHizala(Me.pnlMasaBilgi, Me.pnlSolAdisyon)
        Moduller.YatayHizala(Me.pnlDvgListe, Me.pnlSolAdisyon)
        Moduller.YatayHizala(Me.btnHesabiKapat, Me.pnlSolAdisyon)
    End Sub

    ''' <summary>
    ''' Expects a DataSet with an "Adisyon" table holding one summary row and a "Detaylar" table of
    ''' lines; if either is missing the labels and grid keep their previous content.
    ''' </summary>
    Private Sub AdisyonuYenile()
        If _adisyonId = -1 Then Exit Sub

        Dim adisyonData As DataSet = yonetici.AdisyonDetayGetir(_adisyonId)

        ' OrElse short-circuits, so the "Adisyon" table is only read once the DataSet is known to
        ' exist and hold at least two tables.
        If adisyonData Is Nothing OrElse adisyonData.Tables.Count < 2 OrElse adisyonData.Tables("Adisyon").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim ozet As DataRow = adisyonData.Tables("Adisyon").Rows(0)
        lblMasaAdi.Text = ozet("MasaAdi").ToString()
        lblAcilisTarihi.Text = "Açılış: " & Convert.ToDateTime(ozet("AcilisTarihi")).ToString("dd.MM.yyyy HH:mm")
        _masaId = CInt(ozet("MasaID"))

        Dim detaylar As DataTable = adisyonData.Tables("Detaylar")
        ' DgvStiliniAyarla runs after every bind so column visibility, headers, order and formats
        ' are reapplied to the fresh columns.
        dgvUrunler.DataSource = detaylar
        DgvStiliniAyarla()

        Dim genelToplam As Decimal = 0
        For Each satir As DataRow In detaylar.Rows
            ' Only NORMAL lines count. Example: NORMAL 2 × 50 = 100, İKRAM 30 and İPTAL 20 give a
            ' total of 100.
            If satir("KalemDurum").ToString().ToUpper() = "NORMAL" Then
                genelToplam += CDec(satir("Tutar"))
            End If
        Next
        lblToplamTutar.Text = genelToplam.ToString("C2")
    End Sub

    Private Sub btnHesabiKapat_Click(sender As Object, e As EventArgs) Handles btnHesabiKapat.Click
        ' Zero or the initial -1 both mean there is no bill to close.
        If _adisyonId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Kapatılacak bir adisyon bulunmuyor.")
            Exit Sub
        End If

        ' The total is read back from the label, so it must hold the "C2" text written by
        ' AdisyonuYenile or Load in the current culture; 150 shown as C2 parses back to 150.00.
        Dim toplamTutar As Decimal = Decimal.Parse(lblToplamTutar.Text, Globalization.NumberStyles.Currency)

        Using odemeFormu As New FormOdemeAl(toplamTutar)
            ' Both a DialogResult of OK and the dialog's own KapatmaBasarili flag are required
            ' before the bill is closed.
            If odemeFormu.ShowDialog(Me) = DialogResult.OK AndAlso odemeFormu.KapatmaBasarili Then

                ' Adisyonu kapat ve hangi masaların kapatıldığını öğren
                Dim sonuc As (Basarili As Boolean, KapatilanMasaIdleri As List(Of Integer)) = yonetici.AdisyonKapat(_adisyonId, odemeFormu.OdemeListesi, odemeFormu.UygulananIndirim)

                If sonuc.Basarili Then
                    ' --- PDF OLUŞTURMA BLOĞU ---
                    If MesajModulu.GosterOnayMesaji("Hesap başarıyla kapatıldı. Fişi yazdırmak istiyor musunuz?", "Fiş Yazdır", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
                        ' The receipt is built from _adisyonId only when the user agrees; the
                        ' notifications below run either way.
                        Dim pdfYazdirici As New PdfFisYazdirici(_adisyonId)
                        pdfYazdirici.OlusturVeGoster()
                    End If
                    ' --- Masa kapatıldığı için durum değişimini HER ZAMAN duyur ---
                    ' Bu, anasayfanın verilerini güncellemesini ve cache'ini temizlemesini sağlar.
                    MainEventHub.Instance.OnAdisyonDurumuDegisti(_masaId)

                    ' --- Entegre edilmiş masaları da bilgilendir ---
                    If sonuc.KapatilanMasaIdleri IsNot Nothing Then
                        ' Each linked table gets its own notification so every affected table is
                        ' refreshed elsewhere.
                        For Each bagliMasaId As Integer In sonuc.KapatilanMasaIdleri
                            MainEventHub.Instance.OnAdisyonDurumuDegisti(bagliMasaId)
                        Next
                    End If
                    ' --- BİLDİRİM SİSTEMİ BİTTİ ---

                    Me.Close()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Rebuilds the category list from scratch; Clear prevents duplicates on reload, and layout is
    ''' suspended so the panel is laid out once after all buttons are added.
    ''' </summary>
    Private Sub KategoriButonlariniYukle()
        pnlButtonContainer.SuspendLayout()
        pnlButtonContainer.Controls.Clear()

        Dim kategoriData As DataTable = yonetici.UrunKategorileriGetir()
        ' Buttons stack vertically: 40 high plus a 10 gap gives tops at 10, 60, 110 and so on.
        Dim yPos As Integer = 10

        For Each rowKategori As DataRow In kategoriData.Rows
            Dim btn As New Guna.UI2.WinForms.Guna2Button()
            btn.Text = rowKategori("KategoriAdi").ToString()
            ' The category id is kept in Tag as an Integer and read back with CInt in
            ' KategoriButonu_Click.
            btn.Tag = CInt(rowKategori("KategoriId"))

            btn.Height = 40
            ' Client width minus 20 leaves a 10-pixel margin on each side; the anchors keep that
            ' margin when the panel is resized.
            btn.Width = pnlButtonContainer.ClientSize.Width - 20
            btn.Location = New Point(10, yPos)
            btn.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

            btn.Font = _fontKategoriButon
            btn.BorderRadius = 8
            btn.FillColor = Color.FromArgb(10, 26, 50)
            btn.ForeColor = Color.FromArgb(182, 194, 206)
            btn.BorderThickness = 1
            btn.BorderColor = Color.FromArgb(16, 41, 67)
            AddHandler btn.Click, AddressOf KategoriButonu_Click
            pnlButtonContainer.Controls.Add(btn)
            yPos += btn.Height + 10
        Next

        pnlButtonContainer.ResumeLayout(True)
    End Sub


    ''' <summary>
    ''' Handles every product button built by UrunButonlariniYukle.
    ''' </summary>
    Private Sub UrunButonu_Click(sender As Object, e As EventArgs)
        Dim btn As Guna.UI2.WinForms.Guna2Button = DirectCast(sender, Guna.UI2.WinForms.Guna2Button)


        ' Tag holds the anonymous object created in UrunButonlariniYukle; Id and Fiyat are read
        ' from it through late binding.
        Dim urun As Object = btn.Tag
        Dim urunId As Integer = urun.Id
        Dim urunFiyat As Decimal = urun.Fiyat


        If _adisyonId = -1 Then
            ' If creation returns -1 the handler stops and _adisyonId stays -1, so the next click
            ' tries to create the bill again.
            _adisyonId = yonetici.YeniAdisyonOlustur(_masaId)
            If _adisyonId = -1 Then Exit Sub
        End If

        Dim basarili As Boolean = False
        ' A product already on the bill has its line's quantity raised by one (2 becomes 3)
        ' instead of getting a second line; otherwise a new line is added with quantity 1, the
        ' button's price and an empty note.
        Dim mevcutKalem As (AdisyonKalemID As Integer, Adet As Integer)? = yonetici.AdisyondaUrunVarMi(_adisyonId, urunId)

        If mevcutKalem IsNot Nothing Then
            Dim yeniAdet As Integer = mevcutKalem.Value.Adet + 1
            basarili = yonetici.AdisyonKalemAdetGuncelle(mevcutKalem.Value.AdisyonKalemID, yeniAdet)
        Else
            basarili = yonetici.AdisyonaUrunEkle(_adisyonId, urunId, 1, urunFiyat, "")
        End If

        If basarili Then
            ' Anasayfaya masa dolu olduğu için herhangi bir değişiklik yapıldı
            ' bilgisini yolla. Metodun kendi içinde zaten masa boş mu diye kontrol var.
            MainEventHub.Instance.OnAdisyonDurumuDegisti(_masaId)
        End If

        ' Refresh runs whether or not the write succeeded, so the grid always shows the stored
        ' state.
        AdisyonuYenile()
    End Sub

    ''' <summary>
    ''' The unbound Sil image column is added only once; the per-column setup runs only when data is
    ''' bound and DetayID exists.
    ''' </summary>
    Private Sub DgvStiliniAyarla()
        If Not dgvUrunler.Columns.Contains("Sil") Then
            Dim silKolonu As New DataGridViewImageColumn()
            silKolonu.Name = "Sil"
            silKolonu.HeaderText = ""
            silKolonu.Width = 25
            silKolonu.ImageLayout = DataGridViewImageCellLayout.Zoom
            silKolonu.DefaultCellStyle.Padding = New Padding(5)
            silKolonu.Image = My.Resources.Delete4
            dgvUrunler.Columns.Add(silKolonu)
        End If

        dgvUrunler.BackgroundColor = Color.FromArgb(10, 26, 50)
        dgvUrunler.BorderStyle = BorderStyle.None
        dgvUrunler.GridColor = Color.FromArgb(19, 41, 65)
        dgvUrunler.ColumnHeadersVisible = True
        dgvUrunler.RowHeadersVisible = False
        dgvUrunler.AllowUserToAddRows = False
        dgvUrunler.ReadOnly = False
        dgvUrunler.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvUrunler.DefaultCellStyle.BackColor = Color.FromArgb(10, 26, 50)
        dgvUrunler.DefaultCellStyle.ForeColor = Color.WhiteSmoke
        dgvUrunler.DefaultCellStyle.SelectionBackColor = Color.FromArgb(51, 53, 55)
        dgvUrunler.DefaultCellStyle.SelectionForeColor = Color.Cyan
        dgvUrunler.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(6, 17, 39)
        dgvUrunler.RowTemplate.Height = 28

        ' Adet is the only editable column, and dgvUrunler_CellEndEdit saves its edits; Sil is
        ' shown first, and UrunAdi fills the remaining width.
        If dgvUrunler.DataSource IsNot Nothing AndAlso dgvUrunler.Columns.Contains("DetayID") Then
            dgvUrunler.Columns("DetayID").Visible = False
            dgvUrunler.Columns("UrunID").Visible = False
            dgvUrunler.Columns("Not").Visible = False
            dgvUrunler.Columns("KalemDurum").Visible = False ' Kalem durumu kolonunu gizle
            dgvUrunler.Columns("UrunAdi").HeaderText = "Ürün Adı"
            dgvUrunler.Columns("Adet").HeaderText = "Adet"
            dgvUrunler.Columns("BirimFiyat").HeaderText = "Birim Fiyat"
            dgvUrunler.Columns("Tutar").HeaderText = "Toplam Tutar"
            dgvUrunler.Columns("Sil").HeaderText = ""
            dgvUrunler.Columns("UrunAdi").ReadOnly = True
            dgvUrunler.Columns("BirimFiyat").ReadOnly = True
            dgvUrunler.Columns("Tutar").ReadOnly = True
            dgvUrunler.Columns("Sil").ReadOnly = True
            dgvUrunler.Columns("Adet").ReadOnly = False
            dgvUrunler.Columns("Sil").Width = 25
            dgvUrunler.Columns("Sil").DefaultCellStyle.Padding = New Padding(4)
            dgvUrunler.Columns("Adet").Width = 45
            dgvUrunler.Columns("Sil").DisplayIndex = 0
            dgvUrunler.Columns("UrunAdi").DisplayIndex = 1
            dgvUrunler.Columns("Adet").DisplayIndex = 2
            dgvUrunler.Columns("BirimFiyat").DisplayIndex = 3
            dgvUrunler.Columns("Tutar").DisplayIndex = 4
            dgvUrunler.Columns("UrunAdi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            dgvUrunler.Columns("BirimFiyat").DefaultCellStyle.Format = "c2"
            dgvUrunler.Columns("Tutar").DefaultCellStyle.Format = "c2"
        End If
    End Sub

    Private Sub dgvUrunler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvUrunler.CellClick
        ' Header clicks have row index -1 and are ignored; only the Sil column deletes.
        If e.RowIndex >= 0 AndAlso dgvUrunler.Columns(e.ColumnIndex).Name = "Sil" Then
            ' The line id comes from the hidden DetayID column.
            Dim detayId As Integer = CInt(dgvUrunler.Rows(e.RowIndex).Cells("DetayID").Value)
            SiparisSatiriniSil(detayId)
            DgvStiliniAyarla()
        End If
    End Sub

    Private Sub SiparisSatiriniSil(detayId As Integer)
        ' Also rejects the -1 that GetSelectedDetayId returns when no row is selected.
        If detayId <= 0 Then Return 'Geçersiz ID ile işlem yapma

        If MesajModulu.GosterOnayMesaji("Seçili ürünü adisyondan silmek istediğinizden emin misiniz?", "Satır Silme Onayı", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
            ' The grid is reloaded before the notification, and both happen only after a
            ' confirmed, successful delete.
            If yonetici.AdisyonKalemSil(detayId) Then
                AdisyonuYenile()
                MainEventHub.Instance.OnAdisyonDurumuDegisti(_masaId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A valid quantity typed into the cell is written straight to the database; the grid is then
    ''' reloaded, so the line's amount and the total show the saved quantity.
    ''' </summary>
    Private Sub dgvUrunler_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvUrunler.CellEndEdit
        ' Only quantity edits are saved; other columns are read-only.
        If dgvUrunler.Columns(e.ColumnIndex).Name = "Adet" Then
            ' --- DETAYLI HATA AYIKLAMA İÇİN TRY-CATCH BLOĞU ---
            Try
                Dim detayId As Integer = -1 ' Başlangıç değeri olarak geçersiz bir ID ata
                Dim yeniAdetStr As String = ""

                ' Sütun mevcutsa değerleri almayı dene
                If dgvUrunler.Rows(e.RowIndex).Cells("DetayID").Value IsNot Nothing Then
                    ' If DetayID is empty the id stays -1 and the method returns below without
                    ' saving or refreshing.
                    detayId = CInt(dgvUrunler.Rows(e.RowIndex).Cells("DetayID").Value)
                End If
                If dgvUrunler.Rows(e.RowIndex).Cells("Adet").Value IsNot Nothing Then
                    yeniAdetStr = dgvUrunler.Rows(e.RowIndex).Cells("Adet").Value.ToString()
                End If
                ' Sütunlar bulunamazsa veya değerler alınamazsa burada hata oluşur.
                ' Örneğin, DataGridView'in DataSource'u henüz atanmamışsa.

                If detayId = -1 Then
                    ' Eğer DetayID alınamadıysa işlem yapma
                    Return
                End If

                Dim yeniAdet As Integer
                ' Text such as "abc", "0" or "-2" is rejected with a warning, and the refresh that
                ' follows puts the saved quantity back in the cell.
                If Integer.TryParse(yeniAdetStr, yeniAdet) AndAlso yeniAdet > 0 Then
                    If Not yonetici.AdisyonKalemAdetGuncelle(detayId, yeniAdet) Then
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adet güncellenirken bir hata oluştu. Lütfen tekrar deneyin.")
                    End If
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir adet girin (Sıfırdan büyük bir sayı).")
                End If
                ' Tutar ve toplam kayıtlı adetten yeniden okunur; grid düzenleme olayının içinde
                ' yeniden bağlanmasın diye BeginInvoke ile ertelenir.
                Me.BeginInvoke(New Action(AddressOf AdisyonuYenile))
            Catch ex As Exception
                ' Herhangi bir beklenmedik hata olursa yakala ve göster
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adet güncellenirken beklenmedik bir hata oluştu: " & ex.Message)
                ' Hata olursa da grid'i yenilemeyi deneyebiliriz.
                If Me.IsHandleCreated AndAlso Not Me.IsDisposed Then
                    ' BeginInvoke needs a window handle, so the refresh is queued only while the
                    ' form's handle exists and the form is not disposed.
                    Me.BeginInvoke(New Action(AddressOf AdisyonuYenile))
                End If
            End Try
            ' --- HATA AYIKLAMA BLOĞU SONU ---
        End If
    End Sub

    ''' <summary>
    ''' A right click selects the row under the cursor so the context-menu items, which use the
    ''' selected row, act on the row that was clicked.
    ''' </summary>
    Private Sub dgvUrunler_MouseDown(sender As Object, e As MouseEventArgs) Handles dgvUrunler.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim hit As DataGridView.HitTestInfo = dgvUrunler.HitTest(e.X, e.Y)
            If hit.RowIndex >= 0 Then
                ' Sağ tıklanan satırı da seç (tek satır seçimi için)
                dgvUrunler.ClearSelection()
                dgvUrunler.Rows(hit.RowIndex).Selected = True
            End If
        End If
    End Sub

    ' --- YARDIMCI METOT: SEÇİLİ DETAY ID'Yİ AL ---
    Private Function GetSelectedDetayId() As Integer
        ' Uses the first selected row; full-row selection makes this the clicked line.
        If dgvUrunler.SelectedRows.Count > 0 Then
            Return CInt(dgvUrunler.SelectedRows(0).Cells("DetayID").Value)
        End If
        Return -1 ' Hiçbir satır seçilmemişse
    End Function

    ' --- CONTEXT MENU KLİK OLAY METOTLARI ---
    Private Sub tsmiAdetDegistir_Click(sender As Object, e As EventArgs) Handles tsmiAdetDegistir.Click
        Dim detayId As Integer = GetSelectedDetayId()
        If detayId = -1 Then Exit Sub

        ' The prompt is pre-filled with the current quantity; Cancel returns an empty string,
        ' which fails TryParse, so nothing changes.
        Dim yeniAdetStr As String = InputBox("Yeni adedi girin:", "Adet Değiştir", dgvUrunler.SelectedRows(0).Cells("Adet").Value.ToString())

        Dim yeniAdet As Integer
        If Integer.TryParse(yeniAdetStr, yeniAdet) AndAlso yeniAdet > 0 Then
            If yonetici.AdisyonKalemAdetGuncelle(detayId, yeniAdet) Then
                AdisyonuYenile()
            End If
        End If
    End Sub

    Private Sub tsmiIkramEt_Click(sender As Object, e As EventArgs) Handles tsmiIkramEt.Click
        Dim detayId As Integer = GetSelectedDetayId()
        If detayId = -1 Then Exit Sub

        ' The status strings written here must match those AdisyonuYenile and CellFormatting
        ' compare against, or the line is neither totalled nor coloured as intended.
        If yonetici.AdisyonKalemDurumGuncelle(detayId, "İKRAM") Then
            AdisyonuYenile()
        End If
    End Sub

    Private Sub tsmiIptalEt_Click(sender As Object, e As EventArgs) Handles tsmiIptalEt.Click
        Dim detayId As Integer = GetSelectedDetayId()
        If detayId = -1 Then Exit Sub

        If yonetici.AdisyonKalemDurumGuncelle(detayId, "İPTAL") Then
            AdisyonuYenile()
        End If
    End Sub

    Private Sub tsmiNormaleCevir_Click(sender As Object, e As EventArgs) Handles tsmiNormaleCevir.Click
        Dim detayId As Integer = GetSelectedDetayId()
        If detayId = -1 Then Exit Sub

        If yonetici.AdisyonKalemDurumGuncelle(detayId, "NORMAL") Then
            AdisyonuYenile()
        End If
    End Sub

    Private Sub tsmiSatiriSil_Click(sender As Object, e As EventArgs) Handles tsmiSatiriSil.Click
        Dim detayId As Integer = GetSelectedDetayId()
        ' No -1 check is needed here because SiparisSatiriniSil ignores ids of zero or less.
        SiparisSatiriniSil(detayId) ' Önceki silme metodumuzu yeniden kullanıyoruz
    End Sub

    ''' <summary>
    ''' Runs for each painted cell and styles the whole row from its hidden KalemDurum value; İPTAL
    ''' is struck through, İKRAM is green.
    ''' </summary>
    Private Sub dgvUrunler_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvUrunler.CellFormatting
        If e.RowIndex >= 0 Then
            ' KalemDurum sütununa göre renklendir
            Dim kalemDurum As String = dgvUrunler.Rows(e.RowIndex).Cells("KalemDurum").Value.ToString().ToUpper()

            Select Case kalemDurum
                Case "İPTAL"
                    e.CellStyle.BackColor = Color.FromArgb(255, 205, 210) ' Hafif kırmızı
                    e.CellStyle.ForeColor = Color.DimGray
                    e.CellStyle.Font = _fontStrikeout ' Form seviyesi font nesnesini kullan
                Case "İKRAM"
                    e.CellStyle.BackColor = Color.FromArgb(200, 230, 201) ' Hafif yeşil
                    e.CellStyle.ForeColor = Color.DarkGreen
                    e.CellStyle.Font = _fontRegular
                ' Any value other than İPTAL or İKRAM falls back to the grid's default colours.
                Case Else ' NORMAL
                    e.CellStyle.BackColor = dgvUrunler.DefaultCellStyle.BackColor
                    e.CellStyle.ForeColor = dgvUrunler.DefaultCellStyle.ForeColor
                    e.CellStyle.Font = _fontRegular
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Async Sub so the event handler can await the product load without blocking the UI.
    ''' </summary>
    Private Async Sub KategoriButonu_Click(sender As Object, e As EventArgs)
        Dim btn As Guna.UI2.WinForms.Guna2Button = DirectCast(sender, Guna.UI2.WinForms.Guna2Button)
        ' Clicking the already selected category does nothing, avoiding a needless reload.
        If btn Is _seciliKategoriButonu Then Return

        If _seciliKategoriButonu IsNot Nothing Then
            ' The previous button gets back the fill colour used when the category buttons were
            ' built.
            _seciliKategoriButonu.FillColor = Color.FromArgb(10, 26, 50)
        End If

        btn.FillColor = Color.FromArgb(25, 118, 210)
        _seciliKategoriButonu = btn

        Dim kategoriId As Integer = CInt(btn.Tag)
        Await UrunButonlariniYukle(kategoriId)
    End Sub

    ''' <summary>
    ''' Clears the old products immediately, fetches the new ones off the UI thread, then builds
    ''' buttons after the await back on the UI thread.
    ''' </summary>
    Private Async Function UrunButonlariniYukle(kategoriId As Integer) As Task
        flpUrunler.Controls.Clear()
        flpUrunler.SuspendLayout()

        ' Task.Run keeps the database query from freezing the form; the continuation that creates
        ' controls resumes on the UI thread.
        Dim urunData As DataTable = Await Task.Run(Function() yonetici.UrunleriGetir(kategoriId))

        For Each rowUrun As DataRow In urunData.Rows
            Dim btn As New Guna.UI2.WinForms.Guna2Button()
            btn.Text = rowUrun("UrunAdi").ToString()
            ' This anonymous object is what UrunButonu_Click reads for the product id and price.
            btn.Tag = New With {.Id = CInt(rowUrun("UrunId")), .Fiyat = CDec(rowUrun("BirimFiyat"))}
            btn.Size = New Size(120, 90)
            btn.Margin = New Padding(5)
            btn.Font = _fontUrunButon
            btn.BorderRadius = 8
            btn.FillColor = Color.FromArgb(8, 22, 44)
            btn.ForeColor = Color.FromArgb(182, 194, 206)
            btn.BorderThickness = 1
            btn.BorderColor = Color.FromArgb(10, 38, 69)
            btn.HoverState.FillColor = Color.FromArgb(70, 75, 90)

            ' The image is optional: the column may be absent or DBNull, and a failed conversion
            ' leaves the button without an image.
            If rowUrun.Table.Columns.Contains("Resim") AndAlso Not IsDBNull(rowUrun("Resim")) Then
                Try
                    Dim resimBytes As Byte() = CType(rowUrun("Resim"), Byte())
                    If resimBytes.Length > 0 Then
                        btn.Image = ResimYardimci.ByteArraydenResimYap(resimBytes)
                    End If
                Catch ex As Exception
                    btn.Image = Nothing
                End Try
            End If

            ' Tile layout with image and text offsets places a 40×40 image above the product name.
            btn.Tile = True
            btn.ImageSize = New Size(40, 40)
            btn.ImageOffset = New Point(0, 10)
            btn.TextOffset = New Point(0, 5)
            btn.TextAlign = HorizontalAlignment.Center

            AddHandler btn.Click, AddressOf UrunButonu_Click
            flpUrunler.Controls.Add(btn)
        Next

        flpUrunler.ResumeLayout(True)
    End Function

End Class
