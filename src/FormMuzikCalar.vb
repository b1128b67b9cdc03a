' Declares the state of a two-deck music player window: two IDeck players with a separate
' active-deck reference, per-deck FFT results, an NAudio IWavePlayer, turntable bitmaps and
' images, saved pre-mute volumes and per-deck height arrays for several visualizer styles. Menu
' items, a BackgroundWorker, a Timer and a tray NotifyIcon are declared WithEvents so Handles
' clauses can bind to their events.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Guna.UI2.WinForms
Imports Microsoft.VisualBasic.ApplicationServices
Imports NAudio.Dsp
Imports NAudio.Extras
Imports NAudio.Wave

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormMuzikCalar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields raise no handler while they hold Nothing, so handlers bound with Handles
    ''' take effect only once the controls are assigned.
    ''' </summary>
    Friend WithEvents menuEqBEnerjiHatti As ToolStripMenuItem
    Friend WithEvents menuEqBDalgaFormu As ToolStripMenuItem
    Friend WithEvents menuEqBDaireselNabiz As ToolStripMenuItem
    Friend WithEvents menuEqBParcaciklar As ToolStripMenuItem
    Friend WithEvents menuEqBVokalOdakli As ToolStripMenuItem
    Friend WithEvents menuEqBKareEko As ToolStripMenuItem
    Friend WithEvents menuEqBKareEko2 As ToolStripMenuItem
    Friend WithEvents menuEqBDonenIsiklar As ToolStripMenuItem
    Friend WithEvents bwPlaylistLoader As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmrArkaPlanYukleyici As Timer
    Friend WithEvents notifyIconMuzikCalar As NotifyIcon
    Friend WithEvents cmsNotifyIcon As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents tsmiGoster As ToolStripMenuItem
    Friend WithEvents tsmiCikis As ToolStripMenuItem
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip

    Private deckA As IDeck
    Private deckB As IDeck
    ''' <summary>
    ''' Holds its own reference, so it need not point at deckA or deckB and stays Nothing until set.
    ''' </summary>
    Private aktifDeck As IDeck
    Private fftArgsA As FftEventArgs
    Private fftArgsB As FftEventArgs
    Private waveOutEfekt As IWavePlayer
    Private lastMousePoint As Point
    Private barHeights() As Single
    ''' <summary>
    ''' Shared, so every instance of the form draws from one generator created once.
    ''' </summary>
    Private Shared rnd As New Random()
    Private wavePoints() As Single

    Private autoFadeTargetProgress As Single
    Private animationStartTime As DateTime
    Private animationDuration As TimeSpan

    Private elCursuru As Cursor
    Private varsayilanCursor As Cursor
    Private kareEkoHeightsSol() As Single
    Private kareEkoHeightsSag() As Single
    Private bmpTurntableB As Bitmap
    Private bmpDeckB As Bitmap
    Private bmpTurntableA As Bitmap
    Private bmpDeckA As Bitmap
    ''' <summary>
    ''' Single fields default to 0, so they read 0 until a value is stored.
    ''' </summary>
    Private volumeBeforeMuteA As Single
    Private volumeBeforeMuteB As Single
    Private imgPlakA As Image
    Private imgPlakB As Image
    Private imgDeckKapali As Image
    Private aktifMenuPaneli As Control
    ''' <summary>
    ''' Const Single values are fixed at compile time, and the F suffix keeps the literals Single.
    ''' </summary>
    Private Const FULL_ROTATION_SPEED As Single = 80.0F
    Private Const DECELERATION_RATE As Single = 150.0F
    ''' <summary>
    ''' DateTime fields default to DateTime.MinValue until assigned.
    ''' </summary>
    Private startTimeA As DateTime
    Private startTimeB As DateTime

    Private currentVolumeLevelA As VolumeLevel
    Private currentVolumeLevelB As VolumeLevel
    ''' <summary>
    ''' Each array stays Nothing until it is allocated.
    ''' </summary>
    Private barHeightsEqA() As Single
    Private barHeightsEqB() As Single
    Private kareEkoHeightsEqA() As Single
    Private kareEkoHeightsEqB() As Single
    Private kareEkoHeightsEqA2() As Single
    Private kareEkoHeightsEqB2() As Single
    Private DaireselHeightsEqA() As Single
    Private DaireselHeightsEqB() As Single
End Class
