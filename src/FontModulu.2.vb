Imports System.Data.SQLite

Public Partial Module FontModulu

    ''' <summary>
    ''' The id sent to the licence server: the KullaniciID that VeritabaniKur writes once into
    ''' settings row Id=1. A missing row or any read error gives "".
    ''' </summary>
    Public Function GetFontID() As String
        Try
            Using conn = VeriTabani.BaglantiAc()
                Using cmd = New SQLiteCommand("SELECT KullaniciID FROM Ayarlar WHERE Id = 1;", conn)
                    Dim sonuc = cmd.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso sonuc IsNot DBNull.Value Then Return sonuc.ToString()
                End Using
            End Using
        Catch ex As Exception
            ' Hata durumunda boş kimlik
        End Try
        Return ""
    End Function

End Module
