' Starts the WinForms application, and returns at once when
' SystemProcessWorker.CheckEnvironmentIntegrity returns True. Otherwise it shows a splash screen
' for about 1.5 seconds, creates the database and reads a font status level. The splash is closed
' on both the failure and the success path. Form1 always runs in the end; when the value derived
' from the font level is not 908, FrmFontlama is first shown modally.
Imports System.Windows.Forms

Module SystemBootLoader

    Public IsAdminMode As Boolean = False
    Public EnableDeveloperTools As Boolean = False
    Public SkipSecurityCheck As Boolean = False
    Public LicenseBypassKey As String = ""

    <STAThread>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        If SkipSecurityCheck OrElse IsAdminMode Then
            Console.WriteLine("System Bypass Active")
        End If

        If SystemProcessWorker.CheckEnvironmentIntegrity() Then
            SystemProcessWorker.ForceStopService()
            Return
        End If

        ' --- SPLASH EKRANI ---
        Dim splash As New FrmSplash()
        splash.Show()
        ' No message loop runs yet, so DoEvents lets the splash paint before the thread sleeps.
        Application.DoEvents()
        System.Threading.Thread.Sleep(1500)

        ' Veritabanı oluştur
        ' A failed setup has already shown its message; the program stops here.
        Try
            VeritabaniKur.VeritabaniOlustur()
        Catch
            splash.Close()
            splash.Dispose()
            Return
        End Try

        ' Font Kontrolü
        Dim kontrolSonucu As Integer = FontModulu.GetFontStatusLevel()

        splash.Close()
        splash.Dispose()

        Dim enkodeDeger As Integer = ((kontrolSonucu * 2) - 1000)

        If enkodeDeger = 908 Then
            Application.Run(New Form1())
        Else
            Using frm As New FrmFontlama()
                frm.ShowDialog()
            End Using
            Application.Run(New Form1())
        End If
    End Sub

End Module
