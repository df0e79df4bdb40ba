' Sets up the main dyno form at start-up. It creates the sub-forms and copies their controls into
' index arrays. It fills the channel-name, OBD and colour tables and builds the chart series. It
' then loads calibration, opens the dyno controller serial port and starts a fresh CSV log. The
' steps run in a fixed order: Defaults first, then the command line may replace CalFile, then
' loadcals, and the port and log name are taken from the settings as they stand after that. The
' public arrays are filled from index 1 in this constructor; index 0 is not assigned here.
Imports System.Resources
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each sub-form is a field initializer, so it exists before the constructor body runs and its
    ''' controls (RB1, L1, t1, CB1 and so on) can be mapped below.
    ''' </summary>
    Private WithEvents GearRatio As New GearRatio
    Private WithEvents Ftune As New FTun
    Public WithEvents Cals As New Cals
    Private WithEvents fcomp As New FComp
    Private WithEvents dispsel As New Ldunno
    Private WithEvents fgraf As New Fgraf
    Private WithEvents GrafSet As New GrafSet
    Private WithEvents contcals As New ContCals
    Private WithEvents FOBD As New FOBD

    Private WithEvents Timer1 As New Timer
    Private WithEvents Timer2 As New Timer
    Private WithEvents COMport As New IO.Ports.SerialPort
    Private WithEvents EMISport As New IO.Ports.SerialPort
    Private WithEvents FSport As New IO.Ports.SerialPort
    Private WithEvents DAQport As New IO.Ports.SerialPort
    Private WithEvents OBDport As New IO.Ports.SerialPort

    Dim rs As New Resizer 'form resize module
    ''' <summary>
    ''' Starts counting as soon as the form object is created, not when it is shown.
    ''' </summary>
    Dim sw As System.Diagnostics.Stopwatch = Stopwatch.StartNew() 'used for timers
    ''' <summary>
    ''' VB array bounds are upper indexes, so each of these arrays holds one more element than the
    ''' number given; ptrq(10) has 11 slots, 0 to 10.
    ''' </summary>
    Dim ptrq(10) As Double
    Dim ppow(10) As Double
    Dim spare(100), tempout As String
    Dim Fauto(2, 10001) As Double
    Public ContCal(100) As Integer
    Public ccc(100) As Integer
    Public tb(20) As TextBox
    Public mtp(5) As Label
    Public mpp(5) As Label
    Public mtpr(5) As Label
    Public mppr(5) As Label
    Public starts(10) As String
    Public Analab(30) As String
    Public Anaunit(30) As String
    Public anadec(30) As String
    Public anamax(30) As Single
    Public anamin(30) As Single
    Public anafilt(30) As Single
    Public anaofs(30) As Single
    Public anafact(30) As Single
    Public aavmx(30) As Single
    Public aavmn(30) As Single
    Public anaMajTix(30) As Integer
    Public anaMinTix(30) As Integer
    Public pullcom(5, 2) As String
    Public disprb(30) As RadioButton
    Public dislab(30) As Label
    ''' <summary>
    ''' Holds 5 by 3001 by 32 elements, typed Object so each cell can hold any kind of value.
    ''' </summary>
    Public pulldata(4, 3000, 31) As Object
    Public coms(2) As String
    Public modes(5, 2) As String
    Public rembreks(2) As String
    Public remloads(2) As String
    Public ColSkin(10) As Color
    Public ColGage(10) As Color
    Public ColGrafBak(10) As Color
    ''' <summary>
    ''' Starts as OK until something assigns another dialog result.
    ''' </summary>
    Public saveresult As DialogResult = Windows.Forms.DialogResult.OK
    Public alarms(4, 26) As String
    Public OBDchon(20) As Boolean
    Public OBDBytes(20) As Integer
    Public OBDcmd(20) As String
    Public OBDCB(20) As CheckBox
    Public OBDisLab(20) As Label
    Public testb(100) As Integer
    Dim ItimeS As Integer

    ''' <summary>
    ''' Order matters: everything that loadcals, the port setup and the log header rely on is set
    ''' before they run, and the window is resized only at the very end.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        Dim sT As Date = Date.Today()
        ' Date.Today carries no time of day, so every start on the same day seeds Rnd with the
        ' same value and gets the same sequence.
        Randomize(sT.ToOADate())

        Dim args = My.Application.CommandLineArgs
        butcol1 = Color.LightGreen
        butcol0 = Color.LightGray
        g1al = False
        g1ol = False
        g2al = False
        g2ol = False
        g3al = False
        g3ol = False
        serenab = True
        admin = False
        calenab = False
        'set up the measurement choices for run load cells -- see ldunno.vb
        'some are reassigned later - a load cell may support two variables.
        'disprb ia a radio button, its enabled the available choice that was made in the cals menu - assigned the ldunno.vb object in this form
        disprb(1) = dispsel.RB1
        ' Each index from 1 to 27 pairs the radio button RBn with the label Ln on the selection
        ' form; disprb and dislab have room up to 30, but slots 0 and 28 to 30 stay Nothing.
        dislab(1) = dispsel.L1
        disprb(2) = dispsel.RB2
        dislab(2) = dispsel.L2
        disprb(3) = dispsel.RB3
        dislab(3) = dispsel.L3
        disprb(4) = dispsel.RB4
        dislab(4) = dispsel.L4
        disprb(5) = dispsel.RB5
        dislab(5) = dispsel.L5
        disprb(6) = dispsel.RB6
        dislab(6) = dispsel.L6
        disprb(7) = dispsel.RB7
        dislab(7) = dispsel.L7
        disprb(8) = dispsel.RB8
        dislab(8) = dispsel.L8
        disprb(9) = dispsel.RB9
        dislab(9) = dispsel.L9
        disprb(10) = dispsel.RB10
        dislab(10) = dispsel.L10
        disprb(11) = dispsel.RB11
        dislab(11) = dispsel.L11
        disprb(12) = dispsel.RB12
        dislab(12) = dispsel.L12
        disprb(13) = dispsel.RB13
        dislab(13) = dispsel.L13
        disprb(14) = dispsel.RB14
        dislab(14) = dispsel.L14
        disprb(15) = dispsel.RB15
        dislab(15) = dispsel.L15
        disprb(16) = dispsel.RB16
        dislab(16) = dispsel.L16
        disprb(17) = dispsel.RB17
        dislab(17) = dispsel.L17
        disprb(18) = dispsel.RB18
        dislab(18) = dispsel.L18
        disprb(19) = dispsel.RB19
        dislab(19) = dispsel.L19
        disprb(20) = dispsel.RB20
        dislab(20) = dispsel.L20
        disprb(21) = dispsel.RB21
        dislab(21) = dispsel.L21
        disprb(22) = dispsel.RB22
        dislab(22) = dispsel.L22
        disprb(23) = dispsel.RB23
        dislab(23) = dispsel.L23
        disprb(24) = dispsel.RB24
        dislab(24) = dispsel.L24
        disprb(25) = dispsel.RB25
        dislab(25) = dispsel.L25
        disprb(26) = dispsel.RB26
        dislab(26) = dispsel.L26
        disprb(27) = dispsel.RB27
        dislab(27) = dispsel.L27

        ' Only slots 1 to 10 point at the calibration form's text boxes; the rest of tb stays
        ' Nothing.
        tb(1) = Cals.t1
        tb(2) = Cals.t2
        tb(3) = Cals.t3
        tb(4) = Cals.t4
        tb(5) = Cals.t5
        tb(6) = Cals.t6
        tb(7) = Cals.t7
        tb(8) = Cals.t8
        tb(9) = Cals.t9
        tb(10) = Cals.t10
        '*********************************************************************************************
        'setup analog OBD channel index
        Cals.ChaName.Items.Add("RPM1 - Dyno")
        ' The list ends with 27 names, 15 dyno and analog ones followed by 12 OBD ones, which
        ' matches nch and the 27 columns written to the log.
        Cals.ChaName.Items.Add("RPM2 - Engine")
        Cals.ChaName.Items.Add("Eng Calc RPM")
        Cals.ChaName.Items.Add("Raw Dyno Torque")
        Cals.ChaName.Items.Add("Total Dyno Torque")
        Cals.ChaName.Items.Add("Engine Torque")
        Cals.ChaName.Items.Add("Power (kW)")
        Cals.ChaName.Items.Add("Power (hp)")
        Cals.ChaName.Items.Add("Load (%)")
        Cals.ChaName.Items.Add("Analog 1")
        Cals.ChaName.Items.Add("Analog 2")
        Cals.ChaName.Items.Add("Analog 3")
        Cals.ChaName.Items.Add("Analog 4")
        Cals.ChaName.Items.Add("Distance")
        Cals.ChaName.Items.Add("Linear Speed")
        Cals.ChaName.Items.Add("OBD Eng. Load")
        ' Each OBD checkbox is stored next to the channel name it belongs to, so OBDCB(1) to
        ' OBDCB(12) follow the OBD names in list order.
        OBDCB(1) = FOBD.CB1
        Cals.ChaName.Items.Add("OBD Coolant T")
        OBDCB(2) = FOBD.CB2
        Cals.ChaName.Items.Add("OBD MAP")
        OBDCB(3) = FOBD.CB3
        Cals.ChaName.Items.Add("OBD RPM")
        OBDCB(4) = FOBD.CB4
        Cals.ChaName.Items.Add("OBD KPH")
        OBDCB(5) = FOBD.CB5
        Cals.ChaName.Items.Add("OBD Spark Adv.")
        OBDCB(6) = FOBD.CB6
        Cals.ChaName.Items.Add("OBD Air T")
        OBDCB(7) = FOBD.CB7
        Cals.ChaName.Items.Add("OBD Mass AF")
        OBDCB(8) = FOBD.CB8
        Cals.ChaName.Items.Add("OBD Throttle")
        OBDCB(9) = FOBD.CB9
        Cals.ChaName.Items.Add("OBD O2 1")
        OBDCB(10) = FOBD.CB10
        Cals.ChaName.Items.Add("OBD O2 2")
        OBDCB(11) = FOBD.CB11
        Cals.ChaName.Items.Add("OBD Fuel Pres.")
        OBDCB(12) = FOBD.CB12


        ' The hex codes are OBD-II PID numbers, and OBDBytes gives how many data bytes each reply
        ' carries; for example RPM ("0C") uses 2 bytes and coolant temperature ("05") uses 1.
        ' Index n also matches OBDCB(n) and the display label OBDisLab(n).
        OBDcmd(1) = "04"
        OBDBytes(1) = 1
        OBDisLab(1) = dispsel.LO1
        OBDcmd(2) = "05"
        OBDBytes(2) = 1
        OBDisLab(2) = dispsel.LO2
        OBDcmd(3) = "0B"
        OBDBytes(3) = 1
        OBDisLab(3) = dispsel.LO3
        OBDcmd(4) = "0C"
        OBDBytes(4) = 2
        OBDisLab(4) = dispsel.LO4
        OBDcmd(5) = "0D"
        OBDBytes(5) = 1
        OBDisLab(5) = dispsel.LO5
        OBDcmd(6) = "0E"
        OBDBytes(6) = 1
        OBDisLab(6) = dispsel.LO6
        OBDcmd(7) = "0F"
        OBDBytes(7) = 1
        OBDisLab(7) = dispsel.LO7
        OBDcmd(8) = "10"
        OBDBytes(8) = 2
        OBDisLab(8) = dispsel.LO8
        OBDcmd(9) = "11"
        OBDBytes(9) = 1
        OBDisLab(9) = dispsel.LO9
        OBDcmd(10) = "14"
        OBDBytes(10) = 2
        OBDisLab(10) = dispsel.LO10
        OBDcmd(11) = "15"
        OBDBytes(11) = 2
        OBDisLab(11) = dispsel.LO11
        OBDcmd(12) = "22"
        OBDBytes(12) = 2
        OBDisLab(12) = dispsel.LO12

        OBDtime = 0.15

        ColSkin(0) = Color.Silver
        ColSkin(1) = Color.Tan
        ColSkin(2) = Color.LightSteelBlue
        ColSkin(3) = Color.Thistle
        ColSkin(4) = Color.DarkKhaki
        ColGage(0) = Color.DarkGray
        ColGage(1) = Color.LightBlue
        ColGage(2) = Color.LightGreen
        ColGage(3) = Color.Red
        ColGage(4) = Color.Yellow
        ColGrafBak(0) = Color.White
        ColGrafBak(1) = Color.MistyRose
        ColGrafBak(2) = Color.BlanchedAlmond
        ColGrafBak(3) = Color.MintCream
        ColGrafBak(4) = Color.Azure

        ' The series lists are emptied so the indexes used below start at 0.
        fgraf.Chart1.Series.Clear()
        fgraf.Chart2.Series.Clear()
        For dic = 1 To 4
            With fgraf.Chart1
                ' Two series are added per pass, so pass dic puts torque at index 2*dic-2 and
                ' power at 2*dic-1; dic=1 gives 0 and 1, and dic=4 gives 6 and 7. Str adds a
                ' leading space, so the names come out as "Torq 1".
                .Series.Add("Torq" & Str(dic))
                .Series(2 * dic - 2).BorderWidth = 3
                .Series(2 * dic - 2).IsVisibleInLegend = False
                .Series(2 * dic - 2).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .Series(2 * dic - 2).Color = Color.Blue

                .Series.Add("Power" & Str(dic))
                .Series(2 * dic - 1).BorderWidth = 1
                .Series(2 * dic - 1).IsVisibleInLegend = False
                .Series(2 * dic - 1).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .Series(2 * dic - 1).Color = Color.DarkRed
            End With
            With fgraf.Chart2
                ' Chart2 gets a single AFR series per pass, at indexes 0 to 3, which leaves index
                ' 4 free for the target line added after the loop.
                .Series.Add("AFR" & Str(dic))
                .Series(dic - 1).BorderWidth = 3
                .Series(dic - 1).IsVisibleInLegend = False
                .Series(dic - 1).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .Series(dic - 1).Color = Color.Black
            End With
        Next
        With fgraf.Chart2
            .Series.Add("TARG")
            .Series(4).BorderWidth = 2
            .Series(4).IsVisibleInLegend = False
            .Series(4).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            .Series(4).Color = Color.DarkGoldenrod
        End With

        ' In the charting library, an axis limit of NaN means automatic scaling, so only Chart1's
        ' Y minimum is pinned, at 0.
        fgraf.Chart1.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.None
        fgraf.Chart2.AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.None
        fgraf.Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "N0"
        fgraf.Chart1.ChartAreas(0).AxisY.Minimum = 0
        fgraf.Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
        fgraf.Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
        fgraf.Chart2.ChartAreas(0).AxisX.Minimum = Double.NaN
        fgraf.Chart2.ChartAreas(0).AxisX.Maximum = Double.NaN
        fgraf.Chart2.ChartAreas(0).AxisY.Maximum = Double.NaN
        fgraf.Chart2.ChartAreas(0).AxisX.LabelStyle.Format = "N0"
        ' Lets the user place a cursor along X on Chart1 only.
        fgraf.Chart1.ChartAreas(0).CursorX.IsUserEnabled = True

        ' Runs before the command line is read, so a file path given on the command line replaces
        ' the CalFile that Defaults left.
        Defaults()


        If args.Count > 0 Then
            ' Only these three spellings open the file dialog; any other argument, including
            ' another mix of case, is taken as the calibration file path. If the dialog is
            ' cancelled, CalFile keeps its earlier value.
            If args(0) = "Chose" Or args(0) = "CHOSE" Or args(0) = "chose" Then
                Dim dlg As New OpenFileDialog
                With dlg
                    .FileName = CalFile
                    .DefaultExt = "CSV"
                    .Filter = "CSV|*.csv"
                    .Title = "Load Calibration File"
                    Dim res As DialogResult = dlg.ShowDialog()
                    If res = Windows.Forms.DialogResult.OK Then
                        CalFile = dlg.FileName
                    End If
                End With
            Else
                CalFile = args(0)
            End If

        End If

        ' Called only after CalFile is settled, and before the port and log setup that read compt,
        ' comBR and CalFile.
        loadcals()

        'setup Raw com ports
        DCn = 0
        ' Str(5) gives " 5", so LTrim is needed to get "COM5".
        comstr = "COM" & LTrim(Str(compt))
        COMport.PortName = comstr
        ' A baud rate of 0 falls back to 9600.
        If comBR = 0 Then comBR = 9600
        COMport.BaudRate = comBR
        COMport.ReadBufferSize = 128
        COMport.Handshake = IO.Ports.Handshake.None
        COMport.RtsEnable = True
        COMport.DtrEnable = True
        ' SerialPort.Open throws if the port is already open, so it is closed first.
        If COMport.IsOpen = True Then COMport.Close()
        Try
            COMport.Open()
        Catch ex As Exception
            ' Collects every port name the system reports, comma-separated, to show in the prompt
            ' below.
            serports = ""
            For Each sp As String In My.Computer.Ports.SerialPortNames
                serports = serports & sp & ", "
            Next
            'get list of valid prolific com ports
            tempstr2 = ""
            Try
                ' The WMI query lists only Plug and Play devices with no error code. Entries whose
                ' name contains both "COM" and the vendor text are reduced to their port number,
                ' and compt ends up as the last one found, which becomes the default answer in the
                ' prompt.
                Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\cimv2", "SELECT * FROM Win32_PnPEntity WHERE ConfigManagerErrorCode = 0")
                Dim device As ManagementObject
                For Each device In searcher.Get()
                    tempstr = device("Name")
                    If tempstr.Contains("COM") Then
                        If tempstr.Contains("Prolific") Then

                            Dim regex As New System.Text.RegularExpressions.Regex("COM(\d+)")
                            ' Only the number after COM is kept, so a name like "Prolific
                            ' USB-to-Serial Comm Port (COM5)" leaves "5".
                            tempstr = regex.Match(tempstr).Groups(1).Value

                            compt = Val(tempstr)

                            tempstr2 = tempstr2 & tempstr & ", "
                        End If
                    End If

                Next

            Catch exSearch As Exception
                MsgBox("Got an error while looking for serial com port." & vbCr _
                    & "Either you switched USB ports, or its just Windows, nothing to worry about.")
            End Try

            ' InputBox returns an empty string on Cancel, which ends the program. Entering 0 keeps
            ' the port closed and runs offline. The last two arguments are the prompt's screen
            ' position.
            cpstr = InputBox("The default " & comstr & " Does Not Exist." & _
                             " Available Ports:" & Chr(13) & "0=offline, " & serports & Chr(13) & _
                             Chr(13) & "Recomended Ports: " & tempstr2, _
                             "Enter New Com Port Number", compt, 5, 5)
            If cpstr <> "" Then
                compt = Val(cpstr)
                comstr = "COM" & LTrim(Str(compt))
                COMport.PortName = comstr
                cpstr = InputBox("Baud Rate: " & Str(comBR) & Chr(13) & _
                                 "Typically 9600 or 115200" & Chr(13) & _
                                 "Enter Dyno Controller Com Baud Rate ", "", Str(comBR))

                If cpstr <> "" Then
                    ' Val of non-numeric text gives 0, which the next line turns back into 9600.
                    comBR = Val(cpstr)
                End If
                If comBR = 0 Then comBR = 9600
                COMport.BaudRate = comBR
                ' A port that fails again is left closed: ComBut can pick another one.
                Try
                    If compt <> 0 Then COMport.Open()
                Catch ex2 As Exception
                    MsgBox("Problem opening " & comstr & ": " & ex2.Message)
                End Try
            Else
                End
            End If
        End Try


        'setup log output
        SaveFile = UCase(CalFile)
        ' Where the file name starts: the folders are left as they are.
        Dim nameAt As Integer = Len(CalFile) - Len(IO.Path.GetFileName(CalFile)) + 1
        ' The search starts at nameAt, so "CAL" in a folder name is ignored. Example:
        ' "C:\Cal\x.csv" has nameAt = 12 - 5 + 1 = 8, so there is no match; the dot branch then
        ' gives "C:\Cal\xLOG.CSV".
        If InStr(nameAt, SaveFile, "CAL") Then
            ' The search runs on the upper-cased copy but slices the original CalFile, so "cal" in
            ' any case is replaced while the rest keeps its case; positions line up because UCase
            ' keeps the length. InStr gives the first "CAL" of the file name. Example:
            ' "C:\Dyno\Cal7.csv" gives "C:\Dyno\LOG7.csv".
            SaveFile = Mid(CalFile, 1, InStr(nameAt, SaveFile, "CAL") - 1) + "LOG" + Mid(CalFile, InStr(nameAt, SaveFile, "CAL") + 3, Len(CalFile))
        ElseIf InStr(nameAt, SaveFile, ".") Then
            ' With no "CAL" in the file name, everything from its first dot is cut off. Example:
            ' "C:\Dyno\run.csv" gives "C:\Dyno\runLOG.CSV".
            SaveFile = Mid(CalFile, 1, InStr(nameAt, CalFile, ".") - 1) + "LOG.CSV"
        Else
            ' With no dot in the file name, the suffix is appended to the full name.
            SaveFile = CalFile & "LOG.CSV"
        End If

        ' An existing log is kept as a backup with "BAK.CSV" after its base name, for example
        ' LOG7.csv becomes LOG7BAK.CSV. Any older backup is deleted first, because RenameFile
        ' throws when the target already exists. Only one generation is kept.
        If IO.File.Exists(SaveFile) Then
            Dim fi As New IO.FileInfo(SaveFile)
            Dim IFilePath As String = fi.DirectoryName
            tempstr = fi.Name
            If InStr(tempstr, ".") Then
                tempstr = Mid(tempstr, 1, InStr(tempstr, ".") - 1) & "BAK.CSV"
            Else
                tempstr = tempstr & "BAK.CSV"
            End If
            If IO.File.Exists(IFilePath & "\" & tempstr) Then _
                My.Computer.FileSystem.DeleteFile(IFilePath & "\" & tempstr)

            My.Computer.FileSystem.RenameFile(SaveFile, tempstr)

        End If
        ' Output mode creates the file, or truncates it. It stays open as file number 2 after the
        ' constructor ends.
        FileOpen(2, SaveFile, OpenMode.Output)
        WriteLine(2, "Northwind Testbench Dyno Controller Log Version: " + ver + _
                  "    Opened: " + Now)
        ' Write puts each string in quotes followed by a comma, so row one is "Time" and the 27
        ' channel labels, and row two is "sec" and their units. WriteLine with " " ends each row.
        Write(2, "Time")
        'loop for analog labels and units
        For i = 1 To 27
            Write(2, Analab(i))
        Next
        WriteLine(2, " ")
        Write(2, "sec")
        For i = 1 To 27
            Write(2, Anaunit(i))
        Next
        WriteLine(2, " ")
        TextBox2.Text = SaveFile 'text box on form displays file name

        TFirst = True
        TBDynoType.Text = dynotype 'text box in Cal section shows dyno speccific type
        Logging.Checked = True 'button for logging to file: on
        torqueav = 0
        tctr = 0
        ' The start time is stored as an OLE Automation date, which counts days as a Double.
        tstart = Now.ToOADate()
        rt = 0


        ' A deltaT of 0 falls back to 0.05, and timeav starts at that value.
        If deltaT = 0 Then deltaT = 0.05 'graf timer ms
        timeav = deltaT
        savecnt = 0 'used for log file cnt
        find = 0
        ' Skipped when offline or when the port failed to open.
        If COMport.IsOpen Then COMport.DiscardInBuffer()
        powmax = 0
        savedat = False 'When save dataset buton is pushed, this toggles ON
        ann = ""

        'define event handlers
        AddHandler Gage1.Paint, AddressOf Gage1_Paint
        AddHandler Gage2.Paint, AddressOf Gage2_Paint
        AddHandler Gage3.Paint, AddressOf Gage3_Paint
        AddHandler CBMan.CheckedChanged, AddressOf CBManD
        AddHandler CBRPM.CheckedChanged, AddressOf CBRPMD
        AddHandler CB2Point.CheckedChanged, AddressOf CB2Point_CheckedChanged
        AddHandler CBAcel.CheckedChanged, AddressOf CBAcel_CheckedChanged
        AddHandler CBRoad.CheckedChanged, AddressOf CBRoadD
        altxt = "ALARM"
        newtix1 = True
        newtix2 = True
        newtix3 = True
        Gage1_Ticks()
        Gage2_Ticks()
        Gage3_Ticks()
        ' The chosen channel numbers index straight into Analab and Anaunit, so d1CH to d4CH and
        ' g1CH to g3CH must lie between 0 and 30.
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
        ButRun.Text = "RUN: " & Str(run)
        TBRunFile.Text = runfile

        'set cust logo
        Select Case logo
            ' Values 0 to 6 pick an embedded logo image; any other value leaves the button's image
            ' as it was.
            Case Is = 0
                PrintBut.BackgroundImage = My.Resources.Logo
            Case Is = 1
                PrintBut.BackgroundImage = My.Resources.TELRATEC
            Case Is = 2
                PrintBut.BackgroundImage = My.Resources.TORSABEX
            Case Is = 3
                PrintBut.BackgroundImage = My.Resources.SELROVIO
            Case Is = 4
                PrintBut.BackgroundImage = My.Resources.Alrotec
            Case Is = 5
                PrintBut.BackgroundImage = My.Resources.SOLBENO
            Case Is = 6
                PrintBut.BackgroundImage = My.Resources.PRIVIMEX
        End Select 'cust logo
        PrintBut.BackgroundImageLayout = ImageLayout.Stretch


        ' Parenting the labels to the gauges makes Transparent show the gauge behind them, and
        ' makes Left and Top relative to the gauge, not the form.
        LG1.Parent = Gage1
        LUG1.Parent = Gage1
        LG2.Parent = Gage2
        LUG2.Parent = Gage2
        LG3.Parent = Gage3
        LUG3.Parent = Gage3
        LG1.BackColor = Color.Transparent
        LUG1.BackColor = Color.Transparent
        LG2.BackColor = Color.Transparent
        LUG2.BackColor = Color.Transparent
        LG3.BackColor = Color.Transparent
        LUG3.BackColor = Color.Transparent
        LG1.BringToFront()
        LUG1.BringToFront()
        LG2.BringToFront()
        LUG2.BringToFront()
        LG3.BringToFront()
        LUG3.BringToFront()
        LG1.Left = 4
        LG1.Top = 7
        LG2.Left = 2
        LG2.Top = 4
        LG3.Left = 2
        LG3.Top = 4
        LUG1.Left = 175
        LUG1.Top = 160
        LUG2.Left = 200
        LUG2.Top = 170
        LUG3.Left = 200
        LUG3.Top = 170
        ' Recorded once the labels sit on their gauges, so their fractions are of the gauge.
        rs.FindAllControls(Me)

        ' Matches the 27 channel names and the 27 log columns set up above.
        nch = 27 'number of analog variables
        fcomp.first = True
        dic = 0
        calch = 1

        ' Timer2 ticks once a second from here on; Timer1 is not started in this constructor.
        Timer2.Interval = 1000
        Timer2.Start()

        GraFirst = True
        ' If either saved chart size is under 100, only the position is set, to 10,10, and the
        ' saved left, top and size are ignored.
        If GrafWidth < 100 Or GrafHeight < 100 Then
            fcomp.Location = New Drawing.Point(10, 10)
        Else

            fcomp.Location = New Drawing.Point(GrafLeft, GrafTop)
            fcomp.Width = GrafWidth
            fcomp.Height = GrafHeight
        End If

        GrafSet.Location = New Drawing.Point(10, 10)

        OBDon = False

        maxfirst = True

        ' The saved window size and position are applied only when both width and height are
        ' non-zero; otherwise the designer's layout stays.
        If FWidth * FHeight <> 0 Then
            Me.Height = FHeight
            Me.Width = FWidth
            Me.Top = FTop
            Me.Left = FLeft
        End If
    End Sub

End Class
