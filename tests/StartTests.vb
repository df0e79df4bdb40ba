''' <summary>
''' Checks the start-up state: the values read at start, the open serial port, the log header row,
''' the backup of the previous log and the drawn gauges.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartReadsTheCalibrationFileOpensItsPortAndWritesTheLogHeader()
        Dim d = Dyno()
        Assert.Equal({"2000", " 20", Path.Combine(Folder, "TestLOG.CSV")}, AtStart)
        Assert.True(UI(Function() CType(Member("COMport"), IO.Ports.SerialPort).IsOpen))
        Dim log = ReadShared(Path.Combine(Folder, "TestLOG.CSV"))
        Assert.StartsWith("""Time"",""Dyno Speed"",""Engine Speed""", log(1))
        ' The earlier log survives in the BAK file.
        Assert.Equal("previous log", File.ReadAllText(Path.Combine(Folder, "TestLOGBAK.CSV")))
        Assert.True(UI(Function() d.Visible AndAlso d.Gage1.Image IsNot Nothing AndAlso d.Gage3.Image IsNot Nothing))
    End Sub

End Class
