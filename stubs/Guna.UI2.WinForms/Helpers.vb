' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Drawing helpers shared by the controls (not public).
Imports System.Text.RegularExpressions
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    Friend Module Helpers

        ''' <summary>The styles of a control that paints itself, double-buffered, on a possibly transparent background.</summary>
        Friend Const SelfPaintedStyles As ControlStyles = ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
            ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor

        ''' <summary>A rectangle with rounded corners; the bottom corners follow the edges' flags.</summary>
        Friend Function RoundedRect(r As RectangleF, radius As Integer, Optional edges As CustomizableEdges = Nothing) As GraphicsPath
            Dim p As New GraphicsPath()
            Dim d As Single = Math.Min(radius * 2.0F, Math.Min(r.Width, r.Height))
            If d <= 1 Then
                p.AddRectangle(r)
                Return p
            End If
            Dim bl As Boolean = edges Is Nothing OrElse edges.BottomLeft
            Dim br As Boolean = edges Is Nothing OrElse edges.BottomRight
            p.AddArc(r.X, r.Y, d, d, 180, 90)
            p.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            If br Then p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90) Else p.AddLine(r.Right, r.Bottom, r.Right, r.Bottom)
            If bl Then p.AddArc(r.X, r.Bottom - d, d, d, 90, 90) Else p.AddLine(r.X, r.Bottom, r.X, r.Bottom)
            p.CloseFigure()
            Return p
        End Function

        ''' <summary>Fills and outlines a rounded rectangle covering the control's client area.</summary>
        Friend Sub PaintBox(g As Graphics, bounds As Rectangle, radius As Integer, edges As CustomizableEdges,
                            fill As Color, border As Color, thickness As Integer)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r = BorderRect(bounds, thickness)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using path = RoundedRect(r, radius, edges), b = If(fill.A > 0, New SolidBrush(fill), Nothing)
                FillAndOutline(g, path, b, border, thickness)
            End Using
        End Sub

        ''' <summary>The rectangle a border of the given thickness is drawn on, inside the bounds.</summary>
        Friend Function BorderRect(bounds As Rectangle, thickness As Integer) As RectangleF
            Dim half As Single = thickness / 2.0F
            Return New RectangleF(bounds.X + half, bounds.Y + half, bounds.Width - thickness - 1, bounds.Height - thickness - 1)
        End Function

        ''' <summary>Fills a shape with the brush (if any) and outlines it in the border colour.</summary>
        Friend Sub FillAndOutline(g As Graphics, path As GraphicsPath, fill As Brush, border As Color, thickness As Integer)
            If fill IsNot Nothing Then g.FillPath(fill, path)
            If thickness > 0 AndAlso border.A > 0 Then
                Using pen As New Pen(border, thickness)
                    g.DrawPath(pen, path)
                End Using
            End If
        End Sub

        ''' <summary>The first given colour that is set.</summary>
        Friend Function Pick(ParamArray colors As Color()) As Color
            For Each c In colors
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function

        ''' <summary>The nearest opaque background behind a control.</summary>
        Friend Function OpaqueParentColor(c As Control) As Color
            Dim p As Control = If(c Is Nothing, Nothing, c.Parent)
            While p IsNot Nothing
                Dim gp = TryCast(p, Guna2Panel)
                If gp IsNot Nothing AndAlso gp.FillColor.A = 255 Then Return gp.FillColor
                If p.BackColor.A = 255 Then Return p.BackColor
                p = p.Parent
            End While
            Return SystemColors.Control
        End Function

        ''' <summary>Text of simple html: line breaks kept, tags removed, entities decoded.</summary>
        Friend Function StripTags(s As String) As String
            If String.IsNullOrEmpty(s) OrElse s.IndexOf("<"c) < 0 AndAlso s.IndexOf("&"c) < 0 Then Return s
            Dim t = Regex.Replace(s, "<\s*br\s*/?\s*>", vbCrLf, RegexOptions.IgnoreCase)
            t = Regex.Replace(t, "<[^>]*>", "")
            Return System.Net.WebUtility.HtmlDecode(t)
        End Function

        ''' <summary>TextRenderer flags for a horizontal alignment, vertically centred.</summary>
        Friend Function HFlags(a As HorizontalAlignment) As TextFormatFlags
            Dim f = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
            Select Case a
                Case HorizontalAlignment.Left : f = f Or TextFormatFlags.Left
                Case HorizontalAlignment.Right : f = f Or TextFormatFlags.Right
                Case Else : f = f Or TextFormatFlags.HorizontalCenter
            End Select
            Return f
        End Function

        ''' <summary>TextRenderer flags for a ContentAlignment.</summary>
        Friend Function ContentFlags(a As ContentAlignment) As TextFormatFlags
            Dim f = TextFormatFlags.WordBreak
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : f = f Or TextFormatFlags.Left
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : f = f Or TextFormatFlags.Right
                Case Else : f = f Or TextFormatFlags.HorizontalCenter
            End Select
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : f = f Or TextFormatFlags.Top
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : f = f Or TextFormatFlags.Bottom
                Case Else : f = f Or TextFormatFlags.VerticalCenter
            End Select
            Return f
        End Function

    End Module

End Namespace
