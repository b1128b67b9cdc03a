''' <summary>
''' Carries one OdaTipleri row between OdaTipiYoneticisi and its callers; MaxBebek reads as 0 when
''' the column is null.
''' </summary>
Public Class OdaTipiDto
    Public Property TipId As Integer
    Public Property TipAdi As String
    Public Property TabanFiyat As Decimal
    Public Property Kapasite As Integer
    Public Property StandartKisiSayisi As Integer
    Public Property EkstraYetiskinUcreti As Decimal
    Public Property CocukUcreti As Decimal
    Public Property MaxBebek As Integer
End Class
