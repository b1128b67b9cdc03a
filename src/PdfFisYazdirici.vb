Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' The bill's receipt as a PDF on an 80 mm roll, shown in FormPdfOnizleme. The layout follows
''' FisYazdirici: cancelled lines are left out, comped lines are marked "(İkram)", and the total of a
''' closed bill is the one stored at closing (what was charged, after any discount); that of an open
''' bill is summed from the printed lines.
''' </summary>
Public Class PdfFisYazdirici
    Private ReadOnly _adisyonId As Integer
    Private ReadOnly _adisyonVerisi As DataSet

    Public Sub New(adisyonId As Integer)
        _adisyonId = adisyonId
        _adisyonVerisi = New RestoranYoneticisi().AdisyonDetayGetir(adisyonId)
    End Sub

    Public Sub OlusturVeGoster()
        ' PdfOlustur reads the first row of Adisyon and the Detaylar table with no checks of its
        ' own, so this guard has to run before it is called.
        If _adisyonVerisi Is Nothing OrElse Not _adisyonVerisi.Tables.Contains("Detaylar") OrElse _adisyonVerisi.Tables("Adisyon").Rows.Count = 0 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Fiş oluşturmak için yeterli veri bulunamadı.")
            Return
        End If

        ' The whole PDF is built in memory before the preview opens, and the form is disposed once
        ' the dialog closes.
        Using frm As New FormPdfOnizleme(PdfOlustur())
            frm.ShowDialog()
        End Using
    End Sub

    Private Function PdfOlustur() As Byte()
        ' IDENTITY_H encoding lets the Arial font show Turkish letters such as İ and ş on the
        ' receipt.
        Dim bf As BaseFont = BaseFont.CreateFont(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
        Dim fontBaslik As New Font(bf, 10, Font.BOLD)
        Dim fontKalem As New Font(bf, 8, Font.NORMAL)
        Dim fontToplam As New Font(bf, 9, Font.BOLD)

        Dim adisyonRow As DataRow = _adisyonVerisi.Tables("Adisyon").Rows(0)
        Dim detaylar As DataTable = _adisyonVerisi.Tables("Detaylar")

        ' 80 mm wide; the height grows with the number of lines.
        Dim document As New Document(New Rectangle(226.0F, 260.0F + detaylar.Rows.Count * 24.0F), 10, 10, 10, 10)
        ' With 5 detail rows, the page above is 260 + 5 × 24 = 380 points high. Cancelled rows
        ' count toward the height even though they are not printed.
        Using memStream As New MemoryStream()
            ' The writer must be attached to the stream before document.Open, or nothing is
            ' written into memStream.
            PdfWriter.GetInstance(document, memStream)
            document.Open()
            document.Add(New Paragraph("BİZİM RESTORAN", fontBaslik))
            document.Add(New Paragraph("Masa: " & adisyonRow("MasaAdi").ToString(), fontKalem))
            document.Add(New Paragraph(Convert.ToDateTime(adisyonRow("AcilisTarihi")).ToString("dd.MM.yyyy HH:mm"), fontKalem))
            document.Add(New Paragraph("Adisyon No: " & _adisyonId, fontKalem) With {.SpacingAfter = 8})
            document.Add(New Paragraph("--------------------------------", fontKalem))

            Dim tablo As New PdfPTable(2) With {.WidthPercentage = 100}
            tablo.SetWidths({70.0F, 30.0F})
            ' This border setting applies only to cells added from a Phrase. Cells built as
            ' PdfPCell ignore DefaultCell, so they set Border themselves.
            tablo.DefaultCell.Border = Rectangle.NO_BORDER
            Dim toplam As Decimal = 0D
            For Each row As DataRow In detaylar.Rows
                ' The match depends on the current culture's uppercasing: under tr-TR, "iptal"
                ' becomes "İPTAL" with a dotted İ.
                Dim kalemDurum As String = row("KalemDurum").ToString().ToUpper()
                If kalemDurum = "İPTAL" Then Continue For
                Dim tutar As Decimal = CDec(row("Tutar"))
                ' Comped lines add their stored Tutar here. This sum is printed only for a bill
                ' that is not closed.
                toplam += tutar
                Dim metin As String = $"{CInt(row("Adet"))}x {row("UrunAdi")}" & If(kalemDurum = "İKRAM", " (İkram)", "")
                tablo.AddCell(New Phrase(metin, fontKalem))
                tablo.AddCell(New PdfPCell(New Phrase(tutar.ToString("C2"), fontKalem)) With {.Border = Rectangle.NO_BORDER, .HorizontalAlignment = Element.ALIGN_RIGHT})
            Next
            document.Add(tablo)

            document.Add(New Paragraph("--------------------------------", fontKalem))
            Dim toplamTablo As New PdfPTable(2) With {.WidthPercentage = 100}
            toplamTablo.DefaultCell.Border = Rectangle.NO_BORDER
            toplamTablo.AddCell(New Phrase("TOPLAM:", fontToplam))
            ' Durum is compared exactly, without ToUpper. If a closed bill stored 90 while its
            ' lines add up to 100, the receipt shows 90.
            toplamTablo.AddCell(New PdfPCell(New Phrase(If(adisyonRow("Durum").ToString() = "KAPALI", CDec(adisyonRow("ToplamTutar")), toplam).ToString("C2"), fontToplam)) With {.Border = Rectangle.NO_BORDER, .HorizontalAlignment = Element.ALIGN_RIGHT})
            document.Add(toplamTablo)
            document.Add(New Paragraph("Bizi tercih ettiğiniz için teşekkürler.", fontKalem) With {.SpacingBefore = 10})
            document.Close()
            ' MemoryStream.ToArray still returns the bytes after the stream is closed, so reading
            ' it after document.Close works.
            Return memStream.ToArray()
        End Using
    End Function
End Class
