' Manages room types through a grid and an entry form. The grid is filled from
' OdaTipiYoneticisi.GetAll and can be edited in place, with each committed cell change written
' back at once. Clicking a row copies its values into the text boxes and records the selection in
' seciliTipId and seciliOdaTipiDto. The Kaydet, Guncelle and Sil buttons then insert, update or
' delete through OdaTipiYoneticisi, reload the grid and clear the form. Duplicate-name checks read
' the grid's current rows, not the database, so the grid must be reloaded after every successful
' write.
Imports System.ComponentModel
Imports Guna.UI2.WinForms

Public Class FormOdaTipleri
    ''' <summary>
    ''' Id of the row last clicked; -1 means nothing is selected. FormuTemizle resets it,
    ''' BtnSil_Click refuses to run on -1, and FormdakiVerilerdenDtoOlustur copies it into the DTO
    ''' only when it is not -1.
    ''' </summary>
    Private seciliTipId As Integer = -1
    ''' <summary>
    ''' Row object captured on click, used by DegisiklikVarMi as the "before" values. It stays
    ''' Nothing when the row is not bound to an OdaTipiDto, and then every update is treated as a
    ''' change.
    ''' </summary>
    Private seciliOdaTipiDto As OdaTipiDto = Nothing

    ''' <summary>
    ''' The grid is loaded before the buttons are set and the layout is aligned, so alignment
    ''' measures the filled grid. Tooltip texts are loaded from the JSON file before
    ''' IpuclariniYapilandir applies them.
    ''' </summary>
    Private Sub FormOdaTipleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = BitmapToIcon(My.Resources.OdaTipi2)
        OdaTipleriniYukle()
        btnKaydet.Enabled = True
        btnGuncelle.Enabled = False
        BtnSil.Enabled = False
        PaneleOrtala()
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub
    ''' <summary>
    ''' Applies the loaded tooltip texts only when the tooltip component exists, so a missing
    ''' component skips tooltips instead of failing the load.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub
    ''' <summary>
    ''' Centers the left-panel inputs inside PnlKontol and PnlKontol inside pnlSol, and centers the
    ''' grid and its header inside PnlSag.
    ''' </summary>
    Private Sub PaneleOrtala()
        Moduller.YatayHizala(PnlKontol, pnlSol)
        Moduller.YatayHizala(lblBaslikEkle, pnlSol)
        Moduller.YatayHizala(EfektSol, pnlSol)
        Moduller.YatayHizala(TlpTipAdi, PnlKontol)
        Moduller.YatayHizala(TlpTabanFiyat, PnlKontol)
        Moduller.YatayHizala(TlpOdaKapasitesi, PnlKontol)
        Moduller.YatayHizala(TlpEksraYetiskin, PnlKontol)
        Moduller.YatayHizala(TlpEktraCocuk, PnlKontol)
        Moduller.YatayHizala(TlpStandartKisi, PnlKontol)
        Moduller.YatayHizala(TlpMaxBebek, PnlKontol)
        Moduller.YatayHizala(lblBaslikListe, PnlSag)
        Moduller.YatayHizala(EfektSag, PnlSag)
        Moduller.YatayHizala(dgvOdaTipleri, PnlSag)
    End Sub

    Private Function BitmapToIcon(bmp As Bitmap) As Icon
        Return Icon.FromHandle(bmp.GetHicon())
    End Function

    ''' <summary>
    ''' Rebinds the grid and relabels its columns. Each column is touched only if binding produced
    ''' it, so a missing property is skipped rather than throwing. If GetAll fails, the error is
    ''' shown and the grid keeps its previous data source.
    ''' </summary>
    Private Sub OdaTipleriniYukle()
        Try
            dgvOdaTipleri.DataSource = OdaTipiYoneticisi.GetAll()
            If dgvOdaTipleri.Columns.Contains("TipId") Then
                ' TipId is hidden but kept, because the edit, click and duplicate-check code all
                ' read it from row cells.
                dgvOdaTipleri.Columns("TipId").Visible = False
                dgvOdaTipleri.Columns("TipId").ReadOnly = True
            End If
            If dgvOdaTipleri.Columns.Contains("TipAdi") Then
                dgvOdaTipleri.Columns("TipAdi").HeaderText = "Oda Tipi Adı"
            End If
            If dgvOdaTipleri.Columns.Contains("TabanFiyat") Then
                dgvOdaTipleri.Columns("TabanFiyat").HeaderText = "Taban Fiyat"
                ' C2 formats with the current culture's currency symbol and two decimals.
                dgvOdaTipleri.Columns("TabanFiyat").DefaultCellStyle.Format = "C2"
            End If
            If dgvOdaTipleri.Columns.Contains("Kapasite") Then
                dgvOdaTipleri.Columns("Kapasite").HeaderText = "Oda Kapasitesi"
                ' The quoted text is a literal suffix in a custom format, so a value of 2 displays
                ' as "2 Kişi". EditingControlShowing strips this suffix when editing starts.
                dgvOdaTipleri.Columns("Kapasite").DefaultCellStyle.Format = "0 'Kişi'"
            End If
            If dgvOdaTipleri.Columns.Contains("StandartKisiSayisi") Then
                dgvOdaTipleri.Columns("StandartKisiSayisi").HeaderText = "Standart Kişi Sayısı"
                dgvOdaTipleri.Columns("StandartKisiSayisi").DefaultCellStyle.Format = "0 'Kişi'"
            End If
            If dgvOdaTipleri.Columns.Contains("EkstraYetiskinUcreti") Then
                dgvOdaTipleri.Columns("EkstraYetiskinUcreti").HeaderText = "Ekstra Yetişkin"
                dgvOdaTipleri.Columns("EkstraYetiskinUcreti").DefaultCellStyle.Format = "C2"
            End If
            If dgvOdaTipleri.Columns.Contains("CocukUcreti") Then
                dgvOdaTipleri.Columns("CocukUcreti").HeaderText = "Çocuk Ücreti"
                dgvOdaTipleri.Columns("CocukUcreti").DefaultCellStyle.Format = "C2"
            End If
            If dgvOdaTipleri.Columns.Contains("MaxBebek") Then
                dgvOdaTipleri.Columns("MaxBebek").HeaderText = "Maks. Bebek"
                dgvOdaTipleri.Columns("MaxBebek").DefaultCellStyle.Format = "0 'Bebek'"
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Oda tipleri yüklenirken hata: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every committed cell edit with a non-empty, unique name writes the whole row back through
    ''' OdaTipiYoneticisi.Update.
    ''' Declining the warning or a failed update reloads the grid, which throws away the edit.
    ''' </summary>
    Private Sub DgvOdaTipleri_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOdaTipleri.CellValueChanged
        ' Ignores header changes (row index -1) and the placeholder new row, which has no TipId to
        ' update.
        If e.RowIndex < 0 OrElse dgvOdaTipleri.Rows(e.RowIndex).IsNewRow Then Return
        Dim row As DataGridViewRow = dgvOdaTipleri.Rows(e.RowIndex)
        Dim tipId As Integer = Convert.ToInt32(row.Cells("TipId").Value)

        Try
            ' The warning is shown before anything is read from the row. Declining it schedules a
            ' reload so the grid drops the edited value.
            If OdaTipiYoneticisi.IsTypeUsedInActiveReservation(tipId) Then
                Dim mesaj As String = "DİKKAT!" & vbCrLf &
                                      "Bu oda tipine ait aktif veya gelecek rezervasyonlar bulunmaktadır." & vbCrLf & vbCrLf &
                                      "Yapacağınız bu değişiklik, sadece gelecekte" & vbCrLf &
                                      "oluşturulacak YENİ rezervasyonları etkileyecektir." & vbCrLf &
                                      "Mevcut rezervasyonlar korunacaktır." & vbCrLf & vbCrLf &
                                      "Yine de devam etmek istiyor musunuz?"

                If MesajModulu.GosterOnayMesaji(mesaj, "Onay Gerekiyor", MesajModulu.MesajTipi.Onay) = DialogResult.No Then
                    ' The reload is posted rather than called directly, so the data source is
                    ' replaced after this handler returns and not while the grid is still
                    ' processing the cell change.
                    Me.BeginInvoke(New MethodInvoker(AddressOf OdaTipleriniYukle))
                    Return
                End If
            End If

            ' Builds the DTO from the whole row, not just the changed cell. DBNull or Nothing
            ' numeric cells become 0, and a Nothing name becomes an empty string that the next
            ' check rejects.
            Dim dto As New OdaTipiDto With {
            .TipId = Convert.ToInt32(row.Cells("TipId").Value),
            .TipAdi = If(row.Cells("TipAdi").Value IsNot Nothing, row.Cells("TipAdi").Value.ToString(), String.Empty),
            .TabanFiyat = If(IsDBNull(row.Cells("TabanFiyat").Value) OrElse row.Cells("TabanFiyat").Value Is Nothing, 0D, Convert.ToDecimal(row.Cells("TabanFiyat").Value)),
            .Kapasite = If(IsDBNull(row.Cells("Kapasite").Value) OrElse row.Cells("Kapasite").Value Is Nothing, 0, Convert.ToInt32(row.Cells("Kapasite").Value)),
            .StandartKisiSayisi = If(IsDBNull(row.Cells("StandartKisiSayisi").Value) OrElse row.Cells("StandartKisiSayisi").Value Is Nothing, 0, Convert.ToInt32(row.Cells("StandartKisiSayisi").Value)),
            .EkstraYetiskinUcreti = If(IsDBNull(row.Cells("EkstraYetiskinUcreti").Value) OrElse row.Cells("EkstraYetiskinUcreti").Value Is Nothing, 0D, Convert.ToDecimal(row.Cells("EkstraYetiskinUcreti").Value)),
            .CocukUcreti = If(IsDBNull(row.Cells("CocukUcreti").Value) OrElse row.Cells("CocukUcreti").Value Is Nothing, 0D, Convert.ToDecimal(row.Cells("CocukUcreti").Value)),
            .MaxBebek = If(IsDBNull(row.Cells("MaxBebek").Value) OrElse row.Cells("MaxBebek").Value Is Nothing, 0, Convert.ToInt32(row.Cells("MaxBebek").Value))
        }
            If String.IsNullOrWhiteSpace(dto.TipAdi) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Tip Adı boş olamaz!")
                Me.BeginInvoke(New MethodInvoker(AddressOf OdaTipleriniYukle))
                Return
            End If
            ' Passing the row's own TipId excludes it from the search. The grid already holds the
            ' new name, so without the exclusion every edit would match itself.
            If AyniIsimliKayitVarMi(dto.TipAdi, dto.TipId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"Bu isimde ('{dto.TipAdi}') başka bir oda tipi zaten mevcut.")
                Me.BeginInvoke(New MethodInvoker(AddressOf OdaTipleriniYukle))
                Return
            End If
            OdaTipiYoneticisi.Update(dto)
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Güncelleme sırasında hata: " & ex.Message)
            Me.BeginInvoke(New MethodInvoker(AddressOf OdaTipleriniYukle))
        End Try
    End Sub

    ''' <summary>
    ''' Sets per-column key filtering on the grid's editing TextBox. The grid can hand the same
    ''' editing control to different cells, so all three handlers are removed first. Otherwise a
    ''' filter from a previous column would stack with the current one.
    ''' </summary>
    Private Sub DgvOdaTipleri_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvOdaTipleri.EditingControlShowing
        Dim kolonAdi As String = dgvOdaTipleri.CurrentCell.OwningColumn.Name
        Dim tb As TextBox = CType(e.Control, TextBox)

        RemoveHandler tb.KeyPress, AddressOf SadeceSayi_KeyPress
        RemoveHandler tb.KeyPress, AddressOf SadeceSayiVeOndalik_KeyPress
        RemoveHandler tb.KeyPress, AddressOf TipAdi_GirisKontrolu

        If kolonAdi = "Kapasite" OrElse kolonAdi = "StandartKisiSayisi" OrElse kolonAdi = "MaxBebek" Then
            AddHandler tb.KeyPress, AddressOf SadeceSayi_KeyPress
            If tb IsNot Nothing Then
                ' A cell formatted as "3 Kişi" would open for editing as "3 Kişi". The suffix is
                ' removed so the digits-only filter and the later integer conversion see only "3".
                If tb.Text.Contains(" Kişi") Then
                    tb.Text = tb.Text.Replace(" Kişi", "").Trim()
                ElseIf tb.Text.Contains(" Bebek") Then
                    tb.Text = tb.Text.Replace(" Bebek", "").Trim()
                End If
            End If
        ElseIf kolonAdi = "TabanFiyat" OrElse kolonAdi = "EkstraYetiskinUcreti" OrElse kolonAdi = "CocukUcreti" Then
            AddHandler tb.KeyPress, AddressOf SadeceSayiVeOndalik_KeyPress
        ElseIf kolonAdi = "TipAdi" Then
            AddHandler tb.KeyPress, AddressOf TipAdi_GirisKontrolu
        End If
    End Sub

    ''' <summary>
    ''' Used both by the grid's TipAdi editor and by txtTipAdi. It accepts letters, digits, space
    ''' and hyphen, and lets control keys such as Backspace through.
    ''' </summary>
    Private Sub TipAdi_GirisKontrolu(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not (Char.IsLetter(e.KeyChar) Or Char.IsDigit(e.KeyChar) Or e.KeyChar = " "c Or e.KeyChar = "-"c) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Accepts only digits and control keys, so whole-number cells cannot receive a sign or a
    ''' separator.
    ''' </summary>
    Private Sub SadeceSayi_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' A click on a header or the new-row placeholder clears the form and disables Guncelle and
    ''' Sil, so no stale selection can be updated or deleted.
    ''' </summary>
    Private Sub DgvOdaTipleri_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOdaTipleri.CellClick
        If e.RowIndex < 0 OrElse dgvOdaTipleri.Rows(e.RowIndex).IsNewRow Then
            FormuTemizle()
            btnGuncelle.Enabled = False
            BtnSil.Enabled = False
            Return
        End If

        Dim row As DataGridViewRow = dgvOdaTipleri.Rows(e.RowIndex)

        ' When the row is bound to an OdaTipiDto, that object is kept for change detection.
        ' Otherwise only the id is read from the cell, with -1 when it is DBNull.
        If row.DataBoundItem IsNot Nothing AndAlso TypeOf row.DataBoundItem Is OdaTipiDto Then
            seciliOdaTipiDto = DirectCast(row.DataBoundItem, OdaTipiDto)
            seciliTipId = seciliOdaTipiDto.TipId
        Else
            seciliOdaTipiDto = Nothing
            seciliTipId = If(Not IsDBNull(row.Cells("TipId").Value), Convert.ToInt32(row.Cells("TipId").Value), -1)
        End If

        btnGuncelle.Enabled = True
        BtnSil.Enabled = True

        txtTipAdi.Text = If(Not IsDBNull(row.Cells("TipAdi").Value), row.Cells("TipAdi").Value.ToString(), "")
        ' Money fields use "F2" in the current culture. For example, 1500 shows as "1500,00" under
        ' a comma-decimal culture. The DBNull fallback is the literal "0,00".
        txtTabanFiyat.Text = If(Not IsDBNull(row.Cells("TabanFiyat").Value), Convert.ToDecimal(row.Cells("TabanFiyat").Value).ToString("F2"), "0,00")
        txtKapasite.Text = If(Not IsDBNull(row.Cells("Kapasite").Value), row.Cells("Kapasite").Value.ToString(), "0")
        txtStandartKisi.Text = If(Not IsDBNull(row.Cells("StandartKisiSayisi").Value), row.Cells("StandartKisiSayisi").Value.ToString(), "0")
        txtEkstraYetiskin.Text = If(Not IsDBNull(row.Cells("EkstraYetiskinUcreti").Value), Convert.ToDecimal(row.Cells("EkstraYetiskinUcreti").Value).ToString("F2"), "0,00")
        txtCocukUcreti.Text = If(Not IsDBNull(row.Cells("CocukUcreti").Value), Convert.ToDecimal(row.Cells("CocukUcreti").Value).ToString("F2"), "0,00")
        txtMaxBebek.Text = If(Not IsDBNull(row.Cells("MaxBebek").Value), row.Cells("MaxBebek").Value.ToString(), "0")

        ' Kaydet is disabled while a row is selected, so the loaded values cannot be inserted as a
        ' second record. FormuTemizle re-enables it.
        btnKaydet.Enabled = False
        btnGuncelle.Enabled = True
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        ' Stops early only when every box is empty. Partly filled input goes on to TopluDogrula,
        ' where the third tuple item is False for the name and True for the numeric fields.
        If ValidatorTextBox.HepsiBosMu(txtTipAdi, txtTabanFiyat, txtKapasite, txtStandartKisi, txtEkstraYetiskin, txtCocukUcreti, txtMaxBebek) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Kayıt yapmak için lütfen gerekli alanları doldurun.")
            Return
        End If
        If Not ValidatorTextBox.TopluDogrula(
        (txtTipAdi, "Tip Adı boş olamaz!", False),
        (txtTabanFiyat, "Geçerli bir Taban Fiyat giriniz!", True),
        (txtKapasite, "Geçerli bir Oda Kapasitesi giriniz!", True),
        (txtStandartKisi, "Geçerli bir Standart Kişi Sayısı giriniz!", True),
        (txtEkstraYetiskin, "Geçerli bir Ekstra Yetişkin Ücreti giriniz!", True),
        (txtCocukUcreti, "Geçerli bir Çocuk Ücreti giriniz!", True),
        (txtMaxBebek, "Geçerli bir Maks. Bebek Sayısı giriniz!", True)
    ) Then Return
        ' No id is excluded here, because a new record must not match any existing grid row.
        If AyniIsimliKayitVarMi(txtTipAdi.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"Bu isimde ('{txtTipAdi.Text}') bir oda tipi zaten mevcut. Lütfen farklı bir isim giriniz.")
            txtTipAdi.Focus()
            Return
        End If
        Try
            ' Reloading before FormuTemizle puts the new row in the grid for later duplicate
            ' checks. FormuTemizle then clears selection on the reloaded grid.
            OdaTipiYoneticisi.Insert(FormdakiVerilerdenDtoOlustur())
            OdaTipleriniYukle()
            FormuTemizle()
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Oda tipi başarıyla kaydedildi.")
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kaydetme hatası: " & ex.Message)
        End Try
    End Sub

    Private Sub BtnGuncelle_Click(sender As Object, e As EventArgs) Handles btnGuncelle.Click
        If ValidatorTextBox.HepsiBosMu(txtTipAdi, txtTabanFiyat, txtKapasite, txtStandartKisi, txtEkstraYetiskin, txtCocukUcreti, txtMaxBebek) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Güncelleme yapmak için lütfen gerekli alanları doldurun.")
            Return
        End If
        If Not ValidatorTextBox.TopluDogrula(
        (txtTipAdi, "Tip Adı boş olamaz!", False),
        (txtTabanFiyat, "Geçerli bir Taban Fiyat giriniz!", True),
        (txtKapasite, "Geçerli bir Oda Kapasitesi giriniz!", True),
        (txtStandartKisi, "Geçerli bir Standart Kişi Sayısı giriniz!", True),
        (txtEkstraYetiskin, "Geçerli bir Ekstra Yetişkin Ücreti giriniz!", True),
        (txtCocukUcreti, "Geçerli bir Çocuk Ücreti giriniz!", True),
        (txtMaxBebek, "Geçerli bir Maks. Bebek Sayısı giriniz!", True)
    ) Then Return
        ' The selected record's own id is excluded, so saving it under its unchanged name is not
        ' reported as a duplicate.
        If AyniIsimliKayitVarMi(txtTipAdi.Text, seciliTipId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"Bu isimde ('{txtTipAdi.Text}') başka bir oda tipi zaten mevcut.")
            txtTipAdi.Focus()
            Return
        End If
        Dim formVerisi As OdaTipiDto = FormdakiVerilerdenDtoOlustur()
        ' An unchanged form is reported and skipped before the reservation warning, so the user is
        ' not asked to confirm a no-op update.
        If Not DegisiklikVarMi(formVerisi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Herhangi bir değişiklik yapmadınız.")
            Return
        End If
        ' Unlike the in-grid edit path, declining here only returns. The form keeps its values and
        ' nothing is reloaded.
        If OdaTipiYoneticisi.IsTypeUsedInActiveReservation(seciliTipId) Then
            Dim mesaj As String = "DİKKAT!" & vbCrLf &
                                  "Bu oda tipine ait aktif veya gelecek rezervasyonlar bulunmaktadır." & vbCrLf & vbCrLf &
                                  "Yapacağınız bu değişiklik, sadece gelecekte" & vbCrLf &
                                  "oluşturulacak YENİ rezervasyonları etkileyecektir." & vbCrLf &
                                  "Mevcut rezervasyonlar korunacaktır." & vbCrLf & vbCrLf &
                                  "Yine de devam etmek istiyor musunuz?"

            If MesajModulu.GosterOnayMesaji(mesaj, "Onay Gerekiyor", MesajModulu.MesajTipi.Onay) = DialogResult.No Then
                Return
            End If
        End If
        Try
            OdaTipiYoneticisi.Update(formVerisi)
            OdaTipleriniYukle()
            FormuTemizle()
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Oda tipi başarıyla güncellendi.")
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Güncelleme hatası: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs in three guards: a selection must exist, no room may use the type, and the
    ''' user must confirm. The database error handling below still covers a reference that the
    ''' pre-check did not see.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        If seciliTipId = -1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen silinecek bir oda tipi seçin.")
            Return
        End If

        If OdaTipiYoneticisi.IsTypeUsedByRoom(seciliTipId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda tipi silinemiyor." & vbCrLf & vbCrLf &
                                                                   "Sistemde bu tipe atanmış bir veya daha fazla oda bulunmaktadır.")
            Return
        End If

        If MesajModulu.GosterOnayMesaji("Bu oda tipini silmek istediğinizden emin misiniz?", "Onay", MesajModulu.MesajTipi.Onay) = DialogResult.No Then Return

        Try
            OdaTipiYoneticisi.Delete(seciliTipId)
            OdaTipleriniYukle()
            FormuTemizle()
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Oda tipi silindi.")
        Catch ex As SQLite.SQLiteException
            ' 19 is SQLite's constraint-violation result code. It is reported with the same "rooms
            ' still assigned" message as the pre-check, and any other code is shown as an
            ' unexpected database error.
            If ex.ErrorCode = 19 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda tipi silinemiyor çünkü bu tipe atanmış odalar mevcut.")
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme sırasında beklenmedik bir veritabanı hatası oluştu: " & ex.Message)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme sırasında bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Allows digits, control keys and at most one current-culture decimal separator. Under a comma
    ''' culture, "12" then "," is accepted, "12,5" then "," is rejected, and "." is always rejected.
    ''' The check looks at the whole text, not the selection.
    ''' </summary>
    Private Sub SadeceSayiVeOndalik_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim textBox As TextBox = CType(sender, TextBox)
        Dim decimalSeparator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar.ToString() <> decimalSeparator OrElse textBox.Text.Contains(decimalSeparator) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub BtnTemizle_Click(sender As Object, e As EventArgs) Handles btnTemizle.Click
        FormuTemizle()
    End Sub

    ''' <summary>
    ''' Normalizes money text when the box loses focus. Commas become dots and the result is parsed
    ''' with the invariant culture, then written back as F2 in the current culture. For example,
    ''' "12,5" becomes 12.5 and shows as "12,50" under a comma culture. Blank or unparseable text is
    ''' left unchanged.
    ''' </summary>
    Private Sub ParaFormatla(txt As Guna2TextBox)
        Dim deger As Decimal
        If Not String.IsNullOrWhiteSpace(txt.Text) AndAlso
       Decimal.TryParse(txt.Text.Replace(",", "."), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, deger) Then
            txt.Text = deger.ToString("F2", Globalization.CultureInfo.CurrentCulture)
        End If
    End Sub

    Private Sub TxtTabanFiyat_Leave(sender As Object, e As EventArgs) Handles txtTabanFiyat.Leave
        ParaFormatla(txtTabanFiyat)
    End Sub

    Private Sub TxtEkstraYetiskin_Leave(sender As Object, e As EventArgs) Handles txtEkstraYetiskin.Leave
        ParaFormatla(txtEkstraYetiskin)
    End Sub

    Private Sub TxtCocukUcreti_Leave(sender As Object, e As EventArgs) Handles txtCocukUcreti.Leave
        ParaFormatla(txtCocukUcreti)
    End Sub

    ''' <summary>
    ''' The form's numeric boxes all defer to GirdiYardimcisi.ValidateInput with InputType.Sayi. The
    ''' grid editor uses the local SadeceSayi and SadeceSayiVeOndalik filters instead.
    ''' </summary>
    Private Sub TxtMaxBebek_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMaxBebek.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub TxtEkstraYetiskin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEkstraYetiskin.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub TxtCocukUcreti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCocukUcreti.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub TxtTabanFiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTabanFiyat.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    ''' <summary>
    ''' Reuses the grid's name filter, so the text box and in-grid edits accept the same characters.
    ''' </summary>
    Private Sub TxtTipAdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipAdi.KeyPress
        TipAdi_GirisKontrolu(sender, e)
    End Sub

    Private Sub TxtKapasite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtKapasite.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub TxtStandartKisi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStandartKisi.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    ''' <summary>
    ''' Resets both the inputs and the selection state. Because seciliOdaTipiDto becomes Nothing, a
    ''' later update without a new row click skips change detection.
    ''' </summary>
    Private Sub FormuTemizle()
        txtTipAdi.Clear()
        txtTabanFiyat.Clear()
        txtKapasite.Clear()
        txtStandartKisi.Clear()
        txtEkstraYetiskin.Clear()
        txtCocukUcreti.Clear()
        txtMaxBebek.Clear()
        seciliTipId = -1
        seciliOdaTipiDto = Nothing
        dgvOdaTipleri.ClearSelection()
        btnKaydet.Enabled = True
        btnGuncelle.Enabled = False
        BtnSil.Enabled = False
    End Sub

    ''' <summary>
    ''' Blank boxes become 0. Non-blank text is converted with the current culture, so "12,50" reads
    ''' as 12.5 under a comma culture. TipId stays at its default when nothing is selected, which is
    ''' the insert case.
    ''' </summary>
    Private Function FormdakiVerilerdenDtoOlustur() As OdaTipiDto
        Dim dto As New OdaTipiDto()
        If seciliTipId <> -1 Then dto.TipId = seciliTipId
        dto.TipAdi = txtTipAdi.Text
        dto.TabanFiyat = If(String.IsNullOrWhiteSpace(txtTabanFiyat.Text), 0D, Convert.ToDecimal(txtTabanFiyat.Text))
        dto.Kapasite = If(String.IsNullOrWhiteSpace(txtKapasite.Text), 0, Convert.ToInt32(txtKapasite.Text))
        dto.StandartKisiSayisi = If(String.IsNullOrWhiteSpace(txtStandartKisi.Text), 0, Convert.ToInt32(txtStandartKisi.Text))
        dto.EkstraYetiskinUcreti = If(String.IsNullOrWhiteSpace(txtEkstraYetiskin.Text), 0D, Convert.ToDecimal(txtEkstraYetiskin.Text))
        dto.CocukUcreti = If(String.IsNullOrWhiteSpace(txtCocukUcreti.Text), 0D, Convert.ToDecimal(txtCocukUcreti.Text))
        dto.MaxBebek = If(String.IsNullOrWhiteSpace(txtMaxBebek.Text), 0, Convert.ToInt32(txtMaxBebek.Text))
        Return dto
    End Function

    ''' <summary>
    ''' Compares against the rows currently in the grid, trimmed and lower-cased in the current
    ''' culture, so "Suite " matches "suite". An exclusion id of -1 means no row is skipped, and an
    ''' empty grid returns False at once.
    ''' </summary>
    Private Function AyniIsimliKayitVarMi(tipAdi As String, Optional haricTutulacakId As Integer = -1) As Boolean
        If dgvOdaTipleri.Rows.Count = 0 Then Return False

        Dim aranacakIsim As String = tipAdi.Trim().ToLower(Globalization.CultureInfo.CurrentCulture)

        For Each row As DataGridViewRow In dgvOdaTipleri.Rows
            If row.IsNewRow Then Continue For

            Dim mevcutIsim As String = If(row.Cells("TipAdi").Value IsNot Nothing, row.Cells("TipAdi").Value.ToString().Trim().ToLower(Globalization.CultureInfo.CurrentCulture), "")
            Dim mevcutId As Integer = Convert.ToInt32(row.Cells("TipId").Value)

            If mevcutIsim = aranacakIsim Then
                If haricTutulacakId = -1 OrElse mevcutId <> haricTutulacakId Then
                    Return True
                End If
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns True on the first differing field. The name is compared trimmed and
    ''' case-insensitively, so changing only "suite" to "Suite" counts as no change and the update
    ''' is not saved.
    ''' </summary>
    Private Function DegisiklikVarMi(yeniVeri As OdaTipiDto) As Boolean
        If seciliOdaTipiDto Is Nothing Then
            Return True
        End If
        If String.Compare(seciliOdaTipiDto.TipAdi.Trim(), yeniVeri.TipAdi.Trim(), StringComparison.CurrentCultureIgnoreCase) <> 0 Then
            Return True
        End If
        If seciliOdaTipiDto.TabanFiyat <> yeniVeri.TabanFiyat Then
            Return True
        End If
        If seciliOdaTipiDto.Kapasite <> yeniVeri.Kapasite Then
            Return True
        End If
        If seciliOdaTipiDto.StandartKisiSayisi <> yeniVeri.StandartKisiSayisi Then
            Return True
        End If
        If seciliOdaTipiDto.EkstraYetiskinUcreti <> yeniVeri.EkstraYetiskinUcreti Then
            Return True
        End If
        If seciliOdaTipiDto.CocukUcreti <> yeniVeri.CocukUcreti Then
            Return True
        End If
        If seciliOdaTipiDto.MaxBebek <> yeniVeri.MaxBebek Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' F5 resets the form. SuppressKeyPress stops the key from also reaching the focused control.
    ''' </summary>
    Private Sub FormOdaTipleri_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            FormuTemizle()
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
