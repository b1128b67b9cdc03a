' Test helpers: a fresh data folder for each test and an answerer for the program's message dialogs.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestOrtami
    ''' <summary>
    ''' Points the program's data folder (Mono: XDG_CONFIG_HOME) at a new temporary folder and
    ''' creates the database there through the program's own setup.
    ''' </summary>
    Public Function YeniVeritabani() As String
        Dim klasor = Path.Combine(Path.GetTempPath(), "sollavio-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(klasor)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", klasor)
        VeritabaniKur.VeritabaniOlustur()
        Return klasor
    End Function

    Public Function Sayi(sql As String) As Long
        Using conn = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand(sql, conn)
                Return Convert.ToInt64(cmd.ExecuteScalar())
            End Using
        End Using
    End Function
End Module

''' <summary>
''' While alive, closes every FormMesajDialog the program opens with the given answer and keeps
''' its message, so code paths that ask or warn do not wait for a person.
''' </summary>
Public Class MesajYanitlayici
    Implements IDisposable

    Public ReadOnly Mesajlar As New List(Of String)
    Private ReadOnly _yanit As DialogResult
    Private ReadOnly _zamanlayici As New Timer With {.Interval = 50}

    Public Sub New(Optional yanit As DialogResult = DialogResult.OK)
        _yanit = yanit
        AddHandler _zamanlayici.Tick, AddressOf Kapat
        _zamanlayici.Start()
    End Sub

    Private Sub Kapat(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.OfType(Of FormMesajDialog)().ToList()
            If f.Visible Then
                Mesajlar.Add(f.Mesaj)
                f.DialogResult = _yanit
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _zamanlayici.Dispose()
    End Sub
End Class
