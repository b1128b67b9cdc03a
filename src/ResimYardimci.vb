Imports System.IO

Public Class ResimYardimci
    ''' <summary>
    ''' Resmin yolunu vererek byte dizisine dönüştürür.
    ''' </summary>
    ''' <param name="dosyaYolu">Resim dosyasının tam yolu.</param>
    ''' <returns>Byte dizisi olarak resim verisi.</returns>
    Public Shared Function ResmiByteArrayYap(dosyaYolu As String) As Byte()
        If String.IsNullOrWhiteSpace(dosyaYolu) OrElse Not File.Exists(dosyaYolu) Then
            Return Nothing
        End If

        Using fs As New FileStream(dosyaYolu, FileMode.Open, FileAccess.Read)
            Using br As New BinaryReader(fs)
                ' Files larger than Int32.MaxValue bytes make CInt throw OverflowException.
                Return br.ReadBytes(CInt(fs.Length))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Byte dizisinden bir resim nesnesi oluşturur.
    ''' </summary>
    ''' <param name="bytes">Byte dizisi olarak resim verisi.</param>
    ''' <returns>Image nesnesi.</returns>
    Public Shared Function ByteArraydenResimYap(bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then
            Return Nothing
        End If

        Using ms As New MemoryStream(bytes)
            Using img As Image = Image.FromStream(ms)
                ' Image.FromStream needs its stream kept open for the image's whole life, so the
                ' picture is copied into a new Bitmap, which lets both the stream and the first
                ' image be disposed here.
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Puts a new image in the box and disposes the one it replaces, unless that is the shared
    ''' placeholder, which stays in use, or the new image itself.
    ''' </summary>
    Public Shared Sub ResmiDegistir(pb As PictureBox, yeniResim As Image, yerTutucuResim As Image)
        Dim eskiResim As Image = pb.Image
        pb.Image = yeniResim
        If eskiResim IsNot Nothing AndAlso eskiResim IsNot yerTutucuResim AndAlso eskiResim IsNot yeniResim Then
            eskiResim.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Kullanıcının bir resim dosyası seçmesini sağlar.
    ''' </summary>
    ''' <param name="secilenDosyaYolu">Seçilen resmin tam yolu.</param>
    ''' <returns>Seçilen resmin Image nesnesi ya da Nothing.</returns>
    Public Shared Function ResimSec(Optional ByRef secilenDosyaYolu As String = "") As Image
        Dim ofd As New OpenFileDialog()
        ofd.Title = "Bir resim seçin"
        ofd.Filter = "Resim Dosyaları|*.jpg;*.jpeg;*.png;*.bmp|Tüm Dosyalar|*.*"

        If ofd.ShowDialog() = DialogResult.OK Then
            ' On cancel the caller's path is left unchanged.
            secilenDosyaYolu = ofd.FileName
            ' Image.FromFile keeps the file locked until the caller disposes the returned image.
            Return Image.FromFile(secilenDosyaYolu)
        End If

        Return Nothing
    End Function
End Class
