''' <summary>
''' A Windows Forms screen for keeping a list of payment types. It loads all records from
''' OdemeTipiYoneticisi into a list box and lets the user add, rename or delete one by name. The
''' field seciliTipId holds the selected record's id. Picking an item fills the text box and
''' switches the buttons to update and delete mode, while FormuTemizle returns the form to add mode.
''' After a successful add, update or delete, the list is reloaded and then the form is cleared.
''' </summary>
Public Class FormOdemeTipleri

    ''' <summary>
    ''' A value of 0 means nothing is selected, and update and delete refuse to run while it is 0 or
    ''' lower.
    ''' </summary>
    Private seciliTipId As Integer = 0

    Private Sub FormOdemeTipleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TipleriYukle()
        FormuTemizle()
        ' The tooltip file is loaded before IpuclariniYapilandir runs, so the texts are in place
        ' when they are applied to the form's controls.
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

    Private Sub TipleriYukle()
        ' Callers follow this reload with FormuTemizle, which clears any selection left after
        ' rebinding so the form is back in add mode.
        lstTipler.DataSource = Nothing
        Dim tipler As List(Of OdemeTipiDto) = OdemeTipiYoneticisi.GetAll()
        lstTipler.DataSource = tipler
        lstTipler.DisplayMember = "TipAdi"
        lstTipler.ValueMember = "TipID"
    End Sub

    Private Sub txtTipAdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipAdi.KeyPress
        ' Keystrokes are filtered as they are typed, so the name can only hold letters, digits and
        ' spaces.
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    Private Sub FormuTemizle()
        seciliTipId = 0
        txtTipAdi.Clear()
        ' ClearSelected can raise SelectedIndexChanged with no selected item, which calls
        ' FormuTemizle once more; this only resets the same state again.
        lstTipler.ClearSelected()

        btnEkle.Enabled = True
        btnGuncelle.Enabled = False
        btnSil.Enabled = False
        txtTipAdi.Focus()
    End Sub

    Private Sub lstTipler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTipler.SelectedIndexChanged
        ' An empty selection, such as the one left by ClearSelected, puts the form back in add
        ' mode.
        If lstTipler.SelectedItem Is Nothing Then
            FormuTemizle()
            Return
        End If

        Dim secilenTip = CType(lstTipler.SelectedItem, OdemeTipiDto)
        seciliTipId = secilenTip.TipID
        txtTipAdi.Text = secilenTip.TipAdi

        ' While a record is selected, the text box edits that record, so only update and delete
        ' are offered.
        btnEkle.Enabled = False
        btnGuncelle.Enabled = True
        btnSil.Enabled = True
    End Sub

    Private Sub btnYeni_Click(sender As Object, e As EventArgs) Handles btnYeni.Click
        FormuTemizle()
    End Sub

    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        Dim tipAdi As String = Trim(txtTipAdi.Text)

        If String.IsNullOrWhiteSpace(tipAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Ödeme tipi adı boş bırakılamaz.")
            Return
        End If

        ' The second argument is 0 here, while the update handler passes the selected record's id.
        If OdemeTipiYoneticisi.Exists(tipAdi, 0) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu ödeme tipi zaten mevcut.")
            Return
        End If

        Try
            OdemeTipiYoneticisi.Insert(tipAdi)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, Nothing)
            TipleriYukle()
            FormuTemizle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ödeme tipi eklenirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub btnGuncelle_Click(sender As Object, e As EventArgs) Handles btnGuncelle.Click
        If seciliTipId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen güncellemek için bir ödeme tipi seçin.")
            Return
        End If

        Dim tipAdi As String = Trim(txtTipAdi.Text)

        If String.IsNullOrWhiteSpace(tipAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Ödeme tipi adı boş bırakılamaz.")
            Return
        End If

        If OdemeTipiYoneticisi.Exists(tipAdi, seciliTipId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu ödeme tipi adı zaten başka bir kayıtta mevcut.")
            Return
        End If

        Try
            OdemeTipiYoneticisi.Update(seciliTipId, tipAdi)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, Nothing)
            TipleriYukle()
            FormuTemizle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ödeme tipi güncellenirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        If seciliTipId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen silmek için bir ödeme tipi seçin.")
            Return
        End If

        ' The name comes from the selected item rather than the text box, so an unsaved edit does
        ' not change which name is checked for use or shown in the confirmation.
        Dim tipAdi As String = CType(lstTipler.SelectedItem, OdemeTipiDto).TipAdi

        If OdemeTipiYoneticisi.IsUsed(tipAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu ödeme tipine ait gider kayıtları olduğu için silinemez.")
            Return
        End If

        Dim onay = MesajModulu.GosterOnayMesaji(String.Format("'{0}' ödeme tipini silmek istediğinize emin misiniz?", tipAdi), "Silme Onayı", MesajModulu.MesajTipi.Onay)

        ' Any answer other than Yes leaves both the record and the form unchanged.
        If onay = DialogResult.Yes Then
            Try
                OdemeTipiYoneticisi.Delete(seciliTipId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, Nothing)
                TipleriYukle()
                FormuTemizle()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ödeme tipi silinirken bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

End Class
