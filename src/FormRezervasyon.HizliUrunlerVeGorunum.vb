' Runs the quick-sale product strip and the status displays of the reservation form. It also
' limits Adet cell edits to digits, centres the layout panels and stacks button images above their
' text. Each tile is a Panel holding a PictureBox, whose Tag is the product id, and a Label. Real
' quick products share one context menu and sell on click; suggestions are greyscale, keep the
' Help cursor and become quick products on click. That Help cursor is how GetMevcutOneriIdleri
' tells suggestions apart. The text chosen by SetOdaDurumEtiketleri is coloured by keyword
' matching in SetLabelAppearanceByStatus, so the two must stay in step.
Imports System.Data.SQLite
Imports Sollavio.Moduller
Imports Sollavio.MesajModulu
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Runtime.CompilerServices
Partial Public Class FormRezervasyon

    Inherits Form

    ' --- SATIŞ EKLEME: TEXTBOX KISITLAMASI ---

    ' DataGridView'de bir düzenleme kontrolü gösterildiğinde (örneğin Adet kolonu editlenirke)
    Private Sub dgvSatislar_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvSatislar.EditingControlShowing
        ' Sadece "Adet" kolonu düzenleniyorsa
        If dgvSatislar.CurrentCell.OwningColumn.DataPropertyName = "Adet" Then
            ' The grid reuses one editing TextBox across cells and columns, so the field keeps it,
            ' and the remove-then-add keeps the KeyPress handler attached only once however often
            ' this cell is edited.
            adetTextBox = TryCast(e.Control, TextBox)
            If adetTextBox IsNot Nothing Then
                RemoveHandler adetTextBox.KeyPress, AddressOf AdetTextBox_KeyPress
                AddHandler adetTextBox.KeyPress, AddressOf AdetTextBox_KeyPress
            End If
        Else
            ' When another column is edited, the reused TextBox would otherwise keep rejecting
            ' letters there, so the digit filter is detached.
            If adetTextBox IsNot Nothing Then
                RemoveHandler adetTextBox.KeyPress, AddressOf AdetTextBox_KeyPress
            End If
        End If
    End Sub

    Private Sub AdetTextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Sadece rakam ve kontrol karakterleri girişine izin ver
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            ' Marking the key handled drops the character; control characters such as Backspace
            ' still pass, so the user can delete.
            e.Handled = True
        End If
    End Sub

    ' === İÇERİDEKİ KONTROLLERİN YATAY HİZALAMASI ===
    Private Sub Hizala()


        Moduller.YatayHizala(PnlOrtaUst, PnlOrta) ' Panel ortada
        Moduller.YatayHizala(lblOdaNoBaslik, PnlSol)
        Moduller.YatayHizala(PicEfektOdaNo, PnlSol)
        Moduller.YatayHizala(PnlOdaNo, PnlSol)
        Moduller.YatayHizala(lblOdaAdiBaslik, PnlSol)
        Moduller.YatayHizala(PicEfectOdaAdi, PnlSol)
        Moduller.YatayHizala(PnlOdaAdi, PnlSol)
        Moduller.YatayHizala(FlwSol, PnlSol)
        Moduller.YatayHizala(rtbMusteriDurum, PnlSagUst)
        Moduller.YatayHizala(PnlOdaNo, PnlSol)
        Moduller.YatayHizala(FlwSol, PnlSol)
        MetneGoreOrtala(lblOdaNo, PnlOdaNo)
        MetneGoreOrtala(lblOdaAdi, PnlOdaAdi)

        ' Alt paneller yatay merkez
        Moduller.YatayHizala(lblKonaklayanKisiDurumu, PnlOrta)
        Moduller.YatayHizala(pbKonaklamaSuresi, PnlOrta)
        Moduller.YatayHizala(flpHizliUrunler, pnlHizliUrunler)
        Moduller.YatayHizala(pnlHizliUrunler, PnlOrta) ' Panel ortada
        Moduller.YatayHizala(dgvSatislar, PnlDgv) ' İçinde yatay merkez
        Moduller.YatayHizala(PnlDgv, PnlOrta)

        ' TOPLAM ÖDENECEK TUTAR
        Moduller.YatayHizala(LblBaslik, PnlSagAlt) ' İçindeki Label yatay
        Moduller.YatayHizala(picBaslik, PnlSagAlt) ' Picture PnlSagAlt’a yatay
        'Toplam odanın üzerindeki kısım
        Moduller.YatayHizala(LblToplamOdaUcretiBaslik, PnlSagAlt) ' İçindeki Label yatay
        Moduller.YatayHizala(PicEfektToplamOdaUcreti, PnlSagAlt) ' Picture PnlSagAlt’a yatay
        Moduller.YatayHizala(PnlToplamOdaUcreti, PnlSagAlt) ' Panel yatay
        MetneGoreYatayHizala(lblToplamOdaUcreti, PnlToplamOdaUcreti)

        Moduller.YatayHizala(LblKaporaBaslik, PnlSagAlt) ' İçindeki Label yatay
        Moduller.YatayHizala(PicEfektKapora, PnlSagAlt) ' Picture PnlSagAlt’a yatay
        MetneGoreYatayHizala(lblKapora, PnlKapora)
        Moduller.YatayHizala(PnlKapora, PnlSagAlt) ' Panel yatay
        ' Toplam Ödenen Tutar
        Moduller.YatayHizala(LblToplamSatisBaslik, PnlSagAlt) ' İçindeki Label yatay
        Moduller.YatayHizala(PicEfektToplamSatis, PnlSagAlt) ' Picture PnlSagAlt’a yatay
        Moduller.YatayHizala(PnlToplamSatis, PnlSagAlt) ' Panel yatay
        MetneGoreYatayHizala(lblToplamSatis, PnlToplamSatis)

        ' Genel Toplam Tutar (İçindeki label, picture ve panel yatay hizalandı)
        Moduller.YatayHizala(LblGenelToplamBaslik, PnlSagAlt) ' İçindeki Label yatay
        Moduller.YatayHizala(PicEfektGeneltop, PnlSagAlt) ' Picture PnlSagAlt’a yatay
        Moduller.YatayHizala(pnlGenelToplam, PnlSagAlt) ' Paneli PnlSagAlt'da yatay hizala

        'Indirim kısmı hizalanması
        Moduller.YatayHizala(lblindirimBaslik, PnlSagAlt) ' İçindeki Label yatay
        Moduller.YatayHizala(PicEfektİndirimSag, PnlSagAlt)
        MetneGoreYatayHizala(lblToplamIndirim, PnlToplamindirim)
        Moduller.YatayHizala(PnlToplamindirim, PnlSagAlt)
        ' İndirim oransal yapı
        Moduller.YatayHizala(lblindirimSecBaslik, PnlSol)
        Moduller.YatayHizala(CmbIndirim, PnlSol)
        Moduller.YatayHizala(PicEfektindirimsol, PnlSol)
    End Sub

    '--------------------------------Form --Ust kısım--------------------------------
    Private Sub SetButtonVerticalLayout(button As Guna.UI2.WinForms.Guna2GradientButton, text As String, image As Image)
        ' A missing button or image leaves the button exactly as it was, so text is not applied on
        ' its own.
        If button Is Nothing OrElse image Is Nothing Then Return

        ' Yazı ve resmi ayarla
        button.Image = image
        button.Text = text

        ' Resim boyutunu ayarla (isteğe bağlı)
        button.ImageSize = New Size(32, 32)

        ' Alt alta gösterim için hizalamaları düzenle
        button.ImageAlign = HorizontalAlignment.Center
        ' With both alignments centred, the offsets set below are measured from the button's
        ' vertical middle, not from its top.
        button.TextAlign = HorizontalAlignment.Center

        ' Butonun toplam yüksekliği
        Dim buttonHeight = button.Height

        ' Resim ve text arasındaki yüksekliği hesapla
        Dim imageHeight = button.ImageSize.Height
        ' MeasureText returns whole pixels, so the Ceiling only converts the value to an integer.
        Dim textSize As SizeF = TextRenderer.MeasureText(text, button.Font)
        Dim textHeight = CInt(Math.Ceiling(textSize.Height))

        ' Gap hesaplaması yapıyoruz
        ' Eleman aralıkları: Resim (üst kısımda), resim ile text arasındaki boşluk (gap), text (alt kısımda)
        Dim gap = 4 ' Textle resim arasındaki mesafeyi düzenleyebilirsin
        Dim totalContentHeight = imageHeight + gap + textHeight
        ' Example: height 80, image 32, text 15, gap 4 gives content 51 and spaceTop CInt(14.5) =
        ' 14, because CInt rounds halves to even.
        Dim spaceTop As Integer = CInt((buttonHeight - totalContentHeight) / 2)

        ' Resim ve textin Y koordinatını ayarlıyoruz
        Dim imageY As Integer = CInt(spaceTop + (imageHeight / 2) - (buttonHeight / 2))
        ' Continuing the example, imageY = 14 + 16 - 40 = -10 and textY = CInt(17.5) = 18. The
        ' image centre sits 10 px above the middle and the text centre 18 px below it.
        Dim textY As Integer = CInt(spaceTop + imageHeight + gap + (textHeight / 2) - (buttonHeight / 2))

        ' Resim ve text hizalaması
        button.ImageOffset = New Point(0, imageY)
        button.TextOffset = New Point(0, textY)
    End Sub
    Private Sub SetLabelAppearanceByStatus(lbl As Label)
        Dim durum As String = lbl.Text.ToLower().Trim()

        ' Select Case True takes the first case whose condition holds, so the combined
        ' leaving-and-arriving text turns orange even if it also holds a later keyword.
        Select Case True
            Case durum.Contains("çıkacak") AndAlso durum.Contains("girecek")
                lbl.BackColor = Color.FromArgb(230, 126, 34) ' Canlı Turuncu
                lbl.ForeColor = Color.Black

            Case durum.Contains("bugün çıkış") OrElse
                 durum.Contains("rezerve") OrElse
                 durum.Contains("rezervasyon") OrElse
                 durum.Contains("çıkış bekleniyor")
                lbl.BackColor = Color.FromArgb(241, 196, 15) ' Parlak Sarı
                lbl.ForeColor = Color.Black

            Case durum.Contains("giriş bekleniyor")
                lbl.BackColor = Color.MediumOrchid
                lbl.ForeColor = Color.White

            Case durum.Contains("temizlikte") OrElse
             durum.Contains("temizlik bekliyor") OrElse
             durum.Contains("bakımda")
                lbl.BackColor = Color.FromArgb(52, 152, 219) ' Mavi tonu
                lbl.ForeColor = Color.White

            Case durum.Contains("boş")
                lbl.BackColor = Color.FromArgb(46, 204, 113) ' Koyu Yeşil
                lbl.ForeColor = Color.White

            Case durum.Contains("dolu") OrElse durum.Contains("konaklıyor")
                lbl.BackColor = Color.FromArgb(231, 76, 60) ' Kırmızı
                lbl.ForeColor = Color.White

            ' Labels with no keyword end up grey, such as HESAP KAPANMAMIŞ, İPTAL EDİLDİ, İŞLEM
            ' TAMAMLANDI and BİLİNMEYEN DURUM.
            Case Else
                lbl.BackColor = Color.Gray
                lbl.ForeColor = Color.White
        End Select
    End Sub
    'HIZLI SATIS ÜRÜNLERİ

    ''' <summary>
    ''' Disposes the quick-product tiles with their pictures and empties the strip. Removing a
    ''' control does not dispose it, and disposing a PictureBox leaves its image undisposed.
    ''' </summary>
    Private Sub HizliUrunKutulariniTemizle()
        ' The lists are snapshots because disposing a control removes it from its parent's
        ' Controls, and walking the live collection would skip every other item.
        For Each ctrl As Control In flpHizliUrunler.Controls.Cast(Of Control)().ToList()
            If TypeOf ctrl Is Panel Then
                For Each innerCtrl As Control In ctrl.Controls.Cast(Of Control)().ToList()
                    If TypeOf innerCtrl Is PictureBox Then
                        Dim pb As PictureBox = CType(innerCtrl, PictureBox)
                        If pb.Image IsNot Nothing Then pb.Image.Dispose()
                        pb.Dispose()
                    End If
                Next
            End If
            ctrl.Dispose()
        Next
        ' Clears whatever is left in the strip after the loop, for instance controls whose
        ' disposal did not detach them.
        flpHizliUrunler.Controls.Clear()
    End Sub

    Private Function GetMevcutOneriIdleri() As List(Of Integer)
        Dim mevcutOneriler As New List(Of Integer)
        For Each pnl In flpHizliUrunler.Controls.OfType(Of Panel)()
            Dim pb = pnl.Controls.OfType(Of PictureBox)().FirstOrDefault()
            ' Only suggestion tiles keep the Help cursor, whatever the enabled state, so this
            ' collects exactly their product ids. The list is empty when the strip has no
            ' suggestions.
            If pb IsNot Nothing AndAlso pb.Cursor = Cursors.Help Then
                mevcutOneriler.Add(CInt(pb.Tag))
            End If
        Next
        Return mevcutOneriler
    End Function

    Private Sub SetOdaDurumEtiketleri(dto As RezervasyonGoruntulemeDto)
        ' This early return skips SetLabelAppearanceByStatus, so only the back colour is set here
        ' and the fore colour stays as it was.
        If dto Is Nothing OrElse Not dto.Exists Then
            lblOdaDurumu.Text = "BİLGİ YOK"
            lblOdaDurumu.BackColor = Color.Gray
            lblKonaklayanKisiDurumu.Text = "---"
            Return
        End If

        Dim bugun = Date.Today

        Select Case dto.Durum
            Case RezervasyonDurumu.Aktif
                If dto.CheckInYapildi Then
                    ' Only the date parts are compared. Example: with check-out on the 10th, the
                    ' 11th shows HESAP KAPANMAMIŞ, the 10th BUGÜN ÇIKIŞ and the 9th KONAKLIYOR.
                    If bugun > dto.CikisTarihi.Date Then

                        lblOdaDurumu.Text = "HESAP KAPANMAMIŞ"
                        lblKonaklayanKisiDurumu.Text = $"⚠️ {dto.KisiSayisiMetni} (Çıkış Yapılmadı)"


                    ElseIf bugun = dto.CikisTarihi.Date Then
                        lblOdaDurumu.Text = "BUGÜN ÇIKIŞ"
                        lblKonaklayanKisiDurumu.Text = $"⚠️ Bu odadan {dto.KisiSayisiMetni} çıkış yapacak."
                    Else
                        lblOdaDurumu.Text = "KONAKLIYOR"
                        lblKonaklayanKisiDurumu.Text = $"Bu odada {dto.KisiSayisiMetni} kalmaktadır."
                    End If
                Else
                    ' Before check-in, arrival day or any later day shows GİRİŞ BEKLENİYOR; an
                    ' earlier day shows REZERVASYON with the arrival date.
                    If bugun >= dto.GirisTarihi.Date Then
                        lblOdaDurumu.Text = "GİRİŞ BEKLENİYOR"
                        lblKonaklayanKisiDurumu.Text = "📝 Lütfen check-in yapınız."
                    Else
                        lblOdaDurumu.Text = "REZERVASYON"
                        lblKonaklayanKisiDurumu.Text = $"📆 {dto.GirisTarihi:dd.MM.yyyy} tarihinde rezervasyonlu."
                    End If
                End If

            ' A closed reservation and one waiting for cleaning show the same text and colour.
            Case RezervasyonDurumu.Kapatildi, RezervasyonDurumu.TemizlikBekleniyor
                lblOdaDurumu.Text = "TEMİZLİK BEKLİYOR"
                lblKonaklayanKisiDurumu.Text = "🧹 Oda temizlik bekliyor."

            Case RezervasyonDurumu.Bakimda
                lblOdaDurumu.Text = "BAKIMDA"
                lblKonaklayanKisiDurumu.Text = "Kullanım Dışı"

            Case RezervasyonDurumu.IptalEdildi
                lblOdaDurumu.Text = "İPTAL EDİLDİ"
                lblKonaklayanKisiDurumu.Text = "---"

            Case RezervasyonDurumu.IslemTamamlandi
                lblOdaDurumu.Text = "İŞLEM TAMAMLANDI"
                lblKonaklayanKisiDurumu.Text = "---"

            Case Else
                lblOdaDurumu.Text = "BİLİNMEYEN DURUM"
                lblKonaklayanKisiDurumu.Text = "---"
        End Select

        ' Renklendirme SetLabelAppearanceByStatus'ta yapılır
        SetLabelAppearanceByStatus(lblOdaDurumu)
    End Sub
    Private Sub tmrKonaklamaGuncelle_Tick(sender As Object, e As EventArgs) Handles tmrKonaklamaGuncelle.Tick
        ' Refreshes the stay progress line on each timer tick, so it moves without reloading the
        ' form.
        GuncelleKonaklamaDurumCizgisini()
    End Sub


    Private Sub HizliUrunButonlariniYukle()
        ' Must run before tiles are built: UrunPaneliOlustur copies _ctxHizliUrun onto real tiles,
        ' and a tile left without a menu would be treated as a suggestion by SetHizliSatisAktif.
        EnsureHizliUrunContextMenu()

        ' Yön + davranış
        flpHizliUrunler.FlowDirection = FlowDirection.LeftToRight
        flpHizliUrunler.WrapContents = True
        flpHizliUrunler.AutoScroll = False

        ' Yükseklik zorlaması
        flpHizliUrunler.Height = 172

        ' Layout is suspended over the whole rebuild, and the early return below resumes it so the
        ' panel is never left suspended.
        flpHizliUrunler.SuspendLayout()
        HizliUrunKutulariniTemizle()

        Dim tumUrunler = HizliUrunYoneticisi.GetirHizliUrunListesi()
        If tumUrunler Is Nothing Then
            flpHizliUrunler.ResumeLayout(True)
            Return
        End If

        ' This single placeholder instance is shared by every tile in this pass whose product has
        ' no picture.
        Dim placeholder As Image = My.Resources.resimyok
        Dim count As Integer = 0

        ' 1) Hızlı ürünler
        For Each urun In tumUrunler.Where(Function(u) u.IsHizliUrun)
            ' count is shared by both loops, so suggestions only fill the slots quick products
            ' leave. With a cap of 10 and 7 quick products, at most 3 suggestions appear.
            If count >= MAKSIMUM_HIZLI_URUN_SAYISI Then Exit For

            ' Her item için güvenli byte[] → Image dönüşümü
            Dim img As Image = If(
            urun.Resim IsNot Nothing,
            HizliUrunYoneticisi.BytesToImage(urun.Resim),
            placeholder
        )
            ' False builds a real quick-product tile: colour image, hand cursor, context menu and
            ' the sale click handler.
            Dim p = UrunPaneliOlustur(urun.UrunId, urun.UrunAdi, img, False)

            flpHizliUrunler.Controls.Add(p)
            count += 1
        Next

        ' 2) Ürün önerileri
        For Each oneri In tumUrunler.Where(Function(u) Not u.IsHizliUrun)
            If count >= MAKSIMUM_HIZLI_URUN_SAYISI Then Exit For

            Dim img As Image = If(
            oneri.Resim IsNot Nothing,
            HizliUrunYoneticisi.BytesToImage(oneri.Resim),
            placeholder
        )
            ' True builds a suggestion tile: greyscale copy, Help cursor, no menu, and a click
            ' that adds it as a quick product.
            Dim p = UrunPaneliOlustur(oneri.UrunId, oneri.UrunAdi, img, True)

            flpHizliUrunler.Controls.Add(p)
            count += 1
        Next

        flpHizliUrunler.ResumeLayout(True)
    End Sub

    Private Sub EnsureHizliUrunContextMenu()
        ' One menu is created lazily and shared by all real tiles, so the Kaldır handler must work
        ' out from SourceControl which tile was clicked.
        If _ctxHizliUrun Is Nothing Then
            _ctxHizliUrun = New ContextMenuStrip()
            Dim itemKaldır As New ToolStripMenuItem("Kaldır")
            AddHandler itemKaldır.Click, AddressOf CtxHizliUrun_Kaldir_Click
            _ctxHizliUrun.Items.Add(itemKaldır)
        End If
    End Sub
    Private Sub CtxHizliUrun_Kaldir_Click(sender As Object, e As EventArgs)
        If _ctxHizliUrun Is Nothing Then Return

        ' 1) ContextMenuStrip'in SourceControl'üne bak
        Dim src = _ctxHizliUrun.SourceControl
        ' SourceControl is the control that opened the menu; without one there is no tile to
        ' remove.
        If src Is Nothing Then Return

        ' 2) Buradan "kendisi PictureBox ise direkt al, Panel ise içinden al, değilse parent panelden al"
        Dim pic As PictureBox = Nothing
        ' Both the PictureBox and its Panel carry the menu, so either can be the source; the last
        ' branch climbs from any other child to its panel.
        If TypeOf src Is PictureBox Then
            pic = DirectCast(src, PictureBox)
        ElseIf TypeOf src Is Panel Then
            pic = DirectCast(src, Panel).Controls.OfType(Of PictureBox)().FirstOrDefault()
        Else
            If src.Parent IsNot Nothing Then
                Dim p = TryCast(src.Parent, Panel)
                If p IsNot Nothing Then
                    pic = p.Controls.OfType(Of PictureBox)().FirstOrDefault()
                End If
            End If
        End If

        ' The product id is read from the PictureBox Tag; a tile without one cannot be removed.
        If pic Is Nothing OrElse pic.Tag Is Nothing Then Return

        ' 3) DB'den sil
        Dim idSil As Integer = CInt(pic.Tag)
        ' The record is removed first, and the UI changes only if that succeeds, so strip and
        ' database stay in step.
        If HizliUrunYoneticisi.HizliUrunKaldir(idSil) Then
            ' 4) UI’dan sil ve yeni öneri ekle
            Dim silinecekPanel = TryCast(pic.Parent, Panel)
            If silinecekPanel IsNot Nothing Then
                flpHizliUrunler.Controls.Remove(silinecekPanel)
                silinecekPanel.Dispose()
            End If

            ' Current suggestion ids are passed so the new suggestion is not one already shown. It
            ' is appended at the end of the strip, in the slot the removal freed.
            Dim yeni = HizliUrunYoneticisi.GetirYeniOneri(GetMevcutOneriIdleri())
            If yeni IsNot Nothing Then
                Dim img = If(yeni.Resim IsNot Nothing,
                     HizliUrunYoneticisi.BytesToImage(yeni.Resim),
                     My.Resources.resimyok)
                Dim pnlYeni = UrunPaneliOlustur(yeni.UrunId, yeni.UrunAdi, img, True)
                flpHizliUrunler.Controls.Add(pnlYeni)
            End If
        End If
    End Sub



    Private Sub HizliUrunResim_Click(sender As Object, e As EventArgs)
        Dim pic = DirectCast(sender, PictureBox)
        ' The Tag set in UrunPaneliOlustur is the product id; the tile's label supplies the name
        ' for the message.
        Dim urunId As Integer = CInt(pic.Tag)
        Dim urunAdi As String = pic.Parent.Controls.OfType(Of Label)().FirstOrDefault()?.Text

        ' The sale is recorded against _rezId and _musteriId. Item1 reports success and Item2
        ' carries the error text shown on failure.
        Dim res = HizliSatisYoneticisi.UrunEkle(_rezId, _musteriId, urunId)
        If res.Item1 Then
            GosterMesaj(MesajTipi.KayitBasarili, $"'{urunAdi}' satışı eklendi.")
            ' On success the form data is reloaded so the sales grid and totals show the new line.
            VerileriYukle()
        Else
            GosterMesaj(MesajTipi.Hata, res.Item2)
        End If
    End Sub
    Private Sub SetHizliSatisAktif(aktif As Boolean)
        For Each item In flpHizliUrunler.Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of PictureBox)())
            ' Suggestion tiles are enabled and disabled along with real ones.
            item.Enabled = aktif
            ' Suggestion tiles carry no context menu and keep the Help cursor, because
            ' GetMevcutOneriIdleri uses it to find them.
            item.Cursor = If(item.ContextMenuStrip Is Nothing, Cursors.Help, If(aktif, Cursors.Hand, Cursors.No))
            If item.Parent IsNot Nothing Then
                ' Resets the tile panel's background to transparent each time the state changes.
                item.Parent.BackColor = Color.Transparent
            End If
        Next
    End Sub

    Private Sub SetHizliSatisPasif()
        ' The active reservation, customer and room ids are zeroed before the tiles are disabled.
        _aktifRezId = 0
        _aktifMusteriId = 0
        _aktifOdaId = 0
        SetHizliSatisAktif(False)
    End Sub

    Private Sub BtnHizliUrunSec_Click(sender As Object, e As EventArgs) Handles BtnHizliUrunSec.Click
        ' Using disposes the dialog once ShowDialog returns; its result is not checked here.
        Using frm = New FormHizliUrunSec()
            frm.ShowDialog(Me)

        End Using

    End Sub

    ''' <summary>
    ''' The sizes come from the PANEL_W, PANEL_H, IMG_W, IMG_H and LABEL_H constants. The picture
    ''' sits at (3, 4) and the label at a fixed Top of 52, so these constants and that offset must
    ''' agree.
    ''' </summary>
    Private Function UrunPaneliOlustur(urunId As Integer, urunAdi As String, img As Image, isOneri As Boolean) As Panel
        Dim pnl As New Panel() With {
            .Width = PANEL_W,
            .Height = PANEL_H,
            .Margin = New Padding(3, 5, 3, 10),
            .BackColor = Color.Transparent
        }
        pnl.SuspendLayout()

        Dim pic As New PictureBox() With {
            .Width = IMG_W,
            .Height = IMG_H,
            .SizeMode = PictureBoxSizeMode.Zoom,
            .Tag = urunId,
            .BorderStyle = BorderStyle.None
        }
        Dim lbl As New Label() With {
            .AutoSize = False,
            .Width = PANEL_W,
            .Height = LABEL_H,
            .Top = 52,
            .Left = 0,
            .TextAlign = ContentAlignment.MiddleCenter,
            .Text = urunAdi
        }

        If isOneri Then
            ' ——— Ürün önerisi stili ———
            pic.Image = HizliUrunYoneticisi.ConvertToGrayscale(img)
            pic.Cursor = Cursors.Help
            lbl.ForeColor = Color.Gray
            ' Öneriye tıklayınca hızlı ürün olarak eklensin
            AddHandler pic.Click, AddressOf OneriUrun_Click
        Else
            ' ——— Gerçek hızlı ürün stili ———
            pic.Image = img
            pic.Cursor = Cursors.Hand
            lbl.ForeColor = Color.WhiteSmoke
            ' Kaldır menüsü için context menu
            pic.ContextMenuStrip = _ctxHizliUrun
            pnl.ContextMenuStrip = _ctxHizliUrun
            ' Hızlı satış için tıklama handler’ı
            AddHandler pic.Click, AddressOf HizliUrunResim_Click
        End If

        ' Konumlandır
        pic.Left = 3
        pic.Top = 4

        pnl.Controls.Add(pic)
        pnl.Controls.Add(lbl)
        pnl.ResumeLayout()

        Return pnl
    End Function


    Private Sub OneriUrun_Click(sender As Object, e As EventArgs)
        Dim pic = TryCast(sender, PictureBox)
        If pic Is Nothing Then Return

        Dim urunId = CInt(pic.Tag)

        ' Hızlı ürün ekleme (limit kontrolü veritabanı tarafında)
        Dim ekleme = HizliUrunYoneticisi.HizliUrunEkle(urunId)
        ' On success the tile is changed in place instead of reloading the strip, so its position
        ' stays the same.
        If ekleme.Item1 Then
            ' Paneli dönüştür
            Dim pnl = TryCast(pic.Parent, Panel)
            If pnl IsNot Nothing Then
                PaneliGercekUruneDonustur(pnl)
            End If
        Else
            ' On failure the tile stays a suggestion, and the message from the add call explains
            ' why.
            GosterMesaj(MesajTipi.Uyari, "Hızlı Ürün Eklenemedi", ekleme.Item2)
        End If
    End Sub

    Private Sub PaneliGercekUruneDonustur(pnl As Panel)
        Dim pic = pnl.Controls.OfType(Of PictureBox)().FirstOrDefault()
        If pic Is Nothing Then Return

        Dim lbl = pnl.Controls.OfType(Of Label)().FirstOrDefault()
        ' The colour picture is fetched from the database again because the tile only holds the
        ' greyscale copy.
        Dim img = HizliUrunYoneticisi.BytesToImage(HizliUrunYoneticisi.GetirUrunResmi(CInt(pic.Tag)))

        pic.Image = img
        pic.Cursor = Cursors.Hand
        If lbl IsNot Nothing Then lbl.ForeColor = Color.WhiteSmoke

        ' Handler ve menu değiştir
        RemoveHandler pic.Click, AddressOf OneriUrun_Click
        AddHandler pic.Click, AddressOf HizliUrunResim_Click
        pic.ContextMenuStrip = _ctxHizliUrun
        pnl.ContextMenuStrip = _ctxHizliUrun
    End Sub

End Class
