' Windows Forms screen for entering, editing, deleting, filtering and reporting expense records,
' with the data work done by GiderYoneticisi and a SQLite query for the year list. Every filter
' path writes the date pickers and the year combo, then calls FiltreleVeGoster, which reads them,
' searches, rebinds the grid and updates the total label. A grid click loads a row into the editor
' and sets _seciliGiderId, which decides between insert and update on save. FormuTemizle returns
' the editor to new-record mode. The report buttons run their own searches and pass the results to
' RaporuHazirlaVeOnizle, which builds a PDF in memory and shows it in a preview dialog.
Imports System.Data.SQLite
Imports System.Globalization
Imports System.IO ' PDF için
Imports iTextSharp.text ' PDF için
Imports iTextSharp.text.pdf ' PDF için

Public Class FormGiderler

    ''' <summary>
    ''' Id of the record loaded in the editor; 0 means a new record. CellClick sets it and
    ''' FormuTemizle resets it, and btnKaydet uses it to choose Insert or Update while btnSil
    ''' refuses to run on 0.
    ''' </summary>
    Private _seciliGiderId As Integer = 0
    ''' <summary>
    ''' Every currency display and the amount parse use this culture, so entry and output follow
    ''' Turkish separators whatever the machine culture is, and text shown by CellClick parses back
    ''' in btnKaydet.
    ''' </summary>
    Private ReadOnly TrCulture As New CultureInfo("tr-TR")

    Private Sub FormGiderler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Formun ilk açıldığında tüm verileri yükle
        YillariDoldur()
        ' The category and payment lists are bound before FormuTemizle runs, so it finds items and
        ' can select the placeholder at index 0.
        KategorileriDoldur()
        OdemeTipleriniDoldur()
        cmbYilFiltre.SelectedValue = 0 ' Başlangıçta "Tümü" seçili olsun
        dtpBaslangic.Value = Date.Today.AddDays(-7) ' Başlangıç tarihi = Son 7 gün
        dtpBitis.Value = Date.Today ' Bitiş tarihi = Bugün
        FiltreleVeGoster() ' `cmbYilFiltre`'deki değer değiştirilmediği için bu çağrı tarih filtresini kullanır
        ' Runs after the grid is filled. FormuTemizle resets only the editor, so the range pickers
        ' keep the last-7-days range shown in the grid.
        FormuTemizle()
        ' Tooltip texts are loaded before IpuclariniYapilandir applies them to the form's
        ' controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        ' Eğer ToolTip nesnesi Nothing değilse (yani Tasarımcıda oluşturulmuşsa) yapılandır
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

            ' Formdaki tüm tooltip'leri otomatik olarak ayarla
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    ''' <summary>
    ''' Binds the year filter to "Tümü" (value 0) followed by each distinct year found in expense
    ''' dates, newest first. The anonymous objects expose YilDegeri as the value and YilMetni as the
    ''' display text.
    ''' </summary>
    Private Sub YillariDoldur()
        Dim years As New List(Of Object)
        years.Add(New With {.YilDegeri = 0, .YilMetni = "Tümü"})
        Try
            Using conn = VeriTabani.BaglantiAc()
                ' strftime('%Y', ...) turns each stored date into its four-digit year text, and
                ' DISTINCT removes repeats, so three expenses in one year yield one row.
                Dim sql As String = "SELECT DISTINCT strftime('%Y', Tarih) AS GiderYili FROM Giderler ORDER BY GiderYili DESC"
                Using cmd As New SQLiteCommand(sql, conn)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim yearStr As String = reader("GiderYili").ToString()
                            years.Add(New With {.YilDegeri = CInt(yearStr), .YilMetni = yearStr})
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
        ' Rebinding the DataSource resets the combo's selection, so callers set SelectedValue
        ' again afterwards.
        cmbYilFiltre.DataSource = years
        cmbYilFiltre.DisplayMember = "YilMetni"
        cmbYilFiltre.ValueMember = "YilDegeri"
    End Sub

    ''' <summary>
    ''' Each combo gets its own list because two combos bound to the same list instance share one
    ''' selection in WinForms. The filter list leads with "Tümü" and the entry list with a
    ''' placeholder, and both use id 0.
    ''' </summary>
    Private Sub KategorileriDoldur()
        Dim kategoriListesi As List(Of GiderKategoriDto) = GiderKategoriRepository.GetAll()
        Dim filtreKategorileri As New List(Of GiderKategoriDto)
        filtreKategorileri.Add(New GiderKategoriDto With {.KategoriID = 0, .KategoriAdi = "Tümü"})
        filtreKategorileri.AddRange(kategoriListesi)
        cmbKategoriFiltre.DataSource = filtreKategorileri
        cmbKategoriFiltre.DisplayMember = "KategoriAdi"
        cmbKategoriFiltre.ValueMember = "KategoriID"
        Dim kayitKategorileri As New List(Of GiderKategoriDto)
        ' btnKaydet rejects category id 0, so this placeholder can never be saved.
        kayitKategorileri.Add(New GiderKategoriDto With {.KategoriID = 0, .KategoriAdi = "Lütfen Kategori Seçin..."})
        kayitKategorileri.AddRange(kategoriListesi)
        cmbGiderKategorisi.DataSource = kayitKategorileri
        cmbGiderKategorisi.DisplayMember = "KategoriAdi"
        cmbGiderKategorisi.ValueMember = "KategoriID"
        cmbGiderKategorisi.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The value member is the type name, and the saved expense stores that text rather than an id.
    ''' </summary>
    Private Sub OdemeTipleriniDoldur()
        Dim odemeTipleriListesi As List(Of OdemeTipiDto) = OdemeTipiYoneticisi.GetAll()

        ' ComboBox için yeni bir liste oluştur.
        Dim kayitOdemeTipleri As New List(Of OdemeTipiDto)
        ' The placeholder has only a display name; btnKaydet detects it by SelectedIndex 0 and
        ' stores an empty string instead.
        kayitOdemeTipleri.Add(New OdemeTipiDto With {.TipAdi = "Lütfen Ödeme Tipi Seçin..."})
        kayitOdemeTipleri.AddRange(odemeTipleriListesi)

        ' ComboBox'ı doldur.
        cmbOdemeTipi.DataSource = kayitOdemeTipleri
        cmbOdemeTipi.DisplayMember = "TipAdi" ' Görünecek metin
        cmbOdemeTipi.ValueMember = "TipAdi"   ' Arkada tutulacak değer

        cmbOdemeTipi.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Reads the filter controls, searches, binds the result to the grid, and shows the sum of
    ''' amounts in the total label.
    ''' </summary>
    Private Sub FiltreleVeGoster()
        Dim baslangic As Date = dtpBaslangic.Value.Date
        Dim bitis As Date = dtpBitis.Value.Date
        ' SelectedValue is Nothing before binding, and the If fallback turns that into 0, the
        ' "Tümü" value.
        Dim kategoriId As Integer = If(cmbKategoriFiltre.SelectedValue, 0)
        Dim selectedYear As Integer = If(cmbYilFiltre.SelectedValue, 0)

        ' Eğer bir yıl seçilmişse (Tümü dışında),
        ' arama aralığını o yılın tamamını kapsayacak şekilde ayarla.
        If selectedYear > 0 Then
            baslangic = New Date(selectedYear, 1, 1)   ' Örnek: 2023-01-01
            bitis = New Date(selectedYear, 12, 31) ' Örnek: 2023-12-31

            ' DateTimePicker kontrollerinin değerlerini de bu yenilenen aralıkla eşleştirelim,
            ' böylece kullanıcı arayüzde doğru aralığın seçili olduğunu görür.
            dtpBaslangic.Value = baslangic
            dtpBitis.Value = bitis
        End If

        Try
            ' Her durumda tarih aralığı üzerinden filtreleme yapılır.
            Dim giderler As List(Of GiderDto) = GiderYoneticisi.Search(baslangic, bitis, kategoriId)
            dgvGiderler.DataSource = giderler

            ' The total covers only the rows returned for the current filter. An empty result sums
            ' to 0.
            Dim toplamGider As Decimal = giderler.Sum(Function(g) g.Tutar)
            lblToplamGider.Text = $"Toplam Gider: {toplamGider.ToString("C2", TrCulture)}"
            FormatDataGrid()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Giderler listelenirken bir hata oluştu: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Column names must match GiderDto property names, because the grid generates its columns from
    ''' the bound list.
    ''' </summary>
    Private Sub FormatDataGrid()
        ' With no rows the header and format setup is skipped.
        If dgvGiderler.RowCount = 0 Then Return
        dgvGiderler.Columns("GiderID").Visible = False
        dgvGiderler.Columns("KategoriID").Visible = False
        dgvGiderler.Columns("Tarih").HeaderText = "Tarih"
        dgvGiderler.Columns("KategoriAdi").HeaderText = "Kategori"
        dgvGiderler.Columns("Aciklama").HeaderText = "Açıklama"
        dgvGiderler.Columns("Tutar").HeaderText = "Tutar"
        dgvGiderler.Columns("OdemeTipi").HeaderText = "Ödeme Tipi"
        dgvGiderler.Columns("FaturaNo").HeaderText = "Fatura No"
        ' Currency format with two decimals, rendered in Turkish culture through the next line.
        dgvGiderler.Columns("Tutar").DefaultCellStyle.Format = "c2"
        dgvGiderler.Columns("Tutar").DefaultCellStyle.FormatProvider = TrCulture
        dgvGiderler.Columns("Aciklama").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub BtnBuGun_Click(sender As Object, e As EventArgs) Handles BtnBuGun.Click
        ' Clearing the year first matters: a non-zero year would make FiltreleVeGoster replace
        ' today's range with a full year.
        cmbYilFiltre.SelectedValue = 0
        cmbKategoriFiltre.SelectedValue = 0 ' Kategori Filtresini de temizleyelim
        dtpBaslangic.Value = Date.Today
        dtpBitis.Value = Date.Today
        FiltreleVeGoster()
    End Sub

    ''' <summary>
    ''' A year that was selected has already written its full range into the pickers, so clearing it
    ''' lets the picker dates (possibly edited by the user) drive the search instead.
    ''' </summary>
    Private Sub btnFiltrele_Click(sender As Object, e As EventArgs) Handles btnFiltrele.Click
        If CInt(If(cmbYilFiltre.SelectedValue, 0)) > 0 Then
            cmbYilFiltre.SelectedValue = 0
        End If
        FiltreleVeGoster()
    End Sub

    Private Sub btnFiltreTemizle_Click(sender As Object, e As EventArgs) Handles btnFiltreTemizle.Click
        cmbKategoriFiltre.SelectedValue = 0
        cmbYilFiltre.SelectedValue = 0 ' Yıl filtresini "Tümü"ne çek
        ' Shows a wide range from a fixed start year to today, with year and category cleared.
        dtpBaslangic.Value = New Date(2020, 1, 1) ' Görsel olarak sistemdeki en eski tarihe ayarla
        dtpBitis.Value = Date.Today
        FiltreleVeGoster()
    End Sub
    Private Sub btnBuYil_Click(sender As Object, e As EventArgs) Handles btnBuYil.Click
        ' Only the year combo is set here; FiltreleVeGoster expands it to the year's first and
        ' last day and writes those into the pickers.
        cmbYilFiltre.SelectedValue = Date.Today.Year
        cmbKategoriFiltre.SelectedValue = 0 ' Kategori Filtresini de temizleyelim
        FiltreleVeGoster()
    End Sub

    Private Sub btnBuAy_Click(sender As Object, e As EventArgs) Handles btnBuAy.Click
        ' Diğer ön filtreleri temizleyelim
        cmbYilFiltre.SelectedValue = 0
        cmbKategoriFiltre.SelectedValue = 0 ' Kategori Filtresini de temizleyelim
        ' Tarihleri manuel olarak o anki aya ayarla
        dtpBaslangic.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        ' The first of the month plus one month minus one day lands on that month's last day, 28,
        ' 29, 30 or 31 as the month requires.
        dtpBitis.Value = dtpBaslangic.Value.AddMonths(1).AddDays(-1)
        FiltreleVeGoster()
    End Sub

    Private Sub btnGecenAy_Click(sender As Object, e As EventArgs) Handles btnGecenAy.Click
        ' Diğer ön filtreleri temizleyelim
        cmbYilFiltre.SelectedValue = 0
        cmbKategoriFiltre.SelectedValue = 0 ' Kategori Filtresini de temizleyelim
        ' Tarihleri manuel olarak bir önceki aya ayarla
        Dim gecenAy As Date = Date.Today.AddMonths(-1)
        dtpBaslangic.Value = New Date(gecenAy.Year, gecenAy.Month, 1)
        dtpBitis.Value = dtpBaslangic.Value.AddMonths(1).AddDays(-1)
        FiltreleVeGoster()
    End Sub

    Private Sub btnYeni_Click(sender As Object, e As EventArgs) Handles btnYeni.Click
        FormuTemizle()
    End Sub

    ''' <summary>
    ''' Validates the category and amount, builds a GiderDto from the editor, inserts or updates it,
    ''' then resets the filters to the last seven days and clears the editor.
    ''' </summary>
    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        If cmbGiderKategorisi.SelectedValue Is Nothing OrElse CInt(cmbGiderKategorisi.SelectedValue) = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen bir kategori seçin.")
            Return
        End If
        Dim tutar As Decimal
        ' NumberStyles.Currency with Turkish culture accepts the symbol and thousands separators
        ' that CellClick writes. Zero and negative amounts are rejected like unparseable text.
        If Not Decimal.TryParse(txtTutar.Text, NumberStyles.Currency, TrCulture, tutar) OrElse tutar <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen geçerli bir tutar girin.")
            Return
        End If
        Dim gider As New GiderDto With {
            .GiderID = _seciliGiderId,
             .Tarih = dtpGiderTarihi.Value,
            .KategoriID = CInt(cmbGiderKategorisi.SelectedValue),
            .Tutar = tutar,
            .Aciklama = txtAciklama.Text,
            .OdemeTipi = If(cmbOdemeTipi.SelectedIndex > 0, cmbOdemeTipi.Text, ""),
            .FaturaNo = txtFaturaNo.Text
        }
        Try
            If _seciliGiderId = 0 Then
                GiderYoneticisi.Insert(gider)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, Nothing)
            Else
                GiderYoneticisi.Update(gider)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, Nothing)
            End If
            ' Runs after the write so a record in a year not yet listed shows up in the year
            ' filter; its rebind also resets the year selection, which the next line sets
            ' explicitly.
            YillariDoldur() ' Yıl listesini yeniden yükle (yeni yıl eklenmiş olabilir)
            ' Yıl seçimini resetlemek, ardından son 7 günün tarihlerini
            ' ayarlayıp filtreleme yapmak daha tutarlıdır.
            cmbYilFiltre.SelectedValue = 0 ' Yıl filtresini "Tümü"ne çek
            dtpBaslangic.Value = Date.Today.AddDays(-7) ' Başlangıç tarihi = Son 7 gün
            dtpBitis.Value = Date.Today
            FiltreleVeGoster()
            ' Runs after the grid is rebound so ClearSelection applies to the new rows and the
            ' editor returns to insert mode.
            FormuTemizle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Kayıt işlemi sırasında bir hata oluştu: {ex.Message}")
        End Try
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        If _seciliGiderId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen silmek için bir gider kaydı seçin.")
            Return
        End If

        If MesajModulu.GosterOnayMesaji("Bu gider kaydını silmek istediğinize emin misiniz?", "Silme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
            Try
                GiderYoneticisi.Delete(_seciliGiderId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, Nothing)

                ' YillariDoldur rebinds the combo and loses its selection, so the value is kept
                ' here and restored afterwards, keeping the user's year filter across the delete.
                Dim currentYearFilter = cmbYilFiltre.SelectedValue ' Mevcut yıl filtresini sakla
                YillariDoldur() ' Yıl listesini yeniden yükle (silinen kayıt bir yılın tek kaydı olabilir)

                cmbYilFiltre.SelectedValue = currentYearFilter ' Önceki filtreyi geri yükle
                FiltreleVeGoster() ' Filtreleri koru, yıl listesini güncelledikten sonra filtrele
                ' Clearing after the delete resets _seciliGiderId, so the deleted id cannot be
                ' deleted or updated again.
                FormuTemizle()

            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Silme işlemi sırasında bir hata oluştu: {ex.Message}")
            End Try
        End If
    End Sub

    Private Sub btnKategorileriYonet_Click(sender As Object, e As EventArgs) Handles btnKategorileriYonet.Click
        ' Kategori Yönetimi formunu diyalog olarak aç
        Using kategoriForm As New FormGiderKategorileri()
            kategoriForm.ShowDialog(Me)
        End Using
        ' Form kapandıktan sonra kategori listesini yenile
        KategorileriDoldur()
    End Sub

    Private Sub btnOdemeTipleriYonet_Click(sender As Object, e As EventArgs) Handles btnOdemeTipleriYonet.Click
        ' Formu bir diyalog olarak açıyoruz
        Using odemeTipiForm As New FormOdemeTipleri()
            odemeTipiForm.ShowDialog(Me)
        End Using
        ' Form kapandıktan sonra listeyi yenile
        OdemeTipleriniDoldur()
    End Sub

    ''' <summary>
    ''' Returns the editor to new-record mode: id 0, current time, placeholders selected, text boxes
    ''' empty, button labelled for saving and delete disabled.
    ''' </summary>
    Private Sub FormuTemizle()
        _seciliGiderId = 0
        dtpGiderTarihi.Value = DateTime.Now
        ' Setting SelectedIndex 0 on an empty combo throws, so -1 is used when there are no items.
        If cmbGiderKategorisi.Items.Count > 0 Then
            cmbGiderKategorisi.SelectedIndex = 0
        Else
            cmbGiderKategorisi.SelectedIndex = -1
        End If
        txtTutar.Clear()
        If cmbOdemeTipi.Items.Count > 0 Then
            cmbOdemeTipi.SelectedIndex = 0
        Else
            cmbOdemeTipi.SelectedIndex = -1
        End If
        txtFaturaNo.Clear()
        txtAciklama.Clear()
        ' Without this a highlighted grid row would suggest a record is loaded when the editor is
        ' in new mode.
        dgvGiderler.ClearSelection()
        btnKaydet.Text = "Kaydet"
        btnSil.Enabled = False
    End Sub

    Private Sub dgvGiderler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvGiderler.CellClick
        ' Header clicks report row index -1 and are ignored.
        If e.RowIndex >= 0 Then
            ' The grid is bound to a List(Of GiderDto), so each row's bound item is the DTO
            ' itself.
            Dim selectedGider As GiderDto = CType(dgvGiderler.Rows(e.RowIndex).DataBoundItem, GiderDto)

            If selectedGider IsNot Nothing Then
                _seciliGiderId = selectedGider.GiderID
                dtpGiderTarihi.Value = selectedGider.Tarih
                cmbGiderKategorisi.SelectedValue = selectedGider.KategoriID
                ' Written in Turkish currency format so btnKaydet's currency parse accepts it
                ' unchanged.
                txtTutar.Text = selectedGider.Tutar.ToString("C2", TrCulture)
                ' Setting Text selects the item whose display text matches; an empty stored type
                ' leaves no real item matched.
                cmbOdemeTipi.Text = selectedGider.OdemeTipi
                txtFaturaNo.Text = selectedGider.FaturaNo
                txtAciklama.Text = selectedGider.Aciklama
                btnKaydet.Text = "Güncelle"
                btnSil.Enabled = True
            End If
        End If
    End Sub


    Private Sub txtTutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTutar.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.SayiBinlik)
    End Sub

    ' YIL FİLTRESİ DEĞİŞİM OLAYI
    Private Sub cmbYilFiltre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYilFiltre.SelectedIndexChanged
        ' Sadece kullanıcı tarafından değiştiriliyorsa (uygulama yüklenirken değil) filtrele
        If cmbYilFiltre.Focused Then
            FiltreleVeGoster()
        End If
    End Sub

    ' PDF & RAPORLAMA MOTORU

    ' Rapor Hazırlama Metodu
    Private Sub RaporuHazirlaVeOnizle(giderListesi As List(Of GiderDto), raporBasligi As String)
        ' A null or empty list ends with a warning, so no empty PDF is produced.
        If giderListesi Is Nothing OrElse giderListesi.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Raporlanacak veri bulunamadı.")
            Return
        End If

        Try
            Using mstream As New MemoryStream()

                ' --- 1. Adım: PDF ve Fontları Hazırla ---
                Dim belge As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 25, 25, 30, 30)
                Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(belge, mstream)
                ' Keeps the writer from closing mstream, leaving it to the Using block so its
                ' bytes are read after the document is finished.
                writer.CloseStream = False

                belge.Open()
                Dim fontYolu As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf")
                ' Arial from the system fonts folder with IDENTITY_H encoding so Turkish
                ' characters render. If the file is missing, CreateFont throws and the catch below
                ' reports it.
                Dim baseFont As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(fontYolu, iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)

                Dim fontBaslik As New iTextSharp.text.Font(baseFont, 16, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
                Dim fontAlt As New iTextSharp.text.Font(baseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.DarkGray)
                Dim fontTabloBaslik As New iTextSharp.text.Font(baseFont, 10, iTextSharp.text.Font.BOLD, BaseColor.WHITE)
                Dim fontHucre As New iTextSharp.text.Font(baseFont, 9, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)

                Dim fontVurgu As New iTextSharp.text.Font(baseFont, 11, iTextSharp.text.Font.BOLD, BaseColor.RED)

                ' --- 2. Adım: Başlık ve Alt Bilgi ---
                Dim baslik As New iTextSharp.text.Paragraph(raporBasligi, fontBaslik)
                baslik.Alignment = iTextSharp.text.Element.ALIGN_CENTER
                baslik.SpacingAfter = 10
                belge.Add(baslik)

                Dim tarihBilgisi As New iTextSharp.text.Paragraph($"Rapor Tarihi: {DateTime.Now:dd.MM.yyyy HH:mm}", fontAlt)
                tarihBilgisi.Alignment = iTextSharp.text.Element.ALIGN_RIGHT
                tarihBilgisi.SpacingAfter = 20
                belge.Add(tarihBilgisi)

                ' --- 3. Adım: Tabloyu Oluştur ve Doldur ---
                Dim tablo As New iTextSharp.text.pdf.PdfPTable(6) ' 6 Sütun
                tablo.WidthPercentage = 100
                ' Widths are relative, so 15:20:30:15:10:15 gives the description column the
                ' largest share of the full page width.
                tablo.SetWidths(New Single() {15, 20, 30, 15, 10, 15}) ' Sütun genişlikleri

                Dim basliklar As String() = {"Tarih", "Kategori", "Açıklama", "Ödeme Tipi", "Fatura No", "Tutar"}
                ' The six header cells fill the first row, and each expense below adds exactly six
                ' cells, keeping every row aligned.
                For Each baslikMetni As String In basliklar
                    Dim cell As New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(baslikMetni, fontTabloBaslik))
                    cell.BackgroundColor = BaseColor.GRAY
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.Padding = 5
                    tablo.AddCell(cell)
                Next

                Dim genelToplam As Decimal = 0
                For Each gider As GiderDto In giderListesi
                    tablo.AddCell(New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(gider.Tarih.ToString("dd.MM.yyyy"), fontHucre)))
                    tablo.AddCell(New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(gider.KategoriAdi, fontHucre)))
                    tablo.AddCell(New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(gider.Aciklama, fontHucre)))
                    tablo.AddCell(New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(gider.OdemeTipi, fontHucre)))
                    tablo.AddCell(New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(gider.FaturaNo, fontHucre)))
                    Dim tutarCell As New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(gider.Tutar.ToString("C2", TrCulture), fontHucre))
                    tutarCell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_RIGHT
                    tablo.AddCell(tutarCell)
                    ' Running total of the listed amounts; for amounts 100 and 250.50 the footer
                    ' shows 350,50 in Turkish currency format.
                    genelToplam += gider.Tutar
                Next

                belge.Add(tablo)

                ' --- 4. Adım: Toplamı Ekle ---
                Dim toplamParagraf As New iTextSharp.text.Paragraph($"Genel Toplam: {genelToplam.ToString("C2", TrCulture)}", fontVurgu)
                toplamParagraf.Alignment = iTextSharp.text.Element.ALIGN_RIGHT
                toplamParagraf.SpacingBefore = 10
                belge.Add(toplamParagraf)

                ' --- 5. Adım: Belgeyi Bitir, Akışa Yaz ve Önizle ---
                belge.Close()
                writer.Close()
                Dim pdfBytes As Byte() = mstream.ToArray()

                ' The preview receives the finished bytes, so the stream can be disposed once the
                ' dialog closes.
                Using onizlemeForm As New FormPdfOnizleme(pdfBytes)
                    onizlemeForm.ShowDialog(Me)
                End Using

            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"PDF oluşturulurken hata: {ex.Message}")
        End Try
    End Sub

    ' --- RAPOR BUTON OLAYLARI ---

    Private Sub BtnBuGunRapor_Click(sender As Object, e As EventArgs) Handles BtnBuGunRapor.Click
        Dim tarih As Date = Date.Today
        Dim bitisTarihi As Date = Date.Today
        ' Category 0 is the same "Tümü" value the filter combo uses, so these reports pass it for
        ' every category.
        Dim giderListesi As List(Of GiderDto) = GiderYoneticisi.Search(tarih, bitisTarihi, 0)
        RaporuHazirlaVeOnizle(giderListesi, $"GÜNLÜK GİDER RAPORU ({tarih:dd.MM.yyyy})")
    End Sub

    Private Sub BtnBuAyRapor_Click(sender As Object, e As EventArgs) Handles BtnBuAyRapor.Click
        Dim ilkGun As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
        Dim sonGun As Date = ilkGun.AddMonths(1).AddDays(-1)
        Dim giderListesi As List(Of GiderDto) = GiderYoneticisi.Search(ilkGun, sonGun, 0)
        ' The month name in the title uses the current UI culture, because the interpolation is
        ' not given TrCulture.
        RaporuHazirlaVeOnizle(giderListesi, $"BU AYIN GİDER RAPORU ({ilkGun:MMMM yyyy})")
    End Sub

    Private Sub BtnGecenAyRapor_Click(sender As Object, e As EventArgs) Handles BtnGecenAyRapor.Click
        Dim gecenAy As Date = Date.Today.AddMonths(-1)
        Dim ilkGun As Date = New Date(gecenAy.Year, gecenAy.Month, 1)
        Dim sonGun As Date = ilkGun.AddMonths(1).AddDays(-1)
        Dim giderListesi As List(Of GiderDto) = GiderYoneticisi.Search(ilkGun, sonGun, 0)
        RaporuHazirlaVeOnizle(giderListesi, $"GEÇEN AYIN GİDER RAPORU ({ilkGun:MMMM yyyy})")
    End Sub

    Private Sub BtnYilRapor_Click(sender As Object, e As EventArgs) Handles BtnYilRapor.Click
        Dim targetYear As Integer = Date.Today.Year ' Varsayılan olarak mevcut yıl

        ' Eğer ComboBox'tan geçerli bir yıl seçilmişse onu kullan
        If cmbYilFiltre.SelectedValue IsNot Nothing AndAlso IsNumeric(cmbYilFiltre.SelectedValue) Then
            Dim selectedYear As Integer = CInt(cmbYilFiltre.SelectedValue)
            If selectedYear > 0 Then ' "Tümü" (0) seçilmemişse
                targetYear = selectedYear
            End If
        End If

        Dim ilkGun As Date = New Date(targetYear, 1, 1)
        Dim sonGun As Date = New Date(targetYear, 12, 31)
        Dim giderListesi As List(Of GiderDto) = GiderYoneticisi.Search(ilkGun, sonGun, 0)
        RaporuHazirlaVeOnizle(giderListesi, $"{targetYear} YILI GİDER RAPORU")
    End Sub

    Private Sub BtnTumRapor_Click(sender As Object, e As EventArgs) Handles BtnTumRapor.Click
        ' Tüm zamanları kapsar
        Dim baslangicTarihi As Date = New Date(2000, 1, 1) ' Çok eski bir tarih
        ' The range ends today, so expenses dated after today are not included in this report.
        Dim bitisTarihi As Date = Date.Today
        Dim giderListesi As List(Of GiderDto) = GiderYoneticisi.Search(baslangicTarihi, bitisTarihi, 0)
        RaporuHazirlaVeOnizle(giderListesi, "GENEL GİDER RAPORU (TÜM ZAMANLAR)")
    End Sub

    Private Sub BtnTarihselRapor_Click(sender As Object, e As EventArgs) Handles BtnTarihselRapor.Click
        ' Filtre panelindeki tarihleri kullan
        Dim baslangic As Date = dtpBaslangic.Value.Date
        Dim bitis As Date = dtpBitis.Value.Date

        ' Reversed pickers are refused before searching, so the title range always runs forward.
        If baslangic > bitis Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Başlangıç tarihi bitiş tarihinden büyük olamaz.")
            Return
        End If

        ' Mevcut filtrelenmiş listeyi almak yerine, yeni bir arama yap
        Dim giderListesi As List(Of GiderDto) = GiderYoneticisi.Search(baslangic, bitis, 0) ' Sadece tarihe göre filtrele
        RaporuHazirlaVeOnizle(giderListesi, $"ÖZEL GİDER RAPORU ({baslangic:dd.MM.yyyy} - {bitis:dd.MM.yyyy})")
    End Sub
End Class
