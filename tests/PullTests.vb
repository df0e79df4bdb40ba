''' <summary>
''' Drives the dyno form through complete pulls and checks the state sequence, the load commands
''' sent and the files saved. Toggle sets the option buttons. Arm then stops the roller under the
''' manual load and selects a pull mode. Pull holds full throttle while it records each change of
''' the mode text. Arm must run before Pull, because Pull expects the form to be waiting in IDLE.
''' </summary>
Public Class PullTests

    ''' <summary>Turns one of the AUTOMATIC OPTIONS buttons to the state asked for.</summary>
    Friend Shared Sub Toggle(button As Button, flag As String, wanted As Boolean)
        ' The button is clicked only when the state differs, since each click flips it; clicking a
        ' button already in the wanted state would turn it off.
        If CBool(Member(flag)) <> wanted Then UI(Sub() button.PerformClick())
        Assert.Equal(wanted, CBool(Member(flag)))
    End Sub

    ''' <summary>Stops the roller with the manual load, then arms the pull mode given.</summary>
    Friend Shared Sub Arm(pullMode As RadioButton)
        Dim d = Live()
        ' Throttle goes to zero first, so the manual load can bring the roller below 500 before a
        ' pull mode is armed.
        Control("throttle=0")
        UI(Sub()
               d.CB2Point.Checked = False
               d.CBAcel.Checked = False
               Manual(d)
               d.TBTarg.Text = "60"
               ' Raising OnLostFocus by hand commits the typed target, as leaving the box would.
               Raise(d.TBTarg, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Assert.True(WaitFor(Function() Speed() < 500, 30))
        UI(Sub()
               d.ButPreset.PerformClick()
               d.CBMan.Checked = False
               pullMode.Checked = True
           End Sub)
        Assert.True(WaitFor(Function() d.TBMode.Text = "IDLE: Increase speed"))
    End Sub

    ''' <summary>Full throttle until the pull is over and the roller is back below start rpm.</summary>
    Friend Shared Function Pull() As List(Of String)
        Dim d = Dyno()
        Dim states As New List(Of String)
        Control("throttle=100")
        Dim waited = Stopwatch.StartNew()
        Do
            ' Only the part before the colon is kept, so "PULL: a" and "PULL: b" both count as
            ' PULL.
            Dim s = UI(Function() d.TBMode.Text.Split(":"c)(0))
            ' Only changes are added, so states is the order of transitions, and a state that is
            ' entered again is listed again.
            If states.Count = 0 OrElse states.Last() <> s Then states.Add(s)
            If s = "UNLOADING" Then Control("throttle=0")
            Thread.Sleep(50)
        Loop Until (states.Contains("UNLOADING") AndAlso Speed() < 1900) OrElse waited.Elapsed.TotalSeconds > 60
        Return states
    End Function

    <Fact>
    Public Sub TwoPointPullRunsThroughItsStatesSavesItsFileAndRescalesTheLoads()
        Dim d = Live()
        Toggle(d.BUTAS, "autosave", True)
        Toggle(d.BUTAL, "autoload", True)
        Toggle(d.BUTAG, "autograf", False)
        Toggle(d.BUTINSTA, "instagraf", False)
        Later(Sub() d.ButRunFile.PerformClick())
        Answer(Path.Combine(Folder, "Pull.CSV"))
        Assert.True(WaitFor(Function() d.TBRunFile.Text = Path.Combine(Folder, "Pull") AndAlso d.ButRunFile.Text = "Pull"))
        ' A right press opens a prompt; answering 5 shows Run: 4, and the finished pull is saved
        ' as run 5.
        Later(Sub() Raise(d.ButRun, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        Answer("5")
        Assert.True(WaitFor(Function() d.ButRun.Text = "Run: 4"))
        Arm(d.CB2Point)
        ' The count taken here lets the check after the pull look only at commands sent during it.
        Dim n = Commands().Length
        Dim states = Pull()
        Assert.Equal({"IDLE", "LOADING", "PULL", "UNLOADING"}, states.Take(4))
        Assert.Equal("RUN:  5", UI(Function() d.ButRun.Text))
        Assert.True(Commands().Skip(n).Count(Function(c) c.StartsWith("M") AndAlso Val(c.Substring(1)) >= 100) > 5)
        Dim saved = Path.Combine(Folder, "Pull 5.CSV")
        Assert.True(WaitFor(Function() File.Exists(saved)))
        Dim lines = File.ReadAllLines(saved)
        Assert.StartsWith("Pull Data File: " & saved & ",   Run #:  5,    Points: ", lines(1))
        Assert.StartsWith("Time,Dyno Speed,Engine Speed", lines(3))
        Assert.Equal("END", lines.Last())
        Dim points = CInt(Member("points"))
        ' The file holds one line per point plus five other lines, among them the headers at
        ' lines(1) and lines(3) and the closing END.
        Assert.Equal(points + 5, lines.Length)
        Dim timelaps = CSng(Member("timelaps"))
        Dim load1 = CSng(Member("load1"))
        ' With timelaps 4: Int(500 / 4) / 10 = 12.5; with timelaps 25: Int(2000 / 25) / 10 = 8.
        ' Between 8 and 20 the load is not checked.
        If timelaps < 8 Then Assert.Equal(Int(10 * 10 * 5 / timelaps) / 10, load1, 1)
        If timelaps > 20 Then Assert.Equal(Int(10 * 10 * 20 / timelaps) / 10, load1, 1)
        ' Str gives a positive number a leading space, matching the box text.
        Assert.Equal(Str(load1), UI(Function() d.TBLoad1.Text))
        ' The loads and autoload are reset so later tests start from known values.
        UI(Sub()
               d.TBLoad1.Text = "10"
               Raise(d.TBLoad1, "OnLostFocus", EventArgs.Empty)
               d.TBLoad2.Text = "20"
               Raise(d.TBLoad2, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Toggle(d.BUTAL, "autoload", False)
    End Sub

    <Fact>
    Public Sub TimedPullHoldsItsAccelerationAndAsksWhereToSave()
        Dim d = Live()
        Toggle(d.BUTAS, "autosave", False)
        Toggle(d.BUTAG, "autograf", False)
        Toggle(d.BUTINSTA, "instagraf", False)
        UI(Sub()
               d.TBAcel.Text = "8"
               Raise(d.TBAcel, "OnLostFocus", EventArgs.Empty)
           End Sub)
        Arm(d.CBAcel)
        Dim saved = Path.Combine(Folder, "Timed.CSV")
        Dim answered As Boolean = False
        ' The save prompt appears during the pull, so it is answered on its own thread while Pull
        ' keeps polling.
        Dim answering As New Thread(Sub()
                                        Answer(saved)
                                        answered = True
                                    End Sub)
        answering.Start()
        Dim states = Pull()
        Assert.Equal({"IDLE", "LOADING", "PULL", "UNLOADING"}, states.Take(4))
        ' The wait is at most 30000 ms; answered shows whether the prompt was met.
        answering.Join(30000)
        Assert.True(answered)
        Assert.True(WaitFor(Function() File.Exists(saved)))
        ' The load rises while the roller gains speed faster than (rpm2 - rpm1) / 8 s.
        Dim loads = Commands().Where(Function(c) c.StartsWith("M")).Select(Function(c) Val(c.Substring(1))).ToList()
        Assert.True(loads.Max() > 100)
        Assert.InRange(CSng(Member("timelaps")), 3.0F, 20.0F)
    End Sub

End Class
