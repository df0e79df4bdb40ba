' Handles the dyno form's side links: it opens and polls an OBD-II serial adapter that fills
' analog channels 16–27 from mode 01 replies, sends brake load commands over COMport, reads a
' voltage-coded remote, and fits a friction curve during a coast-down. obdprocess only exchanges
' data once openOBD has opened OBDport, and SaveFOBD sets OBDchon, which both builds each request
' and decides how replies are parsed. breaking composes sendcmd, which SendPullLoad resends at a
' limited rate. remoteCheck toggles braking and load through brek, brekrelease and the load-mode
' controls, using remoff as a one-action-per-press latch.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Management
Imports System.Text.RegularExpressions

Partial Public Class DynoMonitor
 Inherits System.Windows.Forms.Form

 '1 point breaking vars

 '********************** OBD-II vars:

 Private Sub openOBD() Handles FOBD.OBDOpen
  Dim e As Exception
  ' Acts as a toggle: when OBD is live, the same event closes the port and hides the form instead
  ' of opening it.
  If OBDon Then
   Console.WriteLine("Close OBD")
   OBDon = False
   FOBD.Hide()
   If OBDport.IsOpen Then OBDport.Close()
   FOBD.Lverified.Text = "OBD COMS CLOSED"
   Exit Sub
  Else
   If OBDport.IsOpen Then OBDport.Close()
   Console.WriteLine("Trying to OPEN OBD")
   OBDportnum = Val(FOBD.TBport.Text)
   OBDbr = Val(FOBD.TBBaud.Text)
   OBDinit = FOBD.TBInit.Text
   comstr = "COM" & LTrim(Str(OBDportnum))
   OBDport.PortName = comstr
   ' A blank or non-numeric baud field gives Val = 0, so the adapter falls back to 38400.
   If OBDbr = 0 Then OBDbr = 38400
   OBDport.BaudRate = OBDbr
   OBDport.ReadBufferSize = 512
   OBDport.Handshake = Handshake.None
   OBDport.RtsEnable = True
   OBDport.DtrEnable = True
   OBDport.ReadTimeout = 500
   OBDport.DtrEnable = True
   OBDport.RtsEnable = True
   Try
    OBDport.Open()
   Catch e
    Dim sp As String
    ' This open's own list: the field tempstr2 holds a friction calibration's tag line.
    Dim tempstr2 As String = ""
    ' On a failed open, builds a list of every serial port name plus the numbers of working
    ' devices named "USB Serial Port" to show the user.
    serports = ""
    For Each sp In My.Computer.Ports.SerialPortNames
     serports = serports & sp & ", "
    Next
    Dim searcher As New ManagementObjectSearcher("root\cimv2", _
  "SELECT * FROM Win32_PnPEntity WHERE ConfigManagerErrorCode = 0")
    For Each device As ManagementObject In searcher.Get()
     tempstr = device("Name")
     If tempstr.Contains("COM") AndAlso tempstr.Contains("USB Serial Port") Then
      Dim regex As New Regex("COM(\d+)")
      ' Keeps only the port number of a name like "USB Serial Port (COM3)", leaving "3" as a
      ' suggested port.
      tempstr = regex.Match(tempstr).Groups(1).Value
      compt = Val(tempstr)
      tempstr2 = tempstr2 & tempstr & ", "
     End If
    Next
    ' An empty answer (Cancel) leaves through Exit Sub with OBDon still False.
    cpstr = InputBox("Available Ports: (0 = offline), " & serports & vbCr & "Recomended: " & tempstr2, "Enter USB Com Port #", 1, 5, 5)
    If cpstr <> "" Then
     OBDportnum = Val(cpstr)
     comstr = "COM" & LTrim(Str(OBDportnum))
     OBDport.PortName = comstr
     cpstr = InputBox("Baud Rate: " & Str(OBDbr) & vbCr & "Typically 9600 or 38400" & vbCr & "Enter OBD Scanner Com Baud Rate ", "", Str(OBDbr))
     If cpstr <> "" Then OBDbr = Val(cpstr)
     OBDport.BaudRate = OBDbr
     ' The retry only happens when compt is non-zero; compt keeps the number from the last
     ' matching USB device, or its earlier value if none matched.
     If compt <> 0 And Not OBDport.IsOpen Then
      Try
       OBDport.Open()
      Catch ex As Exception
       MsgBox("Problem opening OBD port:" & ex.Message)
      End Try
     End If
    Else
     Exit Sub
    End If
   End Try
   Thread.Sleep(20)
   If OBDport.IsOpen Then
    ' The port is closed and reopened with short pauses before the ELM327-style setup: ATZ resets
    ' the adapter, ATSP0 picks the protocol automatically, ATE0 turns off echo, and then the
    ' user's init string is sent.
    OBDport.Close()
    Thread.Sleep(20)
    OBDport.Open()
    If OBDport.IsOpen Then
     OBDport.WriteLine("ATZ")
     Thread.Sleep(20)
     OBDport.WriteLine("ATSP0")
     Thread.Sleep(20)
     OBDport.WriteLine("ATE0")
     Thread.Sleep(20)
     OBDport.WriteLine(OBDinit)
     Thread.Sleep(20)
    End If
    OBDon = True
    FOBD.Lverified.Text = "OBD COMS LIVE"
    FOBD.Bopen.Text = "CLOSE PORT"
   Else
    OBDon = False
   End If
  End If

 End Sub

 Private Sub obdprocess()
  Dim j, k As Integer
  Dim ss As String()
  ReDim ss(20)
  Dim B(20) As Single
  Dim sendline As String
  If OBDport.IsOpen Then
   Dim reading As String
   ' Takes whatever has arrived since the previous call, so each reply is expected to answer the
   ' request sent at the end of the previous pass.
   If OBDport.BytesToRead >= 0 Then
    reading = OBDport.ReadExisting
    reading = reading.Replace(vbCr, "").Replace(vbLf, "")
    ' Multi-line replies carry headers such as "0: " and "1: ". Everything up to the first colon
    ' is dropped, and Substring(InStr + 1) also skips the colon and its space. The two padding
    ' spaces keep the substring in range when the colon is near the end.
    If InStr(reading, ":") Then
     reading = reading + "  "
     reading = reading.Substring(InStr(reading, ":") + 1)
     reading = reading.Replace("1: ", "").Replace("2: ", "").Replace("3: ", "")
    End If
    ' With CBT checked, leading noise is trimmed so the text starts at the first "41" (the mode 01
    ' reply marker) found by the 1-based Mid scan.
    If FOBD.CBT.Checked And Len(reading) > 3 Then
     If reading.Substring(0, 2) <> "41" Then
      For i = 1 To Len(reading) - 2
       If Mid(reading, i, 2) = "41" Then reading = Mid(reading, i) : Exit For
      Next
     End If
    End If
    FOBD.Lverified.Text = "OBD COMS RETURN:" & vbCr & reading
    ReDim ss(20)
    For i = 1 To 20
     ss(i) = ""
    Next
    ss = reading.Split(" "c)
    Try
     ann = ""
     If ss(0) = "41" Then
      j = 1
      k = 2
      ' Walks the enabled channels in order, with j pointing at the expected PID and k at its
      ' first data byte. For "41 0C 1A F8 0D 32", 0C reads 0x1AF8 = 6904, so rpm = 1726; then j =
      ' 4 and k = 5, so 0D reads 0x32 = 50 km/h. A channel whose PID does not match ss(j) is
      ' skipped without moving j.
      For i = 1 To 12
       If OBDchon(i) Then
        If ss(j) = OBDcmd(i) Then
         Dim pidAt As Integer
         pidAt = j
         If OBDBytes(i) = 1 Then
          B(j) = CInt("&H" & ss(k))
          k = k + 2
          j = j + 2
         Else
          ' Two-byte values are A*256+B, and the pointers then step past the PID and both data
          ' bytes.
          B(j) = CInt("&H" & ss(k)) * 256 + CInt("&H" & ss(k + 1))
          k = k + 3
          j = j + 3
         End If
         Select Case ss(pidAt)
          Case "04" 'engine load %
           analog(16) = B(pidAt) / 2.55
          Case "05" 'engine temp C
           analog(17) = B(pidAt) - 40
          Case "0B" 'manifold pressure kPa
           analog(18) = B(pidAt)
          Case "0C" 'engine rpm /min
           analog(19) = B(pidAt) / 4
          Case "0D" 'speed km/h
           analog(20) = B(pidAt)
          Case "0E" 'Ignition timing advance °
           analog(21) = B(pidAt) / 2 - 64
          Case "0F" 'Intake Air Temperature C
           analog(22) = B(pidAt) - 40
          Case "10" 'Air Flow Rate g/sec
           analog(23) = B(pidAt) / 100 'MAF air flow rate (MAF sensor)
          Case "11" 'throttle position %
           analog(24) = B(pidAt) / 2.55
          Case "14" 'O2 i VOLT Short term fuel bank 1 %
           ' For 14/15 only the high byte is used, divided by 200, giving volts.
           analog(25) = (Int(B(pidAt) / 256)) / 200
          Case "15" 'O2 i VOLT Short term fuel bank 2 %
           analog(26) = Int(B(pidAt) / 256) / 200
          Case "22" 'Fuel line press kPa
           analog(27) = 0.079 * B(pidAt)
          Case Else
           Console.WriteLine("Blown Comand: " & ss(pidAt))
         End Select
        End If
       End If
      Next
     End If
    Catch ex As Exception

    End Try
   End If
   ' Builds the next request as "01" followed by every enabled PID, e.g. "010C0D". Nothing is sent
   ' when no channel is enabled. OBDLast records when the request went out.
   sendline = "01"
   For i = 1 To 12
    If OBDchon(i) Then sendline = sendline & OBDcmd(i)
   Next
   If Len(sendline) > 2 Then
    OBDport.Write(sendline & vbCr)
    FOBD.Lout.Text = "OUTGOING: " & sendline
    OBDLast = time
   End If
  End If
 End Sub

 Private Sub SendPullLoad()
  ' Resends the current sendcmd at most once every 0.1 units of time. Abs also lets it fire again
  ' after time restarts lower.
  If Math.Abs(tlastload - time) >= 0.1 Then
   If COMport.IsOpen Then
    COMport.WriteLine(sendcmd)
   End If
   tlastload = time
  End If

 End Sub


 Private Sub SaveFOBD() Handles FOBD.OBDFoff
  OBDportnum = Val(FOBD.TBport.Text)
  OBDbr = Val(FOBD.TBBaud.Text)
  OBDinit = FOBD.TBInit.Text
  ' OBDchon drives both the request PIDs and the reply parsing, so changing it mid-exchange can
  ' misalign one reply.
  For i = 1 To 12
   If OBDCB(i).Checked Then
    OBDchon(i) = True
   Else
    OBDchon(i) = False
   End If
  Next
 End Sub

 Private Sub breaking()
  If brekon Then
   If brek2p = True Then
    Pload = load2
   Else
    Pload = brekload
   End If
   ' In stop-ramp mode the load scales linearly from 0 at rpm1 to full at rpm2: with rpm1 = 1000,
   ' rpm2 = 3000, Speed1 = 2000 and Pload = 50, it becomes 25. Below rpm1 the result is negative
   ' and is clamped to 0.
   If brekramp Then
    If brekstop Then
     'ramped pload stop
     If rpm2 <> rpm1 Then Pload = Pload * (Speed1 - rpm1) / (rpm2 - rpm1)
     If Pload < 0 Then Pload = 0
    Else 'ramp to universal throttle position
     If rpm2 <> 0 Then Pload = Pload * Speed1 / rpm2
    End If
   Else
    If brekstop Then
     If Speed1 < rpm1 Then Pload = 0
    End If
   End If
   ' Sends the load in tenths with Str's leading space removed: 25.37 becomes "M253". It is
   ' written only when it differs from Dynoload, and SendPullLoad repeats it.
   sendcmd = "M" & Str(Int(10 * Pload)).Replace(" ", "")
   Thread.Sleep(20)
   If COMport.IsOpen And Pload <> Dynoload Then COMport.Write(sendcmd)
   lastload = Pload
   ' Braking releases itself once the roller nearly stops or the computed load drops under 0.1.
   If Speed1 < 1 Or Pload < 0.1 Then Call brekrelease()
  Else
   lastload = 0
  End If
 End Sub

 Private Sub remoteCheck()
  If remote Then
   ' A button counts only when the voltage is above 0.2, within 10% of lastrem (a steady reading)
   ' and remoff is armed. Every handled band clears remoff, and only a reading above 4.8 re-arms
   ' it, so one press gives one action. Voltages in the gaps between bands do nothing.
   If RemV > 0.2 AndAlso Math.Abs(RemV - lastrem) / RemV < 0.1 AndAlso remoff Then
    Select Case True
     Case 2.1 < RemV And RemV < 2.7 '1.0
      ' While the comparison chart is shown, the down and up buttons move its marker by 0.005
      ' instead of changing load.
      If fcomp.Visible Then
       fcomp.xmark = fcomp.xmark - 0.005
       fcomp.Chrt1Stats(Nothing)
      Else
       Select Case loadmode
        Case 1, 2, 3
         ButDN_Click(Nothing, Nothing)
        Case 4, 5
         ' Modes 4 and 5 change the load text by 0.5 and call its LostFocus handler so the new
         ' value is applied.
         TBLoad1.Text = Val(TBLoad1.Text) - 0.5
         TBLoad1_LostFocus(Nothing, Nothing)
       End Select
      End If
      remoff = False
     Case 1.52 < RemV And RemV < 2.1 '3.0
      If fcomp.Visible Then
       fcomp.xmark = fcomp.xmark + 0.005
       fcomp.Chrt1Stats(Nothing)
      Else
       Select Case loadmode
        Case 1, 2, 3
         ButUP_Click(Nothing, Nothing)
        Case 4, 5
         TBLoad1.Text = Val(TBLoad1.Text) + 0.5
         TBLoad1_LostFocus(Nothing, Nothing)
       End Select
      End If
      remoff = False
     Case 0.95 < RemV And RemV < 1.5 '3-Load state
        If fcomp.Visible Then
         fcomp.exitgraf()
         remoff = False
        Else
         If remoff Then
          Console.Write("Click Load: ")
          If Not loadon Then
           loadon = True
           loadmode = LastLMode
           Console.WriteLine("ON Mode:" + Str(loadmode))
           Select Case loadmode 'LastLMode
            Case 1 'man or accel
             CBMan.Checked = True
            Case 2 'RPM
             CBRPM.Checked = True
            Case 3 'road
             CBRoad.Checked = True
            Case 4
             pullmode = 5
             CB2Point.Checked = True
             Console.Write("mode 5 ")
            Case 5
             Console.Write("mode 5 ")
             pullmode = 5
             CBAcel.Checked = True
           End Select
           TBMode.Text = prevmode
          Else
           ' Turning load off saves the mode and mode text for the next switch-on, clears every
           ' load checkbox and sends M0 directly.
           loadon = False
           LastLMode = loadmode
           prevmode = TBMode.Text
           CBMan.Checked = False
           CBRPM.Checked = False
           CBRoad.Checked = False
           CB2Point.Checked = False
           CBAcel.Checked = False
           sendcmd = "M0"
           Thread.Sleep(20)
           If COMport.IsOpen Then COMport.WriteLine(sendcmd)
           TBMode.Text = remloads(lang)
           Console.WriteLine("OFF  I said M0!")
          End If
         End If
         remoff = False
        End If
     Case 0.3 < RemV And RemV < 0.94 ' breaking on/off
      If remoff Then
       Console.Write("Click Brek: ")
       If Not brekon Then
        Call brek()
        TBMode.Text = rembreks(lang)
        Console.WriteLine("ON ")
       Else
        Call brekrelease()
        Console.WriteLine("OFF ")
       End If
      End If
      remoff = False
     Case 4.8 < RemV  'no useful purpose at the moment
      remoff = True
    End Select
   End If
  End If
  If RemV > 4.8 Then remoff = True
 End Sub
 Private Sub autofrict()
  If FACon Then
   ' FAC counts calls; the first call stores the starting dyno speed in AFRPM as the reference for
   ' the speed bands.
   tagline = "FRICT. AUTOCAL DYNO RPM = " & speed1d.ToString("N0")
   FAC = FAC + 1
   If FAC = 1 Then 'initialize vars on pass
    AFRPM = analog(1)
    AFAV1 = 0
    afav2 = 0
    afav3 = 0
    x1 = 0
    x2 = 0
    x3 = 0
    y1 = 0
    y2 = 0
    y3 = 0
   End If

   'runs 1 time for each intervall-chksum bundle
   Select Case analog(1)
    Case Is < 0.15 * AFRPM
     If afav3 < 3 Then
      afav3 = afav3 + 1
      x3 = x3 + analog(1)
      y3 = y3 - analog(5)
     End If
    Case Is < 0.5 * AFRPM
     If afav2 < 3 Then
      afav2 = afav2 + 1
      x2 = x2 + analog(1)
      y2 = y2 - analog(5)
     End If
    Case Is < 0.95 * AFRPM
     If AFAV1 < 3 Then
      AFAV1 = AFAV1 + 1
      x1 = x1 + analog(1)
      y1 = y1 - analog(5)
     End If
   End Select
   ' The calibration ends after three low-speed samples, or at once when the speed reads 0.
   If analog(1) = 0 Then afav3 = 3
   If afav3 = 3 Then '- end friction auto-calibration
    tagline = tempstr2
    LTagline.Text = tempstr2
    FACon = False
    Fmin = 0
    x1 = x1 / 3
    x2 = x2 / 3
    x3 = x3 / 3
    y1 = y1 / 3
    y2 = y2 / 3
    y3 = y3 / 3
    Console.WriteLine("RPMs: " & Str(x1) & " " & Str(x2) & " " & Str(x3))
    Console.WriteLine("Torques " & Str(y1) & " " & Str(y2) & " " & Str(y3))
    ' Solves for the parabola through the three averaged points, torque = frictoff + frictfact*rpm
    ' + FrictQuad*rpm².
    frictoff = (x3 * (x2 * (x2 - x3) * y1 + x1 * (x3 - x1) * y2) + x1 * (x1 - x2) * x2 * y3) / ((x1 - x2) * (x1 - x3) * (x2 - x3))
    frictfact = (x3 * x3 * (y1 - y2) + x1 * x1 * (y2 - y3) + x2 * x2 * (y3 - y1)) / ((x1 - x2) * (x1 - x3) * (x2 - x3))
    FrictQuad = (x3 * (y2 - y1) + x2 * (y1 - y3) + x1 * (y3 - y2)) / ((x1 - x2) * (x1 - x3) * (x2 - x3))
    ' If the curve bends downward, it falls back to a straight line through points 1 and 3. For
    ' (3000, 6) and (300, 1.5), the factor is 4.5/2700 ≈ 0.001667 and the offset is 1.0.
    If FrictQuad < 0 Then
     FrictQuad = 0
     frictfact = (y1 - y3) / (x1 - x3)
     frictoff = y3 - x3 * frictfact
    End If
    torqueAF = TrqAvgT
    speedaf = Speed1AvgT
    ' Fix truncates the offset and quadratic toward zero, while Int floors the factor.
    frictoff = Fix(frictoff * 1000) / 1000
    frictfact = Int(frictfact * 1000000000) / 1000000000 '9 decimals
    FrictQuad = Fix(FrictQuad * 10000000000) / 10000000000 '10 decimals
    inerteng = IETemp
    temp = MessageBox.Show("Previous: Offset = " & frictofft.ToString("n3") & "   Factor = " & frictfactt.ToString("n5") & "   QUAD = " & frictquadt.ToString("E3") & vbCr & _
                           "Current:  Offset = " & frictoff.ToString("n3") & "   Factor = " & frictfact.ToString("n5") & "   QUAD = " & FrictQuad.ToString("E3") & vbCr & _
                           "OK to Accept, Cancel to Reject", "Friction Auto Calibration Results", MessageBoxButtons.OKCancel)
    ' Cancel restores the values held before calibration.
    If temp = DialogResult.Cancel Then
     frictoff = frictofft
     frictfact = frictfactt
     FrictQuad = frictquadt
    End If
   End If
  End If
 End Sub

End Class
