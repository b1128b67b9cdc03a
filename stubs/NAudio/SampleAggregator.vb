' Stand-in for NAudio.Extras' SampleAggregator (the NAudio.Extras package is not served here). It
' passes samples through unchanged and, with PerformFFT on, raises FftCalculated for every block of
' fftLength samples, using NAudio.Core's FastFourierTransform.
Imports NAudio.Dsp
Imports NAudio.Wave

Namespace NAudio.Extras

    ''' <summary>
    ''' An ISampleProvider that hands its source's samples on unchanged. While PerformFFT is True
    ''' and FftCalculated has a handler, it mixes each frame to mono, collects fftLength such values,
    ''' applies a Hann window, runs a forward FFT and raises FftCalculated with a new array of
    ''' fftLength results. The event is raised on the thread that reads the samples.
    ''' </summary>
    Public Class SampleAggregator
        Implements ISampleProvider

        Private ReadOnly source As ISampleProvider
        Private ReadOnly channels As Integer
        Private ReadOnly fftLength As Integer
        Private ReadOnly m As Integer
        Private ReadOnly window As Single()
        Private fftBuffer As Complex()
        Private fftPos As Integer

        Public Event FftCalculated As EventHandler(Of FftEventArgs)

        Public Sub New(source As ISampleProvider, Optional fftLength As Integer = 1024)
            If source Is Nothing Then Throw New ArgumentNullException(NameOf(source))
            If fftLength < 2 OrElse (fftLength And (fftLength - 1)) <> 0 Then
                Throw New ArgumentException("FFT Length must be a power of two", NameOf(fftLength))
            End If
            Me.source = source
            Me.channels = Math.Max(1, source.WaveFormat.Channels)
            Me.fftLength = fftLength
            Me.m = CInt(Math.Round(Math.Log(fftLength, 2.0)))
            ReDim window(fftLength - 1)
            For n = 0 To fftLength - 1
                window(n) = CSng(FastFourierTransform.HannWindow(n, fftLength))
            Next
            fftBuffer = New Complex(fftLength - 1) {}
        End Sub

        ''' <summary>Whether FFT blocks are computed and FftCalculated is raised.</summary>
        Public Property PerformFFT As Boolean

        Public ReadOnly Property WaveFormat As WaveFormat Implements ISampleProvider.WaveFormat
            Get
                Return source.WaveFormat
            End Get
        End Property

        Public Function Read(buffer As Single(), offset As Integer, count As Integer) As Integer Implements ISampleProvider.Read
            Dim samplesRead = source.Read(buffer, offset, count)
            If PerformFFT AndAlso FftCalculatedEvent IsNot Nothing Then
                Dim frames = samplesRead \ channels
                For f = 0 To frames - 1
                    Dim sum As Single = 0
                    Dim baseIndex = offset + f * channels
                    For c = 0 To channels - 1
                        sum += buffer(baseIndex + c)
                    Next
                    AddToFft(sum / channels)
                Next
            End If
            Return samplesRead
        End Function

        Private Sub AddToFft(value As Single)
            fftBuffer(fftPos).X = value * window(fftPos)
            fftBuffer(fftPos).Y = 0
            fftPos += 1
            If fftPos >= fftLength Then
                fftPos = 0
                Dim block = fftBuffer
                fftBuffer = New Complex(fftLength - 1) {}
                FastFourierTransform.FFT(True, m, block)
                RaiseEvent FftCalculated(Me, New FftEventArgs(block))
            End If
        End Sub
    End Class

    ''' <summary>The result of one FFT block of a SampleAggregator.</summary>
    Public Class FftEventArgs
        Inherits EventArgs

        Public Sub New(result As Complex())
            Me.Result = result
        End Sub

        Public ReadOnly Property Result As Complex()
    End Class

End Namespace
