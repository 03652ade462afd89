' A plain stand-in for the framework's Chart control (System.Windows.Forms.DataVisualization),
' written because Mono's is an empty shell (Chart.BeginInit throws). This file holds the control:
' it paints its first chart area (X and Y axes, linear or logarithmic, grid, axis titles), the
' enabled series by chart type and the first legend, and saves the same picture with SaveImage.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Linq
Imports System.Threading

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' The first colours of the real control's default palette, for series without a Color.
        Private Shared ReadOnly Palette As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221)}

        Private _repaintPending As Integer

        Public Sub New()
            Series = New SeriesCollection(Me)
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me, "ChartArea")
            Legends = New ChartNamedElementCollection(Of Legend)(Me, "Legend")
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)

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
                    BeginInvoke(New MethodInvoker(Sub()
                                                      _repaintPending = 0
                                                      Invalidate()
                                                  End Sub))
                End If
            Catch ex As Exception
                ' The handle went away meanwhile: there is nothing left to repaint.
                _repaintPending = 0
            End Try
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

        ''' <summary>Draws the chart into a bitmap of the control's size and saves it.</summary>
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

        ''' <summary>
        ''' One axis as drawn. Min, Max and Interval are in axis units (log10 of the value on a
        ''' logarithmic axis); Start and Length place it in pixels (Length is negative for Y).
        ''' </summary>
        Private Class AxisScale
            Public IsLog As Boolean
            Public Min, Max, Interval As Double
            Public Start, Length As Single

            ''' <summary>
            ''' The range: Minimum and Maximum where set (not NaN), else from the data, rounded to
            ''' the tick interval; a linear Y axis starts from zero, as in the real control.
            ''' </summary>
            Public Sub New(ByVal axis As Axis, ByVal dataMin As Double, ByVal dataMax As Double, ByVal isY As Boolean, ByVal pixels As Double)
                IsLog = axis.IsLogarithmic
                Dim userMin As Boolean = Not Double.IsNaN(axis.Minimum) AndAlso Not (IsLog AndAlso axis.Minimum <= 0)
                Dim userMax As Boolean = Not Double.IsNaN(axis.Maximum) AndAlso Not (IsLog AndAlso axis.Maximum <= 0)
                Dim lo As Double = If(dataMin <= dataMax, Units(dataMin), 0)
                Dim hi As Double = If(dataMin <= dataMax, Units(dataMax), 1)
                If IsLog Then
                    lo = If(userMin, Math.Log10(axis.Minimum), Math.Floor(lo))
                    hi = If(userMax, Math.Log10(axis.Maximum), Math.Ceiling(hi))
                    If hi <= lo Then hi = lo + 1
                    Interval = Math.Max(1, Math.Ceiling((hi - lo) / Math.Max(1, pixels / 40)))
                Else
                    If isY Then
                        lo = Math.Min(lo, 0)
                        hi = Math.Max(hi, 0)
                    End If
                    If userMin Then lo = axis.Minimum
                    If userMax Then hi = axis.Maximum
                    If hi <= lo Then hi = lo + 1
                    Dim raw As Double = (hi - lo) / Math.Max(2, pixels / 50)
                    Dim magnitude As Double = 10 ^ Math.Floor(Math.Log10(raw))
                    Interval = magnitude * If(raw / magnitude <= 1, 1, If(raw / magnitude <= 2, 2, If(raw / magnitude <= 5, 5, 10)))
                    If Not userMin Then lo = Math.Floor(lo / Interval) * Interval
                    If Not userMax Then hi = Math.Ceiling(hi / Interval) * Interval
                    If hi <= lo Then hi = lo + Interval
                End If
                Min = lo
                Max = hi
            End Sub

            Public Function Units(ByVal v As Double) As Double
                Return If(IsLog, Math.Log10(v), v)
            End Function

            ''' <summary>False for NaN, infinity, and values a logarithmic axis cannot show.</summary>
            Public Function Usable(ByVal v As Double) As Boolean
                ' Zero or negative values on a logarithmic axis are left out here, so the chart
                ' still paints. The real control raises an error for them instead.
                Return Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v) AndAlso (Not IsLog OrElse v > 0)
            End Function

            Public Function PixelOfUnits(ByVal t As Double) As Single
                Return CSng(Math.Max(-100000.0, Math.Min(100000.0, Start + (t - Min) / (Max - Min) * Length)))
            End Function

            Public Function Pixel(ByVal v As Double) As Single
                Return PixelOfUnits(Units(v))
            End Function

            Public Function Ticks() As List(Of Double)
                Dim list As New List(Of Double)
                Dim t As Double = Math.Ceiling(Min / Interval - 0.000000001) * Interval
                Do While t <= Max + Interval * 0.000000001 AndAlso list.Count < 200
                    list.Add(t)
                    t += Interval
                Loop
                Return list
            End Function

            ''' <summary>Minor grid positions: fifths of the interval, or 2 to 9 in each decade when logarithmic.</summary>
            Public Function MinorTicks() As List(Of Double)
                Dim list As New List(Of Double)
                If IsLog AndAlso Interval = 1 Then
                    For d As Double = Math.Floor(Min) To Max
                        For m As Integer = 2 To 9
                            If d + Math.Log10(m) > Min AndAlso d + Math.Log10(m) < Max Then list.Add(d + Math.Log10(m))
                        Next
                    Next
                ElseIf Not IsLog Then
                    Dim t As Double = Math.Ceiling(Min / Interval * 5) * Interval / 5
                    Do While t <= Max AndAlso list.Count < 1000
                        list.Add(t)
                        t += Interval / 5
                    Loop
                End If
                Return list
            End Function

            Public Function Label(ByVal t As Double) As String
                If IsLog Then Return (10 ^ t).ToString("G6")
                If Math.Abs(t) < Interval * 0.000000001 Then t = 0
                Return Math.Round(t, Math.Min(15, Math.Max(0, -CInt(Math.Floor(Math.Log10(Interval)))))).ToString()
            End Function
        End Class

        ''' <summary>A series as painted: its points copied under the lock, and its colour.</summary>
        Private Class SeriesPicture
            Public Series As Series
            Public Points As DataPoint()
            Public Color As Color
            ''' <summary>All X values 0 (points added by AddY or with a text X): drawn at 1, 2, 3 ...</summary>
            Public Indexed As Boolean

            Public Function X(ByVal j As Integer) As Double
                Return If(Indexed, j + 1, Points(j).XValue)
            End Function

            Public Function Shown(ByVal j As Integer, ByVal xs As AxisScale, ByVal ys As AxisScale) As Boolean
                Return Not Points(j).IsEmpty AndAlso xs.Usable(X(j)) AndAlso ys.Usable(Points(j).YValues(0))
            End Function
        End Class

        ''' <summary>Paints the whole chart into bounds; used by OnPaint and SaveImage.</summary>
        Private Sub PaintChart(ByVal g As Graphics, ByVal bounds As Rectangle)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            Dim areas As ChartArea() = ChartAreas.ToArray()
            If areas.Length = 0 OrElse bounds.Width < 40 OrElse bounds.Height < 40 Then Return
            ' Only the first chart area is painted, filling the whole control, and its secondary
            ' axes are not drawn; the real control lays out and paints every chart area it holds.
            Dim area As ChartArea = areas(0)
            Dim lineH As Single = Font.GetHeight(g)
            g.SmoothingMode = SmoothingMode.AntiAlias

            ' The data is copied under the lock; a worker thread may be adding points.
            Dim pictures As New List(Of SeriesPicture)
            SyncLock ChartData.Lock
                Dim all As Series() = Series.ToArray()
                For i As Integer = 0 To all.Length - 1
                    If Not all(i).Enabled Then Continue For
                    Dim p As New SeriesPicture With {.Series = all(i), .Points = all(i).Points.ToArray(),
                        .Color = If(all(i).Color.IsEmpty, Palette(i Mod Palette.Length), all(i).Color)}
                    p.Indexed = Array.TrueForAll(p.Points, Function(d) d.XValue = 0)
                    pictures.Add(p)
                Next
            End SyncLock

            ' The first legend, while enabled, takes a column at the right.
            Dim legendList As Legend() = Legends.ToArray()
            ' Only the first legend is drawn, and always in a column at the right; the real
            ' control draws every enabled legend at its own docking position.
            Dim legend As Legend = If(legendList.Length > 0 AndAlso legendList(0).Enabled AndAlso pictures.Count > 0, legendList(0), Nothing)
            Dim legendWidth As Single = 0
            If legend IsNot Nothing Then
                legendWidth = g.MeasureString(legend.Title, Font).Width
                For Each p As SeriesPicture In pictures
                    legendWidth = Math.Max(legendWidth, g.MeasureString(p.Series.Name, Font).Width + 24)
                Next
                legendWidth = Math.Min(legendWidth + 10, bounds.Width / 3.0F)
            End If

            ' The data ranges, without the points that the axes cannot show.
            Dim xProbe As New AxisScale(area.AxisX, 1, 1, False, 100), yProbe As New AxisScale(area.AxisY, 1, 1, True, 100)
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double = Double.MaxValue, yMax As Double = Double.MinValue
            For Each p As SeriesPicture In pictures
                For j As Integer = 0 To p.Points.Length - 1
                    If Not p.Shown(j, xProbe, yProbe) Then Continue For
                    ' Room for the outer half of the first and last column.
                    Dim half As Double = If(p.Series.ChartType = SeriesChartType.Column AndAlso Not xProbe.IsLog, 0.5, 0)
                    xMin = Math.Min(xMin, p.X(j) - half)
                    xMax = Math.Max(xMax, p.X(j) + half)
                    yMin = Math.Min(yMin, p.Points(j).YValues(0))
                    yMax = Math.Max(yMax, p.Points(j).YValues(0))
                Next
            Next

            ' Layout: Y title and labels at the left, X labels and title below, legend at the right.
            Dim showX As Boolean = area.AxisX.Enabled <> AxisEnabled.False
            Dim showY As Boolean = area.AxisY.Enabled <> AxisEnabled.False
            Dim plot As New RectangleF(bounds.Left + 6, bounds.Top + lineH / 2 + 4, 0, 0)
            plot.Height = bounds.Bottom - 6 - plot.Top - If(showX, lineH + 4, 0) - If(showX AndAlso area.AxisX.Title <> "", lineH + 4, 0)
            Dim ys As New AxisScale(area.AxisY, yMin, yMax, True, plot.Height) With {.Start = plot.Bottom, .Length = -plot.Height}
            If showY AndAlso area.AxisY.Title <> "" Then plot.X += lineH + 4
            If showY Then plot.X += ys.Ticks().Select(Function(t) g.MeasureString(ys.Label(t), Font).Width).DefaultIfEmpty(0).Max() + 4
            plot.Width = bounds.Right - 10 - If(legendWidth > 0, legendWidth + 6, 0) - plot.Left
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim xs As New AxisScale(area.AxisX, xMin, xMax, False, plot.Width) With {.Start = plot.Left, .Length = plot.Width}

            ' Plot background and grid.
            If Not area.BackColor.IsEmpty Then
                ' Only the TopBottom gradient is drawn. Any other gradient style gives a plain
                ' fill in BackColor here, while the real control draws each style as named.
                Dim second As Color = If(area.BackSecondaryColor.IsEmpty OrElse area.BackGradientStyle <> GradientStyle.TopBottom, area.BackColor, area.BackSecondaryColor)
                Using brush As New LinearGradientBrush(New RectangleF(plot.X, plot.Y - 1, plot.Width, plot.Height + 2), area.BackColor, second, LinearGradientMode.Vertical)
                    g.FillRectangle(brush, plot)
                End Using
            End If
            DrawGrid(g, area.AxisX.MinorGrid, xs, xs.MinorTicks(), plot, True)
            DrawGrid(g, area.AxisY.MinorGrid, ys, ys.MinorTicks(), plot, False)
            DrawGrid(g, area.AxisX.MajorGrid, xs, xs.Ticks(), plot, True)
            DrawGrid(g, area.AxisY.MajorGrid, ys, ys.Ticks(), plot, False)

            ' The series in their order, so that later ones paint over earlier ones.
            Dim clip As Region = g.Clip
            g.SetClip(plot)
            Dim baseY As Single = If(ys.IsLog, plot.Bottom, ys.PixelOfUnits(Math.Max(ys.Min, Math.Min(ys.Max, 0))))
            For Each p As SeriesPicture In pictures
                DrawSeries(g, p, xs, ys, baseY)
            Next
            g.Clip = clip

            ' Axes: lines, labels and titles.
            Using textBrush As New SolidBrush(ForeColor)
                Dim centred As New StringFormat With {.Alignment = StringAlignment.Center}
                If showX Then
                    g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                    ' Text X values (dates read from the file) label the axis by point index.
                    Dim labelled As SeriesPicture = pictures.Find(Function(p) p.Indexed AndAlso p.Points.Length > 0 AndAlso p.Points(0).AxisLabel <> "")
                    For Each t As Double In xs.Ticks()
                        Dim text As String = xs.Label(t)
                        If labelled IsNot Nothing AndAlso Not xs.IsLog Then
                            text = If(t = Math.Round(t) AndAlso t >= 1 AndAlso t <= labelled.Points.Length, labelled.Points(CInt(t) - 1).AxisLabel, "")
                        End If
                        g.DrawLine(Pens.Black, xs.PixelOfUnits(t), plot.Bottom, xs.PixelOfUnits(t), plot.Bottom + 3)
                        g.DrawString(text, Font, textBrush, xs.PixelOfUnits(t), plot.Bottom + 3, centred)
                    Next
                    Using titleBrush As New SolidBrush(area.AxisX.TitleForeColor)
                        g.DrawString(area.AxisX.Title, Font, titleBrush, plot.Left + plot.Width / 2, plot.Bottom + lineH + 8, centred)
                    End Using
                End If
                If showY Then
                    g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
                    Dim rightAligned As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                    For Each t As Double In ys.Ticks()
                        g.DrawLine(Pens.Black, plot.Left - 3, ys.PixelOfUnits(t), plot.Left, ys.PixelOfUnits(t))
                        g.DrawString(ys.Label(t), Font, textBrush, plot.Left - 3, ys.PixelOfUnits(t), rightAligned)
                    Next
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(bounds.Left + 4, plot.Top + plot.Height / 2)
                    g.RotateTransform(-90)
                    Using titleBrush As New SolidBrush(area.AxisY.TitleForeColor)
                        g.DrawString(area.AxisY.Title, Font, titleBrush, 0, 0, centred)
                    End Using
                    g.Restore(state)
                End If
                If legend IsNot Nothing Then DrawLegend(g, legend, pictures, New RectangleF(bounds.Right - legendWidth - 6, plot.Top, legendWidth, plot.Height), textBrush)
            End Using
        End Sub

        Private Shared Sub DrawGrid(ByVal g As Graphics, ByVal grid As Grid, ByVal scale As AxisScale, ByVal ticks As List(Of Double),
                                    ByVal plot As RectangleF, ByVal vertical As Boolean)
            If Not grid.Enabled Then Return
            Using pen As New Pen(grid.LineColor)
                ' Only the Dot dash style is used. Dash, DashDot and the other styles are drawn as
                ' solid lines here, unlike the real control, which draws each of them.
                If grid.LineDashStyle = ChartDashStyle.Dot Then pen.DashStyle = DashStyle.Dot
                For Each t As Double In ticks
                    Dim v As Single = scale.PixelOfUnits(t)
                    If vertical Then g.DrawLine(pen, v, plot.Top, v, plot.Bottom) Else g.DrawLine(pen, plot.Left, v, plot.Right, v)
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Draws one series by its chart type, then its markers and point labels. Points that are
        ''' not shown (empty, or not on a logarithmic axis) break lines and areas into runs.
        ''' </summary>
        Private Sub DrawSeries(ByVal g As Graphics, ByVal p As SeriesPicture, ByVal xs As AxisScale, ByVal ys As AxisScale, ByVal baseY As Single)
            Dim s As Series = p.Series
            Dim runs As New List(Of PointF())
            Dim run As New List(Of PointF)
            Dim all As New List(Of PointF)
            Dim labels As New List(Of String)
            For j As Integer = 0 To p.Points.Length
                If j < p.Points.Length AndAlso p.Shown(j, xs, ys) Then
                    run.Add(New PointF(xs.Pixel(p.X(j)), ys.Pixel(p.Points(j).YValues(0))))
                    all.Add(run(run.Count - 1))
                    labels.Add(p.Points(j).Label)
                ElseIf run.Count > 0 Then
                    runs.Add(run.ToArray())
                    run.Clear()
                End If
            Next

            ' Only the Percent50 hatch is drawn. Any other hatch style gives a solid fill here,
            ' while the real control draws that hatch.
            Dim fill As Brush = If(s.BackHatchStyle = ChartHatchStyle.Percent50,
                                   CType(New HatchBrush(HatchStyle.Percent50, p.Color, Color.Transparent), Brush), New SolidBrush(p.Color))
            Dim border As Pen = If(s.BorderColor.IsEmpty OrElse s.BorderWidth <= 0, Nothing, New Pen(s.BorderColor, s.BorderWidth))
            Dim spline As Boolean = s.ChartType = SeriesChartType.Spline OrElse s.ChartType = SeriesChartType.SplineArea
            Try
                ' Only line, spline, area, spline area and column types draw a shape here, and
                ' point types draw markers below. Any other type, such as Bar, StepLine, FastLine
                ' or Pie, shows only its markers and labels, whereas the real control draws each
                ' of these types.
                Select Case s.ChartType
                    Case SeriesChartType.Line, SeriesChartType.Spline
                        Using pen As New Pen(p.Color, Math.Max(1, s.BorderWidth))
                            For Each r As PointF() In runs
                                If r.Length < 2 Then Continue For
                                If spline Then g.DrawCurve(pen, r, 0.5F) Else g.DrawLines(pen, r)
                            Next
                        End Using
                    Case SeriesChartType.Area, SeriesChartType.SplineArea
                        For Each r As PointF() In runs
                            If r.Length < 2 Then Continue For
                            Using path As New GraphicsPath
                                path.AddLine(r(0).X, baseY, r(0).X, r(0).Y)
                                If spline Then path.AddCurve(r, 0.5F) Else path.AddLines(r)
                                path.AddLine(r(r.Length - 1).X, r(r.Length - 1).Y, r(r.Length - 1).X, baseY)
                                g.FillPath(fill, path)
                            End Using
                            If border IsNot Nothing AndAlso spline Then g.DrawCurve(border, r, 0.5F)
                            If border IsNot Nothing AndAlso Not spline Then g.DrawLines(border, r)
                        Next
                    Case SeriesChartType.Column
                        ' Columns are 0.8 of the narrowest gap between neighbouring points wide.
                        Dim xsSorted As List(Of Single) = all.ConvertAll(Function(q) q.X)
                        xsSorted.Sort()
                        Dim gap As Single = 30
                        For k As Integer = 1 To xsSorted.Count - 1
                            If xsSorted(k) - xsSorted(k - 1) > 0.5 Then gap = Math.Min(gap, xsSorted(k) - xsSorted(k - 1))
                        Next
                        For Each q As PointF In all
                            Dim rect As New RectangleF(q.X - gap * 0.4F, Math.Min(q.Y, baseY), gap * 0.8F, Math.Abs(baseY - q.Y))
                            g.FillRectangle(fill, rect)
                            If border IsNot Nothing Then g.DrawRectangle(border, rect.X, rect.Y, rect.Width, rect.Height)
                        Next
                End Select
            Finally
                fill.Dispose()
                If border IsNot Nothing Then border.Dispose()
            End Try

            ' Markers where a marker style is set, and on point charts (circles unless set).
            Dim marker As MarkerStyle = s.MarkerStyle
            If marker = MarkerStyle.None AndAlso s.ChartType = SeriesChartType.Point Then marker = MarkerStyle.Circle
            If marker <> MarkerStyle.None Then
                Dim h As Single = Math.Max(2, s.MarkerSize) / 2.0F
                Dim fillColor As Color = If(s.MarkerColor.IsEmpty, p.Color, s.MarkerColor)
                Using markerBrush As New SolidBrush(fillColor),
                      markerPen As New Pen(If(s.MarkerBorderColor.IsEmpty, fillColor, s.MarkerBorderColor), Math.Max(1, s.MarkerBorderWidth))
                    For Each q As PointF In all
                        ' Diamond is the only marker shape drawn as itself. Square, Triangle,
                        ' Cross, Star and the other styles are drawn as circles here, unlike the
                        ' real control.
                        If marker = MarkerStyle.Diamond Then
                            Dim shape As PointF() = {New PointF(q.X, q.Y - h), New PointF(q.X + h, q.Y), New PointF(q.X, q.Y + h), New PointF(q.X - h, q.Y)}
                            g.FillPolygon(markerBrush, shape)
                            g.DrawPolygon(markerPen, shape)
                        Else
                            g.FillEllipse(markerBrush, q.X - h, q.Y - h, 2 * h, 2 * h)
                            g.DrawEllipse(markerPen, q.X - h, q.Y - h, 2 * h, 2 * h)
                        End If
                    Next
                End Using
            End If

            ' Point labels, just above their points.
            Using textBrush As New SolidBrush(ForeColor)
                Dim above As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Far}
                For k As Integer = 0 To all.Count - 1
                    If labels(k) <> "" Then g.DrawString(labels(k), Font, textBrush, all(k).X, all(k).Y - 2, above)
                Next
            End Using
        End Sub

        ''' <summary>The legend: its title, then each enabled series with its colour, as many as fit.</summary>
        Private Sub DrawLegend(ByVal g As Graphics, ByVal legend As Legend, ByVal pictures As List(Of SeriesPicture),
                               ByVal space As RectangleF, ByVal textBrush As Brush)
            Dim lineH As Single = Font.GetHeight(g) + 2
            Dim titleH As Single = If(legend.Title <> "", lineH + 3, 0)
            Dim rows As Integer = CInt(Math.Min(pictures.Count, Math.Floor((space.Height - 6 - titleH) / lineH)))
            If rows < 1 Then Return
            Dim box As New RectangleF(space.Left, space.Top + (space.Height - 6 - titleH - rows * lineH) / 2, space.Width, 6 + titleH + rows * lineH)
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
            If titleH > 0 Then
                Using titleBrush As New SolidBrush(legend.TitleForeColor)
                    g.DrawString(legend.Title, Font, titleBrush, box.Left + 3, y)
                End Using
                g.DrawLine(Pens.Gray, box.Left + 2, y + lineH, box.Right - 2, y + lineH)
                y += titleH
            End If
            Dim noWrap As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            For k As Integer = 0 To rows - 1
                Dim p As SeriesPicture = pictures(k)
                Dim middle As Single = y + lineH / 2
                Using pen As New Pen(p.Color, Math.Max(2, p.Series.BorderWidth)), brush As New SolidBrush(p.Color)
                    Select Case p.Series.ChartType
                        Case SeriesChartType.Line, SeriesChartType.Spline : g.DrawLine(pen, box.Left + 4, middle, box.Left + 20, middle)
                        Case SeriesChartType.Point : g.FillEllipse(brush, box.Left + 9, middle - 3, 6, 6)
                        Case Else : g.FillRectangle(brush, box.Left + 5, middle - 4, 14, 8)
                    End Select
                End Using
                ' When the series do not all fit, the last row shows "..." and the rest are
                ' dropped. The real control lays out its legend items its own way.
                Dim name As String = If(k = rows - 1 AndAlso rows < pictures.Count, "...", p.Series.Name)
                g.DrawString(name, Font, textBrush, New RectangleF(box.Left + 22, y, box.Width - 24, lineH), noWrap)
                y += lineH
            Next
        End Sub

    End Class

End Namespace
