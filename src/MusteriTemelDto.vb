''' <summary>
''' Minimal customer projection: identifier, name and an optional birth date.
''' </summary>
Public Class MusteriTemelDto
    Public Property MusteriId As Integer
    Public Property AdSoyad As String
    Public Property DogumTarihi As Date?
End Class
