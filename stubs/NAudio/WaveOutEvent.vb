' Stand-in for NAudio's WaveOutEvent (NAudio.WinMM is not served here, and this machine has neither
' a sound card nor winmm.dll). It plays silently: a background thread takes the provider's audio at
' playback pace and discards it, so readers, sample providers and PlaybackStopped behave as they
' would with a device.
Imports System.Diagnostics

Namespace NAudio.Wave

    ''' <summary>
    ''' A silent IWavePlayer. Play starts (or resumes) a thread that reads about 100 ms of audio per
    ''' step from the provider and waits until that much time has passed. PlaybackStopped is raised
    ''' when the provider returns 0 bytes, when Stop is called during playback or pause, or when a
    ''' read throws (then with the exception). It is posted to the SynchronizationContext that was
    ''' current when the player was created (or at Init if there was none then), or raised on the
    ''' playback thread when there is none.
    ''' </summary>
    Public Class WaveOutEvent
        Implements IWavePlayer

        Private Const BufferMilliseconds As Integer = 100

        Private ReadOnly gate As New Object()
        Private syncContext As SynchronizationContext
        Private waveProvider As IWaveProvider
        Private state As PlaybackState = PlaybackState.Stopped
        Private current As PlaybackSession
        Private volumeValue As Single = 1.0F
        Private disposed As Boolean

        Public Event PlaybackStopped As EventHandler(Of StoppedEventArgs) Implements IWavePlayer.PlaybackStopped

        Public Sub New()
            syncContext = SynchronizationContext.Current
        End Sub

        ''' <summary>Kept for callers that set it; there is no device to pass it to.</summary>
        Public Property DesiredLatency As Integer = 300

        ''' <summary>Kept for callers that set it; there is no device to pass it to.</summary>
        Public Property NumberOfBuffers As Integer = 2

        ''' <summary>Kept for callers that set it; there is no device to pass it to.</summary>
        Public Property DeviceNumber As Integer = -1

        Public ReadOnly Property PlaybackState As PlaybackState Implements IWavePlayer.PlaybackState
            Get
                SyncLock gate
                    Return state
                End SyncLock
            End Get
        End Property

        ''' <summary>Stored only: the samples are discarded, so the volume changes nothing.</summary>
        Public Property Volume As Single Implements IWavePlayer.Volume
            Get
                Return volumeValue
            End Get
            Set(value As Single)
                If value < 0.0F OrElse value > 1.0F Then
                    Throw New ArgumentOutOfRangeException(NameOf(value), "Volume must be between 0.0 and 1.0.")
                End If
                volumeValue = value
            End Set
        End Property

        Public ReadOnly Property OutputWaveFormat As WaveFormat Implements IWavePlayer.OutputWaveFormat
            Get
                Return waveProvider?.WaveFormat
            End Get
        End Property

        Public Sub Init(waveProvider As IWaveProvider) Implements IWavePlayer.Init
            If waveProvider Is Nothing Then Throw New ArgumentNullException(NameOf(waveProvider))
            SyncLock gate
                If disposed Then Throw New ObjectDisposedException(NameOf(WaveOutEvent))
                If state <> PlaybackState.Stopped Then
                    Throw New InvalidOperationException("Can't re-initialize during playback")
                End If
                Dim format = waveProvider.WaveFormat
                If format Is Nothing OrElse format.AverageBytesPerSecond <= 0 OrElse format.BlockAlign <= 0 Then
                    Throw New ArgumentException("The provider has no usable WaveFormat.", NameOf(waveProvider))
                End If
                Me.waveProvider = waveProvider
                If syncContext Is Nothing Then syncContext = SynchronizationContext.Current
            End SyncLock
        End Sub

        Public Sub Play() Implements IWavePlayer.Play
            SyncLock gate
                If disposed Then Throw New ObjectDisposedException(NameOf(WaveOutEvent))
                If waveProvider Is Nothing Then Throw New InvalidOperationException("Must call Init first")
                Select Case state
                    Case PlaybackState.Playing
                        Return
                    Case PlaybackState.Paused
                        state = PlaybackState.Playing
                        current?.Wake.Set()
                    Case Else
                        state = PlaybackState.Playing
                        Dim session As New PlaybackSession()
                        current = session
                        session.Thread = New Thread(Sub() PlaybackLoop(session)) With {
                            .IsBackground = True,
                            .Name = "WaveOutEvent (silent)"
                        }
                        session.Thread.Start()
                End Select
            End SyncLock
        End Sub

        Public Sub Pause() Implements IWavePlayer.Pause
            SyncLock gate
                If state = PlaybackState.Playing Then state = PlaybackState.Paused
            End SyncLock
        End Sub

        Public Sub [Stop]() Implements IWavePlayer.Stop
            SyncLock gate
                If state = PlaybackState.Stopped Then Return
                state = PlaybackState.Stopped
                If current IsNot Nothing Then
                    current.StopRequested = True
                    current.Wake.Set()
                End If
            End SyncLock
        End Sub

        Private Sub PlaybackLoop(session As PlaybackSession)
            Dim failure As Exception = Nothing
            Try
                Dim provider = waveProvider
                Dim format = provider.WaveFormat
                Dim bytesPerSecond As Double = format.AverageBytesPerSecond
                Dim chunk = format.AverageBytesPerSecond * BufferMilliseconds \ 1000
                chunk -= chunk Mod format.BlockAlign
                If chunk < format.BlockAlign Then chunk = format.BlockAlign
                Dim buffer(chunk - 1) As Byte
                Dim clock As New Stopwatch()
                Dim playedSeconds As Double = 0

                Do
                    Dim paused As Boolean
                    SyncLock gate
                        If session.StopRequested Then Exit Do
                        paused = (state = PlaybackState.Paused)
                    End SyncLock
                    If paused Then
                        clock.Stop()
                        session.Wake.WaitOne(50)
                        Continue Do
                    End If
                    clock.Start()

                    Dim read = provider.Read(buffer, 0, chunk)
                    If read <= 0 Then Exit Do
                    playedSeconds += read / bytesPerSecond

                    ' Waits until the audio just taken would have finished playing. Stop and
                    ' Pause wake the wait early.
                    Do
                        Dim ahead = playedSeconds - clock.Elapsed.TotalSeconds
                        If ahead <= 0 Then Exit Do
                        If session.StopRequested Then Exit Do
                        session.Wake.WaitOne(CInt(Math.Ceiling(Math.Min(ahead, 0.2) * 1000)))
                        SyncLock gate
                            If state = PlaybackState.Paused Then Exit Do
                        End SyncLock
                    Loop
                Loop
            Catch ex As Exception
                failure = ex
            Finally
                SyncLock gate
                    If current Is session Then
                        current = Nothing
                        state = PlaybackState.Stopped
                    End If
                End SyncLock
                RaisePlaybackStopped(failure)
            End Try
        End Sub

        Private Sub RaisePlaybackStopped(failure As Exception)
            Dim args As New StoppedEventArgs(failure)
            Dim context = syncContext
            If context Is Nothing Then
                RaiseEvent PlaybackStopped(Me, args)
            Else
                context.Post(Sub(unused) RaiseEvent PlaybackStopped(Me, args), Nothing)
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dim session As PlaybackSession
            SyncLock gate
                If disposed Then Return
                session = current
            End SyncLock
            [Stop]()
            ' Waits for the playback thread so the provider is no longer read once Dispose returns;
            ' not when Dispose is called from a PlaybackStopped handler on that thread itself.
            If session IsNot Nothing AndAlso session.Thread IsNot Nothing AndAlso
               session.Thread IsNot Thread.CurrentThread Then
                session.Thread.Join(2000)
            End If
            SyncLock gate
                disposed = True
            End SyncLock
            GC.SuppressFinalize(Me)
        End Sub

        Private NotInheritable Class PlaybackSession
            Public Thread As Thread
            Public StopRequested As Boolean
            Public ReadOnly Wake As New AutoResetEvent(False)
        End Class
    End Class

End Namespace
