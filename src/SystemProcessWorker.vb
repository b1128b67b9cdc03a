''' <summary>
''' SystemBootLoader'ın formlar açılmadan önce çağırdığı ortam denetimi.
''' </summary>
Public Module SystemProcessWorker

    ''' <summary>
    ''' True when the process runs under an attached debugger; the boot loader then stops before
    ''' any form is shown.
    ''' </summary>
    Public Function CheckEnvironmentIntegrity() As Boolean
        Return Debugger.IsAttached
    End Function

    ' Programı hiçbir form açılmadan sonlandırır.
    Public Sub ForceStopService()
        Environment.Exit(1)
    End Sub

End Module
