' Wraps parameterized SQLite calls, binding every dictionary entry as a named parameter before the
' command runs. ExecuteScalar and ExecuteReader each open their own connection through
' VeriTabani.BaglantiAc and dispose it when done. ExecuteNonQuery can instead run on a caller's
' transaction, reusing that connection and leaving it open.
Imports System.Data.SQLite

Public Module DbHelper

    Public Function ExecuteScalar(Of T)(sql As String, ByVal params As Dictionary(Of String, Object)) As T
        Using conn = VeriTabani.BaglantiAc()
            Using cmd = New SQLiteCommand(sql, conn)
                For Each kvp In params
                    cmd.Parameters.AddWithValue(kvp.Key, kvp.Value)
                Next

                Dim obj = cmd.ExecuteScalar()

                ' Eğer SQL "0" döndürürse obj=0 olur, bu sorun değil.
                ' "Nothing" veya "DBNull" dönerse varsayılan değer döner.
                If obj Is Nothing OrElse IsDBNull(obj) Then
                    ' For a numeric T this yields 0, so a missing row and a stored 0 come back the
                    ' same.
                    Return Nothing
                End If

                Return CType(obj, T)
            End Using
        End Using
    End Function

    ' 2) INSERT/UPDATE/DELETE için 
    Public Function ExecuteNonQuery(sql As String, params As Dictionary(Of String, Object), Optional transaction As SQLiteTransaction = Nothing) As Integer
        Dim conn As SQLiteConnection
        If transaction IsNot Nothing Then
            ' The command must run on the connection that owns the transaction.
            conn = transaction.Connection
        Else
            conn = VeriTabani.BaglantiAc()
        End If

        Try
            Using cmd = New SQLiteCommand(sql, conn)
            
                If transaction IsNot Nothing Then cmd.Transaction = transaction

                For Each kvp In params
                    cmd.Parameters.AddWithValue(kvp.Key, kvp.Value)
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        Finally
            ' Only a connection opened here is disposed; a transaction's connection stays open for
            ' the caller to commit or roll back.
            If transaction Is Nothing Then conn.Dispose()
        End Try

    End Function

    ' 3) SELECT birden fazla satır döndürecek sorgular için
    Public Function ExecuteReader(Of T)(sql As String, ByVal params As Dictionary(Of String, Object), map As Func(Of SQLiteDataReader, T)) As List(Of T)
        Dim result As New List(Of T)

        Using conn = VeriTabani.BaglantiAc()
            Using cmd = New SQLiteCommand(sql, conn)

                For Each kvp In params
                    cmd.Parameters.AddWithValue(kvp.Key, kvp.Value)
                Next

                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        ' map runs once per row while the reader sits on it; it must copy values
                        ' out, since rdr is closed before the list is returned.
                        result.Add(map(rdr))
                    End While
                End Using
            End Using
        End Using

        Return result
    End Function
End Module
