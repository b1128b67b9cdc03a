' Handles the update, delete and list side of the customer form: it validates and saves edits to
' the selected customer, deletes it, reloads the grid from the search boxes, and copies the
' current grid row into the edit fields. SeciliMusteriId is the shared selection state.
' SatirBilgileriniFormaYukle sets it, FormuTemizle resets it to -1, and the update and delete
' handlers stop while it is -1. ListeyiYenile raises _veriYukleniyor while rebinding so
' SelectionChanged ignores the events raised in between, then calls that handler itself to load
' the final row. The orjinal* fields captured on row load let the update handler spot an unchanged
' form, and _isFormatting stops the phone formatters from re-entering when they rewrite their own
' text.
Imports System.Globalization
Imports System.Text.RegularExpressions

Partial Public Class FormMusteriKayit
    Inherits Form

    ''' <summary>
    ''' Runs its checks in a fixed order and stops at the first failure with a warning, usually
    ''' focusing the offending field. The order is: required fields, uniqueness, birth date parsing,
    ''' then the no-change comparison. Only after all of these does it call Guncelle.
    ''' </summary>
    Private Sub BtnMusteriGuncelle_Click(sender As Object, e As EventArgs) Handles btnMusteriGuncelle.Click
        If SeciliMusteriId = -1 Then
            GosterMesaj(MesajTipi.Uyari, "Lütfen güncellenecek müşteriyi seçin.")
            Return
        End If

        ' --- Gerekli Alanlar ---
        If String.IsNullOrWhiteSpace(txtAdSoyad.Text) Then
            ' Ad Soyad is always required; the phone, T.C. and passport checks below apply only
            ' when their matching 'none' box is unchecked.
            GosterMesaj(MesajTipi.Uyari, "Ad Soyad alanı boş olamaz!")
            Return
        End If

        ' --- Telefon kontrolü ---
        If chkTelefonYok.Checked = False AndAlso String.IsNullOrWhiteSpace(txtTelefon.Text) Then
            GosterMesaj(MesajTipi.Uyari, "Telefon numarası boş olamaz! (Veya 'Telefonu Yok' seçeneğini işaretleyin)")
            txtTelefon.Focus()
            Return
        End If

        ' --- T.C. kontrolü ---
        If ChkTcYok.Checked = False AndAlso String.IsNullOrWhiteSpace(txtTcKimlik.Text) Then
            GosterMesaj(MesajTipi.Uyari, "T.C. kimlik numarası boş olamaz! (Veya 'T.C.Yok' seçeneğini işaretleyin)")
            txtTcKimlik.Focus()
            Return
        End If

        ' --- Pasaport kontrolü ---
        If ChkPasaportNoYok.Checked = False AndAlso String.IsNullOrWhiteSpace(txtPasaport.Text) Then
            GosterMesaj(MesajTipi.Uyari, "Pasaport numarası boş olamaz! (Veya 'Pasaport Yok' seçeneğini işaretleyin)")
            txtPasaport.Focus()
            Return
        End If

        ' --- Cinsiyet kontrolü ---
        If cmbCinsiyet.SelectedIndex <= 0 Then ' Varsayılan olarak "Seçiniz" olduğunu ve index 0 olduğunu düşünüyorum
            ' Index 0 is treated as the placeholder entry, and -1 (nothing selected) also lands
            ' here. Passing this check therefore means SelectedItem below is not Nothing.
            GosterMesaj(MesajTipi.Uyari, "Lütfen cinsiyet seçiniz.")
            cmbCinsiyet.Focus()
            Return
        End If

        ' Cinsiyet değerini string olarak alıyorum
        Dim cinsiyetStr As String = cmbCinsiyet.SelectedItem.ToString()

        ' --- Değişkenlerin Hazırlanması ---
        ' Telefon numaraları kontrolü
        Dim temizTel As String = ""
        ' Both phone strings stay empty when the no-phone box is checked, so neither the
        ' uniqueness check nor the save sees leftover textbox text. For "(532) 123-4567", temizTel
        ' becomes "5321234567" for the uniqueness check, while formatliTel keeps the display form
        ' that Guncelle stores.
        Dim formatliTel As String = ""
        If chkTelefonYok.Checked = False Then
            temizTel = Regex.Replace(txtTelefon.Text, "[^0-9]", "")
            formatliTel = txtTelefon.Text.Trim()
        End If

        ' TC Kimlik numarası kontrolü
        Dim temizTC As String = ""
        If ChkTcYok.Checked = False Then
            ' Only digits are kept, so any separators typed or pasted into the T.C. box do not
            ' affect the uniqueness check or the saved value.
            temizTC = Regex.Replace(txtTcKimlik.Text, "[^0-9]", "")
        End If

        ' Pasaport numarası kontrolü
        Dim pasaportNo As String = ""
        If ChkPasaportNoYok.Checked = False Then
            ' The passport number is only trimmed, not filtered, because its allowed characters
            ' are limited at key entry by GirdiYardimcisi.
            pasaportNo = txtPasaport.Text.Trim()
        End If

        ' --- Merkezi Benzersizlik Kontrolü ---
        Dim benzersizlikSonuc = MusteriYoneticisi.MusteriBenzersizMi(
            temizTC,
            pasaportNo,
            txtEmail.Text.Trim(),
            temizTel,
            SeciliMusteriId
        )

        ' Benzersizlik sonucunu kontrol ediyorum
        If benzersizlikSonuc.Item1 = False Then
            ' Item1 is the pass flag and Item2 the message shown. Focus is chosen by searching the
            ' message for a keyword, so it depends on the wording MusteriBenzersizMi returns. A
            ' message with none of the four keywords leaves focus where it was.
            GosterMesaj(MesajTipi.Uyari, benzersizlikSonuc.Item2)

            ' Kullanıcıyı ilgili alana odaklıyorum
            If benzersizlikSonuc.Item2.Contains("T.C.") Then
                txtTcKimlik.Focus()
            ElseIf benzersizlikSonuc.Item2.Contains("Pasaport") Then
                txtPasaport.Focus()
            ElseIf benzersizlikSonuc.Item2.Contains("Telefon") Then
                txtTelefon.Focus()
            ElseIf benzersizlikSonuc.Item2.Contains("E-posta") Then
                txtEmail.Focus()
            End If
        Else
            ' --- Güncelleme Yap ---

            ' Tarih hazırlığı
            Dim dogumTarihi As Object = DBNull.Value

            ' Doğum tarihini kontrol ve dönüştürme
            If Not String.IsNullOrWhiteSpace(txtDogumTarihi.Text) Then
                ' Splits the date on dots: "12.05.1990" gives {"12","05","1990"}. Empty pieces
                ' from "12..1990" fail the integer parses below.
                Dim tarihParts As String() = txtDogumTarihi.Text.Split(New Char() {"."c}, StringSplitOptions.None)
                Dim gun, ay, yil As Integer

                ' Day is parsed here together with the part count; month and year are parsed in
                ' the next check, and both paths show the same format message.
                If tarihParts.Length <> 3 OrElse
               Not Integer.TryParse(tarihParts(0), gun) Then
                    GosterMesaj(MesajTipi.Uyari, "Tarih formatı bozuk. Lütfen 'gg.aa.yyyy' formatında giriniz.")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Ay, Yıl kontrolü
                If Not Integer.TryParse(tarihParts(1), ay) OrElse
               Not Integer.TryParse(tarihParts(2), yil) Then
                    GosterMesaj(MesajTipi.Uyari, "Tarih formatı bozuk. Lütfen 'gg.aa.yyyy' formatında giriniz.")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Yıl (yil) değerini kontrol et
                If yil > DateTime.Now.Year Then
                    ' Compares the year as typed, before two-digit expansion. A short year like 95
                    ' passes this check and is handled below.
                    GosterMesaj(MesajTipi.Uyari, "Doğum yılı, mevcut yıldan büyük olamaz.")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Yıl toparlama - 00 ile 99 arasındaysa 1900 veya 2000 ekleyeceğim
                If yil >= 0 AndAlso yil < 100 Then
                    ' Gelecek yüzyıla ait olabilecek yıllar için (00-10 gibi)
                    If yil > DateTime.Now.Year - 2000 Then
                        ' A two-digit year greater than the current year's last two digits goes to
                        ' the 1900s. For example, with those digits at 30, 45 becomes 1945.
                        yil += 1900  ' Örn: 95 -> 1995
                    Else
                        ' Otherwise the year goes to the 2000s: with the same threshold of 30, 12
                        ' becomes 2012, and 30 itself also lands in the 2000s.
                        yil += 2000  ' Örn: 08 -> 2008
                    End If

                    ' TextBox'ı da yeni tarihle güncelliyorum
                    txtDogumTarihi.Text = String.Format("{0:D2}.{1:D2}.{2}", gun, ay, yil)
                End If

                ' Yeniden kontrol - yıl şimdi 4 haneli olmalı
                If yil < 1900 Then
                    ' Anything still below 1900 after expansion is rejected, which covers
                    ' three-digit years such as 990 and negative input that skipped the 0 to 99
                    ' branch.
                    GosterMesaj(MesajTipi.Uyari, "Doğum yılı geçersiz. Lütfen yılı 4 haneli olarak girin (örn: 1990).")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Ay kontrolü
                If ay = 0 OrElse ay > 12 Then
                    ' Gives a specific month message before the strict parse, so that the parse
                    ' failure below only has to explain day and month combinations.
                    GosterMesaj(MesajTipi.Uyari, "Doğum ayı geçersiz. Ay, 01 ile 12 arasında olmalıdır.")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Gün kontrolü (genel aralık) - günler için başta sıfır olabilir
                If gun = 0 OrElse gun > 31 Then
                    ' A general 1 to 31 bound; whether the day fits the given month is left to
                    ' TryParseExact below.
                    GosterMesaj(MesajTipi.Uyari, "Doğum günü geçersiz. Gün, 01 ile 31 arasında olmalıdır.")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Şimdi tarihi sıkı denetim yaparak dönüştürmeyi deniyorum
                Dim parsedTarih As DateTime
                ' The text parsed here is the possibly rewritten textbox content. After a
                ' two-digit year is expanded it already has four digits, so "dd.MM.yyyy" is the
                ' format that applies.
                Dim tarihFormatlari As String() = {"dd.MM.yyyy", "dd.MM.yy"}

                ' TryParseExact ile ay-gün kombinasyonunu kesin kontrol ediyorum
                If Not DateTime.TryParseExact(txtDogumTarihi.Text, tarihFormatlari,
                                             CultureInfo.InvariantCulture,
                                             DateTimeStyles.None, parsedTarih) Then
                    ' Eğer TryParseExact başarısız olursa hata veriyorum.
                    ' Bu genellikle 30 Şubat gibi geçersiz tarihler için olur.
                    GosterMesaj(MesajTipi.Uyari, "Geçersiz tarih. Girdiğiniz gün, o ay için geçersiz. (Örn: 31 Nisan veya 30 Şubat).")
                    ' Reached for combinations such as 31.04 or 30.02, which pass the range checks
                    ' above but are not real calendar dates under the invariant culture.
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Doğum tarihinin gelecekte olmadığından emin oluyorum
                If parsedTarih > DateTime.Now Then
                    ' The year check alone lets a date later in the current year through; this
                    ' full comparison rejects it.
                    GosterMesaj(MesajTipi.Uyari, "Doğum tarihi, şu andan daha ileri bir tarih olamaz.")
                    txtDogumTarihi.Focus()
                    Return
                End If

                ' Only a fully validated date replaces DBNull.Value, so an empty date box saves
                ' the record with no birth date.
                dogumTarihi = parsedTarih
            End If

            ' Every field and all three 'none' boxes must match the snapshot from
            ' SatirBilgileriniFormaYukle for the save to be skipped. Because the date box may have
            ' just been rewritten, typing "05.03.90" over an original "05.03.1990" still counts as
            ' unchanged.
            If txtAdSoyad.Text.Trim() = orjinalAdSoyad AndAlso
               txtTelefon.Text.Trim() = orjinalTelefon AndAlso
               txtTcKimlik.Text.Trim() = orjinalTcKimlik AndAlso
               txtPasaport.Text.Trim() = orjinalPasaport AndAlso
               txtEmail.Text.Trim() = orjinalEmail AndAlso
               txtDogumTarihi.Text.Trim() = orjinalDogumTarihi AndAlso
               cmbCinsiyet.Text = orjinalCinsiyet AndAlso
               chkTelefonYok.Checked = orjinalTelefonYok AndAlso
               ChkTcYok.Checked = orjinalTCYok AndAlso
               ChkPasaportNoYok.Checked = orjinalPasaportNoYok Then

                ' Shown only after all validation passes, so an unchanged form with an invalid
                ' date reports the date error instead.
                GosterMesaj(MesajTipi.Uyari, "Herhangi bir değişiklik yapılmadı.")
                Return ' Kayıt işlemini iptal et
            End If

            ' The phone is passed in its formatted display form, while uniqueness was checked with
            ' digits only; T.C. is passed as digits.
            Dim result = MusteriYoneticisi.Guncelle(
                SeciliMusteriId,
                txtAdSoyad.Text.Trim(),
                formatliTel,
                temizTC,
                pasaportNo,
                txtEmail.Text.Trim(),
                dogumTarihi,
                cinsiyetStr
            )

            ' On success, the hub is notified with the same id and the grid is reloaded with that
            ' id, so the edited customer stays selected and its fields are reloaded from the fresh
            ' row.
            If result.Item1 = True Then
                GosterMesaj(MesajTipi.KayitGuncellendi, result.Item2)
                MainEventHub.Instance.OnMusteriDegisti(SeciliMusteriId)
                ListeyiYenile(SeciliMusteriId, True)
            Else
                GosterMesaj(MesajTipi.Hata, result.Item2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected customer after confirmation, then notifies the hub with -1, reloads
    ''' without reselecting and clears the edit fields.
    ''' </summary>
    Private Sub BtnMusteriSil_Click(sender As Object, e As EventArgs) Handles btnMusteriSil.Click
        If SeciliMusteriId = -1 Then
            GosterMesaj(MesajTipi.Uyari, "Lütfen silinecek müşteriyi seçin.")
            Return
        End If

        ' Only a No answer stops here; any other dialog result goes on to delete.
        If GosterOnayMesaji("Bu müşteriyi silmek istediğinizden emin misiniz?", "Onay", MesajTipi.Onay) = DialogResult.No Then Return

        Dim sonuc = MusteriYoneticisi.Sil(SeciliMusteriId)

        If sonuc.Item1 Then
            GosterMesaj(MesajTipi.KayitSilindi, sonuc.Item2) ' Başarı mesajı
            MainEventHub.Instance.OnMusteriDegisti(-1)
            ' With -1, ListeyiYenile skips the id search and falls back to the exact-match or
            ' first-row selection, so FormuTemizle on the next line clears whatever that selected.
            ListeyiYenile(-1, True) ' -1 ile yenileyin, bu formu temizleyecektir
            FormuTemizle()
        Else
            GosterMesaj(MesajTipi.Uyari, sonuc.Item2) ' Uyarı ver.
        End If
    End Sub

    Private Sub BtnTemizle_Click(sender As Object, e As EventArgs) Handles BtnTemizle.Click
        FormuTemizle()
    End Sub

    Private Sub btnJandarmaRaporEkrani_Click(sender As Object, e As EventArgs) Handles btnJandarmaRaporEkrani.Click
        ' The report form is shown modally and disposed by Using when it closes.
        Using jandarmaRaporForm As New FormJandarmaRaporu()
            jandarmaRaporForm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' In selection mode, the double-clicked row's id is handed back through SecilenMusteriId with
    ''' DialogResult OK, and the form closes. The button enabling after the If runs in both modes.
    ''' </summary>
    Private Sub DgvMusteriler_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvMusteriler.CellDoubleClick
        If SecimModu Then
            ' Geçerli satır kontrolü
            If e.RowIndex < 0 OrElse DgvMusteriler.Rows(e.RowIndex).IsNewRow Then Exit Sub

            ' MusteriId is read from the cell even though ListeyiYenile hides that column.
            SecilenMusteriId = Convert.ToInt32(DgvMusteriler.Rows(e.RowIndex).Cells("MusteriId").Value)
            Me.DialogResult = DialogResult.OK
            Close()
        End If
        btnMusteriGuncelle.Enabled = True
        btnMusteriSil.Enabled = True
    End Sub

    Private Sub DgvMusteriler_SelectionChanged(sender As Object, e As EventArgs) Handles DgvMusteriler.SelectionChanged
        ' While ListeyiYenile rebinds, the events raised in between are ignored. ListeyiYenile
        ' calls this handler itself afterwards to load the final row.
        If _veriYukleniyor Then Return

        If DgvMusteriler.CurrentRow Is Nothing OrElse DgvMusteriler.CurrentRow.IsNewRow Then
            FormuTemizle()
            Return
        End If

        If SecimModu = False Then
            SatirBilgileriniFormaYukle(DgvMusteriler.CurrentRow)
            ' Runs after SatirBilgileriniFormaYukle because that call sets SeciliMusteriId, which
            ' this one reads.
            AileUyeleriniYukle(SeciliMusteriId)
            btnAileUyesiEkle.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Formats only the Ad Soyad column, and only when the bound data has an IsAnaMusteri column.
    ''' Changing e.Value alters the displayed text, not the bound value.
    ''' </summary>
    Private Sub DgvMusteriler_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DgvMusteriler.CellFormatting
        ' Ad Soyad kolonunu bulma ve Aile üyelerini ayırt için girinti verme
        If e.RowIndex >= 0 AndAlso
               DgvMusteriler.Columns(e.ColumnIndex).DataPropertyName = "AdSoyad" AndAlso
               DgvMusteriler.Columns.Contains("IsAnaMusteri") Then

            Try
                ' IsAnaMusteri değerini kontrol etmek istiyorum
                Dim isAnaMusteriVal As Object = DgvMusteriler.Rows(e.RowIndex).Cells("IsAnaMusteri").Value
                ' A DBNull flag is treated as False, so such a row is drawn as a family member.
                Dim isAnaMusteri As Boolean = If(isAnaMusteriVal IsNot DBNull.Value, Convert.ToBoolean(isAnaMusteriVal), False)

                ' Aile üyeleri (IsAnaMusteri = False olanlar) için 
                If Not isAnaMusteri Then
                    ' Daha görünür bir girinti verme
                    e.CellStyle.Padding = New Padding(20, 0, 0, 0)
                    ' Family members get an indented arrow prefix and gray text. For example, "Ali
                    ' Veli" is shown as "    ↳ Ali Veli".
                    e.Value = "    ↳ " & e.Value?.ToString()
                    e.CellStyle.ForeColor = Color.DimGray
                Else
                    ' Ana müşteriyi sıfırlama
                    e.CellStyle.Padding = Padding.Empty
                    ' Main customers get no padding and a distinct color, which sets them apart
                    ' from the indented family rows.
                    e.CellStyle.ForeColor = Color.DarkTurquoise
                End If
            Catch ex As Exception
                ' Hata durumunda konsola yazıp geçiyorum
                Console.WriteLine($"CellFormatting hatası: {ex.Message}")
            End Try
        End If
    End Sub

    Private Sub TxtArama_TextChanged(sender As Object, e As EventArgs) Handles txtArama.TextChanged
        ' Every change in the name search reloads the grid with default arguments, so selection
        ' falls to the exact match or the first row.
        ListeyiYenile()
    End Sub

    Private Sub TxtAdSoyad_TextChanged(sender As Object, e As EventArgs) Handles txtAdSoyad.TextChanged
        GirdiYardimcisi.FormatToTitleCase(TryCast(sender, Guna.UI2.WinForms.Guna2TextBox))
    End Sub

    Private Sub TxtArama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArama.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfBosluk)
    End Sub

    Private Sub TxtAdSoyad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAdSoyad.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.HarfBosluk)
    End Sub

    Private Sub TxtPasaport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPasaport.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Pasaport)
    End Sub

    Private Sub TxtTelArama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelArama.KeyPress
        ' Only digits and control keys such as Backspace get through; pasted text is not filtered
        ' here but is stripped to digits in TextChanged.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the search phone text as "(XXX) XXX-XXXX" from its digits, drops one leading 0 and
    ''' caps it at 10 digits. "05321234567" becomes "5321234567" and then "(532) 123-4567", while
    ''' "5321" becomes "(532) 1".
    ''' </summary>
    Private Sub TxtTelArama_TextChanged(sender As Object, e As EventArgs) Handles TxtTelArama.TextChanged
        ' Setting textBox.Text below raises this event again; the flag makes that nested call exit
        ' at once.
        If _isFormatting Then Exit Sub
        _isFormatting = True

        Try
            Dim textBox = DirectCast(sender, Guna.UI2.WinForms.Guna2TextBox)
            Dim originalSelectionStart As Integer = textBox.SelectionStart
            Dim originalTextLength As Integer = textBox.Text.Length

            ' Sadece rakamları tutuyorum
            Dim digitsOnly As String = Regex.Replace(textBox.Text, "[^0-9]", "")

            ' Başlangıçtaki '0'ı kaldırmayı deniyorum
            If digitsOnly.Length > 0 AndAlso digitsOnly.StartsWith("0") Then
                digitsOnly = digitsOnly.Substring(1)
            End If

            Dim formattedText As String = ""
            Dim newLength As Integer
            Select Case digitsOnly.Length
                Case 0
                    formattedText = ""
                Case 1 To 3
                    formattedText = $"({digitsOnly}"
                Case 4 To 6
                    formattedText = $"({digitsOnly.Substring(0, 3)}) {digitsOnly.Substring(3)}"
                Case 7 To 10
                    ' Doğru Uzunluk (7, 8, 9, veya 10 hane)
                    formattedText = $"({digitsOnly.Substring(0, 3)}) {digitsOnly.Substring(3, 3)}-{digitsOnly.Substring(6)}"
                Case Else
                    ' 10'dan Fazlaysa 10 hane alınır
                    digitsOnly = digitsOnly.Substring(0, 10)
                    formattedText = $"({digitsOnly.Substring(0, 3)}) {digitsOnly.Substring(3, 3)}-{digitsOnly.Substring(6)}"
            End Select

            textBox.Text = formattedText
            newLength = textBox.Text.Length

            ' İmleç Pozisyonunu Ayarlama
            Dim newSelectionStart As Integer = originalSelectionStart + (newLength - originalTextLength) ' İmleci yeni eklenen karakterlerin sonrasına taşıyor

            If newSelectionStart < 0 Then
                newSelectionStart = 0
            End If
            If newSelectionStart > newLength Then
                newSelectionStart = newLength
            End If

            textBox.SelectionStart = newSelectionStart

        Finally
            _isFormatting = False
        End Try
        ' The Finally has already cleared the flag, so this runs once per user edit. The nested
        ' call raised by the Text assignment exits early and never reaches here.
        If _isFormatting = False Then
            ListeyiYenile()
        End If
    End Sub

    Private Sub TxtTelefon_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtTelefon.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same digit formatting as the phone search box, but does not reload the list. It
    ''' also runs when SatirBilgileriniFormaYukle fills the box, so loaded numbers show in this
    ''' format.
    ''' </summary>
    Private Sub txtTelefon_TextChanged(sender As Object, e As EventArgs) Handles txtTelefon.TextChanged
        If _isFormatting Then Exit Sub
        _isFormatting = True
        Try
            Dim textBox = DirectCast(sender, Guna.UI2.WinForms.Guna2TextBox)
            Dim originalSelectionStart As Integer = textBox.SelectionStart
            Dim originalTextLength As Integer = textBox.Text.Length

            ' Sadece rakamları tutuyorum
            Dim digitsOnly As String = Regex.Replace(textBox.Text, "[^0-9]", "")
            ' Eğer "0" ile başlıyorsa siliyorum.
            If digitsOnly.Length > 0 AndAlso digitsOnly.StartsWith("0") Then
                digitsOnly = digitsOnly.Substring(1)
            End If

            ' Telefon Numarasını Formatlama (Max 10 Rakam için)
            Dim formattedText As String = ""
            Dim newLength As Integer
            Select Case digitsOnly.Length
                Case 0
                    formattedText = ""
                Case 1 To 3
                    formattedText = $"({digitsOnly}"
                Case 4 To 6
                    formattedText = $"({digitsOnly.Substring(0, 3)}) {digitsOnly.Substring(3)}"
                Case 7 To 10
                    ' Doğru Uzunluk (7, 8, 9, veya 10 hane)
                    formattedText = $"({digitsOnly.Substring(0, 3)}) {digitsOnly.Substring(3, 3)}-{digitsOnly.Substring(6)}"
                Case Else
                    ' 10'dan Fazlaysa 10 hane alınır
                    digitsOnly = digitsOnly.Substring(0, 10)
                    formattedText = $"({digitsOnly.Substring(0, 3)}) {digitsOnly.Substring(3, 3)}-{digitsOnly.Substring(6)}"
            End Select

            textBox.Text = formattedText
            newLength = textBox.Text.Length

            ' İmleç Pozisyonunu Ayarlama
            Dim newSelectionStart As Integer = originalSelectionStart + (newLength - originalTextLength) ' İmleci yeni eklenen karakterlerin sonrasına taşıyor
            If newSelectionStart < 0 Then
                newSelectionStart = 0
            End If
            If newSelectionStart > newLength Then
                newSelectionStart = newLength
            End If

            textBox.SelectionStart = newSelectionStart

        Finally
            _isFormatting = False
        End Try
    End Sub

    Private Sub TxtTC_Keypress(sender As Object, e As KeyPressEventArgs) Handles TxtTcArama.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Sayi)
    End Sub

    Private Sub TxtTcKimlik_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTcKimlik.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Tckimlik)
    End Sub

    Private Sub TxtEmail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmail.KeyPress
        GirdiYardimcisi.ValidateInput(sender, e, GirdiYardimcisi.InputType.Email)
    End Sub

    Private Sub TxtTcArama_TextChanged(sender As Object, e As EventArgs) Handles TxtTcArama.TextChanged
        ListeyiYenile()
    End Sub

    ''' <summary>
    ''' Rebinds the grid from the three search boxes and the show-all switch, then selects a row.
    ''' The row is the one matching yenidenSecilecekId if that is above 0; otherwise it is the first
    ''' row with EslesmePuani 1, or else the first row. With otoSecimYap False, selection is cleared
    ''' and the method returns early.
    ''' </summary>
    Private Sub ListeyiYenile(Optional yenidenSecilecekId As Integer = -1, Optional otoSecimYap As Boolean = True)
        _veriYukleniyor = True
        Try
            Dim arananMetin As String = txtArama.Text.Trim()
            Dim arananTel As String = Regex.Replace(TxtTelArama.Text, "[^0-9]", "")
            Dim arananTc As String = Regex.Replace(TxtTcArama.Text, "[^0-9]", "")
            ' When the show-all switch is off, only main customers are requested.
            Dim sadeceAnaMusteriler As Boolean = Not swTumunuGoster.Checked

            DgvMusteriler.DataSource = MusteriYoneticisi.MusteriAra(arananMetin, arananTel, arananTc, sadeceAnaMusteriler)
            ToplamMusteriEtiketiniGuncelle()

            ' Helper columns are hidden only if present, because the column set follows whatever
            ' MusteriAra returns.
            If DgvMusteriler.Columns.Contains("MusteriId") Then DgvMusteriler.Columns("MusteriId").Visible = False
            If DgvMusteriler.Columns.Contains("AileID") Then DgvMusteriler.Columns("AileID").Visible = False
            If DgvMusteriler.Columns.Contains("IsAnaMusteri") Then DgvMusteriler.Columns("IsAnaMusteri").Visible = False ' Gizle!
            If DgvMusteriler.Columns.Contains("EslesmePuani") Then DgvMusteriler.Columns("EslesmePuani").Visible = False

            If DgvMusteriler.Columns.Contains("AdSoyad") Then DgvMusteriler.Columns("AdSoyad").HeaderText = "Ad Soyad"
            DgvMusteriler.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            ' Seçim Yapılmıyorsa (örneğin, sadece ilk yükleme),
            If otoSecimYap = False Then
                DgvMusteriler.ClearSelection()
                ' Returning inside Try still runs Finally, but it skips the SelectionChanged call
                ' and the empty-list cleanup after the Try block.
                Return ' Fonksiyonun geri kalanını atla
            End If

            ' Otomatik Seçim Mantığı
            Dim secildi As Boolean = False

            ' Yeniden Seçilecek ID (Kayıt güncelleme/ekleme sonrası genellikle buraya girecek)
            If yenidenSecilecekId > 0 Then
                For Each row As DataGridViewRow In DgvMusteriler.Rows
                    ' If the id is not in the filtered list, secildi stays False and the selection
                    ' is cleared below.
                    If row.Cells("MusteriId").Value IsNot Nothing AndAlso Convert.ToInt32(row.Cells("MusteriId").Value) = yenidenSecilecekId Then
                        row.Selected = True
                        DgvMusteriler.CurrentCell = row.Cells("AdSoyad")
                        secildi = True
                        Exit For
                    End If
                Next
            ElseIf DgvMusteriler.Rows.Count > 0 Then
                For Each row As DataGridViewRow In DgvMusteriler.Rows
                    ' DBNull scores count as 0; only a score of exactly 1 is taken as the match to
                    ' select.
                    Dim puan As Integer = If(row.Cells("EslesmePuani").Value IsNot DBNull.Value, Convert.ToInt32(row.Cells("EslesmePuani").Value), 0)

                    If puan = 1 Then
                        ' Tam aramaya uyanı bulunca seç
                        row.Selected = True
                        DgvMusteriler.CurrentCell = row.Cells("AdSoyad")
                        secildi = True
                        Exit For
                    End If
                Next

                ' Tam uyan yoksa listenin başını seç
                If Not secildi Then
                    ' Reached only when rows exist, so Rows(0) is present.
                    DgvMusteriler.Rows(0).Selected = True
                    DgvMusteriler.CurrentCell = DgvMusteriler.Rows(0).Cells("AdSoyad")
                    secildi = True
                End If
            End If

            ' Liste Boşsa veya Seçim Yapılamadıysa
            If Not secildi Then
                ' Covers an empty list and an id that is not in the current results.
                DgvMusteriler.ClearSelection()
            End If

        Catch ex As Exception
            ' Errors are logged and shown; the Finally still clears _veriYukleniyor.
            LogYoneticisi.HataKaydet(ex, "FormMusteriKayit.ListeyiYenile")
            GosterMesaj(MesajTipi.Hata, "Müşteri listesi yenilenirken bir hata oluştu.")
        Finally
            ' Must be cleared before the SelectionChanged call that follows, or that call would
            ' return at once and leave the fields stale.
            _veriYukleniyor = False
        End Try

        ' Kontrolleri yenileyeceğim
        DgvMusteriler_SelectionChanged(Nothing, EventArgs.Empty)

        ' Liste boşsa formu temizleyeceğim
        If DgvMusteriler.Rows.Count = 0 Then
            ' After clearing, focus goes back to the control that had it, such as the search box
            ' being typed in.
            Dim previousControl As Control = Me.ActiveControl
            FormuTemizle()
            If previousControl IsNot Nothing Then previousControl.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Hub notifications may arrive off the UI thread, so the method marshals to it with Invoke and
    ''' calls itself there before reloading the grid.
    ''' </summary>
    Private Sub HandleMusteriDegisti(musteriId As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer)(AddressOf HandleMusteriDegisti), musteriId)
        Else
            ListeyiYenile(musteriId, True)
        End If
    End Sub
    ''' <summary>
    ''' Copies one grid row into the edit fields, mapping DBNull to empty text. It then snapshots
    ''' the field contents and sets each 'none' box from whether its field is empty.
    ''' </summary>
    Private Sub SatirBilgileriniFormaYukle(seciliSatir As DataGridViewRow)
        If seciliSatir Is Nothing OrElse seciliSatir.IsNewRow Then
            FormuTemizle()
            Return
        End If

        ' A DBNull id becomes -1, the same value FormuTemizle uses for no selection, so update and
        ' delete will refuse to run.
        SeciliMusteriId = If(IsDBNull(seciliSatir.Cells("MusteriId").Value), -1, Convert.ToInt32(seciliSatir.Cells("MusteriId").Value))
        txtAdSoyad.Text = If(IsDBNull(seciliSatir.Cells("AdSoyad").Value), String.Empty, CStr(seciliSatir.Cells("AdSoyad").Value))
        ' This assignment triggers txtTelefon_TextChanged, so a stored number is reformatted
        ' before orjinalTelefon captures it below.
        txtTelefon.Text = If(IsDBNull(seciliSatir.Cells("Telefon").Value), String.Empty, CStr(seciliSatir.Cells("Telefon").Value))
        txtTcKimlik.Text = If(IsDBNull(seciliSatir.Cells("TcKimlik").Value), String.Empty, CStr(seciliSatir.Cells("TcKimlik").Value))
        txtPasaport.Text = If(IsDBNull(seciliSatir.Cells("PasaportNo").Value), String.Empty, CStr(seciliSatir.Cells("PasaportNo").Value))
        txtEmail.Text = If(IsDBNull(seciliSatir.Cells("Email").Value), String.Empty, CStr(seciliSatir.Cells("Email").Value))

        ' Doğum tarihi kontrolü
        Dim dogumTarihiVal = seciliSatir.Cells("DogumTarihi").Value
        If IsDBNull(dogumTarihiVal) Then
            txtDogumTarihi.Text = String.Empty
        Else
            ' Written in the same dd.MM.yyyy form that the update handler parses and compares.
            txtDogumTarihi.Text = Convert.ToDateTime(dogumTarihiVal).ToString("dd.MM.yyyy")
        End If

        ' Cinsiyet kontrolü
        Dim cinsiyetVal = seciliSatir.Cells("Cinsiyet").Value
        If IsDBNull(cinsiyetVal) OrElse String.IsNullOrWhiteSpace(cinsiyetVal.ToString()) Then
            ' An empty gender selects the placeholder at index 0, which the update handler rejects
            ' until a real value is chosen.
            cmbCinsiyet.SelectedIndex = 0 ' "Seçiniz" olduğunu varsayıyorum
        Else
            cmbCinsiyet.SelectedItem = cinsiyetVal.ToString()
        End If

        Me.lblMusteriAdi.Text = txtAdSoyad.Text
        Me.lblMusteriTel.Text = txtTelefon.Text

        ' Taken after all fields are filled, so the snapshot holds the text exactly as the
        ' controls show it, including the reformatted phone.
        orjinalAdSoyad = txtAdSoyad.Text
        orjinalTelefon = txtTelefon.Text
        orjinalTcKimlik = txtTcKimlik.Text
        orjinalPasaport = txtPasaport.Text
        orjinalEmail = txtEmail.Text
        orjinalDogumTarihi = txtDogumTarihi.Text
        orjinalCinsiyet = cmbCinsiyet.Text

        ' Telefon kontrolü
        If String.IsNullOrWhiteSpace(orjinalTelefon) Then
            ' Each empty field checks its 'none' box and records that state, so the no-change
            ' check compares checkbox states as well as text.
            orjinalTelefonYok = True
            chkTelefonYok.Checked = True
        Else
            orjinalTelefonYok = False
            chkTelefonYok.Checked = False
        End If

        ' TC Kimlik kontrolü
        If String.IsNullOrWhiteSpace(orjinalTcKimlik) Then
            orjinalTCYok = True
            ChkTcYok.Checked = True
        Else
            orjinalTCYok = False
            ChkTcYok.Checked = False
        End If

        ' Pasaport kontrolü
        If String.IsNullOrWhiteSpace(orjinalPasaport) Then
            orjinalPasaportNoYok = True
            ChkPasaportNoYok.Checked = True
        Else
            orjinalPasaportNoYok = False
            ChkPasaportNoYok.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Resets the edit fields, checkboxes, labels, family grid and selection. SeciliMusteriId goes
    ''' to -1, which blocks the update and delete handlers until a row is loaded again.
    ''' </summary>
    Private Sub FormuTemizle()
        DgvMusteriler.ClearSelection()
        txtAdSoyad.Clear()
        txtTelefon.Clear()
        txtTcKimlik.Clear()
        txtPasaport.Clear()
        txtEmail.Clear()
        txtDogumTarihi.Clear()

        ' Cinsiyet kontrolü
        If cmbCinsiyet.Items.Count > 0 Then
            ' Guarded because setting SelectedIndex 0 on an empty combo box throws.
            cmbCinsiyet.SelectedIndex = 0 ' Varsayılan olarak "Seçiniz" olduğunu varsayıyorum
        End If

        ' Telefon kontrolü
        chkTelefonYok.Checked = False
        orjinalTelefonYok = False

        ' TC Kimlik kontrolü
        ChkTcYok.Checked = False
        orjinalTCYok = False

        ' Pasaport kontrolü
        ChkPasaportNoYok.Checked = False
        orjinalPasaportNoYok = False

        lblMusteriAdi.Text = "Müşteri Seçilmedi"
        lblMusteriTel.Text = "(000) 000 00 00"
        ' -1 is the shared no-selection value tested by the update and delete handlers.
        SeciliMusteriId = -1
        dgvAileUyeleri.DataSource = Nothing ' Aile üyeleri tablosunu da temizliyorum
        ToplamMusteriEtiketiniGuncelle()
    End Sub

End Class
