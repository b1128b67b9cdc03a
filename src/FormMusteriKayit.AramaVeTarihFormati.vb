Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports Guna.UI2.WinForms

Partial Public Class FormMusteriKayit
    Inherits System.Windows.Forms.Form

#Region "Değişkenler"
#End Region

#Region "Kontroller"
#End Region

#Region "Toplam Müşteri Sayısı Güncelleme"

    ''' <summary>
    ''' Form üzerinde listelenen mevcut müşteri sayısını gösteren etiketi günceller.
    ''' swTumunuGoster durumuna göre doğru sayıyı gösterir:
    ''' - Kapalıyken: Sadece ana müşterileri sayar
    ''' - Açıkken: Tüm müşterileri sayar
    ''' </summary>
    Private Sub ToplamMusteriEtiketiniGuncelle()
        Try
            ' Toggle açıksa tüm müşterileri say, kapalıysa sadece ana müşterileri say
            If swTumunuGoster.Checked Then
                Dim sayi As Integer = MusteriYoneticisi.GetirToplamMusteriSayisi()
                lblToplamMusteri.Text = $"Listelenen Müşteri: {sayi}"
            Else
                Dim sayi As Integer = MusteriYoneticisi.GetirToplamAnaMusteriSayisi()
                lblToplamMusteri.Text = $"Listelenen Müşteri: {sayi}"
            End If

        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "FormMusteriKayit.ToplamMusteriEtiketiniGuncelle")
            ' On failure the label shows an error instead of keeping a possibly stale count.
            lblToplamMusteri.Text = "Listelenen Müşteri: Hata"
        End Try
    End Sub

#End Region

#Region "Gelişmiş Arama ve Aile Üyesi Gösterimi Kontrolleri"

    ''' <summary>
    ''' swTumunuGoster ToggleSwitch durumu değiştirildiğinde çalışır.
    ''' Listeyi yeniler ve formu temizler.
    ''' </summary>
    Private Sub swTumunuGoster_CheckedChanged(sender As Object, e As EventArgs) Handles swTumunuGoster.CheckedChanged
        ' Yükleme sırasında tetiklenmişse işlem yapma
        If _veriYukleniyor Then Return

        ' Veriyi yenile ve formu temizle
        ListeyiYenile(-1, True)
        FormuTemizle()
    End Sub
    ''' <summary>
    ''' Arama metnine göre müşterileri aile üyeleri tablosunda listeler.
    ''' </summary>
    Private Sub Debug_AramaSonucunuKontrolEt(aramaMetni As String)
        ' An empty search clears the grid instead of listing every customer. Whitespace-only text
        ' is still searched.
        If String.IsNullOrEmpty(aramaMetni) Then
            dgvAileUyeleri.DataSource = Nothing
            Return
        End If

        ' The search text is wrapped in % so LIKE matches it anywhere in AdSoyad. Any % or _ the
        ' user types also acts as a wildcard.
        Try
            ' Boş bir DataTable oluştur
            Dim dt As New DataTable()

            ' SQL komutunu tanımla
            Dim sorgu As String = "SELECT MusteriId, AdSoyad, AileID, IsAnaMusteri FROM Musteriler WHERE AdSoyad LIKE @filtre"

            ' Veritabanı bağlantısını aç
            Using conn As SQLiteConnection = VeriTabani.BaglantiAc()
                ' Command nesnesini oluştur
                Using cmd As New SQLiteCommand(sorgu, conn)
                    ' Parametreleri ekle
                    cmd.Parameters.AddWithValue("@filtre", "%" & aramaMetni & "%")

                    ' Adaptörü oluştur ve doldur
                    Using adapter As New SQLiteDataAdapter(cmd)
                        adapter.Fill(dt)
                    End Using
                End Using
            End Using

            ' DataGridView'e bağla
            dgvAileUyeleri.DataSource = dt

            ' MusteriId sütununu gizle
            If dgvAileUyeleri.Columns.Contains("MusteriId") Then
                ' The column exists only when the result table supplies it, so it is checked
                ' before hiding.
                dgvAileUyeleri.Columns("MusteriId").Visible = False
            End If

        Catch ex As Exception
            ' Hatayı konsola yaz
            Console.WriteLine("Debug sırasında hata: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Doğum Tarihi Formatlama"
    Private Sub txtDogumTarihi_TextChanged(sender As Object, e As EventArgs) Handles txtDogumTarihi.TextChanged
        ' Writing textBox.Text below raises TextChanged again, so this flag stops the handler from
        ' formatting its own output.
        If _isFormatting Then Return
        _isFormatting = True

        Try
            Dim textBox = DirectCast(sender, Guna2TextBox)
            Dim originalSelectionStart = textBox.SelectionStart
            Dim originalTextLength = textBox.Text.Length

            Dim digitsOnly = Regex.Replace(textBox.Text, "[^0-9]", "")
            Dim formattedText As String = ""
            Dim cursorPos As Integer

            Select Case digitsOnly.Length
                Case 0
                    formattedText = ""
                Case 1 To 2
                    formattedText = digitsOnly
                Case 3 To 4
                    formattedText = $"{digitsOnly.Substring(0, 2)}.{digitsOnly.Substring(2)}"
                ' A year still being typed stays partial, so "12345" becomes "12.34.5".
                Case 5 To 8
                    formattedText = $"{digitsOnly.Substring(0, 2)}.{digitsOnly.Substring(2, 2)}.{digitsOnly.Substring(4)}"
                ' Only the first 8 digits (day, month, four-digit year) are kept, so "123456789"
                ' becomes "12.34.5678".
                Case Else
                    digitsOnly = digitsOnly.Substring(0, 8)
                    formattedText = $"{digitsOnly.Substring(0, 2)}.{digitsOnly.Substring(2, 2)}.{digitsOnly.Substring(4)}"
            End Select

            textBox.Text = formattedText

            ' The cursor shifts by the change in length, so typing "123" with the cursor at 3
            ' becomes "12.3" with the cursor at 4, after the new dot.
            cursorPos = originalSelectionStart
            Dim lengthDifference As Integer = textBox.Text.Length - originalTextLength
            cursorPos += lengthDifference
            ' Deleting a dot can shrink the text by more than the cursor position, so the result
            ' is clamped to the valid range.
            If cursorPos < 0 Then cursorPos = 0
            If cursorPos > textBox.Text.Length Then cursorPos = textBox.Text.Length
            textBox.SelectionStart = cursorPos

        Finally
            ' Resetting in Finally matters: if the flag stayed True after an exception, every
            ' later edit would be left unformatted.
            _isFormatting = False
        End Try
    End Sub
#End Region

#Region "F5 Kısayol Tuşu"

    ''' <summary>
    ''' Formdaki tuş vuruşlarını algılar.
    ''' F5 tuşuna basıldığında formu temizler.
    ''' </summary>
    Private Sub FormMusteriKayit_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 tuşuna basıldı mı?
        If e.KeyCode = Keys.F5 Then
            ' Formu temizle
            FormuTemizle()
            ' Tuş vuruşunu işaretleyerek diğer kontrollere iletilmesini engelle
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

#End Region

End Class
