' Shows a modal picker that lays out products as clickable tiles, each with an optional picture
' above the product name, and hands the chosen product's id back to the caller. The constructor
' only stores the list; Load builds the tiles, then loads tooltips from tooltips.json and applies
' them. Each tile, its picture and its label carry the product id in Tag, so one click handler
' serves all three.
Imports System.IO

Public Class FormUrunGorselSecim

    ''' <summary>
    ''' Stays -1 when the form closes without a tile being clicked, so callers should check
    ''' DialogResult or this value.
    ''' </summary>
    Public Property SecilenUrunId As Integer = -1
    Private UrunListesi As List(Of UrunVerisi)

    Public Sub New(gosterilecekUrunler As List(Of UrunVerisi))
        InitializeComponent()
        UrunListesi = gosterilecekUrunler
    End Sub

    Private Sub FormUrunGorselSecim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Görsel Ürün Seçimi"
        UrunleriFlowPaneleYukle()
        ' Tooltip'leri yapılandır 
        ToolTipYoneticisi.Yukle("tooltips.json")
        IpuclariniYapilandir()
    End Sub
    Private Sub IpuclariniYapilandir()
        If Me.Guna2HtmlToolTip1 IsNot Nothing Then
            Me.Guna2HtmlToolTip1.AllowLinksHandling = True
            Me.Guna2HtmlToolTip1.ToolTipIcon = ToolTipIcon.Info
            ' İpuçlarını uygula
            ToolTipYoneticisi.IpuclariniUygula(Me, Me.Guna2HtmlToolTip1)
        End If
    End Sub

    Private Sub UrunleriFlowPaneleYukle()
        ' Cleared before the empty check, so a null or empty list leaves an empty panel.
        flpUrunler.Controls.Clear()

        If UrunListesi Is Nothing OrElse UrunListesi.Count = 0 Then
            Return
        End If

        ' Layout is suspended so the panel arranges all tiles once at ResumeLayout instead of
        ' after every Add.
        flpUrunler.SuspendLayout()

        For Each urun As UrunVerisi In UrunListesi
            Dim urunPanel As New Panel()
            urunPanel.Size = New Size(60, 80)
            urunPanel.Margin = New Padding(5)
            urunPanel.BorderStyle = BorderStyle.None
            urunPanel.Cursor = Cursors.Hand
            urunPanel.Tag = urun.UrunId

            Dim picResim As New PictureBox()
            ' The picture takes the top 40 of the tile's 80 pixels, and the Fill label gets the
            ' remaining 40.
            picResim.Dock = DockStyle.Top
            picResim.Size = New Size(60, 40) ' Resim alanı boyutu
            picResim.SizeMode = PictureBoxSizeMode.Zoom
            picResim.Tag = urunPanel.Tag ' Tıklama olayı için

            If urun.Resim IsNot Nothing AndAlso urun.Resim.Length > 0 Then
                ' Bytes that are not a readable image make FromStream throw; that tile is left
                ' without a picture and the remaining tiles still load.
                ' The copy does not need the stream kept open; the form's Dispose releases it.
                Try
                    picResim.Image = ResimYardimci.ByteArraydenResimYap(urun.Resim)
                Catch ex As Exception
                End Try
            End If

            Dim lblAd As New Label()
            lblAd.Dock = DockStyle.Fill
            lblAd.Text = urun.UrunAdi
            lblAd.TextAlign = ContentAlignment.MiddleCenter
            lblAd.Tag = urunPanel.Tag ' Tıklama olayı için

            ' Olayları ekle
            AddHandler urunPanel.Click, AddressOf UrunPanel_Click
            AddHandler picResim.Click, AddressOf UrunPanel_Click
            AddHandler lblAd.Click, AddressOf UrunPanel_Click

            ' The Fill label is added before the Top picture so docking places the picture first
            ' and the label fills only the space left below it.
            urunPanel.Controls.Add(lblAd)
            urunPanel.Controls.Add(picResim)
            flpUrunler.Controls.Add(urunPanel)
        Next

        flpUrunler.ResumeLayout()
    End Sub

    Private Sub UrunPanel_Click(sender As Object, e As EventArgs)
        Dim senderControl As Control = DirectCast(sender, Control)
        ' Tags hold boxed Integer ids, so the check passes for every tile part.
        If senderControl.Tag IsNot Nothing AndAlso IsNumeric(senderControl.Tag) Then
            SecilenUrunId = Convert.ToInt32(senderControl.Tag)
            Me.DialogResult = DialogResult.OK ' Seçim yapıldı, formu kapat
            Me.Close()
        End If
    End Sub
End Class
''' <summary>
''' Resim may be null or empty, which gives a tile with no picture.
''' </summary>
Public Class UrunVerisi
    Public Property UrunId As Integer
    Public Property UrunAdi As String
    Public Property Resim As Byte()
End Class
