' Lays out the restaurant's tables on the pnlSalon panel and handles everything done to them
' there: dragging, selecting, opening a table's bill, adding, renaming, deleting, grouping and
' reserving. IkonlariYukleDinamik rebuilds one icon per table row from RestoranYoneticisi, each
' icon being a panel holding a picture box and a label that all share the same mouse handlers.
' Single icons are refreshed in place by MasaButonunuGuncelle, which HandleAdisyonDurumuDegisti
' calls after moving to the UI thread. Grouping and group reservation run as a two-step action
' mode: EylemModunuBaslat records the main table and the mode, the extra table ids collect in
' _secilenGrupMasalari, and btnGrubuOnayla_Click carries out the mode before EylemModunuIptalEt
' resets it. A second set of handlers does the same dragging, selecting and double-clicking for
' tables drawn as Guna2Button controls.
Imports Guna.UI2.WinForms

Partial Public Class FormRestoran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Height of the name label docked at the bottom of every table icon; the icon itself is
    ''' 100x135, the same size btnMasaEkle_Click asks BulMusaitKonum to find room for.
    ''' </summary>
    Private Const LABEL_H As Integer = 20

    ''' <summary>
    ''' Current action mode; EylemModunuIptalEt sets it back to EylemModu.Yok, and
    ''' btnGrubuOnayla_Click only acts in the two group modes.
    ''' </summary>
    Private suankiEylemModu As EylemModu
    ''' <summary>
    ''' Id of the main table of the running action, or -1 after EylemModunuIptalEt.
    ''' </summary>
    Private kaynakMasaIdForEylem As Integer
    ''' <summary>
    ''' Ids chosen in addition to the main table during a group action; cleared whenever a group
    ''' mode starts, and it never contains the main table itself.
    ''' </summary>
    Private _secilenGrupMasalari As List(Of Integer)
    ''' <summary>
    ''' Icon of the currently selected table; its id is read back through GetMasaIdFromControl by
    ''' the add, rename, delete and reservation buttons.
    ''' </summary>
    Private selectedMasaIcon As Control

    ''' <summary>
    ''' Drag state shared by the icon handlers and the Guna2Button handlers; mouseMovedDuringDrag
    ''' lets a click handler tell a real click from the end of a drag.
    ''' </summary>
    Private isDragging As Boolean
    Private dragStartPoint As Point
    Private draggedCtrl As Control
    Private mouseMovedDuringDrag As Boolean

    Private selectedMasaButton As Guna.UI2.WinForms.Guna2Button

    Private draggedButton As Guna.UI2.WinForms.Guna2Button

    ''' <summary>
    ''' Data and business layer every handler here goes through for table rows, status, names,
    ''' positions, groups and reservations.
    ''' </summary>
    Private yonetici As RestoranYoneticisi

#Region "Dinamik salon: sürükle + dbl click + seçim"

    ''' <summary>
    ''' The offset stored in dragStartPoint is subtracted so the point where the icon was grabbed
    ''' stays under the cursor, and the position is then clamped to the panel; with a panel 800 wide
    ''' and an icon 100 wide, a target X of 750 becomes Min(750, 700) = 700, and a negative target
    ''' becomes 0.
    ''' </summary>
    Private Sub MasaIcon_MouseMove(sender As Object, e As MouseEventArgs)
        If Me.isDragging AndAlso Me.draggedCtrl IsNot Nothing Then
            Me.mouseMovedDuringDrag = True

            Dim pointInPanel = pnlSalon.PointToClient(Control.MousePosition)
            Dim targetX As Integer = pointInPanel.X - Me.dragStartPoint.X
            Dim targetY As Integer = pointInPanel.Y - Me.dragStartPoint.Y

            Dim newX As Integer = Math.Max(0, Math.Min(targetX, pnlSalon.ClientSize.Width - Me.draggedCtrl.Width))
            Dim newY As Integer = Math.Max(0, Math.Min(targetY, pnlSalon.ClientSize.Height - Me.draggedCtrl.Height))

            Dim newBounds = New Rectangle(newX, newY, Me.draggedCtrl.Width, Me.draggedCtrl.Height)

            ' A move that would overlap any other control on the panel is dropped entirely, so the
            ' icon stays at its last position that did not overlap instead of sliding along the
            ' obstacle.
            For Each existingControl As Control In pnlSalon.Controls
                If existingControl IsNot Me.draggedCtrl AndAlso newBounds.IntersectsWith(existingControl.Bounds) Then
                    Return
                End If
            Next

            Me.draggedCtrl.Location = New Point(newX, newY)

            ' The coordinate labels are updated only after an accepted move, so they always show
            ' the icon's real position.
            lblMasakonumX.Text = $"Masa X: {Me.draggedCtrl.Left}"
            lblMasaKonumY.Text = $"Masa Y: {Me.draggedCtrl.Top}"
        End If
    End Sub

    ''' <summary>
    ''' The sender may be the panel, its picture box or its label, because all three get this
    ''' handler; the table id is read from the Tag of the panel GetAnaPanel returns, which
    ''' IkonlariYukleDinamik set to the MasaID.
    ''' </summary>
    Private Sub MasaIcon_DoubleClick(sender As Object, e As EventArgs)
        Dim anaPanel As Guna.UI2.WinForms.Guna2Panel = GetAnaPanel(sender)
        If anaPanel IsNot Nothing Then
            Dim idVal As Integer = CInt(anaPanel.Tag)
            If idVal > 0 Then
                Using f As New FormAdisyon(idVal)
                    f.ShowDialog(Me)
                End Using
                ' The bill form may have changed the table's status while it was open, so only
                ' this icon's image is recomputed once the modal dialog closes.
                Me.MasaButonunuGuncelle(idVal)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selection is shown as a gold fill with alpha 100 so the icon stays visible underneath;
    ''' controls that are not a Guna2Panel are left as they are.
    ''' </summary>
    Private Sub SetSelectionVisual(ctrl As Control, selected As Boolean)
        Dim secimPaneli = TryCast(ctrl, Guna.UI2.WinForms.Guna2Panel)
        If secimPaneli IsNot Nothing Then
            If selected Then
                secimPaneli.FillColor = Color.FromArgb(100, 255, 215, 0)
            Else
                secimPaneli.FillColor = Color.Transparent
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the whole salon from the database; the selected table's id is captured first
    ''' because the old controls are about to be cleared, and -1 stands for no selection.
    ''' </summary>
    Private Sub IkonlariYukleDinamik()

        Dim seciliId As Integer = If(Me.selectedMasaIcon IsNot Nothing, Me.GetMasaIdFromControl(Me.selectedMasaIcon), -1)

        Me.TemizleVeDisposeEt()

        pnlSalon.Controls.Clear()

        Dim dt As DataTable = yonetici.MasalariGetir()

        ' With no rows the panel is left empty and the reserve button keeps whatever state it had.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub

        For Each row As DataRow In dt.Rows
            Dim id As Integer = CInt(row("MasaID"))
            Dim ad As String = CStr(row("MasaAdi"))
            Dim x As Integer = CInt(row("KonumX"))
            Dim y As Integer = CInt(row("KonumY"))

            ' Status 0 and 2 are the states the messages call 'Boş' and 'Rezerve', and 1 counts as
            ' 'Dolu'; the same value picks the icon image below.
            Dim durum As Integer = yonetici.MasaDurumuHesapla(id)

            ' Only the previously selected table sets the reserve button: status 0 offers creating
            ' a reservation, 2 offers updating the existing one, and any other status disables the
            ' button, matching the branches in btnRezerveEt_Click.
            If id = seciliId Then
                Select Case durum
                    Case 0
                        btnRezerveEt.Text = "Oluştur"
                        btnRezerveEt.Enabled = True
                    Case 2
                        btnRezerveEt.Text = "Güncelle"
                        btnRezerveEt.Enabled = True
                    Case Else
                        btnRezerveEt.Enabled = False
                End Select
            End If

            ' The panel's Name "Masa" & id is what name lookups such as FindMasaButtonById search
            ' for, and its Tag carries the id the handlers read back.
            Dim p As New Guna.UI2.WinForms.Guna2Panel() With {
            .BorderRadius = 12,
            .Name = "Masa" & id.ToString(),
            .Tag = id,
            .Size = New Size(100, 135),
            .Location = New Point(x, y),
            .BackColor = Color.Transparent
        }

            Dim pb As New Guna.UI2.WinForms.Guna2PictureBox() With {
            .Dock = DockStyle.Fill,
            .Image = MasaIkonuSec(durum),
            .SizeMode = PictureBoxSizeMode.Zoom,
            .BackColor = Color.Transparent,
            .Cursor = Cursors.Hand
        }

            Dim lbl As New Label() With {
            .Text = ad,
            .Dock = DockStyle.Bottom,
            .Height = LABEL_H,
            .TextAlign = ContentAlignment.MiddleCenter,
            .ForeColor = Color.WhiteSmoke,
            .BackColor = Color.Transparent,
            .Cursor = Cursors.Hand
        }

            p.Controls.Add(lbl)
            p.Controls.Add(pb)

            ' The same five handlers are attached to the panel, the picture box and the label, so
            ' pressing, dragging, clicking or double-clicking anywhere on the icon, including over
            ' its child controls, acts on the whole table.
            AddHandler p.MouseDown, AddressOf MasaIcon_MouseDown
            AddHandler p.MouseMove, AddressOf MasaIcon_MouseMove
            AddHandler p.MouseUp, AddressOf MasaIcon_MouseUp
            AddHandler p.Click, AddressOf MasaIcon_Click
            AddHandler p.DoubleClick, AddressOf MasaIcon_DoubleClick

            AddHandler pb.MouseDown, AddressOf MasaIcon_MouseDown
            AddHandler pb.MouseMove, AddressOf MasaIcon_MouseMove
            AddHandler pb.MouseUp, AddressOf MasaIcon_MouseUp
            AddHandler pb.Click, AddressOf MasaIcon_Click
            AddHandler pb.DoubleClick, AddressOf MasaIcon_DoubleClick

            AddHandler lbl.MouseDown, AddressOf MasaIcon_MouseDown
            AddHandler lbl.MouseMove, AddressOf MasaIcon_MouseMove
            AddHandler lbl.MouseUp, AddressOf MasaIcon_MouseUp
            AddHandler lbl.Click, AddressOf MasaIcon_Click
            AddHandler lbl.DoubleClick, AddressOf MasaIcon_DoubleClick

            pnlSalon.Controls.Add(p)
        Next
    End Sub

    ''' <summary>
    ''' Starts a two-step action on kaynakMasaId; the confirm button is enabled only for the two
    ''' group modes, and the design-mode and auto-arrange toggles are disabled so the layout cannot
    ''' change while tables are being picked.
    ''' </summary>
    Private Sub EylemModunuBaslat(yeniMod As EylemModu, mesaj As String, kaynakMasaId As Integer)
        Me.suankiEylemModu = yeniMod
        Me.kaynakMasaIdForEylem = kaynakMasaId
        Me.lblEylemDurumu.Text = mesaj
        Me.lblEylemDurumu.Visible = True
        Me.btnEylemIptal.Enabled = True

        If yeniMod = EylemModu.MasaGruplaHedefSeciyor OrElse yeniMod = EylemModu.GrupRezervasyonHedefSeciyor Then
            Me.btnGrubuOnayla.Enabled = True
        Else
            Me.btnGrubuOnayla.Enabled = False
        End If

        Me.pnlSalon.Cursor = Cursors.Hand
        Me.tsTasarimModu.Enabled = False
        Me.tsOtomatikSiralama.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns to the idle state; design mode is enabled again only when auto-arrange is off, and
    ''' performFullRefresh = False skips the rebuild when the caller has already handled the refresh
    ''' itself.
    ''' </summary>
    Private Sub EylemModunuIptalEt(Optional performFullRefresh As Boolean = True)
        Me.suankiEylemModu = EylemModu.Yok
        Me.kaynakMasaIdForEylem = -1
        Me.lblEylemDurumu.Text = ""
        Me.lblEylemDurumu.Visible = False
        Me.btnEylemIptal.Enabled = False
        Me.btnGrubuOnayla.Enabled = False

        Me.pnlSalon.Cursor = Cursors.Default
        Me.tsOtomatikSiralama.Enabled = True
        Me.tsTasarimModu.Enabled = Not Me.tsOtomatikSiralama.Checked

        If performFullRefresh Then
            Me.IkonlariYukleDinamik()
        End If
    End Sub

    Private Sub btnEylemIptal_Click(sender As Object, e As EventArgs) Handles btnEylemIptal.Click
        Me.EylemModunuIptalEt(True)
    End Sub

    ''' <summary>
    ''' Only a table with status 0 or 2 can start a group; it becomes the main table and the
    ''' previous selection list is cleared before the mode starts.
    ''' </summary>
    Private Sub BtnMasaGrupla_Click(sender As Object, e As EventArgs) Handles BtnMasaGrupla.Click
        If Me.selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen grubu başlatmak için bir ANA MASA (Boş veya Rezerve) seçin.")
            Return
        End If

        Dim kaynakMasaId As Integer = Me.GetMasaIdFromControl(Me.selectedMasaIcon)
        Dim anaMasaAdi As String = GetMasaCaption(Me.selectedMasaIcon)

        ' A missing or non-positive id silently does nothing, so no mode is started.
        If kaynakMasaId > 0 Then

            Dim durum As Integer = yonetici.MasaDurumuHesapla(kaynakMasaId)

            Select Case durum
                Case 0, 2

                Case Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"'{anaMasaAdi}' masası 'Dolu' veya 'Bağlı' olduğu için grup başlatılamaz. Lütfen 'Boş' veya 'Rezerve' bir ana masa seçin.")
                    Return
            End Select

            Me._secilenGrupMasalari.Clear()

            Dim mesaj As String = $"GRUP OLUŞTURMA: '{anaMasaAdi}' ana masa olarak ayarlandı. Lütfen gruba eklenecek 'Boş' masaları seçin ve 'Masa Birleştir butonuna basın."

            Me.EylemModunuBaslat(EylemModu.MasaGruplaHedefSeciyor, mesaj, kaynakMasaId)
        End If
    End Sub

    Private Sub btnGrubuOnayla_Click(sender As Object, e As EventArgs) Handles btnGrubuOnayla.Click
        ' Outside the two group modes the button only resets the state and rebuilds the salon.
        If Me.suankiEylemModu <> EylemModu.MasaGruplaHedefSeciyor AndAlso Me.suankiEylemModu <> EylemModu.GrupRezervasyonHedefSeciyor Then
            Me.EylemModunuIptalEt()
            Return
        End If

        Dim anaMasaAdi As String = GetMasaCaption(FindMasaIconById(Me.kaynakMasaIdForEylem))
        Dim secilenMasaSayisi As Integer = Me._secilenGrupMasalari.Count
        Dim mesaj As String

        Select Case Me.suankiEylemModu
            Case EylemModu.MasaGruplaHedefSeciyor
                ' With no extra tables selected, confirming still calls MasaGrubuOlustur with an
                ' empty list, which the messages describe as opening a bill for the main table
                ' alone.
                If secilenMasaSayisi > 0 Then
                    mesaj = $"'{anaMasaAdi}' masasını ana masa yapıp, seçtiğiniz diğer {secilenMasaSayisi} masayı bu gruba bağlamak istediğinizden emin misiniz?"
                Else
                    mesaj = $"'{anaMasaAdi}' masası için (başka masa seçilmeden) yeni bir adisyon açmak istediğinizden emin misiniz?"
                End If

                Dim onaySonucu As DialogResult = MesajModulu.GosterOnayMesaji(mesaj, "Grup Oluşturma Onayı", MesajModulu.MesajTipi.Soru)

                If onaySonucu = DialogResult.Yes Then
                    ' On success a status-change notification is raised for the main table and
                    ' then for each added table, so every affected table gets its own
                    ' notification.
                    Dim success As Boolean = yonetici.MasaGrubuOlustur(Me.kaynakMasaIdForEylem, Me._secilenGrupMasalari)
                    If success Then
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Masa grubu başarıyla oluşturuldu ve ana adisyon açıldı.")

                        MainEventHub.Instance.OnAdisyonDurumuDegisti(Me.kaynakMasaIdForEylem)

                        For Each masaId In Me._secilenGrupMasalari
                            MainEventHub.Instance.OnAdisyonDurumuDegisti(masaId)
                        Next
                    End If

                    ' Runs after any Yes answer, whether or not the group was created; after No
                    ' the mode stays active so the user can go on choosing tables.
                    Me.EylemModunuIptalEt(performFullRefresh:=False)
                End If

            Case EylemModu.GrupRezervasyonHedefSeciyor
                ' The main table is counted with the chosen ones; three extra tables make a
                ' reservation for 4.
                Dim toplamMasaSayisi As Integer = secilenMasaSayisi + 1
                mesaj = $"'{anaMasaAdi}' dahil toplam {toplamMasaSayisi} masa için grup rezervasyonu oluşturulacak. Onaylıyor musunuz?"

                Dim onaySonucu As DialogResult = MesajModulu.GosterOnayMesaji(mesaj, "Grup Rezervasyon Onayı", MesajModulu.MesajTipi.Soru)

                If onaySonucu = DialogResult.Yes Then
                    ' A copy is used so _secilenGrupMasalari itself is not changed, and the main
                    ' table is put first, at index 0, in the list handed to the reservation form.
                    Dim gercekGrupListesi As New List(Of Integer)(Me._secilenGrupMasalari)
                    gercekGrupListesi.Insert(0, Me.kaynakMasaIdForEylem)

                    Using f As New FormMasaRezervasyon(gercekGrupListesi, anaMasaAdi)
                        If f.ShowDialog(Me) = DialogResult.OK Then
                            ' Notifications are raised only when the reservation form returns OK;
                            ' the mode ends on any Yes answer either way.
                            For Each masaId In gercekGrupListesi
                                MainEventHub.Instance.OnAdisyonDurumuDegisti(masaId)
                            Next
                        End If
                    End Using

                    Me.EylemModunuIptalEt(performFullRefresh:=False)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' May be called from a thread other than the UI thread; in that case it re-invokes itself on
    ''' the UI thread with the same id and returns, so the control updates below always run on the
    ''' UI thread.
    ''' </summary>
    Private Sub HandleAdisyonDurumuDegisti(masaId As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer)(AddressOf HandleAdisyonDurumuDegisti), masaId)
            Return
        End If

        MasaButonunuGuncelle(masaId)

        ' The info panel is refreshed only when the changed table is the one currently selected.
        If selectedMasaIcon IsNot Nothing AndAlso GetMasaIdFromControl(selectedMasaIcon) = masaId Then
            BilgiPaneliniGuncelle(masaId)
        End If
    End Sub

    ''' <summary>
    ''' Refreshes one icon without rebuilding the salon: ids of 0 or less and ids with no icon on
    ''' the panel are ignored, and only the image of the first Guna2PictureBox child is replaced,
    ''' while the name and position stay as they are.
    ''' </summary>
    Private Sub MasaButonunuGuncelle(masaId As Integer)
        If masaId <= 0 Then Return
        Dim masaIcon = FindMasaIconById(masaId)
        If masaIcon Is Nothing Then Return

        Dim yeniDurum As Integer = yonetici.MasaDurumuHesapla(masaId)

        Dim pb As Guna.UI2.WinForms.Guna2PictureBox = Nothing
        For Each ctrl As Control In masaIcon.Controls
            If TypeOf ctrl Is Guna.UI2.WinForms.Guna2PictureBox Then
                pb = DirectCast(ctrl, Guna.UI2.WinForms.Guna2PictureBox)
                Exit For
            End If
        Next

        If pb IsNot Nothing Then
            pb.Image = MasaIkonuSec(yeniDurum)
        End If
    End Sub

    ''' <summary>
    ''' Searches recursively for the control named "Masa" &amp; id; when none is found
    ''' FirstOrDefault gives Nothing and so does the function.
    ''' </summary>
    Private Function FindMasaButtonById(masaId As Integer) As Guna.UI2.WinForms.Guna2Button
        Dim controlName As String = "Masa" & masaId.ToString()
        Dim foundControls = pnlSalon.Controls.Find(controlName, True)
        Return DirectCast(foundControls.FirstOrDefault(), Guna.UI2.WinForms.Guna2Button)
    End Function

    ''' <summary>
    ''' Styles a table button by status: 0 green, 1 red, 2 blue, each with its resource image, and
    ''' any other value gets a silver border and no image.
    ''' </summary>
    Private Sub MasaDurumunaGoreButonuAyarla(buton As Guna.UI2.WinForms.Guna2Button, durum As Integer)
        Dim arkaPlanResmi As Image = Nothing

        Select Case durum
            Case 0
                arkaPlanResmi = GetResImage("masabos")

                buton.FillColor = Color.White
                buton.BorderColor = Color.FromArgb(46, 204, 113)
                buton.ForeColor = Color.FromArgb(27, 79, 8)
            Case 1
                arkaPlanResmi = GetResImage("masadolu")

                buton.FillColor = Color.White
                buton.BorderColor = Color.FromArgb(231, 76, 60)
                buton.ForeColor = Color.FromArgb(100, 30, 22)
            Case 2
                arkaPlanResmi = GetResImage("masarezerved")

                buton.FillColor = Color.White
                buton.BorderColor = Color.FromArgb(52, 152, 219)
                buton.ForeColor = Color.FromArgb(13, 60, 97)
            Case Else
                arkaPlanResmi = Nothing
                buton.FillColor = Color.White
                buton.BorderColor = Color.Silver
                buton.ForeColor = Color.Black
        End Select

        buton.Image = arkaPlanResmi

        ' With an image, the text is pushed 22 pixels down and the image 8 up so the caption sits
        ' under the picture; without one, both offsets go back to zero so the text is centred.
        If arkaPlanResmi Is Nothing Then
            buton.TextOffset = New Point(0, 0)
            buton.ImageOffset = New Point(0, 0)
        Else
            buton.TextOffset = New Point(0, 22)
            buton.ImageOffset = New Point(0, -8)
        End If
    End Sub

    ''' <summary>
    ''' Only the left button starts a drag; e.Location is the grab point inside the button, which
    ''' MouseMove subtracts to keep that point under the cursor.
    ''' </summary>
    Private Sub MasaButon_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            isDragging = True
            draggedButton = DirectCast(sender, Guna.UI2.WinForms.Guna2Button)
            dragStartPoint = e.Location
            mouseMovedDuringDrag = False
        End If
    End Sub

    ''' <summary>
    ''' Same positioning as the icon drag but without any overlap check; for example, in a panel 800
    ''' wide a button 120 wide at X 750 is pulled back to 680, and negative values become 0.
    ''' </summary>
    Private Sub MasaButon_MouseMove(sender As Object, e As MouseEventArgs)
        If isDragging Then
            mouseMovedDuringDrag = True

            Dim currentPoint As Point = Me.pnlSalon.PointToClient(Control.MousePosition)
            Dim newX As Integer = currentPoint.X - dragStartPoint.X
            Dim newY As Integer = currentPoint.Y - dragStartPoint.Y

            newX = Math.Max(0, newX)
            newY = Math.Max(0, newY)

            If newX + draggedButton.Width > Me.pnlSalon.ClientSize.Width Then
                newX = Me.pnlSalon.ClientSize.Width - draggedButton.Width
            End If
            If newY + draggedButton.Height > Me.pnlSalon.ClientSize.Height Then
                newY = Me.pnlSalon.ClientSize.Height - draggedButton.Height
            End If

            draggedButton.Location = New Point(newX, newY)
        End If
    End Sub

    ''' <summary>
    ''' The button's Tag holds the table id, and the position is saved on every left-button release,
    ''' even when the button did not move.
    ''' </summary>
    Private Sub MasaButon_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            isDragging = False
            If draggedButton Is Nothing Then Return

            Dim id As Integer = CInt(draggedButton.Tag)
            Dim x As Integer = draggedButton.Location.X
            Dim y As Integer = draggedButton.Location.Y

            yonetici.MasaKonumGuncelle(id, x, y)

            draggedButton = Nothing
        End If
    End Sub

    Private Sub btnMasaEkle_Click(sender As Object, e As EventArgs) Handles btnMasaEkle.Click
        Dim masaAdi As String = txtMasaAdi.Text.Trim()

        If String.IsNullOrWhiteSpace(masaAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen bir masa adı girin.")
            Return
        End If

        ' The second argument is the id of the table being checked; -1 is passed because the new
        ' table has no id yet, while the rename path passes the table's own id.
        If yonetici.MasaAdiVarMi(masaAdi, -1) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"'{masaAdi}' adında bir masa zaten mevcut. Lütfen farklı bir isim girin.")
            Return
        End If

        ' Asks for a free spot of the same 100x135 size that IkonlariYukleDinamik gives every
        ' icon.
        Dim konum As Point = BulMusaitKonum(100, 135)

        Dim yeniMasaId As Integer = yonetici.MasaEkle(masaAdi, konum.X, konum.Y)

        ' Any id of -1 or more counts as success, after which the salon is rebuilt so the new
        ' table appears.
        If yeniMasaId > -1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, $"'{masaAdi}' adında yeni bir masa eklendi.")
            Me.IkonlariYukleDinamik()

            txtMasaAdi.Clear()
        End If
    End Sub

    Private Sub btnMasaSil_Click(sender As Object, e As EventArgs) Handles btnMasaSil.Click
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen silmek için önce bir masa seçin.")
            Return
        End If

        Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        If masaId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Seçilen masa geçersiz görünüyor.")
            Return
        End If

        Dim durum As Integer = yonetici.MasaDurumuHesapla(masaId)
        ' Only status 1 and 2 block deletion; status 0 and any other value go on to the
        ' confirmation step.
        If durum = 1 OrElse durum = 2 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Dolu veya rezerve durumdaki masalar silinemez. Lütfen önce masanın hesabını kapatın veya rezervasyonunu iptal edin.")
            Return
        End If

        Dim masaAdi As String = GetMasaCaption(selectedMasaIcon)
        If String.IsNullOrWhiteSpace(masaAdi) Then masaAdi = "Seçili Masa"

        Dim onay As DialogResult = MesajModulu.GosterOnayMesaji($"'{masaAdi}' masasını kalıcı olarak silmek istediğinizden emin misiniz?", "Masa Silme Onayı", MesajModulu.MesajTipi.Uyari)

        If onay = DialogResult.Yes Then

            If yonetici.MasaSil(masaId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, $"'{masaAdi}' masası başarıyla silindi.")

                txtMasaAdi.Clear()
                ' The selection is cleared before the rebuild so IkonlariYukleDinamik sees no
                ' selected id and does not set the reserve button for the deleted table; the info
                ' panel is then reset with -1.
                selectedMasaIcon = Nothing

                Me.IkonlariYukleDinamik()
                Me.BilgiPaneliniGuncelle(-1)
            End If
        End If
    End Sub

    Private Sub btnAdGuncelle_Click(sender As Object, e As EventArgs) Handles btnAdGuncelle.Click
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen adını değiştirmek için önce bir masa seçin.")
            Return
        End If

        Dim yeniAd As String = txtMasaAdi.Text.Trim()
        If String.IsNullOrWhiteSpace(yeniAd) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Masa adı boş olamaz.")
            Return
        End If

        Dim masaId As Integer = GetMasaIdFromControl(selectedMasaIcon)
        If masaId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Seçilen masa geçersiz görünüyor.")
            Return
        End If

        ' Passing the table's own id lets the check ignore this table's current name.
        If yonetici.MasaAdiVarMi(yeniAd, masaId) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"'{yeniAd}' adında başka bir masa zaten mevcut. Lütfen farklı bir isim girin.")
            Return
        End If

        If yonetici.MasaAdiGuncelle(masaId, yeniAd) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Masa adı başarıyla güncellendi.")

            ' Only the caption of the existing icon is changed; the salon is not rebuilt.
            Dim updatedIcon = FindMasaIconById(masaId)

            SetMasaCaption(updatedIcon, yeniAd)
        End If
    End Sub

    ''' <summary>
    ''' Click also fires when a drag ends, so a click after movement is swallowed once and the flag
    ''' is reset for the next real click.
    ''' </summary>
    Private Sub MasaButon_Click(sender As Object, e As EventArgs)

        If mouseMovedDuringDrag Then
            mouseMovedDuringDrag = False
            Return
        End If

        Dim clickedButton = TryCast(sender, Guna.UI2.WinForms.Guna2Button)
        If clickedButton IsNot Nothing Then
            ' The previously selected button gets its status styling back from the Durum column of
            ' MasaDetayGetir; if that row is missing, its gold border stays.
            If selectedMasaButton IsNot Nothing Then
                Dim oldMasaId As Integer = CInt(selectedMasaButton.Tag)

                Dim row As DataRow = yonetici.MasaDetayGetir(oldMasaId)
                If row IsNot Nothing Then
                    Dim durum As Integer = CInt(row("Durum"))
                    MasaDurumunaGoreButonuAyarla(selectedMasaButton, durum)
                    selectedMasaButton.BorderThickness = 0
                End If
            End If

            selectedMasaButton = clickedButton

            selectedMasaButton.BorderThickness = 3
            selectedMasaButton.BorderColor = Color.Gold

            Me.txtMasaAdi.Text = selectedMasaButton.Text
        End If
    End Sub

    ''' <summary>
    ''' Like the icon double-click, but the id comes straight from the button's Tag; after the bill
    ''' form closes only that table is refreshed.
    ''' </summary>
    Private Sub MasaButon_DoubleClick(sender As Object, e As EventArgs)
        Dim clickedButton = TryCast(sender, Guna.UI2.WinForms.Guna2Button)
        If clickedButton IsNot Nothing Then

            Dim masaId As Integer = CInt(clickedButton.Tag)

            If masaId > 0 Then

                Using detayFormu = New FormAdisyon(masaId)
                    detayFormu.ShowDialog(Me)
                End Using

                Me.MasaButonunuGuncelle(masaId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The action depends on the selected table's status: 2 edits the existing reservation, 0
    ''' offers a single or group reservation, and any other status only shows a warning.
    ''' </summary>
    Private Sub btnRezerveEt_Click(sender As Object, e As EventArgs) Handles btnRezerveEt.Click
        If selectedMasaIcon Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen işlem yapmak için önce bir masa seçin.")
            Return
        End If

        Dim ilkMasaId As Integer = Me.GetMasaIdFromControl(selectedMasaIcon)
        Dim ilkMasaAdi As String = Me.GetMasaCaption(selectedMasaIcon)

        If ilkMasaId > 0 Then
            Dim masaDurumu As Integer = yonetici.MasaDurumuHesapla(ilkMasaId)

            If masaDurumu = 2 Then

                ' Editing needs the current or next active reservation's MasaRezId; without one an
                ' error is shown and nothing opens.
                Dim aktifRezervasyon As DataRow = yonetici.GelecekAktifRezervasyonGetir(ilkMasaId)

                If aktifRezervasyon IsNot Nothing Then
                    Dim rezId As Integer = CInt(aktifRezervasyon("MasaRezId"))

                    Using f As New FormMasaRezervasyon(ilkMasaId, ilkMasaAdi, rezId)
                        If f.ShowDialog(Me) = DialogResult.OK Then
                            Me.MasaButonunuGuncelle(ilkMasaId)
                            Me.BilgiPaneliniGuncelle(ilkMasaId)
                        End If
                    End Using
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Bu masaya ait aktif veya gelecek bir rezervasyon detayı bulunamadı.")
                    Return
                End If

            ElseIf masaDurumu = 0 Then

                Dim dialogSonuc As DialogResult = MesajModulu.GosterOnayMesaji(
                    $"'{ilkMasaAdi}' için tek bir rezervasyon mu yapılacak, yoksa bu masayı içeren bir 'Grup Rezervasyonu' mu başlatılacak?" & vbCrLf & vbCrLf &
                    "Evet = Grup Rezervasyonu Başlat" & vbCrLf &
                    "Hayır = Sadece Bu Masa İçin",
                    "Rezervasyon Tipi Seçimi",
                    MesajModulu.MesajTipi.Soru
                )

                ' Yes starts the group reservation mode, No opens the single-table form, and any
                ' other dialog result does nothing.
                If dialogSonuc = DialogResult.Yes Then

                    Me._secilenGrupMasalari.Clear()

                    Dim mesaj As String = $"GRUP REZERVASYONU: '{ilkMasaAdi}' ana masa olarak ayarlandı. Lütfen gruba eklenecek 'Boş' masaları seçin ve 'Grubu Onayla' butonuna basın."
                    Me.EylemModunuBaslat(EylemModu.GrupRezervasyonHedefSeciyor, mesaj, ilkMasaId)

                ElseIf dialogSonuc = DialogResult.No Then

                    ' Only an OK result refreshes the table's icon and the info panel.
                    Using f As New FormMasaRezervasyon(ilkMasaId, ilkMasaAdi)
                        If f.ShowDialog(Me) = DialogResult.OK Then
                            Me.MasaButonunuGuncelle(ilkMasaId)
                            Me.BilgiPaneliniGuncelle(ilkMasaId)
                        End If
                    End Using
                End If

            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece 'Boş' veya 'Rezerve' masalar için rezervasyon işlemi yapılabilir.")
            End If
        End If
    End Sub

End Class
