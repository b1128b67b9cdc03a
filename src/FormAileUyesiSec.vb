''' <summary>
''' Lets the user pick family members of one main customer from a checked list and hands the picks
''' back to the caller. On load, the members are fetched by the id given to the constructor, wrapped
''' in ListItem rows and bound to clbAileUyeleri. The add button rebuilds a MusteriTemelDto from
''' each checked row into SecilenUyeler and closes with DialogResult.OK, which the caller reads once
''' the dialog returns.
''' </summary>
Public Class FormAileUyesiSec

    Private ReadOnly _anaMusteriId As Integer
    ''' <summary>
    ''' Row bound to the checked list. It keeps the name and birth date so the add button can
    ''' rebuild the DTO without fetching again, and ToString returns Text for display.
    ''' </summary>
    Private Class ListItem
        Public Property Text As String
        Public Property Value As Integer
        Public Property AdSoyad As String
        Public Property DogumTarihi As Date?

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
    Public ReadOnly Property SecilenUyeler As New List(Of MusteriTemelDto)

    ' Constructor: Formun hangi ana müşteri için açıldığını belirtmek zorundayız.
    Public Sub New(anaMusteriId As Integer)
        ' Bu çağrı designer tarafından gereklidir.
        InitializeComponent()
        _anaMusteriId = anaMusteriId
    End Sub

    ''' <summary>
    ''' Members are loaded before the layout is centered, and tooltips are read from the file before
    ''' being applied to the controls.
    ''' </summary>
    Private Sub FormAileUyesiSec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AileUyeleriniYukle()
        PaneleOrtala()
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub

    Private Sub IpuclariniYapilandir()
        If Guna2HtmlToolTip1 IsNot Nothing Then
            Guna2HtmlToolTip1.AllowLinksHandling = True
            Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTipYoneticisi.IpuclariniUygula(Me, Guna2HtmlToolTip1)
        End If
    End Sub

    ' ====== PaneleOrtala ======
    Private Sub PaneleOrtala()
        Moduller.YatayHizala(FlwKontrol, pnlControl)
        Moduller.YatayHizala(lblBaslik, pnlControl)
        Moduller.YatayHizala(EfektKontrol, pnlControl)
        Moduller.Ortala(TblButonlar, PnlButonlar)
        Moduller.YatayHizala(PnlButonlar, pnlControl)
        Moduller.YatayHizala(pnlControl, Me)
    End Sub
    ' ====== AileUyeleriniYukle ======
    Private Sub AileUyeleriniYukle()
        Try
            ' Metodu çağırırken anaMusteriId'yi kullanıp aile üyelerini getir.
            Dim items As New List(Of ListItem)()
            Dim aileUyeleri = MusteriYoneticisi.GetAileUyeleri(_anaMusteriId)

            ' With no members the list is left unbound, so adding later returns an empty selection
            ' but still reports OK.
            If aileUyeleri Is Nothing OrElse aileUyeleri.Count = 0 Then
                clbAileUyeleri.DataSource = Nothing
                Return
            End If

            For Each uye As MusteriTemelDto In aileUyeleri
                items.Add(New ListItem With {
                    .Text = uye.AdSoyad,
                    .Value = uye.MusteriId,
                    .AdSoyad = uye.AdSoyad,
                    .DogumTarihi = uye.DogumTarihi
                })
            Next

            clbAileUyeleri.DataSource = items
            clbAileUyeleri.DisplayMember = "Text"
            clbAileUyeleri.ValueMember = "Value"

        Catch ex As Exception
            ' Errors are reported to the user instead of stopping the form from loading.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Aile üyeleri listesi yüklenirken beklenmedik bir hata oluştu: " & ex.Message)
        End Try
    End Sub

    ' ====== btnEkle_Click ======
    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        For Each item As ListItem In clbAileUyeleri.CheckedItems
            Dim uye As New MusteriTemelDto With {
                .MusteriId = item.Value,
                .AdSoyad = item.AdSoyad,
                .DogumTarihi = item.DogumTarihi
            }
            SecilenUyeler.Add(uye)
        Next

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ' ====== btnIptal_Click ======
    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        ' Closing here skips the OK result and leaves SecilenUyeler empty.
        Me.Close()
    End Sub
End Class
