' Handles SQLite data access for expense records and their categories. Two DTOs carry the rows.
' GiderKategoriRepository and GiderYoneticisi hold no state. Every shared method gets its own
' connection from VeriTabani.BaglantiAc, runs one parameterized command, and releases everything
' through nested Using blocks. Exists and IsUsed let callers check for duplicate names and for
' categories still in use before calling Insert, Update or Delete, because those methods do no
' such checks themselves. Search joins expenses to their category names so they can be listed by
' date range.
Imports System.Data.SQLite

' Gelir gider ekranında kullanılan veri transfer nesnesi
Public Class GiderDto
    Public Property GiderID As Integer
    Public Property KategoriID As Integer
    Public Property Tutar As Decimal
    Public Property Aciklama As String
    Public Property Tarih As Date
    Public Property OdemeTipi As String
    Public Property FaturaNo As String
    ''' <summary>
    ''' Only Search fills this, from the joined category table; Insert and Update ignore it.
    ''' </summary>
    Public Property KategoriAdi As String
End Class

' Giderlerin kategorileri için kullanılan DTO
Public Class GiderKategoriDto
    Public Property KategoriID As Integer
    Public Property KategoriAdi As String
End Class

' GiderKategorileri tablosu ile ilgili işlemler
Public Class GiderKategoriRepository
    ''' <summary>
    ''' The commands below run without calling Open, so the connection returned here must already be
    ''' open; each caller's Using block disposes it.
    ''' </summary>
    Private Shared Function CreateConnection() As SQLiteConnection
        Return VeriTabani.BaglantiAc()
    End Function

    Public Shared Function GetAll() As List(Of GiderKategoriDto)
        Dim list As New List(Of GiderKategoriDto)()
        Using conn = CreateConnection()
            ' Rows come back sorted alphabetically by category name.
            Dim sql As String = "SELECT KategoriID, KategoriAdi FROM GiderKategorileri ORDER BY KategoriAdi"
            Using cmd As New SQLiteCommand(sql, conn)
                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        list.Add(New GiderKategoriDto() With {
                            .KategoriID = Convert.ToInt32(rdr("KategoriID")),
                            .KategoriAdi = rdr("KategoriAdi").ToString()
                        })
                    End While
                End Using
            End Using
        End Using
        Return list
    End Function

    ''' <summary>
    ''' No duplicate check happens here; call Exists first when names have to stay distinct.
    ''' </summary>
    Public Shared Sub Insert(ByVal kategoriAdi As String)
        Using conn = CreateConnection()
            Dim sql As String = "INSERT INTO GiderKategorileri (KategoriAdi) VALUES (@ad)"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@ad", kategoriAdi)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Update(ByVal kategoriId As Integer, ByVal yeniAd As String)
        Using conn = CreateConnection()
            Dim sql As String = "UPDATE GiderKategorileri SET KategoriAdi = @ad WHERE KategoriID = @id"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@ad", yeniAd)
                cmd.Parameters.AddWithValue("@id", kategoriId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' References are not checked here; IsUsed tells whether any expense still points at this
    ''' category.
    ''' </summary>
    Public Shared Sub Delete(ByVal kategoriId As Integer)
        Using conn = CreateConnection()
            Dim sql As String = "DELETE FROM GiderKategorileri WHERE KategoriID = @id"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", kategoriId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Function Exists(ByVal kategoriAdi As String, Optional excludeKategoriId As Integer = 0) As Boolean
        Dim sql As String = "SELECT COUNT(*) FROM GiderKategorileri WHERE KategoriAdi = @ad"
        If excludeKategoriId > 0 Then
            sql &= " AND KategoriID <> @id"
        End If
        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@ad", kategoriAdi)
                If excludeKategoriId > 0 Then
                    cmd.Parameters.AddWithValue("@id", excludeKategoriId)
                End If
                Dim result As Object = cmd.ExecuteScalar()
                ' COUNT(*) always returns exactly one row, so the scalar is a number even when
                ' nothing matches.
                Return Convert.ToInt32(result) > 0
            End Using
        End Using
    End Function

    Public Shared Function IsUsed(ByVal kategoriId As Integer) As Boolean
        Using conn = CreateConnection()
            ' LIMIT 1 stops at the first referencing expense. ExecuteScalar returns Nothing when
            ' there are no rows, and that gives False.
            Dim sql As String = "SELECT 1 FROM Giderler WHERE KategoriID = @id LIMIT 1"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", kategoriId)
                Dim result = cmd.ExecuteScalar()
                Return result IsNot Nothing
            End Using
        End Using
    End Function
End Class

' Giderler tablosu ile ilgili işlemler
Public Class GiderYoneticisi
    Private Shared Function CreateConnection() As SQLiteConnection
        Return VeriTabani.BaglantiAc()
    End Function

    Public Shared Sub Insert(ByVal gider As GiderDto)
        Using conn = CreateConnection()
            Dim sql As String = "INSERT INTO Giderler (KategoriID, Tutar, Aciklama, Tarih, OdemeTipi, FaturaNo) VALUES (@katId, @tutar, @aciklama, @tarih, @odemeTipi, @faturaNo)"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@katId", gider.KategoriID)
                cmd.Parameters.AddWithValue("@tutar", gider.Tutar)
                ' Null strings are stored as empty strings, so these columns never get NULL from
                ' here; Search reads them back with ToString.
                cmd.Parameters.AddWithValue("@aciklama", If(gider.Aciklama, ""))
                ' Only the date part is stored. The time of day is dropped, so Search's date-only
                ' bounds compare against whole days.
                cmd.Parameters.AddWithValue("@tarih", gider.Tarih.Date)
                cmd.Parameters.AddWithValue("@odemeTipi", If(gider.OdemeTipi, ""))
                cmd.Parameters.AddWithValue("@faturaNo", If(gider.FaturaNo, ""))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Update(ByVal gider As GiderDto)
        Using conn = CreateConnection()
            Dim sql As String = "UPDATE Giderler SET KategoriID=@katId, Tutar=@tutar, Aciklama=@aciklama, Tarih=@tarih, OdemeTipi=@odemeTipi, FaturaNo=@faturaNo WHERE GiderID=@id"
            Using cmd As New SQLiteCommand(sql, conn)
                ' Parameters bind by name, so adding @id first does not matter.
                cmd.Parameters.AddWithValue("@id", gider.GiderID)
                cmd.Parameters.AddWithValue("@katId", gider.KategoriID)
                cmd.Parameters.AddWithValue("@tutar", gider.Tutar)
                cmd.Parameters.AddWithValue("@aciklama", If(gider.Aciklama, ""))
                cmd.Parameters.AddWithValue("@tarih", gider.Tarih.Date)
                cmd.Parameters.AddWithValue("@odemeTipi", If(gider.OdemeTipi, ""))
                cmd.Parameters.AddWithValue("@faturaNo", If(gider.FaturaNo, ""))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Delete(ByVal giderId As Integer)
        Using conn = CreateConnection()
            Dim sql As String = "DELETE FROM Giderler WHERE GiderID = @id"
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", giderId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Function Search(ByVal baslangicTarihi As Date, ByVal bitisTarihi As Date, Optional kategoriId As Integer = 0) As List(Of GiderDto)
        Dim list As New List(Of GiderDto)()
        ' With an inner join, an expense whose KategoriID has no matching category row does not
        ' show up in the results.
        Dim sql As String = "SELECT g.GiderID, g.Tarih, gk.KategoriAdi, g.Aciklama, g.Tutar, g.OdemeTipi, g.FaturaNo, g.KategoriID FROM Giderler g JOIN GiderKategorileri gk ON g.KategoriID = gk.KategoriID WHERE g.Tarih BETWEEN @t1 AND @t2 "
        If kategoriId > 0 Then
            sql &= "AND g.KategoriID = @katId "
        End If
        ' Newest date comes first; expenses on the same date are ordered by higher GiderID first.
        sql &= "ORDER BY g.Tarih DESC, g.GiderID DESC"

        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand(sql, conn)
                ' Both bounds are cut to the date, and BETWEEN includes both ends, so passing the
                ' same day twice returns that day's expenses.
                cmd.Parameters.AddWithValue("@t1", baslangicTarihi.Date)
                cmd.Parameters.AddWithValue("@t2", bitisTarihi.Date)
                If kategoriId > 0 Then
                    cmd.Parameters.AddWithValue("@katId", kategoriId)
                End If
                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        list.Add(New GiderDto() With {
                            .GiderID = Convert.ToInt32(rdr("GiderID")),
                            .Tarih = Convert.ToDateTime(rdr("Tarih")),
                            .KategoriAdi = rdr("KategoriAdi").ToString(),
                            .Aciklama = rdr("Aciklama").ToString(),
                            .Tutar = Convert.ToDecimal(rdr("Tutar")),
                            .OdemeTipi = rdr("OdemeTipi").ToString(),
                            .FaturaNo = rdr("FaturaNo").ToString(),
                            .KategoriID = Convert.ToInt32(rdr("KategoriID"))
                        })
                    End While
                End Using
            End Using
        End Using
        ' When nothing matches, the result is an empty list, not Nothing.
        Return list
    End Function
End Class
