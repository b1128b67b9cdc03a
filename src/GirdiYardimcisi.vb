''' <summary>
''' Filters keystrokes and reformats text in WinForms text boxes according to an InputType.
''' ValidateInput is called from a KeyPress handler. It decides whether the typed character fits the
''' chosen type and sets e.Handled to swallow it if not. TelefonMaske keys are passed to
''' HandleTelefonMaske instead. FormatTelefonGuna and FormatTelefonOnChanged rebuild the whole text
''' after a change and shift the caret by the change in length. FormatTelefonSadeceSifir builds the
''' leading-0 layout used by FormatTelefonOnChanged. The only shared state is the read-only
''' ErrorMessages dictionary, so any reentrancy flag belongs to the caller.
''' </summary>
Public Class GirdiYardimcisi

    ' Giriş tipleri
    Public Enum InputType
        Sayi
        Harf
        HarfSayi
        HarfBosluk
        HarfSayiBosluk
        SayiBosluk
        HarfSayiBoslukOzel
        SayiTlSimge
        SayiBinlik
        HarfSayiBoslukTurkce
        TelefonMaske
        Email
        Tckimlik
        ''' <summary>
        ''' ValidateInput has no Case for AdSoyadFormatla, so isValid stays True and every key is
        ''' let through for it.
        ''' </summary>
        AdSoyadFormatla
        Pasaport
    End Enum

    ' Hata Mesajları Sözlüğü
    Private Shared ReadOnly ErrorMessages As New Dictionary(Of InputType, String) From {
    {InputType.Sayi, "Sadece rakam girebilirsiniz!"},
    {InputType.Harf, "Sadece harf girebilirsiniz!"},
    {InputType.HarfSayi, "Sadece harf ve rakam girebilirsiniz!"},
    {InputType.HarfBosluk, "Sadece harf ve boşluk girebilirsiniz!"},
    {InputType.HarfSayiBosluk, "Sadece harf, rakam ve boşluk girebilirsiniz!"},
    {InputType.SayiBosluk, "Sadece rakam ve boşluk girebilirsiniz!"},
    {InputType.HarfSayiBoslukOzel, "Sadece harf, rakam, boşluk ve (!-.,) girebilirsiniz!"},
    {InputType.SayiTlSimge, "Geçersiz TL formatı!"},
    {InputType.SayiBinlik, "Geçersiz sayı formatı. Sadece rakam ve bir adet virgül girebilirsiniz."},
    {InputType.HarfSayiBoslukTurkce, "Sadece harf (Türkçe karakterler dahil), rakam ve boşluk girebilirsiniz!"},
    {InputType.TelefonMaske, "Geçersiz telefon formatı! Örnek: 0 (555) 123 4567"},
    {InputType.Email, "Geçersiz email formatı! (Örnek: ornek@site.com)"},
    {InputType.Tckimlik, "TC Kimlik No 11 haneli olmalıdır!"},
    {InputType.AdSoyadFormatla, "Sadece harf ve boşluk girebilirsiniz!"},
        {InputType.Pasaport, "Pasaport No sadece harf, rakam ve tire (-) içerebilir!"}
}

    ' Genel KeyPress Kontrolü
    Public Shared Sub ValidateInput(sender As Object, e As KeyPressEventArgs, inputType As InputType)
        ' Each Case judges e.KeyChar alone, or together with the control's current text and caret.
        ' Every Case lets control characters through, and TelefonMaske lets only Backspace
        ' through. A rejected key is only swallowed; no message is shown except on the telephone
        ' path.
        Dim kontrolText As String = ""
        Dim selectionStart As Integer = 0

        Dim kontrol = TryCast(sender, Control)
        If kontrol Is Nothing Then Exit Sub

        kontrolText = kontrol.Text
        ' SelectionStart can only be read from TextBoxBase. For other controls it stays 0, which
        ' the SayiTlSimge symbol check treats as the start of the text.
        If TypeOf kontrol Is TextBoxBase Then
            selectionStart = DirectCast(kontrol, TextBoxBase).SelectionStart
        End If

        Dim isValid = True

        Select Case inputType
            Case InputType.Sayi
                isValid = Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)
            Case InputType.Harf
                isValid = Char.IsLetter(e.KeyChar) OrElse Char.IsControl(e.KeyChar)
            Case InputType.HarfSayi
                isValid = Char.IsLetterOrDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)
            Case InputType.HarfBosluk
                isValid = Char.IsLetter(e.KeyChar) OrElse Char.IsWhiteSpace(e.KeyChar) OrElse Char.IsControl(e.KeyChar)
            Case InputType.HarfSayiBosluk
                isValid = Char.IsLetterOrDigit(e.KeyChar) OrElse Char.IsWhiteSpace(e.KeyChar) OrElse Char.IsControl(e.KeyChar)
            Case InputType.SayiBosluk
                isValid = Char.IsDigit(e.KeyChar) OrElse Char.IsWhiteSpace(e.KeyChar) OrElse Char.IsControl(e.KeyChar)
            Case InputType.HarfSayiBoslukOzel
                Dim allowedChars As Char() = {"!"c, "-"c, "_"c, "."c, ","c}
                isValid = Char.IsLetterOrDigit(e.KeyChar) OrElse
                          Char.IsWhiteSpace(e.KeyChar) OrElse
                          allowedChars.Contains(e.KeyChar) OrElse
                          Char.IsControl(e.KeyChar)
            ' Starts False and opens only for digits, control keys, one separator and the symbol.
            ' Comma and period count as the same separator, so after "12,5" a "." is refused as
            ' well.
            Case InputType.SayiTlSimge
                isValid = False
                If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then
                    isValid = True
                ElseIf (e.KeyChar = ","c OrElse e.KeyChar = "."c) Then
                    If Not kontrolText.Contains(",") AndAlso Not kontrolText.Contains(".") Then
                        isValid = True
                    End If
                ElseIf e.KeyChar = ChrW(8378) AndAlso Not kontrolText.Contains("₺") Then
                    If selectionStart = 0 OrElse selectionStart = kontrolText.Length Then
                        isValid = True
                    End If
                End If
            ' Periods are refused here, so values are typed without group separators, e.g.
            ' "1250,75". A second comma is blocked.
            Case InputType.SayiBinlik
                isValid = True
                If Not Char.IsControl(e.KeyChar) AndAlso
               Not Char.IsDigit(e.KeyChar) AndAlso
               Not (e.KeyChar = ","c) Then
                    isValid = False
                End If
                If e.KeyChar = ","c AndAlso kontrolText.IndexOf(",") > -1 Then
                    isValid = False
                End If
            Case InputType.HarfSayiBoslukTurkce
                isValid = Char.IsLetter(e.KeyChar) OrElse
                          Char.IsDigit(e.KeyChar) OrElse
                          Char.IsWhiteSpace(e.KeyChar) OrElse
                          Char.IsControl(e.KeyChar)
            ' HandleTelefonMaske sets e.Handled itself, and Exit Sub skips the common isValid
            ' check at the end.
            Case InputType.TelefonMaske
                HandleTelefonMaske(sender, e)
                Exit Sub
            Case InputType.Email
                Dim allowedChars = "@._-".ToArray()
                isValid = Char.IsLetterOrDigit(e.KeyChar) OrElse
                          allowedChars.Contains(e.KeyChar) OrElse
                          Char.IsControl(e.KeyChar)
            Case InputType.Tckimlik
                ' Digits pass only while the text holds fewer than 11 characters. Selected text is
                ' not subtracted, so typing over a selection in a full box is refused too.
                isValid = (Char.IsDigit(e.KeyChar) AndAlso kontrolText.Length < 11) OrElse Char.IsControl(e.KeyChar)

            ' KeyChar is rewritten before the check, so the box receives the capital letter.
            ' Invariant casing maps i to I, not İ.
            Case InputType.Pasaport
                ' Klavye girişini büyük harfe dönüştürme
                e.KeyChar = Char.ToUpper(e.KeyChar, System.Globalization.CultureInfo.InvariantCulture)

                ' Sadece harf, rakam ve tire (-) girişine izin ver
                isValid = Char.IsLetterOrDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "-"c

        End Select

        If Not isValid Then
            e.Handled = True
        End If
    End Sub

    ' Telefon Maskesi Girdi Kontrolü
    Private Shared Sub HandleTelefonMaske(sender As Object, e As KeyPressEventArgs)
        Dim Kontrol = TryCast(sender, TextBoxBase)
        If Kontrol Is Nothing Then Exit Sub

        ' Only digits and Backspace pass. Other control characters, such as Enter, are blocked and
        ' trigger the TelefonMaske warning.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
            ShowValidationError(InputType.TelefonMaske)
            Exit Sub
        End If

        ' Digits are counted with parentheses and spaces ignored, e.g. "0 (555) 123 4567" yields
        ' 11. A further digit is then refused with a warning, while Backspace still passes.
        Dim currentDigits = New String(Kontrol.Text.Where(Function(c) Char.IsDigit(c)).ToArray())
        If Char.IsDigit(e.KeyChar) AndAlso currentDigits.Length >= 11 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Telefon numarası en fazla 11 haneli olabilir!")
            e.Handled = True
        End If
    End Sub

    ' Guna2TextBox Formatlamasını Gerçekleştiren Metot
    Public Shared Sub FormatTelefonGuna(textBox As Guna.UI2.WinForms.Guna2TextBox, ByRef isFormatting As Boolean)
        ' Sonsuz döngü önlemek için Reentrancy Guard
        If isFormatting Then Exit Sub
        ' Assigning textBox.Text can re-enter this method from a TextChanged handler. The
        ' caller-owned ByRef flag, set here and cleared at the end, makes that nested call return
        ' at once.
        isFormatting = True

        ' Geçici değişkenler
        Dim oldSelectionStart As Integer = textBox.SelectionStart
        Dim oldTextLength As Integer = textBox.Text.Length

        ' Girilmiş tüm rakamları al
        Dim digits As String = System.Text.RegularExpressions.Regex.Replace(textBox.Text, "[^0-9]", "")

        ' Only the first 0 is dropped, so the layout shows the 10 digits after it, e.g.
        ' "05551234567" becomes "5551234567".
        If digits.Length > 0 AndAlso digits.StartsWith("0") Then
            digits = digits.Substring(1)
        End If

        ' Formatlanmış metni oluştur (yalnızca 5XX XXX XXXX gibi format kısmı, 0 olmadan)
        Dim formattedText As String = ""

        ' Her rakam grubuna göre format uygula
        Dim haneSayisi As Integer = digits.Length
        ' Groups grow with the digit count. 1-3 digits give "(555", 4-6 give "(555) 12" and 7-10
        ' give "(555) 123-4567". Beyond 10 the digits are cut to 10, so extra typing is discarded.
        If haneSayisi = 0 Then
            formattedText = ""
        ElseIf haneSayisi >= 1 AndAlso haneSayisi <= 3 Then
            formattedText = $"({digits}" 'Yuvarlak parantez 1. Rakamdan itibaren eklendi
        ElseIf haneSayisi >= 4 AndAlso haneSayisi <= 6 Then
            formattedText = $"({digits.Substring(0, 3)}) {digits.Substring(3)}"
        ElseIf haneSayisi >= 7 AndAlso haneSayisi <= 10 Then
            formattedText = $"({digits.Substring(0, 3)}) {digits.Substring(3, 3)}-{digits.Substring(6)}"
        Else
            ' 10'dan fazla rakam girişini engellemek için ek sınırlandırma
            digits = digits.Substring(0, 10)
            formattedText = $"({digits.Substring(0, 3)}) {digits.Substring(3, 3)}-{digits.Substring(6)}"
        End If

        ' Guna2TextBox'a yazıyoruz
        textBox.Text = formattedText

        ' İmleci (cursor pozisyonu) ayarlayalım:
        Dim newTextLength As Integer = textBox.Text.Length
        ' The caret moves by the change in length, clamped to the text. E.g. typing a 4th digit
        ' gives "(5551", which has length 5 and caret 5. It becomes "(555) 1", length 7, so the
        ' caret moves to 7 and stays at the end.
        oldSelectionStart += (newTextLength - oldTextLength)
        If oldSelectionStart < 0 Then oldSelectionStart = 0
        If oldSelectionStart > newTextLength Then oldSelectionStart = newTextLength

        textBox.SelectionStart = oldSelectionStart
        isFormatting = False
    End Sub


    ' Genel Telefon Formatlama (TextBoxBase)
    Public Shared Sub FormatTelefonOnChanged(sender As Object)
        Dim Kontrol = TryCast(sender, TextBoxBase)
        If Kontrol Is Nothing Then Exit Sub

        ' No reentrancy flag is used. Reformatting this method's own output gives the same text,
        ' since only its digits are read back.
        Dim selectionStart = Kontrol.SelectionStart
        Dim oldTextLength = Kontrol.Text.Length
        Dim digits = New String(Kontrol.Text.Where(Function(c) Char.IsDigit(c)).ToArray())

        ' Regexless kontrol
        If digits.Length = 0 Then Exit Sub
        ' A first digit other than 0, or more than 11 digits, wipes the whole text rather than
        ' trimming it. E.g. typing "5" into an empty box clears it.
        If Not digits.StartsWith("0") OrElse digits.Length > 11 Then
            Kontrol.Text = ""
            Exit Sub
        End If

        Dim formattedText = FormatTelefonSadeceSifir(digits)
        Kontrol.Text = formattedText

        Dim totalDiff = Kontrol.Text.Length - oldTextLength
        Kontrol.SelectionStart = Math.Max(0, selectionStart + totalDiff)
    End Sub


    ' Hata Mesaj Kontrolörü
    Private Shared Sub ShowValidationError(girdiTipi As InputType)
        ' A type missing from ErrorMessages gets a generic text instead of a KeyNotFoundException.
        Dim errorMessage = If(ErrorMessages.ContainsKey(girdiTipi), ErrorMessages(girdiTipi), "Geçersiz giriş!")
        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, errorMessage)
    End Sub

    ' Telefon Format Fonksiyonu
    Private Shared Function FormatTelefonSadeceSifir(digits As String) As String
        ' Expects digits that begin with 0, which FormatTelefonOnChanged checks first. That first
        ' digit is dropped and a literal 0 is written in its place.
        If String.IsNullOrEmpty(digits) Then Return ""

        ' Ilk basamak zaten "0" olmak zorunda, ancak ekranda görüntülenmez.
        Dim restDigits = digits.Substring(1)

        ' 3 + 3 + 4 parçala
        Dim part1 As String = If(restDigits.Length >= 3, restDigits.Substring(0, 3), restDigits)
        Dim part2 As String = If(restDigits.Length > 3, restDigits.Substring(3, Math.Min(3, restDigits.Length - 3)), "")
        Dim part3 As String = If(restDigits.Length > 6, restDigits.Substring(6), "")


        ' The closing parenthesis appears only once part2 exists. E.g. "0555" gives "0 (555",
        ' "05551" gives "0 (555) 1" and "05551234" gives "0 (555) 123 4".
        Dim formatted As String = If(part1 = "", "0", $"0 ({part1}")
        If part2 <> "" Then
            formatted &= $") {part2}"
        End If
        If part3 <> "" Then
            formatted &= $" {part3}"
        End If

        Return formatted
    End Function

    ''' <summary>
    ''' ToLower uses the current culture, while title-casing uses tr-TR rules, e.g. "mEHMET kAYA"
    ''' becomes "Mehmet Kaya". Text is reassigned only when the result differs, and the saved caret
    ''' index is then put back.
    ''' </summary>
    Public Shared Sub FormatToTitleCase(textBox As Guna.UI2.WinForms.Guna2TextBox)
        Dim cursorPosition As Integer = textBox.SelectionStart
        Dim originalText As String = textBox.Text

        ' Türkçe için TitleCase dönüşümü
        Dim turkishCulture As New System.Globalization.CultureInfo("tr-TR", False)
        Dim formattedText As String = turkishCulture.TextInfo.ToTitleCase(originalText.ToLower())

        If originalText <> formattedText Then
            textBox.Text = formattedText
            textBox.SelectionStart = cursorPosition
        End If
    End Sub

End Class
