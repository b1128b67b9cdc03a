' Keeps the payment types (OdemeTipleri) as simple id and name rows. OdemeTipiDto carries one row,
' and OdemeTipiYoneticisi lists, adds, renames and deletes rows, with each call opening its own
' connection. Exists checks for a duplicate name and IsUsed checks whether expenses (Giderler)
' refer to a name, so a caller can run these checks before Insert, Update or Delete.
Imports System.Data.SQLite

Public Class OdemeTipiDto
    Public Property TipID As Integer
    Public Property TipAdi As String
End Class

Public Class OdemeTipiYoneticisi
    Private Shared Function CreateConnection() As SQLiteConnection
        Return VeriTabani.BaglantiAc()
    End Function

    ''' <summary>
    ''' Rows come sorted by name, not by id.
    ''' </summary>
    Public Shared Function GetAll() As List(Of OdemeTipiDto)
        Dim list As New List(Of OdemeTipiDto)
        Using conn = CreateConnection()
            Dim query = "SELECT TipID, TipAdi FROM OdemeTipleri ORDER BY TipAdi"
            Using cmd As New SQLiteCommand(query, conn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        list.Add(New OdemeTipiDto() With {
                            .TipID = Convert.ToInt32(reader("TipID")),
                            .TipAdi = reader("TipAdi").ToString()
                        })
                    End While
                End Using
            End Using
        End Using
        Return list
    End Function

    Public Shared Sub Insert(tipAdi As String)
        Using conn = CreateConnection()
            Dim query = "INSERT INTO OdemeTipleri (TipAdi) VALUES (@ad)"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@ad", tipAdi)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Update(tipId As Integer, yeniAd As String)
        Using conn = CreateConnection()
            Dim query = "UPDATE OdemeTipleri SET TipAdi = @ad WHERE TipID = @id"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@ad", yeniAd)
                cmd.Parameters.AddWithValue("@id", tipId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Delete(tipId As Integer)
        Using conn = CreateConnection()
            Dim query = "DELETE FROM OdemeTipleri WHERE TipID = @id"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", tipId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' An excludeTipId of 0 or less means nothing is excluded. When renaming type 3, passing 3
    ''' stops its own current name from counting as a duplicate.
    ''' </summary>
    Public Shared Function Exists(tipAdi As String, Optional excludeTipId As Integer = 0) As Boolean
        Dim query = "SELECT COUNT(*) FROM OdemeTipleri WHERE TipAdi = @ad"
        If excludeTipId > 0 Then query &= " AND TipID <> @id"

        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@ad", tipAdi)
                If excludeTipId > 0 Then cmd.Parameters.AddWithValue("@id", excludeTipId)
                Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Giderler stores the payment type as its TipAdi text, so the check is by name. LIMIT 1 stops
    ''' at the first match, and ExecuteScalar returns Nothing when there is none.
    ''' </summary>
    Public Shared Function IsUsed(tipAdi As String) As Boolean
        Using conn = CreateConnection()
            Dim query = "SELECT 1 FROM Giderler WHERE OdemeTipi = @ad LIMIT 1"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@ad", tipAdi)
                Return cmd.ExecuteScalar() IsNot Nothing
            End Using
        End Using
    End Function
End Class
