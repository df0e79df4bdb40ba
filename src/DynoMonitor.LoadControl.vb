' Turns the dynamometer form's load-control inputs into serial commands for the load controller.
' The target box, the up/down and preset buttons and the keyboard shortcuts all branch on
' loadmode: 1 is a manual percentage, 2 holds an RPM and 3 is road load. They share manload,
' rpmload, roadload, sendcmd and the ratio dgr between displayed and dyno RPM. A command is a
' letter and an integer written with COMport.WriteLine, normally only when the port is open,
' loadon is set and the mode's checkbox is ticked. The rest handles two-point and acceleration
' setup, the gear ratio dialog, resizing and the calibration dialog.
Option Explicit On

Imports System.Threading
Imports System.Management
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Math


Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form


    '********************* DYNAMOMETER MODULE *****************

    Private Sub TBTarg_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTarg.LostFocus

        ' Only modes 1 to 3 have branches, so in the two-point (4) and acceleration (5) modes,
        ' leaving the target box changes nothing.
        Select Case loadmode

            Case 1 ''' Manual load

                If CBMan.Checked Then

                    If TBTarg.Text = "" Then TBTarg.Text = "0.0"
                    ' Over 100 resets to 0 rather than clamping at 100, and so does a negative load.
                    If Val(TBTarg.Text) > 100 Or Val(TBTarg.Text) < 0 Then TBTarg.Text = "0.0"
                    manload = Val(TBTarg.Text)

                    ' Str puts a leading space before a non-negative number, and Mid from position
                    ' 2 strips it. For example, 45.5 becomes 10 * 45.5 = 455, then " 455", then
                    ' "455", so the command is "M455" in tenths of a percent.
                    sendcmd = "M" & Mid(Str(Int(10 * Val(TBTarg.Text))), 2, Len(Str(Int(10 * Val(TBTarg.Text))) - 1))

                    ' The short sleep spaces this write from any earlier serial traffic.
                    If COMport.IsOpen AndAlso TBTarg.Focused = False AndAlso loadon Then
                        Thread.Sleep(20)
                        COMport.WriteLine(sendcmd)
                    End If
                End If

            Case 2 ''' RPM STABILITY
                If TBTarg.Text = "" Then TBTarg.Text = "0"
                ' The limit is in displayed RPM. With RPMDynoMax 5000 and dgr 2, typing 12000
                ' becomes 10000, and rpmload becomes 10000 / 2 = 5000, giving "S5000".
                If Val(TBTarg.Text) > RPMDynoMax * dgr Then TBTarg.Text = RPMDynoMax * dgr
                ' rpmload is updated even when CBRPM is unticked, so ticking it later sends the
                ' latest target.
                rpmload = Val(TBTarg.Text) / dgr

                If CBRPM.Checked Then

                    If TBTarg.Focused = False AndAlso loadon Then
                        sendcmd = "S" & Mid(Str(Int(rpmload)), 2, Len(Str(Int(rpmload)) - 1))
                        If COMport.IsOpen Then
                            Thread.Sleep(20)
                            COMport.WriteLine(sendcmd)
                        End If
                    End If
                End If

            Case 3 ''' ROAD LOAD 
                If CBRoad.Checked Then

                    If TBTarg.Text = "" Then TBTarg.Text = "0.0"
                    ' Road load runs from 0 to 255, and values above that reset to 0. The number
                    ' is sent as a whole number, with no tenths.
                    If Val(TBTarg.Text) > 255 Then TBTarg.Text = "0.0"
                    roadload = Val(TBTarg.Text)

                    sendcmd = "R" & Mid(Str(Int(Val(TBTarg.Text))), 2, Len(Str(Int(Val(TBTarg.Text))) - 1))

                    If COMport.IsOpen AndAlso TBTarg.Focused = False AndAlso loadon Then
                        Thread.Sleep(20)
                        COMport.WriteLine(sendcmd)
                    End If
                End If

        End Select
    End Sub

    Private Sub ButPRESET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPreset.Click

        Select Case loadmode

            Case 1 ''' Manual load
                TBTarg.Text = "0.0"
                manload = 0
                ' Unlike the other modes, manual preset does not wait for loadon. It sends M0 and
                ' then turns loadon on, which enables later load commands.
                If COMport.IsOpen AndAlso TBTarg.Focused = False Then
                    Thread.Sleep(30)
                    COMport.WriteLine("M0")
                End If
                loadon = True

            Case 2 ''' RPM STABILITY
                ' This rounds the current speed to the nearest 10. For example, Speed1 1234 gives
                ' 123.4 + 0.5 = 123.9, Int gives 123, and the result is 1230.
                rpmload = (Int(Speed1 / 10 + 0.5)) * 10

                ' The box shows the target scaled back to displayed RPM.
                TBTarg.Text = Str(rpmload * dgr)

                If CBRPM.Checked Then
                    sendcmd = "S" & Mid(Str(Int(rpmload)), 2, Len(Str(Int(rpmload)) - 1))

                    If COMport.IsOpen AndAlso TBTarg.Focused = False AndAlso loadon Then
                        COMport.WriteLine(sendcmd)
                    End If
                End If

            Case 3 ''' ROAD LOAD 
                ' Road load presets to 100 and sends R100 directly, without building sendcmd.
                TBTarg.Text = "100"
                roadload = 100
                If COMport.IsOpen AndAlso TBTarg.Focused = False AndAlso loadon Then
                    Thread.Sleep(30)
                    COMport.WriteLine("R100")
                End If
        End Select
    End Sub

    Private Sub ButUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUp.Click
        Select Case loadmode

            Case 1 ''' Manual load

                If TBTarg.Text = "" Then TBTarg.Text = "0.0"
                TBTarg.Text = Str(CDbl(TBTarg.Text) + 1)
                ' Stepping past 100 wraps to 0 rather than holding at 100.
                If Val(TBTarg.Text) > 100 Then TBTarg.Text = "0.0"
                manload = Val(TBTarg.Text)

                sendcmd = "M" & Mid(Str(Int(10 * Val(TBTarg.Text))), 2, Len(Str(Int(10 * Val(TBTarg.Text))) - 1))

                If COMport.IsOpen AndAlso CBMan.Checked AndAlso loadon Then
                    Thread.Sleep(20)
                    COMport.WriteLine(sendcmd)
                End If

            Case 2 ''' RPM STABILITY
                ' In ENGINE view the box holds engine RPM, so the step is applied there and
                ' divided by dgr. Otherwise the step goes straight to rpmload, and the box shows
                ' rpmload without scaling.
                If TogRPM.Text = "ENGINE" Then
                    TBTarg.Text = Val(TBTarg.Text) + 100
                    rpmload = (Val(TBTarg.Text) / dgr)
                Else
                    rpmload += 100
                    TBTarg.Text = Str(rpmload)
                End If
                ' Held at the dyno's maximum, as a typed target is.
                If rpmload > RPMDynoMax Then rpmload = RPMDynoMax : TBTarg.Text = Str(rpmload * dgr)

                If CBRPM.Checked Then

                    sendcmd = "S" & Mid(Str(Int(rpmload)), 2, Len(Str(Int(rpmload)) - 1))
                    If COMport.IsOpen AndAlso TBTarg.Focused = False AndAlso loadon Then
                        COMport.WriteLine(sendcmd)
                    End If
                End If

            Case 3 ''' ROAD LOAD 
                If TBTarg.Text = "" Then TBTarg.Text = "0.0"
                TBTarg.Text = Str(CDbl(TBTarg.Text) + 1)
                ' Stepping past 255 wraps to 0.
                If Val(TBTarg.Text) > 255 Then TBTarg.Text = "0.0"
                roadload = Val(TBTarg.Text)

                sendcmd = "R" & Mid(Str(Int(Val(TBTarg.Text))), 2, Len(Str(Int(Val(TBTarg.Text))) - 1))

                If COMport.IsOpen AndAlso CBRoad.Checked AndAlso loadon Then
                    Thread.Sleep(20)
                    COMport.WriteLine(sendcmd)
                    ' The command is also echoed to the console.
                    Console.WriteLine("Sent: " & sendcmd)
                End If
        End Select
    End Sub

    Private Sub ButDN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDn.Click
        Select Case loadmode

            Case 1 ''' Manual load

                If TBTarg.Text = "" Then TBTarg.Text = "0.0"
                TBTarg.Text = Str(CDbl(TBTarg.Text) - 1)
                If Val(TBTarg.Text) < 0 Then TBTarg.Text = "0.0"
                manload = Val(TBTarg.Text)

                sendcmd = "M" & Mid(Str(Int(10 * Val(TBTarg.Text))), 2, Len(Str(Int(10 * Val(TBTarg.Text))) - 1))
                If COMport.IsOpen AndAlso CBMan.Checked AndAlso loadon Then
                    Thread.Sleep(20)
                    COMport.WriteLine(sendcmd)
                Else
                    ' sendcmd is cleared when nothing was sent, so it only holds a command that
                    ' went out.
                    sendcmd = ""
                End If

            Case 2 ''' RPM STABILITY
                If TogRPM.Text = "ENGINE" Then
                    TBTarg.Text = Val(TBTarg.Text) - 100
                    rpmload = (Val(TBTarg.Text) / dgr)
                Else
                    rpmload = rpmload - 100
                    TBTarg.Text = Str(rpmload)
                End If
                ' rpmload is held at 0 before it is formatted, so Str never yields a minus sign
                ' for Mid to cut.
                If rpmload < 0 Then rpmload = 0
                If CBRPM.Checked Then
                    sendcmd = "S" & Mid(Str(Int(rpmload)), 2, Len(Str(Int(rpmload)) - 1))
                    If COMport.IsOpen AndAlso TBTarg.Focused = False AndAlso loadon Then
                        COMport.WriteLine(sendcmd)
                    End If
                End If
            Case 3 ''' ROAD LOAD 
                If TBTarg.Text = "" Then TBTarg.Text = "0.0"
                TBTarg.Text = Str(CDbl(TBTarg.Text) - 1)
                If Val(TBTarg.Text) < 0 Then TBTarg.Text = "0.0"
                roadload = Val(TBTarg.Text)

                sendcmd = "R" & Mid(Str(Int(Val(TBTarg.Text))), 2, Len(Str(Int(Val(TBTarg.Text))) - 1))

                If COMport.IsOpen AndAlso CBRoad.Checked AndAlso loadon Then
                    Thread.Sleep(20)
                    COMport.WriteLine(sendcmd)
                Else
                    sendcmd = ""
                End If
        End Select
    End Sub

    Private Sub inkey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Shortcuts are ignored while a text entry box has focus, so typed characters reach that
        ' box.
        If TBTarg.Focused Or TBLoad1.Focused Or TBLoad2.Focused Or TBAcel.Focused Then
            Exit Sub
        End If
        ' These are ASCII codes. '.' and '=' step the target up, and ',' and '-' step it down,
        ' through the same handlers as the buttons.
        Select Case Asc(e.KeyChar)
            Case 46, 61
                ButUP_Click(Nothing, Nothing)
                e.Handled = True
            Case 44, 45
                ButDN_Click(Nothing, Nothing)
                e.Handled = True
        End Select
    End Sub

    Private Sub Tbrpm1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbrpm1.LostFocus
        If Tbrpm1.Text = "" Then Tbrpm1.Text = "0"
        If Val(Tbrpm1.Text) < 0 Then Tbrpm1.Text = "0"
        ' Each RPM entry is clamped to 0 through the displayed maximum. It is then stored in dyno
        ' RPM, truncated by Int.
        If Val(Tbrpm1.Text) > RPMDynoMax * dgr Then Tbrpm1.Text = (RPMDynoMax * dgr).ToString("F0")
        rpm1 = Int(Val(Tbrpm1.Text) / dgr)
    End Sub

    Private Sub TBRPM2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBRPM2.LostFocus
        If TBRPM2.Text = "" Then TBRPM2.Text = "0"
        If Val(TBRPM2.Text) < 0 Then TBRPM2.Text = "0"
        If Val(TBRPM2.Text) > RPMDynoMax * dgr Then TBRPM2.Text = (RPMDynoMax * dgr).ToString("F0")
        rpm2 = Int(Val(TBRPM2.Text) / dgr)
    End Sub

    Private Sub TBLoad1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBLoad1.LostFocus
        If TBLoad1.Text = "" Then TBLoad1.Text = "0"
        If Val(TBLoad1.Text) < 0 Then TBLoad1.Text = "0"
        ' Load entries above 100 reset to 0 rather than being clamped.
        If Val(TBLoad1.Text) > 100 Then TBLoad1.Text = "0"
        load1 = Val(TBLoad1.Text)
    End Sub

    Private Sub TBLoad2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBLoad2.LostFocus
        If TBLoad2.Text = "" Then TBLoad2.Text = "0"
        If Val(TBLoad2.Text) < 0 Then TBLoad2.Text = "0"
        If Val(TBLoad2.Text) > 100 Then TBLoad2.Text = "0"
        load2 = Val(TBLoad2.Text)
    End Sub

    Private Sub CB2Point_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB2Point.CheckedChanged
        ' All four fields are checked again here, since one may still hold text that never lost
        ' focus. Here rpm1 and rpm2 are divided by dgr without the Int truncation that their
        ' LostFocus handlers apply.
        If CB2Point.Checked Then

            If Tbrpm1.Text = "" Then Tbrpm1.Text = "0"
            If TBRPM2.Text = "" Then TBRPM2.Text = "0"
            If TBLoad1.Text = "" Then TBLoad1.Text = "0"
            If TBLoad2.Text = "" Then TBLoad2.Text = "0"
            If Val(Tbrpm1.Text) < 0 Then Tbrpm1.Text = "0"
            If Val(TBRPM2.Text) < 0 Then TBRPM2.Text = "0"
            If Val(TBLoad1.Text) < 0 Then TBLoad1.Text = "0"
            If Val(TBLoad2.Text) < 0 Then TBLoad2.Text = "0"
            If Val(Tbrpm1.Text) > RPMDynoMax * dgr Then Tbrpm1.Text = (RPMDynoMax * dgr).ToString("F0")
            If Val(TBRPM2.Text) > RPMDynoMax * dgr Then TBRPM2.Text = (RPMDynoMax * dgr).ToString("F0")
            If Val(TBLoad1.Text) > 100 Then TBLoad1.Text = "0"
            If Val(TBLoad2.Text) > 100 Then TBLoad2.Text = "0"

            rpm1 = (Val(Tbrpm1.Text) / dgr)
            rpm2 = (Val(TBRPM2.Text) / dgr)
            load1 = Val(TBLoad1.Text)
            load2 = Val(TBLoad2.Text)
            ' Both pullmode and loadmode change, and loadmode 4 falls outside the target and step
            ' handlers' cases.
            pullmode = 5


            loadmode = 4

        End If
    End Sub

    Private Sub CBAcel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBAcel.CheckedChanged
        If CBAcel.Checked Then
            ' An empty duration defaults to 15, but PullDur itself is only set when TBAcel loses
            ' focus.
            If TBAcel.Text = "" Then TBAcel.Text = "15"
            pullmode = 5
            loadmode = 5
        End If

    End Sub

    Private Sub TBAcel_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBAcel.LostFocus
        If TBAcel.Text = "" Then TBAcel.Text = "15"
        PullDur = Val(TBAcel.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A second click while the dialog is open does nothing. Otherwise the dialog is seeded
        ' with the current ratio and RadioButton6 is selected.
        If GearRatio.Visible Then Exit Sub

        GearRatio.TBFact.Text = Str(gr)
        GearRatio.RadioButton6.Checked = True
        GearRatio.Show()
    End Sub

    Private Sub setgr() Handles GearRatio.setgr
        ' This truncates the ratio to two decimals. For example, 3.456 becomes 345.6, then 345,
        ' then 3.45.
        gr = Int(GearRatio.grs * 100) / 100

        ' dgr follows the new ratio only in ENGINE view. There the RPM target and the two-point
        ' RPMs are recomputed from the boxes' displayed values, and the S command is re-sent
        ' without the loadon check.
        If TogRPM.Text = "ENGINE" Then
            dgr = gr
            If CBRPM.Checked Then
                If CBRPM.Checked Then
                    rpmload = Int(Val(TBTarg.Text) / dgr)
                    sendcmd = "S" & Mid(Str(Int(rpmload)), 2, Len(Str(Int(rpmload)) - 1))
                    If COMport.IsOpen Then COMport.WriteLine(sendcmd)
                End If
            End If

            rpm1 = Int(Val(Tbrpm1.Text)) / dgr
            rpm2 = Int(Val(TBRPM2.Text)) / dgr

        End If
    End Sub

    Private Sub DynoMonitor_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The gauge sizes are recorded before ResizeAllControls runs.
        XSG3 = Gage3.Width
        YSG3 = Gage3.Height
        xsg1 = Gage1.Width
        ysg1 = Gage1.Height

        rs.ResizeAllControls(Me)
        ' After resizing, each label takes the font of its matching TBG box.
        LUG1.Font = TBG1.Font
        LUG2.Font = TBG2.Font
        LUG3.Font = TBG3.Font
        LG1.Font = TBG1.Font
        LG2.Font = TBG2.Font
        LG3.Font = TBG3.Font

    End Sub

    Private Sub CalBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalBut.Click
        ' The button toggles the calibration dialog. Opening it copies the current settings into
        ' its fields.
        If Cals.Visible Then
            Cals.Hide()
        Else
            OCGage = cgage 'used for original gage
            Cals.Tbtit.Text = tagline
            Cals.TBDiam.Text = diam
            Cals.TBMaxrpm.Text = (RPMDynoMax)
            Cals.TBMaxTorq.Text = (TorqDynoMax)
            Cals.TBInert.Text = (inert)
            Cals.TBEngInert.Text = (inerteng)
            Cals.TBFofs.Text = (frictoff)
            Cals.TBFfact.Text = (frictfact)
            Cals.TBFquad.Text = (FrictQuad)
            Cals.TBType.Text = dynotype
            Cals.TBgr.Text = gr
            ' This shows engine inertia multiplied by the square of the gear ratio, truncated to
            ' three decimals. For example, inerteng 0.5 and gr 2 give 2.
            Cals.LEngInertEquiv.Text = (Int((1000 * inerteng * (gr ^ 2))) / 1000)
            Cals.LRef.Text = "Screen Ref: " & Str(scrnref)
            Cals.LKp.Text = "Kp(a): " & Str(PullKp)
            Cals.TBSAEP.Text = SAEpress
            Cals.TBSAET.Text = SAEtemp
            Cals.TBSAER.Text = SAErh
            Cals.CBSAEAuto.Checked = SAEauto
            Cals.CBSAEComp.Checked = SAEcomp

            Cals.CBMax.Checked = MaxON
            Cals.CBMaxAv.Checked = MaxAV

            ' Locked fields are greyed out.
            If Not calenab Then
                Cals.TBDiam.BackColor = Color.LightGray
                Cals.TBMaxrpm.BackColor = Color.LightGray
                Cals.TBMaxTorq.BackColor = Color.LightGray
                Cals.TBInert.BackColor = Color.LightGray
                Cals.TBEngInert.BackColor = Color.LightGray
                Cals.TBFofs.BackColor = Color.LightGray
                Cals.TBFfact.BackColor = Color.LightGray
                Cals.TBFquad.BackColor = Color.LightGray
                Cals.TBType.BackColor = Color.LightGray
                Cals.TBgr.BackColor = Color.LightGray
            End If
            ' calupdate is held False only while the channel list index is set. calch counts from
            ' 1, and SelectedIndex counts from 0.
            calupdate = False
            Cals.ChaName.SelectedIndex = (calch - 1)
            calupdate = True
            Cals.ButColSkin.BackColor = ColSkin(Cskin)
            Cals.ButColGage.BackColor = ColGage(cgage)
            ' tb(1) to tb(10) are filled from the per-channel arrays at calch.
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
            Cals.CBRemote.Checked = remote
            Cals.TBRch.Text = remch
            Cals.TBBLoad.Text = brekload
            Cals.RB2PS.Checked = brek2p
            ' The two radio buttons are set as opposites from brek2p.
            Cals.RBLoad.Checked = Not brek2p
            Cals.CBRamp.Checked = brekramp
            Cals.CBStart.Checked = brekstop

            Cals.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the calibration dialog raises Calcode. Each prompt shows a new random number, and
    ''' the fields unlock only if the reply equals that number divided by 10 and truncated.
    ''' </summary>
    Private Sub Zcalcode() Handles Cals.Calcode
        Dim calentry As Integer
        Dim calco As String
        Dim calcoder As Integer
        ' The number goes into an Integer, so it is rounded, and its range is 20 to 1020.
        calcoder = 1000 * Rnd(1) + 20
        calco = InputBox("Enter Cal Enable Code (" & Str(calcoder) & "): ", "Calibration Enable", "0")
        ' Empty, non-numeric or zero replies leave calentry at 0. That never matches, because the
        ' expected value is at least 2.
        If Val(calco) <> 0 Then calentry = Val(calco)

        ' calenab is reset first, so a failed entry locks the fields again.
        calenab = False
        ' For example, a prompt showing 537 expects 53.
        If calentry = Int(calcoder / 10) Then calenab = True

        ' Enabled fields turn white and locked ones grey, matching the colouring that CalBut_Click
        ' applies when it opens the dialog.
        If calenab Then

            Cals.TBDiam.BackColor = Color.White
            Cals.TBMaxrpm.BackColor = Color.White
            Cals.TBMaxTorq.BackColor = Color.White
            Cals.TBInert.BackColor = Color.White
            Cals.TBEngInert.BackColor = Color.White
            Cals.TBFofs.BackColor = Color.White
            Cals.TBFfact.BackColor = Color.White
            Cals.TBFquad.BackColor = Color.White
            Cals.TBType.BackColor = Color.White
            Cals.TBgr.BackColor = Color.White
        Else

            Cals.TBDiam.BackColor = Color.LightGray
            Cals.TBMaxrpm.BackColor = Color.LightGray
            Cals.TBMaxTorq.BackColor = Color.LightGray
            Cals.TBInert.BackColor = Color.LightGray
            Cals.TBEngInert.BackColor = Color.LightGray
            Cals.TBFofs.BackColor = Color.LightGray
            Cals.TBFfact.BackColor = Color.LightGray
            Cals.TBFquad.BackColor = Color.LightGray
            Cals.TBType.BackColor = Color.LightGray
            Cals.TBgr.BackColor = Color.LightGray

        End If

    End Sub

End Class
