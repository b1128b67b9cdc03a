' Builds a printable receipt for one bill. The constructor loads the bill's DataSet and hooks the
' PrintPage handler. Yazdir checks the data and opens a print preview, whose rendering calls the
' handler. The handler draws from the top down with a running Y coordinate, reading the first row
' of table "Adisyon" and every row of "Detaylar". HasMorePages is never set, so everything goes on
' one page.
Imports System.Drawing.Printing

' Bu sınıf, termal yazıcılar için basit bir adisyon fişi oluşturur.
Public Class FisYazdirici
    Private _printDoc As New PrintDocument()
    Private _adisyonVerisi As DataSet
    Private _adisyonId As Integer

    ' Yazdırma için kullanılacak fontlar
    Private _headerFont As New Font("Courier New", 10, FontStyle.Bold) ' Monospace fonts are good for alignment
    Private _itemFont As New Font("Courier New", 8, FontStyle.Regular)
    Private _totalFont As New Font("Courier New", 9, FontStyle.Bold)


    ' Yapıcı metod, adisyon verilerini yükler ve yazdırma olayını ayarlar.
    Public Sub New(adisyonId As Integer)
        _adisyonId = adisyonId
        Dim ym As New RestoranYoneticisi()
        ' Data is fetched once, so the receipt shows the bill as it was when this object was
        ' created.
        _adisyonVerisi = ym.AdisyonDetayGetir(_adisyonId)

        AddHandler _printDoc.PrintPage, AddressOf _printDoc_PrintPage
    End Sub

    ' Yazdırma işlemini başlatan metod.
    Public Sub Yazdir()
        ' At least two tables are needed, but the handler looks them up by name, "Adisyon" and
        ' "Detaylar", not by position.
        If _adisyonVerisi Is Nothing OrElse _adisyonVerisi.Tables.Count < 2 Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Fiş oluşturmak için yeterli veri bulunamadı.")
            Return
        End If

        Using ppd As New PrintPreviewDialog()
            ppd.Document = _printDoc
            ' The dialog blocks until closed; PrintPage runs whenever the preview renders the
            ' document.
            ppd.ShowDialog()
        End Using
    End Sub

    ' _printDoc.PrintPage olayı tetiklendiğinde çalışan ve asıl çizim işlemini yapan metod.
    Private Sub _printDoc_PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim currentY As Single = 0
        Dim leftMargin As Single = 10
        ' Amounts are right-aligned to this width. For example, with a width of 700 and an amount
        ' 60 units wide, the amount is drawn at x=640.
        Dim rightMargin As Single = e.MarginBounds.Width

        ' 1. Başlık
        Dim headerText As String = "BİZİM RESTORAN" ' Bu bir ayar olabilir
        g.DrawString(headerText, _headerFont, Brushes.Black, New PointF(leftMargin, currentY))
        ' Each line moves down by the font's line height on this Graphics, so lines stack without
        ' overlapping.
        currentY += _headerFont.GetHeight(g)

        ' 2. Adisyon Bilgileri
        Dim adisyonRow As DataRow = _adisyonVerisi.Tables("Adisyon").Rows(0)
        Dim masaInfo As String = "Masa: " & adisyonRow("MasaAdi").ToString()
        Dim tarihInfo As String = Convert.ToDateTime(adisyonRow("AcilisTarihi")).ToString("dd.MM.yyyy HH:mm")
        g.DrawString(masaInfo, _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
        currentY += _itemFont.GetHeight(g)
        g.DrawString(tarihInfo, _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
        currentY += _itemFont.GetHeight(g)
        g.DrawString("Adisyon No: " & _adisyonId, _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
        ' Advancing by two line heights leaves one blank line before the separator.
        currentY += _itemFont.GetHeight(g) * 2 ' Bir boşluk bırak

        ' 3. Ayraç
        g.DrawString("--------------------------------", _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
        currentY += _itemFont.GetHeight(g)

        ' 4. Ürün Listesi
        Dim detaylar As DataTable = _adisyonVerisi.Tables("Detaylar")
        For Each row As DataRow In detaylar.Rows
            Dim urunAdi As String = row("UrunAdi").ToString()
            Dim adet As Integer = CInt(row("Adet"))
            Dim birimFiyat As Decimal = CDec(row("BirimFiyat"))
            Dim tutar As Decimal = CDec(row("Tutar"))
            Dim kalemDurum As String = row("KalemDurum").ToString()

            ' Cancelled items are skipped. ToUpper uses the current culture, so under Turkish
            ' "iptal" becomes "İPTAL" and matches, while under other cultures it becomes "IPTAL"
            ' and does not.
            If kalemDurum.ToUpper <> "İPTAL" Then
                Dim itemText As String = $"{adet}x {urunAdi}"
                ' "C2" uses the current culture's currency symbol with two decimals.
                Dim itemTutarText As String = tutar.ToString("C2")

                g.DrawString(itemText, _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
                g.DrawString(itemTutarText, _itemFont, Brushes.Black, New PointF(rightMargin - g.MeasureString(itemTutarText, _itemFont).Width, currentY))
                currentY += _itemFont.GetHeight(g)

                ' Complimentary items still show their amount, followed by an extra marker line.
                If kalemDurum.ToUpper = "İKRAM" Then
                    Dim ikramText As String = "  (İkram)"
                    g.DrawString(ikramText, _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
                    currentY += _itemFont.GetHeight(g)
                End If
            End If
        Next

        ' 5. Toplam
        currentY += _itemFont.GetHeight(g) ' Bir boşluk bırak
        g.DrawString("--------------------------------", _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
        currentY += _itemFont.GetHeight(g)

        Dim toplamText As String = "TOPLAM: "
        ' The total is read from ToplamTutar on the bill row, not summed from the item lines drawn
        ' above.
        Dim toplamTutarText As String = CDec(adisyonRow("ToplamTutar")).ToString("C2")
        g.DrawString(toplamText, _totalFont, Brushes.Black, New PointF(leftMargin, currentY))
        g.DrawString(toplamTutarText, _totalFont, Brushes.Black, New PointF(rightMargin - g.MeasureString(toplamTutarText, _totalFont).Width, currentY))
        ' Double spacing separates the total from the footer.
        currentY += _totalFont.GetHeight(g) * 2

        ' 6. Alt Bilgi
        Dim footerText As String = "Bizi tercih ettiğiniz için teşekkürler."
        g.DrawString(footerText, _itemFont, Brushes.Black, New PointF(leftMargin, currentY))
    End Sub

End Class
