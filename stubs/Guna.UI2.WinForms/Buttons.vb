' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Buttons: Guna2Button, Guna2GradientButton, Guna2CircleButton, Guna2ImageButton, Guna2ControlBox.
Imports System.Drawing.Text
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>
    ''' What the rounded and image buttons share: painted by themselves on a transparent background,
    ''' with the mouse hovering over or pressing them kept for the paint (not in the real library).
    ''' </summary>
    Public MustInherit Class HoverButtonBase
        Inherits Button

        Protected IsHovered As Boolean
        Protected IsPressed As Boolean

        Protected Sub New()
            SetStyle(SelfPaintedStyles, True)
            MyBase.BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            IsHovered = True : Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            IsHovered = False : IsPressed = False : Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then IsPressed = True : Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            IsPressed = False : Invalidate()
            MyBase.OnMouseUp(e)
        End Sub
    End Class

    ''' <summary>A Button that paints a rounded fill, an image and text; can act as a radio button.</summary>
    Public Class Guna2Button
        Inherits HoverButtonBase

        Private _fillColor As Color = Color.FromArgb(94, 148, 255)
        Private _borderColor As Color = Color.DarkGray
        Private _borderRadius As Integer
        Private _borderThickness As Integer
        Private _checked As Boolean
        Private _imageAlign As HorizontalAlignment = HorizontalAlignment.Center
        Private _imageOffset As Point
        Private _imageSize As New Size(20, 20)
        Private _textAlign As HorizontalAlignment = HorizontalAlignment.Center
        Private _textOffset As Point

        Public Sub New()
            ForeColor = Color.White
            Size = New Size(180, 45)
        End Sub

        Public Property ButtonMode As Enums.ButtonMode
        Public ReadOnly Property CheckedState As New ButtonState()
        Public ReadOnly Property DisabledState As New ButtonState()
        Public ReadOnly Property HoverState As New ButtonState()
        Public Property CustomizableEdges As New CustomizableEdges()
        ''' <summary>
        ''' This stub's painting never reads ShadowDecoration, while the library draws a shadow
        ''' around the button when the decoration is enabled.
        ''' </summary>
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public Property TextFormatNoPrefix As Boolean
        ''' <summary>
        ''' This property is only stored, because OnPaint draws text through TextRenderer; the
        ''' library applies the hint when it draws the button text.
        ''' </summary>
        Public Property TextRenderingHint As TextRenderingHint
        Public Property Tile As Boolean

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

        ''' <summary>Checked look; in RadioButton mode checking one clears the others in the same parent.</summary>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                If value AndAlso ButtonMode = Enums.ButtonMode.RadioButton AndAlso Parent IsNot Nothing Then
                    For Each c As Control In Parent.Controls
                        Dim b = TryCast(c, Guna2Button)
                        If b IsNot Nothing AndAlso b IsNot Me AndAlso b.ButtonMode = Enums.ButtonMode.RadioButton Then b.Checked = False
                    Next
                End If
                Invalidate()
            End Set
        End Property


        Public Shadows Property ImageAlign As HorizontalAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As HorizontalAlignment)
                _imageAlign = value : Invalidate()
            End Set
        End Property

        Public Property ImageOffset As Point
            Get
                Return _imageOffset
            End Get
            Set(value As Point)
                _imageOffset = value : Invalidate()
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value : Invalidate()
            End Set
        End Property

        Public Shadows Property TextAlign As HorizontalAlignment
            Get
                Return _textAlign
            End Get
            Set(value As HorizontalAlignment)
                _textAlign = value : Invalidate()
            End Set
        End Property

        Public Property TextOffset As Point
            Get
                Return _textOffset
            End Get
            Set(value As Point)
                _textOffset = value : Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Only RadioButton mode changes Checked on click in this stub, while the library's toggle
        ''' button mode also flips Checked on each click.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            If ButtonMode = Enums.ButtonMode.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            Invalidate()
            MyBase.OnEnabledChanged(e)
        End Sub

        ''' <summary>The fill colour for the current state.</summary>
        Protected Function CurrentFill() As Color
            If Not Enabled Then Return Pick(DisabledState.FillColor, FillColor)
            If Checked Then Return Pick(CheckedState.FillColor, FillColor)
            If IsHovered Then Return Pick(HoverState.FillColor, FillColor)
            Return FillColor
        End Function

        Protected Function CurrentFore() As Color
            If Not Enabled Then Return Pick(DisabledState.ForeColor, ForeColor)
            If Checked Then Return Pick(CheckedState.ForeColor, ForeColor)
            If IsHovered Then Return Pick(HoverState.ForeColor, ForeColor)
            Return ForeColor
        End Function

        ''' <summary>Outline of the button.</summary>
        Protected Overridable Function CreateShape(r As RectangleF) As GraphicsPath
            Return RoundedRect(r, BorderRadius, CustomizableEdges)
        End Function

        ''' <summary>Brush for the fill.</summary>
        Protected Overridable Function CreateFillBrush(r As RectangleF) As Brush
            Return New SolidBrush(CurrentFill())
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim t = BorderThickness
            Dim r = BorderRect(New Rectangle(0, 0, Width, Height), t)
            If r.Width > 0 AndAlso r.Height > 0 Then
                ' CheckedState.BorderColor and CheckedState.Image are never used when picking the
                ' border and image here, unlike the library, which shows them while the button is
                ' checked.
                Dim bc = If(Not Enabled, Pick(DisabledState.BorderColor, BorderColor),
                         If(IsHovered, Pick(HoverState.BorderColor, BorderColor), BorderColor))
                Using path = CreateShape(r), b = CreateFillBrush(r)
                    FillAndOutline(g, path, b, bc, t)
                End Using
            End If

            Dim img As Image = MyBase.Image
            If Not Enabled AndAlso DisabledState.Image IsNot Nothing Then img = DisabledState.Image
            If IsHovered AndAlso HoverState.Image IsNot Nothing Then img = HoverState.Image
            Dim textRect As New Rectangle(8, 0, Width - 16, Height)
            If img IsNot Nothing Then
                Dim isz = ImageSize
                Dim x As Integer
                Select Case ImageAlign
                    Case HorizontalAlignment.Left : x = 10
                    Case HorizontalAlignment.Right : x = Width - isz.Width - 10
                    Case Else : x = (Width - isz.Width) \ 2
                End Select
                Dim ir As New Rectangle(x + ImageOffset.X, (Height - isz.Height) \ 2 + ImageOffset.Y, isz.Width, isz.Height)
                g.DrawImage(img, ir)
                If ImageAlign = HorizontalAlignment.Left Then
                    textRect = New Rectangle(ir.Right + 4, 0, Math.Max(0, Width - ir.Right - 12), Height)
                ElseIf ImageAlign = HorizontalAlignment.Right Then
                    textRect = New Rectangle(8, 0, Math.Max(0, ir.Left - 12), Height)
                End If
            End If
            If Not String.IsNullOrEmpty(Text) Then
                textRect.Offset(TextOffset)
                Dim flags = HFlags(TextAlign)
                If TextFormatNoPrefix Then flags = flags Or TextFormatFlags.NoPrefix
                TextRenderer.DrawText(g, Text, Font, textRect, CurrentFore(), flags)
            End If
        End Sub

    End Class

    ''' <summary>A Guna2Button filled with a horizontal gradient from FillColor to FillColor2.</summary>
    Public Class Guna2GradientButton
        Inherits Guna2Button

        Public Property FillColor2 As Color = Color.FromArgb(77, 67, 255)
        ''' <summary>
        ''' Animated is only stored in this stub, while the library fades between the state colours
        ''' when it is set.
        ''' </summary>
        Public Property Animated As Boolean
        Public Property UseTransparentBackground As Boolean

        Protected Overrides Function CreateFillBrush(r As RectangleF) As Brush
            Dim c1 = CurrentFill()
            Dim c2 = FillColor2
            ' CheckedState.FillColor2 is never consulted here, unlike the library, which uses it
            ' as the second gradient colour while the button is checked.
            If Not Enabled Then c2 = Pick(DisabledState.FillColor2, FillColor2)
            If IsHovered AndAlso Not HoverState.FillColor2.IsEmpty Then c2 = HoverState.FillColor2
            Return New LinearGradientBrush(New RectangleF(r.X, r.Y, Math.Max(1, r.Width), Math.Max(1, r.Height)), c1, c2, LinearGradientMode.Horizontal)
        End Function
    End Class

    ''' <summary>A round Guna2Button.</summary>
    Public Class Guna2CircleButton
        Inherits Guna2Button

        Public Property PressedColor As Color

        Protected Overrides Function CreateShape(r As RectangleF) As GraphicsPath
            Dim p As New GraphicsPath()
            p.AddEllipse(r)
            Return p
        End Function

        Protected Overrides Function CreateFillBrush(r As RectangleF) As Brush
            If IsPressed AndAlso Not PressedColor.IsEmpty Then Return New SolidBrush(PressedColor)
            Return MyBase.CreateFillBrush(r)
        End Function
    End Class

    ''' <summary>A Button showing only an image, with its own image and size for hover, pressed and checked.</summary>
    Public Class Guna2ImageButton
        Inherits HoverButtonBase

        Private _checked As Boolean

        Public ReadOnly Property CheckedState As New ImageButtonState()
        Public ReadOnly Property HoverState As New ImageButtonState()
        Public ReadOnly Property PressedState As New ImageButtonState()
        ''' <summary>
        ''' The ShadowDecoration of the image button is only stored in this stub; the library draws
        ''' the shadow it describes.
        ''' </summary>
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public Property ImageOffset As Point
        Public Property ImageRotate As Single
        Public Property ImageSize As New Size(64, 64)

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim img = MyBase.Image
            Dim sz = ImageSize
            Dim st As ImageButtonState = Nothing
            If IsPressed Then
                st = PressedState
            ElseIf IsHovered Then
                st = HoverState
            ElseIf _checked Then
                st = CheckedState
            End If
            If st IsNot Nothing Then
                If st.Image IsNot Nothing Then img = st.Image
                If Not st.ImageSize.IsEmpty Then sz = st.ImageSize
            End If
            If img Is Nothing Then Return
            Dim g = e.Graphics
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            Dim cx = Width / 2.0F + ImageOffset.X
            Dim cy = Height / 2.0F + ImageOffset.Y
            Dim state = g.Save()
            g.TranslateTransform(cx, cy)
            If ImageRotate <> 0 Then g.RotateTransform(ImageRotate)
            g.DrawImage(img, New RectangleF(-sz.Width / 2.0F, -sz.Height / 2.0F, sz.Width, sz.Height))
            g.Restore(state)
        End Sub
    End Class

    ''' <summary>A small box that closes, minimises or maximises/restores its form when clicked.</summary>
    Public Class Guna2ControlBox
        Inherits Control

        Private _hovered As Boolean

        Public Sub New()
            SetStyle(SelfPaintedStyles, True)
            SetStyle(ControlStyles.Selectable, False)
            Size = New Size(45, 29)
            Cursor = Cursors.Hand
        End Sub

        Public Property ControlBoxType As Enums.ControlBoxType
        Public Property FillColor As Color = Color.FromArgb(139, 152, 166)
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property IconColor As Color = Color.White
        Public ReadOnly Property HoverState As New ButtonState()
        Public Property CustomizableEdges As New CustomizableEdges()
        ''' <summary>
        ''' This stub's painting never reads ShadowDecoration, while the library draws a shadow
        ''' around the box when the decoration is enabled.
        ''' </summary>
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hovered = True : Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hovered = False : Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim f = FindForm()
            If f Is Nothing Then Return
            Select Case ControlBoxType
                Case Enums.ControlBoxType.MinimizeBox
                    f.WindowState = FormWindowState.Minimized
                Case Enums.ControlBoxType.MaximizeBox
                    f.WindowState = If(f.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
                Case Else
                    f.Close()
            End Select
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim fill = If(_hovered, Pick(HoverState.FillColor, FillColor), FillColor)
            PaintBox(g, ClientRectangle, BorderRadius, CustomizableEdges, fill, BorderColor, If(BorderColor.A > 0, 1, 0))
            Dim cx = Width \ 2, cy = Height \ 2
            Using pen As New Pen(IconColor, 1.5F)
                Select Case ControlBoxType
                    Case Enums.ControlBoxType.MinimizeBox
                        g.DrawLine(pen, cx - 5, cy + 1, cx + 5, cy + 1)
                    Case Enums.ControlBoxType.MaximizeBox
                        g.DrawRectangle(pen, cx - 5, cy - 5, 10, 10)
                    Case Else
                        g.DrawLine(pen, cx - 5, cy - 5, cx + 5, cy + 5)
                        g.DrawLine(pen, cx + 5, cy - 5, cx - 5, cy + 5)
                End Select
            End Using
        End Sub
    End Class

End Namespace
