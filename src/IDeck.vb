Imports NAudio.Extras
Imports NAudio.Wave

' Oynatıcı için bir arayüz oluşturalım. Bu, farklı ses kütüphaneleri kullanılsa bile
' kodumuzun esnek olmasını sağlar.
Public Interface IDeck
    Inherits IDisposable

    ReadOnly Property PlaybackState As PlaybackState
    Property Volume As Single
    Property CurrentTime As TimeSpan
    ReadOnly Property TotalTime As TimeSpan

    ''' <summary>
    ''' Implementers must also be disposable, and these two events use NAudio argument types, so
    ''' implementations stay tied to NAudio.
    ''' </summary>
    Event FftCalculated As EventHandler(Of FftEventArgs)
    Event PlaybackStopped As EventHandler(Of StoppedEventArgs)

    Sub Load(filePath As String)
    Sub Play()
    Sub Pause()
End Interface
