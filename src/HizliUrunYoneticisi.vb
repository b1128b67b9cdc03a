Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' One tile of the quick-product strip. IsHizliUrun is False for a suggestion (a product that is
''' not in HizliUrunler).
''' </summary>
Public Class HizliUrunDto
    Public Property UrunId As Integer
    Public Property UrunAdi As String
    Public Property Resim As Byte()
    Public Property IsHizliUrun As Boolean
End Class

''' <summary>
''' Data work of the quick-product strip (restaurant floor and folio) over the HizliUrunler table.
''' The limit MAKSIMUM_HIZLI_URUN_SAYISI (GenelAyarlar) is checked in HizliUrunEkle.
''' </summary>
Public Class HizliUrunYoneticisi

    Private Const URUN_SORGUSU As String =
        "SELECT u.UrunId, u.UrunAdi, " &
        "(SELECT r.Resim FROM Resimler r WHERE r.UrunId = u.UrunId LIMIT 1) AS Resim, " &
        "CASE WHEN h.UrunId IS NULL THEN 0 ELSE 1 END AS IsHizliUrun " &
        "FROM Urunler u LEFT JOIN HizliUrunler h ON h.UrunId = u.UrunId "

    Private Shared Function DtoOku(rd As SQLiteDataReader) As HizliUrunDto
        Return New HizliUrunDto With {
            .UrunId = CInt(rd("UrunId")),
            .UrunAdi = rd("UrunAdi").ToString(),
            .Resim = If(IsDBNull(rd("Resim")), Nothing, DirectCast(rd("Resim"), Byte())),
            .IsHizliUrun = CInt(rd("IsHizliUrun")) = 1
        }
    End Function

    ''' <summary>
    ''' Quick products first, then every other product as a suggestion, each group by name.
    ''' </summary>
    Public Shared Function GetirHizliUrunListesi() As List(Of HizliUrunDto)
        Return DbHelper.ExecuteReader(URUN_SORGUSU & "ORDER BY IsHizliUrun DESC, u.UrunAdi", New Dictionary(Of String, Object)(), AddressOf DtoOku)
    End Function

    Public Shared Function GetirHizliUrunDetay(urunId As Integer) As HizliUrunDto
        Return DbHelper.ExecuteReader(URUN_SORGUSU & "WHERE u.UrunId = @id", New Dictionary(Of String, Object) From {{"@id", urunId}}, AddressOf DtoOku).FirstOrDefault()
    End Function

    ''' <summary>
    ''' The next suggestion: a product that is neither a quick product nor among excludeIds, or
    ''' Nothing when none is left.
    ''' </summary>
    Public Shared Function GetirYeniOneri(excludeIds As List(Of Integer)) As HizliUrunDto
        For Each urun In GetirHizliUrunListesi().Where(Function(u) Not u.IsHizliUrun)
            If excludeIds Is Nothing OrElse Not excludeIds.Contains(urun.UrunId) Then Return urun
        Next
        Return Nothing
    End Function

    Public Shared Function GetirUrunResmi(urunId As Integer) As Byte()
        Return New UrunYoneticisi().UrunResminiGetir(urunId)
    End Function

    ''' <summary>
    ''' Adds the product to the quick products unless MAKSIMUM_HIZLI_URUN_SAYISI are already
    ''' stored. Item2 holds the reason when Item1 is False.
    ''' </summary>
    Public Shared Function HizliUrunEkle(urunId As Integer) As (Boolean, String)
        Try
            Using baglanti = VeriTabani.BaglantiAc()
                Using cmdSay As New SQLiteCommand("SELECT COUNT(*) FROM HizliUrunler", baglanti)
                    If Convert.ToInt32(cmdSay.ExecuteScalar()) >= MAKSIMUM_HIZLI_URUN_SAYISI Then
                        Return (False, $"Hızlı satış listenize en fazla {MAKSIMUM_HIZLI_URUN_SAYISI} ürün ekleyebilirsiniz.")
                    End If
                End Using
                Using cmd As New SQLiteCommand("INSERT OR IGNORE INTO HizliUrunler (UrunId) VALUES (@id)", baglanti)
                    cmd.Parameters.AddWithValue("@id", urunId)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return (True, "")
        Catch ex As Exception
            Return (False, ex.Message)
        End Try
    End Function

    Public Shared Function HizliUrunKaldir(urunId As Integer) As Boolean
        Using baglanti = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand("DELETE FROM HizliUrunler WHERE UrunId = @id", baglanti)
                cmd.Parameters.AddWithValue("@id", urunId)
                Return cmd.ExecuteNonQuery() > 0
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Nothing, empty or unreadable bytes give the "no image" picture.
    ''' </summary>
    Public Shared Function BytesToImage(bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return My.Resources.resimyok
        Try
            Using ms As New MemoryStream(bytes)
                Using img = Image.FromStream(ms)
                    ' A copy, so the image does not depend on the closed stream.
                    Return New Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            Return My.Resources.resimyok
        End Try
    End Function

    Public Shared Function ConvertToGrayscale(img As Image) As Image
        If img Is Nothing Then Return Nothing
        Dim gri As New Bitmap(img.Width, img.Height)
        Dim matris As New Imaging.ColorMatrix(New Single()() {
            New Single() {0.3F, 0.3F, 0.3F, 0, 0},
            New Single() {0.59F, 0.59F, 0.59F, 0, 0},
            New Single() {0.11F, 0.11F, 0.11F, 0, 0},
            New Single() {0, 0, 0, 1, 0},
            New Single() {0, 0, 0, 0, 1}})
        Using g = Graphics.FromImage(gri)
            Using attr As New Imaging.ImageAttributes()
                attr.SetColorMatrix(matris)
                g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attr)
            End Using
        End Using
        Return gri
    End Function
End Class
