' STAND-IN for the chart control of System.Windows.Forms.DataVisualization.
' Mono ships that library as a shell that throws NotImplementedException, and no served package
' replaces it. This holds only the members that Practice2's FormMain uses, keeps the chart's data
' for real, and draws it plainly: each series as a line or as points inside the axis range, and,
' where the chart has a legend, each series' name in its colour. Like the real control, it repaints
' itself when its series, points or axis limits change.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point
        Line
    End Enum

    Public Enum ChartValueType
        Auto
        DateTime
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Hours
    End Enum

    Public Enum TickMarkStyle
        OutsideArea
        InsideArea
    End Enum

    Public Enum ChartColorPalette
        BrightPastel
        EarthTones
    End Enum

    Public Class NamedCollection(Of T As NamedElement)
        Inherits Collection(Of T)

        ' The chart that shows the elements, Nothing for one that repaints nothing.
        Friend Owner As Control

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            item.Attach(Owner)
            Owner?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub

        Default Public Overloads ReadOnly Property Item(pName As String) As T
            Get
                For Each element As T In Me
                    If element.Name = pName Then Return element
                Next
                Throw New ArgumentException("No element named " & pName)
            End Get
        End Property
    End Class

    Public Class NamedElement
        Public Property Name As String = ""

        ' Joins the element's parts to the chart that shows it, so that their changes repaint it.
        Friend Overridable Sub Attach(pOwner As Control)
        End Sub
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Gray
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
    End Class

    Public Class TickMark
        Inherits Grid
        Public Property TickMarkStyle As TickMarkStyle
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    Public Class Axis
        Friend Owner As Control
        Private mMinimum As Double = Double.NaN
        Private mMaximum As Double = Double.NaN
        Private mInterval As Double

        Public Property Minimum As Double
            Get
                Return mMinimum
            End Get
            Set(value As Double)
                mMinimum = value
                Owner?.Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return mMaximum
            End Get
            Set(value As Double)
                mMaximum = value
                Owner?.Invalidate()
            End Set
        End Property

        Public Property Interval As Double
            Get
                Return mInterval
            End Get
            Set(value As Double)
                mInterval = value
                Owner?.Invalidate()
            End Set
        End Property

        Public Property IntervalType As DateTimeIntervalType
        Public Property IsReversed As Boolean
        Public Property IsStartedFromZero As Boolean = True
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark

        ' The axis range: the set limits, or else the data's own range.
        Friend Function Range(pValues As IEnumerable(Of Double)) As Double()
            Dim low As Double = Minimum
            Dim high As Double = Maximum
            ' The real control starts a Y axis with no Minimum set from zero while
            ' IsStartedFromZero is True; this stub takes the data's lowest value and never reads
            ' that property.
            If Double.IsNaN(low) Then low = If(pValues.Any(), pValues.Min(), 0)
            If Double.IsNaN(high) Then high = If(pValues.Any(), pValues.Max(), 1)
            If high <= low Then high = low + 1
            Return New Double() {low, high}
        End Function
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property Width As Single = 100
        Public Property Height As Single = 100
    End Class

    Public Class ChartArea
        Inherits NamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property Position As New ElementPosition

        Friend Overrides Sub Attach(pOwner As Control)
            AxisX.Owner = pOwner
            AxisY.Owner = pOwner
        End Sub
    End Class

    Public Class Legend
        Inherits NamedElement
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Owner As Control

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub

        Public Overloads Function Add(ParamArray pY As Double()) As DataPoint
            ' The stub numbers these points 1, 2, 3 as X values, while the real control leaves
            ' XValue at 0 and places such points by their index.
            Dim point As New DataPoint With {.XValue = Count + 1, .YValues = pY}
            MyBase.Add(point)
            Return point
        End Function

        Public Function AddXY(pX As Object, ParamArray pY As Object()) As Integer
            Dim x As Double = If(TypeOf pX Is Date, CDate(pX).ToOADate(), CDbl(pX))
            MyBase.Add(New DataPoint With {.XValue = x, .YValues = pY.Select(Function(y) CDbl(y)).ToArray()})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits NamedElement
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Point
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property XValueType As ChartValueType
        Public ReadOnly Property Points As New DataPointCollection

        Friend Overrides Sub Attach(pOwner As Control)
            Points.Owner = pOwner
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)

        Public Overloads Function Add(pName As String) As Series
            Dim newSeries As New Series With {.Name = pName}
            Add(newSeries)
            Return newSeries
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly mColors As Color() = {Color.RoyalBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod, Color.Purple, Color.Teal}

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        ''' <summary>
        ''' Stored but never read: each series is coloured from mColors in series order, while the
        ''' real control takes its series colours from this palette.
        ''' </summary>
        Public Property Palette As ChartColorPalette

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            ChartAreas.Owner = Me
            Series.Owner = Me
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' Draws the first chart area: a frame, and every series scaled into the axis ranges. With a
        ' legend, the series' names stand in a column right of the frame.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim legendWidth As Integer = If(Legends.Count > 0, 120, 0)
            Dim frame As New Rectangle(30, 10, Math.Max(Width - 40 - legendWidth, 1), Math.Max(Height - 30, 1))
            e.Graphics.DrawRectangle(Pens.Gray, frame)
            ' Only ChartAreas(0) is drawn, and each series' ChartArea name is ignored. The real
            ' control draws every area, each with the series assigned to it. The stub also draws
            ' none of the grids, tick marks, label formats, intervals or an X-axis reversal.
            If ChartAreas.Count = 0 Then Exit Sub
            Dim area As ChartArea = ChartAreas(0)
            Dim points = Series.SelectMany(Function(s) s.Points)
            Dim xRange As Double() = area.AxisX.Range(points.Select(Function(p) p.XValue))
            Dim yRange As Double() = area.AxisY.Range(points.Select(Function(p) p.YValues(0)))
            e.Graphics.DrawString(yRange(If(area.AxisY.IsReversed, 1, 0)).ToString("0.###"), Font, Brushes.Black, 0, frame.Bottom - 12)
            e.Graphics.DrawString(yRange(If(area.AxisY.IsReversed, 0, 1)).ToString("0.###"), Font, Brushes.Black, 0, frame.Top)
            For i As Integer = 0 To Series.Count - 1
                Dim drawn = Series(i).Points.Select(Function(p) New PointF(
                    CSng(frame.Left + (p.XValue - xRange(0)) / (xRange(1) - xRange(0)) * frame.Width),
                    CSng(frame.Top + If(area.AxisY.IsReversed, p.YValues(0) - yRange(0), yRange(1) - p.YValues(0)) / (yRange(1) - yRange(0)) * frame.Height))).ToArray()
                If legendWidth > 0 Then
                    Using brush As New SolidBrush(mColors(i Mod mColors.Length))
                        e.Graphics.DrawString(If(Series(i).LegendText = "", Series(i).Name, Series(i).LegendText), Font, brush, frame.Right + 10, frame.Top + i * (Font.Height + 2))
                    End Using
                End If
                Using pen As New Pen(mColors(i Mod mColors.Length), 2)
                    If Series(i).ChartType = SeriesChartType.Line AndAlso drawn.Length > 1 Then
                        e.Graphics.DrawLines(pen, drawn)
                    Else
                        For Each p As PointF In drawn
                            e.Graphics.DrawEllipse(pen, p.X - 2, p.Y - 2, 4, 4)
                        Next
                    End If
                End Using
            Next
        End Sub
    End Class

End Namespace
