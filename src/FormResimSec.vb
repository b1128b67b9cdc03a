' Implements a picker dialog that lets the user choose an image from embedded resources split into
' category tabs, or from a user-chosen folder of custom images. SetupTabs builds every tab once.
' SekmeResimleriniYukle then fills a tab's panel on a background task when the tab is shown, and
' the tab control stays disabled until that load finishes. Category tabs are cached in
' _loadedTabs. The custom tab at index 0 is rebuilt on every visit, add, delete or folder change.
' Picking an image stores it in SecilenResim, sets DialogResult to OK and closes the form.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class FormResimSec
    ' Bu alan, ana forma seçilen resmi geri göndermek için kullanılacak.
    Public SecilenResim As Image = Nothing
    ''' <summary>
    ''' Keys become tab captions. Values become each tab's Tag and the case-insensitive
    ''' resource-name prefix in ResimleriYukle. Because matching uses StartsWith, "SuluYemekler-x"
    ''' is not caught by "Yemekler-", and "Alkolluicecekler-x" is not caught by "icecekler-".
    ''' </summary>
    Private KategoriBilgileri As New Dictionary(Of String, String) From {
        {"Kahvaltı", "Kahvalti-"}, {"Çorbalar", "Corbalar-"}, {"Mezeler", "Mezeler-"}, {"Salatalar", "Salatalar-"},
        {"Yemekler", "Yemekler-"},
        {"Sulu Yemekler", "SuluYemekler-"}, {"Izgaralar", "Izgaralar-"},
        {"Deniz Ürünleri", "DenizUrunleri-"}, {"Fast Food", "FastFood-"},
        {"Tatlılar", "Tatlilar-"}, {"Pastahanem", "Pastahanem-"},
        {"Dondurma", "Dondurma-"}, {"Meyveler", "Meyveler-"},
        {"Alkolsüz İçecekler", "icecekler-"}, {"Alkollü İçecekler", "Alkolluicecekler-"},
        {"Çerezler", "Cerezler-"}
    }
    ' Hangi sekmelerin yüklendiğini takip etmek için liste.
    Private _loadedTabs As New List(Of TabPage)
    ' Silme işlemi için seçilen PictureBox'ı tutacak değişken
    Private _seciliOzelResimPb As PictureBox = Nothing
    ''' <summary>
    ''' Runs at the end of Load, after ToolTipYoneticisi.Yukle has read tooltips.json, so the loaded
    ''' texts are applied to this form's controls.
    ''' </summary>
    Private Sub IpuclariniYapilandir()
        ' Bu formdaki tüm kontroller için varsayılan ipucu ayarları
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If

    End Sub
    ' TabControl'ü başlangıçta oluşturan metod
    Private Sub SetupTabs()
        ' Each tab gets exactly one FlowLayoutPanel as Controls(0); SekmeResimleriniYukle casts
        ' that first control directly.
        TabControl1.TabPages.Clear()
        ' 1. Özel Resimler için manuel sekme oluştur
        Dim ozelResimlerSekmesi As New TabPage("Özel Resimler")
        ' This sentinel Tag is compared as a string wherever the custom tab must be told apart
        ' from a category tab, whose Tag is its prefix.
        ozelResimlerSekmesi.Tag = "OZEL_RESIMLER" ' Özel bir etiket
        Dim ozelResimlerPanel As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True}
        ozelResimlerSekmesi.Controls.Add(ozelResimlerPanel)
        TabControl1.TabPages.Add(ozelResimlerSekmesi)
        ' 2. Kategorilerden sekmeleri oluştur
        For Each kvp In KategoriBilgileri
            Dim newTabPage As New TabPage(kvp.Key)
            newTabPage.Tag = kvp.Value
            Dim flp As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True}
            newTabPage.Controls.Add(flp)
            TabControl1.TabPages.Add(newTabPage)
        Next
    End Sub
    ' Özel resimler için yol alma metodu
    Private Function GetOzelResimlerYolu() As String
        ' Reads the text box rather than My.Settings, so an unsaved typed path is used as it
        ' stands after trimming.
        Dim girilenYol As String = TxtResimyolu.Text.Trim()
        ' 1. Kural: Yol boş olamaz.
        If String.IsNullOrWhiteSpace(girilenYol) Then
            GosterMesaj(MesajTipi.Uyari, "Özel resim klasör yolu seçilmemiş." & vbCrLf & vbCrLf &
                                          "Lütfen 'Gözat' butonunu kullanarak resimlerinizin depolanacağı bir klasör seçin.")
            ' Returning Nothing is the abort signal for every caller; the user has already seen a
            ' message at this point.
            Return Nothing
        End If
        ' 2. Kural: Klasörün var olduğundan ve erişilebilir olduğundan emin olmak için hata yakalama bloğu.
        Try
            ' Diğer tüm işlemlerdeki gibi önce klasörün varlığını kontrol et ve oluşturmayı dene.
            ' .NET'in kendi mekanizması UAC ve "dosya sanallaştırma" gibi kompleks durumları yönetir.
            If Not Directory.Exists(girilenYol) Then
                ' CreateDirectory also creates any missing parent folders, so a typed path that
                ' does not yet exist is created in full.
                Directory.CreateDirectory(girilenYol)
            End If
            ' Yol geçerli, klasör var veya oluşturuldu. Bu yolu kullanabiliriz.
            Return girilenYol
        Catch ex As UnauthorizedAccessException
            ' 3. Kural: Yazma izni hatasını özel olarak yakala ve kullanıcıyı yönlendir.
            GosterMesaj(MesajTipi.Hata, "YAZMA İZNİ HATASI!" & vbCrLf & vbCrLf &
                                        "Belirtilen klasöre ('" & girilenYol & "') erişim veya yazma izniniz yok." & vbCrLf &
                                        "Lütfen yazma izniniz olan farklı bir klasör seçin.")
            Return Nothing
        Catch ex As Exception
            GosterMesaj(MesajTipi.Hata, "Özel resimler klasörüne erişilirken bir hata oluştu:" & vbCrLf & girilenYol & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function
    ' Özel resimler sekmesini yükleyen ayrı bir metod
    Private Sub LoadOzelResimler(hedefPanel As FlowLayoutPanel)
        ' This method runs inside Task.Run, so reading the text box and showing messages are
        ' marshalled to the UI thread through Me.Invoke, which waits for the result.
        Dim resimYolu As String = CStr(Me.Invoke(New Func(Of String)(AddressOf GetOzelResimlerYolu)))
        If resimYolu IsNot Nothing Then
            Dim desteklenenFormatlar As String() = {".jpg", ".jpeg", ".png", ".bmp"}
            ' The extension is lowercased before matching: "A.PNG" is kept and ".gif" is skipped.
            ' The query is lazy and is enumerated by the loop below.
            Dim dosyalar = Directory.GetFiles(resimYolu).Where(Function(dosya) desteklenenFormatlar.Contains(Path.GetExtension(dosya).ToLower()))
            ' Asıl döngü öncesi kontrol: Form zaten kapatılıyorsa (Disposing), 
            ' yeni resim ekleme arka planda devam etmesin. Bu, hatayı önler.
            If Me.IsDisposed OrElse Me.Disposing Then Return

            For Each dosyaYolu As String In dosyalar
                Try
                    Dim resim As Image
                    ' The file is decoded from a stream and copied into a new Bitmap, so the file
                    ' is closed when both Using blocks end and can later be deleted.
                    Using fs As New FileStream(dosyaYolu, FileMode.Open, FileAccess.Read)
                        Using geciciResim = Image.FromStream(fs)
                            resim = New Bitmap(geciciResim)
                        End Using
                    End Using
                    ' Tag keeps the full file path, which BtnResimSil_Click reads to know which
                    ' file to delete.
                    Dim pb As New PictureBox With {
                        .Image = resim, .SizeMode = PictureBoxSizeMode.Zoom, .Height = 80, .Margin = New Padding(5),
                        .Cursor = Cursors.Hand, .Tag = dosyaYolu
                    }
                    ToolTipResim.SetToolTip(pb, Path.GetFileName(dosyaYolu))
                    ' For custom images, a single click only marks the image for deletion and a
                    ' double click picks it; resource images pick on a single click.
                    AddHandler pb.Click, AddressOf OzelResimSilmekIcinSecildi
                    AddHandler pb.DoubleClick, AddressOf ResimSecildi
                    ' Because this runs on a worker thread, adding the control to the panel goes
                    ' through InvokeIfAlive.
                    Me.InvokeIfAlive(Sub() hedefPanel.Controls.Add(pb))
                Catch ex As Exception
                End Try
            Next
        End If
    End Sub
    Private Sub ResimleriYukle(prefix As String, hedefPanel As FlowLayoutPanel)
        ' The arguments createIfNotExists and tryParents are both True, so a culture without its
        ' own resources falls back to the neutral resource set.
        Dim resourceSet = My.Resources.Resources.ResourceManager.GetResourceSet(System.Globalization.CultureInfo.CurrentCulture, True, True)
        ' Asıl döngü öncesi kontrol.
        If Me.IsDisposed OrElse Me.Disposing Then Return

        For Each entry As System.Collections.DictionaryEntry In resourceSet
            Dim key = entry.Key.ToString()
            If key.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then
                Dim resim = TryCast(entry.Value, Image)
                If resim IsNot Nothing Then
                    Dim pb As New PictureBox With {
                        .Image = resim, .SizeMode = PictureBoxSizeMode.Zoom, .Height = 80, .Margin = New Padding(5), .Cursor = Cursors.Hand
                    }
                    AddHandler pb.Click, AddressOf ResimSecildi
                    ' The tooltip text is built by removing the prefix and then splitting camel
                    ' case. For example, "Izgaralar-KuzuPirzola" becomes "KuzuPirzola" and then
                    ' "Kuzu Pirzola".
                    Dim tooltipText = key.Replace(prefix, "")
                    ' The pattern only matches ASCII letters, so a boundary after a Turkish
                    ' lowercase letter such as "ş" gets no space.
                    tooltipText = Regex.Replace(tooltipText, "([a-z])([A-Z])", "$1 $2")
                    ToolTipResim.SetToolTip(pb, tooltipText)
                    Me.InvokeIfAlive(Sub() hedefPanel.Controls.Add(pb))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The caller reads SecilenResim after ShowDialog returns OK; closing the form here ends that
    ''' modal call.
    ''' </summary>
    Private Sub ResimSecildi(sender As Object, e As EventArgs)
        Dim pb As PictureBox = CType(sender, PictureBox)
        Me.SecilenResim = pb.Image
        Me.DialogResult = DialogResult.OK ' Ana forma başarı sinyali gönder.
        Me.Close()                        ' Bu formu kapat.
    End Sub
    ''' <summary>
    ''' Only one custom image is highlighted at a time; the previous selection is reset before the
    ''' new one is marked.
    ''' </summary>
    Private Sub OzelResimSilmekIcinSecildi(sender As Object, e As EventArgs)
        ' Önceki seçimi temizle
        If _seciliOzelResimPb IsNot Nothing Then
            _seciliOzelResimPb.BackColor = Color.Transparent
        End If
        ' Yeni seçimi yap ve vurgula
        _seciliOzelResimPb = DirectCast(sender, PictureBox)
        _seciliOzelResimPb.BackColor = Color.LightBlue
        ' Sil butonunu aktif et
        BtnResimSil.Enabled = True
    End Sub
    Private Async Sub BtnResimEkle_Click(sender As Object, e As EventArgs) Handles BtnResimEkle.Click
        Using ofd As New OpenFileDialog()
            ofd.Title = "Resim Seç"
            ofd.Filter = "Resim Dosyaları (*.jpg; *.png; *.bmp)|*.jpg;*.png;*.bmp"
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim seciliDosya = ofd.FileName
                ' The folder is checked or created before copying; if that fails, the method
                ' returns and the message has already been shown.
                Dim secilenKlasor = GetOzelResimlerYolu()
                If secilenKlasor Is Nothing Then Return
                ' A new GUID name means the copy never overwrites an existing file. The file is
                ' always saved as PNG, whatever the source format.
                Dim yeniDosyaAdi = Guid.NewGuid().ToString() & ".png" ' Her zaman png olarak kaydet
                Dim yeniDosyaYolu = Path.Combine(secilenKlasor, yeniDosyaAdi)
                Try
                    ' Resmi kopyala ve PNG olarak kaydet (kalite kaybı olmaması için)
                    Using resim = Image.FromFile(seciliDosya)
                        resim.Save(yeniDosyaYolu, System.Drawing.Imaging.ImageFormat.Png)
                    End Using
                    ' Sekmeyi en baştan yeniden yükle
                    Await YenileOzelResimlerSekmesi()
                Catch ex As OutOfMemoryException
                    GosterMesaj(MesajTipi.Hata, "Seçilen dosya geçerli bir resim formatında değil.")
                Catch ex As Exception
                    GosterMesaj(MesajTipi.Hata, "Resim kaydedilirken hata oluştu: " & ex.Message)
                End Try
            End If
        End Using
    End Sub
    ' Formdaki yükleme mantığı
    Private Async Sub FormResimSec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The buttons stay hidden until the first tab has finished loading.
        BtnResimEkle.Visible = False
        BtnResimSil.Visible = False
        BtnResimSil.Enabled = False
        ProgressBar1.Visible = False
        ' Uygulama ayarından klasör yolunu yükle
        TxtResimyolu.Text = My.Settings.OzelResimYolu
        SetupTabs()
        ' Başlangıçta seçili olan ilk sekmeyi arka planda yükle
        If TabControl1.TabPages.Count > 0 Then
            ' Index 0 is the custom tab, so the saved folder is read and checked as soon as the
            ' form opens.
            TabControl1.SelectedIndex = 0
            ' UI oluştuktan sonra ilk sekmeyi yükle.
            Await SekmeResimleriniYukle(TabControl1.SelectedTab)
        End If
        BtnResimEkle.Visible = True
        BtnResimSil.Visible = True
        BtnResimSil.Enabled = False
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub
    Private Async Sub BtnResimYoluSec_Click(sender As Object, e As EventArgs) Handles BtnResimYoluSec.Click
        Using fbd As New FolderBrowserDialog()
            fbd.Description = "Özel resimlerin kaydedileceği klasörü seçin."
            ' Mevcut yolu göster
            If Not String.IsNullOrWhiteSpace(TxtResimyolu.Text) AndAlso Directory.Exists(TxtResimyolu.Text) Then
                fbd.SelectedPath = TxtResimyolu.Text
            End If
            If fbd.ShowDialog() = DialogResult.OK Then
                Dim secilenYol = fbd.SelectedPath
                TxtResimyolu.Text = secilenYol
                ' Ayarı kaydet
                My.Settings.OzelResimYolu = secilenYol
                My.Settings.Save()
                ' Özel Resimler sekmesini hemen yenile
                Await YenileOzelResimlerSekmesi()
            End If
        End Using
    End Sub
    Private Async Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' SelectedTab is Nothing when the control has no pages.
        If TabControl1.SelectedTab Is Nothing Then Return
        Dim secilenSekme As TabPage = TabControl1.SelectedTab
        ' Butonların görünürlüğünü sekmeye göre ayarla
        If secilenSekme.Tag.ToString() = "OZEL_RESIMLER" Then
            BtnResimEkle.Visible = True
            BtnResimSil.Visible = True
            BtnResimSil.Enabled = False ' Başlangıçta deaktif
        Else
            BtnResimEkle.Visible = False
            BtnResimSil.Visible = False
        End If
        ' The selection is cleared because a highlighted PictureBox belongs to the custom panel,
        ' which is rebuilt on its next visit.
        _seciliOzelResimPb = Nothing
        Await SekmeResimleriniYukle(secilenSekme)
    End Sub
    Private Async Function SekmeResimleriniYukle(secilenSekme As TabPage) As Task
        ' The custom tab always passes this check. A category tab passes only until it appears in
        ' _loadedTabs, so a second visit to "Mezeler" returns here at once.
        If secilenSekme Is Nothing OrElse (secilenSekme.Tag.ToString() <> "OZEL_RESIMLER" AndAlso _loadedTabs.Contains(secilenSekme)) Then Return
        ProgressBar1.Visible = True
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ' Disabling the tabs stops a second load from starting on another tab while this one is
        ' still running.
        TabControl1.Enabled = False ' Yüklerken sekmeler arası geçişi engelle
        BtnResimEkle.Enabled = False
        BtnResimYoluSec.Enabled = False
        Try
            Dim secilenPanel = DirectCast(secilenSekme.Controls(0), FlowLayoutPanel)
            Dim sekmeEtiketi As String = secilenSekme.Tag.ToString()
            If sekmeEtiketi = "OZEL_RESIMLER" Then
                ' The old PictureBoxes and their Bitmaps are disposed before the folder is read
                ' again, so a reload does not stack duplicate images.
                PaneliTemizle(secilenPanel)
                Await Task.Run(Sub() LoadOzelResimler(secilenPanel))
            Else
                Await Task.Run(Sub() ResimleriYukle(sekmeEtiketi, secilenPanel))
                ' The tab is recorded only after ResimleriYukle finishes; if it throws, this line
                ' is skipped and the tab loads again on its next visit.
                _loadedTabs.Add(secilenSekme)
            End If
        Catch ex As Exception
            GosterMesaj(MesajTipi.Hata, "Resimler yüklenirken bir hata oluştu: " & ex.Message)
        Finally
            ' The Finally block restores the controls whether or not loading failed; BtnResimSil
            ' is left to the callers to manage.
            ProgressBar1.Visible = False
            TabControl1.Enabled = True
            BtnResimEkle.Enabled = True
            BtnResimYoluSec.Enabled = True
        End Try
    End Function
    Private Async Sub BtnResimSil_Click(sender As Object, e As EventArgs) Handles BtnResimSil.Click
        If _seciliOzelResimPb Is Nothing Then
            GosterMesaj(MesajTipi.Uyari, "Lütfen önce silmek istediğiniz resmi seçin.")
            Return
        End If
        Dim silinecekDosyaYolu As String = _seciliOzelResimPb.Tag.ToString()
        ' Only an explicit No cancels the deletion; any other result goes on to delete the file.
        If GosterOnayMesaji("Bu resmi kalıcı olarak silmek istediğinizden emin misiniz?", "Silme Onayı", MesajTipi.Uyari) = DialogResult.No Then
            Return
        End If
        Try
            ' Resmin kilidini açmak için önce Dispose et
            _seciliOzelResimPb.Image.Dispose()
            _seciliOzelResimPb.Image = Nothing
            ' Dosyayı sil
            File.Delete(silinecekDosyaYolu)
            ' Sekmeyi yenile
            Await YenileOzelResimlerSekmesi()
        Catch ex As Exception
            GosterMesaj(MesajTipi.Hata, "Resim silinirken hata oluştu: " & ex.Message)
        End Try
    End Sub
    Private Async Function YenileOzelResimlerSekmesi() As Task
        ' This depends on SetupTabs having added the custom tab first.
        Dim ozelSekme As TabPage = TabControl1.TabPages(0) ' İlk sekmenin Özel Resimler olduğunu varsayıyoruz
        If ozelSekme IsNot Nothing Then
            ' The custom tab reloads on every call, with the same locking as a tab visit.
            Await SekmeResimleriniYukle(ozelSekme)
            ' The selection is cleared after the reload because PaneliTemizle has disposed the
            ' PictureBox it pointed to.
            _seciliOzelResimPb = Nothing
            BtnResimSil.Enabled = False
        End If
    End Function
    Private Sub PaneliTemizle(panel As FlowLayoutPanel)
        ' ToList takes a snapshot first, because disposing a control removes it from
        ' panel.Controls while the loop is still running.
        For Each eskiPb As PictureBox In panel.Controls.OfType(Of PictureBox)().ToList()
            If eskiPb.Image IsNot Nothing Then eskiPb.Image.Dispose()
            eskiPb.Dispose()
        Next
        ' Clear removes any controls in the panel that are not PictureBoxes.
        panel.Controls.Clear()
    End Sub
End Class
