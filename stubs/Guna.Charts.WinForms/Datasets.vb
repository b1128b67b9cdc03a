' Stand-in for the Guna.Charts.WinForms library, written from this project's uses
' (FormRaporlama.vb): datasets and their data points.
Namespace Guna.Charts.WinForms

    Public Enum PointStyle
        Circle = 0
    End Enum

    Public Class ChartDataPoint
        Public Sub New(label As String, y As Double)
            Me.Label = label
            Me.Y = y
        End Sub
        Public Property Label As String
        Public Property Y As Double
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of ChartDataPoint)

        Public Overloads Sub Add(label As String, y As Double)
            Add(New ChartDataPoint(label, y))
        End Sub
    End Class

    ''' <summary>Common part of all datasets: legend label, value format and points.</summary>
    Public MustInherit Class ChartDataset
        Public Property Label As String = ""
        ''' <summary>Composite format for values, e.g. "{0:C0}".</summary>
        Public Property YFormat As String = ""
        Public ReadOnly Property DataPoints As New DataPointCollection()
    End Class

    ''' <summary>Points joined by straight lines.</summary>
    Public Class GunaLineDataset
        Inherits ChartDataset
        Public Property BorderColor As Color = Color.Empty
        Public Property FillColor As Color = Color.Transparent
        Public Property BorderWidth As Integer = 2
        Public Property PointRadius As Integer = 3
        Public Property PointStyle As PointStyle = PointStyle.Circle
    End Class

    ''' <summary>Points joined by a smooth curve.</summary>
    Public Class GunaSplineDataset
        Inherits GunaLineDataset
    End Class

    ''' <summary>Vertical bars; FillColors are used per point, in turn.</summary>
    Public Class GunaBarDataset
        Inherits ChartDataset
        Public ReadOnly Property FillColors As New List(Of Color)()
    End Class

    Public Class GunaHorizontalBarDataset
        Inherits ChartDataset
    End Class

    Public Class GunaDoughnutDataset
        Inherits ChartDataset
    End Class

End Namespace
