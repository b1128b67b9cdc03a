' Manages discount campaigns kept in the SQLite Kampanyalar table through a single edit form
' beside a grid. On load the two combos are filled, the grid is bound and formatted, and the form
' is reset. The shared field seciliKampanyaId decides the mode: clicking a grid row loads that
' campaign and sets it, which makes Save run an UPDATE and enables Delete, while resetting the
' form puts it back to 0 so Save runs an INSERT. After each successful save or delete, the form is
' reset first and the list is then reloaded.
Imports System.Data.SQLite
Imports Guna.UI2.WinForms

Public Class FormKampanyaYonetimi

    ''' <summary>
    ''' 0 means no campaign is loaded. A positive value is the KampanyaID taken from the clicked
    ''' grid row.
    ''' </summary>
    Private seciliKampanyaId As Integer = 0

    Private Sub FormKampanyaYonetimi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconYardimcisi.ConvertBitmapToIcon(My.Resources.Ico_Kampanyalar)

        ' 1. ComboBox İçeriğini Doldur
        cmbPaketTuru.Items.Clear()
        ' Index order matters: BtnKaydet maps index 0 to "Yuzde" and any other index to "Tutar",
        ' and the grid click maps these back the same way.
        cmbPaketTuru.Items.Add("Yüzde İndirim (%)")
        cmbPaketTuru.Items.Add("Sabit Tutar İndirimi (TL)")

        ' 2. Diğer Yüklemeler
        OdaTipleriniYukle()
        KampanyalariListele()
        ' FormuTemizle runs last because it sets SelectedIndex 0 on both combos, which needs their
        ' items to be loaded already.
        FormuTemizle()

        ' The tooltip texts are loaded before IpuclariniYapilandir applies them to the controls.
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

    Private Sub OdaTipleriniYukle()
        ' Bu combo bir sorgu ile doldurulacak (Key: TipId, Value: TipAdi)
        Dim liste As New Dictionary(Of Integer, String)
        ' Key 0 stands for all room types. It is stored as OdaTipiID 0, which the list query shows
        ' as 'TÜMÜ'. Dictionary.Add throws on a repeated key, so a TipId of 0 in the table ends in
        ' the catch message.
        liste.Add(0, "TÜM ODALARDA GEÇERLİ") ' Varsayılan Tümü

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("SELECT TipId, TipAdi FROM OdaTipleri ORDER BY TipAdi", baglanti)
                    Using dr As SQLiteDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            liste.Add(CInt(dr("TipId")), dr("TipAdi").ToString())
                        End While
                    End Using
                End Using
            End Using

            ' A BindingSource over the dictionary exposes KeyValuePair items. This is why Value is
            ' displayed and Key becomes SelectedValue, the TipId.
            cmbOdaTipi.DataSource = New BindingSource(liste, Nothing)
            cmbOdaTipi.DisplayMember = "Value"
            cmbOdaTipi.ValueMember = "Key"
        Catch ex As Exception
            GosterMesaj(MesajTipi.Hata, "Oda tipleri yüklenemedi.")
        End Try
    End Sub

    Private Sub KampanyalariListele()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' JOIN kullanarak aynı anda oda tipi ismini de çekiyoruz.
                ' Eğer OdaTipiID 0 ise "TÜMÜ" yazdırıyoruz.
                Dim sorgu As String = "SELECT K.KampanyaID, K.KampanyaAdi, K.FiyatlandirmaTipi, K.TemelFiyat, K.AktifMi, K.OdaTipiID, " &
                                      "CASE WHEN K.OdaTipiID = 0 THEN 'TÜMÜ' ELSE T.TipAdi END AS OdaTipiAdi " &
                                      "FROM Kampanyalar K LEFT JOIN OdaTipleri T ON K.OdaTipiID = T.TipId " &
                                      "ORDER BY K.KampanyaID DESC"

                ' The LEFT JOIN keeps campaigns that have no matching room type, and the CASE
                ' supplies the 'TÜMÜ' name when the id is 0.
                Dim dt As New DataTable()
                Using da As New SQLiteDataAdapter(sorgu, baglanti)
                    da.Fill(dt)
                End Using

                dgvKampanyalar.DataSource = dt
                ' Formatting runs after binding because the columns it looks up by name only exist
                ' once the grid has generated them from the DataTable.
                TabloyuFormatla()
            End Using
        Catch ex As Exception
            GosterMesaj(MesajTipi.Hata, "Liste yüklenirken hata: " & ex.Message)
        End Try
    End Sub

    Private Sub TabloyuFormatla()
        ' Every column is hidden first, including KampanyaID and OdaTipiID. The grid click still
        ' reads these hidden columns.
        For Each col As DataGridViewColumn In dgvKampanyalar.Columns
            col.Visible = False
        Next

        With dgvKampanyalar
            .Columns("KampanyaAdi").Visible = True
            .Columns("KampanyaAdi").HeaderText = "Kampanya Adı"

            .Columns("OdaTipiAdi").Visible = True
            .Columns("OdaTipiAdi").HeaderText = "Geçerli Oda"

            .Columns("TemelFiyat").Visible = True
            .Columns("TemelFiyat").HeaderText = "İndirim Değeri"

            .Columns("FiyatlandirmaTipi").Visible = True
            .Columns("FiyatlandirmaTipi").HeaderText = "Türü"

            ' Aktif durumu için checkbox sütunu
            If Not .Columns.Contains("colAktif") Then
                ' This column is bound to AktifMi, so a stored 1 shows as checked. It is created
                ' only once and kept across reloads, and it replaces the hidden raw AktifMi column
                ' on screen.
                Dim chkCol As New DataGridViewCheckBoxColumn With {
                    .Name = "colAktif",
                    .HeaderText = "Aktif",
                    .DataPropertyName = "AktifMi"
                }
                .Columns.Add(chkCol)
            End If
            ' The loop above also hides this column when the list is reloaded.
            .Columns("colAktif").Visible = True

        End With
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        ' Validasyon
        If String.IsNullOrWhiteSpace(txtKampanyaAdi.Text) Then
            GosterMesaj(MesajTipi.Uyari, "Kampanya adı boş olamaz.")
            Return
        End If

        ' SelectedIndex -1 means nothing is selected in that combo.
        If cmbOdaTipi.SelectedIndex = -1 Or cmbPaketTuru.SelectedIndex = -1 Then
            GosterMesaj(MesajTipi.Uyari, "Lütfen indirim türünü ve oda tipini seçiniz.")
            Return
        End If

        ' Fiyat Parse
        Dim temelFiyat As Decimal = 0
        ' TryParse uses the current culture, so with a comma decimal separator "12,5" gives 12.5.
        ' Text that fails to parse stops the save.
        If Not Decimal.TryParse(txtTemelFiyat.Text, temelFiyat) Then
            GosterMesaj(MesajTipi.Uyari, "Lütfen geçerli bir indirim değeri giriniz.")
            Return
        End If

        ' İndirim Türü
        Dim indirimTuru As String = If(cmbPaketTuru.SelectedIndex = 0, "Yuzde", "Tutar")

        ' SelectedValue is the dictionary Key, so "TÜM ODALARDA GEÇERLİ" saves as 0.
        Dim odaTipId As Integer = CInt(cmbOdaTipi.SelectedValue)
        ' The active flag is stored as an integer, 1 or 0, which the grid's checkbox column reads
        ' back.
        Dim aktif As Integer = If(chkAktif.Checked, 1, 0)

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()

                Dim query As String = ""
                If seciliKampanyaId = 0 Then
                    ' Yeni Kayıt
                    query = "INSERT INTO Kampanyalar (KampanyaAdi, FiyatlandirmaTipi, TemelFiyat, OdaTipiID, AktifMi) " &
                            "VALUES (@ad, @tip, @fiyat, @odaTip, @aktif)"
                Else
                    ' Güncelleme
                    query = "UPDATE Kampanyalar SET KampanyaAdi=@ad, FiyatlandirmaTipi=@tip, TemelFiyat=@fiyat, OdaTipiID=@odaTip, AktifMi=@aktif " &
                            "WHERE KampanyaID=@id"
                End If

                Using cmd As New SQLiteCommand(query, baglanti)
                    cmd.Parameters.AddWithValue("@ad", txtKampanyaAdi.Text.Trim())
                    cmd.Parameters.AddWithValue("@tip", indirimTuru)
                    cmd.Parameters.AddWithValue("@fiyat", temelFiyat)
                    cmd.Parameters.AddWithValue("@odaTip", odaTipId)
                    cmd.Parameters.AddWithValue("@aktif", aktif)

                    ' Only the UPDATE text contains @id, so the parameter is added just in that
                    ' case.
                    If seciliKampanyaId > 0 Then
                        cmd.Parameters.AddWithValue("@id", seciliKampanyaId)
                    End If

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            GosterMesaj(MesajTipi.KayitBasarili, "Kampanya başarıyla kaydedildi.")
            ' The reset comes before the reload so that seciliKampanyaId is already 0, and a
            ' second click on Save makes a new record instead of overwriting.
            FormuTemizle()
            KampanyalariListele()

        Catch ex As Exception
            GosterMesaj(MesajTipi.Hata, "Kaydetme hatası: " & ex.Message)
        End Try
    End Sub

    Private Sub DgvKampanyalar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvKampanyalar.CellClick
        If e.RowIndex >= 0 Then
            Try
                Dim row As DataGridViewRow = dgvKampanyalar.Rows(e.RowIndex)

                ' KampanyaID is hidden but still present in the row, and it switches Save into
                ' update mode.
                seciliKampanyaId = CInt(row.Cells("KampanyaID").Value)

                txtKampanyaAdi.Text = row.Cells("KampanyaAdi").Value.ToString()
                txtTemelFiyat.Text = row.Cells("TemelFiyat").Value.ToString()

                ' ComboBox Durumlarını Ayarla
                If row.Cells("FiyatlandirmaTipi").Value.ToString() = "Yuzde" Then
                    cmbPaketTuru.SelectedIndex = 0
                Else
                    cmbPaketTuru.SelectedIndex = 1
                End If

                ' Setting SelectedValue selects the dictionary entry whose Key equals the stored
                ' OdaTipiID.
                cmbOdaTipi.SelectedValue = CInt(row.Cells("OdaTipiID").Value)

                ' The value is read from colAktif, which carries AktifMi (1 or 0). CBool turns it
                ' into True or False.
                chkAktif.Checked = CBool(row.Cells("colAktif").Value)

                btnKaydet.Text = "Güncelle"
                btnSil.Enabled = True
            Catch
            End Try
        End If
    End Sub

    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        ' Delete only acts once a row has been loaded. FormuTemizle also disables the button
        ' whenever the id goes back to 0.
        If seciliKampanyaId > 0 Then
            If GosterOnayMesaji("Bu kampanyayı silmek istiyor musunuz?", "Silme Onayı", MesajTipi.Onay) = DialogResult.Yes Then
                Try
                    Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                        Using cmd As New SQLiteCommand("DELETE FROM Kampanyalar WHERE KampanyaID=@id", baglanti)
                            cmd.Parameters.AddWithValue("@id", seciliKampanyaId)
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    GosterMesaj(MesajTipi.KayitSilindi, "Kampanya silindi.")
                    FormuTemizle()
                    KampanyalariListele()
                Catch ex As Exception
                    GosterMesaj(MesajTipi.Hata, "Silme hatası: " & ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub BtnYeniKampanya_Click(sender As Object, e As EventArgs) Handles btnYeniKampanya.Click
        FormuTemizle()
    End Sub

    Private Sub FormuTemizle()
        seciliKampanyaId = 0
        txtKampanyaAdi.Clear()
        txtTemelFiyat.Clear()
        ' The reset gives the defaults for a new campaign: percent discount, all rooms, and
        ' active.
        cmbPaketTuru.SelectedIndex = 0
        cmbOdaTipi.SelectedIndex = 0
        chkAktif.Checked = True
        btnKaydet.Text = "Kaydet"
        btnSil.Enabled = False
        ' The selection is cleared so that no row looks loaded while the form is in insert mode.
        dgvKampanyalar.ClearSelection()
    End Sub

    ' Sadece sayı ve virgül girişine izin ver
    Private Sub txtTemelFiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTemelFiyat.KeyPress
        ' Only control keys such as Backspace, digits and the comma get through. Any other typed
        ' character, including a dot, is discarded by setting Handled.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso (e.KeyChar <> ","c) Then
            e.Handled = True
        End If
    End Sub


End Class
