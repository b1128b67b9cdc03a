' Builds a monthly room-occupancy calendar: a grid on the form with one row per room and one
' column per day, plus two PDF exports shown in a preview window. Rooms and the reservations
' overlapping the chosen month are read from SQLite again each time a view is built. A day counts
' as occupied when it falls on or after the check-in date and before the check-out date, so the
' check-out day itself stays free. The grid refresh must run before the multi-room PDF, because
' that export takes its column count from the grid. The single-room export lays the month out as a
' Monday-first weekly calendar, with bookings filled in only if asked.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Public Class FormPrintableCalendar


    ''' <summary>
    ''' Minimal room record used by both the grid and the room picker; its members are properties
    ''' because ComboBox binding through DisplayMember and ValueMember looks up properties by name.
    ''' </summary>
    Private Class Oda
        Public Property OdaId As Integer
        Public Property OdaAdi As String
    End Class

    Public Sub New()
        ' Bu çağrı, dizayner için gereklidir.
        InitializeComponent()
        ' Only the month and year of the picker's value are ever used, so the picker shows just
        ' those two parts.
        dtpAySecici.Format = DateTimePickerFormat.Custom
        dtpAySecici.CustomFormat = "MMMM yyyy"
    End Sub

    Private Sub FormPrintableCalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The picker starts on the current month, and the grid is filled right away so the print
        ' button's empty-grid check passes without a manual refresh.
        dtpAySecici.Value = DateTime.Now
        TakvimiDoldur()

        ' ToolTip verilerini JSON'dan yükle
        ToolTipYoneticisi.Yukle("tooltips.json")
        ' Bu formdaki ipuçlarını yapılandır
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        ' The tooltip setup runs only when the tooltip component exists, so the form still works
        ' without it.
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

            ' Tüm kontrol ipuçlarını uygula
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    Private Sub btnYenile_Click(sender As Object, e As EventArgs) Handles btnYenile.Click
        TakvimiDoldur()
    End Sub

    Private Sub btnYazdir_Click(sender As Object, e As EventArgs) Handles btnYazdir.Click
        ' A zero row count means the grid has never been filled or there are no rooms.
        If dgvTakvim.Rows.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Önce takvimi oluşturmalısınız.")
            Return
        End If
        ' The grid is rebuilt before exporting so its day columns match the month now in the
        ' picker; the export builds a date from each column index, and a stale column count from a
        ' longer month would produce an invalid day such as 31 February.
        TakvimiDoldur()
        TakvimiPdfOlarakDisaAktar()
    End Sub


    Private Sub btnOdaSablonuYazdir_Click(sender As Object, e As EventArgs) Handles btnOdaSablonuYazdir.Click
        ' Rooms are read once here and shared by the picker list and the empty check, so an empty
        ' room table stops the dialog from opening at all.
        Dim odalar As List(Of Oda) = OdalariGetir()
        If odalar Is Nothing OrElse odalar.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Sistemde kayıtlı oda bulunamadı.")
            Return
        End If

        ' Oda seçim diyaloğunu oluştur
        Using frm As New Form With {
        .Text = "Oda Takvimi Yazdır",
        .Size = New Size(350, 200),
        .StartPosition = FormStartPosition.CenterParent,
        .FormBorderStyle = FormBorderStyle.FixedDialog,
        .MaximizeBox = False,
        .MinimizeBox = False
    }
            ' Kontrolleri ekle
            Dim lbl = New Label With {.Text = "Yazdırmak istediğiniz odayı seçin:",
                              .Location = New Point(20, 15),
                              .AutoSize = True}
            ' Binding the room list lets SelectedValue return the OdaId and SelectedItem the Oda
            ' object; DropDownList prevents typing a name that is not in the list.
            Dim cmbOdalar = New ComboBox With {.DataSource = odalar,
                                           .DisplayMember = "OdaAdi",
                                           .ValueMember = "OdaId",
                                           .DropDownStyle = ComboBoxStyle.DropDownList,
                                           .Location = New Point(20, 40),
                                           .Width = 280}
            ' When checked, the export reads reservations and fills the days; when unchecked, it
            ' prints an empty monthly template for the room.
            Dim chkDoluGoster = New CheckBox With {.Text = "Mevcut Rezervasyonları Göster",
                                               .Location = New Point(20, 75),
                                               .Width = 280,
                                               .Checked = True} ' Varsayılan olarak dolu seçili gelsin
            ' Giving the button DialogResult.OK makes clicking it close the dialog with that
            ' result without a click handler; closing with the title bar returns Cancel and
            ' nothing is exported.
            Dim btnOlustur = New Button With {.Text = "PDF Oluştur",
                                          .DialogResult = DialogResult.OK,
                                          .Location = New Point(190, 110),
                                          .Size = New Size(110, 30)}

            frm.Controls.Add(lbl)
            frm.Controls.Add(cmbOdalar)
            frm.Controls.Add(chkDoluGoster)
            frm.Controls.Add(btnOlustur)
            ' AcceptButton lets Enter confirm the dialog as well.
            frm.AcceptButton = btnOlustur

            ' Pencereyi göster ve işlemi yap
            If frm.ShowDialog(Me) = DialogResult.OK Then
                ' These values are read after ShowDialog returns but before the Using block
                ' disposes the dialog and its controls.
                Dim secilenOdaId As Integer = CInt(cmbOdalar.SelectedValue)
                Dim secilenOdaAdi As String = CType(cmbOdalar.SelectedItem, Oda).OdaAdi
                ' The month comes from the main form's picker, not from the dialog, so the room
                ' template is for whatever month is selected on the form.
                Dim secilenTarih As Date = dtpAySecici.Value
                Dim doluMu As Boolean = chkDoluGoster.Checked

                OdaSablonuPdfOlarakDisaAktar(secilenOdaId, secilenOdaAdi, secilenTarih, doluMu)
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Exports the whole month for every room as a landscape A4 PDF, with up to 18 rooms per page,
    ''' and then opens it in the preview form; any exception along the way is shown as an error
    ''' message instead of propagating.
    ''' </summary>
    Private Sub TakvimiPdfOlarakDisaAktar()
        Try
            ' Arial is loaded from the Windows fonts folder with Identity-H encoding and embedded,
            ' so Turkish letters such as ş, ğ and İ come out correctly in the PDF; if the font
            ' file is missing, CreateFont throws and the catch block reports it.
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
            Dim fontBaslik As New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
            Dim fontGenel As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
            'Müşteri ismi fontu (baskı siyah olması için)
            Dim fontMusteri As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            Dim fontHucre As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL, BaseColor.WHITE)

            Dim secilenTarih As Date = dtpAySecici.Value
            ' Reservations and rooms are fetched fresh here rather than taken from the grid, so
            ' the PDF reflects the database at export time.
            Dim rezervasyonlar As List(Of RezervasyonBilgisi) = RezervasyonlariGetir(secilenTarih.Year, secilenTarih.Month)
            Dim odalar As List(Of Oda) = OdalariGetir()
            Dim renkListesi As List(Of BaseColor) = GetRenkListesi()

            Using ms As New MemoryStream()
                ' A4 rotated gives a landscape page; the four numbers are the left, right, top and
                ' bottom margins in points.
                Using belge As New Document(PageSize.A4.Rotate(), 20, 20, 20, 25)
                    PdfWriter.GetInstance(belge, ms)
                    belge.Open()

                    ' The month name comes from the current culture's formatting, then is
                    ' upper-cased for the title.
                    Dim pHeader As New Paragraph(secilenTarih.ToString("MMMM yyyy").ToUpper() & " REZERVASYON PLANI", fontBaslik)
                    pHeader.Alignment = Element.ALIGN_CENTER
                    pHeader.SpacingAfter = 15
                    belge.Add(pHeader)

                    ' The column count is the room-name column plus one per day of the month, as
                    ' set by the grid refresh; for a 31-day month it is 32.
                    Dim sutunSayisi As Integer = dgvTakvim.ColumnCount

                    ' Each pass of this loop builds one page of at most 18 rooms; with 40 rooms
                    ' the pages start at indexes 0, 18 and 36, and the last page holds rooms 36 to
                    ' 39. With no rooms the loop never runs and the PDF holds only the title.
                    For sayfaBaslangicIndex As Integer = 0 To odalar.Count - 1 Step 18

                        ' The first page shares space with the title, so a page break is added
                        ' only before the second and later pages.
                        If sayfaBaslangicIndex > 0 Then belge.NewPage()

                        ' Customer colors restart on every page, so the same customer may get a
                        ' different color on another page, and may not match the on-screen grid.
                        Dim musteriRenkleri As New Dictionary(Of Integer, BaseColor)
                        Dim renkSayaci As Integer = 0


                        Dim table As New PdfPTable(sutunSayisi)
                        table.WidthPercentage = 100
                        ' One header row means that if a table still spills onto a new page, iText
                        ' repeats the day header at the top.
                        table.HeaderRows = 1

                        Dim sutunGenislikleri As New List(Of Single)
                        ' Widths are relative: the room column weighs 2.5 and each day 1, so in a
                        ' 31-day month the room column gets 2.5 / 33.5, about 7.5 percent of the
                        ' table width.
                        sutunGenislikleri.Add(2.5F)
                        For i As Integer = 1 To sutunSayisi - 1
                            sutunGenislikleri.Add(1.0F)
                        Next
                        table.SetWidths(sutunGenislikleri.ToArray())

                        ' The header text is copied straight from the grid columns, so the PDF
                        ' heading reads "Oda Adı" followed by the day numbers 1 to N.
                        For Each col As DataGridViewColumn In dgvTakvim.Columns
                            Dim cell As New PdfPCell(New Phrase(col.HeaderText, fontHucre))
                            cell.BackgroundColor = New BaseColor(70, 130, 180)
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            table.AddCell(cell)
                        Next

                        ' Math.Min caps the last page at the final room, so a short last page does
                        ' not index past the list.
                        For odaIndex As Integer = sayfaBaslangicIndex To Math.Min(sayfaBaslangicIndex + 18 - 1, odalar.Count - 1)
                            Dim odaBilgisi As Oda = odalar(odaIndex)
                            Dim odaHucre As New PdfPCell(New Phrase(odaBilgisi.OdaAdi, fontGenel))
                            odaHucre.VerticalAlignment = Element.ALIGN_MIDDLE
                            table.AddCell(odaHucre)


                            ' Day numbers run from 1 to the column count minus one, which equals
                            ' the number of days in the month only because the grid was rebuilt
                            ' for this month just before.
                            For gunIndex As Integer = 1 To dgvTakvim.ColumnCount - 1
                                Dim gun As New DateTime(secilenTarih.Year, secilenTarih.Month, gunIndex)
                                ' A room is occupied on a day when the day is on or after the
                                ' check-in date and before the check-out date, both cut to the
                                ' date; a stay from the 3rd to the 6th fills days 3, 4 and 5. If
                                ' two bookings overlap, the first one in the list wins.
                                Dim rezervasyon As RezervasyonBilgisi = rezervasyonlar.FirstOrDefault(Function(r) r.OdaId = odaBilgisi.OdaId AndAlso gun >= r.GirisTarihi.Date AndAlso gun < r.CikisTarihi.Date)
                                Dim dataCell As New PdfPCell()
                                If rezervasyon IsNot Nothing Then
                                    Dim isim As String = IsmiKisalt(rezervasyon.MusteriAdi)
                                    ' Renk atamasını müşteri renk listesine göre yap
                                    If Not musteriRenkleri.ContainsKey(rezervasyon.MusteriId) Then
                                        musteriRenkleri.Add(rezervasyon.MusteriId, renkListesi(renkSayaci))
                                        renkSayaci = (renkSayaci + 1) Mod renkListesi.Count
                                    End If
                                    dataCell.BackgroundColor = musteriRenkleri(rezervasyon.MusteriId)
                                    dataCell.Phrase = New Phrase(isim, fontMusteri)
                                Else
                                    ' Empty days still get a phrase so the cell has content and
                                    ' lines up with the filled cells.
                                    dataCell.Phrase = New Phrase("", fontGenel)
                                End If
                                dataCell.HorizontalAlignment = Element.ALIGN_CENTER
                                dataCell.VerticalAlignment = Element.ALIGN_MIDDLE
                                ' A fixed minimum height keeps empty rows as tall as rows with
                                ' names in them.
                                dataCell.MinimumHeight = 25
                                table.AddCell(dataCell)
                            Next
                        Next
                        belge.Add(table)
                    Next

                    ' Closing the document writes the end of the PDF into the stream; the bytes
                    ' are read only after this.
                    belge.Close()
                End Using

                ' ToArray is used because it still returns the buffer's contents even after the
                ' stream has been closed with the document.
                Dim pdfBytes As Byte() = ms.ToArray()

                ' The preview opens only when something was written; it is modal and disposed once
                ' it closes.
                If pdfBytes.Length > 0 Then
                    Using pdfOnizlemeForm As New FormPdfOnizleme(pdfBytes)
                        pdfOnizlemeForm.ShowDialog()
                    End Using
                End If
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"PDF oluşturulurken bir hata oluştu: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the picker's month from scratch: one row per room, one column per day,
    ''' and for every occupied day the shortened customer name, a color per customer and a tooltip
    ''' with the full booking dates. The print button and the refresh button both depend on this
    ''' having run.
    ''' </summary>
    Private Sub TakvimiDoldur()
        Dim secilenTarih As Date = dtpAySecici.Value
        Dim yil As Integer = secilenTarih.Year
        Dim ay As Integer = secilenTarih.Month
        Dim odalar As List(Of Oda) = OdalariGetir()
        Dim rezervasyonlar As List(Of RezervasyonBilgisi) = RezervasyonlariGetir(yil, ay)

        ' DataGridView'deki renk paletine benzer bir liste kullanıyoruz
        Dim renkListesi As List(Of Color) = GetGorselRenkListesi()
        ' This map covers all rooms, so on screen one customer keeps one color everywhere in the
        ' month; after 16 distinct customers the colors start repeating.
        Dim musteriRenkleri As New Dictionary(Of Integer, Color) ' Renk atamasını burada tutacağız
        Dim renkSayaci As Integer = 0

        ' Columns are rebuilt each time because a month can have 28 to 31 days.
        dgvTakvim.Columns.Clear()
        dgvTakvim.Rows.Clear()

        dgvTakvim.ReadOnly = True
        dgvTakvim.AllowUserToAddRows = False
        dgvTakvim.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        dgvTakvim.GridColor = Color.LightGray
        dgvTakvim.CellBorderStyle = DataGridViewCellBorderStyle.Single
        ' Fill makes the day columns share the leftover width, while the room-name column is sized
        ' to its longest text.
        dgvTakvim.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        dgvTakvim.Columns.Add("OdaAdi", "Oda Adı")
        dgvTakvim.Columns("OdaAdi").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        Dim ayinGun_Sayisi As Integer = DateTime.DaysInMonth(yil, ay)
        For gunIndex As Integer = 1 To ayinGun_Sayisi
            ' Each day column is named after its day number, which lets the cells be reached later
            ' by gunIndex.ToString().
            dgvTakvim.Columns.Add(gunIndex.ToString(), gunIndex.ToString())
        Next

        For Each odaBilgisi As Oda In odalar
            Dim satirIndex As Integer = dgvTakvim.Rows.Add()
            Dim satir As DataGridViewRow = dgvTakvim.Rows(satirIndex)
            satir.Cells("OdaAdi").Value = odaBilgisi.OdaAdi
            ' A row height of 35 leaves room for the bold shortened name in each day cell.
            satir.Height = 35

            For gunIndex As Integer = 1 To ayinGun_Sayisi
                Dim gun As New DateTime(yil, ay, gunIndex)
                ' The same occupancy rule as the PDF export: check-in day counts, check-out day
                ' does not.
                Dim rezervasyon As RezervasyonBilgisi = rezervasyonlar.FirstOrDefault(Function(r) r.OdaId = odaBilgisi.OdaId AndAlso gun >= r.GirisTarihi.Date AndAlso gun < r.CikisTarihi.Date)

                If rezervasyon IsNot Nothing Then
                    ' Renk atamasını orta dönem listesine göre yapıyoruz
                    If Not musteriRenkleri.ContainsKey(rezervasyon.MusteriId) Then
                        musteriRenkleri.Add(rezervasyon.MusteriId, renkListesi(renkSayaci))
                        renkSayaci = (renkSayaci + 1) Mod renkListesi.Count
                    End If
                    satir.Cells(gunIndex.ToString()).Value = IsmiKisalt(rezervasyon.MusteriAdi)
                    satir.Cells(gunIndex.ToString()).Style.BackColor = musteriRenkleri(rezervasyon.MusteriId)
                    satir.Cells(gunIndex.ToString()).Style.ForeColor = Color.Black
                    satir.Cells(gunIndex.ToString()).Style.Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)
                    ' The tooltip keeps the full name and both dates, since the cell text is
                    ' shortened to an initial and surname.
                    satir.Cells(gunIndex.ToString()).ToolTipText = $"Müşteri: {rezervasyon.MusteriAdi}{vbCrLf}Giriş: {rezervasyon.GirisTarihi:dd.MM.yy}{vbCrLf}Çıkış: {rezervasyon.CikisTarihi:dd.MM.yy}"
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Opens a new connection for each call and returns rooms sorted by OdaNumarasi, which sets the
    ''' row order in the grid, the picker and the PDF.
    ''' </summary>
    Private Function OdalariGetir() As List(Of Oda)
        Dim liste As New List(Of Oda)()
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using komut As New SQLiteCommand("SELECT OdaId, OdaAdi, OdaNumarasi FROM Odalar ORDER BY OdaNumarasi", baglanti)
                Using reader As SQLiteDataReader = komut.ExecuteReader()
                    While reader.Read()
                        liste.Add(New Oda() With {.OdaId = CInt(reader("OdaId")), .OdaAdi = reader("OdaAdi").ToString()})
                    End While
                End Using
            End Using
        End Using
        Return liste
    End Function

    ''' <summary>
    ''' Returns every reservation that overlaps the given month, joined to its customer so the name
    ''' is available; no filter on Durum is applied, so bookings of every status are returned.
    ''' </summary>
    Private Function RezervasyonlariGetir(yil As Integer, ay As Integer) As List(Of RezervasyonBilgisi)
        Dim liste As New List(Of RezervasyonBilgisi)()
        Dim ayinBasi As DateTime = New DateTime(yil, ay, 1)
        ' This is the first day of the next month at 00:00. For November: ayinBasi is 2025-11-01 and
        ' ayinSonu is 2025-12-01.
        Dim ayinSonu As DateTime = ayinBasi.AddMonths(1)
        Dim sorgu As String = "
        SELECT 
            r.RezId, r.GirisTarihi, r.CikisTarihi, m.AdSoyad,
            r.KaporaTutari, r.Durum, r.TahsilEdilenTutar,
            m.MusteriId, r.OdaId, r.CheckInYapildi, r.OdaFiyati,
            r.YetiskinSayisi, r.CocukSayisi, r.KaporaVarMi
        FROM Rezervasyonlar r
        INNER JOIN Musteriler m ON r.MusteriId = m.MusteriId
        WHERE r.GirisTarihi < @ayinSonu AND r.CikisTarihi >= @ayinBasi"

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using komut As New SQLiteCommand(sorgu, baglanti)
                ' Dates are sent as zero-padded "yyyy-MM-dd HH:mm:ss" text, a format whose text
                ' order is the same as its time order.
                komut.Parameters.AddWithValue("@ayinBasi", ayinBasi.ToString("yyyy-MM-dd HH:mm:ss"))
                komut.Parameters.AddWithValue("@ayinSonu", ayinSonu.ToString("yyyy-MM-dd HH:mm:ss"))
                Using reader As SQLiteDataReader = komut.ExecuteReader()
                    While reader.Read()
                        ' Every column is converted directly; a DBNull in any numeric or flag
                        ' column makes its conversion throw, and the whole load fails instead of
                        ' skipping the row.
                        liste.Add(New RezervasyonBilgisi() With {
                        .RezId = CInt(reader("RezId")),
                        .GirisTarihi = Convert.ToDateTime(reader("GirisTarihi")),
                        .CikisTarihi = Convert.ToDateTime(reader("CikisTarihi")),
                        .MusteriAdi = reader("AdSoyad").ToString(),
                        .KaporaTutari = CDbl(reader("KaporaTutari")),
                        .Durum = CInt(reader("Durum")),
                        .TahsilEdilenTutar = CDbl(reader("TahsilEdilenTutar")),
                        .MusteriId = CInt(reader("MusteriId")),
                        .OdaId = CInt(reader("OdaId")),
                        .CheckInYapildi = Convert.ToBoolean(reader("CheckInYapildi")),
                        .OdaFiyati = CDbl(reader("OdaFiyati")),
                        .YetiskinSayisi = CInt(reader("YetiskinSayisi")),
                        .CocukSayisi = CInt(reader("CocukSayisi")),
                        .KaporaVar = Convert.ToBoolean(reader("KaporaVarMi"))
                    })
                    End While
                End Using
            End Using
        End Using
        Return liste
    End Function

    ''' <summary>
    ''' Exports one room's month as a landscape calendar with a Monday-first week: a weekday header
    ''' row, grey blank cells before the 1st and after the last day, and one cell per day showing
    ''' its number. If doluMu is set, the cell also shows the booking and check-in or check-out
    ''' notes.
    ''' </summary>
    Private Sub OdaSablonuPdfOlarakDisaAktar(odaId As Integer, odaAdi As String, tarih As Date, doluMu As Boolean)
        Try
            ' Fontları tanımla
            Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
            Dim fontStandart As New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
            Dim fontGunAdlari As New iTextSharp.text.Font(bf, 10, iTextSharp.text.Font.BOLD, BaseColor.WHITE)
            Dim fontTarihNo As New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD, BaseColor.GRAY)
            Dim fontMusteriAdi As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            Dim fontNotlar As New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.ITALIC, BaseColor.DarkGray)

            Dim aylikRezervasyonlar As List(Of RezervasyonBilgisi) = Nothing
            If doluMu Then
                ' All of the month's reservations are fetched and then narrowed to this room in
                ' memory.
                aylikRezervasyonlar = RezervasyonlariGetir(tarih.Year, tarih.Month)
                aylikRezervasyonlar = aylikRezervasyonlar.Where(Function(r) r.OdaId = odaId).ToList()
            End If

            Using ms As New MemoryStream()
                Using belge As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
                    PdfWriter.GetInstance(belge, ms)
                    belge.Open()

                    ' Başlık
                    Dim baslikMetni As String = $"{odaAdi.ToUpper()} - {tarih.ToString("MMMM yyyy").ToUpper()} PLANI"
                    Dim pHeader As New Paragraph(baslikMetni, fontStandart)
                    pHeader.Alignment = Element.ALIGN_CENTER
                    pHeader.SpacingAfter = 15
                    belge.Add(pHeader)

                    ' Tablo
                    Dim table As New PdfPTable(7)
                    table.WidthPercentage = 100
                    table.SpacingBefore = 10

                    ' Gün isimlerini Türkçe de getirebiliriz.
                    Dim gunIsimleri As String() = {"Pazartesi", "Salı", "Çarşamba", "Perşembe", "Cuma", "Cumartesi", "Pazar"}
                    For Each gunAdi As String In gunIsimleri
                        Dim cell As New PdfPCell(New Phrase(gunAdi, fontGunAdlari))
                        cell.BackgroundColor = New BaseColor(60, 63, 65)
                        cell.HorizontalAlignment = Element.ALIGN_CENTER
                        cell.VerticalAlignment = Element.ALIGN_MIDDLE
                        cell.Padding = 6
                        cell.BorderColor = BaseColor.GRAY
                        table.AddCell(cell)
                    Next

                    Dim ilkGun As New DateTime(tarih.Year, tarih.Month, 1)
                    Dim aydakiGunSayisi As Integer = DateTime.DaysInMonth(tarih.Year, tarih.Month)
                    ' DayOfWeek counts from Sunday = 0; adding 6 and taking Mod 7 turns it into
                    ' Monday = 0 and Sunday = 6. A month starting on a Wednesday (3) gives 2 blank
                    ' cells before the 1st.
                    Dim ayinIlkGunininGunu As Integer = (CInt(ilkGun.DayOfWeek) + 6) Mod 7
                    ' Rows needed are leading blanks plus days, divided by 7 and rounded up; a
                    ' month starting on a Saturday (offset 5) with 31 days needs 36 / 7, which
                    ' rounds up to 6 rows.
                    Dim satirSayisi As Integer = CInt(Math.Ceiling((ayinIlkGunininGunu + aydakiGunSayisi) / 7.0))

                    ' Row height is the page height minus the top and bottom margins, the title's
                    ' leading and a 30-point allowance, shared among the week rows plus half a row
                    ' for the weekday header, so the whole month fits on one page.
                    Dim sayfaIciUygunYukseklik As Single = (belge.PageSize.Height - belge.TopMargin - belge.BottomMargin - pHeader.TotalLeading - 30) / (satirSayisi + 0.5)

                    ' Leading blank cells push day 1 under its correct weekday.
                    For i As Integer = 1 To ayinIlkGunininGunu
                        Dim emptyCell As New PdfPCell(New Phrase(" "))
                        emptyCell.BackgroundColor = New BaseColor(240, 240, 240)
                        emptyCell.MinimumHeight = sayfaIciUygunYukseklik
                        emptyCell.BorderColor = BaseColor.LightGray
                        table.AddCell(emptyCell)
                    Next

                    For gunIndex As Integer = 1 To aydakiGunSayisi
                        Dim gun As New DateTime(tarih.Year, tarih.Month, gunIndex)
                        Dim dayCell As New PdfPCell()
                        dayCell.MinimumHeight = sayfaIciUygunYukseklik
                        dayCell.VerticalAlignment = Element.ALIGN_TOP
                        dayCell.Padding = 4 ' İçeride biraz boşluk bırak
                        dayCell.BorderColor = BaseColor.GRAY

                        ' Gün numarasını ekle
                        Dim gunNo As New Paragraph(gunIndex.ToString(), fontTarihNo)
                        gunNo.Alignment = Element.ALIGN_RIGHT
                        gunNo.SpacingAfter = 2
                        dayCell.AddElement(gunNo)

                        If doluMu AndAlso aylikRezervasyonlar IsNot Nothing Then
                            ' Only this room's bookings remain in the list, so the match tests the
                            ' date alone, with the same rule that the check-out day is not
                            ' occupied.
                            Dim rezervasyon As RezervasyonBilgisi = aylikRezervasyonlar.FirstOrDefault(Function(r) gun >= r.GirisTarihi.Date AndAlso gun < r.CikisTarihi.Date)
                            If rezervasyon IsNot Nothing Then
                                ' Arkaplanı boya
                                dayCell.BackgroundColor = New BaseColor(220, 235, 250)

                                ' Müşteri adını ekle
                                Dim isim As String = IsmiKisalt(rezervasyon.MusteriAdi)
                                Dim pName As New Paragraph(isim, fontMusteriAdi)
                                pName.Alignment = Element.ALIGN_CENTER
                                dayCell.AddElement(pName)

                                ' Notları Ekle (Gidiş/Geliş)
                                Dim notlar As String = ""
                                ' The check-in day gets "(Giriş)", and the night before check-out
                                ' gets " (Çıkış Yarın)"; a one-night stay has both on the same
                                ' day, giving "(Giriş) (Çıkış Yarın)".
                                If gun.Date = rezervasyon.GirisTarihi.Date Then
                                    notlar = "(Giriş)"
                                End If
                                If gun.Date = rezervasyon.CikisTarihi.Date.AddDays(-1) Then
                                    notlar &= " (Çıkış Yarın)"
                                End If

                                If notlar <> "" Then
                                    Dim pNote As New Paragraph(notlar, fontNotlar)
                                    pNote.Alignment = Element.ALIGN_CENTER
                                    dayCell.AddElement(pNote)
                                End If
                            End If
                        End If

                        table.AddCell(dayCell)
                    Next

                    ' Trailing blanks fill the last week, because iText does not draw a row that
                    ' is still incomplete; 36 cells are padded to 42 with 6 blanks.
                    Dim toplamGosterilenHucre As Integer = ayinIlkGunininGunu + aydakiGunSayisi
                    While (toplamGosterilenHucre Mod 7 <> 0)
                        Dim emptyCell As New PdfPCell(New Phrase(" "))
                        emptyCell.BackgroundColor = New BaseColor(240, 240, 240)
                        emptyCell.MinimumHeight = sayfaIciUygunYukseklik
                        emptyCell.BorderColor = BaseColor.LightGray
                        table.AddCell(emptyCell)
                        toplamGosterilenHucre += 1
                    End While

                    belge.Add(table)
                    belge.Close()
                End Using

                Dim pdfBytes As Byte() = ms.ToArray()
                If pdfBytes.Length > 0 Then
                    Using pdfOnizlemeForm As New FormPdfOnizleme(pdfBytes)
                        pdfOnizlemeForm.ShowDialog()
                    End Using
                End If
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"PDF oluşturulurken bir hata oluştu: {ex.Message}")
        End Try
    End Sub


    ''' <summary>
    ''' Shortens a full name to the first name's initial and the last word: "ahmet can yılmaz"
    ''' becomes "A. yılmaz". Null or blank input returns an empty string, and a single word comes
    ''' back as passed in, spaces included.
    ''' </summary>
    Private Function IsmiKisalt(tamAd As String) As String
        If String.IsNullOrWhiteSpace(tamAd) Then Return ""
        ' RemoveEmptyEntries makes repeated spaces between names count as one separator.
        Dim parcalar As String() = tamAd.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If parcalar.Length <= 1 Then Return tamAd
        Dim adinilkharfi As String = parcalar(0).Substring(0, 1).ToUpper()
        Dim soyad As String = parcalar.Last()
        Return String.Format("{0}. {1}", adinilkharfi, soyad)
    End Function

    ''' <summary>
    ''' PDF palette of 50 fixed colors, used in order as each new customer appears on a page.
    ''' </summary>
    Private Function GetRenkListesi() As List(Of BaseColor)
        Return New List(Of BaseColor) From {
            New BaseColor(255, 204, 204), New BaseColor(204, 229, 255), New BaseColor(204, 255, 204), New BaseColor(255, 255, 204),
            New BaseColor(229, 204, 255), New BaseColor(255, 229, 204), New BaseColor(204, 255, 255), New BaseColor(211, 211, 211),
            New BaseColor(255, 218, 185), New BaseColor(240, 255, 240), New BaseColor(240, 248, 255), New BaseColor(255, 228, 225),
            New BaseColor(175, 238, 238), New BaseColor(255, 239, 213), New BaseColor(255, 228, 196), New BaseColor(245, 222, 179),
            New BaseColor(221, 160, 221), New BaseColor(176, 224, 230), New BaseColor(152, 251, 152), New BaseColor(250, 235, 215),
            New BaseColor(135, 206, 250), New BaseColor(240, 230, 140), New BaseColor(216, 191, 216), New BaseColor(255, 182, 193),
            New BaseColor(255, 250, 205), New BaseColor(255, 222, 173), New BaseColor(253, 245, 230), New BaseColor(245, 245, 220),
            New BaseColor(230, 230, 250), New BaseColor(255, 240, 245), New BaseColor(255, 245, 238), New BaseColor(245, 255, 250),
            New BaseColor(255, 250, 240), New BaseColor(248, 248, 255), New BaseColor(224, 255, 255), New BaseColor(250, 250, 210),
            New BaseColor(255, 255, 224), New BaseColor(173, 216, 230), New BaseColor(144, 238, 144), New BaseColor(255, 192, 203),
            New BaseColor(220, 220, 220), New BaseColor(255, 228, 181), New BaseColor(176, 196, 222), New BaseColor(250, 240, 230),
            New BaseColor(255, 235, 205), New BaseColor(255, 248, 220), New BaseColor(192, 192, 192), New BaseColor(127, 255, 212),
            New BaseColor(240, 255, 255), New BaseColor(255, 160, 122)
        }
    End Function

    ''' <summary>
    ''' Screen palette of 16 colors for the grid, picked in the same order as the PDF palette.
    ''' </summary>
    Private Function GetGorselRenkListesi() As List(Of Color)
        ' DataGridView'deki veya daha uygun bir renk paleti de kullanılabilir.
        ' Şimdilik daha yaygın renkleri seçelim.
        Return New List(Of Color) From {
        Color.FromArgb(255, 204, 204), Color.FromArgb(204, 229, 255), Color.FromArgb(204, 255, 204), Color.FromArgb(255, 255, 204),
        Color.FromArgb(229, 204, 255), Color.FromArgb(255, 229, 204), Color.FromArgb(204, 255, 255), Color.FromArgb(211, 211, 211),
        Color.FromArgb(255, 218, 185), Color.FromArgb(240, 255, 240), Color.FromArgb(240, 248, 255), Color.FromArgb(255, 228, 225),
        Color.FromArgb(175, 238, 238), Color.FromArgb(245, 222, 179), Color.FromArgb(176, 224, 230), Color.FromArgb(152, 251, 152)
    }
    End Function
End Class
