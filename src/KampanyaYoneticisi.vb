Imports System.Data.SQLite

''' <summary>
''' Holds one campaign row. GetirUygunKampanyalar fills OdaTipiAdi and always sets AktifMi to True.
''' GetirKampanyaDetay leaves OdaTipiAdi unset and reads AktifMi from the row.
''' </summary>
Public Class KampanyaDto
    Property KampanyaID As Integer
    Property KampanyaAdi As String
    Property FiyatlandirmaTipi As String
    Property TemelFiyat As Decimal
    Property OdaTipiID As Integer ' 0 = Tümü
    Property OdaTipiAdi As String
    Property AktifMi As Boolean
End Class

Public Class KampanyaYoneticisi

    ' Mantık: 
    ' 1. Aktif olanlar (AktifMi=1)
    ' 2. Ve (Oda Tipi Uyuyorsa VEYA Genel ise '0')
    Public Shared Function GetirUygunKampanyalar(odaId As Integer) As List(Of KampanyaDto)
        ' When no campaign matches, the caller gets this empty list, not Nothing.
        Dim liste As New List(Of KampanyaDto)

        ' The subquery turns the room id into its type id. If no such room exists it yields NULL,
        ' so only campaigns with OdaTipiID 0 match. The LEFT JOIN keeps those general campaigns
        ' even though they have no OdaTipleri row. For example, a room of type 3 gets the active
        ' type 3 and type 0 campaigns, sorted by name.
        Dim sql As String = "
            SELECT K.KampanyaID, K.KampanyaAdi, K.FiyatlandirmaTipi, K.TemelFiyat, K.OdaTipiID, T.TipAdi 
            FROM Kampanyalar K 
            LEFT JOIN OdaTipleri T ON K.OdaTipiID = T.TipId
            WHERE K.AktifMi = 1 
            AND (K.OdaTipiID = 0 OR K.OdaTipiID = (SELECT TipId FROM Odalar WHERE OdaId = @odaId))
            ORDER BY K.KampanyaAdi"

        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@odaId", odaId)

                    Using rdr As SQLiteDataReader = cmd.ExecuteReader()
                        While rdr.Read()
                            ' A NULL OdaTipiID becomes 0, and a missing TipAdi shows as "Genel".
                            ' AktifMi is set to True because the WHERE clause already keeps only
                            ' active rows. CInt and CDec throw on a NULL KampanyaID or TemelFiyat.
                            liste.Add(New KampanyaDto With {
                                .KampanyaID = CInt(rdr("KampanyaID")),
                                .KampanyaAdi = rdr("KampanyaAdi").ToString(),
                                .FiyatlandirmaTipi = rdr("FiyatlandirmaTipi").ToString(),
                                .TemelFiyat = CDec(rdr("TemelFiyat")),
                                .OdaTipiID = If(rdr.IsDBNull(rdr.GetOrdinal("OdaTipiID")), 0, CInt(rdr("OdaTipiID"))),
                                .OdaTipiAdi = If(rdr.IsDBNull(rdr.GetOrdinal("TipAdi")), "Genel", rdr("TipAdi").ToString()),
                                .AktifMi = True
                            })
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The error is logged, then rethrown with its original stack. Callers therefore see
            ' the failure instead of a partly filled list.
            Console.WriteLine($"KampanyaYoneticisi Hatası: {ex.Message}")
            Throw
        End Try

        Return liste
    End Function

    ' Detay Çekme
    Public Shared Function GetirKampanyaDetay(kampanyaId As Integer) As KampanyaDto
        ' There is no AktifMi filter here, so inactive campaigns are returned as well.
        Dim sql As String = "SELECT * FROM Kampanyalar WHERE KampanyaID = @id"
        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@id", kampanyaId)

                    Using rdr As SQLiteDataReader = cmd.ExecuteReader()
                        ' Only the first row is read. Returning from inside the Using blocks still
                        ' disposes the reader, command and connection.
                        If rdr.Read() Then
                            Return New KampanyaDto With {
                                .KampanyaID = CInt(rdr("KampanyaID")),
                                .KampanyaAdi = rdr("KampanyaAdi").ToString(),
                                .FiyatlandirmaTipi = rdr("FiyatlandirmaTipi").ToString(),
                                .TemelFiyat = CDec(rdr("TemelFiyat")),
                                .OdaTipiID = If(rdr.IsDBNull(rdr.GetOrdinal("OdaTipiID")), 0, CInt(rdr("OdaTipiID"))),
                                .AktifMi = CBool(rdr("AktifMi"))
                            }
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine($"Kampanya Detay Hatası: {ex.Message}")
            Throw
        End Try
        ' This is reached when no row has the given id, so callers must handle Nothing.
        Return Nothing
    End Function

End Class
