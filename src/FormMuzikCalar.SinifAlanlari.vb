' Holds the shared state of a two-deck music player form (left/right, A/B): track path lists and
' indices, platter angles and rotation speeds, crossfade progress, light and visualizer settings,
' effect names and paths, plus a Windows Forms timer and a background worker. Other parts of the
' same partial class read and change these fields. The constructor only builds the designer
' controls.
Imports System.Threading
Imports Guna.UI2.WinForms
Imports NAudio.Wave
Imports NAudio.Extras
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports NAudio.Dsp
Imports System.Management

Partial Public Class FormMuzikCalar
    Inherits Form

    ' ===== SINIF SEVİYESİ ALANLARI =====
    Private gercektenCikisYapiliyor As Boolean = False
    Private sesEfektYollari As New List(Of String)()
    Private isEfektCaliyor As Boolean = False
    Private plakAngleA As Single = 0.0F
    Private plakAngleB As Single = 0.0F
    Private _isScratchingA As Boolean = False
    Private _isScratchingB As Boolean = False
    Private muzikYollariSol As New List(Of String)()
    Private muzikYollariSag As New List(Of String)()
    Private parcaciklar As New List(Of Parcacik)()
    Private seciliGorsellestirme As GorsellestirmeTipi = GorsellestirmeTipi.KareEko
    Private orjinalMuzikYollariSol As New List(Of String)()
    Private orjinalMuzikYollariSag As New List(Of String)()
    ''' <summary>
    ''' Each deck's index starts at -1, which is outside any valid list position.
    ''' </summary>
    Private mevcutSarkiIndexSol As Integer = -1
    Private mevcutSarkiIndexSag As Integer = -1
    ' The path each deck last loaded, so a search rebuild can find the playing track again.
    Private calanYolSol As String
    Private calanYolSag As String
    Private _isDraggingFader As Boolean = False
    Private nabizRadius As Single = 0.0F
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so handlers can change controls without
    ''' marshalling.
    ''' </summary>
    Private tmrAutoFade As New System.Windows.Forms.Timer()
    Private crossfadeProgress As Single = 0.0F
    Private isDeckA_LightOn As Boolean = False
    Private isDeckB_LightOn As Boolean = False
    Private vurusHalkalari As New List(Of VurusHalkasi)()
    Private bassPeak As Single = 0.0F
    Private bassPeakEsgigi As Single = 0.1F
    Private aktifEfektAdi As String = ""
    Private gomuluEfektAdlari As New List(Of String)()
    Private secilenEfektler As New List(Of String)()
    Private renkPaleti As New List(Of Color)()
    Private originalVolumeA As Single = 1.0F
    Private originalVolumeB As Single = 1.0F
    ''' <summary>
    ''' The two decks' rotating lights start at different angles (1 and 90 degrees) and share one
    ''' speed of 3 per step.
    ''' </summary>
    Private donenIsikAcisiA As Single = 1.0F
    Private donenIsikAcisiB As Single = 90.0F
    Private donenIsikHizi As Single = 3.0F
    Private donenIsikRengi As Color = Color.Cyan
    Private donenIsikRengiA As Color = Color.Cyan
    Private donenIsikRengiB As Color = Color.Cyan
    Private sarkiBilgisiA As String = "(Sol Deck İçin Şarkı Seçin)"
    Private sarkiBilgisiB As String = "(Sağ Deck İçin Şarkı Seçin)"
    ''' <summary>
    ''' Starts at 0.5, the middle of the fader, while crossfadeProgress starts at 0, so the two
    ''' values differ until code sets them.
    ''' </summary>
    Private lastCrossfadeProgress As Single = 0.5F
    Private isMasterMuted As Boolean = False
    Private currentRotationSpeedA As Single = 0.0F
    Private currentRotationSpeedB As Single = 0.0F
    Private isDeceleratingA As Boolean = False
    Private isDeceleratingB As Boolean = False
    ''' <summary>
    ''' DateTime.Now is read once, when the form is constructed, so these timestamps start at
    ''' creation time.
    ''' </summary>
    Private lastUpdateTimeA As DateTime = DateTime.Now
    Private lastUpdateTimeB As DateTime = DateTime.Now
    Private rotationSpeed As Single = 60.0F
    Private baseAngleA As Single = 0.0F
    Private baseAngleB As Single = 0.0F
    Private isRotatingA As Boolean = False
    Private isRotatingB As Boolean = False
    ''' <summary>
    ''' The lock object is ReadOnly, so its reference cannot be replaced after construction.
    ''' </summary>
    Private ReadOnly plakLock As New Object()
    Private vurusHalkalariEqA As New List(Of VurusHalkasi)()
    Private vurusHalkalariEqB As New List(Of VurusHalkasi)()
    Private nabizRadiusEqA As Single = 0.0F
    Private nabizRadiusEqB As Single = 0.0F
    Private bassPeakEqA As Single = 0.0F
    Private bassPeakEqB As Single = 0.0F
    Private isIsikEfektiAktifA As Boolean = True
    Private isIsikEfektiAktifB As Boolean = True
    Private tumEfektAdlari As New List(Of String)()
    Private ozelEfektSozlugu As New Dictionary(Of String, String)()
    Private bulunamayanEfektYollari As New List(Of String)()
    Private isShiftMutingA As Boolean = False
    Private isShiftMutingB As Boolean = False
    Private renkPaletiIndex As Integer = 0
    Private isTransitioningToA As Boolean = False
    Private isTransitioningToB As Boolean = False
    Private eqVisualTypeA As GorsellestirmeTipi = GorsellestirmeTipi.DikeyBar
    Private eqVisualTypeB As GorsellestirmeTipi = GorsellestirmeTipi.DikeyBar
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a thread-pool thread and raises its completion event on the
    ''' thread that started it.
    ''' </summary>
    Private bwEfektOnbellekleyici As New BackgroundWorker()

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
