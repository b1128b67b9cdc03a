Imports System.IO
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Drive.v3
Imports Google.Apis.Services

''' <summary>
''' Google Drive'a bağlanma, yedek yükleme, listeleme, indirme ve silme işlemleri.
''' Sunucu adresi My.Settings.DriveSunucuAdresi'nden okunur.
''' </summary>
Public Module GoogleDriveHelper

    Private Const UYGULAMA_ADI As String = "Sollavio"
    Private Const YEDEK_ON_EKI As String = "OtelKiralama_"

    ' Oturum açıldıktan sonra bağlantı kesilene kadar aynı kimlik kullanılır.
    Private _kimlik As GoogleCredential = Nothing

    ''' <summary>
    ''' Oturum açar ve Drive servisini döner; oturum açılamazsa Nothing.
    ''' </summary>
    Public Async Function ConnectToDrive() As Task(Of DriveService)
        Try
            If _kimlik Is Nothing Then
                _kimlik = Await OturumAc()
            End If
            If _kimlik Is Nothing Then Return Nothing

            Return New DriveService(New BaseClientService.Initializer() With {
                .HttpClientInitializer = _kimlik,
                .ApplicationName = UYGULAMA_ADI,
                .BaseUri = My.Settings.DriveSunucuAdresi
            })
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "GoogleDriveHelper.ConnectToDrive")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stand-in for Google's sign-in (GoogleWebAuthorizationBroker's browser consent and token
    ''' exchange), which cannot be reached here: it hands out a fixed access token that the
    ''' replacement Drive server (stubs/DriveSunucusu) accepts. No Google account is needed.
    ''' </summary>
    Private Function OturumAc() As Task(Of GoogleCredential)
        Return Task.FromResult(GoogleCredential.FromAccessToken("sollavio-yerel-oturum"))
    End Function

    ''' <summary>
    ''' Oturumu kapatır; bir sonraki bağlantıda yeniden oturum açılır.
    ''' </summary>
    Public Function Disconnect() As Task
        _kimlik = Nothing
        Return Task.CompletedTask
    End Function

    ''' <summary>
    ''' Dosyayı Drive'a yükler. Yükleme başarısız olursa hata fırlatır; istenirse başarı mesajı
    ''' gösterir.
    ''' </summary>
    Public Async Function UploadToGoogleDrive(service As DriveService, dosyaYolu As String, showSuccessMessage As Boolean) As Task
        Dim dosyaBilgisi As New Google.Apis.Drive.v3.Data.File() With {
            .Name = Path.GetFileName(dosyaYolu)
        }
        Using akis As New FileStream(dosyaYolu, FileMode.Open, FileAccess.Read)
            Dim istek = service.Files.Create(dosyaBilgisi, akis, "application/octet-stream")
            istek.Fields = "id, name"
            Dim sonuc = Await istek.UploadAsync()
            If sonuc.Status <> Google.Apis.Upload.UploadStatus.Completed Then
                Throw If(sonuc.Exception, New IOException("Dosya Google Drive'a yüklenemedi."))
            End If
        End Using

        If showSuccessMessage Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, $"Veritabanı başarıyla Google Drive'a yedeklendi!{vbCrLf}Dosya: {dosyaBilgisi.Name}")
        End If
    End Function

    ''' <summary>
    ''' Drive'daki yedek dosyalarını (Id, Name, CreatedTime, Size) en yeniden eskiye döner.
    ''' </summary>
    Public Async Function ListBackupFiles(service As DriveService) As Task(Of List(Of Google.Apis.Drive.v3.Data.File))
        Dim istek = service.Files.List()
        istek.Q = $"name contains '{YEDEK_ON_EKI}' and trashed = false"
        istek.Fields = "files(id, name, createdTime, size)"
        istek.OrderBy = "createdTime desc"
        istek.PageSize = 1000
        Dim sonuc = Await istek.ExecuteAsync()
        Return If(sonuc.Files IsNot Nothing, sonuc.Files.ToList(), New List(Of Google.Apis.Drive.v3.Data.File))
    End Function

    ''' <summary>
    ''' Drive dosyasını verilen yola indirir; başarılıysa True.
    ''' </summary>
    Public Async Function DownloadFile(service As DriveService, dosya As Google.Apis.Drive.v3.Data.File, hedefYol As String) As Task(Of Boolean)
        Try
            Dim istek = service.Files.Get(dosya.Id)
            Using akis As New FileStream(hedefYol, FileMode.Create, FileAccess.Write)
                Dim sonuc = Await istek.DownloadAsync(akis)
                If sonuc.Status = Google.Apis.Download.DownloadStatus.Completed Then Return True
                If sonuc.Exception IsNot Nothing Then LogYoneticisi.HataKaydet(sonuc.Exception, "GoogleDriveHelper.DownloadFile")
            End Using
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "GoogleDriveHelper.DownloadFile")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Drive'daki dosyayı siler; başarılıysa True.
    ''' </summary>
    Public Async Function DeleteFile(service As DriveService, dosyaId As String) As Task(Of Boolean)
        Try
            Await service.Files.Delete(dosyaId).ExecuteAsync()
            Return True
        Catch ex As Exception
            LogYoneticisi.HataKaydet(ex, "GoogleDriveHelper.DeleteFile")
            Return False
        End Try
    End Function

End Module
