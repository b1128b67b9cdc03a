' Reads and writes rooms (Odalar) in the SQLite database. It joins room types (OdaTipleri) for
' capacity, base price and type name, and joins reservations and customers for occupancy. Every
' method is shared and opens its own connection inside Using blocks, so no connection or state
' survives between calls. The scalar lookups (capacity, base price, baby capacity, room of a
' reservation) fall back to fixed values when no row is found or the query fails, while the list,
' CRUD and search methods let exceptions reach the caller. Per-room status for a date is worked
' out by OdaDurumAnalizcisi and copied into Form1.OdaDurumMeta objects.
Imports System.Data.SQLite
Public Class OdaYoneticisi
    ''' <summary>
    ''' Commands are executed on the returned connection without calling Open; several methods call
    ''' VeriTabani.BaglantiAc directly instead, to the same effect.
    ''' </summary>
    Private Shared Function CreateConnection() As SQLiteConnection
        Return VeriTabani.BaglantiAc()
    End Function

    ''' <summary>
    ''' Which properties are filled depends on the method: GetById and GetAllWithTipAdi set all of
    ''' them, while GetAll sets only OdaId, OdaNumarasi and OdaAdi, leaving TipId 0 and TipAdi and
    ''' Kat Nothing.
    ''' </summary>
    Public Class OdaDto
        Public Property OdaId As Integer
        Public Property OdaNumarasi As String
        Public Property OdaAdi As String
        Public Property TipId As Integer
        Public Property TipAdi As String
        Public Property Kat As String ' Kat bilgisi
    End Class
    ''' <summary>
    ''' Reads the type's Kapasite through an INNER JOIN, so a room whose TipId is NULL or matches no
    ''' type yields no row. ExecuteScalar then returns Nothing and the result is 2, the same value
    ''' given for ids of 0 or less and for any exception, so a real capacity of 2 can't be told
    ''' apart from the fallback.
    ''' </summary>
    Public Shared Function GetirOdaKapasitesi(odaId As Integer) As Integer
        If odaId <= 0 Then Return 2 ' Yeni oda sekmesi veya geçersiz ID
        
        Dim query As String = "SELECT T.Kapasite FROM Odalar O INNER JOIN OdaTipleri T ON O.TipId = T.TipId WHERE O.OdaId = @id"
        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As SQLiteCommand = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@id", odaId)
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        Return Convert.ToInt32(result)
                    End If
                    Return 2 ' Bu odaya atanmış tip yoksa geçici varsayılan değer
                End Using
            End Using
        Catch ex As Exception
            Return 2 ' Hata durumunda varsayılan
        End Try
    End Function

    ''' <summary>
    ''' Uses the same join as the capacity lookup but for TabanFiyat, with no id guard, so an id of
    ''' 0 just finds no row. A missing row, a NULL price or an exception all leave the result at 0,
    ''' and errors go only to the console.
    ''' </summary>
    Public Shared Function GetirOdaTabanFiyati(odaId As Integer) As Decimal
        Dim tabanFiyat As Decimal = 0
        Dim query As String = "SELECT T.TabanFiyat FROM Odalar O INNER JOIN OdaTipleri T ON O.TipId = T.TipId WHERE O.OdaId = @odaId"
        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As SQLiteCommand = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@odaId", odaId)
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        tabanFiyat = Convert.ToDecimal(result)
                    End If
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("GetirOdaTabanFiyati Hatası: " & ex.Message)
        End Try
        Return tabanFiyat
    End Function
    ''' <summary>
    ''' The LEFT JOIN keeps rooms without a type, giving them TipId 0 and TipAdi "Tanımsız". Returns
    ''' Nothing when no room has this id; database errors are not caught here.
    ''' </summary>
    Public Shared Function GetById(odaId As Integer) As OdaDto
        Dim oda As OdaDto = Nothing

        Using conn = CreateConnection()
            Dim query = "SELECT O.OdaId, O.OdaNumarasi, O.OdaAdi, O.Kat, O.TipId, T.TipAdi " &
                        "FROM Odalar O " &
                        "LEFT JOIN OdaTipleri T ON O.TipId = T.TipId " &
                        "WHERE O.OdaId = @id"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", odaId)
                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then
                        oda = New OdaDto() With {
                            .OdaId = Convert.ToInt32(reader("OdaId")),
                            .OdaNumarasi = reader("OdaNumarasi").ToString(),
                            .OdaAdi = reader("OdaAdi").ToString(),
                            .TipId = If(reader.IsDBNull(reader.GetOrdinal("TipId")), 0, Convert.ToInt32(reader("TipId"))),
                            .TipAdi = If(reader.IsDBNull(reader.GetOrdinal("TipAdi")), "Tanımsız", reader("TipAdi").ToString())
                        }
                        ' A NULL Kat becomes an empty string rather than Nothing, the same as in
                        ' GetAllWithTipAdi.
                        If reader.IsDBNull(reader.GetOrdinal("Kat")) Then
                            oda.Kat = ""
                        Else
                            oda.Kat = reader("Kat").ToString()
                        End If
                        
                    End If
                End Using
            End Using
        End Using

        Return oda
    End Function

    ''' <summary>
    ''' Reads only three columns, with no ORDER BY, unlike GetAllWithTipAdi, which sorts by
    ''' OdaNumarasi.
    ''' </summary>
    Public Shared Function GetAll() As List(Of OdaDto)
        Dim odalar As New List(Of OdaDto)
        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand("SELECT OdaId, OdaNumarasi, OdaAdi FROM Odalar", conn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        odalar.Add(New OdaDto() With {
                            .OdaId = Convert.ToInt32(reader("OdaId")),
                            .OdaNumarasi = reader("OdaNumarasi").ToString(),
                            .OdaAdi = reader("OdaAdi").ToString()
                        })
                    End While
                End Using
            End Using
        End Using
        Return odalar
    End Function

    ''' <summary>
    ''' The placeholder for a missing type here is "TANIMSIZ", while GetById uses "Tanımsız" and
    ''' GetirTumOdaDurumlari uses "", so any comparison against it must match the method that
    ''' produced the value.
    ''' </summary>
    Public Shared Function GetAllWithTipAdi() As List(Of OdaDto)
        Dim odalar As New List(Of OdaDto)
        Using conn = CreateConnection()
            Dim query = "SELECT O.OdaId, O.OdaNumarasi, O.OdaAdi, O.TipId, T.TipAdi, O.Kat " &
                        "FROM Odalar O " &
                        "LEFT JOIN OdaTipleri T ON O.TipId = T.TipId " &
                        "ORDER BY O.OdaNumarasi"
            Using cmd As New SQLiteCommand(query, conn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        odalar.Add(New OdaDto() With {
                            .OdaId = Convert.ToInt32(reader("OdaId")),
                            .OdaNumarasi = reader("OdaNumarasi").ToString(),
                            .OdaAdi = reader("OdaAdi").ToString(),
                            .Kat = If(reader.IsDBNull(reader.GetOrdinal("Kat")), "", reader("Kat").ToString()),
                            .TipId = If(reader.IsDBNull(reader.GetOrdinal("TipId")), 0, Convert.ToInt32(reader("TipId"))), ' Null ise 0 ata
                            .TipAdi = If(reader.IsDBNull(reader.GetOrdinal("TipAdi")), "TANIMSIZ", reader("TipAdi").ToString()) ' Null ise "TANIMSIZ" ata
                        })
                    End While
                End Using
            End Using
        End Using
        Return odalar
    End Function

    ''' <summary>
    ''' Reads MaxBebek through the same INNER JOIN as the capacity lookup. Ids of 0 or less, a
    ''' missing row, a NULL value and errors all give 0, and errors are logged with the room id
    ''' first.
    ''' </summary>
    Public Shared Function GetirOdaBebekKapasitesi(odaId As Integer) As Integer
        If odaId <= 0 Then Return 0 ' Geçersiz ID

        Dim query As String = "SELECT T.MaxBebek FROM Odalar O INNER JOIN OdaTipleri T ON O.TipId = T.TipId WHERE O.OdaId = @id"
        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As SQLiteCommand = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@id", odaId)
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        Return Convert.ToInt32(result)
                    End If
                    Return 0 ' Bu odaya atanmış tip yoksa veya bebek kapasitesi null ise 0 dön
                End Using
            End Using
        Catch ex As Exception
             LogYoneticisi.HataKaydet(ex, $"OdaYoneticisi.GetirOdaBebekKapasitesi (OdaID: {odaId})")
             Return 0 ' Hata durumunda varsayılan 0
        End Try
    End Function

    ''' <summary>
    ''' Lists checked-in reservations whose Durum is below 2, together with room number, room name
    ''' and customer name. No date is compared, so a stay past its CikisTarihi still appears while
    ''' its Durum stays below 2. The empty Catch returns the table as it stands, so a failed query
    ''' looks the same as having no occupied rooms.
    ''' </summary>
    Public Shared Function GetirAktifDoluOdalar() As DataTable
        Dim dt As New DataTable
        Dim query As String = "SELECT R.RezId, O.OdaNumarasi, O.OdaAdi, M.AdSoyad, R.GirisTarihi, R.CikisTarihi " &
                              "FROM Rezervasyonlar R " &
                              "JOIN Odalar O ON R.OdaId = O.OdaId " &
                              "JOIN Musteriler M ON R.MusteriId = M.MusteriId " &
                              "WHERE R.CheckInYapildi = 1 AND R.Durum < 2 " &
                              "ORDER BY O.OdaNumarasi" ' Durum < 2 (İptal veya Geçmişte Kaldı DEĞİL)

        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Using cmd As SQLiteCommand = New SQLiteCommand(query, conn)
                    ' Parametre eklemeye gerek yok çünkü bugüne göre değil
                    Using adapter As SQLiteDataAdapter = New SQLiteDataAdapter(cmd)
                        adapter.Fill(dt)
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try

        Return dt ' Boş veya dolu DataTable dön
    End Function

    ''' <summary>
    ''' Counts rooms whose given column equals deger, optionally ignoring one room. The column name
    ''' is placed into the SQL text and the value is passed as a parameter; within this class it is
    ''' called only with OdaNumarasi or OdaAdi. Example: editing room 5 while keeping its number
    ''' "101" excludes row 5, so the count is 0 and the result is False.
    ''' </summary>
    Private Shared Function AlanDegeriVarMi(alanAdi As String, deger As String, Optional excludeOdaId As Integer? = Nothing) As Boolean
        Dim query As String = $"SELECT COUNT(*) FROM Odalar WHERE {alanAdi} = @deger"
        If excludeOdaId.HasValue Then query &= " AND OdaId <> @id"

        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@deger", deger)
                If excludeOdaId.HasValue Then cmd.Parameters.AddWithValue("@id", excludeOdaId.Value)
                Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    Public Shared Function ExistsNumara(numara As String, Optional excludeOdaId As Integer? = Nothing) As Boolean
        Return AlanDegeriVarMi("OdaNumarasi", numara, excludeOdaId)
    End Function

    Public Shared Function ExistsAdi(adi As String, Optional excludeOdaId As Integer? = Nothing) As Boolean
        Return AlanDegeriVarMi("OdaAdi", adi, excludeOdaId)
    End Function

    ''' <summary>
    ''' Inserts only number and name; TipId and Kat are left out of the column list.
    ''' InsertReturningId is the variant that sets them and returns the new id.
    ''' </summary>
    Public Shared Sub Insert(numara As String, adi As String)
        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand("INSERT INTO Odalar (OdaNumarasi, OdaAdi) VALUES (@numara, @adi)", conn)
                cmd.Parameters.AddWithValue("@numara", numara)
                cmd.Parameters.AddWithValue("@adi", adi)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' This overload changes only number and name and leaves TipId and Kat untouched; the
    ''' five-argument Update below writes those as well.
    ''' </summary>
    Public Shared Sub Update(odaId As Integer, numara As String, adi As String)
        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand("UPDATE Odalar SET OdaNumarasi = @numara, OdaAdi = @adi WHERE OdaId = @id", conn)
                cmd.Parameters.AddWithValue("@numara", numara)
                cmd.Parameters.AddWithValue("@adi", adi)
                cmd.Parameters.AddWithValue("@id", odaId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The affected-row count is ignored, so deleting an unknown id does nothing and reports
    ''' nothing.
    ''' </summary>
    Public Shared Sub Delete(odaId As Integer)
        Using conn = CreateConnection()
            Using cmd As New SQLiteCommand("DELETE FROM Odalar WHERE OdaId = @id", conn)
                cmd.Parameters.AddWithValue("@id", odaId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Each filter is skipped when its text is empty and otherwise matches anywhere in the column.
    ''' For example, numara "10" with adi "" returns rooms "101" and "210" whatever their name. The
    ''' two filters combine with AND, and the LEFT JOIN keeps rooms that have no type.
    ''' </summary>
    Public Shared Function Search(numara As String, adi As String) As DataTable
        Dim dt As New DataTable()
        Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
            Dim query As String = "SELECT O.OdaId, O.OdaNumarasi, O.OdaAdi, T.TipAdi, O.TipId " &
                                  "FROM Odalar O " &
                                  "LEFT JOIN OdaTipleri T ON O.TipId = T.TipId " &
                                  "WHERE (@numara = '' OR O.OdaNumarasi LIKE '%' || @numara || '%') AND " &
                                  "(@adi = '' OR O.OdaAdi LIKE '%' || @adi || '%') " &
                                  "ORDER BY O.OdaNumarasi"
            Using adapter As New SQLiteDataAdapter(query, conn)
                adapter.SelectCommand.Parameters.AddWithValue("@numara", numara)
                adapter.SelectCommand.Parameters.AddWithValue("@adi", adi)
                adapter.Fill(dt)
            End Using
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Runs the INSERT and SELECT last_insert_rowid() as one command on the same connection, so the
    ''' scalar is the rowid just created. A tipId of 0 or less is stored as NULL, which makes the
    ''' INNER JOIN lookups above return their defaults for this room.
    ''' </summary>
    Public Shared Function InsertReturningId(odaNumarasi As String, odaAdi As String, tipId As Integer, kat As String) As Integer
        Using conn = VeriTabani.BaglantiAc()
            Dim query As String = "INSERT INTO Odalar (OdaNumarasi, OdaAdi, TipId, Kat) VALUES (@no, @ad, @tipId, @kat); SELECT last_insert_rowid();"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@no", odaNumarasi)
                cmd.Parameters.AddWithValue("@ad", odaAdi)
                cmd.Parameters.AddWithValue("@kat", kat)
                If tipId > 0 Then
                    cmd.Parameters.AddWithValue("@tipId", tipId)
                Else
                    cmd.Parameters.AddWithValue("@tipId", DBNull.Value)
                End If
                Return Convert.ToInt32(cmd.ExecuteScalar())
            End Using
        End Using
    End Function
    ''' <summary>
    ''' As in InsertReturningId, a tipId of 0 or less sets the room's type to NULL rather than
    ''' keeping the old one.
    ''' </summary>
    Public Shared Sub Update(odaId As Integer, numara As String, adi As String, tipId As Integer, kat As String)
        Using conn As SQLiteConnection = CreateConnection()
            Dim query As String = "UPDATE Odalar SET OdaNumarasi = @numara, OdaAdi = @adi, TipId = @tipId, Kat = @kat WHERE OdaId = @id"
            Using cmd As SQLiteCommand = New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@numara", numara)
                cmd.Parameters.AddWithValue("@adi", adi)
                cmd.Parameters.AddWithValue("@kat", kat)
                If tipId > 0 Then
                    cmd.Parameters.AddWithValue("@tipId", tipId)
                Else
                    cmd.Parameters.AddWithValue("@tipId", DBNull.Value)
                End If
                cmd.Parameters.AddWithValue("@id", odaId)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' The LEFT JOIN only tests whether some reservation covers today, meaning GirisTarihi on or
    ''' before today and CikisTarihi after it. A stay from the 10th to the 12th therefore matches on
    ''' the 10th and 11th but not on the 12th. Only the first row is read. Without a match the room
    ''' is Bos; otherwise the details come from AnalizEt for today, not from the joined columns.
    ''' Returns Nothing for an unknown id.
    ''' </summary>
    Public Shared Function GetOdaDurumMetaById(odaId As Integer) As Form1.OdaDurumMeta ' Form1.OdaDurumMeta kullanılıyor
        Dim bugun As DateTime = DateTime.Today
        Dim meta As Form1.OdaDurumMeta = Nothing
        Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
            Dim query = "SELECT " & _
                        "  O.OdaId, O.OdaNumarasi, O.OdaAdi, " & _
                        "  R.RezId, R.GirisTarihi, R.CikisTarihi, R.CheckInYapildi, M.AdSoyad " & _
                        "FROM Odalar O " & _
                        "LEFT JOIN Rezervasyonlar R ON O.OdaId = R.OdaId " & _
                        "AND @bugun >= R.GirisTarihi AND @bugun < R.CikisTarihi " & _
                        "LEFT JOIN Musteriler M ON R.MusteriId = M.MusteriId " & _
                        "WHERE O.OdaId = @id"
            Using cmd As New SQLiteCommand(query, conn)
                cmd.Parameters.AddWithValue("@id", odaId)
                cmd.Parameters.AddWithValue("@bugun", bugun)
                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then
                        meta = New Form1.OdaDurumMeta() With {
                            .OdaId = Convert.ToInt32(reader("OdaId")),
                            .OdaNo = reader("OdaNumarasi").ToString(),
                            .OdaAdi = reader("OdaAdi").ToString()
                        }
                        If IsDBNull(reader("RezId")) Then
                            meta.Durum = Form1.OdaDurumu.Bos
                            meta.MusteriAdi = ""
                            meta.CikisTarihi = Nothing
                        Else
                            Dim detaylar = New OdaDurumAnalizcisi().AnalizEt(meta.OdaId, bugun)
                            meta.Durum = detaylar.AnaDurum
                            meta.MusteriAdi = detaylar.MusteriAdi
                            meta.CikisTarihi = detaylar.CikisTarihi
                            meta.GirisTarihi = detaylar.GirisTarihi
                            meta.CheckInYapildi = detaylar.CheckInYapildi
                            meta.RezId = detaylar.RezId
                        End If
                    End If
                End Using
            End Using
        End Using
        Return meta
    End Function
    ''' <summary>
    ''' Reads every room ordered by number and calls AnalizEt for each one with the given date while
    ''' the reader is still open. One analyser instance serves the whole loop. Errors are logged,
    ''' printed and rethrown, so a failure yields no partial list.
    ''' </summary>
    Public Shared Function GetirTumOdaDurumlari(tarih As DateTime) As List(Of Form1.OdaDurumMeta)
        Dim liste As New List(Of Form1.OdaDurumMeta)
        Dim analizci As New OdaDurumAnalizcisi()

        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Temel sorgu sadece oda ve tip bilgilerini çeker
                Dim query = "SELECT O.OdaId, O.OdaNumarasi, O.OdaAdi, T.TipAdi " &
                        "FROM Odalar O " &
                        "LEFT JOIN OdaTipleri T ON O.TipId = T.TipId " &
                        "ORDER BY O.OdaNumarasi"

                Using cmd As New SQLiteCommand(query, conn)
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim odaId = CInt(reader("OdaId"))

                            ' Detaylı analizi yap
                            Dim detaylar = analizci.AnalizEt(odaId, tarih)

                            ' OdaDurumMeta nesnesini oluştur ve doldur
                            Dim meta As New Form1.OdaDurumMeta() With {
                            .OdaId = odaId,
                            .OdaNo = reader("OdaNumarasi").ToString(),
                            .OdaAdi = reader("OdaAdi").ToString(),
                            .TipAdi = If(IsDBNull(reader("TipAdi")), "", reader("TipAdi").ToString()),
                            .Durum = detaylar.AnaDurum,
                            .MusteriAdi = detaylar.MusteriAdi,
                            .CikisTarihi = detaylar.CikisTarihi,
                            .GirisTarihi = detaylar.GirisTarihi,
                            .CheckInYapildi = detaylar.CheckInYapildi,
                            .RezId = detaylar.RezId,
                            .CikanRezId = detaylar.CikanRezId,
                            .CikanMusteriAdi = detaylar.CikanMusteriAdi,
                            .GirenMusteriAdi = detaylar.GirenMusteriAdi,
                            .YetiskinSayisi = detaylar.YetiskinSayisi,
                            .CocukSayisi = detaylar.CocukSayisi,
                            .BebekSayisi = detaylar.BebekSayisi
                        }
                            liste.Add(meta)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "OdaYoneticisi.GetirTumOdaDurumlari")
            Console.WriteLine("GetirTumOdaDurumlari Hatası: " & ex.Message)
            Throw
        End Try

        Return liste
    End Function

    ''' <summary>
    ''' Ids of 0 or less, an unknown RezId, a NULL OdaId and any exception all return 0; errors go
    ''' only to the console.
    ''' </summary>
    Public Shared Function GetOdaIdByRezId(rezId As Integer) As Integer
        If rezId <= 0 Then Return 0 ' Geçersiz rezId gelirse 0 dön

        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim query As String = "SELECT OdaId FROM Rezervasyonlar WHERE RezId = @rezId"

                Using cmd As New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@rezId", rezId)

                    Dim result = cmd.ExecuteScalar() ' Tek bir değer (OdaId) bekliyoruz

                    ' Sonuç boş değilse ve DBNull değilse Integer'a çevirip dön
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        Return Convert.ToInt32(result)
                    End If
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine($"GetOdaIdByRezId Hatası: {ex.Message}")
        End Try

        Return 0 ' Hata olursa veya OdaId bulunamazsa 0 dön
    End Function

End Class
