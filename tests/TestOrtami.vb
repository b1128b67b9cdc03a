' Test helpers: a fresh data folder for each test, the data the tests set up through the program's
' own managers, waiting while the message loop runs, and answering the forms the program opens.
Imports System.Reflection
Imports System.Threading.Tasks

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestOrtami
    Private _calismaKlasoru As String

    ''' <summary>
    ''' A new folder under this run's own temporary folder, which is deleted when the run ends.
    ''' </summary>
    Public Function YeniKlasor() As String
        If _calismaKlasoru Is Nothing Then
            _calismaKlasoru = Path.Combine(Path.GetTempPath(), "sollavio-test-" & Guid.NewGuid().ToString("N"))
            Dim sil As EventHandler = Sub()
                                          Try
                                              Directory.Delete(_calismaKlasoru, True)
                                          Catch
                                          End Try
                                      End Sub
            AddHandler AppDomain.CurrentDomain.DomainUnload, sil
            AddHandler AppDomain.CurrentDomain.ProcessExit, sil
        End If
        Dim klasor = Path.Combine(_calismaKlasoru, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(klasor)
        Return klasor
    End Function

    ''' <summary>
    ''' Points the program's data folder (Mono: XDG_CONFIG_HOME) at a new temporary folder and
    ''' creates the database there through the program's own setup.
    ''' </summary>
    Public Function YeniVeritabani() As String
        Dim klasor = YeniKlasor()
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

    ''' <summary>Runs sql with the values as @p0, @p1, ... and returns last_insert_rowid().</summary>
    Public Function Calistir(sql As String, ParamArray degerler() As Object) As Long
        Using conn = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand(sql, conn)
                For i = 0 To degerler.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, degerler(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New SQLiteCommand("SELECT last_insert_rowid()", conn)
                Return Convert.ToInt64(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ' --- data through the program's managers ---

    ''' <summary>A new main guest as the customer form saves one.</summary>
    Public Function Musteri(adSoyad As String, Optional telefon As String = "", Optional tcKimlik As String = "") As Integer
        Dim sonuc = MusteriYoneticisi.YeniAnaMusteriOlustur(adSoyad, telefon, tcKimlik, "", "", New Date(1980, 1, 1), "Erkek")
        Assert.True(sonuc.Basarili, sonuc.Mesaj)
        Return sonuc.SonucID
    End Function

    Public Function OdaTipi(tip As OdaTipiDto) As Integer
        OdaTipiYoneticisi.Insert(tip)
        Return CInt(Sayi("SELECT MAX(TipId) FROM OdaTipleri"))
    End Function

    Public Function Urun(ad As String, fiyat As Double) As Integer
        Dim kategoriId = CInt(Sayi("SELECT MIN(KategoriId) FROM UrunKategorileri"))
        Return CInt(New UrunYoneticisi().UrunEkle(ad, fiyat, kategoriId, Nothing))
    End Function

    ''' <summary>
    ''' A booking for two adults as FormRezervasyonEkle saves it, the main guest and the others
    ''' given staying.
    ''' </summary>
    Public Function Rezervasyon(odaId As Integer, musteriId As Integer, giris As Date, cikis As Date, Optional fiyat As Decimal = 500D, Optional digerleri As IEnumerable(Of Integer) = Nothing) As Integer
        Dim konaklayanlar = New List(Of Integer) From {musteriId}
        If digerleri IsNot Nothing Then konaklayanlar.AddRange(digerleri)
        Return New RezervasyonYoneticisi().Ekle(odaId, musteriId, giris, cikis, 2, 0, 0, False, 0D, fiyat, konaklayanlar, Nothing)
    End Function

    ''' <summary>Sets a booking's check-in, status and collected amount as later steps leave them; returns rezId.</summary>
    Public Function DurumAyarla(rezId As Integer, checkIn As Boolean, durum As Integer, Optional tahsil As Decimal = 0D) As Integer
        Calistir("UPDATE Rezervasyonlar SET CheckInYapildi = @p0, Durum = @p1, TahsilEdilenTutar = @p2 WHERE RezId = @p3", If(checkIn, 1, 0), durum, tahsil, rezId)
        Return rezId
    End Function

    ' --- the message loop and the forms ---

    ''' <summary>
    ''' Pumps the message loop until the condition holds or the time runs out: the forms' async
    ''' handlers, Invoke calls, timers and the player's events arrive through it.
    ''' </summary>
    Public Function Bekle(kosul As Func(Of Boolean), Optional saniye As Integer = 30) As Boolean
        Dim son = DateTime.Now.AddSeconds(saniye)
        Do
            Application.DoEvents()
            If kosul() Then Return True
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < son
        Return kosul()
    End Function

    Public Sub Bekle(gorev As Task)
        Assert.True(Bekle(Function() gorev.IsCompleted), "zaman aşımı")
        gorev.GetAwaiter().GetResult()
    End Sub

    Public Function Bekle(Of T)(gorev As Task(Of T)) As T
        Assert.True(Bekle(Function() gorev.IsCompleted), "zaman aşımı")
        Return gorev.GetAwaiter().GetResult()
    End Function

    ''' <summary>Runs a form's non-public event handler (or a control's On... method) as the event does.</summary>
    Public Sub Tetikle(nesne As Object, metot As String, ParamArray argumanlar() As Object)
        nesne.GetType().GetMethod(metot, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(nesne, argumanlar)
    End Sub

    ''' <summary>
    ''' Until disposed, hands every visible open form that has no answer yet to yanitla, every 50 ms:
    ''' modal dialogs block the test's own code, so this answers them.
    ''' </summary>
    Public Function FormlariYanitla(yanitla As Action(Of Form)) As Timer
        Dim zamanlayici As New Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Visible AndAlso f.DialogResult = DialogResult.None Then yanitla(f)
                Next
            End Sub
        zamanlayici.Start()
        Return zamanlayici
    End Function
End Module

''' <summary>
''' While alive, closes every FormMesajDialog the program opens with the given answer and keeps
''' its message, so code paths that ask or warn do not wait for a person.
''' </summary>
Public Class MesajYanitlayici
    Implements IDisposable

    Public ReadOnly Mesajlar As New List(Of String)
    Private ReadOnly _zamanlayici As Timer

    Public Sub New(Optional yanit As DialogResult = DialogResult.OK)
        _zamanlayici = TestOrtami.FormlariYanitla(
            Sub(f)
                If TypeOf f Is FormMesajDialog Then
                    Mesajlar.Add(CType(f, FormMesajDialog).Mesaj)
                    f.DialogResult = yanit
                End If
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _zamanlayici.Dispose()
    End Sub
End Class
