' Collects and saves a family member for a main customer, either by editing an existing member or
' by adding a new or already registered person. The constructor sets the mode: a positive
' edited-member id means edit mode, with prefilled fields and a data-bound relationship list.
' Otherwise the form is in add mode, where a picked existing customer may be moved out of another
' family, or, if that customer heads a family, have the whole family merged in. Saving runs
' GirdileriDogrula and then one of four MusteriYoneticisi operations; each success raises the
' change notification for the main customer and closes with OK. The phone and birth-date boxes
' reformat themselves as the user types and share one re-entrancy flag.
Imports System.Text.RegularExpressions

Public Class FormAileUyesiEkle

    ''' <summary>
    ''' Re-entrancy guard shared by the phone and birth-date TextChanged handlers. Writing txt.Text
    ''' inside a handler raises TextChanged again, and the flag makes that nested call return at
    ''' once.
    ''' </summary>
    Private _isFormatting As Boolean = False
    ''' <summary>
    ''' Id of the customer whose family is being edited. It is passed to every save, validation and
    ''' load call, and it is the id sent with the change notification.
    ''' </summary>
    Private ReadOnly _anaMusteriId As Integer
    Private ReadOnly _eklenecekAileId As Integer
    ''' <summary>
    ''' A value of -1 (or anything not positive) means add mode, and a positive value means edit
    ''' mode. The Load handler, btnKaydet_Click and GirdileriDogrula all branch on "&gt; 0".
    ''' </summary>
    Private ReadOnly _duzenlenenMusteriId As Integer = -1
    ''' <summary>
    ''' Relationship types read once at load. The table is bound to cmbYakinlikTipi directly in edit
    ''' mode, and only on first drop-down in add mode. It stays Nothing if reading failed.
    ''' </summary>
    Private _yakinlikTipleriData As DataTable
    ''' <summary>
    ''' Id picked through btnMevcutMusteriSec, or -1 when the user is entering a new person. Any
    ''' value other than -1 routes saving away from YeniKayitVeIliskiIsleminiYap.
    ''' </summary>
    Private _secilenMevcutMusteriId As Integer = -1
    ''' <summary>
    ''' Set only after the user confirms merging a family head. It selects
    ''' AileBirlestirmeIsleminiYap over MevcutMusteriyiAileyeEkleIsleminiYap when saving.
    ''' </summary>
    Private _secilenMusteriBirAileReisiMi As Boolean = False

    ''' <summary>
    ''' Stores the ids only. Mode-dependent UI setup is deferred to Load, so that the designer's
    ''' controls already exist.
    ''' </summary>
    Public Sub New(anaMusteriId As Integer, aileId As Integer, Optional duzenlenecekMusteriId As Integer = -1)
        InitializeComponent()
        _anaMusteriId = anaMusteriId
        _eklenecekAileId = aileId
        _duzenlenenMusteriId = duzenlenecekMusteriId
    End Sub

    Private Sub FormAileUyesiEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Must run before the edit branch below, which binds _yakinlikTipleriData to the combo.
        YakinlikTipleriniHazirla()
        cmbCinsiyet.Items.Clear()
        cmbCinsiyet.Items.Add("Cinsiyet Seçiniz...")
        cmbCinsiyet.Items.Add("Erkek")
        cmbCinsiyet.Items.Add("Kadın")
        cmbCinsiyet.SelectedIndex = 0
        ' In edit mode the combo is bound at once, with no placeholder item. In add mode it starts
        ' with only the placeholder text, which cmbYakinlikTipi_DropDown later replaces with the
        ' bound list.
        If _duzenlenenMusteriId > 0 Then
            Me.Text = "Aile Üyesi Bilgilerini Düzenle"
            BtnKaydet.Text = "Güncelle"
            BtnKaydet.Image = My.Resources.BtnGuncelle
            cmbYakinlikTipi.Enabled = True
            cmbYakinlikTipi.DataSource = _yakinlikTipleriData
            cmbYakinlikTipi.DisplayMember = "TipAdi"
            cmbYakinlikTipi.ValueMember = "YakinlikTipiID"
            ' Fills the text fields and returns the member's relationship type id, or -1 if
            ' loading failed.
            Dim yakinlikTipiID As Integer = MevcutUyeBilgileriniYukle()
            Try
                ' SelectedValue matches items by equality on the boxed value, so the type must
                ' equal the column's type. If the assignment throws or finds no match, the
                ' selection stays at -1 and the loop below takes over.
                cmbYakinlikTipi.SelectedValue = Convert.ToInt64(yakinlikTipiID)
            Catch
            End Try

            ' Fallback that compares each row's id numerically after converting to Int32, so a
            ' type mismatch between the column and the stored id no longer prevents a match.
            If cmbYakinlikTipi.SelectedIndex = -1 AndAlso yakinlikTipiID > 0 Then
                For i As Integer = 0 To cmbYakinlikTipi.Items.Count - 1
                    Dim rowView As DataRowView = CType(cmbYakinlikTipi.Items(i), DataRowView)
                    If Convert.ToInt32(rowView("YakinlikTipiID")) = yakinlikTipiID Then
                        cmbYakinlikTipi.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        Else
            Me.Text = "Yeni Aile Üyesi Ekle"
            BtnKaydet.Text = "Kaydet"
            ' The DataSource has to be cleared before Items can be edited by hand. The placeholder
            ' string must stay identical to the literals checked in GirdileriDogrula and in the
            ' drop-down handlers.
            cmbYakinlikTipi.DataSource = Nothing
            cmbYakinlikTipi.Items.Clear()
            cmbYakinlikTipi.Items.Add("Yakınlık Tipi Seçiniz...")
            cmbYakinlikTipi.SelectedIndex = 0
        End If

        ' Loads tooltip definitions from the json file and then applies them to this form's
        ' controls, through IpuclariniYapilandir.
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

    ''' <summary>
    ''' Attaches an already registered customer who is not a family head to the main customer's
    ''' family. The customer's own data is not sent, only the id, relationship type id and
    ''' relationship name. A False result keeps the dialog open and shows the returned message.
    ''' </summary>
    Private Sub MevcutMusteriyiAileyeEkleIsleminiYap()
        Try
            Dim sonuc = MusteriYoneticisi.MevcutMusteriyiAileyeEkle(_anaMusteriId, _secilenMevcutMusteriId, CType(cmbYakinlikTipi.SelectedValue, Integer), cmbYakinlikTipi.Text)
            If sonuc.Item1 Then
                ' Sends the change notification with the main customer's id, not the added
                ' person's id, in every success path of this form.
                MainEventHub.Instance.OnMusteriDegisti(_anaMusteriId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, sonuc.Item2)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, sonuc.Item2)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Mevcut müşteri aileye eklenirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch order matters. Edit mode wins over everything; then a picked existing customer (a
    ''' family head is merged, anyone else is attached); only when nothing was picked is a new
    ''' record created.
    ''' </summary>
    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        If Not GirdileriDogrula() Then Return
        If _duzenlenenMusteriId > 0 Then
            GuncellemeIsleminiYap()
            Return
        End If
        If _secilenMevcutMusteriId > 0 Then
            If _secilenMusteriBirAileReisiMi Then
                AileBirlestirmeIsleminiYap()
                Return
            End If
            MevcutMusteriyiAileyeEkleIsleminiYap()
            Return
        End If
        YeniKayitVeIliskiIsleminiYap()
    End Sub

    ''' <summary>
    ''' Moves the picked family head, and with them their family, under the main customer, after
    ''' confirmation in btnMevcutMusteriSec_Click. Results are handled the same way as in
    ''' MevcutMusteriyiAileyeEkleIsleminiYap.
    ''' </summary>
    Private Sub AileBirlestirmeIsleminiYap()
        Try
            Dim sonuc = MusteriYoneticisi.AileBirlestir(_secilenMevcutMusteriId, _anaMusteriId, CType(cmbYakinlikTipi.SelectedValue, Integer), cmbYakinlikTipi.Text)
            If sonuc.Item1 Then
                MainEventHub.Instance.OnMusteriDegisti(_anaMusteriId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, sonuc.Item2)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, sonuc.Item2)
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aile birleştirilirken bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False at the first failing rule, after showing a message and usually focusing the
    ''' offending control. Later checks, including the database uniqueness and relationship checks,
    ''' run only when all local format checks pass.
    ''' </summary>
    Private Function GirdileriDogrula() As Boolean
        ' An unselected relationship is detected by the placeholder text, so this works both when
        ' the combo holds only the placeholder and when it is data-bound.
        If String.IsNullOrWhiteSpace(txtAdSoyad.Text) OrElse cmbYakinlikTipi.Text = "Yakınlık Tipi Seçiniz..." Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, "Ad Soyad ve Yakınlık Derecesi alanları boş bırakılamaz.")
            Return False
        End If
        ' Gender is required only while the combo is enabled. It is disabled after picking an
        ' existing customer, whose stored gender is shown as read-only.
        If cmbCinsiyet.Enabled AndAlso cmbCinsiyet.SelectedIndex <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen cinsiyet seçiniz.")
            cmbCinsiyet.Focus()
            Return False
        End If
        If Not chkTcYok.Checked Then
            If String.IsNullOrWhiteSpace(txtTCKimlikNo.Text) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "T.C. Kimlik numarasını giriniz veya 'T.C. Yok' seçeneğini işaretleyiniz.")
                txtTCKimlikNo.Focus()
                Return False
            End If
            ' Length and the pattern together require exactly 11 characters, all of them digits.
            If txtTCKimlikNo.Text.Length <> 11 OrElse Not Regex.IsMatch(txtTCKimlikNo.Text, "^[0-9]+$") Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "T.C. Kimlik Numarası 11 haneli ve sadece rakamlardan oluşmalıdır.")
                txtTCKimlikNo.Focus()
                Return False
            End If
        End If
        ' Computed before the checkbox test because the digit-only form is reused for the
        ' uniqueness query. For example, "(532) 123-4567" becomes "5321234567".
        Dim formattanArınmısTelefon As String = Regex.Replace(txtTelefon.Text, "[^0-9]", "")
        If Not chkTelefonYok.Checked Then
            If String.IsNullOrWhiteSpace(txtTelefon.Text) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Telefon numarasını giriniz veya 'Telefon Yok' seçeneğini işaretleyiniz.")
                txtTelefon.Focus()
                Return False
            End If
            ' Counts digits only, so the parentheses, space and dash added by
            ' txtTelefon_TextChanged do not affect the length.
            If formattanArınmısTelefon.Length <> 10 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Telefon numarası 10 haneli olmalıdır (örn: 532 123 4567).")
                txtTelefon.Focus()
                Return False
            End If
        End If
        ' Passport has no format rule here. It only needs to be non-blank unless "Pasaport Yok" is
        ' checked.
        If Not chkPasaportYok.Checked Then
            If String.IsNullOrWhiteSpace(txtPasaport.Text) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Pasaport numarasını giriniz veya 'Pasaport Yok' seçeneğini işaretleyiniz.")
                txtPasaport.Focus()
                Return False
            End If
        End If
        ' The literal "  .  ." is the empty look of a date mask, and like a blank box it means no
        ' birth date. The date is then optional.
        If Not String.IsNullOrWhiteSpace(txtDogumTarihi.Text) AndAlso txtDogumTarihi.Text <> "  .  ." Then
            ' Expects day, month and year separated by dots, as txtDogumTarihi_TextChanged
            ' produces. "01.01" gives two parts and is rejected.
            Dim parcalar() As String = txtDogumTarihi.Text.Split("."c)
            Dim gun, ay, yil As Integer
            If parcalar.Length <> 3 OrElse
               Not Integer.TryParse(parcalar(0), gun) OrElse
               Not Integer.TryParse(parcalar(1), ay) OrElse
               Not Integer.TryParse(parcalar(2), yil) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Tarih formatı bozuk. Lütfen 'gg.aa.yyyy' formatında giriniz.")
                txtDogumTarihi.Focus()
                Return False
            End If
            ' Runs on the raw year, before two-digit expansion, so "90" passes here and is judged
            ' only after it becomes a four-digit year.
            If yil > DateTime.Now.Year Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum yılı, mevcut yıldan büyük olamaz.")
                txtDogumTarihi.Focus()
                Return False
            End If
            ' A year of 0 to 99 gets a century. When DateTime.Now.Year - 2000 is 25, "30" becomes
            ' 1930 and "07" becomes 2007. The box is rewritten in dd.MM.yyyy form, which the save
            ' methods require.
            If yil >= 0 AndAlso yil < 100 Then
                If yil > (DateTime.Now.Year - 2000) Then yil += 1900 Else yil += 2000
                txtDogumTarihi.Text = $"{gun:D2}.{ay:D2}.{yil}"
            End If
            Dim gecerliTarih As DateTime
            Dim formatlar() As String = {"dd.MM.yyyy", "dd.MM.yy"}
            ' Catches impossible dates that passed the integer split, such as 30.02.1990 or month
            ' 13. The "dd.MM.yy" format accepts text that was not rewritten above.
            If Not DateTime.TryParseExact(txtDogumTarihi.Text, formatlar, System.Globalization.CultureInfo.InvariantCulture,
                                      System.Globalization.DateTimeStyles.None, gecerliTarih) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçersiz tarih. (Örn: 30 Şubat olamaz).")
                txtDogumTarihi.Focus()
                Return False
            End If
            ' Compares the whole date with the current moment, so a later day within the current
            ' year is rejected even though the year check passed.
            If gecerliTarih > DateTime.Now Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Doğum tarihi, şu andan daha ileri bir tarih olamaz.")
                txtDogumTarihi.Focus()
                Return False
            End If
        End If

        ' E-mail is optional. When given, it only needs to contain "@" and "." somewhere.
        If Not String.IsNullOrWhiteSpace(txtEmail.Text) Then
            If Not txtEmail.Text.Contains("@") OrElse Not txtEmail.Text.Contains(".") Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir e-posta adresi giriniz.")
                txtEmail.Focus()
                Return False
            End If
        End If
        ' The record's own id is excluded from the duplicate search: the edited member, or the
        ' picked existing customer whose stored values are being shown. In that case they do not
        ' count as duplicates of themselves. -1 excludes nothing.
        Dim guncellenecekId As Integer = -1
        If _duzenlenenMusteriId > 0 Then
            guncellenecekId = _duzenlenenMusteriId
        ElseIf _secilenMevcutMusteriId > 0 Then
            guncellenecekId = _secilenMevcutMusteriId
        End If
        ' Values flagged as absent are sent as empty strings, and the phone is sent in its
        ' digit-only form.
        Dim tempTc As String = If(chkTcYok.Checked, "", txtTCKimlikNo.Text.Trim())
        Dim tempPasaport As String = If(chkPasaportYok.Checked, "", txtPasaport.Text.Trim())
        Dim tempTelefon As String = If(chkTelefonYok.Checked, "", formattanArınmısTelefon)

        ' The database check is skipped entirely when TC, passport, e-mail and phone are all
        ' blank.
        If Not String.IsNullOrWhiteSpace(tempTc) OrElse
       Not String.IsNullOrWhiteSpace(tempPasaport) OrElse
       Not String.IsNullOrWhiteSpace(txtEmail.Text) OrElse
       Not String.IsNullOrWhiteSpace(tempTelefon) Then

            Dim sonuc = MusteriYoneticisi.MusteriBenzersizMi(tempTc, tempPasaport, txtEmail.Text.Trim(), tempTelefon, guncellenecekId)

            If Not sonuc.Item1 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, sonuc.Item2)
                ' The field to focus is chosen by looking for keywords in the returned message. If
                ' none of the first three keywords is found, focus goes to the e-mail box.
                If sonuc.Item2.Contains("T.C.") Then
                    txtTCKimlikNo.Focus()
                ElseIf sonuc.Item2.Contains("Pasaport") Then
                    txtPasaport.Focus()
                ElseIf sonuc.Item2.Contains("Telefon") Then
                    txtTelefon.Focus()
                Else
                    txtEmail.Focus()
                End If
                Return False
            End If
        End If

        ' Passes the edited member's id, or -1 in add mode, with the chosen relationship type. The
        ' placeholder check above guarantees a bound item is selected, so SelectedValue holds an
        ' id here.
        Dim iliskiSonuc = MusteriYoneticisi.IliskiGecerliMi(_anaMusteriId, _duzenlenenMusteriId, CType(cmbYakinlikTipi.SelectedValue, Integer))
        If Not iliskiSonuc.Item1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, iliskiSonuc.Item2)
            cmbYakinlikTipi.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' A failure is reported and then swallowed. The form still opens, but with no relationship
    ''' list.
    ''' </summary>
    Private Sub YakinlikTipleriniHazirla()
        Try
            _yakinlikTipleriData = YakinlikTipiYoneticisi.TumunuGetir()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yakınlık tipleri veritabanından okunamadı: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lazy swap from placeholder to data. When the combo holds only the placeholder, it is
    ''' replaced by the bound table with nothing selected, so the list opens with no preselection.
    ''' </summary>
    Private Sub cmbYakinlikTipi_DropDown(sender As Object, e As EventArgs) Handles cmbYakinlikTipi.DropDown
        If cmbYakinlikTipi.Items.Count = 1 AndAlso cmbYakinlikTipi.Items(0).ToString() = "Yakınlık Tipi Seçiniz..." Then
            cmbYakinlikTipi.Items.Clear()
            cmbYakinlikTipi.DataSource = _yakinlikTipleriData
            cmbYakinlikTipi.DisplayMember = "TipAdi"
            cmbYakinlikTipi.ValueMember = "YakinlikTipiID"
            cmbYakinlikTipi.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' If the user closes the list without choosing, the placeholder is restored, so the text check
    ''' in GirdileriDogrula still detects the missing choice.
    ''' </summary>
    Private Sub cmbYakinlikTipi_DropDownClosed(sender As Object, e As EventArgs) Handles cmbYakinlikTipi.DropDownClosed
        If cmbYakinlikTipi.SelectedIndex = -1 Then
            cmbYakinlikTipi.DataSource = Nothing
            cmbYakinlikTipi.Items.Clear()
            cmbYakinlikTipi.Items.Add("Yakınlık Tipi Seçiniz...")
            cmbYakinlikTipi.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills the edit-mode fields from GetirAileUyesiDetaylari and returns the relationship type
    ''' id. It returns -1 when nothing was found or an exception occurred; in both cases the form is
    ''' also closed after a message.
    ''' </summary>
    Private Function MevcutUyeBilgileriniYukle() As Integer
        Dim mevcutYakinlikTipiID As Integer = -1
        Try
            Dim detaylar = MusteriYoneticisi.GetirAileUyesiDetaylari(_anaMusteriId, _duzenlenenMusteriId)
            If detaylar.HasValue Then
                txtAdSoyad.Text = detaylar.Value.Item1
                txtDogumTarihi.Text = detaylar.Value.Item6
                txtEmail.Text = detaylar.Value.Item5
                ' Kept aside rather than applied here. The caller selects it in the combo after
                ' the bound list is in place.
                mevcutYakinlikTipiID = detaylar.Value.Item8
                txtTCKimlikNo.Text = detaylar.Value.Item3
                ' Each "Yok" box is checked only when the stored value is blank. The checkbox
                ' handlers clear and disable the box, so a stored value is never erased this way.
                If String.IsNullOrWhiteSpace(detaylar.Value.Item3) Then
                    chkTcYok.Checked = True
                Else
                    chkTcYok.Checked = False
                End If
                txtPasaport.Text = detaylar.Value.Item4
                If String.IsNullOrWhiteSpace(detaylar.Value.Item4) Then
                    chkPasaportYok.Checked = True
                Else
                    chkPasaportYok.Checked = False
                End If
                txtTelefon.Text = detaylar.Value.Item2
                If String.IsNullOrWhiteSpace(detaylar.Value.Item2) Then
                    chkTelefonYok.Checked = True
                Else
                    chkTelefonYok.Checked = False
                End If
                ' Blank stored gender selects the "Cinsiyet Seçiniz..." entry. A non-blank value
                ' is matched against the "Erkek"/"Kadın" strings added in Load.
                If String.IsNullOrWhiteSpace(detaylar.Value.Item7) Then
                    cmbCinsiyet.SelectedIndex = 0
                Else
                    cmbCinsiyet.SelectedItem = detaylar.Value.Item7
                End If
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "İstenen aile üyesi bilgileri veritabanında bulunamadı.")
                Me.Close()
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aile üyesi bilgileri yüklenirken bir hata oluştu: " & ex.Message)
            Me.Close()
        End Try
        Return mevcutYakinlikTipiID
    End Function

    ''' <summary>
    ''' Creates a new person and links them to the main customer's family in one call. A False
    ''' result leaves the dialog open with no message from this method.
    ''' </summary>
    Private Sub YeniKayitVeIliskiIsleminiYap()
        Try
            ' A birth date that is blank, or not in dd.MM.yyyy form, is stored as a database NULL.
            ' GirdileriDogrula has already expanded two-digit years into this form.
            Dim dTarihiParam As Object = DBNull.Value
            Dim gecerliTarih As DateTime
            If DateTime.TryParseExact(txtDogumTarihi.Text, "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, gecerliTarih) Then
                dTarihiParam = gecerliTarih
            End If

            ' Stores the combo's display text, so index 0 would save the "Cinsiyet Seçiniz..."
            ' text itself. GirdileriDogrula rejects index 0 while the combo is enabled.
            Dim cinsiyet As String = cmbCinsiyet.SelectedItem.ToString()
            Dim telefon As String = If(chkTelefonYok.Checked, "", txtTelefon.Text.Trim())
            Dim tc As String = If(chkTcYok.Checked, "", txtTCKimlikNo.Text.Trim())
            Dim pasaport As String = If(chkPasaportYok.Checked, "", txtPasaport.Text.Trim())

            If MusteriYoneticisi.AileUyesiEkle(_anaMusteriId, txtAdSoyad.Text.Trim(),
                telefon, tc, pasaport, txtEmail.Text.Trim(),
                dTarihiParam, cinsiyet, CType(cmbYakinlikTipi.SelectedValue, Integer),
                cmbYakinlikTipi.Text) Then
                MainEventHub.Instance.OnMusteriDegisti(_anaMusteriId)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aile üyesi kaydedilirken hata oluştu: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same parameter preparation as YeniKayitVeIliskiIsleminiYap, plus the edited member's id.
    ''' Unlike the add path, success shows a confirmation message before closing.
    ''' </summary>
    Private Sub GuncellemeIsleminiYap()
        Try
            Dim dTarihiParam As Object = DBNull.Value
            Dim gecerliTarih As DateTime
            If DateTime.TryParseExact(txtDogumTarihi.Text, "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, gecerliTarih) Then
                dTarihiParam = gecerliTarih
            End If

            Dim cinsiyet As String = cmbCinsiyet.SelectedItem.ToString()
            Dim telefon As String = If(chkTelefonYok.Checked, "", txtTelefon.Text.Trim())
            Dim tc As String = If(chkTcYok.Checked, "", txtTCKimlikNo.Text.Trim())
            Dim pasaport As String = If(chkPasaportYok.Checked, "", txtPasaport.Text.Trim())
            If MusteriYoneticisi.AileUyesiGuncelle(_anaMusteriId, _duzenlenenMusteriId, txtAdSoyad.Text.Trim(),
                telefon, tc, pasaport, txtEmail.Text.Trim(),
                dTarihiParam, cinsiyet, CType(cmbYakinlikTipi.SelectedValue, Integer),
                cmbYakinlikTipi.Text) Then
                MainEventHub.Instance.OnMusteriDegisti(_anaMusteriId)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitGuncellendi, "Güncelleme işlemi başarıyla tamamlandı.")
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aile üyesi güncellenirken hata: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each KeyPress handler filters keystrokes through GirdiYardimcisi with a per-field input
    ''' type. The phone and date boxes both use the numeric filter, because their separators are
    ''' inserted by the TextChanged handlers below.
    ''' </summary>
    Private Sub txtAdSoyad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAdSoyad.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfBosluk)
    End Sub

    Private Sub txtTCKimlikNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTCKimlikNo.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Tckimlik)
    End Sub

    Private Sub txtPasaport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPasaport.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Pasaport)
    End Sub

    Private Sub txtEmail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmail.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Email)
    End Sub

    Private Sub txtTelefon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefon.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub txtDogumTarihi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDogumTarihi.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    ''' <summary>
    ''' Rebuilds the phone text from its digits on every change, as "(XXX) XXX-XXXX". It keeps the
    ''' caret at the same distance from the end of the text.
    ''' </summary>
    Private Sub txtTelefon_TextChanged(sender As Object, e As EventArgs) Handles txtTelefon.TextChanged
        If _isFormatting Then Return

        _isFormatting = True

        Try
            Dim txt = CType(sender, Guna.UI2.WinForms.Guna2TextBox)
            Dim cursorPos As Integer = txt.SelectionStart
            Dim oldLength As Integer = txt.Text.Length
            Dim rawNumber = System.Text.RegularExpressions.Regex.Replace(txt.Text, "[^0-9]", "")
            ' Drops one leading zero, so typing "05321234567" is formatted as "(532) 123-4567".
            ' That makes exactly 10 digits, the length GirdileriDogrula requires.
            If rawNumber.Length > 0 AndAlso rawNumber.StartsWith("0") Then
                rawNumber = rawNumber.Substring(1)
            End If
            Dim formattedText As String = ""
            ' The pattern grows with the digit count: 2 digits give "(53", 5 give "(532) 12", 8
            ' give "(532) 123-45". Digits beyond 10 are cut off.
            Select Case rawNumber.Length
                Case 0

                    formattedText = ""
                Case 1 To 3
                    formattedText = $"({rawNumber}"
                Case 4 To 6
                    formattedText = $"({rawNumber.Substring(0, 3)}) {rawNumber.Substring(3)}"
                Case 7 To 10
                    formattedText = $"({rawNumber.Substring(0, 3)}) {rawNumber.Substring(3, 3)}-{rawNumber.Substring(6)}"
                Case Else
                    rawNumber = rawNumber.Substring(0, 10)
                    formattedText = $"({rawNumber.Substring(0, 3)}) {rawNumber.Substring(3, 3)}-{rawNumber.Substring(6)}"
            End Select
            txt.Text = formattedText
            Dim newLength As Integer = txt.Text.Length
            ' Moves the caret by the change in text length. Typing the fourth digit turns "(532"
            ' (length 4) into "(532) 1" (length 7), which moves the caret 3 places right, past the
            ' inserted ") ". The result is clamped to the text.
            cursorPos += (newLength - oldLength)
            If cursorPos < 0 Then cursorPos = 0
            If cursorPos > newLength Then cursorPos = newLength
            txt.SelectionStart = cursorPos

        Finally
            _isFormatting = False
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as the phone handler, applied to dates: digits become "dd", "dd.MM" and then
    ''' "dd.MM.yyyy", with at most 8 digits. The caret is adjusted by the length change.
    ''' </summary>
    Private Sub txtDogumTarihi_TextChanged(sender As Object, e As EventArgs) Handles txtDogumTarihi.TextChanged
        If _isFormatting Then Return
        _isFormatting = True
        Try
            Dim txt = CType(sender, Guna.UI2.WinForms.Guna2TextBox)
            Dim cursorPos As Integer = txt.SelectionStart
            Dim oldLength As Integer = txt.Text.Length
            Dim rawNumber = System.Text.RegularExpressions.Regex.Replace(txt.Text, "[^0-9]", "")
            Dim formattedText As String = ""
            ' With 6 digits, "010190" becomes "01.01.90", which GirdileriDogrula later expands to
            ' "01.01.1990".
            Select Case rawNumber.Length
                Case 0
                    formattedText = ""
                Case 1 To 2
                    formattedText = rawNumber
                Case 3 To 4
                    formattedText = $"{rawNumber.Substring(0, 2)}.{rawNumber.Substring(2)}"
                Case 5 To 8
                    formattedText = $"{rawNumber.Substring(0, 2)}.{rawNumber.Substring(2, 2)}.{rawNumber.Substring(4)}"
                Case Else

                    rawNumber = rawNumber.Substring(0, 8)
                    formattedText = $"{rawNumber.Substring(0, 2)}.{rawNumber.Substring(2, 2)}.{rawNumber.Substring(4)}"
            End Select

            ' UI'ı Güncelle
            txt.Text = formattedText
            Dim newLength As Integer = txt.Text.Length
            cursorPos += (newLength - oldLength)
            If cursorPos < 0 Then cursorPos = 0
            If cursorPos > newLength Then cursorPos = newLength
            txt.SelectionStart = cursorPos
        Finally
            _isFormatting = False
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer picker and loads the chosen person into the form as read-only. Any
    ''' previous pick is undone first, and the picked customer's family situation decides between
    ''' merging, transfer or a plain add.
    ''' </summary>
    Private Sub btnMevcutMusteriSec_Click(sender As Object, e As EventArgs) Handles btnMevcutMusteriSec.Click
        ' A previous pick locked and filled the fields, so they are cleared and unlocked. The
        ' identity boxes stay disabled while their "Yok" box is checked.
        If Me._secilenMevcutMusteriId > 0 Then
            txtAdSoyad.Clear()
            txtTelefon.Clear()
            txtTCKimlikNo.Clear()
            txtPasaport.Clear()
            txtEmail.Clear()
            txtDogumTarihi.Clear()
            cmbCinsiyet.SelectedIndex = 0
            txtAdSoyad.Enabled = True
            txtTelefon.Enabled = Not chkTelefonYok.Checked
            txtTCKimlikNo.Enabled = Not chkTcYok.Checked
            txtPasaport.Enabled = Not chkPasaportYok.Checked
            txtEmail.Enabled = True
            txtDogumTarihi.Enabled = True
            cmbCinsiyet.Enabled = True
        End If
        ' Both pick fields are reset before the dialog opens, so cancelling it leaves the form in
        ' new-person mode.
        Me._secilenMevcutMusteriId = -1
        Me._secilenMusteriBirAileReisiMi = False
        Using frm As New FormMusteriKayit()
            frm.SecimModu = True
            If frm.ShowDialog(Me) = DialogResult.OK Then
                If frm.SecilenMusteriId > 0 Then
                    Me._secilenMevcutMusteriId = frm.SecilenMusteriId
                    ' A customer cannot be added to their own family, so the pick is dropped
                    ' before any data is loaded.
                    If Me._secilenMevcutMusteriId = Me._anaMusteriId Then
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Ana müşteriyi kendi ailesine üye olarak ekleyemezsiniz.")
                        Me._secilenMevcutMusteriId = -1
                        Return
                    End If
                    Dim secilenTemelBilgi = MusteriYoneticisi.GetirTemelMusteriBilgileri(Me._secilenMevcutMusteriId)
                    Dim digerKisiAnaMusteriMi As Boolean = MusteriYoneticisi.IsAnaMusteri(Me._secilenMevcutMusteriId)
                    ' A positive second item marks someone already in a family, as the prompts
                    ' below show. Such a person needs confirmation; anyone else is loaded without
                    ' a prompt.
                    If secilenTemelBilgi.Item2 > 0 Then
                        ' For a family head, only an explicit Yes proceeds, and it also sets the
                        ' merge flag that btnKaydet_Click checks.
                        If digerKisiAnaMusteriMi Then
                            Dim cevap = MesajModulu.GosterOnayMesaji(
                            $"'{secilenTemelBilgi.Item3}' bir aile reisidir." & vbCrLf &
                            "Bu kişiyi aileye eklemek, kendi ailesindeki TÜM ÜYELERİ de bu aileye taşıyacaktır." & vbCrLf & vbCrLf &
                            "İşleme devam etmek istiyor musunuz?",
                            "Aile Birleştirme Onayı",
                            MesajModulu.MesajTipi.Onay)

                            If cevap = DialogResult.Yes Then
                                Me._secilenMusteriBirAileReisiMi = True
                            Else
                                Me._secilenMevcutMusteriId = -1
                                Return
                            End If
                        Else
                            Dim cevap = MesajModulu.GosterOnayMesaji(
                            $"'{secilenTemelBilgi.Item3}' zaten başka bir aile grubuna üyedir." & vbCrLf &
                            "Bu kişiyi aileye eklerseniz, mevcut ailesinden çıkarılacak ve eski aile bağları (eş, çocuk vb.) silinecektir." & vbCrLf & vbCrLf &
                            "Devam etmek istediğinize emin misiniz?",
                            "Aile Transfer Onayı",
                            MesajModulu.MesajTipi.Onay)

                            ' For an ordinary member of another family, only an explicit No
                            ' cancels. The merge flag stays False, so saving attaches this one
                            ' person.
                            If cevap = DialogResult.No Then
                                Me._secilenMevcutMusteriId = -1
                                Return
                            End If
                        End If
                    End If
                    ' The eighth tuple element, gender, is reached through Rest because value
                    ' tuples nest their elements past the seventh.
                    Dim detaylar = MusteriYoneticisi.GetirMusteriDetaylari(Me._secilenMevcutMusteriId)
                    If detaylar.Item1 Then
                        txtAdSoyad.Text = detaylar.Item2
                        txtTelefon.Text = detaylar.Item3
                        txtTCKimlikNo.Text = detaylar.Item4
                        txtPasaport.Text = detaylar.Item5
                        txtEmail.Text = detaylar.Item6
                        txtDogumTarihi.Text = detaylar.Item7

                        Dim cinsiyet As String = detaylar.Rest.Item1
                        If String.IsNullOrWhiteSpace(cinsiyet) Then
                            cmbCinsiyet.SelectedIndex = 0
                        Else
                            cmbCinsiyet.SelectedItem = cinsiyet
                        End If
                        ' The picked customer's identity fields are locked because saving sends
                        ' only their id. GirdileriDogrula skips the gender requirement while
                        ' cmbCinsiyet is disabled.
                        txtAdSoyad.Enabled = False
                        txtTelefon.Enabled = False
                        txtTCKimlikNo.Text = detaylar.Item4
                        txtTCKimlikNo.Enabled = False
                        txtPasaport.Enabled = False
                        txtEmail.Enabled = False
                        txtDogumTarihi.Enabled = False
                        cmbCinsiyet.Enabled = False
                        cmbYakinlikTipi.Focus()
                    Else
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Seçilen müşteri bilgileri getirilemedi.")
                        Me._secilenMevcutMusteriId = -1
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Each "Yok" checkbox disables and clears its box and shows a placeholder saying the value is
    ''' absent. Validation and saving then treat the value as an empty string, whatever text the box
    ''' held.
    ''' </summary>
    Private Sub chkTelefonYok_CheckedChanged(sender As Object, e As EventArgs) Handles chkTelefonYok.CheckedChanged
        If chkTelefonYok.Checked Then
            txtTelefon.Enabled = False
            txtTelefon.Clear()
            txtTelefon.PlaceholderText = "Telefon Yok"
        Else
            txtTelefon.Enabled = True
            txtTelefon.PlaceholderText = "(5XX) XXX XX XX"
        End If
    End Sub

    Private Sub chkTcYok_CheckedChanged(sender As Object, e As EventArgs) Handles chkTcYok.CheckedChanged
        If chkTcYok.Checked Then
            txtTCKimlikNo.Enabled = False
            txtTCKimlikNo.Clear()
            txtTCKimlikNo.PlaceholderText = "T.C. Yok"
        Else
            txtTCKimlikNo.Enabled = True
            txtTCKimlikNo.PlaceholderText = "T.C. Kimlik No"
        End If
    End Sub

    Private Sub chkPasaportYok_CheckedChanged(sender As Object, e As EventArgs) Handles chkPasaportYok.CheckedChanged
        If chkPasaportYok.Checked Then
            txtPasaport.Enabled = False
            txtPasaport.Clear()
            txtPasaport.PlaceholderText = "Pasaport Yok"
        Else
            txtPasaport.Enabled = True
            txtPasaport.PlaceholderText = "Pasaport No"
        End If
    End Sub

End Class
