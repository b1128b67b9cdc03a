' Handles the restaurant floor's table icons. It covers quick cash closing of the selected table's
' bill, click handling that depends on the current action mode, and disposal that detaches from
' the event hub and tears down the salon panels. The click path shares selectedMasaIcon,
' suankiEylemModu, kaynakMasaIdForEylem and _secilenGrupMasalari, and relies on yonetici for table
' status and database operations. Status codes used here are 0 empty, 1 occupied, 2 reserved and 3
' bound to another table. After each successful change, OnAdisyonDurumuDegisti is raised once for
' every affected table id so listeners can update it.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Guna.UI2.WinForms


Partial Public Class FormRestoran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer components; it is disposed in Dispose only when disposing is True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Selects how MasaIcon_Click treats a click. Yok means ordinary selection. The three Bekliyor
    ''' modes wait for one target table against kaynakMasaIdForEylem, so that field must already
    ''' hold the source table. The two Seciyor modes toggle tables in and out of
    ''' _secilenGrupMasalari and stay active across clicks.
    ''' </summary>
    Private Enum EylemModu As Integer
        Yok = 0
        MasaTasiBekliyor = 1
        MasaBirlestirBekliyor = 2
        RezervasyonTasiBekliyor = 3
        MasaGruplaHedefSeciyor = 4
        GrupRezervasyonHedefSeciyor = 5
    End Enum

    ''' <summary>
    ''' Closes the selected table's active bill as fully paid in "Nakit". It proceeds only after
    ''' three checks: a table is selected, its status is 1, and it has an active bill id above zero.
    ''' </summary>
    Private Sub BtnHizliHesap_Click(sender As Object, e As EventArgs) Handles BtnHizliHesap.Click
        ' 1. Görsel kontrolleri yap.
        If selectedMasaIcon Is Nothing Then
            GosterMesaj(MesajTipi.Uyari, "Lütfen hesabını kapatmak için önce bir masa seçin.")
            Return
        End If

        Dim masaId = GetMasaIdFromControl(selectedMasaIcon)
        ' An icon that yields no valid id ends the handler silently, without a warning.
        If masaId <= 0 Then Return

        Dim masaDurumu = yonetici.MasaDurumuHesapla(masaId)
        If masaDurumu <> 1 Then ' Sadece Dolu masalar için hızlı hesap kesilebilir.
            GosterMesaj(MesajTipi.Uyari, "Sadece 'Dolu' durumdaki masalar için hızlı hesap kesilebilir.")
            Return
        End If

        Dim aktifAdisyonId = yonetici.AktifAdisyonGetir(masaId)
        If aktifAdisyonId <= 0 Then
            GosterMesaj(MesajTipi.Uyari, "Seçili masada kapatılacak aktif bir hesap bulunmuyor.")
            Return
        End If

        ' 2. Kullanıcıdan onay al.
        Dim onay = GosterOnayMesaji("Bu hesabın tamamı 'Nakit' olarak ödendi kabul edilecek ve kapatılacaktır. Onaylıyor musunuz?", "Hızlı Hesap Kapatma Onayı", MesajTipi.Soru)
        ' Any answer other than Yes, including closing the dialog, leaves the bill open.
        If onay <> DialogResult.Yes Then
            Return
        End If

        ' 3. Veritabanını güncelle.
        Dim sonuc = yonetici.AdisyonKapat(aktifAdisyonId, "Nakit")
        If sonuc.Basarili Then
            Dim fisYazdirmak = GosterOnayMesaji("Hesap başarıyla kapatıldı. Fişi yazdırmak istiyor musunuz?", "Fiş Yazdır", MesajTipi.Soru)
            If fisYazdirmak = DialogResult.Yes Then
                ' The receipt is built from the bill id after it has been closed, so it reflects
                ' the final closed bill.
                Dim fisYazdirici As New PdfFisYazdirici(aktifAdisyonId)
                fisYazdirici.OlusturVeGoster()
            End If

            ' 4. Olayı Event Hub üzerinden yayınla.
            MainEventHub.Instance.OnAdisyonDurumuDegisti(masaId)
            ' KapatilanMasalar may be Nothing, in which case only the selected table is announced.
            If sonuc.KapatilanMasalar IsNot Nothing Then
                For Each digerMasaId In sonuc.KapatilanMasalar
                    MainEventHub.Instance.OnAdisyonDurumuDegisti(digerMasaId)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared click handler for table icons. GetAnaPanel maps the sender, which may be a child
    ''' control, to the icon's main panel before the id and caption are read.
    ''' </summary>
    Private Sub MasaIcon_Click(sender As Object, e As EventArgs)
        ' The drag code sets this flag. The click that ends a drag is consumed once and the flag
        ' is reset, so the next real click is handled normally.
        If mouseMovedDuringDrag Then
            mouseMovedDuringDrag = False
            Return
        End If

        Dim clickedIconPanel = GetAnaPanel(sender)
        If clickedIconPanel Is Nothing Then Return

        Dim clickedMasaId = GetMasaIdFromControl(clickedIconPanel)
        Dim clickedMasaCaption = GetMasaCaption(clickedIconPanel)

        Select Case suankiEylemModu
            Case EylemModu.Yok
                Dim durum = yonetici.MasaDurumuHesapla(clickedMasaId)
                ' Status 3 is a bound table. If its BagliAnaMasaID is DBNull or no detail comes
                ' back, the click falls through to ordinary selection.
                If durum = 3 Then
                    Dim detay = yonetici.MasaDetayGetir(clickedMasaId)
                    If detay IsNot Nothing AndAlso Not IsDBNull(detay("BagliAnaMasaID")) Then
                        Dim anaMasaId = CInt(detay("BagliAnaMasaID"))
                        Dim anaMasaIcon = FindMasaIconById(anaMasaId)
                        Dim anaMasaCaption = GetMasaCaption(anaMasaIcon)
                        Dim mesaj = $"Bu masa ('{clickedMasaCaption}') şu anda '{anaMasaCaption}' masasına bağlıdır.{vbCrLf}{vbCrLf}Ana grubun adisyonunu görmek için [Evet]'e,{vbCrLf}sadece bu masayı gruptan ayırıp boşaltmak için [Hayır]'a basın."
                        ' Yes shows the main table, No asks before detaching this table, and
                        ' Cancel does nothing.
                        Dim cevap = GosterOnayMesaji(mesaj, "Bağlı Masa İşlemi", MesajTipi.Soru, "Ana Grubu Gör", "Gruptan Ayır", "İptal", MesajButonTipi.YesNoCancel)
                        If cevap = DialogResult.Yes Then

                            If selectedMasaIcon IsNot Nothing Then
                                SetSelectionVisual(selectedMasaIcon, False)
                            End If
                            ' Selection and txtMasaAdi move to the main table's icon and id, not
                            ' to the clicked one, so later actions work on the group's bill.
                            selectedMasaIcon = anaMasaIcon
                            SetSelectionVisual(selectedMasaIcon, True)
                            BilgiPaneliniGuncelle(anaMasaId)

                            txtMasaAdi.Tag = anaMasaId
                            txtMasaAdi.Text = anaMasaCaption

                            Return
                        ElseIf cevap = DialogResult.No Then
                            Dim ayirmaCevabi = GosterOnayMesaji($"'{clickedMasaCaption}' masasını gruptan ayırıp 'Boş' duruma getirmek istediğinizden emin misiniz?{vbCrLf}(Ana grubun hesabı etkilenmez.)", "Gruptan Ayırma Onayı", MesajTipi.Uyari, "Gruptan Ayır", "Vazgeç", Nothing, MesajButonTipi.YesNo)
                            If ayirmaCevabi = DialogResult.Yes Then
                                ' Selection is cleared and the info panel is reset with -1 only
                                ' when the detach succeeds. A failed detach leaves the screen
                                ' unchanged.
                                If yonetici.MasaBaglantisiKopar(clickedMasaId) Then
                                    GosterMesaj(MesajTipi.Bilgi, $"'{clickedMasaCaption}' masası gruptan ayrıldı ve 'Boş' duruma getirildi.")
                                    MainEventHub.Instance.OnAdisyonDurumuDegisti(clickedMasaId)
                                    BilgiPaneliniGuncelle(-1)
                                    SetSelectionVisual(clickedIconPanel, False)
                                    selectedMasaIcon = Nothing
                                End If
                            End If
                        End If
                        ' Every answer ends here, so a bound table with a main table id is never
                        ' selected directly.
                        Return
                    End If
                End If
                ' The previous highlight is removed only when another icon is clicked, so clicking
                ' the selected icon again keeps it highlighted.
                If selectedMasaIcon IsNot Nothing AndAlso selectedMasaIcon IsNot clickedIconPanel Then
                    SetSelectionVisual(selectedMasaIcon, False)
                End If
                selectedMasaIcon = clickedIconPanel
                SetSelectionVisual(selectedMasaIcon, True)

                ' The Tag keeps the numeric id next to the displayed caption, so later code does
                ' not need to parse the text.
                txtMasaAdi.Tag = clickedMasaId
                txtMasaAdi.Text = clickedMasaCaption

                BilgiPaneliniGuncelle(clickedMasaId)

            Case EylemModu.MasaGruplaHedefSeciyor
                ' The source table cannot join its own group. The colon puts the warning and the
                ' Return on a single line.
                If clickedMasaId = kaynakMasaIdForEylem Then GosterMesaj(MesajTipi.Uyari, "Bu masa zaten Ana Masa olarak seçili.") : Return

                Dim durum = yonetici.MasaDurumuHesapla(clickedMasaId)
                ' Only statuses 0 and 2 can join. A second click on an already chosen table
                ' removes it again, and the mode stays active throughout.
                Select Case durum
                    Case 0, 2 ' Boş veya Rezerve
                        ' Seçim ve görsel yönetimi
                        If _secilenGrupMasalari.Contains(clickedMasaId) Then
                            _secilenGrupMasalari.Remove(clickedMasaId)
                            SetSelectionVisual(clickedIconPanel, False)
                        Else
                            _secilenGrupMasalari.Add(clickedMasaId)
                            SetSelectionVisual(clickedIconPanel, True)
                        End If

                    Case Else
                        GosterMesaj(MesajTipi.Uyari, "Sadece 'Boş' veya 'Rezerve' durumdaki masaları gruba dahil edebilirsiniz.")
                End Select

            ' Group reservation is stricter than grouping: only status 0 is accepted, so a
            ' reserved table (2) is rejected here.
            Case EylemModu.GrupRezervasyonHedefSeciyor
                If clickedMasaId = kaynakMasaIdForEylem Then GosterMesaj(MesajTipi.Uyari, "Bu masa zaten Ana Masa olarak seçili.") : Return

                Dim durum = yonetici.MasaDurumuHesapla(clickedMasaId)
                If durum <> 0 Then
                    GosterMesaj(MesajTipi.Uyari, "Grup rezervasyonu için sadece 'Boş' durumdaki masaları seçebilirsiniz.")
                    Return
                End If

                If _secilenGrupMasalari.Contains(clickedMasaId) Then
                    _secilenGrupMasalari.Remove(clickedMasaId)
                    SetSelectionVisual(clickedIconPanel, False)
                Else
                    _secilenGrupMasalari.Add(clickedMasaId)
                    SetSelectionVisual(clickedIconPanel, True)
                End If

            ' Clicking the source table again is ignored and the mode stays active.
            Case EylemModu.MasaTasiBekliyor
                If clickedMasaId = kaynakMasaIdForEylem Then
                    Return
                End If

                Dim hedefDurum = yonetici.MasaDurumuHesapla(clickedMasaId)
                ' Example: if the target is 1 or 3, a warning is shown and the mode stays active,
                ' so another target can be clicked. Statuses 0 and 2 go on to confirmation.
                If hedefDurum = 1 OrElse hedefDurum = 3 Then
                    GosterMesaj(MesajTipi.Uyari, "Hedef masa 'Dolu' veya 'Bağlı' durumda." & vbCrLf & "Taşıma işlemi için lütfen 'Boş' veya 'Rezerve' bir masa seçin.")
                    Return 'Yanlış hedef seçildi, işlemi iptal etmeden devam et.
                End If

                Dim kaynakCaption = GetMasaCaption(FindMasaIconById(kaynakMasaIdForEylem))
                If GosterOnayMesaji($"'{kaynakCaption}' masasının hesabını '{clickedMasaCaption}' masasına taşımak istediğinizden emin misiniz?", "Masa Taşıma Onayı", MesajTipi.Soru) <> DialogResult.Yes Then
                    Return 'Kullanıcı iptal etti, hiçbir şey yapma.
                End If

                ' If the source has no active bill (id 0 or below), MasaTasi is not called and no
                ' success message appears.
                Dim adisyonId = yonetici.AktifAdisyonGetir(kaynakMasaIdForEylem)
                Dim tasimaBasarili As Boolean = False


                If adisyonId > 0 Then
                    If yonetici.MasaTasi(adisyonId, kaynakMasaIdForEylem, clickedMasaId) Then
                        tasimaBasarili = True
                    End If
                End If

                If tasimaBasarili Then
                    GosterMesaj(MesajTipi.Bilgi, "Adisyon başarıyla taşındı.")
                    MainEventHub.Instance.OnAdisyonDurumuDegisti(kaynakMasaIdForEylem)
                    MainEventHub.Instance.OnAdisyonDurumuDegisti(clickedMasaId)
                End If

                ' Any attempt the user confirmed ends the mode, whether it succeeded or not.
                ' Declining returned earlier and left the mode active.
                EylemModunuIptalEt(False)

            ' Moves the source table's upcoming active reservation. The target must have status 0.
            Case EylemModu.RezervasyonTasiBekliyor
                If clickedMasaId = kaynakMasaIdForEylem Then
                    Return
                End If

                Dim hedefDurum = yonetici.MasaDurumuHesapla(clickedMasaId)
                If hedefDurum <> 0 Then
                    GosterMesaj(MesajTipi.Uyari, "Hedef masa boş değil." & vbCrLf & "Rezervasyon taşıma işlemi için lütfen 'Boş' bir masa seçin.")
                    Return
                End If

                Dim kaynakCaption = GetMasaCaption(FindMasaIconById(kaynakMasaIdForEylem))
                If GosterOnayMesaji($"'{kaynakCaption}' masasındaki rezervasyonu '{clickedMasaCaption}' masasına taşımak istediğinizden emin misiniz?", "Rezervasyon Taşıma Onayı", MesajTipi.Soru) <> DialogResult.Yes Then
                    Return
                End If
                ' The reservation row's MasaRezId identifies what to move. If no row comes back,
                ' the move is skipped and the mode still ends.
                Dim rezervasyon = yonetici.GelecekAktifRezervasyonGetir(kaynakMasaIdForEylem)
                If rezervasyon IsNot Nothing Then
                    Dim rezervasyonId = CInt(rezervasyon("MasaRezId"))
                    If yonetici.RezervasyonTasi(rezervasyonId, kaynakMasaIdForEylem, clickedMasaId) Then
                        GosterMesaj(MesajTipi.Bilgi, "Rezervasyon başarıyla taşındı.")

                        MainEventHub.Instance.OnAdisyonDurumuDegisti(kaynakMasaIdForEylem)
                        MainEventHub.Instance.OnAdisyonDurumuDegisti(clickedMasaId)
                    End If
                End If

                EylemModunuIptalEt(False)

            ' Merging needs an occupied target (status 1). The confirmation warns that the source
            ' table will close.
            Case EylemModu.MasaBirlestirBekliyor


                If clickedMasaId = kaynakMasaIdForEylem Then
                    Return

                End If


                Dim hedefDurum = yonetici.MasaDurumuHesapla(clickedMasaId)
                If hedefDurum <> 1 Then
                    GosterMesaj(MesajTipi.Uyari, "Hedef masa dolu değil." & vbCrLf & "Birleştirme işlemi için lütfen 'Dolu' bir masa seçin.")
                    Return
                End If

                ' Onay al ve işlemi yap
                Dim kaynakCaption = GetMasaCaption(FindMasaIconById(kaynakMasaIdForEylem))
                ' EylemModunuIptalEt sits inside this If, so declining keeps merge mode for
                ' another target. A confirmed attempt ends the mode even if MasaBirlestir fails.
                If GosterOnayMesaji($"'{kaynakCaption}' masasının hesabını '{clickedMasaCaption}' masası ile BİRLEŞTİRMEK istediğinizden emin misiniz? (Kaynak masa kapanacak)", "Masa Birleştirme Onayı", MesajTipi.Uyari) = DialogResult.Yes Then
                    If yonetici.MasaBirlestir(kaynakMasaIdForEylem, clickedMasaId) Then
                        GosterMesaj(MesajTipi.Bilgi, "Masalar başarıyla birleştirildi.")
                        ' UI'ı güncelle
                        MainEventHub.Instance.OnAdisyonDurumuDegisti(kaynakMasaIdForEylem) ' Kaynak masa artık boş
                        MainEventHub.Instance.OnAdisyonDurumuDegisti(clickedMasaId)        ' Hedef masa artık birleşmiş
                    End If
                    EylemModunuIptalEt(False)
                End If
        End Select
    End Sub
    ' #################################################################################
    ' # DISPOSE VE TEMİZLİK ESAŞI
    ' #################################################################################
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The Finally block lets the base Dispose run even if unhooking or cleanup throws.
        Try
            If disposing Then
                ' The hub is reached through a shared Instance. Removing these handlers stops it
                ' holding references to this form and calling a disposed form.
                RemoveHandler MainEventHub.Instance.AdisyonDurumuDegisti, AddressOf HandleAdisyonDurumuDegisti
                RemoveHandler MainEventHub.Instance.HizliUrunEklendi, AddressOf HandleHizliUrunEklendi
                RemoveHandler MainEventHub.Instance.HizliUrunKaldirildi, AddressOf HandleHizliUrunKaldirildi

                If components IsNot Nothing Then
                    components.Dispose()
                End If
                ' Salon icons are torn down only on the disposing path, after the designer
                ' components.
                TemizleVeDisposeEt()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Disposes every panel in pnlSalon together with its child controls, and clears images from
    ''' picture boxes first.
    ''' </summary>
    Private Sub TemizleVeDisposeEt()
        ' Nothing to tear down if the salon panel was never created.
        If pnlSalon Is Nothing Then Exit Sub

        ' The loop runs backwards because disposing a control removes it from its parent's
        ' Controls, which shifts later indices. Counting down keeps the remaining indices valid.
        For i = pnlSalon.Controls.Count - 1 To 0 Step -1
            Dim mainPanel As Control = pnlSalon.Controls(i)
            If TypeOf mainPanel Is Panel OrElse TypeOf mainPanel Is Guna2Panel Then

                For Each child As Control In mainPanel.Controls


                    If TypeOf child Is PictureBox OrElse TypeOf child Is Guna2PictureBox Then
                        Dim pb = DirectCast(child, PictureBox)
                        ' The Image reference is detached before the box is disposed.
                        If pb.Image IsNot Nothing Then
                            pb.Image = Nothing
                        End If
                        pb.Dispose()
                    End If

                    child.Dispose()
                Next


            End If

            mainPanel.Dispose()
        Next

        ' Clear empties whatever entries remain in pnlSalon's collection after the loop.
        pnlSalon.Controls.Clear()

    End Sub
End Class
