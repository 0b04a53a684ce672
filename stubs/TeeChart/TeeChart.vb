' Stands in for the TeeChart ActiveX control (the series, axes, header, zoom and tools of the chart
' Frm_curve draws on), which can't be had here. Only the members Frm_curve calls.
Namespace TeeChart

    Public Class ISeries
        Private ReadOnly Chart As AxTeeChart.AxTChart
        ' ValueLists(0) holds the X values and ValueLists(1) the Y values; Colors holds each
        ' point's colour.
        Private ReadOnly Lists() As ValueList
        Private ReadOnly Colors As New List(Of Color)
        Public Property ValueFormat As String = "#,##0.###"
        Public Property Cursor As Integer

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Me.Chart = chart
            Lists = New ValueList() {New ValueList(chart), New ValueList(chart)}
        End Sub

        Public Function ValueLists(ByVal index As Integer) As ValueList
            Return Lists(index)
        End Function

        Public Property PointValue(ByVal index As Integer) As Double
            Get
                Return Lists(1).Value(index)
            End Get
            Set(ByVal value As Double)
                Lists(1).Value(index) = value
            End Set
        End Property

        ' The colour is an OLE colour (0x00BBGGRR), so 255 is red.
        Public Sub AddXY(ByVal x As Double, ByVal y As Double, ByVal label As String, ByVal color As Integer)
            Lists(0).Values.Add(x)
            Lists(1).Values.Add(y)
            Colors.Add(ColorTranslator.FromOle(color))
            Chart.Invalidate()
        End Sub

        Public Sub Clear()
            Lists(0).Values.Clear()
            Lists(1).Values.Clear()
            Colors.Clear()
            Chart.Invalidate()
        End Sub

        ' The four mappings below are the only ones between values and pixels; painting and
        ' Clicked use the ValueToScreen pair, so the ScreenToValue pair inverts the drawing.
        Friend Function XValueToScreen(ByVal value As Double) As Double
            Dim r As Rectangle = Chart.PlotArea()
            Dim a As Axis = Chart.Axis.Bottom
            Return r.Left + (value - a.Minimum) * r.Width / (a.Maximum - a.Minimum)
        End Function

        Friend Function YValueToScreen(ByVal value As Double) As Double
            Dim r As Rectangle = Chart.PlotArea()
            Dim a As Axis = Chart.Axis.Left
            Return r.Bottom - (value - a.Minimum) * r.Height / (a.Maximum - a.Minimum)
        End Function

        Public Function XScreenToValue(ByVal x As Double) As Double
            Dim r As Rectangle = Chart.PlotArea()
            Dim a As Axis = Chart.Axis.Bottom
            Return a.Minimum + (x - r.Left) * (a.Maximum - a.Minimum) / r.Width
        End Function

        Public Function YScreenToValue(ByVal y As Double) As Double
            Dim r As Rectangle = Chart.PlotArea()
            Dim a As Axis = Chart.Axis.Left
            Return a.Minimum + (r.Bottom - y) * (a.Maximum - a.Minimum) / r.Height
        End Function

        ' Index of the first point within 4 pixels of (x, y), or -1 when there is none.
        Public Function Clicked(ByVal x As Integer, ByVal y As Integer) As Integer
            For i As Integer = 0 To Lists(0).Values.Count - 1
                If Math.Abs(XValueToScreen(Lists(0).Values(i)) - x) <= 4 AndAlso Math.Abs(YValueToScreen(Lists(1).Values(i)) - y) <= 4 Then
                    Return i
                End If
            Next
            Return -1
        End Function

        ' The line through the points, then a small square and the Y value (in ValueFormat) at each.
        Friend Sub Paint(ByVal g As Graphics)
            Dim n As Integer = Lists(0).Values.Count
            Dim pts(n - 1) As PointF
            For i As Integer = 0 To n - 1
                pts(i) = New PointF(XValueToScreen(Lists(0).Values(i)), YValueToScreen(Lists(1).Values(i)))
            Next
            For i As Integer = 1 To n - 1
                Using p As New Pen(Colors(i))
                    g.DrawLine(p, pts(i - 1), pts(i))
                End Using
            Next
            For i As Integer = 0 To n - 1
                Using b As New SolidBrush(Colors(i))
                    g.FillRectangle(b, pts(i).X - 3, pts(i).Y - 3, 7, 7)
                End Using
                g.DrawString(Lists(1).Values(i).ToString(ValueFormat), Chart.Font, Brushes.Black, pts(i).X + 4, pts(i).Y - Chart.Font.Height - 2)
            Next
        End Sub
    End Class

    Public Class ValueList
        Private ReadOnly Chart As Control
        Friend ReadOnly Values As New List(Of Double)

        Friend Sub New(ByVal chart As Control)
            Me.Chart = chart
        End Sub

        Public Property Value(ByVal index As Integer) As Double
            Get
                Return Values(index)
            End Get
            Set(ByVal value As Double)
                Values(index) = value
                Chart.Invalidate()
            End Set
        End Property
    End Class

    Public Class Axes
        Public ReadOnly Property Left As Axis
        Public ReadOnly Property Bottom As Axis

        Friend Sub New(ByVal chart As Control)
            Left = New Axis(chart)
            Bottom = New Axis(chart)
        End Sub
    End Class

    Public Class Axis
        Private ReadOnly Chart As Control
        Public Property Minimum As Double = 0
        Public Property Maximum As Double = 100

        Friend Sub New(ByVal chart As Control)
            Me.Chart = chart
        End Sub

        Public Sub SetMinMax(ByVal min As Double, ByVal max As Double)
            Minimum = min
            Maximum = max
            Chart.Invalidate()
        End Sub
    End Class

    ' The header's text is Header.Text.ControlDefault, drawn at the top of the chart.
    Public Class Header
        Public ReadOnly Property Text As New HeaderText
    End Class

    Public Class HeaderText
        Public Property ControlDefault As String = ""
    End Class

    ' Enable is only stored; the stand-in does not zoom.
    Public Class Zoom
        Public Property Enable As Boolean
    End Class

    ' Tools are made on first use: Tools(1) and Tools.Item(1) are the same tool.
    Public Class ToolList
        Private ReadOnly Items As New SortedDictionary(Of Integer, Tool)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Tool
            Get
                If Not Items.ContainsKey(index) Then Items.Add(index, New Tool)
                Return Items(index)
            End Get
        End Property

        Friend ReadOnly Property All As IEnumerable(Of Tool)
            Get
                Return Items.Values
            End Get
        End Property
    End Class

    Public Class Tool
        Public ReadOnly Property asAnnotation As New Annotation
    End Class

    ' The annotation's text (the unit in Frm_curve) is drawn in the top left corner of the plot.
    Public Class Annotation
        Public Property Text As String = ""
    End Class
End Namespace
