Public Class OtherTests

    <Fact>
    Public Sub MissingCalibrationFileGivesAMessageAndTheDefaults()
        Dim d = Live()
        SetMember("CalFile", Path.Combine(Folder, "NoSuchCal.CSV"))
        ' loadcals shows a message box when the file is missing, so it runs through Later and the
        ' message is answered. CalFile then falls back to the C:\Dynolab path, and the tagline
        ' shows its default text.
        Later(Sub() CallOn("loadcals"))
        Answer()
        Assert.True(WaitFor(Function() d.LTagline.Text = "For More Information Visit: WWW.dynolab.example"))
        Assert.Equal("C:\Dynolab\DynoShopCal.CSV", CStr(Member("CalFile")))
        SetMember("CalFile", CalFile)
        ' Reloading the test calibration brings back the tagline that the harness edited to begin
        ' with "Test bench".
        CallOn("loadcals")
        Assert.True(WaitFor(Function() d.LTagline.Text.StartsWith("Test bench")))
        UI(Sub() d.Logging.Checked = True)
    End Sub

    <Fact>
    Public Sub DisplayAndGaugeClicksPickTheirChannelAndARightClickResetsThePeak()
        Dim d = Live()
        Dim pick = CType(Member("dispsel"), Global.DynoMonitor.Ldunno)
        ' Clicking Display 1 opens the picker with its current channel, 3, checked. Setting
        ' channel 7 relabels the display as Power kW and shows channel 7 to one decimal.
        UI(Sub() Raise(d.TBD1, "OnClick", EventArgs.Empty))
        UI(Sub()
               Assert.True(pick.Visible AndAlso pick.RB3.Checked)
               Assert.Equal("Display 1", pick.Litem.Text)
               Assert.Equal("Engine Calc", pick.L3.Text)
               pick.RB7.Checked = True
               pick.BSet.PerformClick()
               Assert.Equal("Power kW", d.LD1.Text)
               Assert.False(pick.Visible)
           End Sub)
        Assert.True(WaitFor(Function() d.TBD1.Text = Analog(7).ToString("N1")))
        UI(Sub()
               ' The gauge receives MouseEventArgs because the mouse button matters. A left click
               ' opens the picker, and a right click resets the peak, as checked further on.
               Raise(d.Gage1, "OnClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
               Assert.Equal("Gage 1", pick.Litem.Text)
               pick.RB9.Checked = True
               pick.BSet.PerformClick()
               Assert.Equal("Load", d.LG1.Text)
               Assert.Equal("%", d.LUG1.Text)
               ' MaxON turns on peak tracking into aavmx for the rest of the test.
               SetMember("MaxON", True)
           End Sub)
        Control("throttle=30")
        Thread.Sleep(1000)
        Control("throttle=0")
        ' Display 1 goes back to channel 3 and gauge 1 to channel 1 before the peak is measured.
        UI(Sub()
               Raise(d.TBD1, "OnClick", EventArgs.Empty)
               pick.RB3.Checked = True
               pick.BSet.PerformClick()
               Raise(d.Gage1, "OnClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
               pick.RB1.Checked = True
               pick.BSet.PerformClick()
           End Sub)
        Control("throttle=50")
        Assert.True(WaitFor(Function() Analog(1) > 1500, 20))
        Control("throttle=0")
        Dim peak = CType(Member("aavmx"), Single())
        ' aavmx is the form's own array, so peak(1) follows it live. The wait ends once channel 1
        ' has fallen 300 below its peak, so the reset makes a visible change. A right click then
        ' sets the peak to the current value.
        Assert.True(WaitFor(Function() Analog(1) < peak(1) - 300, 30))
        UI(Sub()
               Assert.True(peak(1) > 1500)
               Raise(d.Gage1, "OnClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
               Assert.Equal(Analog(1), peak(1))
           End Sub)
        SetMember("MaxON", False)
    End Sub

    <Fact>
    Public Sub GearRatioToolShowsLiveRatiosAndSetsTheChosenOne()
        Dim d = Live()
        Dim tool = CType(Member("GearRatio"), Global.DynoMonitor.GearRatio)
        UI(Sub() d.Button2.PerformClick())
        Control("throttle=40")
        ' At throttle 40 the tool shows a live ratio of 2.5 in TBF2. TBRPM shows Str(Int(Speed1 ×
        ' 4)), so Speed1 812.6 gives " 3250".
        Assert.True(WaitFor(Function() Analog(1) > 1000 AndAlso tool.TBF2.Text = "2.5", 30))
        Assert.Equal(Str(Int(Global.DynoMonitor.DefineGlobals.Speed1 * 4)), UI(Function() tool.TBRPM.Text))
        UI(Sub()
               ' RadioButton7 takes the live ratio: gr and LGR become 2.5. RadioButton6 takes the
               ' typed factor instead, giving 4.
               tool.RadioButton7.Checked = True
               tool.ButSet.PerformClick()
           End Sub)
        Assert.Equal(2.5, Global.DynoMonitor.DefineGlobals.gr)
        Assert.True(WaitFor(Function() d.LGR.Text = "2.5"))
        UI(Sub()
               d.Button2.PerformClick()
               tool.TBFact.Text = "4"
               tool.RadioButton6.Checked = True
               tool.ButSet.PerformClick()
           End Sub)
        Assert.Equal(4.0, Global.DynoMonitor.DefineGlobals.gr)
        Control("throttle=0")
    End Sub

    <Fact>
    Public Sub ObdScannerOpensPollsChosenPidsIntoChannelsAndAWrongPortPrompts()
        Dim d = Live()
        Dim obd = CType(Member("FOBD"), Global.DynoMonitor.FOBD)
        ' The scanner opens on port 8 from the calibration with CB4 and CB9 chosen. CB5 is added,
        ' saved and opened, and the label shows the link is live.
        UI(Sub() d.ButOBD.PerformClick())
        UI(Sub()
               Assert.Equal("8", obd.TBport.Text)
               Assert.True(obd.CB4.Checked AndAlso obd.CB9.Checked AndAlso Not obd.CB5.Checked)
               obd.CB5.Checked = True
               obd.Bsave.PerformClick()
               obd.Bopen.PerformClick()
               Assert.Equal("OBD COMS LIVE", obd.Lverified.Text)
           End Sub)
        Control("throttle=50")
        ' Throttle 50 must show in channel 24 within 1.5, channel 19 must come within 150 of 3550,
        ' and channel 20 must rise above 50.
        Assert.True(WaitFor(Function() Math.Abs(Analog(24) - 50) < 1.5 AndAlso Math.Abs(Analog(19) - 3550) < 150 AndAlso Analog(20) > 50, 20))
        Dim sent = Commands("obd.log")
        ' ATZ, ATSP0 and ATE0 are the ELM327 reset, automatic-protocol and echo-off commands.
        ' 010C0D11 requests mode 01 PIDs 0C, 0D and 11 together.
        Assert.Equal({"ATZ", "ATSP0", "ATE0"}, sent.Take(3))
        Assert.Contains("010C0D11", sent)
        ' Trimmed replies keep a data byte of 41 (throttle 25.5 %).
        UI(Sub() obd.CBT.Checked = True)
        ' Throttle 25.5 % gives a data byte of 25.5 × 255 / 100 ≈ 65, which is hex 41.
        Control("throttle=25.5")
        Assert.True(WaitFor(Function() Math.Abs(Analog(24) - 25.5) < 0.5, 20))
        ' A second Bopen closes the link, and OBDon goes false.
        UI(Sub() obd.Bopen.PerformClick())
        Assert.False(CBool(Member("OBDon")))
        UI(Sub()
               d.ButOBD.PerformClick()
               obd.TBport.Text = "99"
           End Sub)
        ' Opening port 99 shows the available ports. Cancel leaves the scanner off.
        Later(Sub() obd.Bopen.PerformClick())
        Assert.Contains("Available Ports", Answer(button:="Cancel"))
        Assert.False(CBool(Member("OBDon")))
        ' Port 8 is restored, CB5 and CBT are unchecked, and the choices are saved before the
        ' scanner closes.
        UI(Sub()
               obd.TBport.Text = "8"
               obd.CB5.Checked = False
               obd.CBT.Checked = False
               obd.Bsave.PerformClick()
               obd.Bcansel.PerformClick()
           End Sub)
        Control("throttle=0")
    End Sub

    <Fact>
    Public Sub TuneWindowShowsLiveReadingsUntilClosed()
        Dim d = Live()
        Dim tune = CType(Member("Ftune"), Global.DynoMonitor.FTun)
        Control("throttle=30")
        ' The tune window fills from live frames: TBAFR must equal channel 10 to one decimal.
        ' ButClose hides the window.
        UI(Sub() d.BuTune.PerformClick())
        Assert.True(WaitFor(Function() tune.Visible AndAlso tune.TBSpeed.Text <> "" AndAlso tune.TBAFR.Text = Analog(10).ToString("N1")))
        Assert.Equal("Engine Speed (RPM)", UI(Function() tune.LSpeed.Text))
        UI(Sub() tune.ButClose.PerformClick())
        Assert.False(UI(Function() tune.Visible))
        Control("throttle=0")
    End Sub

    <Fact>
    Public Sub ScreenShotDealerMessageUnitsPeakRpmReferenceAndChinese()
        Dim d = Live()
        Dim shot = Path.Combine(Folder, "shot.JPG")
        ' The picture click opens a file dialog, so it runs through Later. The dialog is given the
        ' shot path.
        Later(Sub() Raise(d.PictureBox1, "OnClick", EventArgs.Empty))
        Answer(shot)
        Assert.True(WaitFor(Function() File.Exists(shot)))
        Later(Sub() d.PrintBut.PerformClick())
        Answer()
        UI(Sub()
               ' Each click on Lpow swaps between kW and hp. Clicking TBPowMax zeroes powmax.
               Raise(d.Lpow, "OnClick", EventArgs.Empty)
               Assert.Equal("hp", d.Lpow.Text)
               Raise(d.Lpow, "OnClick", EventArgs.Empty)
               Assert.Equal("kW", d.Lpow.Text)
               Raise(d.TBPowMax, "OnClick", EventArgs.Empty)
               Assert.Equal(0.0, CDbl(Member("powmax")))
               ' The text is set to DYNO first so that the click lands on ENGINE, which shows "
               ' 8000". The next click returns to " 2000".
               d.TogRPM.Text = "DYNO"
               d.TogRPM.PerformClick()
               Assert.Equal("ENGINE", d.TogRPM.Text)
               Assert.Equal(" 8000", d.Tbrpm1.Text)
               d.TogRPM.PerformClick()
               Assert.Equal(" 2000", d.Tbrpm1.Text)
               ' Manual is chosen afresh after CBCN so that the mode text is rewritten in Chinese.
               ' Unchecking CBCN alone brings back MAN LOAD.
               d.CBCN.Checked = True
               d.CBMan.Checked = False
               d.CBMan.Checked = True
           End Sub)
        Assert.True(WaitFor(Function() d.TBMode.Text = "手动加载"))
        UI(Sub() d.CBCN.Checked = False)
        Assert.True(WaitFor(Function() d.TBMode.Text = "MAN LOAD"))
    End Sub

    <Fact>
    Public Sub ResizingTheWindowRescalesGaugesAndFonts()
        Dim d = Live()
        Dim before = UI(Function() New Object() {d.Gage1.Width, d.TBG1.Font.Size, d.Width, d.Height, d.LUG2.Location})
        ' The window grows by 3/2, so 800 × 600 becomes 1200 × 900. The gauge must scale within
        ' 1.3 to 1.7 times, the font must grow past 1.2 times, and TBG1 and LG1 must share one
        ' font.
        UI(Sub() d.Size = New Size(CInt(before(2)) * 3 \ 2, CInt(before(3)) * 3 \ 2))
        UI(Sub()
               Assert.InRange(d.Gage1.Width, CInt(before(0)) * 1.3, CInt(before(0)) * 1.7)
               Assert.True(d.TBG1.Font.Size > CSng(before(1)) * 1.2)
               Assert.Equal(d.TBG1.Font, d.LG1.Font)
               d.Size = New Size(CInt(before(2)), CInt(before(3)))
           End Sub)
        ' Restoring the size must give back the exact gauge width.
        Assert.Equal(CInt(before(0)), UI(Function() d.Gage1.Width))
        ' A gauge label goes back to its place on the gauge.
        Assert.Equal(before(4), UI(Function() CObj(d.LUG2.Location)))
    End Sub

End Class
