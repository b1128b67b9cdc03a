''' <summary>
''' Lets the user pick one customer, or none for all, and a date range, then builds a gendarmerie
''' stay list as a PDF and shows it in a preview dialog. On load, the list shows every customer.
''' Each change to the search box re-queries MusteriYoneticisi and tries to select a matching row.
''' Selection events keep lblMusteriAdi in step with the selected row. The report button turns the
''' selected row's MusteriId into a filter, where -1 means everyone, and the form can be dragged by
''' its top panel.
''' </summary>
Public Class FormJandarmaRaporu

    ' Üst çubuktan sürüklerken farenin formun sol üst köşesine uzaklığı.
    Private suruklemeFarki As Size

    Private Sub FormJandarmaRaporu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tarihler
        dtpJandarmaBaslangic.Value = DateTime.Today
        dtpJandarmaBitis.Value = DateTime.Today

        ' Müşteri Listesini Doldur
        MusteriListesiniGetir("")
        ' This is set after the list loads, so it replaces whatever label text the loading step
        ' wrote.
        lblMusteriAdi.Text = "(TÜMÜ)"

        ' The tooltip texts are loaded before IpuclariniYapilandir applies them to the form's
        ' controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    ''' <summary>
    ''' Numeric input is treated as an ID number and anything else as a name. For example, "123"
    ''' searches by tcNo and "Ali" by adSoyad. An empty string is not numeric, so both filters stay
    ''' empty.
    ''' </summary>
    Private Sub MusteriListesiniGetir(Optional aramaMetni As String = "")
        Try
            Dim adSoyad As String = ""
            Dim tcNo As String = ""

            ' Basit arama mantığı: Sayıysa TC, değilse İsim
            If IsNumeric(aramaMetni) Then tcNo = aramaMetni Else adSoyad = aramaMetni

            ' Tek bir arama parametresiyle veriyi çekiyoruz.
            Dim dtMusteriler As DataTable = MusteriYoneticisi.MusteriAra(adSoyad, "", tcNo, False)

            ' DataGridView'e bağla
            DgvMusteriSecim.DataSource = dtMusteriler

            ' Gizlenecek sütunlar
            If DgvMusteriSecim.Columns.Contains("MusteriId") Then DgvMusteriSecim.Columns("MusteriId").Visible = False
            ' Each column is checked before use, so a result table without that column is skipped
            ' instead of throwing.
            If DgvMusteriSecim.Columns.Contains("AileID") Then DgvMusteriSecim.Columns("AileID").Visible = False
            If DgvMusteriSecim.Columns.Contains("IsAnaMusteri") Then DgvMusteriSecim.Columns("IsAnaMusteri").Visible = False
            If DgvMusteriSecim.Columns.Contains("EslesmePuani") Then DgvMusteriSecim.Columns("EslesmePuani").Visible = False
            If DgvMusteriSecim.Columns.Contains("Cinsiyet") Then DgvMusteriSecim.Columns("Cinsiyet").Visible = False
            If DgvMusteriSecim.Columns.Contains("Email") Then DgvMusteriSecim.Columns("Email").Visible = False
            If DgvMusteriSecim.Columns.Contains("PasaportNo") Then DgvMusteriSecim.Columns("PasaportNo").Visible = False

            ' Sütun Başlıklarını Düzeltme
            If DgvMusteriSecim.Columns.Contains("AdSoyad") Then DgvMusteriSecim.Columns("AdSoyad").HeaderText = "Ad Soyad"
            If DgvMusteriSecim.Columns.Contains("Telefon") Then DgvMusteriSecim.Columns("Telefon").HeaderText = "Telefon"
            If DgvMusteriSecim.Columns.Contains("TcKimlik") Then DgvMusteriSecim.Columns("TcKimlik").HeaderText = "T.C. No"

            ' Akıllı Seçim Mantığı
            If dtMusteriler.Rows.Count = 1 Then
                ' Tam 1 müşteri varsa otomatik seç
                DgvMusteriSecim.Rows(0).Selected = True
                ' A single result is selected automatically, so the report can run for it without
                ' a click.
                lblMusteriAdi.Text = DgvMusteriSecim.Rows(0).Cells("AdSoyad").Value.ToString()
                lblMusteriAdi.ForeColor = Color.Gold
            Else
                DgvMusteriSecim.ClearSelection()

                ' Arama metni varsa önce birebir TC eşleşmesini, yoksa ismi içeren satırı seçilmiş göster
                Dim bulunanIndex As Integer = -1
                ' An exact ID number match wins at once through Exit For. A name match only
                ' records the row and keeps looking. So with "Ali Can" then "Veli Ali" and the
                ' search "ali", row 1 (the last match) is picked, unless a row's ID number equals
                ' the text.
                If Not String.IsNullOrEmpty(aramaMetni) Then
                    For i As Integer = 0 To DgvMusteriSecim.Rows.Count - 1
                        Dim rowTc As String = DgvMusteriSecim.Rows(i).Cells("TcKimlik").Value.ToString()
                        Dim rowName As String = DgvMusteriSecim.Rows(i).Cells("AdSoyad").Value.ToString()
                        If rowTc = aramaMetni Then
                            bulunanIndex = i
                            Exit For
                        ElseIf rowName.ToLower().Contains(aramaMetni.ToLower()) Then
                            bulunanIndex = i
                        End If
                    Next
                End If

                If bulunanIndex > -1 Then
                    DgvMusteriSecim.Rows(bulunanIndex).Selected = True
                    ' Scrolls so the chosen row is the first visible one.
                    DgvMusteriSecim.FirstDisplayedScrollingRowIndex = bulunanIndex ' Görünür alana getir
                    lblMusteriAdi.Text = DgvMusteriSecim.Rows(bulunanIndex).Cells("AdSoyad").Value.ToString()
                    lblMusteriAdi.ForeColor = Color.Gold
                Else
                    ' Several rows with no match leave nothing selected, and the label asks the
                    ' user to choose.
                    lblMusteriAdi.Text = "(Lütfen Seçim Yapınız)"
                    lblMusteriAdi.ForeColor = Color.Silver
                End If
            End If

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the grid keeps its previous
            ' contents.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Müşteri listesi yüklenirken hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub DgvMusteriSecim_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMusteriSecim.CellDoubleClick
        ' RowIndex is -1 for the header row, so only data rows start a report. PerformClick sends
        ' it through the same date check as the button.
        If e.RowIndex >= 0 Then
            ' Çift tıklama ile doğrudan rapor ver
            btnRaporla.PerformClick()
        End If
    End Sub

    Private Sub txtArama_TextChanged(sender As Object, e As EventArgs) Handles txtArama.TextChanged
        ' Every keystroke re-runs the database search with the trimmed text.
        MusteriListesiniGetir(txtArama.Text.Trim())
    End Sub

    Private Sub txtArama__KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArama.KeyPress
        ' Filters keystrokes to the HarfSayiBosluk input type before they reach the text.
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    Private Sub dgvMusteriSecim_SelectionChanged(sender As Object, e As EventArgs) Handles DgvMusteriSecim.SelectionChanged
        ' Eğer seçim varsa Ad Soyad etiketini güncelle
        If DgvMusteriSecim.SelectedRows.Count > 0 Then
            ' Only the first selected row is used, matching what btnRaporla_Click reads.
            Dim secilenAdi As String = DgvMusteriSecim.SelectedRows(0).Cells("AdSoyad").Value.ToString()
            lblMusteriAdi.Text = If(secilenAdi, "")
            lblMusteriAdi.ForeColor = Color.Gold
        Else
            lblMusteriAdi.Text = "(TÜMÜ)"
            lblMusteriAdi.ForeColor = Color.Silver
        End If
    End Sub

    Private Sub btnSecimiTemizle_Click(sender As Object, e As EventArgs) Handles btnSecimiTemizle.Click
        DgvMusteriSecim.ClearSelection()
        ' Clearing a non-empty box raises TextChanged, which reloads the full list. The label is
        ' set after that, so "(TÜMÜ)" wins over the reload's text.
        txtArama.Clear()
        lblMusteriAdi.Text = "(TÜMÜ)"
        lblMusteriAdi.ForeColor = Color.Silver
    End Sub

    Private Sub btnRaporla_Click(sender As Object, e As EventArgs) Handles btnRaporla.Click
        ' Tarih kontrolü
        If dtpJandarmaBaslangic.Value.Date > dtpJandarmaBitis.Value.Date Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Başlangıç tarihi bitiş tarihinden büyük olamaz.")
            Return
        End If

        Try
            Dim filtreMusteriID As Integer = -1 ' -1 herkes demektir

            ' Seçim varsa ID'yi al
            If DgvMusteriSecim.SelectedRows.Count > 0 Then
                ' A missing or non-numeric MusteriId leaves the filter at -1, so the report covers
                ' all customers.
                Dim idVal = DgvMusteriSecim.SelectedRows(0).Cells("MusteriId").Value
                If idVal IsNot Nothing AndAlso IsNumeric(idVal) Then
                    filtreMusteriID = Convert.ToInt32(idVal)
                End If
            End If

            ' The full DateTime values, including any time part, are passed unchanged.
            Dim dtRapor As DataTable = MusteriYoneticisi.GetirJandarmaListesi(
            dtpJandarmaBaslangic.Value,
            dtpJandarmaBitis.Value,
            filtreMusteriID
        )

            ' An empty result stops here, so no empty PDF is built.
            If dtRapor.Rows.Count = 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Belirtilen kriterlere uygun konaklama kaydı bulunamadı.")
                Return
            End If

            Dim pdfData As Byte() = PdfRaporlayici.JandarmaListesiPdfOlustur(dtRapor, dtpJandarmaBaslangic.Value, dtpJandarmaBitis.Value)

            ' Using disposes the preview form once its modal dialog closes.
            Using formOnizleme As New FormPdfOnizleme(pdfData)
                formOnizleme.ShowDialog()
            End Using

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rapor oluşturulurken hata: " & ex.Message)
        End Try
    End Sub

    Private Sub PnlTop_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlTop.MouseDown
        ' Only a left-button press records the offset, and PnlTop_MouseMove likewise moves the
        ' form only while the left button is held.
        If e.Button = MouseButtons.Left Then
            ' The form follows the mouse in PnlTop_MouseMove, keeping this offset.
            suruklemeFarki = New Size(Cursor.Position.X - Left, Cursor.Position.Y - Top)
        End If
    End Sub

    Private Sub PnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlTop.MouseMove
        ' Subtracting the stored Size from the cursor Point gives the new corner. For example,
        ' press at (500,300) with the form at (400,250) stores (100,50). The cursor at (520,310)
        ' then moves the form to (420,260).
        If e.Button = MouseButtons.Left Then Location = Cursor.Position - suruklemeFarki
    End Sub

End Class
