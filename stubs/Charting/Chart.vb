' STAND-IN for the framework's chart control (System.Windows.Forms.DataVisualization.Charting),
' which Mono does not implement: only the members that the Profile Builder uses. The chart draws
' each series' points as a line, scaled to the data and starting at the axes' Minimum where set.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum GradientStyle
        Center
    End Enum

    ''' <summary>
    ''' Line is the only member, so it is each new series' chart type here. In the library, series
    ''' default to Column.
    ''' </summary>
    Public Enum SeriesChartType
        Line
    End Enum

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Property BackGradientStyle As GradientStyle
        Public Property BackImageTransparentColor As Color
        Public Property BackSecondaryColor As Color
        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New ObservableCollection(Of Series)

        Public Sub New()
            DoubleBuffered = True
            AddHandler Series.CollectionChanged, Sub() Invalidate()
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Each series is drawn only as a 2-pixel SteelBlue line, without the axes, grid, labels or
        ''' back colors that the library's chart draws from these properties.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As Series In Series
                If line.Points.Count < 2 Then Continue For
                Dim area As ChartArea = If(line.ChartArea = "", ChartAreas(0), ChartAreas(line.ChartArea))
                Dim xMin As Double = If(Double.IsNaN(area.AxisX.Minimum), line.Points.Min(Function(p) p.X), area.AxisX.Minimum)
                Dim yMin As Double = If(Double.IsNaN(area.AxisY.Minimum), line.Points.Min(Function(p) p.Y), area.AxisY.Minimum)
                Dim xMax As Double = line.Points.Max(Function(p) p.X), yMax As Double = line.Points.Max(Function(p) p.Y)
                If xMax <= xMin OrElse yMax <= yMin Then Continue For
                Dim drawn() As PointF = line.Points.Select(Function(p) New PointF(
                    CSng(4 + (p.X - xMin) / (xMax - xMin) * (Width - 9)),
                    CSng(Height - 5 - (p.Y - yMin) / (yMax - yMin) * (Height - 9)))).ToArray()
                Using pen As New Pen(Color.SteelBlue, 2)
                    e.Graphics.DrawLines(pen, drawn)
                End Using
            Next
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)

        Default Public Overloads ReadOnly Property Item(name As String) As ChartArea
            Get
                Return Me.First(Function(area) area.Name = name)
            End Get
        End Property
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        ''' <summary>Where the axis starts; NaN starts it at the smallest value drawn.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property LineColor As Color
        Public Property TitleForeColor As Color
        Public Property InterlacedColor As Color
        Public Property IsLabelAutoFit As Boolean = True
        Public ReadOnly Property LabelStyle As New AxisElement
        Public ReadOnly Property MajorGrid As New AxisElement
        Public ReadOnly Property MajorTickMark As New AxisElement
        Public ReadOnly Property ScrollBar As New AxisElement
    End Class

    ''' <summary>A part of an axis: its labels, grid, tick marks or scroll bar.</summary>
    Public Class AxisElement
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property BackImageTransparentColor As Color
        Public Property BackSecondaryColor As Color
        Public Property BorderColor As Color
        Public Property IsValueShownAsLabel As Boolean
        Public ReadOnly Property Points As New DataPointCollection

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>
    ''' Points are PointF, so values are kept as Single, unlike the library's DataPoint with Double
    ''' values.
    ''' </summary>
    Public Class DataPointCollection
        Inherits List(Of PointF)

        Public Sub AddXY(x As Double, y As Double)
            Add(New PointF(CSng(x), CSng(y)))
        End Sub
    End Class
End Namespace
