' Serves as the data-access layer over SQLite for categories, products, product images and sales.
' Each public method opens its own connection through VeriTabani.BaglantiAc, runs parameterized
' SQL and releases the connection when done. Reads come back as DataTable, scalars or a UrunVerisi
' list, while writes return nothing, a new id, a clamped value or a status string. Name-uniqueness
' checks (KategoriVarMi, UrunVarMi) are called inside the matching update, and only UrunEkle and
' UrunGuncelle wrap their statements in a transaction so a product row and its image row are
' committed or rolled back together. Database failures are rethrown as a general Exception with a
' Turkish prefix and the original as InnerException, while business-rule refusals surface as
' InvalidOperationException or, for UrunSil, as a returned message.
Imports System.Data.SQLite

''' <summary>
''' Declares no fields, so calls share no in-memory state and everything they depend on lives in the
''' database.
''' </summary>
Public Class UrunYoneticisi


    ''' <summary>
    ''' Returns every category as KategoriId and KategoriAdi rows sorted by name; when the table is
    ''' empty, Fill still creates the two columns and the result simply has no rows.
    ''' </summary>
    Public Function KategorileriGetir() As DataTable
        Dim dt As New DataTable()

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("SELECT KategoriId, KategoriAdi FROM UrunKategorileri ORDER BY KategoriAdi", baglanti)
                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        Catch ex As Exception
            ' The original error is kept as InnerException, so the underlying SQLite message and
            ' stack remain available after this outer message is added; the other methods follow
            ' the same pattern.
            Throw New Exception("Kategoriler veritabanından getirilirken hata oluştu: " & ex.Message, ex)
        End Try


    End Function

    ''' <summary>
    ''' Appends a category at the end of the SiraNo order by giving it one more than the current
    ''' highest SiraNo; the name is not checked for duplicates here.
    ''' </summary>
    Public Sub KategoriEkle(kategoriAdi As String)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Dim maxSiraNo As Integer = 0


                Using cmdMax As New SQLiteCommand("SELECT MAX(SiraNo) FROM UrunKategorileri", baglanti)
                    Dim result = cmdMax.ExecuteScalar()
                    ' MAX over an empty table yields NULL, which arrives as DBNull, so maxSiraNo
                    ' stays 0 and the first category gets SiraNo 1; with existing values 1, 2 and
                    ' 4 the next one is 5.
                    If Not IsDBNull(result) Then
                        maxSiraNo = Convert.ToInt32(result)
                    End If
                End Using


                Dim yeniSiraNo As Integer = maxSiraNo + 1


                ' KategoriId is left out of the column list, so its value comes from the table
                ' definition rather than from this method.
                Using cmdInsert As New SQLiteCommand("INSERT INTO UrunKategorileri (KategoriAdi, SiraNo) VALUES (@ad, @siraNo)", baglanti)
                    cmdInsert.Parameters.AddWithValue("@ad", kategoriAdi)
                    cmdInsert.Parameters.AddWithValue("@siraNo", yeniSiraNo)
                    cmdInsert.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Kategori eklenirken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Renames a category after two guards: the name must actually differ, and no other category
    ''' may already carry it. Both guards throw InvalidOperationException, which the first Catch
    ''' rethrows unchanged so callers can tell a rule refusal from a wrapped database error.
    ''' </summary>
    Public Sub KategoriGuncelle(guncellenecekKategoriId As Integer, yeniAd As String)
        Try
            Using baglanti = VeriTabani.BaglantiAc()


                Dim eskiAd As String
                Using cmd As New SQLiteCommand("SELECT KategoriAdi FROM UrunKategorileri WHERE KategoriId = @id", baglanti)
                    cmd.Parameters.AddWithValue("@id", guncellenecekKategoriId)
                    ' Convert.ToString turns the Nothing returned for a missing row into an empty
                    ' string, so an unknown id does not fail here; it goes on to the checks, and
                    ' the UPDATE then matches no row.
                    eskiAd = Convert.ToString(cmd.ExecuteScalar())
                End Using


                ' Only the stored name is trimmed, and the comparison is ordinal and
                ' case-sensitive: a stored "Icecek " against a new "Icecek" counts as unchanged,
                ' while "icecek" counts as a change.
                If String.Equals(eskiAd.Trim(), yeniAd, StringComparison.Ordinal) Then
                    Throw New InvalidOperationException("Kategori adında bir değişiklik yapılmadı.")
                End If

                ' Aynı isimde başka kategori var mı?
                If KategoriVarMi(yeniAd, guncellenecekKategoriId) Then
                    ' KategoriVarMi excludes this category's own id, so only a different row with
                    ' exactly the requested name triggers this refusal; it opens a second
                    ' connection of its own while baglanti is still open.
                    Throw New InvalidOperationException("Bu isimde başka bir kategori zaten var. Lütfen farklı bir ad girin.")
                End If

                ' İsim değiştiyse ve başka bir kategori yoksa güncelle
                Using cmdUp As New SQLiteCommand("UPDATE UrunKategorileri SET KategoriAdi = @ad WHERE KategoriId = @id", baglanti)
                    cmdUp.Parameters.AddWithValue("@ad", yeniAd)
                    cmdUp.Parameters.AddWithValue("@id", guncellenecekKategoriId)
                    cmdUp.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As InvalidOperationException
            Throw ' İş kuralı hatasını olduğu gibi yukarıya at
        Catch ex As Exception
            Throw New Exception("Kategori güncellenirken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Deletes a category only when no product in Urunler still references it; otherwise it throws
    ''' InvalidOperationException, which the first Catch rethrows unwrapped. The count and the
    ''' delete run one after the other on the same connection.
    ''' </summary>
    Public Sub KategoriSil(silinecekKategoriId As Integer)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmdControl As New SQLiteCommand("SELECT COUNT(*) FROM Urunler WHERE KategoriId = @id", baglanti)
                    cmdControl.Parameters.AddWithValue("@id", silinecekKategoriId)
                    Dim urunSayisi = Convert.ToInt32(cmdControl.ExecuteScalar())

                    If urunSayisi > 0 Then
                        ' Throwing from inside the Using blocks still disposes cmdControl and
                        ' baglanti before the exception leaves the method.
                        Throw New InvalidOperationException("Bu kategori silinemez çünkü bu kategoriye bağlı ürün(ler) var. Önce ilgili ürünleri silin ya da kategori değiştirin.")
                    End If
                End Using
                Using cmdDel As New SQLiteCommand("DELETE FROM UrunKategorileri WHERE KategoriId = @id", baglanti)
                    cmdDel.Parameters.AddWithValue("@id", silinecekKategoriId)
                    cmdDel.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As InvalidOperationException
            Throw ' İş kuralı hatasını olduğu gibi yukarıya at
        Catch ex As Exception
            Throw New Exception("Kategori silinirken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Returns True when a category other than guncellenenId already has exactly this name; passing
    ''' an id that matches no row makes the check cover every category.
    ''' </summary>
    Public Function KategoriVarMi(ad As String, guncellenenId As Integer) As Boolean
        Dim varMi As Boolean
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                ' The name match uses SQL equality, so it follows the column's collation; no
                ' trimming or case folding is applied here.
                Dim sql As String = "SELECT COUNT(*) FROM UrunKategorileri WHERE KategoriAdi = @ad AND KategoriId!= @id"
                Using cmd As New SQLiteCommand(sql, baglanti)
                    cmd.Parameters.AddWithValue("@ad", ad)
                    cmd.Parameters.AddWithValue("@id", guncellenenId)
                    varMi = Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using

        Catch ex As Exception
            Throw New Exception("Kategori varlık kontrolü sırasında hata: " & ex.Message, ex)
        End Try

        ' varMi is read only after the Try has completed normally, because every failure path
        ' inside it throws.
        Return varMi


    End Function


    ''' <summary>
    ''' Lists products whose name contains filtreMetni, together with their category name, sorted by
    ''' product name. The default empty filter becomes "%%" and matches every non-null name, and
    ''' "ka" becomes "%ka%". A % or _ typed in the filter also acts as a wildcard, and matching
    ''' follows SQLite's LIKE case rules.
    ''' </summary>
    Public Function UrunleriGetir(Optional filtreMetni As String = "") As DataTable
        Dim dt As New DataTable()

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                ' LEFT JOIN keeps products whose KategoriId is NULL or points to no category; for
                ' those rows KategoriAdi comes back as DBNull.
                Dim sql As String = "
                SELECT U.UrunId, U.UrunAdi, U.BirimFiyat, K.KategoriAdi
                FROM Urunler U
                LEFT JOIN UrunKategorileri K ON U.KategoriId = K.KategoriId
                WHERE U.UrunAdi LIKE @ara
                ORDER BY U.UrunAdi"
                Using cmd As New SQLiteCommand(sql, baglanti)
                    cmd.Parameters.AddWithValue("@ara", "%" & filtreMetni & "%")

                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        Catch ex As Exception
            Throw New Exception("Ürünler getirilirken hata oluştu: " & ex.Message, ex)
        End Try


    End Function

    ''' <summary>
    ''' Returns the stored image bytes for a product, or Nothing in two cases: when there is no
    ''' Resimler row (ExecuteScalar gives Nothing) and when the Resim column is NULL (DBNull). LIMIT
    ''' 1 picks a single row if several exist.
    ''' </summary>
    Public Function UrunResminiGetir(urunId As Integer) As Byte()
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("SELECT Resim FROM Resimler WHERE UrunId = @id LIMIT 1", baglanti)
                    cmd.Parameters.AddWithValue("@id", urunId)

                    Dim resimObj = cmd.ExecuteScalar()

                    If resimObj IsNot Nothing AndAlso Not IsDBNull(resimObj) Then
                        ' DirectCast requires the column to hold a BLOB; any other stored type
                        ' raises InvalidCastException, which the Catch wraps like a database
                        ' error.
                        Return DirectCast(resimObj, Byte())
                    Else
                        Return Nothing
                    End If
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Ürün resmi yüklenemedi: " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Checks whether any product has exactly this name, with no id excluded; the two-argument
    ''' overload further down is the one that ignores the product being edited.
    ''' </summary>
    Public Function UrunVarMi(ad As String) As Boolean
        Dim varMi As Boolean
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using kmt As New SQLiteCommand("SELECT COUNT(*) FROM Urunler WHERE UrunAdi = @ad", baglanti)
                    kmt.Parameters.AddWithValue("@ad", ad)
                    varMi = Convert.ToInt32(kmt.ExecuteScalar()) > 0
                End Using
            End Using

        Catch ex As Exception
            Throw New Exception("Ürün kontrolü sırasında hata: " & ex.Message, ex)
        End Try
        Return varMi

    End Function


    ''' <summary>
    ''' Inserts a product and, when image bytes are given, its Resimler row in one transaction, and
    ''' returns the new UrunId. A Nothing or empty byte array means no image row is written. On any
    ''' failure the transaction is rolled back and the error is rethrown, so the method never
    ''' returns the -1 it starts with.
    ''' </summary>
    Public Function UrunEkle(urunAdi As String, fiyat As Double, kategoriId As Integer, resimBytes As Byte()) As Long
        Dim baglanti As SQLiteConnection = Nothing
        Dim transaction As SQLiteTransaction = Nothing
        Dim yeniUrunId As Long = -1 ' Hatalı bir değer

        Try
            baglanti = VeriTabani.BaglantiAc()
            ' The connection and transaction are declared outside the Try rather than in Using
            ' blocks, so the Catch can still roll back and the Finally can release both.
            transaction = baglanti.BeginTransaction()

            ' Ürünü ekle
            Using cmdUrun As New SQLiteCommand("INSERT INTO Urunler (UrunAdi, BirimFiyat, KategoriId) VALUES (@ad, @fiyat, @kategoriId)", baglanti, transaction)
                cmdUrun.Parameters.AddWithValue("@ad", urunAdi)
                cmdUrun.Parameters.AddWithValue("@fiyat", fiyat)
                cmdUrun.Parameters.AddWithValue("@kategoriId", kategoriId)
                cmdUrun.ExecuteNonQuery()
            End Using

            ' Eklenen ürünün ID'sini al
            Using cmdId As New SQLiteCommand("SELECT last_insert_rowid()", baglanti, transaction)
                ' last_insert_rowid() is tracked per connection, so it has to run on baglanti
                ' right after the INSERT to return this product's rowid; Convert.ToInt64 matches
                ' SQLite's 64-bit rowids.
                yeniUrunId = Convert.ToInt64(cmdId.ExecuteScalar())
            End Using

            ' Eğer bir resim varsa kaydet
            If resimBytes IsNot Nothing AndAlso resimBytes.Length > 0 Then
                Using cmdResim As New SQLiteCommand("INSERT INTO Resimler (UrunId, Resim) VALUES (@urunId, @resim)", baglanti, transaction)
                    cmdResim.Parameters.AddWithValue("@urunId", yeniUrunId)
                    ' Binding with DbType.Binary makes the byte array go in as a BLOB.
                    cmdResim.Parameters.Add("@resim", DbType.Binary).Value = resimBytes
                    cmdResim.ExecuteNonQuery()
                End Using
            End If

            ' Her şey yolunda gittiyse işlemi onayla
            transaction.Commit()

            Return yeniUrunId
        Catch ex As Exception
            ' Hata olursa geri al
            If transaction IsNot Nothing Then
                Try
                    ' If Rollback itself fails, that failure is thrown instead, with the original
                    ' error as InnerException, and the general message below is skipped.
                    transaction.Rollback()
                Catch rbEx As Exception
                    Throw New Exception("Kayıt geri alınamadı! " & rbEx.Message, ex)
                End Try
            End If
            Throw New Exception("Ürün kaydı sırasında bir hata oluştu: " & ex.Message, ex)
        Finally
            ' Bağlantıyı her durumda kapat
            If transaction IsNot Nothing Then transaction.Dispose()
            If baglanti IsNot Nothing AndAlso baglanti.State = ConnectionState.Open Then
                baglanti.Close()
                baglanti.Dispose()
            End If
        End Try


    End Function

    ''' <summary>
    ''' Overload used while editing: it counts products with exactly this name whose UrunId differs
    ''' from guncellenenId, so a product that keeps its own name is not reported as a duplicate.
    ''' </summary>
    Public Function UrunVarMi(ad As String, guncellenenId As Integer) As Boolean
        Dim varMi As Boolean
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT COUNT(*) FROM Urunler WHERE UrunAdi = @ad AND UrunId!= @id"
                Using cmd As New SQLiteCommand(sql, baglanti)
                    cmd.Parameters.AddWithValue("@ad", ad)
                    cmd.Parameters.AddWithValue("@id", guncellenenId)
                    varMi = Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using

        Catch ex As Exception
            Throw New Exception("Ürün varlık kontrolü sırasında hata: " & ex.Message, ex)
        End Try
        Return varMi


    End Function


    ''' <summary>
    ''' Updates a product's fields and, depending on yeniResimBytes, its image, all inside one
    ''' transaction. The duplicate-name guard runs before the update's connection is opened, so a
    ''' refusal leaves the database untouched. Image rule: Nothing keeps the current image, an empty
    ''' array deletes it, and any other bytes replace or add it.
    ''' </summary>
    Public Sub UrunGuncelle(urunId As Integer, urunAdi As String, fiyat As Double, kategoriId As Integer, yeniResimBytes As Byte())
        ' 1. Aynı isimde başka ürün var mı?
        If UrunVarMi(urunAdi, urunId) Then
            ' Thrown outside the Try, so it reaches the caller directly without being wrapped or
            ' triggering a rollback.
            Throw New InvalidOperationException("Bu isimde başka bir ürün zaten var. Lütfen farklı bir ad girin.")
        End If

        '2.İşlem yolunda gitmiyorsa rollback yapılması için transaction kullanılıyor.
        Dim baglanti As SQLiteConnection = Nothing
        Dim transaction As SQLiteTransaction = Nothing

        Try
            baglanti = VeriTabani.BaglantiAc()
            transaction = baglanti.BeginTransaction()  '3. Transaction aç

            '4. Ürün bilgilerini güncelle
            Using cmdUrun As New SQLiteCommand("UPDATE Urunler SET UrunAdi = @ad, BirimFiyat = @fiyat, KategoriId = @kategoriId WHERE UrunId = @id", baglanti, transaction)
                cmdUrun.Parameters.AddWithValue("@ad", urunAdi)
                cmdUrun.Parameters.AddWithValue("@fiyat", fiyat)
                cmdUrun.Parameters.AddWithValue("@kategoriId", kategoriId)
                cmdUrun.Parameters.AddWithValue("@id", urunId)
                cmdUrun.ExecuteNonQuery()
            End Using

            '5. Yeni resim varsa veya boşsa işlem yap
            If yeniResimBytes IsNot Nothing Then
                ' Length 0 is the signal to remove the image, and the DELETE completes without
                ' error even when no image row exists.
                If yeniResimBytes.Length = 0 Then
                    Using cmdDeleteImage As New SQLiteCommand("DELETE FROM Resimler WHERE UrunId = @id", baglanti, transaction)
                        cmdDeleteImage.Parameters.AddWithValue("@id", urunId)
                        cmdDeleteImage.ExecuteNonQuery()
                    End Using
                Else
                    Dim resimVarMi As Boolean

                    ' Transaction üzerinde sorgulama yap
                    Using cmdCheckImage As New SQLiteCommand("SELECT COUNT(*) FROM Resimler WHERE UrunId = @id", baglanti, transaction)
                        cmdCheckImage.Parameters.AddWithValue("@id", urunId)
                        ' The count runs through the same transaction, so it sees the state of
                        ' this connection, including the product update just made.
                        resimVarMi = Convert.ToInt32(cmdCheckImage.ExecuteScalar()) > 0
                    End Using

                    ' Updating when a row exists and inserting otherwise means this path never
                    ' adds a second Resimler row for the product: a first upload goes to INSERT,
                    ' and a later replacement goes to UPDATE.
                    If resimVarMi Then
                        Using cmdUpdateImage As New SQLiteCommand("UPDATE Resimler SET Resim = @resim WHERE UrunId = @id", baglanti, transaction)
                            cmdUpdateImage.Parameters.Add("@resim", DbType.Binary).Value = yeniResimBytes
                            cmdUpdateImage.Parameters.AddWithValue("@id", urunId)
                            cmdUpdateImage.ExecuteNonQuery()
                        End Using
                    Else
                        Using cmdInsertImage As New SQLiteCommand("INSERT INTO Resimler (UrunId, Resim) VALUES (@id, @resim)", baglanti, transaction)
                            cmdInsertImage.Parameters.AddWithValue("@id", urunId)
                            cmdInsertImage.Parameters.Add("@resim", DbType.Binary).Value = yeniResimBytes
                            cmdInsertImage.ExecuteNonQuery()
                        End Using
                    End If
                End If
            End If

            transaction.Commit() ' 6. Transaction'ı onayla
        Catch ex As InvalidOperationException
            ' An InvalidOperationException raised inside the Try is rethrown unwrapped and
            ' bypasses the explicit rollback branch; Finally still disposes the transaction and
            ' connection.
            Throw
        Catch ex As Exception
            If transaction IsNot Nothing Then
                Try
                    transaction.Rollback()
                Catch rbEx As Exception
                    Throw New Exception("Güncelleme geri alınamadı! " & rbEx.Message, ex)
                End Try
            End If
            Throw New Exception("Ürün güncelleme hatası: " & ex.Message, ex)
        Finally
            ' 7. Kaynakları serbest bırak
            If transaction IsNot Nothing Then transaction.Dispose()
            If baglanti IsNot Nothing AndAlso baglanti.State = ConnectionState.Open Then
                baglanti.Close()
                baglanti.Dispose()
            End If
        End Try


    End Sub


    ''' <summary>
    ''' Deletes a product and its image unless the product appears in any sale. It returns an empty
    ''' string on success and a user-facing explanation when a sale blocks the delete, while
    ''' database errors are thrown wrapped instead.
    ''' </summary>
    Public Function UrunSil(silinecekUrunId As Integer) As String

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                ' Satış kaydı var mı? Varsa detaylı mesaj döndür ve silme işlemini durdur
                Using kmt As New SQLiteCommand("SELECT COUNT(*) FROM Satislar WHERE UrunId = @id", baglanti)
                    kmt.Parameters.AddWithValue("@id", silinecekUrunId)
                    Dim satisSayisi As Integer = Convert.ToInt32(kmt.ExecuteScalar())

                    ' For the message it reads only the most recent sale, joining Musteriler to
                    ' get the customer's name.
                    If satisSayisi > 0 Then
                        Using cmdSatisBilgi As New SQLiteCommand(
                        "SELECT S.SatisId, S.SatisTarihi, M.AdSoyad FROM Satislar S INNER JOIN Musteriler M ON S.MusteriId = M.MusteriId WHERE S.UrunId = @id ORDER BY S.SatisTarihi DESC LIMIT 1", baglanti)

                            cmdSatisBilgi.Parameters.AddWithValue("@id", silinecekUrunId)
                            Using readerSatis As SQLiteDataReader = cmdSatisBilgi.ExecuteReader()
                                ' The INNER JOIN drops sales whose customer row is missing, so
                                ' Read can return False even though satisSayisi is above 0; that
                                ' case falls through to the generic message after the Using
                                ' blocks.
                                If readerSatis.Read() Then
                                    Dim musteriAdi As String = readerSatis("AdSoyad").ToString()
                                    ' Convert.ToDateTime parses the stored SatisTarihi, and
                                    ' ToShortDateString formats it in the current culture,
                                    ' dropping the time of day.
                                    Dim satisTarihi As String = Convert.ToDateTime(readerSatis("SatisTarihi")).ToShortDateString()


                                    ' Returning from inside the nested Using blocks still disposes
                                    ' the reader, both commands and the connection before the
                                    ' string reaches the caller.
                                    Return $"Bu ürün silinemez çünkü {musteriAdi} adlı müşteriye {satisTarihi} tarihinde yapılan bir satışta kullanılmış." & vbCrLf &
                                           "Lütfen önce bu satış kaydını silin ya da ürünü değiştirin."
                                End If
                            End Using
                        End Using
                        ' Emniyet için genel mesaj; normalde buraya düşmemeli
                        Return "Bu ürün geçmiş satış kayıtlarında kullanıldığı için silinemez."
                    End If
                End Using

                ' Satış kaydı yok, silme işlemi yapılıyor
                Using cmdResim As New SQLiteCommand("DELETE FROM Resimler WHERE UrunId = @id", baglanti)
                    ' Image rows are removed before the product row, as two separate statements
                    ' that do not run in a transaction.
                    cmdResim.Parameters.AddWithValue("@id", silinecekUrunId)
                    cmdResim.ExecuteNonQuery()
                End Using

                Using cmdUrun As New SQLiteCommand("DELETE FROM Urunler WHERE UrunId = @id", baglanti)
                    cmdUrun.Parameters.AddWithValue("@id", silinecekUrunId)
                    cmdUrun.ExecuteNonQuery()
                End Using
            End Using
            Return String.Empty ' Silme işlemi başarılı, boş string döner

        Catch ex As Exception
            Throw New Exception("Silme hatası: " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Changes only BirimFiyat; an id that matches no product updates nothing and raises no error.
    ''' </summary>
    Public Sub UrunFiyatGuncelle(urunId As Integer, yeniFiyat As Double)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("UPDATE Urunler SET BirimFiyat = @f WHERE UrunId = @id", baglanti)
                    cmd.Parameters.AddWithValue("@f", yeniFiyat)
                    cmd.Parameters.AddWithValue("@id", urunId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Fiyat veritabanında güncellenirken hata oluştu: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a sale's quantity and returns the value actually written: anything below 1 is raised to
    ''' 1, so 0 or -3 is stored and returned as 1, while 4 stays 4.
    ''' </summary>
    Public Function SatisAdetGuncelle(satisId As Integer, yeniAdet As Integer) As Integer
        If yeniAdet < 1 Then yeniAdet = 1

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("UPDATE Satislar SET Adet = @adet WHERE SatisId = @satisId", baglanti)
                    cmd.Parameters.AddWithValue("@adet", yeniAdet)
                    cmd.Parameters.AddWithValue("@satisId", satisId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return yeniAdet ' Veritabanına da doğru değeri yazdık, şimdi dönelim.
        Catch ex As Exception
            Throw New Exception("Adet veritabanında güncellenirken bir hata oluştu: " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one sale by id; an id that matches no row is not reported.
    ''' </summary>
    Public Sub SatisSil(satisId As Integer)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("DELETE FROM Satislar WHERE SatisId = @satisId", baglanti)
                    cmd.Parameters.AddWithValue("@satisId", satisId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Satış silinirken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the customer, product and quantity of an existing sale while leaving SatisTarihi
    ''' and RezId as they are; adet is written as given, without the minimum that SatisAdetGuncelle
    ''' applies.
    ''' </summary>
    Public Sub SatisGuncelle(satisId As Integer, musteriId As Integer, urunId As Integer, adet As Integer)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(
                    "UPDATE Satislar SET MusteriId = @musteri, UrunId = @urun, Adet = @adet WHERE SatisId = @satisId", baglanti)
                    cmd.Parameters.AddWithValue("@musteri", musteriId)
                    cmd.Parameters.AddWithValue("@urun", urunId)
                    cmd.Parameters.AddWithValue("@adet", adet)
                    cmd.Parameters.AddWithValue("@satisId", satisId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Satış güncellenken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lists the sales of one RezId, newest first, with customer and product names and a computed
    ''' line total. ToplamTutar uses the product's current BirimFiyat, so Adet 3 at 12.5 gives 37.5,
    ''' and a later price change also changes the totals shown here. The inner JOINs leave out sales
    ''' whose customer or product row no longer exists.
    ''' </summary>
    Public Function SatisListesiGetir(rezId As Integer) As DataTable
        Dim dt As New DataTable()

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand(
            "SELECT s.SatisId, s.UrunId, m.AdSoyad, u.UrunAdi, s.Adet, u.BirimFiyat, " &
            "(s.Adet * u.BirimFiyat) AS ToplamTutar, s.SatisTarihi " &
            "FROM Satislar s " &
            "JOIN Musteriler m ON s.MusteriId = m.MusteriId " &
            "JOIN Urunler u ON s.UrunId = u.UrunId " &
            "WHERE s.RezId = @rezId " &
            "ORDER BY s.SatisTarihi DESC", baglanti)

                    cmd.Parameters.AddWithValue("@rezId", rezId)

                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        Catch ex As Exception
            Throw New Exception("Satış listesi getirilirken bir hata oluştu: " & ex.Message, ex)
        End Try


    End Function


    ''' <summary>
    ''' Returns at most one row with the product's name, price and image. Resim is DBNull when the
    ''' product has no image, and the table has no rows when the id is unknown.
    ''' </summary>
    Public Function UrunDetayGetir(urunId As Integer) As DataTable
        Dim dt As New DataTable()

        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Dim sql As String =
            "
                    SELECT u.UrunAdi, u.BirimFiyat, r.Resim
                    FROM Urunler u
                    LEFT JOIN Resimler r ON u.UrunId = r.UrunId
                    WHERE u.UrunId = @id
                    LIMIT 1"
                Using cmd As New SQLiteCommand(sql, baglanti)
                    cmd.Parameters.AddWithValue("@id", urunId)
                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        Catch ex As Exception
            Throw New Exception("Ürün detayı getirilirken hata oluştu: " & ex.Message, ex)
        End Try


    End Function

    ''' <summary>
    ''' Records a sale for a customer, product and RezId, merging it into today's existing row when
    ''' there is one. For example, a row from today with Adet 2 plus an adet of 3 becomes 5, and its
    ''' SatisTarihi moves to now; if the only matching row is from yesterday, a new row with Adet 3
    ''' is inserted instead.
    ''' </summary>
    Public Sub SatisEkleVeyaGuncelle(musteriId As Integer, urunId As Integer, adet As Integer, rezId As Integer)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Dim satisId As Object = Nothing
                Dim mevcutAdet As Integer = 0


                ' DATE('now','localtime') takes the local calendar day and DATE(SatisTarihi) takes
                ' only the day part of the stored value, so rows written earlier on the same local
                ' day match regardless of their time.
                Using kontrol As New SQLiteCommand("SELECT SatisId, Adet FROM Satislar WHERE MusteriId = @musteri AND UrunId = @urun AND RezId = @rezId AND DATE(SatisTarihi) = DATE('now', 'localtime') LIMIT 1", baglanti)
                    kontrol.Parameters.AddWithValue("@musteri", musteriId)
                    kontrol.Parameters.AddWithValue("@urun", urunId)
                    kontrol.Parameters.AddWithValue("@rezId", rezId)
                    Using okuyucu As SQLiteDataReader = kontrol.ExecuteReader()
                        If okuyucu.Read() Then
                            satisId = okuyucu("SatisId")
                            mevcutAdet = Convert.ToInt32(okuyucu("Adet"))
                        End If
                    End Using
                End Using

                ' satisId stays Nothing when the reader found no row, and that selects the INSERT
                ' branch below.
                If satisId IsNot Nothing Then

                    Dim yeniAdet As Integer = mevcutAdet + adet
                    Using guncelle As New SQLiteCommand("UPDATE Satislar SET Adet = @adet, SatisTarihi = @tarih WHERE SatisId = @id", baglanti)
                        guncelle.Parameters.AddWithValue("@adet", yeniAdet)
                        guncelle.Parameters.AddWithValue("@tarih", DateTime.Now)
                        guncelle.Parameters.AddWithValue("@id", satisId)
                        guncelle.ExecuteNonQuery()
                    End Using
                Else

                    Using ekle As New SQLiteCommand("INSERT INTO Satislar (MusteriId, UrunId, Adet, SatisTarihi, RezId) VALUES (@musteri, @urun, @adet, @tarih, @rezId)", baglanti)
                        ekle.Parameters.AddWithValue("@musteri", musteriId)
                        ekle.Parameters.AddWithValue("@urun", urunId)
                        ekle.Parameters.AddWithValue("@adet", adet)
                        ekle.Parameters.AddWithValue("@tarih", DateTime.Now)
                        ekle.Parameters.AddWithValue("@rezId", rezId)
                        ekle.ExecuteNonQuery()
                    End Using
                End If
            End Using
        Catch ex As Exception
            Throw New Exception("Satış kaydedilirken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the customer's name, or the fixed text "Bilinmeyen Müşteri" when the id matches no
    ''' row or the name is NULL, so callers get a string unless the query itself fails.
    ''' </summary>
    Public Function MusteriAdSoyadGetir(musteriId As Integer) As String
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("SELECT AdSoyad FROM Musteriler WHERE MusteriId = @id", baglanti)
                    cmd.Parameters.AddWithValue("@id", musteriId)
                    Dim sonuc = cmd.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        Return sonuc.ToString()
                    Else
                        Return "Bilinmeyen Müşteri"
                    End If
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Müşteri adı getirilirken veritabanı hatası oluştu: " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns -1 both when the product does not exist and when its KategoriId is NULL; any stored
    ''' id, including 0, is returned as it is.
    ''' </summary>
    Public Function UrunKategoriIdGetir(urunId As Integer) As Integer
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmd As New SQLiteCommand("SELECT KategoriId FROM Urunler WHERE UrunId = @id", baglanti)
                    cmd.Parameters.AddWithValue("@id", urunId)
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                        Return Convert.ToInt32(result)
                    Else
                        Return -1 ' kategori yoksa hata gösterilir.
                    End If
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception("Ürün kategori ID'si getirilirken hata oluştu: " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Runs the query on a thread-pool thread through Task.Run, so the awaiting caller is not
    ''' blocked while it executes. A kategoriId of 0 or less drops the WHERE clause and lists every
    ''' product, while a positive id limits the list to that category. Failures here are not wrapped
    ''' and surface when the task is awaited.
    ''' </summary>
    Public Async Function UrunleriGetirAsync(kategoriId As Integer) As Task(Of List(Of UrunVerisi))
        Return Await Task.Run(Function()
                                  Dim liste = New List(Of UrunVerisi)

                                  Dim query As String =
                                              "
                                    SELECT u.UrunId, u.UrunAdi, r.Resim
                                    FROM Urunler u
                                    LEFT JOIN Resimler r ON u.UrunId = r.UrunId"

                                  If kategoriId > 0 Then
                                      query += " WHERE u.KategoriId = @kategoriId"
                                  End If

                                  ' ORDER BY is appended after the optional WHERE, so the clause
                                  ' order stays valid in both forms of the query.
                                  query += " ORDER BY u.UrunAdi"

                                  Using baglanti = VeriTabani.BaglantiAc()
                                      Using cmd As New SQLiteCommand(query, baglanti)
                                          If kategoriId > 0 Then
                                              cmd.Parameters.AddWithValue("@kategoriId", kategoriId)
                                          End If

                                          Using rd = cmd.ExecuteReader()
                                              While rd.Read()
                                                  Dim urun As New UrunVerisi()
                                                  urun.UrunId = Convert.ToInt32(rd("UrunId"))
                                                  urun.UrunAdi = rd("UrunAdi").ToString()
                                                  ' The LEFT JOIN returns DBNull for products without
                                                  ' an image, and for those products Resim is simply
                                                  ' left unset.
                                                  If Not IsDBNull(rd("Resim")) Then
                                                      urun.Resim = DirectCast(rd("Resim"), Byte())
                                                  End If
                                                  liste.Add(urun)
                                              End While
                                          End Using
                                      End Using
                                  End Using

                                  Return liste
                              End Function)
    End Function


End Class
