' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Containers and display controls: Guna2Panel, Guna2GroupBox, Guna2PictureBox, Guna2HtmlLabel,
' Guna2Separator, Guna2VSeparator, Guna2ProgressBar, Guna2VScrollBar, Guna2TabControl,
' Guna2WinProgressIndicator.
Imports System.Drawing.Text
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>A Panel painting a rounded fill and border.</summary>
    Public Class Guna2Panel
        Inherits Panel

        Private _fillColor As Color = Color.Transparent
        Private _borderColor As Color = Color.Black
        Private _borderRadius As Integer
        Private _borderThickness As Integer

        Public Sub New()
            SetStyle(SelfPaintedStyles, True)
        End Sub

        Public Property CustomizableEdges As New CustomizableEdges()
        ''' <summary>
        ''' ShadowDecoration is kept as a value but never read when painting, so this panel draws no
        ''' shadow, unlike the real Guna2Panel, which draws one when the decoration is enabled.
        ''' </summary>
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value : Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Invalidate()
            End Set
        End Property

        Public Property BorderRadius As Integer
            Get
                Return _borderRadius
            End Get
            Set(value As Integer)
                _borderRadius = value : Invalidate()
            End Set
        End Property

        Public Property BorderThickness As Integer
            Get
                Return _borderThickness
            End Get
            Set(value As Integer)
                _borderThickness = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            PaintBox(e.Graphics, ClientRectangle, _borderRadius, CustomizableEdges, _fillColor, _borderColor, _borderThickness)
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>A GroupBox (declared by the project's designers).</summary>
    Public Class Guna2GroupBox
        Inherits GroupBox
    End Class

    ''' <summary>A PictureBox with a fill colour behind the image.</summary>
    Public Class Guna2PictureBox
        Inherits PictureBox

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderRadius As Integer
        Public Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public Property FillColor As Color = Color.Transparent
        ''' <summary>
        ''' ImageRotate is stored but never applied, so the image is always drawn unrotated, whereas
        ''' the real Guna2PictureBox rotates its image by this angle.
        ''' </summary>
        Public Property ImageRotate As Single

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If FillColor.A > 0 Then PaintBox(e.Graphics, ClientRectangle, BorderRadius, CustomizableEdges, FillColor, Color.Empty, 0)
        End Sub
    End Class

    ''' <summary>A Label whose text may hold simple html; tags are removed when drawing.</summary>
    Public Class Guna2HtmlLabel
        Inherits Label

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
            AutoSize = True
        End Sub

        Public Property TextAlignment As ContentAlignment
            Get
                Return MyBase.TextAlign
            End Get
            Set(value As ContentAlignment)
                MyBase.TextAlign = value
                Invalidate()
            End Set
        End Property

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim s = TextRenderer.MeasureText(If(StripTags(Text), ""), Font)
            Return New Size(s.Width + Padding.Horizontal, s.Height + Padding.Vertical)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If AutoSize Then Size = GetPreferredSize(Size.Empty)
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If AutoSize Then Size = GetPreferredSize(Size.Empty)
        End Sub

        ''' <summary>
        ''' Tags are stripped and the rest drawn as plain text in one font and colour, unlike the
        ''' real Guna2HtmlLabel, which renders the html formatting such as bold or coloured spans.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim flags = ContentFlags(TextAlign) Or TextFormatFlags.NoPrefix
            If AutoSize Then flags = flags And Not TextFormatFlags.WordBreak
            TextRenderer.DrawText(e.Graphics, StripTags(Text), Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), flags)
        End Sub
    End Class

    ''' <summary>
    ''' What the horizontal and vertical separators share: a line in FillColor through the middle
    ''' of the control, given by its two end points (not in the real library).
    ''' </summary>
    Public MustInherit Class SeparatorBase
        Inherits Control

        Private _fillColor As Color = Color.FromArgb(193, 200, 207)

        Protected Sub New(size As Size)
            SetStyle(SelfPaintedStyles, True)
            SetStyle(ControlStyles.Selectable, False)
            MyBase.BackColor = Color.Transparent
            Me.Size = size
        End Sub

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value : Invalidate()
            End Set
        End Property

        ''' <summary>The two end points of the line.</summary>
        Protected MustOverride Function LineEnds() As Point()

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim ends = LineEnds()
            Using pen As New Pen(_fillColor)
                e.Graphics.DrawLine(pen, ends(0), ends(1))
            End Using
        End Sub
    End Class

    ''' <summary>A horizontal line across the middle of the control.</summary>
    Public Class Guna2Separator
        Inherits SeparatorBase

        Public Sub New()
            MyBase.New(New Size(200, 10))
        End Sub

        Protected Overrides Function LineEnds() As Point()
            Return {New Point(0, Height \ 2), New Point(Width, Height \ 2)}
        End Function
    End Class

    ''' <summary>A vertical line down the middle of the control.</summary>
    Public Class Guna2VSeparator
        Inherits SeparatorBase

        Public Sub New()
            MyBase.New(New Size(10, 200))
        End Sub

        Protected Overrides Function LineEnds() As Point()
            Return {New Point(Width \ 2, 0), New Point(Width \ 2, Height)}
        End Function
    End Class

    ''' <summary>A ProgressBar drawn as a rounded track (FillColor) with a gradient bar and optional text.</summary>
    Public Class Guna2ProgressBar
        Inherits ProgressBar

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderRadius As Integer
        Public Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public Property FillColor As Color = Color.FromArgb(200, 213, 218)
        Public Property ProgressColor As Color = Color.FromArgb(94, 148, 255)
        Public Property ProgressColor2 As Color = Color.FromArgb(255, 77, 165)
        Public Property ShowText As Boolean
        Public Property TextMode As Enums.ProgressBarTextMode
        Public Property TextRenderingHint As TextRenderingHint

        ''' <summary>Repaints when the value changes (the base bar paints itself natively on Windows).</summary>
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If BackColor.A < 255 Then
                Using b As New SolidBrush(OpaqueParentColor(Me))
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            Else
                MyBase.OnPaintBackground(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            OnPaintBackground(e)
            PaintBox(g, ClientRectangle, BorderRadius, CustomizableEdges, FillColor, Color.Empty, 0)
            Dim range = Math.Max(1, Maximum - Minimum)
            Dim w = CInt((Width - 1) * (MyBase.Value - Minimum) / range)
            If w > 0 Then
                g.SmoothingMode = SmoothingMode.AntiAlias
                Using path = RoundedRect(New RectangleF(0, 0, w, Height - 1), BorderRadius, CustomizableEdges),
                      b As New LinearGradientBrush(New Rectangle(0, 0, Math.Max(1, w), Math.Max(1, Height)), ProgressColor, ProgressColor2, LinearGradientMode.Horizontal)
                    g.FillPath(b, path)
                End Using
            End If
            If ShowText Then
                Dim s As String
                If TextMode = Enums.ProgressBarTextMode.Percentage Then
                    s = CInt(100.0 * (MyBase.Value - Minimum) / range).ToString() & "%"
                Else
                    s = MyBase.Value.ToString()
                End If
                TextRenderer.DrawText(g, s, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

    ''' <summary>A VScrollBar that scrolls its BindingContainer (a scrollable control such as a FlowLayoutPanel).</summary>
    Public Class Guna2VScrollBar
        Inherits VScrollBar

        Private _container As ScrollableControl
        Private _transparentBack As Boolean
        Private _syncing As Boolean

        ''' <summary>
        ''' These look properties are only stored and the native scroll bar paints with the system
        ''' look, whereas the real Guna2VScrollBar draws its own track and thumb in FillColor and
        ''' ThumbColor with the given size and rounding.
        ''' </summary>
        Public Property AutoRoundedCorners As Boolean
        Public Property BorderRadius As Integer
        Public Property FillColor As Color
        Public Property InUpdate As Boolean
        Public Property ScrollbarSize As Integer
        Public Property ThumbColor As Color
        Public Property ThumbSize As Single

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                _transparentBack = value.A < 255
                MyBase.BackColor = If(_transparentBack, OpaqueParentColor(Me), value)
            End Set
        End Property

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _transparentBack Then MyBase.BackColor = OpaqueParentColor(Me)
        End Sub

        ''' <summary>The control this bar scrolls; its own vertical scroll position follows the bar and back.</summary>
        Public Property BindingContainer As ScrollableControl
            Get
                Return _container
            End Get
            Set(value As ScrollableControl)
                If _container IsNot Nothing Then
                    RemoveHandler _container.Scroll, AddressOf ContainerChanged
                    RemoveHandler _container.Layout, AddressOf ContainerChanged
                    RemoveHandler _container.Resize, AddressOf ContainerChanged
                    RemoveHandler _container.MouseWheel, AddressOf ContainerChanged
                End If
                _container = value
                If _container IsNot Nothing Then
                    AddHandler _container.Scroll, AddressOf ContainerChanged
                    AddHandler _container.Layout, AddressOf ContainerChanged
                    AddHandler _container.Resize, AddressOf ContainerChanged
                    AddHandler _container.MouseWheel, AddressOf ContainerChanged
                    SyncFromContainer()
                End If
            End Set
        End Property

        Private Sub ContainerChanged(sender As Object, e As EventArgs)
            SyncFromContainer()
        End Sub

        ''' <summary>Copies the container's scroll range and position to the bar.</summary>
        Private Sub SyncFromContainer()
            If _container Is Nothing OrElse _syncing Then Return
            _syncing = True
            Try
                Dim range = Math.Max(0, _container.DisplayRectangle.Height - _container.ClientSize.Height)
                Minimum = 0
                Maximum = range + LargeChange - 1
                Enabled = range > 0
                Value = Math.Max(0, Math.Min(range, -_container.AutoScrollPosition.Y))
            Finally
                _syncing = False
            End Try
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If _container Is Nothing OrElse _syncing Then Return
            _syncing = True
            Try
                _container.AutoScrollPosition = New Point(-_container.AutoScrollPosition.X, Value)
            Finally
                _syncing = False
            End Try
        End Sub
    End Class

    ''' <summary>A TabControl; the tab button looks are kept as values.</summary>
    Public Class Guna2TabControl
        Inherits TabControl

        ''' <summary>
        ''' The tab button states, size and menu colour are held but nothing reads them, so the
        ''' native TabControl draws its usual tabs, unlike the real Guna2TabControl, which paints
        ''' its tab buttons from these states.
        ''' </summary>
        Public ReadOnly Property TabButtonHoverState As New TabButtonState()
        Public ReadOnly Property TabButtonIdleState As New TabButtonState()
        Public ReadOnly Property TabButtonSelectedState As New TabButtonState()
        Public Property TabButtonSize As Size
        Public Property TabMenuBackColor As Color
    End Class

    ''' <summary>A spinning ring of dots drawn on a timer.</summary>
    Public Class Guna2WinProgressIndicator
        Inherits Control

        Private ReadOnly _timer As New Timer() With {.Interval = 80}
        Private _step As Integer
        Private _autoStart As Boolean

        Public Sub New()
            SetStyle(SelfPaintedStyles, True)
            SetStyle(ControlStyles.Selectable, False)
            AddHandler _timer.Tick, Sub(s, e)
                                        _step = (_step + 1) Mod 8
                                        Invalidate()
                                    End Sub
            Size = New Size(90, 90)
        End Sub

        ''' <summary>Starts spinning as soon as the control is created.</summary>
        Public Property AutoStart As Boolean
            Get
                Return _autoStart
            End Get
            Set(value As Boolean)
                _autoStart = value
                If value Then Start()
            End Set
        End Property

        Public Sub Start()
            _timer.Start()
        End Sub

        Public Sub [Stop]()
            _timer.Stop()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim size = Math.Min(Width, Height)
            Dim dot = Math.Max(3.0F, size / 8.0F)
            Dim radius = size / 2.0F - dot
            Dim cx = Width / 2.0F, cy = Height / 2.0F
            For i = 0 To 7
                Dim age = (i - _step + 8) Mod 8
                Dim alpha = 255 - age * 28
                Dim angle = i * Math.PI / 4
                Using b As New SolidBrush(Color.FromArgb(alpha, 94, 148, 255))
                    g.FillEllipse(b, CSng(cx + radius * Math.Cos(angle) - dot / 2), CSng(cy + radius * Math.Sin(angle) - dot / 2), dot, dot)
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
