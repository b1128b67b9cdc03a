''' <summary>
''' Plain property bag for one customer record, holding contact and identity fields, AileID,
''' IsAnaMusteri and a nullable DogumTarihi; it has no logic.
''' </summary>
Public Class Musteri
    Public Property MusteriId As Integer
    Public Property AdSoyad As String
    Public Property Telefon As String
    Public Property TcKimlik As String
    Public Property PasaportNo As String
    Public Property Email As String
    Public Property IsAnaMusteri As Boolean
    Public Property AileID As Integer
    Public Property DogumTarihi As Date?
    Public Property Cinsiyet As String
End Class
