' Stand-in for the Office Web Components chart (AxChartSpace and its enums). It keeps the charts,
' series, axes and data the program sets, and paints each series' X and Y values as a line
' scaled to the control, with the axis titles.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Office.Interop.Owc11

    Public Enum ChartChartTypeEnum
        chChartTypeScatterLine = 1
    End Enum

    Public Enum ChartDimensionsEnum
        chDimXValues = 1
        chDimYValues = 2
    End Enum

    Public Class ChartConstants
        Public ReadOnly Property chAxisPositionLeft As Integer = 1
        Public ReadOnly Property chAxisPositionBottom As Integer = 2
        Public ReadOnly Property chDataLiteral As Integer = 1
    End Class

    Public Class ChTitle
        Public Property Caption As String = ""
    End Class

    Public Class ChScaling
        Private min As Double
        Public Property HasAutoMinimum As Boolean = True
        Public Property HasAutoMaximum As Boolean = True

        Public Property Minimum As Double
            Get
                Return min
            End Get
            Set(ByVal value As Double)
                min = value
                HasAutoMinimum = False
            End Set
        End Property
    End Class

    Public Class ChAxis
        Public Property HasTickLabels As Boolean = True
        Public Property HasMajorGridlines As Boolean
        Public Property HasTitle As Boolean
        Public ReadOnly Property Title As New ChTitle
        Public ReadOnly Property Scaling As New ChScaling
    End Class

    Public Class ChSeries
        Public Property Type As ChartChartTypeEnum
        Public XValues As Double() = {}
        Public YValues As Double() = {}

        ''' <summary>
        ''' dataReference is ignored, and data is always read as literal values. In Office Web
        ''' Components it chooses between literal data and a bound data source.
        ''' </summary>
        Public Sub SetData(ByVal dimension As ChartDimensionsEnum, ByVal dataReference As Integer, ByVal data As Object)
            Dim values As New List(Of Double)
            For Each v As Object In CType(data, IEnumerable)
                values.Add(Convert.ToDouble(v))
            Next
            If dimension = ChartDimensionsEnum.chDimXValues Then XValues = values.ToArray Else YValues = values.ToArray
        End Sub
    End Class

    ' The charts and the series of a chart: Add appends one, Item reads one by index.
    Public Class ChCollection(Of T As New)
        Private ReadOnly items As New List(Of T)

        Public Function Add() As T
            items.Add(New T)
            Return items(items.Count - 1)
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return items(index)
            End Get
        End Property

        Friend ReadOnly Property All As List(Of T)
            Get
                Return items
            End Get
        End Property
    End Class

    Public Class ChChart
        Private ReadOnly axisList As New Dictionary(Of Integer, ChAxis)
        Public ReadOnly Property SeriesCollection As New ChCollection(Of ChSeries)
        Public Property HasLegend As Boolean

        Public ReadOnly Property Axes(ByVal position As Integer) As ChAxis
            Get
                If Not axisList.ContainsKey(position) Then axisList(position) = New ChAxis
                Return axisList(position)
            End Get
        End Property
    End Class

End Namespace

Namespace AxMicrosoft.Office.Interop.Owc11

    Public Class AxChartSpace
        Inherits Control
        Implements ISupportInitialize

        Private chartList As New Global.Microsoft.Office.Interop.Owc11.ChCollection(Of Global.Microsoft.Office.Interop.Owc11.ChChart)
        Public Property OcxState As AxHost.State
        Public Property DataSource As Object

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Charts As Global.Microsoft.Office.Interop.Owc11.ChCollection(Of Global.Microsoft.Office.Interop.Owc11.ChChart)
            Get
                Invalidate()
                Return chartList
            End Get
        End Property

        Public ReadOnly Property Constants As Object
            Get
                Return New Global.Microsoft.Office.Interop.Owc11.ChartConstants
            End Get
        End Property

        Public Sub Clear()
            chartList = New Global.Microsoft.Office.Interop.Owc11.ChCollection(Of Global.Microsoft.Office.Interop.Owc11.ChChart)
            Invalidate()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing. OcxState and DataSource are kept but never read,
        ''' whereas an ActiveX host control restores its state from OcxState.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If chartList.All.Count = 0 Then Exit Sub
            ' Only the first chart is painted, and every series is drawn as a blue scatter line
            ' whatever its Type. Office Web Components can show several charts and other chart
            ' types.
            Dim chart As Global.Microsoft.Office.Interop.Owc11.ChChart = chartList(0)
            Dim constant As New Global.Microsoft.Office.Interop.Owc11.ChartConstants
            Dim yAxis = chart.Axes(constant.chAxisPositionLeft), xAxis = chart.Axes(constant.chAxisPositionBottom)
            Dim xs As New List(Of Double), ys As New List(Of Double)
            For Each s In chart.SeriesCollection.All
                xs.AddRange(s.XValues)
                ys.AddRange(s.YValues)
            Next
            Dim plot As New Rectangle(50, 10, Width - 60, Height - 50)
            Dim g As Graphics = e.Graphics
            g.DrawRectangle(Pens.Black, plot)
            If yAxis.HasTitle Then g.DrawString(yAxis.Title.Caption, Font, Brushes.Black, 2, plot.Bottom + 20)
            If xAxis.HasTitle Then g.DrawString(xAxis.Title.Caption, Font, Brushes.Black, plot.Left, plot.Bottom + 4)
            If xs.Count = 0 OrElse ys.Count = 0 Then Exit Sub
            Dim x0 As Double = If(xAxis.Scaling.HasAutoMinimum, xs.Min, xAxis.Scaling.Minimum), x1 As Double = xs.Max
            Dim y0 As Double = If(yAxis.Scaling.HasAutoMinimum, ys.Min, yAxis.Scaling.Minimum), y1 As Double = ys.Max
            If x1 <= x0 Then x1 = x0 + 1
            If y1 <= y0 Then y1 = y0 + 1
            ' Only the top and bottom values of the Y axis are written. The X axis gets no tick
            ' labels, and HasMajorGridlines and HasLegend draw nothing, unlike the Office Web
            ' Components chart.
            If yAxis.HasTickLabels Then
                g.DrawString(y1.ToString("0.##"), Font, Brushes.Black, 2, plot.Top)
                g.DrawString(y0.ToString("0.##"), Font, Brushes.Black, 2, plot.Bottom - Font.Height)
            End If
            For Each s In chart.SeriesCollection.All
                Dim pts As New List(Of PointF)
                For i As Integer = 0 To Math.Min(s.XValues.Length, s.YValues.Length) - 1
                    pts.Add(New PointF(CSng(plot.Left + (s.XValues(i) - x0) / (x1 - x0) * plot.Width), CSng(plot.Bottom - (s.YValues(i) - y0) / (y1 - y0) * plot.Height)))
                Next
                If pts.Count > 1 Then g.DrawLines(Pens.Blue, pts.ToArray)
                For Each p As PointF In pts
                    g.FillRectangle(Brushes.Blue, p.X - 2, p.Y - 2, 4, 4)
                Next
            Next
        End Sub
    End Class

End Namespace
