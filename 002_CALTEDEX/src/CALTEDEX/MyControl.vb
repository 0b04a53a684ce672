Namespace CALTEDEX
''' <summary>
''' 参数设置控件：名称、数值框、单位、范围和滑动条。CTrackValue 为存储值 = 显示值 x CNTScale。
''' </summary>
Public Class MyControl
    Inherits UserControl

    ''' <summary>
    ''' Chooses what the extra label myShow shows: nothing, the value as a duration, or the value as
    ''' a percentage of CTrackValue_init.
    ''' </summary>
    Enum CVType
        正常显示
        显示时间
        百分比显示
    End Enum

    ''' <summary>
    ''' Raised once per change made in the number box or on the slider; changes made through
    ''' CTrackValue or the range properties raise nothing.
    ''' </summary>
    Public Event myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private myName As New Label
    Private myNum As New NumericUpDown
    Private myUnit As New Label
    Private myShow As New Label
    Private myRange As New Label
    Private myTrackBar1 As New TrackBar
    '程序赋值时不触发事件
    Private Setting As Boolean
    ''' <summary>
    ''' Divisor in CTrackValue's setter, so a zero scale makes that setter throw.
    ''' </summary>
    Private Scale_ As Long = 1
    Private Increment_ As Double = 1
    Private NumRightMove, RangeRightMove, TrackBarRightMove As Long
    Private TrackValue_init As Double
    Private Unit_init As String = ""
    Private ViewStyle As CVType = CVType.正常显示

    ''' <summary>
    ''' Children get fixed names so they can be found through Controls by name, and handlers are
    ''' attached last, after the initial layout.
    ''' </summary>
    Public Sub New()
        myName.Name = "myName" : myName.SetBounds(0, 6, 130, 18)
        myNum.Name = "myNum" : myNum.Width = 70
        myUnit.Name = "myUnit" : myUnit.Width = 40
        myShow.Name = "myShow"
        myRange.Name = "myRange" : myRange.Width = 95
        myTrackBar1.Name = "myTrackBar1"
        myTrackBar1.AutoSize = False
        myTrackBar1.TickStyle = TickStyle.None
        myTrackBar1.Size = New Size(130, 24)
        Controls.AddRange(New Control() {myName, myNum, myUnit, myShow, myRange, myTrackBar1})
        Size = New Size(570, 30)
        Arrange()
        AddHandler myNum.ValueChanged, AddressOf myNum_ValueChanged
        AddHandler myTrackBar1.ValueChanged, AddressOf myTrackBar1_ValueChanged
    End Sub

    '各部分的位置，*RightMove 左右移动数值框、范围和滑动条
    Private Sub Arrange()
        ' With no shifts, myNum spans 175 to 245, myUnit runs from 248 to 288, and myShow fills
        ' the 57 pixels up to myRange at 345. Math.Max keeps that width from going negative when
        ' the number box is moved far right.
        myNum.Location = New Point(175 + NumRightMove, 3)
        myUnit.Location = New Point(myNum.Right + 3, 6)
        myShow.Location = New Point(myUnit.Right, 6)
        myShow.Width = Math.Max(0, 345 + RangeRightMove - myShow.Left)
        myRange.Location = New Point(345 + RangeRightMove, 6)
        myTrackBar1.Location = New Point(440 + TrackBarRightMove, 3)
    End Sub

    Public Property CName() As String
        Get
            Return myName.Text
        End Get
        Set(ByVal value As String)
            myName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Changing the scale does not refresh the display; it affects only later reads and writes of
    ''' CTrackValue, so set it first.
    ''' </summary>
    Public Property CNTScale() As Long
        Get
            Return Scale_
        End Get
        Set(ByVal value As Long)
            Scale_ = value
        End Set
    End Property

    ''' <summary>
    ''' The increment is both the number box step and the width of one slider position, so the
    ''' slider range is recomputed.
    ''' </summary>
    Public Property CNumIncrement() As Double
        Get
            Return Increment_
        End Get
        Set(ByVal value As Double)
            Increment_ = value
            myNum.Increment = value
            SetTrackRange()
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return myNum.Maximum
        End Get
        Set(ByVal value As Double)
            myNum.Maximum = value
            SetTrackRange()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return myNum.Minimum
        End Get
        Set(ByVal value As Double)
            myNum.Minimum = value
            SetTrackRange()
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return myNum.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            myNum.DecimalPlaces = value
        End Set
    End Property

    Public Property CNumRightMove() As Long
        Get
            Return NumRightMove
        End Get
        Set(ByVal value As Long)
            NumRightMove = value
            Arrange()
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return myRange.Text
        End Get
        Set(ByVal value As String)
            myRange.Text = value
        End Set
    End Property

    Public Property CRangeRightMove() As Long
        Get
            Return RangeRightMove
        End Get
        Set(ByVal value As Long)
            RangeRightMove = value
            Arrange()
        End Set
    End Property

    Public Property CTrackBarRightMove() As Long
        Get
            Return TrackBarRightMove
        End Get
        Set(ByVal value As Long)
            TrackBarRightMove = value
            Arrange()
        End Set
    End Property

    '存储值 = 显示值 x CNTScale，超出范围时取边界值
    Public Property CTrackValue() As Long
        Get
            ' Example: with scale 10, a shown 24.5 reads back as 245.
            Return Math.Round(myNum.Value * Scale_)
        End Get
        Set(ByVal value As Long)
            ' Example: with scale 10 and maximum 60, 9999 becomes 999.9, which is clamped to 60
            ' and reads back as 600.
            Dim v As Decimal = CDec(value) / Scale_
            If v > myNum.Maximum Then v = myNum.Maximum
            If v < myNum.Minimum Then v = myNum.Minimum
            ' The flag keeps myNum's handler from raising the event, so ShowValue is called here
            ' instead.
            Setting = True
            myNum.Value = v
            Setting = False
            ShowValue()
        End Set
    End Property

    '百分比显示的基准值
    Public Property CTrackValue_init() As Double
        Get
            Return TrackValue_init
        End Get
        Set(ByVal value As Double)
            TrackValue_init = value
            ShowValue()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return myUnit.Text
        End Get
        Set(ByVal value As String)
            myUnit.Text = value
        End Set
    End Property

    Public Property CUnit_init() As String
        Get
            Return Unit_init
        End Get
        Set(ByVal value As String)
            Unit_init = value
            ShowValue()
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return ViewStyle
        End Get
        Set(ByVal value As CVType)
            ViewStyle = value
            ShowValue()
        End Set
    End Property

    '滑动条以 CNumIncrement 为一格
    Private Sub SetTrackRange()
        Setting = True
        myTrackBar1.Minimum = 0
        ' Example: a range of 0 to 60 with increment 0.1 gives 600 positions, and 24.5 sits at
        ' position 245.
        myTrackBar1.Maximum = Math.Max(0, Math.Round((myNum.Maximum - myNum.Minimum) / Increment_))
        myTrackBar1.Value = Math.Round((myNum.Value - myNum.Minimum) / Increment_)
        Setting = False
    End Sub

    '数值框与滑动条同步，百分比或时间显示
    Private Sub ShowValue()
        Setting = True
        ' Math.Min keeps a rounded position inside the slider's range.
        myTrackBar1.Value = Math.Min(myTrackBar1.Maximum, Math.Round((myNum.Value - myNum.Minimum) / Increment_))
        Setting = False
        Select Case ViewStyle
            Case CVType.百分比显示
                ' Example: value 110 with base 24 and unit "V" shows 26.4V.
                myShow.Text = Format(myNum.Value * TrackValue_init / 100, "0.##") & Unit_init
            Case CVType.显示时间
                ' The second argument turns the value into seconds: 90 with unit "min" is 5400 s,
                ' shown as "1h 30min ".
                myShow.Text = DisTime(myNum.Value, IIf(myUnit.Text = "min", 60, 1))
            Case Else
                myShow.Text = ""
        End Select
    End Sub

    Private Sub myNum_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Setting Then Exit Sub
        ShowValue()
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub

    Private Sub myTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Setting Then Exit Sub
        Setting = True
        ' Example: position 120 with increment 0.1 gives 12; CDec keeps the product in Decimal for
        ' the number box.
        myNum.Value = myNum.Minimum + myTrackBar1.Value * CDec(Increment_)
        Setting = False
        ShowValue()
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub
End Class
End Namespace
