' Provides a Windows Forms screen for defining products and categories. The left panel edits one
' product, the centre grid lists products filtered by the search box, and the right panel edits
' categories. Every handler reads and writes through the UrunYoneticisi created in Load, so Load
' has to succeed before anything else can work. The handlers share several fields.
' GuncellenecekUrunId selects add mode (-1) or edit mode, the orjinal* snapshots and
' currentImageState let BtnGuncelle detect what changed, and isLoading keeps grid refills from
' pushing rows into the edit fields. After each successful write the lists are reloaded and
' FormuTemizle puts the form back in add mode.
Imports System.Drawing.Imaging ' Resmi kaydetmek için gerekli
Imports System.Globalization
Imports System.IO

Public Class FormUrunTanimla

    ''' <summary>
    ''' Id of the product shown in the edit fields, set by UrunBilgileriniYukle and reset to -1 by
    ''' FormuTemizle. Update and Delete refuse any value &lt;= 0, so -1 means nothing is selected
    ''' and Add is the active action.
    ''' </summary>
    Private GuncellenecekUrunId As Integer = -1
    ''' <summary>
    ''' Id of the row clicked in the category grid. The category update and delete buttons refuse
    ''' values &lt;= 0, and both set it back to -1 after success.
    ''' </summary>
    Private GuncellenecekKategoriId As Integer = -1
    ''' <summary>
    ''' Attached to txtFiyat in Load. BtnEkle reads its Value, while BtnGuncelle parses
    ''' txtFiyat.Text itself with TryParseFiyat.
    ''' </summary>
    Private fiyatValidator As NumericTextBoxHandler
    ''' <summary>
    ''' The designer's starting picture, captured in Load. Code compares against it by reference
    ''' (Is) to mean "no product image", so the picture box must be given this same object, never a
    ''' copy, when it is reset.
    ''' </summary>
    Private defaultImage As Image
    Private SeciliUrunId As Integer = -1
    ''' <summary>
    ''' Snapshots taken when a product row is loaded. BtnGuncelle compares name, price text and
    ''' category text against them to report "no change".
    ''' </summary>
    Private orjinalUrunAdi As String
    Private orjinalBirimFiyat As String
    Private orjinalKategori As String
    Private OrjinalResim As Image
    ''' <summary>
    ''' Cell value from before a grid price edit, saved by CellBeginEdit so CellEndEdit can put it
    ''' back when saving fails.
    ''' </summary>
    Private eskiFiyatDegeri As Object
    Public Property SecimModu As Boolean = False
    ''' <summary>
    ''' Starts True so selection events raised while the form is being built do nothing. Load sets
    ''' it False at the end, and UrunleriFiltrele sets it True around each refill.
    ''' </summary>
    Private isLoading As Boolean = True
    ''' <summary>
    ''' Stays Nothing if its constructor throws in Load. UrunleriFiltrele and TxtAra_TextChanged
    ''' check for that case.
    ''' </summary>
    Private yonetici As UrunYoneticisi
    ''' Bu formda eklenen yeni ürünlerin listesi
    ''' (Sadece ekleme yapanlar için).
    Private ReadOnly _YeniEklenenUrunler As New List(Of (Id As Integer, Ad As String))
    ''' <summary>
    ''' Returns the same list instance, so a caller holding it sees later additions. BtnEkle appends
    ''' one (Id, Ad) pair per successful insert.
    ''' </summary>
    Public ReadOnly Property YeniEklenenUrunler As List(Of (Id As Integer, Ad As String))
        Get
            Return _YeniEklenenUrunler
        End Get
    End Property


    ''' <summary>
    ''' The steps run in a fixed order: validator, data manager, the grids and combo (which all need
    ''' the manager), tooltips, then alignment. If the manager cannot be created, Return leaves the
    ''' form open with nothing loaded and isLoading still True.
    ''' </summary>
    Private Sub FormUrunTanimla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isLoading = True

        fiyatValidator = New NumericTextBoxHandler(txtFiyat, ErrorProvider1, True)

        ' 1. Veri yöneticisini başlat (Bu en önemli adım!)
        Try
            yonetici = New UrunYoneticisi()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata", "UrunYoneticisi başlatılamadı: " & ex.Message)
            Return ' Hata varsa formun yüklenmesini durdur.
        End Try

        ' 2. Form başlangıç değerlerini ayarla
        Me.KeyPreview = True ' Form seviyesinde tuş olaylarını yakala restore için

        ' 3. Diğer yükleme (UI/UX) işlemleri
        DgvUrunlerAyarla()       ' Grid'in nasıl duracağı (Sütunlar, Stiller)
        ' Runs after DgvUrunlerAyarla because UrunleriFiltrele adds cells by column position.
        UrunleriYukle()          ' Grid'i verilerle doldur (Boş filtreyle)
        ' Index 0 of the combo becomes a placeholder with id 0, which the add and update checks
        ' treat as "no category".
        KategorileriYukle()      ' Kategori combobox'ı doldur
        KategoriListesiniYukle() ' Kategori grid'ini doldur

        ' Resim kutusu varsayılan resim ayarı
        PicResimSol.SizeMode = PictureBoxSizeMode.Zoom
        ' Read before anything replaces the image, so this exact object becomes the "no image"
        ' marker used throughout.
        defaultImage = PicResimSol.Image ' Designer'dan gelen varsayılan resim

        ' 4. UI Kontrol Elemanlarını başlangıca göre ayarla
        btnGuncelle.Enabled = False
        btnSil.Enabled = False
        btnResimEkle.Enabled = True
        btnResimSil.Enabled = False
        ' Starts with no product selected. Because isLoading is still True, any SelectionChanged
        ' raised here does not fill the edit fields.
        DgvUrunler.ClearSelection()

        ' Loads the tooltip texts before IpuclariniYapilandir applies them to the form's controls.
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()

        ' From here on, changing the grid selection loads that product into the edit fields.
        isLoading = False

        Hizala()
    End Sub

    ''' <summary>
    ''' Tooltips are applied only when the tooltip component exists. The texts come from the file
    ''' loaded just before this call.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    ''' <summary>
    ''' Each control is aligned horizontally within the container passed with it. The list places
    ''' every panel before the controls aligned inside it, for example PnlKontrolSol before
    ''' cmbKategori and txtUrunAdi.
    ''' </summary>
    Private Sub Hizala()
        YatayHizala(PnlKontrolSol, PnlSol)
        YatayHizala(lblYeniUrunEklemeBaslik, PnlSol)
        YatayHizala(EfektSol, PnlSol)
        YatayHizala(cmbKategori, PnlKontrolSol)
        YatayHizala(txtUrunAdi, PnlKontrolSol)
        YatayHizala(txtFiyat, PnlKontrolSol)
        YatayHizala(TlpSolUst, PnlKontrolSol)
        YatayHizala(PnlSolAlt, PnlSol)

        YatayHizala(lblUrunBaslik, PnlOrta)
        YatayHizala(PicEfektOrta, PnlOrta)
        YatayHizala(PicResimSol, PnlSolAlt)
        YatayHizala(btnResimSil, PnlSolAlt)
        YatayHizala(DgvUrunler, PnlOrta)
        YatayHizala(FlpOrta, PnlOrta)

        YatayHizala(PnlSagUst, PnlSag)
        YatayHizala(lblYeniUrunEklemeBaslik, PnlSag)
        YatayHizala(PicEfektSag, PnlSag)
        YatayHizala(txtYeniKategori, PnlSagUst)
        YatayHizala(flpKategoriButonlari, PnlSagUst)
        YatayHizala(PnlSagAlt, PnlSag)
        YatayHizala(lblKaegoriBaslik, PnlSagAlt)
        YatayHizala(PicEfekSagAlt, PnlSagAlt)
        YatayHizala(dgvKategoriler, PnlSag)
    End Sub

    ''' <summary>
    ''' Checks run in this order: price parses, a real category is picked, the name is not empty,
    ''' the price is above zero, the name is not already taken, and the image is confirmed. Only
    ''' then is the image encoded and the insert made.
    ''' </summary>
    Private Sub BtnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        Dim urunAdi As String = txtUrunAdi.Text.Trim()

        ' Validate the price value
        Dim fiyat As Double
        ' The validator's value is turned into text and parsed with the current culture. Anything
        ' that fails stops the add before any other check.
        If Not Double.TryParse(fiyatValidator.Value.ToString(), fiyat) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir fiyat girin!")
            Exit Sub
        End If

        ' Validate category selection
        If cmbKategori.SelectedIndex <= 0 OrElse cmbKategori.SelectedValue Is Nothing OrElse Not IsNumeric(cmbKategori.SelectedValue) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir kategori seçin!")
            Exit Sub
        End If

        ' Validate product name and price
        If String.IsNullOrWhiteSpace(urunAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Ürün adı boş olamaz!")
            Exit Sub
        ElseIf fiyat <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Fiyat 0'dan büyük olmalıdır!")
            Exit Sub
        End If

        ' Check if product already exists
        Try
            ' Duplicates are judged by name only. If the lookup itself throws, the add stops
            ' instead of inserting anyway.
            If yonetici.UrunVarMi(urunAdi) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu ürün zaten kayıtlı!")
                Exit Sub
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürün kontrolü sırasında hata: " & ex.Message)
            Exit Sub
        End Try

        ' Check product image
        If PicResimSol.Image Is defaultImage AndAlso
           MesajModulu.GosterOnayMesaji("Bu ürün için bir resim seçmediniz. Resimsiz olarak kaydetmek istediğinize emin misiniz?",
                                        "Resim Uyarısı", MesajModulu.MesajTipi.Uyari) = DialogResult.No Then
            ' Reached only when the picture is still the default object and the user declines to
            ' save the product without an image.
            Exit Sub
        End If

        ' Convert image to byte array
        Dim resimVeri() As Byte = Nothing
        ' The default picture is never stored, so resimVeri stays Nothing. Any other picture is
        ' re-encoded as PNG whatever its source format.
        If PicResimSol.Image IsNot Nothing AndAlso PicResimSol.Image IsNot defaultImage Then
            Using ms As New System.IO.MemoryStream()
                PicResimSol.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                resimVeri = ms.ToArray()
            End Using
        End If

        ' Add product to database
        Dim seciliKategoriId As Integer = Convert.ToInt32(cmbKategori.SelectedValue)
        Try
            ' The new id comes back as Long and is narrowed with CInt to fit the list's Integer
            ' field.
            Dim yeniId As Long = yonetici.UrunEkle(urunAdi, fiyat, seciliKategoriId, resimVeri)

            ' Yeni kaydı listeye alalım
            YeniEklenenUrunler.Add((CInt(yeniId), urunAdi))

            ' Success message ve UI güncellemesi
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Ürün başarıyla eklendi!")

            ' Refresh product list and form
            UrunleriYukle()
            ' Resets the fields, the image state and both grid selections so the next entry starts
            ' in add mode.
            FormuTemizle()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kayıt sırasında bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a loaded product. It reads the category (0 for the placeholder) and the price text,
    ''' compares them with the snapshots, validates, then turns currentImageState into the image
    ''' argument for UrunGuncelle.
    ''' </summary>
    Private Sub BtnGuncelle_Click(sender As Object, e As EventArgs) Handles btnGuncelle.Click
        ' 1. Ön Kontroller
        If GuncellenecekUrunId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Güncellemek için bir ürün seçin.")
            Exit Sub
        End If
        Dim urunAdi As String = txtUrunAdi.Text.Trim()
        Dim seciliKategoriId As Integer
        ' Kategori Kontrolünü burada yapalım
        If cmbKategori.SelectedIndex <= 0 OrElse cmbKategori.SelectedValue Is Nothing OrElse Not IsNumeric(cmbKategori.SelectedValue) Then
            ' A 0 here is reported by the seciliKategoriId <= 0 branch below, but only if the
            ' no-change test has not already matched.
            seciliKategoriId = 0
        Else
            seciliKategoriId = Convert.ToInt32(cmbKategori.SelectedValue)
        End If

        Dim fiyat As Double

        ' The lira sign is stripped so text such as "₺12,50" reaches TryParseFiyat as plain
        ' digits.
        Dim fiyatText As String = txtFiyat.Text.Replace("₺", "").Trim()

        If Not TryParseFiyat(fiyatText, fiyat) Then

            ' Unparseable text becomes 0. Its "0,00" string does not match a loaded price, so the
            ' fiyat <= 0 branch reports it.
            fiyat = 0
        End If

        ' This must use the same "F2" format and tr-TR culture as UrunBilgileriniYukle, because the
        ' no-change check compares text. Example: 12.5 gives "12,50", which matches the text loaded
        ' for that product.
        Dim yeniFiyatStr As String = fiyat.ToString("F2", CultureInfo.GetCultureInfo("tr-TR"))

        ' All four must match for "no change", and that test comes first, so it takes priority
        ' over the validation messages below. Example: typing "12,5" over "12,50" parses to 12.5,
        ' formats back to "12,50", and still counts as unchanged.
        If urunAdi.Equals(orjinalUrunAdi) AndAlso
                   yeniFiyatStr.Equals(orjinalBirimFiyat) AndAlso
                   cmbKategori.Text.Equals(orjinalKategori) AndAlso
                   currentImageState = ImageState.Unchanged Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Herhangi bir değişiklik yapmadınız.")
            Exit Sub

        ElseIf fiyat <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Fiyat 0'dan büyük olmalıdır!")
            Exit Sub

        ElseIf seciliKategoriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir kategori seçin!")
            Exit Sub

        ElseIf String.IsNullOrWhiteSpace(urunAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Ürün adı boş olamaz!")
            Exit Sub

        End If

        Dim resimVeri As Byte() = Nothing
        ' UrunGuncelle receives one of three distinct values: an empty array after a delete, PNG
        ' bytes for a new picture, or Nothing when the picture was not touched.
        Select Case currentImageState

            Case ImageState.Deleted
                ' Resim silindi, DB'ye boş byte dizisi gönder.
                resimVeri = New Byte() {}

            Case ImageState.Modified
                ' Yeni resim seçildi, PicBox'taki resmi byte'a çevir.
                Using ms As New System.IO.MemoryStream()
                    PicResimSol.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    resimVeri = ms.ToArray()
                End Using

            Case ImageState.Unchanged
                ' Resimde değişiklik yok. `resimVeri` Nothing kalacak.

        End Select
        ' 3. İş Mantığı Katmanını Çağırma
        Try
            ' An InvalidOperationException is shown as a warning carrying its own message. Any
            ' other exception is shown as an error.
            yonetici.UrunGuncelle(GuncellenecekUrunId, urunAdi,
                                  fiyat,
                                  seciliKategoriId, resimVeri)

            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Ürün başarıyla güncellendi.")

            ' Form ve grid'i yenile
            FormuTemizle()
            ' FormuTemizle runs before the reload here, the reverse of BtnEkle. Both paths end
            ' with no grid selection, because UrunleriFiltrele clears it.
            UrunleriYukle()

        Catch exSqlOperation As InvalidOperationException ' Veri Katmanı'ndan gelen özel hatayı yakala
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "⚠️" & exSqlOperation.Message)
        Catch exGenel As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Güncelleme hatası: " & exGenel.Message)
        End Try
        ' Add is re-enabled whatever the outcome. After a failure the edit fields still hold the
        ' edited product.
        btnEkle.Enabled = True
    End Sub

    ''' <summary>
    ''' UrunSil reports failure by returning text. Nothing or an empty string means success. Any
    ''' other text is shown as a warning, and the selection stays so the user can retry.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        If GuncellenecekUrunId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "❗ Silmek için bir ürün seçin.")
            Exit Sub
        End If
        If MesajModulu.GosterOnayMesaji("Bu ürünü silmek istediğinize emin misiniz?", "Silme Onayı",
                                MesajModulu.MesajTipi.Onay) = DialogResult.No Then
            Exit Sub
        End If
        Try
            Dim hataMesaji As String = yonetici.UrunSil(GuncellenecekUrunId)
            If String.IsNullOrEmpty(hataMesaji) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "🗑 Ürün başarıyla silindi.")
                FormuTemizle()
                UrunleriYukle()
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, hataMesaji)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme hatası: " & ex.Message)
        End Try
    End Sub

    Private Sub btnTemizle_Click(sender As Object, e As EventArgs) Handles BtnTemizle.Click
        FormuTemizle()
    End Sub

    ''' <summary>
    ''' A single click can raise both this handler and SelectionChanged, loading the same row twice.
    ''' That repeats the same assignments and image fetch. SelectionChanged also covers selection
    ''' changes that come without a click.
    ''' </summary>
    Private Sub DgvUrunler_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvUrunler.CellClick
        If e.RowIndex >= 0 Then
            Dim seciliSatir As DataGridViewRow = DgvUrunler.Rows(e.RowIndex)
            UrunBilgileriniYukle(seciliSatir)
        End If
    End Sub

    Private Sub DgvUrunler_SelectionChanged(sender As Object, e As EventArgs) Handles DgvUrunler.SelectionChanged
        ' While rows are being refilled, selection changes must not load rows into the edit
        ' fields. Otherwise the fields and snapshots would change under the user.
        If Not isLoading AndAlso DgvUrunler.SelectedRows.Count > 0 Then
            Dim seciliSatir As DataGridViewRow = DgvUrunler.SelectedRows(0)
            UrunBilgileriniYukle(seciliSatir)
        End If
    End Sub

    ''' <summary>
    ''' Copies the row into the edit fields and fetches the image separately by id. It then takes
    ''' the snapshots, resets the image state and switches the buttons to edit mode, so it must
    ''' finish before BtnGuncelle can compare anything.
    ''' </summary>
    Private Sub UrunBilgileriniYukle(ByVal seciliSatir As DataGridViewRow)

        ' Reads the hidden UrunId column set up in DgvUrunlerAyarla.
        GuncellenecekUrunId = Convert.ToInt32(seciliSatir.Cells("UrunId").Value)

        txtUrunAdi.Text = Convert.ToString(seciliSatir.Cells("UrunAdi").Value)

        ' The price is written with "F2" in tr-TR, the culture the price box reads, and this same
        ' text becomes orjinalBirimFiyat.
        txtFiyat.Text = Convert.ToDouble(seciliSatir.Cells("BirimFiyat").Value).ToString("F2", CultureInfo.GetCultureInfo("tr-TR"))
        ' Setting Text on the bound combo selects the category with that display name, so
        ' SelectedValue then yields its id for BtnGuncelle.
        cmbKategori.Text = Convert.ToString(seciliSatir.Cells("KategoriAdi").Value)

        ' Resmi yükle
        ResimYardimci.ResmiDegistir(PicResimSol, defaultImage, defaultImage)
        Try
            Dim resimVeri As Byte() = yonetici.UrunResminiGetir(GuncellenecekUrunId)
            ' An empty array counts as "no image", the same as Nothing, so the default picture
            ' stays.
            If resimVeri IsNot Nothing AndAlso resimVeri.Length > 0 Then
                ResimYardimci.ResmiDegistir(PicResimSol, ResimYardimci.ByteArraydenResimYap(resimVeri), defaultImage)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Resim yüklenemedi: " & ex.Message)
        End Try

        ' Snapshots are taken after the fields are filled, so they hold exactly the text
        ' BtnGuncelle will see if the user changes nothing.
        orjinalUrunAdi = txtUrunAdi.Text
        orjinalBirimFiyat = txtFiyat.Text
        orjinalKategori = cmbKategori.Text
        OrjinalResim = PicResimSol.Image
        ' Her yeni ürün seçildiğinde durumu sıfırla
        currentImageState = ImageState.Unchanged

        btnEkle.Enabled = False
        btnGuncelle.Enabled = True
        btnSil.Enabled = True
        btnResimEkle.Enabled = True
        ' Removing the image is offered only when a stored picture replaced the default object.
        If PicResimSol.Image Is defaultImage Then
            btnResimSil.Enabled = False
        Else
            btnResimSil.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reloads using the current search text, so a refresh after add, update or delete keeps the
    ''' user's filter.
    ''' </summary>
    Private Sub UrunleriYukle()
        Dim araMetni As String = txtAra.Text.Trim()
        UrunleriFiltrele(araMetni)
    End Sub

    ''' <summary>
    ''' The column order UrunId, UrunAdi, BirimFiyat, KategoriAdi must match the positional Rows.Add
    ''' in UrunleriFiltrele.
    ''' </summary>
    Private Sub DgvUrunlerAyarla()

        With DgvUrunler
            ' Sütun başlıklarını tanımla
            .Columns.Clear()
            .Columns.Add("UrunId", "ID")
            .Columns.Add("UrunAdi", "Ürün Adı")
            .Columns.Add("BirimFiyat", "Fiyat (₺)")
            .Columns.Add("KategoriAdi", "Kategori")

            ' Ürün ID sütununu gizle
            .Columns("UrunId").Visible = False

            .Columns("UrunAdi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' Fiyat sütununu düzenle: Türk Lira formatında göster
            .Columns("BirimFiyat").DefaultCellStyle.Format = "C2" ' Para birimi formatı (₺ ile)
            .Columns("BirimFiyat").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("tr-TR") ' Türk kültür formatı

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AllowUserToAddRows = False ' Kullanıcıların satır eklemesini devre dışı bırak

            .Columns("UrunAdi").ReadOnly = True
            .Columns("KategoriAdi").ReadOnly = True
            .Columns("UrunId").ReadOnly = True
            ' Only the price is editable in the grid. CellBeginEdit also cancels edits started on
            ' any other column.
            .Columns("BirimFiyat").ReadOnly = False

        End With
    End Sub

    ''' <summary>
    ''' Returns the whole form to add mode. It clears the product and category fields, sets the id
    ''' to -1, restores the default picture, selects the placeholder category and resets the
    ''' buttons, both grid selections and the image state.
    ''' </summary>
    Private Sub FormuTemizle()

        txtUrunAdi.Clear()
        txtFiyat.Clear()

        GuncellenecekUrunId = -1
        txtUrunAdi.Focus()
        btnEkle.Enabled = True
        ' Varsayılan görseli göster
        PicResimSol.Image = defaultImage
        ' Index 0 is the placeholder, so the next add must pick a category again.
        cmbKategori.SelectedIndex = 0

        btnGuncelle.Enabled = False
        btnSil.Enabled = False
        btnResimSil.Enabled = False
        btnResimEkle.Enabled = True

        btnKategoriEkle.Enabled = True
        btnGuncelleKategori.Enabled = False
        btnSilKategori.Enabled = False
        txtYeniKategori.Clear()
        ' Any SelectionChanged raised here finds no selected rows and does nothing.
        DgvUrunler.ClearSelection()
        dgvKategoriler.ClearSelection()

        currentImageState = ImageState.Unchanged

    End Sub

    ''' <summary>
    ''' Creates the columns if none exist, empties the grid, and asks the manager for products
    ''' matching the text. It then adds each row by position while isLoading is True.
    ''' </summary>
    Private Sub UrunleriFiltrele(ByVal araMetni As String)
        If DgvUrunler.Columns.Count = 0 Then
            Try
                DgvUrunlerAyarla()
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Filtreleme öncesi DataGridView sütunları ayarlanamadı: " & ex.Message)
                Return
            End Try
        End If

        ' Rows are cleared before the manager and data checks, so any failure below leaves the
        ' grid empty.
        DgvUrunler.Rows.Clear()
        ' The previous flag is restored instead of forcing False, so a call made during Load keeps
        ' the form in its loading state.
        Dim oncekiIsLoading As Boolean = isLoading

        Try
            If yonetici Is Nothing Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata,
                                        "Kritik Hata: Ürün Yöneticisi başlatılamadı. Form_Load kontrol edin.")
                Return
            End If

            Dim dt As DataTable = yonetici.UrunleriGetir(araMetni)

            If dt Is Nothing OrElse dt.Rows Is Nothing Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürün verisi alınamadı (DataTable boş döndü).")
                Return
            End If

            isLoading = True
            For Each row As DataRow In dt.Rows
                ' The price is converted to Double so the C2 cell format applies. A row whose
                ' price cannot be converted stops the loop, and the rows added so far stay visible
                ' with an error message.
                DgvUrunler.Rows.Add(row("UrunId"), row("UrunAdi").ToString(),
                                            Convert.ToDouble(row("BirimFiyat")),
                            Convert.ToString(row("KategoriAdi")))
            Next

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Filtrelenmiş ürünler yüklenemedi: " & ex.Message)
        End Try


        DgvUrunler.ClearSelection()
        ' Restored after the Try, so an exception in the loop cannot leave isLoading stuck at
        ' True.
        isLoading = oncekiIsLoading
    End Sub

    Private Sub TxtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        ' Skipped when Load could not create the manager. Otherwise every change to the search
        ' text re-queries and refills the grid.
        If yonetici Is Nothing Then Exit Sub

        Dim araMetni As String = txtAra.Text.Trim()
        UrunleriFiltrele(araMetni)
    End Sub

    ''' <summary>
    ''' Inserts a placeholder row into the fetched table at index 0 with id 0 before binding. The
    ''' add and update checks depend on that index and id.
    ''' </summary>
    Private Sub KategorileriYukle()
        Try
            Dim dt As DataTable = yonetici.KategorileriGetir()

            Dim emptyRow As DataRow = dt.NewRow()
            emptyRow("KategoriId") = 0
            emptyRow("KategoriAdi") = "Kategori seçiniz..."
            dt.Rows.InsertAt(emptyRow, 0)

            ' DisplayMember and ValueMember are set before DataSource, so the binding uses them
            ' from the start, and SelectedValue returns KategoriId.
            cmbKategori.DisplayMember = "KategoriAdi"
            cmbKategori.ValueMember = "KategoriId"
            cmbKategori.DataSource = dt
            cmbKategori.SelectedIndex = 0
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategoriler yüklenemedi: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The columns are rebuilt on every call, so repeated reloads never stack duplicate columns.
    ''' The table is fetched again here, so this grid has no placeholder row.
    ''' </summary>
    Private Sub KategoriListesiniYukle()
        dgvKategoriler.Rows.Clear()
        dgvKategoriler.Columns.Clear()
        dgvKategoriler.Columns.Add("KategoriId", "ID")
        dgvKategoriler.Columns.Add("KategoriAdi", "Kategori Adı")
        dgvKategoriler.Columns("KategoriId").Visible = False
        dgvKategoriler.Columns("KategoriAdi").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        With dgvKategoriler
            dgvKategoriler.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AllowUserToAddRows = False
        End With

        Try
            Dim dt As DataTable = yonetici.KategorileriGetir()

            For Each row As DataRow In dt.Rows
                dgvKategoriler.Rows.Add(row("KategoriId"), row("KategoriAdi").ToString())
            Next
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategoriler yüklenemedi: " & ex.Message)
        End Try

        ' Puts the category buttons in add mode until a category row is clicked.
        btnKategoriEkle.Enabled = True
        btnGuncelleKategori.Enabled = False
        btnSilKategori.Enabled = False

    End Sub

    ''' <summary>
    ''' Loads the clicked category into the name box and its id into GuncellenecekKategoriId, then
    ''' switches the category buttons to edit mode.
    ''' </summary>
    Private Sub DgvKategoriler_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvKategoriler.CellClick
        If e.RowIndex >= 0 Then
            Dim seciliSatir As DataGridViewRow = dgvKategoriler.Rows(e.RowIndex)
            GuncellenecekKategoriId = Convert.ToInt32(seciliSatir.Cells("KategoriId").Value)
            txtYeniKategori.Text = seciliSatir.Cells("KategoriAdi").Value.ToString()
        End If


        btnKategoriEkle.Enabled = False
        btnGuncelleKategori.Enabled = True
        btnSilKategori.Enabled = True

    End Sub

    ''' <summary>
    ''' Rejects empty names and names the manager reports as existing. After an insert it reloads
    ''' both the combo and the category grid.
    ''' </summary>
    Private Sub BtnKategoriEkle_Click(sender As Object, e As EventArgs) Handles btnKategoriEkle.Click

        Dim kategoriAdi As String = txtYeniKategori.Text.Trim()

        If String.IsNullOrWhiteSpace(kategoriAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Kategori adı boş olamaz.")
            Exit Sub
        End If

        Try
            If yonetici.KategoriVarMi(kategoriAdi, -1) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "⚠️ Bu kategori zaten kayıtlı!")
                Exit Sub
            End If

            yonetici.KategoriEkle(kategoriAdi)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "✅ Kategori başarıyla eklendi.")

            txtYeniKategori.Clear()

            ' Both views are reloaded so the new category appears in the product combo and in the
            ' category grid.
            KategorileriYukle()
            KategoriListesiniYukle()
            ' FormuTemizle also clears the product fields, so an unsaved product edit is lost
            ' after a category change.
            FormuTemizle()

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hata: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Renames the selected category. An InvalidOperationException from the manager is shown as an
    ''' informational warning carrying its own text, and other exceptions as errors.
    ''' </summary>
    Private Sub BtnGuncelleKategori_Click(sender As Object, e As EventArgs) Handles btnGuncelleKategori.Click
        If GuncellenecekKategoriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "🔍 Güncellenecek bir kategori seçmediniz.")
            Exit Sub
        End If

        Dim kategoriAdi As String = txtYeniKategori.Text.Trim()

        If String.IsNullOrWhiteSpace(kategoriAdi) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "⚠️ Kategori adı boş olamaz.")
            Exit Sub
        End If

        Try
            yonetici.KategoriGuncelle(GuncellenecekKategoriId, kategoriAdi)

            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "✅ Kategori adı başarıyla güncellendi.")
            txtYeniKategori.Clear()
            GuncellenecekKategoriId = -1

            ' Rebinding the combo resets it to the placeholder, and the grid shows the new name.
            KategorileriYukle()
            KategoriListesiniYukle()
            FormuTemizle()
        Catch ex As InvalidOperationException
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "ℹ️ " & ex.Message)
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Kategori güncellenirken hata oluştu: " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Needs a clicked category and a confirmation. An InvalidOperationException from KategoriSil
    ''' is shown as a warning with its own message, other exceptions as an error.
    ''' </summary>
    Private Sub BtnSilKategori_Click(sender As Object, e As EventArgs) Handles btnSilKategori.Click
        If GuncellenecekKategoriId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Silinecek kategoriyi seçin.")
            Exit Sub
        End If

        If MesajModulu.GosterOnayMesaji("Bu kategoriyi silmek istiyor musunuz?", "Silme Onayı",
                MesajModulu.MesajTipi.Uyari) = DialogResult.No Then
            Exit Sub
        End If

        Try
            yonetici.KategoriSil(GuncellenecekKategoriId)
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "🗑 Kategori başarıyla silindi.")
            txtYeniKategori.Clear()
            GuncellenecekKategoriId = -1

            KategorileriYukle()
            KategoriListesiniYukle()
            ' Reloads happen only after a successful delete, so a refused delete keeps the
            ' category selected.
            FormuTemizle()
        Catch ex As InvalidOperationException
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, ex.Message)
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Beklenmeyen hata: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picker opens modeless and its result is applied when it closes. Closing without a choice
    ''' changes nothing.
    ''' </summary>
    Private Sub BtnResimEkle_Click(sender As Object, e As EventArgs) Handles btnResimEkle.Click
        Dim formResimsec As New FormResimSec()

        AddHandler formResimsec.FormClosed, Sub(s, args)
                                                If formResimsec.SecilenResim IsNot Nothing Then
                                                    ' New Bitmap gives the picture box its own copy,
                                                    ' separate from the picker's image object.
                                                    PicResimSol.Image = New Bitmap(formResimsec.SecilenResim)

                                                    ' Marks the picture as changed for BtnGuncelle.
                                                    ' BtnEkle instead checks the picture against
                                                    ' defaultImage.
                                                    currentImageState = ImageState.Modified

                                                    btnResimSil.Enabled = True
                                                End If
                                            End Sub
        formResimsec.Show()  ' Modeless olarak aç
    End Sub

    ' Artık kullanılmayan fonksiyon.
    Private Sub BtnResimGuncelle_Click(sender As Object, e As EventArgs)
        Dim formResimsec As New FormResimSec()

        AddHandler formResimsec.FormClosed, Sub(s, args)
                                                If formResimsec.SecilenResim IsNot Nothing Then
                                                    PicResimSol.Image = New Bitmap(formResimsec.SecilenResim)

                                                    currentImageState = ImageState.Modified

                                                    btnResimSil.Enabled = True
                                                End If
                                            End Sub

        formResimsec.Show()  ' Modeless olarak aç
    End Sub

    ''' <summary>
    ''' Only changes what is on screen and the state. In edit mode the stored image is cleared when
    ''' Update sends the empty array. In add mode the product is then saved without an image.
    ''' </summary>
    Private Sub BtnResimSil_Click(sender As Object, e As EventArgs) Handles btnResimSil.Click
        If MesajModulu.GosterOnayMesaji("Resmi kaldırmak istediğinize emin misiniz?" & vbCrLf &
                                        "(Değişiklik, ana 'Güncelle' butonuna basınca kaydedilecektir.)",
                                        "Resmi Kaldır", MesajModulu.MesajTipi.Onay) = DialogResult.Yes Then

            ' Uses the shared default object, so later reference checks treat the product as
            ' having no image.
            PicResimSol.Image = defaultImage

            currentImageState = ImageState.Deleted

            btnResimSil.Enabled = False
            btnResimEkle.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Tries tr-TR without grouping, then en-US, then tr-TR with grouping, then tr-TR again after
    ''' removing spaces and the lira sign and turning dots into commas. Example: "150,50" succeeds
    ''' on the first try as 150.5.
    ''' </summary>
    Private Function TryParseFiyat(girdi As String, ByRef sonuc As Double) As Boolean
        ' 1. Deneme: Türkçe (0,99)
        If Double.TryParse(girdi, NumberStyles.Any And Not NumberStyles.AllowThousands, CultureInfo.GetCultureInfo("tr-TR"), sonuc) Then
            ' Example: "1,234" succeeds here as 1.234, because without AllowThousands the comma is
            ' only the tr-TR decimal sign.
            Return True
        ElseIf Double.TryParse(girdi, NumberStyles.Any, CultureInfo.GetCultureInfo("en-US"), sonuc) Then
            ' Example: "12.5" fails the first try, because the dot is not a decimal sign in tr-TR,
            ' and succeeds here as 12.5.
            Return True
        ElseIf Double.TryParse(girdi, NumberStyles.Any, CultureInfo.GetCultureInfo("tr-TR"), sonuc) Then
            ' Example: "1.250,75" fails both earlier tries and succeeds here as 1250.75, with the
            ' dot read as the tr-TR group separator.
            Return True
        End If

        ' Son deneme: nokta yerine virgül (ör. "0,99")
        If Double.TryParse(girdi.Replace(" ", "").Replace("₺", "").Replace(".", ","), NumberStyles.Any, CultureInfo.GetCultureInfo("tr-TR"), sonuc) Then
            ' Reached only after all three tries failed. Spaces and the lira sign are removed and
            ' every dot becomes a comma before a final tr-TR parse.
            Return True
        End If

        ' On failure, sonuc holds the 0 that the last TryParse wrote, which BtnGuncelle relies on.
        Return False
    End Function

    ''' <summary>
    ''' Cancels edits on every column except the price. For the price column it records the current
    ''' value so CellEndEdit can restore it.
    ''' </summary>
    Private Sub DgvUrunler_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DgvUrunler.CellBeginEdit
        If e.RowIndex >= 0 AndAlso DgvUrunler.Columns(e.ColumnIndex).Name <> "BirimFiyat" Then
            e.Cancel = True
        ElseIf e.RowIndex >= 0 Then
            eskiFiyatDegeri = DgvUrunler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        End If
    End Sub

    Private Sub DgvUrunler_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DgvUrunler.CellValidating
        If e.RowIndex >= 0 AndAlso DgvUrunler.Columns(e.ColumnIndex).Name = "BirimFiyat" Then
            ' FormattedValue is the text as typed, checked before it is written into the cell.
            Dim girdi As String = Convert.ToString(e.FormattedValue)
            Dim sonuc As Double

            ' Cancelling keeps the cell in edit mode until a parseable price is typed, above zero
            ' when it was edited, or the edit is abandoned.
            If Not TryParseFiyat(girdi, sonuc) OrElse (DgvUrunler.IsCurrentCellInEditMode AndAlso sonuc <= 0) Then
                e.Cancel = True
                ' Hata mesajını burada göster, kullanıcı anlasın:
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçerli bir fiyat girin (ör. 150,50).")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves a grid price edit at once through UrunFiyatGuncelle, separate from the Update button
    ''' and the edit fields. If saving fails, the old value is put back.
    ''' </summary>
    Private Sub DgvUrunler_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvUrunler.CellEndEdit
        If e.RowIndex >= 0 AndAlso DgvUrunler.Columns(e.ColumnIndex).Name = "BirimFiyat" Then
            Dim seciliSatir As DataGridViewRow = DgvUrunler.Rows(e.RowIndex)
            Dim urunId As Integer = Convert.ToInt32(seciliSatir.Cells("UrunId").Value)
            Dim girilenFiyat As String = Convert.ToString(seciliSatir.Cells("BirimFiyat").Value)
            Dim yeniFiyat As Double

            ' Only parsing is checked here; CellValidating already rejects zero and negative prices,
            ' like the fiyat <= 0 rules of the add and update buttons.
            If TryParseFiyat(girilenFiyat, yeniFiyat) Then
                Try
                    yonetici.UrunFiyatGuncelle(urunId, yeniFiyat)
                    ' The parsed Double replaces the typed text so the cell shows in the column's
                    ' currency format again.
                    seciliSatir.Cells("BirimFiyat").Value = yeniFiyat ' Güncellenmiş değeri göster
                    DgvUrunler.InvalidateRow(e.RowIndex)
                Catch ex As Exception
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Fiyat güncellenirken hata: " & ex.Message)
                    seciliSatir.Cells("BirimFiyat").Value = eskiFiyatDegeri
                End Try
            Else
                ' Text that cannot be parsed ends the edit without saving.
                DgvUrunler.CancelEdit()
            End If
        End If
    End Sub

    Private Sub TxtUrunAdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUrunAdi.KeyPress
        ' Each keystroke is filtered by GirdiYardimcisi.ValidateInput with the HarfSayiBosluk
        ' rule. The category name box below uses the same rule.
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    Private Sub TxtYeniKategori_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtYeniKategori.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfSayiBosluk)
    End Sub

    ''' <summary>
    ''' KeyPreview, set in Load, lets F5 reach the form even when a child control has focus.
    ''' SuppressKeyPress then stops the key from reaching that control.
    ''' </summary>
    Private Sub FormUrunTanimla_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            FormuTemizle()
            e.Handled = True
            e.SuppressKeyPress = True ' Windows Ses uyarısını engelle
        End If
    End Sub

    ''' <summary>
    ''' Set by the picture buttons, UrunBilgileriniYukle and FormuTemizle. Only BtnGuncelle reads
    ''' it, to pick the image argument.
    ''' </summary>
    Private currentImageState As ImageState = ImageState.Unchanged

    ''' <summary>
    ''' Unchanged is the starting value and is restored on every product load and every form clear.
    ''' </summary>
    Private Enum ImageState
        Unchanged ' Resim ilk yüklendiği gibi, dokunulmamış
        Modified  ' Yeni bir resim seçildi (Ekle veya Güncelle butonu ile)
        Deleted   ' 'Sil' butonu ile resim kaldırılmak istendi
    End Enum

End Class
