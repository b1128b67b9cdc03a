' Stand-in for Google's Drive server (www.googleapis.com, Drive API v3), which cannot be reached
' here. A small HttpListener on 127.0.0.1 that keeps the files sent to it in a folder and serves
' only the calls the program's GoogleDriveHelper and FormYedekleme make:
'   GET    /drive/v3/files            list (q: name contains/=, trashed = false; orderBy; pageSize)
'   GET    /drive/v3/files/{id}       metadata, or the content with alt=media
'   DELETE /drive/v3/files/{id}       delete
'   POST   /upload/drive/v3/files     uploadType=resumable: opens an upload session (the .NET
'   PUT    /upload/drive/v3/files       client library always uploads this way), PUT sends the bytes
' Every call needs an Authorization header, as Drive does; any bearer token is accepted.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json

Public Class Sunucu
    Implements IDisposable

    Private ReadOnly _klasor As String
    Private ReadOnly _port As Integer
    Private ReadOnly _dinleyici As New HttpListener()
    Private _dinlemeIsParcacigi As Thread
    ''' <summary>
    ''' Upload sessions live only in this dictionary, so stopping the process loses unfinished
    ''' uploads. Drive keeps a resumable session URI usable for a week.
    ''' </summary>
    Private ReadOnly _oturumlar As New Dictionary(Of String, YuklemeOturumu)
    Private Shared ReadOnly _jsonAyarlari As New JsonSerializerSettings With {
        .DateParseHandling = DateParseHandling.None,
        .NullValueHandling = NullValueHandling.Ignore}

    ''' <summary>Drive'daki bir dosyanın, istemcinin okuduğu alanları.</summary>
    Public Class DosyaBilgisi
        <JsonProperty("kind")> Public Property Tur As String = "drive#file"
        <JsonProperty("id")> Public Property Id As String
        <JsonProperty("name")> Public Property Ad As String
        <JsonProperty("mimeType")> Public Property MimeTuru As String
        <JsonProperty("createdTime")> Public Property OlusturmaZamani As String
        <JsonProperty("size")> Public Property Boyut As String
    End Class

    Private Class YuklemeOturumu
        Public Bilgi As DosyaBilgisi
        Public Icerik As New MemoryStream()
    End Class

    Public Sub New(klasor As String, port As Integer)
        _klasor = klasor
        _port = port
        _dinleyici.Prefixes.Add($"http://127.0.0.1:{port}/")
    End Sub

    ''' <summary>Programın DriveService'ine verilecek BaseUri.</summary>
    Public ReadOnly Property Adres As String
        Get
            Return $"http://127.0.0.1:{_port}/drive/v3/"
        End Get
    End Property

    Public Sub Baslat()
        Directory.CreateDirectory(_klasor)
        _dinleyici.Start()
        _dinlemeIsParcacigi = New Thread(AddressOf Dinle) With {.IsBackground = True}
        _dinlemeIsParcacigi.Start()
    End Sub

    Public Sub Durdur()
        If _dinleyici.IsListening Then _dinleyici.Stop()
        _dinleyici.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Durdur()
    End Sub

    Private Sub Dinle()
        ' İstekler sırayla işlenir; dosya ve oturum listesi için kilit gerekmez.
        While _dinleyici.IsListening
            Dim baglam As HttpListenerContext
            Try
                baglam = _dinleyici.GetContext()
            Catch
                Exit While
            End Try
            Isle(baglam)
        End While
    End Sub

    Private Sub Isle(baglam As HttpListenerContext)
        Dim istek = baglam.Request
        Dim yanit = baglam.Response
        Try
            If String.IsNullOrEmpty(istek.Headers("Authorization")) Then
                HataYaz(yanit, 401, "Login Required.")
                Return
            End If
            Dim yol = istek.Url.AbsolutePath.TrimEnd("/"c)
            Dim sorgu = istek.QueryString
            If yol = "/drive/v3/files" AndAlso istek.HttpMethod = "GET" Then
                Listele(sorgu, yanit)
            ElseIf yol.StartsWith("/drive/v3/files/") Then
                Dim id = Uri.UnescapeDataString(yol.Substring("/drive/v3/files/".Length))
                Dim bilgi = BilgiOku(id)
                If bilgi Is Nothing Then
                    HataYaz(yanit, 404, $"File not found: {id}.")
                ElseIf istek.HttpMethod = "DELETE" Then
                    File.Delete(IcerikYolu(id))
                    File.Delete(BilgiYolu(id))
                    yanit.StatusCode = 204
                ElseIf istek.HttpMethod = "GET" AndAlso sorgu("alt") = "media" Then
                    Dim icerik = File.ReadAllBytes(IcerikYolu(id))
                    yanit.ContentType = If(bilgi.MimeTuru, "application/octet-stream")
                    yanit.ContentLength64 = icerik.Length
                    yanit.OutputStream.Write(icerik, 0, icerik.Length)
                ElseIf istek.HttpMethod = "GET" Then
                    ' The metadata returned holds every stored field, and the fields query
                    ' parameter is ignored. Drive returns only kind, id, name and mimeType unless
                    ' fields asks for more.
                    JsonYaz(yanit, 200, bilgi)
                Else
                    HataYaz(yanit, 405, "Method not allowed.")
                End If
            ElseIf yol = "/upload/drive/v3/files" AndAlso sorgu("uploadType") = "resumable" Then
                If istek.HttpMethod = "POST" Then
                    OturumAc(istek, yanit)
                ElseIf istek.HttpMethod = "PUT" Then
                    ParcaAl(istek, yanit)
                Else
                    HataYaz(yanit, 405, "Method not allowed.")
                End If
            Else
                HataYaz(yanit, 404, $"Not found: {istek.HttpMethod} {yol}")
            End If
        Catch ex As Exception
            Try
                HataYaz(yanit, 500, ex.Message)
            Catch
            End Try
        Finally
            yanit.Close()
        End Try
    End Sub

    Private Sub Listele(sorgu As Specialized.NameValueCollection, yanit As HttpListenerResponse)
        Dim dosyalar = Directory.GetFiles(_klasor, "*.json").Select(Function(f) JsonConvert.DeserializeObject(Of DosyaBilgisi)(File.ReadAllText(f), _jsonAyarlari)).ToList()

        ' q: yalnızca istemcinin kullandığı koşullar ("and" ile bağlı).
        Dim q = sorgu("q")
        If Not String.IsNullOrWhiteSpace(q) Then
            For Each kosul In System.Text.RegularExpressions.Regex.Split(q, "\s+and\s+", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                Dim m = System.Text.RegularExpressions.Regex.Match(kosul.Trim(), "^name\s+(contains|=)\s+'((?:[^'\\]|\\.)*)'$")
                If m.Success Then
                    Dim deger = m.Groups(2).Value.Replace("\'", "'").Replace("\\", "\")
                    If m.Groups(1).Value = "contains" Then
                        ' This is a case-sensitive substring test anywhere in the name. Drive's
                        ' name contains only does prefix matching, so "World" finds "HelloWorld"
                        ' here but not on Drive.
                        dosyalar = dosyalar.Where(Function(d) d.Ad.Contains(deger)).ToList()
                    Else
                        dosyalar = dosyalar.Where(Function(d) d.Ad = deger).ToList()
                    End If
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(kosul.Trim(), "^trashed\s*=\s*false$") Then
                    ' Çöp kutusu yok: silinen dosya hemen gider.
                Else
                    ' Any other term gives 400, including terms Drive accepts, such as mimeType or
                    ' parents conditions.
                    HataYaz(yanit, 400, $"Invalid Value: q ({kosul})")
                    Return
                End If
            Next
        End If

        Dim orderBy = sorgu("orderBy")
        If Not String.IsNullOrWhiteSpace(orderBy) Then
            Dim sirali As IOrderedEnumerable(Of DosyaBilgisi) = Nothing
            For Each alan In orderBy.Split(","c).Select(Function(a) a.Trim())
                Dim azalan = alan.EndsWith(" desc")
                Dim ad = alan.Split(" "c)(0)
                Dim anahtar As Func(Of DosyaBilgisi, String)
                If ad = "createdTime" Then
                    anahtar = Function(d) d.OlusturmaZamani
                ElseIf ad = "name" Then
                    anahtar = Function(d) d.Ad
                Else
                    ' Only createdTime and name can be sorted on. Other keys Drive allows, such as
                    ' modifiedTime, get 400 here.
                    HataYaz(yanit, 400, $"Invalid Value: orderBy ({alan})")
                    Return
                End If
                If sirali Is Nothing Then
                    sirali = If(azalan, dosyalar.OrderByDescending(anahtar, StringComparer.Ordinal), dosyalar.OrderBy(anahtar, StringComparer.Ordinal))
                Else
                    sirali = If(azalan, sirali.ThenByDescending(anahtar, StringComparer.Ordinal), sirali.ThenBy(anahtar, StringComparer.Ordinal))
                End If
            Next
            dosyalar = sirali.ToList()
        End If

        Dim sayfaBoyutu = 100
        If Not String.IsNullOrEmpty(sorgu("pageSize")) Then sayfaBoyutu = CInt(sorgu("pageSize"))
        ' No nextPageToken is ever returned and pageToken is ignored, so files past the first
        ' pageSize cannot be listed. Drive pages through them and caps pageSize at 1000, which
        ' this code does not.
        JsonYaz(yanit, 200, New With {.kind = "drive#fileList", .files = dosyalar.Take(sayfaBoyutu).ToList()})
    End Sub

    ''' <summary>
    ''' Devam ettirilebilir yüklemenin ilk adımı: gövde dosyanın bilgisidir; yanıtın Location
    ''' başlığı baytların gönderileceği adrestir.
    ''' </summary>
    Private Sub OturumAc(istek As HttpListenerRequest, yanit As HttpListenerResponse)
        Dim govde As String
        Using okuyucu As New StreamReader(GovdeAkisi(istek), Encoding.UTF8)
            govde = okuyucu.ReadToEnd()
        End Using
        Dim bilgi = If(String.IsNullOrWhiteSpace(govde), New DosyaBilgisi(), JsonConvert.DeserializeObject(Of DosyaBilgisi)(govde, _jsonAyarlari))
        If String.IsNullOrEmpty(bilgi.Ad) Then bilgi.Ad = "Untitled"
        If String.IsNullOrEmpty(bilgi.MimeTuru) Then bilgi.MimeTuru = If(istek.Headers("X-Upload-Content-Type"), "application/octet-stream")
        Dim oturumId = Guid.NewGuid().ToString("N")
        _oturumlar(oturumId) = New YuklemeOturumu With {.Bilgi = bilgi}
        yanit.StatusCode = 200
        yanit.Headers("Location") = $"http://127.0.0.1:{_port}/upload/drive/v3/files?uploadType=resumable&upload_id={oturumId}"
    End Sub

    ''' <summary>
    ''' Content-Range "bytes a-b/toplam" (ya da toplam "*", ya da "bytes */toplam") ile gelen
    ''' parçayı ekler; son parçada dosyayı kaydeder ve bilgisini döner, yoksa 308 ile devam ister.
    ''' </summary>
    Private Sub ParcaAl(istek As HttpListenerRequest, yanit As HttpListenerResponse)
        Dim oturumId = istek.QueryString("upload_id")
        If oturumId Is Nothing OrElse Not _oturumlar.ContainsKey(oturumId) Then
            HataYaz(yanit, 404, "Upload session not found.")
            Return
        End If
        Dim oturum = _oturumlar(oturumId)
        ' Each PUT body is appended as it arrives, and the start offset in Content-Range is not
        ' compared with the bytes already held. Drive places a chunk at the offset that header
        ' names.
        GovdeAkisi(istek).CopyTo(oturum.Icerik)

        Dim aralik = If(istek.Headers("Content-Range"), "")
        Dim m = System.Text.RegularExpressions.Regex.Match(aralik, "^bytes (?:\d+-\d+|\*)/(\d+|\*)$")
        Dim toplam As Long = -1
        If m.Success AndAlso m.Groups(1).Value <> "*" Then toplam = CLng(m.Groups(1).Value)
        If aralik = "" Then toplam = oturum.Icerik.Length

        If toplam >= 0 AndAlso oturum.Icerik.Length >= toplam Then
            Dim bilgi = oturum.Bilgi
            ' These ids are 32 hex digits. Drive ids can also contain '-' and '_', which BilgiOku
            ' would reject.
            bilgi.Id = Guid.NewGuid().ToString("N")
            bilgi.OlusturmaZamani = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'")
            bilgi.Boyut = oturum.Icerik.Length.ToString()
            File.WriteAllBytes(IcerikYolu(bilgi.Id), oturum.Icerik.ToArray())
            File.WriteAllText(BilgiYolu(bilgi.Id), JsonConvert.SerializeObject(bilgi, _jsonAyarlari))
            _oturumlar.Remove(oturumId)
            JsonYaz(yanit, 200, bilgi)
        Else
            yanit.StatusCode = 308
            If oturum.Icerik.Length > 0 Then yanit.Headers("Range") = $"bytes=0-{oturum.Icerik.Length - 1}"
        End If
    End Sub

    ''' <summary>İstemci kütüphanesi gövdeleri gzip ile sıkıştırarak gönderir (GZipEnabled).</summary>
    Private Function GovdeAkisi(istek As HttpListenerRequest) As Stream
        If String.Equals(istek.Headers("Content-Encoding"), "gzip", StringComparison.OrdinalIgnoreCase) Then
            Return New Compression.GZipStream(istek.InputStream, Compression.CompressionMode.Decompress)
        End If
        Return istek.InputStream
    End Function

    Private Function IcerikYolu(id As String) As String
        Return Path.Combine(_klasor, id & ".bin")
    End Function

    Private Function BilgiYolu(id As String) As String
        Return Path.Combine(_klasor, id & ".json")
    End Function

    Private Function BilgiOku(id As String) As DosyaBilgisi
        ' Kimlikler yalnızca harf ve rakamdır; başka bir şey klasör dışına çıkmasın diye reddedilir.
        If Not id.All(Function(c) Char.IsLetterOrDigit(c)) OrElse Not File.Exists(BilgiYolu(id)) Then Return Nothing
        Return JsonConvert.DeserializeObject(Of DosyaBilgisi)(File.ReadAllText(BilgiYolu(id)), _jsonAyarlari)
    End Function

    Private Sub JsonYaz(yanit As HttpListenerResponse, durum As Integer, nesne As Object)
        Dim veri = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(nesne, _jsonAyarlari))
        yanit.StatusCode = durum
        yanit.ContentType = "application/json; charset=UTF-8"
        yanit.ContentLength64 = veri.Length
        yanit.OutputStream.Write(veri, 0, veri.Length)
    End Sub

    ''' <summary>Drive'ın hata biçimi: {"error": {"code", "message", "errors"}}.</summary>
    Private Sub HataYaz(yanit As HttpListenerResponse, durum As Integer, mesaj As String)
        JsonYaz(yanit, durum, New With {.error = New With {.code = durum, .message = mesaj,
                                                             .errors = {New With {.message = mesaj, .domain = "global", .reason = "stub"}}}})
    End Sub
End Class
