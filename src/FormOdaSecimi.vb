''' <summary>
''' A dialog that lists occupied rooms with active reservations so the user can pick one to receive
''' transferred sales. On load, the grid is filled from OdaYoneticisi.GetirAktifDoluOdalar, the
''' reservation id column is hidden and the headers are relabelled. The select button and a
''' double-click on a data row both end in SecimYapVeKapat, which exposes the chosen reservation id
''' and closes the dialog with OK.
''' </summary>
Public Class FormOdaSecimi

    ''' <summary>
    ''' Stays -1 if the dialog closes without a choice, so callers should check DialogResult first.
    ''' </summary>
    Public Property SecilenHedefRezId As Integer = -1

    Private Sub FormOdaSecimi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Satışların Aktarılacağı Odayı Seçin"
        ListeyiYukle()
    End Sub

    Private Sub ListeyiYukle()
        Try
            Dim dtAktifOdalar = OdaYoneticisi.GetirAktifDoluOdalar()

            dgvOdalar.DataSource = dtAktifOdalar

            If dgvOdalar.Columns.Contains("RezId") Then
                dgvOdalar.Columns("RezId").Visible = False
            End If

            BasliklariAyarla()

            ' An empty table still binds, so the grid shows no rows; the message only informs.
            If dtAktifOdalar.Rows.Count = 0 Then
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Bilgi, "Aktarılacak başka aktif rezervasyon bulunamadı.")
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Liste yüklenirken hata: " & ex.Message)
        End Try
    End Sub

    Private Sub BasliklariAyarla()
        If dgvOdalar.Columns.Contains("OdaNumarasi") Then dgvOdalar.Columns("OdaNumarasi").HeaderText = "Kapı No"
        If dgvOdalar.Columns.Contains("OdaAdi") Then dgvOdalar.Columns("OdaAdi").HeaderText = "Oda Adı"
        If dgvOdalar.Columns.Contains("AdSoyad") Then dgvOdalar.Columns("AdSoyad").HeaderText = "Mevcut Misafir"
        If dgvOdalar.Columns.Contains("GirisTarihi") Then dgvOdalar.Columns("GirisTarihi").HeaderText = "Giriş"
        If dgvOdalar.Columns.Contains("CikisTarihi") Then dgvOdalar.Columns("CikisTarihi").HeaderText = "Çıkış"
    End Sub

    Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
        SecimYapVeKapat()
    End Sub

    Private Sub dgvOdalar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOdalar.CellDoubleClick
        ' A RowIndex of -1 is the header row, so double-clicking a column header selects nothing.
        If e.RowIndex >= 0 Then
            SecimYapVeKapat()
        End If
    End Sub

    Private Sub SecimYapVeKapat()
        If dgvOdalar.CurrentRow Is Nothing Then
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari, "Lütfen listeden bir oda seçiniz.")
            Return
        End If

        ' The id is read from the hidden RezId column of the current row.
        Me.SecilenHedefRezId = Convert.ToInt32(dgvOdalar.CurrentRow.Cells("RezId").Value)
        ' Setting DialogResult before Close makes ShowDialog return OK to the caller.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
