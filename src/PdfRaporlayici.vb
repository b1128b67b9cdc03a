Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Builds the gendarmerie guest list as PDF bytes, in the layout of the other report builders
''' (landscape A4, arial.ttf from the fonts folder with IDENTITY_H, grey table header).
''' </summary>
Public Class PdfRaporlayici

    ''' <summary>
    ''' dt is the table from MusteriYoneticisi.GetirJandarmaListesi, one row per guest and stay.
    ''' </summary>
    Public Shared Function JandarmaListesiPdfOlustur(dt As DataTable, baslangic As Date, bitis As Date) As Byte()
        ' CreateFont throws if arial.ttf is not in the system Fonts folder, and nothing here
        ' catches it. IDENTITY_H lets the Turkish letters (ş, ğ, ı, İ) in the titles and data
        ' print.
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontBaslik As New Font(bf, 16, Font.BOLD)
        Dim fontAltBaslik As New Font(bf, 10, Font.ITALIC)
        Dim fontTabloBaslik As New Font(bf, 9, Font.BOLD)
        Dim fontTabloIcerik As New Font(bf, 8, Font.NORMAL)

        ' Rotate swaps the A4 sides, giving landscape. The margins are in points: 25 left and
        ' right, 30 top and bottom.
        Dim document As New Document(PageSize.A4.Rotate(), 25, 25, 30, 30)
        Using memStream As New MemoryStream()
            ' The writer must be bound to memStream before Open, so everything added afterwards is
            ' written into that stream.
            Dim writer As PdfWriter = PdfWriter.GetInstance(document, memStream)
            document.Open()
            document.Add(New Paragraph("Jandarma Konaklama Listesi", fontBaslik) With {.Alignment = Element.ALIGN_CENTER})
            document.Add(New Paragraph($"Dönem: {baslangic:dd.MM.yyyy} - {bitis:dd.MM.yyyy}", fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER})
            document.Add(New Paragraph($"Rapor Çıktı Tarihi: {DateAndTime.Now:dd MMMM yyyy, HH:mm}", fontAltBaslik) With {.Alignment = Element.ALIGN_CENTER, .SpacingAfter = 20})

            ' HeaderRows = 1 repeats the grey header row at the top of each page when the guest
            ' rows run past one page.
            Dim tablo As New PdfPTable(8) With {.WidthPercentage = 100, .HeaderRows = 1}
            ' The widths are relative and add up to 100, so each one is a share of the full page
            ' width. Their order must match basliklar and the cell order in the loop below.
            tablo.SetWidths({20.0F, 12.0F, 11.0F, 10.0F, 12.0F, 10.0F, 10.0F, 15.0F})
            Dim basliklar() As String = {"Ad Soyad", "T.C. Kimlik No", "Pasaport No", "Doğum Tarihi", "Telefon", "Giriş Tarihi", "Çıkış Tarihi", "Oda"}
            For Each baslikText As String In basliklar
                tablo.AddCell(New PdfPCell(New Phrase(baslikText, fontTabloBaslik)) With {.BackgroundColor = BaseColor.LightGray, .HorizontalAlignment = Element.ALIGN_CENTER, .VerticalAlignment = Element.ALIGN_MIDDLE, .Padding = 5})
            Next
            ' Each row must have all eight column names used below. A DataRow indexer throws
            ' ArgumentException for a name the table lacks. A DBNull value prints as an empty
            ' cell.
            For Each satir As DataRow In dt.Rows
                tablo.AddCell(New Phrase(satir("AdSoyad").ToString(), fontTabloIcerik))
                tablo.AddCell(New Phrase(satir("TcKimlik").ToString(), fontTabloIcerik))
                tablo.AddCell(New Phrase(satir("PasaportNo").ToString(), fontTabloIcerik))
                tablo.AddCell(New PdfPCell(New Phrase(TarihYaz(satir("DogumTarihi")), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
                tablo.AddCell(New Phrase(satir("Telefon").ToString(), fontTabloIcerik))
                tablo.AddCell(New PdfPCell(New Phrase(TarihYaz(satir("GirisTarihi")), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
                tablo.AddCell(New PdfPCell(New Phrase(TarihYaz(satir("CikisTarihi")), fontTabloIcerik)) With {.HorizontalAlignment = Element.ALIGN_CENTER})
                tablo.AddCell(New Phrase(satir("OdaAdi").ToString(), fontTabloIcerik))
            Next
            document.Add(tablo)
            document.Add(New Paragraph($"Toplam Kayıt: {dt.Rows.Count}", fontTabloBaslik) With {.SpacingBefore = 10})
            ' Closing the document flushes the last page. MemoryStream.ToArray still returns the
            ' bytes after the writer has closed the stream.
            document.Close()
            writer.Close()
            Return memStream.ToArray()
        End Using
    End Function

    ' SQLite may hand dates back as DateTime or as text; an empty value prints empty.
    Private Shared Function TarihYaz(deger As Object) As String
        Dim tarih As Date
        ' Both DateTime values and date text pass through ToString and TryParse in the current
        ' culture. For example, a stored 1990-05-03 comes out as "03.05.1990".
        If Not IsDBNull(deger) AndAlso Date.TryParse(deger.ToString(), tarih) Then Return tarih.ToString("dd.MM.yyyy")
        ' DBNull gives an empty string here. Text that is not a date is printed unchanged.
        Return deger.ToString()
    End Function

End Class
