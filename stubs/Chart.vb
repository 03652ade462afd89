' A plain stand-in for the framework's Chart control (System.Windows.Forms.DataVisualization),
' written because Mono's is an empty shell (Chart.BeginInit throws). This file holds the control:
' it paints its first chart area (X and Y axes, linear or logarithmic, grid, axis titles), the
' enabled series by chart type and the first legend, and saves the same picture with SaveImage.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Threading

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' The first colours of the real control's default palette (BrightPastel), for series
        ' whose Color is not set.
        Private Shared ReadOnly Palette As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221)}

        Private ReadOnly _series As SeriesCollection
        Private ReadOnly _chartAreas As ChartAreaCollection
        Private ReadOnly _legends As LegendCollection
        Private _repaintPending As Integer

        Public Sub New()
            _series = New SeriesCollection(Me)
            _chartAreas = New ChartAreaCollection(Me)
            _legends = New LegendCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Series() As SeriesCollection
            Get
                Return _series
            End Get
        End Property

        Public ReadOnly Property ChartAreas() As ChartAreaCollection
            Get
                Return _chartAreas
            End Get
        End Property

        Public ReadOnly Property Legends() As LegendCollection
            Get
                Return _legends
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>
        ''' Asks for a repaint from any thread. From a worker thread one BeginInvoke is queued at a
        ''' time, so adding many points does not flood the message queue.
        ''' </summary>
        Friend Sub RequestRepaint()
            If Not IsHandleCreated OrElse IsDisposed Then Return
            Try
                If Not InvokeRequired Then
                    Invalidate()
                ElseIf Interlocked.Exchange(_repaintPending, 1) = 0 Then
                    BeginInvoke(New MethodInvoker(AddressOf RepaintNow))
                End If
            Catch ex As Exception
                ' The handle went away meanwhile: there is nothing left to repaint.
                _repaintPending = 0
            End Try
        End Sub

        Private Sub RepaintNow()
            _repaintPending = 0
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Try
                PaintChart(e.Graphics, ClientRectangle)
            Catch ex As Exception
                ' A bad value must not stop the form from painting: show what went wrong.
                e.Graphics.DrawString("Chart: " & ex.Message, Font, Brushes.Red, 4, 4)
            End Try
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' Draws the chart into a bitmap of the control's size and saves it. libgdiplus cannot
        ''' record a metafile, so Emf is saved as PNG data under the given file name.
        ''' </summary>
        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ChartImageFormat)
            Dim imageFormat As ImageFormat
            Select Case format
                Case ChartImageFormat.Bmp : imageFormat = ImageFormat.Bmp
                Case ChartImageFormat.Gif : imageFormat = ImageFormat.Gif
                Case ChartImageFormat.Jpeg : imageFormat = ImageFormat.Jpeg
                Case ChartImageFormat.Tiff : imageFormat = ImageFormat.Tiff
                Case Else
                    ' Png, and Emf: libgdiplus records no metafile (a Metafile drawn to stays an
                    ' empty file), so an Emf request gets PNG data under the name asked for.
                    imageFormat = ImageFormat.Png
            End Select
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    PaintChart(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                bmp.Save(imageFileName, imageFormat)
            End Using
        End Sub

        ''' <summary>One axis as drawn: its range in axis units (log10 of the value when logarithmic).</summary>
        Private Class AxisScale
            Public IsLog As Boolean
            Public Min, Max, Interval As Double

            Public Function Units(ByVal v As Double) As Double
                Return If(IsLog, Math.Log10(v), v)
            End Function

            Public Function Fraction(ByVal v As Double) As Double
                Return (Units(v) - Min) / (Max - Min)
            End Function

            ''' <summary>The major tick positions, in axis units.</summary>
            Public Function Ticks() As List(Of Double)
                Dim list As New List(Of Double)
                Dim t As Double = Math.Ceiling(Min / Interval - 0.000000001) * Interval
                Do While t <= Max + Interval * 0.000000001 AndAlso list.Count < 200
                    list.Add(t)
                    t += Interval
                Loop
                Return list
            End Function

            Public Function Label(ByVal t As Double) As String
                If IsLog Then Return (10 ^ t).ToString("G6")
                If Math.Abs(t) < Interval * 0.000000001 Then t = 0
                Dim decimals As Integer = Math.Max(0, -CInt(Math.Floor(Math.Log10(Interval))))
                Return Math.Round(t, Math.Min(15, decimals)).ToString()
            End Function
        End Class

        Private Shared Function NiceInterval(ByVal raw As Double) As Double
            If Not raw > 0 OrElse Double.IsInfinity(raw) Then Return 1
            Dim magnitude As Double = 10 ^ Math.Floor(Math.Log10(raw))
            Dim f As Double = raw / magnitude
            Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * magnitude
        End Function

        ''' <summary>
        ''' The axis range: Minimum and Maximum where set (not NaN), else from the data, rounded
        ''' to the tick interval; a linear Y axis starts from zero, as in the real control.
        ''' </summary>
        Private Shared Function MakeScale(ByVal axis As Axis, ByVal hasData As Boolean, ByVal dataMin As Double,
                                          ByVal dataMax As Double, ByVal isY As Boolean, ByVal pixels As Double) As AxisScale
            Dim s As New AxisScale With {.IsLog = axis.IsLogarithmic}
            Dim userMin As Boolean = Not Double.IsNaN(axis.Minimum) AndAlso Not (s.IsLog AndAlso axis.Minimum <= 0)
            Dim userMax As Boolean = Not Double.IsNaN(axis.Maximum) AndAlso Not (s.IsLog AndAlso axis.Maximum <= 0)
            Dim lo As Double = If(hasData, s.Units(dataMin), 0)
            Dim hi As Double = If(hasData, s.Units(dataMax), 1)
            If s.IsLog Then
                lo = If(userMin, Math.Log10(axis.Minimum), Math.Floor(lo))
                hi = If(userMax, Math.Log10(axis.Maximum), Math.Ceiling(hi))
                If hi <= lo Then hi = lo + 1
                s.Interval = Math.Max(1, Math.Ceiling((hi - lo) / Math.Max(1, pixels / 40)))
            Else
                If isY Then
                    lo = Math.Min(lo, 0)
                    hi = Math.Max(hi, 0)
                End If
                If userMin Then lo = axis.Minimum
                If userMax Then hi = axis.Maximum
                If hi <= lo Then hi = lo + 1
                s.Interval = NiceInterval((hi - lo) / Math.Max(2, pixels / 50))
                If Not userMin Then lo = Math.Floor(lo / s.Interval) * s.Interval
                If Not userMax Then hi = Math.Ceiling(hi / s.Interval) * s.Interval
                If hi <= lo Then hi = lo + s.Interval
            End If
            s.Min = lo
            s.Max = hi
            Return s
        End Function

        ''' <summary>A series as painted: its points copied under the lock, its colour, and where X comes from.</summary>
        Private Class SeriesPicture
            Public Series As Series
            Public Points As DataPoint()
            Public Color As Color
            ''' <summary>All X values 0 (points added by AddY or with text X): drawn at 1, 2, 3 ...</summary>
            Public Indexed As Boolean

            Public Function X(ByVal j As Integer) As Double
                Return If(Indexed, j + 1, Points(j).XValue)
            End Function
        End Class

        Private Shared Function Usable(ByVal v As Double, ByVal scale As AxisScale) As Boolean
            Return Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v) AndAlso (Not scale.IsLog OrElse v > 0)
        End Function

        ''' <summary>Paints the whole chart into bounds; used by OnPaint and SaveImage.</summary>
        Private Sub PaintChart(ByVal g As Graphics, ByVal bounds As Rectangle)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            Dim areas As ChartArea() = _chartAreas.ToArray()
            If areas.Length = 0 OrElse bounds.Width < 20 OrElse bounds.Height < 20 Then Return
            Dim area As ChartArea = areas(0)
            Dim font As Font = Me.Font
            Dim lineH As Single = font.GetHeight(g)
            g.SmoothingMode = SmoothingMode.AntiAlias

            ' The data is copied under the lock; a worker thread may add points meanwhile.
            Dim pictures As New List(Of SeriesPicture)
            SyncLock ChartData.Lock
                Dim all As Series() = _series.ToArray()
                For i As Integer = 0 To all.Length - 1
                    If Not all(i).Enabled Then Continue For
                    Dim p As New SeriesPicture With {.Series = all(i), .Points = all(i).Points.ToArray(),
                        .Color = If(all(i).Color.IsEmpty, Palette(i Mod Palette.Length), all(i).Color)}
                    p.Indexed = Array.TrueForAll(p.Points, Function(d) d.XValue = 0)
                    pictures.Add(p)
                Next
            End SyncLock

            ' The legend takes a column at the right while the first legend is enabled.
            Dim legends As Legend() = _legends.ToArray()
            Dim legend As Legend = If(legends.Length > 0 AndAlso legends(0).Enabled AndAlso pictures.Count > 0, legends(0), Nothing)
            Dim legendWidth As Single = 0
            If legend IsNot Nothing Then
                legendWidth = g.MeasureString(legend.Title, font).Width
                For Each p As SeriesPicture In pictures
                    legendWidth = Math.Max(legendWidth, g.MeasureString(p.Series.Name, font).Width + 24)
                Next
                legendWidth = Math.Min(legendWidth + 10, bounds.Width / 3.0F)
            End If

            ' Data ranges, with the points a logarithmic axis cannot show left out.
            Dim xLog As New AxisScale With {.IsLog = area.AxisX.IsLogarithmic}
            Dim yLog As New AxisScale With {.IsLog = area.AxisY.IsLogarithmic}
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double = Double.MaxValue, yMax As Double = Double.MinValue
            Dim hasColumns As Boolean = False
            For Each p As SeriesPicture In pictures
                If p.Series.ChartType = SeriesChartType.Column Then hasColumns = True
                For j As Integer = 0 To p.Points.Length - 1
                    Dim x As Double = p.X(j), y As Double = p.Points(j).YValues(0)
                    If p.Points(j).IsEmpty OrElse Not Usable(x, xLog) OrElse Not Usable(y, yLog) Then Continue For
                    xMin = Math.Min(xMin, x) : xMax = Math.Max(xMax, x)
                    yMin = Math.Min(yMin, y) : yMax = Math.Max(yMax, y)
                Next
            Next
            Dim hasData As Boolean = xMin <= xMax
            If hasData AndAlso hasColumns AndAlso Not xLog.IsLog Then
                ' Room for the outer half of the first and last column.
                xMin -= 0.5
                xMax += 0.5
            End If

            ' Layout: Y title and labels at the left, X labels and title below, legend at the right.
            Dim showX As Boolean = area.AxisX.Enabled <> AxisEnabled.False
            Dim showY As Boolean = area.AxisY.Enabled <> AxisEnabled.False
            Dim top As Single = bounds.Top + lineH / 2 + 4
            Dim bottom As Single = bounds.Bottom - 6
            If showX Then bottom -= lineH + 4
            If showX AndAlso area.AxisX.Title <> "" Then bottom -= lineH + 4
            Dim yScale As AxisScale = MakeScale(area.AxisY, hasData, yMin, yMax, True, bottom - top)
            Dim yTicks As List(Of Double) = yScale.Ticks()
            Dim left As Single = bounds.Left + 6
            If showY AndAlso area.AxisY.Title <> "" Then left += lineH + 4
            If showY Then
                Dim labelWidth As Single = 0
                For Each t As Double In yTicks
                    labelWidth = Math.Max(labelWidth, g.MeasureString(yScale.Label(t), font).Width)
                Next
                left += labelWidth + 4
            End If
            Dim right As Single = bounds.Right - 10 - If(legendWidth > 0, legendWidth + 6, 0)
            If right - left < 10 OrElse bottom - top < 10 Then Return
            Dim xScale As AxisScale = MakeScale(area.AxisX, hasData, xMin, xMax, False, right - left)
            Dim plot As New RectangleF(left, top, right - left, bottom - top)

            Dim px As Func(Of Double, Single) = Function(v) CSng(Math.Max(-100000.0, Math.Min(100000.0, plot.Left + xScale.Fraction(v) * plot.Width)))
            Dim py As Func(Of Double, Single) = Function(v) CSng(Math.Max(-100000.0, Math.Min(100000.0, plot.Bottom - yScale.Fraction(v) * plot.Height)))
            Dim pxUnits As Func(Of Double, Single) = Function(t) CSng(plot.Left + (t - xScale.Min) / (xScale.Max - xScale.Min) * plot.Width)
            Dim pyUnits As Func(Of Double, Single) = Function(t) CSng(plot.Bottom - (t - yScale.Min) / (yScale.Max - yScale.Min) * plot.Height)

            ' Plot background and grid.
            If Not area.BackColor.IsEmpty Then
                Dim second As Color = If(area.BackSecondaryColor.IsEmpty, area.BackColor, area.BackSecondaryColor)
                Using brush As Brush = If(area.BackGradientStyle = GradientStyle.TopBottom OrElse area.BackGradientStyle = GradientStyle.LeftRight,
                        New LinearGradientBrush(plot, area.BackColor, second, If(area.BackGradientStyle = GradientStyle.TopBottom,
                            LinearGradientMode.Vertical, LinearGradientMode.Horizontal)),
                        CType(New SolidBrush(area.BackColor), Brush))
                    g.FillRectangle(brush, plot)
                End Using
            End If
            Dim xTicks As List(Of Double) = xScale.Ticks()
            DrawGrid(g, area.AxisX.MinorGrid, MinorTicks(xScale), pxUnits, True, plot)
            DrawGrid(g, area.AxisY.MinorGrid, MinorTicks(yScale), pyUnits, False, plot)
            DrawGrid(g, area.AxisX.MajorGrid, xTicks, pxUnits, True, plot)
            DrawGrid(g, area.AxisY.MajorGrid, yTicks, pyUnits, False, plot)

            ' Series, in their order, so later ones paint over earlier ones.
            Dim clip As Region = g.Clip
            g.SetClip(plot)
            Dim baseY As Single = If(yScale.IsLog, plot.Bottom, pyUnits(Math.Max(yScale.Min, Math.Min(yScale.Max, 0))))
            For Each p As SeriesPicture In pictures
                DrawSeries(g, p, px, py, baseY, font, xScale.IsLog, yScale.IsLog)
            Next
            g.Clip = clip

            ' Axes: lines, labels and titles.
            Using textBrush As New SolidBrush(ForeColor)
                Dim centred As New StringFormat With {.Alignment = StringAlignment.Center}
                If showX Then
                    g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                    ' Text X values (dates read from the file) label the axis by point index.
                    Dim reference As SeriesPicture = pictures.Find(Function(p) p.Indexed AndAlso p.Points.Length > 0 AndAlso p.Points(0).AxisLabel <> "")
                    For Each t As Double In xTicks
                        Dim text As String = xScale.Label(t)
                        If reference IsNot Nothing AndAlso Not xScale.IsLog Then
                            text = If(t = Math.Round(t) AndAlso t >= 1 AndAlso t <= reference.Points.Length, reference.Points(CInt(t) - 1).AxisLabel, "")
                        End If
                        g.DrawLine(Pens.Black, pxUnits(t), plot.Bottom, pxUnits(t), plot.Bottom + 3)
                        g.DrawString(text, font, textBrush, pxUnits(t), plot.Bottom + 3, centred)
                    Next
                    If area.AxisX.Title <> "" Then
                        Using titleBrush As New SolidBrush(area.AxisX.TitleForeColor)
                            g.DrawString(area.AxisX.Title, font, titleBrush, plot.Left + plot.Width / 2, plot.Bottom + lineH + 8, centred)
                        End Using
                    End If
                End If
                If showY Then
                    g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
                    Dim rightAligned As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                    For Each t As Double In yTicks
                        g.DrawLine(Pens.Black, plot.Left - 3, pyUnits(t), plot.Left, pyUnits(t))
                        g.DrawString(yScale.Label(t), font, textBrush, plot.Left - 3, pyUnits(t), rightAligned)
                    Next
                    If area.AxisY.Title <> "" Then
                        Dim state As GraphicsState = g.Save()
                        g.TranslateTransform(bounds.Left + 4, plot.Top + plot.Height / 2)
                        g.RotateTransform(-90)
                        Using titleBrush As New SolidBrush(area.AxisY.TitleForeColor)
                            g.DrawString(area.AxisY.Title, font, titleBrush, 0, 0, centred)
                        End Using
                        g.Restore(state)
                    End If
                End If
                If legend IsNot Nothing Then DrawLegend(g, legend, pictures, New RectangleF(bounds.Right - legendWidth - 6, top, legendWidth, bottom - top), font, textBrush)
            End Using
        End Sub

        ''' <summary>Minor grid positions: fifths of the interval, or 2 to 9 in each decade of a logarithmic axis.</summary>
        Private Shared Function MinorTicks(ByVal scale As AxisScale) As List(Of Double)
            Dim list As New List(Of Double)
            If scale.IsLog Then
                If scale.Interval > 1 Then Return list
                For d As Double = Math.Floor(scale.Min) To scale.Max
                    For m As Integer = 2 To 9
                        Dim t As Double = d + Math.Log10(m)
                        If t > scale.Min AndAlso t < scale.Max Then list.Add(t)
                    Next
                Next
            Else
                Dim t As Double = Math.Ceiling(scale.Min / (scale.Interval / 5)) * scale.Interval / 5
                Do While t < scale.Max AndAlso list.Count < 1000
                    list.Add(t)
                    t += scale.Interval / 5
                Loop
            End If
            Return list
        End Function

        Private Shared Sub DrawGrid(ByVal g As Graphics, ByVal grid As Grid, ByVal ticks As List(Of Double),
                                    ByVal toPixel As Func(Of Double, Single), ByVal vertical As Boolean, ByVal plot As RectangleF)
            If Not grid.Enabled Then Return
            Using pen As New Pen(grid.LineColor)
                If grid.LineDashStyle = ChartDashStyle.Dot Then pen.DashStyle = DashStyle.Dot
                If grid.LineDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                For Each t As Double In ticks
                    Dim v As Single = toPixel(t)
                    If vertical Then g.DrawLine(pen, v, plot.Top, v, plot.Bottom) Else g.DrawLine(pen, plot.Left, v, plot.Right, v)
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Draws one series by its chart type. Empty points and points a logarithmic axis cannot
        ''' show break lines and areas into runs.
        ''' </summary>
        Private Sub DrawSeries(ByVal g As Graphics, ByVal p As SeriesPicture, ByVal px As Func(Of Double, Single),
                               ByVal py As Func(Of Double, Single), ByVal baseY As Single, ByVal font As Font,
                               ByVal xLog As Boolean, ByVal yLog As Boolean)
            Dim s As Series = p.Series
            Dim runs As New List(Of List(Of PointF))
            Dim run As List(Of PointF) = Nothing
            Dim all As New List(Of PointF)
            Dim labels As New List(Of String)
            For j As Integer = 0 To p.Points.Length - 1
                Dim x As Double = p.X(j), y As Double = p.Points(j).YValues(0)
                If p.Points(j).IsEmpty OrElse Double.IsNaN(x) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(x) OrElse
                   Double.IsInfinity(y) OrElse (xLog AndAlso x <= 0) OrElse (yLog AndAlso y <= 0) Then
                    run = Nothing
                    Continue For
                End If
                If run Is Nothing Then
                    run = New List(Of PointF)
                    runs.Add(run)
                End If
                Dim pt As New PointF(px(x), py(y))
                run.Add(pt)
                all.Add(pt)
                labels.Add(p.Points(j).Label)
            Next

            Dim fill As Brush = If(s.BackHatchStyle = ChartHatchStyle.Percent50,
                                   CType(New HatchBrush(HatchStyle.Percent50, p.Color, Color.Transparent), Brush), New SolidBrush(p.Color))
            Dim border As Pen = If(s.BorderColor.IsEmpty OrElse s.BorderWidth <= 0, Nothing, New Pen(s.BorderColor, s.BorderWidth))
            Try
                Select Case s.ChartType
                    Case SeriesChartType.Line, SeriesChartType.Spline
                        Using pen As New Pen(p.Color, Math.Max(1, s.BorderWidth))
                            For Each r As List(Of PointF) In runs
                                If r.Count < 2 Then Continue For
                                If s.ChartType = SeriesChartType.Spline Then g.DrawCurve(pen, r.ToArray(), 0.5F) Else g.DrawLines(pen, r.ToArray())
                            Next
                        End Using
                    Case SeriesChartType.Area, SeriesChartType.SplineArea
                        For Each r As List(Of PointF) In runs
                            If r.Count < 2 Then Continue For
                            Using path As New GraphicsPath
                                path.AddLine(r(0).X, baseY, r(0).X, r(0).Y)
                                If s.ChartType = SeriesChartType.SplineArea Then path.AddCurve(r.ToArray(), 0.5F) Else path.AddLines(r.ToArray())
                                path.AddLine(r(r.Count - 1).X, r(r.Count - 1).Y, r(r.Count - 1).X, baseY)
                                path.CloseFigure()
                                g.FillPath(fill, path)
                            End Using
                            If border IsNot Nothing Then
                                If s.ChartType = SeriesChartType.SplineArea Then g.DrawCurve(border, r.ToArray(), 0.5F) Else g.DrawLines(border, r.ToArray())
                            End If
                        Next
                    Case SeriesChartType.Column
                        ' Columns are 0.8 of the narrowest gap between neighbouring points wide.
                        Dim xs As List(Of Single) = all.ConvertAll(Function(q) q.X)
                        xs.Sort()
                        Dim gap As Single = 30
                        For k As Integer = 1 To xs.Count - 1
                            If xs(k) - xs(k - 1) > 0.5 Then gap = Math.Min(gap, xs(k) - xs(k - 1))
                        Next
                        Dim w As Single = Math.Max(1, gap * 0.8F)
                        For Each q As PointF In all
                            Dim rect As New RectangleF(q.X - w / 2, Math.Min(q.Y, baseY), w, Math.Abs(baseY - q.Y))
                            g.FillRectangle(fill, rect)
                            If border IsNot Nothing Then g.DrawRectangle(border, rect.X, rect.Y, rect.Width, rect.Height)
                        Next
                End Select
            Finally
                fill.Dispose()
                If border IsNot Nothing Then border.Dispose()
            End Try

            ' Markers: where a marker style is set, and on point charts (circles by default).
            Dim marker As MarkerStyle = s.MarkerStyle
            If marker = MarkerStyle.None AndAlso s.ChartType = SeriesChartType.Point Then marker = MarkerStyle.Circle
            If marker <> MarkerStyle.None Then
                Dim size As Single = Math.Max(2, s.MarkerSize)
                Dim fillColor As Color = If(s.MarkerColor.IsEmpty, p.Color, s.MarkerColor)
                Using markerBrush As New SolidBrush(fillColor),
                      markerPen As New Pen(If(s.MarkerBorderColor.IsEmpty, fillColor, s.MarkerBorderColor), Math.Max(1, s.MarkerBorderWidth))
                    For Each q As PointF In all
                        Dim h As Single = size / 2
                        Select Case marker
                            Case MarkerStyle.Diamond
                                Dim shape As PointF() = {New PointF(q.X, q.Y - h), New PointF(q.X + h, q.Y), New PointF(q.X, q.Y + h), New PointF(q.X - h, q.Y)}
                                g.FillPolygon(markerBrush, shape)
                                g.DrawPolygon(markerPen, shape)
                            Case MarkerStyle.Square
                                g.FillRectangle(markerBrush, q.X - h, q.Y - h, size, size)
                                g.DrawRectangle(markerPen, q.X - h, q.Y - h, size, size)
                            Case Else
                                g.FillEllipse(markerBrush, q.X - h, q.Y - h, size, size)
                                g.DrawEllipse(markerPen, q.X - h, q.Y - h, size, size)
                        End Select
                    Next
                End Using
            End If

            ' Point labels, just above their points.
            Using textBrush As New SolidBrush(ForeColor)
                Dim centred As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Far}
                For k As Integer = 0 To all.Count - 1
                    If labels(k) <> "" Then g.DrawString(labels(k), font, textBrush, all(k).X, all(k).Y - 2, centred)
                Next
            End Using
        End Sub

        ''' <summary>The legend: title, then each enabled series with its colour, as many as fit.</summary>
        Private Shared Sub DrawLegend(ByVal g As Graphics, ByVal legend As Legend, ByVal pictures As List(Of SeriesPicture),
                                      ByVal space As RectangleF, ByVal font As Font, ByVal textBrush As Brush)
            Dim lineH As Single = font.GetHeight(g) + 2
            Dim rows As Integer = CInt(Math.Min(pictures.Count, Math.Floor((space.Height - 6 - If(legend.Title <> "", lineH + 3, 0)) / lineH)))
            If rows < 1 Then Return
            Dim height As Single = 6 + rows * lineH + If(legend.Title <> "", lineH + 3, 0)
            Dim box As New RectangleF(space.Left, space.Top + (space.Height - height) / 2, space.Width, height)
            If Not legend.BackColor.IsEmpty Then
                Using back As New SolidBrush(legend.BackColor)
                    g.FillRectangle(back, box)
                End Using
            End If
            If Not legend.BorderColor.IsEmpty Then
                Using pen As New Pen(legend.BorderColor)
                    g.DrawRectangle(pen, box.X, box.Y, box.Width, box.Height)
                End Using
            End If
            Dim y As Single = box.Top + 3
            If legend.Title <> "" Then
                Using titleBrush As New SolidBrush(legend.TitleForeColor)
                    g.DrawString(legend.Title, font, titleBrush, box.Left + 3, y)
                End Using
                y += lineH
                g.DrawLine(Pens.Gray, box.Left + 2, y, box.Right - 2, y)
                y += 3
            End If
            For k As Integer = 0 To rows - 1
                Dim p As SeriesPicture = pictures(k)
                Dim mid As Single = y + lineH / 2
                Select Case p.Series.ChartType
                    Case SeriesChartType.Line, SeriesChartType.Spline
                        Using pen As New Pen(p.Color, Math.Max(2, p.Series.BorderWidth))
                            g.DrawLine(pen, box.Left + 4, mid, box.Left + 20, mid)
                        End Using
                    Case SeriesChartType.Point
                        Using brush As New SolidBrush(p.Color)
                            g.FillEllipse(brush, box.Left + 9, mid - 3, 6, 6)
                        End Using
                    Case Else
                        Using brush As New SolidBrush(p.Color)
                            g.FillRectangle(brush, box.Left + 5, mid - 4, 14, 8)
                        End Using
                End Select
                Dim name As String = p.Series.Name
                If k = rows - 1 AndAlso rows < pictures.Count Then name = "..."
                g.DrawString(name, font, textBrush, New RectangleF(box.Left + 22, y, box.Width - 24, lineH), New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap})
                y += lineH
            Next
        End Sub

    End Class

End Namespace
