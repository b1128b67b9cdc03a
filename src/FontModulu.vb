Imports System.Data.SQLite

Public Partial Module FontModulu

    ' --- KARMAŞIK CONFIG SİSTEMİ YERİNE BASİT VERİTABANI KONTROLÜ ---

    Public Function KullaniciIDGetir() As String
        Return GetFontID()
    End Function

    ''' <summary>
    ''' Decodes Base64 as UTF-8. Malformed or Nothing input yields "" instead of throwing.
    ''' </summary>
    Public Function GetFontName(girdi As String) As String

        ' Base64 olarak gelen girdiyi çöz
        ' Hata yönetimi için Try-Catch kullan, kod patlamasın
        Try
            Dim bytes As Byte() = Convert.FromBase64String(girdi)
            Return System.Text.Encoding.UTF8.GetString(bytes)
        Catch
            Return ""
        End Try
    End Function

    Public Function GetFontStatusLevel() As Integer
        ' Task.Run keeps the Await continuations off the UI context, which this blocking wait
        ' would otherwise deadlock; the caller blocks until the reply arrives.
        Return Task.Run(Function() GetFontStatusLevelAsync()).GetAwaiter().GetResult()
    End Function

    ''' <summary>
    ''' Stores the latest online result in row Id=1 of Ayarlar. A missing row updates nothing, and
    ''' every error is swallowed so the caller never sees one.
    ''' </summary>
    Public Sub UpdateLocalCache(isLicensed As Boolean)
        Try
            Using conn = VeriTabani.BaglantiAc()
                ' 1. Sütun Ekleme İşlemini Ayrı ve Hatasız Yap
                ' Bu SQL satırı her açılışta hata üretmemeli, o yüzden Try-Catch içinde
                Try
                    ' The ALTER fails once the column exists; ignoring that failure lets this run
                    ' on every call.
                    Using cmdAlter = New SQLiteCommand("ALTER TABLE Ayarlar ADD COLUMN SonKontrolTarihi TEXT", conn)
                        cmdAlter.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    ' Zaten varsa sorun değil, devam et.
                End Try

                ' 2. Güncelleme İşlemi
                Dim val As Integer = If(isLicensed, 1, 0)
                ' Only a licensed result records a timestamp. An unlicensed one clears it, so
                ' offline tolerance stays unavailable until the next "Active" reply.
                Dim dateVal As String = If(isLicensed, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), "")

                Using cmd = New SQLiteCommand("UPDATE Ayarlar SET LisansliMi=@l, SonKontrolTarihi=@t WHERE Id=1", conn)
                    cmd.Parameters.AddWithValue("@l", val)
                    cmd.Parameters.AddWithValue("@t", dateVal)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True only when the stored result is licensed and at most 3 days old; any read, parse or
    ''' database error gives False.
    ''' </summary>
    Private Function CheckOfflineTolerance() As Boolean
        Try
            ' LisansliMi ve SonKontrolTarihi kolonlarını oku
            Dim isLicensedVal As Integer = 0
            Dim lastCheckStr As String = ""
            Using conn = VeriTabani.BaglantiAc()
                ' SonKontrolTarihi sütunu yoksa hata olmaması için kontrol edelim
                Using cmd = New SQLiteCommand("SELECT LisansliMi, SonKontrolTarihi FROM Ayarlar WHERE Id = 1;", conn)
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' LisansliMi null değilse değerini al
                            isLicensedVal = If(reader("LisansliMi") IsNot DBNull.Value, Convert.ToInt32(reader("LisansliMi")), 0)

                            ' SonKontrolTarihi null değilse değerini al
                            Try
                                lastCheckStr = If(reader("SonKontrolTarihi") IsNot DBNull.Value, reader("SonKontrolTarihi").ToString(), "")
                            Catch
                                ' Sütun yoksa burası tetiklenebilir
                            End Try
                        End If
                    End Using
                End Using
            End Using

            If isLicensedVal = 1 AndAlso Not String.IsNullOrEmpty(lastCheckStr) Then
                Dim lastDate As DateTime
                If DateTime.TryParse(lastCheckStr, lastDate) Then
                    ' 3 gün (72 saat) içinde ise toleransta
                    If (DateTime.Now - lastDate).TotalDays <= 3 Then
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception
            ' Hata durumunda false
        End Try
        Return False
    End Function

    Public Function RegisterFont(yeniKod As String) As Boolean
        Return False
    End Function

    Public Async Function GetFontStatusLevelAsync() As Task(Of Integer)
        ' Asenkron bir metod çağrıyoruz ve sonucunu bekliyoruz
        Dim resultStr As String = Await LisansIstemcisi.LisansDurumuSorgula(GetFontID())

        Select Case resultStr
            Case "Active"
                ' Lisans aktif ve süresi dolmamış.

                ' Yerel DB'yi güncelle ki çevrimdışı tolerans sistemi güncel kalsın.
                UpdateLocalCache(True)
                ' "Active" and a passed offline check both return 954; every refusal returns 111.
                Return 954

            ' These replies clear the stored licence, so a later outage cannot fall back on
            ' tolerance.
            Case "Pending", "NotFound", "Suspended"
                ' Lisans yok, onaylanmamış veya süresi dolmuş.
                UpdateLocalCache(False)
                Return 111


            ' Any other reply falls back to the stored result instead of refusing outright.
            Case Else
                ' HATA DURUMU: Sunucuya ulaşılamıyor veya API'den bilinmeyen bir yanıt geldi.
                ' Bu durumda doğrudan red etmek yerine, 3 günlük çevrimdışı tolerans kontrolü yapılır.

                ' Tolerans süresi içinde ise kullanıcıyı dışarı atma, çalışmasına izin ver.
                If CheckOfflineTolerance() Then Return 954

                Return 111
        End Select
    End Function
End Module
