' Sets up the monitor's starting configuration and draws its three semicircular dial gauges.
' Defaults fills the form's shared fields: paths, window geometry, run parameters, two-language
' text tables and per-channel scaling for channels 1 to 27. The paint handlers read analog, aavmx
' and anamax at the channel picked by g1CH, g2CH or g3CH and draw a pointer. When a reading
' crosses over range, they call the matching alarm routine, which paints onto that gauge's Image.
' The Ticks routines replace that Image with a skin picked by cgage and draw scale marks and
' labels on it, so a skin change wipes any alarm band. Receiver runs on the serial port's thread,
' stores each line in RXtxt and hands Display to the UI thread.
Imports System.IO.Ports

Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    '         Default Settings File

    'Arrays for setting gages and datalog'
    'SAE Variables'

    'Instrument Settings'

    Private Sub Defaults()

        ' Every value here is a literal or is derived from one set above it, so the order matters
        ' where later lines read earlier ones. For example, channel maxima are computed from
        ' RPMDynoMax and TorqDynoMax, which must be assigned first.
        ver = "Default"
        CalFile = "C:\Dynolab\DynoShopCal.CSV"
        runfile = "C:\Dynolab\DynoRun"
        DataPath = "C:\Dynolab"
        VehID = "ID"
        INSTTop = 10
        INSTLeft = 10
        INSTWidth = 893
        INSTHeight = 430
        roadload = 100.0
        PullKp = 0.4
        PullDur = 15.0
        scrnref = 0.1
        ' lang picks the language column of the text tables below: 0 for English, 1 for Chinese.
        ' alarms puts the language in the first index, while pullcom and modes put it in the
        ' second.
        lang = 0
        logo = 0
        dgr = 3
        Xgraf = 2
        Y1Graf = 6
        Y2graf = 8
        Y3graf = 11
        powmax = 0
        run = 0
        ' Each gauge's channel number indexes analog, aavmx, anamax, anaMajTix, anaMinTix and
        ' anadec. With these values, gauge 1 shows channel 1 (Dyno Speed), gauge 2 channel 6 and
        ' gauge 3 channel 8.
        g1CH = 1        'Analog input channels'
        g2CH = 6
        g3CH = 8
        d1CH = 3        'Digital output channels'
        d2CH = 6
        d3CH = 2
        d4CH = 7
        ' The first index is the language and the second is the alarm number, 0 to 8.
        alarms(0, 0) = "ALARM"
        alarms(0, 1) = "TEMP SW"
        alarms(0, 2) = "PRES SW"
        alarms(0, 3) = "STALL"
        alarms(0, 4) = "Over RPM"
        alarms(0, 5) = "Over TRQ"
        alarms(0, 6) = "COMP"
        alarms(0, 7) = "ACPS"
        alarms(0, 8) = "OTHER"
        alarms(1, 0) = "警报"
        alarms(1, 1) = "TMP 关掉"
        alarms(1, 2) = "PRS 关掉"
        alarms(1, 3) = "失速"
        alarms(1, 4) = "超速"
        alarms(1, 5) = "过转矩"
        alarms(1, 6) = "电脑"
        alarms(1, 7) = "电源"
        alarms(1, 8) = "其他警报"

        ' Pull stage rows start at 1, and the second index is the language.
        pullcom(1, 0) = "IDLE: Increase speed"
        pullcom(2, 0) = "LOADING: Stady at start"
        pullcom(3, 0) = "PULL: WIDE OPEN THROTTLE"
        pullcom(4, 0) = "UNLOADING: Return to IDLE"
        pullcom(5, 0) = "Return to IDLE"
        pullcom(1, 1) = "空闲：提高速度"
        pullcom(2, 1) = "加载: 保持启动速度:"
        pullcom(3, 1) = "拉力：全节流"
        pullcom(4, 1) = "卸载：返回闲置状态"
        pullcom(5, 1) = "返回闲置状态"

        ' These three tables are indexed by language alone.
        rembreks(0) = "BRAKING"
        remloads(0) = "LOAD OFF"
        rembreks(1) = "遥控刹车"
        remloads(1) = "远程卸载"

        coms(0) = "PUT CONTROLLER IN COM MODE"
        coms(1) = "将控制器置于COM模式"

        ' Row 4 holds the same English text that TBMode.Text is given further down.
        modes(1, 0) = "MAN LOAD"
        modes(1, 1) = "手动加载"
        modes(2, 0) = "SPEED LOAD"
        modes(2, 1) = "速度负载"
        modes(3, 0) = "ROAD LOAD"
        modes(3, 1) = "道路负荷"
        modes(4, 0) = "SELECT LOAD MODE"
        modes(4, 1) = "选择加载模式"


        pullmode = 0
        RPMDynoMax = 8000
        TorqDynoMax = 250
        ppr1 = 30       'Default wheel sensor'
        ppr2 = 1
        gr = 4.0        'Gear Ratio to axle. No clutch'
        frictoff = 4.0
        frictfact = 0.002
        FrictQuad = 0.0
        lastcal = "Uncaled"
        dynotype = "MCD-100"
        diam = 0.165            'meters 6.5 in tires MMR-106S'
        inert = 1.3             '$100 kg m^2'
        compt = 5               'Computer Type 1 = ACLab, 2 = ACLab1, 3=OldPC, 4=MiniPC'
        comBR = 115200
        ' The loop first gives all 27 channels generic values, and the blocks below override only
        ' the fields that differ. Any field not overridden keeps its loop value; channel 4, for
        ' example, keeps anamin 0, anafact 1 and tick counts 10 and 1. Str puts a leading space
        ' before positive numbers, so the generic label reads "CH 1".
        For i = 1 To 27
            Analab(i) = "CH" & Str(i)
            Anaunit(i) = "Unit"
            anamin(i) = 0
            anamax(i) = 100
            anafilt(i) = 0
            anafact(i) = 1
            anaofs(i) = 0
            ' anadec holds .NET numeric format strings that are applied to tick labels. "N"
            ' formats add group separators, while the "F" formats used for the OBD channels do
            ' not.
            anadec(i) = "N0"
            anaMajTix(i) = 10
            anaMinTix(i) = 1
        Next
        Analab(1) = "Dyno Speed"
        Anaunit(1) = "RPM"
        anamin(1) = 0
        ' Tracks RPMDynoMax, so the default is 8000.
        anamax(1) = RPMDynoMax
        ' With 5 major and 5 minor ticks, the tick loop steps 100/25 = 4 percent of the sweep.
        ' Labels then fall every 20 percent: 0, 1600, ... up to 8000.
        anaMajTix(1) = 5
        anaMinTix(1) = 5
        Analab(2) = "Engine Speed"
        Anaunit(2) = "RPM"              'CH2 is from the C&H from the 1 ppr cam gear engine timing'
        anamin(2) = 0
        anamax(2) = 12000
        anaMajTix(2) = 10
        anaMinTix(2) = 1
        Analab(3) = "Engine Calc"
        Anaunit(3) = "RPM"
        anamin(3) = 0
        anamax(3) = 12000
        anaMajTix(3) = 10
        anaMinTix(3) = 1
        Analab(4) = "Dyno Torque"      '       CH 4 is fixed to corrected dyno torque'
        Anaunit(4) = "Nm"
        anamax(4) = TorqDynoMax
        anadec(4) = "N1"
        Analab(5) = "Total Torque"      '       CH 5 is fixed to total torque'
        Anaunit(5) = "Nm"
        ' Twice the dyno torque ceiling, so 500 by default.
        anamax(5) = TorqDynoMax * 2.0
        anadec(5) = "N1"
        Analab(6) = "Engine Torq"      '       CH 6 is fixed to corrected engine torque'
        Anaunit(6) = "Nm"
        anamax(6) = 50
        anadec(6) = "N2"
        Analab(7) = "Power kW"      '       CH 7 is fixed to kw power'
        Anaunit(7) = "kW"
        anafact(7) = 1
        ' Evaluates to 250 * 2 * 8000 / 1000 = 4000. Channel 8 below uses 750 instead of 1000,
        ' which gives about 5333.
        anamax(7) = TorqDynoMax * 2.0 * RPMDynoMax / 1000.0
        anadec(7) = "N1"
        Analab(8) = "Power hp"      '       CH 8 is fixed to hp power'
        Anaunit(8) = "hp"
        anafact(8) = 1
        anamax(8) = TorqDynoMax * 2.0 * RPMDynoMax / 750.0
        anadec(8) = "N1"
        Analab(9) = "Load"      '       CH 9 is fixed to dyno load'
        Anaunit(9) = "%"
        anadec(9) = "N1"
        Analab(10) = "AFR (A1)"
        Anaunit(10) = "%"
        anaofs(10) = 8.0
        anafact(10) = 3.0
        anamax(10) = 23.0
        anadec(10) = "N1"
        Analab(11) = "Analog Input 2"
        Anaunit(11) = "V"
        anamax(11) = 5.0
        anadec(11) = "N2"
        Analab(12) = "Analog Input 3"
        Anaunit(12) = "V"
        anamax(12) = 5.0
        anadec(12) = "N2"
        Analab(13) = "Analog Input 4"
        Anaunit(13) = "V"
        anamax(13) = 5.0
        anadec(13) = "N2"
        Analab(14) = "Distance"
        Anaunit(14) = "m"
        anamax(14) = 1000.0
        anadec(14) = "N1"
        Analab(15) = "Linear Speed"
        Anaunit(15) = "kph"
        anamax(15) = 200.0
        anadec(15) = "N1"
        Analab(16) = "OBD % Load"
        Anaunit(16) = "%"
        anamax(16) = 120.0
        anadec(16) = "F0"
        Analab(17) = "OBD Eng. T"
        Anaunit(17) = "C"
        anamax(17) = 120.0
        anadec(17) = "F0"
        Analab(18) = "OBD MAP"
        Anaunit(18) = "kPa"
        anamax(18) = 110.0
        anadec(18) = "F0"
        Analab(19) = "OBD RPM"
        Anaunit(19) = "rpm"
        anamax(19) = 12000.0
        anadec(19) = "F0"
        Analab(20) = "OBD KPH"
        Anaunit(20) = "kpm"
        anamax(20) = 300.0
        anadec(20) = "F1"
        Analab(21) = "OBD Spark Adv."
        Anaunit(21) = "deg"
        anamax(21) = 45.0
        anadec(21) = "F1"
        Analab(22) = "OBD Air T"
        Anaunit(22) = "C"
        anamax(22) = 80.0
        anadec(22) = "F0"
        Analab(23) = "OBD Mass AF"
        Anaunit(23) = "g/s"
        anamax(23) = 400.0
        anadec(23) = "F1"
        Analab(24) = "OBD Throttle"
        Anaunit(24) = "%"
        anamax(24) = 100.0
        anadec(24) = "F1"
        Analab(25) = "OBD O2 1"
        Anaunit(25) = "V"
        anamax(25) = 1.2
        anadec(25) = "F2"
        Analab(26) = "OBD O2 2"
        Anaunit(26) = "V"
        anamax(26) = 1.2
        anadec(26) = "F2"
        Analab(27) = "OBD Fuel Pres."
        Anaunit(27) = "kPa"
        anamax(27) = 5000.0
        anadec(27) = "F1"
        brekload = 10.0
        brekramp = True
        brekstop = True
        brek2p = True
        ' timeav starts equal to the sample interval, 0.25.
        deltaT = 0.25
        timeav = deltaT

        SAEtemp = 30.0
        SAEpress = 101.3
        SAErh = 50.0
        SAEauto = False
        SAEcomp = False
        saveint = 1
        savecnt = 0
        powmaxu = True
        tagline = "For More Information Visit: WWW.dynolab.example"
        powmax = 0.0
        plm = 5                 'ACLab 1 = downward slope, 5 NEDC'
        Peng2 = False
        speedaf = 0.5
        ' These two lines set control properties, so Defaults needs the form's controls to exist
        ' and must run on the UI thread.
        Logging.Checked = False
        TBMode.Text = "SELECT LOAD MODE"
        admin = False               'Default to 0 for administrator mode'
        loadon = True
        GraFilt = 0
        GRx1 = 0
        GRx2 = 12500
        GRy2 = 100
        GR2Y2 = 100
        ' cgage 0 selects the Gage_2 face in the Ticks routines.
        Cskin = 0
        cgage = 0
        GBaCol = 0
        GLineW = 3
        play = False
    End Sub
    ''' <summary>
    ''' Runs on the serial port's worker thread, not the UI thread. ReadLine blocks until a full
    ''' line arrives, and Invoke waits until Display has finished on the UI thread. This means RXtxt
    ''' is shared between the two threads.
    ''' </summary>
    Private Sub Receiver(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles COMport.DataReceived
        ' Event fires when data comes in from serial line asynchronously

        If serenab = True Then
            Try
                RXtxt = COMport.ReadLine
                ' Short lines are blanked but Display is still invoked. For example, "OK" has
                ' length 2, so Display sees an empty RXtxt.
                If Len(RXtxt) < 10 Then RXtxt = ""      'Delete messages < 10 char'
                Me.Invoke(New MethodInvoker(AddressOf Display)) 'Can't communicate directly with main thread on async line'
            Catch ex As Exception
                ' Display is not invoked on this path, so the error text stays in RXtxt until
                ' another read overwrites it.
                RXtxt = "SerCom Error"
            End Try
        End If
    End Sub


    ''' <summary>
    ''' The pivot sits at half the width and 77 percent of the height, and the pointer angle is pi *
    ''' R, where R is the reading divided by anamax. R = 0 points left, 0.5 straight up and 1 right.
    ''' For example, 4000 of 8000 gives R = 0.5, so the tip lands at (gw, 0.17 * gh). Readings above
    ''' anamax clamp to 1.01, just past the right end. Negative readings are not clamped.
    ''' </summary>
    Private Sub Gage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        'Draws the ptr gage line with x from pc and y from Gage1!Height ratio with x = 1 at 1/2 Gage width'
        Dim g As Graphics = e.Graphics
        Dim R As Double
        Dim gw As Integer = Gage1.Width / 2
        Dim gh As Integer = Gage1.Height
        Dim PP1, PP2, PP3 As Point
        Dim mypen As New Pen(Color.DarkRed)
        Dim blkpen As New Pen(Color.Black)
        blkpen.Width = 2
        mypen.Width = 2
        PP1.X = gw
        PP1.Y = gh * 0.77
        ' The peak marker from aavmx is drawn before the live pointer, so the live pointer paints
        ' over it where the two overlap.
        If MaxON = True Then                              'Draw Max red line if max is on'
            R = aavmx(g1CH) / anamax(g1CH)
            If aavmx(g1CH) > anamax(g1CH) Then R = 1.01
            PP2.X = PP1.X - 0.8 * gw * Math.Cos(Math.PI * R)
            PP2.Y = PP1.Y - 0.6 * gh * Math.Sin(Math.PI * R)
            PP3.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R)
            PP3.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R)
            g.DrawLine(mypen, PP3, PP2)
        End If
        R = analog(g1CH) / anamax(g1CH)    'Draw live pointer'
        If analog(g1CH) > anamax(g1CH) Then R = 1.01
        PP2.X = PP1.X - 0.8 * gw * Math.Cos(Math.PI * R)
        PP2.Y = PP1.Y - 0.6 * gh * Math.Sin(Math.PI * R)
        PP3.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R)
        PP3.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R)
        Dim PP4, PP5 As Point
        ' PP4 and PP5 sit on the small inner ellipse, 0.07 rad to either side of the pointer. The
        ' two black lines from them to the tip outline a narrow wedge around the red line.
        PP4.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R - 0.07)
        PP4.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R - 0.07)
        PP5.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R + 0.07)
        PP5.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R + 0.07)
        g.DrawLine(mypen, PP3, PP2)
        g.DrawLine(blkpen, PP4, PP2)
        g.DrawLine(blkpen, PP5, PP2)
        ' Only the pens are disposed; the Graphics object belongs to the paint event.
        mypen.Dispose()
        blkpen.Dispose()

        'If g1 al draws mask for 10 s'
        g1al = False
        ' g1ol holds the state from the previous paint, so Gage1_Alarm runs only on a change.
        ' Going over range paints the red band, and coming back paints it grey. Repeated paints
        ' while the state is unchanged draw nothing extra.
        If analog(g1CH) > anamax(g1CH) Then g1al = True
        If g1al = True And g1ol = False Then Gage1_Alarm(1)
        If g1al = False And g1ol = True Then Gage1_Alarm(0)
        g1ol = g1al

    End Sub


    ''' <summary>
    ''' Same drawing and alarm logic as Gage1_Paint, applied to gauge 2 with g2CH, g2al, g2ol and
    ''' Gage2_Alarm.
    ''' </summary>
    Private Sub Gage2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        'Draws the ptr gage line with x from pc and y from Gage1!Height ratio with x = 1 at 1/2 Gage width'
        Dim g As Graphics = e.Graphics
        Dim R As Double
        Dim gw As Integer = Gage2.Width / 2
        Dim gh As Integer = Gage2.Height
        Dim PP1, PP2, PP3 As Point
        Dim mypen As New Pen(Color.DarkRed)
        Dim blkpen As New Pen(Color.Black)
        blkpen.Width = 2
        mypen.Width = 2
        PP1.X = gw
        PP1.Y = gh * 0.77
        If MaxON = True Then                              'Draw Max red line if max is on'
            R = aavmx(g2CH) / anamax(g2CH)
            If aavmx(g2CH) > anamax(g2CH) Then R = 1.01
            PP2.X = PP1.X - 0.8 * gw * Math.Cos(Math.PI * R)
            PP2.Y = PP1.Y - 0.6 * gh * Math.Sin(Math.PI * R)
            PP3.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R)
            PP3.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R)
            g.DrawLine(mypen, PP3, PP2)
        End If
        R = analog(g2CH) / anamax(g2CH)    'Draw live pointer'
        If analog(g2CH) > anamax(g2CH) Then R = 1.01
        PP2.X = PP1.X - 0.8 * gw * Math.Cos(Math.PI * R)
        PP2.Y = PP1.Y - 0.6 * gh * Math.Sin(Math.PI * R)
        PP3.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R)
        PP3.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R)
        Dim PP4, PP5 As Point
        PP4.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R - 0.07)
        PP4.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R - 0.07)
        PP5.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R + 0.07)
        PP5.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R + 0.07)
        g.DrawLine(mypen, PP3, PP2)
        g.DrawLine(blkpen, PP4, PP2)
        g.DrawLine(blkpen, PP5, PP2)
        mypen.Dispose()
        blkpen.Dispose()
        'If g2 al draws mask for 10 s'
        g2al = False
        If analog(g2CH) > anamax(g2CH) Then g2al = True
        If g2al = True And g2ol = False Then Gage2_Alarm(1)
        If g2al = False And g2ol = True Then Gage2_Alarm(0)
        g2ol = g2al


    End Sub


    ''' <summary>
    ''' Same drawing and alarm logic as Gage1_Paint, applied to gauge 3 with g3CH, g3al, g3ol and
    ''' Gage3_Alarm.
    ''' </summary>
    Private Sub Gage3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        'Draws the ptr gage line with x from pc and y from Gage1!Height ratio with x = 1 at 1/2 Gage width'
        Dim g As Graphics = e.Graphics
        Dim R As Double
        Dim gw As Integer = Gage3.Width / 2
        Dim gh As Integer = Gage3.Height
        Dim PP1, PP2, PP3 As Point
        Dim mypen As New Pen(Color.DarkRed)
        Dim blkpen As New Pen(Color.Black)
        blkpen.Width = 2
        mypen.Width = 2
        PP1.X = gw
        PP1.Y = gh * 0.77
        If MaxON = True Then                              'Draw Max red line if max is on'
            R = aavmx(g3CH) / anamax(g3CH)
            If aavmx(g3CH) > anamax(g3CH) Then R = 1.01
            PP2.X = PP1.X - 0.8 * gw * Math.Cos(Math.PI * R)
            PP2.Y = PP1.Y - 0.6 * gh * Math.Sin(Math.PI * R)
            PP3.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R)
            PP3.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R)
            g.DrawLine(mypen, PP3, PP2)
        End If
        R = analog(g3CH) / anamax(g3CH)    'Draw live pointer'
        If analog(g3CH) > anamax(g3CH) Then R = 1.01
        PP2.X = PP1.X - 0.8 * gw * Math.Cos(Math.PI * R)
        PP2.Y = PP1.Y - 0.6 * gh * Math.Sin(Math.PI * R)
        PP3.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R)
        PP3.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R)
        Dim PP4, PP5 As Point
        PP4.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R - 0.07)
        PP4.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R - 0.07)
        PP5.X = PP1.X - 0.1 * gw * Math.Cos(Math.PI * R + 0.07)
        PP5.Y = PP1.Y - 0.06 * gh * Math.Sin(Math.PI * R + 0.07)
        g.DrawLine(mypen, PP3, PP2)
        g.DrawLine(blkpen, PP4, PP2)
        g.DrawLine(blkpen, PP5, PP2)
        mypen.Dispose()
        blkpen.Dispose()
        'If g3 al draws mask for 10 s'
        g3al = False
        If analog(g3CH) > anamax(g3CH) Then g3al = True
        If g3al = True And g3ol = False Then Gage3_Alarm(1)
        If g3al = False And g3ol = True Then Gage3_Alarm(0)
        g3ol = g3al

    End Sub

    ''' <summary>
    ''' Draws directly into Gage1.Image, so the band persists across paints until the opposite call
    ''' or Gage1_Ticks replaces the face. Each row y from 10 to 48 runs from x = 345 + 2y to 547.
    ''' Row 10 spans 365 to 547 and row 48 spans 441 to 547, giving a band with a slanted left edge.
    ''' These are fixed image pixels and are not scaled to the control.
    ''' </summary>
    Private Sub Gage1_Alarm(ByVal al As Integer)

        Dim greyPen As Pen = New Pen(Color.FromArgb(110, 90, 90))
        Using gr As Graphics = Graphics.FromImage(Gage1.Image)
            For i = 10 To 48
                If al = 1 Then gr.DrawLine(Pens.Red, 345 + i * 2, i, 547, i) Else gr.DrawLine(greyPen, 345 + i * 2, i, 547, i)
            Next
        End Using
    End Sub
    ''' <summary>
    ''' Same band as Gage1_Alarm, drawn into Gage2.Image.
    ''' </summary>
    Private Sub Gage2_Alarm(ByVal al As Integer)

        Dim greyPen As Pen = New Pen(Color.FromArgb(110, 90, 90))
        Using gr As Graphics = Graphics.FromImage(Gage2.Image)
            For i = 10 To 48
                If al = 1 Then gr.DrawLine(Pens.Red, 345 + i * 2, i, 547, i) Else gr.DrawLine(greyPen, 345 + i * 2, i, 547, i)
            Next
        End Using
    End Sub
    ''' <summary>
    ''' Same band as Gage1_Alarm, drawn into Gage3.Image.
    ''' </summary>
    Private Sub Gage3_Alarm(ByVal al As Integer)

        Dim greyPen As Pen = New Pen(Color.FromArgb(110, 90, 90))
        Using gr As Graphics = Graphics.FromImage(Gage3.Image)
            For i = 10 To 48
                If al = 1 Then gr.DrawLine(Pens.Red, 345 + i * 2, i, 547, i) Else gr.DrawLine(greyPen, 345 + i * 2, i, 547, i)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Each My.Resources image property returns a new Bitmap, so ticks are drawn on a fresh copy
    ''' and the replaced face is disposed. If cgage is outside 0 to 4, the current image is kept and
    ''' the ticks are drawn again on top of it.
    ''' </summary>
    Private Sub Gage1_Ticks()
        Dim oldFace As Image = Gage1.Image
        Select Case cgage
            Case 0 : Gage1.Image = My.Resources.Resources.Gage_2
            Case 1 : Gage1.Image = My.Resources.Resources.Gage_2b
            Case 2 : Gage1.Image = My.Resources.Resources.Gage_2g
            Case 3 : Gage1.Image = My.Resources.Resources.Gage_2r
            Case 4 : Gage1.Image = My.Resources.Resources.Gage_2y
        End Select
        If oldFace IsNot Gage1.Image Then oldFace.Dispose()

        Dim PP2, PP3 As Point
        Dim PP4 As Point
        Dim xw, yw As Integer
        Dim nx As Single
        xw = Gage1.Width * 0.92
        yw = Gage1.Height * 2 * 0.92
        Dim blkpen As New Pen(Brushes.Black, 3)
        ' Fixed design-time sizes replace the values computed above, so the geometry is in
        ' face-image pixels. This puts the pivot at (278, 290), since 377 * 0.77 = 290.29.
        xw = 278        'From Gage1 Height and width at design time else declination in ticknums'
        yw = 377
        PP2.X = xw
        PP2.Y = yw * 0.77
        Using gr As Graphics = Graphics.FromImage(Gage1.Image), lblFont As New Font("Arial", 20, FontStyle.Bold), lblBrush As New SolidBrush(Color.Black)
            ' The minor step is 100 / (major * minor) percent of the sweep. The limit adds half a
            ' step so that floating-point accumulation cannot drop the tick at 100. With channel
            ' 1's defaults the step is 4 and the limit 102, giving 26 ticks from 0 to 100.
            For ix = 0 To 100 + 50 / (anaMajTix(g1CH) * anaMinTix(g1CH)) Step 100 / (anaMajTix(g1CH) * anaMinTix(g1CH))  'Major and minor Ticks'
                PP3.X = PP2.X - 0.9 * xw * Math.Cos(Math.PI * ix / 100)
                PP3.Y = PP2.Y - 0.67 * yw * Math.Sin(Math.PI * ix / 100)
                PP4.X = PP2.X - 0.95 * xw * Math.Cos(Math.PI * ix / 100)
                PP4.Y = PP2.Y - 0.72 * yw * Math.Sin(Math.PI * ix / 100)
                gr.DrawLine(Pens.Black, PP3, PP4)
            Next
            ' Labelled ticks step by 100 / major. For channel 1 that gives 0, 20, ... 100, which
            ' is six labels.
            For ix = 0 To 100 + 50 / anaMajTix(g1CH) Step 100 / (anaMajTix(g1CH))  'Main Ticks'
                Dim dy As Integer
                ' The labels at the two ends lie near the horizontal line through the pivot, so
                ' they are raised by 7 percent of yw, about 26 px.
                If ix = 0 Or ix > 99.5 Then dy = yw * 0.07 Else dy = 0
                PP3.X = PP2.X - 0.85 * xw * Math.Cos(Math.PI * ix / 100)
                PP3.Y = PP2.Y - 0.62 * yw * Math.Sin(Math.PI * ix / 100)
                PP4.X = PP2.X - 0.95 * xw * Math.Cos(Math.PI * ix / 100)
                PP4.Y = PP2.Y - 0.72 * yw * Math.Sin(Math.PI * ix / 100)
                gr.DrawLine(blkpen, PP3, PP4)
                Dim mystr As String, strw As Integer
                ' The width is measured on the Str text, which has a leading space and differs
                ' from the formatted label. It is used only to shift the label left by about a
                ' quarter of that width.
                strw = gr.MeasureString(Str(ix * anamax(g1CH) / 100), lblFont).Width
                PP4.X = PP2.X - 0.78 * xw * Math.Cos(Math.PI * ix / 100) - 0.1 * xw - strw * 0.92 * 0.28
                PP4.Y = PP2.Y - 0.63 * yw * Math.Sin(Math.PI * ix / 100) - dy
                ' Rounds ix * anamax to a whole number before dividing by 100. For example, ix 20
                ' with max 8000 gives Int(160000.5) / 100 = 1600, which "N0" then shows with the
                ' current culture's grouping.
                nx = Int(ix * anamax(g1CH) + 0.5) / 100
                mystr = nx.ToString(anadec(g1CH))
                gr.DrawString(mystr, lblFont, lblBrush, PP4)
            Next
        End Using
        blkpen.Dispose()
    End Sub

    ''' <summary>
    ''' Same drawing as Gage1_Ticks for gauge 2, except that it uses design sizes 279 by 373, fixes
    ''' the pivot before swapping the face, and formats labels without the rounding step.
    ''' </summary>
    Private Sub Gage2_Ticks()                   'Main and semimajor ticks'
        Dim PP2, PP3 As Point
        Dim PP4 As Point

        Dim xw, yw As Integer
        xw = Gage2.Width * 1.37
        yw = Gage2.Height * 2 * 1.37
        Dim blkpen As New Pen(Brushes.Black, 3)


        ' The pivot comes out at (279, 287), since 373 * 0.77 = 287.21.
        xw = 279        'From Gage1 Height and width at design time else declination in ticknums'
        yw = 373

        PP2.X = xw
        PP2.Y = yw * 0.77
        Dim oldFace As Image = Gage2.Image
        Select Case cgage
            Case 0 : Gage2.Image = My.Resources.Resources.Gage_2
            Case 1 : Gage2.Image = My.Resources.Resources.Gage_2b
            Case 2 : Gage2.Image = My.Resources.Resources.Gage_2g
            Case 3 : Gage2.Image = My.Resources.Resources.Gage_2r
            Case 4 : Gage2.Image = My.Resources.Resources.Gage_2y
        End Select
        If oldFace IsNot Gage2.Image Then oldFace.Dispose()

        Using gr As Graphics = Graphics.FromImage(Gage2.Image), lblFont As New Font("Arial", 20, FontStyle.Bold), lblBrush As New SolidBrush(Color.Black)
            For ix = 0 To 100 + 50 / (anaMajTix(g2CH) * anaMinTix(g2CH)) Step 100 / (anaMajTix(g2CH) * anaMinTix(g2CH))  'Major and minor Ticks'
                PP3.X = PP2.X - 0.9 * xw * Math.Cos(Math.PI * ix / 100)
                PP3.Y = PP2.Y - 0.67 * yw * Math.Sin(Math.PI * ix / 100)
                PP4.X = PP2.X - 0.95 * xw * Math.Cos(Math.PI * ix / 100)
                PP4.Y = PP2.Y - 0.72 * yw * Math.Sin(Math.PI * ix / 100)
                gr.DrawLine(Pens.Black, PP3, PP4)
            Next
            For ix = 0 To 100 + 50 / anaMajTix(g2CH) Step 100 / (anaMajTix(g2CH))  'Main Ticks'
                Dim dy As Integer
                ' As in Gage1_Ticks, the accumulated Single ix may land just off 100.
                If ix = 0 Or ix > 99.5 Then dy = yw * 0.07 Else dy = 0
                PP3.X = PP2.X - 0.85 * xw * Math.Cos(Math.PI * ix / 100)
                PP3.Y = PP2.Y - 0.62 * yw * Math.Sin(Math.PI * ix / 100)
                PP4.X = PP2.X - 0.95 * xw * Math.Cos(Math.PI * ix / 100)
                PP4.Y = PP2.Y - 0.72 * yw * Math.Sin(Math.PI * ix / 100)
                gr.DrawLine(blkpen, PP3, PP4)
                Dim mystr As String, strw As Integer
                strw = gr.MeasureString(Str(ix * anamax(g2CH) / 100), lblFont).Width
                PP4.X = PP2.X - 0.78 * xw * Math.Cos(Math.PI * ix / 100) - 0.1 * xw - strw * 0.92 * 0.28
                PP4.Y = PP2.Y - 0.63 * yw * Math.Sin(Math.PI * ix / 100) - dy
                ' Formats the unrounded product directly. With channel 6 (max 50, 10 major ticks),
                ' the labels read 0.00, 5.00, up to 50.00 under "N2".
                mystr = (ix * anamax(g2CH) / 100).ToString(anadec(g2CH))
                gr.DrawString(mystr, lblFont, lblBrush, PP4)

            Next
        End Using
        blkpen.Dispose()
    End Sub

End Class
