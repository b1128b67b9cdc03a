' A backup settings form that copies the application's database file either to a local folder or,
' through a temporary copy, to Google Drive. Load fills the interval combos and reads stored
' settings, then awaits a Drive probe that enables the Drive controls only when a test request
' succeeds. The ayarlarDegisti flag records unsaved edits; the save button writes all settings and
' clears it, and FormClosing asks before discarding. The shared driveService is set by the probe,
' the connect button or a lazy connect inside SadeceDriveYedekYap, and cleared by disconnecting.
Imports System.IO
Imports Google.Apis.Drive.v3

Public Class FormYedekleme
    ''' <summary>
    ''' Only the part without the extension is used, to name backups as
    ''' OtelKiralama_yyyy-MM-dd_HH-mm-ss.db; the file actually copied comes from
    ''' VeriTabani.VeritabaniYolu.
    ''' </summary>
    Private Const DB_ADI As String = "OtelKiralama.db"
    ''' <summary>
    ''' Unsaved-changes flag: set by AyarDegistirildi and by a folder pick, cleared at the end of
    ''' Load's synchronous part and by the save button.
    ''' </summary>
    Private ayarlarDegisti As Boolean = False
    ''' <summary>
    ''' Shared, so one Drive service is reused by every instance of this form and by both backup
    ''' functions.
    ''' </summary>
    Private Shared driveService As DriveService = Nothing


    Private Sub IpuclariniYapilandir()
        If Me.Guna2HtmlToolTip1 IsNot Nothing Then
            Me.Guna2HtmlToolTip1.AllowLinksHandling = True
            Me.Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Me.Guna2HtmlToolTip1)
        End If
    End Sub

    Private Sub AyarDegistirildi(sender As Object, e As EventArgs) Handles cmbDriveAralik.SelectedIndexChanged, cmbYerelAralik.SelectedIndexChanged, switchOtomatikYerel.CheckedChanged, switchOtomatikDrive.CheckedChanged
        ' Changes made while the form is not visible do not count. Programmatic assignments made
        ' after that also land here, which is why BaglantiDurumunuGuncelle saves and restores the
        ' flag around them.
        If Me.Visible Then
            ayarlarDegisti = True
        End If
    End Sub

    Private Sub btnKlasorSec_Click(sender As Object, e As EventArgs) Handles btnKlasorSec.Click
        Using fbd As New FolderBrowserDialog()
            fbd.Description = "Otomatik yedeklemelerin kaydedileceği varsayılan klasörü seçin."
            fbd.SelectedPath = txtYedeklemeYolu.Text
            If fbd.ShowDialog() = DialogResult.OK Then
                txtYedeklemeYolu.Text = fbd.SelectedPath
                ' Marks the form dirty after any OK, even if the same folder was chosen again.
                ayarlarDegisti = True
            End If
        End Using
    End Sub

    ' "Şimdi Yedekle" butonu her zaman yerel yedek alır.
    Private Sub btnYedekle_Click(sender As Object, e As EventArgs) Handles btnYedekle.Click
        ' The path is read on the UI thread. The copy then runs on the thread pool, which is why
        ' SadeceYerelYedekYap updates its label through Invoke.
        Dim aktifYedekYolu As String = AyarlarHelper.GetAktifYerelYedekYolu()
        Task.Run(Async Sub() Await SadeceYerelYedekYap(aktifYedekYolu, True))
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        ' All values are written whether or not anything changed; only the confirmation message
        ' depends on the flag.
        My.Settings.YerelYedeklemeYolu = txtYedeklemeYolu.Text
        My.Settings.OtomatikYerelYedekAktif = switchOtomatikYerel.Checked
        My.Settings.YerelYedekAralikIndex = cmbYerelAralik.SelectedIndex
        My.Settings.OtomatikDriveYedekAktif = switchOtomatikDrive.Checked
        My.Settings.DriveYedekAralikIndex = cmbDriveAralik.SelectedIndex
        My.Settings.Save()
        If ayarlarDegisti Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Ayarlar başarıyla kaydedildi. Değişikliklerin tam olarak uygulanması için uygulamayı yeniden başlatmanız önerilir.")
        End If
        ' Cleared before Close so FormClosing does not ask about changes that were just saved.
        ayarlarDegisti = False
        Me.Close()
    End Sub

    Private Sub FormYedekleme_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ayarlarDegisti Then
            If MesajModulu.GosterOnayMesaji("Kaydedilmemiş değişiklikler var. Ayarları kaydetmeden çıkmak istediğinize emin misiniz?", "Uyarı", MesajModulu.MesajTipi.Uyari) = DialogResult.No Then
                ' Answering No keeps the form open; any other answer lets it close without saving.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub cmbYerelAralik_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYerelAralik.SelectedIndexChanged
        ' The interval is saved right away on every change, apart from the save button, so it
        ' persists even if the form is closed with unsaved changes discarded. Assigning
        ' SelectedIndex in Load also passes through here and writes back the same value.
        My.Settings.YerelYedekAralikIndex = cmbYerelAralik.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub cmbDriveAralik_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDriveAralik.SelectedIndexChanged
        ' Also fires when BaglantiDurumunuGuncelle restores the stored Drive index.
        My.Settings.DriveYedekAralikIndex = cmbDriveAralik.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Async Sub FormYedekleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()

        Dim aralikSecenekleri As String() = {"Her 1 Dakikada Bir", "Her Saat", "Her 4 Saatte Bir", "Her 12 Saatte Bir", "Günde Bir Kez"}
        ' Items must exist before SelectedIndex is assigned from settings; both combos share the
        ' same five options, so a stored index means the same interval for each.
        cmbYerelAralik.Items.AddRange(aralikSecenekleri)
        cmbDriveAralik.Items.AddRange(aralikSecenekleri)
        switchOtomatikYerel.Checked = My.Settings.OtomatikYerelYedekAktif
        cmbYerelAralik.SelectedIndex = My.Settings.YerelYedekAralikIndex
        lblSonYedekleme.Text = $"Son Yerel Yedek: {My.Settings.SonYedeklemeTarihi}"
        txtYedeklemeYolu.Text = AyarlarHelper.GetAktifYerelYedekYolu()
        ' Drive controls start disabled and are enabled only once BaglantiDurumunuGuncelle
        ' confirms a working connection.
        switchOtomatikDrive.Enabled = False
        cmbDriveAralik.Enabled = False
        ' Reset before the await; BaglantiDurumunuGuncelle keeps the flag as it was when it restores
        ' the Drive settings, so changes the user makes while it waits still count.
        ayarlarDegisti = False
        Await BaglantiDurumunuGuncelle()
    End Sub

    ''' <summary>
    ''' The connection counts as working only if a real list request succeeds. Any exception,
    ''' including a null service, disables the Drive controls and unchecks the switch in the UI
    ''' without writing that to settings.
    ''' </summary>
    Private Async Function BaglantiDurumunuGuncelle() As Task
        Try
            Dim service = Await GoogleDriveHelper.ConnectToDrive()
            driveService = service

            If driveService Is Nothing Then
                Throw New InvalidOperationException("Google Drive servisi oluşturulamadı.")
            End If

            Dim listRequest = driveService.Files.List()
            ' One file and only id/name keep the test request minimal; the result itself is not
            ' used.
            listRequest.PageSize = 1
            listRequest.Fields = "files(id, name)"
            Dim result As Google.Apis.Drive.v3.Data.FileList = Await listRequest.ExecuteAsync()

            lblDriveDurum.Text = "Bağlantı Kuruldu"
            lblDriveDurum.ForeColor = Color.Green
            switchOtomatikDrive.Enabled = True
            cmbDriveAralik.Enabled = True
            ' Restoring the stored Drive settings raises change events; keeping the previous flag
            ' value stops them from looking like user edits.
            Dim oncekiDegisti As Boolean = ayarlarDegisti
            switchOtomatikDrive.Checked = My.Settings.OtomatikDriveYedekAktif
            cmbDriveAralik.SelectedIndex = My.Settings.DriveYedekAralikIndex
            ayarlarDegisti = oncekiDegisti

        Catch ex As Exception
            lblDriveDurum.Text = "Bağlantı Gerekli"
            lblDriveDurum.ForeColor = Color.Red
            switchOtomatikDrive.Enabled = False
            cmbDriveAralik.Enabled = False
            ' Same preservation on failure, so unchecking the switch does not create an unsaved
            ' change.
            Dim hataOncesiDegisti As Boolean = ayarlarDegisti
            switchOtomatikDrive.Checked = False
            ayarlarDegisti = hataOncesiDegisti
        End Try
    End Function

    ' "Drive'a Yedekle" butonu her zaman sadece bulutta yedek alacak.
    Private Async Sub btnDriveManuelYedek_Click(sender As Object, e As EventArgs) Handles btnDriveManuelYedek.Click
        ' Sadece Drive'a yedeklemeyi çağır, yerele kopya yapma.
        Await SadeceDriveYedekYap(True)
    End Sub

    ''' <summary>
    ''' Unlike the Load probe, a non-null service is taken as success without a test request, and
    ''' the stored switch state is not restored. Nothing is returned when the user cancels or the
    ''' connection fails.
    ''' </summary>
    Private Async Sub btnDriveBaglan_Click(sender As Object, e As EventArgs) Handles btnDriveBaglan.Click
        Try
            btnDriveBaglan.Enabled = False
            lblDriveDurum.Text = "Bağlantı kuruluyor, lütfen bekleyin..."

            driveService = Await GoogleDriveHelper.ConnectToDrive()

            If driveService IsNot Nothing Then
                lblDriveDurum.Text = "Bağlantı Başarılı!"
                lblDriveDurum.ForeColor = Color.Green
                switchOtomatikDrive.Enabled = True
                cmbDriveAralik.Enabled = True
            Else
                lblDriveDurum.Text = "Bağlantı Başarısız/İptal Edildi."
                lblDriveDurum.ForeColor = Color.Red
            End If

        Catch ex As Exception
            ' The label colour and the Drive control states are left as they were before the
            ' attempt.
            lblDriveDurum.Text = "Bağlantı Hatası!"
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Google Drive'a bağlanırken bir hata oluştu: " & ex.Message)
        Finally
            btnDriveBaglan.Enabled = True
        End Try
    End Sub

    Private Async Sub btnDriveBaglantiyiKes_Click(sender As Object, e As EventArgs) Handles btnDriveBaglantiyiKes.Click
        If MesajModulu.GosterOnayMesaji("Uygulamanın Google Drive hesabınıza erişim iznini kaldırmak istediğinizden emin misiniz?" & vbCrLf & vbCrLf & "Bu işlem sonrası tekrar yedekleme yapmak için yeniden izin vermeniz gerekecektir.", "Bağlantıyı Kesme Onayı", MesajModulu.MesajTipi.Uyari) = DialogResult.Yes Then
            Try
                ' Only after a successful revoke is the shared service dropped and automatic Drive
                ' backup turned off in persisted settings, without waiting for the save button.
                Await GoogleDriveHelper.Disconnect()

                driveService = Nothing
                My.Settings.OtomatikDriveYedekAktif = False
                My.Settings.Save()

                lblDriveDurum.Text = "Bağlantı Kesildi"
                lblDriveDurum.ForeColor = Color.Red
                ' If the switch was checked, this raises AyarDegistirildi and marks the form
                ' dirty, even though the setting was already saved.
                switchOtomatikDrive.Checked = False
                switchOtomatikDrive.Enabled = False
                cmbDriveAralik.Enabled = False
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Google Drive bağlantısı başarıyla kesildi.")

            Catch ex As Exception
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Bağlantı kesilirken bir hata oluştu: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Creates the target folder if it is missing and copies the live database under a timestamped
    ''' name. Overwriting only matters when two backups run within the same second. It contains no
    ''' Await, so it runs to completion on the calling thread. When showSuccessMessage is False,
    ''' errors are only written to the console.
    ''' </summary>
    Public Async Function SadeceYerelYedekYap(hedefKlasor As String, showSuccessMessage As Boolean) As Task
        Try
            Dim veritabaniYolu As String = VeriTabani.VeritabaniYolu
            If Not File.Exists(veritabaniYolu) Then Throw New FileNotFoundException("Veritabanı dosyası bulunamadı.")
            If Not Directory.Exists(hedefKlasor) Then Directory.CreateDirectory(hedefKlasor)
            Dim zaman = DateTime.Now.ToString("yyyy-MM-dd_HH-mm-ss")
            Dim yedekAdi = $"{Path.GetFileNameWithoutExtension(DB_ADI)}_{zaman}.db"
            Dim hedefYol = Path.Combine(hedefKlasor, yedekAdi)
            File.Copy(veritabaniYolu, hedefYol, True)

            ' The recorded time is taken after the copy, in a display format separate from the one
            ' in the file name.
            My.Settings.SonYedeklemeTarihi = DateTime.Now.ToString("dd.MM.yyyy HH:mm")
            My.Settings.Save()

            If Me.Visible Then
                ' Invoke moves the label update to the UI thread, because btnYedekle runs this on
                ' the thread pool.
                Me.Invoke(Sub() lblSonYedekleme.Text = $"Son Yerel Yedek: {My.Settings.SonYedeklemeTarihi}")
            End If
            If showSuccessMessage Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, $"Veritabanı başarıyla yerel olarak yedeklendi!{vbCrLf}Konum: {hedefYol}")
            End If
        Catch ex As Exception
            If showSuccessMessage Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Yerel yedekleme sırasında hata: {ex.Message}")
            End If
            Console.WriteLine("Yerel yedekleme hatası: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Connects lazily if no shared service exists. The upload reads a snapshot copied to the temp
    ''' folder rather than the live database file, and the Finally block removes that copy on
    ''' success, failure or early exit.
    ''' </summary>
    Public Async Function SadeceDriveYedekYap(showSuccessMessage As Boolean) As Task
        ' Starts empty so the Finally block can tell whether a temporary copy was ever made.
        Dim geciciYedekYolu As String = ""
        Try
            If driveService Is Nothing Then
                driveService = Await GoogleDriveHelper.ConnectToDrive()
            End If

            If driveService Is Nothing Then
                If showSuccessMessage Then
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Google Drive bağlantısı kurulamadığı için yedekleme yapılamadı.")
                End If
                ' Exit Function still runs Finally, and because the path is still empty nothing is
                ' deleted.
                Exit Function
            End If

            Dim veritabaniYolu As String = VeriTabani.VeritabaniYolu
            If Not File.Exists(veritabaniYolu) Then Throw New FileNotFoundException("Veritabanı dosyası bulunamadı.")

            Dim zaman = DateTime.Now.ToString("yyyy-MM-dd_HH-mm-ss")
            Dim yedekAdi = $"{Path.GetFileNameWithoutExtension(DB_ADI)}_{zaman}.db"

            ' Geçici dosyayı işletim sisteminin geçici klasöründe oluştur.
            geciciYedekYolu = Path.Combine(Path.GetTempPath(), yedekAdi)
            File.Copy(veritabaniYolu, geciciYedekYolu, True)

            ' showSuccessMessage is passed through, so the helper decides whether to report the
            ' upload.
            Await GoogleDriveHelper.UploadToGoogleDrive(driveService, geciciYedekYolu, showSuccessMessage)

        Catch ex As Exception
            If showSuccessMessage Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, $"Drive'a yedekleme sırasında hata: {ex.Message}")
            End If
            Console.WriteLine("Drive yedekleme hatası: " & ex.Message)
        Finally
            ' Temizlik İşlemi
            ' Geçici yedek dosyası varsa, görev ne olursa olsun silinir.
            If Not String.IsNullOrEmpty(geciciYedekYolu) AndAlso File.Exists(geciciYedekYolu) Then
                ' Runs after both the upload and any caught error, so a failed upload does not
                ' leave database copies in the temp folder.
                File.Delete(geciciYedekYolu)
            End If
        End Try
    End Function
End Class
