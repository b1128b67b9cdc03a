' Stand-in helper for the MP3 decoding that NAudio's AudioFileReader and Mp3FileReader do with
' Windows codecs (ACM / Media Foundation), which this machine does not have. It hands MP3 data to
' the managed decoder NLayer (NLayer.MpegFile) and exposes it as an IEEE float WaveStream.
Imports NAudio.Wave
Imports NLayer

Namespace NAudio.Wave

    ''' <summary>
    ''' MP3 data decoded by NLayer, as 32-bit IEEE float samples at the file's rate and channels.
    ''' Position and Length count bytes of that float output.
    ''' </summary>
    Friend NotInheritable Class NLayerWaveStream
        Inherits WaveStream

        Private mpeg As MpegFile
        Private ReadOnly format As WaveFormat
        Private ReadOnly lockObject As New Object()
        ' What is needed to open the data again (see the Position setter).
        Private ReadOnly sourceFileName As String
        Private ReadOnly sourceStream As Stream
        Private ReadOnly sourceStreamStart As Long

        Public Sub New(fileName As String)
            Me.New(New MpegFile(fileName), fileName, Nothing, 0)
        End Sub

        Public Sub New(source As Stream)
            Me.New(source, If(source.CanSeek, source.Position, 0L))
        End Sub

        Private Sub New(source As Stream, start As Long)
            Me.New(New MpegFile(source), Nothing, source, start)
        End Sub

        Private Sub New(decoder As MpegFile, fileName As String, source As Stream, start As Long)
            mpeg = decoder
            sourceFileName = fileName
            sourceStream = source
            sourceStreamStart = start
            If mpeg.SampleRate <= 0 OrElse mpeg.Channels <= 0 Then
                mpeg.Dispose()
                Throw New InvalidDataException("No MPEG audio frames found in the data.")
            End If
            format = WaveFormat.CreateIeeeFloatWaveFormat(mpeg.SampleRate, mpeg.Channels)
        End Sub

        Public Overrides ReadOnly Property WaveFormat As WaveFormat
            Get
                Return format
            End Get
        End Property

        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return mpeg IsNot Nothing AndAlso mpeg.CanSeek
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Return If(mpeg Is Nothing, 0L, mpeg.Length)
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                SyncLock lockObject
                    Return If(mpeg Is Nothing, 0L, mpeg.Position)
                End SyncLock
            End Get
            Set(value As Long)
                SyncLock lockObject
                    If mpeg Is Nothing Then Return
                    If value < 0 Then value = 0
                    value -= value Mod format.BlockAlign
                    value = Math.Min(value, mpeg.Length)
                    Try
                        mpeg.Position = value
                    Catch ex As ArgumentException When CanReopen()
                        ' NLayer 1.14.0 throws here when seeking back to the middle after the
                        ' end was reached; a fresh decoder seeks there without trouble.
                        Reopen()
                        mpeg.Position = value
                    End Try
                End SyncLock
            End Set
        End Property

        Private Function CanReopen() As Boolean
            Return sourceFileName IsNot Nothing OrElse (sourceStream IsNot Nothing AndAlso sourceStream.CanSeek)
        End Function

        Private Sub Reopen()
            mpeg.Dispose()
            mpeg = Nothing
            If sourceFileName IsNot Nothing Then
                mpeg = New MpegFile(sourceFileName)
            Else
                sourceStream.Position = sourceStreamStart
                mpeg = New MpegFile(sourceStream)
            End If
        End Sub

        Public Overrides Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            SyncLock lockObject
                If mpeg Is Nothing Then Return 0
                count -= count Mod format.BlockAlign
                If count <= 0 Then Return 0
                Return mpeg.ReadSamples(buffer, offset, count)
            End SyncLock
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DisposeUnderLock(lockObject, mpeg)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Disposing shared by the MP3 readers.</summary>
    Friend Module ReaderDisposal

        ''' <summary>Under the lock, disposes the decoder if it is still open and forgets it, so later reads give nothing.</summary>
        Friend Sub DisposeUnderLock(Of T As {Class, IDisposable})(lockObject As Object, ByRef decoder As T)
            SyncLock lockObject
                If decoder IsNot Nothing Then
                    decoder.Dispose()
                    decoder = Nothing
                End If
            End SyncLock
        End Sub

    End Module

End Namespace
