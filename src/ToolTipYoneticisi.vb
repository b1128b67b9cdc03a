Imports System.IO
Imports System.Text
Imports Guna.UI2.WinForms
Imports Newtonsoft.Json

''' <summary> 
''' Araç İpuçlarını (ToolTip) merkezi bir yerden yönetir. 
''' Form kodlarını kirletmez, tüm metinleri JSON'dan okur. 
''' </summary> 
Public Class ToolTipYoneticisi

    ' Bellekte tutulan tooltip verileri 
    ' Yapı: Dictionary(Of FormAdi, Dictionary(Of KontrolAdi, Metin)) 
    Private Shared _toolTipCache As Dictionary(Of String, Dictionary(Of String, String))
    ''' <summary>
    ''' Stays False if the file is missing or fails to parse, and IpuclariniUygula then does
    ''' nothing.
    ''' </summary>
    Private Shared _yuklendi As Boolean = False

    ''' <summary>
    ''' JSON dosyasını yükler ve belleğe alır.
    ''' </summary>
    ''' <param name="dosyaAdi">Varsayılan: tooltips.json</param>
    Public Shared Sub Yukle(Optional dosyaAdi As String = "tooltips.json")
        Try
            Dim yol = Path.Combine(Application.StartupPath, dosyaAdi)

            If File.Exists(yol) Then
                Dim jsonOku = File.ReadAllText(yol, Encoding.UTF8)
                ' Both levels use the default case-sensitive comparer, so keys must match form and
                ' control names exactly.
                _toolTipCache = JsonConvert.DeserializeObject(Of Dictionary(Of String, Dictionary(Of String, String)))(jsonOku)
                _yuklendi = True
            End If
        Catch ex As Exception
            ' A failed reload is only logged, and any cache loaded earlier stays in use.
            LogYoneticisi.HataKaydet(ex, "ToolTipYoneticisi.Yukle")
        End Try
    End Sub

    ''' <summary>
    ''' Verilen formdaki kontrollere otomatik ipuçlarını atar.
    ''' </summary>
    ''' <param name="frm">Hedef Form</param>
    ''' <param name="toolTipProvider">Formda kullanılan Guna HtmlToolTip nesnesi</param>
    Public Shared Sub IpuclariniUygula(frm As Form, toolTipProvider As Guna2HtmlToolTip)
        If Not _yuklendi OrElse _toolTipCache Is Nothing OrElse toolTipProvider Is Nothing Then Return

        Dim formAdi = frm.Name

        ' Bu form için bir şablon var mı kontrol et
        If _toolTipCache.ContainsKey(formAdi) Then
            Dim sablon = _toolTipCache(formAdi)

            ' Sözlükteki her bir kayıt için (Kontrol Adı -> Metin)
            For Each kvp In sablon
                Dim kontrolAdi = kvp.Key
                Dim metin = kvp.Value

                ' Formdaki kontrolü bul (Derinlemesine arama yapar, Child Controller dahil)
                ' Not: Control.Find rekürsif (alt kırılımlarda da arar)
                Dim bulunanlar = frm.Controls.Find(kontrolAdi, True)

                ' If several nested controls share a name, only the first one found gets the tip.
                ' A name with no match is skipped without notice.
                If bulunanlar.Length > 0 Then
                    ' Bulduğu ilk kontrole ipucunu yapıştır
                    toolTipProvider.SetToolTip(bulunanlar(0), metin)
                End If
            Next
        End If
    End Sub
End Class
