Imports System.IO
Imports System.Text

Module LogYoneticisi
    ' Log dosyası her zaman programın çalıştığı yolda (exe'nin yanında) olacak
    Private ReadOnly logDosyaYolu As String = Path.Combine(Application.StartupPath, "hatalar.log")

    ''' <summary>
    ''' Yakalanan hatayı belirtilen log dosyasına detaylarıyla birlikte kaydeder.
    ''' </summary>
    ''' <param name="ex">Yakalanan Exception nesnesi.</param>
    ''' <param name="kontekst">Hatanın oluştuğu metot veya sayfa adı.</param>
    Public Sub HataKaydet(ex As Exception, Optional kontekst As String = "")
        Try
            Dim logMesaji As New StringBuilder()

            ' Ayırıcı çizgi ve zaman damgası ekleyerek okunabilirliği artır
            logMesaji.AppendLine("--------------------------------------------------")
            logMesaji.AppendLine($"Tarih/Saat: {DateTime.Now:dd.MM.yyyy HH:mm:ss}")

            If Not String.IsNullOrWhiteSpace(kontekst) Then
                logMesaji.AppendLine($"Konum: {kontekst}")
            End If

            logMesaji.AppendLine($"Hata Mesajı: {ex.Message}")
            logMesaji.AppendLine("--- Hata Detayları (Stack Trace) ---")
            logMesaji.AppendLine(ex.StackTrace)
            logMesaji.AppendLine("--------------------------------------------------")
            logMesaji.AppendLine() ' Bir sonraki log için boşluk bırak

            ' Dosyaya ekleyerek yaz
            File.AppendAllText(logDosyaYolu, logMesaji.ToString())

        Catch loglamaHatasi As Exception
            ' Logging mekanizması kendisi hata verirse diye (Kritik Güvenlik)
            Console.WriteLine($"KRİTİK LOGLAMA HATASI: {loglamaHatasi.Message}")
        End Try
    End Sub
End Module
