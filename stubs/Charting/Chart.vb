' STAND-IN for the charting control of System.Windows.Forms.DataVisualization, which Mono ships
' only as an empty shell. It keeps series points and axis settings for real and paints each series
' as a line in its chart area; legends, tooltips, 3-D and styles are only kept, never drawn.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AntiAliasingStyles
        None = 0
        All = 3
    End Enum

    Public Enum SeriesChartType
        Line = 3
        FastLine = 6
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    Public Class Cursor
        ''' <summary>
        ''' This value is only kept: nothing here moves the cursor on a mouse click, while the real
        ''' Chart places the cursor where the user clicks once this is true.
        ''' </summary>
        Public Property IsUserEnabled As Boolean
        Public Property Position As Double = Double.NaN
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double = Double.NaN
        Public Property Title As String = ""
        Public Property LabelStyle As New LabelStyle
        Friend PixelFrom, PixelTo, ShownMin, ShownMax As Double

        Public Function PixelPositionToValue(position As Double) As Double
            If PixelTo = PixelFrom Then Return ShownMin
            Return ShownMin + (position - PixelFrom) / (PixelTo - PixelFrom) * (ShownMax - ShownMin)
        End Function

        Friend Sub Settle(dataMin As Double, dataMax As Double)
            ShownMin = If(Double.IsNaN(Minimum), dataMin, Minimum)
            ShownMax = If(Double.IsNaN(Maximum), dataMax, Maximum)
            If Double.IsNaN(Minimum) AndAlso ShownMin > 0 AndAlso Not Double.IsNaN(Maximum) Then ShownMin = 0
            If Not ShownMax > ShownMin Then ShownMax = ShownMin + 1
        End Sub

        Friend Function ToPixel(value As Double) As Single
            Return CSng(PixelFrom + (value - ShownMin) / (ShownMax - ShownMin) * (PixelTo - PixelFrom))
        End Function
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.White
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property AxisY2 As New Axis
        Public Property CursorX As New Cursor
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Sub New(x As Double, y As Double)
            XValue = x
            YValues = New Double() {y}
        End Sub
    End Class

    ''' <summary>Repaints the chart that holds its series when points are added or cleared.</summary>
    Public Class DataPointCollection
        Inherits List(Of DataPoint)
        Friend Chart As Control
        Public Sub AddXY(x As Object, y As Object)
            Add(New DataPoint(Convert.ToDouble(x), Convert.ToDouble(y)))
            Chart?.Invalidate()
        End Sub
        Public Shadows Sub Clear()
            MyBase.Clear()
            Chart?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ToolTip As String = ""
        Public Property BorderWidth As Integer = 1
        Public Property Color As Color = Color.Blue
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property IsVisibleInLegend As Boolean = True
        Public Property YAxisType As AxisType = AxisType.Primary
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class NamedCollection(Of T)
        Inherits List(Of T)
        Private ReadOnly nameOfItem As Func(Of T, String)
        Friend Sub New(nameOfItem As Func(Of T, String))
            Me.nameOfItem = nameOfItem
        End Sub
        ''' <summary>
        ''' A name with no match gives Nothing here; the real named collections throw
        ''' ArgumentException.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Find(Function(x) nameOfItem(x) = name)
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)
        Private ReadOnly chart As Chart
        Friend Sub New(chart As Chart)
            MyBase.New(Function(s) s.Name)
            Me.chart = chart
        End Sub
        ''' <summary>
        ''' Duplicate names are accepted here, and lookups by name then find the first. The real
        ''' SeriesCollection throws ArgumentException when a second series has the same name.
        ''' </summary>
        Public Overloads Sub Add(item As Series)
            MyBase.Add(item)
            item.Points.Chart = chart
        End Sub
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
    End Class

    Public Class DataManipulator
        Private ReadOnly owner As Chart
        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub
        Public Sub CopySeriesValues(inputSeries As String, outputSeries As String)
            Dim target = owner.Series(outputSeries)
            target.Points.Clear()
            For Each p In owner.Series(inputSeries).Points
                target.Points.AddXY(p.XValue, p.YValues(0))
            Next
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)(Function(a) a.Name)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)(Function(l) l.Name)
        Public ReadOnly Property DataManipulator As DataManipulator
        Public Property AntiAliasing As AntiAliasingStyles = AntiAliasingStyles.All
        Public Property BackSecondaryColor As Color
        Public Property BackImageTransparentColor As Color

        Public Sub New()
            Series = New SeriesCollection(Me)
            DataManipulator = New DataManipulator(Me)
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Automatic limits are worked out from the points at every paint.</summary>
        Public Sub ResetAutoValues()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            ' Only the first chart area is drawn, and every series is plotted in it whatever its
            ' ChartArea names. The real Chart lays out and draws each area.
            Dim area = ChartAreas(0)
            Dim g = e.Graphics
            Dim plot As New Rectangle(50, 8, Math.Max(Width - 100, 10), Math.Max(Height - 30, 10))
            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            g.DrawRectangle(Pens.Black, plot)
            Dim shown = Series.FindAll(Function(s) s.Points.Count > 0)
            Settle(area.AxisX, shown, Function(p) p.XValue)
            Settle(area.AxisY, shown.FindAll(Function(s) s.YAxisType = AxisType.Primary), Function(p) p.YValues(0))
            Settle(area.AxisY2, shown.FindAll(Function(s) s.YAxisType = AxisType.Secondary), Function(p) p.YValues(0))
            area.AxisX.PixelFrom = plot.Left : area.AxisX.PixelTo = plot.Right
            For Each ax In {area.AxisY, area.AxisY2}
                ax.PixelFrom = plot.Bottom : ax.PixelTo = plot.Top
            Next
            DrawGrid(g, area, plot)
            g.SetClip(plot)
            For Each s In shown
                Dim ax = If(s.YAxisType = AxisType.Secondary, area.AxisY2, area.AxisY)
                Dim pts = s.Points.ConvertAll(Function(p) New PointF(area.AxisX.ToPixel(p.XValue), ax.ToPixel(p.YValues(0)))).ToArray()
                Using pen As New Pen(s.Color, s.BorderWidth)
                    If pts.Length > 1 Then g.DrawLines(pen, pts) Else g.DrawEllipse(pen, pts(0).X - 1, pts(0).Y - 1, 2, 2)
                End Using
            Next
            If Not Double.IsNaN(area.CursorX.Position) Then
                Dim x = area.AxisX.ToPixel(area.CursorX.Position)
                g.DrawLine(Pens.Red, x, plot.Top, x, plot.Bottom)
            End If
            g.ResetClip()
        End Sub

        Private Shared Sub Settle(ax As Axis, shown As List(Of Series), value As Func(Of DataPoint, Double))
            Dim lo = Double.MaxValue, hi = Double.MinValue
            For Each s In shown
                For Each p In s.Points
                    lo = Math.Min(lo, value(p)) : hi = Math.Max(hi, value(p))
                Next
            Next
            If lo > hi Then lo = 0 : hi = 1
            ax.Settle(lo, hi)
        End Sub

        Private Sub DrawGrid(g As Graphics, area As ChartArea, plot As Rectangle)
            Dim steps = 5
            For k = 0 To steps
                Dim f = k / steps
                Dim x = CSng(plot.Left + f * plot.Width), y = CSng(plot.Bottom - f * plot.Height)
                g.DrawLine(Pens.LightGray, x, plot.Top, x, plot.Bottom)
                g.DrawLine(Pens.LightGray, plot.Left, y, plot.Right, y)
                Label(g, area.AxisX, f, x - 15, plot.Bottom + 2)
                Label(g, area.AxisY, f, 2, y - 6)
                Label(g, area.AxisY2, f, plot.Right + 3, y - 6)
            Next
            ' Interval is honoured only on AxisX, and only as extra grid lines; labels stay at
            ' five even steps on every axis. The real Chart puts both grid lines and labels at the
            ' interval.
            If area.AxisX.Interval > 0 Then
                Dim v = Math.Ceiling(area.AxisX.ShownMin / area.AxisX.Interval) * area.AxisX.Interval
                While v <= area.AxisX.ShownMax
                    Dim x = area.AxisX.ToPixel(v)
                    g.DrawLine(Pens.Gainsboro, x, plot.Top, x, plot.Bottom)
                    v += area.AxisX.Interval
                End While
            End If
        End Sub

        Private Sub Label(g As Graphics, ax As Axis, f As Double, x As Single, y As Single)
            Dim v = ax.ShownMin + f * (ax.ShownMax - ax.ShownMin)
            Dim fmt = If(ax.LabelStyle.Format = "", "G4", ax.LabelStyle.Format)
            g.DrawString(v.ToString(fmt), Font, Brushes.Black, x, y)
        End Sub
    End Class
End Namespace
