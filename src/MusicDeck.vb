' Plays one audio file for the IDeck interface. Load chains an AudioFileReader into an
' FFT-computing SampleAggregator, then a VolumeSampleProvider, then a WaveOutEvent player. The
' aggregator's and the player's events are re-raised with the deck as sender. Load calls Dispose
' first, so a deck can be reloaded. While nothing is loaded, the properties report Stopped, volume
' 1 and zero times, and the setters do nothing.
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders
Imports NAudio.Extras

Public Class MusicDeck
    Implements IDeck

#Region "Fields and Properties"
    Private waveOut As IWavePlayer
    Private audioFile As AudioFileReader
    Private volumeProvider As VolumeSampleProvider
    Private aggregator As SampleAggregator

    Public Event FftCalculated As EventHandler(Of FftEventArgs) Implements IDeck.FftCalculated
    Public Event PlaybackStopped As EventHandler(Of StoppedEventArgs) Implements IDeck.PlaybackStopped

    Public ReadOnly Property PlaybackState As PlaybackState Implements IDeck.PlaybackState
        Get
            Return If(waveOut Is Nothing, PlaybackState.Stopped, waveOut.PlaybackState)
        End Get
    End Property

    Public Property Volume As Single Implements IDeck.Volume
        Get
            Return If(volumeProvider Is Nothing, 1.0F, volumeProvider.Volume)
        End Get
        Set(value As Single)
            If volumeProvider IsNot Nothing Then
                volumeProvider.Volume = value
            End If
        End Set
    End Property

    Public Property CurrentTime As TimeSpan Implements IDeck.CurrentTime
        Get
            Return If(audioFile Is Nothing, TimeSpan.Zero, audioFile.CurrentTime)
        End Get
        Set(value As TimeSpan)
            If audioFile IsNot Nothing Then
                ' Setting CurrentTime seeks the reader, so playback continues from the new
                ' position.
                audioFile.CurrentTime = value
            End If
        End Set
    End Property

    Public ReadOnly Property TotalTime As TimeSpan Implements IDeck.TotalTime
        Get
            Return If(audioFile Is Nothing, TimeSpan.Zero, audioFile.TotalTime)
        End Get
    End Property
#End Region

#Region "Public Methods"
    Public Sub Load(filePath As String) Implements IDeck.Load
        Dispose() ' Temizlik

        Try
            audioFile = New AudioFileReader(filePath)

            ' The 2048 argument is the FFT size. FftCalculated fires only while PerformFFT is
            ' True.
            aggregator = New SampleAggregator(audioFile, 2048)
            aggregator.PerformFFT = True
            AddHandler aggregator.FftCalculated, New EventHandler(Of FftEventArgs)(AddressOf aggregator_FftCalculated)

            volumeProvider = New VolumeSampleProvider(aggregator)
            volumeProvider.Volume = 1.0F

            waveOut = New WaveOutEvent()
            AddHandler waveOut.PlaybackStopped, New EventHandler(Of StoppedEventArgs)(AddressOf waveOut_PlaybackStopped)
            waveOut.Init(volumeProvider)

        Catch ex As Exception
            ' If any step fails, whatever was already built is released before the exception is
            ' rethrown, leaving the deck as if it had never been loaded.
            Dispose()
            Throw
        End Try
    End Sub

    Public Sub Play() Implements IDeck.Play
        If waveOut IsNot Nothing Then
            ' Calling Play while already Playing does nothing. A paused deck resumes, and a
            ' stopped deck starts from the reader's current position.
            If PlaybackState = PlaybackState.Paused OrElse PlaybackState = PlaybackState.Stopped Then
                waveOut.Play()
            End If
        End If
    End Sub

    Public Sub Pause() Implements IDeck.Pause
        If waveOut IsNot Nothing AndAlso PlaybackState = PlaybackState.Playing Then
            waveOut.Pause()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If waveOut IsNot Nothing Then
            ' The handler is removed before Stop, so the stop caused by disposal is not forwarded
            ' as PlaybackStopped.
            RemoveHandler waveOut.PlaybackStopped, AddressOf waveOut_PlaybackStopped
            waveOut.Stop()
            waveOut.Dispose()
            waveOut = Nothing
        End If

        If aggregator IsNot Nothing Then
            RemoveHandler aggregator.FftCalculated, AddressOf aggregator_FftCalculated
            aggregator = Nothing
        End If

        ' The reader is disposed only after the player has stopped and been released, so the
        ' player no longer pulls samples from it.
        If audioFile IsNot Nothing Then
            audioFile.Dispose()
            audioFile = Nothing
        End If

        volumeProvider = Nothing
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub waveOut_PlaybackStopped(sender As Object, e As StoppedEventArgs)
        RaiseEvent PlaybackStopped(Me, e)
    End Sub

    Private Sub aggregator_FftCalculated(sender As Object, e As FftEventArgs)
        RaiseEvent FftCalculated(Me, e)
    End Sub
#End Region

End Class
