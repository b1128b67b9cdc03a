''' <summary>
''' Dialog that creates or updates a reservation for one table or a group of tables. The
''' constructors fill the table id list and display name, and can also set an existing reservation
''' id, where -1 means a new booking. Load uses that id to decide how to fill the form: either from
''' RestoranYoneticisi.RezervasyonDetayGetir, or with today's date and the next whole hour. The date
''' picker and the analog clock together hold the start time, which GetHesaplanmisBaslangic
''' combines. btnOnayla_Click checks the input, saves through RestoranYoneticisi with a fixed
''' four-hour end, and closes with DialogResult.OK only when the save succeeds.
''' </summary>
Public Class FormMasaRezervasyon

    Private _masaIdListesi As New List(Of Integer)
    Private _grupAdi As String
    ''' <summary>
    ''' -1 marks a new reservation; any value above -1 puts Load, the confirm button and the success
    ''' message into update mode.
    ''' </summary>
    Private _rezervasyonId As Integer = -1
    ''' <summary>
    ''' Re-entry guard: setting box.Text inside txtTelefon_TextChanged raises TextChanged again, and
    ''' this flag stops that nested call from formatting a second time.
    ''' </summary>
    Private _isFormatting As Boolean = False
    Public Sub New(masaId As Integer, masaAdi As String)
        InitializeComponent() 
        _masaIdListesi.Add(masaId)
        _grupAdi = masaAdi
    End Sub

    Public Sub New(masaId As Integer, masaAdi As String, rezervasyonId As Integer)
        InitializeComponent()
        _masaIdListesi.Add(masaId)
        _grupAdi = masaAdi
        _rezervasyonId = rezervasyonId
    End Sub

    ''' <summary>
    ''' With more than one id the title becomes, for example, "'M1' Grubu (3 Masa)", while a single
    ''' id keeps the plain name; every id is booked together on confirm.
    ''' </summary>
    Public Sub New(masaIdListesi As List(Of Integer), anaMasaAdi As String)
        InitializeComponent()
        _masaIdListesi.AddRange(masaIdListesi)
        If masaIdListesi.Count > 1 Then
            _grupAdi = $"'{anaMasaAdi}' Grubu ({masaIdListesi.Count} Masa)"
        Else
            _grupAdi = anaMasaAdi
        End If
    End Sub
    Private Sub FormMasaRezervasyon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpBaslangic.Format = DateTimePickerFormat.Long
        txtTelefon.PlaceholderText = "(5XX) XXX XX XX"
        txtTelefon.MaxLength = 15
        If Me.Controls.ContainsKey("cmbSure") Then Me.Controls("cmbSure").Visible = False
        If Me.Controls.ContainsKey("dtpBitis") Then Me.Controls("dtpBitis").Visible = False
        If Me.Controls.ContainsKey("swZamanDilimi") Then Me.Controls("swZamanDilimi").Visible = False

        If _rezervasyonId > -1 Then
            Me.Text = $"'{_grupAdi}' Güncelle"
            btnOnayla.Text = "Güncelle"

            Dim yonetici As New RestoranYoneticisi()
            Dim veri As DataRow = yonetici.RezervasyonDetayGetir(_rezervasyonId)

            If veri IsNot Nothing Then
                txtAdSoyad.Text = veri("AdSoyad").ToString()
                txtTelefon.Text = veri("Telefon").ToString()
                nudKisiSayisi.Value = CInt(veri("KisiSayisi"))
                txtNotlar.Text = veri("Not").ToString()


                Dim tarihSaat As DateTime = Convert.ToDateTime(veri("Baslangic"))
                ' Setting the picker fires dtpBaslangic_ValueChanged, which rebuilds the clock
                ' from its old hour, so the clock is set afterwards to keep the stored time.
                dtpBaslangic.Value = tarihSaat.Date

                AnalogSaat1.SecilenZaman = tarihSaat
            End If

        Else
            Me.Text = $"'{_grupAdi}' Yeni Rezervasyon"
            btnOnayla.Text = "Onayla"


            dtpBaslangic.Value = DateTime.Today
            ' Default start is the next whole hour; at 14:37 the clock shows 15:00 with minutes
            ' and seconds zeroed.
            Dim simdikiSaat = DateTime.Now.AddHours(1)
            AnalogSaat1.SecilenZaman = New DateTime(simdikiSaat.Year, simdikiSaat.Month, simdikiSaat.Day, simdikiSaat.Hour, 0, 0)
        End If
        PaneleOrtala()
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
    Private Sub dtpBaslangic_ValueChanged(sender As Object, e As EventArgs) Handles dtpBaslangic.ValueChanged
        Dim mevcutSaat As DateTime = AnalogSaat1.SecilenZaman
        Dim yeniTarih As Date = dtpBaslangic.Value.Date
        ' Keeps the clock's hour and minute on the newly picked date and drops the seconds.
        AnalogSaat1.SecilenZaman = New DateTime(yeniTarih.Year, yeniTarih.Month, yeniTarih.Day, mevcutSaat.Hour, mevcutSaat.Minute, 0)
    End Sub
    ''' <summary>
    ''' Builds the start from the picker's date plus the clock's time. Clock hours 1 to 7 are read
    ''' as afternoon (3:30 becomes 15:30), hour 0 becomes 12 (0:15 becomes 12:15), and hours 8 to 23
    ''' stay as they are.
    ''' </summary>
    Private Function GetHesaplanmisBaslangic() As DateTime
        Dim tarih As Date = dtpBaslangic.Value.Date
        Dim saat As DateTime = AnalogSaat1.SecilenZaman
        Dim hour As Integer = saat.Hour
        Dim minute As Integer = saat.Minute
        If hour > 0 AndAlso hour < 8 Then
            hour += 12
        End If

        If hour = 0 Then hour = 12
        Return tarih.AddHours(hour).AddMinutes(minute)
    End Function
    Private Sub PaneleOrtala()
        Moduller.YatayHizala(pnlKontroller, Me)
        Moduller.YatayHizala(lblBaslik, pnlKontroller)
        Moduller.YatayHizala(PicSperator, pnlKontroller)
        Moduller.YatayHizala(txtAdSoyad, pnlKontroller)
        Moduller.YatayHizala(txtTelefon, pnlKontroller)
        Moduller.YatayHizala(nudKisiSayisi, pnlKontroller)
        Moduller.YatayHizala(txtNotlar, pnlKontroller)
        Moduller.YatayHizala(dtpBaslangic, pnlKontroller)
        ' Stacks the clock, then the buttons, below the date picker; the panel height then follows
        ' the buttons.
        AnalogSaat1.Top = dtpBaslangic.Bottom + 15
        Moduller.YatayHizala(AnalogSaat1, pnlKontroller)
        btnOnayla.Top = AnalogSaat1.Bottom + 25
        btnIptal.Top = btnOnayla.Top
        Dim arada As Integer = 20
        Dim toplamGenislik As Integer = btnOnayla.Width + btnIptal.Width + arada
        ' Centres the button pair, for example panel 400, buttons 120 each, gap 20: total 260,
        ' Onayla at x 70, Iptal at x 210.
        Dim baslangicX As Integer = (pnlKontroller.Width - toplamGenislik) / 2
        btnOnayla.Location = New Point(baslangicX, btnOnayla.Top)
        btnIptal.Location = New Point(baslangicX + btnOnayla.Width + arada, btnOnayla.Top)
        pnlKontroller.Height = btnOnayla.Bottom + 20
    End Sub
    Private Sub txtTelefon_TextChanged(sender As Object, e As EventArgs) Handles txtTelefon.TextChanged
        If _isFormatting Then Exit Sub
        _isFormatting = True

        Try
            Dim box = DirectCast(sender, Guna.UI2.WinForms.Guna2TextBox)

            Dim originalSelectionStart = box.SelectionStart
            Dim originalTextLength = box.Text.Length

            ' Keeps only digits and drops one leading 0, so "0532..." and "532..." format the same
            ' way.
            Dim girilenSayi = System.Text.RegularExpressions.Regex.Replace(box.Text, "[^0-9]", "")

            If girilenSayi.Length > 0 AndAlso girilenSayi.StartsWith("0") Then
                girilenSayi = girilenSayi.Substring(1)
            End If

            Dim formatliMetin As String = ""
            Dim length = girilenSayi.Length

            ' Grows the mask as digits arrive; "5321234567" gives "(532) 123-4567", and anything
            ' past ten digits is cut off.
            If length = 0 Then
                formatliMetin = ""
            ElseIf length >= 1 AndAlso length <= 3 Then
                formatliMetin = $"({girilenSayi}"
            ElseIf length >= 4 AndAlso length <= 6 Then
                formatliMetin = $"({girilenSayi.Substring(0, 3)}) {girilenSayi.Substring(3)}"
            ElseIf length >= 7 AndAlso length <= 10 Then
                formatliMetin = $"({girilenSayi.Substring(0, 3)}) {girilenSayi.Substring(3, 3)}-{girilenSayi.Substring(6)}"
            ElseIf length > 10 Then
                girilenSayi = girilenSayi.Substring(0, 10)
                formatliMetin = $"({girilenSayi.Substring(0, 3)}) {girilenSayi.Substring(3, 3)}-{girilenSayi.Substring(6)}"
            End If

            box.Text = formatliMetin

            ' Moves the caret by the change in length. Typing a fourth digit turns "(5321" into
            ' "(532) 1", so the length goes from 5 to 7 and the caret moves from 5 to 7; it is
            ' then clamped to the text bounds.
            Dim newSelectionStart = originalSelectionStart + (box.Text.Length - originalTextLength)
            If newSelectionStart < 0 Then newSelectionStart = 0
            If newSelectionStart > box.Text.Length Then newSelectionStart = box.Text.Length

            box.SelectionStart = newSelectionStart

        Finally
            _isFormatting = False
        End Try
    End Sub

    Private Sub txtTelefon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefon.KeyPress
        ' Rejects non-digit keys but lets control characters such as Backspace through; pasted
        ' text is still filtered by TextChanged.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnOnayla_Click(sender As Object, e As EventArgs) Handles btnOnayla.Click

        ' Only name and phone are required; the people count and notes may stay at their current
        ' values.
        If String.IsNullOrWhiteSpace(txtAdSoyad.Text) OrElse String.IsNullOrWhiteSpace(txtTelefon.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen Ad Soyad ve Telefon alanlarını doldurun.")
            Return
        End If


        If _masaIdListesi Is Nothing OrElse _masaIdListesi.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa bilgisi bulunamadı.")
            Return
        End If


        Dim hesaplanmisBaslangicZamani As DateTime = GetHesaplanmisBaslangic()
        ' Every reservation lasts exactly four hours from the computed start.
        Dim bitisZamani As DateTime = hesaplanmisBaslangicZamani.AddHours(4)
        Dim adSoyad As String = txtAdSoyad.Text
        Dim telefon As String = txtTelefon.Text
        Dim kisiSayisi As Integer = Convert.ToInt32(nudKisiSayisi.Value)
        Dim notlar As String = txtNotlar.Text
        Dim yonetici As New RestoranYoneticisi()
        Dim basarili As Boolean = False
        Try
            ' An update changes only the existing reservation by its id; a new booking sends the
            ' whole table list.
            If _rezervasyonId > -1 Then
                basarili = yonetici.MasaRezervasyonGuncelle(_rezervasyonId, adSoyad, telefon, hesaplanmisBaslangicZamani, bitisZamani, kisiSayisi, notlar)
            Else
                basarili = yonetici.MasaGrubuRezerveEt(_masaIdListesi, adSoyad, telefon, hesaplanmisBaslangicZamani, bitisZamani, kisiSayisi, notlar)
            End If
        Catch ex As Exception
            ' A thrown error shows its message and leaves the dialog open so the user can retry.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata: " & ex.Message)
            Return
        End Try

        If basarili Then
            Dim mesaj As String = If(_rezervasyonId > -1, "Rezervasyon Güncellendi.", "Rezervasyon Oluşturuldu.")
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, mesaj)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' A false result without an exception also keeps the dialog open.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kayıt başarısız.")
        End If
    End Sub

    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        ' Closing with Cancel tells the caller that nothing was saved.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
