' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Chart can't be made under
' Mono (Chart.BeginInit throws NotImplementedException): only the members that the forms call.
' The chart hands its drawing to ZedGraph. Decoration (3D style, cursor, border width, dash
' style, marker step) is kept and not drawn.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Linq
Imports ZedGraph

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum SeriesChartType
        Spline
    End Enum

    Public Enum MarkerStyle
        Square
    End Enum

    Public Enum ChartDashStyle
        DashDot
        Solid
    End Enum

    Public Enum Docking
        Left
        Bottom
    End Enum

    Public Enum DateTimeIntervalType
        Hours
    End Enum

    Public Class DataPoint
        Public Sub New(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
        Public ReadOnly Property XValue As Double
        Public ReadOnly Property YValues As Double()
        Public Property BorderDashStyle As ChartDashStyle
        Public Property MarkerColor As Color
    End Class

    ' Raised by each change to what a chart draws, so that the charts repaint.
    Friend Module ChartChanges
        ''' <summary>
        ''' One event serves every chart, so any change repaints all open charts, while the library
        ''' invalidates only the chart that owns the element.
        ''' </summary>
        Friend Event Changed()
        Friend Sub Raise()
            RaiseEvent Changed()
        End Sub
    End Module

    ''' <summary>
    ''' Only adding and clearing raise a change, so removing or replacing an item repaints nothing
    ''' here, unlike the library's chart collections.
    ''' </summary>
    Public Class ChangingCollection(Of T)
        Inherits Collection(Of T)
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            ChartChanges.Raise()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            ChartChanges.Raise()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChangingCollection(Of DataPoint)
        Public Sub AddXY(ByVal xValue As Double, ByVal yValue As Double)
            Add(New DataPoint(xValue, yValue))
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Private _Color As Color
        Public Property Color As Color
            Get
                Return _Color
            End Get
            Set(ByVal value As Color)
                _Color = value
                ChartChanges.Raise()
            End Set
        End Property
        Public Property BackSecondaryColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color
        Public Property MarkerBorderWidth As Integer
        Public Property MarkerStep As Integer
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits ChangingCollection(Of Series)
        Public Overloads Function Add(ByVal name As String) As Series
            Dim series As New Series With {.Name = name}
            Add(series)
            Return series
        End Function
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Series
            Get
                ' A name that no series has makes First throw InvalidOperationException, where the
                ' library throws ArgumentException.
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    ' NaN leaves the axis automatic.
    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double = Double.NaN
    End Class

    Public Class ChartArea3DStyle
        Public Property IsClustered As Boolean
        Public Property Rotation As Integer
    End Class

    Public Class Cursor
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IntervalType As DateTimeIntervalType
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public ReadOnly Property CursorX As New Cursor
    End Class

    Public Class Legend
        Public Property Name As String
        Private _Enabled As Boolean = True
        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(ByVal value As Boolean)
                _Enabled = value
                ChartChanges.Raise()
            End Set
        End Property
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String
        Public Property Font As Font
        Public Property Docking As Docking
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Titles As New Collection(Of Title)
        Public Property BorderlineWidth As Integer

        Public Sub New()
            DoubleBuffered = True
            AddHandler ChartChanges.Changed, AddressOf Invalidate
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ImageFormat)
            Using image As New Bitmap(Width, Height), g = Graphics.FromImage(image)
                Draw(g)
                image.Save(imageFileName, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            RemoveHandler ChartChanges.Changed, AddressOf Invalidate
            MyBase.Dispose(disposing)
        End Sub

        Private Function TitleText(ByVal docking As Docking) As String
            Return Titles.FirstOrDefault(Function(t) t.Docking = docking)?.Text
        End Function

        Private Shared Sub SetScale(ByVal scale As Scale, ByVal axis As Axis)
            If Not Double.IsNaN(axis.Minimum) Then scale.Min = axis.Minimum
            If Not Double.IsNaN(axis.Maximum) Then scale.Max = axis.Maximum
            If Not Double.IsNaN(axis.Interval) Then scale.MajorStep = axis.Interval
        End Sub

        Private Sub Draw(ByVal g As Graphics)
            ' The Bottom and Left titles become the X and Y axis labels and other titles are
            ' dropped, while the library draws each title as text docked at its side.
            Dim pane As New GraphPane(New RectangleF(0, 0, Width, Height), "", TitleText(Docking.Bottom), TitleText(Docking.Left))
            pane.Title.IsVisible = False
            pane.Legend.IsVisible = Legends.Any(Function(l) l.Enabled)
            Dim colors As New ColorSymbolRotator()
            For Each s In Series
                ' Each series takes the colour of its place, unless the code set one.
                Dim color = colors.NextColor
                If Not s.Color.IsEmpty Then color = s.Color
                Dim points As New PointPairList(s.Points.Select(Function(p) p.XValue).ToArray(), s.Points.Select(Function(p) p.YValues(0)).ToArray())
                Dim curve = pane.AddCurve(s.Name, points, color, SymbolType.Square)
                ' Spline is the only chart type the forms use.
                curve.Line.IsSmooth = True
                curve.Symbol.Size = s.MarkerSize
                curve.Symbol.Fill = New Fill(If(s.MarkerColor.IsEmpty, color, s.MarkerColor))
            Next
            ' Only the first chart area's axes apply, and every series shares this one pane
            ' whatever ChartArea it names, unlike the library.
            SetScale(pane.XAxis.Scale, ChartAreas(0).AxisX)
            SetScale(pane.YAxis.Scale, ChartAreas(0).AxisY)
            pane.AxisChange(g)
            pane.Draw(g)
        End Sub
    End Class
End Namespace
