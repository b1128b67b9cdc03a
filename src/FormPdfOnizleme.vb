Imports System.IO
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor

''' <summary>
''' Raporların ürettiği PDF baytlarını gösterir; modal (ShowDialog) da modeless (Show) da açılır.
''' Tarayıcı denetimi PDF çizemediği için belge sayfa sayfa metin olarak, salt okunur bir kutuda
''' gösterilir. Kaydet düğmesi baytları olduğu gibi bir dosyaya yazar.
''' </summary>
Public Class FormPdfOnizleme
    Inherits Form

    Private ReadOnly _pdfBytes As Byte()
    Private ReadOnly txtIcerik As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
    Private WithEvents btnKaydet As New Button With {.Text = "Kaydet", .Dock = DockStyle.Bottom, .Height = 34}

    Public Sub New(pdfBytes As Byte())
        _pdfBytes = pdfBytes
        Text = "PDF Önizleme"
        Size = New Size(900, 700)
        StartPosition = FormStartPosition.CenterScreen ' Mono centres a modeless form on its owner, off the screen below Form1
        Controls.Add(txtIcerik)
        Controls.Add(btnKaydet)
        txtIcerik.Text = SayfaMetinleri(pdfBytes)
        ActiveControl = btnKaydet ' metin kutusu odakla tümünü seçili açılmasın
    End Sub

    ' Sayfa sayısı ve her sayfanın metni, okunma sırasıyla.
    Private Shared Function SayfaMetinleri(pdfBytes As Byte()) As String
        Dim sb As New System.Text.StringBuilder()
        Using belge As PdfDocument = PdfDocument.Open(pdfBytes)
            sb.AppendLine($"Sayfa sayısı: {belge.NumberOfPages}")
            For Each sayfa In belge.GetPages()
                sb.AppendLine().AppendLine($"----- Sayfa {sayfa.Number} -----")
                sb.AppendLine(ContentOrderTextExtractor.GetText(sayfa))
            Next
        End Using
        Return sb.ToString().Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
    End Function

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        Using sfd As New SaveFileDialog With {.Filter = "PDF Dosyası (*.pdf)|*.pdf", .FileName = $"Rapor_{DateTime.Now:yyyyMMdd_HHmm}.pdf"}
            If sfd.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                File.WriteAllBytes(sfd.FileName, _pdfBytes)
            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "PDF kaydedilemedi: " & ex.Message)
            End Try
        End Using
    End Sub

End Class
