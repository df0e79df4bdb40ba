' Drives the running main form through dyno pulls and checks the graph windows that follow them.
' The first test waits for the instant graph to fill during a pull, then repeats in testing mode,
' where the graph stays open until the chart is clicked. The second lets auto-graph open the
' compare window, loads the saved run file twice more as extra runs, then exercises the cursor, an
' averaged analog graph, picture, print, report and exit. Modal dialogs are met with Later then
' Answer, and private state is read through Member.
Imports System.Reflection

Public Class GraphTests

    ''' <summary>
    ''' Reads an instance property, public or not, by reflection; a name with no such property ends
    ''' in an exception.
    ''' </summary>
    Private Shared Function Prop(target As Object, name As String) As Object
        Return target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target)
    End Function

    <Fact>
    Public Sub InstantGraphDrawsThePullAndInTestModeStaysUntilClicked()
        Dim d = Live()
        Dim fg = CType(Member("fgraf"), Global.DynoMonitor.Fgraf)
        PullTests.Toggle(d.BUTAS, "autosave", True)
        PullTests.Toggle(d.BUTAG, "autograf", False)
        PullTests.Toggle(d.BUTINSTA, "instagraf", True)
        PullTests.Arm(d.CB2Point)
        Control("throttle=100")
        Dim dic = 0
        ' dic is read again on each poll because the pull may move it; Chart1 keeps two series per
        ' slot and Chart2 one, so dic = 2 means Chart1 series 2 and Chart2 series 1.
        Assert.True(WaitFor(Function()
                                dic = CInt(Member("dic"))
                                Return fg.Visible AndAlso fg.Chart1.Series(2 * dic - 2).Points.Count > 5 AndAlso fg.Chart2.Series(dic - 1).Points.Count > 5
                            End Function, 30))
        PullTests.Pull()
        ' Outside testing mode the instant graph hides by itself once the pull ends.
        Assert.False(UI(Function() fg.Visible))

        ' Two clicks bring the button to TESTING, as the next assertion checks.
        UI(Sub()
               d.BUTINSTA.PerformClick()
               d.BUTINSTA.PerformClick()
           End Sub)
        Assert.Equal("TESTING", UI(Function() d.BUTINSTA.Text))
        PullTests.Arm(d.CB2Point)
        PullTests.Pull()
        Assert.True(UI(Function() fg.Visible AndAlso fg.L2.Visible AndAlso fg.Chart1.Series(2 * CInt(Member("dic")) - 2).Points.Count > 5))
        ' A click on the chart closes the held graph and returns the button to INSTAGRAF.
        UI(Sub() Raise(fg.Chart1, "OnClick", EventArgs.Empty))
        Assert.False(UI(Function() fg.Visible))
        Assert.Equal("INSTAGRAF", UI(Function() d.BUTINSTA.Text))
        Assert.False(CBool(Member("play")))
        PullTests.Toggle(d.BUTINSTA, "instagraf", False)
    End Sub

    <Fact>
    Public Sub CompareGraphPlotsThePullAddsRunsFromFilesAndHasCursorSetupPicturesAndExit()
        Dim d = Live()
        Dim fc = CType(Member("fcomp"), Global.DynoMonitor.FComp)
        PullTests.Toggle(d.BUTAS, "autosave", True)
        PullTests.Toggle(d.BUTAG, "autograf", True)
        PullTests.Toggle(d.BUTINSTA, "instagraf", False)
        PullTests.Arm(d.CB2Point)
        PullTests.Pull()
        Assert.True(WaitFor(Function() fc.Visible, 20))
        Dim points = CInt(Member("points"))
        ' Str puts a space before a positive number, so runfile "RUN" and run 3 give "RUN 3.CSV".
        Dim saved = Path.Combine(Folder, Trim(CStr(Member("runfile"))) & Str(Member("run")) & ".CSV")
        UI(Sub()
               Assert.Equal(points, fc.Chart1.Series(0).Points.Count)
               Assert.Equal(points, fc.Chart2.Series(0).Points.Count)
               Assert.Equal("Total Torque", fc.LLM1.Text)
               Assert.Equal("Power kW", fc.LLM2.Text)
               Assert.Equal(fc.Chart1.Series(1).Points.Max(Function(p) p.YValues(0)).ToString("N1"), fc.LM2.Text)
               Assert.Equal("Dyno Speed", fc.Lax1.Text)
           End Sub)

        ' The click opens a modal file dialog, so it is posted without waiting and Answer types
        ' the path.
        Later(Sub() fc.ButFile.PerformClick())
        Answer(saved)
        ' The same file loaded again must give the same peak and a run label equal to the run
        ' number.
        Assert.True(WaitFor(Function() fc.Panel2.Visible AndAlso fc.Chart1.Series(2).Points.Count = points))
        Assert.Equal(UI(Function() fc.LM2.Text), UI(Function() fc.LM22.Text))
        Assert.Equal(Trim(Str(Member("run"))), UI(Function() fc.Lrun2.Text))
        Later(Sub() fc.ButG3.PerformClick())
        Answer(saved)
        Assert.True(WaitFor(Function() fc.Panel3.Visible AndAlso fc.Chart1.Series(5).Points.Count = points))

        ' A press at the chart's middle puts the cursor inside the middle 40% of the axis range.
        UI(Sub() Raise(fc.Chart1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fc.Chart1.Width \ 2, 100, 0)))
        UI(Sub()
               Dim ax = fc.Chart1.ChartAreas(0).AxisX
               Assert.Equal("Dyno Speed", fc.LabX.Text)
               Assert.InRange(CDbl(fc.LX1.Text), ax.Minimum + 0.3 * (ax.Maximum - ax.Minimum), ax.Minimum + 0.7 * (ax.Maximum - ax.Minimum))
               Assert.Equal(fc.LX1.Text, fc.LX2.Text)
           End Sub)

        ' GrafSet is read by reflection because it may not be public.
        Dim setup = CType(Prop(fc, "GrafSet"), Global.DynoMonitor.GrafSet)
        UI(Sub()
               fc.Button2.PerformClick()
               ' Target 3 swaps Chart1 for Chart3, whose point 4 is the mean of FileDat(1, i, 6)
               ' for i = 3, 4 and 5.
               setup.TBAnaTarg.Text = "3"
               setup.ButAnaGraf.PerformClick()
               setup.Button3.PerformClick()
           End Sub)
        UI(Sub()
               Assert.True(fc.Chart3.Visible AndAlso Not fc.Chart1.Visible)
               Dim y = fc.Chart3.Series(0).Points.Select(Function(p) p.YValues(0)).ToList()
               Dim raw = fc.FileDat
               Assert.Equal((raw(1, 3, 6) + raw(1, 4, 6) + raw(1, 5, 6)) / 3, y(4), 6)
               fc.Chart3.Refresh()
               Raise(fc.Chart3, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fc.Chart3.Width \ 2, 100, 0))
               Dim cursor = fc.Chart3.ChartAreas(0).CursorX.Position
               Assert.Equal(fc.Chart3.Series(0).Points.OrderBy(Function(p) Math.Abs(p.XValue - cursor)).First().XValue.ToString("N1"), fc.LX1.Text)
               fc.Button2.PerformClick()
               ' Target 0 brings Chart1 back for the steps after this one.
               setup.TBAnaTarg.Text = "0"
               setup.ButAnaGraf.PerformClick()
               setup.Button3.PerformClick()
           End Sub)

        Later(Sub() fc.ButPrint.PerformClick())
        Answer(Path.Combine(Folder, "graf.JPG"))
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(Folder, "graf.JPG"))))
        Dim pdf = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' A file in the PDF folder counts only if written after this moment.
        Dim clicked = DateTime.Now
        Later(Sub() fc.BtPrint.PerformClick())
        Answer(button:="OK")
        Assert.True(WaitFor(Function() Directory.Exists(pdf) AndAlso Directory.GetFiles(pdf).Any(Function(f) File.GetLastWriteTime(f) > clicked), 30), "nothing printed")
        Later(Sub() fc.ButRep.PerformClick())
        Answer(Path.Combine(Folder, "report.JPG"))
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(Folder, "report.CSV"))))
        Assert.Contains("Max Total Torque", File.ReadAllText(Path.Combine(Folder, "report.CSV")))

        UI(Sub() fc.ButGrafExit.PerformClick())
        Assert.False(UI(Function() fc.Visible))
        ' Exit keeps the window's width in GrafWidth.
        Assert.Equal(UI(Function() fc.Width), CInt(Member("GrafWidth")))
        PullTests.Toggle(d.BUTAG, "autograf", False)
    End Sub

End Class
