''' <summary>
''' Takvim renklerini düzenleme penceresi. RenkSeciciKontrolu'nu barındırır; renkler takvimde
''' anında değişir, Tamam kaydeder, İptal eski renklere döner.
''' </summary>
Public Class ColorPickerDialogForm
    Inherits Form

    Private ReadOnly _renkSecici As RenkSeciciKontrolu

    Public Sub New(takvim As FormGunlukTakvim)
        _renkSecici = New RenkSeciciKontrolu() With {.Dock = DockStyle.Fill}

        Me.Text = "Takvim Renklerini Özelleştir"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = _renkSecici.Size
        Me.Controls.Add(_renkSecici)

        ' The control backs up the calendar's current colours here and selects the first element.
        _renkSecici.InitializeColors(takvim)
    End Sub

    ''' <summary>
    ''' Closing with the window's own close box acts like İptal. After Tamam the backup already
    ''' holds the saved colours, so putting them back changes nothing.
    ''' </summary>
    Private Sub ColorPickerDialogForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _renkSecici.OrijinalRenkleriGeriYukle()
    End Sub

End Class
