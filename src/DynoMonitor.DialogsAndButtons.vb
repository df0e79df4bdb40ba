' Answers the main form's dialogs and buttons. It copies settings from the Cals dialog into form
' fields, and sends a channel chosen in the picker to one of four displays or three gauges. It
' also switches brake mode on and off while remembering the load mode, and reads the controller's
' calibration block over the serial port into the contcals dialog. The handlers share form-level
' state: the 1-based channel tables (Analab, Anaunit, anafilt and others), the channel behind each
' display and gauge, loadmode and run. The picker needs an order of calls: a click handler sets
' dispCH, checks its radio button and writes the target name into dispsel.Litem before DispSelAuf
' shows the picker, and seldisplay later reads that name to route the choice.
Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when Cals raises setcal. It hides the dialog and copies its fields into form state, but
    ''' copies dyno geometry, friction and type only while calenab is True.
    ''' </summary>
    Private Sub setCals() Handles Cals.setcal
        Cals.Hide()
        tagline = Cals.Tbtit.Text
        remote = Cals.CBRemote.Checked()
        ' Val reads a leading number and gives 0 for text that is not a number, while the CDbl
        ' calls for SAEtemp and SAErh throw on such text.
        brekload = Val(Cals.TBBLoad.Text)
        brek2p = Cals.RB2PS.Checked()
        brekramp = Cals.CBRamp.Checked()
        brekstop = Cals.CBStart.Checked()
        remch = Val(Cals.TBRch.Text)
        SAEpress = Val(Cals.TBSAEP.Text)
        SAEtemp = CDbl(Cals.TBSAET.Text)
        SAErh = CDbl(Cals.TBSAER.Text)
        SAEauto = Cals.CBSAEAuto.Checked
        SAEcomp = Cals.CBSAEComp.Checked
        ' maxfirst is raised only when max tracking goes from off to on, and it is not cleared
        ' here.
        If Cals.CBMax.Checked = True And (MaxON = False) Then
            maxfirst = True
        End If
        MaxON = Cals.CBMax.Checked
        MaxAV = Cals.CBMaxAv.Checked
        If calenab = True Then
            diam = Val(Cals.TBDiam.Text)
            RPMDynoMax = Val(Cals.TBMaxrpm.Text)
            TorqDynoMax = Val(Cals.TBMaxTorq.Text)
            inert = Val(Cals.TBInert.Text)
            inerteng = Val(Cals.TBEngInert.Text)
            frictoff = Val(Cals.TBFofs.Text)
            frictfact = Val(Cals.TBFfact.Text)
            FrictQuad = Val(Cals.TBFquad.Text)
            dynotype = Cals.TBType.Text
            TBDynoType.Text = dynotype
        End If

        ''''   CH Definitions
        i = Cals.ChaName.SelectedIndex + 1
        ' Only the channel selected in ChaName is written, one past the list index because the
        ' channel tables start at 1, so list item 0 edits channel 1.
        Analab(i) = tb(1).Text
        Anaunit(i) = tb(2).Text
        anaofs(i) = Val(tb(3).Text)
        anafact(i) = Val(tb(4).Text)
        anamin(i) = Val(tb(5).Text)
        anamax(i) = Val(tb(6).Text)

        anafilt(i) = Val(tb(7).Text)
        ' Filter values above 0.999 are clamped to 0.999, and there is no lower bound here.
        If (anafilt(i) > 0.999) Then anafilt(i) = 0.999
        anaMajTix(i) = Val(tb(8).Text)
        anaMinTix(i) = Val(tb(9).Text)
        anadec(i) = tb(10).Text
        ' Ticks for all three gauges are redrawn and their newtix flags raised, because the edited
        ' channel may be on any of them.
        Gage1_Ticks()
        Gage2_Ticks()
        Gage3_Ticks()
        newtix1 = True : newtix2 = True : newtix3 = True
        ' Display and gauge labels are reloaded from the tables so that a renamed channel appears
        ' wherever it is shown.
        LD1.Text = Analab(d1CH)
        LD2.Text = Analab(d2CH)
        LD3.Text = Analab(d3CH)
        LD4.Text = Analab(d4CH)
        LG1.Text = Analab(g1CH)
        LUG1.Text = Anaunit(g1CH)
        LG2.Text = Analab(g2CH)
        LUG2.Text = Anaunit(g2CH)
        LG3.Text = Analab(g3CH)
        LUG3.Text = Anaunit(g3CH)

        Panel2.BackColor = ColSkin(Cskin)
        ' The gauge faces are reloaded only when cgage differs from OCGage, and neither value is
        ' changed in this method.
        If cgage <> OCGage Then recolgage()
    End Sub
    ''' <summary>
    ''' Picks one of five face images by cgage (0 to 4) and applies it to all three gauges, then
    ''' redraws their ticks. Any other cgage leaves the images as they were but still redraws the
    ''' ticks.
    ''' </summary>
    Public Sub recolgage()
        Select Case cgage
            Case 0
                Gage1.Image = My.Resources.Gage_2
                Gage2.Image = My.Resources.Gage_2
                Gage3.Image = My.Resources.Gage_2
            Case 1
                Gage1.Image = My.Resources.Gage_2b
                Gage2.Image = My.Resources.Gage_2b
                Gage3.Image = My.Resources.Gage_2b
            Case 2
                Gage1.Image = My.Resources.Gage_2g
                Gage2.Image = My.Resources.Gage_2g
                Gage3.Image = My.Resources.Gage_2g
            Case 3
                Gage1.Image = My.Resources.Gage_2r
                Gage2.Image = My.Resources.Gage_2r
                Gage3.Image = My.Resources.Gage_2r
            Case 4
                Gage1.Image = My.Resources.Gage_2y
                Gage2.Image = My.Resources.Gage_2y
                Gage3.Image = My.Resources.Gage_2y
        End Select
        Gage1_Ticks()
        Gage2_Ticks()
        Gage3_Ticks()
    End Sub
    ''' <summary>
    ''' Toggles the brake. When it is off, brek saves the current state and the mode box shows the
    ''' rembreks text for lang. When it is on, brekrelease restores the earlier mode.
    ''' </summary>
    Private Sub ButBrek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButBrek.Click
        If brekon = False Then
            brek()
            TBMode.Text = rembreks(lang)
        Else : brekrelease()
        End If
    End Sub
    ''' <summary>
    ''' The mode text and loadmode are saved in prevmode and LastLMode before the five mode boxes
    ''' are cleared, so that brekrelease can put them back.
    ''' </summary>
    Private Sub brek()
        prevmode = TBMode.Text
        lastload = loadmode
        ButBrek.BackColor = System.Drawing.Color.Red
        LastLMode = loadmode
        CBMan.Checked = False
        CBRPM.Checked = False
        CBRoad.Checked = False
        CB2Point.Checked = False
        CBAcel.Checked = False
        brekon = True
    End Sub
    ''' <summary>
    ''' Restores the mode text and loadmode that brek saved and checks the matching box. Modes 1 to
    ''' 3 also call that box's handler with Nothing arguments, while modes 4 and 5 only check the
    ''' box, and any other loadmode leaves every box clear.
    ''' </summary>
    Private Sub brekrelease()
        TBMode.Text = prevmode
        prevmode = ""
        ButBrek.BackColor = Color.Transparent
        loadmode = LastLMode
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
        brekon = False
    End Sub
    Private Sub Z_EngInert() Handles Cals.EIchanged
        ' Shows engine inertia times the square of the TBgr ratio, truncated to three decimals.
        ' For example, 0.0123 and 2.5 give 0.076875, times 1000 is 76.875, Int gives 76, so the
        ' label shows 0.076.
        Cals.LEngInertEquiv.Text = Int(1000.0 * Val(Cals.TBEngInert.Text) * (Val(Cals.TBgr.Text) ^ 2)) / 1000.0
    End Sub

    ''' <summary>
    ''' Among channels 1 to nch the last checked radio button wins, and if none is checked dispCH
    ''' keeps its earlier value. Litem text that matches no case changes nothing.
    ''' </summary>
    Private Sub seldisplay() Handles dispsel.setSel
        For i = 1 To nch
            If disprb(i).Checked = True Then dispCH = i
        Next
        dispsel.Hide()
        Select Case dispsel.Litem.Text
            Case "Display 1"
                d1CH = dispCH
                LD1.Text = Analab(dispCH)
            Case "Display 2"
                d2CH = dispCH
                LD2.Text = Analab(dispCH)
            Case "Display 3"
                d3CH = dispCH
                LD3.Text = Analab(dispCH)
            Case "Display 4"
                d4CH = dispCH
                LD4.Text = Analab(dispCH)
            ' Gauges also need their unit label and a tick redraw, and the newtix flag is raised
            ' after the ticks are drawn.
            Case "Gage 1"
                g1CH = dispCH
                LG1.Text = Analab(g1CH)
                LUG1.Text = Anaunit(g1CH)
                Gage1_Ticks()
                newtix1 = True
            Case "Gage 2"
                g2CH = dispCH
                LUG2.Text = Anaunit(g2CH)
                LG2.Text = Analab(g2CH)
                Gage2_Ticks()
                newtix2 = True
            Case "Gage 3"
                g3CH = dispCH
                LUG3.Text = Anaunit(g3CH)
                LG3.Text = Analab(g3CH)
                Gage3_Ticks()
                newtix3 = True
        End Select
    End Sub
    ''' <summary>
    ''' The display's current channel is preselected so the picker opens on it. The other display
    ''' and gauge handlers follow the same order.
    ''' </summary>
    Private Sub TBD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBD1.Click
        dispCH = d1CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Display 1"
        DispSelAuf()
    End Sub
    Private Sub TBD2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBD2.Click
        dispCH = d2CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Display 2"
        DispSelAuf()
    End Sub
    Private Sub TBD3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBD3.Click
        dispCH = d3CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Display 3"
        DispSelAuf()
    End Sub
    Private Sub TBD4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBD4.Click
        dispCH = d4CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Display 4"
        DispSelAuf()
    End Sub

    ''' <summary>
    ''' A right click beeps and, while MaxON is set, resets the max and min held for this gauge's
    ''' channel to its current reading without opening the picker.
    ''' </summary>
    Private Sub Gage2_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gage2.Click
        If e.Button = MouseButtons.Right Then
            Beep()
            If MaxON Then aavmx(g2CH) = analog(g2CH) : aavmn(g2CH) = analog(g2CH)
            Exit Sub
        End If
        dispCH = g2CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Gage 2"
        DispSelAuf()
    End Sub
    Private Sub Gage1_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gage1.Click
        If e.Button = MouseButtons.Right Then
            Beep()
            If MaxON Then aavmx(g1CH) = analog(g1CH) : aavmn(g1CH) = analog(g1CH)
            Exit Sub
        End If
        dispCH = g1CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Gage 1"
        DispSelAuf()
    End Sub
    Private Sub Gage3_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gage3.Click
        If e.Button = MouseButtons.Right Then
            Beep()
            If MaxON Then aavmx(g3CH) = analog(g3CH) : aavmn(g3CH) = analog(g3CH)
            Exit Sub
        End If
        dispCH = g3CH
        disprb(dispCH).Checked = True
        dispsel.Litem.Text = "Gage 3"
        DispSelAuf()
    End Sub
    ''' <summary>
    ''' On OK the chosen path is split into runfile (the path up to its first dot), VehID (the text
    ''' after the last separator) and DataPath (the folder before it). For example, C:\Data\Car7.csv
    ''' gives C:\Data\Car7, Car7 and C:\Data, and run is reset to 0.
    ''' </summary>
    Private Sub ButRunFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRunFile.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim result As DialogResult

        With SaveFileDialog1
            .FileName = DataPath & "\" & VehID
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Enter Vehicle ID and File Location"
            result = .ShowDialog()

            If result = System.Windows.Forms.DialogResult.OK Then
                ' Data
                rundatafile = SaveFileDialog1.FileName
                If SaveFileDialog1.FileName = "" Then SaveFileDialog1.FileName = "PullData."
                If InStr(SaveFileDialog1.FileName, ".") = 0 Then SaveFileDialog1.FileName = SaveFileDialog1.FileName & "."

                runfile = Mid(rundatafile, 1, InStr(rundatafile, ".") - 1)
                VehID = runfile.Substring(runfile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                ' The extra minus one drops the separator between the folder and VehID.
                DataPath = Mid(runfile, 1, Len(runfile) - Len(VehID) - 1)
                ButRunFile.Text = VehID
                run = 0
                TBRunFile.Text = runfile
            End If
        End With
    End Sub
    ''' <summary>
    ''' Does nothing while the comparison window is open. Otherwise it fills in the current run and
    ''' file and sets every second-run field to "-".
    ''' </summary>
    Private Sub ButGraf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButGraf.Click
        If fcomp.Visible = True Then Exit Sub
        fcomp.Lrun1.Text = run
        fcomp.LID.Text = runfile
        fcomp.ButFile.Text = "Click to load file"
        fcomp.LM12.Text = "-" : fcomp.LM22.Text = "-"
        fcomp.LY12.Text = "-" : fcomp.LY22.Text = "-"
        fcomp.Lrun2.Text = "-" : fcomp.LLM12.Text = "-"
        fcomp.LLM22.Text = "-"
        fcomp.Show()
    End Sub
    ''' <summary>
    ''' Switches the RPM boxes between dyno and engine scale: dgr becomes gr for ENGINE and 1
    ''' otherwise, and each stored target is shown as its value times dgr, truncated. For example,
    ''' rpm1 1500 with gr 2 shows 3000 under ENGINE, and the stored values themselves are not
    ''' changed. CALC goes back to DYNO.
    ''' </summary>
    Private Sub TogRPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TogRPM.Click
        Select Case TogRPM.Text
            Case "DYNO"
                TogRPM.Text = "ENGINE"
                dgr = gr
                If loadmode = 2 Then TBTarg.Text = Str(Int(rpmload * dgr))
                Tbrpm1.Text = Str(Int(rpm1 * dgr))
                TBRPM2.Text = Str(Int(rpm2 * dgr))
                TBAcel.Text = PullDur.ToString("F1")
                Ldyno2.Text = "Engine"
            Case "ENGINE"
                TogRPM.Text = "DYNO"
                dgr = 1
                If loadmode = 2 Then TBTarg.Text = Str(Int(rpmload * dgr))
                Tbrpm1.Text = Str(Int(rpm1 * dgr))
                TBRPM2.Text = Str(Int(rpm2 * dgr))
                TBAcel.Text = PullDur.ToString("F1")
                Ldyno2.Text = "Dyno"
            Case "CALC"
                TogRPM.Text = "DYNO"
                dgr = 1
                If loadmode = 2 Then TBTarg.Text = Str(Int(rpmload * dgr))
                Tbrpm1.Text = Str(Int(rpm1 * dgr))
                TBRPM2.Text = Str(Int(rpm2 * dgr))
                TBAcel.Text = PullDur.ToString("F1")
                Ldyno2.Text = "Dyno"
        End Select
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Make new bitmap.
        Dim g As Graphics = Nothing
        Dim bm As New Bitmap(Me.Width, Me.Height)
        Dim origin As Drawing.Point
        Dim path As String

        ' Bounds.Location of a top-level form is in screen coordinates, so CopyFromScreen copies
        ' whatever is on screen over the window area, at the form's size.
        origin = Bounds.Location

        g = Graphics.FromImage(bm)
        g.CopyFromScreen(origin.X, origin.Y, 0, 0, bm.Size)
        g.Dispose()

        path = InputBox("Enter Filename for Screen Shot", "", "C:\DynoShots\EZDyno.JPG", -1, -1)
        ' An empty path from the prompt skips saving, and the bitmap is disposed either way.
        If path <> "" Then bm.Save(path, Imaging.ImageFormat.Jpeg)
        bm.Dispose()
    End Sub
    ''' <summary>
    ''' A right click stores one less than the entered number, because the prompt asks for the next
    ''' run. Text that is not a number makes run -1, and an empty answer keeps run as it was. Any
    ''' other button resets run to 0.
    ''' </summary>
    Private Sub ButRun_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles ButRun.MouseDown
        Dim ans As String
        Console.WriteLine("Click: " & Str(e.Button))

        If e.Button = MouseButtons.Right Then
            ans = InputBox("ENTER NEXT RUN # ", "SET RUN", "", -1, -1)
            If ans <> "" Then run = Val(ans) - 1
            ButRun.Text = "Run:" & Str(run)
            Exit Sub
        End If
        run = 0 : ButRun.Text = "Run: 0"
    End Sub
    Private Sub PrintBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBut.Click
        Dim MSG As String() = New String(2) {"Want to see your logo here?" & vbCr &
                "To become a dealer contact us:" & vbCr &
                "www.dyno-dealers.example" & vbCr &
                "Tel: +(000) 555-0100",
        "您想在这里看到您的徽标吗?" & vbCr &
                "要成为经销商，请联系我们：" & vbCr &
                "www.dyno-dealers.example" & vbCr &
                "电话: +(000) 555-0100", Nothing}
        ' The message is chosen by lang, with English at index 0 and Chinese at index 1.
        MsgBox(MSG(lang))

    End Sub

    ''' <summary>
    ''' Scales the controller torque calibration by the ratio of the target torque to channel 4's
    ''' reading, and a zero reading exits before the division. For example, target 200, reading 180
    ''' and a calibration of 1000 give a factor of 1.111, shown as 1.11, and a new value of 1111.
    ''' </summary>
    Private Sub SetTorqCal() Handles contcals.CalSet
        Dim CalC As Double
        Dim NewC As Double
        Dim MSG As String
        If analog(4) = 0 Then Exit Sub
        CalC = Val(contcals.TBTargNm.Text) / analog(4)
        NewC = Int(CalC * Val(contcals.TextBox23.Text))
        MSG = "Adjustment Factor: " & Str(Int(CalC * 100) / 100) & vbCr
        MSG = MSG & "New Torque Calibration: " & Str(NewC)
        MsgBox(MSG)
        ' A result above 9999 is rejected after the message has already been shown, and TextBox23
        ' keeps its old value.
        If CalC * Val(contcals.TextBox23.Text) > 9999 Then
            MsgBox("The controller calibration factor " & Str(NewC) & " Is out of range." +
            vbCr & "Adjust Load Cell Amp or Change # of Decimal PLaces")
            Exit Sub
        End If
        ' Only an accepted value is written back and passed on through Z_SetCC.
        contcals.TextBox23.Text = Str(NewC)
        Z_SetCC()
    End Sub
    Private Sub BuTune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuTune.Click
        If Ftune.Visible Then Ftune.Hide() Else Ftune.Show()
    End Sub
    Private Sub z_CloseTune() Handles Ftune.closeTune
        Ftune.Hide()
    End Sub
    Private Sub Z_ContTare() Handles contcals.CTare
        ' Sends the single command character Z on the serial port when contcals raises CTare.
        COMport.Write("Z")
    End Sub

    Public Sub Z_AutoFrict() Handles Cals.autofrict
        Dim answer As Integer
        answer = MessageBox.Show("Zero Torque and Spin dyno up to high speed." + vbCr +
        "Remove power/clutch Motor/Engine and hit OK" + vbCr +
          "Or Cancel this window to exit.", "Auto Calibrate Friction", MessageBoxButtons.OKCancel)
        ' The run also needs channel 1 above 100, otherwise nothing changes.
        If (answer = DialogResult.OK) And (analog(1) > 100) Then
            ' CalBut is clicked first. Friction, averaging and engine inertia values are then
            ' saved in the T-suffixed copies before being zeroed and FACon is set, so the run
            ' measures without those corrections and the originals can be put back from the
            ' copies.
            CalBut.PerformClick()
            tempstr2 = tagline
            frictofft = frictoff
            frictfactt = frictfact
            frictquadt = FrictQuad
            TrqAvgT = torqueAF
            Speed1AvgT = speedaf
            torqueAF = 0.5
            speedaf = 0
            frictoff = 0
            frictfact = 0
            FAC = 0
            FACon = True
            IETemp = inerteng
            inerteng = 0
        End If
    End Sub
    ''' <summary>
    ''' Reads the calibration only when mode starts with "C" and compt is not zero, and both early
    ''' exits happen before anything is sent. Each of the 51 ReadByte calls waits at most 100 ms,
    ''' and a timeout jumps to the catch with ContCal partly filled.
    ''' </summary>
    Private Sub Z_OpenContCals() Handles Cals.OpenCC
        ' ContCal holds the bytes of the controller's calibration block. Indexes 1 to 100 are
        ' cleared first so a short read leaves zeros rather than values from an earlier read.
        Dim chksum As Integer
        Dim decPlaces As Double

        For i = 1 To 100
            ContCal(i) = 0
        Next
        If Mid(mode, 1, 1) <> "C" Then
            MsgBox("Put controller in COMputer mode before attempting to EDIT calibrations.")
            Exit Sub
        End If
        If (compt = 0) Then Exit Sub

        ' After v and the pause, serenab is cleared and pending input is discarded before D is
        ' sent, so the first byte read lands in ContCal(1).
        COMport.Write("v")
        System.Threading.Thread.Sleep(350)
        serenab = False
        COMport.DiscardInBuffer()
        COMport.ReadTimeout = 100
        COMport.Write("D")  ' Get Controller Cal Array
        Try

            For i = 1 To 51
                ContCal(i) = COMport.ReadByte()
                ccc(i) = ContCal(i)
            Next
            System.Threading.Thread.Sleep(20)
            COMport.DiscardInBuffer()
            contcals.Show()
            contcals.TextBox1.Text = Str(ContCal(1))
            contcals.TextBox2.Text = Str(ContCal(2))
            ' Multi-byte values are little-endian, low byte first. For example, bytes 232 and 3
            ' give 232 + 3*256 = 1000.
            contcals.TextBox23.Text = Str(ContCal(3) + ContCal(4) * 256)

            ' CLoad Speed Calibration
            contcals.TextBox19.Text = Str(ContCal(30) + ContCal(31) * 256 + ContCal(32) * 65536 + ContCal(33) * 16777216)  'Speed constant
            ' RPM Speed Calibration
            decPlaces = 8.0 * (ContCal(7) / 8.0 - Int(ContCal(7) / 8.0))       ' # of dec places: bits 0,1,2
            ' decPlaces is ContCal(7) mod 8, the decimal-place count in bits 0 to 2. For example, 29
            ' gives 29/8 = 3.625, and 0.625*8 = 5 places.
            contcals.TextBox17.Text = Str(decPlaces)
            ' Bits 3 (value 8) and 4 (&H10) of ContCal(7) set CBTS and CBPS, and both boxes are
            ' cleared first so that a cleared bit unchecks them.
            contcals.CBTS.Checked = False : contcals.CBPS.Checked = False
            If (ContCal(7) And 8) = 8 Then contcals.CBTS.Checked = True
            If (ContCal(7) And &H10) = &H10 Then contcals.CBPS.Checked = True
            contcals.TBMaxRPM.Text = Str(ContCal(26) + ContCal(27) * 256)           ' MaxRPM
            contcals.TBRPMAlarm.Text = Str(ContCal(28) + ContCal(29) * 256)         ' Alarm RPM
            '
            contcals.TextBox24.Text = Str(ContCal(34))
            ' A/D Gains
            contcals.TextBox6.Text = Str(ContCal(8))
            ' Bytes 8 to 25 form six groups of three, each read as one single-byte value followed
            ' by a two-byte little-endian value.
            contcals.TextBox8.Text = Str(ContCal(11))
            contcals.TextBox10.Text = Str(ContCal(14))
            contcals.TextBox5.Text = Str(ContCal(9) + ContCal(10) * 256)
            contcals.TextBox7.Text = Str(ContCal(12) + ContCal(13) * 256)
            contcals.TextBox9.Text = Str(ContCal(15) + ContCal(16) * 256)

            contcals.TextBox16.Text = Str(ContCal(17))
            contcals.TextBox14.Text = Str(ContCal(20))
            contcals.TextBox12.Text = Str(ContCal(23))
            contcals.TextBox15.Text = Str(ContCal(18) + ContCal(19) * 256)
            contcals.TextBox13.Text = Str(ContCal(21) + ContCal(22) * 256)
            contcals.TextBox11.Text = Str(ContCal(24) + ContCal(25) * 256)
            ' Velocity
            contcals.TextBox22.Text = Str(ContCal(35) + ContCal(36) * 256)
            contcals.TextBox20.Text = Str(ContCal(37) + ContCal(38) * 256)
            contcals.TextBox18.Text = Str(ContCal(39) + ContCal(40) * 256)
            '
            ' Friction
            contcals.TBU1.Text = (ContCal(48) * 4.096 / 255).ToString("F2") : contcals.TBL1.Text = (ContCal(49) * 4.096 / 255).ToString("F2")
            ' Bytes 48 to 51 are scaled from 0 to 255 onto 0 to 4.096 and shown with two decimals,
            ' so 128 shows as 2.06.
            contcals.TBU2.Text = (ContCal(50) * 4.096 / 255).ToString("F2") : contcals.TBL2.Text = (ContCal(51) * 4.096 / 255).ToString("F2")
            ' The checksum is checked only when the high bit of ContCal(43) is set. It compares
            ' the low seven bits of the sum of the other 50 bytes with the low seven bits of byte
            ' 43, so a sum of 5000 gives 8.
            If ContCal(43) > 127 Then  ' pre 9/16/2014 has no checksum
                chksum = 0
                For i = 1 To 51
                    testb(i) = ContCal(i)
                    ' Byte 43 carries the checksum itself, so it is left out of the sum.
                    If (i = 43) Then Continue For
                    chksum = chksum + ContCal(i)
                Next
                Console.WriteLine("Controller Read Checksum: " & Str(chksum And 127))
                ' A mismatch only warns, and the dialog stays open with the values already loaded.
                If (chksum And 127) <> (ContCal(43) And 127) Then MsgBox("Bad Read from Controller: Checksum: " & Str(chksum And 127) & " Sent CS: " & Str(ContCal(43) And 127) & vbCr & "Please Exit and Reload")
            End If
        Catch ex As System.TimeoutException
            ' On a timeout the dialog may already be partly filled, and input is discarded so that
            ' stray late bytes are not read next time.
            MsgBox("Not Fully Loaded: " & Str(i) & " Bytes of 51" & vbCr & "First Bytes:" + Str(ContCal(1)) + Str(ContCal(2)) + Str(ContCal(3)) & vbCr & "Retry Getting Calibrations.")
            COMport.DiscardInBuffer()
        End Try
        ' Runs after a full read and after a timeout alike, setting serenab again and sending V.
        serenab = True
        COMport.Write("V")
    End Sub

    Private Sub Z_CloseContCals() Handles contcals.CCExit
        contcals.Hide()
    End Sub

    ''' <summary>
    ''' Shows the channel picker with every channel's name beside its button.
    ''' </summary>
    Private Sub DispSelAuf()
        ' Labels are reloaded on each opening so that channels renamed in Cals show their new
        ' names.
        For i = 1 To nch
            dislab(i).Text = Analab(i)
        Next
        dispsel.Show()
    End Sub

End Class
