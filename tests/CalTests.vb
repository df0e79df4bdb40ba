''' <summary>
''' Runs the calibration features of a live DynoMonitor end to end: the calibration dialog and its
''' code lock, the friction coast-down fit, the controller's calibration block and the calibration
''' CSV file. Work on controls goes through UI. A click that opens a modal box is queued with Later,
''' and Answer then replies to that box. Effects on the controller are checked in the list Commands
''' returns and in controller.cal. Each test ends by putting back the settings, throttle and files
''' it changed.
''' </summary>
Public Class CalTests

    ''' <summary>Opens the calibration dialog as CalBut does; its buttons act only while it shows.</summary>
    Private Shared Sub OpenCals(d As Global.DynoMonitor.DynoMonitor)
        ' CalBut toggles the dialog, as the closing click at the end of the friction test shows,
        ' so it is clicked only while the dialog is hidden.
        UI(Sub() If Not d.Cals.Visible Then d.CalBut.PerformClick())
    End Sub

    <Fact>
    Public Sub CalDialogShowsValuesKeepsChannelEditsAppliesThemAndUnlocksWithTheCode()
        Dim d = Live()
        Dim c = d.Cals
        OpenCals(d)
        UI(Sub()
               Assert.Equal("0.165", c.TBDiam.Text)
               Assert.Equal("Dyno Speed", c.t1.Text)
               c.TBEngInert.Text = "0.05"
               c.TBgr.Text = "2"
               ' The equivalent inertia is the engine inertia times the square of the gear ratio:
               ' 0.05 × 2² = 0.2.
               Assert.Equal("0.2", c.LEngInertEquiv.Text)
               c.TBEngInert.Text = "0"
               c.TBgr.Text = "4"
               c.ChaName.SelectedIndex = 5
               Assert.Equal("Engine Torq", c.t1.Text)
               c.t1.Text = "Eng Torque"
               c.t6.Text = "80"
               ' Switching to channel 6 and back to 5 must show the unapplied edit again, so the
               ' dialog keeps per-channel edits until Button1 applies them.
               c.ChaName.SelectedIndex = 6
               Assert.Equal("Power kW", c.t1.Text)
               c.ChaName.SelectedIndex = 5
               Assert.Equal("Eng Torque", c.t1.Text)
               c.ButColSkin.PerformClick()
               c.ButColGage.PerformClick()
               Assert.Equal(Color.Tan, c.ButColSkin.BackColor)
               ' Button1 applies every pending edit and closes the dialog; the new name then shows
               ' on both LG2 and LD2.
               c.Button1.PerformClick()
               Assert.False(c.Visible)
               Assert.Equal("Eng Torque", d.LG2.Text)
               Assert.Equal("Eng Torque", d.LD2.Text)
               Assert.Equal(Color.Tan, d.Panel2.BackColor)
               Assert.Equal(Color.FromArgb(&HFF, &HE0, &HF0, &HFF), CType(d.Gage1.Image, Bitmap).GetPixel(2, 2))
           End Sub)

        OpenCals(d)
        Later(Sub() c.ButCalEnab.PerformClick())
        ' A wrong code leaves the fields locked, shown by their LightGray background.
        Answer("1")
        Assert.Equal(Color.LightGray, UI(Function() c.TBDiam.BackColor))
        Later(Sub() c.ButCalEnab.PerformClick())
        Dim code = 0
        Assert.True(WaitFor(Function()
                                Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                If box Is Nothing Then Return False
                                Dim prompt = box.Controls.OfType(Of Label).First().Text
                                ' The code is read from the number that follows "(" in the prompt.
                                ' The accepted answer is a tenth of it, truncated: a prompt
                                ' holding (12345) is answered with 1234.
                                code = CInt(Val(Mid(prompt, InStr(prompt, "(") + 1)))
                                Return True
                            End Function))
        Answer(CStr(Int(code / 10)))
        Assert.Equal(Color.White, UI(Function() c.TBDiam.BackColor))

        OpenCals(d)
        UI(Sub()
               c.ChaName.SelectedIndex = 9
               c.t4.Text = "6"
           End Sub)
        ' AFR (A1) reads 14.0 at a factor of 3 and an offset of 8; twice the factor gives 20.0.
        Assert.True(WaitFor(Function() c.LCurr.Text = "VALUE: 20.0"), c.LCurr.Text)
        UI(Sub() c.t4.Text = "3")
        UI(Sub()
               c.ChaName.SelectedIndex = 5
               c.t1.Text = "Engine Torq"
               c.t6.Text = "50"
               ' Four more clicks after the first test's one bring the skin to Silver.
               For k = 1 To 4
                   c.ButColSkin.PerformClick()
                   c.ButColGage.PerformClick()
               Next
               c.Button1.PerformClick()
               Assert.Equal("Engine Torq", d.LG2.Text)
               Assert.Equal(Color.Silver, d.Panel2.BackColor)
           End Sub)
    End Sub

    <Fact>
    Public Sub FrictionAutoCalibrationFitsTheCoastDownAndIsAcceptedOrRejected()
        Dim d = Live()
        For Each choice In {"OK", "Cancel"}
            ' The value before the fit, to tell an accepted result from a cancelled one.
            Dim before = CDbl(Member("frictoff"))
            Manual(d)
            UI(Sub()
                   d.ButPreset.PerformClick()
               End Sub)
            Control("throttle=60")
            ' The roller is driven above 2000 and then left to coast with the throttle shut, which
            ' the fit works from.
            Assert.True(WaitFor(Function() Analog(1) > 2000, 30))
            Control("throttle=0")
            OpenCals(d)
            Later(Sub() d.Cals.ButAF.PerformClick())
            Answer()
            Assert.True(WaitFor(Function() CBool(Member("FACon"))), "no auto calibration at " & Analog(1))
            ' While the fit runs, frictoff reads zero.
            Assert.Equal(0.0, CDbl(Member("frictoff")))
            UI(Sub()
                   d.TBTarg.Text = "30"
                   ' Setting Text does not raise LostFocus, so the handler is invoked directly to
                   ' commit the target of 30.
                   Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
               End Sub)
            SetMember("temp", 0)
            Answer(button:=choice)
            ' temp is cleared first and then reads 1 after OK and 2 after Cancel, which shows that
            ' the answer was handled.
            Assert.True(WaitFor(Function() CInt(Member("temp")) = If(choice = "OK", 1, 2)))
            Assert.False(CBool(Member("FACon")))
            If choice = "OK" Then
                Assert.NotEqual(before, CDbl(Member("frictoff")))
            Else
                Assert.Equal(before, CDbl(Member("frictoff")))
            End If
            UI(Sub() If d.Cals.Visible Then d.CalBut.PerformClick())
        Next
        UI(Sub() d.ButPreset.PerformClick())
    End Sub

    <Fact>
    Public Sub ControllerCalibrationsAreReadEditedWrittenBurntTaredAndScaledToATargetTorque()
        Dim d = Live()
        Dim cc = CType(Member("contcals"), Global.DynoMonitor.ContCals)
        OpenCals(d)
        Later(Sub() d.Cals.Button3.PerformClick())
        Assert.True(WaitFor(Function() cc.Visible))
        UI(Sub()
               ' Str puts a leading space before a positive number, hence " 4000"; the values are
               ' the controller's default block.
               Assert.Equal(" 4000", cc.TextBox23.Text)
               Assert.Equal(" 8000", cc.TBMaxRPM.Text)
               Assert.Equal(" 3", cc.TextBox17.Text)
           End Sub)
        ' Counts the commands logged so far, so later checks look only at new ones.
        Dim n = Commands().Length
        Dim byte8 = UI(Function() cc.TextBox6.Text)
        UI(Sub()
               cc.TBMaxRPM.Text = "7000"
               cc.TextBox6.Text = "300"
               cc.ButSetCC.PerformClick()
           End Sub)
        Assert.True(Received(Function(c) c.StartsWith("L "), n))
        Dim block = Commands().Skip(n).First(Function(c) c.StartsWith("L ")).Substring(2).Split(" "c).Select(Function(b) CInt(b)).ToArray()
        ' Indexes here start at 0, one less than the controller's block array: 7000 = 88 + 256 ×
        ' 27 sits in bytes 25 and 26.
        Assert.Equal(7000, block(25) + 256 * block(26))
        ' The 300 typed into TextBox6 goes out as 255, the largest byte.
        Assert.Equal(255, block(7))
        Dim sum = block.Where(Function(b, i) i <> 42).Sum()
        ' Byte 42 is the checksum: 128 plus the low seven bits of the sum of every other byte.
        Assert.Equal(128 + (sum And 127), block(42))
        UI(Sub() cc.ButBurn.PerformClick())
        Assert.True(Received(Function(c) c = "G", n))
        ' Burning makes the controller store exactly the block last sent.
        Assert.Equal(block.Select(Function(b) CByte(b)).ToArray(), File.ReadAllBytes(Path.Combine(Folder, "controller.cal")))
        Manual(d)
        UI(Sub() d.ButPreset.PerformClick())
        Thread.Sleep(500)
        UI(Sub() cc.ButTare.PerformClick())
        Assert.True(Received(Function(c) c = "Z", n))

        UI(Sub()
               d.TBTarg.Text = "20"
               Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Control("throttle=50")
        Assert.True(WaitFor(Function() Analog(4) > 79 AndAlso Speed() > 400, 30))
        Dim measured = 0.0
        Later(Sub()
                  measured = Analog(4)
                  cc.TBTargNm.Text = "100"
                  cc.ButCalSet.PerformClick()
              End Sub)
        Answer()
        ' The new torque calibration is Int(100 / measured × 4000) written through Str: a reading
        ' of 80 gives " 5000".
        Assert.True(WaitFor(Function() cc.TextBox23.Text = Str(Int(100 / measured * 4000))))
        Thread.Sleep(1000)
        ' After the rescale, the same load reads close to the 100 Nm target.
        Assert.InRange(Analog(4), 95, 105)
        ' Puts back the original block, with byte 8 as it was read, and leaves the controller's
        ' mode.
        UI(Sub()
               cc.TextBox23.Text = "4000"
               cc.TBMaxRPM.Text = "8000"
               cc.TextBox6.Text = byte8
               cc.ButSetCC.PerformClick()
               cc.ButExit.PerformClick()
               d.ButPreset.PerformClick()
           End Sub)
        Control("throttle=0")
    End Sub

    <Fact>
    Public Sub SavedCalibrationLoadsBackTheSameAndKeepsABackup()
        Dim d = Live()
        Dim first = File.ReadAllText(CalFile)
        OpenCals(d)
        UI(Sub()
               d.TogRPM.PerformClick()
               d.Cals.CBSAEComp.Checked = True
               d.Cals.Button1.PerformClick()
           End Sub)
        CallOn("savecal")
        ' Saving first copies the previous file to TestCalBAK.CSV.
        Assert.Equal(first, File.ReadAllText(Path.Combine(Folder, "TestCalBAK.CSV")))
        Dim saved = File.ReadAllText(CalFile)
        Assert.Contains("RpmRef, Engine", saved)
        Assert.Contains("OBDchON, 4", saved)
        CallOn("Defaults")
        ' Defaults is followed by setting CalFile again, so loadcals reads the test file.
        SetMember("CalFile", CalFile)
        ' Setting DYNO first shows that loadcals itself sets ENGINE from RpmRef.
        UI(Sub() d.TogRPM.Text = "DYNO")
        CallOn("loadcals")
        Assert.True(CBool(Member("SAEcomp")))
        Assert.Equal("ENGINE", UI(Function() d.TogRPM.Text))
        CallOn("savecal")
        ' A second save after loading must be byte for byte the same as the first.
        Assert.Equal(saved, File.ReadAllText(CalFile))
        ' Restores the original calibration file and reloads it so later tests start from it.
        File.WriteAllText(CalFile, first)
        CallOn("loadcals")
        UI(Sub() d.Logging.Checked = True)
    End Sub

End Class
