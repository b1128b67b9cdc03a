' Stand-in for NAudio's Mp3FileReader (the NAudio package that holds it is not served here, and it
' decodes through Windows' ACM codec). The MP3 data is decoded by the managed NLayer decoder and
' given out, like the original, as 16-bit PCM.

Namespace NAudio.Wave

    ''' <summary>
    ''' Decodes MP3 data from a stream to 16-bit PCM at the file's sample rate and channel count.
    ''' Position and Length count bytes of that PCM output. The stream is not disposed with the
    ''' reader.
    ''' </summary>
    Public Class Mp3FileReader
        Inherits WaveStream

        Private decoder As NLayerWaveStream
        Private ReadOnly format As WaveFormat
        Private ReadOnly lockObject As New Object()
        Private floatBytes As Byte()

        Public Sub New(inputStream As Stream)
            If inputStream Is Nothing Then Throw New ArgumentNullException(NameOf(inputStream))
            decoder = New NLayerWaveStream(inputStream)
            format = New WaveFormat(decoder.WaveFormat.SampleRate, 16, decoder.WaveFormat.Channels)
        End Sub

        Public Overrides ReadOnly Property WaveFormat As WaveFormat
            Get
                Return format
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Return If(decoder Is Nothing, 0L, decoder.Length \ 2)
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Return If(decoder Is Nothing, 0L, decoder.Position \ 2)
            End Get
            Set(value As Long)
                SyncLock lockObject
                    If decoder IsNot Nothing Then decoder.Position = Math.Max(0L, value) * 2
                End SyncLock
            End Set
        End Property

        Public Overrides Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            SyncLock lockObject
                If decoder Is Nothing Then Return 0
                count -= count Mod format.BlockAlign
                If count <= 0 Then Return 0
                Dim floatCount = count * 2
                If floatBytes Is Nothing OrElse floatBytes.Length < floatCount Then ReDim floatBytes(floatCount - 1)
                Dim got = decoder.Read(floatBytes, 0, floatCount)
                Dim samples = got \ 4
                For i = 0 To samples - 1
                    Dim f = BitConverter.ToSingle(floatBytes, i * 4)
                    If f > 1.0F Then f = 1.0F
                    If f < -1.0F Then f = -1.0F
                    Dim s = CShort(Math.Round(f * 32767.0F))
                    buffer(offset + i * 2) = CByte(s And &HFF)
                    buffer(offset + i * 2 + 1) = CByte((s >> 8) And &HFF)
                Next
                Return samples * 2
            End SyncLock
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DisposeUnderLock(lockObject, decoder)
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
