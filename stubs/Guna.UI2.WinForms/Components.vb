' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Components: Guna2BorderlessForm, Guna2DragControl, Guna2HtmlToolTip, Guna2AnimateWindow,
' Guna2ResizeForm, Guna2Transition, Guna2ShadowForm.

Namespace Guna.UI2.WinForms

    ''' <summary>Makes its ContainerControl form borderless. The other settings are kept as values.</summary>
    Public Class Guna2BorderlessForm
        Inherits Component

        Private _container As ContainerControl

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' This stub only stores these settings, while the library applies them to the borderless
        ''' form's window animation, corners, docking, resizing, shadow and transparency while
        ''' dragged.
        ''' </summary>
        Public Property AnimateWindow As Boolean
        Public Property BorderRadius As Integer
        Public Property DockForm As Boolean
        Public Property DockIndicatorTransparencyValue As Double
        Public Property ResizeForm As Boolean
        Public Property ShadowColor As Color
        Public Property TransparentWhileDrag As Boolean

        Public Property ContainerControl As ContainerControl
            Get
                Return _container
            End Get
            Set(value As ContainerControl)
                _container = value
                Dim f = TryCast(value, Form)
                If f IsNot Nothing Then f.FormBorderStyle = FormBorderStyle.None
            End Set
        End Property
    End Class

    ''' <summary>Pressing the left button on TargetControl and dragging moves the form that holds it.</summary>
    Public Class Guna2DragControl
        Inherits Component

        Private _target As Control
        Private _dragging As Boolean
        Private _startCursor As Point
        Private _startLocation As Point

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property DockIndicatorTransparencyValue As Double
        ''' <summary>
        ''' UseTransparentDrag is only stored here, while the library makes the form translucent
        ''' while it is being dragged.
        ''' </summary>
        Public Property UseTransparentDrag As Boolean

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then
                    RemoveHandler _target.MouseDown, AddressOf Target_MouseDown
                    RemoveHandler _target.MouseMove, AddressOf Target_MouseMove
                    RemoveHandler _target.MouseUp, AddressOf Target_MouseUp
                End If
                _target = value
                If _target IsNot Nothing Then
                    AddHandler _target.MouseDown, AddressOf Target_MouseDown
                    AddHandler _target.MouseMove, AddressOf Target_MouseMove
                    AddHandler _target.MouseUp, AddressOf Target_MouseUp
                End If
            End Set
        End Property

        Private Function TargetForm() As Form
            Dim f = TryCast(_target, Form)
            Return If(f, _target.FindForm())
        End Function

        Private Sub Target_MouseDown(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim f = TargetForm()
            If f Is Nothing OrElse f.WindowState <> FormWindowState.Normal Then Return
            _dragging = True
            _startCursor = Control.MousePosition
            _startLocation = f.Location
        End Sub

        Private Sub Target_MouseMove(sender As Object, e As MouseEventArgs)
            If Not _dragging Then Return
            If e.Button <> MouseButtons.Left Then _dragging = False : Return
            Dim f = TargetForm()
            If f Is Nothing Then Return
            Dim p = Control.MousePosition
            f.Location = New Point(_startLocation.X + p.X - _startCursor.X, _startLocation.Y + p.Y - _startCursor.Y)
        End Sub

        Private Sub Target_MouseUp(sender As Object, e As MouseEventArgs)
            _dragging = False
        End Sub
    End Class

    ''' <summary>A ToolTip whose captions may hold simple html; tags are removed before showing.</summary>
    Public Class Guna2HtmlToolTip
        Inherits ToolTip

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property AllowLinksHandling As Boolean
        Public Property BorderColor As Color
        Public Property MaximumSize As Size

        ''' <summary>
        ''' This stub strips the markup to plain text, while the library's tooltip renders the HTML
        ''' formatting.
        ''' </summary>
        Public Shadows Sub SetToolTip(control As Control, caption As String)
            MyBase.SetToolTip(control, StripTags(caption))
        End Sub
    End Class

    ''' <summary>Window animation settings for TargetForm (no animation is played).</summary>
    Public Class Guna2AnimateWindow
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property TargetForm As Form
    End Class

    ''' <summary>Resize settings for TargetForm (kept as a value).</summary>
    Public Class Guna2ResizeForm
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property TargetForm As Form
    End Class

    ''' <summary>Control transition effects (none are played).</summary>
    Public Class Guna2Transition
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

    ''' <summary>Drop shadow for a form (no shadow is drawn).</summary>
    Public Class Guna2ShadowForm
        Inherits Component

        ''' <summary>
        ''' The body is empty in this stub, while the library's method attaches a drop shadow to the
        ''' given form.
        ''' </summary>
        Public Sub SetShadowForm(form As Form)
        End Sub
    End Class

End Namespace
