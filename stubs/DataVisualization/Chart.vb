' Stand-in for the Chart control of the framework's System.Windows.Forms.DataVisualization.
' Mono's copy of that assembly throws NotImplementedException from Chart.BeginInit, and NuGet
' serves none that loads on net48 under Mono. It holds only the members that Form1 and the forms
' use: it keeps each series' points as given and paints them, x by question in order, y scaled to
' the largest value, Line series as lines and the rest as columns, with the axis titles and a
' legend. Its assembly has a name of its own, so Mono's GAC copy is never the one loaded.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartHatchStyle
        None
        Cross
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
    End Enum

    Public Enum SeriesChartType
        Column
        Line
    End Enum

    Public Enum ChartValueType
        Auto
        [String]
    End Enum

    Public Class Axis
        Public Property Title As String
        Public Property LineDashStyle As ChartDashStyle
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property BorderDashStyle As ChartDashStyle
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        ''' <summary>
        ''' The real DataPoint's XValue is a Double, and its y values are held in a YValues array,
        ''' so it cannot hold a string x such as "1a". This stub keeps whatever object AddXY was
        ''' given, and the tests read that object back through XValue.
        ''' </summary>
        Public Property XValue As Object
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>
        ''' This takes a single y value, where the real AddXY takes a ParamArray of y values for
        ''' series with several values a point.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValue = Convert.ToDouble(yValue)})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property LegendText As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property XValueType As ChartValueType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                ' A name that no series has throws InvalidOperationException from First here,
                ' where the real Chart's named collection throws ArgumentException.
                Return Items.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' Colours for series that set none, by their place in Series.
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.SeaGreen, Color.DarkOrange, Color.Purple}

        Public Property BackHatchStyle As ChartHatchStyle
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function SeriesColor(index As Integer) As Color
            Dim own = Series(index).Color
            Return If(own.IsEmpty, Palette(index Mod Palette.Length), own)
        End Function

        Private Shared Function Pattern(style As ChartDashStyle) As DashStyle
            Return If(style = ChartDashStyle.Dash, DashStyle.Dash, DashStyle.Solid)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            If BackHatchStyle = ChartHatchStyle.Cross Then
                Using hatch As New HatchBrush(HatchStyle.Cross, Color.Gainsboro, BackColor)
                    g.FillRectangle(hatch, ClientRectangle)
                End Using
            End If
            Dim area = ChartAreas.FirstOrDefault()
            Dim lineHeight = Font.Height
            Dim legendLines = If(Legends.Count > 0, Series.Count, 0)
            Dim plot As New Rectangle(lineHeight + 44, 8, 0, 0)
            plot.Width = Width - plot.Left - 10
            plot.Height = Height - plot.Top - (2 + legendLines) * lineHeight - 8
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return

            ' x: one slot a question, in the order first given; y: 0 up to the largest value.
            Dim points = Series.SelectMany(Function(s) s.Points)
            Dim labels = points.Select(Function(p) Convert.ToString(p.XValue)).Distinct().ToList()
            Dim highest = points.Select(Function(p) p.YValue).DefaultIfEmpty(0).Max()
            If highest <= 0 Then highest = 1
            Dim slot = plot.Width / Math.Max(1, labels.Count)
            Dim x = Function(p As DataPoint) CSng(plot.Left + (labels.IndexOf(Convert.ToString(p.XValue)) + 0.5) * slot)
            Dim y = Function(value As Double) CSng(plot.Bottom - value / highest * plot.Height)

            Using ink As New SolidBrush(ForeColor), axisPen As New Pen(ForeColor)
                For k = 0 To 4
                    Dim tick = (highest * k / 4).ToString("0.#")
                    g.DrawString(tick, Font, ink, plot.Left - 4 - g.MeasureString(tick, Font).Width, y(highest * k / 4) - lineHeight / 2)
                Next
                For i = 0 To labels.Count - 1
                    Dim labelWidth = g.MeasureString(labels(i), Font).Width
                    g.DrawString(labels(i), Font, ink, CSng(plot.Left + (i + 0.5) * slot - labelWidth / 2), plot.Bottom + 2)
                Next
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                If area IsNot Nothing Then
                    axisPen.DashStyle = Pattern(area.AxisY.LineDashStyle)
                    g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                    If area.BorderDashStyle <> ChartDashStyle.NotSet Then
                        axisPen.DashStyle = Pattern(area.BorderDashStyle)
                        g.DrawRectangle(axisPen, plot)
                    End If
                    Dim titleX = If(area.AxisX.Title, "")
                    g.DrawString(titleX, Font, ink, plot.Left + (plot.Width - g.MeasureString(titleX, Font).Width) / 2, plot.Bottom + lineHeight + 2)
                    Dim titleY = If(area.AxisY.Title, "")
                    Dim state = g.Save()
                    g.TranslateTransform(2, plot.Top + (plot.Height + g.MeasureString(titleY, Font).Width) / 2)
                    g.RotateTransform(-90)
                    g.DrawString(titleY, Font, ink, 0, 0)
                    g.Restore(state)
                End If

                ' Columns first, side by side in each slot, then lines over them.
                Dim columns = Series.Where(Function(s) s.ChartType <> SeriesChartType.Line).ToList()
                Dim barWidth = CSng(slot * 0.6 / Math.Max(1, columns.Count))
                For c = 0 To columns.Count - 1
                    Using fill As New SolidBrush(SeriesColor(Series.IndexOf(columns(c))))
                        For Each p In columns(c).Points
                            Dim barLeft = x(p) - CSng(slot * 0.3) + c * barWidth
                            g.FillRectangle(fill, barLeft, y(p.YValue), barWidth, plot.Bottom - y(p.YValue))
                        Next
                    End Using
                Next
                For index = 0 To Series.Count - 1
                    If Series(index).ChartType <> SeriesChartType.Line Then Continue For
                    Using linePen As New Pen(SeriesColor(index), 2)
                        Dim previous As PointF? = Nothing
                        For Each p In Series(index).Points
                            Dim here As New PointF(x(p), y(p.YValue))
                            If previous.HasValue Then g.DrawLine(linePen, previous.Value, here)
                            g.DrawEllipse(linePen, here.X - 2, here.Y - 2, 4, 4)
                            previous = here
                        Next
                    End Using
                Next

                ' The legend: one line a series, under the axis title.
                For index = 0 To legendLines - 1
                    Dim lineTop = Height - (legendLines - index) * lineHeight - 4
                    Using swatch As New SolidBrush(SeriesColor(index))
                        g.FillRectangle(swatch, 8, lineTop + 3, 12, lineHeight - 6)
                    End Using
                    g.DrawString(If(Series(index).LegendText, Series(index).Name), Font, ink, 24, lineTop)
                Next
            End Using
        End Sub
    End Class
End Namespace
