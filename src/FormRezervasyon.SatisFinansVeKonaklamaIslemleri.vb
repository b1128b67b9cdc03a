' Runs the booking folio's day-to-day actions: it shows the customer's stay history, computes the
' financial summary with the chosen discount, and builds the sales grid with delete, plus and
' minus buttons. It also handles check-in, check-out (early or with a balance check), cleaning
' completion and PDF report previews. Every action works on the form's shared fields (_rezId,
' _musteriId, _odaId, _odaNo, _odaAdi, _musteriAdi). After a stored change, the form refreshes
' itself through VerileriYukle. Check-in, check-out and cleaning also notify MainEventHub.Instance
' so other screens can react.
Imports System.Globalization

Partial Public Class FormRezervasyon
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the status box from scratch and writes one of three messages: no customer,
    ''' returning customer with a count, or first-time customer. An id of 0 or below skips the
    ''' database lookup entirely.
    ''' </summary>
    Private Sub MusteriDurumunuKontrolEt(musteriId As Integer)
        rtbMusteriDurum.Clear()

        If musteriId <= 0 Then
            rtbMusteriDurum.AppendText("Müşteri seçilmedi." & vbCrLf)
            rtbMusteriDurum.SelectionColor = Color.Gray
        Else
            Try
                ' A count above zero counts as a returning customer. For example, 3 gives "✅ Daha
                ' önce konakladı." followed by "📊 Toplam konaklama sayısı: 3".
                Dim konaklamaSayisi As Integer = MusteriYoneticisi.GetirMusteriGecmisKonaklamaSayisi(musteriId)
                If konaklamaSayisi > 0 Then

                    ' SelectionColor is set just before each AppendText so that the text appended
                    ' next takes that colour.
                    rtbMusteriDurum.SelectionColor = Color.WhiteSmoke
                    rtbMusteriDurum.AppendText("✅ Daha önce konakladı." & vbCrLf & vbCrLf)

                    rtbMusteriDurum.SelectionColor = Color.WhiteSmoke
                    rtbMusteriDurum.AppendText($"📊 Toplam konaklama sayısı: {konaklamaSayisi}")
                Else

                    rtbMusteriDurum.SelectionColor = Color.WhiteSmoke
                    rtbMusteriDurum.AppendText("🆕 Yeni müşteri (ilk kez geliyor).")
                End If
            Catch ex As Exception
                rtbMusteriDurum.SelectionColor = Color.Red
                rtbMusteriDurum.AppendText("Hata: " & ex.Message)
            End Try
        End If

        ' Selecting everything applies the left alignment to the whole content. DeselectAll then
        ' clears the selection so no text stays highlighted.
        rtbMusteriDurum.SelectAll()
        rtbMusteriDurum.SelectionAlignment = HorizontalAlignment.Left
        rtbMusteriDurum.DeselectAll()
    End Sub

    ''' <summary>
    ''' Moving focus to LblBaslik whenever the status box gets focus keeps the caret out of this
    ''' display-only box.
    ''' </summary>
    Private Sub rtbMusteriDurum_GotFocus(sender As Object, e As EventArgs) Handles rtbMusteriDurum.GotFocus
        LblBaslik.Focus()
    End Sub

    ''' <summary>
    ''' Fetches the booking details fresh on each call and applies the current discount choice. It
    ''' lets RezervasyonFinansalOzetleyici fill the five total labels, then recolours the grand
    ''' total for refunds. If no details are found, nothing on screen changes.
    ''' </summary>
    Private Sub GuncelleFinansalOzeti()
        Dim raporlayici As New RaporlamaYoneticisi()
        Dim rezDetaylari As RezervasyonBilgisi = raporlayici.GetirRezervasyonDetaylari(_rezId)

        If rezDetaylari IsNot Nothing Then
            ' The rate is put on the details object before the summarizer is built, so the totals
            ' computed next reflect the rate selected in CmbIndirim.
            rezDetaylari.IndirimOrani = SecilenIndirimOrani()

            Dim ozetleyici As New RezervasyonFinansalOzetleyici(
            rezDetaylari,
            lblToplamOdaUcreti,
            lblKapora,
            lblToplamSatis,
            lblToplamIndirim,
            lblGenelToplam
        )
            ' GuncelleUI writes the labels first. The block below runs afterwards so that, for a
            ' negative balance, it can replace lblGenelToplam's text.
            ozetleyici.GuncelleUI()

            ' Göstergeç / UI Arka Plan Renklendirmesi
            If rezDetaylari.GenelBakiye < 0 Then
                Dim iade As Decimal = Math.Abs(rezDetaylari.GenelBakiye)
                lblGenelToplam.Text = $"İADE: {iade.ToString("C2", TrCulture)}"
                lblGenelToplam.ForeColor = Color.Red
                pnlGenelToplam.BackColor = Color.MistyRose
            Else
                lblGenelToplam.ForeColor = Color.Black
                pnlGenelToplam.BackColor = Color.Transparent
            End If

            ' Hizala is called only after all label texts have their final values.
            Hizala()

        End If
    End Sub

    ''' <summary>
    ''' Turns the selected text into a fraction. For example, "10%" becomes "10" after stripping the
    ''' sign and then 0.1. No selection or unparsable text gives 0, meaning no discount.
    ''' Double.TryParse here uses the current culture.
    ''' </summary>
    Private Function SecilenIndirimOrani() As Double
        If CmbIndirim.SelectedItem Is Nothing Then Return 0

        Dim deger As Double
        Dim textOrani = CmbIndirim.SelectedItem.ToString().Replace("%", "").Trim()

        If Double.TryParse(textOrani, deger) Then
            Return (deger / 100)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Fills four of the financial labels through UIYardimcisi, without the discount selection or
    ''' the refund colouring that GuncelleFinansalOzeti applies.
    ''' </summary>
    Private Sub FinansalOzetiHesapla()
        UIYardimcisi.GuncelleFinansEtiketleri(_rezId, lblToplamOdaUcreti, lblKapora, lblToplamSatis, lblGenelToplam)
        Hizala()
    End Sub

    ''' <summary>
    ''' Rebuilds the sales grid columns and rebinds them to the booking's sales. Both grid handlers
    ''' are detached first so that clearing and rebinding cannot run quantity updates or reloads
    ''' part-way through the rebuild; they are attached again at the end.
    ''' </summary>
    Private Sub Satis_Gridini_Doldur()

        RemoveHandler dgvSatislar.CellValueChanged, AddressOf DgvSatislar_CellValueChanged
        RemoveHandler dgvSatislar.CellContentClick, AddressOf DgvSatislar_CellContentClick

        ' Unbinding before Columns.Clear lets the columns be removed and recreated against a fresh
        ' DataTable.
        dgvSatislar.DataSource = Nothing
        dgvSatislar.Columns.Clear()

        Dim satisListesi As DataTable = SatisYoneticisi.GetirSatislarDataTable(_rezId)


        ' With generation off, only the columns declared below appear. They are tied to the table
        ' through DataPropertyName ("Resim", "Ürün Adı", "Birim Fiyat", "Adet", "Toplam Tutar",
        ' "SatisId").
        dgvSatislar.AutoGenerateColumns = False


        ' Delete button column. UseColumnTextForButtonValue shows the same icon text on every row,
        ' and the click handler recognises it by the Name "Sil".
        Dim silButonu As New DataGridViewButtonColumn With {
        .Name = "Sil",
        .HeaderText = "Sil",
        .Text = "🗑️",
        .UseColumnTextForButtonValue = True,
        .Width = 40,
        .AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
        .FlatStyle = FlatStyle.Flat
    }

        silButonu.DefaultCellStyle.Padding = New Padding(2) ' İçeriden biraz boşluk
        dgvSatislar.Columns.Add(silButonu)
        dgvSatislar.Columns.Add(New DataGridViewImageColumn With {
            .DataPropertyName = "Resim",
            .HeaderText = "Ürün",
            .Width = 60,
            .ImageLayout = DataGridViewImageCellLayout.Zoom,
            .ReadOnly = True
        })

        ' The Name "UrunAdiColumn" is what the click handler reads to put the product name into
        ' its confirmation messages.
        dgvSatislar.Columns.Add(New DataGridViewTextBoxColumn With {
            .Name = "UrunAdiColumn",
            .DataPropertyName = "Ürün Adı",
            .HeaderText = "Ürün Adı",
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
            .ReadOnly = True
        })

        ' The "c2" format shows the unit price as currency with two decimals in the current
        ' culture.
        dgvSatislar.Columns.Add(New DataGridViewTextBoxColumn With {
            .DataPropertyName = "Birim Fiyat",
            .HeaderText = "Fiyat",
            .DefaultCellStyle = New DataGridViewCellStyle With {.Format = "c2"},
            .ReadOnly = True
        })

        ' Minus icon column with no DataPropertyName, so every row shows the same image. The click
        ' handler matches it by the Name "AzaltColumn".
        Dim azaltColumn As New DataGridViewImageColumn With {
            .Name = "AzaltColumn",
            .HeaderText = "",
            .Image = My.Resources.IconEksi,
            .ImageLayout = DataGridViewImageCellLayout.Zoom,
            .Width = 30,
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        }
        dgvSatislar.Columns.Add(azaltColumn)

        ' Adet (TextBox)
        dgvSatislar.Columns.Add(New DataGridViewTextBoxColumn With {
    .DataPropertyName = "Adet",
    .HeaderText = "Adet",
    .Name = "AdetColumn",
    .Width = 40,
    .AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
    .DefaultCellStyle = New DataGridViewCellStyle() With {.Alignment = DataGridViewContentAlignment.MiddleCenter},
    .ReadOnly = True
})

        ' The plus column follows the "AdetColumn" quantity column, so each row reads minus,
        ' quantity, plus. Both button handlers read the current quantity from "AdetColumn".
        Dim artirColumn As New DataGridViewImageColumn With {
            .Name = "ArtirColumn",
            .HeaderText = "",
            .Image = My.Resources.IconArti,
            .ImageLayout = DataGridViewImageCellLayout.Zoom,
            .Width = 30,
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        }
        dgvSatislar.Columns.Add(artirColumn)


        dgvSatislar.Columns.Add(New DataGridViewTextBoxColumn With {
            .DataPropertyName = "Toplam Tutar",
            .HeaderText = "Toplam",
            .DefaultCellStyle = New DataGridViewCellStyle With {.Format = "c2"},
            .ReadOnly = True
        })


        ' Hidden column that carries each sale's key. Both handlers read it by the name "SatisId"
        ' to know which sale to update.
        dgvSatislar.Columns.Add(New DataGridViewTextBoxColumn With {
            .DataPropertyName = "SatisId",
            .Name = "SatisId",
            .Visible = False
        })


        ' Binding happens only after every column exists, so each DataPropertyName finds its table
        ' column at bind time.
        dgvSatislar.DataSource = satisListesi

        ' Handlers are attached again only now, so changes made while filling the grid do not
        ' reach them.
        AddHandler dgvSatislar.CellValueChanged, AddressOf DgvSatislar_CellValueChanged
        AddHandler dgvSatislar.CellContentClick, AddressOf DgvSatislar_CellContentClick


    End Sub

    ''' <summary>
    ''' Recomputing needs a booking. Before one exists (_rezId of 0 or below), a discount change is
    ''' ignored.
    ''' </summary>
    Private Sub CmbIndirim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIndirim.SelectedIndexChanged
        If _rezId > 0 Then GuncelleFinansalOzeti()
    End Sub

    ''' <summary>
    ''' A sale needs both a customer and a booking. While the modal sales dialog is open, its
    ''' SatislarGuncellendi event triggers VerileriYukle, so this folio refreshes live. The handler
    ''' is removed before the dialog is disposed.
    ''' </summary>
    Private Sub btnSatisYap_Click(sender As Object, e As EventArgs) Handles btnSatisYap.Click
        If _musteriId <= 0 OrElse _rezId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Satış yapılacak geçerli bir müşteri veya rezervasyon bulunamadı.")
            Return
        End If

        Using satisForm As New FormUrunSatis(_musteriId, _rezId, _odaAdi)
            AddHandler satisForm.SatislarGuncellendi, AddressOf VerileriYukle
            satisForm.ShowDialog(Me)
            RemoveHandler satisForm.SatislarGuncellendi, AddressOf VerileriYukle
        End Using
    End Sub

    ''' <summary>
    ''' Opens the booking dialog prefilled from this form's fields, with today's date as the start.
    ''' OK refreshes or adopts a newly created booking, and Abort closes this folio too.
    ''' </summary>
    Private Sub Ac_FormRezervasyonEkle()
        Using rezForm As New FormRezervasyonEkle()
            rezForm.RezId = _rezId
            rezForm.OdaId = _odaId
            rezForm.SecilenOdaNumarasi = _odaNo
            rezForm.SecilenOdaAdi = _odaAdi
            rezForm.BaslangicTarihi = Date.Today
            rezForm.SecilenMusteriAdi = _musteriAdi

            Dim sonuc As DialogResult = rezForm.ShowDialog(Me)
            If sonuc = DialogResult.OK Then

                ' This is decided before _rezId can be overwritten. For example, _rezId 0 and a
                ' dialog that returns 57 gives a new booking: _rezId becomes 57 and the form is
                ' set up again. If the dialog still returns 0, only VerileriYukle runs.
                Dim yeniRezervasyonOluşturuldu As Boolean = (_rezId <= 0)
                If yeniRezervasyonOluşturuldu Then _rezId = rezForm.RezId

                If yeniRezervasyonOluşturuldu AndAlso _rezId > 0 Then
                    ' The initial room state is assigned before InitializeFormState runs, so the
                    ' setup sees the folio as waiting for check-in.
                    _initialOdaDurumu = Form1.OdaDurumu.GirisBekleniyor
                    ' The folio now has a booking, so it is set up as one opened on a booking: edit
                    ' mode, its buttons, the discount rates (0% selected), its data and quick products.
                    InitializeFormState()
                Else
                    VerileriYukle()
                End If

            ElseIf sonuc = DialogResult.Abort Then
                Me.Close()
            End If
        End Using
    End Sub

    Private Sub btnRezEkle_Click(sender As Object, e As EventArgs) Handles btnRezEkle.Click
        Ac_FormRezervasyonEkle()
    End Sub


    ''' <summary>
    ''' CheckInYap returns a pair: Item1 reports success and Item2 holds the message shown either
    ''' way. On success, the data, the stay status line and other listeners are all refreshed for
    ''' this booking.
    ''' </summary>
    Private Sub btnCheckIn_Click(sender As Object, e As EventArgs) Handles btnCheckIn.Click
        Dim yonetici As New RezervasyonYoneticisi()
        Dim sonuc = yonetici.CheckInYap(_rezId)
        If sonuc.Item1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, sonuc.Item2)
            VerileriYukle()
            GuncelleKonaklamaDurumCizgisini()
            MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(_rezId)
        Else
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2)
        End If
    End Sub

    ''' <summary>
    ''' Two check-out paths depend on the planned exit date: an early exit that also moves the date,
    ''' or a normal close after a balance confirmation.
    ''' </summary>
    Private Sub btnCheckOut_Click(sender As Object, e As EventArgs) Handles btnCheckOut.Click

        If _rezId <= 0 Then Return

        Dim raporlayici As New RaporlamaYoneticisi()
        Dim rezDetaylari As RezervasyonBilgisi = raporlayici.GetirRezervasyonDetaylari(_rezId)

        If rezDetaylari Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon bilgileri bulunamadı.")
            Return
        End If

        Dim yonetici As New RezervasyonYoneticisi()

        ' Only the date parts are compared. For example, a planned exit of the 20th with today the
        ' 17th takes the early path and closes with today's date. An exit of today or earlier goes
        ' to the balance path.
        If rezDetaylari.CikisTarihi.Date > Date.Today Then
            Dim uyariMesaji As String = $"Bu rezervasyonun planlanan çıkış tarihi {rezDetaylari.CikisTarihi:dd MMMM yyyy}." & vbCrLf & vbCrLf &
                                    $"Çıkış tarihini bugünün tarihi ({Date.Today:dd MMMM yyyy}) olarak güncelleyip hesabı kapatmak istiyor musunuz?"

            If MesajModulu.GosterOnayMesaji(uyariMesaji, "Erken Çıkış Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
                If yonetici.ErkenCikisYapVeKapat(_rezId, Date.Today) Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Rezervasyon, çıkış tarihi güncellenerek kapatıldı.")
                    MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(_rezId)
                    Me.Close()
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Erken çıkış işlemi sırasında bir hata oluştu.")
                End If
            End If
        Else
            ' The balance sign chooses the message. For example, -150 asks to refund 150, 200 asks
            ' to collect 200, and 0 reports the account as settled.
            Dim kalanBakiye As Double = rezDetaylari.GenelBakiye
            Dim mesaj As String = ""

            If kalanBakiye < 0 Then
                Dim para As Decimal = Math.Abs(kalanBakiye)
                mesaj = "⚠️ DİKKAT: PARA İADESİ GEREKİYOR!" & vbCrLf &
                    $"Müşterinin içeride fazladan ödemesi (veya kaporası) bulunmaktadır." & vbCrLf & vbCrLf &
                    $"Müşteriye İADE Edilecek Tutar: {para.ToString("C2", TrCulture)}" & vbCrLf & vbCrLf &
                    "Ödemeyi iade edip hesabı kapatmayı onaylıyor musunuz?"
            ElseIf kalanBakiye > 0 Then
                mesaj = "Hesabı kapatmak üzeresiniz." & vbCrLf & vbCrLf &
                    $"Müşteriden TAHSİL Edilecek Tutar: {kalanBakiye.ToString("C2", TrCulture)}" & vbCrLf & vbCrLf &
                    "İşlemi onaylıyor musunuz?"
            Else
                mesaj = "Hesap bakiyesi ödenmiş görünüyor (0.00 TL)." & vbCrLf & vbCrLf &
                    "Çıkış işlemini onaylıyor musunuz?"
            End If


            ' The booking is closed only after the user answers Yes. After a successful close,
            ' listeners are notified before the form closes.
            If MesajModulu.GosterOnayMesaji(mesaj, "Rezervasyonu Kapatma Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
                If yonetici.Kapat(_rezId) Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Rezervasyon başarıyla kapatıldı.")
                    MainEventHub.Instance.OnRezervasyonIslemiTamamlandi(_rezId)
                    Me.Close()
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon kapatılırken bir hata oluştu.")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets a room be marked clean only when RezervasyonKurallari allows it. On refusal, the
    ''' warning shown is whatever text hataMesaji holds after the check.
    ''' </summary>
    Private Sub btnTemizlik_Click(sender As Object, e As EventArgs) Handles btnTemizlik.Click
        If _rezId <= 0 Then Return


        Dim hataMesaji As String = ""
        If Not RezervasyonKurallari.TemizlenebilirMi(_rezId, hataMesaji) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, hataMesaji)
            Return
        End If

        If MesajModulu.GosterOnayMesaji("Odanın temizlendiğini ve tekrar satışa hazır olduğunu onaylıyor musunuz?", "Temizlik Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
            Dim yonetici As New RezervasyonYoneticisi()
            If yonetici.TemizlikTamamlandi(_rezId) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Oda durumu 'Boş' olarak güncellendi.")
                ' EventHub'ı tetikle
                MainEventHub.Instance.OnOdaDurumuDegisti(New List(Of Integer) From {_odaId})
                Me.Close()
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "İşlem sırasında bir hata oluştu veya oda bu durumda değil.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' All four report buttons share one pattern. The generator returns (success, message,
    ''' document), a preview opens only when it succeeded and returned a document, otherwise the
    ''' message is shown as a warning. Exceptions are caught and shown as errors.
    ''' </summary>
    Private Sub BtnRapor_Click(sender As Object, e As EventArgs) Handles BtnRapor.Click
        Try
            Dim raporOlusturucu As New RezervasyonRaporuOlusturucu()

            Dim sonuc = raporOlusturucu.KonaklayanListesiOlustur_Hafiza(_rezId, _odaNo, _odaAdi)

            If sonuc.Item1 AndAlso sonuc.Item3 IsNot Nothing Then
                Using f As New FormPdfOnizleme(sonuc.Item3)
                    f.ShowDialog(Me)
                End Using
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rapor oluşturulurken beklenmedik bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sales breakdown for this booking, titled with the customer name and room.
    ''' </summary>
    Private Sub btnMusteriSatisRaporu_Click(sender As Object, e As EventArgs) Handles btnMusteriSatisRaporu.Click
        Try
            Dim raporOlusturucu As New RezervasyonRaporuOlusturucu()


            Dim sonuc = raporOlusturucu.MusteriSatisDokumuOlustur_Hafiza(_rezId, _musteriAdi, _odaNo, _odaAdi)

            If sonuc.Item1 AndAlso sonuc.Item3 IsNot Nothing Then
                Using f As New FormPdfOnizleme(sonuc.Item3)
                    f.ShowDialog(Me)
                End Using
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Satış raporu oluşturulurken beklenmedik bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Account statement for the current stay of this booking and room.
    ''' </summary>
    Private Sub btnAktifKonaklamaRaporu_Click(sender As Object, e As EventArgs) Handles btnAktifKonaklamaRaporu.Click
        Try
            Dim raporOlusturucu As New RezervasyonRaporuOlusturucu()


            Dim sonuc = raporOlusturucu.AktifKonaklamaDokumuOlustur_Hafiza(_rezId, _odaNo, _odaAdi)

            If sonuc.Item1 AndAlso sonuc.Item3 IsNot Nothing Then
                Using f As New FormPdfOnizleme(sonuc.Item3)
                    f.ShowDialog(Me)
                End Using
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hesap dökümü oluşturulurken beklenmedik bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Spans the customer rather than this booking, so only _musteriId is passed.
    ''' </summary>
    Private Sub btnGenelMusteriRaporu_Click(sender As Object, e As EventArgs) Handles btnGenelMusteriRaporu.Click
        Try
            Dim raporOlusturucu As New RezervasyonRaporuOlusturucu()

            Dim sonuc = raporOlusturucu.GenelMusteriRaporuOlustur_Hafiza(_musteriId)

            If sonuc.Item1 AndAlso sonuc.Item3 IsNot Nothing Then
                Using f As New FormPdfOnizleme(sonuc.Item3)
                    f.ShowDialog(Me)
                End Using
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Genel harcama raporu oluşturulurken beklenmedik bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Central quantity update used by the grid buttons; a new quantity of 0 is how the delete
    ''' paths remove a sale. An id of 0 or below is ignored. A successful update reloads everything
    ''' through VerileriYukle, which also refreshes the grid and totals.
    ''' </summary>
    Private Sub GuncelleSatisAdedi(satisId As Integer, yeniAdet As Integer)
        If satisId <= 0 Then Return

        Dim yonetici As New SatisYoneticisi()
        Try

            If yonetici.GuncelleAdet(satisId, yeniAdet) Then
                VerileriYukle()

            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adet güncellenirken bir hata oluştu.")
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adet güncelleme hatası: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Header clicks have RowIndex -1 and are ignored. The sale id and product name are read up
    ''' front, then the clicked column's Name picks the action: delete, plus or minus.
    ''' </summary>
    Private Sub DgvSatislar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Return

        Dim colName As String = dgvSatislar.Columns(e.ColumnIndex).Name
        Dim row As DataGridViewRow = dgvSatislar.Rows(e.RowIndex)
        Dim satisId As Integer = Convert.ToInt32(row.Cells("SatisId").Value)

        Dim urunAdi As String = row.Cells("UrunAdiColumn").Value.ToString()

        If colName = "Sil" Then

            If MesajModulu.GosterOnayMesaji($"'{urunAdi}' ürününü satış listesinden kaldırmak istediğinize emin misiniz?", "Satış Silme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
                GuncelleSatisAdedi(satisId, 0)
            End If

        ElseIf colName = "ArtirColumn" Then

            ' Plus raises the stored quantity by one; for example, 2 becomes 3.
            Dim mevcutAdet As Integer = Convert.ToInt32(row.Cells("AdetColumn").Value)
            GuncelleSatisAdedi(satisId, mevcutAdet + 1)

        ElseIf colName = "AzaltColumn" Then

            Dim mevcutAdet As Integer = Convert.ToInt32(row.Cells("AdetColumn").Value)
            ' Minus lowers the quantity while it is above 1; for example, 3 becomes 2. At 1, it
            ' asks for confirmation instead, and Yes sets the quantity to 0 to remove the sale.
            If mevcutAdet > 1 Then
                GuncelleSatisAdedi(satisId, mevcutAdet - 1)
            Else
                If MesajModulu.GosterOnayMesaji($"'{urunAdi}' ürününü (son adet) satış listesinden kaldırmak istediğinize emin misiniz?", "Satış Silme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then
                    GuncelleSatisAdedi(satisId, 0)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reacts only to the column bound to "Adet", matched by DataPropertyName. It calls
    ''' GuncelleAdet directly instead of going through GuncelleSatisAdedi.
    ''' </summary>
    Private Sub DgvSatislar_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Return

        Dim colName As String = dgvSatislar.Columns(e.ColumnIndex).DataPropertyName

        If colName = "Adet" Then
            Dim satisId As Integer = Convert.ToInt32(dgvSatislar.Rows(e.RowIndex).Cells("SatisId").Value)
            Dim yeniAdet As Integer
            ' The null-conditional gives Nothing for an empty cell. TryParse then fails and the
            ' grid is reloaded, which restores the stored quantity.
            Dim cellVal = dgvSatislar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value?.ToString()


            ' Sayıya çevirmeyi dene
            If Integer.TryParse(cellVal, yeniAdet) Then
                Dim yonetici As New SatisYoneticisi()
                If yonetici.GuncelleAdet(satisId, yeniAdet) Then
                    VerileriYukle()
                Else
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adet güncellenirken bir hata oluştu.")
                End If
            Else

                ' Hatalı girişte grid'i yeniden yükle
                VerileriYukle()
            End If
        End If
    End Sub


End Class
