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
                If flpHizliUrunler IsNot Nothing Then HizliUrunKutulariniTemizle()

            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
