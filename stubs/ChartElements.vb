' A plain stand-in for the framework's Chart control (System.Windows.Forms.DataVisualization),
' written because Mono's is an empty shell (Chart.BeginInit throws). This file holds the chart's
' elements: series and their points, the chart area with its axes, the legend, their collections
' and the enumerations the program names. Only the members RC 4.0 calls are here; the styling
' properties that only the designer files set simply keep their value.

Imports System.Collections.ObjectModel
Imports System.Globalization

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Spline = 4
        Column = 10
        Area = 13
        SplineArea = 14
    End Enum

    Public Enum MarkerStyle
        None = 0
        Circle = 2
        Diamond = 3
    End Enum

    Public Enum ChartHatchStyle
        None = 0
        Percent50 = 35
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dot = 4
        Solid = 5
    End Enum

    Public Enum GradientStyle
        None = 0
        TopBottom = 2
        VerticalCenter = 7
    End Enum

    Public Enum LegendSeparatorStyle
        None = 0
        ThickLine = 2
        ThickGradientLine = 7
    End Enum

    Public Enum AxisEnabled
        Auto = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
        Png = 1
        Bmp = 2
        Tiff = 3
        Gif = 4
        Emf = 5
    End Enum

    ''' <summary>
    ''' All chart data is changed and copied under this one lock, because a BackgroundWorker
    ''' changes points while the chart paints on the UI thread.
    ''' </summary>
    Friend Module ChartData
        Friend ReadOnly Lock As New Object
    End Module

    ''' <summary>A collection that changes under the chart data lock and asks for a repaint.</summary>
    Public MustInherit Class ChartCollection(Of T)
        Inherits Collection(Of T)

        Protected MustOverride Sub Attach(ByVal item As T, ByVal attached As Boolean)
        Protected MustOverride Sub Changed()

        Friend Function ToArray() As T()
            SyncLock ChartData.Lock
                Dim copy(Count - 1) As T
                CopyTo(copy, 0)
                Return copy
            End SyncLock
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            SyncLock ChartData.Lock
                Attach(item, True)
                MyBase.InsertItem(index, item)
            End SyncLock
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            SyncLock ChartData.Lock
                Attach(Me(index), False)
                MyBase.RemoveItem(index)
            End SyncLock
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            SyncLock ChartData.Lock
                For Each item As T In Items
                    Attach(item, False)
                Next
                MyBase.ClearItems()
            End SyncLock
            Changed()
        End Sub
    End Class

    ''' <summary>A series, chart area or legend: it has a name and, once added, its chart.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Owner As Chart

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.RequestRepaint()
        End Sub
    End Class

    ''' <summary>
    ''' The series, chart areas or legends of a chart, by index and by name. As in the real
    ''' control, names are unique (an unnamed element gets one), and a missing index or name throws.
    ''' </summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits ChartCollection(Of T)

        Private ReadOnly _chart As Chart
        Private ReadOnly _prefix As String

        Friend Sub New(ByVal chart As Chart, ByVal prefix As String)
            _chart = chart
            _prefix = prefix
        End Sub

        Public Overloads Default ReadOnly Property Item(ByVal name As String) As T
            Get
                Dim element As T = FindByName(name)
                If element Is Nothing Then Throw New ArgumentException("A chart element with the name '" & name & "' could not be found.")
                Return element
            End Get
        End Property

        Public Function FindByName(ByVal name As String) As T
            For Each element As T In ToArray()
                If element.Name = name Then Return element
            Next
            Return Nothing
        End Function

        Protected Overrides Sub Attach(ByVal item As T, ByVal attached As Boolean)
            If Not attached Then
                item.Owner = Nothing
                Return
            End If
            If item.Name = "" Then
                Dim n As Integer = Count + 1
                Do While FindByName(_prefix & n) IsNot Nothing
                    n += 1
                Loop
                item.Name = _prefix & n
            ElseIf FindByName(item.Name) IsNot Nothing Then
                Throw New ArgumentException("A chart element with the name '" & item.Name & "' already exists.")
            End If
            item.Owner = _chart
        End Sub

        Protected Overrides Sub Changed()
            _chart.RequestRepaint()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Friend Sub New(ByVal chart As Chart)
            MyBase.New(chart, "Series")
        End Sub

        ''' <summary>Adds a new series with the given name and returns it.</summary>
        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Private _chartType As SeriesChartType = SeriesChartType.Column
        Private _color As Color = Color.Empty
        Private _borderWidth As Integer = 1
        Private _enabled As Boolean = True

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Sub New(ByVal name As String)
            Me.New()
            Me.Name = name
        End Sub

        Public ReadOnly Property Points As DataPointCollection

        Public Property ChartType() As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(ByVal value As SeriesChartType)
                _chartType = value
                Changed()
            End Set
        End Property

        ''' <summary>Color.Empty (the default) takes a colour from the chart's palette.</summary>
        Public Property Color() As Color
            Get
                Return _color
            End Get
            Set(ByVal value As Color)
                _color = value
                Changed()
            End Set
        End Property

        Public Property BorderWidth() As Integer
            Get
                Return _borderWidth
            End Get
            Set(ByVal value As Integer)
                _borderWidth = value
                Changed()
            End Set
        End Property

        ''' <summary>A series that is not enabled is neither drawn nor listed in the legend.</summary>
        Public Property Enabled() As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        ' Used when painting; the program sets them before it adds points.
        Public Property BorderColor As Color = Color.Empty
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1

        ' Kept only: the first chart area and the first legend are drawn, and there are no tooltips.
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ToolTip As String = ""
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property Label As String = ""
        ''' <summary>The text shown on the X axis for a point added with a text X value.</summary>
        Public Property AxisLabel As String = ""
        ''' <summary>An empty point (its Y value was Nothing, DBNull or not a number) leaves a gap.</summary>
        Public Property IsEmpty As Boolean
    End Class

    Public Class DataPointCollection
        Inherits ChartCollection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(ByVal series As Series)
            _series = series
        End Sub

        ''' <summary>
        ''' As in the real control, an X value of Nothing or DBNull throws (the point is not
        ''' added), a text X value becomes the point's AxisLabel (the series is then drawn by point
        ''' index), and a Y value of Nothing or DBNull makes an empty point. Text Y values are read
        ''' as numbers; text that is not a number makes an empty point too.
        ''' </summary>
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue As Object()) As Integer
            If xValue Is Nothing Then Throw New ArgumentNullException("xValue")
            If IsDBNull(xValue) Then Throw New ArgumentException("Series data points do not support values of type System.DBNull.")
            Dim p As New DataPoint
            If TypeOf xValue Is String Then
                p.AxisLabel = CStr(xValue)
            ElseIf TypeOf xValue Is Date Then
                p.XValue = CDate(xValue).ToOADate()
            Else
                p.XValue = Convert.ToDouble(xValue, CultureInfo.CurrentCulture)
            End If
            ReDim p.YValues(Math.Max(0, yValue.Length - 1))
            p.IsEmpty = yValue.Length = 0
            For i As Integer = 0 To yValue.Length - 1
                Dim v As Object = yValue(i)
                If v Is Nothing OrElse IsDBNull(v) Then
                    p.IsEmpty = True
                ElseIf TypeOf v Is String Then
                    If Not Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, p.YValues(i)) AndAlso
                       Not Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.CurrentCulture, p.YValues(i)) Then p.IsEmpty = True
                ElseIf TypeOf v Is Date Then
                    p.YValues(i) = CDate(v).ToOADate()
                Else
                    p.YValues(i) = Convert.ToDouble(v, CultureInfo.CurrentCulture)
                End If
            Next
            Add(p)
            Return Count - 1
        End Function

        ''' <summary>Adds a point with X = 0; a series whose X values are all 0 is drawn by point index.</summary>
        Public Function AddY(ByVal yValue As Double) As Integer
            Add(New DataPoint With {.YValues = {yValue}})
            Return Count - 1
        End Function

        Protected Overrides Sub Attach(ByVal item As DataPoint, ByVal attached As Boolean)
        End Sub

        Protected Overrides Sub Changed()
            _series.Changed()
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New()
            AxisX = New Axis(Me)
            AxisY = New Axis(Me)
        End Sub

        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis

        ' The plot background: BackColor, shaded down to BackSecondaryColor for TopBottom.
        Public Property BackColor As Color = Color.Empty
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None

        ' Kept only.
        Public Property BorderColor As Color = Color.Black
        Public Property BackImageTransparentColor As Color = Color.Empty
        Public Property IsSameFontSizeForAllAxes As Boolean
    End Class

    Public Class Axis
        Private ReadOnly _area As ChartArea
        Private _isLogarithmic As Boolean
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN
        Private _title As String = ""

        Friend Sub New(ByVal area As ChartArea)
            _area = area
        End Sub

        Public Property IsLogarithmic() As Boolean
            Get
                Return _isLogarithmic
            End Get
            Set(ByVal value As Boolean)
                _isLogarithmic = value
                _area.Changed()
            End Set
        End Property

        ''' <summary>Double.NaN (the default) takes the minimum from the data.</summary>
        Public Property Minimum() As Double
            Get
                Return _minimum
            End Get
            Set(ByVal value As Double)
                _minimum = value
                _area.Changed()
            End Set
        End Property

        ''' <summary>Double.NaN (the default) takes the maximum from the data.</summary>
        Public Property Maximum() As Double
            Get
                Return _maximum
            End Get
            Set(ByVal value As Double)
                _maximum = value
                _area.Changed()
            End Set
        End Property

        Public Property Title() As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = If(value, "")
                _area.Changed()
            End Set
        End Property

        ''' <summary>AxisEnabled.False hides the axis line, its labels and its title.</summary>
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property TitleForeColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid With {.Enabled = True}
        Public ReadOnly Property MinorGrid As New Grid
    End Class

    Public Class Grid
        Public Property Enabled As Boolean
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Legend
        Inherits ChartNamedElement

        Private _enabled As Boolean = True

        ''' <summary>The first legend of the chart is drawn, at the right, while it is enabled.</summary>
        Public Property Enabled() As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        ' Used when painting the legend.
        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty

        ' Kept only.
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property HeaderSeparator As LegendSeparatorStyle = LegendSeparatorStyle.None
        Public Property ItemColumnSeparator As LegendSeparatorStyle = LegendSeparatorStyle.None
        Public Property ItemColumnSeparatorColor As Color = Color.Black
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
        Public Property TitleBackColor As Color = Color.Empty
        Public Property TitleSeparator As LegendSeparatorStyle = LegendSeparatorStyle.None
        Public Property TitleSeparatorColor As Color = Color.Black
    End Class

End Namespace
