' Declares the state behind a calendar form: designer controls, colour and size settings, fixed
' grid dimensions, and the bookkeeping for hover tooltips, dragging, auto-panning, context menus
' and cached bitmaps. The only behaviour here is the constructor calling InitializeComponent.
' Every other field is left for the class's other members to read and update.
Option Infer On
Option Explicit On
Option Strict On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Sollavio.YerlesimPlaniRenkAyarlari.Entegrasyon
Imports Sollavio.YerlesimPlaniSettingsStore

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormGunlukTakvim
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handler methods elsewhere in the class can attach to these
    ''' controls through Handles clauses.
    ''' </summary>
    Friend WithEvents btnPrev As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnNext As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnGeri1Gun As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnIleri1Gun As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnBuguneDon As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents tlpLegend As TableLayoutPanel
    Friend WithEvents pnlLeftHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlTopHeader As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlTakvim As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlSol As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents pnlSolUstKose As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents cmsHeaderTop As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents miHeaderBack As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents miHeaderDay As ToolStripMenuItem
    Friend WithEvents miHeaderDate As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents miHeaderToday As ToolStripMenuItem
    Friend WithEvents cmsHeaderLeft As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents miLeftHeaderBack As ToolStripMenuItem
    Friend WithEvents miLeftRoomName As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents miRenkAyarlariniAc As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2HtmlToolTip1 As Guna.UI2.WinForms.Guna2HtmlToolTip
    Friend WithEvents LblGunAyYil As Guna.UI2.WinForms.Guna2HtmlLabel

    Private _headerCache As Bitmap
    ''' <summary>
    ''' Keyed by colour, so each distinct colour can map to at most one reusable SolidBrush. The
    ''' dictionary itself is never replaced because the field is ReadOnly.
    ''' </summary>
    Private ReadOnly _brushCache As New Dictionary(Of Color, SolidBrush)
    ''' <summary>
    ''' -1 is the starting value for every index field in this class, so it sits outside any
    ''' zero-based row or column.
    ''' </summary>
    Private _hoverOdaIdx As Integer = -1
    ''' <summary>
    ''' Both pens are created once with the form rather than on each use.
    ''' </summary>
    Private ReadOnly _gridPen As New Pen(Color.FromArgb(218, 223, 230), 1.0F)
    Private ReadOnly _cellBorderPen As New Pen(Color.FromArgb(205, 210, 217), 1.0F)
    Friend _accentToday As Color = Color.Black
    Friend _colWeekdayBack As Color = Color.White
    Friend _colWeekendBack As Color = Color.FromArgb(242, 245, 250)
    Friend _colTemizlikBekleniyor As Color = Color.FromArgb(173, 216, 230)
    Friend _colGecmisKonaklama As Color = Color.FromArgb(224, 224, 224)
    ''' <summary>
    ''' Alpha 20 over black gives a faint translucent tint instead of an opaque fill.
    ''' </summary>
    Friend _colSatirVurgu As Color = Color.FromArgb(20, Color.Black)
    Friend _colGiris As Color = Color.FromArgb(255, 162, 89, 255)
    Friend _colKonaklama As Color = Color.FromArgb(239, 115, 115)
    Friend _colDevir As Color = Color.FromArgb(255, 210, 84)
    Friend _colCikisTri As Color = Color.FromArgb(85, 180, 110)
    ''' <summary>
    ''' Unlike the neighbouring colour fields, this one is ReadOnly and can only be set here or in a
    ''' constructor.
    ''' </summary>
    Friend ReadOnly _gridBack As Color = Color.White
    Friend _odaAdiForeColor As Color = Color.FromArgb(255, 255, 255, 255)
    Friend _headerBackColor As Color = Color.FromArgb(94, 148, 255)
    Friend _headerDayForeColor As Color = Color.FromArgb(255, 255, 255, 255)
    Friend _headerDateForeColor As Color = Color.FromArgb(255, 255, 255, 255)
    Friend _leftHeaderBackColor As Color = Color.FromArgb(255, 255, 106, 0)
    Friend _colBeklemede As Color = Color.FromArgb(185, 185, 185)
    ''' <summary>
    ''' These badge measurements and colour are ReadOnly, fixed for the life of the form.
    ''' </summary>
    Private ReadOnly _badgeH As Integer = 16
    Private ReadOnly _badgeRadius As Integer = 6
    Private ReadOnly _badgePadX As Integer = 4
    Private ReadOnly _badgePadY As Integer = 4
    Private ReadOnly _badgeTextColor As Color = Color.FromArgb(40, 40, 40)

    Private _dragMode As DragMode = DragMode.MoveAll
    ''' <summary>
    ''' These constants are arithmetic facts: 30 columns at 60 wide span 1800, and 20 rows at 45
    ''' high span 900. The left header adds 100 to the width and the top header adds 55 to the
    ''' height.
    ''' </summary>
    Private Const GunSayisi As Integer = 30
    Private Const OdaSayisi As Integer = 20
    Private Const HucreGenislik As Integer = 60
    Private Const HucreYukseklik As Integer = 45
    Private OdaListesi As List(Of OdaYoneticisi.OdaDto)
    Private Const SolBaslikGenislik As Integer = 100
    Private Const UstBaslikYukseklik As Integer = 55

    Private _lastHoverOdaIdx As Integer = -1
    Private _lastHoverGunIdx As Integer = -1

    Private Const TodayBadgeTop As Integer = 28
    Private Const TodayBadgeHeight As Integer = 18
    Private Const TodayBadgePadX As Integer = 6
    Private Const TodayBadgeRadius As Integer = 5
    ''' <summary>
    ''' With System.Windows.Forms imported, this is the WinForms timer, so its Tick fires on the UI
    ''' thread. It ticks every 180 ms, but only after something starts it.
    ''' </summary>
    Private WithEvents _autoPanTimer As New Timer() With {.Interval = 180}
    Private Const _autoPanMargin As Integer = 24
    Private Const _autoPanStepDays As Integer = 1
    Private _dragAnchorDate As Date
    Private _lastMouseClient As Point

    ''' <summary>
    ''' Evaluated when the form is constructed, giving five days before that day. It does not move
    ''' forward on its own if the form stays open past midnight.
    ''' </summary>
    Private _startDate As Date = Date.Today.AddDays(-5)
    Private _windowDays As Integer = 31
    Private _odaList As List(Of OdaYoneticisi.OdaDto)
    ''' <summary>
    ''' Delays are in milliseconds. ShowAlways lets tips appear even when the form is not the active
    ''' window.
    ''' </summary>
    Private ReadOnly _tt As New System.Windows.Forms.ToolTip() With {
        .InitialDelay = 200,
        .ReshowDelay = 120,
        .AutoPopDelay = 7000,
        .ShowAlways = True
    }

    ''' <summary>
    ''' Ticks every 250 ms once started. The pending indices hold the cell last reached, and the
    ''' last-shown indices hold the cell already displayed, so each pair can be compared.
    ''' </summary>
    Private WithEvents _hoverTimer As New System.Windows.Forms.Timer() With {.Interval = 250}
    Private _pendingOdaIdx As Integer = -1
    Private _pendingGunIdx As Integer = -1
    Private _lastShownOdaIdx As Integer = -1
    Private _lastShownGunIdx As Integer = -1
    Private _suppressTooltip As Boolean = False
    Private _dragging As Boolean = False
    Private _dragAnchorOdaIdx As Integer = -1
    Private _dragAnchorGunIdx As Integer = -1
    ''' <summary>
    ''' Drag source details start at zero, empty or False until a drag fills them.
    ''' </summary>
    Private _dragSrcRezId As Integer = 0
    Private _dragSrcOdaId As Integer = 0
    Private _dragSrcGiris As Date
    Private _dragSrcCikis As Date
    Private _dragSrcCheckIn As Boolean = False
    Private _dragSrcMusteri As String = ""
    Private _dragStayLen As Integer = 0
    Private _dragCurOdaIdx As Integer = -1
    Private _dragCurGunIdx As Integer = -1
    Private _dragPreviewValid As Boolean = False
    ''' <summary>
    ''' A separate menu built in code, distinct from the two designer menus. The _ctx fields below
    ''' hold the cell and reservation it was opened for.
    ''' </summary>
    Private _ctx As New System.Windows.Forms.ContextMenuStrip()
    Private _ctxOdaIdx As Integer = -1
    Private _ctxGunIdx As Integer = -1
    Private _ctxRezId As Integer = 0
    Private _ctxRezOdaId As Integer = 0
    Private _ctxRezGiris As Date
    Private _ctxRezCikis As Date
    Private _ctxRezCheckIn As Boolean = False

    Private _bmpHeader As Bitmap
    Private _bmpLeft As Bitmap
    ''' <summary>
    ''' Both flags start True, so the cached bitmaps count as stale until they are first built.
    ''' </summary>
    Private _headerCacheDirty As Boolean = True
    Private _leftCacheDirty As Boolean = True

    Private mEdit As ToolStripMenuItem
    Private mDelete As ToolStripMenuItem
    Private mCheckIn As ToolStripMenuItem
    Private mCheckOut As ToolStripMenuItem
    Private mTemizle As ToolStripMenuItem
    Private mDetay As ToolStripMenuItem
    Private mMoveLeft As ToolStripMenuItem
    Private mMoveRight As ToolStripMenuItem
    Private mMoveUp As ToolStripMenuItem
    Private mMoveDown As ToolStripMenuItem
    Private mCenter As ToolStripMenuItem

    Private _useComposited As Boolean = True
    ''' <summary>
    ''' Alpha values of 28 and 38 keep these preview tints translucent.
    ''' </summary>
    Private ReadOnly _previewOk As Color = Color.FromArgb(28, 0, 170, 80)
    Private ReadOnly _previewBad As Color = Color.FromArgb(38, 210, 50, 50)

    ''' <summary>
    ''' A two-level lookup: an integer key first, then a Date, giving one CellInfo per pair.
    ''' </summary>
    Private _cache As New Dictionary(Of Integer, Dictionary(Of Date, CellInfo))

    ''' <summary>
    ''' VB runs the field initializers above before this body, so every default is already in place
    ''' when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
