''' <summary>
''' Dialog that lists the given campaigns and lets the user pick one; on confirmation it stores the
''' chosen KampanyaDto in SecilenKampanya and returns DialogResult.OK, while cancelling returns
''' Cancel.
''' </summary>
Public Class FormKampanyaSec
    ''' <summary>
    ''' Stays Nothing unless btnSec succeeds, so callers should check for DialogResult.OK first.
    ''' </summary>
    Public SecilenKampanya As KampanyaDto = Nothing

    Public Sub New(ByVal uygunKampanyalar As List(Of KampanyaDto))
        InitializeComponent()
        lstKampanyalar.DataSource = uygunKampanyalar
        ' Items display their KampanyaAdi, but SelectedItem still yields the whole bound
        ' KampanyaDto.
        lstKampanyalar.DisplayMember = "KampanyaAdi"
    End Sub

    Private Sub FormKampanyaSec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Listbox'ta varsayılan olarak ilk öğeyi seçili yapabiliriz
        If lstKampanyalar.Items.Count > 0 Then
            lstKampanyalar.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
        If lstKampanyalar.SelectedItem IsNot Nothing Then
            SecilenKampanya = CType(lstKampanyalar.SelectedItem, KampanyaDto)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' With an empty list nothing is selected, so this warning shows and the dialog stays
            ' open.
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen bir kampanya seçin.")
        End If
    End Sub

    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click goes through btnSec, reusing its selection check and result.
    ''' </summary>
    Private Sub lstKampanyalar_DoubleClick(sender As Object, e As EventArgs) Handles lstKampanyalar.DoubleClick
        ' Çift tıklama ile seçimi yap
        btnSec.PerformClick()
    End Sub
End Class
