' Holds reservation data in plain property classes and turns one reservation's money fields into
' labelled currency text. RezervasyonBilgisi derives the stay length, room charge, discounted
' charge and balance from its raw properties. RezervasyonFinansalOzetleyici reads those derived
' values from a single instance and writes them as tr-TR currency into five labels whenever
' GuncelleUI is called. The two Dto classes carry edit and display data, and each has an Exists
' flag that stays False until it is set.
Imports System.Globalization
Imports System.Text

' Rezervasyon detaylarını taşımak için kullanılan veri transfer nesnesi (DTO).
Public Class RezervasyonBilgisi
    Public Property RezId As Integer
    Public Property GirisTarihi As Date
    Public Property CikisTarihi As Date
    Public Property MusteriAdi As String
    Public Property KaporaTutari As Double
    Public Property ToplamUrunSatisi As Double
    Public Property Durum As Integer
    Public Property TahsilEdilenTutar As Double
    Public Property MusteriId As Integer
    Public Property OdaId As Integer

    Public Property CheckInYapildi As Boolean
    Public Property OdaFiyati As Double
    Public Property YetiskinSayisi As Integer
    Public Property CocukSayisi As Integer
    Public Property KaporaVar As Boolean
    Public Property IndirimOrani As Double = 0.0
    Public Property Telefon As String

    Public ReadOnly Property KonaklamaSuresi As Integer
        Get
            ' Subtracting the Date parts ignores the time of day, so entering on the 10th and
            ' leaving on the 13th gives 3.
            Dim gun As Integer = (CikisTarihi.Date - GirisTarihi.Date).Days
            ' A zero or negative span, such as a same-day stay or a checkout date before the entry
            ' date, is charged as 1 night.
            Return If(gun > 0, gun, 1)
        End Get
    End Property

    ' Toplam oda ücretini hesaplar (indirimsiz).
    Public ReadOnly Property ToplamOdaUcreti As Double
        Get
            ' Undiscounted charge: for example, 3 nights at 500 gives 1500.
            Return KonaklamaSuresi * OdaFiyati
        End Get
    End Property

    ' Toplam oda ücretini indirimi dahil olarak hesaplar.
    Public ReadOnly Property ToplamOdaUcretiIndirimli As Double
        Get
            ' IndirimOrani is used as a fraction, so 0.1 turns 1500 into 1350. When it is left at
            ' its default of 0, nothing is taken off.
            Return ToplamOdaUcreti * (1 - IndirimOrani)
        End Get
    End Property

    ' Rezervasyonun genel bakiye durumunu hesaplar.
    Public ReadOnly Property GenelBakiye As Double
        Get
            ' Example: 1350 room charge plus 200 in product sales minus a 300 deposit gives 1250.
            Return ToplamOdaUcretiIndirimli + ToplamUrunSatisi - KaporaTutari
        End Get
    End Property

    ' Genel toplam bakiyeyi formatlayarak metin olarak sunar.
    Public ReadOnly Property GenelBakiyeMetni As String
        Get
            Dim tahsilatDurumu As String
            Dim trCulture As New System.Globalization.CultureInfo("tr-TR")

            ' With status value 1 the text shows the collected amount; any other status shows the
            ' computed balance.
            If Durum = 1 Then
                tahsilatDurumu = $"Tahsil Edildi: {TahsilEdilenTutar.ToString("C2", trCulture)}"
            Else
                tahsilatDurumu = GenelBakiye.ToString("C2", trCulture)
            End If
            Return tahsilatDurumu
        End Get
    End Property
End Class

' Rezervasyon düzenleme formunda kullanılmak üzere tasarlanmış bir veri transfer nesnesidir.
Public Class RezervasyonDuzenlemeDto
    ''' <summary>
    ''' Stays False unless a loader sets it. KapasiteYeterliMi treats a False value on its detail
    ''' object as unreadable data and returns Hata.
    ''' </summary>
    Public Property Exists As Boolean = False
    Public Property AnaMusteriId As Integer

    Public Property AdSoyad As String

    Public Property GirisTarihi As Date
    Public Property CikisTarihi As Date

    Public Property YetiskinSayisi As Integer
    Public Property CocukSayisi As Integer
    Public Property BebekSayisi As Integer

    Public Property KaporaVarMi As Boolean
    ''' <summary>
    ''' These money fields are Decimal, while RezervasyonBilgisi uses Double, so copying between the
    ''' two needs a conversion.
    ''' </summary>
    Public Property KaporaTutari As Decimal
    Public Property OdaFiyati As Decimal

    Public Property KampanyaID As Integer?
    Public Property Durum As RezervasyonDurumu
End Class

