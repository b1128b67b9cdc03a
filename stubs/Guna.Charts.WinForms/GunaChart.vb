' Stand-in for the Guna.Charts.WinForms library, written from this project's uses
' (FormRaporlama.Designer.vb and FormRaporlama.vb): a control that paints its datasets
' with GDI+. Title at the top, a legend below it, then either a doughnut (when the first
' dataset is a doughnut), horizontal bars (when it is a horizontal bar dataset) or a
' category chart with vertical bars and lines. Points of different datasets are matched
' by their position; the category labels come from the longest dataset.
Namespace Guna.Charts.WinForms

    Public Class GunaChart
        Inherits Control

        Private Shared ReadOnly Palette As Color() = {
            Color.FromArgb(52, 152, 219), Color.FromArgb(231, 76, 60), Color.FromArgb(46, 204, 113),
            Color.FromArgb(243, 156, 18), Color.FromArgb(155, 89, 182), Color.FromArgb(26, 188, 156),
            Color.FromArgb(52, 73, 94), Color.FromArgb(230, 126, 34), Color.FromArgb(149, 165, 166),
            Color.FromArgb(241, 196, 15)}

        Private _borderStyle As BorderStyle = BorderStyle.None

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Datasets As New Collection(Of ChartDataset)()
        Public ReadOnly Property Title As New ChartTitle()
        Public ReadOnly Property Legend As New ChartLegend()
        ''' <summary>
        ''' Tooltips is only stored. This control handles no mouse events, while Guna Charts shows a
        ''' tooltip for the point under the pointer.
        ''' </summary>
        Public ReadOnly Property Tooltips As New ChartTooltips()
        Public ReadOnly Property XAxes As New ChartAxis()
        Public ReadOnly Property YAxes As New ChartAxis()
        Public ReadOnly Property ZAxes As New ChartAxis()

        Public Property BorderStyle As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyle)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Repaints the chart with the current datasets.</summary>
        Public Shadows Sub Update()
            Invalidate()
            MyBase.Update()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            If _borderStyle <> BorderStyle.None Then
                ControlPaint.DrawBorder(g, ClientRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
            End If
            Dim area As New Rectangle(8, 8, ClientSize.Width - 16, ClientSize.Height - 16)
            If area.Width < 40 OrElse area.Height < 40 Then Return

            Using textBrush As New SolidBrush(ForeColor)
                If Not String.IsNullOrEmpty(Title.Text) Then
                    Using f = Title.Font.ToFont(), sf As New StringFormat() With {.Alignment = StringAlignment.Center}
                        Dim h = CInt(Math.Ceiling(g.MeasureString(Title.Text, f, area.Width).Height))
                        g.DrawString(Title.Text, f, textBrush, New RectangleF(area.X, area.Y, area.Width, h), sf)
                        area = New Rectangle(area.X, area.Y + h + 4, area.Width, area.Height - h - 4)
                    End Using
                End If
                If Datasets.Count = 0 Then Return

                Dim first = Datasets(0)
                Dim entries As New List(Of KeyValuePair(Of String, Color))
                If TypeOf first Is GunaDoughnutDataset Then
                    For i = 0 To first.DataPoints.Count - 1
                        entries.Add(New KeyValuePair(Of String, Color)(first.DataPoints(i).Label, Palette(i Mod Palette.Length)))
                    Next
                Else
                    For i = 0 To Datasets.Count - 1
                        entries.Add(New KeyValuePair(Of String, Color)(Datasets(i).Label, DatasetColor(Datasets(i), i)))
                    Next
                End If
                area = DrawLegend(g, entries, area, textBrush)
                If area.Width < 40 OrElse area.Height < 40 Then Return

                If TypeOf first Is GunaDoughnutDataset Then
                    DrawDoughnuts(g, area)
                ElseIf TypeOf first Is GunaHorizontalBarDataset Then
                    DrawHorizontalBars(g, area, textBrush)
                Else
                    DrawCategoryChart(g, area, textBrush)
                End If
            End Using
        End Sub

        Private Function DatasetColor(ds As ChartDataset, index As Integer) As Color
            Dim line = TryCast(ds, GunaLineDataset)
            If line IsNot Nothing AndAlso Not line.BorderColor.IsEmpty Then Return line.BorderColor
            Dim bar = TryCast(ds, GunaBarDataset)
            If bar IsNot Nothing AndAlso bar.FillColors.Count > 0 Then Return bar.FillColors(0)
            Return Palette(index Mod Palette.Length)
        End Function

        Private Shared Function FormatValue(fmt As String, v As Double) As String
            If String.IsNullOrEmpty(fmt) Then Return v.ToString("N0")
            Try
                Return String.Format(fmt, v)
            Catch ex As FormatException
                Return v.ToString("N0")
            End Try
        End Function

        ' Value axis from 0 (or the lowest value) to the highest value, rounded to a step of 1, 2 or 5 x 10^n.
        Private Shared Function ValueRange(sets As IEnumerable(Of ChartDataset), ByRef lo As Double, ByRef hi As Double) As Double
            lo = 0 : hi = 0
            For Each ds In sets
                For Each p In ds.DataPoints
                    lo = Math.Min(lo, p.Y)
                    hi = Math.Max(hi, p.Y)
                Next
            Next
            If hi - lo <= 0 Then hi = lo + 1
            Dim raw = (hi - lo) / 5
            Dim mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim n = raw / mag
            Dim stp = If(n <= 1, 1, If(n <= 2, 2, If(n <= 5, 5, 10))) * mag
            lo = Math.Floor(lo / stp) * stp
            hi = Math.Ceiling(hi / stp) * stp
            Return stp
        End Function

        Private Shared Function CategoryLabels(sets As IEnumerable(Of ChartDataset)) As List(Of String)
            Dim longest As ChartDataset = Nothing
            For Each ds In sets
                If longest Is Nothing OrElse ds.DataPoints.Count > longest.DataPoints.Count Then longest = ds
            Next
            If longest Is Nothing Then Return New List(Of String)
            Return longest.DataPoints.Select(Function(p) If(p.Label, "")).ToList()
        End Function

        Private Function DrawLegend(g As Graphics, entries As List(Of KeyValuePair(Of String, Color)), area As Rectangle, textBrush As Brush) As Rectangle
            If entries.Count = 0 Then Return area
            Using f = Legend.LabelFont.ToFont()
                Dim h = g.MeasureString("Ag", f).Height
                Dim box = h * 0.7F
                Dim x As Single = area.X, y As Single = area.Y
                Dim maxY = area.Y + area.Height / 3.0F
                For Each en In entries
                    Dim text = If(en.Key, "")
                    Dim w = box + 4 + g.MeasureString(text, f).Width + 12
                    If x + w > area.Right AndAlso x > area.X Then
                        x = area.X
                        y += h + 2
                        If y + h > maxY Then Exit For
                    End If
                    Using cb As New SolidBrush(en.Value)
                        g.FillRectangle(cb, x, y + (h - box) / 2, box, box)
                    End Using
                    g.DrawString(text, f, textBrush, x + box + 4, y)
                    x += w
                Next
                Dim used = CInt(Math.Ceiling(y + h + 6 - area.Y))
                Return New Rectangle(area.X, area.Y + used, area.Width, area.Height - used)
            End Using
        End Function

        ''' <summary>
        ''' What the category chart and the horizontal bars share: the category labels, the value
        ''' range with its step and number format, and the fonts, pens and string formats of the axes.
        ''' </summary>
        Private NotInheritable Class AxisParts
            Implements IDisposable

            Public Labels As List(Of String)
            Public Lo, Hi, Stp As Double
            Public Fmt As String
            Public YFont, XFont As Font
            Public ReadOnly GridPen As New Pen(Color.FromArgb(225, 225, 225)), AxisPen As New Pen(Color.Gray)
            Public ReadOnly SfRight As New StringFormat() With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center},
                            SfTop As New StringFormat() With {.Alignment = StringAlignment.Center}

            ''' <summary>The parts for the datasets, or Nothing when they have no categories.</summary>
            Public Shared Function Create(chart As GunaChart, sets As List(Of ChartDataset)) As AxisParts
                Dim labels = CategoryLabels(sets)
                If labels.Count = 0 Then Return Nothing
                Dim p As New AxisParts() With {.Labels = labels, .Fmt = sets(0).YFormat}
                p.Stp = ValueRange(sets, p.Lo, p.Hi)
                p.YFont = chart.YAxes.Ticks.Font.ToFont()
                p.XFont = chart.XAxes.Ticks.Font.ToFont()
                Return p
            End Function

            Public Sub Dispose() Implements IDisposable.Dispose
                YFont.Dispose() : XFont.Dispose()
                GridPen.Dispose() : AxisPen.Dispose()
                SfRight.Dispose() : SfTop.Dispose()
            End Sub
        End Class

        ' Vertical bars side by side in each category, lines and splines over them.
        Private Sub DrawCategoryChart(g As Graphics, area As Rectangle, textBrush As Brush)
            Dim sets = Datasets.Where(Function(d) TypeOf d Is GunaBarDataset OrElse TypeOf d Is GunaLineDataset).ToList()
            Using ax = AxisParts.Create(Me, sets)
                If ax Is Nothing Then Return
                Dim labels = ax.Labels, lo = ax.Lo, hi = ax.Hi, stp = ax.Stp, fmt = ax.Fmt
                Dim yFont = ax.YFont, xFont = ax.XFont, gridPen = ax.GridPen, axisPen = ax.AxisPen, sfRight = ax.SfRight, sfTop = ax.SfTop
                Dim leftW As Single = 0
                For k = 0 To CInt(Math.Round((hi - lo) / stp))
                    leftW = Math.Max(leftW, g.MeasureString(FormatValue(fmt, lo + k * stp), yFont).Width)
                Next
                Dim xH = g.MeasureString("Ag", xFont).Height
                Dim plot As New RectangleF(area.X + leftW + 6, area.Y + 4, area.Width - leftW - 10, area.Height - xH - 10)
                If plot.Width < 10 OrElse plot.Height < 10 Then Return
                Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)

                For k = 0 To CInt(Math.Round((hi - lo) / stp))
                    Dim v = lo + k * stp
                    Dim y = yOf(v)
                    g.DrawLine(gridPen, plot.Left, y, plot.Right, y)
                    g.DrawString(FormatValue(fmt, v), yFont, textBrush, plot.Left - 4, y, sfRight)
                Next

                Dim slot = plot.Width / labels.Count
                Dim widest = labels.Max(Function(s) g.MeasureString(s, xFont).Width)
                Dim every = Math.Max(1, CInt(Math.Ceiling((widest + 4) / slot)))
                For i = 0 To labels.Count - 1 Step every
                    g.DrawString(labels(i), xFont, textBrush, plot.Left + slot * (i + 0.5F), plot.Bottom + 3, sfTop)
                Next
                Dim y0 = yOf(0)
                g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(axisPen, plot.Left, y0, plot.Right, y0)

                Dim bars = sets.OfType(Of GunaBarDataset)().ToList()
                If bars.Count > 0 Then
                    Dim barW = slot * 0.8F / bars.Count
                    For b = 0 To bars.Count - 1
                        Dim ds = bars(b)
                        Dim dsIndex = Datasets.IndexOf(ds)
                        For i = 0 To ds.DataPoints.Count - 1
                            Dim c = If(ds.FillColors.Count > 0, ds.FillColors(i Mod ds.FillColors.Count), Palette(dsIndex Mod Palette.Length))
                            Dim y1 = yOf(ds.DataPoints(i).Y)
                            Using br As New SolidBrush(c)
                                g.FillRectangle(br, plot.Left + slot * i + slot * 0.1F + barW * b, Math.Min(y0, y1), barW, Math.Abs(y0 - y1))
                            End Using
                        Next
                    Next
                End If

                For Each ln In sets.OfType(Of GunaLineDataset)()
                    If ln.DataPoints.Count = 0 Then Continue For
                    Dim pts = ln.DataPoints.Select(Function(p, i) New PointF(plot.Left + slot * (i + 0.5F), yOf(p.Y))).ToArray()
                    Dim spline = TypeOf ln Is GunaSplineDataset
                    Dim c = DatasetColor(ln, Datasets.IndexOf(ln))
                    If ln.FillColor.A > 0 AndAlso pts.Length > 1 Then
                        Using path As New GraphicsPath(), br As New SolidBrush(ln.FillColor)
                            If spline Then path.AddCurve(pts) Else path.AddLines(pts)
                            path.AddLine(pts(pts.Length - 1).X, pts(pts.Length - 1).Y, pts(pts.Length - 1).X, y0)
                            path.AddLine(pts(pts.Length - 1).X, y0, pts(0).X, y0)
                            path.CloseFigure()
                            g.FillPath(br, path)
                        End Using
                    End If
                    Using pen As New Pen(c, Math.Max(1, ln.BorderWidth)), br As New SolidBrush(c)
                        If pts.Length > 1 Then
                            If spline Then g.DrawCurve(pen, pts) Else g.DrawLines(pen, pts)
                        End If
                        Dim r = ln.PointRadius
                        If r > 0 Then
                            For Each pt In pts
                                g.FillEllipse(br, pt.X - r, pt.Y - r, 2 * r, 2 * r)
                            Next
                        End If
                    End Using
                Next
            End Using
        End Sub

        ' Categories down the left side, values along the bottom.
        Private Sub DrawHorizontalBars(g As Graphics, area As Rectangle, textBrush As Brush)
            Dim sets = Datasets.OfType(Of GunaHorizontalBarDataset)().Cast(Of ChartDataset)().ToList()
            Using ax = AxisParts.Create(Me, sets)
                If ax Is Nothing Then Return
                Dim labels = ax.Labels, lo = ax.Lo, hi = ax.Hi, stp = ax.Stp, fmt = ax.Fmt
                Dim yFont = ax.YFont, xFont = ax.XFont, gridPen = ax.GridPen, axisPen = ax.AxisPen, sfRight = ax.SfRight, sfTop = ax.SfTop
                Dim leftW = Math.Min(area.Width / 3.0F, labels.Max(Function(s) g.MeasureString(s, yFont).Width))
                Dim lastW = g.MeasureString(FormatValue(fmt, hi), xFont).Width
                Dim xH = g.MeasureString("Ag", xFont).Height
                Dim plot As New RectangleF(area.X + leftW + 6, area.Y + 4, area.Width - leftW - 6 - lastW / 2, area.Height - xH - 10)
                If plot.Width < 10 OrElse plot.Height < 10 Then Return
                Dim xOf = Function(v As Double) CSng(plot.Left + (v - lo) / (hi - lo) * plot.Width)

                For k = 0 To CInt(Math.Round((hi - lo) / stp))
                    Dim v = lo + k * stp
                    Dim x = xOf(v)
                    g.DrawLine(gridPen, x, plot.Top, x, plot.Bottom)
                    g.DrawString(FormatValue(fmt, v), xFont, textBrush, x, plot.Bottom + 3, sfTop)
                Next

                Dim slot = plot.Height / labels.Count
                For i = 0 To labels.Count - 1
                    g.DrawString(labels(i), yFont, textBrush, New RectangleF(area.X, plot.Top + slot * i, leftW + 2, slot), sfRight)
                Next
                Dim x0 = xOf(0)
                g.DrawLine(axisPen, x0, plot.Top, x0, plot.Bottom)
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

                Dim barH = slot * 0.8F / sets.Count
                For b = 0 To sets.Count - 1
                    Dim ds = sets(b)
                    Using br As New SolidBrush(DatasetColor(ds, Datasets.IndexOf(ds)))
                        For i = 0 To ds.DataPoints.Count - 1
                            Dim x1 = xOf(ds.DataPoints(i).Y)
                            g.FillRectangle(br, Math.Min(x0, x1), plot.Top + slot * i + slot * 0.1F + barH * b, Math.Abs(x1 - x0), barH)
                        Next
                    End Using
                Next
            End Using
        End Sub

        ' One ring per doughnut dataset, outermost first, slices clockwise from the top.
        Private Sub DrawDoughnuts(g As Graphics, area As Rectangle)
            Dim sets = Datasets.OfType(Of GunaDoughnutDataset)().ToList()
            Dim outer = (Math.Min(area.Width, area.Height) - 8) / 2.0F
            If outer < 10 Then Return
            Dim inner = outer * 0.5F
            Dim ring = (outer - inner) / sets.Count
            Dim cx = area.X + area.Width / 2.0F, cy = area.Y + area.Height / 2.0F
            Using sep As New Pen(BackColor, 2)
                For k = 0 To sets.Count - 1
                    Dim r = outer - ring * k
                    Dim total = sets(k).DataPoints.Sum(Function(p) Math.Max(0, p.Y))
                    If total <= 0 Then Continue For
                    Dim start As Single = -90
                    For i = 0 To sets(k).DataPoints.Count - 1
                        Dim sweep = CSng(Math.Max(0, sets(k).DataPoints(i).Y) / total * 360)
                        If sweep <= 0 Then Continue For
                        Using br As New SolidBrush(Palette(i Mod Palette.Length))
                            g.FillPie(br, cx - r, cy - r, 2 * r, 2 * r, start, sweep)
                        End Using
                        g.DrawPie(sep, cx - r, cy - r, 2 * r, 2 * r, start, sweep)
                        start += sweep
                    Next
                Next
                Using hole As New SolidBrush(BackColor)
                    g.FillEllipse(hole, cx - inner, cy - inner, 2 * inner, 2 * inner)
                End Using
            End Using
        End Sub

    End Class

End Namespace
