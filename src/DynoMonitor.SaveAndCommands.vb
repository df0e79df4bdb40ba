' Saves the calibration and settings as one "Key,value" line each, and turns buttons and load-mode
' check boxes into short commands for the dyno controller on COMport. Almost every command is
' written only while COMport is open, so with no controller attached those clicks change only
' local state. The manual, RPM and road handlers set loadmode and LastLMode to 1, 2 or 3, and
' savecal later stores loadmode as LoadMode. Both exit paths send "M0" (manual load of zero)
' before ending, and they close file numbers 1 and 2. ButLog owns file number 2, and ButSav
' reopens file number 4 for each row it writes.
Imports System.IO.Ports
Imports System.Threading

Partial Public Class DynoMonitor
    Inherits Form

#Region "SaveSubs"

    ''' <summary>
    ''' Writes every setting as a "Key,value" line. It first keeps a single backup of the previous
    ''' file, so each save replaces the older backup.
    ''' </summary>
    Private Sub savecal()
        'Saves current calibration 

        FTop = Me.Top : FLeft = Me.Left : FHeight = Me.Height : FWidth = Me.Width

        ' The backup name is the file name up to its first dot plus "BAK.CSV", in the same folder;
        ' for example "Dyno.cal.csv" becomes "DynoBAK.CSV". The old backup is deleted first
        ' because RenameFile throws if the target exists. After the rename CalFile is gone, so the
        ' writer below creates it fresh.
        If System.IO.File.Exists(CalFile) Then   'back up old file

            Dim fpath As String
            Dim fa As New IO.FileInfo(CalFile)
            fpath = fa.DirectoryName
            tempstr = fa.Name
            If InStr(tempstr, ".") <> 0 Then
                tempstr = Mid(tempstr, 1, InStr(tempstr, ".") - 1) & "BAK.CSV"
            Else
                tempstr = tempstr & "BAK.CSV"
            End If
            If System.IO.File.Exists(fpath & "\" & tempstr) Then 'delete old file
                My.Computer.FileSystem.DeleteFile(fpath & "\" & tempstr)
            End If
            My.Computer.FileSystem.RenameFile(CalFile, tempstr)  'backup current parameter file

        End If
        'Write new file
        Using myFile As IO.StreamWriter = New IO.StreamWriter(CalFile)
            myFile.WriteLine("Contoso Dyno Works Dyno Shop Calibration File, DC5")
            myFile.WriteLine("TagLine," & tagline)
            myFile.WriteLine("Ver," & ver)
            myFile.WriteLine("Type," & dynotype)
            ' Str always writes a period as the decimal point and puts a leading space before
            ' non-negative numbers, so lines look like "RollerDiam, 12.5" and any reader must trim
            ' the value.
            myFile.WriteLine("RollerDiam," & Str(diam))
            myFile.WriteLine("DynoMaxRPM," & Str(RPMDynoMax))
            myFile.WriteLine("DynoMaxTrq," & Str(TorqDynoMax))
            myFile.WriteLine("Inertia," & Str(inert))
            myFile.WriteLine("FrictOFS," & Str(frictoff))
            myFile.WriteLine("FrictFact," & Str(frictfact))
            myFile.WriteLine("FrictQuad," & Str(FrictQuad))

            myFile.WriteLine("ComPort," & Str(compt))
            myFile.WriteLine("ComBR," & Str(comBR))
            myFile.WriteLine("PingSec," & Str(deltaT))
            myFile.WriteLine("GearRatio," & Str(gr))
            myFile.WriteLine("LastCal," & lastcal)

            myFile.WriteLine("Gage1," & Str(g1CH))    'spare GP ch saved for gage if 3 gage ch found
            myFile.WriteLine("Gage2," & Str(g2CH))    'spare GP ch saved for gage if 3 gage ch found
            myFile.WriteLine("Gage3," & Str(g3CH))    'spare GP ch saved for gage if 3 gage ch found
            myFile.WriteLine("Disp1," & Str(d1CH))     'LP DISPLACEMENT 1 is from speed accumulator board
            myFile.WriteLine("Disp2," & Str(d2CH))     'LP DISPLACEMENT 2 
            myFile.WriteLine("Disp3," & Str(d3CH))     'LP DISPLACEMENT 3 
            myFile.WriteLine("Disp4," & Str(d4CH))     'LP DISPLACEMENT 4

            ' The channel count comes first, then one CH line for each channel 1..nch with ten
            ' fields in this fixed order. An nch of 0 writes no CH lines.
            myFile.WriteLine("Channels," & Str(nch))
            For i = 1 To nch

                myFile.WriteLine("CH," & Analab(i) & "," & Anaunit(i) & "," & Str(anamin(i)) & "," & Str(anamax(i)) & "," & Str(anafact(i)) & "," & Str(anaofs(i)) & "," & Str(anafilt(i)) & "," & Str(anaMajTix(i)) & "," & Str(anaMinTix(i)) & "," & Anadec(i))

            Next i

            myFile.WriteLine("LogInt," & Str(saveint))
            myFile.WriteLine("Metric," & Str(powmaxu))
            myFile.WriteLine("InertEng," & Str(inerteng))
            myFile.WriteLine("RPMLoad," & Str(rpmload))
            myFile.WriteLine("ManLoad," & Str(manload))
            myFile.WriteLine("RPM1," & Str(rpm1))
            myFile.WriteLine("RPM2," & Str(rpm2))
            myFile.WriteLine("Load1," & Str(load1))
            myFile.WriteLine("Load2," & Str(load2))
            myFile.WriteLine("AcelFact," & Str(acel))
            myFile.WriteLine("LoadMode," & Str(loadmode))
            myFile.WriteLine("PullAnaCh," & Str(pgrafanach))
            ' DataPath, TuneCfg, RunFile and OBDInit are written as raw text without Str, so a
            ' comma inside them would split into extra fields.
            myFile.WriteLine("DataPath," & (datapath))
            myFile.WriteLine("PullRPM2," & Str(Peng2))
            myFile.WriteLine("PullDuration," & Str(PullDur))
            myFile.WriteLine("PullKp," & Str(PullKp))
            myFile.WriteLine("TuneCfg," & (TuneCal))
            myFile.WriteLine("TuneAcc," & Str(Tacc))
            myFile.WriteLine("SAEAuto," & Str(SAEauto))
            myFile.WriteLine("SAEComp," & Str(SAEcomp))
            myFile.WriteLine("SAETemp," & Str(SAEtemp))
            myFile.WriteLine("SAEPress," & Str(SAEpress))
            myFile.WriteLine("SAERh," & Str(SAErh))

            myFile.WriteLine("RunFile," & runfile)

            myFile.WriteLine("Xgraf," & Str(Xgraf))
            myFile.WriteLine("Y1graf," & Str(Y1Graf))
            myFile.WriteLine("Y2graf," & Str(Y2graf))
            myFile.WriteLine("Y3graf," & Str(Y3graf))
            myFile.WriteLine("AutoCloseGraf," & Str(AutoCloseGraf))
            myFile.WriteLine("AutoGraf," & Str(instagraf))
            myFile.WriteLine("AutoLoad," & Str(autoload))
            myFile.WriteLine("AutoComp," & Str(autograf))
            myFile.WriteLine("AutoSave," & Str(autosave))
            myFile.WriteLine("AutoTare," & Str(autotare))

            myFile.WriteLine("MaxAverage," & Str(MaxAV))
            myFile.WriteLine("MaxTracking," & Str(MaxON))
            myFile.WriteLine("Logo," & Str(logo))
            myFile.WriteLine("Lang," & Str(lang))
            myFile.WriteLine("Pening," & Str(admin))

            myFile.WriteLine("GrafFiltering," & Str(GraFilt))
            myFile.WriteLine("GrafXMin," & Str(GRx1))
            myFile.WriteLine("GrafXMax," & Str(GRx2))
            myFile.WriteLine("GrafYMax," & Str(GRy2))
            myFile.WriteLine("GrafY2Max," & Str(GR2Y2))
            myFile.WriteLine("GrafLineWidth," & Str(GLineW))
            myFile.WriteLine("GrafBackColor," & Str(GBaCol))
            myFile.WriteLine("GrafAFRTarget," & Str(GrAnaTarg))
            myFile.WriteLine("GrafTop," & Str(GrafTop))
            myFile.WriteLine("GrafLeft," & Str(GrafLeft))
            myFile.WriteLine("GrafWidth," & Str(GrafWidth))
            myFile.WriteLine("GrafHeight," & Str(GrafHeight))

            myFile.WriteLine("InstTop," & Str(INSTTop))
            myFile.WriteLine("InstLeft," & Str(INSTLeft))
            myFile.WriteLine("InstWidth," & Str(INSTWidth))
            myFile.WriteLine("InstHeight," & Str(INSTHeight))

            myFile.WriteLine("FTop," & Str(FTop))
            myFile.WriteLine("FLeft," & Str(FLeft))
            myFile.WriteLine("FWidth," & Str(FWidth))
            myFile.WriteLine("FHeight," & Str(FHeight))

            myFile.WriteLine("SkinColor," & Str(Cskin))
            myFile.WriteLine("GageColor," & Str(cgage))

            myFile.WriteLine("Analograf," & Str(AnaGrTop))
            myFile.WriteLine("FineGraf," & Str(grafgrid))
            myFile.WriteLine("BigSummary," & Str(bigsum))
            myFile.WriteLine("Graf2Last," & Str(G2Last))
            myFile.WriteLine("GrafAxiSame," & Str(GAxSame))
            myFile.WriteLine("GrafManX," & Str(GManX))
            myFile.WriteLine("GrafManY," & Str(GManY))
            myFile.WriteLine("GrafMan2Y," & Str(GMan2Y))

            myFile.WriteLine("Break2Point," & Str(brek2p))
            myFile.WriteLine("BreakRamp," & Str(brekramp))
            myFile.WriteLine("BreakStop," & Str(brekstop))
            myFile.WriteLine("BreakLoad," & Str(brekload))
            myFile.WriteLine("Remote," & Str(remote))
            myFile.WriteLine("RemoteChannel," & Str(remch))
            myFile.WriteLine("ScreenRefresh," & Str(scrnref))
            myFile.WriteLine("OBDPort," & Str(OBDportnum))
            myFile.WriteLine("OBDBaud," & Str(OBDbr))
            myFile.WriteLine("OBDInit," & OBDinit)
            myFile.WriteLine("OBDOn," & Str(OBDon))
            myFile.WriteLine("OBDInit," & OBDinit)

            ' Only the enabled OBD channels out of 1..12 get a line, each carrying its index. A
            ' channel with no line is off.
            For i = 1 To 12
                If OBDchon(i) Then myFile.WriteLine("OBDchON," & Str(i))
            Next i

            ' The RPM reference is taken from the toggle button's caption, not from a variable,
            ' and it is written with a space after the comma.
            If TogRPM.Text = "DYNO" Then
                myFile.WriteLine("RpmRef, Dyno")
            Else
                myFile.WriteLine("RpmRef, Engine")
            End If

            ' Lines held in spare(1..sparecnt) are copied back verbatim, so they survive a save
            ' unchanged even though this code does not interpret them.
            For i = 1 To sparecnt
                myFile.WriteLine(spare(i))
            Next

            ' END marks the end of the settings.
            myFile.WriteLine("END")
            myFile.Close()
            myFile.Dispose()

        End Using

    End Sub

    ''' <summary>
    ''' Uppercase "X" is the stop command, and lowercase "x" on the next button is the alarm reset,
    ''' so letter case alone tells them apart.
    ''' </summary>
    Private Sub EStop_Click(sender As Object, e As EventArgs) Handles EStop.Click
        If COMport.IsOpen Then COMport.Write("X")
    End Sub
    Private Sub AlarmReset_Click(sender As Object, e As EventArgs) Handles AlarmReset.Click
        If COMport.IsOpen Then COMport.Write("x")
    End Sub
    ''' <summary>
    ''' Asks for a port number and then a baud rate, and reopens the port. Cancelling the first
    ''' prompt changes nothing, but "V" is still sent if a port was already open.
    ''' </summary>
    Private Sub ComBut_Click(sender As Object, e As EventArgs) Handles ComBut.Click
        'Changes com port for arduino. 

        Dim oldBR As Integer
        serports = ""
        For Each sp As String In My.Computer.Ports.SerialPortNames
            serports = serports & sp & ", "
        Next
        cpstr = InputBox("Currently Reading From: " & Str(compt) & vbCr & vbCr & "Available Ports: " & serports, "Enter Dyno Controller Com Port ", Str(compt))
        If cpstr <> "" Then
            ' Val reads only leading digits, so "3" gives COM3 while "COM3" gives 0. LTrim removes
            ' the space Str puts before the number.
            compt = Val(cpstr)
            comstr = "COM" & LTrim(Str(compt))
            oldBR = comBR
            ' When a port was open, the suggested baud rate flips between 9600 and 115200. oldBR
            ' keeps the old rate for the prompt.
            If COMport.IsOpen Then
                ' SerialPort does not allow PortName to change while the port is open, so it is
                ' closed before the new name is set.
                COMport.Close()
                If comBR = 9600 Then
                    comBR = 115200
                Else
                    comBR = 9600
                End If
            End If
            COMport.PortName = comstr

            cpstr = InputBox("Baud Rate WAS: " & Str(oldBR) & vbCr & "Typically 9600 or 115200" & vbCr & "Enter Dyno Controller Com Baud Rate ", "", Str(comBR))
            If cpstr <> "" Then
                comBR = Val(cpstr)
            End If
            ' A non-numeric or zero baud entry gives Val = 0, and this line replaces it with 9600.
            If comBR = 0 Then comBR = 9600

            COMport.BaudRate = comBR
            COMport.ReadBufferSize = 64
            Try
                COMport.Open()
            Catch ex As Exception
                serports = ""
                For Each sp As String In My.Computer.Ports.SerialPortNames
                    serports = serports & sp & ", "
                Next
                ' After a failed open the user is asked again and the baud rate falls back to
                ' 9600. Entering 0 or nothing leaves the port closed, and so does a second failure.
                compt = Val(InputBox(comstr & " is unacessable." & vbCr & "Available Ports: " & serports, "Enter Dyno Controller Com Port #", 1, 5, 5))
                comstr = "COM" & LTrim(Str(compt))
                COMport.PortName = comstr
                COMport.BaudRate = 9600
                COMport.ReadBufferSize = 64
                Try
                    If compt <> 0 Then COMport.Open()
                Catch ex2 As Exception
                    MsgBox("Problem opening " & comstr & ": " & ex2.Message)
                End Try
            End Try
            ' Drops any bytes that were buffered before or during the reopen, so parsing starts
            ' with fresh data.
            If COMport.IsOpen Then COMport.DiscardInBuffer()

        End If

        ' Every opened port is sent "V", including when the first prompt was cancelled.
        If COMport.IsOpen Then COMport.Write("V")

    End Sub

    ''' <summary>
    ''' Every click sends "Z". Two clicks less than 1 apart in time also toggle autotare and the
    ''' button colour. For example, clicks at 10.2 and 10.7 are 0.5 apart and toggle it; a third
    ''' click at 11.0 toggles it back, because tareclick moves on with each click.
    ''' </summary>
    Private Sub BuTare_Click(sender As Object, e As EventArgs) Handles BuTare.Click
        If time - tareclick < 1 Then
            If autotare Then
                autotare = False
                BuTare.BackColor = butcol0
            Else
                autotare = True
                BuTare.BackColor = butcol1
            End If
        End If
        tareclick = time
        If COMport.IsOpen Then COMport.Write("Z")
    End Sub
    Private Sub ButEx_Click(sender As Object, e As EventArgs) Handles ButEx.Click

        ' Copies the dyno type from its text box before saving, so the Type line matches the
        ' screen. This exit always saves without asking.
        dynotype = TBDynoType.Text
        savecal()
        FileClose(1)
        FileClose(2)
        sendcmd = "M0"
        If COMport.IsOpen Then COMport.WriteLine(sendcmd)
        ' The 20 ms pause gives the "M0" line time to go out before End stops the process.
        Thread.Sleep(20)
        End
    End Sub
    Private Sub DynoMonitor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Saves current configuration 

        e.Cancel = True

        sendcmd = "M0"
        If COMport.IsOpen Then COMport.WriteLine(sendcmd)

        Thread.Sleep(20)

        Dim inpstr As String

        inpstr = InputBox("Save Calibrations?", "Save Calibrations Check", "NO")
        inpstr = UCase(inpstr)

        ' The check ignores case, and only "N" or "NO" skips saving. Cancelling the box returns
        ' "", which is neither, so it saves. Unlike ButEx, dynotype is not refreshed from
        ' TBDynoType first.
        If inpstr <> "N" And inpstr <> "NO" Then

            savecal()

        End If

        FileClose(1)
        FileClose(2)
        End

    End Sub
    ''' <summary>
    ''' Picks a log file and opens it as file number 2, replacing any earlier log on that number. It
    ''' writes a title line, a row of channel labels after "Time" and a row of units after "sec".
    ''' </summary>
    Private Sub ButLog_Click(sender As Object, e As EventArgs) Handles ButLog.Click
        Dim saveFileDialog1 As New SaveFileDialog
        Dim result As DialogResult

        With saveFileDialog1

            .FileName = SaveFile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Log File to SAVE to"

            result = .ShowDialog
            If result = Windows.Forms.DialogResult.OK Then
                SaveFile = (.FileName)

                FileClose(2)
                FileOpen(2, SaveFile, OpenMode.Output)

                WriteLine(2, "Contoso Dyno Works Dyno Controller Log Version: " & ver & "    Opened: " & Now())
                ' Write puts a comma after each value and quotes strings. WriteLine(2, " ") ends
                ' each header row with a quoted space.
                Write(2, "Time")
                For i = 1 To nch
                    Write(2, Analab(i))
                Next
                WriteLine(2, " ")
                Write(2, "sec")
                For i = 1 To nch
                    Write(2, Anaunit(i))
                Next
                WriteLine(2, " ")
                TextBox2.Text = SaveFile
            End If
        End With
    End Sub
    ''' <summary>
    ''' The first click picks a DAT file, writes the headers and one data row, then sets savedat.
    ''' Every later click appends one row without asking again.
    ''' </summary>
    Private Sub ButSav_Click(sender As Object, e As EventArgs) Handles ButSav.Click
        If savedat = False Then
            Dim saveFileDialog1 As New SaveFileDialog
            Dim result As DialogResult
            With saveFileDialog1
                ' Derives the suggested name from the log name, so "run1.csv" becomes "run1.DAT".
                ' Mixed case such as "Csv" is left unchanged.
                datafile = SaveFile.Replace("CSV", "DAT")
                datafile = datafile.Replace("csv", "DAT")
                .FileName = datafile
                .DefaultExt = "DAT"
                .Filter = "DAT|*.dat"
                .Title = "Data Logging File"
                result = .ShowDialog
                If result = Windows.Forms.DialogResult.OK Then
                    datafile = (.FileName)

                    FileClose(4)
                    FileOpen(4, datafile, OpenMode.Output)

                    WriteLine(4, "Contoso Dyno Works Dyno Controller Log Version: " & ver & "    Opened: " & Now())
                    Write(4, "Time (s)", "RPM1", "RPM2", "Torque Raw (Nm)", "Total Torque (Nm)", "Power (W)", "Load", "Throttle", "1:" & Analab(1), "2:" & Analab(2), "3:" & Analab(3), "4:" & Analab(4))
                    ' Each data row is time followed by analog(1..nch). The file is closed after
                    ' each write, so the rows are on disk even if the program ends suddenly.
                    WriteLine(4)
                    Write(4, time)
                    For i = 1 To nch
                        Write(4, analog(i))
                    Next
                    WriteLine(4)
                    FileClose(4)
                    savedat = True
                End If
            End With
        Else
            ' Reopens in Append mode so earlier rows are kept.
            FileOpen(4, datafile, OpenMode.Append) 'append data saver
            Write(4, time)
            For i = 1 To nch
                Write(4, analog(i))
            Next
            WriteLine(4)
            FileClose(4)

        End If
    End Sub

    ''' <summary>
    ''' Manual mode sends "M" followed by ten times the percent as an integer. For example, 45.5
    ''' gives Int = 455, Str gives " 455", and Mid from position 2 drops the space, so the command
    ''' is "M455". Values above 100 are replaced with 0.0.
    ''' </summary>
    Private Sub CBManD(sender As Object, e As EventArgs)   'manual load message

        If CBMan.Checked Then
            Ltarg.Text = "MANUAL %"
            ButPreset.Text = "ZERO"
            TBTarg.Text = manload.ToString("F1")
            If TBTarg.Text = "" Then TBTarg.Text = "0.0"   'doesn't like blanks in text value routine
            If Val(TBTarg.Text) > 100 Then TBTarg.Text = "0.0"
            sendcmd = "M" & Mid(Str(Int(10 * Val(TBTarg.Text))), 2, Len(Str(Int(10 * Val(TBTarg.Text))) - 1))
            If COMport.IsOpen Then
                ' The command is sent only when the port is open, the target box is not being
                ' edited and loadon is set. The 20 ms pause spaces it from any earlier write.
                If Not TBTarg.Focused Then   'don't send message th if editing
                    If loadon Then
                        Thread.Sleep(20)
                        COMport.WriteLine(sendcmd)
                    End If
                End If
            End If
            loadmode = 1
            LastLMode = 1
        End If
    End Sub
    Private Sub CBRPMD(sender As Object, e As EventArgs) Handles CBRPM.CheckedChanged  'RPM message

        If CBRPM.Checked Then
            Ltarg.Text = "SPEED RPM"
            ButPreset.Text = "CLAMP"
            ' The box shows rpmload times dgr, but the command carries rpmload itself with its
            ' fraction cut off. For example, rpmload 3000.7 sends "S3000".
            TBTarg.Text = (rpmload * dgr).ToString("F0")
            sendcmd = "S" & Mid(Str(Int(rpmload)), 2, Len(Str(Int(rpmload)) - 1))
            If COMport.IsOpen Then
                If Not TBTarg.Focused Then   'don't send message th if editing
                    If loadon Then
                        Thread.Sleep(20)
                        COMport.WriteLine(sendcmd)
                    End If
                End If
            End If
            loadmode = 2
            LastLMode = 2
        End If
    End Sub
    ''' <summary>
    ''' Road mode sends "R" plus the integer percent, so 80 sends "R80". Values above 255 are
    ''' replaced with 0.0. It uses the same three send conditions as the other modes.
    ''' </summary>
    Private Sub CBRoadD(sender As Object, e As EventArgs) Handles CBRoad.CheckedChanged

        If CBRoad.Checked Then
            Ltarg.Text = "ROAD %"
            ButPreset.Text = "100"
            TBTarg.Text = roadload.ToString("F0")
            If TBTarg.Text = "" Then TBTarg.Text = "0.0"   'doesn't like blanks in text value routine
            If Val(TBTarg.Text) > 255 Then TBTarg.Text = "0.0"
            sendcmd = "R" & Mid(Str(Int(Val(TBTarg.Text))), 2, Len(Str(Int((Val(TBTarg.Text)))) - 1))

            If COMport.IsOpen Then
                If loadon Then
                    If Not TBTarg.Focused Then   'don't send message th if editing
                        Thread.Sleep(20)
                        COMport.WriteLine(sendcmd)
                    End If
                End If
            End If
            loadmode = 3
            LastLMode = 3
        End If
    End Sub

#End Region

End Class
