' Lists database backups from a local folder and from Google Drive in one list, newest first, and
' lets the user restore one over the live database or delete one or all of them. ListeyiDoldur
' builds the list and stores a YedekDetay in each row's Tag. The restore and delete handlers read
' that Tag back and use its Kaynak text to choose between a local path and a Drive file. The
' driveService field is set on each list refresh and reused by the handlers; only deletion
' reconnects when it is Nothing. Deleting requires the administrator password check; restoring
' asks only for confirmation and ends by restarting the application.
Imports System.IO
Imports Google.Apis.Drive.v3

Public Class FormGeriYukleme
    Private Const DB_ADI As String = "OtelKiralama.db"
    ''' <summary>
    ''' Drive connection shared by listing, restore and delete; it is reassigned on every list
    ''' refresh and is Nothing whenever the connection attempt returned Nothing.
    ''' </summary>
    Private driveService As DriveService

    ''' <summary>
    ''' Applies the tooltip texts loaded in the Load handler to this form's controls, so it must run
    ''' after ToolTipYoneticisi.Yukle; it does nothing when the tooltip component is absent.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub
    ''' <summary>
    ''' Per-row payload kept in ListViewItem.Tag. Only TamYol is filled for local backups and only
    ''' DriveDosyasi for Drive ones; the handlers compare the Kaynak text literally to know which
    ''' one applies.
    ''' </summary>
    Private Class YedekDetay
        Public Property DosyaAdi As String
        Public Property TamYol As String
        Public Property DriveDosyasi As Google.Apis.Drive.v3.Data.File
        Public Property Kaynak As String ' "Yerel" veya "Google Drive"
    End Class

    ''' <summary>
    ''' Display data for one row, gathered from both sources so they can be sorted together by date
    ''' before the list view is filled.
    ''' </summary>
    Private Class BirlesikYedekBilgisi
        Public Property DosyaAdi As String
        Public Property YedeklemeTarihi As Date
        Public Property Kaynak As String
        Public Property Boyut As String
        Public Property TagVerisi As YedekDetay
    End Class

    ''' <summary>
    ''' Selection-dependent buttons start disabled until the selection handler enables them; the
    ''' list is filled last, after the tooltips are applied.
    ''' </summary>
    Private Async Sub FormGeriYukleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lvYedekler.FullRowSelect = True
        btnGeriYukle.Enabled = False
        btnSecileniSil.Enabled = False

        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()

        Await ListeyiDoldur()
    End Sub

    ''' <summary>
    ''' Both the restore and single-delete buttons follow the selection, so they are enabled only
    ''' while a row is selected.
    ''' </summary>
    Private Sub lvYedekler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvYedekler.SelectedIndexChanged
        Dim itemSelected = lvYedekler.SelectedItems.Count > 0
        btnGeriYukle.Enabled = itemSelected
        btnSecileniSil.Enabled = itemSelected
    End Sub

    ''' <summary>
    ''' Returns False with a warning when no admin password hash is stored, so deletion is
    ''' impossible until one is set; otherwise it shows the modal password form and returns its
    ''' SifreDogru after the dialog closes.
    ''' </summary>
    Private Function YoneticiSifresiDogrula() As Boolean
        If String.IsNullOrEmpty(My.Settings.AdminSifreHash) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Bu işlemi yapabilmek için öncelikle bir yönetici şifresi belirlenmesi gerekmektedir.")
            Return False
        Else
            Using frm As New FormSifreDogrulama()
                frm.ShowDialog(Me)
                Return frm.SifreDogru
            End Using
        End If
    End Function
    Private Async Sub btnYenile_Click(sender As Object, e As EventArgs) Handles btnYenile.Click
        Await ListeyiDoldur()
    End Sub

    ''' <summary>
    ''' Each source is read in its own Try, so a failure in the local folder still lets Drive
    ''' backups appear, and the reverse. Both sources feed one list that is sorted before any row is
    ''' added.
    ''' </summary>
    Private Async Function ListeyiDoldur() As Task
        lvYedekler.Items.Clear()
        Me.lblDurum.Text = "Yedekler listeleniyor, lütfen bekleyin..."
        Me.lblDurum.Visible = True
        Me.btnTumunuSil.Enabled = False
        Me.btnYenile.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Dim birlesikListe As New List(Of BirlesikYedekBilgisi)

        Try
            Dim aktifYerelYedekYolu = AyarlarHelper.GetAktifYerelYedekYolu()

            If Directory.Exists(aktifYerelYedekYolu) Then
                ' Only files with the .db extension directly inside the folder are listed;
                ' subfolders are not searched.
                For Each dosyaYolu In Directory.GetFiles(aktifYerelYedekYolu, "*.db")
                    Dim fi As New FileInfo(dosyaYolu)
                    ' The VB / operator yields a Double, so the size keeps fractions: 1536 bytes
                    ' gives 1.5, formatted with two decimals in the current culture as 1.50 KB.
                    birlesikListe.Add(New BirlesikYedekBilgisi With {
                        .DosyaAdi = fi.Name,
                        .YedeklemeTarihi = fi.CreationTime,
                        .Kaynak = "Yerel",
                        .Boyut = $"{fi.Length / 1024:N2} KB",
                        .TagVerisi = New YedekDetay With {.DosyaAdi = fi.Name, .TamYol = dosyaYolu, .Kaynak = "Yerel"}
                    })
                Next
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yerel yedekler listelenirken bir hata oluştu: " & ex.Message)
        End Try

        Try
            ' Reconnecting on every refresh replaces the shared field that restore and delete
            ' later use.
            driveService = Await GoogleDriveHelper.ConnectToDrive() ' Bağlantıyı yeniliyoruz.
            If driveService IsNot Nothing Then
                Dim drivedakiler As List(Of Google.Apis.Drive.v3.Data.File) = Await GoogleDriveHelper.ListBackupFiles(driveService)
                For Each driveFile In drivedakiler
                    ' Drive's creation time is converted to local time so it compares correctly
                    ' with local file times in the shared sort; a missing size shows as 0.00 KB.
                    birlesikListe.Add(New BirlesikYedekBilgisi With {
                        .DosyaAdi = driveFile.Name,
                        .YedeklemeTarihi = driveFile.CreatedTimeDateTimeOffset.Value.ToLocalTime().DateTime,
                        .Kaynak = "Google Drive",
                        .Boyut = $"{driveFile.Size.GetValueOrDefault(0) / 1024:N2} KB",
                        .TagVerisi = New YedekDetay With {.DosyaAdi = driveFile.Name, .DriveDosyasi = driveFile, .Kaynak = "Google Drive"}
                    })
                Next
            End If
        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Google Drive yedekleri listelenirken bir hata oluştu: " & ex.Message)
        End Try

        ' Newest first across both sources; for example, a Drive backup from today lists above a
        ' local one from yesterday.
        Dim siraliListe = birlesikListe.OrderByDescending(Function(y) y.YedeklemeTarihi)
        For Each yedek In siraliListe
            Dim item As New ListViewItem(yedek.DosyaAdi)
            item.SubItems.Add(yedek.YedeklemeTarihi.ToString("dd.MM.yyyy HH:mm:ss"))
            item.SubItems.Add(yedek.Kaynak)
            item.SubItems.Add(yedek.Boyut)
            item.Tag = yedek.TagVerisi

            lvYedekler.Items.Add(item)
        Next
        ' The delete-all button is enabled only when at least one row exists; the status label
        ' stays visible afterwards, showing the count.
        Me.btnTumunuSil.Enabled = lvYedekler.Items.Count > 0

        Dim yedekSayisi As Integer = lvYedekler.Items.Count
        Me.lblDurum.Text = $"Toplam {yedekSayisi} adet yedek bulundu."
        Me.Cursor = Cursors.Default
        Me.btnYenile.Enabled = True
    End Function

    Private Async Sub btnGeriYukle_Click(sender As Object, e As EventArgs) Handles btnGeriYukle.Click
        If lvYedekler.SelectedItems.Count = 0 Then Return

        ' The Tag holds the YedekDetay set in ListeyiDoldur; only the first selected row is used.
        Dim secilenYedek = DirectCast(lvYedekler.SelectedItems(0).Tag, YedekDetay)

        Dim onayMesaji = "DİKKAT!" & vbCrLf & vbCrLf &
                         $"'{secilenYedek.DosyaAdi}' adlı yedek geri yüklenecektir." & vbCrLf &
                         "Bu işlem mevcut tüm verilerinizi SİLECEK ve bu yedekteki verilerle DEĞİŞTİRECEKTİR." & vbCrLf &
                         "İşlem geri alınamaz ve tamamlandığında uygulama yeniden başlatılacaktır." & vbCrLf & vbCrLf &
                         "Devam etmek istediğinize emin misiniz?"

        If MesajModulu.GosterOnayMesaji(onayMesaji, "Geri Yükleme Onayı", MesajModulu.MesajTipi.Onay) = DialogResult.No Then
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        Me.lblDurum.Text = "Geri yükleme yapılıyor, lütfen bekleyin..."
        Me.lblDurum.Visible = True
        Me.btnGeriYukle.Enabled = False
        Me.btnYenile.Enabled = False

        Dim kaynakDosyaYolu As String = ""
        ' The live database is the one the program opens (VeriTabani.VeritabaniYolu), not the backup folder.
        Dim canliVeritabaniYolu As String = VeriTabani.VeritabaniYolu
        Dim basarili As Boolean = False

        Try
            ' Local backups are copied from their own path and stay in place; Drive backups are
            ' first downloaded to the temp folder under their Drive name.
            If secilenYedek.Kaynak = "Yerel" Then
                kaynakDosyaYolu = secilenYedek.TamYol
                basarili = True
            Else
                kaynakDosyaYolu = Path.Combine(Path.GetTempPath(), secilenYedek.DosyaAdi)
                ' Uses driveService as the last refresh left it; no reconnect happens here.
                basarili = Await GoogleDriveHelper.DownloadFile(driveService, secilenYedek.DriveDosyasi, kaynakDosyaYolu)
            End If

            ' Both the helper's result and the file's presence must hold before the live database
            ' is touched.
            If basarili AndAlso File.Exists(kaynakDosyaYolu) Then
                If File.Exists(canliVeritabaniYolu) Then
                    ' Copies the current live file beside itself with an .onceki suffix,
                    ' overwriting any earlier copy, so only the most recent prior copy is kept.
                    File.Copy(canliVeritabaniYolu, canliVeritabaniYolu & ".onceki", True)
                End If

                ' Overwrites the live database in place; the restart that follows makes the
                ' program open the replaced file.
                File.Copy(kaynakDosyaYolu, canliVeritabaniYolu, True)

                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitBasarili, "Geri yükleme başarıyla tamamlandı. Uygulama şimdi yeniden başlatılacak.")
                Application.Restart()
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Geri yüklenecek kaynak dosya bulunamadı veya indirilemedi.")
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Geri yükleme sırasında kritik bir hata oluştu: " & ex.Message)
        Finally
            ' Only the temporary download is removed; a local backup file is never deleted here.
            If secilenYedek.Kaynak = "Google Drive" AndAlso File.Exists(kaynakDosyaYolu) Then
                File.Delete(kaynakDosyaYolu)
            End If
            Me.Cursor = Cursors.Default
            Me.lblDurum.Visible = False
            Me.btnGeriYukle.Enabled = True
            Me.btnYenile.Enabled = True
        End Try
    End Sub

    Private Async Sub btnSecileniSil_Click(sender As Object, e As EventArgs) Handles btnSecileniSil.Click
        ' The password prompt comes first; if it fails, or no password is set, nothing else
        ' happens.
        If Not YoneticiSifresiDogrula() OrElse lvYedekler.SelectedItems.Count = 0 Then Return

        Dim selectedItem As ListViewItem = lvYedekler.SelectedItems(0)
        Dim yedekDetay = DirectCast(selectedItem.Tag, YedekDetay)

        Dim onayMesaji = $"'{yedekDetay.DosyaAdi}' adlı yedek KALICI OLARAK silinecektir." & vbCrLf & vbCrLf & "Bu işlem geri alınamaz. Emin misiniz?"
        Dim sonuc = MesajModulu.GosterOnayMesaji(onayMesaji, "Silme Onayı", MesajModulu.MesajTipi.Onay)
        If sonuc = DialogResult.No Then Return

        Dim basariliSilme As Boolean = False
        Try
            If yedekDetay.Kaynak = "Yerel" Then
                ' A local file that no longer exists counts as a failure rather than an error,
                ' which leads to the not-deleted-or-missing message.
                If File.Exists(yedekDetay.TamYol) Then
                    File.Delete(yedekDetay.TamYol)
                    basariliSilme = True
                End If
            Else
                ' Reconnects only when no connection exists, for example after the listing's
                ' connect attempt returned Nothing.
                If driveService Is Nothing Then driveService = Await GoogleDriveHelper.ConnectToDrive()
                If driveService IsNot Nothing Then
                    basariliSilme = Await GoogleDriveHelper.DeleteFile(driveService, yedekDetay.DriveDosyasi.Id)
                End If
            End If

            If basariliSilme Then
                ' On success only this row is removed and the count is updated in place, without
                ' re-listing both sources.
                lvYedekler.Items.Remove(selectedItem)
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, "Yedek başarıyla silindi.")
                Dim yedekSayisi As Integer = lvYedekler.Items.Count
                Me.lblDurum.Text = $"Toplam {yedekSayisi} adet yedek bulundu."
                Me.btnTumunuSil.Enabled = yedekSayisi > 0
            Else
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Yedek silinemedi veya zaten mevcut değil.")
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Silme işlemi sırasında bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    Private Async Sub btnTumunuSil_Click(sender As Object, e As EventArgs) Handles btnTumunuSil.Click
        If Not YoneticiSifresiDogrula() OrElse lvYedekler.Items.Count = 0 Then Return

        Dim onayMesaji = "DİKKAT!" & vbCrLf & vbCrLf &
                         $"Listede görünen {lvYedekler.Items.Count} adet yedeğin TAMAMI (hem yerel hem de Google Drive) KALICI OLARAK silinecektir." & vbCrLf &
                         "Bu işlem KESİNLİKLE GERİ ALINAMAZ!" & vbCrLf & vbCrLf &
                         "Devam etmek istediğinize emin misiniz?"

        If MesajModulu.GosterOnayMesaji(onayMesaji, "TÜMÜNÜ SİLME ONATI", MesajModulu.MesajTipi.Onay) = DialogResult.No Then
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        Me.lblDurum.Text = "Tüm yedekler siliniyor, lütfen bekleyin..."
        Me.btnYenile.Enabled = False
        ' Processes pending messages so the new cursor and status text are painted before the loop
        ' starts.
        Application.DoEvents()

        Dim basariliSilme = 0
        Dim basarisizSilme = 0

        ' Walks rows by index from last to first; no rows are removed inside the loop, because the
        ' whole list is rebuilt at the end.
        For i As Integer = lvYedekler.Items.Count - 1 To 0 Step -1
            Dim itemToDelete = lvYedekler.Items(i)
            Dim yedekDetay = DirectCast(itemToDelete.Tag, YedekDetay)
            Dim currentDeletionSuccess As Boolean = False

            ' Each item has its own Try, so one failure is counted and the loop continues. For 5
            ' rows where one file is missing and one Drive call throws, the result is 3 deleted
            ' and 2 not deleted.
            Try ' Her bir silme işlemi için ayrı bir Try-Catch bloğu
                If yedekDetay.Kaynak = "Yerel" Then
                    If File.Exists(yedekDetay.TamYol) Then
                        File.Delete(yedekDetay.TamYol)
                        currentDeletionSuccess = True
                    End If
                Else ' Google Drive
                    If driveService Is Nothing Then driveService = Await GoogleDriveHelper.ConnectToDrive()
                    If driveService IsNot Nothing Then
                        currentDeletionSuccess = Await GoogleDriveHelper.DeleteFile(driveService, yedekDetay.DriveDosyasi.Id)
                    End If
                End If

                If currentDeletionSuccess Then
                    basariliSilme += 1
                Else
                    basarisizSilme += 1
                End If
            Catch ex As Exception
                basarisizSilme += 1 ' Hata olursa başarısız say
            End Try
        Next

        Me.Cursor = Cursors.Default

        Dim sonucMesaji = $"{basariliSilme} adet yedek başarıyla silindi." & vbCrLf & $"{basarisizSilme} adet yedek silinemedi."
        MesajModulu.GosterMesaj(MesajModulu.MesajTipi.KayitSilindi, sonucMesaji)

        ' Re-reading both sources shows what actually remains, including rows that failed to
        ' delete, and re-enables the refresh button.
        Await ListeyiDoldur()
    End Sub
End Class
