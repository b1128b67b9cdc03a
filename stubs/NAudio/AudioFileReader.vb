' Stand-in for NAudio's AudioFileReader (the NAudio package that holds it is not served here, and
' its MP3 path needs Windows' Media Foundation). WAV is read with NAudio.Core's WaveFileReader, MP3
' is decoded by the managed NLayer decoder; either way the output is 32-bit IEEE float.
Imports NAudio.Wave.SampleProviders

Namespace NAudio.Wave

    ''' <summary>
    ''' Opens a .wav or .mp3 file and gives its samples as IEEE float, both as a WaveStream (bytes)
    ''' and as an ISampleProvider. Position and Length count bytes of the float output.
    ''' </summary>
    Public Class AudioFileReader
        Inherits WaveStream
        Implements ISampleProvider

        Private readerStream As WaveStream
        Private ReadOnly sampleChannel As SampleChannel
        Private ReadOnly sourceBytesPerFrame As Integer
        Private ReadOnly destBytesPerFrame As Integer
        Private ReadOnly lockObject As New Object()
        Private floatBuffer As Single()

        Public Sub New(fileName As String)
            If fileName Is Nothing Then Throw New ArgumentNullException(NameOf(fileName))
            If Not File.Exists(fileName) Then
                Throw New FileNotFoundException("Audio file not found.", fileName)
            End If
            Me.FileName = fileName
            readerStream = OpenReader(fileName)
            Try
                sampleChannel = New SampleChannel(readerStream, False)
            Catch
                readerStream.Dispose()
                Throw
            End Try
            sourceBytesPerFrame = readerStream.WaveFormat.BlockAlign
            destBytesPerFrame = 4 * sampleChannel.WaveFormat.Channels
        End Sub

        Private Shared Function OpenReader(fileName As String) As WaveStream
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".mp3"
                    Return New NLayerWaveStream(fileName)
                Case ".wav"
                    Return New WaveFileReader(fileName)
                Case Else
                    ' No Media Foundation here: anything else is tried as RIFF WAVE, then as MP3.
                    If LooksLikeRiff(fileName) Then Return New WaveFileReader(fileName)
                    Return New NLayerWaveStream(fileName)
            End Select
        End Function

        Private Shared Function LooksLikeRiff(fileName As String) As Boolean
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim header(3) As Byte
                If fs.Read(header, 0, 4) < 4 Then Return False
                Return header(0) = AscW("R"c) AndAlso header(1) = AscW("I"c) AndAlso header(2) = AscW("F"c) AndAlso header(3) = AscW("F"c)
            End Using
        End Function

        ''' <summary>The file this reader was opened on.</summary>
        Public ReadOnly Property FileName As String

        Public Overrides ReadOnly Property WaveFormat As WaveFormat Implements ISampleProvider.WaveFormat
            Get
                Return sampleChannel.WaveFormat
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Return SourceToDest(readerStream.Length)
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Return SourceToDest(readerStream.Position)
            End Get
            Set(value As Long)
                SyncLock lockObject
                    If value < 0 Then value = 0
                    readerStream.Position = Math.Min(DestToSource(value), readerStream.Length)
                End SyncLock
            End Set
        End Property

        ''' <summary>Linear gain applied to the samples; 1.0 leaves them unchanged.</summary>
        Public Property Volume As Single
            Get
                Return sampleChannel.Volume
            End Get
            Set(value As Single)
                sampleChannel.Volume = value
            End Set
        End Property

        Public Overrides Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            Dim samplesWanted = count \ 4
            If samplesWanted <= 0 Then Return 0
            SyncLock lockObject
                If floatBuffer Is Nothing OrElse floatBuffer.Length < samplesWanted Then
                    ReDim floatBuffer(samplesWanted - 1)
                End If
                Dim samplesRead = sampleChannel.Read(floatBuffer, 0, samplesWanted)
                System.Buffer.BlockCopy(floatBuffer, 0, buffer, offset, samplesRead * 4)
                Return samplesRead * 4
            End SyncLock
        End Function

        Public Overloads Function Read(buffer As Single(), offset As Integer, count As Integer) As Integer Implements ISampleProvider.Read
            SyncLock lockObject
                Return sampleChannel.Read(buffer, offset, count)
            End SyncLock
        End Function

        Private Function SourceToDest(sourceBytes As Long) As Long
            Return (sourceBytes \ sourceBytesPerFrame) * destBytesPerFrame
        End Function

        Private Function DestToSource(destBytes As Long) As Long
            Return (destBytes \ destBytesPerFrame) * sourceBytesPerFrame
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso readerStream IsNot Nothing Then
                SyncLock lockObject
                    readerStream.Dispose()
                End SyncLock
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
