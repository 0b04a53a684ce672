' Job 9: MyControl, the settings control of the configuration pages.
Public Class ControlTests

    ''' <summary>
    ''' Scale is set before any CTrackValue use, and one decimal place is shown whenever the step is
    ''' below 1, so 0.1 steps are visible.
    ''' </summary>
    Private Shared Function Make(ByVal scale As Long, ByVal increment As Double, ByVal max As Double, ByVal style As MyControl.CVType) As MyControl
        Dim c As New MyControl()
        c.CNTScale = scale
        c.CNumIncrement = increment
        c.CNumMax = max
        c.CNumMin = 0
        c.CNumPoint = If(increment < 1, 1, 0)
        c.CViewStyle = style
        Return c
    End Function

    <Fact>
    Public Sub StoredValueIsShownTimesScaleAndUserChangesAreRaised()
        ' With scale 10, step 0.1 and range 0 to 60, a stored 245 shows as 24.5 at slider position
        ' 245.
        Dim c = Make(10, 0.1, 60, MyControl.CVType.正常显示)
        Dim raised As Integer
        ' Counts events; setting CTrackValue must not raise any.
        AddHandler c.myTrackBar1_ValueChange, Sub(s, e) raised += 1
        c.CTrackValue = 245
        Assert.Equal(24.5D, CType(c.Controls("myNum"), NumericUpDown).Value)
        Assert.Equal(245, CType(c.Controls("myTrackBar1"), TrackBar).Value)
        Assert.Equal(0, raised)
        ' Out of range values stop at the ends.
        c.CTrackValue = 9999
        Assert.Equal(600L, c.CTrackValue)
        ' Setting the slider runs its ValueChanged as a drag would: 120 × 0.1 = 12, stored as 120,
        ' with one event.
        CType(c.Controls("myTrackBar1"), TrackBar).Value = 120
        Assert.Equal(12D, CType(c.Controls("myNum"), NumericUpDown).Value)
        Assert.Equal(120L, c.CTrackValue)
        Assert.Equal(1, raised)
    End Sub

    <Fact>
    Public Sub PercentAndTimeViewsShowTheirValue()
        Dim c = Make(1, 1, 200, MyControl.CVType.百分比显示)
        c.CUnit_init = "V"
        c.CTrackValue_init = 24
        c.CTrackValue = 110
        Assert.Equal("26.4V", c.Controls("myShow").Text)
        c = Make(1, 1, 7200, MyControl.CVType.显示时间)
        c.CTrackValue = 3661
        Assert.Equal("1h 1min 1s", c.Controls("myShow").Text)
        ' Unit "min" makes DisTime count minutes, so 90 becomes 5400 s.
        c.CUnit = "min"
        c.CTrackValue = 90
        Assert.Equal("1h 30min ", c.Controls("myShow").Text)
    End Sub
End Class
