' Lets the user view and edit an eight-point sensor curve on a TeeChart plot, either by dragging
' points with the mouse or by typing into paired numeric boxes, and writes the result into
' Define.IndataConfig. Load finds the sensor's block address and runs Initial_Curve, which builds
' the default tables and fills DisCurve. Refurbish_display then copies DisCurve into chart series
' 0 and into the first eight X and Y boxes, and only after that is IsLoad set. From then on series
' 0 is the working copy: the mouse handlers and the box ValueChanged handlers each update it
' together with the matching boxes, and Button3 converts its Y values between display units.
' Button1 saves series 0 back into IndataConfig, X at block offsets 19 to 26 and Y at 27 to 34,
' and switches Curve_CommBox so that a later load reads the stored curve.
Imports TeeChart
Namespace CALTEDEX
Public Class Frm_curve
    ''' <summary>
    ''' Default curve tables, rebuilt on every load by Initial_Curve. Row 0 holds the X values and
    ''' row 1 the Y values. The column is Curve_CommBox.SelectedIndex, 0 to 15.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    ''' <summary>
    ''' X boxes in point order: index n is NumericUpDown(n+1), which is why the X handlers subtract
    ''' 1 from the number in a box's name. The loops in this form read and write indices 0 to 7.
    ''' </summary>
    Dim XNums() As NumericUpDown
    ''' <summary>
    ''' Y boxes in point order: index n is NumericUpDown(n+17), matching the subtraction of 17 in
    ''' the Y handlers.
    ''' </summary>
    Dim YNums() As NumericUpDown
    ''' <summary>
    ''' False while Load fills the boxes, so the ValueChanged handlers ignore those programmatic
    ''' changes and only react once Load has finished.
    ''' </summary>
    Dim IsLoad As Boolean = False
    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when no drag is in progress. OnMouseDown sets
    ''' it, OnMouseMove acts only when it is 0 or more, and OnMouseUp clears it.
    ''' </summary>
    Dim CurrentPoint As Int16
    ''' <summary>
    ''' Re-enables the main form that Load disabled, so closing by Cancel, OK or the window button
    ''' all return control to it.
    ''' </summary>
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True

    End Sub
    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Disables the main form while this one is open, and FormClosing undoes it.
        FrmMain.Enabled = False
        IsLoad = False
        ' Each sensor's settings occupy a block of 35 IndataConfig entries, so the block start is
        ' computed from the one-based sensor number. For example, Sensor_Frm_Num 3 gives
        ' Sensor_Addr1 2 and Sensor_Addr TALDAVEX6000_PY2 + 70. For 20 and above, the previously
        ' set addresses are kept.
        If Define.Sensor_Frm_Num < 20 Then
            Define.Sensor_Addr1 = Define.Sensor_Frm_Num - 1
            Define.Sensor_Addr = TALDAVEX6000_PY2 + 35 * Define.Sensor_Addr1

        End If
        ' OK is hidden when ComboBox2 of Frm_Sensor1 is at index 0, or at index 1 with ComboBox1
        ' at 1 or 3, so the curve can then only be viewed. Every other combination shows it.
        If Frm_Sensor1.ComboBox2.SelectedIndex = 0 Then
            Me.Button1.Visible = False
        Else
            If Frm_Sensor1.ComboBox2.SelectedIndex = 1 Then
                If Frm_Sensor1.ComboBox1.SelectedIndex = 1 Or Frm_Sensor1.ComboBox1.SelectedIndex = 3 Then
                    Me.Button1.Visible = False
                Else
                    Me.Button1.Visible = True
                End If
            Else
                Me.Button1.Visible = True
            End If
        End If

        ' Sets button captions from InitValue(1): 0 gives the Chinese captions and 1 the English
        ' ones. Any other value leaves the designer text.
        If InitValue(1) = 0 Then
            Button3.Text = "单位"
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf InitValue(1) = 1 Then
            Button3.Text = "Unit"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8, NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        YNums = New NumericUpDown() {NumericUpDown17, NumericUpDown18, NumericUpDown19, NumericUpDown20, NumericUpDown21, NumericUpDown22, NumericUpDown23, NumericUpDown24, NumericUpDown25, NumericUpDown26, NumericUpDown27, NumericUpDown28, NumericUpDown29, NumericUpDown30, NumericUpDown31, NumericUpDown32}
        ' Y boxes may go down to -50 for curve types 0 and 3. For other types they stop at 0.
        If (Curve_Type = 0) Or (Curve_Type = 3) Then
            For Each numUnit As NumericUpDown In YNums
                numUnit.Minimum = -50
            Next
        Else
            For Each numUnit As NumericUpDown In YNums
                numUnit.Minimum = 0
            Next
        End If

        ' Initial_Curve must run first, because it sizes DisCurve.Points to 8 entries and fills
        ' them for Refurbish_display.
        Initial_Curve()
        CurrentPoint = -1
        ' Refurbish_display sets the box values while IsLoad is still False, so no ValueChanged
        ' handler rewrites the chart during this first fill.
        Refurbish_display()
        IsLoad = True

    End Sub
    ''' <summary>
    ''' Copies the eight points of DisCurve into chart series 0 and into the X and Y boxes, then
    ''' sizes both axes around the data.
    ''' </summary>
    Private Sub Refurbish_display()
        ' These start at 0, so each minimum can only fall to zero or below and each maximum can
        ' only rise from zero. As a result, both axis ranges always include 0.
        Dim MaxTemp As Double, MinTemp As Double, MaxHum As Double, MinHum As Double

        Me.AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        Me.Text = Curve_Caption

        ' The chart header shows the curve name selected in Curve_CommBox.
        Me.AxTChart1.Header.Text.ControlDefault = Curve_CommBox.SelectedItem
        Dim i As Byte = 0
        ' Do...Loop Until i > 7 runs the body exactly eight times, for i from 0 to 7.
        Do
            Me.AxTChart1.Series(0).AddXY(DisCurve.Points(i).X, DisCurve.Points(i).Y, "", 255)
            If MaxTemp < DisCurve.Points(i).X Then MaxTemp = DisCurve.Points(i).X
            If MinTemp > DisCurve.Points(i).X Then MinTemp = DisCurve.Points(i).X
            If MaxHum < DisCurve.Points(i).Y Then MaxHum = DisCurve.Points(i).Y
            If MinHum > DisCurve.Points(i).Y Then MinHum = DisCurve.Points(i).Y
            XNums(i).Value = DisCurve.Points(i).X
            YNums(i).Value = DisCurve.Points(i).Y
            i = i + 1
        Loop Until i > 7
        ' The lower bound is 90% of the minimum less 5. The upper bound is 110% of the maximum for
        ' X and 120% for Y. For example, X from 0 to 156 and Y from 0 to 140 give an X axis of -5
        ' to 171.6 and a Y axis of -5 to 168.
        AxTChart1.Axis.Bottom.SetMinMax(MinTemp * 0.9 - 5, MaxTemp * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinHum * 0.9 - 5, MaxHum * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub

    ''' <summary>
    ''' Selects the clicked point for dragging and shows its pair of boxes in bold. Zoom is turned
    ''' off while a point is grabbed, so the drag moves the point instead of drawing a zoom
    ''' rectangle. A click on empty chart area turns zoom back on.
    ''' </summary>
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        CurrentPoint = Me.AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            Me.AxTChart1.Zoom.Enable = True
        Else
            Me.AxTChart1.Zoom.Enable = False
        End If
        ' The chart's Tag remembers the last highlighted index, so that point's boxes go back to
        ' regular font first. Tag therefore has to hold a value from 0 to 7 when this runs.
        Me.XNums(Me.AxTChart1.Tag).Font = New Font("Arial", 10.5, FontStyle.Regular)
        Me.YNums(Me.AxTChart1.Tag).Font = New Font("Arial", 10.5, FontStyle.Regular)
        If CurrentPoint >= 0 Then
            Me.XNums(CurrentPoint).Font = New Font("Arial", 10.5, FontStyle.Bold)
            Me.YNums(CurrentPoint).Font = New Font("Arial", 10.5, FontStyle.Bold)
            ' Only a hit updates Tag. A click on empty space keeps the previous index for the next
            ' click.
            Me.AxTChart1.Tag = CurrentPoint
        End If

    End Sub

    ''' <summary>
    ''' While a point is dragged, moves it to the mouse position, clamped to the visible axis
    ''' ranges, and copies its new values into its boxes.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim MoveSeries As TeeChart.ISeries = Me.AxTChart1.Series(0)
        If CurrentPoint > -1 Then
            ' For Y, a value above the left axis maximum is pinned to the maximum, and a value
            ' between 0 and the axis minimum is pinned to the minimum. Any negative value ends the
            ' handler before X is touched, so the point does not move on that mouse event.
            If MoveSeries.YScreenToValue(e.y) > Me.AxTChart1.Axis.Left.Maximum Then : MoveSeries.PointValue(CurrentPoint) = Me.AxTChart1.Axis.Left.Maximum
            ElseIf (MoveSeries.YScreenToValue(e.y) < Me.AxTChart1.Axis.Left.Minimum) And (MoveSeries.YScreenToValue(e.y) > 0) Then : MoveSeries.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
            ElseIf MoveSeries.YScreenToValue(e.y) < 0 Then : Exit Sub
            Else : MoveSeries.PointValue(CurrentPoint) = MoveSeries.YScreenToValue(e.y)
            End If
            ' X is rounded to a whole number by Format(..., "0"), and the string is converted back
            ' for each comparison. Above the bottom maximum it takes the maximum, and between 0
            ' and the minimum it takes the minimum. Below 0 it becomes 0; otherwise it takes the
            ' rounded mouse X.
            If Format(MoveSeries.XScreenToValue(e.x), "0") > Me.AxTChart1.Axis.Bottom.Maximum Then
                MoveSeries.ValueLists(0).Value(CurrentPoint) = Me.AxTChart1.Axis.Bottom.Maximum
            ElseIf (Format(MoveSeries.XScreenToValue(e.x), "0") < Me.AxTChart1.Axis.Bottom.Minimum) And (Format(MoveSeries.XScreenToValue(e.x), "0") > 0) Then
                MoveSeries.ValueLists(0).Value(CurrentPoint) = Me.AxTChart1.Axis.Bottom.Minimum
            ElseIf Format(MoveSeries.XScreenToValue(e.x), "0") < 0 Then
                MoveSeries.ValueLists(0).Value(CurrentPoint) = 0
            Else
                MoveSeries.ValueLists(0).Value(CurrentPoint) = Format(MoveSeries.XScreenToValue(e.x), "0")
            End If
            ' Keeps the X values in order: a point may not pass its left neighbour (there is none
            ' for index 0) or its right neighbour (none for index 7). For example, neighbours at
            ' 40 and 80 with a mouse X of 95 leave the point at 80. The test compares against the
            ' rounded mouse X, not the clamped value written above.
            If (CurrentPoint > 0) And (MoveSeries.ValueLists(0).Value(CurrentPoint - 1) > Format(MoveSeries.XScreenToValue(e.x), "0")) Then
                MoveSeries.ValueLists(0).Value(CurrentPoint) = MoveSeries.ValueLists(0).Value(CurrentPoint - 1)
            ElseIf (CurrentPoint < 7) And (MoveSeries.ValueLists(0).Value(CurrentPoint + 1) < Format(MoveSeries.XScreenToValue(e.x), "0")) Then
                MoveSeries.ValueLists(0).Value(CurrentPoint) = MoveSeries.ValueLists(0).Value(CurrentPoint + 1)
            End If

            ' Setting the boxes afterwards also fires the ValueChanged handlers, which write the
            ' same values back to the series and rescale the axes.
            Me.AxTChart1.Repaint()

            XNums(CurrentPoint).Value = MoveSeries.ValueLists(0).Value(CurrentPoint)
            YNums(CurrentPoint).Value = MoveSeries.PointValue(CurrentPoint)
        End If
        MoveSeries = Nothing
    End Sub


    ''' <summary>
    ''' Ends the drag, so later mouse moves leave the curve alone until OnMouseDown hits a point
    ''' again.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1
        Me.AxTChart1.Repaint()
    End Sub
    ''' <summary>
    ''' Rebuilds the three default tables, then fills DisCurve.Points with eight points chosen by
    ''' Curve_Type and the Curve_CommBox index. It also sets the unit label and the chart's unit
    ''' annotation. Each table string holds eight right-aligned five-character fields, read with
    ''' Mid$(s, t * 5 + 1, 5) and Val. For example, t = 2 reads characters 11 to 15, which is "
    ''' 116" in "  100  108  116 ...", giving 116.
    ''' </summary>
    Private Sub Initial_Curve()
        Dim i As Byte
        Dim k As Boolean
        '气体温度
        ReDim Edit_TemIn_Curve(1, 15)
        Edit_TemIn_Curve(0, 0) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 1) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 2) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 11) = "   50   54   59   63   67   71   76   80"
        Edit_TemIn_Curve(0, 12) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 13) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 14) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 15) = "  100  108  116  124  132  140  148  156"

        Edit_TemIn_Curve(1, 0) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 1) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 2) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 12) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 13) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 14) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 15) = "    0   20   40   60   80  100  120  140"
        '燃油压力
        ReDim Edit_OilIn_Curve(1, 15)
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 5) = "    5   10   15   20   25   30   35   45"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0  125  250  375  500  625  750 1000"
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"
        ReDim Edit_FuelIn_Curve(1, 15)
        '        油量
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"
        ' i is the curve index, used as the column of every table below.
        i = Curve_CommBox.SelectedIndex
        ' k chooses the source. True reads the sensor's saved curve from IndataConfig; False reads
        ' the default table. Index 2 always means saved, while index 10 means saved only for
        ' Curve_Type 1. Button1_Click switches the combo to these indices after saving.
        If (Curve_CommBox.SelectedIndex = 2) Or ((Curve_CommBox.SelectedIndex = 10) And (Curve_Type = 1)) Then
            k = True
        Else
            k = False
        End If

        ' The default unit label is the ohm sign, ChrW(937), at width 20. The mA and 0.1V cases
        ' below overwrite it.
        Label1.BackColor = Color.FromArgb(129, 255, 255)
        Label1.Width = 20
        Label1.Text = ChrW(937)

        ' Points 0 to 7 are the ones read by Refurbish_display and indexed by the mouse handlers
        ' and the save loop. For any Curve_Type other than 1, 2 or 3, no branch below runs, and
        ' the points keep the defaults this ReDim gives them.
        ReDim DisCurve.Points(7)
        ' Curve_Type 1 uses the pressure table, and its annotation starts at kPa.
        If Curve_Type = 1 Then
            Button3.Visible = True
            If Not k Then
                ' Index 1 labels X in mA, and Y is derived from X as (X - 4) * TrackBar9.Value /
                ' 16, so X = 4 always maps to 0. For example, X = 20 with TrackBar9 at 160 gives
                ' (20 - 4) * 10 = 160. Row 1 of the table is not read in this case.
                If Curve_CommBox.SelectedIndex = 1 Then
                    Label1.Width = 30
                    Label1.Text = "mA"
                    For t As Byte = 0 To 7
                        DisCurve.Points(t).X = Val(Mid$(Edit_OilIn_Curve(0, i), t * 5 + 1, 5))
                        DisCurve.Points(t).Y = (Val(Mid$(Edit_OilIn_Curve(0, i), t * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)

                    Next t

                Else
                    If Curve_CommBox.SelectedIndex = 5 Then
                        Label1.Text = "0.1V"
                    End If
                    For t As Byte = 0 To 7

                        DisCurve.Points(t).X = Val(Mid$(Edit_OilIn_Curve(0, i), t * 5 + 1, 5))
                        DisCurve.Points(t).Y = Val(Mid$(Edit_OilIn_Curve(1, i), t * 5 + 1, 5))
                    Next t

                End If
            Else
                If Curve_CommBox.SelectedIndex = 10 Then
                    Label1.Text = "0.1V"
                End If

                For t As Byte = 0 To 7
                    ' The saved curve takes X from block offsets 19 to 26 and Y from offsets 27 to
                    ' 34, the same slots that Button1_Click writes.
                    DisCurve.Points(t).X = Define.IndataConfig(Sensor_Addr + 19 + t)
                    DisCurve.Points(t).Y = Define.IndataConfig(Sensor_Addr + 27 + t)
                Next t

            End If
            ' The annotation text is the unit state: Button3_Click cycles it, and Button1_Click
            ' reads it to convert values back.
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
        ElseIf Curve_Type = 2 Then '温度曲线
            Button3.Visible = True
            If Not k Then
                For t As Byte = 0 To 7
                    DisCurve.Points(t).X = Val(Mid$(Edit_TemIn_Curve(0, i), t * 5 + 1, 5))
                    DisCurve.Points(t).Y = Val(Mid$(Edit_TemIn_Curve(1, i), t * 5 + 1, 5))
                Next t
            Else
                For t As Byte = 0 To 7
                    DisCurve.Points(t).X = Define.IndataConfig(Sensor_Addr + 19 + t)
                    DisCurve.Points(t).Y = Define.IndataConfig(Sensor_Addr + 27 + t)
                Next t
            End If
            AxTChart1.Tools(1).asAnnotation.Text = ChrW(176) + "C"
        ElseIf Curve_Type = 3 Then '油/油量曲线
            ' Curve_Type 3 follows the same pattern with the fuel table, including the mA rule for
            ' index 1. Its annotation is the full-width percent sign, ChrW(65285).
            If Not k Then
                If Curve_CommBox.SelectedIndex = 1 Then
                    Label1.Width = 30
                    Label1.Text = "mA"
                    For t As Byte = 0 To 7
                        DisCurve.Points(t).X = Val(Mid$(Edit_FuelIn_Curve(0, i), t * 5 + 1, 5))
                        DisCurve.Points(t).Y = (Val(Mid$(Edit_FuelIn_Curve(0, i), t * 5 + 1, 5)) - 4) * (Frm_Sensor1.TrackBar9.Value / 16)
                    Next t
                Else
                    For t As Byte = 0 To 7
                        DisCurve.Points(t).X = Val(Mid$(Edit_FuelIn_Curve(0, i), t * 5 + 1, 5))
                        DisCurve.Points(t).Y = Val(Mid$(Edit_FuelIn_Curve(1, i), t * 5 + 1, 5))
                    Next t
                End If
            Else
                For t As Byte = 0 To 7
                    DisCurve.Points(t).X = Define.IndataConfig(Sensor_Addr + 19 + t)
                    DisCurve.Points(t).Y = Define.IndataConfig(Sensor_Addr + 27 + t)
                Next t
            End If
            AxTChart1.Tools(1).asAnnotation.Text = ChrW(65285)

        End If
    End Sub


    ''' <summary>
    ''' Cancel closes without writing anything, so IndataConfig and Curve_CommBox keep their values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves series 0 into the sensor's block in IndataConfig. X goes to offsets 19 to 26
    ''' unchanged, and Y goes to offsets 27 to 34 after conversion from the unit named by the
    ''' annotation. Negative Y values are stored as 0 for pressure and for Curve_Type 3.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Curve_Type = 1 Then

            ' Pressure is stored in kPa. Psi is divided by 14.5 and multiplied by 100, so 29 Psi
            ' gives 200. Bar is multiplied by 100, so 1.5 Bar gives 150, and kPa is stored
            ' unchanged. Any other annotation text writes nothing for this type.
            If Me.AxTChart1.Tools.Item(1).asAnnotation.Text = "Psi" Then
                For i As Byte = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i) * 100 / 14.5
                    End If
                Next i
            ElseIf Me.AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa" Then
                For i As Byte = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)
                    End If
                Next i
            ElseIf Me.AxTChart1.Tools.Item(1).asAnnotation.Text = "Bar" Then
                For i As Byte = 0 To 7
                    IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(Sensor_Addr + 27 + i) = 0
                    Else
                        IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i) * 100
                    End If
                Next i
            End If
        ElseIf Curve_Type = 2 Then
            For i As Byte = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' Stored temperature is in °C, so a curve shown in °F goes back with (F - 32) / 1.8.
                If Me.AxTChart1.Tools.Item(1).asAnnotation.Text = ChrW(176) + "F" Then
                    IndataConfig(Sensor_Addr + 27 + i) = Cuint16((AxTChart1.Series(0).PointValue(i) - 32) / 1.8)
                Else
                    IndataConfig(Sensor_Addr + 27 + i) = Cuint16(AxTChart1.Series(0).PointValue(i))
                End If
            Next i
        ElseIf Curve_Type = 3 Then

            For i As Byte = 0 To 7
                IndataConfig(Sensor_Addr + 19 + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    IndataConfig(Sensor_Addr + 27 + i) = 0
                Else
                    IndataConfig(Sensor_Addr + 27 + i) = AxTChart1.Series(0).PointValue(i)
                End If
            Next i

        End If
        ' Points the combo at a saved-curve index, so a later Initial_Curve reads IndataConfig.
        ' For Curve_Type 1, index 5 becomes 10 and 10 stays 10; every other case becomes 2,
        ' matching the k test in Initial_Curve.
        If (Curve_CommBox.SelectedIndex = 5) And (Curve_Type = 1) Then
            Curve_CommBox.SelectedIndex = 10
        ElseIf (Curve_CommBox.SelectedIndex = 10) And (Curve_Type = 1) Then
        Else
            Curve_CommBox.SelectedIndex = 2

        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cycles the display unit of the Y values: Psi to kPa to Bar and back to Psi for pressure, and
    ''' °C to °F and back for temperature. Each step converts all eight Y values, rescales the left
    ''' axis and resets the number format, while X values are written back unchanged. Stored values
    ''' only change when Button1_Click saves.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i, j, k, n, m As Integer
        ' For example, 14.5 Psi becomes 100 kPa, then 1 Bar, then 14.5 Psi again.
        If AxTChart1.Tools.Item(1).asAnnotation.Text = "Psi" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100

            Next i
            ' The +5 and -5 remove the -5 lower margin used by Refurbish_display and apply it
            ' again after scaling. For example, a minimum of -5 Psi gives 0 / 14.5 * 100 - 5 = -5
            ' kPa.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"


        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "Bar"

            For j = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(j) = AxTChart1.Series(0).ValueLists(0).Value(j)
                AxTChart1.Series(0).PointValue(j) = AxTChart1.Series(0).PointValue(j) / 100


            Next j
            ' In Bar the margin is 1 instead of 5, and the Bar-to-Psi branch removes that 1 before
            ' scaling.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "Bar" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "Psi"
            For k = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(k) = AxTChart1.Series(0).ValueLists(0).Value(k)
                AxTChart1.Series(0).PointValue(k) = AxTChart1.Series(0).PointValue(k) * 14.5
            Next k
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = ChrW(176) + "C" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = ChrW(176) + "F"
            For n = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(n) = AxTChart1.Series(0).ValueLists(0).Value(n)
                ' °F = °C * 1.8 + 32, so 100 °C becomes 212 °F. The reverse branch applies (F -
                ' 32) / 1.8.
                AxTChart1.Series(0).PointValue(n) = AxTChart1.Series(0).PointValue(n) * 1.8 + 32
            Next n
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = ChrW(176) + "F" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = ChrW(176) + "C"
            For m = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(m) = AxTChart1.Series(0).ValueLists(0).Value(m)
                AxTChart1.Series(0).PointValue(m) = (AxTChart1.Series(0).PointValue(m) - 32) / 1.8
            Next m
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        End If

        ' Copies the converted values into the boxes. Because IsLoad is True, each changed Y box
        ' fires its ValueChanged handler, which writes the value back to the series and rescales
        ' the left axis again.
        For u As Byte = 0 To 7
            XNums(u).Value = AxTChart1.Series(0).ValueLists(0).Value(u)
            YNums(u).Value = AxTChart1.Series(0).PointValue(u)
        Next u

    End Sub

    ''' <summary>
    ''' Handles edits in the X boxes. "NumericUpDown" is 13 characters long, so Mid$ from character
    ''' 14 gives the number in the name, and subtracting 1 gives the point index. For example,
    ''' NumericUpDown5 gives index 4.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles NumericUpDown16.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown5.ValueChanged, _
    NumericUpDown15.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown12.ValueChanged, _
    NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown1.ValueChanged, _
    NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged
        Dim K As Short
        Dim MaxPress As Integer
        Dim Q As Short
        Dim MinPress As Integer

        If Not IsLoad Then Exit Sub
        Dim i As Byte
        i = Mid$(CType(sender, NumericUpDown).Name, 14, Len(CType(sender, NumericUpDown).Name) - 13) - 1
        ' Keeps the X values in non-decreasing order. An inner point is held between its
        ' neighbours, the first point only below the second, and the last only above the seventh.
        ' Writing a clamped value back fires this handler again, and that call then finds the
        ' order already kept.
        If (i > 0) And (i < 7) Then
            If XNums(i).Value < XNums(i - 1).Value Then
                XNums(i).Value = XNums(i - 1).Value
            End If
            If XNums(i).Value > XNums(i + 1).Value Then
                XNums(i).Value = XNums(i + 1).Value
            End If
        End If
        If i = 0 Then
            If XNums(i).Value > XNums(i + 1).Value Then
                XNums(i).Value = XNums(i + 1).Value
            End If

        End If
        If i = 7 Then
            If XNums(i).Value < XNums(i - 1).Value Then
                XNums(i).Value = XNums(i - 1).Value
            End If
        End If
        With Me.AxTChart1.Series(0)
            .ValueLists(0).Value(i) = XNums(i).Value
        End With
        ' MaxPress and MinPress start at 0 on each call, so the range always includes 0, as in
        ' Refurbish_display.
        For n As Byte = 0 To 7
            If MaxPress < XNums(n).Value Then MaxPress = XNums(n).Value
            If MinPress > XNums(n).Value Then MinPress = XNums(n).Value
        Next
        ' K and Q are locals that start at 0, so the axis is rescaled whenever the maximum or
        ' minimum is non-zero. The bottom axis uses the same 90%-less-5 and 110% margins as
        ' Refurbish_display.
        If K <> MaxPress Or Q <> MinPress Then
            K = MaxPress
            Q = MinPress
            AxTChart1.Axis.Bottom.SetMinMax(Q * 0.9 - 5, K * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Handles edits in the Y boxes. The number in the name minus 17 gives the point index, so
    ''' NumericUpDown20 gives 3. Y values have no ordering rule, so the value goes straight to the
    ''' series before the left axis is resized with the 120% upper margin.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles NumericUpDown32.ValueChanged, NumericUpDown31.ValueChanged, NumericUpDown30.ValueChanged, NumericUpDown29.ValueChanged, _
       NumericUpDown28.ValueChanged, NumericUpDown27.ValueChanged, NumericUpDown26.ValueChanged, NumericUpDown25.ValueChanged, _
       NumericUpDown24.ValueChanged, NumericUpDown23.ValueChanged, NumericUpDown22.ValueChanged, NumericUpDown21.ValueChanged, _
       NumericUpDown20.ValueChanged, NumericUpDown19.ValueChanged, NumericUpDown18.ValueChanged, NumericUpDown17.ValueChanged
        Dim K As Short
        Dim MaxPress As Integer
        Dim Q As Short
        Dim MinPress As Integer
        If Not IsLoad Then Exit Sub
        Dim nu As NumericUpDown
        nu = sender
        Dim i As Byte
        i = Mid$(nu.Name, 14, Len(nu.Name) - 13) - 17
        AxTChart1.Series(0).PointValue(i) = YNums(i).Value
        For t As Byte = 0 To 7
            If MaxPress < YNums(t).Value Then MaxPress = YNums(t).Value
            If MinPress > YNums(t).Value Then MinPress = YNums(t).Value

        Next t

        If K <> MaxPress Or Q <> MinPress Then
            K = MaxPress
            Q = MinPress
            AxTChart1.Axis.Left.SetMinMax(Q * 0.9 - 5, K * 1.2)

        End If
        AxTChart1.Repaint()

    End Sub

    ''' <summary>
    ''' Enter in an X box moves focus to the Y box of the same point and selects its text, so a
    ''' curve can be typed as X, Enter, Y, Enter.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown16.KeyUp, NumericUpDown8.KeyUp, _
    NumericUpDown7.KeyUp, NumericUpDown6.KeyUp, NumericUpDown5.KeyUp, NumericUpDown15.KeyUp, _
    NumericUpDown14.KeyUp, NumericUpDown13.KeyUp, NumericUpDown12.KeyUp, NumericUpDown4.KeyUp, NumericUpDown3.KeyUp, _
    NumericUpDown2.KeyUp, NumericUpDown1.KeyUp, NumericUpDown11.KeyUp, NumericUpDown10.KeyUp, NumericUpDown9.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim k As Byte
            k = Mid$(CType(sender, NumericUpDown).Name, 14, Len(CType(sender, NumericUpDown).Name) - 13) - 1
            YNums(k).Focus()
            YNums(k).Select(0, Len(YNums(k).Value))
        End If
    End Sub

    ''' <summary>
    ''' Enter in a Y box jumps to the next point's X box. From the last Y box (k = 7), focus stays
    ''' where it is.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
       Handles NumericUpDown32.KeyUp, _
       NumericUpDown31.KeyUp, _
       NumericUpDown30.KeyUp, _
       NumericUpDown29.KeyUp, _
       NumericUpDown28.KeyUp, _
       NumericUpDown27.KeyUp, _
       NumericUpDown26.KeyUp, _
       NumericUpDown25.KeyUp, _
       NumericUpDown24.KeyUp, _
       NumericUpDown23.KeyUp, _
       NumericUpDown22.KeyUp, _
       NumericUpDown21.KeyUp, _
       NumericUpDown20.KeyUp, _
       NumericUpDown19.KeyUp, _
       NumericUpDown18.KeyUp, _
       NumericUpDown17.KeyUp
        Dim k As Byte
        Dim nu As NumericUpDown
        If e.KeyCode = Keys.Enter Then
            nu = sender
            k = Mid$(nu.Name, 14, Len(nu.Name) - 13) - 17
            If k < 7 Then

                XNums(k + 1).Focus()
                XNums(k + 1).Select(0, Len(XNums(k + 1).Value))

            End If
        End If
    End Sub

End Class
End Namespace
