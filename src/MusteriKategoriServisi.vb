''' <summary>
''' Computes a whole-year age from a birth date and maps it to a MusteriKategorisi using limits from
''' AyarlarHelper.
''' </summary>
Public Module MusteriKategoriServisi
    Public Function GetYas(dogumTarihi As Date) As Integer
        Dim bugun As Date = Date.Today
        Dim yas As Integer = bugun.Year - dogumTarihi.Year
        ' Born in June and checked in March, the year difference of 24 drops to 23.
        If dogumTarihi.Date > bugun.AddYears(-yas) Then yas -= 1
        Return yas
    End Function

    Public Function GetKategori(dogumTarihi As Date) As MusteriKategorisi
        Dim yas As Integer = GetYas(dogumTarihi)
        Dim bebekMax As Integer = AyarlarHelper.BebekMaksYasi
        Dim cocukMax As Integer = AyarlarHelper.CocukMaksYasi

        ' Both limits are inclusive, and Bebek is tested first.
        If yas <= bebekMax Then
            Return MusteriKategorisi.Bebek
        ElseIf yas <= cocukMax Then
            Return MusteriKategorisi.Cocuk
        Else
            Return MusteriKategorisi.Yetiskin
        End If
    End Function

End Module
