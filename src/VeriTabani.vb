' Finds the SQLite database file under the user's application data folder and opens connections to
' it. Foreign key enforcement is switched on for each connection before it is returned.
Imports System.Data.SQLite
Imports System.IO

Public Module VeriTabani
    ' Veritabanı dosyasının tam yolu
    Public ReadOnly Property VeritabaniYolu As String
        Get
            Dim yol = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
            "Sollavio")
            If Not Directory.Exists(yol) Then
                Directory.CreateDirectory(yol)
            End If
            Return Path.Combine(yol, "OtelKiralama.db")
        End Get
    End Property

    Private ReadOnly Property BaglantiString As String
        Get
            Return $"Data Source={VeritabaniYolu};Version=3;"
        End Get
    End Property

    Public Function BaglantiAc() As SQLiteConnection
        Dim baglanti As New SQLiteConnection(BaglantiString)
        baglanti.Open()
        ' SQLite turns foreign keys on per connection, so this has to run on every open or the ON
        ' DELETE rules are ignored.
        Using cmd As New SQLiteCommand("PRAGMA foreign_keys = ON;", baglanti)
            cmd.ExecuteNonQuery()
        End Using
        Return baglanti
    End Function
End Module
