''' <summary>
''' RaporRepository.GetirGununOzeti'nin doldurduğu günlük özet. Listeler nesneyle birlikte boş
''' olarak oluşur.
''' </summary>
Public Class GununOzetiRaporu
    Public Property Girisler As New List(Of Form1.GunlukAksiyon)
    Public Property Cikislar As New List(Of Form1.GunlukAksiyon)
    Public Property TemizlikBekleyenler As New List(Of Form1.GunlukAksiyon)
    ' (OdaNumarasi, OdaAdi)
    Public Property BosOdaListesi As New List(Of (String, String))
End Class