' Rezervasyonun finansal özetini kullanıcı arayüzünde göstermek için kullanılır.
Public Class RezervasyonFinansalOzetleyici
    ''' <summary>
    ''' One shared culture instance formats the currency for every summarizer.
    ''' </summary>
    Private Shared ReadOnly TrCulture As New CultureInfo("tr-TR")

    Private ReadOnly _bilgi As RezervasyonBilgisi
    Private ReadOnly _lblToplamOdaUcreti As Windows.Forms.Label
    Private ReadOnly _lblKapora As Windows.Forms.Label
    Private ReadOnly _lblToplamSatis As Windows.Forms.Label
    Private ReadOnly _lblToplamIndirim As Windows.Forms.Label
    Private ReadOnly _lblGenelToplam As Windows.Forms.Label

    Public Sub New(ByVal bilgi As RezervasyonBilgisi,
                   ByVal lblToplamOdaUcreti As Windows.Forms.Label,
                   ByVal lblKapora As Windows.Forms.Label,
                   ByVal lblToplamSatis As Windows.Forms.Label,
                   ByVal lblToplamIndirim As Windows.Forms.Label,
                   ByVal lblGenelToplam As Windows.Forms.Label)

        ' Every argument is checked for Nothing here, so GuncelleUI can use all six fields without
        ' checking them again.
        If bilgi Is Nothing Then Throw New ArgumentNullException(NameOf(bilgi))
        If lblToplamOdaUcreti Is Nothing Then Throw New ArgumentNullException(NameOf(lblToplamOdaUcreti))
        If lblKapora Is Nothing Then Throw New ArgumentNullException(NameOf(lblKapora))
        If lblToplamSatis Is Nothing Then Throw New ArgumentNullException(NameOf(lblToplamSatis))
        If lblToplamIndirim Is Nothing Then Throw New ArgumentNullException(NameOf(lblToplamIndirim))
        If lblGenelToplam Is Nothing Then Throw New ArgumentNullException(NameOf(lblGenelToplam))

        _bilgi = bilgi
        _lblToplamOdaUcreti = lblToplamOdaUcreti
        _lblKapora = lblKapora
        _lblToplamSatis = lblToplamSatis
        _lblToplamIndirim = lblToplamIndirim
        _lblGenelToplam = lblGenelToplam
    End Sub

    ''' <summary>
    ''' Values are recomputed from _bilgi on each call, so after the reservation's properties
    ''' change, call it again to refresh the labels.
    ''' </summary>
    Public Sub GuncelleUI()
        ' The discount amount is the undiscounted charge minus the discounted one, for example
        ' 1500 - 1350 = 150.
        Dim toplamIndirimTutari As Double = _bilgi.ToplamOdaUcreti - _bilgi.ToplamOdaUcretiIndirimli

        ' This label shows the room charge after the discount, not the raw total.
        _lblToplamOdaUcreti.Text = _bilgi.ToplamOdaUcretiIndirimli.ToString("C2", TrCulture)
        _lblKapora.Text = _bilgi.KaporaTutari.ToString("C2", TrCulture)
        _lblToplamSatis.Text = _bilgi.ToplamUrunSatisi.ToString("C2", TrCulture)
        _lblToplamIndirim.Text = toplamIndirimTutari.ToString("C2", TrCulture)
        _lblGenelToplam.Text = _bilgi.GenelBakiye.ToString("C2", TrCulture)
    End Sub
End Class
Public Class RezervasyonGoruntulemeDto
    Public Property Exists As Boolean = False
    Public Property OdaNo As String
    Public Property OdaAdi As String
    Public Property TipAdi As String

    Public Property MusteriId As Integer

    Public Property MusteriAdi As String
    Public Property Telefon As String
    Public Property Durum As RezervasyonDurumu

    Public Property CheckInYapildi As Boolean

    Public Property GirisTarihi As Date
    Public Property CikisTarihi As Date
    Public Property YetiskinSayisi As Integer
    Public Property CocukSayisi As Integer
    ''' <summary>
    ''' KapasiteYeterliMi checks this count against the room's crib limit, and checks adults plus
    ''' children against its bed capacity.
    ''' </summary>
    Public Property BebekSayisi As Integer

    Public ReadOnly Property KisiSayisiMetni As String
        Get
            ' The adult count always appears, while children and babies are added only when they
            ' are above zero; 2, 0 and 1 give "2 yetişkin, 1 bebek".
            Dim sb As New StringBuilder()
            sb.Append($"{YetiskinSayisi} yetişkin")
            If CocukSayisi > 0 Then
                sb.Append($", {CocukSayisi} çocuk")
            End If
            If BebekSayisi > 0 Then
                sb.Append($", {BebekSayisi} bebek")
            End If
            Return sb.ToString()
        End Get
    End Property
End Class
