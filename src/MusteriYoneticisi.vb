' Stores and queries lodging customers and their family groups in SQLite, opening a connection per
' call through VeriTabani.BaglantiAc. A family is an Aileler row that customers point to through
' Musteriler.AileID, with one member flagged IsAnaMusteri as head. Kinship is kept as directed
' MusteriIliskileri rows from head to member, and for a spouse the code also writes the reverse
' row. Writes that touch several rows run in one transaction that is rolled back on any exception.
' Uniqueness checks run on their own connection before the write transaction begins, and they
' compare phone numbers with their mask characters removed. Most methods log errors through
' LogYoneticisi and report them in a result tuple, while the family-member add and update methods
' rethrow after rolling back.
Imports System.Data.SQLite
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Holds only shared functions and no fields, so nothing is cached between calls and each result
''' reflects the database at the moment of its query. Callers combine these functions in sequence,
''' for example a uniqueness check followed by an insert, and because each step opens its own
''' connection, such steps do not share one transaction.
''' </summary>
Public Class MusteriYoneticisi
    ''' <summary>
    ''' Builds one SELECT whose WHERE clause depends on which of the three search texts are
    ''' non-empty, and all given filters must hold together. A customer is returned when it matches
    ''' itself, or when it shares an AileID with some customer that matches, so finding one person
    ''' also brings up the rest of that family. With no filters every customer is returned. The
    ''' head-only flag narrows either case. No exception is caught here, so database errors reach
    ''' the caller.
    ''' </summary>
    Public Shared Function MusteriAra(aramaMetni As String, telefonMetni As String, tcKimlikMetni As String, sadeceAnaMusteriler As Boolean) As DataTable
        ' Fill adds the selected columns plus EslesmePuani to this table, and the table is
        ' returned even when no row matches.
        Dim sonuclar As New DataTable()
        ' Türkçe karakterler için büyük harfe çeviren SQL ifadesi
        Dim turkishUpperReplace As String = "UPPER(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE({0}.AdSoyad, 'ç', 'Ç'), 'ö', 'Ö'), 'ş', 'Ş'), 'ü', 'Ü'), 'ğ', 'Ğ'), 'i', 'İ'), 'ı', 'I'))"

        ' Temel sorgu
        Dim sql As String = "SELECT M.MusteriId, M.AdSoyad, M.Telefon, M.TcKimlik, M.PasaportNo, M.Email, M.AileID, M.IsAnaMusteri, M.DogumTarihi, M.Cinsiyet"
        ' Ends up as either the filtered clause or the 'WHERE 1=1' form, so the head filter can be
        ' appended with AND in both cases.
        Dim whereSql As String = ""
        ' The two lists are filled in step: each condition is written once against alias M, the
        ' row being returned, and once against alias T, the rows scanned by the family subquery.
        ' Both joined strings use the same parameter names, because one parameter set serves the
        ' whole statement.
        Dim filtreler As New List(Of String)
        Dim aileFiltreleri As New List(Of String) ' Aile ağacı için filtreler

        ' Filtreleri ekle
        If Not String.IsNullOrEmpty(aramaMetni) Then
            ' SQLite's built-in UPPER folds only ASCII letters, so the expression first turns the
            ' lowercase Turkish letters into their uppercase forms with REPLACE and only then
            ' applies UPPER. The {0} slot takes the table alias. Example: stored 'şirin' becomes
            ' 'Şİrİn' after the replaces and 'ŞİRİN' after UPPER, which matches the tr-TR
            ' uppercased search text.
            filtreler.Add(String.Format(turkishUpperReplace, "M") & " LIKE @aramaMetni")
            aileFiltreleri.Add(String.Format(turkishUpperReplace, "T") & " LIKE @aramaMetni")
        End If

        ' The stored phone may carry formatting, so '(', ')', space, '-', '+' and '.' are stripped
        ' from the column, and the parameter is reduced to digits. Example: stored '+90 (532)
        ' 111-22-33' becomes '905321112233', and a search for '532 111' becomes '%532111%', which
        ' matches it.
        If Not String.IsNullOrEmpty(telefonMetni) Then
            ' Telefon araması: maske karakterleri temizlenir
            filtreler.Add("REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(M.Telefon, '(', ''), ')', ''), ' ', ''), '-', ''), '+', ''), '.', '') LIKE @telefonMetni")
            aileFiltreleri.Add("REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(T.Telefon, '(', ''), ')', ''), ' ', ''), '-', ''), '+', ''), '.', '') LIKE @telefonMetni")
        End If

        ' The TC number is matched as a substring of the stored text with no cleanup, so partial
        ' input finds every number that contains it.
        If Not String.IsNullOrEmpty(tcKimlikMetni) Then
            filtreler.Add("M.TcKimlik LIKE @tcKimlikMetni")
            aileFiltreleri.Add("T.TcKimlik LIKE @tcKimlikMetni")
        End If

        ' Eşleşme puanı için formül
        Dim eslesmePuaniFormulu As String = "0"
        Dim temelKosullar As String = ""
        Dim aileKosullar As String = ""

        ' With at least one filter, the AND-joined conditions feed both the WHERE clause and the
        ' score. With none, the score stays the constant 0 for every row.
        If filtreler.Count > 0 Then
            temelKosullar = String.Join(" AND ", filtreler)
            aileKosullar = String.Join(" AND ", aileFiltreleri)
            ' EslesmePuani is 1 for a row that matches the filters itself and 0 for a row that is
            ' present only as a relative of a match. Example: a name search that hits one person
            ' returns that person with 1 and the other members of the same AileID with 0. The
            ' ORDER BY does not use this column.
            eslesmePuaniFormulu = $"CASE WHEN ({temelKosullar}) THEN 1 ELSE 0 END"
        End If

        ' SQL alanlarını ekle
        sql &= $", {eslesmePuaniFormulu} AS EslesmePuani FROM Musteriler M "

        ' Koşulları birleştir - aile üyeleri de gelsin
        If filtreler.Count > 0 Then
            ' The outer parentheses wrap both alternatives, so a later ' AND M.IsAnaMusteri = 1'
            ' restricts the combined result instead of binding only to the family branch. The
            ' family branch requires a non-null AileID, so customers without a family appear only
            ' through their own match.
            whereSql = $"WHERE (({temelKosullar}) OR "
            whereSql &= $"(M.AileID IS NOT NULL AND M.AileID IN (SELECT T.AileID FROM Musteriler T WHERE {aileKosullar})))"
        Else
            ' '1=1' is a condition with no effect that lets the head filter be appended with AND,
            ' the same way as in the filtered case.
            whereSql = " WHERE 1=1 " ' Tüm kayıtları getir
        End If

        ' Ana müşteri filtresi
        If sadeceAnaMusteriler Then
            ' Keeps only heads, so a family that comes in through the subquery then contributes
            ' only its head row.
            whereSql &= " AND M.IsAnaMusteri = 1 "
        End If

        ' Sıralama
        sql &= whereSql & " ORDER BY M.AileID, M.IsAnaMusteri DESC, M.AdSoyad"

        ' The ORDER BY built above groups rows by AileID with the head first in each group, then
        ' by name; SQLite sorts NULL before any value in ascending order, so customers without a
        ' family come first. Parameters are added only for the filters that were used, which
        ' matches the placeholders present in the SQL.
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using komut As New SQLiteCommand(sql, baglanti)
                ' Parametreleri ekle
                If Not String.IsNullOrEmpty(aramaMetni) Then
                    ' Türkçe karakterleri düzgün büyür hale getir
                    Dim turkishCulture As New System.Globalization.CultureInfo("tr-TR")
                    ' tr-TR uppercasing maps 'i' to 'İ' and 'ı' to 'I', the same pairs the SQL
                    ' expression produces. Example: 'ilker' becomes 'İLKER', whereas an invariant
                    ' uppercase would give 'ILKER' and miss a stored 'İlker'.
                    Dim upperSearchText As String = aramaMetni.ToUpper(turkishCulture)
                    ' The % on both sides makes this a contains search, and any % or _ the user
                    ' types also acts as a LIKE wildcard.
                    komut.Parameters.AddWithValue("@aramaMetni", "%" & upperSearchText & "%")
                End If

                If Not String.IsNullOrEmpty(telefonMetni) Then
                    ' Only digits are kept. If the input has no digits at all, the pattern becomes
                    ' '%%' and matches every stored phone that is not NULL.
                    komut.Parameters.AddWithValue("@telefonMetni", "%" & Regex.Replace(telefonMetni, "[^0-9]", "") & "%")
                End If

                If Not String.IsNullOrEmpty(tcKimlikMetni) Then
                    ' Passed as typed, without trimming, so surrounding spaces become part of the
                    ' pattern.
                    komut.Parameters.AddWithValue("@tcKimlikMetni", "%" & tcKimlikMetni & "%")
                End If

                Using adapter As New SQLiteDataAdapter(komut)
                    ' Fill runs the command and loads every row into the table, and the Using
                    ' blocks then dispose of the adapter, the command and the connection.
                    adapter.Fill(sonuclar)
                End Using
            End Using
        End Using

        ' May be an empty table but is never Nothing, since it is created at the start of the
        ' method.
        Return sonuclar
    End Function

    ''' <summary>
    ''' Lists everyone recorded in Konaklayanlar for reservations that are not cancelled (Durum 2) and overlap
    ''' the range. A stay matches when it starts on or before the end and ends on or after the
    ''' start. For example, a stay from day 8 to day 10 appears in a range starting on day 10.
    ''' </summary>
    Public Shared Function GetirJandarmaListesi(baslangic As Date, bitis As Date, Optional musteriIdFiltresi As Integer = -1) As DataTable
        ' Each row is one guest of one reservation, so a guest listed on two overlapping
        ' reservations appears twice.
        Dim dt As New DataTable()
        ' KİMLİK BİLGİLERİNİ ÇEKEN SORGU
        Dim sql As String = "SELECT " &
                        "   M.AdSoyad, " &
                        "   M.TcKimlik, " &
                        "   M.PasaportNo, " &
                        "   M.DogumTarihi, " &
                        "   M.Telefon, " &
                        "   R.GirisTarihi, " &
                        "   R.CikisTarihi, " &
                        "   O.OdaAdi " &
                        "FROM Konaklayanlar K " &
                        "JOIN Rezervasyonlar R ON K.RezId = R.RezId " &
                        "JOIN Musteriler M ON K.MusteriId = M.MusteriId " &
                        "JOIN Odalar O ON R.OdaId = O.OdaId " &
                        "WHERE R.Durum <> 2 AND (R.GirisTarihi <= @bitis AND R.CikisTarihi >= @baslangic) "

        ' With a customer id, the list is narrowed to the reservations in which that customer is a
        ' guest. Every guest of those reservations is still listed, not just that customer. Zero
        ' or a negative id, including the default -1, turns this filter off.
        If musteriIdFiltresi > 0 Then
            sql &= " AND R.RezId IN (SELECT K2.RezId FROM Konaklayanlar K2 WHERE K2.MusteriId = @id) "
        End If

        ' Appended after the optional filter so that ORDER BY stays last in the statement. Rows
        ' run by check-in date, then by room name.
        sql &= "ORDER BY R.GirisTarihi, O.OdaAdi"

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sql, baglanti)
                    ' Dates are passed as 'yyyy-MM-dd' text and compared as text. This only orders
                    ' correctly if the stored dates begin with the same year-month-day form. Stored
                    ' dates carry a time, so the end day is sent as its last second to keep stays
                    ' that check in on it.
                    komut.Parameters.AddWithValue("@baslangic", baslangic.ToString("yyyy-MM-dd"))
                    komut.Parameters.AddWithValue("@bitis", bitis.ToString("yyyy-MM-dd") & " 23:59:59")

                    If musteriIdFiltresi > 0 Then
                        ' Bound only when the subquery was added, which keeps parameters and
                        ' placeholders in step.
                        komut.Parameters.AddWithValue("@id", musteriIdFiltresi)
                    End If

                    Using adapter As New SQLiteDataAdapter(komut)
                        adapter.Fill(dt)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On a database error, the error is logged and rethrown, so callers never receive an
            ' incomplete list as if it were complete.
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.GetirJandarmaListesi")
            Throw
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Reports whether a customer other than the excluded one already holds a value in one of four
    ''' columns. A column name cannot be a parameter, so it is checked against a fixed list before
    ''' being written into the SQL. A blank value returns False before any query runs.
    ''' </summary>
    Private Shared Function DegerMevcutMu(alanAdi As String, deger As String, Optional haricTutulanMusteriId As Integer = -1) As Boolean
        If String.IsNullOrWhiteSpace(deger) Then Return False

        ' Sadece belirli alanlara izin ver (SQL Injection riskine karşı)
        Dim izinVerilenAlanlar As String() = {"Telefon", "TcKimlik", "Email", "PasaportNo"}
        ' An unknown column is logged and answered with False, meaning not found.
        If Not izinVerilenAlanlar.Contains(alanAdi) Then
            LogYoneticisi.HataKaydet(New ArgumentException("Geçersiz alan adı: " & alanAdi), "MusteriYoneticisi.DegerMevcutMu")
            Return False ' Güvenlik için False döndür
        End If

        ' SQL sorgusunu geçersiz kılmak yerine alanAdi kullanıyoruz
        Dim sql As String = $"Select 1 FROM Musteriler WHERE {alanAdi} = @deger"
        ' A positive id excludes that customer, so editing a record does not collide with its own
        ' stored value. The default -1 excludes nobody.
        If haricTutulanMusteriId > 0 Then
            sql &= " And MusteriId <> @id"
        End If
        sql &= " LIMIT 1" ' Performans için

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sql, baglanti)
                    ' The value is trimmed but otherwise compared exactly with '=', so a phone
                    ' stored with formatting does not equal the same number typed in a different
                    ' format.
                    komut.Parameters.AddWithValue("@deger", deger.Trim())
                    If haricTutulanMusteriId > 0 Then
                        komut.Parameters.AddWithValue("@id", haricTutulanMusteriId)
                    End If
                    ' ExecuteScalar returns Nothing when no row matches, so any returned value
                    ' means the value exists.
                    Return komut.ExecuteScalar() IsNot Nothing
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.DegerMevcutMu")
            ' Any database error is reported as 'exists', so callers refuse the value instead of
            ' allowing a possible duplicate.
            Return True ' Hata durumunda güvenli tarafta kalmak için "var" varsay
        End Try
    End Function

    ' 2. GENEL TELEFON KONTROL METODU:
    Public Shared Function TelefonVarMi(telefon As String, Optional haricId As Integer = -1) As Boolean
        ' Phone lookup through DegerMevcutMu. The comparison is on the exact text after trimming,
        ' with no removal of mask characters, unlike MusteriBenzersizMi.
        Return DegerMevcutMu("Telefon", telefon, haricId)
    End Function

    ''' <summary>
    ''' Passes the column name on unchanged. Names other than Telefon, TcKimlik, Email and
    ''' PasaportNo are logged and give False.
    ''' </summary>
    Public Shared Function AlanDegeriVarMi(kolonAdi As String, deger As String, Optional haricId As Integer = -1) As Boolean
        Return DegerMevcutMu(kolonAdi, deger, haricId)
    End Function

    ''' <summary>
    ''' Creates a new head customer together with a new family named after that customer. The
    ''' uniqueness check runs first on its own connection. A single transaction then inserts the
    ''' Aileler row and the Musteriler row with IsAnaMusteri = 1 and that family's id. The result is
    ''' the new customer id on success, or -1 with a message.
    ''' </summary>
    Public Shared Function YeniAnaMusteriOlustur(adSoyad As String, telefon As String, tcKimlik As String, pasaportNo As String, email As String, dogumTarihi As Object, cinsiyet As String) As (Basarili As Boolean, SonucID As Integer, Mesaj As String)

        ' YENİ MÜŞTERİ BENZERSİZLİK KONTROLÜ
        Try
            ' Maskeyi kaldırıyoruz
            Dim temizTelefon As String = Regex.Replace(telefon, "[^0-9]", "")

            ' The phone reaches the check as digits only, to match the stripped column comparison
            ' there, and -1 as the excluded id excludes nobody. A null argument makes Trim or
            ' Regex.Replace throw, and the Catch below turns that into a failure result.
            Dim sonuc As (Basarili As Boolean, Mesaj As String) = MusteriYoneticisi.MusteriBenzersizMi(tcKimlik.Trim(), pasaportNo.Trim(), email.Trim(), temizTelefon, -1)
            If Not sonuc.Basarili Then
                Return (False, -1, sonuc.Mesaj)
            End If
        Catch ex As Exception
            ' Veritabanı sorgusunda bir hata olursa log'la ve işlemi durdur
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.YeniAnaMusteriOlustur (Benzersizlik Kontrolü)")
            Return (False, -1, "Benzersizlik kontrolü sırasında bir hata oluştu: " & ex.Message)
        End Try

        ' Both inserts share one transaction, so a failure in the customer insert also removes the
        ' family row.
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Önce bu müşteri için yeni bir aile kaydı oluştur
                    Dim yeniAileId As Long
                    Dim aileAdi As String = adSoyad.Trim() & " Ailesi"
                    ' Two statements run in one command: the INSERT, then last_insert_rowid(),
                    ' which gives the rowid just created on this connection and is the value
                    ' ExecuteScalar returns.
                    Dim aileSql As String = "INSERT INTO Aileler (AileAdi) VALUES (@aileAdi); SELECT last_insert_rowid();"
                    Using aileKomutu As New SQLiteCommand(aileSql, baglanti, transaction)
                        aileKomutu.Parameters.AddWithValue("@aileAdi", aileAdi)
                        yeniAileId = Convert.ToInt64(aileKomutu.ExecuteScalar())
                    End Using

                    ' 2. Müşteri kaydını oluştur
                    Dim yeniMusteriId As Long
                    Dim musteriSql As String = "INSERT INTO Musteriler (AdSoyad, Telefon, TcKimlik, PasaportNo, Email, IsAnaMusteri, AileID, DogumTarihi, Cinsiyet) VALUES (@ad, @tel, @tc, @pasaport, @email, 1, @aileId, @dogumTarihi, @cinsiyet); SELECT last_insert_rowid();"
                    Using musteriKomutu As New SQLiteCommand(musteriSql, baglanti, transaction)
                        musteriKomutu.Parameters.AddWithValue("@ad", adSoyad.Trim())
                        ' The phone is stored in its original trimmed form, mask characters
                        ' included. Only the uniqueness check uses the digits-only form.
                        musteriKomutu.Parameters.AddWithValue("@tel", telefon.Trim())
                        musteriKomutu.Parameters.AddWithValue("@tc", tcKimlik.Trim())
                        musteriKomutu.Parameters.AddWithValue("@pasaport", pasaportNo.Trim())
                        musteriKomutu.Parameters.AddWithValue("@email", email.Trim())
                        musteriKomutu.Parameters.AddWithValue("@aileId", yeniAileId)
                        ' Bound as given, so DBNull.Value stores NULL for an unknown birth date.
                        musteriKomutu.Parameters.AddWithValue("@dogumTarihi", dogumTarihi)
                        musteriKomutu.Parameters.AddWithValue("@cinsiyet", cinsiyet)
                        yeniMusteriId = Convert.ToInt64(musteriKomutu.ExecuteScalar())
                    End Using

                    transaction.Commit()
                    ' The Long rowid is narrowed with CInt to fit the Integer element of the
                    ' result tuple.
                    Return (True, CInt(yeniMusteriId), "Müşteri ve Aile Grubu başarıyla oluşturuldu.")
                Catch ex As Exception
                    ' Rollback also discards the Aileler row, so no empty family is left when the
                    ' customer insert fails.
                    transaction.Rollback()
                    LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.YeniAnaMusteriOlustur (Transaction)")
                    Return (False, -1, "Kayıt sırasında bir veritabanı hatası oluştu: " & ex.Message)
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Merges the source customer's whole family into the target customer's family. Every member of
    ''' the source family gets the target AileID, the source customer stops being a head, the source
    ''' Aileler row is deleted, and one kinship row from target to source is written, or two for a
    ''' spouse. All writes share one transaction.
    ''' </summary>
    Public Shared Function AileBirlestir(kaynakMusteriId As Integer, hedefAnaMusteriId As Integer, yakinlikTipiId As Integer, yakinlikTipiAdi As String) As (Basarili As Boolean, Mesaj As String)
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Her iki müşterinin de AileID'lerini al
                    Dim kaynakAileId As Object = GetirTekMusteriAlani(kaynakMusteriId, "AileID")
                    Dim hedefAileId As Object = GetirTekMusteriAlani(hedefAnaMusteriId, "AileID")

                    ' 2. Gerekli kontrolleri yap
                    If kaynakAileId Is Nothing OrElse IsDBNull(kaynakAileId) Then
                        ' Returning from inside the Using disposes of the transaction without
                        ' Commit. No write has happened yet at this point.
                        Return (False, "Taşınacak kaynak müşterinin bir ailesi bulunamadı.")
                    End If
                    If hedefAileId Is Nothing OrElse IsDBNull(hedefAileId) Then
                        Return (False, "Hedef müşterinin bir ailesi bulunamadı.")
                    End If
                    Dim kaynakAileIdInt = Convert.ToInt32(kaynakAileId)
                    Dim hedefAileIdInt = Convert.ToInt32(hedefAileId)
                    ' The same AileID means there is nothing to merge, and this is reported as a
                    ' failure without any write.
                    If kaynakAileIdInt = hedefAileIdInt Then
                        Return (False, "Kişi zaten aynı ailenin bir üyesi.")
                    End If

                    ' 3. Kaynak ailenin tüm üyelerini hedef aileye taşı
                    Dim updateSql As String = "UPDATE Musteriler SET AileID = @hedefAileId WHERE AileID = @kaynakAileId"
                    Using cmd As New SQLiteCommand(updateSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@hedefAileId", hedefAileIdInt)
                        cmd.Parameters.AddWithValue("@kaynakAileId", kaynakAileIdInt)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 4. Kaynak ana müşterinin IsAnaMusteri özelliğini 'false' yap
                    Dim resetAnaMusteriSql As String = "UPDATE Musteriler SET IsAnaMusteri = 0 WHERE MusteriId = @kaynakMusteriId"
                    Using cmd As New SQLiteCommand(resetAnaMusteriSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@kaynakMusteriId", kaynakMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 5. Kullanılmayan kaynak aileyi sil
                    Dim deleteFamilySql As String = "DELETE FROM Aileler WHERE AileID = @kaynakAileId"
                    Using cmd As New SQLiteCommand(deleteFamilySql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@kaynakAileId", kaynakAileIdInt)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 6. Gelecekteki ilişki kayıtlarının kopyalanması için eski ilişkileri temizle
                    Dim deleteIliskiSql As String = "DELETE FROM MusteriIliskileri WHERE (KaynakMusteriID = @kaynak AND HedefMusteriID = @hedef) OR (KaynakMusteriID = @hedef AND HedefMusteriID = @kaynak)"
                    Using cmd As New SQLiteCommand(deleteIliskiSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@kaynak", hedefAnaMusteriId) ' Genellikle eski ana müşteri hedef olur
                        cmd.Parameters.AddWithValue("@hedef", kaynakMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 7. Yeni ana müşteri için ilişki kaydını oluştur
                    Dim yeniIliskiSql As String = "INSERT INTO MusteriIliskileri (KaynakMusteriID, HedefMusteriID, YakinlikTipiID) VALUES (@kaynakId, @hedefId, @yakinlikId)"
                    Using cmd As New SQLiteCommand(yeniIliskiSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@kaynakId", hedefAnaMusteriId) ' Yeni ana müşteri (Hedef olan)
                        cmd.Parameters.AddWithValue("@hedefId", kaynakMusteriId)
                        cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 8. Eğer "Eşi" ise, çift yönlü ilişki kuralı gereği diğer kaydı da oluştur/güncelle
                    If yakinlikTipiAdi.ToLower() = "eşi" Then
                        ' Adds the reverse row from source to target with the same type id. The
                        ' name was lowercased before the comparison, so 'Eşi' reaches this branch
                        ' as well as 'eşi'.
                        Using cmd As New SQLiteCommand(yeniIliskiSql, baglanti, transaction)
                            cmd.Parameters.AddWithValue("@kaynakId", kaynakMusteriId) ' Eski ana müşteri (Kaynak olan) yeni eşi olur
                            cmd.Parameters.AddWithValue("@hedefId", hedefAnaMusteriId)
                            cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If

                    ' Commit makes the move, the head reset, the family deletion and the relation
                    ' rows visible together.
                    transaction.Commit()
                    Return (True, "Aile başarıyla birleştirildi.")

                Catch ex As Exception
                    ' Rollback restores every AileID, the head flag, the deleted family and any
                    ' removed relation rows.
                    transaction.Rollback()
                    LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.AileBirlestir")
                    Return (False, "Aile birleştirilirken bir hata oluştu: " & ex.Message)
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Edits a customer's own fields after a uniqueness check that excludes that customer. The
    ''' update is one statement with no transaction. Zero affected rows is reported as record not
    ''' found.
    ''' </summary>
    Public Shared Function Guncelle(musteriId As Integer, adSoyad As String, telefon As String, tcKimlik As String, pasaportNo As String, email As String, dogumTarihi As Object, cinsiyet As String) As (Basarili As Boolean, Mesaj As String)

        ' GÜNCELLEME BENZERSİZLİK KONTROLÜ (telefon maskesiz karşılaştırılır)
        Try
            Dim temizTelefon As String = Regex.Replace(telefon, "[^0-9]", "")
            ' Passing musteriId as the excluded id lets the customer keep their own TC, passport,
            ' e-mail and phone.
            Dim sonuc As (Basarili As Boolean, Mesaj As String) = MusteriYoneticisi.MusteriBenzersizMi(tcKimlik.Trim(), pasaportNo.Trim(), email.Trim(), temizTelefon, musteriId)
            If Not sonuc.Basarili Then
                Return (False, sonuc.Mesaj)
            End If
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.Guncelle (Benzersizlik Kontrolü)")
            Return (False, "Benzersizlik kontrolü sırasında bir hata oluştu: " & ex.Message)
        End Try

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim musteriSql As String = "UPDATE Musteriler SET AdSoyad = @ad, Telefon = @tel, TcKimlik = @tc, PasaportNo = @pasaport, Email = @email, DogumTarihi = @dt, Cinsiyet = @cinsiyet WHERE MusteriId = @id"
                Using musteriKomutu As New SQLiteCommand(musteriSql, baglanti)
                    musteriKomutu.Parameters.AddWithValue("@ad", adSoyad.Trim())
                    ' Stored as given after trimming, mask characters included. Only the check
                    ' above uses the digits-only form.
                    musteriKomutu.Parameters.AddWithValue("@tel", telefon.Trim())
                    musteriKomutu.Parameters.AddWithValue("@tc", tcKimlik.Trim())
                    musteriKomutu.Parameters.AddWithValue("@pasaport", pasaportNo.Trim())
                    musteriKomutu.Parameters.AddWithValue("@email", email.Trim())
                    musteriKomutu.Parameters.AddWithValue("@dt", dogumTarihi)
                    musteriKomutu.Parameters.AddWithValue("@cinsiyet", cinsiyet)
                    musteriKomutu.Parameters.AddWithValue("@id", musteriId)

                    ' ExecuteNonQuery returns the number of changed rows, and 0 means no row has
                    ' this id.
                    If musteriKomutu.ExecuteNonQuery() > 0 Then
                        Return (True, "Müşteri bilgileri başarıyla güncellendi.")
                    Else
                        Return (False, "Güncellenecek müşteri kaydı bulunamadı.")
                    End If
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.Guncelle (Transaction)")
            Return (False, "Güncelleme sırasında bir hata oluştu: " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks in one query whether another customer already uses the given TC, passport, e-mail or
    ''' phone. Conditions are joined with OR, so a clash on any single field is enough to fail. The
    ''' phone must already be digits only, as YeniAnaMusteriOlustur and Guncelle pass it, because it
    ''' is compared against the stored phone with mask characters removed.
    ''' </summary>
    Public Shared Function MusteriBenzersizMi(tcKimlik As String, pasaportNo As String, email As String, telefon As String, haricTutulanMusteriId As Integer) As (Basarili As Boolean, Mesaj As String)
        If String.IsNullOrWhiteSpace(tcKimlik) AndAlso String.IsNullOrWhiteSpace(pasaportNo) AndAlso String.IsNullOrWhiteSpace(email) AndAlso String.IsNullOrWhiteSpace(telefon) Then
            Return (True, "") ' Eğer kontrol edilecek bilgi yoksa, benzersizdir
        End If

        ' Bir sorguyla hepsini kontrol et
        Dim sqlBuilder As New StringBuilder()
        sqlBuilder.Append("SELECT TcKimlik, PasaportNo, Email, Telefon FROM Musteriler WHERE (")
        ' Only non-blank fields become conditions. The early return above guarantees at least one,
        ' so the parentheses never enclose an empty expression.
        Dim conditions As New List(Of String)
        If Not String.IsNullOrWhiteSpace(tcKimlik) Then conditions.Add("TcKimlik = @tc")
        If Not String.IsNullOrWhiteSpace(pasaportNo) Then conditions.Add("PasaportNo = @pasaport")
        If Not String.IsNullOrWhiteSpace(email) Then conditions.Add("Email = @email")
        If Not String.IsNullOrWhiteSpace(telefon) Then conditions.Add("REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(Telefon, '(', ''), ')', ''), ' ', ''), '-', ''), '+', ''), '.', '') = @tel") ' Telefonda temizlenmiş hali karşılaştırılıyor
        sqlBuilder.Append(String.Join(" OR ", conditions))
        ' Because of LIMIT 1, only the first conflicting row is examined. If two different
        ' customers clash on different fields, the message names a field of that first row only.
        sqlBuilder.Append(") AND MusteriId <> @haricId LIMIT 1")

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sqlBuilder.ToString(), baglanti)
                    ' All four parameters are bound whether or not their placeholder appears.
                    ' Blank ones are bound as DBNull.Value, and the SQL simply leaves unused ones
                    ' unreferenced.
                    komut.Parameters.AddWithValue("@tc", If(Not String.IsNullOrWhiteSpace(tcKimlik), tcKimlik, DBNull.Value))
                    komut.Parameters.AddWithValue("@pasaport", If(Not String.IsNullOrWhiteSpace(pasaportNo), pasaportNo, DBNull.Value))
                    komut.Parameters.AddWithValue("@email", If(Not String.IsNullOrWhiteSpace(email), email, DBNull.Value))
                    ' Telefon parametresi temizlenmiş halini alır
                    komut.Parameters.AddWithValue("@tel", If(Not String.IsNullOrWhiteSpace(telefon), telefon, DBNull.Value))
                    ' An excluded id of -1 excludes nobody, which is what an insert needs.
                    komut.Parameters.AddWithValue("@haricId", haricTutulanMusteriId)

                    Using reader As SQLiteDataReader = komut.ExecuteReader()
                        ' The row found is tested field by field in the fixed order TC, passport,
                        ' e-mail, phone, and the first match decides the message. Example: a row
                        ' that shares both e-mail and phone is reported as an e-mail clash.
                        If reader.Read() Then
                            ' Bir kayıt bulundu, hangisi çakıştı kontrol et
                            If Not String.IsNullOrWhiteSpace(tcKimlik) AndAlso reader("TcKimlik").ToString().Equals(tcKimlik, StringComparison.OrdinalIgnoreCase) Then
                                Return (False, "Bu T.C. Kimlik Numarası zaten başka bir müşteri için kayıtlı.")
                            End If
                            If Not String.IsNullOrWhiteSpace(pasaportNo) AndAlso reader("PasaportNo").ToString().Equals(pasaportNo, StringComparison.OrdinalIgnoreCase) Then
                                Return (False, "Bu Pasaport Numarası zaten başka bir müşteri için kayıtlı.")
                            End If
                            If Not String.IsNullOrWhiteSpace(email) AndAlso reader("Email").ToString().Equals(email, StringComparison.OrdinalIgnoreCase) Then
                                Return (False, "Bu E-posta adresi zaten başka bir müşteri için kayıtlı.")
                            End If

                            ' Telefon kontrolü için, çektiğimiz telefon numarasını temizleyerek gelen parametrenin temizlenmiş haliyle karşılaştırıyoruz.
                            Dim dbTelefon As String = Regex.Replace(reader("Telefon").ToString(), "[^0-9]", "")
                            ' The stored phone is reduced to digits in .NET, which removes every
                            ' non-digit, a wider set than the six characters the SQL strips.
                            If Not String.IsNullOrWhiteSpace(telefon) AndAlso dbTelefon.Equals(telefon) Then
                                Return (False, "Bu Telefon Numarası zaten başka bir müşteri için kayıtlı.")
                            End If
                        End If
                    End Using
                End Using
            End Using
            ' Reached when no row matched, and also when a row was read but none of the four
            ' checks above matched it.
            Return (True, "") ' Kayıt bulunamadı, benzersiz
        Catch ex As Exception
            ' Errors go to the console, not to LogYoneticisi, and come back as not unique, so the
            ' caller stops the save.
            Console.WriteLine("MusteriBenzersizMi Hatası: " & ex.Message)
            Return (False, "Benzersizlik kontrolü hatası.")
        End Try
    End Function
    ''' <summary>
    ''' Deletes a customer after one rule check: a head whose family still has other members is
    ''' refused. Inside one transaction, the customer's kinship rows in both directions are removed,
    ''' then the customer row. Constraint errors, such as reservations that point to the customer,
    ''' roll everything back and get their own message.
    ''' </summary>
    Public Shared Function Sil(musteriId As Integer) As (Basarili As Boolean, Mesaj As String)
        ' 1. ÖN KURAL KONTROLÜ (BAĞINTI KONTROLÜ)
        Try
            ' Both helpers catch their own errors and return False, so a failed lookup here lets
            ' the deletion go on to the transaction.
            If IsAnaMusteri(musteriId) AndAlso AilesiVarMi(musteriId) Then
                Return (False, "Bu kişi bir aile reisidir ve aile grubunda başka üyeler bulunmaktadır." & vbCrLf & vbCrLf & "Müşteriyi silebilmek için önce tüm aile üyelerini 'Aileden Çıkar' butonunu kullanarak gruptan ayırmalısınız.")
            End If
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.Sil (Ön Kural Kontrolü) - MusteriID: {musteriId}")
            Return (False, "Silme onayı alınırken bir veritabanı hatası oluştu: " & ex.Message)
        End Try

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 2. MusteriIliskileri tablosundan bu kişiyle ilgili tüm ilişki kayıtlarını sil
                    Dim iliskiSql As String = "DELETE FROM MusteriIliskileri WHERE KaynakMusteriID = @id OR HedefMusteriID = @id"
                    ' Relation rows go first, so nothing in MusteriIliskileri still points at the
                    ' customer when the Musteriler row is deleted.
                    Using iliskiKomutu As New SQLiteCommand(iliskiSql, baglanti, transaction)
                        iliskiKomutu.Parameters.AddWithValue("@id", musteriId)
                        iliskiKomutu.ExecuteNonQuery()
                    End Using

                    ' 3. Musteriler tablosundan müşteriyi sil
                    Dim musteriSql As String = "DELETE FROM Musteriler WHERE MusteriId = @id"
                    Using musteriKomutu As New SQLiteCommand(musteriSql, baglanti, transaction)
                        musteriKomutu.Parameters.AddWithValue("@id", musteriId)
                        ' Zero deleted rows means there is no such customer, and the rollback also
                        ' restores the kinship rows deleted above.
                        If musteriKomutu.ExecuteNonQuery() = 0 Then
                            transaction.Rollback() ' Eğer kayıt silinmediyse hiçbir şey yapmadan çık
                            Return (False, "Silinecek müşteri kaydı bulunamadı.")
                        End If
                    End Using

                    transaction.Commit()
                    Return (True, "Müşteri başarıyla silindi.")

                Catch ex As SQLiteException
                    transaction.Rollback()
                    ' 4. FOREIGN KEY KISITLAMASI HATASI YAKALAMA
                    If ex.ErrorCode = 19 Then ' 19 = SQLITE_CONSTRAINT Hata Kodu
                        ' Any constraint violation lands here, not only foreign keys. The rollback
                        ' above has already restored the kinship rows.
                        LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.Sil - MusteriID: {musteriId} (ilişkili kayıt var - REZERVASYON vb.)")
                        Return (False, "Bu müşteri silinemiyor çünkü kendisine ait rezervasyon veya başka kayıtlar mevcut.")
                    Else
                        LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.Sil - MusteriID: {musteriId}")
                        Return (False, "Silme sırasında beklenmedik bir veritabanı hatası oluştu: " & ex.Message)
                    End If
                Catch ex As Exception
                    transaction.Rollback()
                    LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.Sil - MusteriID: {musteriId}")
                    Return (False, "Silme sırasında bir hata oluştu: " & ex.Message)
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Takes a non-head member out of their family. All of the member's kinship rows are removed,
    ''' and the member becomes a head with no AileID. No Aileler row is created; AileUyesiEkle
    ''' creates one later when the first member is added under this head.
    ''' </summary>
    Public Shared Function AiledenCikar(uyeId As Integer) As (Basarili As Boolean, Mesaj As String)
        If uyeId <= 0 Then
            Return (False, "Geçersiz üye ID'si.")
        End If

        ' Ana müşterinin aileden çıkarılmasını engellemeliyiz.
        Dim isAnaMusteri As Object = GetirTekMusteriAlani(uyeId, "IsAnaMusteri")
        ' The flag is read outside the transaction through GetirTekMusteriAlani, and Nothing, from
        ' a missing customer or an error, does not block the removal.
        If isAnaMusteri IsNot Nothing AndAlso Convert.ToBoolean(isAnaMusteri) Then
            Return (False, "Ana müşteri, kendi aile grubundan çıkarılamaz.")
        End If

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            ' İki tablodaki değişiklik birbirine bağlı.
            ' Bu yüzden bir transaction içinde yapmak en temiz yoldur.
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Kişiyle ilgili "müşteri-müşteri" ilişki kayıtlarını temizle.
                    Dim iliskiSql As String = "DELETE FROM MusteriIliskileri WHERE KaynakMusteriID = @uyeId OR HedefMusteriID = @uyeId"
                    ' Deletes rows in both directions, so a spouse pair also loses its reverse
                    ' row.
                    Using komut1 As New SQLiteCommand(iliskiSql, baglanti, transaction)
                        komut1.Parameters.AddWithValue("@uyeId", uyeId)
                        komut1.ExecuteNonQuery()
                    End Using

                    ' 2. Kişiyi ana müşteri yap ve AileID'sini temizle.
                    Dim musteriSql As String = "UPDATE Musteriler SET IsAnaMusteri = 1, AileID = NULL WHERE MusteriId = @uyeId"
                    ' A NULL AileID together with IsAnaMusteri = 1 makes the person a standalone
                    ' head, and AilesiVarMi and GetAileUyeleri then treat them as having no
                    ' family.
                    Using komut2 As New SQLiteCommand(musteriSql, baglanti, transaction)
                        komut2.Parameters.AddWithValue("@uyeId", uyeId)
                        komut2.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return (True, "Kişi aile grubundan başarıyla çıkarıldı ve ana müşteri listesine eklendi.")

                Catch ex As Exception
                    transaction.Rollback()
                    LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.AiledenCikar - UyeID: {uyeId}")
                    Return (False, "İşlem sırasında bir veritabanı hatası oluştu: " & ex.Message)
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Reads one customer's editable fields as strings. The first element is True only when the row
    ''' was found and read. A non-positive id, a missing row or an error all give False with seven
    ''' empty strings.
    ''' </summary>
    Public Shared Function GetirMusteriDetaylari(musteriId As Integer) As (Basarili As Boolean, AdSoyad As String, Telefon As String, TcKimlik As String, PasaportNo As String, Email As String, DogumTarihi As String, Cinsiyet As String)
        If musteriId <= 0 Then Return (False, "", "", "", "", "", "", "")

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand("SELECT AdSoyad, Telefon, TcKimlik, PasaportNo, Email, DogumTarihi, Cinsiyet FROM Musteriler WHERE MusteriId = @id", baglanti)
                    komut.Parameters.AddWithValue("@id", musteriId)
                    Using reader As SQLiteDataReader = komut.ExecuteReader()
                        If reader.Read() Then
                            Dim ad As String = reader("AdSoyad").ToString()
                            Dim tel As String = reader("Telefon").ToString()
                            Dim tc As String = reader("TcKimlik").ToString()
                            ' DBNull.ToString() already yields an empty string, so the other
                            ' columns also read as empty text when NULL, even without this check.
                            Dim pasaport As String = If(IsDBNull(reader("PasaportNo")), "", reader("PasaportNo").ToString())
                            Dim email As String = reader("Email").ToString()
                            Dim dogum As String = ""
                            If Not IsDBNull(reader("DogumTarihi")) Then
                                ' Convert.ToDateTime interprets the stored value, and the result
                                ' is shown day first with dots as dd.MM.yyyy. A value that cannot
                                ' be converted throws, which the Catch below turns into the
                                ' failure tuple.
                                dogum = Convert.ToDateTime(reader("DogumTarihi")).ToString("dd.MM.yyyy")
                            End If
                            Dim cinsiyet As String = reader("Cinsiyet").ToString()

                            Return (True, ad, tel, tc, pasaport, email, dogum, cinsiyet)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are logged and fall through to the failure tuple below.
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.GetirMusteriDetaylari - MusteriID: {musteriId}")
        End Try

        Return (False, "", "", "", "", "", "", "")
    End Function
    ''' <summary>
    ''' Moves an already registered customer under a head's family, all in one transaction. It
    ''' clears all the customer's kinship rows, sets IsAnaMusteri = 0 and the head's AileID, then
    ''' writes a head-to-customer row, plus a customer-to-head row for a spouse. The customer's
    ''' former Aileler row and any members left in it are not changed.
    ''' </summary>
    Public Shared Function MevcutMusteriyiAileyeEkle(anaMusteriId As Integer, eklenecekMusteriId As Integer, yakinlikTipiId As Integer, yakinlikTipiAdi As String) As (Basarili As Boolean, Mesaj As String)
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Eski aile ilişkisini ve aile ID'sini temizle
                    Dim deleteIliskiSql As String = "DELETE FROM MusteriIliskileri WHERE KaynakMusteriID = @eklenecekId OR HedefMusteriID = @eklenecekId"
                    ' Removes rows in both directions, so the customer keeps no link to anyone
                    ' from the previous family.
                    Using cmd As New SQLiteCommand(deleteIliskiSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@eklenecekId", eklenecekMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 2. Müşterinin ana müşteri özelliğini kaldır ve yeni aileye ata
                    Dim updateMusteriSql As String = "UPDATE Musteriler SET IsAnaMusteri = 0, AileID = (SELECT AileID FROM Musteriler WHERE MusteriId = @anaMusteriId) WHERE MusteriId = @eklenecekMusteriId"
                    ' The subquery reads the head's AileID inside the same statement. If the head
                    ' has none, the customer's AileID becomes NULL.
                    Using cmd As New SQLiteCommand(updateMusteriSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                        cmd.Parameters.AddWithValue("@eklenecekMusteriId", eklenecekMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 3. Yeni ilişki kaydı oluştur
                    Dim kaynakId = anaMusteriId
                    ' Same head-to-member direction as in AileBirlestir.
                    Dim insertIliskiSql As String = "INSERT INTO MusteriIliskileri (KaynakMusteriID, HedefMusteriID, YakinlikTipiID) VALUES (@kaynakId, @hedefId, @yakinlikId)"
                    Using cmd As New SQLiteCommand(insertIliskiSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@kaynakId", kaynakId)
                        cmd.Parameters.AddWithValue("@hedefId", eklenecekMusteriId)
                        cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 4. Eğer eşi ise, çift yönlü ilişki kuralı gereği diğer kaydı da oluştur/güncelle
                    If yakinlikTipiAdi.ToLower() = "eşi" Then
                        ' Adds the reverse customer-to-head row. The name was lowercased before
                        ' the comparison, as in AileBirlestir.
                        Using cmd As New SQLiteCommand(insertIliskiSql, baglanti, transaction)
                            cmd.Parameters.AddWithValue("@kaynakId", eklenecekMusteriId)
                            cmd.Parameters.AddWithValue("@hedefId", kaynakId)
                            cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If

                    transaction.Commit()
                    Return (True, "Mevcut müşteri aileye başarıyla eklendi.")

                Catch ex As Exception
                    transaction.Rollback()
                    LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.MevcutMusteriyiAileyeEkle")
                    Return (False, "İşlem sırasında bir hata oluştu: " & ex.Message)
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Loads a family member for editing: the customer's fields from Musteriler, then the kinship
    ''' type from the head-to-member row only. Returns Nothing when the customer row is missing.
    ''' YakinlikTipiID stays -1 when there is no such relation, including when only the reverse
    ''' member-to-head row exists. Errors are written to the console and rethrown.
    ''' </summary>
    Public Shared Function GetirAileUyesiDetaylari(anaMusteriId As Integer, duzenlenenMusteriId As Integer) As (AdSoyad As String, Telefon As String, TcKimlik As String, PasaportNo As String, Email As String, DogumTarihiString As String, Cinsiyet As String, YakinlikTipiID As Integer)?
        Try

            ' Değişken tanımlamaları
            Dim adSoyad As String = ""
            Dim telefon As String = ""
            Dim tcKimlik As String = ""
            Dim pasaportNo As String = ""
            Dim email As String = ""
            Dim dogumTarihi As String = ""
            Dim cinsiyet As String = ""
            Dim yakinlikTipiId As Integer = -1

            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Müşteri temel bilgilerini getir
                Dim musteriSql As String = "SELECT AdSoyad, Telefon, TcKimlik, PasaportNo, Email, DogumTarihi, Cinsiyet FROM Musteriler WHERE MusteriId = @id"
                Using cmd As New SQLiteCommand(musteriSql, baglanti)
                    cmd.Parameters.AddWithValue("@id", duzenlenenMusteriId)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            adSoyad = reader("AdSoyad").ToString()
                            telefon = reader("Telefon").ToString()
                            tcKimlik = reader("TcKimlik").ToString()
                            pasaportNo = If(IsDBNull(reader("PasaportNo")), "", reader("PasaportNo").ToString())
                            email = reader("Email").ToString()

                            ' Tarih kontrolü
                            If Not IsDBNull(reader("DogumTarihi")) Then
                                ' Same dd.MM.yyyy form as GetirMusteriDetaylari. A value that
                                ' cannot be converted throws and is rethrown below.
                                dogumTarihi = Convert.ToDateTime(reader("DogumTarihi")).ToString("dd.MM.yyyy")
                            End If

                            cinsiyet = reader("Cinsiyet").ToString()
                        Else
                            ' Kayıt bulunamadı
                            Return Nothing
                        End If
                    End Using
                End Using

                ' Yakınlık tipini getir
                Dim iliskiSql As String = "SELECT YakinlikTipiID FROM MusteriIliskileri WHERE KaynakMusteriID = @anaId AND HedefMusteriID = @hedefId"
                ' If several rows exist for the pair, ExecuteScalar returns the type from the
                ' first one.
                Using cmd As New SQLiteCommand(iliskiSql, baglanti)
                    cmd.Parameters.AddWithValue("@anaId", anaMusteriId)
                    cmd.Parameters.AddWithValue("@hedefId", duzenlenenMusteriId)
                    Dim sonuc As Object = cmd.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        yakinlikTipiId = Convert.ToInt32(sonuc)
                    End If
                End Using
            End Using

            ' Sonucu döndür
            Return (adSoyad, telefon, tcKimlik, pasaportNo, email, dogumTarihi, cinsiyet, yakinlikTipiId)

        Catch ex As Exception
            Console.WriteLine("GetirAileUyesiDetaylari Hatası: " & ex.Message)
            Throw ' Hatayı yukarı attır ki göreceğiz
        End Try
    End Function
    ''' <summary>
    ''' Creates a new customer as a non-head member of the head's family and records the kinship,
    ''' all in one transaction. If the head has no AileID yet, for example after AiledenCikar, a
    ''' family named after the head is created and assigned first. Returns True on success and
    ''' rethrows any error after rollback. Values are stored untrimmed, and no uniqueness or spouse
    ''' check runs here.
    ''' </summary>
    Public Shared Function AileUyesiEkle(anaMusteriId As Integer, adSoyad As String, telefon As String, tcKimlik As String, pasaportNo As String, email As String, dogumTarihi As Object, cinsiyet As String, yakinlikTipiId As Integer, yakinlikTipiAdi As String) As Boolean
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' 1. Önce yeni müşteri için aile grubu oluştur
                    Dim aileIdObj As Object

                    ' Önce ana müşterinin zaten bir AileID'si var mı diye kontrol et
                    Using cmd As New SQLiteCommand("SELECT AileID FROM Musteriler WHERE MusteriId = @anaMusteriId", baglanti, transaction)
                        cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                        ' ExecuteScalar returns Nothing when the head row is missing and DBNull
                        ' when AileID is NULL. Both lead to the family creation below, where a
                        ' missing head throws.
                        aileIdObj = cmd.ExecuteScalar()
                    End Using

                    ' Eğer ana müşterinin AileID'si yoksa oluştur
                    If aileIdObj Is Nothing OrElse IsDBNull(aileIdObj) Then
                        Dim aileAdi As String = ""

                        ' Ana müşterinin adını al
                        Using cmd As New SQLiteCommand("SELECT AdSoyad FROM Musteriler WHERE MusteriId = @anaMusteriId", baglanti, transaction)
                            cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                            Dim anaMusteriAdObj As Object = cmd.ExecuteScalar()
                            If anaMusteriAdObj IsNot Nothing AndAlso Not IsDBNull(anaMusteriAdObj) Then
                                aileAdi = anaMusteriAdObj.ToString()
                            Else
                                ' Throwing inside the Try triggers the rollback and rethrow below,
                                ' so no family row is left behind.
                                Throw New Exception("Aile grubu oluşturulacak ana müşteri bulunamadı.")
                            End If
                        End Using

                        ' The family name is the head's stored name followed by ' Ailesi', without
                        ' trimming.
                        aileAdi = aileAdi & " Ailesi"

                        ' Yeni aile kaydı oluştur
                        Dim yeniAileId As Long
                        Using cmd As New SQLiteCommand("INSERT INTO Aileler (AileAdi) VALUES (@aileAdi); SELECT last_insert_rowid();", baglanti, transaction)
                            cmd.Parameters.AddWithValue("@aileAdi", aileAdi)
                            yeniAileId = Convert.ToInt64(cmd.ExecuteScalar())
                        End Using

                        ' Ana müşteriyi yeni aileye ata
                        Using cmd As New SQLiteCommand("UPDATE Musteriler SET AileID = @aileId WHERE MusteriId = @anaMusteriId", baglanti, transaction)
                            cmd.Parameters.AddWithValue("@aileId", yeniAileId)
                            cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If

                    ' 2. Yeni müşteri kaydını oluştur
                    Dim yeniMusteriId As Long
                    ' The AileID subquery runs inside the same transaction, so it sees the family
                    ' that may have just been assigned above.
                    Dim musteriSql As String = "INSERT INTO Musteriler (AdSoyad, Telefon, TcKimlik, PasaportNo, Email, IsAnaMusteri, AileID, DogumTarihi, Cinsiyet) " &
                                          "VALUES (@ad, @tel, @tc, @pasaport, @email, 0, (SELECT AileID FROM Musteriler WHERE MusteriId = @anaMusteriId), @dogumTarihi, @cinsiyet); " &
                                          "SELECT last_insert_rowid();"

                    Using cmd As New SQLiteCommand(musteriSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@ad", adSoyad)
                        cmd.Parameters.AddWithValue("@tel", telefon)
                        cmd.Parameters.AddWithValue("@tc", tcKimlik)
                        cmd.Parameters.AddWithValue("@pasaport", pasaportNo)
                        cmd.Parameters.AddWithValue("@email", email)
                        cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                        cmd.Parameters.AddWithValue("@dogumTarihi", dogumTarihi)
                        cmd.Parameters.AddWithValue("@cinsiyet", cinsiyet)

                        ' The new rowid becomes the member id used in the relation rows.
                        yeniMusteriId = Convert.ToInt64(cmd.ExecuteScalar())
                    End Using

                    ' 3. Yakınlık ilişkisini oluştur
                    Dim iliskiSql As String = "INSERT INTO MusteriIliskileri (KaynakMusteriID, HedefMusteriID, YakinlikTipiID) " &
                                          "VALUES (@kaynakId, @hedefId, @yakinlikId)"

                    Using cmd As New SQLiteCommand(iliskiSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@kaynakId", anaMusteriId)
                        cmd.Parameters.AddWithValue("@hedefId", yeniMusteriId)
                        cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' 4. Eğer eşse çift taraflı ilişki oluştur
                    If yakinlikTipiAdi = "Eşi" Then
                        ' Reached only for 'Eşi' with exactly that casing, because this method
                        ' compares the name without lowercasing. It adds the reverse
                        ' member-to-head row.
                        Using cmd As New SQLiteCommand(iliskiSql, baglanti, transaction)
                            cmd.Parameters.AddWithValue("@kaynakId", yeniMusteriId)
                            cmd.Parameters.AddWithValue("@hedefId", anaMusteriId)
                            cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If

                    transaction.Commit()
                    Return True

                Catch ex As Exception
                    transaction.Rollback()
                    Console.WriteLine("AileUyesiEkle Hatası: " & ex.Message)
                    Throw ' Hatayı yukarı attır ki göreceğiz
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Updates the member's fields and the head→member kinship type. Values are stored untrimmed
    ''' and uniqueness is not checked here. A missing kinship row is not created, because no
    ''' INSERT statement runs.
    ''' </summary>
    Public Shared Function AileUyesiGuncelle(anaMusteriId As Integer, duzenlenenMusteriId As Integer, adSoyad As String, telefon As String, tcKimlik As String, pasaportNo As String, email As String, dogumTarihi As Object, cinsiyet As String, yakinlikTipiId As Integer, yakinlikTipiAdi As String) As Boolean
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' Müşteri bilgilerini güncelle
                    Dim musteriSql As String = "UPDATE Musteriler SET " &
                                          "AdSoyad = @ad, " &
                                          "Telefon = @tel, " &
                                          "TcKimlik = @tc, " &
                                          "PasaportNo = @pasaport, " &
                                          "Email = @email, " &
                                          "DogumTarihi = @dt, " &
                                          "Cinsiyet = @cinsiyet " &
                                          "WHERE MusteriId = @id"

                    Using cmd As New SQLiteCommand(musteriSql, baglanti, transaction)
                        ' Same set of fields as Guncelle, but bound without trimming.
                        cmd.Parameters.AddWithValue("@ad", adSoyad)
                        cmd.Parameters.AddWithValue("@tel", telefon)
                        cmd.Parameters.AddWithValue("@tc", tcKimlik)
                        cmd.Parameters.AddWithValue("@pasaport", pasaportNo)
                        cmd.Parameters.AddWithValue("@email", email)
                        cmd.Parameters.AddWithValue("@dt", dogumTarihi)
                        cmd.Parameters.AddWithValue("@cinsiyet", cinsiyet)
                        cmd.Parameters.AddWithValue("@id", duzenlenenMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' Yakınlık tipini güncelle
                    Dim iliskiSql As String = "UPDATE MusteriIliskileri SET " &
                                          "YakinlikTipiID = @yakinlikId " &
                                          "WHERE KaynakMusteriID = @kaynakId AND HedefMusteriID = @hedefId"

                    Using cmd As New SQLiteCommand(iliskiSql, baglanti, transaction)
                        cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                        cmd.Parameters.AddWithValue("@kaynakId", anaMusteriId)
                        cmd.Parameters.AddWithValue("@hedefId", duzenlenenMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    ' Eğer eş olarak belirlenirse, çift taraflı ilişki de güncellenmeli
                    If yakinlikTipiAdi = "Eşi" Then
                        ' The comparison is exact here, as in AileUyesiEkle.
                        Dim karsiTarafIliskiSql As String = "UPDATE MusteriIliskileri SET " &
                                                        "YakinlikTipiID = @yakinlikId " &
                                                        "WHERE KaynakMusteriID = @hedefId AND HedefMusteriID = @kaynakId"

                        Using cmd As New SQLiteCommand(karsiTarafIliskiSql, baglanti, transaction)
                            cmd.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)
                            ' @kaynakId holds the head and @hedefId the member, while the SQL
                            ' swaps their roles, so this updates the member-to-head row. Example:
                            ' head 10 and member 20 update the row with KaynakMusteriID 20 and
                            ' HedefMusteriID 10.
                            cmd.Parameters.AddWithValue("@kaynakId", anaMusteriId)
                            cmd.Parameters.AddWithValue("@hedefId", duzenlenenMusteriId)
                            cmd.ExecuteNonQuery()
                        End Using
                    Else
                        ' For any other type the reverse row is deleted, so changing a spouse to
                        ' another kinship leaves only the head-to-member row.
                        Dim karsiTarafSilSql As String = "DELETE FROM MusteriIliskileri WHERE KaynakMusteriID = @hedefId AND HedefMusteriID = @kaynakId"
                        Using cmd As New SQLiteCommand(karsiTarafSilSql, baglanti, transaction)
                            cmd.Parameters.AddWithValue("@kaynakId", anaMusteriId)
                            cmd.Parameters.AddWithValue("@hedefId", duzenlenenMusteriId)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If

                    transaction.Commit()
                    Return True

                Catch ex As Exception
                    transaction.Rollback()
                    Console.WriteLine("AileUyesiGuncelle Hatası: " & ex.Message)
                    Throw ' Hatayı yukarı attır ki göreceğiz
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Checks a planned kinship before it is saved, and only the 'Eşi' type is restricted, to one
    ''' spouse per head. The type name is read from YakinlikTipleri, and an unknown id gives an
    ''' empty name, which passes. Database errors give a failure result.
    ''' </summary>
    Public Shared Function IliskiGecerliMi(anaMusteriId As Integer, hedefMusteriId As Integer, yakinlikTipiId As Integer) As (Basarili As Boolean, Mesaj As String)
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                ' 1. Gelen yakınlık tipinin adını bul.
                Dim yakinlikTipiAdi As String = ""
                Using komut As New SQLiteCommand("SELECT TipAdi FROM YakinlikTipleri WHERE YakinlikTipiID = @id", baglanti)
                    komut.Parameters.AddWithValue("@id", yakinlikTipiId)
                    Dim sonuc = komut.ExecuteScalar
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        yakinlikTipiAdi = sonuc.ToString()
                    End If
                End Using

                ' 2. Eş değilse kontrol gerekmez.
                If yakinlikTipiAdi <> "Eşi" Then
                    ' The name is compared exactly with the text stored in YakinlikTipleri, so any
                    ' other type needs no further query.
                    Return (True, "")
                End If

                ' 3. Eğer eklenen kişi bir 'Eşi' ise, ana müşterinin zaten bir eşinin olup olmadığını kontrol et.
                Dim kontrolSql As String = "SELECT COUNT(*) FROM MusteriIliskileri " &
                                       "WHERE ((KaynakMusteriID = @anaId AND HedefMusteriID <> @hedefId) OR " &
                                       "(HedefMusteriID = @anaId AND KaynakMusteriID <> @hedefId)) AND YakinlikTipiID = @yakinlikId"
                ' Counts the head's rows of this type in either direction, leaving out rows whose
                ' other side is the person being checked. Example: head 10 with spouse 20 has rows
                ' 10→20 and 20→10. Checking 30 as spouse counts both rows, so it is refused.
                ' Checking 20 again excludes both rows, so the count is 0 and editing the existing
                ' spouse passes.
                Using komut As New SQLiteCommand(kontrolSql, baglanti)
                    komut.Parameters.AddWithValue("@anaId", anaMusteriId)
                    ' Kişi güncelleniyorsa onu hesaba katmamak için bu parametreyi ekle
                    komut.Parameters.AddWithValue("@hedefId", hedefMusteriId)
                    komut.Parameters.AddWithValue("@yakinlikId", yakinlikTipiId)

                    Dim mevcutKayitSayisi As Long = Convert.ToInt64(komut.ExecuteScalar())

                    If mevcutKayitSayisi > 0 Then
                        Return (False, "Bu ana müşteri için zaten bir 'Eşi' kaydı bulunmaktadır. Bir kişiye ikinci bir eş eklenemez.")
                    Else
                        Return (True, "")
                    End If
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("IliskiGecerliMi Hatası: " & ex.Message)
            ' Errors are printed to the console and reported as invalid, which blocks the save.
            Return (False, "İlişki geçerliliği kontrol edilirken bir veritabanı hatası oluştu.")
        End Try
    End Function
    ''' <summary>
    ''' Returns one column of one customer as a raw object. The result is Nothing for a non-positive
    ''' id, a blank or malformed column name, no matching row, or any error, and DBNull.Value when
    ''' the column is NULL, so callers must test for both.
    ''' </summary>
    Public Shared Function GetirTekMusteriAlani(musteriId As Integer, alanAdi As String) As Object
        If musteriId <= 0 OrElse String.IsNullOrWhiteSpace(alanAdi) Then Return Nothing

        ' Alan adı sorguya doğrudan yazıldığı için yalnızca geçerli bir kolon adına izin ver (SQL Injection riskine karşı)
        If Not Regex.IsMatch(alanAdi, "^[A-Za-z_][A-Za-z0-9_]*$") Then Return Nothing

        ' The pattern admits any name shaped like an identifier, not a fixed list. A name that is
        ' not a column of Musteriler passes the check and fails in SQLite, and the Catch turns
        ' that into Nothing.
        Dim sql As String = $"SELECT {alanAdi} FROM Musteriler WHERE MusteriId = @id"

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@id", musteriId)
                    ' ExecuteScalar gives the first column of the first row, or Nothing when no
                    ' row exists.
                    Return komut.ExecuteScalar() ' Tek bir değer döndürür
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.GetirTekMusteriAlani (MusteriID: {musteriId}, Alan: {alanAdi})")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns True when at least one other customer shares this customer's AileID. It runs two
    ''' queries on one connection: one reads the AileID, the other looks for any other row with it.
    ''' No family, a missing customer or an error all give False.
    ''' </summary>
    Public Shared Function AilesiVarMi(musteriId As Integer) As Boolean
        If musteriId <= 0 Then Return False

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sqlAileId As String = "SELECT AileID FROM Musteriler WHERE MusteriId = @id"
                Dim aileId As Object = Nothing
                Using cmdAile As New SQLiteCommand(sqlAileId, baglanti)
                    cmdAile.Parameters.AddWithValue("@id", musteriId)
                    aileId = cmdAile.ExecuteScalar()
                End Using

                If aileId Is Nothing OrElse IsDBNull(aileId) Then Return False

                ' The customer itself is excluded, so a head who is alone in a family counts as
                ' having no family.
                Dim sqlKontrol As String = "SELECT 1 FROM Musteriler WHERE AileID = @aileId AND MusteriId <> @id LIMIT 1"
                Using komutKontrol As New SQLiteCommand(sqlKontrol, baglanti)
                    komutKontrol.Parameters.AddWithValue("@aileId", Convert.ToInt32(aileId))
                    komutKontrol.Parameters.AddWithValue("@id", musteriId)
                    Return komutKontrol.ExecuteScalar() IsNot Nothing ' Eğer bir kayıt varsa (yani 1 değeri döndüyse), sonuç Not Null yani True
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.AilesiVarMi (MusteriID: {musteriId})")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Counts every Rezervasyonlar row whose MusteriId is this customer, whatever its Durum or
    ''' dates. Stays recorded only as a guest in Konaklayanlar are not counted. Non-positive ids and
    ''' errors give 0.
    ''' </summary>
    Public Shared Function GetirMusteriGecmisKonaklamaSayisi(musteriId As Integer) As Integer
        If musteriId <= 0 Then Return 0
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT COUNT(*) FROM Rezervasyonlar WHERE MusteriId = @id"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@id", musteriId)
                    Dim sonuc As Object = komut.ExecuteScalar()
                    ' COUNT(*) without GROUP BY returns exactly one row, so this check only guards
                    ' the conversion.
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        Return Convert.ToInt32(sonuc)
                    End If
                    Return 0
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.GetirMusteriGecmisKonaklamaSayisi (MusteriID: {musteriId})")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Counts all rows in Musteriler, heads and members together. An error returns 0, the same
    ''' value as an empty table.
    ''' </summary>
    Public Shared Function GetirToplamMusteriSayisi() As Integer
        Dim sql As String = "SELECT COUNT(*) FROM Musteriler"
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sql, baglanti)
                    Dim sonuc As Object = komut.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        Return Convert.ToInt32(sonuc)
                    End If
                    Return 0
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.GetirToplamMusteriSayisi")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Counts only rows flagged IsAnaMusteri = 1, which includes customers released by
    ''' AiledenCikar. Returns 0 on error.
    ''' </summary>
    Public Shared Function GetirToplamAnaMusteriSayisi() As Integer
        Dim sql As String = "SELECT COUNT(*) FROM Musteriler WHERE IsAnaMusteri = 1"
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand(sql, baglanti)
                    Dim sonuc As Object = komut.ExecuteScalar()
                    If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
                        Return Convert.ToInt32(sonuc)
                    End If
                    Return 0
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "MusteriYoneticisi.GetirToplamAnaMusteriSayisi")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns the kinship type name stored on the head-to-guest row, joined to YakinlikTipleri.
    ''' The result is empty when either id is non-positive, no row exists, or an error occurs. The
    ''' reverse direction is not checked, so a row written only as guest-to-head is not found.
    ''' </summary>
    Public Shared Function GetirYakinlikAdi(anaMusteriId As Integer, konaklayanMusteriId As Integer) As String
        If anaMusteriId <= 0 OrElse konaklayanMusteriId <= 0 Then Return ""
        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sql As String = "SELECT yt.TipAdi FROM MusteriIliskileri mi " &
                                "INNER JOIN YakinlikTipleri yt ON mi.YakinlikTipiID = yt.YakinlikTipiID " &
                                "WHERE mi.KaynakMusteriID = @anaId AND mi.HedefMusteriID = @konaklayanId"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@anaId", anaMusteriId)
                    komut.Parameters.AddWithValue("@konaklayanId", konaklayanMusteriId)
                    Dim sonuc As Object = komut.ExecuteScalar()
                    ' Only Nothing is tested, because a NULL TipAdi arrives as DBNull, whose
                    ' ToString() is already empty.
                    Return If(sonuc IsNot Nothing, sonuc.ToString(), "")
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.GetirYakinlikAdi (AnaID: {anaMusteriId}, KonaklayanID: {konaklayanMusteriId})")
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Reads the flag through GetirTekMusteriAlani. Nothing or DBNull, from no customer, a bad id,
    ''' an error or a NULL value, gives False. Any other value goes through Convert.ToBoolean, so a
    ''' stored 1 is True and 0 is False.
    ''' </summary>
    Public Shared Function IsAnaMusteri(musteriId As Integer) As Boolean
        Dim sonuc As Object = GetirTekMusteriAlani(musteriId, "IsAnaMusteri")
        If sonuc IsNot Nothing AndAlso Not IsDBNull(sonuc) Then
            Return Convert.ToBoolean(sonuc)
        End If
        Return False
    End Function
    ''' <summary>
    ''' Lists the other members of a customer's family, ordered by name, leaving out the customer
    ''' passed in. The query excludes only that id, so the customer need not be the head. Returns an
    ''' empty list for a non-positive id, no family, or an error.
    ''' </summary>
    Public Shared Function GetAileUyeleri(anaMusteriId As Integer) As List(Of MusteriTemelDto)
        Dim aileUyeleriListesi As New List(Of MusteriTemelDto)
        If anaMusteriId <= 0 Then Return aileUyeleriListesi

        Try
            ' Önce ana müşterinin AileID'sini alalım.
            Dim aileId As Integer = -1
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Dim sqlAileId As String = "SELECT AileID FROM Musteriler WHERE MusteriId = @id"
                Using komutAileId As New SQLiteCommand(sqlAileId, baglanti)
                    komutAileId.Parameters.AddWithValue("@id", anaMusteriId)
                    Dim sonucAileId As Object = komutAileId.ExecuteScalar()
                    If sonucAileId IsNot Nothing AndAlso Not IsDBNull(sonucAileId) Then
                        aileId = Convert.ToInt32(sonucAileId)
                    End If
                End Using

                ' Returns from inside the Using, and the connection is disposed on the way out.
                If aileId = -1 Then Return aileUyeleriListesi ' Aile grubu yoksa boş liste dön.

                ' Şimdi o AileID'ye sahip diğer tüm müşterileri getirelim.
                Dim sql As String = "SELECT MusteriId, AdSoyad, DogumTarihi FROM Musteriler WHERE AileID = @aileId AND MusteriId <> @anaMusteriId ORDER BY AdSoyad"
                Using komut As New SQLiteCommand(sql, baglanti)
                    komut.Parameters.AddWithValue("@aileId", aileId)
                    komut.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                    Using reader As SQLiteDataReader = komut.ExecuteReader()
                        While reader.Read()
                            ' Each member becomes a MusteriTemelDto with its id, its name and its
                            ' birth date, which is Nothing when the stored date is NULL.
                            aileUyeleriListesi.Add(New MusteriTemelDto With {
                            .MusteriId = Convert.ToInt32(reader("MusteriId")),
                            .AdSoyad = reader("AdSoyad").ToString(),
                            .DogumTarihi = If(IsDBNull(reader("DogumTarihi")), Nothing, CType(reader("DogumTarihi"), DateTime?))
                        })
                        End While
                    End Using
                End Using
            End Using

        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.GetAileUyeleri (AnaMusteriID: {anaMusteriId})")
            ' Returns a new empty list, so rows read before the error are dropped.
            Return New List(Of MusteriTemelDto)()
        End Try

        Return aileUyeleriListesi
    End Function
    ''' <summary>
    ''' Returns the customer's AileID, or -1 for a non-positive id, a missing customer or a NULL
    ''' AileID. There is no error handling, so database exceptions reach the caller.
    ''' </summary>
    Private Shared Function GetirMusteriAileId(musteriId As Integer) As Integer
        If musteriId <= 0 Then Return -1

        Dim aileId As Integer = -1
        Dim sqlAileId As String = "SELECT AileID FROM Musteriler WHERE MusteriId = @id"

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using komutAileId As New SQLiteCommand(sqlAileId, baglanti)
                komutAileId.Parameters.AddWithValue("@id", musteriId)
                Dim sonucAileId As Object = komutAileId.ExecuteScalar()
                If sonucAileId IsNot Nothing AndAlso Not IsDBNull(sonucAileId) Then
                    aileId = Convert.ToInt32(sonucAileId)
                End If
            End Using
        End Using
        Return aileId
    End Function

    ' AÇIKLAMA: Verilen AileID'ye sahip TÜM üyeleri (ana müşteri dahil) getirir.
    Private Shared Function GetirTümAile(aileId As Integer) As List(Of Musteri)
        ' Each Musteri gets its id, name, AileID, head flag and gender. Rows come back in no set
        ' order, and exceptions reach the caller.
        Dim aileUyeleriListesi As New List(Of Musteri)
        Dim sql As String = "SELECT MusteriId, AdSoyad, AileID, IsAnaMusteri, Cinsiyet FROM Musteriler WHERE AileID = @aileId"

        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using komut As New SQLiteCommand(sql, baglanti)
                komut.Parameters.AddWithValue("@aileId", aileId)
                Using reader As SQLiteDataReader = komut.ExecuteReader()
                    While reader.Read()
                        aileUyeleriListesi.Add(New Musteri With {
                            .MusteriId = Convert.ToInt32(reader("MusteriId")),
                            .AdSoyad = reader("AdSoyad").ToString(),
                            .AileID = If(reader("AileID") Is DBNull.Value, -1, Convert.ToInt32(reader("AileID"))),
                            .IsAnaMusteri = Convert.ToBoolean(reader("IsAnaMusteri")),
                            .Cinsiyet = reader("Cinsiyet").ToString()
                        })
                    End While
                End Using
            End Using
        End Using
        Return aileUyeleriListesi
    End Function
    ''' <summary>
    ''' Builds the kinship table for the selected customer's family. It finds the AileID, loads
    ''' every member including the head, then passes the selected id and the member list to
    ''' IliskiMotoru.IliskileriHesapla and returns that DataTable. Non-positive ids, no family or no
    ''' members give an empty DataTable. The helpers do not catch errors, so database exceptions
    ''' reach the caller.
    ''' </summary>
    Public Shared Function AileUyeleriniGetir(secilenMusteriId As Integer) As DataTable
        If secilenMusteriId <= 0 Then Return New DataTable()

        ' 1. Adım: Seçilen müşterinin ailesini bul.
        Dim aileId As Integer = GetirMusteriAileId(secilenMusteriId)
        ' A result of -1 from GetirMusteriAileId covers both no family and a missing customer.
        If aileId <= 0 Then
            ' Aile yoksa boş tablo döndür.
            Return New DataTable()
        End If

        ' 2. Adım: Bu aileye ait tüm üyeleri getir.
        Dim aileUyeleri As List(Of Musteri) = GetirTümAile(aileId)
        If aileUyeleri Is Nothing OrElse aileUyeleri.Count = 0 Then Return New DataTable()

        ' 3. Adım: İlişki motorunu çağır ve sonucu döndür.
        Return IliskiMotoru.IliskileriHesapla(secilenMusteriId, aileUyeleri)
    End Function
    ''' <summary>
    ''' Creates a family named from the caller-supplied name plus ' Ailesi' and assigns it to the
    ''' customer, in one transaction. Any AileID the customer already had is overwritten, while the
    ''' old Aileler row and its other members keep their old AileID. Returns the new family id, or
    ''' -1 with a message on error.
    ''' </summary>
    Public Shared Function AileGrubuOlustur(anaMusteriId As Integer, anaMusteriAdi As String) As (Basarili As Boolean, SonucAileID As Integer, Mesaj As String)
        Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
            Using transaction As SQLiteTransaction = baglanti.BeginTransaction()
                Try
                    ' Yeni aile kaydı oluştur
                    Dim yeniAileId As Long
                    Dim aileAdi As String = anaMusteriAdi & " Ailesi"
                    Using cmd As New SQLiteCommand("INSERT INTO Aileler (AileAdi) VALUES (@aileAdi); SELECT last_insert_rowid();", baglanti, transaction)
                        cmd.Parameters.AddWithValue("@aileAdi", aileAdi)
                        yeniAileId = Convert.ToInt64(cmd.ExecuteScalar())
                    End Using

                    ' Ana müşteriyi yeni aileye ata
                    Using cmd As New SQLiteCommand("UPDATE Musteriler SET AileID = @aileId WHERE MusteriId = @anaMusteriId", baglanti, transaction)
                        cmd.Parameters.AddWithValue("@aileId", yeniAileId)
                        cmd.Parameters.AddWithValue("@anaMusteriId", anaMusteriId)
                        cmd.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                    Return (True, CInt(yeniAileId), "Aile grubu başarıyla oluşturuldu.")
                Catch ex As Exception
                    transaction.Rollback()
                    LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.AileGrubuOlustur - AnaMusteriID: {anaMusteriId}")
                    Return (False, -1, "Aile grubu oluşturulurken bir hata oluştu.")
                End Try
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Reads the AileID and name of one customer, with AileID set to -1 when it is NULL. The flag
    ''' is False for a non-positive id, a missing row, or an error, and an error is also logged.
    ''' </summary>
    Public Shared Function GetirTemelMusteriBilgileri(musteriId As Integer) As (Basarili As Boolean, AileID As Integer, AdSoyad As String)
        If musteriId <= 0 Then Return (False, -1, "")

        Try
            Using baglanti As SQLiteConnection = VeriTabani.BaglantiAc()
                Using komut As New SQLiteCommand("SELECT AileID, AdSoyad FROM Musteriler WHERE MusteriId = @id", baglanti)
                    komut.Parameters.AddWithValue("@id", musteriId)
                    Using reader As SQLiteDataReader = komut.ExecuteReader()
                        If reader.Read() Then
                            Dim ad As String = reader("AdSoyad").ToString()
                            Dim aileId As Integer = If(IsDBNull(reader("AileID")), -1, Convert.ToInt32(reader("AileID")))
                            Return (True, aileId, ad)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, $"MusteriYoneticisi.GetirTemelMusteriBilgileri - MusteriID: {musteriId}")
        End Try

        Return (False, -1, "")
    End Function
End Class
