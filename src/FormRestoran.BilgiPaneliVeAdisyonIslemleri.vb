' Drives the restaurant floor form's information panel and the actions on the currently selected
' table. BilgiPaneliniGuncelle asks yonetici for the table's state and fills one of two areas: the
' reservation details, or the bill grid. AdisyonGridiniYapilandir rebuilds that grid with plus and
' minus image columns, which CellContentClick turns into quantity writes before refreshing the
' panel again. Most button handlers start from selectedMasaIcon and resolve its id with
' GetMasaIdFromControl. They then open a modal form, write through yonetici, or enter an action
' mode with EylemModunuBaslat, and several announce changes through MainEventHub. The layout
' handlers reflow the table panels inside pnlSalon row by row and can persist their positions.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.Linq
Imports Guna.UI2.WinForms
Imports System.Windows.Forms

Partial Public Class FormRestoran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes labels, buttons and the bill grid for one table. A non-positive id only hides the
    ''' grid and leaves every label untouched. The button and grid handlers below call it again
    ''' after each successful change.
    ''' </summary>
    Private Sub BilgiPaneliniGuncelle(masaId As Integer)
        If masaId <= 0 Then
            dgvAdisyonDetaylari.Visible = False
            Return
        End If
        dgvAdisyonDetaylari.Visible = True

        ' If the table's icon is not found on the floor, the labels show dashes, but the state is
        ' still read from yonetici.
        Dim masaControl = FindMasaIconById(masaId)
        If masaControl IsNot Nothing Then
            lblMasaAdi.Text = $"Masa Adı: {GetMasaCaption(masaControl)}"
            lblMasakonumX.Text = $"Masa X: {masaControl.Left}"
            lblMasaKonumY.Text = $"Masa Y: {masaControl.Top}"
        Else
            lblMasaAdi.Text = "Masa Adı: -"
            lblMasakonumX.Text = "Masa X: -"
            lblMasaKonumY.Text = "Masa Y: -"
        End If

        ' State codes follow the Case comments below: 0 empty, 1 occupied, 2 reserved.
        Dim masaDurumu As Integer = yonetici.MasaDurumuHesapla(masaId)
        Dim isReserved As Boolean = (masaDurumu = 2)
        Dim isEmpty As Boolean = (masaDurumu = 0)

        ' The reserve button serves two purposes, creating a reservation on an empty table and
        ' updating one on a reserved table, so it is disabled for an occupied table. For a state
        ' other than 0 or 2, its text keeps whatever it showed last.
        btnRezerveEt.Enabled = isEmpty Or isReserved
        btnRezervasyonIptal.Visible = True
        btnRezervasyonIptal.Enabled = isReserved


        If isEmpty Then
            btnRezerveEt.Text = "Oluştur"

        ElseIf isReserved Then
            btnRezerveEt.Text = "Güncelle"

        End If

        ' Defaults are set first: details hidden, the "no reservation" picture shown, total zero
        ' and grid unbound. The cases below override only what they need, so any early Return
        ' leaves these defaults in place.
        pnlRezervasyonBilgi.Visible = True
        TlpRezervasyonBilgileri.Visible = False
        pbRezervasyonYok.Visible = True


        lblAdisyonToplam.Text = "₺0.00"
        dgvAdisyonDetaylari.DataSource = Nothing

        Select Case masaDurumu
            Case 2 'Rezerve
                pbRezervasyonYok.Visible = False
                TlpRezervasyonBilgileri.Visible = True
                lblAdisyonToplam.Text = 0D.ToString("C2")
                ' If no upcoming active reservation row comes back, the method stops before any
                ' reservation label is filled.
                Dim rezervasyon As DataRow = yonetici.GelecekAktifRezervasyonGetir(masaId)
                If rezervasyon Is Nothing Then Return

                lblRezervasyonAdSoyad.Text = rezervasyon("AdSoyad").ToString()
                lblRezervasyonTelefon.Text = rezervasyon("Telefon").ToString()
                lblRezervasyonKisiSayisi.Text = rezervasyon("KisiSayisi").ToString() & " Kişi"

                Dim baslangic = Convert.ToDateTime(rezervasyon("Baslangic"))
                Dim bitis = Convert.ToDateTime(rezervasyon("Bitis"))
                ' Only the start time is shown, formatted day first with a 24-hour clock.
                lblRezervasyonSaatAraligi.Text = $"{baslangic:dd.MM.yyyy HH:mm}"


                ' Going through ToString turns a DBNull note into an empty string, so a missing
                ' note hides the label instead of showing "Not: ".
                Dim notu As String = rezervasyon("Not").ToString().Trim()
                If Not String.IsNullOrWhiteSpace(notu) Then
                    lblRezervasyonNotu.Text = "Not: " & notu
                    lblRezervasyonNotu.Visible = True
                Else
                    lblRezervasyonNotu.Visible = False
                End If

            Case 1 'Dolu
                ' With no open bill, or a "Detaylar" table that is missing or has no rows, the
                ' method returns with the total at zero and the grid unbound.
                Dim adisyonId As Integer = yonetici.AktifAdisyonGetir(masaId)
                If adisyonId <= 0 Then Return
                Dim adisyonDetay As DataSet = yonetici.AdisyonDetayGetir(adisyonId)
                If adisyonDetay Is Nothing OrElse Not adisyonDetay.Tables.Contains("Detaylar") OrElse adisyonDetay.Tables("Detaylar").Rows.Count <= 0 Then Return
                ' The grid must be bound before AdisyonGridiniYapilandir runs, because that method
                ' returns at once when DataSource is Nothing or there are no rows.
                dgvAdisyonDetaylari.DataSource = adisyonDetay.Tables("Detaylar")

                AdisyonGridiniYapilandir()
                ' Only lines whose status is "NORMAL" count toward the total, so cancelled and
                ' complimentary lines are listed but not charged. For example, normal lines of 50
                ' and 30 plus a complimentary line of 20 give 80, shown with C2 in the current
                ' culture.
                Dim aktifAdisyonToplami As Decimal = 0D
                For Each row As DataRow In adisyonDetay.Tables("Detaylar").Rows
                    If row("KalemDurum").ToString().ToUpper() = "NORMAL" Then
                        aktifAdisyonToplami += CDec(row("Tutar"))
                    End If
                Next
                lblAdisyonToplam.Text = aktifAdisyonToplami.ToString("C2")

            ' Empty tables and any unknown state end up here.
            Case Else
                lblAdisyonToplam.Text = "₺0.00"

        End Select
    End Sub

    ''' <summary>
    ''' Replaces the grid's columns with a fixed set, in order: product, minus image, quantity, plus
    ''' image, amount, then hidden DetayID and KalemDurum. CellContentClick looks up the names
    ''' EksiBtn, ArtiBtn, Adet, DetayID and KalemDurum, so those names must stay in step with it.
    ''' </summary>
    Private Sub AdisyonGridiniYapilandir()
        If dgvAdisyonDetaylari.DataSource Is Nothing OrElse dgvAdisyonDetaylari.Rows.Count = 0 Then
            Return
        End If

        ' Turning off AutoGenerateColumns before clearing stops the binding from re-adding a
        ' column for every field in the DataTable.
        dgvAdisyonDetaylari.AutoGenerateColumns = False
        dgvAdisyonDetaylari.Columns.Clear()


        Dim kolonUrun As New DataGridViewTextBoxColumn()
        kolonUrun.DataPropertyName = "UrunAdi"
        kolonUrun.HeaderText = "Ürün"
        kolonUrun.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        kolonUrun.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvAdisyonDetaylari.Columns.Add(kolonUrun)

        Dim kolonEksiBtn As New DataGridViewImageColumn()
        kolonEksiBtn.Name = "EksiBtn"
        kolonEksiBtn.Image = My.Resources.IconEksi
        kolonEksiBtn.HeaderText = ""
        kolonEksiBtn.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        kolonEksiBtn.ImageLayout = DataGridViewImageCellLayout.Zoom
        dgvAdisyonDetaylari.Columns.Add(kolonEksiBtn)

        Dim kolonAdet As New DataGridViewTextBoxColumn()
        kolonAdet.DataPropertyName = "Adet"
        kolonAdet.Name = "Adet"
        kolonAdet.HeaderText = "Adet"
        ' AutoSizeMode None keeps the quantity column at the fixed MIN_WIDTH instead of growing
        ' with its contents.
        kolonAdet.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        kolonAdet.Width = MIN_WIDTH
        kolonAdet.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 11, FontStyle.Bold)
        dgvAdisyonDetaylari.Columns.Add(kolonAdet)

        Dim kolonArtiBtn As New DataGridViewImageColumn()
        kolonArtiBtn.Name = "ArtiBtn"
        kolonArtiBtn.Image = My.Resources.IconArti
        kolonArtiBtn.HeaderText = ""
        kolonArtiBtn.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        kolonArtiBtn.ImageLayout = DataGridViewImageCellLayout.Zoom
        dgvAdisyonDetaylari.Columns.Add(kolonArtiBtn)

        Dim kolonTutar As New DataGridViewTextBoxColumn()
        kolonTutar.DataPropertyName = "Tutar"
        kolonTutar.HeaderText = "Tutar"
        kolonTutar.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        kolonTutar.MinimumWidth = 90
        ' "c2" formats the amount as currency in the current culture.
        kolonTutar.DefaultCellStyle.Format = "c2"
        kolonTutar.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvAdisyonDetaylari.Columns.Add(kolonTutar)


        ' The hidden columns carry each line's key and status, so the row handlers can read them
        ' by name without showing them to the user.
        Dim kolonDetayID As New DataGridViewTextBoxColumn()
        kolonDetayID.DataPropertyName = "DetayID"
        kolonDetayID.Name = "DetayID"
        kolonDetayID.Visible = False
        dgvAdisyonDetaylari.Columns.Add(kolonDetayID)


        Dim kolonDurum As New DataGridViewTextBoxColumn()
        kolonDurum.DataPropertyName = "KalemDurum"
        kolonDurum.Name = "KalemDurum"
        kolonDurum.Visible = False
        dgvAdisyonDetaylari.Columns.Add(kolonDurum)

        ' A single strikeout font object is shared by all cancelled rows.
        Dim iptalFont As New Font(dgvAdisyonDetaylari.DefaultCellStyle.Font, FontStyle.Strikeout)

        For Each row As DataGridViewRow In dgvAdisyonDetaylari.Rows
            ' ToUpper uses the current culture, so a lowercase "iptal" becomes the dotted "İPTAL"
            ' compared here only under a culture such as Turkish.
            Dim durum As String = CStr(row.Cells("KalemDurum").Value).ToUpper()
            If durum = "İPTAL" Then
                row.DefaultCellStyle.Font = iptalFont
                row.DefaultCellStyle.ForeColor = Color.LightGray
                row.DefaultCellStyle.SelectionForeColor = Color.LightGray
            ElseIf durum = "İKRAM" Then
                ' Column 0 is the product column added first, so the complimentary marker is
                ' appended to the product name.
                row.Cells(0).Value = row.Cells(0).Value.ToString() & " (İkram)"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Centers the quantity cells. The column is matched by DataPropertyName, so this applies to
    ''' any column bound to "Adet".
    ''' </summary>
    Private Sub dgvAdisyonDetaylari_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvAdisyonDetaylari.CellFormatting
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            If dgvAdisyonDetaylari.Columns(e.ColumnIndex).DataPropertyName = "Adet" Then
                e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the receipt of the selected table's open bill. The bill id is resolved fresh from
    ''' yonetici, and any exception from building or showing the PDF is reported as a message.
    ''' </summary>
    Private Sub btnFisYazdir_Click(sender As Object, e As EventArgs) Handles btnFisYazdir.Click

        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen fişini yazdırmak için önce bir masa seçin.")
            Return
        End If

        Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        If masaId <= 0 Then Return
        Try

            Dim adisyonId As Integer = yonetici.AktifAdisyonGetir(masaId)
            If adisyonId <= 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Bu masaya ait aktif bir adisyon bulunamadı.")
                Return
            End If

            Dim fisYazdirici As New PdfFisYazdirici(adisyonId)
            fisYazdirici.OlusturVeGoster()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Fiş yazdırma sırasında bir hata oluştu: " & ex.Message)
        End Try

    End Sub

    Private Sub btnOtomatikDizilim_Click(sender As Object, e As EventArgs) Handles btnOtomatikDizilim.Click
        ' The point is in the button's own coordinates, so (0, Height) opens the sort menu
        ' directly under the button's bottom-left corner.
        cmsSiralamaSecenekleri.Show(btnOtomatikDizilim, New Point(0, btnOtomatikDizilim.Height))
    End Sub

    Private Sub tsmiAdaGoreSirala_Click(sender As Object, e As EventArgs) Handles tsmiAdaGoreSirala.Click
        DizilimiUygulaVeKaydet("Ad")
    End Sub

    Private Sub tsmiEklenmeSirasinaGoreSirala_Click(sender As Object, e As EventArgs) Handles tsmiEklenmeSirasinaGoreSirala.Click
        DizilimiUygulaVeKaydet("ID")
    End Sub

    ''' <summary>
    ''' Asks for confirmation, reflows the panels, then saves each panel's new Location through
    ''' MasaKonumGuncelle. Panels whose id resolves to zero or less are moved but not saved. An
    ''' exception partway through leaves the earlier positions already saved.
    ''' </summary>
    Private Sub DizilimiUygulaVeKaydet(siralamaTipi As String)
        If MesajModulu.GosterOnayMesaji("Tüm masalar otomatik olarak yeniden sıralanacak. Bu işlem geri alınamaz. Devam etmek istiyor musunuz?",
                                       "Otomatik Dizilim Onayı", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then


            PanelleriYenidenDiz(siralamaTipi)

            Try
                Dim tumMasalar = pnlSalon.Controls.OfType(Of Guna2Panel)().ToList()
                For Each masaControl In tumMasalar
                    Dim masaId As Integer = GetMasaIdFromControl(masaControl)
                    If masaId > 0 Then
                        yonetici.MasaKonumGuncelle(masaId, masaControl.Location.X, masaControl.Location.Y)
                    End If
                Next

                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Tüm masalar başarıyla yeniden sıralandı ve konumları kaydedildi.")
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masaların yeni konumları kaydedilirken bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sorts by the number extracted from each caption when the type is "Ad", and by table id
    ''' otherwise, then lays the panels out left to right with a 15-pixel margin and gap. A panel
    ''' wraps to a new row when its right edge would pass the client width, and each row is as tall
    ''' as its tallest panel. For example, with a width of 400 and panels 120 wide and 100 tall, the
    ''' first two go to (15,15) and (150,15). The third would end at 405, so it wraps to (15,130).
    ''' </summary>
    Private Sub PanelleriYenidenDiz(siralamaTipi As String)

        Dim tumMasalar As List(Of Guna.UI2.WinForms.Guna2Panel)

        If siralamaTipi = "Ad" Then
            tumMasalar = pnlSalon.Controls.OfType(Of Guna.UI2.WinForms.Guna2Panel)().OrderBy(Function(p) ExtractNumberFromName(GetMasaCaption(p))).ToList()
        Else
            tumMasalar = pnlSalon.Controls.OfType(Of Guna.UI2.WinForms.Guna2Panel)().OrderBy(Function(p) GetMasaIdFromControl(p)).ToList()
        End If

        Dim x As Integer = 15
        Dim y As Integer = 15
        Dim satirYukseklik As Integer = 0

        For Each masaControl In tumMasalar
            If x + masaControl.Width > pnlSalon.ClientSize.Width Then
                x = 15
                y += satirYukseklik + 15
                satirYukseklik = 0
            End If

            masaControl.Location = New Point(x, y)

            x += masaControl.Width + 15

            If masaControl.Height > satirYukseklik Then
                satirYukseklik = masaControl.Height
            End If
        Next
    End Sub

    Private Sub txtMasaAdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMasaAdi.KeyPress
        ' Limits typed characters in the table name box to letters, digits and spaces.
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    Private Sub btnRaporlar_Click(sender As Object, e As EventArgs) Handles btnRaporlar.Click
        ' Using disposes the report form once its modal dialog closes.
        Using frm As New FormRestoranRaporlar()
            frm.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Looks up the upcoming active reservation again instead of trusting the panel, and confirms
    ''' by customer name. On success it raises the hub event so listeners can refresh that table.
    ''' </summary>
    Private Sub btnRezervasyonIptal_Click(sender As Object, e As EventArgs) Handles btnRezervasyonIptal.Click
        If selectedMasaIcon Is Nothing Then Return
        Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        If masaId <= 0 Then Return
        Dim rezervasyon As DataRow = yonetici.GelecekAktifRezervasyonGetir(masaId)
        If rezervasyon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu masaya ait aktif bir rezervasyon bulunamadı.")
            Return
        End If
        Dim masaRezId As Integer = CInt(rezervasyon("MasaRezId"))
        Dim musteriAdi As String = rezervasyon("AdSoyad").ToString()
        If MesajModulu.GosterOnayMesaji($"{musteriAdi} adına yapılan rezervasyonu iptal etmek istediğinizden emin misiniz?", "Rezervasyon İptal Onayı", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
            If yonetici.MasaRezervasyonIptal(masaRezId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Rezervasyon başarıyla iptal edildi.")
                MainEventHub.Instance.OnAdisyonDurumuDegisti(masaId)
            End If
        End If

    End Sub

    Private Sub pnlSol_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlSol.MouseMove

        ' These mouse-move handlers put the cursor back to default over the surrounding panels,
        ' except while isDragging is set.
        If Not isDragging Then Me.Cursor = Cursors.Default

    End Sub

    Private Sub pnlBilgi_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlBilgi.MouseMove

        If Not isDragging Then Me.Cursor = Cursors.Default

    End Sub

    Private Sub PnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlTop.MouseMove
        If Not isDragging Then Me.Cursor = Cursors.Default
    End Sub

    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel1.MouseMove
        If Not isDragging Then Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Centers each left-side element horizontally within pnlSol by calling YatayHizala for each
    ''' one in turn.
    ''' </summary>
    Private Sub Hizala()

        YatayHizala(PicAhciLogo, pnlSol)
        YatayHizala(LblUstBaslik, pnlSol)
        YatayHizala(pnlAyarlar, pnlSol)
        YatayHizala(LblKayitFormuBasligi, pnlSol)
        YatayHizala(pnlButonlar, pnlSol)
        YatayHizala(btnRaporlar, pnlSol)

    End Sub

    ''' <summary>
    ''' Turning auto sort on disables the design-mode switch and sorts by name, but does not save
    ''' positions as DizilimiUygulaVeKaydet does. Turning it off re-enables design mode and rebuilds
    ''' the icons through IkonlariYukleDinamik.
    ''' </summary>
    Private Sub tsOtomatikSiralama_CheckedChanged(sender As Object, e As EventArgs) Handles tsOtomatikSiralama.CheckedChanged
        If tsOtomatikSiralama.Checked Then
            lblOtomatikSiralama.Text = "Otomatik Sırala: Aktif"
            lblOtomatikSiralama.ForeColor = Color.FromArgb(46, 204, 113)
            tsTasarimModu.Enabled = False
            PanelleriYenidenDiz("Ad")
        Else
            lblOtomatikSiralama.Text = "Otomatik Sırala: Pasif"
            lblOtomatikSiralama.ForeColor = Color.DimGray
            tsTasarimModu.Enabled = True
            IkonlariYukleDinamik()
        End If
    End Sub

    ''' <summary>
    ''' Handles the plus and minus image cells. It reads the line key and current quantity from the
    ''' row, ignores cancelled lines, writes through yonetici, and on success rebuilds the whole
    ''' panel, which also recreates the grid's columns.
    ''' </summary>
    Private Sub dgvAdisyonDetaylari_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvAdisyonDetaylari.CellContentClick
        If e.RowIndex >= 0 Then
            Dim sutunAdi As String = dgvAdisyonDetaylari.Columns(e.ColumnIndex).Name

            If sutunAdi = "ArtiBtn" OrElse sutunAdi = "EksiBtn" Then
                Dim satir As DataGridViewRow = dgvAdisyonDetaylari.Rows(e.RowIndex)
                Dim detayID As Integer = CInt(satir.Cells("DetayID").Value)
                Dim mevcutAdet As Integer = CInt(satir.Cells("Adet").Value)

                ' Cancelled lines are shown struck through and cannot be changed here.
                If CStr(satir.Cells("KalemDurum").Value).ToUpper() = "İPTAL" Then
                    Return
                End If
                If selectedMasaIcon Is Nothing Then Return
                Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
                If masaId <= 0 Then Return

                If sutunAdi = "ArtiBtn" Then
                    Dim yeniAdet As Integer = mevcutAdet + 1
                    If yonetici.AdisyonKalemAdetGuncelle(detayID, yeniAdet) Then

                        BilgiPaneliniGuncelle(masaId)
                    End If

                ElseIf sutunAdi = "EksiBtn" Then

                    ' A quantity of 3 drops to 2 directly. At 1, the user is asked before
                    ' AdisyonKalemSil removes the line entirely.
                    If mevcutAdet > 1 Then
                        Dim yeniAdet As Integer = mevcutAdet - 1
                        If yonetici.AdisyonKalemAdetGuncelle(detayID, yeniAdet) Then

                            BilgiPaneliniGuncelle(masaId)
                        End If
                    Else
                        If MesajModulu.GosterOnayMesaji("Bu ürünün adedi 1. Azaltırsanız adisyondan tamamen silinecektir. Onaylıyor musunuz?", "Ürünü Sil", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
                            If yonetici.AdisyonKalemSil(detayID) Then

                                BilgiPaneliniGuncelle(masaId)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BtnAdisyonEkle_Click(sender As Object, e As EventArgs) Handles BtnAdisyonEkle.Click
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen adisyonunu açmak için önce bir masa seçin.")
            Return
        End If

        Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        If masaId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçersiz bir masa seçildi.")
            Return
        End If

        ' The table's button and the panel are refreshed after the bill form closes, whatever
        ' dialog result it returned.
        Using frm As New FormAdisyon(masaId)
            frm.ShowDialog(Me)
        End Using


        MasaButonunuGuncelle(masaId)
        BilgiPaneliniGuncelle(masaId)
    End Sub


    ''' <summary>
    ''' Closes the selected table's bill. The active total from GetAdisyonAktifTutar seeds the
    ''' payment form. AdisyonKapat runs only when that form returns OK and reports KapatmaBasarili,
    ''' passing along its payment list and discount.
    ''' </summary>
    Private Sub BtnHesapKapat_Click(sender As Object, e As EventArgs) Handles BtnHesapKapat.Click

        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen hesabını kapatmak için önce bir masa seçin.")
            Return
        End If

        Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)

        If masaId > 0 Then

            Dim adisyonId As Integer = yonetici.AktifAdisyonGetir(masaId)
            If adisyonId <= 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Seçili masada kapatılacak aktif bir hesap bulunmuyor.")
                Return
            End If

            Dim toplamTutar As Decimal = yonetici.GetAdisyonAktifTutar(adisyonId)

            Using frm As New FormOdemeAl(toplamTutar)
                If frm.ShowDialog(Me) = DialogResult.OK AndAlso frm.KapatmaBasarili Then
                    Dim sonuc = yonetici.AdisyonKapat(adisyonId, frm.OdemeListesi, frm.UygulananIndirim)
                    ' Item1 of the result is success. Item2, when present, holds other table ids
                    ' affected by the close, and each of them gets its own change event.
                    If sonuc.Item1 Then
                        'İşlemler Başarıyla Tamamlandı
                        If MesajModulu.GosterOnayMesaji("Hesap başarıyla kapatıldı. Fişi yazdırmak istiyor musunuz?", "Fiş Yazdır", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
                            Dim fisYazdirici As New PdfFisYazdirici(adisyonId)
                            fisYazdirici.OlusturVeGoster()
                        End If

                        ' The event for this table is raised after the optional receipt printing.
                        MainEventHub.Instance.OnAdisyonDurumuDegisti(masaId)

                        If sonuc.Item2 IsNot Nothing Then
                            For Each digerMasaId As Integer In sonuc.Item2
                                MainEventHub.Instance.OnAdisyonDurumuDegisti(digerMasaId)
                            Next
                        End If
                    End If
                End If
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Starts a move from the selected table. An occupied table enters bill-move mode and a
    ''' reserved one enters reservation-move mode, while an empty table only gets a warning. The
    ''' target table is picked later, while the action mode is active.
    ''' </summary>
    Private Sub BtnMasaTasi_Click(sender As Object, e As EventArgs) Handles BtnMasaTasi.Click
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen taşımak için önce bir masa seçin.")
            Return
        End If

        Dim sourceMasaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        Dim sourceMasaCaption As String = GetMasaCaption(selectedMasaIcon)

        If sourceMasaId <= 0 Then Return

        Dim masaDurumu As Integer = yonetici.MasaDurumuHesapla(sourceMasaId)

        Select Case masaDurumu
            Case 1 'Dolu
                ' Eğer masa dolu ise, ADİSYON taşıma moduna gir.
                Dim message As String = $"ADİSYON TAŞIMA: '{sourceMasaCaption}' masası taşınıyor. Lütfen hedef (boş veya rezerve) masayı seçin..."
                EylemModunuBaslat(EylemModu.MasaTasiBekliyor, message, sourceMasaId)


            Case 2 'Rezerve
                ' Eğer masa rezerveliyse, REZERVASYON taşıma moduna gir.
                Dim message As String = $"REZERVASYON TAŞIMA: '{sourceMasaCaption}' rezervasyonu taşınıyor. Lütfen hedef (boş) masayı seçin..."
                EylemModunuBaslat(EylemModu.RezervasyonTasiBekliyor, message, sourceMasaId)


            Case 0 'Boş
                ' Boş bir masayı taşıyamayız.
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Boş bir masayı taşıyamazsınız.")
                Return
        End Select


    End Sub


    ''' <summary>
    ''' Merging starts only from an occupied table. The occupied target is chosen afterwards in the
    ''' merge action mode.
    ''' </summary>
    Private Sub BtnMasaBirlestir_Click(sender As Object, e As EventArgs) Handles BtnMasaBirlestir.Click
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen birleştirmek için önce bir masa seçin.")
            Return
        End If

        Dim kaynakMasaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        Dim kaynakMasaCaption As String = GetMasaCaption(selectedMasaIcon)

        If kaynakMasaId <= 0 Then Return


        Dim masaDurumu As Integer = yonetici.MasaDurumuHesapla(kaynakMasaId)


        If masaDurumu <> 1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece 'Dolu' durumdaki bir masayı birleştirebilirsiniz.")
            Return
        End If


        Dim message As String = $"BİRLEŞTİRME: '{kaynakMasaCaption}' masası birleştiriliyor. Lütfen hedef (dolu) masayı seçin..."


        EylemModunuBaslat(EylemModu.MasaBirlestirBekliyor, message, kaynakMasaId)
    End Sub



End Class
