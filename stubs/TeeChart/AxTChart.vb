' Stands in for the TeeChart ActiveX control (the AxTChart wrapper Frm_curve draws on), which can't be
' had here. It has only the members Frm_curve calls and paints the chart itself with System.Drawing.
Namespace AxTeeChart

    ''' <summary>
    ''' The event object holds only x and y here, while the TeeChart ActiveX mouse events also pass
    ''' the mouse button and the shift state.
    ''' </summary>
    Public Class ITChartEvents_OnMouseDownEvent
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseMoveEvent
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseUpEvent
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class AxTChart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Axis As TeeChart.Axes
        Public ReadOnly Property Header As New TeeChart.Header
        Public ReadOnly Property Zoom As New TeeChart.Zoom
        Public ReadOnly Property Tools As New TeeChart.ToolList
        Public Property ClipPoints As Boolean
        ' Kept for the designer only; there is no ActiveX state to load.
        Public Property OcxState As AxHost.State
        Private ReadOnly SeriesList As New List(Of TeeChart.ISeries)

        ' The names hide Control's OnMouseDown/Move/Up methods; the events are raised from the
        ' control's own MouseDown/MouseMove/MouseUp.
        Public Shadows Event OnMouseDown(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
        Public Shadows Event OnMouseMove(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseMoveEvent)
        Public Shadows Event OnMouseUp(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseUpEvent)

        Public Sub New()
            Axis = New TeeChart.Axes(Me)
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' Series are made on first use, so Series(0) exists without any setup.
        Public Function Series(ByVal index As Integer) As TeeChart.ISeries
            While SeriesList.Count <= index
                SeriesList.Add(New TeeChart.ISeries(Me))
            End While
            Return SeriesList(index)
        End Function

        Public Sub Repaint()
            Invalidate()
        End Sub

        ' The area inside the axes. ISeries maps values to pixels and back through it.
        Friend Function PlotArea() As Rectangle
            ' The plot area has fixed margins in this stub, while TeeChart sizes its chart
            ' rectangle from the titles, axis labels and legend.
            Return New Rectangle(50, 30, Width - 70, Height - 60)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = PlotArea()
            Dim rightAlign As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim centre As New StringFormat With {.Alignment = StringAlignment.Center}

            g.FillRectangle(Brushes.White, r)
            g.DrawLine(Pens.Black, r.Left, r.Top, r.Left, r.Bottom)
            g.DrawLine(Pens.Black, r.Left, r.Bottom, r.Right, r.Bottom)
            ' Only the two ends of each axis are labelled here, while TeeChart labels each
            ' increment along the axis.
            g.DrawString(Axis.Left.Maximum.ToString("0.##"), Font, Brushes.Black, r.Left - 3, r.Top, rightAlign)
            g.DrawString(Axis.Left.Minimum.ToString("0.##"), Font, Brushes.Black, r.Left - 3, r.Bottom, rightAlign)
            g.DrawString(Axis.Bottom.Minimum.ToString("0.##"), Font, Brushes.Black, r.Left, r.Bottom + 3, centre)
            g.DrawString(Axis.Bottom.Maximum.ToString("0.##"), Font, Brushes.Black, r.Right, r.Bottom + 3, centre)
            g.DrawString(Header.Text.ControlDefault, Font, Brushes.Black, Width / 2, 8, centre)
            Dim y As Integer = r.Top + 4
            For Each t As TeeChart.Tool In Tools.All
                g.DrawString(t.asAnnotation.Text, Font, Brushes.Black, r.Left + 4, y)
                y += Font.Height
            Next

            If ClipPoints Then g.SetClip(r)
            For Each s As TeeChart.ISeries In SeriesList
                s.Paint(g)
            Next
        End Sub

        Private Sub Chart_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
            RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent(e.X, e.Y))
        End Sub

        Private Sub Chart_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseMove
            RaiseEvent OnMouseMove(Me, New ITChartEvents_OnMouseMoveEvent(e.X, e.Y))
        End Sub

        Private Sub Chart_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
            RaiseEvent OnMouseUp(Me, New ITChartEvents_OnMouseUpEvent(e.X, e.Y))
        End Sub
    End Class
End Namespace
