' Event handlers on the main dyno form that turn editor input into controller writes over COMport
' and flip shared on/off flags. The calibration path reads the contcals text boxes into the shared
' ContCal array, packs and checksums it, then sends a "v" line, a 52-byte block led by 76 and a
' closing "V". The burn handler sends the single byte 71 on its own. The other handlers toggle
' module-level state such as autoload, instagraf, play, loadon and RolBrek, recolour or relabel
' their buttons, and send "M0" or "M500" lines when the port is open. BUTINSTA_Click and CloseInst
' both save the fgraf geometry and clear the same chart series layout.
Imports System.IO.Ports
Imports System.Math

Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Packs the controller calibration editor into bytes 1..51 of one 52-byte block, with byte 0
    ''' as the command byte. Every ContCal value is held to 0..255 before the checksum, because
    ''' copying it into the Byte array throws an overflow error otherwise.
    ''' </summary>
    Private Sub Z_SetCC() Handles contcals.SetCC
        Dim Tbytes(100) As Byte
        Dim ints As Integer
        ' CCz counts how many of bytes 1..51 end up zero; it is reset here and compared with 30
        ' before sending.
        CCz = 0

        ' Bytes 1 and 2 are held to 1..255, not 0..255, and the text box is rewritten so the
        ' editor shows the value actually sent.
        ContCal(1) = Val(contcals.TextBox1.Text)
        ContCal(2) = Val(contcals.TextBox2.Text)
        If ContCal(1) < 1 Then
            ContCal(1) = 1
            contcals.TextBox1.Text = "1"
        End If
        If ContCal(2) < 1 Then
            ContCal(2) = 1
            contcals.TextBox2.Text = "1"
        End If
        If ContCal(1) > 255 Then
            ContCal(1) = 255
            contcals.TextBox1.Text = "255"
        End If
        If ContCal(2) > 255 Then
            ContCal(2) = 255
            contcals.TextBox2.Text = "255"
        End If

        ' A 16-bit value is split into low byte at the lower index and high byte at the next. For
        ' example, 1000 gives high 3 and low 232. Inputs above 65535 give a high byte that is held
        ' to 255.
        ContCal(4) = Int(Val(contcals.TextBox23.Text) / 256)
        ContCal(3) = Val(contcals.TextBox23.Text) - 256 * ContCal(4)

        Console.Write("Before: " & Str(ContCal(7)) & "  ")
        ' The bits of ContCal(7) above the low three are kept and TextBox17 is added as the low
        ' bits. The mask 231 then clears bits 3 and 4 so the two check boxes alone decide them.
        ' For example, 29 with TextBox17 = 5 gives 24 + 5 = 29, masked to 5, and with CBTS checked
        ' it becomes 13.
        ContCal(7) = Int(ContCal(7) / 8) * 8 + Val(contcals.TextBox17.Text)
        ContCal(7) = ContCal(7) And 231
        If contcals.CBTS.Checked Then ContCal(7) += 8
        If contcals.CBPS.Checked Then ContCal(7) += 16

        Console.WriteLine("After: " & Str(ContCal(7)))

        Dim recin As Integer

        ' TextBox19 is split into four bytes, least significant at 30 and most significant at 33.
        ' For example, 100000 gives byte 33 = 0, 32 = 1, 31 = 134 and 30 = 160.
        recin = Val(contcals.TextBox19.Text)
        ints = Int(recin / 16777216)
        ContCal(33) = ints
        recin = recin - 16777216.0 * ints

        ints = Int(recin / 65536)
        ContCal(32) = ints
        recin = recin - 65536 * ints

        ints = Int(recin / 256)
        ContCal(31) = ints
        recin = recin - 256 * ints
        ContCal(30) = recin

        ContCal(34) = Val(contcals.TextBox24.Text)

        ContCal(27) = Int(Val(contcals.TBMaxRPM.Text) / 256)
        ContCal(26) = Val(contcals.TBMaxRPM.Text) - 256 * ContCal(27)

        ContCal(29) = Int(Val(contcals.TBRPMAlarm.Text) / 256)
        ContCal(28) = Val(contcals.TBRPMAlarm.Text) - 256 * ContCal(29)

        ContCal(8) = Val(contcals.TextBox6.Text)

        ContCal(11) = Val(contcals.TextBox8.Text)

        ContCal(14) = Val(contcals.TextBox10.Text)

        ContCal(10) = Int(Val(contcals.TextBox5.Text) / 256)
        ContCal(9) = Val(contcals.TextBox5.Text) - 256 * ContCal(10)

        ContCal(13) = Int(Val(contcals.TextBox7.Text) / 256)
        ContCal(12) = Val(contcals.TextBox7.Text) - 256 * ContCal(13)

        ContCal(16) = Int(Val(contcals.TextBox9.Text) / 256)
        ContCal(15) = Val(contcals.TextBox9.Text) - 256 * ContCal(16)

        ContCal(17) = Val(contcals.TextBox16.Text)

        ContCal(20) = Val(contcals.TextBox14.Text)

        ContCal(23) = Val(contcals.TextBox12.Text)

        ContCal(19) = Int(Val(contcals.TextBox15.Text) / 256)
        ContCal(18) = Val(contcals.TextBox15.Text) - 256 * ContCal(19)

        ContCal(22) = Int(Val(contcals.TextBox13.Text) / 256)
        ContCal(21) = Val(contcals.TextBox13.Text) - 256 * ContCal(22)

        ContCal(25) = Int(Val(contcals.TextBox11.Text) / 256)
        ContCal(24) = Val(contcals.TextBox11.Text) - 256 * ContCal(25)

        ContCal(36) = Int(Val(contcals.TextBox22.Text) / 256)
        ContCal(35) = Val(contcals.TextBox22.Text) - 256 * ContCal(36)

        ContCal(38) = Int(Val(contcals.TextBox20.Text) / 256)
        ContCal(37) = Val(contcals.TextBox20.Text) - 256 * ContCal(38)

        ContCal(40) = Int(Val(contcals.TextBox18.Text) / 256)
        ContCal(39) = Val(contcals.TextBox18.Text) - 256 * ContCal(40)

        ' The four voltage fields are capped at 4.096 in the text box, then scaled so 4.096 maps
        ' to 255. For example, 2.048 gives Int(127.5) = 127. Negative entries come out below zero
        ' here and are raised to 0 by the loop below.
        If Val(contcals.TBU1.Text) > 4.096 Then contcals.TBU1.Text = "4.096"
        If Val(contcals.TBL1.Text) > 4.096 Then contcals.TBL1.Text = "4.096"
        If Val(contcals.TBU2.Text) > 4.096 Then contcals.TBU2.Text = "4.096"
        If Val(contcals.TBL2.Text) > 4.096 Then contcals.TBL2.Text = "4.096"

        ContCal(48) = Int(Val(contcals.TBU1.Text) * 255 / 4.096)
        ContCal(49) = Int(Val(contcals.TBL1.Text) * 255 / 4.096)

        ContCal(50) = Int(Val(contcals.TBU2.Text) * 255 / 4.096)
        ContCal(51) = Int(Val(contcals.TBL2.Text) * 255 / 4.096)

        Dim chksum As Integer

        chksum = 0
        ' Clamping happens before summing, so the checksum covers the values as sent. Bytes 5, 6,
        ' 41, 42 and 44 to 47 are not filled from the editor in this method and go out with
        ' whatever ContCal already held.
        For i = 1 To 51
            ContCal(i) = Max(0, Min(255, ContCal(i)))
            If i <> 43 Then chksum += ContCal(i)
        Next
        ' Byte 43 is not read from the editor; only its high bit is kept, as a flag. When that bit
        ' is set, the low seven bits carry the sum: a sum of 1000 gives 1000 And 127 = 104, so the
        ' byte becomes 232. When it is clear, the byte is 0.
        If ContCal(43) > 127 Then
            ContCal(43) = 128 + (chksum And 127)
        Else ContCal(43) = 0
        End If


        Dim answer As String
        For i = 1 To 51
            ' Bytes that differ from testb are only logged to the console; they do not change what
            ' is sent.
            Tbytes(i) = ContCal(i)
            If ContCal(i) = 0 Then CCz += 1
            If testb(i) <> ContCal(i) Then Console.WriteLine("Different from read at " & Str(i) & " Byte: " & Str(ContCal(i)) & "  Ori: " & Str(testb(i)))
        Next
        ' More than 30 zero bytes prompts the user. The InputBox defaults to YES, and only Y or
        ' YES in any case sends. Cancel returns an empty string and skips the write.
        If CCz > 30 Then

            answer = InputBox("Calibrations appear to be INVALID (" & Str(CCz) & ") are Zero's. Continue to SAVE?", "Controller Values Check", "YES")
            answer = UCase(answer)
            If (answer = "Y") Or (answer = "YES") Then
                ' The "v" line goes first, and the 50 ms pause separates it from the binary block.
                ' Byte 0 is set just before writing because Tbytes starts all zero.
                COMport.WriteLine("v")
                System.Threading.Thread.Sleep(50)
                Tbytes(0) = 76
                COMport.Write(Tbytes, 0, 52)
                System.Threading.Thread.Sleep(100)
            End If
        Else
            COMport.WriteLine("v")
            System.Threading.Thread.Sleep(50)
            Tbytes(0) = 76
            COMport.Write(Tbytes, 0, 52)
            System.Threading.Thread.Sleep(100)
            Beep()
        End If
        ' The closing "V" line is sent whether or not the block was written, including when the
        ' user declined.
        COMport.WriteLine("V")
    End Sub
    Private Sub Z_Burn() Handles contcals.Burn
        Dim Tbytes(100) As Byte
        ' Only the command byte is sent, with no checksum and no "v"/"V" framing, unlike Z_SetCC.
        Tbytes(0) = 71
        COMport.Write(Tbytes, 0, 1)
        System.Threading.Thread.Sleep(10)
        Beep()
    End Sub

    Private Sub RsetCals() Handles Cals.ChanChange
        ' The text boxes still show the previously selected channel, so when calupdate is set
        ' their values are stored under the old calch before calch moves. Swapping these two steps
        ' would write one channel's edits into the next.
        If calupdate Then
            Analab(calch) = tb(1).Text
            Anaunit(calch) = tb(2).Text
            anaofs(calch) = Val(tb(3).Text)
            anafact(calch) = Val(tb(4).Text)
            anamin(calch) = Val(tb(5).Text)
            anamax(calch) = Val(tb(6).Text)
            anafilt(calch) = Val(tb(7).Text)
            anaMajTix(calch) = Val(tb(8).Text)
            anaMinTix(calch) = Val(tb(9).Text)
            anadec(calch) = tb(10).Text
        End If
        ' ChaName is zero-based while the calibration arrays are read from index 1, so the first
        ' entry maps to channel 1.
        calch = Cals.ChaName.SelectedIndex + 1
        tb(1).Text = Analab(calch)
        tb(2).Text = Anaunit(calch)
        tb(3).Text = anaofs(calch)
        tb(4).Text = anafact(calch)
        tb(5).Text = anamin(calch)
        tb(6).Text = anamax(calch)
        tb(7).Text = anafilt(calch)
        tb(8).Text = anaMajTix(calch)
        tb(9).Text = anaMinTix(calch)
        tb(10).Text = anadec(calch)
    End Sub
    Private Sub CBCN_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CBCN.CheckedChanged
        ' lang picks the entry of remloads shown when the load is switched off: 0 when unchecked,
        ' 1 when checked.
        lang = 0
        If CBCN.Checked Then lang = 1

    End Sub

    Private Sub BUTAL_Click(sender As System.Object, e As System.EventArgs) Handles BUTAL.Click
        ' butcol1 marks a flag as on and butcol0 as off, the same scheme used by BUTAS, BUTAG and
        ' BUTINSTA.
        If autoload Then
            autoload = False
            BUTAL.BackColor = butcol0
        Else
            autoload = True
            BUTAL.BackColor = butcol1
        End If
    End Sub

    Private Sub BUTAS_Click(sender As System.Object, e As System.EventArgs) Handles BUTAS.Click
        If autosave Then
            autosave = False
            BUTAS.BackColor = butcol0
        Else
            autosave = True
            BUTAS.BackColor = butcol1
        End If
    End Sub

    Private Sub BUTAG_Click(sender As System.Object, e As System.EventArgs) Handles BUTAG.Click
        If autograf Then
            autograf = False
            BUTAG.BackColor = butcol0
        Else
            autograf = True
            BUTAG.BackColor = butcol1
        End If
    End Sub

    Private Sub BUTINSTA_Click(sender As System.Object, e As System.EventArgs) Handles BUTINSTA.Click
        Dim j As Integer
        ' A click less than 1 unit of time after the previous one toggles play. A slower click
        ' toggles instagraf instead, or does nothing while play is on. The first click of a fast
        ' pair is a single click, so it has already flipped instagraf before play changes.
        If (time - instaClick) < 1 Then
            play = Not play
            If play Then
                BUTINSTA.Text = "TESTING"
                BUTINSTA.BackColor = butcol0
            Else
                BUTINSTA.Text = "INSTAGRAF"
                If instagraf Then BUTINSTA.BackColor = butcol1
                ' Leaving play saves the fgraf position and size into the INST fields, hides fgraf
                ' and clears Chart1 series 0 to 7 and Chart2 series 0 to 4; j = 1 gives Chart1
                ' series 0 and 1 and Chart2 series 0.
                If fgraf.Visible Then
                    INSTTop = fgraf.Top
                    INSTLeft = fgraf.Left
                    INSTWidth = fgraf.Width
                    INSTHeight = fgraf.Height
                    fgraf.Hide()

                    fgraf.Chart2.Series(4).Points.Clear()
                    For j = 1 To 4
                        fgraf.Chart1.Series(2 * j - 2).Points.Clear()
                        fgraf.Chart1.Series(2 * j - 1).Points.Clear()
                        fgraf.Chart2.Series(j - 1).Points.Clear()
                        fgraf.Chart2.ResetAutoValues()
                    Next j
                End If
            End If
        Else
            If Not play Then
                If instagraf Then
                    instagraf = False
                    BUTINSTA.BackColor = butcol0

                    fgraf.Chart2.Series(4).Points.Clear()
                    For j = 1 To 4
                        fgraf.Chart1.Series(2 * j - 2).Points.Clear()
                        fgraf.Chart1.Series(2 * j - 1).Points.Clear()
                        fgraf.Chart2.Series(j - 1).Points.Clear()
                        fgraf.Chart2.ResetAutoValues()
                    Next j
                Else
                    instagraf = True
                    BUTINSTA.BackColor = butcol1
                End If

            End If
        End If
        ' instaClick is updated on every click, so the next click is timed from this one whichever
        ' branch ran.
        instaClick = time
    End Sub

    Private Sub Lpow_Click(sender As System.Object, e As System.EventArgs) Handles Lpow.Click
        If (powmaxu) Then
            powmaxu = False
            Lpow.Text = "hp"
        Else
            powmaxu = True
            Lpow.Text = "kW"
        End If
        ' powmax is zeroed when the unit changes, so a value in the old unit is not carried over.
        powmax = 0
    End Sub

    Private Sub TBPowMax_Click(sender As System.Object, e As System.EventArgs) Handles TBPowMax.Click
        powmax = 0
    End Sub

    Private Sub CloseInst() Handles fgraf.QuitInst
        INSTTop = fgraf.Top
        INSTLeft = fgraf.Left
        INSTWidth = fgraf.Width
        INSTHeight = fgraf.Height
        ' Geometry is saved even when play is off. Only in play mode does closing also flip
        ' instagraf and clear the charts, and the final Hide runs in every case.
        If play = True Then
            play = False
            BUTINSTA.Text = "INSTAGRAF"
            instagraf = Not instagraf
            If instagraf Then BUTINSTA.BackColor = butcol1
            If fgraf.Visible Then
                fgraf.Hide()

                fgraf.Chart2.Series(4).Points.Clear()
                Dim j As Integer
                For j = 1 To 4
                    fgraf.Chart1.Series(2 * j - 2).Points.Clear()
                    fgraf.Chart1.Series(2 * j - 1).Points.Clear()
                    fgraf.Chart2.Series(j - 1).Points.Clear()
                    fgraf.Chart2.ResetAutoValues()
                Next j
            End If
        End If
        fgraf.Hide()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Switching on restores the mode saved at the last switch-off. Modes 1 to 3 also call
        ' their handlers directly with Nothing arguments, while modes 4 and 5 only set the check
        ' box.
        If Not loadon Then
            loadon = True
            loadmode = LastLMode
            TBMode.Text = prevmode
            Console.WriteLine("ON ")
            Select Case loadmode
                Case 1
                    CBMan.Checked = True
                    CBManD(Nothing, Nothing)
                Case 2
                    CBRPM.Checked = True
                    CBRPMD(Nothing, Nothing)
                Case 3
                    CBRoad.Checked = True
                    CBRoadD(Nothing, Nothing)
                Case 4
                    CB2Point.Checked = True
                Case 5
                    CBAcel.Checked = True
            End Select
            Return
        End If

        ' Switching off saves the mode and its text before the check boxes are cleared, so the
        ' next switch-on can restore them. "M0" is written only when the port is open, yet loadon
        ' changes either way.
        loadon = False
        LastLMode = loadmode
        prevmode = TBMode.Text
        CBMan.Checked = False
        CBRPM.Checked = False
        CBRoad.Checked = False
        CB2Point.Checked = False
        CBAcel.Checked = False
        sendcmd = "M0"
        System.Threading.Thread.Sleep(20)
        If COMport.IsOpen Then
            COMport.WriteLine(sendcmd)
        End If
        TBMode.Text = remloads(lang)
        Console.WriteLine("OFF  I said M0!")
    End Sub

    Private Sub ButOBD_Click(sender As System.Object, e As System.EventArgs) Handles ButOBD.Click
        ' The same button shows or hides FOBD. Hiding copies the port number, baud rate, init
        ' string and the 12 channel check boxes back into the OBD fields, and showing fills the
        ' form from those fields.
        If FOBD.Visible Then
            FOBD.Hide()
            OBDportnum = Val(FOBD.TBport.Text)
            OBDbr = Val(FOBD.TBBaud.Text)
            OBDinit = FOBD.TBInit.Text
            For i = 1 To 12
                If OBDCB(i).Checked = True Then OBDchon(i) = True
                If OBDCB(i).Checked = False Then OBDchon(i) = False
            Next
            Return
        End If
        Dim portName As String
        serports = ""
        For Each portName In My.Computer.Ports.SerialPortNames
            serports = serports + portName + ", "
        Next
        ' For example, "COM3, COM5, " becomes "3, 5, ", and the trailing separator is left in.
        serports = serports.Replace("COM", "")
        FOBD.LPorts.Text = "Ports: " + serports
        FOBD.TBport.Text = OBDportnum
        FOBD.TBBaud.Text = OBDbr
        FOBD.TBInit.Text = OBDinit
        If OBDon Then
            FOBD.Bopen.Text = "CLOSE PORT"
        Else
            FOBD.Bopen.Text = "OPEN PORT"
        End If
        For i = 1 To 12
            If OBDchon(i) Then
                OBDCB(i).Checked = True
            Else
                OBDCB(i).Checked = False
            End If
        Next
        FOBD.Show()
    End Sub

    Private Sub BrollerBrek_Click(sender As System.Object, e As System.EventArgs) Handles BrollerBrek.Click
        ' A second press releases the brake with "M0". Engaging sends "M500" and stores the start
        ' time in RolBrekTime, but only while Speed1 is below 200. RolBrek and the image change
        ' even when the port is closed.
        If RolBrek Then
            RolBrek = False
            BrollerBrek.BackgroundImage = My.Resources.BrekOFF
            sendcmd = "M0"
            If COMport.IsOpen Then
                COMport.WriteLine(sendcmd)
            End If
            Return
        End If
        If Speed1 < 200 Then
            RolBrek = True
            RolBrekTime = time
            sendcmd = "M500"
            If COMport.IsOpen Then
                COMport.WriteLine(sendcmd)
            End If
            BrollerBrek.BackgroundImage = My.Resources.BrekON
        Else
            TBMode.Text = "SLOW to below 200 RPM before BRAKING"
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
        ' Every Timer2 tick hands off to timeout.
        timeout()
    End Sub
End Class
