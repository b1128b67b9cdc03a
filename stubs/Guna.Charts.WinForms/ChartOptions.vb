' Stand-in for the Guna.Charts.WinForms library, written from this project's uses
' (FormRaporlama.Designer.vb and FormRaporlama.vb): fonts and the option objects the
' designer code assigns to a chart.
Namespace Guna.Charts.WinForms

    Public Enum ChartFontStyle
        Regular = 0
        Bold = 1
    End Enum

    ''' <summary>Font description used by chart parts.</summary>
    Public Class ChartFont
        Public Property FontName As String = "Arial"
        Public Property Size As Integer = 9
        Public Property Style As ChartFontStyle = ChartFontStyle.Regular

        Friend Function ToFont() As Font
            Dim fs = If(Style = ChartFontStyle.Bold, FontStyle.Bold, FontStyle.Regular)
            Return New Font(If(String.IsNullOrEmpty(FontName), "Arial", FontName), Math.Max(1, Size), fs, GraphicsUnit.Point)
        End Function
    End Class

    ''' <summary>Grid line options of an axis (the stand-in always draws light grid lines).</summary>
    Public Class Grid
    End Class

    ''' <summary>Tick label options of an axis.</summary>
    Public Class Tick
        Public Property Font As New ChartFont()
    End Class

    ''' <summary>Point label options of the Z axis.</summary>
    Public Class PointLabel
        Public Property Font As New ChartFont()
    End Class

    ''' <summary>One axis of a chart (XAxes, YAxes, ZAxes).</summary>
    Public Class ChartAxis
        Public Property GridLines As New Grid()
        Public Property Ticks As New Tick()
        Public Property PointLabels As New PointLabel()
    End Class

    Public Class ChartTitle
        Public Property Text As String = ""
        Public Property Font As New ChartFont() With {.Size = 12, .Style = ChartFontStyle.Bold}
    End Class

    Public Class ChartLegend
        Public Property LabelFont As New ChartFont()
    End Class

    ''' <summary>Tooltip fonts; kept, but the stand-in shows no tooltips.</summary>
    Public Class ChartTooltips
        Public Property BodyFont As New ChartFont()
        Public Property TitleFont As New ChartFont() With {.Style = ChartFontStyle.Bold}
    End Class

End Namespace
