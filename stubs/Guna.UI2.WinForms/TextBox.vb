' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Guna2TextBox: a Control (not a TextBoxBase) that hosts an inner TextBox and forwards its events.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>
    ''' Rounded text input. The typing happens in an inner TextBox; its TextChanged, KeyDown, KeyPress
    ''' and KeyUp are raised again on this control with the same event arguments, so handlers see this
    ''' control as sender and their Handled / KeyChar changes take effect.
    ''' </summary>
    <DefaultEvent("TextChanged")>
    Public Class Guna2TextBox
        Inherits Control

        Private ReadOnly _tb As HintTextBox
        Private _fillColor As Color = Color.White
        Private _borderColor As Color = Color.FromArgb(217, 221, 226)
        Private _borderRadius As Integer
        Private _borderThickness As Integer = 1
        Private _iconLeft As Image
        Private _iconLeftOffset As Point
        Private _iconLeftSize As New Size(20, 20)
        Private _iconRight As Image
        Private _placeholderForeColor As Color = Color.Gray
        Private _hovered As Boolean

        Public Sub New()
            SetStyle(SelfPaintedStyles, True)
            SetStyle(ControlStyles.Selectable, False)
            _tb = New HintTextBox() With {.BorderStyle = BorderStyle.None, .BackColor = _fillColor, .HintColor = _placeholderForeColor}
            AddHandler _tb.TextChanged, Sub(s, e) OnTextChanged(e)
            AddHandler _tb.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _tb.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler _tb.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler _tb.Click, Sub(s, e) OnClick(e)
            AddHandler _tb.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _tb.MouseEnter, Sub(s, e) SetHover(True)
            AddHandler _tb.MouseLeave, Sub(s, e) SetHover(False)
            AddHandler _tb.GotFocus, Sub(s, e) Invalidate()
            AddHandler _tb.LostFocus, Sub(s, e) Invalidate()
            Controls.Add(_tb)
            MyBase.BackColor = Color.Transparent
            ' A text colour of its own, so the typed text does not take the parent form's colour.
            ForeColor = Color.FromArgb(64, 64, 64)
            Cursor = Cursors.IBeam
            Size = New Size(200, 36)
            LayoutInner()
        End Sub

        Public Property CustomizableEdges As New CustomizableEdges()
        ''' <summary>
        ''' Only holds the values; nothing in this stub paints a shadow, unlike Guna2TextBox, which
        ''' draws one around the box when the decoration is enabled.
        ''' </summary>
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public ReadOnly Property DisabledState As New TextBoxState()
        Public ReadOnly Property FocusedState As New TextBoxState()
        Public ReadOnly Property HoverState As New TextBoxState()

        Public Overrides Property Text As String
            Get
                If _tb Is Nothing Then Return MyBase.Text
                Return _tb.Text
            End Get
            Set(value As String)
                If _tb Is Nothing Then MyBase.Text = value : Return
                _tb.Text = value
            End Set
        End Property

        ''' <summary>The text the designer starts the box with.</summary>
        Public Property DefaultText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return _tb.SelectedText
            End Get
            Set(value As String)
                _tb.SelectedText = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return _tb.SelectionStart
            End Get
            Set(value As Integer)
                _tb.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return _tb.SelectionLength
            End Get
            Set(value As Integer)
                _tb.SelectionLength = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return _tb.PasswordChar
            End Get
            Set(value As Char)
                _tb.PasswordChar = value
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return _tb.UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                _tb.UseSystemPasswordChar = value
            End Set
        End Property

        Public Property Multiline As Boolean
            Get
                Return _tb.Multiline
            End Get
            Set(value As Boolean)
                _tb.Multiline = value
                LayoutInner()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _tb.ReadOnly
            End Get
            Set(value As Boolean)
                _tb.ReadOnly = value
                UpdateColors()
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return _tb.MaxLength
            End Get
            Set(value As Integer)
                _tb.MaxLength = value
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return _tb.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                _tb.TextAlign = value
            End Set
        End Property

        ''' <summary>Grey hint shown while the box is empty.</summary>
        Public Property PlaceholderText As String
            Get
                Return _tb.Hint
            End Get
            Set(value As String)
                _tb.Hint = value
                _tb.Invalidate()
            End Set
        End Property

        Public Property PlaceholderForeColor As Color
            Get
                Return _placeholderForeColor
            End Get
            Set(value As Color)
                _placeholderForeColor = value
                UpdateColors()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                UpdateColors()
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
                _borderRadius = value : LayoutInner()
            End Set
        End Property

        Public Property BorderThickness As Integer
            Get
                Return _borderThickness
            End Get
            Set(value As Integer)
                _borderThickness = value : LayoutInner()
            End Set
        End Property

        Public Property IconLeft As Image
            Get
                Return _iconLeft
            End Get
            Set(value As Image)
                _iconLeft = value : LayoutInner()
            End Set
        End Property

        Public Property IconLeftOffset As Point
            Get
                Return _iconLeftOffset
            End Get
            Set(value As Point)
                _iconLeftOffset = value : LayoutInner()
            End Set
        End Property

        Public Property IconLeftSize As Size
            Get
                Return _iconLeftSize
            End Get
            Set(value As Size)
                _iconLeftSize = value : LayoutInner()
            End Set
        End Property

        Public Property IconRight As Image
            Get
                Return _iconRight
            End Get
            Set(value As Image)
                _iconRight = value : LayoutInner()
            End Set
        End Property

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return _tb IsNot Nothing AndAlso _tb.Focused
            End Get
        End Property

        Public Sub Clear()
            _tb.Clear()
        End Sub

        Public Sub SelectAll()
            _tb.SelectAll()
        End Sub

        Public Shadows Function Focus() As Boolean
            Return _tb.Focus()
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _tb.Focus()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _tb.Focus()
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            SetHover(True)
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            SetHover(False)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            UpdateColors()
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            UpdateColors()
            MyBase.OnForeColorChanged(e)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If _tb IsNot Nothing Then
                _tb.Font = Font
                LayoutInner()
            End If
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutInner()
        End Sub

        Private Sub SetHover(value As Boolean)
            _hovered = value
            Invalidate()
        End Sub

        Private Sub UpdateColors()
            If _tb Is Nothing Then Return
            Dim fill = If(Enabled, _fillColor, Pick(DisabledState.FillColor, _fillColor))
            If fill.A < 255 Then fill = OpaqueParentColor(_tb)
            _tb.BackColor = fill
            _tb.ForeColor = If(Enabled, ForeColor, Pick(DisabledState.ForeColor, ForeColor))
            _tb.HintColor = If(Enabled, _placeholderForeColor, Pick(DisabledState.PlaceholderForeColor, _placeholderForeColor))
            _tb.Invalidate()
            Invalidate()
        End Sub

        ''' <summary>Places the inner TextBox between the border and the icons.</summary>
        Private Sub LayoutInner()
            If _tb Is Nothing Then Return
            Dim t = Math.Max(_borderThickness, 1)
            Dim left = t + Math.Max(6, _borderRadius \ 2)
            Dim right = t + Math.Max(6, _borderRadius \ 2)
            If _iconLeft IsNot Nothing Then left = t + 4 + _iconLeftOffset.X + _iconLeftSize.Width + 4
            If _iconRight IsNot Nothing Then right += 24
            Dim w = Math.Max(1, Width - left - right)
            If _tb.Multiline Then
                _tb.SetBounds(left, t + 4, w, Math.Max(1, Height - 2 * t - 8))
            Else
                _tb.SetBounds(left, Math.Max(0, (Height - _tb.Height) \ 2), w, _tb.Height)
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim fill = If(Enabled, _fillColor, Pick(DisabledState.FillColor, _fillColor))
            Dim border = _borderColor
            ' Of HoverState and FocusedState, only BorderColor is used here, so their fill, text
            ' and placeholder colours have no effect in this stub, whereas Guna2TextBox applies
            ' those colours too while the box is hovered or focused.
            If Not Enabled Then
                border = Pick(DisabledState.BorderColor, border)
            ElseIf _tb.Focused Then
                border = Pick(FocusedState.BorderColor, border)
            ElseIf _hovered Then
                border = Pick(HoverState.BorderColor, border)
            End If
            PaintBox(g, ClientRectangle, _borderRadius, CustomizableEdges, fill, border, _borderThickness)
            If _iconLeft IsNot Nothing Then
                Dim x = Math.Max(_borderThickness, 1) + 4 + _iconLeftOffset.X
                Dim y = (Height - _iconLeftSize.Height) \ 2 + _iconLeftOffset.Y
                g.DrawImage(_iconLeft, New Rectangle(x, y, _iconLeftSize.Width, _iconLeftSize.Height))
            End If
            If _iconRight IsNot Nothing Then
                ' The right icon is always drawn 20 by 20 pixels with no offset in this stub,
                ' unlike Guna2TextBox, which sizes and shifts it by its IconRightSize and
                ' IconRightOffset settings.
                Dim x = Width - Math.Max(_borderThickness, 1) - 4 - 20
                g.DrawImage(_iconRight, New Rectangle(x, (Height - 20) \ 2, 20, 20))
            End If
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>The inner TextBox; paints the placeholder over itself after each paint while empty.</summary>
        Private Class HintTextBox
            Inherits TextBox

            Private Const WM_PAINT As Integer = &HF
            Public Hint As String = ""
            Public HintColor As Color = Color.Gray

            Protected Overrides Sub WndProc(ByRef m As Message)
                MyBase.WndProc(m)
                If m.Msg = WM_PAINT AndAlso TextLength = 0 AndAlso Not String.IsNullOrEmpty(Hint) AndAlso IsHandleCreated Then
                    Using g = CreateGraphics()
                        ' The hint starts a few pixels right of the caret, so the caret stays visible.
                        Dim r As New Rectangle(3, 0, Math.Max(1, ClientSize.Width - 3), ClientSize.Height)
                        Dim flags = TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis Or
                                    If(Multiline, TextFormatFlags.Top Or TextFormatFlags.WordBreak, TextFormatFlags.VerticalCenter)
                        TextRenderer.DrawText(g, Hint, Font, r, HintColor, flags)
                    End Using
                End If
            End Sub

            Protected Overrides Sub OnTextChanged(e As EventArgs)
                MyBase.OnTextChanged(e)
                If TextLength = 0 Then Invalidate()
            End Sub
        End Class

    End Class

End Namespace
