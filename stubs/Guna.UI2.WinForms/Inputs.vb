' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Inputs: Guna2ComboBox, Guna2DateTimePicker, Guna2NumericUpDown, Guna2ToggleSwitch,
' Guna2CustomCheckBox, Guna2TrackBar.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>
    ''' A ComboBox. FillColor is its background; a transparent BackColor (the area around the real
    ''' library's rounded border) is accepted and ignored. Owner-drawn items are drawn here.
    ''' </summary>
    Public Class Guna2ComboBox
        Inherits ComboBox

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            DropDownStyle = ComboBoxStyle.DropDownList
            MyBase.BackColor = Color.White
        End Sub

        ''' <summary>
        ''' The border, focus and shadow settings below are stored but never drawn, so the native
        ''' combo box border shows, unlike the real Guna2ComboBox, which paints a rounded border in
        ''' these colours.
        ''' </summary>
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer = 1
        Public Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public Property FocusedColor As Color
        Public ReadOnly Property FocusedState As New TextBoxState()

        Public Property FillColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim selected = (e.State And DrawItemState.Selected) = DrawItemState.Selected
                Dim fore = If(selected, SystemColors.HighlightText, ForeColor)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, fore,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A DateTimePicker; FillColor is its background, a transparent BackColor is ignored.</summary>
    Public Class Guna2DateTimePicker
        Inherits DateTimePicker

        ''' <summary>
        ''' As with the combo box, these border settings are kept but unused, and the native picker
        ''' draws its usual frame instead of the real control's rounded border.
        ''' </summary>
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        Public ReadOnly Property HoverState As New TextBoxState()

        Public Property FillColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>A NumericUpDown; FillColor is its background, a transparent BackColor is ignored.</summary>
    Public Class Guna2NumericUpDown
        Inherits NumericUpDown

        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()
        ''' <summary>
        ''' The up-down button colours are stored only; the native NumericUpDown keeps its system
        ''' buttons, whereas the real Guna2NumericUpDown paints them in these colours.
        ''' </summary>
        Public Property UpDownButtonFillColor As Color
        Public Property UpDownButtonForeColor As Color

        Public Property FillColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' What the toggle switch and the custom check box share: a Checked value flipped by a click or
    ''' the space key, and the looks of the checked and unchecked states (not in the real library).
    ''' </summary>
    Public MustInherit Class CheckControlBase
        Inherits Control

        Private _checked As Boolean

        Public Event CheckedChanged As EventHandler

        Protected Sub New()
            SetStyle(SelfPaintedStyles, True)
            MyBase.BackColor = Color.Transparent
            Cursor = Cursors.Hand
        End Sub

        Public ReadOnly Property CheckedState As New CheckState()
        Public ReadOnly Property UncheckedState As New CheckState()
        Public Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowDecoration()

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected ReadOnly Property CurrentState As CheckState
            Get
                Return If(_checked, CheckedState, UncheckedState)
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            If e.KeyCode = Keys.Space Then Checked = Not Checked
            MyBase.OnKeyUp(e)
        End Sub
    End Class

    ''' <summary>An on/off switch: a rounded track with a round knob.</summary>
    Public Class Guna2ToggleSwitch
        Inherits CheckControlBase

        Public Sub New()
            CheckedState.FillColor = Color.FromArgb(94, 148, 255)
            UncheckedState.FillColor = Color.FromArgb(125, 137, 149)
            Size = New Size(35, 20)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim st = CurrentState
            Dim h = Height - 1
            PaintBox(g, New Rectangle(0, 0, Width, Height), Height \ 2, Nothing, st.FillColor, st.BorderColor, st.BorderThickness)
            Dim knob = h - 6
            Dim x = If(Checked, Width - 4 - knob, 3)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using b As New SolidBrush(Pick(st.InnerColor, Color.White))
                g.FillEllipse(b, x, 3, knob, knob)
            End Using
            If st.InnerBorderColor.A > 0 Then
                Using pen As New Pen(st.InnerBorderColor)
                    g.DrawEllipse(pen, x, 3, knob, knob)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>A check box drawn as a rounded square with a tick.</summary>
    Public Class Guna2CustomCheckBox
        Inherits CheckControlBase

        Public Sub New()
            CheckedState.FillColor = Color.FromArgb(94, 148, 255)
            UncheckedState.BorderColor = Color.FromArgb(125, 137, 149)
            UncheckedState.BorderThickness = 2
            Size = New Size(20, 20)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim st = CurrentState
            PaintBox(g, ClientRectangle, st.BorderRadius, CustomizableEdges, st.FillColor, st.BorderColor, st.BorderThickness)
            If Checked Then
                Using pen As New Pen(Color.White, Math.Max(2.0F, Width / 10.0F))
                    g.DrawLines(pen, {New PointF(Width * 0.25F, Height * 0.5F), New PointF(Width * 0.43F, Height * 0.68F), New PointF(Width * 0.75F, Height * 0.32F)})
                End Using
            End If
        End Sub
    End Class

    ''' <summary>A TrackBar running 0..100 by default; a transparent BackColor takes the parent's colour.</summary>
    Public Class Guna2TrackBar
        Inherits TrackBar

        Private _transparentBack As Boolean

        Public Sub New()
            AutoSize = False
            TickStyle = TickStyle.None
            Minimum = 0
            Maximum = 100
        End Sub

        ''' <summary>
        ''' FillColor, ThumbColor and Style are stored but never used, so the native TrackBar look
        ''' is shown, unlike the real Guna2TrackBar, which draws its track and thumb in these
        ''' colours.
        ''' </summary>
        Public Property FillColor As Color
        Public Property ThumbColor As Color
        Public Property Style As Enums.TrackBarStyle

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
    End Class

End Namespace
