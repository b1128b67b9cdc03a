' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' CustomizableEdges and the small holder objects (states, shadow, styles) that the designers fill in.
Imports System.Drawing.Text

Namespace Guna.UI2.WinForms.Suite

    ''' <summary>Which corners of a rounded control are rounded.</summary>
    Public Class CustomizableEdges
        Public Property BottomLeft As Boolean = True
        Public Property BottomRight As Boolean = True
    End Class

    ''' <summary>Shadow settings; kept as values, no shadow is drawn.</summary>
    Public Class ShadowDecoration
        Public Property BorderRadius As Integer
        Public Property Color As Color = Color.Black
        Public Property CustomizableEdges As New CustomizableEdges()
        Public Property Depth As Integer = 100
        Public Property Enabled As Boolean
        Public Property Mode As Enums.ShadowMode
        Public Property Shadow As Padding
    End Class

    ''' <summary>Colours of a button in one state (hover, disabled, checked). Color.Empty means "not set".</summary>
    Public Class ButtonState
        Public Property BorderColor As Color
        Public Property CustomBorderColor As Color
        Public Property FillColor As Color
        Public Property FillColor2 As Color
        Public Property ForeColor As Color
        Public Property Image As Image
    End Class

    ''' <summary>Image of an image button in one state (hover, pressed, checked).</summary>
    Public Class ImageButtonState
        Public Property Image As Image
        Public Property ImageSize As Size
    End Class

    ''' <summary>Colours of a text input in one state (hover, focused, disabled).</summary>
    Public Class TextBoxState
        Public Property BorderColor As Color
        Public Property FillColor As Color
        Public Property ForeColor As Color
        Public Property PlaceholderForeColor As Color
    End Class

    ''' <summary>Looks of a toggle switch or check box in its checked or unchecked state.</summary>
    Public Class CheckState
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer = 2
        Public Property BorderThickness As Integer
        Public Property FillColor As Color
        Public Property InnerBorderColor As Color
        Public Property InnerColor As Color = Color.White
    End Class

    ''' <summary>Looks of a tab button in one state.</summary>
    Public Class TabButtonState
        Public Property BorderColor As Color
        Public Property FillColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property InnerColor As Color
    End Class

    ''' <summary>Colours of a context menu.</summary>
    Public Class ContextMenuRenderStyle
        Public Property ArrowColor As Color
        Public Property BorderColor As Color
        Public Property ColorTable As ProfessionalColorTable
        Public Property RoundedEdges As Boolean
        Public Property SelectionArrowColor As Color
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
        Public Property SeparatorColor As Color
        Public Property TextRenderingHint As TextRenderingHint
    End Class

    ''' <summary>Rows style of a grid theme.</summary>
    Public Class GridRowsStyle
        Public Property BackColor As Color
        Public Property BorderStyle As DataGridViewCellBorderStyle
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Height As Integer
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
    End Class

    ''' <summary>Header style of a grid theme.</summary>
    Public Class GridHeaderStyle
        Public Property BackColor As Color
        Public Property BorderStyle As DataGridViewHeaderBorderStyle
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property HeaightSizeMode As DataGridViewColumnHeadersHeightSizeMode
        Public Property Height As Integer
    End Class

    ''' <summary>Theme values of a grid; the grid's own styles are what is shown.</summary>
    Public Class GridThemeStyle
        Public Property AlternatingRowsStyle As New GridRowsStyle()
        Public Property BackColor As Color
        Public Property GridColor As Color
        Public Property HeaderStyle As New GridHeaderStyle()
        Public Property [ReadOnly] As Boolean
        Public Property RowsStyle As New GridRowsStyle()
    End Class

End Namespace
