' Stand-in for the Office Web Components chart (the ActiveX control AxOWC10.AxChartSpace and the
' OWC10 names Dialog34 uses). There is no ActiveX here: this is a plain control that holds what the
' code sets on it (charts, series, titles, data) and draws nothing but its data points.
Imports System.Windows.Forms

Namespace AxOWC10

    ''' <summary>The chart control: a list of charts and what was set on them.</summary>
    Public Class AxChartSpace
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Charts As New OWC10.ChCharts
        Public Property DataSource As Object
        ''' <summary>The designer's saved control state; kept as given.</summary>
        Public Property OcxState As AxHost.State
        ''' <summary>The chart's named constants: the code only takes it, and there are none here.</summary>
        Public ReadOnly Property Constants As Object

        Public Sub Clear()
            Charts.Clear()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Marks each series' points, X against Y, scaled to the control.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim pts As New List(Of Drawing.PointF)
            For Each c As OWC10.ChChart In Charts
                For Each s As OWC10.ChSeries In c.SeriesCollection
                    For i As Integer = 0 To Math.Min(s.XValues.Length, s.YValues.Length) - 1
                        pts.Add(New Drawing.PointF(CSng(Val(s.XValues(i))), CSng(Val(s.YValues(i)))))
                    Next
                Next
            Next
            If pts.Count = 0 Then Return
            Dim x0 = pts.Min(Function(p) p.X), x1 = pts.Max(Function(p) p.X)
            Dim y0 = pts.Min(Function(p) p.Y), y1 = pts.Max(Function(p) p.Y)
            For Each p In pts
                Dim x = 10 + (Width - 20) * If(x1 > x0, (p.X - x0) / (x1 - x0), 0.5F)
                Dim y = Height - 10 - (Height - 20) * If(y1 > y0, (p.Y - y0) / (y1 - y0), 0.5F)
                e.Graphics.FillEllipse(Drawing.Brushes.Black, x - 2, y - 2, 4, 4)
            Next
        End Sub
    End Class

End Namespace

Namespace OWC10

    Public Enum ChartAxisPositionEnum
        chAxisPositionBottom
        chAxisPositionLeft
    End Enum

    Public Enum ChartChartTypeEnum
        chChartTypeScatterLine
        chChartTypeScatterMarkers
    End Enum

    Public Enum ChartDimensionsEnum
        chDimXValues
        chDimYValues
    End Enum

    Public Enum ChartMarkerStyleEnum
        chMarkerStyleNone
        chMarkerStyleCircle
    End Enum

    Public Enum LineWeightEnum
        owcLineWeightMedium
    End Enum

    Public Class ChCharts
        Inherits List(Of ChChart)

        Public Overloads Function Add(Optional index As Integer = -1) As ChChart
            Dim c As New ChChart
            If index < 0 OrElse index > Count Then MyBase.Add(c) Else Insert(index, c)
            Return c
        End Function
    End Class

    Public Class ChChart
        Public ReadOnly Property SeriesCollection As New ChSeriesCollection
        Public Property HasTitle As Boolean
        Public ReadOnly Property Title As New ChTitle
        Private ReadOnly axesByPosition As New Dictionary(Of ChartAxisPositionEnum, ChAxis)

        Public ReadOnly Property Axes(position As ChartAxisPositionEnum) As ChAxis
            Get
                If Not axesByPosition.ContainsKey(position) Then axesByPosition(position) = New ChAxis
                Return axesByPosition(position)
            End Get
        End Property
    End Class

    Public Class ChAxis
        Public Property HasTitle As Boolean
        Public ReadOnly Property Title As New ChTitle
    End Class

    Public Class ChTitle
        Public Property Caption As String
        Private ReadOnly titleFont As New ChFont

        ''' <summary>The title's font; setting it to a name sets the font's name.</summary>
        Public Property Font As Object
            Get
                Return titleFont
            End Get
            Set(value As Object)
                titleFont.Name = CStr(value)
            End Set
        End Property
    End Class

    Public Class ChFont
        Public Property Name As String
        Public Property Size As Double
        Public Property Bold As Boolean
    End Class

    Public Class ChSeriesCollection
        Inherits List(Of ChSeries)

        Public Overloads Function Add(Optional index As Integer = -1) As ChSeries
            Dim s As New ChSeries
            If index < 0 OrElse index > Count Then MyBase.Add(s) Else Insert(index, s)
            Return s
        End Function
    End Class

    Public Class ChSeries
        Public Property Type As ChartChartTypeEnum
        Public ReadOnly Property Marker As New ChMarker
        Public ReadOnly Property Line As New ChLine
        Public Property XValues As Object() = New Object() {}
        Public Property YValues As Object() = New Object() {}

        ''' <summary>Keeps the values given for one dimension (dataSourceIndex -1: literal data).</summary>
        Public Sub SetData(dimension As ChartDimensionsEnum, dataSourceIndex As Integer, data As Object)
            Dim values = CType(data, Array).Cast(Of Object)().ToArray()
            If dimension = ChartDimensionsEnum.chDimXValues Then XValues = values Else YValues = values
        End Sub
    End Class

    Public Class ChMarker
        Public Property Style As ChartMarkerStyleEnum
        Public Property Size As Integer
    End Class

    Public Class ChLine
        Public Property Weight As LineWeightEnum
        Public Property Color As String
    End Class

End Namespace
