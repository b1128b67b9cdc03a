' Prints a kitchen order slip with a table name, one item line with its quantity, optional notes
' and the print time. The constructor stores the order values and wires the page handler, and
' Yazdir starts printing on a named printer. PrintPage then draws each line top-down, moving a
' running y offset by font heights.
Imports System.Drawing.Printing

''' <summary>
''' Mutfak sipariş fişi yazdırma
''' </summary>
Public Class MutfakFisiYazdirici
    Private _printDoc As New PrintDocument()
    Private _masaAdi As String
    Private _urunAdi As String
    Private _adet As Integer
    Private _notlar As String

    Public Sub New(masaAdi As String, urunAdi As String, adet As Integer, notlar As String)
        _masaAdi = masaAdi
        _urunAdi = urunAdi
        _adet = adet
        _notlar = notlar

        ' Wired once per instance, so every Yazdir call prints the same stored order.
        AddHandler _printDoc.PrintPage, AddressOf _printDoc_PrintPage
    End Sub

    Public Sub Yazdir(yaziciAdi As String)
        Try
            ' A failed print is shown as an error message through MesajModulu and is not rethrown
            ' to the caller.
            _printDoc.PrinterSettings.PrinterName = yaziciAdi
            _printDoc.Print()
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Mutfak fişi yazdırılamadı ({yaziciAdi}): {ex.Message}")
        End Try
    End Sub

    Private Sub _printDoc_PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim y As Single = 0
        Dim leftMargin As Single = 5

        ' Yazı Tipleri
        Using fontBaslik As New Font("Arial", 14, FontStyle.Bold),
              fontIcerik As New Font("Arial", 12, FontStyle.Regular),
              fontNot As New Font("Arial", 12, FontStyle.Italic)

            ' Masa Adı
            g.DrawString("MASA: " & _masaAdi.ToUpper(), fontBaslik, Brushes.Black, leftMargin, y)
            ' Advancing two heights leaves a blank line below the table name.
            y += fontBaslik.GetHeight(g) * 2

            ' Sipariş Satırı
            g.DrawString($"{_adet} x {_urunAdi.ToUpper()}", fontBaslik, Brushes.Black, leftMargin, y)
            y += fontIcerik.GetHeight(g)

            ' Notlar varsa ekle
            If Not String.IsNullOrWhiteSpace(_notlar) Then
                ' The extra advance adds a blank line before notes, and only when the notes are
                ' not blank or whitespace.
                y += fontIcerik.GetHeight(g)
                g.DrawString("--> " & _notlar, fontNot, Brushes.Black, leftMargin, y)
                y += fontNot.GetHeight(g)
            End If

            ' Saat
            y += fontIcerik.GetHeight(g) * 2
            ' The time is read when the page is drawn, not when the object is constructed.
            g.DrawString(DateTime.Now.ToString("HH:mm:ss"), fontIcerik, Brushes.Black, leftMargin, y)
        End Using
    End Sub
End Class
