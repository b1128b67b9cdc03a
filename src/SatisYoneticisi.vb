' Reads and edits rows of the Satislar table, using connections from VeriTabani.BaglantiAc.
' GuncelleAdet changes a sale's quantity, or deletes the sale when the new quantity is zero or
' less. GetirSatislarDataTable builds an in-memory table of one reservation's sales, joining each
' sale with its product and one product image. When a product has no image, it uses a placeholder
' image that ResimdenByteArrayYap turns into PNG bytes.
Imports System.Data.SQLite
Imports System.IO
Imports System.Drawing.Imaging

Public Class SatisYoneticisi

    ''' <summary>
    ''' Returns True only when a row with satisId was changed or removed, so an unknown id gives
    ''' False. Any exception also gives False and is only written to the console.
    ''' </summary>
    Public Function GuncelleAdet(satisId As Integer, yeniAdet As Integer) As Boolean
        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Zero and negative quantities both take the delete branch, so this method never
                ' stores an Adet below 1.
                If yeniAdet > 0 Then
                    ' Adedi güncelle
                    Using cmd As New SQLiteCommand("UPDATE Satislar SET Adet = @adet WHERE SatisId = @id", conn)
                        cmd.Parameters.AddWithValue("@adet", yeniAdet)
                        cmd.Parameters.AddWithValue("@id", satisId)
                        Return cmd.ExecuteNonQuery() > 0
                    End Using
                Else
                    ' Adet 0 veya daha azsa satışı sil (Ürün iadesi)
                    Using cmd As New SQLiteCommand("DELETE FROM Satislar WHERE SatisId = @id", conn)
                        cmd.Parameters.AddWithValue("@id", satisId)
                        Return cmd.ExecuteNonQuery() > 0
                    End Using
                End If
            End Using
        Catch ex As Exception
            Console.WriteLine("Satış Adet Güncelleme Hatası: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Bellekte satışları listelemek için kullanılacak DataTable'ı oluşturur.
    ''' ÖZEL GEREKSİNİM: Ürün resmini Resimler tablosundan (ilk resim) çeker.
    ''' </summary>
    Public Shared Function GetirSatislarDataTable(rezId As Integer) As DataTable
        ' Bellek içi DataTable'ı oluşturmak için kullanılacak yapı
        Dim dt As New DataTable()

        ' Resim kolonu Image değil byte[] olmalı
        dt.Columns.Add("Resim", GetType(Byte())) ' Ürünün ilk resmi
        ' Rows are added by position, so the column order here must match the value order in
        ' dt.Rows.Add below. Ürün Adı has no type, so it holds strings.
        dt.Columns.Add("Ürün Adı")
        dt.Columns.Add("Birim Fiyat", GetType(Double))
        dt.Columns.Add("Adet", GetType(Integer))
        dt.Columns.Add("Toplam Tutar", GetType(Double))
        dt.Columns.Add("Satış Tarihi", GetType(Date))
        dt.Columns.Add("SatisId", GetType(Integer)) ' Güncelleme/Silme için gizli sütun

        ' Default (Resim Yok) resmini DataTable'a eklemek için yardımcı kullanalım:
        Dim defaultByte As Byte() = ResimdenByteArrayYap(My.Resources.resimyok)

        ' On a database error the method logs it, shows a message and still returns the table,
        ' holding any rows read before the failure.
        Try
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                ' ToplamTutar is computed from the product's current BirimFiyat, not from a price
                ' stored with the sale. The subquery with LIMIT 1 takes a single image per
                ' product, so sale rows are not repeated as a join to Resimler could do. The
                ' newest sales come first.
                Dim sql As String =
                    "SELECT S.SatisId, U.UrunAdi, U.BirimFiyat, S.Adet, (U.BirimFiyat * S.Adet) AS ToplamTutar, S.SatisTarihi, " &
                    "(SELECT Resim FROM Resimler WHERE UrunId = U.UrunId LIMIT 1) AS Resim " &
                    "FROM Satislar S " &
                    "INNER JOIN Urunler U ON S.UrunId = U.UrunId " &
                    "WHERE S.RezId = @rezId " &
                    "ORDER BY S.SatisTarihi DESC"

                Using cmd As New SQLiteCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@rezId", rezId)

                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            ' The placeholder bytes are made once before the query, and the same
                            ' array is reused for every row without an image.
                            Dim resimData As Byte() = If(reader.IsDBNull(reader.GetOrdinal("Resim")), defaultByte, CType(reader("Resim"), Byte()))

                            ' DataTable'a yeni satır ekle
                            dt.Rows.Add(
                                resimData,
                                reader("UrunAdi").ToString(),
                                Convert.ToDouble(reader("BirimFiyat")),
                                Convert.ToInt32(reader("Adet")),
                                Convert.ToDouble(reader("ToplamTutar")),
                                CDate(reader("SatisTarihi")),
                                reader.GetInt32(reader.GetOrdinal("SatisId")) ' Gizli ID sütunu
                            )
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"SatisYoneticisi.GetirSatislarDataTable (RezID: {rezId})")
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Satış listesi getirilirken bir veritabanı hatası oluştu: " & ex.Message)
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' Resim objesini byte dizisine çevirir (DataGrid'e byte[] olarak ekleyebilmek için).
    ''' </summary>
    Private Shared Function ResimdenByteArrayYap(img As Image) As Byte()
        ' When img is Nothing the stream stays empty, so an empty byte array is returned instead
        ' of an error.
        Using ms As New MemoryStream()
            If img IsNot Nothing Then img.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

End Class
