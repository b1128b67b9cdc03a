' Runs a Windows form for adding, editing and deleting rooms, with a grid that lists the rooms and
' can be filtered by two search boxes. SelectedOdaId holds the form's state: -1 means "new room",
' and any other value is the room being edited. Load, grid clicks and DoldurVeVurgula set it, and
' FormuTemizle resets it. Saving and deleting write through OdaYoneticisi, raise the matching
' event with the room's data, then clear the form and reload the grid. The room-type combo must be
' filled before any stored TipId is assigned to it.
Imports System.Data.Common
Imports System.Data.SQLite

Public Class FormOdaEkle

    ''' <summary>
    ''' Set by the caller before the form is shown; a value opens the form in edit mode for that
    ''' room.
    ''' </summary>
    Public Property OdaId As Integer?
    ''' <summary>
    ''' -1 marks insert mode; every save, delete and edit check branches on this sentinel.
    ''' </summary>
    Private SelectedOdaId As Integer = -1

    Public Event OdaListesiGuncellendi()
    Public Event OdaEklendi(odaId As Integer, odaNo As String, odaAdi As String)
    Public Event OdaGuncellendi(odaId As Integer, odaNo As String, odaAdi As String)
    Public Event OdaSilindi(odaId As Integer)

    Private Sub FormOdaEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Must run before the stored TipId is assigned below, because SelectedValue can only match
        ' a row once the combo has its DataSource.
        OdaTipleriniComboboxaYukle()

        If OdaId.HasValue Then
            SelectedOdaId = OdaId.Value
            Me.Text = "Oda Düzenle"
            btnKaydet.Text = "Güncelle"
            btnSil.Visible = True
        Else
            Me.Text = "Yeni Oda Ekle"
            btnKaydet.Text = "Oda Ekle"
            btnSil.Visible = False
        End If

        ' The grid is filled before the selection loop below, which looks for the row whose hidden
        ' OdaId matches.
        OdalariDataGridYukle()

        If SelectedOdaId <> -1 Then
            Dim odaDto = OdaYoneticisi.GetById(SelectedOdaId)
            If odaDto IsNot Nothing Then
                txtOdaNumarasi.Text = odaDto.OdaNumarasi
                txtOdaAdi.Text = odaDto.OdaAdi
                ' The combo's TipId column comes from SQLiteDataAdapter, so the value is widened
                ' to Long to match its type.
                cmbOdaTipi.SelectedValue = CLng(odaDto.TipId)
                txtKat.Text = odaDto.Kat
                ' Setting Checked fires swKatDurumu_CheckedChanged only if the state changes; for
                ' "Zemin Kat" it unchecks, which disables txtKat and writes "Zemin Kat" back into
                ' it.
                swKatDurumu.Checked = (odaDto.Kat <> "Zemin Kat")

                For Each row As DataGridViewRow In dgvOdalar.Rows
                    If Convert.ToInt32(row.Cells("OdaId").Value) = SelectedOdaId Then
                        row.Selected = True
                        dgvOdalar.FirstDisplayedScrollingRowIndex = row.Index
                        Exit For
                    End If
                Next

            End If
        End If
        FormuDgvGenisligineAyarla()
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 Is Nothing Then Exit Sub
        Guna2HtmlToolTip1.AllowLinksHandling = True
        Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
        ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
    End Sub

    ''' <summary>
    ''' Sizes the form to fit the grid's columns, then lets the TipAdi column fill any space left
    ''' over.
    ''' </summary>
    Private Sub FormuDgvGenisligineAyarla()
        Dim toplamGenislik As Integer = dgvOdalar.RowHeadersWidth
        ' Adds every column's width, hidden ones included.
        For Each col As DataGridViewColumn In dgvOdalar.Columns
            toplamGenislik += col.Width
        Next

        toplamGenislik += 1

        ' Worked example: row headers 41 plus columns 500 plus 1 gives 542; with a form width of
        ' 900 and a grid width of 800, the border is 100, so the form becomes 542 + 100 - 100 =
        ' 542.
        Me.Width = toplamGenislik + (Me.Width - dgvOdalar.Width) - 100


        If dgvOdalar.Columns.Contains("TipAdi") Then
            dgvOdalar.Columns("TipAdi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Private Sub OdaTipleriniComboboxaYukle()
        Try
            Dim dt As New DataTable()
            Using con = VeriTabani.BaglantiAc()
                Dim sql = "SELECT TipId, TipAdi FROM OdaTipleri ORDER BY TipAdi"
                Using da As New SQLiteDataAdapter(sql, con)
                    da.Fill(dt)
                End Using
            End Using

            ' A placeholder row with TipId -1 is inserted at index 0, so SelectedIndex 0 means
            ' "nothing chosen"; btnKaydet_Click rejects it.
            Dim dr As DataRow = dt.NewRow()
            dr("TipId") = -1
            dr("TipAdi") = "-- Oda Tipi Seçiniz --"
            dt.Rows.InsertAt(dr, 0)

            cmbOdaTipi.DataSource = dt
            cmbOdaTipi.DisplayMember = "TipAdi"
            cmbOdaTipi.ValueMember = "TipId"
            cmbOdaTipi.SelectedIndex = 0
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Oda tipleri yüklenemedi: " & ex.Message)
        End Try
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click

        If String.IsNullOrWhiteSpace(txtOdaNumarasi.Text) OrElse String.IsNullOrWhiteSpace(txtOdaAdi.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Oda numarası ve adı bilgisi eksik.")
            Exit Sub
        End If

        ' Rejects both the placeholder (index 0) and no selection at all (-1, as set when a grid
        ' row has a null TipId).
        If cmbOdaTipi.SelectedIndex <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen oda tipi listesinden bir seçim yapınız.")
            Exit Sub
        End If

        Dim OdaNumarasi As String = txtOdaNumarasi.Text.Trim()
        Dim OdaAdi As String = txtOdaAdi.Text.Trim()
        Dim KatBilgisi As String = txtKat.Text.Trim()
        Dim OdaTipi As Integer = 0
        ' OdaTipi stays 0 if SelectedValue is missing or does not parse as an Integer.
        If cmbOdaTipi.SelectedValue IsNot Nothing Then Integer.TryParse(cmbOdaTipi.SelectedValue.ToString(), OdaTipi)

        If SelectedOdaId = -1 Then
            If OdaYoneticisi.ExistsNumara(OdaNumarasi, Nothing) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda numarası zaten kayıtlı!")
                Return
            End If
            If OdaYoneticisi.ExistsAdi(OdaAdi, Nothing) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda adı zaten kayıtlı!")
                Return
            End If
        Else
            Dim existing = OdaYoneticisi.GetById(SelectedOdaId)
            If existing Is Nothing Then Exit Sub

            Dim existingTipId As Integer = existing.TipId
            ' A null stored Kat counts as empty, so an empty txtKat is not reported as a change.
            Dim existingKat As String = If(existing.Kat, "")

            ' Compares the trimmed inputs with the stored record; if all four match, nothing is
            ' written.
            If OdaNumarasi = existing.OdaNumarasi AndAlso
               OdaAdi = existing.OdaAdi AndAlso
               OdaTipi = existingTipId AndAlso
               KatBilgisi = existingKat Then

                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Herhangi bir değişiklik yapmadınız!")
                Return
            End If

            ' The duplicate check runs only when the number actually changed, and passes the
            ' current id along; insert mode passes Nothing instead.
            If OdaNumarasi <> existing.OdaNumarasi AndAlso OdaYoneticisi.ExistsNumara(OdaNumarasi, SelectedOdaId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda numarası zaten başka bir kayıtta var!")
                Return
            End If
            If OdaAdi <> existing.OdaAdi AndAlso OdaYoneticisi.ExistsAdi(OdaAdi, SelectedOdaId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu oda adı zaten başka bir kayıtta var!")
                Return
            End If

        End If

        Try
            If SelectedOdaId = -1 Then
                Dim newId = OdaYoneticisi.InsertReturningId(OdaNumarasi, OdaAdi, OdaTipi, KatBilgisi)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Oda başarıyla kaydedildi!")
                RaiseEvent OdaEklendi(newId, OdaNumarasi, OdaAdi)
            Else
                OdaYoneticisi.Update(SelectedOdaId, OdaNumarasi, OdaAdi, OdaTipi, KatBilgisi)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Oda bilgileri güncellendi.")
                RaiseEvent OdaGuncellendi(SelectedOdaId, OdaNumarasi, OdaAdi)
            End If

            ' The form is cleared before the grid reloads. Clearing the search boxes fires their
            ' TextChanged handlers, and the full list with its headers is loaded afterwards. If an
            ' exception occurs, the inputs stay filled.
            FormuTemizle()
            OdalariDataGridYukle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kayıt işlemi sırasında hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        If SelectedOdaId = -1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Silinecek bir oda seçilmedi.")
            Return
        End If

        ' Refuses the delete while any reservation references this room; the check runs before the
        ' confirmation prompt, and its connection is closed before Delete is called.
        Using conn = VeriTabani.BaglantiAc()
            Using cmdCheck As New SQLiteCommand("SELECT COUNT(*) FROM Rezervasyonlar WHERE OdaId = @id", conn)
                cmdCheck.Parameters.AddWithValue("@id", SelectedOdaId)
                If Convert.ToInt32(cmdCheck.ExecuteScalar()) > 0 Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu odaya bağlı rezervasyon(lar) var. Önce silin.")
                    Exit Sub
                End If
            End Using
        End Using

        Dim result = MesajModulu.GosterOnayMesaji("Bu odayı silmek istediğinize emin misiniz?", "Onayla", MesajModulu.MesajTipi.Onay)
        If result = DialogResult.Yes Then
            Try
                ' The id is copied before FormuTemizle resets SelectedOdaId to -1.
                Dim deletedId = SelectedOdaId
                OdaYoneticisi.Delete(deletedId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Oda başarıyla silindi.")
                RaiseEvent OdaSilindi(deletedId)
                FormuTemizle()
                OdalariDataGridYukle()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme işlemi sırasında hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Binds the full list, hides the two id columns, and sets Turkish headers, sizing and a fixed
    ''' display order of floor, number, name, type.
    ''' </summary>
    Private Sub OdalariDataGridYukle()
        Dim odaListesi = OdaYoneticisi.GetAllWithTipAdi()
        dgvOdalar.DataSource = odaListesi

        If dgvOdalar.Columns.Contains("OdaId") Then dgvOdalar.Columns("OdaId").Visible = False
        If dgvOdalar.Columns.Contains("TipId") Then dgvOdalar.Columns("TipId").Visible = False

        If dgvOdalar.Columns.Contains("Kat") Then
            dgvOdalar.Columns("Kat").HeaderText = "Kat Bilgisi"
            dgvOdalar.Columns("Kat").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        End If

        If dgvOdalar.Columns.Contains("OdaNumarasi") Then dgvOdalar.Columns("OdaNumarasi").HeaderText = "Oda No"
        If dgvOdalar.Columns.Contains("OdaAdi") Then dgvOdalar.Columns("OdaAdi").HeaderText = "Oda Adı"

        If dgvOdalar.Columns.Contains("TipAdi") Then
            dgvOdalar.Columns("TipAdi").HeaderText = "Oda Tipi"
            dgvOdalar.Columns("TipAdi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' Errors from setting DisplayIndex are swallowed, so a bad column order never stops the
        ' grid from loading.
        Try
            If dgvOdalar.Columns.Contains("Kat") Then dgvOdalar.Columns("Kat").DisplayIndex = 0
            If dgvOdalar.Columns.Contains("OdaNumarasi") Then dgvOdalar.Columns("OdaNumarasi").DisplayIndex = 1
            If dgvOdalar.Columns.Contains("OdaAdi") Then dgvOdalar.Columns("OdaAdi").DisplayIndex = 2
            If dgvOdalar.Columns.Contains("TipAdi") Then dgvOdalar.Columns("TipAdi").DisplayIndex = 3
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtOdaNoAra_TextChanged(sender As Object, e As EventArgs) Handles txtOdaNoAra.TextChanged
        OdaAraVeListele()
    End Sub

    Private Sub txtOdaAdiAra_TextChanged(sender As Object, e As EventArgs) Handles txtOdaAdiAra.TextChanged
        OdaAraVeListele()
    End Sub

    ''' <summary>
    ''' Runs on every keystroke in either search box and passes both trimmed filters together. It
    ''' only hides the id columns; it does not reapply the headers or order that
    ''' OdalariDataGridYukle sets.
    ''' </summary>
    Private Sub OdaAraVeListele()
        Dim numberFilter As String = txtOdaNoAra.Text.Trim()
        Dim nameFilter As String = txtOdaAdiAra.Text.Trim()

        Dim filteredTable As DataTable = OdaYoneticisi.Search(numberFilter, nameFilter)

        dgvOdalar.DataSource = filteredTable

        If dgvOdalar.Columns.Contains("OdaId") Then dgvOdalar.Columns("OdaId").Visible = False
        If dgvOdalar.Columns.Contains("TipId") Then dgvOdalar.Columns("TipId").Visible = False

    End Sub

    ''' <summary>
    ''' Clicks on the header row (RowIndex -1) are ignored.
    ''' </summary>
    Private Sub DgvOdalar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOdalar.CellClick
        If e.RowIndex >= 0 Then
            Dim id As Integer = Convert.ToInt32(dgvOdalar.Rows(e.RowIndex).Cells("OdaId").Value)
            ' DoldurVeVurgula loads the record from storage without highlighting. The lines below
            ' then overwrite number, name and type with the row's cell values, while txtKat keeps
            ' the stored value.
            DoldurVeVurgula(id, False)

            Dim row As DataGridViewRow = dgvOdalar.Rows(e.RowIndex)

            SelectedOdaId = Convert.ToInt32(row.Cells("OdaId").Value)
            txtOdaNumarasi.Text = row.Cells("OdaNumarasi").Value.ToString()
            txtOdaAdi.Text = row.Cells("OdaAdi").Value.ToString()

            If row.Cells("TipId").Value IsNot Nothing AndAlso Not IsDBNull(row.Cells("TipId").Value) Then
                cmbOdaTipi.SelectedValue = Convert.ToInt64(row.Cells("TipId").Value) ' the list's ids are 64-bit; Mono matches no Integer
            Else
                cmbOdaTipi.SelectedIndex = -1
            End If

            btnKaydet.Text = "Güncelle"
            btnSil.Visible = True
        End If
    End Sub

    Private Sub DgvOdalar_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvOdalar.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops the grid from moving to the next row; Enter acts as the
            ' save button instead.
            e.SuppressKeyPress = True
            btnKaydet.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to insert mode: the sentinel id, empty inputs, the "Oda Ekle" button image
    ''' and text, a hidden delete button and the combo placeholder.
    ''' </summary>
    Private Sub FormuTemizle()
        SelectedOdaId = -1

        txtOdaNumarasi.Clear()
        txtOdaAdi.Clear()
        ' Checking the switch (if it changes) enables txtKat through its handler; the Clear below
        ' then empties it, so the floor text ends up blank rather than "Zemin Kat".
        swKatDurumu.Checked = True
        txtOdaAdiAra.Clear()
        txtOdaNoAra.Clear()
        txtOdaNumarasi.Focus()

        txtKat.Clear()

        btnKaydet.ImageSize = New Size(35, 35)
        btnKaydet.Image = My.Resources.doluoda
        btnKaydet.Text = "Oda Ekle"
        btnSil.Visible = False

        If cmbOdaTipi.Items.Count > 0 Then cmbOdaTipi.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Loads a room by id into the inputs and switches to edit mode. When vurgula is True, it also
    ''' selects and scrolls to that room's row in the grid.
    ''' </summary>
    Private Sub DoldurVeVurgula(hedefOdaId As Integer, Optional vurgula As Boolean = True)

        Dim oda = OdaYoneticisi.GetById(hedefOdaId)
        ' If the record is gone, the form is left unchanged, including the previous SelectedOdaId.
        If oda Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Seçilen oda bilgileri bulunamadı.")
            Exit Sub
        End If

        SelectedOdaId = oda.OdaId
        txtOdaNumarasi.Text = oda.OdaNumarasi
        txtOdaAdi.Text = oda.OdaAdi
        cmbOdaTipi.SelectedValue = CLng(oda.TipId)
        txtKat.Text = oda.Kat

        ' "Zemin Kat" is the one value that turns the floor switch off; any other text, including
        ' empty, turns it on.
        If oda.Kat = "Zemin Kat" Then
            swKatDurumu.Checked = False
        Else
            swKatDurumu.Checked = True
        End If

        btnKaydet.Text = "Güncelle"
        btnSil.Visible = True

        If vurgula Then
            For Each row As DataGridViewRow In dgvOdalar.Rows
                If Convert.ToInt32(row.Cells("OdaId").Value) = hedefOdaId Then
                    row.Selected = True
                    dgvOdalar.FirstDisplayedScrollingRowIndex = row.Index
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub txtOdaNoAra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOdaNoAra.KeyPress
        ' Room numbers, in both search and entry, go through the Sayi rule; names use
        ' HarfSayiBosluk.
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub
    Private Sub txtOdaAdiAra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOdaAdiAra.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    Private Sub txtOdaNumarasi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOdaNumarasi.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub txtOdaAdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOdaAdi.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    Private Sub txtKat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtKat.KeyPress
        ' Control characters such as Backspace always pass. Otherwise only letters, digits, space,
        ' dot and hyphen are accepted, enough for text like "2. Kat".
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Char.IsLetterOrDigit(e.KeyChar) OrElse e.KeyChar = " "c OrElse e.KeyChar = "."c OrElse e.KeyChar = "-"c Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub btnYeniKayit_Click(sender As Object, e As EventArgs) Handles btnYeniKayit.Click
        FormuTemizle()
    End Sub

    Private Sub FormOdaEkle_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 resets the form, and both flags stop the key from reaching the focused control.
        If e.KeyCode = Keys.F5 Then
            FormuTemizle()
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Off means ground floor: the box is cleared, locked and set to "Zemin Kat", the text that
    ''' Load and DoldurVeVurgula map back to the off state.
    ''' </summary>
    Private Sub swKatDurumu_CheckedChanged(sender As Object, e As EventArgs) Handles swKatDurumu.CheckedChanged
        If swKatDurumu.Checked = True Then
            txtKat.Enabled = True
            txtKat.PlaceholderText = "Bulunduğu Kat (Örn: 2. Kat)"
            ' Turning the switch on moves focus into the floor box so the user can type right
            ' away.
            txtKat.Focus()
        Else
            txtKat.Clear()
            txtKat.Enabled = False
            txtKat.Text = "Zemin Kat"
        End If
    End Sub

End Class
