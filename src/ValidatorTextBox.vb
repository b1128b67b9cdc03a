Imports Guna.UI2.WinForms
Public Class ValidatorTextBox

    ' =========================================================
    '  YARDIMCI METOT: CONTROL'DEN METNİ ÇEKER (Polimorfizm)
    ' =========================================================
    Private Shared Function GetTextFromControl(ByVal kontrol As Control) As String
        ' Types are tested in this order. Any other control type throws ArgumentException instead
        ' of returning empty text, so a wrong control in a check list fails at once.
        If TypeOf kontrol Is TextBox Then
            Return CType(kontrol, TextBox).Text
        ElseIf TypeOf kontrol Is Guna2TextBox Then
            Return CType(kontrol, Guna2TextBox).Text
        ElseIf TypeOf kontrol Is RichTextBox Then
            Return CType(kontrol, RichTextBox).Text
        ElseIf TypeOf kontrol Is ComboBox Then
            ' Düzenlenebilir ComboBox'lar için (Misafir Sayıları gibi)
            Return CType(kontrol, ComboBox).Text
        Else
            ' Desteklenmeyen bir kontrol tipi geldiğinde hata ver
            ' Bu sayede yanlışlıkla listeye hatalı kontrol eklersek yakalarız.
            Throw New ArgumentException("Desteklenmeyen kontrol tipi: " & kontrol.GetType().Name)
        End If
    End Function


    ' =========================================================
    '  PUBLIC METOTLAR (Kullanılan)
    ' =========================================================

    ' 1. Hepsi Boş mu Kontrolü
    Public Shared Function HepsiBosMu(ByVal ParamArray kontroller() As Control) As Boolean
        ' Whitespace-only text counts as empty. An empty argument list returns True, because no
        ' control has text.
        For Each kntrl In kontroller
            If Not String.IsNullOrWhiteSpace(GetTextFromControl(kntrl)) Then Return False
        Next
        Return True
    End Function

    ' 2. Boşluk Kontrolü (Genel)
    Public Shared Function GecerliMi(ByVal kontrol As Control, ByVal hataMesaji As String) As Boolean
        ' On failure the message is shown and focus moves to the control, so the user lands on the
        ' field to correct.
        If String.IsNullOrWhiteSpace(GetTextFromControl(kontrol)) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur, hataMesaji)
            kontrol.Focus()
            Return False
        End If
        Return True
    End Function

    ' 3. Sayı Kontrolü (TryParse ile - Nokta/Virgül Dostu)
    Public Shared Function GecerliSayiMi(ByVal txtKontrol As Control, ByVal hataMesaji As String) As Boolean
        ' Önce boş mu diye bak
        If Not GecerliMi(txtKontrol, hataMesaji) Then Return False

        ' Metni al
        Dim girilenDeger As String = GetTextFromControl(txtKontrol)

        ' Decimal'e çevirmeyi dene (Kültüre bağlı)
        Dim sonuc As Decimal
        ' TryParse uses the current culture, so separators depend on the machine. For example,
        ' under Turkish settings "1.234,5" parses as 1234.5.
        If Not Decimal.TryParse(girilenDeger, sonuc) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"'{girilenDeger}' geçerli bir sayısal değer değil.")
            txtKontrol.Focus()

            ' Opsiyonel: Metni seçili hale getir
            If TypeOf txtKontrol Is Guna.UI2.WinForms.Guna2TextBox Then
                CType(txtKontrol, Guna.UI2.WinForms.Guna2TextBox).SelectAll()
            ElseIf TypeOf txtKontrol Is TextBox Then
                CType(txtKontrol, TextBox).SelectAll()
            End If

            Return False
        End If

        Return True
    End Function

    ' 4. TOPLU DOĞRULAMA
    Public Shared Function TopluDogrula(ByVal ParamArray dogrulamalar() _
        As (kontrol As Control, hata As String, SayisalKontrol As Boolean)) As Boolean

        ' This stops at the first failing check, so the user sees one message and the cursor goes
        ' to that control. Tuple order decides which field is reported first. An empty list
        ' returns True.
        For Each dogrulama In dogrulamalar

            ' The numeric check runs the empty check first, so a field needs only one entry.
            If dogrulama.SayisalKontrol Then
                ' SAYI KONTROLÜ: Hem boş değil hem sayı olacak
                If Not GecerliSayiMi(dogrulama.kontrol, dogrulama.hata) Then
                    Return False
                End If
            Else
                ' BOŞLUK KONTROLÜ: Sadece boş mu diye bak
                If Not GecerliMi(dogrulama.kontrol, dogrulama.hata) Then
                    Return False
                End If
            End If

        Next

        Return True
    End Function

End Class
