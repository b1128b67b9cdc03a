''' <summary>
''' Carries a calendar move's old and new room ids, fixed once by the constructor.
''' </summary>
Public Class TakvimTasimaEventArgs
    Inherits EventArgs

    Public ReadOnly Property EskiOdaId As Integer
    Public ReadOnly Property YeniOdaId As Integer

    Public Sub New(eskiOdaId As Integer, yeniOdaId As Integer)
        Me.EskiOdaId = eskiOdaId
        Me.YeniOdaId = yeniOdaId
    End Sub
End Class
