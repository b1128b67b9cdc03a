Public Module YardimciMetotlar
    ''' <summary>
    ''' Kontrolü üst formun tam ortasına hizalar.
    ''' </summary>
    ''' <param name="kontrol">Hizalanacak kontrol (Label, Panel vb.)</param>
    ''' <param name="parentForm">Kontrolün ortalanacağı form</param>
    Public Sub Ortala(ByVal kontrol As Control, ByVal parentForm As Form)
        If kontrol IsNot Nothing AndAlso parentForm IsNot Nothing Then
            ' CInt rounds halves to even, so (801 - 100) / 2 = 350.5 becomes 350. A control larger
            ' than the form gets a negative position. If either argument is Nothing, nothing
            ' moves.
            Dim yeniX As Integer = CInt((parentForm.ClientSize.Width - kontrol.Width) / 2)
            Dim yeniY As Integer = CInt((parentForm.ClientSize.Height - kontrol.Height) / 2)
            kontrol.Location = New Point(yeniX, yeniY)
        End If
    End Sub

End Module
