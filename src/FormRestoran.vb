' Runs the restaurant floor screen's sidebar animation, table selection and dragging on the salon
' panel, and the strip of quick-sale product tiles. Product tiles come in two states, real quick
' products and grayed suggestions, and a tile's picture cursor marks which state it is in. Adding
' or removing a quick product is announced through MainEventHub, and the Handle* subscribers then
' change the tiles, so a tile changes only when the event arrives. Table drags record a start
' location on mouse down and save the new position on mouse up. A quick-product click adds the
' item to the selected table's open bill, opening a bill first if the user agrees.
Imports System.Text.RegularExpressions
Imports Guna.UI2.WinForms

Partial Public Class FormRestoran
    Inherits Form

#Region "UI Yönetimi ve Hızlı Ürünler"
    ''' <summary>
    ''' Each tick moves the sidebar width by STEP_SIZE toward MIN_WIDTH or MAX_WIDTH, depending on
    ''' the current flag. At the limit it clamps the width, flips the flag and stops the timer. The
    ''' sidebar's contents are hidden or shown only once the limit is reached, so they stay visible
    ''' while the sidebar is shrinking.
    ''' </summary>
    Private Sub tmrSidebar_Tick(sender As Object, e As EventArgs) Handles tmrSidebar.Tick
        If pnlSol IsNot Nothing AndAlso tmrSidebar IsNot Nothing Then
            If isSidebarExpanded Then
                pnlSol.Width -= STEP_SIZE
                If pnlSol.Width <= MIN_WIDTH Then
                    isSidebarExpanded = False
                    pnlSol.Width = MIN_WIDTH
                    tmrSidebar.Stop()
                    SidebarGorunumunuAyarla(False)
                End If
            Else
                pnlSol.Width += STEP_SIZE
                If pnlSol.Width >= MAX_WIDTH Then
                    isSidebarExpanded = True
                    pnlSol.Width = MAX_WIDTH
                    tmrSidebar.Stop()
                    SidebarGorunumunuAyarla(True)
                End If
            End If
        End If
    End Sub

    Private Sub SidebarGorunumunuAyarla(ByVal acikMi As Boolean)
        If acikMi Then
            PicAhciLogo.Visible = True
            LblUstBaslik.Visible = True
            LblKayitFormuBasligi.Visible = True
            pnlButonlar.Visible = True
            pnlAyarlar.Visible = True
            Panel3.Visible = True
        Else
            PicAhciLogo.Visible = False
            LblUstBaslik.Visible = False
            LblKayitFormuBasligi.Visible = False
            pnlButonlar.Visible = False
            pnlAyarlar.Visible = False
            Panel3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the tooltip options first and only then hands the tooltip to ToolTipYoneticisi, so
    ''' every tip it applies to this form uses them.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    ''' <summary>
    ''' While automatic arrangement is on, every resize lays the tables out again, sorted by "Ad".
    ''' </summary>
    Private Sub pnlSalon_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles pnlSalon.Resize
        If tsOtomatikSiralama.Checked Then
            PanelleriYenidenDiz("Ad")
        End If
    End Sub

    ''' <summary>
    ''' Starts with the table centered in the salon and steps diagonally by 30 px until the
    ''' rectangle overlaps no table. For an 800x600 salon and a 100x80 table, the candidates are
    ''' (350,260), then (380,290), and so on. A candidate past the right or bottom edge restarts at
    ''' (STEP_SIZE, STEP_SIZE). After 100 tries the last candidate is returned even if it overlaps.
    ''' </summary>
    Private Function BulMusaitKonum(ByVal masaGenislik As Integer, ByVal masaYukseklik As Integer) As Point
        Dim baslangicX As Integer = (pnlSalon.ClientSize.Width - masaGenislik) \ 2
        Dim baslangicY As Integer = (pnlSalon.ClientSize.Height - masaYukseklik) \ 2
        Dim aralik As Integer = 30
        Dim mevcutX As Integer = baslangicX
        Dim mevcutY As Integer = baslangicY
        Dim maksimumDeneme As Integer = 100
        For deneme As Integer = 0 To maksimumDeneme - 1
            Dim kesisimVar As Boolean = False
            Dim masaAlani As New Rectangle(mevcutX, mevcutY, masaGenislik, masaYukseklik)
            For Each ctrl As Control In pnlSalon.Controls
                ' Only Guna2Panels whose Tag is numeric count as tables, so other controls on the
                ' salon never block a spot.
                If TypeOf ctrl Is Guna2Panel AndAlso IsNumeric(ctrl.Tag) Then
                    If ctrl.Bounds.IntersectsWith(masaAlani) Then
                        kesisimVar = True
                        Exit For
                    End If
                End If
            Next

            If Not kesisimVar Then
                Return New Point(mevcutX, mevcutY)
            Else
                mevcutX += aralik
                mevcutY += aralik
                If mevcutX + masaGenislik > pnlSalon.ClientSize.Width OrElse mevcutY + masaYukseklik > pnlSalon.ClientSize.Height Then
                    mevcutX = STEP_SIZE
                    mevcutY = STEP_SIZE
                End If
            End If
        Next

        Return New Point(mevcutX, mevcutY)
    End Function

    ''' <summary>
    ''' Returns the first run of digits in the name, so "Masa12" gives 12. A name with no digits, or
    ''' with digits too large for Int32, fails TryParse and gives Integer.MaxValue, which is above
    ''' any value that parses.
    ''' </summary>
    Private Function ExtractNumberFromName(ByVal name As String) As Integer
        Dim matchResult As Match = Regex.Match(name, "\d+")
        Dim parsedValue As Integer = Int32.MaxValue

        If Integer.TryParse(matchResult.Value, parsedValue) = True Then
            Return parsedValue
        Else
            Return Integer.MaxValue
        End If
    End Function

    ''' <summary>
    ''' isTasarimModuAktif set here decides in MasaIcon_MouseDown whether a left click drags a table
    ''' or only selects it.
    ''' </summary>
    Private Sub tsTasarimModu_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tsTasarimModu.CheckedChanged
        isTasarimModuAktif = tsTasarimModu.Checked
        btnOtomatikDizilim.Enabled = isTasarimModuAktif
        txtMasaAdi.Enabled = isTasarimModuAktif
        btnMasaEkle.Enabled = isTasarimModuAktif
        btnMasaSil.Enabled = isTasarimModuAktif
        btnAdGuncelle.Enabled = isTasarimModuAktif
        If isTasarimModuAktif Then
            lblTasarimModu.Text = "Ayarlar Aktif Durumda"
            lblTasarimModu.ForeColor = Color.FromArgb(46, 204, 113)
        Else
            lblTasarimModu.Text = "Ayarlar Pasif Durumda"
            lblTasarimModu.ForeColor = Color.DimGray
        End If
    End Sub

    ''' <summary>
    ''' Saves the dragged table's position as it is, with no grid snapping, when the button is
    ''' released over the salon panel instead of the table. Nothing is saved if the table never left
    ''' its start location. The drag state is cleared in every case.
    ''' </summary>
    Private Sub PnlSalon_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pnlSalon.MouseUp
        If isDragging Then
            isDragging = False
            If draggedCtrl IsNot Nothing AndAlso draggedCtrl.Location <> dragStartLocation Then
                yonetici.MasaKonumGuncelle(draggedMasaId, draggedCtrl.Left, draggedCtrl.Top)
            End If

            draggedCtrl = Nothing
            draggedMasaId = -1
            mouseMovedDuringDrag = False
        End If
    End Sub

    Private Sub PnlSalon_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pnlSalon.MouseMove
        lblSalonKonum.Text = $"Fare Konumu: {e.X}, {e.Y}"
    End Sub

    ''' <summary>
    ''' Detaches this form's handlers from the shared hub, so events raised after closing no longer
    ''' reach this form.
    ''' </summary>
    Private Sub FormRestoran_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler MainEventHub.Instance.AdisyonDurumuDegisti, AddressOf HandleAdisyonDurumuDegisti
        RemoveHandler MainEventHub.Instance.HizliUrunEklendi, AddressOf HandleHizliUrunEklendi
        RemoveHandler MainEventHub.Instance.HizliUrunKaldirildi, AddressOf HandleHizliUrunKaldirildi
    End Sub

    ''' <summary>
    ''' Looks for the tile by the product id in the Tag of its first child, which UrunPaneliOlustur
    ''' always adds as the PictureBox. An existing suggestion tile is turned into a real product.
    ''' Otherwise a new tile is built from the stored details, with the placeholder image when there
    ''' is no picture.
    ''' </summary>
    Private Sub HandleHizliUrunEklendi(ByVal urunId As Integer)
        Dim p As Panel = FlpHizliUrunler.Controls.OfType(Of Panel)().FirstOrDefault(Function(pnl) CType(CType(pnl.Controls(0), PictureBox).Tag, Integer) = urunId)
        If p IsNot Nothing Then
            PaneliGercekUruneDonustur(p)
        Else
            Dim urun As HizliUrunDto = HizliUrunYoneticisi.GetirHizliUrunDetay(urunId)
            If urun IsNot Nothing Then
                Dim img As Image = If(urun.Resim IsNot Nothing, HizliUrunYoneticisi.BytesToImage(urun.Resim), My.Resources.resimyok)
                Dim yeniPanel As Panel = UrunPaneliOlustur(urun.UrunId, urun.UrunAdi, img, False)
                FlpHizliUrunler.Controls.Add(yeniPanel)
            End If
        End If

        FlpHizliUrunler.PerformLayout()
    End Sub

    ''' <summary>
    ''' The tile is not removed here. It is grayed back into a suggestion, so the strip keeps its
    ''' slot count.
    ''' </summary>
    Private Sub HandleHizliUrunKaldirildi(ByVal urunId As Integer)
        Dim p As Panel = FlpHizliUrunler.Controls.OfType(Of Panel)().FirstOrDefault(Function(pnl) CType(CType(pnl.Controls(0), PictureBox).Tag, Integer) = urunId)
        If p IsNot Nothing Then PaneliOneriyeDonustur(p)
        FlpHizliUrunler.PerformLayout()
    End Sub

    ''' <summary>
    ''' A tile counts as a suggestion only if its picture has Cursors.Help, the same marker that
    ''' UrunPaneliOlustur and PaneliOneriyeDonustur set.
    ''' </summary>
    Private Function GetMevcutOneriIdleri() As List(Of Integer)
        Dim list = New List(Of Integer)()
        For Each urunPaneli As Panel In FlpHizliUrunler.Controls.OfType(Of Panel)()
            Dim pb As PictureBox = urunPaneli.Controls.OfType(Of PictureBox)().FirstOrDefault()
            If pb IsNot Nothing AndAlso pb.Cursor = Cursors.Help Then list.Add(CInt(pb.Tag))
        Next

        Return list
    End Function

    Private Sub HizliUrunButonlariniYukle()
        ' The shared menu must exist before tiles are built, because UrunPaneliOlustur attaches
        ' _ctxHizliUrun to real-product tiles and would otherwise attach Nothing.
        EnsureHizliUrunContextMenu()
        FlpHizliUrunler.FlowDirection = FlowDirection.LeftToRight
        FlpHizliUrunler.WrapContents = True
        FlpHizliUrunler.AutoScroll = True
        FlpHizliUrunler.Height = 113
        FlpHizliUrunler.SuspendLayout()
        FlpHizliUrunler.Controls.Clear()
        Dim tumListe = HizliUrunYoneticisi.GetirHizliUrunListesi()

        If tumListe Is Nothing Then
            FlpHizliUrunler.ResumeLayout(True)
            Return
        End If

        ' Real quick products are added first, and suggestions fill only the slots left. With a
        ' cap of 10 and 7 quick products, 3 suggestions are shown.
        Dim defaultImg As Image = My.Resources.resimyok
        Dim eklenenUrunSayisi As Integer = 0
        For Each urun As HizliUrunDto In tumListe.Where(Function(u) u.IsHizliUrun)
            If eklenenUrunSayisi >= MAKSIMUM_HIZLI_URUN_SAYISI Then Exit For
            Dim img As Image = If(urun.Resim IsNot Nothing, HizliUrunYoneticisi.BytesToImage(urun.Resim), defaultImg)
            Dim pnl As Panel = UrunPaneliOlustur(urun.UrunId, urun.UrunAdi, img, False)
            FlpHizliUrunler.Controls.Add(pnl)
            eklenenUrunSayisi += 1
        Next

        For Each urun As HizliUrunDto In tumListe.Where(Function(u) Not u.IsHizliUrun)
            If eklenenUrunSayisi >= MAKSIMUM_HIZLI_URUN_SAYISI Then Exit For
            Dim img As Image = If(urun.Resim IsNot Nothing, HizliUrunYoneticisi.BytesToImage(urun.Resim), defaultImg)
            Dim pnl As Panel = UrunPaneliOlustur(urun.UrunId, urun.UrunAdi, img, True)
            FlpHizliUrunler.Controls.Add(pnl)
            eklenenUrunSayisi += 1
        Next

        FlpHizliUrunler.ResumeLayout(True)
        FlpHizliUrunler.PerformLayout()
        ' The scrollbar is unbound and bound again, so it attaches afresh to the refilled strip.
        Guna2vScrollBar1.BindingContainer = Nothing
        Guna2vScrollBar1.BindingContainer = FlpHizliUrunler
    End Sub

    ''' <summary>
    ''' Builds one context menu, once, and all real-product tiles share it.
    ''' </summary>
    Private Sub EnsureHizliUrunContextMenu()
        If _ctxHizliUrun IsNot Nothing Then Return
        _ctxHizliUrun = New ContextMenuStrip()
        Dim miKaldir As New ToolStripMenuItem("Kaldır")
        AddHandler miKaldir.Click, AddressOf CtxHizliUrun_Kaldir_Click
        _ctxHizliUrun.Items.Add(miKaldir)
    End Sub

    Private Sub CtxHizliUrun_Kaldir_Click(ByVal sender As Object, ByVal e As EventArgs)
        If _ctxHizliUrun Is Nothing Then Return
        ' SourceControl is the control that opened the menu: the picture, the tile panel, or a
        ' child whose parent panel holds the picture.
        Dim selectedCtrl As Control = _ctxHizliUrun.SourceControl
        If selectedCtrl Is Nothing Then Return
        Dim pbCurrent As PictureBox = Nothing
        Dim urunId As Integer = 0
        If TypeOf selectedCtrl Is PictureBox Then
            pbCurrent = CType(selectedCtrl, PictureBox)
        ElseIf TypeOf selectedCtrl Is Panel Then
            pbCurrent = CType(selectedCtrl, Panel).Controls.OfType(Of PictureBox)().FirstOrDefault()
        ElseIf selectedCtrl.Parent IsNot Nothing Then
            Dim parentPanel As Panel = TryCast(selectedCtrl.Parent, Panel)
            If parentPanel IsNot Nothing Then pbCurrent = parentPanel.Controls.OfType(Of PictureBox)().FirstOrDefault()
        End If

        If pbCurrent IsNot Nothing AndAlso pbCurrent.Tag IsNot Nothing Then
            urunId = CInt(pbCurrent.Tag)
            ' The tile is changed only through the hub event, after the store confirms the
            ' removal.
            If HizliUrunYoneticisi.HizliUrunKaldir(urunId) Then MainEventHub.Instance.OnHizliUrunKaldirildi(urunId)
        End If
    End Sub

    ''' <summary>
    ''' Adds one unit of the clicked product to the selected table's bill. The table state picks
    ''' where the bill comes from. State 1 uses the active bill. States 0 and 2 ask the user and
    ''' then open one. State 3 uses the bill of the linked main table.
    ''' </summary>
    Private Sub HizliUrunResim_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim urunId As Integer = CInt(pb.Tag)
        Dim urunAdi As String = pb.Parent.Controls.OfType(Of Label)().FirstOrDefault()?.Text
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen önce bir masa seçin.")
            Return
        End If

        Dim aktifMasaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        If aktifMasaId <= 0 Then
            Return
        End If

        Dim masaDurumu As Integer = yonetici.MasaDurumuHesapla(aktifMasaId)
        Dim adisyonId As Integer = -1
        Dim hedefAnaMasaId As Integer = aktifMasaId
        If masaDurumu = 1 Then
            adisyonId = yonetici.AktifAdisyonGetir(aktifMasaId)
        ElseIf masaDurumu = 0 OrElse masaDurumu = 2 Then
            Dim cevap = MesajModulu.GosterOnayMesaji($"'{urunAdi}' eklenecek. '{GetMasaCaption(selectedMasaIcon)}' için yeni bir adisyon açılsın mı?", "Yeni Adisyon Aç", MesajModulu.MesajTipi.Soru)
            If cevap <> DialogResult.Yes Then Return
            ' An empty list opens a group for this table alone. The state-change event is raised
            ' only when that succeeds.
            If yonetici.MasaGrubuOlustur(aktifMasaId, New List(Of Integer)) Then
                adisyonId = yonetici.AktifAdisyonGetir(aktifMasaId)
                MainEventHub.Instance.OnAdisyonDurumuDegisti(aktifMasaId)
            End If
        ElseIf masaDurumu = 3 Then
            Dim detay = yonetici.MasaDetayGetir(aktifMasaId)
            If detay IsNot Nothing AndAlso Not IsDBNull(detay("BagliAnaMasaID")) Then
                Dim baseMasaId = CInt(detay("BagliAnaMasaID"))
                Dim baseMasaAdi = GetMasaCaption(FindMasaIconById(baseMasaId))
                adisyonId = yonetici.AktifAdisyonGetir(baseMasaId)
                hedefAnaMasaId = baseMasaId
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, $"Bu masa '{baseMasaAdi}' masasına bağlı. Ürün ana adisyona eklendi.")
            End If
        End If

        ' When the user declines, or opening the bill fails in states 0 or 2, adisyonId stays -1.
        ' The check below then skips the error message, because the user has already answered.
        If adisyonId > 0 Then
            Try
                Dim urunYoneticisi As New UrunYoneticisi()
                Dim urunDetay = urunYoneticisi.UrunDetayGetir(urunId)
                If urunDetay Is Nothing OrElse urunDetay.Rows.Count = 0 Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürün detayı (fiyat) bulunamadı.")
                    Return
                End If

                Dim birimFiyat = Convert.ToDecimal(urunDetay.Rows(0)("BirimFiyat"))
                Dim adet As Integer = 1
                ' If the product is already on the bill, its line quantity is raised instead of
                ' adding a second line. Item1 is the line id and Item2 the current count, so a
                ' count of 2 becomes 3.
                Dim varMiInfo = yonetici.AdisyondaUrunVarMi(adisyonId, urunId)
                Dim basarili As Boolean = False
                If Not varMiInfo.HasValue Then
                    basarili = yonetici.AdisyonaUrunEkle(adisyonId, urunId, adet, birimFiyat, "")
                Else
                    Dim yeniAdet As Integer = varMiInfo.Value.Item2 + adet
                    basarili = yonetici.AdisyonKalemAdetGuncelle(varMiInfo.Value.Item1, yeniAdet)
                End If

                If basarili Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, $"'{urunAdi}' adisyona eklendi.")
                    ' The info panel is refreshed only when the selected table is the bill's
                    ' table. For a linked table in state 3 the target is the main table, so no
                    ' refresh happens.
                    If selectedMasaIcon IsNot Nothing AndAlso GetMasaIdFromControl(selectedMasaIcon) = hedefAnaMasaId Then BilgiPaneliniGuncelle(hedefAnaMasaId)
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürün adisyona eklenirken bir veritabanı hatası oluştu.")
                End If
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hızlı satış sırasında bir hata oluştu: " & ex.Message)
            End Try
        ElseIf masaDurumu <> 0 AndAlso masaDurumu <> 2 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aktif bir adisyon bulunamadı veya oluşturulamadı.")
        End If
    End Sub

    Private Sub BtnHizliUrunSec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnHizliUrunSec.Click
        Using secici = New FormHizliUrunSec()
            secici.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' The PictureBox must be added before the Label, because the hub handlers read Controls(0) as
    ''' the picture. The Tag carries the product id. Suggestions get a grayscale image, the Help
    ''' cursor, no menu and the suggestion click handler.
    ''' </summary>
    Private Function UrunPaneliOlustur(ByVal urunId As Integer, ByVal urunAdi As String, ByVal img As Image, ByVal isOneri As Boolean) As Panel
        Dim pnl As New Panel() With {
            .Width = PANEL_W,
            .Height = PANEL_H,
            .Margin = New Padding(3, 5, 3, STEP_SIZE),
            .BackColor = Color.Transparent
        }
        pnl.SuspendLayout()
        Dim pb As New PictureBox() With {
            .Width = 64,
            .Height = 64,
            .SizeMode = PictureBoxSizeMode.Zoom,
            .Tag = urunId,
            .BorderStyle = BorderStyle.None
        }
        Dim lbl As New Label() With {
            .AutoSize = False,
            .Width = PANEL_W,
            .Height = LABEL_H,
            .Top = 72,
            .Left = 0,
            .TextAlign = ContentAlignment.MiddleCenter,
            .Text = urunAdi
        }

        If isOneri Then
            pb.Image = HizliUrunYoneticisi.ConvertToGrayscale(img)
            pb.Cursor = Cursors.Help
            lbl.ForeColor = Color.Gray
            AddHandler pb.Click, AddressOf OneriUrun_Click
        Else
            pb.Image = img
            pb.Cursor = Cursors.Hand
            lbl.ForeColor = Color.WhiteSmoke
            pb.ContextMenuStrip = _ctxHizliUrun
            pnl.ContextMenuStrip = _ctxHizliUrun
            AddHandler pb.Click, AddressOf HizliUrunResim_Click
        End If

        pb.Left = STEP_SIZE
        pb.Top = 4
        pnl.Controls.Add(pb)
        pnl.Controls.Add(lbl)
        pnl.ResumeLayout()
        Return pnl
    End Function

    ''' <summary>
    ''' Asks the store to make the product a quick product. On success the tile changes only through
    ''' the hub event. On failure Item2 holds the message that is shown.
    ''' </summary>
    Private Sub OneriUrun_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pb As PictureBox = TryCast(sender, PictureBox)
        If pb Is Nothing Then Return
        Dim urunId As Integer = CInt(pb.Tag)
        Dim sonuc = HizliUrunYoneticisi.HizliUrunEkle(urunId)
        If sonuc.Item1 Then
            MainEventHub.Instance.OnHizliUrunEklendi(urunId)
        Else
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Hızlı Ürün Eklenemedi", sonuc.Item2)
        End If
    End Sub

    ''' <summary>
    ''' The picture is reloaded from the store because the tile holds only a grayscale copy. The old
    ''' handler is removed before the new one is added, so a click never runs both.
    ''' </summary>
    Private Sub PaneliGercekUruneDonustur(ByVal pnl As Panel)
        Dim pb As PictureBox = pnl.Controls.OfType(Of PictureBox)().FirstOrDefault()
        If pb Is Nothing Then Return
        Dim lbl As Label = pnl.Controls.OfType(Of Label)().FirstOrDefault()
        Dim gercekImg = HizliUrunYoneticisi.BytesToImage(HizliUrunYoneticisi.GetirUrunResmi(CInt(pb.Tag)))
        pb.Image = gercekImg
        pb.Cursor = Cursors.Hand
        If lbl IsNot Nothing Then lbl.ForeColor = Color.WhiteSmoke

        RemoveHandler pb.Click, AddressOf OneriUrun_Click
        AddHandler pb.Click, AddressOf HizliUrunResim_Click
        pb.ContextMenuStrip = _ctxHizliUrun
        pnl.ContextMenuStrip = _ctxHizliUrun
    End Sub

    ''' <summary>
    ''' Grays the current picture in place and detaches the menu, so suggestions cannot be removed.
    ''' </summary>
    Private Sub PaneliOneriyeDonustur(ByVal pnl As Panel)
        Dim pb As PictureBox = pnl.Controls.OfType(Of PictureBox)().FirstOrDefault()
        If pb Is Nothing Then Return
        Dim lbl As Label = pnl.Controls.OfType(Of Label)().FirstOrDefault()
        If lbl Is Nothing Then Return
        Dim griImg = HizliUrunYoneticisi.ConvertToGrayscale(pb.Image)
        pb.Image = griImg
        pb.Cursor = Cursors.Help
        lbl.ForeColor = Color.Gray

        RemoveHandler pb.Click, AddressOf HizliUrunResim_Click
        AddHandler pb.Click, AddressOf OneriUrun_Click
        pb.ContextMenuStrip = Nothing
        pnl.ContextMenuStrip = Nothing
    End Sub

    ''' <summary>
    ''' Walks up the parents from the clicked control to the Guna2Panel whose name starts with
    ''' "Masa", so a click on a child lands on its table. Returns Nothing when there is no such
    ''' ancestor.
    ''' </summary>
    Private Function GetAnaPanel(ByVal sender As Object) As Guna2Panel
        Dim ctrl As Control = TryCast(sender, Control)
        While ctrl IsNot Nothing AndAlso Not (TypeOf ctrl Is Guna2Panel AndAlso ctrl.Name.StartsWith("Masa"))
            ctrl = ctrl.Parent
        End While

        Return CType(ctrl, Guna2Panel)
    End Function

    ''' <summary>
    ''' Outside design mode, a left click only selects the table and shows its info. Every other
    ''' case, including right clicks outside design mode, takes the second branch. There the click
    ''' selects the table, and a left click in design mode also records the drag start.
    ''' </summary>
    Private Sub MasaIcon_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso Not isTasarimModuAktif Then
            Dim ctrl As Guna2Panel = GetAnaPanel(sender)
            If ctrl IsNot Nothing Then
                SetSelectionVisual(selectedMasaIcon, False)
                selectedMasaIcon = ctrl
                SetSelectionVisual(selectedMasaIcon, True)
                BilgiPaneliniGuncelle(GetMasaIdFromControl(ctrl))
            End If
        Else
            Dim ctrl As Guna2Panel = GetAnaPanel(sender)
            If ctrl IsNot Nothing Then
                Dim masaId As Integer = CInt(ctrl.Tag)
                ' The previous highlight is cleared only when the selection moves to another
                ' table, so clicking the same table keeps its highlight.
                If selectedMasaIcon IsNot Nothing AndAlso selectedMasaIcon IsNot ctrl Then SetSelectionVisual(selectedMasaIcon, False)

                selectedMasaIcon = ctrl
                SetSelectionVisual(selectedMasaIcon, True)
                BilgiPaneliniGuncelle(masaId)
                If e.Button = MouseButtons.Left Then
                    isDragging = True
                    draggedCtrl = ctrl
                    draggedMasaId = masaId
                    dragStartLocation = ctrl.Location
                    dragStartPoint = e.Location
                    mouseMovedDuringDrag = False
                End If
            End If
        End If
    End Sub

    Private Sub MasaIcon_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If isDragging Then
            isDragging = False
            If draggedCtrl IsNot Nothing AndAlso draggedCtrl.Location <> dragStartLocation Then
                ' Snaps the dropped table to the nearest IzgaraBoyutu multiple. With a grid of 20,
                ' Left 47 gives 47/20 = 2.35, which rounds to 2, so Left becomes 40. Math.Round
                ' rounds halves to even, so 2.5 also rounds to 2.
                Dim newX As Integer = CInt((Math.Round(draggedCtrl.Left / IzgaraBoyutu)) * IzgaraBoyutu)
                Dim newY As Integer = CInt((Math.Round(draggedCtrl.Top / IzgaraBoyutu)) * IzgaraBoyutu)
                draggedCtrl.Location = New Point(newX, newY)
                ' The position is saved only for a real table id, so the -1 reset value is never
                ' written.
                If draggedMasaId > 0 Then yonetici.MasaKonumGuncelle(draggedMasaId, newX, newY)
            End If

            draggedCtrl = Nothing
            draggedMasaId = -1
            mouseMovedDuringDrag = False
        End If
    End Sub
#End Region
End Class
