' Attaches validation and formatting handlers to a Guna2TextBox according to a KontrolTipleriGuna
' value. KontroluCalistir adds lambdas that capture the box, type, limit and Enter flag. KeyPress
' handles Enter, TextChanged enforces the length limit, and Validating checks the trimmed text
' when focus leaves, warning and clearing the box on failure. For TelefonMaske, extra KeyPress,
' KeyDown and KeyUp handlers keep the number in the leading-0 layout from
' FormatTelefonSadeceSifir. Handlers are added on each call and none are removed, so a second call
' on the same box runs every check twice.
Imports System.Text.RegularExpressions

''' <summary>
''' Only shared members; the only per-box state is what the lambdas capture.
''' </summary>
Public Class Guna2TextBoxKontrol

    ''' <summary>
    ''' A karakterLimiti of 0 or less turns the length check off, and an enterAktif of False
    ''' swallows Enter. For Email, Enter runs ValidateEmail whether or not the key is swallowed.
    ''' </summary>
    Public Shared Sub KontroluCalistir(
        textBox As Guna.UI2.WinForms.Guna2TextBox,
        kontrolTipi As KontrolTipleriGuna,
        Optional karakterLimiti As Integer = 0,
        Optional enterAktif As Boolean = True
    )
        ' KeyPress olayı ile yalnızca geçerli girişlere izin verme
        AddHandler textBox.KeyPress, Sub(sender, e)
                                         If e.KeyChar = ChrW(Keys.Enter) Then
                                             e.Handled = Not enterAktif
                                             If kontrolTipi = KontrolTipleriGuna.Email Then
                                                 ValidateEmail(textBox)
                                             End If
                                         End If
                                     End Sub

        ' TextChanged olayı ile giriş kısıtlamaları
        AddHandler textBox.TextChanged, Sub(sender, e)
                                            ' The limit is measured on trimmed text, so
                                            ' surrounding spaces don't count. E.g. with limit 5,
                                            ' "abcdef" becomes "abcde" with the caret at the end.
                                            ' Setting Text raises TextChanged again, and that pass
                                            ' is within the limit.
                                            Dim girilenMetin = textBox.Text.Trim()
                                            If karakterLimiti > 0 AndAlso girilenMetin.Length > karakterLimiti Then
                                                MesajModulu.GosterMesaj(
                                                MesajModulu.MesajTipi.Uyari,
                                                "Limit Aşıldı",
                                                $"Giriş {karakterLimiti} karakterle sınırlı olmalıdır!"
                                            )
                                                textBox.Text = girilenMetin.Substring(0, karakterLimiti)
                                                textBox.SelectionStart = textBox.Text.Length
                                            End If
                                        End Sub
        ' Validating olayındaki giriş denetimleri
        AddHandler textBox.Validating, Sub(sender, e)
                                           Dim girilenMetin = textBox.Text.Trim()
                                           ' Empty or whitespace-only text passes every type, so a
                                           ' blank field is never cleared or warned about here.
                                           If Not String.IsNullOrWhiteSpace(girilenMetin) Then
                                               Select Case kontrolTipi
                                                   ' Each failing case shows its warning and clears the
                                                   ' whole text rather than removing only the bad
                                                   ' characters.
                                                   Case KontrolTipleriGuna.Sayi
                                                       If Not girilenMetin.All(Function(c) Char.IsDigit(c)) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece rakam içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.Harf
                                                       If Not girilenMetin.All(Function(c) Char.IsLetter(c)) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece harf içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.HarfSayi
                                                       If Not girilenMetin.All(Function(c) Char.IsLetterOrDigit(c)) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece harf ve rakam içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.HarfBosluk
                                                       If Not girilenMetin.All(Function(c) Char.IsLetter(c) OrElse Char.IsWhiteSpace(c)) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece harf ve boşluk içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.HarfSayiBosluk
                                                       If Not girilenMetin.All(Function(c) Char.IsLetterOrDigit(c) OrElse Char.IsWhiteSpace(c)) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece harf, rakam ve boşluk içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.SayiBosluk
                                                       ' Digit runs separated by single whitespace
                                                       ' characters, e.g. "12 34" passes but "12  34" and
                                                       ' "12a" fail.
                                                       If Not Regex.IsMatch(girilenMetin, "^\d+(\s\d+)*$") Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece rakam ve boşluk içermelidir, ve sayılar boşlukla ayrılmalıdır!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.HarfSayiBoslukOzel
                                                       ' Unlike the Char.IsLetter cases above, this pattern
                                                       ' and the Turkce one accept only ASCII letters plus
                                                       ' the listed Turkish ones, so a letter such as é
                                                       ' fails.
                                                       If Not Regex.IsMatch(girilenMetin, "^[A-Za-z0-9\sçğöşüıÇĞİÖŞÜ\-:.,]*$") Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece harf, rakam, boşluk, Türkçe karakterler, '-' ve ':' içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.SayiTlSimge
                                                       ' An optional leading ₺, digits, then at most one
                                                       ' separator with one or two decimals. E.g. "₺123,45"
                                                       ' and "123.5" pass, while "123,456" and "1.000,25"
                                                       ' fail.
                                                       Dim liraRegex As String = "^\₺?\d+([.,]\d{1,2})?$"
                                                       If Not Regex.IsMatch(girilenMetin, liraRegex) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçerli bir Türk Lirası formatı girin! Örnek: ₺123.45")
                                                           textBox.Clear()
                                                       End If
                                                    Case KontrolTipleriGuna.SayiBinlik
                                                        Dim pattern = textBox.Text.Trim()
                                                        ' A trailing comma exits the handler with the text
                                                        ' left as typed, so a half-typed decimal is not
                                                        ' cleared.
                                                        If String.IsNullOrEmpty(pattern) OrElse pattern.EndsWith(",") Then Exit Sub
                                                        Dim degerDecimal As Decimal
                                                        ' Dots are treated as group separators and removed,
                                                        ' then the comma becomes the invariant decimal
                                                        ' point. E.g. "1.000,5" becomes "1000.5" and is
                                                        ' shown as "1.000,5". "1234,567" is rounded by
                                                        ' "#,##0.##" to "1.234,57".
                                                        If Decimal.TryParse(pattern.Replace(".", "").Replace(",", "."),
                                                 Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, degerDecimal) Then
                                                            ' Ayırıcıları doğru ayarlamak için yeni bir culture oluşturup ayarlıyoruz.
                                                            Dim customCulture As New Globalization.CultureInfo("tr-TR")
                                                            customCulture.NumberFormat.NumberDecimalSeparator = ","
                                                            customCulture.NumberFormat.NumberGroupSeparator = "."
                                                            textBox.Text = degerDecimal.ToString("#,##0.##", customCulture)
                                                            textBox.SelectionStart = textBox.Text.Length
                                                        Else
                                                            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen geçerli bir format girin! Örnek: 1.000,25")
                                                            textBox.Clear()
                                                        End If
                                                   Case KontrolTipleriGuna.HarfSayiBoslukTurkce
                                                       Dim desen = "^[A-Za-z0-9\sçğöşüıÇĞİÖŞÜ]*$"
                                                       If Not Regex.IsMatch(girilenMetin, desen) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Sadece harf, rakam, Türkçe karakterler ve boşluk içermelidir!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.TelefonMaske
                                                       ' Requires only a leading 0 and at most 11 digits,
                                                       ' so a partial number such as "0 (555" passes.
                                                       Dim rawDigits = New String(textBox.Text.Where(Function(c) Char.IsDigit(c)).ToArray())
                                                       If Not (rawDigits.StartsWith("0") AndAlso rawDigits.Length <= 11) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçerli bir telefon numarası girin! Örnek: 0 (555) 123 4567")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.Tckimlik
                                                       If Not IsValidTckimlik(girilenMetin) Then
                                                           MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçerli bir T.C. Kimlik numarası girin (11 haneli ve geçerli algoritmalı)!")
                                                           textBox.Clear()
                                                       End If
                                                   Case KontrolTipleriGuna.Email
                                                       ' Email is checked here on leaving the box and also
                                                       ' on Enter by the KeyPress handler above.
                                                       ValidateEmail(textBox)
                                               End Select
                                           End If
                                       End Sub

        ' Eğer TelefonMaske seçildiyse backspace ve format sadece "0" ile başlayacak şekilde ayarlanıyor.
        If kontrolTipi = KontrolTipleriGuna.TelefonMaske Then
            ' Runs after the first KeyPress handler on the same event. Enter is not a digit, so
            ' for TelefonMaske it ends up swallowed whatever enterAktif is.
            AddHandler textBox.KeyPress, Sub(snd, arg)
                                             If Not Char.IsDigit(arg.KeyChar) AndAlso arg.KeyChar <> ChrW(Keys.Back) Then
                                                 arg.Handled = True
                                             End If
                                         End Sub
            AddHandler textBox.KeyDown, Sub(snd, arg)
                                            If arg.KeyCode = Keys.Back Then
                                                Dim currentCursorPos As Integer = textBox.SelectionStart
                                                Dim fullText As String = textBox.Text
                                                Dim digits As String = New String(fullText.Where(Function(c) Char.IsDigit(c)).ToArray())
                                                ' Backspace is redone on digits: digitIndex counts
                                                ' the digits before the caret. E.g. with the caret
                                                ' after "0 (555) 12" in "0 (555) 123", digitIndex is
                                                ' 6. The 6th digit is then removed and the text
                                                ' becomes "0 (555) 13".
                                                Dim digitIndex As Integer = 0
                                                For i As Integer = 0 To currentCursorPos - 1
                                                    If i < textBox.Text.Length AndAlso Char.IsDigit(textBox.Text(i)) Then
                                                        digitIndex += 1
                                                    End If
                                                Next
                                                ' With no digit but the fixed leading 0 before the
                                                ' caret, the default Backspace runs unchanged.
                                                If digitIndex > 1 AndAlso digitIndex <= digits.Length Then
                                                    digits = digits.Remove(digitIndex - 1, 1)
                                                    textBox.Text = FormatTelefonSadeceSifir(digits)
                                                    Dim newCursorPos As Integer = 0
                                                    Dim digitCount As Integer = 0
                                                    For i As Integer = 0 To textBox.Text.Length - 1
                                                        If Char.IsDigit(textBox.Text(i)) Then
                                                            digitCount += 1
                                                        End If
                                                        ' The caret lands where the digit after the removed
                                                        ' one now sits. If the removed digit was the last,
                                                        ' no digit reaches digitIndex and the caret goes to
                                                        ' 0 until KeyUp moves it.
                                                        If digitCount = digitIndex Then
                                                            newCursorPos = i
                                                            Exit For
                                                        End If
                                                    Next
                                                    textBox.SelectionStart = newCursorPos
                                                    ' The text is already edited, so the default
                                                    ' Backspace and its KeyPress are suppressed.
                                                    arg.SuppressKeyPress = True
                                                End If
                                            End If
                                        End Sub

            ' After every key release the digits are read back and a 0 is added in front when
            ' missing. The text is then reformatted with the caret at the end. E.g. "5" in an
            ' empty box becomes "0 (5", and an empty box becomes "0".
            AddHandler textBox.KeyUp, Sub(snd As Object, arg As KeyEventArgs)
                                          Dim rawDigits As String = New String(textBox.Text.Where(Function(ch) Char.IsDigit(ch)).ToArray())
                                          If Not rawDigits.StartsWith("0") Then rawDigits = "0" & rawDigits
                                          textBox.Text = FormatTelefonSadeceSifir(rawDigits)
                                          textBox.SelectionStart = textBox.Text.Length
                                      End Sub
        End If
    End Sub

    Private Shared Sub ValidateEmail(textBox As Guna.UI2.WinForms.Guna2TextBox)
        Dim email = textBox.Text.Trim()
        If Not String.IsNullOrWhiteSpace(email) Then
            Dim emailDeseni As String = "^[a-zA-Z0-9çğöşüıÇĞİÖŞÜ._%+-]+@[a-zA-Z0-9çğöşüıÇĞİÖŞÜ.-]+\.[a-zA-Z]{2,}$"
            If Not Regex.IsMatch(email, emailDeseni) Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Geçerli bir e-posta adresi girin! Örnek: ornek@domain.com")
                textBox.Clear()
            End If
        End If
    End Sub

    ' 0 ile başlayacak şekilde telefon formatı oluşturan metod.
    Private Shared Function FormatTelefonSadeceSifir(raw As String) As String
        ' Input is cut to 11 characters. The first character is skipped and shown as a literal 0,
        ' followed by groups of 3, 3 and the rest. E.g. "0555123456" gives "0 (555) 123 456" and
        ' "05551" gives "0 (555) 1".
        If raw.Length > 11 Then raw = raw.Substring(0, 11)
        If raw.Length >= 11 Then
            Return $"0 ({raw.Substring(1, 3)}) {raw.Substring(4, 3)} {raw.Substring(7)}"
        ElseIf raw.Length >= 7 Then
            Return $"0 ({raw.Substring(1, 3)}) {raw.Substring(4, 3)} {raw.Substring(7)}"
        ElseIf raw.Length >= 4 Then
            Return $"0 ({raw.Substring(1, 3)}) {raw.Substring(4)}"
        ElseIf raw.Length > 1 Then
            Return $"0 ({raw.Substring(1)}"
        Else
            Return "0"
        End If
    End Function

    ' T.C. Kimlik numarasını doğrulayan fonksiyon.
    Private Shared Function IsValidTckimlik(tckn As String) As Boolean
        ' Exactly 11 digits, not starting with 0.
        If tckn.Length <> 11 OrElse Not Regex.IsMatch(tckn, "^\d{11}$") Then Return False
        If tckn.StartsWith("0") Then Return False
        Dim digits = tckn.Select(Function(c) CInt(Char.GetNumericValue(c))).ToArray()
        ' Numbering the digits d1 to d11, d10 must equal (7×(d1+d3+d5+d7+d9) − (d2+d4+d6+d8)) mod
        ' 10, and d11 must equal (d1+…+d10) mod 10. The +10 and second Mod keep a negative
        ' difference in 0-9. E.g. 12345678950: 7×25−20=155 gives 5, and 45+5=50 gives 0, so it is
        ' valid.
        Dim tekHanelerToplami = digits(0) + digits(2) + digits(4) + digits(6) + digits(8)
        Dim ciftHanelerToplami = digits(1) + digits(3) + digits(5) + digits(7)
        Dim ilkKontrolDigit = ((tekHanelerToplami * 7 - ciftHanelerToplami) Mod 10 + 10) Mod 10
        Dim ikinciKontrolDigit = digits.Take(10).Sum() Mod 10
        Return digits(9) = ilkKontrolDigit AndAlso digits(10) = ikinciKontrolDigit
    End Function
End Class
