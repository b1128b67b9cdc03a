' Stand-in for Google's Drive server (www.googleapis.com), which cannot be reached here.
' Starts the small replacement server (Sunucu.vb) for a run of the program:
'   mono DriveSunucusu.exe [klasör] [port]
' Defaults: folder "DriveDosyalari" under the current folder, port 8085 (the program's
' My.Settings.DriveSunucuAdresi default is http://127.0.0.1:8085/drive/v3/).
' Run it as its own process, not inside the program: once CodePagesEncodingProvider is
' registered (Form1's constructor does it), Mono's HttpListener fails on its first request.
Imports System.IO
Imports System.Threading

Public Module Program
    Public Sub Main(args As String())
        Dim klasor = If(args.Length > 0, args(0), Path.Combine(Environment.CurrentDirectory, "DriveDosyalari"))
        Dim port = If(args.Length > 1, CInt(args(1)), 8085)
        Dim sunucu As New Sunucu(klasor, port)
        sunucu.Baslat()
        Console.WriteLine($"Drive sunucusu {sunucu.Adres} adresinde çalışıyor, dosyalar: {klasor}")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
