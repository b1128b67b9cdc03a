' Stand-in for the AutoUpdater.NET library, written from this project's uses (Form1.YasamDongusu.vb).
' The update server cannot be reached here, so this is a plain stand-in: Start makes no
' network call and shows nothing; it only keeps the values it was given.
Namespace AutoUpdaterDotNET

    Public NotInheritable Class AutoUpdater

        Private Shared _appCastUrl As String

        Private Sub New()
        End Sub

        ''' <summary>Version the running program reports as installed.</summary>
        Public Shared Property InstalledVersion As Version

        ''' <summary>Whether an update would be started with administrator rights.</summary>
        Public Shared Property RunUpdateAsAdmin As Boolean

        ''' <summary>Would check appCast for an update; here it only remembers the address.</summary>
        Public Shared Sub Start(appCast As String)
            _appCastUrl = appCast
        End Sub

    End Class

End Namespace
