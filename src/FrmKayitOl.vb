''' <summary>
''' Lisans kayıt talebi: ad soyad, telefon ve e-posta, Kullanıcı ID ile birlikte
''' LisansIstemcisi.KayitTalebiGonder'e gider; sunucunun yanıt mesajı gösterilir.
''' </summary>
Public Class FrmKayitOl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kept as fields because the click handler reads all three boxes after the constructor
    ''' returns.
    ''' </summary>
    Private ReadOnly txtAdSoyad As TextBox
    Private ReadOnly txtTelefon As TextBox
    Private ReadOnly txtEmail As TextBox
    ''' <summary>
    ''' Held as a field so the handler can disable it while the request is in flight.
    ''' </summary>
    Private ReadOnly btnGonder As Button

    Public Sub New()
        Text = "Kayıt Ol"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        ' CenterParent centres the form over its owner, so it is meant to be opened from another
        ' window.
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(380, 200)
        Font = New Font("Segoe UI", 9)

        txtAdSoyad = New TextBox() With {.Location = New Point(110, 20), .Size = New Size(250, 23)}
        txtTelefon = New TextBox() With {.Location = New Point(110, 56), .Size = New Size(250, 23)}
        txtEmail = New TextBox() With {.Location = New Point(110, 92), .Size = New Size(250, 23)}
        btnGonder = New Button() With {.Text = "Gönder", .Location = New Point(240, 146), .Size = New Size(120, 30)}

        Controls.AddRange(New Control() {
            New Label() With {.Text = "Ad Soyad:", .Location = New Point(16, 23), .AutoSize = True}, txtAdSoyad,
            New Label() With {.Text = "Telefon:", .Location = New Point(16, 59), .AutoSize = True}, txtTelefon,
            New Label() With {.Text = "E-posta:", .Location = New Point(16, 95), .AutoSize = True}, txtEmail,
            btnGonder})
        AddHandler btnGonder.Click, AddressOf btnGonder_Click
    End Sub

    ''' <summary>
    ''' The handler is Async Sub so the UI stays responsive during the request. After the await it
    ''' resumes on the UI thread, which is why it can touch controls directly.
    ''' </summary>
    Private Async Sub btnGonder_Click(sender As Object, e As EventArgs)
        ' Boş alanla talep gönderilmez.
        If String.IsNullOrWhiteSpace(txtAdSoyad.Text) OrElse String.IsNullOrWhiteSpace(txtTelefon.Text) OrElse String.IsNullOrWhiteSpace(txtEmail.Text) Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Doldur)
            Return
        End If

        ' Yanıt gelene kadar ikinci bir gönderim olmasın.
        btnGonder.Enabled = False
        ' The user ID is read fresh from FontModulu on each send. All three fields are trimmed, so
        ' trailing spaces never reach the server.
        Dim sonuc = Await LisansIstemcisi.KayitTalebiGonder(FontModulu.KullaniciIDGetir(), txtAdSoyad.Text.Trim(), txtTelefon.Text.Trim(), txtEmail.Text.Trim())
        ' The button is re-enabled before the result is shown, so after a failure the user can
        ' correct the fields and send again.
        btnGonder.Enabled = True

        If sonuc.Basarili Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, sonuc.Mesaj)
            ' The form closes only on success. On failure the entered values stay in place.
            Close()
        Else
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, sonuc.Mesaj)
        End If
    End Sub

End Class
