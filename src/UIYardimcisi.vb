Imports System.Drawing

Public Module UIYardimcisi

    ' One font for every call: the labels only point at it, so no font is made per call.
    Private ReadOnly buyukFont As New Font("Segoe UI", 16, FontStyle.Regular)

    ' --- FİNANSAL ÖZET GÜNCELLEME ---
    Public Sub GuncelleFinansEtiketleri(rezId As Integer, lblOda As Label, lblKapora As Label, lblSatis As Label, lblGenel As Label)
        Dim raporlamaYoneticisi As New RaporlamaYoneticisi() ' Raporlama yöneticisini kullanarak detayları çekiyoruz

        Dim veri As RezervasyonBilgisi = raporlamaYoneticisi.GetirRezervasyonDetaylari(rezId)

        ' An unknown rezId clears the text of all four labels but leaves their fonts and colours
        ' unchanged.
        If veri Is Nothing Then
            ' Rezervasyon yoksa etiketleri temizle
            lblOda.Text = ""
            lblKapora.Text = ""
            lblSatis.Text = ""
            lblGenel.Text = ""
            Return

        End If
        ' Yazı tipi boyutu büyütme
        lblOda.Font = buyukFont
        lblKapora.Font = buyukFont
        lblSatis.Font = buyukFont
        lblGenel.Font = buyukFont

        ' The culture is fixed, so amounts show as lira with Turkish separators whatever the
        ' machine's settings are. For example, 1234.5 becomes 1.234,50 with the lira sign.
        Dim trCulture As New Globalization.CultureInfo("tr-TR")

        ' Etiketleri RezervasyonBilgisi nesnesinden gelen değerlerle doldur
        lblOda.Text = veri.ToplamOdaUcreti.ToString("C2", trCulture)
        lblKapora.Text = veri.KaporaTutari.ToString("C2", trCulture)
        lblSatis.Text = veri.ToplamUrunSatisi.ToString("C2", trCulture)

        ' The balance text is shown as RezervasyonBilgisi formats it, not with the culture above.
        lblGenel.Text = veri.GenelBakiyeMetni

        ' Genel Bakiye rengini ayarla
        If veri.Durum = 1 Then
            ' Only Durum 1 turns the balance cyan.
            lblGenel.ForeColor = Color.Cyan
        Else
            lblGenel.ForeColor = Color.White ' Diğer durumlarda beyaz
        End If
    End Sub
End Module
