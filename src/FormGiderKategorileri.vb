''' <summary>
''' Maintains the list of expense categories: the list box shows every record from
''' GiderKategoriRepository, and selecting one loads its id and name into the text box and switches
''' the form from add mode to update/delete mode. The seciliKategoriId field is the state shared by
''' all handlers, and FormuTemizle resets it to 0 along with the buttons and the selection. Names
''' are trimmed and must be non-blank and unique (checked with Exists) before they are inserted or
''' updated. Each successful insert, update or delete reloads the list first and then clears the
''' form.
''' </summary>
Public Class FormGiderKategorileri
    ''' <summary>
    ''' KategoriID of the selected list item. A value of 0 means nothing is selected, and the update
    ''' and delete handlers refuse any value of 0 or less.
    ''' </summary>
    Private seciliKategoriId As Integer = 0

    Private Sub FormGiderKategorileri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        KategorileriYukle()
        FormuTemizle()

        ' Tooltip texts are loaded before IpuclariniYapilandir applies them to the form's
        ' controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        ' If the tooltip component is Nothing, the tooltips are silently left out.
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    Private Sub KategorileriYukle()
        ' The data source is cleared before the fresh list is assigned so that the control rebinds
        ' to the new data.
        lstKategoriler.DataSource = Nothing
        Dim tumKategoriler As List(Of GiderKategoriDto) = GiderKategoriRepository.GetAll()
        lstKategoriler.DataSource = tumKategoriler
        ' These member names must match the GiderKategoriDto property names, because the selection
        ' handler reads the same properties.
        lstKategoriler.DisplayMember = "KategoriAdi"
        lstKategoriler.ValueMember = "KategoriID"
    End Sub

    Private Sub FormuTemizle()
        seciliKategoriId = 0
        txtKategoriAdi.Clear()
        ' This raises SelectedIndexChanged with no selected item, which calls FormuTemizle again.
        ' The second ClearSelected finds nothing to clear, so the calls stop there.
        lstKategoriler.ClearSelected()
        btnEkle.Enabled = True
        btnGuncelle.Enabled = False
        btnSil.Enabled = False
        txtKategoriAdi.Focus()
    End Sub

    Private Sub lstKategoriler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstKategoriler.SelectedIndexChanged
        ' The selection becomes Nothing after ClearSelected or when the list is empty, and the
        ' form then returns to add mode.
        If lstKategoriler.SelectedItem Is Nothing Then
            FormuTemizle()
            Return
        End If
        ' The cast relies on KategorileriYukle binding GiderKategoriDto items.
        Dim secilenKategori = CType(lstKategoriler.SelectedItem, GiderKategoriDto)
        seciliKategoriId = secilenKategori.KategoriID
        txtKategoriAdi.Text = secilenKategori.KategoriAdi
        btnEkle.Enabled = False
        btnGuncelle.Enabled = True
        btnSil.Enabled = True
    End Sub

    Private Sub btnYeni_Click(sender As Object, e As EventArgs) Handles btnYeni.Click
        FormuTemizle()
    End Sub

    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        ' Trimming means " Kira " is checked and stored as "Kira".
        Dim kategoriAdi As String = Trim(txtKategoriAdi.Text)
        If String.IsNullOrWhiteSpace(kategoriAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Kategori adı boş bırakılamaz.")
            Return
        End If
        ' Passing 0 as the id matches the "no selection" value used by the other handlers.
        If GiderKategoriRepository.Exists(kategoriAdi, 0) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu kategori adı zaten mevcut.")
            Return
        End If
        Try
            GiderKategoriRepository.Insert(kategoriAdi)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, Nothing)
            ' The list is reloaded before FormuTemizle so that any item selected by the rebinding
            ' is cleared afterwards.
            KategorileriYukle()
            FormuTemizle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategori eklenirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub btnGuncelle_Click(sender As Object, e As EventArgs) Handles btnGuncelle.Click
        If seciliKategoriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen güncellemek için bir kategori seçin.")
            Return
        End If
        Dim yeniKategoriAdi As String = Trim(txtKategoriAdi.Text)
        If String.IsNullOrWhiteSpace(yeniKategoriAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Kategori adı boş bırakılamaz.")
            Return
        End If
        ' The selected id is passed so that a record keeping its own name is not reported as a
        ' duplicate.
        If GiderKategoriRepository.Exists(yeniKategoriAdi, seciliKategoriId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu kategori adı zaten başka bir kayıtta mevcut.")
            Return
        End If
        Try
            GiderKategoriRepository.Update(seciliKategoriId, yeniKategoriAdi)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, Nothing)
            KategorileriYukle()
            FormuTemizle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategori güncellenirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        If seciliKategoriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen silmek için bir kategori seçin.")
            Return
        End If
        ' This usage check runs before the confirmation dialog, so a category that has expense
        ' records is refused without a prompt.
        If GiderKategoriRepository.IsUsed(seciliKategoriId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu kategoriye ait gider kayıtları olduğu için silinemez.")
            Return
        End If
        ' Only a Yes answer deletes the category; any other answer leaves the form unchanged.
        If MesajModulu.GosterOnayMesaji($"'{txtKategoriAdi.Text}' kategorisini silmek istediğinize emin misiniz?", "Silme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
            Try
                GiderKategoriRepository.Delete(seciliKategoriId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, Nothing)
                KategorileriYukle()
                FormuTemizle()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategori silinirken bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

    ' --- Giriş Denetimleri ---
    Private Sub txtKategoriAdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtKategoriAdi.KeyPress
        ' Sadece harf, sayı ve boşluğa izin ver
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

End Class
