''' <summary>
''' Collects one or more payments against a fixed total, with an optional percentage discount,
''' before letting the caller close the bill. Payments pile up as rows in a DataTable bound to the
''' grid. Each change to the discount or the payments runs HesapDurumunuGuncelle, which recomputes
''' the remaining amount from scratch and enables or disables the buttons. Once a payment exists the
''' discount is locked, and only the last payment can be undone. Closing sets KapatmaBasarili and
''' returns DialogResult.OK, after which the caller can read OdemeListesi and UygulananIndirim.
''' </summary>
Public Class FormOdemeAl

#Region "Üyeler ve Özellikler"
    ''' <summary>
    ''' The total given to the constructor; the discount is always a percentage of this value, not
    ''' of the remaining amount.
    ''' </summary>
    Private ReadOnly _anaToplamTutar As Decimal
    ''' <summary>
    ''' Rebuilt in full on every refresh, so it cannot drift. A negative value means overpayment,
    ''' which is shown as change.
    ''' </summary>
    Private _kalanTutar As Decimal
    ' The discount taken off the total; the bill is closed with it (RestoranYoneticisi.AdisyonKapat).
    Public ReadOnly Property UygulananIndirim As Decimal
    ''' <summary>
    ''' Stays empty until a payment-type button is clicked; Load clicks the credit card button so it
    ''' starts filled.
    ''' </summary>
    Private _secilenOdemeTipi As String = ""
    ''' <summary>
    ''' Index of the last accepted discount, used to put the combo back when a change is refused. It
    ''' starts at 0, which matches "İndirim Yok".
    ''' </summary>
    Private _sonIndirimIndeksi As Integer = 0
    ''' <summary>
    ''' Columns are added in DgvOdemelerAyarla; Rows.Add relies on their order of amount first, then
    ''' payment type.
    ''' </summary>
    Private _yapilanOdemeler As New DataTable()

    ' Yerel font nesneleri - Dispose için referansları tutuyoruz
    Private _fontBuyuk As Font
    Private _fontOrta As Font

    ''' <summary>
    ''' Becomes True only through the close button.
    ''' </summary>
    Public ReadOnly Property KapatmaBasarili As Boolean

    Public ReadOnly Property OdemeListesi As DataTable
        Get
            ' Hands out the live table the grid is bound to, not a copy.
            Return _yapilanOdemeler
        End Get
    End Property
#End Region

#Region "Form Başlangıcı ve Yapılandırması"

    Public Sub New(toplamTutar As Decimal)
        InitializeComponent()
        _anaToplamTutar = toplamTutar
        _kalanTutar = toplamTutar
    End Sub

    Private Sub FormOdemeAl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Özel fontu yükle
            FontManager.LoadCustomFont()

            ' Daha önce oluşturulan fontları temizle (varsa)
            If _fontBuyuk IsNot Nothing Then _fontBuyuk.Dispose()
            ' Disposing the old fonts before creating new ones keeps them from piling up if Load
            ' runs more than once.
            If _fontOrta IsNot Nothing Then _fontOrta.Dispose()

            _fontBuyuk = New Font(FontManager.OzelYaziTipi, 24, FontStyle.Regular)
            _fontOrta = New Font(FontManager.OzelYaziTipi, 15, FontStyle.Regular)

            lblToplamTutar.Font = _fontBuyuk
            lblKalanTutar.Font = _fontOrta
            lblParaUstu.Font = _fontOrta

            ' Columns must exist before HesapDurumunuGuncelle sums the Tutar column and before any
            ' payment row is added.
            DgvOdemelerAyarla()
            HesapDurumunuGuncelle()

            ' İndirim kutusunu doldur
            cmbIndirimler.Items.Clear()
            cmbIndirimler.Items.Add("İndirim Yok")
            cmbIndirimler.Items.Add("%1")
            cmbIndirimler.Items.Add("%2")
            cmbIndirimler.Items.Add("%3")
            cmbIndirimler.Items.Add("%4")
            cmbIndirimler.Items.Add("%5")
            cmbIndirimler.Items.Add("%10")
            cmbIndirimler.Items.Add("%20")
            cmbIndirimler.Items.Add("%50")
            ' Setting index 0 raises SelectedIndexChanged, which sets the discount to zero and
            ' refreshes the display. No payments exist yet, so the lock check lets it through.
            cmbIndirimler.SelectedIndex = 0

            ' Varsayılan ödeme tipini seç
            btnKrediKarti.PerformClick()

            Hizala()

            ToolTipYoneticisi.Yukle("tooltips.json")
            IpuclariniYapilandir()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Form yüklenirken hata: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Yüklenen tooltip'leri Guna2HtmlToolTip'e uygular.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

#End Region

#Region "UI Düzenleme ve Grafik İşlemleri"

    Private Sub Hizala()
        Moduller.YatayHizala(PnlKontrol, Me)
    End Sub

#End Region

#Region "İş Mantığı - Ödeme Takibi"

    ''' <summary>
    ''' Mevcut indirim ve ödemelere göre formdaki tüm bilgileri ve butonların durumunu günceller.
    ''' </summary>
    Private Sub HesapDurumunuGuncelle()
        ' Example: a total of 200 with %10 gives 180; payments of 100 and 100 bring it to -20,
        ' which is shown as 20 change.
        _kalanTutar = _anaToplamTutar - _uygulananIndirim

        Dim toplamOdenen As Decimal = 0
        For Each row As DataRow In _yapilanOdemeler.Rows
            toplamOdenen += CDec(row("Tutar"))
        Next

        _kalanTutar -= toplamOdenen

        lblToplamTutar.Text = _anaToplamTutar.ToString("C2")
        ' Zero or below means fully paid. Remaining shows zero, change shows the excess, and
        ' adding payments is disabled.
        If _kalanTutar <= 0 Then
            lblKalanTutar.Text = 0D.ToString("C2")
            lblParaUstu.Text = $"{-_kalanTutar:C2}"
            txtOdemeTutari.Text = "0"
            btnOdemeEkle.Enabled = False
        Else
            lblKalanTutar.Text = _kalanTutar.ToString("C2")
            ' Pre-filling the box with the outstanding amount lets one click settle the rest.
            txtOdemeTutari.Text = _kalanTutar.ToString("N2")
            lblParaUstu.Text = 0D.ToString("C2")
            btnOdemeEkle.Enabled = True
        End If

        btnGeriAl.Enabled = (_yapilanOdemeler.Rows.Count > 0)
        ' The bill can be closed only once nothing is left to pay.
        btnHesabiKapat.Enabled = (_kalanTutar <= 0)
    End Sub

    ''' <summary>
    ''' Hesabı kapatmak için kullanılan buton. Form sonucunu ayarlar ve formu kapatır.
    ''' </summary>
    Private Sub btnHesabiKapat_Click(sender As Object, e As EventArgs) Handles btnHesabiKapat.Click
        _KapatmaBasarili = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' "Ödeme Ekle" butonuna basıldığında çalışır. Girilen tutarı "Yapılan Ödemeler" listesine ekler.
    ''' </summary>
    Private Sub btnOdemeEkle_Click(sender As Object, e As EventArgs) Handles btnOdemeEkle.Click

        Dim odemeTutari As Decimal
        ' Rejects text that won't parse, zero and negative amounts; parsing follows the current
        ' culture's number format.
        If Not Decimal.TryParse(txtOdemeTutari.Text, odemeTutari) OrElse odemeTutari <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir ödeme tutarı girin.")
            Return
        End If

        If String.IsNullOrWhiteSpace(_secilenOdemeTipi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen bir ödeme tipi seçin.")
            Return
        End If

        ' An amount larger than what remains is accepted; the excess shows up as change on
        ' refresh.
        _yapilanOdemeler.Rows.Add(odemeTutari, _secilenOdemeTipi)

        HesapDurumunuGuncelle()

        txtOdemeTutari.Focus()
        txtOdemeTutari.SelectAll()
    End Sub

    ''' <summary>
    ''' Yapılan ödemeleri göstermek için DataGridView'i yapılandırır ve DataType atar.
    ''' </summary>
    Private Sub DgvOdemelerAyarla()
        If Not _yapilanOdemeler.Columns.Contains("Tutar") Then
            _yapilanOdemeler.Columns.Add("Tutar", GetType(Decimal))
            _yapilanOdemeler.Columns.Add("OdemeTipi", GetType(String))

            dgvOdemeler.DataSource = _yapilanOdemeler

            With dgvOdemeler
                .Columns("Tutar").HeaderText = "Tutar"
                .Columns("Tutar").DefaultCellStyle.Format = "c2"
                .Columns("OdemeTipi").HeaderText = "Ödeme Tipi"
                .Columns("OdemeTipi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .AllowUserToAddRows = False
                .ReadOnly = True
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End With
        End If
    End Sub

    ''' <summary>
    ''' Ödeme tipi butonlarından birine basıldığında seçili ödeme tipini günceller.
    ''' </summary>
    Private Sub OdemeTipiButonu_Click(sender As Object, e As EventArgs) Handles btnNakit.Click, btnKrediKarti.Click, btnHavale.Click
        Dim tiklananButon = CType(sender, Guna.UI2.WinForms.Guna2Button)
        ' The stored type is the button's Tag text, which is what appears in the grid's OdemeTipi
        ' column.
        _secilenOdemeTipi = tiklananButon.Tag.ToString()
    End Sub

    ''' <summary>
    ''' İndirim seçildiğinde tutarı hesaplar ve ödeme yapılmadıysa arayüzü günceller.
    ''' </summary>
    Private Sub cmbIndirimler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIndirimler.SelectedIndexChanged

        ' The discount is frozen once any payment exists. Resetting SelectedIndex below re-enters
        ' this handler, and the equality check makes that second call return silently instead of
        ' warning again.
        If _yapilanOdemeler.Rows.Count > 0 Then
            If cmbIndirimler.SelectedIndex = _sonIndirimIndeksi Then Return
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Hesaba zaten bir ödeme yapıldığı için indirim değiştirilemez.")
            cmbIndirimler.SelectedIndex = _sonIndirimIndeksi
            Return
        End If
        _sonIndirimIndeksi = cmbIndirimler.SelectedIndex

        Dim secilenIndirim = cmbIndirimler.SelectedItem.ToString()

        If secilenIndirim = "İndirim Yok" Then
            _uygulananIndirim = 0
        Else
            ' Strips the percent sign, so "%10" becomes 10. On a 250 total that gives a discount
            ' of 25.
            Dim numaraKismi = secilenIndirim.Replace("%", "").Trim()
            Dim oran As Decimal = 0
            ' If parsing fails, the previous discount stays in place, and the refresh still runs.
            If Decimal.TryParse(numaraKismi, oran) Then
                _uygulananIndirim = (_anaToplamTutar * oran) / 100
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, $"%{oran} ({_uygulananIndirim:C2}) tutarında indirim uygulandı.")
            End If
        End If
        HesapDurumunuGuncelle()
    End Sub

    ''' <summary>
    ''' En son yapılan ödeme işlemini geri alır. Kullanıcıdan onay ister.
    ''' </summary>
    Private Sub btnGeriAl_Click(sender As Object, e As EventArgs) Handles btnGeriAl.Click
        If _yapilanOdemeler.Rows.Count = 0 Then Return

        ' Undo only touches the last row added, so payments come off in reverse order.
        Dim sonSatir As DataRow = _yapilanOdemeler.Rows(_yapilanOdemeler.Rows.Count - 1)
        Dim tutar As Decimal = CDec(sonSatir("Tutar"))
        Dim tip As String = sonSatir("OdemeTipi").ToString()

        Dim onayMesaji As String = $"Son yapılan {tutar:C2} tutarındaki '{tip}' ödemesini geri almak istediğinize emin misiniz?"
        If MesajModulu.GosterOnayMesaji(onayMesaji, "Ödemeyi Geri Al", MesajModulu.MesajTipi.Soru) = DialogResult.Yes Then
            ' Removing the row also updates the bound grid. The refresh then enables adding
            ' payments again if an amount is still owed.
            _yapilanOdemeler.Rows.Remove(sonSatir)
            HesapDurumunuGuncelle()
        End If
    End Sub

#End Region

End Class
