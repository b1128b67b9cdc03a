' Runs the product sales window for one reservation. Products are picked from a category list or
' an image picker, then added as a sale with a count. Sales are listed in a grid where + and −
' icons change counts in place, and clicking elsewhere on a row loads that sale for update or
' delete. All database work goes through the UrunYoneticisi instance except UrunleriGetirAsync,
' which queries directly. The selected product id travels in picUrunResmi.Tag and the sale being
' edited in GuncellenecekSatisId, and every change raises SatislarGuncellendi for listening forms.
Imports System.Data.SQLite

Public Class FormUrunSatis

    ' Satışlar değiştiğinde dinleyen formlara haber verir.
    Public Event SatislarGuncellendi()

    ''' <summary>
    ''' Shared by every handler; each of its calls is wrapped in Try so a failure shows a message
    ''' instead of closing the form.
    ''' </summary>
    Private yonetici As New UrunYoneticisi

    ' --- SINIF DEĞİŞKENLERİ ---
    Private SeciliUrunFiyati As Double = 0
    Private MusteriId As Integer
    ''' <summary>
    ''' Id of the sale picked from the grid, or -1 when none is picked; btnGuncelle and btnSil
    ''' refuse any value of 0 or below.
    ''' </summary>
    Private GuncellenecekSatisId As Integer = -1
    Private SeciliRezId As Integer
    Private OdaAdi As String

    ' --- Performans için ürün önbellekleme değişkeni ---
    ' Key: KategoriId, Value: Bu kategorideki ürünlerin listesi
    Private UrunOnbellek As New Dictionary(Of Integer, List(Of UrunVerisi))
    ''' <summary>
    ''' Keeps the image the designer put in picUrunResmi, so the "no product" state can restore it
    ''' after product pictures replace it; stays Nothing if the designer set no image.
    ''' </summary>
    Private defaultProductImage As Image

    ''' <summary>
    ''' Customer, reservation and room name are fixed for the form's lifetime and read by Form_Load
    ''' and all sale operations.
    ''' </summary>
    Public Sub New(musteriIdParam As Integer, rezervasyonIdParam As Integer, odaAdiParam As String)

        ' Bu çağrı, Designer.vb dosyasında tanımlanan bileşenleri oluşturur ve form üzerine yerleştirir.
        InitializeComponent()

        MusteriId = musteriIdParam
        SeciliRezId = rezervasyonIdParam
        OdaAdi = odaAdiParam
    End Sub

    ''' <summary>
    ''' Order matters: the default image is captured before anything can replace it, and categories
    ''' are bound before any code sets cmbKategori.SelectedValue to -1.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' --- Varsayılan görseli (NoFoto) referansta tut ---
        If picUrunResmi.Image IsNot Nothing Then
            defaultProductImage = picUrunResmi.Image
        End If

        KategoriListesiniYukle()

        numAdet.Value = 1

        SatislariYukle()

        ' Form başlığını ata
        lblOdaAdi.Text = "🛏️" & OdaAdi

        ' Müşteri Adını Etikete Yaz
        If MusteriId > 0 Then
            ' A failed name lookup only changes the label text and shows the error; the rest of
            ' the load still runs.
            Try
                ' Yönetici sınıfındaki metodu kullan
                Dim adSoyad = yonetici.MusteriAdSoyadGetir(MusteriId)
                lblMusteriAdi.Text = "👤" & adSoyad
            Catch ex As Exception
                lblMusteriAdi.Text = "👤 (Müşteri Yüklenemedi)"
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, ex.Message)
            End Try
        End If

        ' Başlangıçta butonların durumu
        btnGuncelle.Enabled = False
        btnSil.Enabled = False

        ' The tooltip data is loaded first, then IpuclariniYapilandir applies it to this form's
        ' controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()

    End Sub

    Private Sub IpuclariniYapilandir()
        ' Özellikleri Designer yerine burada ayarlıyoruz
        If Guna2HtmlToolTip1 IsNot Nothing Then
            ' Zengin içerik için HTML desteğini açık tutuyoruz.
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info

            ' Yüklenen ipucu verileriyle formun kontrollerini eşleştir
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    ''' <summary>
    ''' Empties the product cache when the window closes, releasing the cached lists and their image
    ''' bytes.
    ''' </summary>
    Private Sub FormUrunSatis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If UrunOnbellek IsNot Nothing Then
            UrunOnbellek.Clear()
            UrunOnbellek = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Passes each header, effect picture and control group together with its containing panel to
    ''' YatayHizala, in three groups: the left bottom panel, the middle panel and the account
    ''' summary panel.
    ''' </summary>
    Private Sub Hizala()
        YatayHizala(LblBaslik, PnlSolAlt)
        YatayHizala(PicEfekSagAlt, PnlSolAlt)
        YatayHizala(FlpKontrollerSolAlt, PnlSolAlt)

        YatayHizala(LblUrunSatisPanosu, PnlOrta)
        YatayHizala(PicEfektOrta, PnlOrta)

        ' --- Datagrid ve Buton Paneli Hizalamaları ---
        YatayHizala(DgvSatislar, PnlOrta)
        YatayHizala(PnlButonlar, PnlOrta)

        YatayHizala(LblHesapOzetiBaslik, pnlHesapOzeti)
        YatayHizala(PicEfektSagAlt, pnlHesapOzeti)
        YatayHizala(TlpHesapOzeti, pnlHesapOzeti)
    End Sub

    ''' <summary>
    ''' Rebinds the grid from the manager, then adds the icon columns, hides the id columns, orders
    ''' and formats the columns, and recomputes the grand total. On a load error the grid is unbound
    ''' and it returns before touching the total label.
    ''' </summary>
    Private Sub SatislariYukle()
        Dim dtSatislar As DataTable
        Try
            dtSatislar = yonetici.SatisListesiGetir(SeciliRezId)
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Satışlar yüklenirken hata oluştu: {ex.Message}")
            DgvSatislar.DataSource = Nothing
            Return
        End Try
        DgvSatislar.DataSource = dtSatislar

        ' --- İkon Kolonlarını Tasarımcı yerine Kodla Ekle ---
        ' Bu sayede kodun kontrolü bizde olur ve hataları önleriz.

        ' 1. Eksi (-) Kolonu
        If Not DgvSatislar.Columns.Contains("colEksi") Then
            Dim colEksi As New DataGridViewImageColumn()
            colEksi.Name = "colEksi"
            colEksi.HeaderText = ""
            colEksi.Image = My.Resources.IconEksi
            colEksi.Width = 30
            colEksi.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            colEksi.ImageLayout = DataGridViewImageCellLayout.Zoom
            colEksi.DefaultCellStyle.Padding = New Padding(3)
            DgvSatislar.Columns.Add(colEksi)
        End If

        ' 2. Artı (+) Kolonu
        If Not DgvSatislar.Columns.Contains("colArti") Then
            Dim colArti As New DataGridViewImageColumn()
            colArti.Name = "colArti"
            colArti.HeaderText = ""
            colArti.Image = My.Resources.IconArti
            colArti.Width = 30
            colArti.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            colArti.ImageLayout = DataGridViewImageCellLayout.Zoom
            colArti.DefaultCellStyle.Padding = New Padding(3)
            DgvSatislar.Columns.Add(colArti)
        End If

        ' Id kolonlarını gizle
        If DgvSatislar.Columns.Contains("SatisId") Then
            DgvSatislar.Columns("SatisId").Visible = False
        End If

        If DgvSatislar.Columns.Contains("UrunId") Then
            DgvSatislar.Columns("UrunId").Visible = False
        End If

        ' AdSoyad kolonunu içeriğe göre boyutlandır
        If DgvSatislar.Columns.Contains("AdSoyad") Then
            DgvSatislar.Columns("AdSoyad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End If

        ' --- GÖRÜNÜM DÜZENLEMELERİ ---
        If DgvSatislar.Columns.Contains("Adet") AndAlso DgvSatislar.Columns.Contains("UrunAdi") AndAlso DgvSatislar.Columns.Contains("AdSoyad") Then

            ' 1. Adet kolonunu biraz küçült
            DgvSatislar.Columns("Adet").Width = 40
            DgvSatislar.Columns("Adet").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' ...Kendimiz Elle Diziyoruz
            Try
                ' AdSoyad kolonundan hemen sonraya başlar
                Dim index As Integer = DgvSatislar.Columns("AdSoyad").DisplayIndex

                ' UrunAdi
                DgvSatislar.Columns("UrunAdi").DisplayIndex = index + 1
                ' Eksi
                DgvSatislar.Columns("colEksi").DisplayIndex = index + 2
                ' Adet
                DgvSatislar.Columns("Adet").DisplayIndex = index + 3
                ' Arti
                DgvSatislar.Columns("colArti").DisplayIndex = index + 4

            Catch ex As Exception
                ' Sıralama yapılamazsa bu işlemi atla.
            End Try
        End If

        ' The "C" format shows these columns in the current culture's currency.
        If DgvSatislar.Columns.Contains("BirimFiyat") Then
            DgvSatislar.Columns("BirimFiyat").DefaultCellStyle.Format = "C"
        End If
        ' Toplam Tutar biçimlendirmesi
        If DgvSatislar.Columns.Contains("ToplamTutar") Then
            DgvSatislar.Columns("ToplamTutar").DefaultCellStyle.Format = "C"
        End If

        ' --- GENEL TOPLAM HESAPLAMA ---
        Dim genelToplam As Double = 0
        If dtSatislar IsNot Nothing Then
            For Each row As DataRow In dtSatislar.Rows
                genelToplam += Convert.ToDouble(row("ToplamTutar"))
            Next
        End If
        lblGenelToplam.Text = "₺" & genelToplam.ToString("F2")

    End Sub

    ''' <summary>
    ''' Line total = unit price × count. Example: price 12.5 and count 3 give "₺37.50".
    ''' </summary>
    Private Sub HesaplaToplam()

        If SeciliUrunFiyati <= 0 Then
            lblToplam.Text = "₺0.00"
            Exit Sub
        End If

        Dim adet As Integer = Convert.ToInt32(numAdet.Value)
        Dim toplam As Double

        toplam = SeciliUrunFiyati * adet

        lblToplam.Text = "₺" & toplam.ToString("F2")
        lblToplam.ForeColor = Color.FromArgb(56, 142, 60) ' Yeşil renk

    End Sub

    Private Sub numAdet_ValueChanged(sender As Object, e As EventArgs) Handles numAdet.ValueChanged
        HesaplaToplam()
    End Sub

    ' YENİ SATIŞ KAYDI YAPMA
    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click

        ' Ürün ID'sini al
        Dim urunId As Integer = -1
        If picUrunResmi.Tag IsNot Nothing AndAlso IsNumeric(picUrunResmi.Tag) Then
            urunId = Convert.ToInt32(picUrunResmi.Tag)
        End If

        If urunId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Lütfen bir ürün seçin.")
            Exit Sub
        End If

        ' Yeni Kayıt
        Dim adet As Integer = Convert.ToInt32(numAdet.Value)
        Try
            ' Kaydet
            yonetici.SatisEkleVeyaGuncelle(MusteriId, urunId, adet, SeciliRezId)

            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Satış kaydedildi!")
            RaiseEvent SatislarGuncellendi()
            FormuTemizle()
            SatislariYukle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, ex.Message)
        End Try
    End Sub

    ' DataGridView'den Satır Seçme
    Private Sub DgvSatislar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvSatislar.CellClick
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        Dim satir As DataGridViewRow = DgvSatislar.Rows(e.RowIndex)
        Dim kolonAdi As String = DgvSatislar.Columns(e.ColumnIndex).Name

        ' İkonlara tıklandıysa (+ veya -)
        If kolonAdi = "colArti" Or kolonAdi = "colEksi" Then
            Dim satisId As Integer = 0
            Dim mevcutAdet As Integer = 0
            Dim birimFiyat As Double = 0

            If satir.Cells("SatisId").Value IsNot Nothing AndAlso IsNumeric(satir.Cells("SatisId").Value) Then
                satisId = Convert.ToInt32(satir.Cells("SatisId").Value)
            End If
            If satir.Cells("Adet").Value IsNot Nothing AndAlso IsNumeric(satir.Cells("Adet").Value) Then
                mevcutAdet = Convert.ToInt32(satir.Cells("Adet").Value)
            End If
            ' Birim Fiyatı al (Toplam hesaplamak için)
            If satir.Cells("BirimFiyat").Value IsNot Nothing AndAlso IsNumeric(satir.Cells("BirimFiyat").Value) Then
                birimFiyat = Convert.ToDouble(satir.Cells("BirimFiyat").Value)
            End If

            ' A row without a numeric SatisId has nothing to update, so the click is ignored.
            If satisId = 0 Then Exit Sub ' SatisId yoksa işlem yapma

            Dim yeniAdet As Integer
            If kolonAdi = "colArti" Then
                yeniAdet = mevcutAdet + 1
            Else ' colEksi
                ' The form sets no lower bound: − on a count of 1 sends 0 to the manager.
                yeniAdet = mevcutAdet - 1
            End If

            ' Veritabanında güncelle
            Try
                ' Hata yönetimi servis/yönetici katmanında, MesajModulu burada gösterilecek.
                Dim guncellenmisAdet As Integer = yonetici.SatisAdetGuncelle(satisId, yeniAdet)

                ' --- Miktar değişti, Toplam Tutarı yerelde yeniden hesapla ---
                Dim yeniToplamTutar As Double = guncellenmisAdet * birimFiyat

                satir.Cells("Adet").Value = guncellenmisAdet
                satir.Cells("ToplamTutar").Value = yeniToplamTutar
                GenelToplamiYenidenHesapla()
                RaiseEvent SatislarGuncellendi()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adet güncellenirken bir hata oluştu: " & ex.Message)

            End Try
        Else ' Ürün değiştirme (seçme) ediliyor.
            ' A DBNull id becomes -1 and an empty cell converts to 0, so either way update and
            ' delete refuse to run.
            GuncellenecekSatisId = If(IsDBNull(satir.Cells("SatisId").Value), -1, Convert.ToInt32(satir.Cells("SatisId").Value))
            If Not IsDBNull(satir.Cells("Adet").Value) Then
                ' Adet değerini NumericUpDown değeri olarak ayarla
                Dim adet As Integer = Convert.ToInt32(satir.Cells("Adet").Value)
                ' Counts outside the NumericUpDown range would throw on assignment; such counts
                ' show as the minimum instead, e.g. 150 with a maximum of 100 becomes the minimum.
                If adet >= numAdet.Minimum AndAlso adet <= numAdet.Maximum Then
                    numAdet.Value = adet
                Else
                    numAdet.Value = numAdet.Minimum
                End If
            End If

            ' Seçilen Ürünü Arayüzde Göster
            Dim urunId As Integer = Convert.ToInt32(satir.Cells("UrunId").Value)
            ' Fills name, price, image and Tag from the product id stored in the row.
            SecilenUrunuArayuzeYukle(urunId)

            ' KATEGORİ DEĞERİNİ BUL VE ATA
            ' Yönetici metodu kullanılarak KategoriId bulunur.
            Dim kategoriId As Integer = -1
            Try
                kategoriId = yonetici.UrunKategoriIdGetir(urunId)

                ' A category id of -1 or less selects the "Tüm Kategoriler" entry that
                ' KategoriListesiniYukle inserts with value -1.
                If kategoriId > -1 Then
                    cmbKategori.SelectedValue = kategoriId
                Else
                    cmbKategori.SelectedValue = -1 ' "Tüm Kategoriler" veya bulunamadı.
                End If
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, ex.Message)
                cmbKategori.SelectedValue = -1 ' Hata durumunda varsayılan olarak ayarla
            End Try

            ' Buton durumlarını ayarla
            btnKaydet.Enabled = False ' Bu bir güncellemedir.
            btnGuncelle.Enabled = True
            btnSil.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Sums ToplamTutar over the grid rows, skipping empty or DBNull cells. Example: rows of 45 and
    ''' 20.5 give "₺65.50".
    ''' </summary>
    Private Sub GenelToplamiYenidenHesapla()
        Dim genelToplam As Double = 0
        For Each row As DataGridViewRow In DgvSatislar.Rows
            If row.Cells("ToplamTutar").Value IsNot Nothing AndAlso Not IsDBNull(row.Cells("ToplamTutar").Value) Then
                genelToplam += Convert.ToDouble(row.Cells("ToplamTutar").Value)
            End If
        Next
        lblGenelToplam.Text = "₺" & genelToplam.ToString("F2")
    End Sub

    ''' <summary>
    ''' Saves the loaded sale with the product now in the picker and the current count, so both can
    ''' be changed in one step.
    ''' </summary>
    Private Sub btnGuncelle_Click(sender As Object, e As EventArgs) Handles btnGuncelle.Click
        If GuncellenecekSatisId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen güncellemek için geçerli bir satış seçin.")
            Exit Sub
        End If

        ' Ürün ID'sini al
        Dim urunId As Integer = -1
        If picUrunResmi.Tag IsNot Nothing AndAlso IsNumeric(picUrunResmi.Tag) Then
            urunId = Convert.ToInt32(picUrunResmi.Tag)
        End If

        If urunId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Lütfen geçerli bir ürün seçin.")
            Exit Sub
        End If

        Dim adet As Integer = Convert.ToInt32(numAdet.Value)

        Try
            yonetici.SatisGuncelle(GuncellenecekSatisId, MusteriId, urunId, adet)

            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Satış güncellendi.")
            RaiseEvent SatislarGuncellendi()
            FormuTemizle()
            SatislariYukle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, ex.Message)
        End Try
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        If GuncellenecekSatisId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen silmek için bir satış seçin.")
            Exit Sub
        End If

        Dim onay = MesajModulu.GosterOnayMesaji("Bu satışı silmek istediğinizden emin misiniz?", "Onay", MesajModulu.MesajTipi.Onay)

        ' Any dialog result other than No goes ahead with the delete.
        If onay <> DialogResult.No Then
            Try
                yonetici.SatisSil(GuncellenecekSatisId)

                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Satış silindi.")
                RaiseEvent SatislarGuncellendi()
                FormuTemizle()
                SatislariYukle()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resets the picker, category, count and selected sale, reloads the grid, and returns the
    ''' buttons to new-sale mode.
    ''' </summary>
    Private Sub FormuTemizle()
        ' Ürün arayüzünü temizle
        SecilenUrunuArayuzeYukle(-1)
        cmbKategori.SelectedValue = -1
        numAdet.Value = 1
        GuncellenecekSatisId = -1

        SatislariYukle()

        btnKaydet.Enabled = True
        btnGuncelle.Enabled = False
        btnSil.Enabled = False
    End Sub

    ''' <summary>
    ''' Binds categories to the combo box with an extra first row of id -1 that means all
    ''' categories.
    ''' </summary>
    Private Sub KategoriListesiniYukle()
        Try
            Dim dtKategoriler As DataTable = yonetici.KategorileriGetir()

            ' Kategori listesine "Tüm Kategoriler" seçeneğini ekle
            ' DB ID'si olmayan özel bir değerle
            Dim tumOgesi As DataRow = dtKategoriler.NewRow()
            ' -1 is used because it is not a database id; btnGorselSecim passes it on and the
            ' cache stores it as its own key.
            tumOgesi("KategoriId") = -1
            tumOgesi("KategoriAdi") = "Tüm Kategoriler"
            dtKategoriler.Rows.InsertAt(tumOgesi, 0)

            cmbKategori.DataSource = dtKategoriler
            cmbKategori.DisplayMember = "KategoriAdi"
            cmbKategori.ValueMember = "KategoriId"

            ' Varsayılan olarak "Tüm Kategoriler" seçili olsun
            cmbKategori.SelectedValue = -1
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategoriler yüklenirken bir hata oluştu: " & ex.Message)
            ' On failure the combo box is unbound, so SelectedValue stays Nothing and
            ' btnGorselSecim falls back to -1.
            cmbKategori.DataSource = Nothing
        End Try
    End Sub

    ' Seçilen Ürünü Arayüzde Göster ---
    Private Sub SecilenUrunuArayuzeYukle(urunId As Integer)
        ' Ürün seçme seçeneğinin "seçilmedi" durumu için -1 kullanılır.
        If urunId <= 0 Then
            ResimYardimci.ResmiDegistir(picUrunResmi, defaultProductImage, defaultProductImage)
            picUrunResmi.Tag = -1
            lblSeciliUrunAdi.Text = "Ürün Seçilmedi"
            lblFiyat.Text = "₺0.00"
            SeciliUrunFiyati = 0
            HesaplaToplam() ' Fiyatı sıfırladı, toplamı da sıfırlamalı.
            Exit Sub
        End If

        ' ------------------------------------
        ' Bu kısımda UrunYoneticisi.vb kullanılarak veri çekilir ve UI güncellenir.
        ' ------------------------------------

        Dim dtUrun As DataTable
        Try
            ' Yönetici nesnesinden ürün detaylarını çek
            dtUrun = yonetici.UrunDetayGetir(urunId)

            If dtUrun IsNot Nothing AndAlso dtUrun.Rows.Count > 0 Then
                Dim dr As DataRow = dtUrun.Rows(0)
                Dim birimFiyat As Double = 0

                ' Resim Tag'ını Ürün ID'si olarak sakla
                picUrunResmi.Tag = urunId

                ' Temel Bilgileri Yükle
                lblSeciliUrunAdi.Text = dr("UrunAdi").ToString()

                ' Birim fiyatı oku
                If Not IsDBNull(dr("BirimFiyat")) Then
                    ' A DBNull price is left at 0, which HesaplaToplam treats as no product and
                    ' shows ₺0.00.
                    birimFiyat = Convert.ToDouble(dr("BirimFiyat"))
                End If
                SeciliUrunFiyati = birimFiyat
                lblFiyat.Text = "₺" & birimFiyat.ToString("F2")
                lblFiyat.ForeColor = Color.FromArgb(33, 150, 243) ' Sade Mavi

                ' Resim Yükleme
                If Not IsDBNull(dr("Resim")) Then
                    ' Raw picture bytes from the product row are converted to an image, with the
                    ' default image passed as the fallback.
                    Dim bytes As Byte() = dr("Resim")
                    ResimYardimci.ResmiDegistir(picUrunResmi, ResimYardimci.ByteArraydenResimYap(bytes), defaultProductImage)
                Else
                    ResimYardimci.ResmiDegistir(picUrunResmi, defaultProductImage, defaultProductImage)
                End If

                ' Toplam fiyatı hesapla
                HesaplaToplam()
            Else
                ' Ürün bulunamazsa sıfırla
                SecilenUrunuArayuzeYukle(-1)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürün detayları yüklenirken bir hata oluştu: " & ex.Message)
            SecilenUrunuArayuzeYukle(-1)
            Exit Sub
        End Try

    End Sub

    Private Sub BtnYeniKayit_Click(sender As Object, e As EventArgs) Handles BtnYeniKayit.Click
        FormuTemizle()
    End Sub

    ''' <summary>
    ''' F5 clears the form like the new-record button; Handled and SuppressKeyPress stop the key
    ''' from being processed further.
    ''' </summary>
    Private Sub FormUrunSatis_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            FormuTemizle()
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    ' --- ARKA PLANDA ÇALIŞACAK VERİTABANI İŞLEMİ ---
    Private Async Function UrunleriGetirAsync(kategoriId As Integer) As Task(Of List(Of UrunVerisi))
        Return Await Task.Run(Function()
                                  Dim urunListesi As New List(Of UrunVerisi)

                                  ' LEFT JOIN keeps products that have no Resimler row; their
                                  ' Resim is set to Nothing.
                                  Dim CommandText As String = $"
                                    SELECT u.UrunId, u.UrunAdi, r.Resim
                                    FROM Urunler u
                                    LEFT JOIN Resimler r ON u.UrunId = r.UrunId"

                                  If kategoriId > 0 Then
                                      CommandText &= " WHERE u.KategoriId = @kategoriId"
                                  End If

                                  CommandText &= " ORDER BY u.UrunAdi"

                                  Using conn = VeriTabani.BaglantiAc()
                                      Using cmd As New SQLiteCommand(CommandText, conn)
                                          ' The category filter is passed as a parameter and only
                                          ' added when the WHERE clause was added.
                                          If kategoriId > 0 Then cmd.Parameters.AddWithValue("@kategoriId", kategoriId)

                                          Using dr = cmd.ExecuteReader()
                                              While dr.Read()
                                                  Dim urun As New UrunVerisi
                                                  urun.UrunId = Convert.ToInt32(dr("UrunId"))
                                                  urun.UrunAdi = dr("UrunAdi").ToString()

                                                  ' Null kontrolü
                                                  If Not IsDBNull(dr("Resim")) Then
                                                      urun.Resim = DirectCast(dr("Resim"), Byte())
                                                  Else
                                                      urun.Resim = Nothing
                                                  End If

                                                  urunListesi.Add(urun)
                                              End While
                                          End Using
                                      End Using
                                  End Using
                                  Return urunListesi
                              End Function)
    End Function

    ''' <summary>
    ''' Opens the image-based product picker for the chosen category, using the per-category cache
    ''' before asking the manager.
    ''' </summary>
    Private Async Sub btnGorselSecim_Click(sender As Object, e As EventArgs) Handles btnGorselSecim.Click

        Dim seciliKategoriId As Integer = -1

        If cmbKategori.SelectedValue IsNot Nothing AndAlso IsNumeric(cmbKategori.SelectedValue) Then
            seciliKategoriId = Convert.ToInt32(cmbKategori.SelectedValue)
        End If

        Dim urunler As List(Of UrunVerisi)

        ' 1. ÖNBELLEK KONTROLÜ
        If UrunOnbellek.ContainsKey(seciliKategoriId) Then
            urunler = UrunOnbellek(seciliKategoriId)
        Else
            ' 2. VERİTABANINDAN ÇEKME (ARKA PLAN)
            Me.Cursor = Cursors.WaitCursor
            ' Disabling the button and showing the wait cursor block a second click while the
            ' await is pending; Finally restores both even when loading fails.
            btnGorselSecim.Enabled = False ' Butonu kilitle çift tıklamayı önle

            Try
                ' await keywordü ile beklerken UI donmaz.
                urunler = Await yonetici.UrunleriGetirAsync(seciliKategoriId)

                ' Checked again after the await because Dictionary.Add throws on an existing key.
                ' Empty lists are cached as well.
                If Not UrunOnbellek.ContainsKey(seciliKategoriId) Then
                    UrunOnbellek.Add(seciliKategoriId, urunler)
                End If
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "Ürünler yüklenirken bir hata oluştu: " & ex.Message)
                ' On error urunler is Nothing, so neither the picker nor the empty-category
                ' warning is shown.
                urunler = Nothing
            Finally
                Me.Cursor = Cursors.Default
                btnGorselSecim.Enabled = True
            End Try
        End If

        ' 3. Sonuç var mı diye bak
        If urunler IsNot Nothing AndAlso urunler.Any() Then
            ' Liste dolu, forma gönderiyoruz
            Using frm As New FormUrunGorselSecim(urunler)
                If frm.ShowDialog() = DialogResult.OK Then
                    Dim secilenUrunId As Integer = frm.SecilenUrunId
                    ' The chosen product only replaces the current one when the dialog returns OK
                    ' with an id above 0.
                    If secilenUrunId > 0 Then
                        SecilenUrunuArayuzeYukle(secilenUrunId)
                    End If
                End If
            End Using
        ElseIf urunler IsNot Nothing Then
            ' urunler boşsa
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu kategoride gösterilecek ürün bulunamadı.")
        End If
    End Sub
End Class
