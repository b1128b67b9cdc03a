Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Yönetici şifresi ve güvenlik sorusu için kurallar, tuzlu özet (hash) ve geri döndürülebilir
''' şifreleme. Şifreler ve cevaplar yalnızca özet olarak saklanır; soru ise ekranda yeniden
''' gösterilmesi gerektiği için şifrelenerek saklanır.
''' </summary>
Public Module GuvenlikYardimcisi

    Private Const MIN_SIFRE_UZUNLUGU As Integer = 8
    Private Const TUZ_BOYUTU As Integer = 16
    Private Const OZET_BOYUTU As Integer = 32
    Private Const TEKRAR_SAYISI As Integer = 10000

    ' Soru metnini şifrelemek için programın kendi anahtarı (AES anahtarı bundan türetilir).
    Private Const SIFRELEME_PAROLASI As String = "Sollavio.GuvenlikSorusu"
    Private ReadOnly SIFRELEME_TUZU As Byte() = Encoding.UTF8.GetBytes("Sollavio-Ayarlar")

    ''' <summary>
    ''' Şifre kurallarını denetler; uymuyorsa kullanıcıya gösterilecek nedeni hataMesaji'na yazar.
    ''' </summary>
    Public Function SifreGecerliMi(sifre As String, ByRef hataMesaji As String) As Boolean
        If String.IsNullOrEmpty(sifre) OrElse sifre.Length < MIN_SIFRE_UZUNLUGU Then
            hataMesaji = $"Şifre en az {MIN_SIFRE_UZUNLUGU} karakter uzunluğunda olmalıdır."
            Return False
        End If
        If Not sifre.Any(Function(c) Char.IsUpper(c)) Then
            hataMesaji = "Şifre en az bir büyük harf içermelidir."
            Return False
        End If
        If Not sifre.Any(Function(c) Char.IsLower(c)) Then
            hataMesaji = "Şifre en az bir küçük harf içermelidir."
            Return False
        End If
        If Not sifre.Any(Function(c) Char.IsDigit(c)) Then
            hataMesaji = "Şifre en az bir rakam içermelidir."
            Return False
        End If
        hataMesaji = ""
        Return True
    End Function

    ''' <summary>
    ''' Rastgele bir tuz üretir ve PBKDF2 ile özetler. Dönen tek metin "tuz:özet" (Base64) olarak
    ''' ikisini birden taşır.
    ''' </summary>
    Public Function SifreyiHashleIleSalt(sifre As String) As String
        Dim tuz(TUZ_BOYUTU - 1) As Byte
        Using rng = RandomNumberGenerator.Create()
            rng.GetBytes(tuz)
        End Using
        Dim ozet = OzetHesapla(sifre, tuz)
        Return Convert.ToBase64String(tuz) & ":" & Convert.ToBase64String(ozet)
    End Function

    ''' <summary>
    ''' Girilen şifreyi kayıtlı metindeki tuzla yeniden özetler ve karşılaştırır. Kayıt boş ya da
    ''' bozuksa False döner.
    ''' </summary>
    Public Function SifreDogrula(sifre As String, kayitliHash As String) As Boolean
        If String.IsNullOrEmpty(sifre) OrElse String.IsNullOrEmpty(kayitliHash) Then Return False
        Dim parcalar = kayitliHash.Split(":"c)
        If parcalar.Length <> 2 Then Return False
        Try
            Dim tuz = Convert.FromBase64String(parcalar(0))
            Dim kayitliOzet = Convert.FromBase64String(parcalar(1))
            Return OzetHesapla(sifre, tuz).SequenceEqual(kayitliOzet)
        Catch ex As FormatException
            Return False
        End Try
    End Function

    Private Function OzetHesapla(sifre As String, tuz As Byte()) As Byte()
        Using pbkdf2 As New Rfc2898DeriveBytes(Encoding.UTF8.GetBytes(sifre), tuz, TEKRAR_SAYISI, HashAlgorithmName.SHA256)
            Return pbkdf2.GetBytes(OZET_BOYUTU)
        End Using
    End Function

    ''' <summary>
    ''' Metni AES ile şifreler; rastgele IV başa eklenir ve sonuç Base64 döner. Boş metin boş döner.
    ''' </summary>
    Public Function Sifrele(duzMetin As String) As String
        If String.IsNullOrEmpty(duzMetin) Then Return ""
        Using aes As Aes = Aes.Create()
            aes.Key = AnahtarAl()
            aes.GenerateIV()
            Using sifreleyici = aes.CreateEncryptor()
                Dim veri = Encoding.UTF8.GetBytes(duzMetin)
                Dim sifreli = sifreleyici.TransformFinalBlock(veri, 0, veri.Length)
                Return Convert.ToBase64String(aes.IV.Concat(sifreli).ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Sifrele'nin tersi. Boş ya da çözülemeyen metin için "" döner, böylece soru ayarlanmamış
    ''' sayılır.
    ''' </summary>
    Public Function SifreCoz(sifreliMetin As String) As String
        If String.IsNullOrEmpty(sifreliMetin) Then Return ""
        Try
            Dim tum = Convert.FromBase64String(sifreliMetin)
            Using aes As Aes = Aes.Create()
                aes.Key = AnahtarAl()
                aes.IV = tum.Take(16).ToArray()
                Using cozucu = aes.CreateDecryptor()
                    Dim cozulmus = cozucu.TransformFinalBlock(tum, 16, tum.Length - 16)
                    Return Encoding.UTF8.GetString(cozulmus)
                End Using
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "GuvenlikYardimcisi.SifreCoz")
            Return ""
        End Try
    End Function

    Private Function AnahtarAl() As Byte()
        Using turetici As New Rfc2898DeriveBytes(SIFRELEME_PAROLASI, SIFRELEME_TUZU, TEKRAR_SAYISI)
            Return turetici.GetBytes(32)
        End Using
    End Function

    ''' <summary>
    ''' Güvenlik ayarlarını (My.Settings) diske yazar.
    ''' </summary>
    Public Sub Kaydet()
        My.Settings.Save()
    End Sub

End Module
