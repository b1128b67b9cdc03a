' Collects the restaurant's table, bill, bill-line, reservation, product and report database work
' over SQLite in one class with no fields, so all shared state lives in the database tables. Each
' public method opens its own connection through VeriTabani.BaglantiAc. Steps that must succeed
' together run in one SQLiteTransaction that is committed at the end and rolled back in the Catch.
' Most public methods do not throw: they show the error through MesajModulu.GosterMesaj and return
' False, -1, Nothing or an empty table, while MasaDurumuHesapla lets exceptions from
' ExecuteScalarInt through. Table status lives in Masalar.Durum (0 empty, 1 occupied, 2 reserved,
' 3 linked to the main table named in BagliAnaMasaID), and opening, merging, moving and closing
' bills update that status, the links, the bills and the reservations together. Timestamps are
' written as 'yyyy-MM-dd HH:mm:ss' text, the same layout SQLite's datetime() produces, so plain
' text comparisons follow time order.
Imports System.Data.SQLite
Imports System.Reflection

Public Class RestoranYoneticisi

    ''' <summary>
    ''' Sets one table back to empty (0) and clears its BagliAnaMasaID in a single statement.
    ''' ExecuteNonQuery returns the number of changed rows, so an unknown masaId gives False without
    ''' any message, while a database error shows a message and also gives False. Tables that point
    ''' at this one as their main table keep their link, because the WHERE clause matches only this
    ''' table's own ID.
    ''' </summary>
    Public Function MasaBaglantisiKopar(masaId As Integer) As Boolean
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = NULL WHERE MasaID = @MasaID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@Durum", 0) ' Boşa çıkar
                    komut.Parameters.AddWithValue("@MasaID", masaId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa bağlantısı koparılırken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Opens a bill on the main table and then links each listed table to it, setting Durum 3 and
    ''' BagliAnaMasaID to the main table. The bill is created and committed by YeniAdisyonOlustur on
    ''' its own connection before the linking transaction starts, so a rollback below undoes only
    ''' the links, not the bill or the main table's occupied state. With main table 4 and list [5,
    ''' 6], tables 5 and 6 end up pointing at 4. An empty or Nothing list stops after the bill and
    ''' returns True.
    ''' </summary>
    Public Function MasaGrubuOlustur(anaMasaId As Integer, baglanacakMasaIdleri As List(Of Integer)) As Boolean
        ' ADIM 1: İşlemleri yapmadan önce, ana masa için yeni bir adisyon oluştur.
        If YeniAdisyonOlustur(anaMasaId) = -1 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ana masa için adisyon oluşturulamadı. Gruplama işlemi iptal edildi.")
            Return False
        End If

        ' ADIM 2: Eğer bağlanacak masa yoksa, işlem iptal. (Ana masayı dolu yapmak için)
        If baglanacakMasaIdleri Is Nothing OrElse baglanacakMasaIdleri.Count = 0 Then
            ' Burada sadece ana masayı dolu yapmak istiyorsak, zaten ADIM 1 bunu yaptı.
            ' Bu yüzden bir işlem yapmadan başarılı dönebiliriz.
            Return True
        End If

        ' ADIM 3: Seçilen masaları ana masaya bağla.
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            ' All links share this one transaction, so if the update for any ID fails, none of the
            ' listed tables stays linked.
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' Bağlı masaları güncelle
                    Dim sqlBagla As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = @AnaMasaID WHERE MasaID = @BagliMasaID;"
                    ' A duplicate ID repeats the same update harmlessly. An ID with no matching
                    ' row changes nothing and raises no error, so the method still returns True.
                    For Each bagliMasaId In baglanacakMasaIdleri
                        Using komutBagla As New SQLiteCommand(sqlBagla, baglanti, transaction)
                            komutBagla.Parameters.AddWithValue("@Durum", 3) ' Diğer Masayı İşaretle
                            komutBagla.Parameters.AddWithValue("@AnaMasaID", anaMasaId)
                            komutBagla.Parameters.AddWithValue("@BagliMasaID", bagliMasaId)
                            komutBagla.ExecuteNonQuery()
                        End Using
                    Next

                    ' Commit happens only after the loop finishes, so the group appears in the
                    ' database all at once.
                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masalar gruba bağlanırken bir veritabanı hatası oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Merges the source table's open bill into the target table's open bill. All line rows move to
    ''' the target bill, the source bill is closed with a zero total, the source table is freed, and
    ''' any tables linked to the source are re-linked to the target, all in one transaction. Both
    ''' tables must already have an open bill, found through AktifAdisyonGetir on separate
    ''' connections before the transaction begins. The target table's own Durum is left as it is.
    ''' </summary>
    Public Function MasaBirlestir(kaynakMasaId As Integer, hedefMasaId As Integer) As Boolean
        If kaynakMasaId = hedefMasaId Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Kaynak ve hedef masa aynı olamaz.")
            Return False
        End If

        ' Her iki masanın da aktif adisyonunu bul
        Dim kaynakAdisyonId As Integer = Me.AktifAdisyonGetir(kaynakMasaId)
        ' AktifAdisyonGetir returns -1 both when no open bill exists and when its lookup fails, so
        ' the checks below cannot tell the two apart. On a lookup failure the user sees that
        ' method's error message first and then the warning here.
        Dim hedefAdisyonId As Integer = Me.AktifAdisyonGetir(hedefMasaId)

        ' Kontroller
        If kaynakAdisyonId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Kaynak masanın (taşınacak) aktif bir adisyonu bulunmuyor.")
            Return False
        End If
        If hedefAdisyonId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Hedef masanın (birleştirilecek) aktif bir adisyonu bulunmuyor.")
            Return False
        End If

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Adım: Kaynak masadaki ürün kalemlerini hedef adisyona taşı
                    Dim sqlTasiUrunler As String = "UPDATE AdisyonDetaylari SET AdisyonID = @HedefAdisyonID WHERE AdisyonID = @KaynakAdisyonID"
                    ' Every line of the source bill moves, whatever its Durum, so İKRAM and İPTAL
                    ' lines follow along and keep their zero Tutar. The target bill's total is
                    ' only computed later, when it is closed.
                    Using komutTasi As New SQLiteCommand(sqlTasiUrunler, baglanti, transaction)
                        komutTasi.Parameters.AddWithValue("@HedefAdisyonID", hedefAdisyonId)
                        komutTasi.Parameters.AddWithValue("@KaynakAdisyonID", kaynakAdisyonId)
                        komutTasi.ExecuteNonQuery()
                    End Using

                    ' 2. Adım: Kaynak masanın adisyonunu kapat (tutarlılık için önemli)
                    ' Taşınan ürünler hedef masaya gittiği için kaynak adisyonun tutarı sıfırlanmalı
                    Dim sqlKaynakAdisyonKapat As String = "UPDATE Adisyonlar SET Durum = 'KAPALI', ToplamTutar = 0, KapanisTarihi = @KapanisTarihi WHERE AdisyonID = @AdisyonID"
                    ' Setting the source total to 0 keeps the moved lines from being counted
                    ' twice, because GetCiroRaporu sums ToplamTutar over closed bills and these
                    ' lines will be summed again when the target bill is closed.
                    Using komutKapat As New SQLiteCommand(sqlKaynakAdisyonKapat, baglanti, transaction)
                        komutKapat.Parameters.AddWithValue("@KapanisTarihi", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        komutKapat.Parameters.AddWithValue("@AdisyonID", kaynakAdisyonId)
                        komutKapat.ExecuteNonQuery()
                    End Using

                    ' 3. Adım: Kaynak masayı boşa çıkar
                    Dim sqlKaynakMasaBosalt As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = NULL WHERE MasaID = @MasaID;"
                    ' Freeing the source also clears its own BagliAnaMasaID, so a source that was
                    ' itself linked to another main table leaves that group.
                    Using komutBosalt As New SQLiteCommand(sqlKaynakMasaBosalt, baglanti, transaction)
                        komutBosalt.Parameters.AddWithValue("@Durum", 0) ' Boşa çıkar
                        komutBosalt.Parameters.AddWithValue("@MasaID", kaynakMasaId)
                        komutBosalt.ExecuteNonQuery()
                    End Using

                    ' 4. Adım: Kaynak masaya bağlı diğer masaları hedef masaya taşı.
                    ' Eğer birleştirdiğimiz kaynak masanın kendine bağlı başka bir grubu varsa,
                    ' o bağlantıların da hedef masaya geçmesi mantıklı olur.
                    Dim sqlBagliMasalariTasi As String = "UPDATE Masalar SET BagliAnaMasaID = @HedefMasaID WHERE BagliAnaMasaID = @KaynakMasaID"
                    ' Tables whose BagliAnaMasaID was the source keep Durum 3 and now point at the
                    ' target. AdisyonKapat resets tables by BagliAnaMasaID, so closing the
                    ' target's bill later releases them as well.
                    Using komutBagliTasi As New SQLiteCommand(sqlBagliMasalariTasi, baglanti, transaction)
                        komutBagliTasi.Parameters.AddWithValue("@HedefMasaID", hedefMasaId)
                        komutBagliTasi.Parameters.AddWithValue("@KaynakMasaID", kaynakMasaId)
                        komutBagliTasi.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa birleştirme işlemi sırasında bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Moves an open bill from one table to another in one transaction. The bill's MasaID changes,
    ''' the source is freed and unlinked, the target becomes occupied (1), a reservation on the
    ''' target that starts today is completed, and the source's linked tables are re-pointed at the
    ''' target. The caller must pass a bill that belongs to kaynakMasaId; the code uses the bill ID
    ''' only in the first update and does not look up which table it belongs to.
    ''' </summary>
    Public Function MasaTasi(aktifAdisyonId As Integer, kaynakMasaId As Integer, hedefMasaId As Integer) As Boolean
        ' Zero or negative values are treated as missing selections. They stop the move before any
        ' connection is opened.
        If kaynakMasaId <= 0 OrElse hedefMasaId <= 0 OrElse aktifAdisyonId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Taşıma işlemi için geçersiz masa veya adisyon bilgisi.")
            Return False
        End If

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Adım: Adisyonun bağlı olduğu masayı hedef masa olarak güncelle
                    Dim sqlAdisyonGuncelle As String = "UPDATE Adisyonlar SET MasaID = @HedefMasaID WHERE AdisyonID = @AdisyonID;"
                    Using komutAdisyon As New SQLiteCommand(sqlAdisyonGuncelle, baglanti, transaction)
                        komutAdisyon.Parameters.AddWithValue("@HedefMasaID", hedefMasaId)
                        komutAdisyon.Parameters.AddWithValue("@AdisyonID", aktifAdisyonId)
                        komutAdisyon.ExecuteNonQuery()
                    End Using

                    ' 2. Adım: Kaynak masayı boşa çıkar
                    Dim sqlKaynakMasa As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = NULL WHERE MasaID = @MasaID;"
                    Using komutKaynak As New SQLiteCommand(sqlKaynakMasa, baglanti, transaction)
                        komutKaynak.Parameters.AddWithValue("@Durum", 0) ' Boş
                        komutKaynak.Parameters.AddWithValue("@MasaID", kaynakMasaId)
                        komutKaynak.ExecuteNonQuery()
                    End Using

                    ' 3. Adım: Hedef masayı dolu olarak işaretle
                    Dim sqlHedefMasa As String = "UPDATE Masalar SET Durum = @Durum WHERE MasaID = @MasaID;"
                    Using komutHedef As New SQLiteCommand(sqlHedefMasa, baglanti, transaction)
                        komutHedef.Parameters.AddWithValue("@Durum", 1) ' Dolu
                        komutHedef.Parameters.AddWithValue("@MasaID", hedefMasaId)
                        komutHedef.ExecuteNonQuery()
                    End Using

                    ' 4. Adım: Hedef masanın bugün başlayan aktif rezervasyonunu tamamla.
                    Dim sqlHedefRezervasyon As String = "UPDATE MasaRezervasyonlari SET Durum = 'TAMAMLANDI' WHERE MasaId = @MasaId AND Durum = 'AKTIF' AND date(Baslangic) = date('now', 'localtime');"
                    ' YeniAdisyonOlustur completes any active reservation that has not yet ended.
                    ' This query instead matches only reservations whose Baslangic falls on
                    ' today's local date, and date() reduces both sides to the date part. A target
                    ' reserved for a later day therefore keeps that reservation active.
                    Using komutHedefReza As New SQLiteCommand(sqlHedefRezervasyon, baglanti, transaction)
                        komutHedefReza.Parameters.AddWithValue("@MasaId", hedefMasaId)
                        komutHedefReza.ExecuteNonQuery()
                    End Using

                    ' 5. Adım: Kaynak masaya bağlı diğer masaları hedef masaya taşı.
                    ' Eğer taşıdığımız kaynak masanın kendine bağlı başka bir grubu varsa,
                    ' o bağlantıların da hedef masaya geçmesi mantıklı olur.
                    Dim sqlBagliMasalariTasi As String = "UPDATE Masalar SET BagliAnaMasaID = @HedefMasaID WHERE BagliAnaMasaID = @KaynakMasaID"
                    ' The source's group follows the bill to the target, so when the target's bill
                    ' is closed, AdisyonKapat frees these tables too.
                    Using komutBagliTasi As New SQLiteCommand(sqlBagliMasalariTasi, baglanti, transaction)
                        komutBagliTasi.Parameters.AddWithValue("@HedefMasaID", hedefMasaId)
                        komutBagliTasi.Parameters.AddWithValue("@KaynakMasaID", kaynakMasaId)
                        komutBagliTasi.ExecuteNonQuery()
                    End Using
                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa taşıma işlemi sırasında bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Reports whether another table already uses the given name. It compares with SQLite lower()
    ''' on both sides and trims only the given name. haricTutulacakMasaId leaves the table being
    ''' renamed out of the count, and the default -1 excludes nothing as long as IDs are positive.
    ''' Example: with 'Masa 1' stored as ID 3, asking for ' masa 1 ' with 3 excluded counts 0 and
    ''' returns False; with nothing excluded it counts 1 and returns True.
    ''' </summary>
    Public Function MasaAdiVarMi(masaAdi As String, Optional haricTutulacakMasaId As Integer = -1) As Boolean
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Belirtilen isimde bir masa var mı diye kontrol et.
                ' Eğer bir masa düzenleniyorsa, kendi ismiyle aynı isime sahip olabilir,
                ' bu yüzden onu kontrol dışı bırakıyoruz.
                Dim sql As String = "SELECT COUNT(1) FROM Masalar WHERE lower(MasaAdi) = lower(@MasaAdi) AND MasaID <> @HaricMasaID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    ' A Nothing name makes Trim throw. That lands in the Catch, which returns True
                    ' and blocks the save.
                    komut.Parameters.AddWithValue("@MasaAdi", masaAdi.Trim())
                    komut.Parameters.AddWithValue("@HaricMasaID", haricTutulacakMasaId)
                    Return Convert.ToInt32(komut.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa adı kontrol edilirken bir hata oluştu: " & ex.Message)
            Return True ' Hata durumunda, bir çakışma varmış gibi davranıp kaydetmeyi engelle
        End Try
    End Function


    Private Function ExecuteScalarInt(sql As String, anonParams As Object) As Integer
        Using connection = VeriTabani.BaglantiAc()
            ' Opens the connection only if BaglantiAc returned it closed, so the transaction below
            ' can start either way. The other methods in this class begin transactions on
            ' BaglantiAc's result directly, without this check.
            If connection.State <> ConnectionState.Open Then connection.Open()

            ' Even this read goes through a transaction, which is committed right after the scalar
            ' is read.
            Using tx = connection.BeginTransaction()
                Try
                    Using cmd = New SQLiteCommand(sql, connection, tx)
                        ' 1) tipe‐safe parametreleri ekle
                        If anonParams IsNot Nothing Then
                            ' Only properties are reflected, which is what anonymous types expose.
                            ' Property names must match the placeholders in the SQL, or the
                            ' placeholder stays unbound.
                            For Each p As PropertyInfo In anonParams.GetType().GetProperties()
                                Dim name = "@" & p.Name
                                Dim val = p.GetValue(anonParams, Nothing)
                                ' null ise DBNull, diğer türlerde .NET tipini koru
                                cmd.Parameters.AddWithValue(name, If(val, DBNull.Value))
                            Next
                        End If

                        ' 2) sorguyu çalıştır
                        Dim result = cmd.ExecuteScalar()

                        ' 3) dev-friendly dönüşüm
                        Dim returnVal As Integer = 0
                        ' Nothing (no row) and DBNull (a NULL column) are skipped, leaving
                        ' returnVal at 0.
                        If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                            ' Parsing the text form handles Long results from SQLite the same as
                            ' strings. A value outside Integer range also fails TryParse and gives
                            ' 0, not an overflow.
                            Integer.TryParse(result.ToString(), returnVal)
                        End If

                        ' 4) tamamla
                        tx.Commit()
                        Return returnVal
                    End Using
                Catch
                    ' hata durumunda rollback
                    Try
                        ' A failing rollback is swallowed so that the bare Throw below rethrows
                        ' the original exception with its stack, not the rollback error.
                        tx.Rollback()
                    Catch
                        ' loglamak istemezsen boş bırak
                    End Try
                    Throw
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Works out a table's display state from the data rather than from the stored Masalar.Durum.
    ''' The checks run in priority order: linked to a main table (3), open bill (1), active
    ''' reservation not yet ended (2), otherwise empty (0). The first match wins, so a linked table
    ''' that also has a reservation still reports 3. Each check opens its own connection through
    ''' ExecuteScalarInt, and there is no Catch here, so database errors reach the caller.
    ''' </summary>
    Public Function MasaDurumuHesapla(masaId As Integer) As Integer
        ' 1) Grup
        If ExecuteScalarInt("SELECT BagliAnaMasaID FROM Masalar WHERE MasaID = @MasaId  " &
                        " AND BagliAnaMasaID IS NOT NULL AND BagliAnaMasaID > 0",
                        New With {.MasaId = masaId}) > 0 Then
            ' The first query's scalar is the main table's ID itself, for example 4, so any
            ' positive link makes it exceed 0. An unlinked table returns no row, which
            ' ExecuteScalarInt turns into 0.
            Return 3
        End If

        ' 2) Dolu
        If ExecuteScalarInt("SELECT COUNT(1) FROM Adisyonlar WHERE MasaId = @MasaId  " &
                        " AND Durum = 'AÇIK'",
                        New With {.MasaId = masaId}) > 0 Then
            ' Reached when at least one bill for the table has Durum exactly 'AÇIK', the text
            ' written by YeniAdisyonOlustur and YeniAdisyonaIlkUrunEkle. A bill closed to 'KAPALI'
            ' no longer counts.
            Return 1
        End If

        ' 3) Rezerve
        If ExecuteScalarInt("SELECT COUNT(1) FROM MasaRezervasyonlari " &
                        "WHERE MasaId = @MasaId  " &
                        " AND Durum = 'AKTIF'  " &
                        " AND datetime('now', 'localtime') < Bitis",
                        New With {.MasaId = masaId}) > 0 Then
            ' Only the end time is compared, so a reservation that starts later today, or on a
            ' later day, already counts as reserved now. The text comparison orders correctly
            ' because Bitis is stored in the same layout that datetime('now','localtime') returns.
            Return 2
        End If

        ' 4) Boş
        Return 0
    End Function
    ''' <summary>
    ''' Closes a bill and frees its table and every table linked to it, all in one transaction. The
    ''' total is summed from NORMAL lines, the discount is subtracted, a payment summary is derived
    ''' from the payments table, and active reservations on the main and linked tables are
    ''' completed. The returned list holds only the released linked tables, for example (True, [6,
    ''' 7]) when tables 6 and 7 pointed at main table 5. On any failure the result is (False,
    ''' Nothing), so callers must check Basarili before reading the list.
    ''' </summary>
    Public Function AdisyonKapat(adisyonId As Integer, yapilanOdemeler As DataTable, Optional indirim As Decimal = 0) As (Basarili As Boolean, KapatilanMasalar As List(Of Integer))
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Toplam tutarı hesapla
                    Dim toplamTutar As Decimal = 0
                    ' Only NORMAL lines are summed. İKRAM and İPTAL lines carry Tutar 0 anyway.
                    ' SUM over no rows gives NULL, which the DBNull check turns into a total of 0.
                    Dim sqlTutar As String = "SELECT SUM(Tutar) FROM AdisyonDetaylari WHERE AdisyonID = @AdisyonID AND Durum = 'NORMAL';"
                    Using komutTutar As New SQLiteCommand(sqlTutar, baglanti, transaction)
                        komutTutar.Parameters.AddWithValue("@AdisyonID", adisyonId)
                        Dim sonuc = komutTutar.ExecuteScalar()
                        If sonuc IsNot Nothing AndAlso Not Convert.IsDBNull(sonuc) Then
                            toplamTutar = Convert.ToDecimal(sonuc)
                        End If
                    End Using

                    ' Ödeme Yöntemini Belirlemek için Akıllı Mantık
                    Dim odemeYontemiOzeti As String
                    ' A Nothing payments table throws here inside the Try, which rolls everything
                    ' back. The empty string used when there are no payments is stored as is, so
                    ' GetCiroRaporu groups those bills under an empty name rather than its IFNULL
                    ' fallback 'Diğer'.
                    If yapilanOdemeler.Rows.Count = 1 Then
                        ' Tek bir ödeme yapıldıysa, o ödemenin tam adını (örn: "Kredi Kartı") kullan.
                        odemeYontemiOzeti = yapilanOdemeler.Rows(0)("OdemeTipi").ToString()
                    ElseIf yapilanOdemeler.Rows.Count > 1 Then
                        ' Birden fazla ödeme yapıldıysa, genel bir ifade kullan.
                        odemeYontemiOzeti = "Parçalı Ödeme"
                    Else
                        ' Eğer yapılan ödeme yoksa (borçla kapatılıyorsa vb.) veritabanı hatasını önlemek için boş bir değer ata.
                        odemeYontemiOzeti = ""
                    End If

                    ' 2. Adisyon bilgisini ve masa ID'sini al
                    Dim masaId As Integer = -1
                    ' The table ID is read before any write, so an unknown bill ID fails through
                    ' the Throw below and nothing is changed.
                    Dim sqlMasaId As String = "SELECT MasaID FROM Adisyonlar WHERE AdisyonID = @AdisyonID;"
                    Using komutMasaId As New SQLiteCommand(sqlMasaId, baglanti, transaction)
                        komutMasaId.Parameters.AddWithValue("@AdisyonID", adisyonId)
                        Dim sonuc = komutMasaId.ExecuteScalar()
                        If sonuc IsNot Nothing AndAlso Not Convert.IsDBNull(sonuc) Then
                            masaId = Convert.ToInt32(sonuc)
                        Else
                            ' Bu durum normalde olmamalı, bir güvenlik kontrolü
                            Throw New Exception("Kapatılacak adisyona ait masa bulunamadı.")
                        End If
                    End Using

                    ' 3. Adisyonu Güncelle: ödemelerden çıkarılan özet metni kullan.
                    Dim sqlAdisyonGuncelle As String = "UPDATE Adisyonlar SET KapanisTarihi = @KapanisTarihi, ToplamTutar = @ToplamTutar, Durum = 'KAPALI', OdemeYontemi = @OdemeYontemi WHERE AdisyonID = @AdisyonID;"
                    ' With NORMAL lines of 120 and 80 and indirim 30, ToplamTutar becomes 170.
                    ' indirim is not capped, so the caller must keep it within the sum, or a
                    ' negative total is stored. The closing time is written in the layout
                    ' GetCiroRaporu and GetGecmisAdisyonlar compare against their day boundaries.
                    Using komutAdisyon As New SQLiteCommand(sqlAdisyonGuncelle, baglanti, transaction)
                        komutAdisyon.Parameters.AddWithValue("@KapanisTarihi", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        ' The discount given at payment is taken off, so the stored total is what was charged.
                        komutAdisyon.Parameters.AddWithValue("@ToplamTutar", toplamTutar - indirim)
                        ' Parametreye sadece özet metin değeri veriliyor.
                        komutAdisyon.Parameters.AddWithValue("@OdemeYontemi", odemeYontemiOzeti)
                        komutAdisyon.Parameters.AddWithValue("@AdisyonID", adisyonId)
                        komutAdisyon.ExecuteNonQuery()
                    End Using

                    ' 4. ADIM: Ana masaya bağlı OLAN TÜM rezervasyonları TAMAMLANDI olarak işaretle.
                    ' Bu rezervasyonun başka masalara bağlı olduğu bilgisine gerek yoktur.
                    Dim sqlDiğerRezervasyonlariKapat As String =
                        "UPDATE MasaRezervasyonlari SET Durum = 'TAMAMLANDI' " &
                        "WHERE MasaId = @MasaId " &
                          "AND Durum = 'AKTIF' " &
                          "AND datetime('now', 'localtime') < Bitis;"
                    ' Only reservations whose Bitis is still ahead are completed. Ones already
                    ' past stay AKTIF, but they no longer affect MasaDurumuHesapla, which applies
                    ' the same end-time test.
                    Using komutDigerReza As New SQLiteCommand(sqlDiğerRezervasyonlariKapat, baglanti, transaction)
                        komutDigerReza.Parameters.AddWithValue("@MasaId", masaId)
                        komutDigerReza.ExecuteNonQuery()
                    End Using

                    ' 6. MASAYI BOŞALT
                    Dim sqlMasaBosalt As String = "UPDATE Masalar SET Durum = 0 WHERE MasaID = @MasaID;"
                    ' Only Durum is reset on the main table; its own BagliAnaMasaID is left as
                    ' stored.
                    Using komutMasa As New SQLiteCommand(sqlMasaBosalt, baglanti, transaction)
                        komutMasa.Parameters.AddWithValue("@MasaID", masaId)
                        komutMasa.ExecuteNonQuery()
                    End Using

                    ' 7. Kapatılan masayı ilişkilerden temizle VE son durum için sıfırla
                    ' Bu kod bloğu, diğer tüm bağlı masaları bulur, rezervasyonlarını kapatır ve
                    ' durumlarını "Boş" (0) olarak ayarlayarak bağlantı listesini temizler.

                    ' Güncellenecek masa ID'lerini tutmak için bir liste
                    Dim guncellenecekMasaListesi As New List(Of Integer)

                    ' Linked IDs are collected before the reset further down, because that update
                    ' clears BagliAnaMasaID and the links could no longer be found afterwards.
                    Dim sqlBagliMasalariBul As String = "SELECT MasaID FROM Masalar WHERE BagliAnaMasaID = @AnaMasaID;"
                    Using komutBulBagli As New SQLiteCommand(sqlBagliMasalariBul, baglanti, transaction)
                        komutBulBagli.Parameters.AddWithValue("@AnaMasaID", masaId)
                        Using reader As SQLiteDataReader = komutBulBagli.ExecuteReader()
                            Do While reader.Read()
                                guncellenecekMasaListesi.Add(reader.GetInt32(0))
                            Loop
                        End Using
                    End Using

                    ' Ardından, bulunan bağlı masalardaki rezervasyonları kapat
                    If guncellenecekMasaListesi.Count > 0 Then
                        ' Builds one numbered parameter per linked table so that the IN list stays
                        ' parameterized: for [6, 7] the clause reads MasaId IN
                        ' (@MasaId0,@MasaId1). The whole block is skipped when no table is linked.
                        Dim reservasyonParametreleri As New List(Of String)
                        Dim komutKapatBagliReza As New SQLiteCommand
                        komutKapatBagliReza.Connection = baglanti
                        komutKapatBagliReza.Transaction = transaction
                        For i As Integer = 0 To guncellenecekMasaListesi.Count - 1
                            Dim parametreAdi As String = "@MasaId" & i.ToString()
                            reservasyonParametreleri.Add(parametreAdi)
                            komutKapatBagliReza.Parameters.AddWithValue(parametreAdi, guncellenecekMasaListesi(i))
                        Next
                        Dim parametreString As String = String.Join(",", reservasyonParametreleri)
                        komutKapatBagliReza.CommandText = "UPDATE MasaRezervasyonlari SET Durum = 'TAMAMLANDI' " &
                                                  $"WHERE MasaId IN ({parametreString}) AND Durum = 'AKTIF' " &
                                                    "AND datetime('now', 'localtime') < Bitis;"
                        komutKapatBagliReza.ExecuteNonQuery()
                        komutKapatBagliReza.Dispose()
                    End If

                    ' Tüm bağlı masaların durumunu 0 (Boş) yap ve BagliAnaMasaID'yi NULL'la
                    Dim sqlBagliMasaSifirla As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = NULL WHERE BagliAnaMasaID = @AnaMasaID;"
                    ' Resets every table pointing at the main table to empty (0) and unlinks it.
                    ' Within this transaction, that is the same set just collected into
                    ' guncellenecekMasaListesi.
                    Using komutSifirla As New SQLiteCommand(sqlBagliMasaSifirla, baglanti, transaction)
                        komutSifirla.Parameters.AddWithValue("@Durum", 0) ' Boş durumu ve bağlantı NULL yapılıyor
                        komutSifirla.Parameters.AddWithValue("@AnaMasaID", masaId)
                        komutSifirla.ExecuteNonQuery()
                    End Using

                    ' Tüm işlemler başarılıysa, transaction'ı onayla
                    transaction.Commit()

                    ' The list holds only the linked tables that were released; the main table's
                    ' ID is not in it.
                    Return (True, guncellenecekMasaListesi)
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon kapatılırken bir hata oluştu: " & ex.Message)
                    Return (False, Nothing)
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Veritabanındaki tüm masaları bir DataTable olarak getirir.
    ''' Genellikle masa listesini veya düzenleyicide masaları çizmek için kullanılır.
    ''' </summary>
    Public Function MasalariGetir() As DataTable
        ' The table is returned even after an error, so callers get an empty DataTable, never
        ' Nothing. Durum here is the stored column, which can differ from what MasaDurumuHesapla
        ' computes, and BagliAnaMasaID is not selected.
        Dim masaTablosu As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT MasaID, MasaAdi, KonumX, KonumY, Durum FROM Masalar;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(masaTablosu)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masalar veritabanından okunurken bir hata oluştu: " & ex.Message)
        End Try
        Return masaTablosu
    End Function

    ''' <summary>
    ''' Belirli bir masanın tüm detaylarını bir DataRow olarak getirir.
    ''' Veritabanı sorgularını bu metodun içine alarak KPI'ları daha temiz tutar.
    ''' </summary>
    ''' <param name="masaId">Detayları istenen masanın ID'si.</param>
    ''' <returns>Masanın bilgilerini içeren bir DataRow veya bulunamazsa/hata olursa Nothing.</returns>
    Public Function MasaDetayGetir(masaId As Integer) As DataRow
        ' Returns the first matching row, or Nothing when no such table exists or an error occurs,
        ' with a message only in the error case. Unlike MasalariGetir, this query includes
        ' BagliAnaMasaID.
        Dim masaTablosu As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Sadece ihtiyaç duyduğumuz sütunları belirtmek daha iyi bir alışkanlıktır.
                ' Performans açısından SELECT * yerine SELECT sütun1, sütun2 kullanmak daha doğrudur.
                Dim sql As String = "SELECT MasaID, MasaAdi, KonumX, KonumY, Durum, BagliAnaMasaID FROM Masalar WHERE MasaID = @MasaID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaID", masaId)
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(masaTablosu)
                    End Using
                End Using
            End Using

            ' Sorgudan bir satır geri geldiyse, o satırı döndür. Aksi halde Nothing döndür.
            If masaTablosu.Rows.Count > 0 Then
                Return masaTablosu.Rows(0)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa detayı okunurken bir hata oluştu: " & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Inserts a table with the given name and position and returns its new ID. The ID comes from
    ''' last_insert_rowid(), run in the same command on the same connection, so it reflects this
    ''' insert. The result is -1 if no ID comes back or on error. Name uniqueness is not checked
    ''' here; MasaAdiVarMi does that.
    ''' </summary>
    Public Function MasaEkle(masaAdi As String, Optional x As Integer = 0, Optional y As Integer = 0) As Integer
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Varsayılan durum 'Boş' (0) olarak başlıyor.
                Dim sql As String = "INSERT INTO Masalar (MasaAdi, KonumX, KonumY) VALUES (@MasaAdi, @KonumX, @KonumY); SELECT last_insert_rowid();"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaAdi", masaAdi)
                    komut.Parameters.AddWithValue("@KonumX", x)
                    komut.Parameters.AddWithValue("@KonumY", y)
                    Dim yeniMasaId = komut.ExecuteScalar()
                    If yeniMasaId IsNot Nothing AndAlso Not IsDBNull(yeniMasaId) Then
                        Return Convert.ToInt32(yeniMasaId)
                    End If
                    Return -1 ' Hata durumunu bildirmek için
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yeni masa eklenirken bir hata oluştu: " & ex.Message)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Bir masanın ekrandaki konumunu (X, Y) günceller.
    ''' </summary>
    Public Function MasaKonumGuncelle(masaId As Integer, x As Integer, y As Integer) As Boolean
        ' Returns True when the row existed and was updated. An unknown ID gives False without a
        ' message.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "UPDATE Masalar SET KonumX = @KonumX, KonumY = @KonumY WHERE MasaID = @MasaID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@KonumX", x)
                    komut.Parameters.AddWithValue("@KonumY", y)
                    komut.Parameters.AddWithValue("@MasaID", masaId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa konumu güncellenirken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Bir masayı siler.
    ''' </summary>
    Public Function MasaSil(masaId As Integer) As Boolean
        ' Deletes only the table row. A foreign-key failure caused by linked bills or reservations
        ' is recognised by the text of the SQLite message and shown as a warning instead of an
        ' error; this relies on foreign keys being enforced on the connection. Tables linked to
        ' this one through BagliAnaMasaID are not updated here.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Sadece masayı siliyoruz. İlişkili kayıtlar için tasarımda ON DELETE CASCADE olmadığı için
                ' eğer aktif bir adisyonu varsa bu sorgu hata verecektir.
                Dim sql As String = "DELETE FROM Masalar WHERE MasaID = @MasaID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaID", masaId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As SQLiteException ' SQLite'a özel hata yakalamak daha kullanışlı
            ' The match is on message text, so any other wording falls through to the generic
            ' database-error branch.
            If ex.Message.Contains("FOREIGN KEY constraint failed") Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu masa, bir adisyona veya rezervasyona bağlı olduğu için silinemiyor. Lütfen önce ilgili işlemleri sonlandırın.")
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa silinirken bir veritabanı hatası oluştu: " & ex.Message)
            End If
            Return False
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa silinirken beklenmedik bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the same closing sequence as the overload above, but the payment method text comes
    ''' straight from the caller and no discount is applied, so ToplamTutar is the plain sum of
    ''' NORMAL lines. The two overloads repeat every step separately, so a change to how a bill is
    ''' closed has to be made in both.
    ''' </summary>
    Public Function AdisyonKapat(adisyonId As Integer, odemeYontemi As String) As (Basarili As Boolean, KapatilanMasalar As List(Of Integer))
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Toplam tutarı hesapla
                    Dim toplamTutar As Decimal = 0
                    Dim sqlTutar As String = "SELECT SUM(Tutar) FROM AdisyonDetaylari WHERE AdisyonID = @AdisyonID AND Durum = 'NORMAL';"
                    Using komutTutar As New SQLiteCommand(sqlTutar, baglanti, transaction)
                        komutTutar.Parameters.AddWithValue("@AdisyonID", adisyonId)
                        Dim sonuc = komutTutar.ExecuteScalar()
                        If sonuc IsNot Nothing AndAlso Not Convert.IsDBNull(sonuc) Then
                            toplamTutar = Convert.ToDecimal(sonuc)
                        End If
                    End Using

                    ' 2. Adisyon bilgisini ve masa ID'sini al
                    Dim masaId As Integer = -1
                    Dim sqlMasaId As String = "SELECT MasaID FROM Adisyonlar WHERE AdisyonID = @AdisyonID;"
                    Using komutMasaId As New SQLiteCommand(sqlMasaId, baglanti, transaction)
                        komutMasaId.Parameters.AddWithValue("@AdisyonID", adisyonId)
                        Dim sonuc = komutMasaId.ExecuteScalar()
                        If sonuc IsNot Nothing AndAlso Not Convert.IsDBNull(sonuc) Then
                            masaId = Convert.ToInt32(sonuc)
                        Else
                            ' Bu durum normalde olmamalı, bir güvenlik kontrolü
                            Throw New Exception("Kapatılacak adisyona ait masa bulunamadı.")
                        End If
                    End Using

                    ' 3. Adisyonu Güncelle
                    Dim sqlAdisyonGuncelle As String = "UPDATE Adisyonlar SET KapanisTarihi = @KapanisTarihi, ToplamTutar = @ToplamTutar, Durum = 'KAPALI', OdemeYontemi = @OdemeYontemi WHERE AdisyonID = @AdisyonID;"
                    Using komutAdisyon As New SQLiteCommand(sqlAdisyonGuncelle, baglanti, transaction)
                        komutAdisyon.Parameters.AddWithValue("@KapanisTarihi", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        ' With NORMAL lines of 45 and 30, the stored total is 75.
                        komutAdisyon.Parameters.AddWithValue("@ToplamTutar", toplamTutar)
                        ' The text is stored exactly as given, and GetCiroRaporu groups by this
                        ' exact text, so different spellings of one method become separate report
                        ' rows.
                        komutAdisyon.Parameters.AddWithValue("@OdemeYontemi", odemeYontemi)
                        komutAdisyon.Parameters.AddWithValue("@AdisyonID", adisyonId)
                        komutAdisyon.ExecuteNonQuery()
                    End Using

                    ' 4. Ana masaya bağlı OLAN TÜM rezervasyonları tamamla.
                    ' Bu rezervasyonun başka masalara bağlı olduğu bilgisine gerek yoktur.
                    Dim sqlDiğerRezervasyonlariKapat As String =
                    "UPDATE MasaRezervasyonlari SET Durum = 'TAMAMLANDI' " &
                    "WHERE MasaId = @MasaId " &
                      "AND Durum = 'AKTIF' " &
                      "AND datetime('now', 'localtime') < Bitis;"
                    ' As in the other overload, only reservations that have not yet ended are
                    ' completed, using the same end-time test that MasaDurumuHesapla applies.
                    Using komutDigerReza As New SQLiteCommand(sqlDiğerRezervasyonlariKapat, baglanti, transaction)
                        komutDigerReza.Parameters.AddWithValue("@MasaId", masaId)
                        komutDigerReza.ExecuteNonQuery()
                    End Using

                    ' 5. Ana masayı boşalt
                    Dim sqlMasaBosalt As String = "UPDATE Masalar SET Durum = 0 WHERE MasaID = @MasaID;"
                    Using komutMasa As New SQLiteCommand(sqlMasaBosalt, baglanti, transaction)
                        komutMasa.Parameters.AddWithValue("@MasaID", masaId)
                        komutMasa.ExecuteNonQuery()
                    End Using

                    ' 7. Kapatılan masayı ilişkilerden temizle VE son durum için sıfırla
                    ' Bu kod bloğu, diğer tüm bağlı masaları bulur, rezervasyonlarını kapatır ve
                    ' durumlarını "Boş" (0) olarak ayarlayarak bağlantı listesini temizler.

                    ' Güncellenecek masa ID'lerini tutmak için bir liste
                    Dim guncellenecekMasaListesi As New List(Of Integer)

                    ' Önce, bu masaya bağlı olan TÜM masaları bul
                    Dim sqlBagliMasalariBul As String = "SELECT MasaID FROM Masalar WHERE BagliAnaMasaID = @AnaMasaID;"
                    ' Read before the reset at the end of this method, which clears the links that
                    ' identify these tables.
                    Using komutBulBagli As New SQLiteCommand(sqlBagliMasalariBul, baglanti, transaction)
                        komutBulBagli.Parameters.AddWithValue("@AnaMasaID", masaId)
                        Using reader As SQLiteDataReader = komutBulBagli.ExecuteReader()
                            Do While reader.Read()
                                guncellenecekMasaListesi.Add(reader.GetInt32(0))
                            Loop
                        End Using
                    End Using

                    ' Ardından, bulunan bağlı masalardaki rezervasyonları kapat
                    If guncellenecekMasaListesi.Count > 0 Then
                        ' Numbered parameters @MasaId0, @MasaId1 and so on keep the IN list bound
                        ' as parameters instead of putting values into the SQL text.
                        Dim reservasyonParametreleri As New List(Of String)
                        Dim komutKapatBagliReza As New SQLiteCommand
                        komutKapatBagliReza.Connection = baglanti
                        komutKapatBagliReza.Transaction = transaction
                        For i As Integer = 0 To guncellenecekMasaListesi.Count - 1
                            Dim parametreAdi As String = "@MasaId" & i.ToString()
                            reservasyonParametreleri.Add(parametreAdi)
                            komutKapatBagliReza.Parameters.AddWithValue(parametreAdi, guncellenecekMasaListesi(i))
                        Next
                        Dim parametreString As String = String.Join(",", reservasyonParametreleri)
                        komutKapatBagliReza.CommandText = "UPDATE MasaRezervasyonlari SET Durum = 'TAMAMLANDI' " &
                                                  $"WHERE MasaId IN ({parametreString}) AND Durum = 'AKTIF' " &
                                                    "AND datetime('now', 'localtime') < Bitis;"
                        komutKapatBagliReza.ExecuteNonQuery()
                        komutKapatBagliReza.Dispose()
                    End If

                    ' Tüm bağlı masaların durumunu 0 (Boş) yap ve BagliAnaMasaID'yi NULL'la
                    Dim sqlBagliMasaSifirla As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = NULL WHERE BagliAnaMasaID = @AnaMasaID;"
                    ' Same set of tables as collected above, since the transaction keeps them
                    ' unchanged in between.
                    Using komutSifirla As New SQLiteCommand(sqlBagliMasaSifirla, baglanti, transaction)
                        komutSifirla.Parameters.AddWithValue("@Durum", 0) ' Boş durumu ve bağlantı NULL yapılıyor
                        komutSifirla.Parameters.AddWithValue("@AnaMasaID", masaId)
                        komutSifirla.ExecuteNonQuery()
                    End Using

                    ' Tüm işlemler başarılıysa, transaction'ı onayla
                    transaction.Commit()

                    Return (True, guncellenecekMasaListesi)
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Hızlı adisyon kapatma sırasında bir hata oluştu: " & ex.Message)
                    Return (False, Nothing)
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Belirli bir adisyonun o anki toplam tutarını hesaplar.
    ''' </summary>
    Public Function GetAdisyonAktifTutar(adisyonId As Integer) As Decimal
        ' Sums Tutar over the bill's NORMAL lines on a fresh connection, outside any transaction.
        ' It returns 0 for a bill with no NORMAL lines, an unknown ID, or an error, so the value
        ' alone cannot tell these apart. It uses the same query that both AdisyonKapat overloads
        ' start from before any discount.
        Dim toplamTutar As Decimal = 0D
        Dim sqlTutar As String = "SELECT SUM(Tutar) FROM AdisyonDetaylari WHERE AdisyonID = @AdisyonID AND Durum = 'NORMAL';"

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komutTutar As New SQLiteCommand(sqlTutar, baglanti)
                    komutTutar.Parameters.AddWithValue("@AdisyonID", adisyonId)
                    Dim sonuc = komutTutar.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso Not Convert.IsDBNull(sonuc) Then
                        toplamTutar = Convert.ToDecimal(sonuc)
                    End If
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon tutarı hesaplanırken bir hata oluştu: " & ex.Message)
            Return 0D ' Hata durumunda sıfır döndür
        End Try

        Return toplamTutar
    End Function

    ''' <summary>
    ''' Bir adisyonda belirli bir urunun olup olmadığını kontrol eder.
    ''' </summary>
    ''' <returns>Varsa (DetayID, Adet) döndürür, yoksa veya hata olursa Nothing döndürür.</returns>
    Public Function AdisyondaUrunVarMi(adisyonId As Integer, urunId As Integer) As (DetayID As Integer, Adet As Integer)?
        ' Looks for a NORMAL line of this product on the bill and returns its DetayID and Adet;
        ' İKRAM or İPTAL lines of the same product are not found. LIMIT 1 without ORDER BY means
        ' that with several matching lines, any one of them may come back. Nothing means none was
        ' found or an error occurred; only the message shows which.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT DetayID, Adet FROM AdisyonDetaylari WHERE AdisyonID = @AdisyonID AND UrunID = @UrunID AND Durum = 'NORMAL' LIMIT 1;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@AdisyonID", adisyonId)
                    komut.Parameters.AddWithValue("@UrunID", urunId)
                    Using reader As SQLiteDataReader = komut.ExecuteReader()
                        If reader.Read() Then
                            Return (reader.GetInt32(0), reader.GetInt32(1))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon ürün kontrolü sırasında hata: " & ex.Message)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Opens a new 'AÇIK' bill for the table and inserts its first line in one transaction,
    ''' returning the bill ID or -1. Unlike YeniAdisyonOlustur, it leaves the stored Masalar.Durum
    ''' and the table's reservations unchanged. MasaDurumuHesapla still reports the table as
    ''' occupied because it looks at open bills.
    ''' </summary>
    Public Function YeniAdisyonaIlkUrunEkle(masaId As Integer, urunId As Integer, adet As Integer, birimFiyat As Decimal, Optional satirNot As String = "") As Integer
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Yeni bir adisyon oluştur ve ID'sini al
                    Dim yeniAdisyonId As Long
                    Dim sqlAdisyon As String = "INSERT INTO Adisyonlar (MasaID, AcilisTarihi, Durum) VALUES (@MasaID, @AcilisTarihi, 'AÇIK');"
                    Using komutAdisyon As New SQLiteCommand(sqlAdisyon, baglanti, transaction)
                        komutAdisyon.Parameters.AddWithValue("@MasaID", masaId)
                        komutAdisyon.Parameters.AddWithValue("@AcilisTarihi", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        komutAdisyon.ExecuteNonQuery()
                    End Using

                    ' El ile ID alma
                    Using komutId As New SQLiteCommand("SELECT last_insert_rowid();", baglanti, transaction)
                        ' last_insert_rowid() is tracked per connection, so it must run on this
                        ' same connection, right after the bill insert and before the line insert,
                        ' to return the bill's ID.
                        yeniAdisyonId = Convert.ToInt64(komutId.ExecuteScalar())
                    End Using

                    ' 2. Adisyon Detayını (yani ilk ürünü) ekle
                    Dim sqlDetay As String = "INSERT INTO AdisyonDetaylari (AdisyonID, UrunID, Adet, BirimFiyat, Tutar, [Not]) VALUES (@AdisyonID, @UrunID, @Adet, @BirimFiyat, @Tutar, @Not);"
                    Using komutDetay As New SQLiteCommand(sqlDetay, baglanti, transaction)
                        komutDetay.Parameters.AddWithValue("@AdisyonID", yeniAdisyonId)
                        komutDetay.Parameters.AddWithValue("@UrunID", urunId)
                        komutDetay.Parameters.AddWithValue("@Adet", adet)
                        komutDetay.Parameters.AddWithValue("@BirimFiyat", birimFiyat)
                        ' Tutar is stored precomputed, so 3 at 12.50 gives 37.50. Later changes to
                        ' quantity or status go through AdisyonKalemAdetGuncelle or
                        ' AdisyonKalemDurumGuncelle, which recompute it.
                        komutDetay.Parameters.AddWithValue("@Tutar", adet * birimFiyat)
                        komutDetay.Parameters.AddWithValue("@Not", satirNot)
                        komutDetay.ExecuteNonQuery()
                    End Using

                    ' 3. Tüm işlemler başarılıysa, onayla ve yeni ID'yi döndür
                    transaction.Commit()
                    Return CInt(yeniAdisyonId)
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyona ilk ürün eklenirken bir hata oluştu: " & ex.Message)
                    Return -1
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Belirli bir masaya ait aktif, açık bir adisyon olup olmadığını kontrol eder.
    ''' </summary>
    ''' <param name="masaId">Kontrol edilecek masanın ID'si.</param>
    ''' <returns>Aktif bir adisyon varsa AdisyonID'sini, yoksa -1 döndürür.</returns>
    Public Function AktifAdisyonGetir(masaId As Integer) As Integer
        ' Returns the ID of an 'AÇIK' bill for the table, or -1 when none exists or on error. If a
        ' table has more than one open bill, LIMIT 1 without ordering returns any one of them.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Aktif bir adisyonun ID'sini sorgula
                Dim sql As String = "SELECT AdisyonID FROM Adisyonlar WHERE MasaID = @MasaID AND Durum = 'AÇIK' LIMIT 1;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaID", masaId)
                    ' ExecuteScalar sonucu kontrol et
                    Dim sonuc = komut.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        ' Sonuç varsa, bir adisyon ID'sidir.
                        Return Convert.ToInt32(sonuc)
                    Else
                        ' Aktif adisyon yoksa -1 döndür.
                        Return -1
                    End If
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aktif adisyon aranırken bir hata oluştu: " & ex.Message)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Opens a new 'AÇIK' bill for the table, marks the table occupied (1), and completes its
    ''' active reservations whose end time is still ahead, all in one transaction. The new ID comes
    ''' from last_insert_rowid() in the same command as the insert. MasaGrubuOlustur relies on this
    ''' method's -1 to abort before linking tables.
    ''' </summary>
    Public Function YeniAdisyonOlustur(masaId As Integer) As Integer
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Yeni bir adisyon oluştur
                    Dim sqlAdisyon As String = "INSERT INTO Adisyonlar (MasaID, AcilisTarihi, Durum) VALUES (@MasaID, @AcilisTarihi, 'AÇIK'); SELECT last_insert_rowid();"
                    Dim yeniAdisyonId As Long

                    Using komutAdisyon As New SQLiteCommand(sqlAdisyon, baglanti, transaction)
                        komutAdisyon.Parameters.AddWithValue("@MasaID", masaId)
                        komutAdisyon.Parameters.AddWithValue("@AcilisTarihi", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        yeniAdisyonId = Convert.ToInt64(komutAdisyon.ExecuteScalar())
                    End Using

                    ' 2. Masanın durumunu 'Dolu' olarak güncelle
                    Dim sqlMasa As String = "UPDATE Masalar SET Durum = @Durum WHERE MasaID = @MasaID;"
                    Using komutMasa As New SQLiteCommand(sqlMasa, baglanti, transaction)
                        komutMasa.Parameters.AddWithValue("@Durum", 1) ' Dolu
                        komutMasa.Parameters.AddWithValue("@MasaID", masaId)
                        komutMasa.ExecuteNonQuery()
                    End Using

                    ' ---- 3. ADIM: İLGİLİ REZERVASYONU TAMAMLA ----
                    ' Eğer bu masanın aktif bir rezervasyonu varsa, onu "TAMAMLANDI" olarak işaretle.
                    ' Bu koşul, sadece bitiş zamanı henüz geçmemiş rezervasyonlar için geçerlidir.
                    Dim sqlRezervasyon As String = "UPDATE MasaRezervasyonlari SET Durum = 'TAMAMLANDI' WHERE MasaId = @MasaId AND Durum = 'AKTIF' AND datetime('now', 'localtime') < Bitis;"
                    ' Uses the same end-time rule as MasaDurumuHesapla, so once this commits the
                    ' table no longer reports as reserved. A reservation that starts tomorrow but
                    ' has not ended is also completed by this rule.
                    Using komutReza As New SQLiteCommand(sqlRezervasyon, baglanti, transaction)
                        komutReza.Parameters.AddWithValue("@MasaId", masaId)
                        komutReza.ExecuteNonQuery()
                    End Using


                    ' Her şey yolunda gittiyse transaction'ı onayla
                    transaction.Commit()

                    ' The ID is checked after Commit, so a non-positive ID leaves the bill and the
                    ' table change saved even though -1 is returned.
                    If yeniAdisyonId > 0 Then
                        Return CInt(yeniAdisyonId) ' Yeni oluşturulan adisyonun ID'sini döndür
                    Else
                        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yeni adisyon oluşturuldu ancak ID'si alınamadı.")
                        Return -1
                    End If
                Catch ex As Exception
                    ' Hata durumunda tüm işlemleri geri al
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yeni adisyon oluşturulurken bir hata oluştu: " & ex.Message)
                    Return -1 ' Hata durumunda -1 döndür
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Writes the new name as given, without trimming or checking for duplicates.
    ''' MasaAdiVarMi(yeniAd, masaId) performs the case-insensitive check with this table excluded.
    ''' Returns True only if the table existed.
    ''' </summary>
    Public Function MasaAdiGuncelle(masaId As Integer, yeniAd As String) As Boolean
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "UPDATE Masalar SET MasaAdi = @YeniAd WHERE MasaID = @MasaID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@YeniAd", yeniAd)
                    komut.Parameters.AddWithValue("@MasaID", masaId)
                    ' Etkilenen satır sayısını kontrol et. 0'dan büyükse güncelleme başarılıdır.
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa adı güncellenirken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Bir adisyon detayı (kalem) veritabanından tamamen silinir.
    ''' </summary>
    Public Function AdisyonKalemSil(detayId As Integer) As Boolean
        ' Removes the line row outright, unlike AdisyonKalemDurumGuncelle, which keeps it with
        ' Tutar 0. No bill total needs adjusting here, because ToplamTutar is only written when a
        ' bill is closed or merged.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "DELETE FROM AdisyonDetaylari WHERE DetayID = @DetayID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@DetayID", detayId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon kalemi silinirken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Bir adisyon kalemini veritabanından silmek yerine durumunu "İptal" veya "İkram" olarak günceller.
    ''' </summary>
    Public Function AdisyonKalemDurumGuncelle(detayId As Integer, yeniDurum As String) As Boolean
        ' Changes a line's Durum and recomputes its Tutar from the stored Adet and BirimFiyat in
        ' one transaction. 'İKRAM' or 'İPTAL' gives 0, and any other status gives Adet ×
        ' BirimFiyat, so switching back to NORMAL restores the amount, for example 2 × 15 = 30.
        ' yeniDurum is stored exactly as passed, while totals elsewhere match only 'NORMAL', so a
        ' line meant to count must be set to that exact text.
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' Önce kalemin adetini ve birim fiyatını al
                    Dim adet As Integer = 0
                    Dim birimFiyat As Decimal = 0
                    Dim sqlOku As String = "SELECT Adet, BirimFiyat FROM AdisyonDetaylari WHERE DetayID = @DetayID;"
                    Using komutOku As New SQLiteCommand(sqlOku, baglanti, transaction)
                        komutOku.Parameters.AddWithValue("@DetayID", detayId)
                        Using okuyucu As SQLiteDataReader = komutOku.ExecuteReader()
                            If okuyucu.Read() Then
                                adet = okuyucu.GetInt32(0)
                                birimFiyat = okuyucu.GetDecimal(1)
                            Else
                                ' Durumu güncellenecek ürün bulunamadı.
                                ' Bu duruma normalde ulaşılmaması lazım ama güvenlik kontrolü.
                                transaction.Rollback()
                                ' The transaction was rolled back just above and the method
                                ' returns here, so the Catch is not reached and no second rollback
                                ' runs.
                                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Durumu güncellenecek ürün kalemi bulunamadı.")
                                Return False
                            End If
                        End Using
                    End Using

                    ' İkram veya İptal edilen ürünün tutarı 0 olmalı.
                    Dim yeniTutar As Decimal
                    ' Only the comparison uses the uppercased text; the value written to Durum
                    ' below is the original yeniDurum.
                    If yeniDurum.ToUpper() = "İKRAM" OrElse yeniDurum.ToUpper() = "İPTAL" Then
                        yeniTutar = 0
                    Else
                        ' Adet and BirimFiyat come from the row read in this transaction, so the
                        ' amount follows the stored quantity, not any value the caller holds.
                        yeniTutar = adet * birimFiyat ' Yeni tutarı hesapla
                    End If

                    ' Durumu ve tutarı güncelle
                    Dim sql As String = "UPDATE AdisyonDetaylari SET Durum = @YeniDurum, Tutar = @YeniTutar WHERE DetayID = @DetayID;"
                    Dim etkilenenSatir As Integer = 0
                    Using komut As New SQLiteCommand(sql, baglanti, transaction)
                        komut.Parameters.AddWithValue("@YeniDurum", yeniDurum)
                        komut.Parameters.AddWithValue("@YeniTutar", yeniTutar)
                        komut.Parameters.AddWithValue("@DetayID", detayId)
                        etkilenenSatir = komut.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return etkilenenSatir > 0
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon kalem durumu güncellenirken bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Bir adisyon kaleminin adedini ve tutarını, mevcut durumunu koruyarak günceller.
    ''' </summary>
    Public Function AdisyonKalemAdetGuncelle(detayId As Integer, yeniAdet As Integer) As Boolean
        ' Sets a line's Adet and recomputes Tutar from the stored BirimFiyat, keeping its Durum
        ' unchanged. A line read as İKRAM or İPTAL after uppercasing stays at 0; any other gets
        ' yeniAdet × BirimFiyat, for example 4 × 7.50 = 30.00. yeniAdet is not range-checked, so 0
        ' keeps the row with Tutar 0; removing a line goes through AdisyonKalemSil.
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' Önce kalemin birim fiyatını ve mevcut durumunu al
                    Dim birimFiyat As Decimal = 0D
                    Dim mevcutDurum As String = "NORMAL" ' Varsayılan olarak normal kabul et
                    Dim sqlOku As String = "SELECT BirimFiyat, Durum FROM AdisyonDetaylari WHERE DetayID = @DetayID;"
                    Using komutOku As New SQLiteCommand(sqlOku, baglanti, transaction)
                        komutOku.Parameters.AddWithValue("@DetayID", detayId)
                        Using okuyucu As SQLiteDataReader = komutOku.ExecuteReader()
                            If okuyucu.Read() Then
                                birimFiyat = okuyucu.GetDecimal(0)
                                ' A NULL Durum makes GetString throw. That goes to the Catch,
                                ' which rolls back and returns False.
                                mevcutDurum = okuyucu.GetString(1).ToUpper() ' Durumu büyük harfe çevir
                            Else
                                ' Güncellenecek ürün bulunamadı.
                                transaction.Rollback()
                                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Adet bilgisi güncellenecek ürün kalemi bulunamadı.")
                                Return False
                            End If
                        End Using
                    End Using

                    ' Yeni tutarı DURUMA göre hesapla
                    Dim yeniTutar As Decimal
                    ' The read value is uppercased, so it matches whatever case the status was
                    ' stored in by AdisyonKalemDurumGuncelle.
                    If mevcutDurum = "İKRAM" OrElse mevcutDurum = "İPTAL" Then
                        ' İkram veya İptal edilmişse tutar 0 olmalı
                        yeniTutar = 0
                    Else
                        ' NORMAL ise yeni tutarı hesapla
                        yeniTutar = yeniAdet * birimFiyat
                    End If

                    ' Adedi ve tutarı güncelle (Durum bilgisini DEĞİŞTİRMİYORUZ)
                    Dim sql As String = "UPDATE AdisyonDetaylari SET Adet = @YeniAdet, Tutar = @YeniTutar WHERE DetayID = @DetayID;"
                    Dim etkilenenSatir As Integer = 0
                    Using komut As New SQLiteCommand(sql, baglanti, transaction)
                        komut.Parameters.AddWithValue("@YeniAdet", yeniAdet)
                        komut.Parameters.AddWithValue("@YeniTutar", yeniTutar) ' Hesaplanan yeni tutar
                        komut.Parameters.AddWithValue("@DetayID", detayId)
                        etkilenenSatir = komut.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return etkilenenSatir > 0
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon kalemi güncellenirken bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Bir adisyonun kalemlerini ve baslıktaki ana bilgileri getirir.
    ''' </summary>
    Public Function AdisyonDetayGetir(adisyonId As Integer) As DataSet
        ' Returns a DataSet named 'AdisyonVerisi' with two tables: 'Adisyon' holds the bill header
        ' and table name, and 'Detaylar' holds every line regardless of status, exposed as
        ' KalemDurum. Both queries use INNER JOIN, so a bill whose table row is gone gives an
        ' empty header, and lines whose product is missing from Urunler are left out. After an
        ' error the DataSet is still returned, holding only the tables filled before the failure.
        Dim sonuc As New DataSet("AdisyonVerisi")

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()

                ' 1. Ana Adisyon Bilgilerini Getir (Adisyon ve Masa)
                Dim sqlAdisyon As String = "SELECT A.AdisyonID, A.MasaID, A.AcilisTarihi, A.ToplamTutar, A.Durum, M.MasaAdi " &
                                       "FROM Adisyonlar A " &
                                       "INNER JOIN Masalar M ON A.MasaID = M.MasaID " &
                                       "WHERE A.AdisyonID = @AdisyonID;"
                Using adapterAdisyon As New SQLiteDataAdapter(sqlAdisyon, baglanti)
                    adapterAdisyon.SelectCommand.Parameters.AddWithValue("@AdisyonID", adisyonId)
                    Dim tabloAdisyon As New DataTable("Adisyon")
                    adapterAdisyon.Fill(tabloAdisyon)
                    sonuc.Tables.Add(tabloAdisyon)
                End Using

                ' 2. Adisyon Kalemlerini Getir (Ürünler, Adetler, Fiyatlar, Not)
                Dim sqlDetaylar As String = "SELECT AD.DetayID, AD.UrunID, U.UrunAdi, AD.Adet, AD.BirimFiyat, AD.Tutar, AD.[Not], AD.Durum AS KalemDurum " &
                                        "FROM AdisyonDetaylari AD " &
                                        "INNER JOIN Urunler U ON AD.UrunID = U.UrunId " &
                                        "WHERE AD.AdisyonID = @AdisyonID;"
                Using adapterDetaylar As New SQLiteDataAdapter(sqlDetaylar, baglanti)
                    adapterDetaylar.SelectCommand.Parameters.AddWithValue("@AdisyonID", adisyonId)
                    Dim tabloDetaylar As New DataTable("Detaylar")
                    adapterDetaylar.Fill(tabloDetaylar)
                    sonuc.Tables.Add(tabloDetaylar)
                End Using

            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon detayları getirilirken bir hata oluştu: " & ex.Message)
        End Try

        Return sonuc
    End Function
    ''' <summary>
    ''' Belirli bir adisyona sadece ürün ekler. (Mevcut kalem kontrolü yapmaz)
    ''' </summary>
    Public Function AdisyonaUrunEkle(adisyonId As Integer, urunId As Integer, adet As Integer, birimFiyat As Decimal, Optional satirNot As String = "") As Boolean
        ' Inserts one line with Tutar = adet × birimFiyat, for example 2 × 9.50 = 19.00, on its
        ' own connection and without a transaction. It does not merge with an existing line of the
        ' same product; AdisyondaUrunVarMi finds such a line. Returns True when the row was
        ' inserted.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "INSERT INTO AdisyonDetaylari (AdisyonID, UrunID, Adet, BirimFiyat, Tutar, [Not]) VALUES (@AdisyonID, @UrunID, @Adet, @BirimFiyat, @Tutar, @Not);"
                Using komutEkle As New SQLiteCommand(sql, baglanti)
                    Dim toplamTutar As Decimal = adet * birimFiyat
                    komutEkle.Parameters.AddWithValue("@AdisyonID", adisyonId)
                    komutEkle.Parameters.AddWithValue("@UrunID", urunId)
                    komutEkle.Parameters.AddWithValue("@Adet", adet)
                    komutEkle.Parameters.AddWithValue("@BirimFiyat", birimFiyat)
                    komutEkle.Parameters.AddWithValue("@Tutar", toplamTutar)
                    komutEkle.Parameters.AddWithValue("@Not", satirNot)
                    Return komutEkle.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyona ürün eklenirken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reserves several tables for the same guest in one transaction. Each table gets its own AKTIF
    ''' reservation row with identical details. The first ID in the list becomes the main table with
    ''' Durum 2 and no link, and the rest get Durum 3 with BagliAnaMasaID pointing at it. For [4, 5,
    ''' 6], three reservations are written, table 4 is marked reserved, and tables 5 and 6 are
    ''' linked to 4.
    ''' </summary>
    Public Function MasaGrubuRezerveEt(masaIdListesi As List(Of Integer),
                                       adSoyad As String,
                                       telefon As String,
                                       baslangic As DateTime,
                                       bitis As DateTime,
                                       kisiSayisi As Integer,
                                       Optional notStr As String = "") As Boolean
        ' Güvenlik kontrolü: Liste boşsa işlemi başlatma
        If masaIdListesi Is Nothing OrElse masaIdListesi.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Rezervasyon için en az bir masa seçilmelidir.")
            Return False
        End If

        ' Listedeki ilk masayı "ana masa" olarak kabul ediyoruz.
        ' Diğer masalar bu masaya bağlanacak.
        Dim anaMasaId As Integer = masaIdListesi(0)

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' Both times are formatted once, before the loop, in the same text layout the
                    ' status queries compare against.
                    Dim baslangicTarihiStr As String = baslangic.ToString("yyyy-MM-dd HH:mm:ss")
                    Dim bitisTarihiStr As String = bitis.ToString("yyyy-MM-dd HH:mm:ss")

                    ' Listedeki her masa için döngüye gir
                    For Each masaId In masaIdListesi

                        ' 1. ADIM: Her masa için ayrı bir rezervasyon kaydı oluştur.
                        Dim sqlRezerve As String = "INSERT INTO MasaRezervasyonlari (MasaId, AdSoyad, Telefon, Baslangic, Bitis, KisiSayisi, [Not], Durum) VALUES (@MasaId, @AdSoyad, @Telefon, @Baslangic, @Bitis, @KisiSayisi, @Not, 'AKTIF');"
                        Using komutRezerve As New SQLiteCommand(sqlRezerve, baglanti, transaction)
                            komutRezerve.Parameters.AddWithValue("@MasaId", masaId)
                            komutRezerve.Parameters.AddWithValue("@AdSoyad", adSoyad)
                            komutRezerve.Parameters.AddWithValue("@Telefon", telefon)
                            komutRezerve.Parameters.AddWithValue("@Baslangic", baslangicTarihiStr)
                            komutRezerve.Parameters.AddWithValue("@Bitis", bitisTarihiStr)
                            komutRezerve.Parameters.AddWithValue("@KisiSayisi", kisiSayisi)
                            komutRezerve.Parameters.AddWithValue("@Not", notStr)
                            komutRezerve.ExecuteNonQuery()
                        End Using

                        ' 2. ADIM: Masanın durumunu ve bağlantısını ayarla.
                        If masaId = anaMasaId Then
                            ' Bu ANA masa. Durumu "Rezerveli" (2) yap ve BagliAnaMasaID'sini boşalt.
                            Dim sqlMasaUpdate As String = "UPDATE Masalar SET Durum = 2, BagliAnaMasaID = NULL WHERE MasaID = @MasaID;"
                            Using komutMasaUpdate As New SQLiteCommand(sqlMasaUpdate, baglanti, transaction)
                                komutMasaUpdate.Parameters.AddWithValue("@MasaID", masaId)
                                komutMasaUpdate.ExecuteNonQuery()
                            End Using
                        Else
                            ' Bu BAĞLI bir masa. Durumunu "Diğer Masa" (3) yap ve BagliAnaMasaID'sini ayarla.
                            Dim sqlBagliMasaUpdate As String = "UPDATE Masalar SET Durum = 3, BagliAnaMasaID = @AnaMasaID WHERE MasaID = @MasaID;"
                            Using komutBagliMasaUpdate As New SQLiteCommand(sqlBagliMasaUpdate, baglanti, transaction)
                                komutBagliMasaUpdate.Parameters.AddWithValue("@MasaID", masaId)
                                komutBagliMasaUpdate.Parameters.AddWithValue("@AnaMasaID", anaMasaId)
                                komutBagliMasaUpdate.ExecuteNonQuery()
                            End Using
                        End If
                    Next

                    ' Commit runs only after every listed table is processed, so a failure on the
                    ' third table also undoes the first two.
                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Grup rezervasyonu sırasında hata: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Mevcut bir rezervasyonu kaynak masadan hedef masaya taşır.
    ''' Adisyonlarla ilgilenmez, sadece rezervasyonu ve masa durumlarını taşır.
    ''' </summary>
    Public Function RezervasyonTasi(rezervasyonId As Integer, kaynakMasaId As Integer, hedefMasaId As Integer) As Boolean
        ' Moves one reservation to another table in one transaction. The reservation's MasaId
        ' changes, the source table is set empty and unlinked, the target is marked reserved (2),
        ' and tables linked to the source are re-pointed at the target. The source gets Durum 0
        ' even if it still has other reservations or an open bill; MasaDurumuHesapla would still
        ' compute its state from those rows.
        If kaynakMasaId <= 0 OrElse hedefMasaId <= 0 OrElse rezervasyonId <= 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Taşıma işlemi için geçersiz masa veya rezervasyon bilgisi.")
            Return False
        End If

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Adım: Rezervasyonun masa ID'sini hedef masa ile güncelle
                    Dim sqlRezervasyonGuncelle As String = "UPDATE MasaRezervasyonlari SET MasaId = @HedefMasaID WHERE MasaRezId = @RezervasyonID;"
                    ' The reservation is found by MasaRezId alone. kaynakMasaId is used only for
                    ' the table updates, so the caller must pass the table the reservation was on.
                    Using komutRez As New SQLiteCommand(sqlRezervasyonGuncelle, baglanti, transaction)
                        komutRez.Parameters.AddWithValue("@HedefMasaID", hedefMasaId)
                        komutRez.Parameters.AddWithValue("@RezervasyonID", rezervasyonId)
                        komutRez.ExecuteNonQuery()
                    End Using

                    ' 2. Adım: Kaynak masayı boşa çıkar (artık rezervasyonu yok)
                    Dim sqlKaynakMasa As String = "UPDATE Masalar SET Durum = @Durum, BagliAnaMasaID = NULL WHERE MasaID = @MasaID;"
                    Using komutKaynak As New SQLiteCommand(sqlKaynakMasa, baglanti, transaction)
                        komutKaynak.Parameters.AddWithValue("@Durum", 0) ' Boş
                        komutKaynak.Parameters.AddWithValue("@MasaID", kaynakMasaId)
                        komutKaynak.ExecuteNonQuery()
                    End Using

                    ' 3. Adım: Hedef masayı "Rezerveli" olarak işaretle
                    ' Bu, boş bir masaya rezervasyon taşındığında kullanılacak mantıktır.
                    Dim sqlHedefMasa As String = "UPDATE Masalar SET Durum = @Durum WHERE MasaID = @MasaID;"
                    Using komutHedef As New SQLiteCommand(sqlHedefMasa, baglanti, transaction)
                        komutHedef.Parameters.AddWithValue("@Durum", 2) ' 2: Rezerveli
                        komutHedef.Parameters.AddWithValue("@MasaID", hedefMasaId)
                        komutHedef.ExecuteNonQuery()
                    End Using

                    ' 4. Adım: Kaynak masaya bağlı diğer masaları hedef masaya taşır.
                    Dim sqlBagliMasalariTasi As String = "UPDATE Masalar SET BagliAnaMasaID = @HedefMasaID WHERE BagliAnaMasaID = @KaynakMasaID"
                    Using komutBagliTasi As New SQLiteCommand(sqlBagliMasalariTasi, baglanti, transaction)
                        komutBagliTasi.Parameters.AddWithValue("@HedefMasaID", hedefMasaId)
                        komutBagliTasi.Parameters.AddWithValue("@KaynakMasaID", kaynakMasaId)
                        komutBagliTasi.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon taşıma işlemi sırasında bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Marks the reservation 'IPTAL' (plain I) and leaves the table's stored Durum as it is.
    ''' MasaDurumuHesapla stops counting the reservation because it only looks at 'AKTIF' rows.
    ''' Returns True only if the reservation existed.
    ''' </summary>
    Public Function MasaRezervasyonIptal(rezervasyonId As Integer) As Boolean
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "UPDATE MasaRezervasyonlari SET Durum = 'IPTAL' WHERE MasaRezId = @MasaRezId;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaRezId", rezervasyonId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon iptal edilirken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns every column of one reservation by MasaRezId, or Nothing when it is absent or on
    ''' error.
    ''' </summary>
    Public Function RezervasyonDetayGetir(rezervasyonId As Integer) As DataRow
        Dim tablo As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT * FROM MasaRezervasyonlari WHERE MasaRezId = @MasaRezId;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaRezId", rezervasyonId)
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(tablo)
                    End Using
                End Using
            End Using
            If tablo.Rows.Count > 0 Then Return tablo.Rows(0)
            Return Nothing
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon detayı getirilirken bir hata oluştu: " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Mevcut bir masa rezervasyon bilgisini günceller.
    ''' </summary>
    Public Function MasaRezervasyonGuncelle(rezervasyonId As Integer, adSoyad As String, telefon As String, baslangic As DateTime, bitis As DateTime, kisiSayisi As Integer, notStr As String) As Boolean
        ' Rewrites the guest details and time window of one reservation; its MasaId and Durum are
        ' kept and no table status changes. Because MasaDurumuHesapla reads Bitis on every call, a
        ' new end time takes effect there at once.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "UPDATE MasaRezervasyonlari SET AdSoyad = @AdSoyad, Telefon = @Telefon, Baslangic = @Baslangic, Bitis = @Bitis, KisiSayisi = @KisiSayisi, [Not] = @Not WHERE MasaRezId = @MasaRezId;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@AdSoyad", adSoyad)
                    komut.Parameters.AddWithValue("@Telefon", telefon)
                    komut.Parameters.AddWithValue("@Baslangic", baslangic.ToString("yyyy-MM-dd HH:mm:ss"))
                    komut.Parameters.AddWithValue("@Bitis", bitis.ToString("yyyy-MM-dd HH:mm:ss"))
                    komut.Parameters.AddWithValue("@KisiSayisi", kisiSayisi)
                    komut.Parameters.AddWithValue("@Not", notStr)
                    komut.Parameters.AddWithValue("@MasaRezId", rezervasyonId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Rezervasyon güncellenirken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Creates one AKTIF reservation with a head count and marks the table reserved (2) in one
    ''' transaction. It differs from the overload below by kisiSayisi and by writing Durum
    ''' explicitly. A call whose sixth argument is an Integer binds here, and a String binds to the
    ''' other overload.
    ''' </summary>
    Public Function MasaRezerveEt(masaId As Integer,
                                  adSoyad As String,
                                  telefon As String,
                                  baslangic As DateTime,
                                  bitis As DateTime,
                                  kisiSayisi As Integer,
                                  Optional notStr As String = "") As Boolean

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. ADIM: Rezervasyon kaydını Durum sütunuyla oluştur.
                    ' Yeni bir rezervasyon oluştururken durum varsayılan olarak 'AKTIF' olacaktır.
                    Dim sqlRezerve As String = "INSERT INTO MasaRezervasyonlari (MasaId, AdSoyad, Telefon, Baslangic, Bitis, KisiSayisi, [Not], Durum) VALUES (@MasaId, @AdSoyad, @Telefon, @Baslangic, @Bitis, @KisiSayisi, @Not, 'AKTIF');"
                    Using komutRezerve As New SQLiteCommand(sqlRezerve, baglanti, transaction)
                        komutRezerve.Parameters.AddWithValue("@MasaId", masaId)
                        komutRezerve.Parameters.AddWithValue("@AdSoyad", adSoyad)
                        komutRezerve.Parameters.AddWithValue("@Telefon", telefon)
                        komutRezerve.Parameters.AddWithValue("@Baslangic", baslangic.ToString("yyyy-MM-dd HH:mm:ss"))
                        komutRezerve.Parameters.AddWithValue("@Bitis", bitis.ToString("yyyy-MM-dd HH:mm:ss"))
                        komutRezerve.Parameters.AddWithValue("@KisiSayisi", kisiSayisi)
                        komutRezerve.Parameters.AddWithValue("@Not", notStr)
                        komutRezerve.ExecuteNonQuery()
                    End Using

                    ' 2. Masanın durumunu "Rezerveli" (2) olarak güncelle.
                    Dim sqlMasa As String = "UPDATE Masalar SET Durum = 2 WHERE MasaID = @MasaID;"
                    Using komutMasa As New SQLiteCommand(sqlMasa, baglanti, transaction)
                        komutMasa.Parameters.AddWithValue("@MasaID", masaId)
                        komutMasa.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa rezerve edilirken bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Writes neither KisiSayisi nor Durum, so both take the table's column values for an insert
    ''' that omits them. The reservation queries in this class only see rows whose Durum is 'AKTIF'.
    ''' </summary>
    Public Function MasaRezerveEt(masaId As Integer,
                                  adSoyad As String,
                                  telefon As String,
                                  baslangic As DateTime,
                                  bitis As DateTime,
                                  Optional notStr As String = "") As Boolean
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. ADIM: Rezervasyon kaydını oluştur.
                    Dim sqlRezerve As String = "INSERT INTO MasaRezervasyonlari (MasaId, AdSoyad, Telefon, Baslangic, Bitis, [Not]) VALUES (@MasaId, @AdSoyad, @Telefon, @Baslangic, @Bitis, @Not);"
                    Using komutRezerve As New SQLiteCommand(sqlRezerve, baglanti, transaction)
                        komutRezerve.Parameters.AddWithValue("@MasaId", masaId)
                        komutRezerve.Parameters.AddWithValue("@AdSoyad", adSoyad)
                        komutRezerve.Parameters.AddWithValue("@Telefon", telefon)
                        komutRezerve.Parameters.AddWithValue("@Baslangic", baslangic.ToString("yyyy-MM-dd HH:mm:ss"))
                        komutRezerve.Parameters.AddWithValue("@Bitis", bitis.ToString("yyyy-MM-dd HH:mm:ss"))
                        komutRezerve.Parameters.AddWithValue("@Not", notStr)
                        komutRezerve.ExecuteNonQuery()
                    End Using

                    ' 2. Bu sorgu masayı 'REZERVELİ' yapıyor.
                    ' Bu, çizim önceliği kurallarımıza göre önemlidir.
                    Dim sqlMasa As String = "UPDATE Masalar SET Durum = 2 WHERE MasaID = @MasaID;"
                    Using komutMasa As New SQLiteCommand(sqlMasa, baglanti, transaction)
                        komutMasa.Parameters.AddWithValue("@MasaID", masaId)
                        komutMasa.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    transaction.Rollback()
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Masa rezerve edilirken bir hata oluştu: " & ex.Message)
                    Return False
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Belirtilen bir masanın, verilen tarih ve saatte geçerli aktif bir rezervasyonu olup olmadığını kontrol eder.
    ''' </summary>
    Public Function AktifRezervasyonGetir(masaId As Integer, referansZaman As DateTime) As DataRow
        ' Finds an AKTIF reservation whose window contains referansZaman, comparing text in the
        ' shared layout. BETWEEN includes both ends, so a reservation from 19:00 to 21:00 matches
        ' at exactly 21:00:00. If reservations overlap, the first row returned is taken, in no set
        ' order.
        Dim dt As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Sorgu saat ve tarihi de içeren tam bir DateTime nesnesini kullanıyor.
                Dim sql As String = "SELECT * FROM MasaRezervasyonlari WHERE MasaId = @MasaId AND Durum = 'AKTIF' AND @ReferansZaman BETWEEN Baslangic AND Bitis;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaId", masaId)
                    komut.Parameters.AddWithValue("@ReferansZaman", referansZaman.ToString("yyyy-MM-dd HH:mm:ss"))
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(dt)
                    End Using
                End Using
            End Using
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)
            End If
            Return Nothing
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aktif rezervasyon getirilirken bir hata oluştu: " & ex.Message)
            Return Nothing
        End Try
    End Function
    Public Function GelecekAktifRezervasyonGetir(masaId As Integer) As DataRow
        ' Returns the AKTIF reservation that has not ended yet and starts earliest, so one already
        ' running wins over one starting later. Baslangic is ordered as text, which follows time
        ' order in the fixed layout. Nothing means no such reservation or an error.
        Dim dt As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Sorgu, belirtilen masaya ait ve bitiş zamanı geçmemiş olan tüm aktif rezervasyonları arar.
                ' Ardından, en yakın başlangıç zamanına sahip olanı seçmek için sonuçları başlangıç tarihine göre sıralar.
                Dim sql As String = "SELECT * FROM MasaRezervasyonlari " &
                                "WHERE MasaId = @MasaId " &
                                  "AND Durum = 'AKTIF' " &
                                  "AND datetime(Bitis) > datetime('now', 'localtime') " &
                                "ORDER BY Baslangic ASC LIMIT 1;"

                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@MasaId", masaId)
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(dt)
                    End Using
                End Using
            End Using

            ' Eğer bir kayıt bulunduysa, onu döndür. Bulunamadıysa Nothing döner.
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)
            End If
            Return Nothing

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aktif/Gelecek rezervasyon getirilirken bir hata oluştu: " & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Belirli bir adisyonu, verilen rezervasyon ve müşteri ID'leriyle eşleştirir.
    ''' </summary>
    Public Function AdisyonuOdayaBagla(adisyonId As Integer, rezervasyonId As Integer, musteriId As Integer) As Boolean
        ' Stores the reservation and customer IDs on the bill without looking them up. Returns
        ' True only if the bill row existed.
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "UPDATE Adisyonlar SET RezervasyonID = @RezervasyonID, MusteriID = @MusteriID WHERE AdisyonID = @AdisyonID;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@RezervasyonID", rezervasyonId)
                    komut.Parameters.AddWithValue("@MusteriID", musteriId)
                    komut.Parameters.AddWithValue("@AdisyonID", adisyonId)
                    Return komut.ExecuteNonQuery() > 0
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Adisyon odaya bağlanırken bir hata oluştu: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sipariş ekranı için ürün kategorilerini veritabanından çeker ve sıralar.
    ''' </summary>
    Public Function UrunKategorileriGetir() As DataTable
        ' Ordered by SiraNo and then by name, so categories with equal SiraNo fall back to
        ' alphabetical order. An empty table is returned on error.
        Dim kategoriTablosu As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT KategoriId, KategoriAdi FROM UrunKategorileri ORDER BY SiraNo, KategoriAdi;"
                Using adapter As New SQLiteDataAdapter(sql, baglanti)
                    adapter.Fill(kategoriTablosu)
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürün kategorileri okunurken bir hata oluştu: " & ex.Message)
        End Try
        Return kategoriTablosu
    End Function
    ''' <summary>
    ''' Belirli bir kategoriye ait ürünleri ve resimlerini veritabanından çeker.
    ''' </summary>
    Public Function UrunleriGetir(kategoriId As Integer) As DataTable
        ' The LEFT JOIN keeps products that have no picture, with a NULL Resim. A product with
        ' several Resimler rows appears once per picture. An empty table is returned on error.
        Dim urunTablosu As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT U.UrunId, U.UrunAdi, U.BirimFiyat, R.Resim FROM Urunler U LEFT JOIN Resimler R ON U.UrunId = R.UrunId WHERE U.KategoriId = @KategoriId ORDER BY U.UrunAdi;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@KategoriId", kategoriId)
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(urunTablosu)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürünler veritabanından okunurken bir hata oluştu: " & ex.Message)
        End Try
        Return urunTablosu
    End Function

    ''' <summary>
    ''' Webde ki ürün menusu için tüm ürünleri getirir...
    ''' </summary>
    Public Function UrunleriGetir() As DataTable
        ' Returns all products without the picture join, so each product appears once. An empty
        ' table is returned on error.
        Dim urunTablosu As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT UrunId, UrunAdi, BirimFiyat FROM Urunler ORDER BY UrunAdi;"
                Using komut As New SQLiteCommand(sql, baglanti)
                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(urunTablosu)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ürünler veritabanından okunurken bir hata oluştu: " & ex.Message)
        End Try
        Return urunTablosu
    End Function
    Public Function OdemeTipleriniGetir() As DataTable
        ' A single TipAdi column in TipID order; an empty table is returned on error.
        Dim tablo As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT TipAdi FROM OdemeTipleri ORDER BY TipID;"
                Using adapter As New SQLiteDataAdapter(sql, baglanti)
                    adapter.Fill(tablo)
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ödeme tipleri okunurken bir hata oluştu: " & ex.Message)
        End Try
        Return tablo
    End Function
    ''' <summary>
    ''' Belirli bir tarih aralığındaki kapalı adisyonlardan, ödeme yöntemlerine göre ciroyu hesaplar.
    ''' </summary>
    ''' <param name="baslangic">Raporun başlangıç tarihi.</param>
    ''' <param name="bitis">Raporun bitiş tarihi.</param>
    ''' <returns>Ödeme yöntemine göre gruplanmış ciro bilgilerini içeren bir DataTable.</returns>
    Public Function GetCiroRaporu(baslangic As DateTime, bitis As DateTime) As DataTable
        ' Groups closed bills in the day range by their stored OdemeYontemi, returning the total
        ' and count per method. Closed bills of 100 and 50 paid by 'Kredi Kartı' and one of 70
        ' marked 'Parçalı Ödeme' give the rows (Kredi Kartı, 150, 2) and (Parçalı Ödeme, 70, 1).
        ' Only a NULL method becomes 'Diğer'; an empty string forms its own row. An empty table is
        ' returned on error.
        Dim raporTablosu As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Bu sorgu, belirtilen tarih aralığındaki tüm kapalı adisyonları,
                ' OdemeYontemi alanlarına göre gruplayarak toplam ciroyu ve işlem adedini hesaplar.
                Dim sql As String = "SELECT " &
                                  "  IFNULL(OdemeYontemi, 'Diğer') AS OdemeYontemi, " &
                                  "  SUM(ToplamTutar) AS ToplamCiro, " &
                                  "  COUNT(*) AS IslemAdedi " &
                                  "FROM Adisyonlar " &
                                  "WHERE Durum = 'KAPALI' AND KapanisTarihi BETWEEN @baslangic AND @bitis " &
                                  "GROUP BY OdemeYontemi;"

                Using komut As New SQLiteCommand(sql, baglanti)
                    ' Tarih parametrelerini SQLite'ın anlayacağı formata çevirerek ekle
                    komut.Parameters.AddWithValue("@baslangic", baslangic.ToString("yyyy-MM-dd 00:00:00"))
                    ' Only the date part of each argument is used. The range runs from 00:00:00 on
                    ' baslangic's day to 23:59:59 on bitis's day, so passing the same day twice
                    ' covers that whole day. The comparison is textual against KapanisTarihi,
                    ' which the close methods write in the same layout.
                    komut.Parameters.AddWithValue("@bitis", bitis.ToString("yyyy-MM-dd 23:59:59"))

                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(raporTablosu)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Ciro raporu oluşturulurken bir hata oluştu: " & ex.Message)
        End Try
        Return raporTablosu
    End Function
    ''' <summary>
    ''' Belirli bir tarih aralığındaki kapanmış adisyonları listelemek için verilerini getirir.
    ''' </summary>
    ''' <param name="baslangic">Arama başlangıç tarihi.</param>
    ''' <param name="bitis">Arama bitiş tarihi.</param>
    ''' <param name="aramaMetni">Opsiyonel olarak Adisyon No veya Masa Adı ile de arama yapmak için.</param>
    ''' <returns>Listelenecek adisyonların detaylarını içeren bir DataTable.</returns>
    Public Function GetGecmisAdisyonlar(baslangic As DateTime, bitis As DateTime, Optional aramaMetni As String = "") As DataTable
        ' Lists closed bills in the day range, newest closing first. The LEFT JOIN keeps bills
        ' whose table row no longer exists, with a NULL MasaAdi. An empty table is returned on
        ' error.
        Dim tablo As New DataTable()
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Bu sorgu, belirtilen tarih aralığındaki 'KAPALI' statüsündeki adisyonları ve
                ' ilgili masa adlarını (varsa) getirir ve en son kapanana göre sıralar.
                Dim sql As String = "SELECT " &
                                  "  A.AdisyonID, M.MasaAdi, A.KapanisTarihi, A.ToplamTutar, A.OdemeYontemi " &
                                  "FROM Adisyonlar A " &
                                  "LEFT JOIN Masalar M ON A.MasaID = M.MasaID " &
                                  "WHERE A.Durum = 'KAPALI' AND A.KapanisTarihi BETWEEN @baslangic AND @bitis "

                ' The clause here and the @arama parameter further down are added under the same
                ' condition. Changing one without the other leaves a placeholder unbound or a
                ' parameter unused.
                If Not String.IsNullOrWhiteSpace(aramaMetni) Then
                    sql &= " AND (CAST(A.AdisyonID AS TEXT) LIKE @arama OR M.MasaAdi LIKE @arama) "
                End If

                sql &= "ORDER BY A.KapanisTarihi DESC;"

                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@baslangic", baslangic.ToString("yyyy-MM-dd 00:00:00"))
                    komut.Parameters.AddWithValue("@bitis", bitis.ToString("yyyy-MM-dd 23:59:59"))
                    If Not String.IsNullOrWhiteSpace(aramaMetni) Then
                        ' The text is wrapped in % on both sides and matched with LIKE against the
                        ' bill number as text and the table name, so '12' finds bills 12, 112 and
                        ' 120 and a table named 'Masa 12'. Any % or _ typed by the user also acts
                        ' as a LIKE wildcard.
                        komut.Parameters.AddWithValue("@arama", "%" & aramaMetni & "%") ' LIKE ile arama yapmak için
                    End If

                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(tablo)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Geçmiş adisyonlar getirilirken bir hata oluştu: " & ex.Message)
        End Try
        Return tablo
    End Function
End Class
