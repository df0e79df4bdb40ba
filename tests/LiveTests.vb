Public Class LiveTests

    <Fact>
    Public Sub FramesBecomeChannelValuesDisplaysAndPower()
        Dim d = Live()
        Control("throttle=40", "a1=2.0", "rh=63")
        Assert.True(WaitFor(Function() Analog(1) > 500 AndAlso d.TextBox1.Text.EndsWith(" 63"), 30))
        UI(Sub()
               Assert.StartsWith("Z", d.TextBox1.Text)
               Assert.Equal(Color.LightGreen, d.ComBut.BackColor)
               Assert.Equal(Analog(3).ToString("N0"), d.TBD1.Text)
               ' The derived channels keep fixed relations to the measured ones. Channel 3 is four
               ' times channel 1. Channel 7 is channel 5 × channel 1 × π/30000, so 100 × 3000 ×
               ' π/30000 ≈ 31.4. Channel 8 is channel 7 × 4/3, and channel 6 is channel 5 / 4.
               Assert.Equal(Analog(1) * 4, Analog(3), 0)
               Assert.Equal(Analog(5) * Analog(1) * Math.PI / 30000, Analog(7), 2)
               Assert.Equal(Analog(7) * 4 / 3, Analog(8), 2)
               Assert.Equal(Analog(5) / 4, Analog(6), 2)
               Assert.Equal(14.0, Analog(10), 1)
               ' The same frame twice: a speed offset adds no acceleration.
               Dim offset = CType(Member("anaofs"), Single())
               Dim was = offset(1)
               offset(1) = 10
               For i = 1 To 2
                   SetMember("RXtxt", d.TextBox1.Text)
                   CallOn("Display")
               Next
               ' The real offset goes back before the assertion, so frames after this test are
               ' parsed as before.
               offset(1) = was
               Assert.Equal(0.0F, CSng(Member("acell")))
               ' Humidity is the frame's last field, with no space after it.
               SetMember("SAEauto", True)
               SetMember("RXtxt", d.TextBox1.Text)
               CallOn("Display")
               SetMember("SAEauto", False)
               Assert.Equal(63.0, CDbl(Member("SAErh")))
           End Sub)
        Control("throttle=0")
    End Sub

    <Fact>
    Public Sub StoppedFramesTurnComButRedAndSendVAgainGarbledFramesAreShown()
        Dim d = Live()
        Dim before = Commands().Count(Function(c) c = "V")
        UI(Sub() CType(Member("COMport"), IO.Ports.SerialPort).Write("v"))
        Assert.True(WaitFor(Function() d.ComBut.BackColor = Color.Red, 5))
        Assert.True(Received(Function(c) c = "V", Commands().Length - 1))
        Assert.True(Commands().Count(Function(c) c = "V") > before)
        Assert.True(WaitFor(Function() d.ComBut.BackColor = Color.LightGreen, 5))
        UI(Sub()
               CType(Member("COMport"), IO.Ports.SerialPort).Write("v")
           End Sub)
        Thread.Sleep(300)
        UI(Sub()
               ' A frame that contains "!" is rejected: TextBox1 shows the invalid-input text
               ' instead of the frame, and ComBut turns red.
               SetMember("RXtxt", "Zgarbled frame with ! in it and long enough")
               GetType(Global.DynoMonitor.DynoMonitor).GetMethod("Display", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, Nothing)
               Assert.Equal("Invalid Serial Input", d.TextBox1.Text)
               Assert.Equal(Color.Red, d.ComBut.BackColor)
           End Sub)
        Assert.True(WaitFor(Function() d.ComBut.BackColor = Color.LightGreen, 5))
    End Sub

    <Fact>
    Public Sub LogRowsComeEveryFrameButLogPicksAnotherFileButSavAppendsPoints()
        Dim d = Live()
        Dim log = Path.Combine(Folder, "TestLOG.CSV")
        ' Row counts are taken 1.5 seconds apart, and more than five new rows must appear.
        Dim rows = ReadShared(log).Length
        Thread.Sleep(1500)
        Dim lines = ReadShared(log)
        Assert.True(lines.Length > rows + 5)
        ' The second-last line is used because splitting the trailing newline leaves an empty last
        ' entry. Every row has 29 comma-separated fields.
        Assert.Equal(29, lines(lines.Length - 2).Split(","c).Length)

        Dim other = Path.Combine(Folder, "Other.CSV")
        Later(Sub() d.ButLog.PerformClick())
        Answer(other)
        Assert.True(WaitFor(Function() d.TextBox2.Text = other))
        Thread.Sleep(1000)
        lines = ReadShared(other)
        Assert.StartsWith("""Contoso Dyno Works Dyno Controller Log", lines(0))
        ' The new log starts with a title line, and its third line holds the column names,
        ' beginning sec, RPM, RPM.
        Assert.Equal("""sec"",""RPM"",""RPM""", String.Join(",", lines(2).Split(","c).Take(3)))
        Assert.True(lines.Length > 5)

        Dim points = Path.Combine(Folder, "points.DAT")
        Later(Sub() d.ButSav.PerformClick())
        Answer(points)
        Assert.True(WaitFor(Function() File.Exists(points)))
        ' Only the first ButSav asks for a file. The second appends a point without a dialog,
        ' which gives four lines: header lines first, then a 29-field point row.
        UI(Sub() d.ButSav.PerformClick())
        lines = File.ReadAllLines(points)
        Assert.Equal(4, lines.Length)
        Assert.StartsWith("""Time (s)"",""RPM1""", lines(1))
        Assert.Equal(29, lines(3).Split(","c).Length)
    End Sub

End Class
