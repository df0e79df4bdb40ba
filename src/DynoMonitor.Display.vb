' Display turns one telemetry line held in RXtxt into calibrated, filtered channels, runs the dyno
' pull sequence and refreshes the screen, so it is expected to be called repeatedly as data
' arrives. A line that starts with "Z" is cut field by field into speed, torque, load, mode,
' setpoint, throttle, alarm, four analog counts and optional weather values, and each result lands
' in the shared analog array through its factor, offset and filter coefficient. Derived torque,
' power, distance and road speed follow, then the pullmode state machine builds sendcmd load
' commands, records pulldata, plots on fgraf and saves a CSV after each pull. Timing state (timeo,
' timeav) and the previous-frame values saved near the end link one call to the next, and
' refreshDue limits chart and gauge redraws to every scrnref seconds.
Imports System.IO
Imports System.Management

Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class DynoMonitor
    Inherits Form

    Private Sub Display()

        ' OADate is in days, so multiplying by 8,640,000 gives hundredths of a second since
        ' tstart, and Int then /100 keeps 0.01 s resolution: half a day gives 4,320,000, which is
        ' 43200.00 s.
        time = Int(8640000.0# * (Now.ToOADate - tstart)) / 100.0R


        ' If the clock reads earlier than the last accepted frame, timeo moves back by 86400 s so
        ' that time - timeo, used for Ping and timeav, does not go negative in that case.
        If time < timeo Then timeo = timeo - 86400.0R

        ' The screen refresh is throttled to scrnref seconds. refreshDue is cleared at the end of
        ' this routine.
        If Math.Abs(time - scrnlast) >= scrnref Then
            scrnlast = time
            refreshDue = True
        End If

        ' rt counts every call, whether or not a valid frame is waiting.
        rt += 1
        ' timeo only advances on accepted frames, so Ping is the gap since the last good line.
        Cals.LDT.Text = "Ping: " & (time - timeo).ToString("N3")
        'Check the broker break
        If RolBrek AndAlso time - RolBrekTime >= 4 Then BrollerBrek.PerformClick()
        'Check the auto tare
        If autotare AndAlso time - taretime > 60 AndAlso Speed1 < 1 And Dynoload < 1 Then
            ' Resetting taretime limits the tare command to once per 60 s, and it is sent only
            ' while both speed and dyno load read below 1. And binds tighter than AndAlso, so
            ' these two tests act together.
            taretime = time
            If COMport.IsOpen Then COMport.Write("Z")
        End If
        ' ComOK stays False unless the frame below passes its checks, and the button colour near
        ' the end follows it.
        ComOK = False

        ' A frame is accepted only if "Z" is its first character, it is longer than 30 characters,
        ' and it contains none of "!", "<" or "?". Any other non-empty text goes to the
        ' invalid-input branch.
        If InStr(RXtxt, "Z") = 1 And Len(RXtxt) > 30 And InStr(RXtxt, "!") = 0 And InStr(RXtxt, "<") = 0 And InStr(RXtxt, "?") = 0 Then
            ComOK = True

            ' Stopping and restarting Timer2 resets its countdown, so it can elapse only after a
            ' stretch with no accepted frame.
            Timer2.Stop()
            Timer2.Start()
            TextBox1.Text = RXtxt

            ' After the leading "Z" is dropped, each field is read the same way: Val of the text
            ' up to and including the next space, then RXtxt is cut after that space. For "Z1200
            ' 1180 ..." this gives Speed1 = 1200 and leaves "1180 ...".
            RXtxt = Mid(RXtxt, 2, Len(RXtxt) - 1)
            Speed1 = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            speed2 = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            TorqueRawd = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            ' Load arrives in tenths, so a field of 125 becomes 12.5.
            Dynoload = (Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))) / 10.0R
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            ' Mode takes exactly the first two characters rather than reading up to the space.
            mode = Mid(RXtxt, 1, 2)
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            setpt = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            throttle = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            alarm = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)

            ' Channels 10 to 13 treat a count of 1023 as 5.0, then apply anafact and anaofs, then
            ' blend with the old value as old*anafilt + (1-anafilt)*new. With anafilt 0.9, old 2.0
            ' and new 3.0 the result is 2.1, and an anafilt of 0 gives no smoothing.
            analog(10) = analog(10) * anafilt(10) + (1 - anafilt(10)) * ((Val(Mid(RXtxt, 1, InStr(RXtxt, " "))) * 5.0R) / 1023.0R * anafact(10) + anaofs(10))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)
            analog(11) = analog(11) * anafilt(11) + (1 - anafilt(11)) * ((Val(Mid(RXtxt, 1, InStr(RXtxt, " "))) * 5.0R) / 1023.0R * anafact(11) + anaofs(11))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)
            analog(12) = analog(12) * anafilt(12) + (1 - anafilt(12)) * ((Val(Mid(RXtxt, 1, InStr(RXtxt, " "))) * 5.0R) / 1023.0R * anafact(12) + anaofs(12))
            RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)
            ' The last field may have no trailing space, so one is appended for the search.
            ' Without it InStr would return 0, Mid would return "" and Val would read 0.
            analog(13) = analog(13) * anafilt(13) + (1 - anafilt(13)) * ((Val(Mid(RXtxt, 1, InStr(RXtxt & " ", " "))) * 5.0R) / 1023.0R * anafact(13) + anaofs(13))

            ' The weather fields are read only when SAEauto is set and more than four characters
            ' remain. Otherwise SAEpress, SAEtemp and SAErh keep whatever values they already had.
            If SAEauto AndAlso Len(RXtxt) > 4 Then
                RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)
                ' Pressure is sent in tenths with a 10 offset, so a field of 900 gives 10 + 90 =
                ' 100.0.
                SAEpress = 10.0R + Val(Mid(RXtxt, 1, InStr(RXtxt, " "))) / 10.0R
                RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)
                SAEtemp = Val(Mid(RXtxt, 1, InStr(RXtxt, " ")))
                RXtxt = Mid(RXtxt, InStr(RXtxt, " ") + 1, Len(RXtxt) - 1)
                SAErh = Val(Mid(RXtxt, 1, InStr(RXtxt & " ", " ")))

            End If

            ' The correction applies only between 95 and 105 for pressure and 15 to 35 for
            ' temperature, and is 1 elsewhere. At 99 and 25 it gives exactly 1.0, and at 95 and 35
            ' it gives 1.176*1.0594 - 0.176 ≈ 1.070.
            If SAEpress >= 95 And SAEpress <= 105 And SAEtemp >= 15 And SAEtemp <= 35 Then
                SAEcf = 1.176 * (99.0R / SAEpress * ((SAEtemp + 273.0R) / 298.0R) ^ 0.5) - 0.176
                LSAE.Text = "SAE"
            Else
                SAEcf = 1
                LSAE.Text = ""
            End If
            ' With SAEcomp off, the factor is forced to 1 whatever the window test decided.
            If Not SAEcomp Then
                SAEcf = 1
                LSAE.Text = ""
            End If

            ' Clearing RXtxt stops the same line from being parsed again on the next call and
            ' keeps it out of the invalid-input branch.
            RXtxt = ""
            'Calculate the character update time.

            If Speed1 < 1 And Dynoload = 0 AndAlso Math.Abs(Math.Abs(time - timeo) - timeav) < timeav * 10.0R Then
                ' timeav is a 1%-per-frame running mean of the frame interval. It is updated only
                ' while stopped and unloaded, and only when the new interval is within 10×timeav
                ' of the mean. If timeav is zero this test can never pass, so timeav stays zero.
                timeav = timeav * 0.99R + Math.Abs(time - timeo) * 0.01R
            End If

            ' The distance integration uses the averaged interval rather than this frame's
            ' measured gap.
            deltaT = timeav
            timeo = time

            ' alarm is treated as a bit field, and the text index is 1 + Int(log2 alarm), which
            ' picks the highest set bit: alarm 1 gives index 1, and alarm 6 (log2 ≈ 2.58) gives
            ' index 3.
            If alarm = 0 Then
                AlarmReset.BackColor = Color.Transparent
                AlarmReset.Text = alarms(lang, 0)
            Else
                AlarmReset.BackColor = Color.Red
                AlarmReset.Text = alarms(lang, 1 + Int(Math.Log(alarm, 2)))
            End If

            ' During the first half second, speed1avD is seeded from the previous filtered speed.
            If time < 0.5 Then speed1avD = speed1d

            ' Channels 1 to 4 hold speed1, speed2, speed1 times gr, and raw torque. speedc2 keeps
            ' the calibrated speed2 unfiltered for GearRatio.
            analog(1) = analog(1) * anafilt(1) + (1 - anafilt(1)) * (Speed1 * anafact(1) + anaofs(1))
            analog(2) = analog(2) * anafilt(2) + (1 - anafilt(2)) * (speed2 * anafact(2) + anaofs(2))
            speedc2 = (speed2 * anafact(2) + anaofs(2))
            analog(3) = analog(3) * anafilt(3) + (1 - anafilt(3)) * (Speed1 * gr * anafact(3) + anaofs(3))
            analog(4) = analog(4) * anafilt(4) + (1 - anafilt(4)) * (TorqueRawd * anafact(4) + anaofs(4))
            'Calculate the friction component
            If Speed1 = 0 Then
                ' Friction torque is frictfact times calibrated rpm plus FrictQuad times rpm
                ' squared, added to calibrated torque. frictoff is added only in the Else branch,
                ' so it applies only while Speed1 is non-zero.
                torqued = TorqueRawd * anafact(4) + anaofs(4) + (Speed1 * anafact(1) + anaofs(1)) * frictfact + FrictQuad * (Speed1 * anafact(1) + anaofs(1)) ^ 2

            Else
                torqued = TorqueRawd * anafact(4) + anaofs(4) + frictoff + (Speed1 * anafact(1) + anaofs(1)) * frictfact + FrictQuad * (Speed1 * anafact(1) + anaofs(1)) ^ 2
            End If
            'Calculate the acceleration torque
            If timeav <> 0 Then
                speedrawd = Speed1 * anafact(1) + anaofs(1)
                ' A change of the calibrated speed in rpm per interval becomes rad/s^2 through
                ' 2*pi/(60*timeav): 60 rpm over 0.1 s gives 62.8. The timeav <> 0 test prevents a
                ' divide by zero.
                acell = (speedrawd - speedrawod) * 2.0R * Math.PI / (60.0R * timeav)
                speedrawod = speedrawd
                ' Inertia torque, (inert + inerteng) times angular acceleration, is added to the
                ' friction-corrected torque.
                torqued += (inert + inerteng) * acell
            End If

            ' Channel 5 is torque, channel 6 is torque divided by gr, and channel 7 is torque ×
            ' rpm × 2π/60000 × SAEcf. Channel 8 is the same product scaled by 4/3. For example,
            ' 100 torque at 6000 rpm gives 62.83 on channel 7 and 83.78 on channel 8 when SAEcf is
            ' 1.
            analog(5) = analog(5) * anafilt(5) + (1 - anafilt(5)) * (torqued * anafact(5) + anaofs(5))
            analog(6) = analog(6) * anafilt(6) + (1 - anafilt(6)) * (torqued / gr * anafact(6) + anaofs(6))
            analog(7) = analog(7) * anafilt(7) + (1 - anafilt(7)) * (torqued * (Speed1 * anafact(1) + anaofs(1)) * 2.0R * SAEcf * (Math.PI / 60000.0R) * anafact(7) + anaofs(7))
            analog(8) = analog(8) * anafilt(8) + (1 - anafilt(8)) * (torqued * (Speed1 * anafact(1) + anaofs(1)) * 2.0R * SAEcf * (Math.PI * (4.0R / 3.0R) / 60000.0R) * anafact(8) + anaofs(8))
            analog(9) = analog(9) * anafilt(9) + (1 - anafilt(9)) * (Dynoload * anafact(9) + anaofs(9))

            'Calculate the distance
            distnc += (Speed1 * deltaT * Math.PI * diam / 60.0R)
            ' Distance adds Speed1*deltaT/60 revolutions times the circumference π*diam: 600 rpm
            ' for 0.1 s with diam 0.5 adds 1.571. distnc is zeroed when each pull starts.
            analog(14) = analog(14) * anafilt(14) + (1 - anafilt(14)) * (distnc * anafact(14) + anaofs(14))

            'Calculate the speed
            analog(15) = analog(15) * anafilt(15) + (1 - anafilt(15)) * ((Speed1 * Math.PI * diam * 60.0R * anafact(15)) / 1000.0R + anaofs(15))

            ' The previous RemV is kept in lastrem before RemV is replaced with channel 9 + remch,
            ' so remch 0 selects dyno load.
            lastrem = RemV

            RemV = analog(9 + remch)
            'Update the calibration checker page
            contcals.TBActNm.Text = analog(4)
            contcals.TBRPM1.Text = analog(1)
            contcals.TBRPM2.Text = analog(2)

            ' speed1d is the filtered speed that the power calculation further down uses.
            speed1d = analog(1)

            ' OBD is polled at most once per OBDtime seconds.
            If OBDon AndAlso Math.Abs(time - OBDLast) > OBDtime Then
                OBDLast = time
                obdprocess()
            End If

            'Perform max data capture after the data are all variables have been processed.
            If MaxON Then
                ' On the first pass, the min and max of channels 1 to 30 are set to the current
                ' values. After that, MaxAV first pulls both 1% toward the current value, so held
                ' extremes slowly relax before the new sample is compared.
                If maxfirst Then
                    For i = 1 To 30
                        aavmx(i) = analog(i)
                        aavmn(i) = analog(i)
                    Next
                    maxfirst = False
                Else
                    For i = 1 To 30
                        If MaxAV Then
                            aavmn(i) = aavmn(i) * 0.99 + 0.01 * analog(i)
                            aavmx(i) = aavmx(i) * 0.99 + 0.01 * analog(i)
                        End If

                        If analog(i) < aavmn(i) Then
                            aavmn(i) = analog(i)
                        End If
                        If analog(i) > aavmx(i) Then
                            aavmx(i) = analog(i)
                        End If
                    Next
                End If
            End If

            ' powmax holds the peak of channel 8, or of channel 7 when powmaxu is set. It is only
            ' raised here, never lowered.
            If Not powmaxu Then
                If analog(8) > powmax Then powmax = analog(8)
            ElseIf analog(7) > powmax Then
                powmax = analog(7)
            End If

            ' The acceleration box turns pink when PullDur is outside 10 to 25 and is left alone
            ' while it has focus, so typing into it does not change its colour.
            If Not CBAcel.Checked Then
                TBAcel.BackColor = Color.LightGray
            ElseIf Not TBAcel.Focused Then
                If PullDur < 10 Or PullDur > 25 Then
                    TBAcel.BackColor = Color.Pink
                Else
                    TBAcel.BackColor = Color.White
                End If
            End If

            If Not loadon Then
                TBTarg.BackColor = Color.LightGray
                TBLoad1.BackColor = Color.LightGray
                Tbrpm1.BackColor = Color.LightGray
                TBRPM2.BackColor = Color.LightGray
                TBLoad2.BackColor = Color.LightGray
            Else
                If CBRoad.Checked Or CBMan.Checked Or CBRPM.Checked Then
                    TBTarg.BackColor = Color.White
                Else
                    TBTarg.BackColor = Color.LightGray
                End If

                If CBRoad.Checked Or CBMan.Checked Or CBRPM.Checked Then
                    TBTarg.BackColor = Color.White
                Else
                    TBTarg.BackColor = Color.LightGray
                End If

                If Not CB2Point.Checked Then
                    TBLoad2.BackColor = Color.LightGray
                Else
                    TBLoad2.BackColor = Color.White
                End If

                If Not CBAcel.Checked AndAlso Not CB2Point.Checked Then
                    TBLoad1.BackColor = Color.LightGray
                    Tbrpm1.BackColor = Color.LightGray
                    TBRPM2.BackColor = Color.LightGray
                Else
                    TBLoad1.BackColor = Color.White
                    Tbrpm1.BackColor = Color.White
                    TBRPM2.BackColor = Color.White
                End If
            End If

            ' This previews a calibration change: the stored offset and factor are removed, then
            ' the factor in t4 and the offset in t3 are applied. Selected index 0 maps to channel
            ' 1.
            If Cals.Visible Then
                j = Cals.ChaName.SelectedIndex + 1
                Cals.LCurr.Text = "VALUE: " & ((analog(j) - anaofs(j)) * Val(Cals.t4.Text) / anafact(j) + Val(Cals.t3.Text)).ToString(anadec(j))
                ' This shows the correction factor for the current pressure and temperature
                ' without the window test, as a percent truncated to one decimal: 1.0699 shows as
                ' 106.9 %.
                Cals.LSAECF.Text = Str(Int((1.176 * (99.0R / SAEpress * ((SAEtemp + 273) / 298.0R) ^ 0.5) - 0.176) * 1000) / 10) & " %"
            End If

            If play Then
                ' The graph selections are used one below their value as analog indices.
                fgraf.L1.Text = "RPM: " & Str(analog(Xgraf - 1))
                fgraf.L2.Text = Analab(Y1Graf - 1) & ": " & analog(Y1Graf - 1).ToString(anadec(Y1Graf - 1))
                fgraf.L3.Text = Analab(Y2graf - 1) & ": " & analog(Y2graf - 1).ToString(anadec(Y2graf - 1))
                fgraf.L4.Text = Analab(Y3graf - 1) & ": " & analog(Y3graf - 1).ToString(anadec(Y3graf - 1))
            End If

            ' The pull sequence runs only for two-point or acceleration pulls: 1 prepull, 2
            ' pending, 3 pulling, 4 post-pull. State 5 only returns to 1.
            If CB2Point.Checked Or CBAcel.Checked Then

                'Break the pull if the speed is less than 50% of RPM1 or 
                'if the speed gets over 100% but then falls below 100% 
                If Speed1 < rpm1 * 0.5 Or (pullmode = 4 And Speed1 < rpm1) And Speed1 > Speed1o Then pullmode = 1
                'Check to see if the dyno is slowing fast and then get into pull mode 1
                If play AndAlso Speed1 > LowSpeedPostPull * 1.05 AndAlso pullmode = 4 Then
                    ' In play mode, a post-pull rise of more than 5% above the lowest post-pull
                    ' speed starts over: a low of 3000 ends state 4 above 3150.
                    pullmode = 1
                End If

                Select Case pullmode

                    Case 1 'Prepull Mode
                        'Perform the running load here
                        sendcmd = "M0"
                        ' Prepull sends zero load and moves to pending once speed passes half of
                        ' rpm1.
                        sendpullload()

                        If Speed1 > rpm1 * 0.5 Then pullmode = 2

                    Case 2 'Pending Mode

                        If Speed1 < rpm1 * 0.5 Then
                            pullmode = 1
                        Else
                            'ramp up to the final value
                            Pload = (2.0F * load1 * (Speed1 - 0.5 * rpm1)) / (0.5 * rpm1)
                            ' The ramp reaches load1 at 75% of rpm1 and is clamped there. With
                            ' rpm1 2000 and load1 40, load is 20 at 1250 rpm and 40 from 1500 rpm.
                            If Pload > load1 Then Pload = load1
                        End If

                        ' A pull can start only once the comparison window is hidden, so while it
                        ' stays open the state waits in pending above rpm1.
                        If Speed1 > rpm1 AndAlso fcomp.Visible AndAlso AutoCloseGraf Then fcomp.Hide()

                        If Speed1 > rpm1 AndAlso Not fcomp.Visible Then
                            pullmode = 3
                            If PullDur < 5 Then PullDur = 15 'Dont allow div by zero errors
                            ' acel is the target rise in rpm per second: rpm1 2000, rpm2 4000 and
                            ' PullDur 10 give 200.
                            acel = (rpm2 - rpm1) / PullDur 'Calculate the acceleration
                            fcomp.LData1.Text = "Current Pull Data"
                            ' timepull marks time zero for timelaps, and clearing runsave lets the
                            ' save prompt appear once for this run.
                            timepull = time
                            pullmaxrpm = 0.0R
                            run += 1
                            ButRun.Text = "RUN: " & Str(run)
                            runsave = False

                            dataindex = 0
                            distnc = 0

                            dic += 1 'increment the data index
                            ' dic cycles through 1 to 4 and selects both the pulldata slot and the
                            ' series: Chart1 pair 2*dic-2 and 2*dic-1 (so dic 4 uses 6 and 7), and
                            ' Chart2 series dic-1.
                            If dic = 5 Then dic = 1
                            'Display the title and reset the data 
                            If instagraf OrElse play Then
                                fgraf.Chart1.Series(2 * dic - 2).Points.Clear()
                                fgraf.Chart1.Series(2 * dic - 1).Points.Clear()
                                fgraf.Chart2.Series(dic - 1).Points.Clear()
                                fgraf.Chart2.ResetAutoValues()
                                fgraf.Chart2.ChartAreas(0).AxisY.LabelStyle.Format = anadec(Y3graf - 1)

                                ' A fixed Y range is applied only when anamax is greater than
                                ' anamin. Otherwise the axis is left to autoscale after
                                ' ResetAutoValues.
                                If anamax(Y3graf - 1) > anamin(Y3graf - 1) Then
                                    fgraf.Chart2.ChartAreas(0).AxisY.Minimum = anamin(Y3graf - 1)
                                    fgraf.Chart2.ChartAreas(0).AxisY.Maximum = anamax(Y3graf - 1)
                                End If

                                If play Then
                                    fgraf.Opacity = 0.85
                                    fgraf.Size = New Size(INSTWidth, INSTHeight)
                                    fgraf.L1.Parent = fgraf.Chart1
                                    fgraf.L2.Parent = fgraf.Chart1
                                    fgraf.L3.Parent = fgraf.Chart1
                                    fgraf.L4.Parent = fgraf.Chart1
                                    fgraf.L1.Show()
                                    fgraf.L2.Show()
                                    fgraf.L3.Show()
                                    fgraf.L4.Show()
                                Else
                                    fgraf.Opacity = 0.6
                                    fgraf.Size = New Size(INSTWidth, INSTHeight)
                                    fgraf.L1.Hide()
                                    fgraf.L2.Hide()
                                    fgraf.L3.Hide()
                                    fgraf.L4.Hide()
                                End If

                                ' The position comes from the window geometry saved when the
                                ' previous pull ended outside play mode.
                                fgraf.Location = New Point(INSTLeft, INSTTop)
                                fgraf.Show()
                                'initialize all the graphs
                                For i = 1 To 4
                                    fgraf.Chart1.Series(2 * i - 2).BorderWidth = 1
                                    fgraf.Chart1.Series(2 * i - 2).Color = Color.Blue
                                    fgraf.Chart1.Series(2 * i - 1).BorderWidth = 1
                                    fgraf.Chart1.Series(2 * i - 1).Color = Color.Red
                                    fgraf.Chart2.Series(i - 1).BorderWidth = 1
                                    fgraf.Chart2.Series(i - 1).Color = Color.Gray
                                Next

                                'initialize the current day
                                fgraf.Chart1.Series(2 * dic - 2).BorderWidth = 3
                                fgraf.Chart1.Series(2 * dic - 2).Color = Color.DarkBlue
                                fgraf.Chart1.Series(2 * dic - 1).BorderWidth = 2
                                fgraf.Chart1.Series(2 * dic - 1).Color = Color.DarkRed
                                fgraf.Chart2.Series(dic - 1).BorderWidth = 3
                                fgraf.Chart2.Series(dic - 1).Color = Color.Black
                            End If

                        End If


                        'Perform the running load here
                        sendcmd = "M" & Str(Int(100.0F * Pload) / 10.0F).Replace(" ", "")
                        ' The command sends ten times Pload to one decimal: Pload 12.34 gives
                        ' "M123.4". Str puts a leading space before positive numbers, which
                        ' Replace removes.
                        sendpullload()
                    Case 3 'Pull Mode
                        'initialize all new data recordings

                        timelaps = time - timepull

                        'Record the data here
                        dataindex += 1
                        ' After 2000 samples every further sample overwrites row 2000.
                        If dataindex > 2000 Then dataindex = 2000
                        ' On the fifth sample, the fcomp "1" series are copied into the "2"
                        ' series, so the previous pull becomes the comparison trace.
                        If dataindex = 5 AndAlso G2Last AndAlso Not GraFirst Then
                            fcomp.Chart1.Series("Torque2").Points.Clear() : fcomp.Chart1.Series("Power2").Points.Clear()
                            fcomp.Chart2.Series("AFR2").Points.Clear()
                            fcomp.Chart3.Series("Torque2").Points.Clear() : fcomp.Chart3.Series("Power2").Points.Clear()
                            fcomp.Chart3.Series("AFR2").Points.Clear()
                            fcomp.Chart1.DataManipulator.CopySeriesValues("Torque1", "Torque2")
                            fcomp.Chart1.DataManipulator.CopySeriesValues("Power1", "Power2")
                            fcomp.Chart2.DataManipulator.CopySeriesValues("AFR1", "AFR2")
                            fcomp.Chart3.DataManipulator.CopySeriesValues("Torque1", "Torque2")
                            fcomp.Chart3.DataManipulator.CopySeriesValues("Power1", "Power2")
                            fcomp.Chart3.DataManipulator.CopySeriesValues("AFR1", "AFR2")

                        End If

                        ' Column 1 holds elapsed pull time, and columns 2 onward hold channels 1
                        ' to nch+2.
                        pulldata(dic, dataindex, 1) = timelaps

                        For i = 1 To nch + 2
                            pulldata(dic, dataindex, i + 1) = analog(i)
                        Next

                        ' Points are plotted only on refresh-due frames, and the target line is
                        ' capped at 500 points.
                        If (instagraf Or play) AndAlso refreshDue Then
                            fgraf.Chart1.Series(2 * dic - 2).Points.AddXY(analog(Xgraf - 1), analog(Y1Graf - 1))
                            fgraf.Chart1.Series(2 * dic - 1).Points.AddXY(analog(Xgraf - 1), analog(Y2graf - 1))
                            fgraf.Chart2.Series(dic - 1).Points.AddXY(analog(Xgraf - 1), analog(Y3graf - 1))
                            If fgraf.Chart2.Series(4).Points.Count < 500 Then fgraf.Chart2.Series(4).Points.AddXY(analog(Xgraf - 1), GrAnaTarg)
                        End If

                        'Try to catch the maximum RPM
                        If Speed1 > pullmaxrpm Then pullmaxrpm = Speed1

                        ' Dropping below rpm1 falls back to pending. Otherwise, loadmode 4
                        ' interpolates the load, and other modes nudge Pload by PullKp*timeav
                        ' times the relative error between measured rpm/s and acel. With acel 200,
                        ' a measured 300, PullKp 0.5 and timeav 0.1, load rises by 0.025 that
                        ' frame.
                        If Speed1 < rpm1 Then
                            pullmode = 2
                            If instagraf AndAlso Not play Then fgraf.Hide()
                        Else
                            'Determine the pull load here
                            If loadmode = 4 Then
                                ' Linear interpolation between the two points: rpm1 2000, rpm2
                                ' 4000, load1 20 and load2 40 give 30 at 3000 rpm.
                                Pload = load1 + (load2 - load1) * ((Speed1 - rpm1) / (rpm2 - rpm1))
                            Else
                                'new pullkF method (targets ideal acceleration)
                                Pload = Pload + PullKp * timeav * ((Speed1 - Speed1o) / timeav - acel) / acel
                            End If

                        End If

                        ' A pull ends above rpm2, on a fall below 95% of its peak speed, or after
                        ' 50 s.
                        If Speed1 > rpm2 OrElse Speed1 < pullmaxrpm * 0.95 OrElse timelaps > 50 Then

                            ' This seeds the post-pull minimum that state 4 keeps lowering.
                            LowSpeedPostPull = Speed1
                            pullmode = 4

                            ' The 3000 by 20 FileDat block in slot 1 is copied to slot 2.
                            If G2Last Then
                                For i = 1 To 3000
                                    For j = 1 To 20
                                        fcomp.FileDat(2, i, j) = fcomp.FileDat(1, i, j)
                                    Next
                                Next
                            End If

                            If Not play Then
                                INSTTop = fgraf.Top
                                INSTLeft = fgraf.Left
                                INSTWidth = fgraf.Width
                                INSTHeight = fgraf.Height
                                fgraf.Hide()
                            End If

                            ' points keeps the sample count of the pull that just ended.
                            points = dataindex

                            If autoload Then
                                ' Auto-load scales loads by 20/timelaps for pulls longer than 20 s
                                ' and by 5/timelaps for pulls under 8 s, truncated to tenths. Load
                                ' 30 over 25 s becomes 24, and pulls of 8 to 20 s leave loads
                                ' unchanged.
                                If timelaps > 20 Then
                                    If loadmode = 4 Then
                                        load1 = Int(10 * load1 * 20 / timelaps) / 10
                                        load2 = Int(10 * load2 * 20 / timelaps) / 10
                                        TBLoad1.Text = Str(load1)
                                        TBlOAD2.Text = Str(load2)
                                    Else
                                        load1 = Int(10 * load1 * 20 / timelaps) / 10
                                        ' acel is rescaled only when it exceeds (rpm2 - rpm1)/10
                                        ' rpm per second.
                                        If acel > (rpm2 - rpm1) / 10 Then acel = acel * timelaps / PullDur
                                        TBLoad1.Text = Str(load1)
                                        TBAcel.Text = PullDur.ToString("F1")
                                    End If
                                ElseIf timelaps < 8 Then
                                    If loadmode = 4 Then
                                        ' Example: load 30 after a 4 s pull gives 37.5 here.
                                        load1 = Int(10 * load1 * 5 / timelaps) / 10
                                        load2 = Int(10 * load2 * 5 / timelaps) / 10
                                        TBLoad1.Text = Str(load1)
                                        TBlOAD2.Text = Str(load2)
                                    Else
                                        load1 = Int(10 * load1 * 5 / timelaps) / 10 'Max loading
                                        If acel > (rpm2 - rpm1) / 10 Then acel = acel * timelaps / 10
                                        TBLoad1.Text = Str(load1)
                                        TBAcel.Text = PullDur.ToString("F1")
                                    End If
                                End If

                            End If

                            'Clear out the old data
                            For i = dataindex + 1 To 2000
                                ' Rows after the last sample in this slot are zeroed, so a shorter
                                ' pull does not keep a longer pull's tail.
                                For j = 1 To nch
                                    pulldata(dic, i, j) = 0
                                Next
                            Next

                            If autograf AndAlso Not play Then
                                fcomp.Lrun1.Text = run
                                GrafSet.Label4.Text = "From Main"
                                fcomp.LID.Text = runfile
                                fcomp.ButFile.Text = "Click to load file"
                                If Not fcomp.Visible Then fcomp.Show()

                            End If

                        End If

                        ' The pull load is clamped to 0 to 1000 before Int(10*Pload) builds the
                        ' command, so the largest value sent is M10000.
                        If Pload < 0 Then Pload = 0
                        If Pload > 1000 Then Pload = 1000

                        'Perform the running load here
                        sendcmd = "M" & Str(Int(10.0F * Pload)).Replace(" ", "")
                        ' ann is written with the next log record and then cleared.
                        ann = sendcmd
                        sendpullload()

                    Case 4 'Post Pull Mode

                        'Keep track of the minimum RPM following the pull 
                        If Speed1 < LowSpeedPostPull Then LowSpeedPostPull = Speed1

                        'Pop up a dialog to save the data.
                        If Speed1 < rpm2 AndAlso Not runsave AndAlso Not play Then

                            ' runsave is set before the dialog, so the prompt appears only once
                            ' per pull.
                            runsave = True

                            Dim SaveDlg As SaveFileDialog = New SaveFileDialog
                            With SaveDlg
                                runfile = runfile.Trim
                                rundatafile = runfile & Str(run) & ".CSV"
                                .FileName = rundatafile
                                .DefaultExt = "CSV"
                                .Filter = "CSV|*.csv"
                                .Title = "Pull Data File"
                                If Not autosave Then
                                    ' With autosave the dialog is skipped and the default name is
                                    ' used as if OK had been pressed.
                                    saveresult = .ShowDialog()
                                Else
                                    saveresult = DialogResult.OK
                                End If

                                If saveresult = DialogResult.OK Then

                                    rundatafile = .FileName
                                    ' The name is cut two characters before the first dot to drop
                                    ' the run number: "Test 5.CSV" gives "Test", which is trimmed
                                    ' on the next save. This happens only when the dot is past
                                    ' position 3.
                                    If InStr(rundatafile, ".") > 3 Then runfile = Mid(rundatafile, 1, InStr(rundatafile, ".") - 3)
                                    ' Closing file number 4 first makes sure it is free before it
                                    ' is reopened for output.
                                    FileClose(4)
                                    FileOpen(4, rundatafile, OpenMode.Output) : PrintLine(4, "Northwind Test Systems Dyno Pull Version: " & ver & "    Opened: " & Now)
                                    Print(4, "Pull Data File: " & rundatafile & ",   Run #: " & Str(run) & ",    Points: " & Str(dataindex) & ",    Time: " & timelaps.ToString("N2"))
                                    If SAEcomp Then Print(4, ",   SAE Comp: " & SAEcf.ToString("F3"))
                                    PrintLine(4, " ") : PrintLine(4, " ") : Print(4, "Time")

                                    For i = 1 To nch
                                        Print(4, "," & Analab(i))
                                    Next

                                    PrintLine(4, " ")

                                    For i = 1 To dataindex
                                        For j = 1 To nch + 1
                                            ' Each row holds time plus channels 1 to nch, matching
                                            ' the "Time" and label header, and every value is
                                            ' followed by ", ".
                                            Print(4, Str(pulldata(dic, i, j)) & ", ")
                                        Next
                                        PrintLine(4, " ")
                                    Next

                                    PrintLine(4, "END")


                                    FileClose(4)

                                End If

                                ' Serial input queued so far, including anything received while
                                ' the dialog was open, is discarded.
                                COMport.DiscardInBuffer()

                            End With

                        End If

                        ' Post-pull braking uses load2 when brek2p is set, otherwise brekload.
                        If brek2p Then
                            Pload = load2
                        Else
                            Pload = brekload
                        End If

                        If brekramp Then
                            If brekstop Then 'If we are breaking to a stop
                                ' Braking to a stop scales the load from full at rpm2 down to zero
                                ' at rpm1: brekload 50, rpm 3000, rpm1 2000 and rpm2 4000 give 25.
                                ' The other ramp gives 50*3000/4000 = 37.5.
                                If rpm2 <> rpm1 Then Pload = Pload * (Speed1 - rpm1) / (rpm2 - rpm1)
                                If Pload < 0 Then Pload = 0
                            Else
                                If rpm2 <> 0 Then Pload = Pload * Speed1 / rpm2
                            End If
                        End If

                        'Perform the running load here
                        sendcmd = "M" & Str(Int(10.0F * Pload)).Replace(" ", "")
                        sendpullload()

                    Case 5 'Future use
                        If Speed1 < rpm1 Then pullmode = 1

                End Select

                If pullmode = 3 Then
                    ' While pulling, the mode text also shows elapsed time truncated to tenths.
                    TBMode.Text = pullcom(pullmode, lang) & " " & (Int(timelaps * 10.0F) / 10.0F).ToString("N1") & "s  "
                Else
                    TBMode.Text = pullcom(pullmode, lang)
                End If
            ElseIf loadon Then
                ' Select Case True shows the text for the first case that evaluates True.
                Select Case True
                    Case CBMan.Checked
                        TBMode.Text = modes(1, lang)
                    Case CBRPM.Checked
                        TBMode.Text = modes(2, lang)
                    Case CBRoad.Checked
                        TBMode.Text = modes(3, lang)
                    Case brekon
                        TBMode.Text = rembreks(lang)
                    Case Not loadon
                        TBMode.Text = remloads(lang)
                    Case Else
                        TBMode.Text = modes(4, lang)

                End Select
            End If


            ' For the first second, the smoothing starts from raw torque. The filtered value then
            ' replaces torqued, after the channels above were already computed from the unfiltered
            ' one.
            If time < 1 Then torqued = TorqueRawd
            torqueavd = torqueavd * torqueAF + torqued * (1 - torqueAF)
            torqued = torqueavd


            ' Power is filtered speed times torque times 2π/60: 100 torque at 3000 rpm gives
            ' 31416.
            power = speed1d * torqued * 2.0R * Math.PI / 60.0R

            ' These HA values are 10%-per-frame running averages, updated only on accepted frames.
            HAspeed1 = HAspeed1 * 0.9 + 0.1 * Speed1
            HASpeed2 = HASpeed2 * 0.9 + 0.1 * speed2
            HATorqueRaw = HATorqueRaw * 0.9 + 0.1 * TorqueRaw
            HATorque = HATorque * 0.9 + 0.1 * torque
            HApower = HApower * 0.9 + 0.1 * power
            HAdynoload = HAdynoload * 0.9 + 0.1 * Dynoload
            HAthrottle = HAthrottle * 0.9 + 0.1 * throttle
            HAA1 = HAA1 * 0.9 + 0.1 * analog(1)
            HAA2 = HAA2 * 0.9 + 0.1 * analog(2)
            HAA3 = HAA3 * 0.9 + 0.1 * analog(3)
            HAA4 = HAA4 * 0.9 + 0.1 * analog(4)

            If Ftune.Visible Then Ftune.main()

            TBPowMax.Text = powmax.ToString("n2")

            LTagline.Text = tagline

            TBD1.Text = analog(d1CH).ToString(anadec(d1CH))
            TBD2.Text = analog(d2CH).ToString(anadec(d2CH))
            TBD3.Text = analog(d3CH).ToString(anadec(d3CH))
            TBD4.Text = analog(d4CH).ToString(anadec(d4CH))
            TBG1.Text = analog(g1CH).ToString(anadec(g1CH))
            TBG2.Text = analog(g2CH).ToString(anadec(g2CH))
            TBG3.Text = analog(g3CH).ToString(anadec(g3CH))

            TimeBox.Text = time.ToString("n1")

            If Logging.Checked = True Then

                savecnt += 1
                ' Every saveint accepted frames, one record with time, channels 1 to nch and ann
                ' is written to file number 2.
                If savecnt >= saveint Then

                    Write(2, time)
                    For i = 1 To nch
                        Write(2, analog(i))
                    Next

                    WriteLine(2, ann)
                    ann = ""
                    savecnt = 0
                End If
            End If

            throttleo = throttle
            ' These previous-frame values feed the next call: Speed1o is used by the pull-load
            ' correction and the pull-break test.
            Speed1o = Speed1
            speedrawo = speedraw
            speedrawod = speedrawd

            throttleo = throttle

        ElseIf RXtxt <> "" Then
            'handles invalid serial data
            TextBox1.Text = "Invalid Serial Input"
        End If

        ' On a call with no accepted frame ComOK is still False, so the button shows red.
        If ComOK = False Then
            ComBut.BackColor = Color.Red
        Else
            ComBut.BackColor = Color.LightGreen
        End If

        If GearRatio.Visible Then
            GearRatio.speed1 = Speed1
            GearRatio.speedC2 = speedc2
            GearRatio.speedco = analog(19)
            GearRatio.main()
        End If
        'Update the gage
        LGR.Text = gr
        'Update the gages and graphs one last time
        If refreshDue Then
            ' Gauges are redrawn only when the scrnref interval has elapsed.
            Gage1.Invalidate(True)
            Gage2.Invalidate(True)
            Gage3.Invalidate(True)
        End If

        If OBDon Then
            ButOBD.BackColor = butcol1
        Else
            ButOBD.BackColor = butcol0
        End If

        'Call the subroutines that perform the periodic calc
        remoteCheck()
        ' These routines run on every call, whether or not a frame was parsed. refreshDue is
        ' cleared last so that everything in this call sees the same throttle decision.
        autofrict()
        breaking()
        refreshDue = False
    End Sub
End Class
