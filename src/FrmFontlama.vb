''' <summary>
''' Lisanssız açılışta Form1'den önce modal gösterilen lisans ekranı. Kullanıcı ID'yi (lisans
''' talebinde kullanılan kimlik) gösterir; girilen kod FontModulu.RegisterFont ile denenir.
''' </summary>
Public Class FrmFontlama
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled once in the constructor from FontModulu.KullaniciIDGetir and never updated, so it
    ''' shows the ID current when the form was built.
    ''' </summary>
    Private ReadOnly txtKullaniciID As TextBox
    Private ReadOnly txtLisansKodu As TextBox

    Public Sub New()
        Text = "Lisans"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(460, 230)
        Font = New Font("Segoe UI", 9)

        Dim lblBilgi As New Label() With {
            .Text = "Bu kopya lisanslı değil. Lisans almak için aşağıdaki Kullanıcı ID ile kayıt talebinde bulunun.",
            .Location = New Point(16, 14), .Size = New Size(428, 40)
        }
        Dim lblID As New Label() With {.Text = "Kullanıcı ID:", .Location = New Point(16, 62), .AutoSize = True}
        ' Salt okunur kutu: kimlik seçilip kopyalanabilsin.
        txtKullaniciID = New TextBox() With {
            .Text = FontModulu.KullaniciIDGetir(), .ReadOnly = True,
            .Location = New Point(16, 82), .Size = New Size(428, 23)
        }
        Dim lblKod As New Label() With {.Text = "Lisans Kodu:", .Location = New Point(16, 116), .AutoSize = True}
        txtLisansKodu = New TextBox() With {.Location = New Point(16, 136), .Size = New Size(300, 23)}
        Dim btnEtkinlestir As New Button() With {.Text = "Etkinleştir", .Location = New Point(324, 135), .Size = New Size(120, 26)}
        Dim btnDevam As New Button() With {.Text = "Devam Et", .Location = New Point(324, 186), .Size = New Size(120, 28)}

        AddHandler btnEtkinlestir.Click, AddressOf btnEtkinlestir_Click
        ' Devam Et closes the dialog without touching the license, so the caller receives no
        ' activation result from this form.
        AddHandler btnDevam.Click, Sub(s, e) Close()
        Controls.AddRange(New Control() {lblBilgi, lblID, txtKullaniciID, lblKod, txtLisansKodu, btnEtkinlestir, btnDevam})
        ' Pressing Escape therefore acts exactly like clicking Devam Et and closes the form
        ' unlicensed.
        CancelButton = btnDevam
    End Sub

    ''' <summary>
    ''' An empty or whitespace-only code shows the Doldur message and stops before RegisterFont is
    ''' called. Otherwise the trimmed code is checked: success shows a notice and closes the dialog,
    ''' and failure shows an error and keeps the form open for another attempt.
    ''' </summary>
    Private Sub btnEtkinlestir_Click(sender As Object, e As EventArgs)
        If String.IsNullOrWhiteSpace(txtLisansKodu.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur)
            Return
        End If
        ' Trim removes surrounding spaces before the check, for example from a pasted code, so "
        ' ABC " is passed as "ABC".
        If FontModulu.RegisterFont(txtLisansKodu.Text.Trim()) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Lisans etkinleştirildi.")
            Close()
        Else
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Lisans kodu geçersiz.")
        End If
    End Sub

End Class
