Public Class LoadTests

    <Fact>
    Public Sub ManualSpeedAndRoadModesTargetsStepsKeysPresetAndLoadOnOff()
        Dim d = Live()
        ' Received skips the first n commands, so an M200 left in the log by an earlier test
        ' cannot match.
        Dim n = Commands().Length
        Manual(d)
        UI(Sub()
               d.TBTarg.Text = "20"
               ' The target is sent when the box loses focus, at ten times its value: 20 gives
               ' M200, 35 gives M350.
               Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Assert.True(Received(Function(c) c = "M200", n))
        ' Each up step adds 1 to the target, so 20 becomes M210. The "." key does the same, and
        ' "-" steps down.
        UI(Sub() d.ButUp.PerformClick())
        Assert.True(Received(Function(c) c = "M210", n))
        UI(Sub()
               d.ButUp.Focus()
               Raise(d, "OnKeyPress", New KeyPressEventArgs("."c))
           End Sub)
        Assert.True(Received(Function(c) c = "M220", n))
        UI(Sub() Raise(d, "OnKeyPress", New KeyPressEventArgs("-"c)))
        ' The search starts at the last logged command, because M210 is already in the log from
        ' the Up click.
        Assert.True(Received(Function(c) c = "M210", Commands().Length - 1))
        UI(Sub()
               d.TBTarg.Text = "35"
               Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Assert.True(Received(Function(c) c = "M350", n))
        UI(Sub() d.ButPreset.PerformClick())
        Assert.True(Received(Function(c) c = "M0", Commands().Length - 1))
        ' Speed mode starts at S3000, and ButDn lowers it by 100.
        UI(Sub() d.CBRPM.Checked = True)
        Assert.True(Received(Function(c) c = "S3000", n))
        UI(Sub() d.ButDn.PerformClick())
        Assert.True(Received(Function(c) c = "S2900", n))
        UI(Sub() d.CBRoad.Checked = True)
        Assert.True(Received(Function(c) c = "R100", n))
        Assert.True(WaitFor(Function() d.TBMode.Text = "ROAD LOAD"))
        n = Commands().Length
        ' Button1 toggles the load. The first press sends M0, shows LOAD OFF and clears road mode.
        ' The second press sends R100 again and re-checks road mode.
        UI(Sub() d.Button1.PerformClick())
        Assert.True(Received(Function(c) c = "M0", n))
        Assert.True(WaitFor(Function() d.TBMode.Text = "LOAD OFF" AndAlso Not d.CBRoad.Checked))
        UI(Sub() d.Button1.PerformClick())
        Assert.True(Received(Function(c) c = "R100", n))
        Assert.True(UI(Function() d.CBRoad.Checked))
        ' Ends in manual mode so the next test starts from a known state.
        Manual(d)
    End Sub

    <Fact>
    Public Sub EStopAlarmResetTareAndAutoTare()
        Dim d = Live()
        Dim n = Commands().Length
        UI(Sub() d.EStop.PerformClick())
        Assert.True(Received(Function(c) c = "X", n))
        ' After EStop, AlarmReset turns red and shows COMP until it is pressed, which sends
        ' lowercase x.
        Assert.True(WaitFor(Function() d.AlarmReset.BackColor = Color.Red AndAlso d.AlarmReset.Text = "COMP"))
        UI(Sub() d.AlarmReset.PerformClick())
        Assert.True(Received(Function(c) c = "x", n))
        Assert.True(WaitFor(Function() d.AlarmReset.Text = "ALARM"))
        ' Two tare clicks in one UI call send Z and leave autotare on, with the button light
        ' green.
        UI(Sub()
               d.BuTare.PerformClick()
               d.BuTare.PerformClick()
           End Sub)
        Assert.True(Received(Function(c) c = "Z", n))
        Assert.True(CBool(Member("autotare")))
        Assert.Equal(Color.LightGreen, UI(Function() d.BuTare.BackColor))
        ' Autotare is cleared directly so that it does not tare during later tests.
        SetMember("autotare", False)
    End Sub

    <Fact>
    Public Sub ComButReopensThePortAtAnotherBaudRate()
        Dim d = Live()
        Dim n = Commands().Length
        ' ComBut asks for the port first, in a prompt that names the current one, then for the
        ' baud rate. Accepting the default rate reopens COM7 at 115200, and V is sent.
        Later(Sub() d.ComBut.PerformClick())
        Assert.Contains("Currently Reading From:  7", Answer("7"))
        Answer()
        Assert.True(Received(Function(c) c = "V", n))
        Assert.True(WaitFor(Function() CType(Member("COMport"), IO.Ports.SerialPort).IsOpen AndAlso CType(Member("COMport"), IO.Ports.SerialPort).BaudRate = 115200))
        Thread.Sleep(500)
        Assert.True(WaitFor(Function() d.ComBut.BackColor = Color.LightGreen))
        ' A baud rate that is no number means 9600; a second port that fails leaves it closed.
        Later(Sub() d.ComBut.PerformClick())
        ' Port 99 cannot be opened, so a third prompt names it and asks for another port. 98 fails
        ' as well.
        Answer("99")
        Answer("fast")
        Assert.Contains("COM99 is unacessable", Answer("98"))
        Answer()
        Assert.False(UI(Function() CType(Member("COMport"), IO.Ports.SerialPort).IsOpen))
        Later(Sub() d.ComBut.PerformClick())
        ' COM7 is reopened so that frames flow again for later tests.
        Answer("7")
        Answer()
        Assert.True(WaitFor(Function() d.ComBut.BackColor = Color.LightGreen, 5))
    End Sub

    <Fact>
    Public Sub BrakeLoadsTheRollerDownToStartRpmAndRollerBrakeReleasesAfterFourSeconds()
        Dim d = Live()
        Manual(d)
        Assert.True(WaitFor(Function() d.TBMode.Text = "MAN LOAD"))
        ' In manual mode, two brake clicks in a row leave the mode at MAN LOAD.
        Assert.Equal("MAN LOAD", UI(Function()
                                        d.ButBrek.PerformClick()
                                        d.ButBrek.PerformClick()
                                        Return d.TBMode.Text
                                    End Function))
        UI(Sub()
               d.ButPreset.PerformClick()
           End Sub)
        Control("throttle=100")
        Assert.True(WaitFor(Function() Speed() > 3500, 30))
        Control("throttle=0")
        Dim n = Commands().Length
        ' Braking from above 3500 shows BRAKING and sends a positive M load. The button goes back
        ' to transparent once the speed is below 2100.
        UI(Sub() d.ButBrek.PerformClick())
        Assert.Equal("BRAKING", UI(Function() d.TBMode.Text))
        Assert.True(Received(Function(c) c.StartsWith("M") AndAlso Val(c.Substring(1)) > 0, n))
        Assert.True(WaitFor(Function() d.ButBrek.BackColor = Color.Transparent AndAlso Speed() < 2100, 30))
        UI(Sub()
               d.TBTarg.Text = "50"
               Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Assert.True(WaitFor(Function() Speed() < 150, 30))
        UI(Sub() d.ButPreset.PerformClick())
        n = Commands().Length
        ' The roller brake sends M500 and sets RolBrek. Within 8 seconds, counted from the entry
        ' after M500, it sends M0 and clears RolBrek.
        UI(Sub() d.BrollerBrek.PerformClick())
        Assert.True(Received(Function(c) c = "M500", n))
        Assert.True(CBool(Member("RolBrek")))
        Assert.True(Received(Function(c) c = "M0", n + 1, 8))
        Assert.False(CBool(Member("RolBrek")))
    End Sub

    <Fact>
    Public Sub RemoteBoxStepsTheLoadSwitchesItOffAndOnAndBrakes()
        Dim d = Live()
        Manual(d)
        UI(Sub()
               d.TBTarg.Text = "20"
               Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
           End Sub)
        ' One remote-box press: input 4 rests at 5 V for 400 ms, holds the given voltage for 600
        ' ms, then returns to 5 V.
        Dim press = Sub(volts As String)
                        Control("a4=5")
                        Thread.Sleep(400)
                        Control("a4=" & volts)
                        Thread.Sleep(600)
                        Control("a4=5")
                    End Sub
        Dim n = Commands().Length
        ' From target 20, 2.4 V steps down to M190, and 1.8 V steps back up to M200.
        press("2.4")
        Assert.True(Received(Function(c) c = "M190", n))
        press("1.8")
        Assert.True(Received(Function(c) c = "M200", n))
        ' The first 1.2 V press turns the load off and unchecks manual. The second restores manual
        ' at M200.
        press("1.2")
        Assert.True(WaitFor(Function() d.TBMode.Text = "LOAD OFF" AndAlso Not d.CBMan.Checked))
        n = Commands().Length
        press("1.2")
        Assert.True(Received(Function(c) c = "M200", n))
        Assert.True(UI(Function() d.CBMan.Checked))
        Control("throttle=100")
        UI(Sub() d.ButPreset.PerformClick())
        Assert.True(WaitFor(Function() Speed() > 3000, 30))
        Control("throttle=0")
        press("0.6")
        ' 0.6 V starts braking: the button turns red or brekon is set, and brekon clears again
        ' within 30 seconds.
        Assert.True(WaitFor(Function() d.ButBrek.BackColor = Color.Red OrElse CBool(Member("brekon")), 5))
        Assert.True(WaitFor(Function() Not CBool(Member("brekon")), 30))
    End Sub

End Class
