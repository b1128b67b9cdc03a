' Bitmap kaynaklarından form simgesi üretir (FormKampanyaYonetimi'nin simgesi).
Public Module IconYardimcisi

    Public Function ConvertBitmapToIcon(bmp As Bitmap) As Icon
        Return Icon.FromHandle(bmp.GetHicon())
    End Function

End Module
