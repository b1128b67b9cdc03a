' Reads and writes room types in the SQLite table OdaTipleri, and checks whether a type is still
' referenced by rooms or by active reservations. Each method opens its own connection through
' CreateConnection, runs one parameterized command and disposes everything through Using blocks,
' so no state is shared between calls. Delete removes the row without consulting either usage
' check, so checking before deleting is left to the caller.
Option Strict On
Imports System.Data.SQLite


''' <summary>
''' Basit stateless yönetici – tüm CRUD işlemleri
''' </summary>
Public NotInheritable Class OdaTipiYoneticisi

    ''' <summary>
    ''' Commands run on this connection without calling Open, so VeriTabani.BaglantiAc must hand
    ''' back an already open connection.
    ''' </summary>
    Private Shared Function CreateConnection() As SQLiteConnection
        Return VeriTabani.BaglantiAc()
    End Function

    Public Shared Function GetAll() As List(Of OdaTipiDto)
        Dim liste As New List(Of OdaTipiDto)
        ' Rows come back sorted by TipAdi; an empty table yields an empty list, never Nothing.
        Dim sql = "SELECT TipId, TipAdi, TabanFiyat, Kapasite, StandartKisiSayisi, EkstraYetiskinUcreti, CocukUcreti, MaxBebek FROM OdaTipleri ORDER BY TipAdi"
        Using conn = CreateConnection()
            Using cmd = New SQLiteCommand(sql, conn)
                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        ' Convert.ToInt32 and Convert.ToDecimal throw on DBNull, so only MaxBebek
                        ' tolerates null (read as 0); a null in any other numeric column aborts
                        ' the whole read.
                        Dim t As New OdaTipiDto With {
                            .TipId = Convert.ToInt32(rdr("TipId")),
                            .TipAdi = rdr("TipAdi").ToString(),
                            .TabanFiyat = Convert.ToDecimal(rdr("TabanFiyat")),
                            .Kapasite = Convert.ToInt32(rdr("Kapasite")),
                            .StandartKisiSayisi = Convert.ToInt32(rdr("StandartKisiSayisi")),
                            .EkstraYetiskinUcreti = Convert.ToDecimal(rdr("EkstraYetiskinUcreti")),
                            .CocukUcreti = Convert.ToDecimal(rdr("CocukUcreti")),
                            .MaxBebek = If(rdr("MaxBebek") IsNot DBNull.Value, Convert.ToInt32(rdr("MaxBebek")), 0)
                        }
                        liste.Add(t)
                    End While
                End Using
            End Using
        End Using
        Return liste
    End Function

    Public Shared Sub Insert(ByVal tip As OdaTipiDto)
        ' A Nothing argument is ignored silently: no exception and no row written.
        If tip Is Nothing Then Return
        ' TipId is omitted so the database assigns it; the passed DTO's TipId is not updated with
        ' the new value.
        Dim sql = "INSERT INTO OdaTipleri (TipAdi, TabanFiyat, Kapasite, StandartKisiSayisi, EkstraYetiskinUcreti, CocukUcreti, MaxBebek) VALUES (@ad, @taban, @kap, @standart, @ekstra, @cocuk, @maxBebek)"
        Using conn = CreateConnection()
            Using cmd = New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@ad", tip.TipAdi)
                cmd.Parameters.AddWithValue("@taban", tip.TabanFiyat)
                cmd.Parameters.AddWithValue("@kap", tip.Kapasite)
                cmd.Parameters.AddWithValue("@standart", tip.StandartKisiSayisi)
                cmd.Parameters.AddWithValue("@ekstra", tip.EkstraYetiskinUcreti)
                cmd.Parameters.AddWithValue("@cocuk", tip.CocukUcreti)
                cmd.Parameters.AddWithValue("@maxBebek", tip.MaxBebek)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Update(ByVal tip As OdaTipiDto)
        If tip Is Nothing Then Return
        ' If TipId matches no row, nothing changes and no error is raised.
        Dim sql = "UPDATE OdaTipleri SET TipAdi=@ad, TabanFiyat=@taban, Kapasite=@kap, StandartKisiSayisi=@standart, EkstraYetiskinUcreti=@ekstra, CocukUcreti=@cocuk, MaxBebek=@maxBebek WHERE TipId=@id"
        Using conn = CreateConnection()
            Using cmd = New SQLiteCommand(sql, conn)
                ' Parameters bind by name, so adding @id first does not affect which placeholder
                ' receives it.
                cmd.Parameters.AddWithValue("@id", tip.TipId)
                cmd.Parameters.AddWithValue("@ad", tip.TipAdi)
                cmd.Parameters.AddWithValue("@taban", tip.TabanFiyat)
                cmd.Parameters.AddWithValue("@kap", tip.Kapasite)
                cmd.Parameters.AddWithValue("@standart", tip.StandartKisiSayisi)
                cmd.Parameters.AddWithValue("@ekstra", tip.EkstraYetiskinUcreti)
                cmd.Parameters.AddWithValue("@cocuk", tip.CocukUcreti)
                cmd.Parameters.AddWithValue("@maxBebek", tip.MaxBebek)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Shared Sub Delete(ByVal tipId As Integer)
        ' Deleting an id that does not exist affects nothing and raises no error.
        Dim sql = "DELETE FROM OdaTipleri WHERE TipId=@id"
        Using conn = CreateConnection()
            Using cmd = New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", tipId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Verilen tipId'ye bağlı oda var mı?</summary>
    Public Shared Function IsTypeUsedByRoom(tipId As Integer) As Boolean
        ' LIMIT 1 stops at the first match; ExecuteScalar returns Nothing when there are no rows,
        ' so the result is True only if at least one room has this type.
        Dim sql = "SELECT 1 FROM Odalar WHERE TipId = @tipId LIMIT 1"
        Using conn = CreateConnection()
            Using cmd = New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@tipId", tipId)
                Return (cmd.ExecuteScalar() IsNot Nothing)
            End Using
        End Using
    End Function

    ''' <summary>Çıkış tarihi bugün veya sonrası olan aktif bir rezervasyonda bu tip kullanılıyor mu?</summary>
    Public Shared Function IsTypeUsedInActiveReservation(tipId As Integer) As Boolean
        ' date() compares calendar days, so a reservation checking out today still counts, while
        ' one that checked out yesterday does not; Durum is compared as the integer value of the
        ' enum.
        Dim sql = "SELECT 1 FROM Rezervasyonlar r JOIN Odalar o ON r.OdaId = o.OdaId WHERE o.TipId = @tipId AND date(r.CikisTarihi) >= date(@bugun) AND r.Durum = @aktifDurum LIMIT 1"
        Using conn = CreateConnection()
            Using cmd = New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@tipId", tipId)
                ' Uses the local machine date in yyyy-MM-dd form, the text layout SQLite's date()
                ' reads.
                cmd.Parameters.AddWithValue("@bugun", Date.Today.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@aktifDurum", CInt(RezervasyonDurumu.Aktif))
                Return (cmd.ExecuteScalar() IsNot Nothing)
            End Using
        End Using
    End Function

End Class
