' Loads every relationship type, sorted by id, into a DataTable for the caller, using a connection
' from VeriTabani.
Imports System.Data.SQLite
Public Class YakinlikTipiYoneticisi
    Public Shared Function TumunuGetir() As DataTable
        Dim dt As New DataTable()
        Try
            Using conn = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("SELECT YakinlikTipiID, TipAdi FROM YakinlikTipleri ORDER BY YakinlikTipiID", conn)
                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are only written to the console, so callers get an empty table instead of an
            ' exception.
            Console.WriteLine("Yakınlık tipleri yüklenemedi: " & ex.Message)
        End Try
        Return dt
    End Function
End Class
