' Loads the dyno's settings from the comma-separated file named by CalFile into the form's shared
' fields, then copies the results into the form's text boxes, buttons and colours. Each line after
' the first is split at its first comma into a key and a value, and the key picks which field is
' set. "ch" lines fill the per-channel arrays in the order they appear, and lines with unknown
' keys are kept whole in spare. If the file is missing, or reading fails and the user does not
' answer with Y, Defaults() supplies the values. The control update at the end runs on every path,
' so it always shows whatever values are current at that point.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.IO

Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    Private Sub loadcals()
        Dim tempsln As String
        Dim tempsval As String
        Dim linesRead As Integer
        linesRead = 0
        ' Both counters restart at zero, so each load refills the channel and spare arrays from
        ' index 1 and does not append to a previous load.
        chan = 0
        sparecnt = 0
        ' A missing file is not an error: Defaults() fills the values and the jump skips parsing
        ' but still reaches the control update at jmpend.
        If Not File.Exists(CalFile) Then
            MsgBox(CalFile & " Does Not Exist. Using Defaults.")
            Call Defaults()
            GoTo jmpend
        End If
        ' Any exception while reading or splitting lands in the Catch below, and the values
        ' already assigned stay in place.
        Try
            Using CalStream As New StreamReader(CalFile)
                ' The first line is a header and is discarded unparsed.
                dummy = CalStream.ReadLine
                ' linesRead counts lines read, including the skipped first line, and is shown in the
                ' error prompt below.
                linesRead = 1
                Do
                    ' Reaching end of file acts like an explicit end marker, so a file without one
                    ' still ends the loop. tempsln is not updated in that case.
                    If CalStream.Peek = -1 Then
                        s = "END"
                    Else
                        s = CalStream.ReadLine()
                        tempsln = s
                    End If
                    ' Lines shorter than three characters skip this check. Any line whose first
                    ' three characters are end, END or End stops reading, whatever follows, so
                    ' lines after it are ignored.
                    If Len(s) > 2 Then
                        If VB.Mid(s, 1, 3) = "end" Or VB.Mid(s, 1, 3) = "END" Or VB.Mid(s, 1, 3) = "End" Then s = "END"
                    End If
                    If s <> "END" Then
                        'Fill in prog vars
                        tempsval = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        s = Mid(s, 1, InStr(s, ",") - 1)
                        ' Only the key is lowercased, so keys match in any case while values are
                        ' compared exactly as written.
                        s = s.ToLower
                        ' The count is taken after the split, so the number shown in the error
                        ' prompt covers the header plus every line that split without failing.
                        linesRead = linesRead + 1
                        Select Case s
                            Case "ver"
                                ' Val reads leading numeric text with "." as the decimal point and
                                ' stops at the first character it cannot use. So "8000," gives
                                ' 8000, and non-numeric text gives 0 instead of an error.
                                ver = Val(tempsval)
                            Case "tagline"
                                ' Text values drop trailing commas, so "Main Dyno,," is stored as
                                ' "Main Dyno".
                                tagline = tempsval.TrimEnd(",")
                            Case "type"
                                dynotype = tempsval.TrimEnd(",")
                            Case "lastcal"
                                lastcal = tempsval.TrimEnd(",")
                            Case "rollerdiam"
                                diam = Val(tempsval)
                            Case "dynomaxrpm"
                                RPMDynoMax = Val(tempsval)
                            Case "dynomaxtrq"
                                TorqDynoMax = Val(tempsval)
                            Case "inertia"
                                inert = Val(tempsval)
                            Case "frictofs"
                                frictoff = Val(tempsval)
                            Case "frictfact"
                                frictfact = Val(tempsval)
                            Case "frictquad"
                                FrictQuad = Val(tempsval)
                            Case "comport"
                                compt = Val(tempsval)
                            Case "combr"
                                comBR = Val(tempsval)
                            Case "pingsec"
                                deltaT = Val(tempsval)
                            Case "gearratio"
                                gr = Val(tempsval)
                            Case "gage1"
                                g1CH = Val(tempsval)
                            Case "gage2"
                                g2CH = Val(tempsval)
                            Case "gage3"
                                g3CH = Val(tempsval)
                            Case "disp1"
                                d1CH = Val(tempsval)
                            Case "disp2"
                                d2CH = Val(tempsval)
                            Case "disp3"
                                d3CH = Val(tempsval)
                            Case "disp4"
                                d4CH = Val(tempsval)
                            Case "logint"
                                saveint = Val(tempsval)
                            Case "metric"
                                ' This key can only clear powmaxu; any other value leaves it as it
                                ' was before the load.
                                If tempsval = "False" Or tempsval = "false" Then powmaxu = False
                            Case "inerteng"
                                inerteng = Val(tempsval)
                            Case "rpmload"
                                rpmload = Val(tempsval)
                            Case "manload"
                                manload = Val(tempsval)
                            Case "rpm1"
                                rpm1 = Val(tempsval)
                            Case "rpm2"
                                rpm2 = Val(tempsval)
                            Case "load1"
                                load1 = Val(tempsval)
                            Case "load2"
                                load2 = Val(tempsval)
                            Case "acelfact"
                                acel = Val(tempsval)
                            Case "loadmode"
                                loadmode = Val(tempsval)
                            Case "pullanach"
                                pgrafanach = Val(tempsval)
                            Case "graftop"
                                GrafTop = Val(tempsval)
                            Case "grafleft"
                                GrafLeft = Val(tempsval)
                            Case "grafwidth"
                                GrafWidth = Val(tempsval)
                            Case "grafheight"
                                GrafHeight = Val(tempsval)
                            Case "insttop"
                                INSTTop = Val(tempsval)
                            Case "instleft"
                                INSTLeft = Val(tempsval)
                            Case "instwidth"
                                INSTWidth = Val(tempsval)
                            Case "instheight"
                                INSTHeight = Val(tempsval)
                            Case "ftop"
                                FTop = Val(tempsval)
                            Case "fleft"
                                FLeft = Val(tempsval)
                            Case "fwidth"
                                FWidth = Val(tempsval)
                            Case "fheight"
                                FHeight = Val(tempsval)
                            Case "datapath"
                                DataPath = tempsval.TrimEnd(",")
                            Case "pullrpm2"
                                ' Flag keys assign only when the value is exactly "True" or
                                ' "False", converted on assignment because Option Strict is Off.
                                ' Any other spelling leaves the field unchanged.
                                If tempsval = "True" Or tempsval = "False" Then Peng2 = tempsval
                            Case "pullduration"
                                PullDur = Val(tempsval)
                            Case "pullkp"
                                PullKp = Val(tempsval)
                            Case "runfile"
                                runfile = tempsval.TrimEnd(",")
                            Case "tunecfg"
                                TuneCal = tempsval.TrimEnd(",")
                            Case "xgraf"
                                Xgraf = Val(tempsval)
                            Case "y1graf"
                                Y1Graf = Val(tempsval)
                            Case "y2graf"
                                Y2graf = Val(tempsval)
                            Case "y3graf"
                                Y3graf = Val(tempsval)
                            Case "logo"
                                logo = Val(tempsval)
                            Case "lang"
                                lang = Val(tempsval)
                            Case "screenrefresh"
                                scrnref = Val(tempsval)
                            Case "graffiltering"
                                GraFilt = Val(tempsval)
                            Case "grafxmin"
                                GRx1 = Val(tempsval)
                            Case "grafxmax"
                                GRx2 = Val(tempsval)
                            Case "grafymax"
                                GRy2 = Val(tempsval)
                            Case "grafy2max"
                                GR2Y2 = Val(tempsval)
                            Case "graflinewidth"
                                GLineW = Val(tempsval)
                            Case "grafbackcolor"
                                GBaCol = Val(tempsval)
                            Case "grafafrtarget"
                                GrAnaTarg = Val(tempsval)
                            Case "obdport"
                                OBDportnum = Val(tempsval)
                            Case "obdbaud"
                                OBDbr = Val(tempsval)
                            Case "obdinit"
                                ' Stored as given, without trimming trailing commas.
                                OBDinit = tempsval
                            Case "obdon"
                                If tempsval = "True" Or tempsval = "False" Then OBDon = tempsval
                            Case "obdchon"
                                ' Each obdchon line switches on one entry, so several lines enable
                                ' several entries. This code never clears an entry, and a
                                ' non-numeric value gives Val 0 and marks index 0.
                                OBDchon(Val(tempsval)) = True
                            Case "saetemp"
                                SAEtemp = Val(tempsval)
                            Case "saepress"
                                SAEpress = Val(tempsval)
                            Case "saerh"
                                SAErh = Val(tempsval)
                            Case "saeauto"
                                If tempsval = "True" Or tempsval = "False" Then SAEauto = tempsval
                            Case "saecomp"
                                If tempsval = "True" Or tempsval = "False" Then SAEcomp = tempsval
                            Case "tuneacc"
                                If tempsval = "True" Or tempsval = "False" Then Tacc = tempsval
                            Case "autoload"
                                If tempsval = "True" Or tempsval = "False" Then autoload = tempsval
                            Case "autograf"
                                If tempsval = "True" Or tempsval = "False" Then instagraf = tempsval
                            Case "autocomp"
                                ' The autocomp key sets autograf, and the autograf key sets
                                ' instagraf; the button colours below follow these fields.
                                If tempsval = "True" Or tempsval = "False" Then autograf = tempsval
                            Case "autosave"
                                If tempsval = "True" Or tempsval = "False" Then autosave = tempsval
                            Case "autotare"
                                If tempsval = "True" Or tempsval = "False" Then autotare = tempsval
                            Case "maxaverage"
                                If tempsval = "True" Or tempsval = "False" Then MaxAV = tempsval
                            Case "maxtracking"
                                If tempsval = "True" Or tempsval = "False" Then MaxON = tempsval
                            Case "pening"
                                If tempsval = "True" Or tempsval = "False" Then admin = tempsval
                                ' Runs whether or not the value was accepted, so calenab is always
                                ' the inverse of admin's current value after this key.
                                calenab = Not admin
                            Case "analograf"
                                If tempsval = "True" Or tempsval = "False" Then AnaGrTop = tempsval
                            Case "finegraf"
                                If tempsval = "True" Or tempsval = "False" Then grafgrid = tempsval
                            Case "break2point"
                                If tempsval = "True" Or tempsval = "False" Then brek2p = tempsval
                            Case "breakramp"
                                If tempsval = "True" Or tempsval = "False" Then brekramp = tempsval
                            Case "breakstop"
                                If tempsval = "True" Or tempsval = "False" Then brekstop = tempsval
                            Case "remote"
                                If tempsval = "True" Or tempsval = "False" Then remote = tempsval
                            Case "autoclosegraf"
                                If tempsval = "True" Or tempsval = "False" Then AutoCloseGraf = tempsval
                            Case "bigsummary"
                                If tempsval = "True" Or tempsval = "False" Then bigsum = tempsval
                            Case "graf2last"
                                If tempsval = "True" Or tempsval = "False" Then G2Last = tempsval
                            Case "grafaxisame"
                                If tempsval = "True" Or tempsval = "False" Then GAxSame = tempsval
                            Case "grafmanx"
                                If tempsval = "True" Or tempsval = "False" Then GManX = tempsval
                            Case "grafmany"
                                If tempsval = "True" Or tempsval = "False" Then GManY = tempsval
                            Case "grafman2y"
                                If tempsval = "True" Or tempsval = "False" Then GMan2Y = tempsval
                            Case "breakload"
                                brekload = Val(tempsval)
                            Case "remotechannel"
                                remch = Val(tempsval)
                            Case "skincolor"
                                Cskin = Val(tempsval)
                            Case "gagecolor"
                                cgage = Val(tempsval)
                            Case "rpmref"
                                ' The value keeps the space after the comma, so only the exact
                                ' line text "rpmref, Dyno" selects DYNO. Anything else, including
                                ' "rpmref,Dyno", selects ENGINE.
                                If tempsval = " Dyno" Then
                                    TogRPM.Text = "DYNO"
                                Else
                                    TogRPM.Text = "ENGINE"
                                End If
                                '---------------------------------------------------------------------------------------------------
                                'Fill Channels
                            Case "channels"
                                'Do not use numeric channel numbering assume sequential numbering
                            Case "ch"
                                ' Channels are numbered by order of appearance, starting at 1, not
                                ' by any number in the line.
                                chan += 1
                                ' Each step takes the text up to the next comma and then drops
                                ' that field. For "ch,RPM,rev/min,0,8000,1,0,3,8,4,0" the results
                                ' are label "RPM", unit "rev/min", min 0, max 8000, factor 1,
                                ' offset 0, filter 3, major ticks 8, minor ticks 4 and decimals
                                ' "0". With fewer than nine commas after the key, Mid gets a
                                ' negative length and throws.
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                Analab(chan) = s
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                Anaunit(chan) = s
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anamin(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anamax(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anafact(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anaofs(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anafilt(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anaMajTix(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                s = Mid(tempsval, 1, InStr(tempsval, ",") - 1)
                                anaMinTix(chan) = Val(s)
                                tempsval = Mid(tempsval, InStr(tempsval, ",") + 1, Len(tempsval) - 1)
                                ' The decimals field takes all remaining text, including any
                                ' trailing comma.
                                anadec(chan) = tempsval
                            Case Else
                                ' Unrecognised lines are kept verbatim, from the whole original
                                ' line, in spare starting at index 1 and counted by sparecnt.
                                sparecnt += 1
                                spare(sparecnt) = tempsln
                        End Select
                    End If
                Loop While s <> "END"
                CalStream.Close()
                CalStream.Dispose()
            End Using
        Catch ex As Exception
            ' An exception whose message contains "being used" is treated as the file being held
            ' open elsewhere, and End stops the whole application.
            If InStr(ex.Message.ToString, "being used") > 0 Then
                MsgBox(CalFile & " is being help open by another application." & Chr(13) & "Please CLOSE it and re-run Dynomonitor.")
                End
            Else
                ' The prompt defaults to "Yes". Keeping current values means keeping whatever was
                ' parsed before the failure, with earlier values for everything else.
                tempstr = InputBox("Had trouble after reading " & Str(linesRead) & " lines from: " & CalFile & Chr(13) & "This may be because of a recent software update." & Chr(13) & "Continue using current values?", "Calibration File Problem", "Yes")
                ' The guard avoids taking Mid of an empty string. Cancel or a blank answer returns
                ' "", which is neither Y nor y and so leads to Defaults().
                If tempstr <> "" Then tempstr = Mid(tempstr, 1, 1)
                If tempstr <> "Y" And tempstr <> "y" Then
                    Call Defaults()
                End If
            End If
        End Try
' Reached by falling through after parsing or the Catch, or by the jump when the file is missing,
' so the control update below always runs.
jmpend:

        ' With the ENGINE reference, the stored rpm figures are multiplied by gr for display; with
        ' DYNO the factor is 1. For example rpm1 = 1200 and gr = 3 shows "3600".
        If TogRPM.Text = "ENGINE" Then dgr = gr Else dgr = 1
        Tbrpm1.Text = (rpm1 * dgr).ToString("F0")
        TBRPM2.Text = (rpm2 * dgr).ToString("F0")
        ' Str puts a leading space before non-negative numbers, so 50 shows as " 50".
        TBLoad1.Text = Str(load1)
        TBLoad2.Text = Str(load2)
        TBAcel.Text = PullDur.ToString("F1")
        ' The target box shows manual load for mode 1, the gear-scaled rpm target for mode 2 and
        ' roadload for mode 3. Roadload is not read from this file, and any other mode leaves the
        ' box unchanged.
        Select Case loadmode
            Case 1
                TBTarg.Text = manload.ToString("F1")
            Case 2
                TBTarg.Text = (rpmload * dgr).ToString("F0")
            Case 3
                TBTarg.Text = roadload.ToString("F1")
        End Select
        If lang = 1 Then CBCN.Checked = True
        ' The buttons use butcol1 when their flag is on and butcol0 when it is off.
        If autograf Then BUTAG.BackColor = butcol1 Else BUTAG.BackColor = butcol0
        If autoload Then BUTAL.BackColor = butcol1 Else BUTAL.BackColor = butcol0
        If autosave Then BUTAS.BackColor = butcol1 Else BUTAS.BackColor = butcol0
        If instagraf Then BUTINSTA.BackColor = butcol1 Else BUTINSTA.BackColor = butcol0
        If autotare Then BuTare.BackColor = butcol1 Else BuTare.BackColor = butcol0
        ' When powmaxu is True the power unit label reads kW, otherwise hp.
        If powmaxu Then Lpow.Text = "kW" Else Lpow.Text = "hp"
        ' Cskin indexes ColSkin, so a value read from the file must be within that array's bounds.
        Panel2.BackColor = ColSkin(Cskin)
        ' OCGage is reset to 0 before any gauge recolouring, and recolgage runs only when the
        ' gagecolor value is nonzero.
        OCGage = 0
        If cgage <> 0 Then recolgage()
    End Sub

End Class
