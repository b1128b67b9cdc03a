Partial Class FormRezervasyon
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing Then
                RemoveHandler MainEventHub.Instance.RezervasyonIslemiTamamlandi, AddressOf HandleRezervasyonGuncellemesi
                RemoveHandler MainEventHub.Instance.HizliUrunEklendi, AddressOf HandleHizliUrunEklendi
                RemoveHandler MainEventHub.Instance.HizliUrunKaldirildi, AddressOf HandleHizliUrunKaldirildi
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                If flpHizliUrunler IsNot Nothing Then
                    For Each ctrl As Control In flpHizliUrunler.Controls.Cast(Of Control)().ToList()
                        If TypeOf ctrl Is Panel Then
                            For Each innerCtrl As Control In ctrl.Controls.Cast(Of Control)().ToList()
                                If TypeOf innerCtrl Is PictureBox Then
                                    Dim pb As PictureBox = CType(innerCtrl, PictureBox)
                                    If pb.Image IsNot Nothing Then pb.Image.Dispose()
                                    pb.Dispose()
                                End If
                            Next
                        End If
                        ctrl.Dispose()
                    Next
                    flpHizliUrunler.Controls.Clear()
                End If

            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
