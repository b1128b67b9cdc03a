''' <summary>
''' Display font of the payment screen (FormOdemeAl). No custom font file ships with the program,
''' so LoadCustomFont falls back to the system's sans-serif family; it never throws, because the
''' payment form sets up its grid only after the fonts are made.
''' </summary>
Public Class FontManager
    Public Shared Property OzelYaziTipi As FontFamily

    Public Shared Sub LoadCustomFont()
        If OzelYaziTipi Is Nothing Then OzelYaziTipi = FontFamily.GenericSansSerif
    End Sub
End Class
