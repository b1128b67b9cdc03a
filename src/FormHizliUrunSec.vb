' Lets the user choose which products appear in the quick-sale list, capped at 18, and writes that
' choice to the HizliUrunler table. Loading reads the stored IDs into two sets: a snapshot of what
' was saved and a working set that checkbox clicks edit. The checked list holds names only, so a
' parallel list of displayed products maps each row back to an ID, and the search box rebuilds
' both together. Saving rewrites the table from the working set in one transaction, then exposes
' and announces the differences from the snapshot.
Imports System.Data.SQLite

Public Class FormHizliUrunSec

    Private _urunler As New List(Of (Id As Integer, Ad As String))()
    ''' <summary>
    ''' The quick-sale IDs as stored at load time; saving compares the working set against it to
    ''' find what was added and removed.
    ''' </summary>
    Private _ilkHizliSet As New HashSet(Of Integer)()
    Private Const MAKSIMUM_HIZLI_URUN_SAYISI As Integer = 18 ' Üst limiti 18 olarak belirliyoruz.

    ''' <summary>
    ''' Filled only when saving and emptied on cancel; callers read them through the properties
    ''' below after the dialog closes.
    ''' </summary>
    Private _eklenecekUrunIdler As New List(Of Integer)()
    Private _silinecekUrunIdler As New List(Of Integer)()

    Public ReadOnly Property EklenecekUrunIdler As List(Of Integer)
        Get
            Return _eklenecekUrunIdler
        End Get
    End Property

    Public ReadOnly Property SilinecekUrunIdler As List(Of Integer)
        Get
            Return _silinecekUrunIdler
        End Get
    End Property

    ''' <summary>
    ''' The working selection by ID, kept apart from the control so checks survive when a filter
    ''' hides rows and the list is rebuilt.
    ''' </summary>
    Private _seciliUrunIdleri As New HashSet(Of Integer)()
    ''' <summary>
    ''' Kept in the same order as clbUrunler.Items, so row i in the control is element i here.
    ''' </summary>
    Private _gosterilenUrunler As New List(Of (Id As Integer, Ad As String))()



    Private Sub FormHizliUrunSec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerileriYukle()
    End Sub

    ''' <summary>
    ''' Both sets start with the same stored IDs, so saving without changes gives empty add and
    ''' remove lists. Products are read sorted by name, which sets the display order.
    ''' </summary>
    Private Sub VerileriYukle()
        _urunler.Clear()
        _ilkHizliSet.Clear()
        _seciliUrunIdleri.Clear()

        Using baglanti = VeriTabani.BaglantiAc()
            Using komutHizli As New SQLiteCommand("SELECT UrunId FROM HizliUrunler", baglanti)
                Using reader = komutHizli.ExecuteReader()
                    While reader.Read()
                        Dim id = CInt(reader("UrunId"))
                        _ilkHizliSet.Add(id)
                        _seciliUrunIdleri.Add(id)
                    End While
                End Using
            End Using

            Using komutTumUrunler As New SQLiteCommand("SELECT UrunId, UrunAdi FROM Urunler ORDER BY UrunAdi;", baglanti)
                Using reader = komutTumUrunler.ExecuteReader()
                    While reader.Read()
                        Dim id = CInt(reader("UrunId"))
                        Dim ad = reader("UrunAdi").ToString()
                        _urunler.Add((id, ad))
                    End While
                End Using
            End Using
        End Using

        ' Runs after both reads so the first list shows the stored products already checked.
        ListeyiFiltreleVeYenile()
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

    Private Sub ListeyiFiltreleVeYenile()
        ' Detached while rebuilding, because adding pre-checked items raises ItemCheck, which
        ' would re-add IDs and run the limit check.
        RemoveHandler clbUrunler.ItemCheck, AddressOf clbUrunler_ItemCheck
        Dim filtre = TxtUrunAra.Text.Trim().ToLower()
        ' Matching is a case-insensitive substring test on the trimmed text: " COLA " becomes
        ' "cola" and matches "Coca Cola". An empty filter shows every product.
        Dim gosterilecekUrunler = If(String.IsNullOrEmpty(filtre), _urunler, _urunler.Where(Function(u) u.Ad.ToLower().Contains(filtre)).ToList())
        clbUrunler.BeginUpdate()
        clbUrunler.Items.Clear()
        ' A copy, so products later added to _urunler cannot shift the row-to-ID mapping before
        ' the next rebuild.
        _gosterilenUrunler = gosterilecekUrunler.ToList()
        For Each urun In _gosterilenUrunler
            Dim isSelected = _seciliUrunIdleri.Contains(urun.Id)
            clbUrunler.Items.Add(urun.Ad, isSelected)
        Next
        clbUrunler.EndUpdate()
        AddHandler clbUrunler.ItemCheck, AddressOf clbUrunler_ItemCheck
    End Sub

    Private Sub TxtUrunAra_TextChanged(sender As Object, e As EventArgs) Handles TxtUrunAra.TextChanged
        ListeyiFiltreleVeYenile()
    End Sub

    Private Sub clbUrunler_ItemCheck(sender As Object, e As ItemCheckEventArgs)
        ' ItemCheck fires before the box changes, so the set still holds the old selection. The
        ' count covers every selected product, including ones the filter hides.
        If e.Index >= 0 AndAlso e.Index < clbUrunler.Items.Count Then
            ' Kullanıcı "işaretle" denilen tarafına tıkladı mı? (Yani yeni bir ürün ekleniyor mu?)
            If e.NewValue = CheckState.Checked Then
                ' Eğer seçili ürün sayısı limitimize ulaştıysa, işleme izin verme.
                If _seciliUrunIdleri.Count >= MAKSIMUM_HIZLI_URUN_SAYISI Then
                    e.NewValue = CheckState.Unchecked ' Tıklamayı geri al, kutuyu işaretleme.
                    MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, $"Hızlı satış listenize en fazla {MAKSIMUM_HIZLI_URUN_SAYISI} ürün ekleyebilirsiniz.")
                    Return ' Metottan çık.
                End If
            End If
        End If
        If e.Index >= 0 AndAlso e.Index < clbUrunler.Items.Count Then
            ' Items hold only names, so the product is taken from the displayed list at the same
            ' index; products sharing a name each keep their own ID.
            Dim bulunanUrun = _gosterilenUrunler(e.Index)
            ' An Id of 0 is not a valid product, so nothing changes.
            If bulunanUrun.Id <> 0 Then
                ' HashSet Add and Remove ignore duplicates and missing IDs, so repeated events
                ' leave the set consistent.
                If e.NewValue = CheckState.Checked Then
                    _seciliUrunIdleri.Add(bulunanUrun.Id)
                Else
                    _seciliUrunIdleri.Remove(bulunanUrun.Id)
                End If
            End If
        End If
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        ' Set differences against the snapshot: stored {1,2,3} and selected {2,3,5} give add {5}
        ' and remove {1}.
        _eklenecekUrunIdler = _seciliUrunIdleri.Except(_ilkHizliSet).ToList()
        _silinecekUrunIdler = _ilkHizliSet.Except(_seciliUrunIdleri).ToList()

        Using baglanti = VeriTabani.BaglantiAc()
            Using transaction = baglanti.BeginTransaction()
                ' The table is cleared and refilled rather than patched. Because both steps share
                ' the transaction, a failure before Commit leaves the old rows in place.
                Using komutSil As New SQLiteCommand("DELETE FROM HizliUrunler", baglanti, transaction)
                    komutSil.ExecuteNonQuery()
                End Using

                If _seciliUrunIdleri.Any() Then
                    Using komutEkle As New SQLiteCommand("INSERT INTO HizliUrunler (UrunId) VALUES (@id)", baglanti, transaction)
                        ' One parameter is reused for every row; only its value changes on each
                        ' pass.
                        Dim idParam = komutEkle.Parameters.Add("@id", DbType.Int32)
                        For Each urunId In _seciliUrunIdleri
                            idParam.Value = urunId
                            komutEkle.ExecuteNonQuery()
                        Next
                    End Using
                End If
                transaction.Commit()
            End Using
        End Using

        ' The strips hear of the change only once it is saved, so İptal leaves them as saved.
        _silinecekUrunIdler.ForEach(AddressOf MainEventHub.Instance.OnHizliUrunKaldirildi)
        ' Removals are announced before additions.
        _eklenecekUrunIdler.ForEach(AddressOf MainEventHub.Instance.OnHizliUrunEklendi)

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
        ' Emptied so callers that read the properties after a cancel see no changes.
        _eklenecekUrunIdler.Clear()
        _silinecekUrunIdler.Clear()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnUrunler_Click(sender As Object, e As EventArgs) Handles BtnUrunler.Click
        Using frm As New FormUrunTanimla()
            frm.ShowDialog()
            ' New products are merged in and re-sorted by name so they appear in the list. They
            ' start unchecked because their IDs are not in the working set.
            If frm.YeniEklenenUrunler.Any() Then
                _urunler.AddRange(frm.YeniEklenenUrunler)
                _urunler.Sort(Function(u1, u2) u1.Ad.CompareTo(u2.Ad))
                ListeyiFiltreleVeYenile()
            End If
        End Using
    End Sub

End Class
