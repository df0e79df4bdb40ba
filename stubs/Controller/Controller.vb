' STAND-IN for two devices on serial lines, joined to the program's COM port by socat
' (pty,raw,echo=0,link=COM<n> EXEC:"mono Controller.exe [obd] control.txt"):
' - the dyno controller: a simple roller model that streams frames after "V" and takes the load,
'   tare, alarm and calibration-block commands;
' - started with "obd", an OBD-II scanner that answers AT commands and mode 01 requests.
' Everything sent is computed from its own state and the commands it receives. The control file,
' re-read on every frame, holds what a person sets: throttle=, a1= to a4= (volts), press= (kPa),
' temp=, rh=. Every command received is appended to controller.log (obd.log) beside it, and the
' calibration block burnt with byte 71 is kept in controller.cal there.
Imports System.Globalization
Imports System.Threading

Module Controller

    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Gate As New Object
    Private output As Stream
    Private input As Stream
    Private pushback As Integer = -1
    Private controlFile, logFile, blockFile As String
    Private inputs As New Dictionary(Of String, Double)

    ' Roller model
    Private Const Inertia As Double = 2.0     ' kg m^2 at the roller
    Private Const NmPerLoad As Double = 4.0   ' brake torque at full field per % load
    Private rpm, load, tare As Double
    Private mode As Char = "M"c
    Private setpt As Double
    Private alarm As Integer
    Private streaming As Boolean
    Private block(51) As Byte

    Function Main(args As String()) As Integer
        controlFile = Path.GetFullPath(args(args.Length - 1))
        Dim folder As String = Path.GetDirectoryName(controlFile)
        Dim obd As Boolean = args(0) = "obd"
        logFile = Path.Combine(folder, If(obd, "obd.log", "controller.log"))
        blockFile = Path.Combine(folder, "controller.cal")
        output = Console.OpenStandardOutput()
        input = Console.OpenStandardInput()
        If obd Then Return Scanner()
        If File.Exists(blockFile) Then
            File.ReadAllBytes(blockFile).CopyTo(block, 1)
        Else
            DefaultBlock()
        End If
        Dim framing As New Thread(AddressOf Frames) With {.IsBackground = True}
        framing.Start()
        Do
            Dim b As Integer = NextByte()
            If b < 0 Then Return 0
            Command(b)
        Loop
    End Function

    Private Function NextByte() As Integer
        If pushback >= 0 Then
            NextByte = pushback
            pushback = -1
        Else
            NextByte = input.ReadByte()
        End If
    End Function

    Private Sub Log(text As String)
        File.AppendAllText(logFile, text & Environment.NewLine)
    End Sub

    Private Sub Send(bytes As Byte())
        SyncLock Gate
            output.Write(bytes, 0, bytes.Length)
            output.Flush()
        End SyncLock
    End Sub

    ''' <summary>A plausible block: torque cal 4000, max rpm 8000, alarm 7500, checksum on.</summary>
    Private Sub DefaultBlock()
        Dim values As Integer() = {0, 10, 20, 160, 15, 0, 0, 3, 1, 0, 2, 1, 0, 2, 1, 0, 2, 1, 0, 2, 1, 0, 2, 1, 0, 2,
                                   64, 31, 76, 29, 160, 134, 1, 0, 30, 100, 0, 200, 0, 44, 1, 0, 0, 128, 0, 0, 0, 0, 124, 62, 124, 62}
        For i = 1 To 51
            block(i) = CByte(values(i))
        Next
        Dim sum As Integer = 0
        For i = 1 To 51
            If i <> 43 Then sum += block(i)
        Next
        block(43) = CByte(128 + (sum And 127))
    End Sub

    Private Sub Command(b As Integer)
        Select Case ChrW(b)
            Case "V"c : streaming = True : Log("V")
            Case "v"c : streaming = False : Log("v")
            Case "X"c
                SyncLock Gate
                    mode = "M"c : setpt = 0 : load = 0 : alarm = alarm Or 32
                End SyncLock
                Log("X")
            Case "x"c : alarm = 0 : Log("x")
            Case "Z"c
                SyncLock Gate
                    tare = BrakeTorque()
                End SyncLock
                Log("Z")
            Case "D"c
                Log("D")
                Send(block.Skip(1).ToArray())
            Case "L"c
                Dim got(50) As Byte
                For i = 0 To 50
                    Dim c As Integer = NextByte()
                    If c < 0 Then Return
                    got(i) = CByte(c)
                Next
                got.CopyTo(block, 1)
                Log("L " & String.Join(" ", got))
            Case "G"c
                File.WriteAllBytes(blockFile, block.Skip(1).ToArray())
                Log("G")
            Case "M"c, "S"c, "R"c
                Dim digits As String = ""
                Do
                    Dim c As Integer = NextByte()
                    If c >= AscW("0"c) AndAlso c <= AscW("9"c) Then
                        digits &= ChrW(c)
                    Else
                        pushback = c
                        Exit Do
                    End If
                Loop
                SyncLock Gate
                    mode = ChrW(b)
                    setpt = If(digits = "", 0, Double.Parse(digits, Inv))
                    If mode = "M"c Then load = Math.Min(setpt / 10, 100)
                End SyncLock
                Log(ChrW(b) & digits)
        End Select
    End Sub

    Private Function BrakeTorque() As Double
        Return load * NmPerLoad * Math.Min(1, rpm / 200)
    End Function

    Private Function Inp(key As String, fallback As Double) As Double
        Dim v As Double
        Return If(inputs.TryGetValue(key, v), v, fallback)
    End Function

    Private Sub ReadControl()
        If Not File.Exists(controlFile) Then Return
        Dim fresh As New Dictionary(Of String, Double)
        For Each line In File.ReadAllLines(controlFile)
            Dim kv = line.Split("="c)
            Dim v As Double
            If kv.Length = 2 AndAlso Double.TryParse(kv(1).Trim(), NumberStyles.Float, Inv, v) Then fresh(kv(0).Trim().ToLower()) = v
        Next
        inputs = fresh
    End Sub

    ''' <summary>One tenth of a second of the roller: engine torque against brake and friction.</summary>
    Private Sub StepModel(dt As Double)
        Dim throttle As Double = Math.Max(0, Math.Min(100, Inp("throttle", 0)))
        Dim engine As Double = throttle / 100 * 300 * Math.Max(0, 1 - rpm / 12000)
        Select Case mode
            Case "S"c
                load = Math.Max(0, Math.Min(100, load + (rpm - setpt) * 0.02))
            Case "R"c
                load = Math.Min(100, setpt / 100 * (5 + 0.000004 * rpm * rpm) / NmPerLoad)
        End Select
        Dim friction As Double = If(rpm > 0, 3 + 0.003 * rpm, 0)
        rpm = Math.Max(0, rpm + (engine - BrakeTorque() - friction) / Inertia * dt * 60 / (2 * Math.PI))
        Dim maxRpm As Integer = block(26) + 256 * block(27)
        If maxRpm > 0 AndAlso rpm > maxRpm Then alarm = alarm Or 8
    End Sub

    Private Function Counts(key As String) As Integer
        Return CInt(Math.Max(0, Math.Min(1023, Inp(key, 0) / 5 * 1023)))
    End Function

    Private Sub Frames()
        Do
            Thread.Sleep(100)
            ReadControl()
            Dim frame As String
            SyncLock Gate
                StepModel(0.1)
                Dim torqueCal As Integer = block(3) + 256 * block(4)
                Dim raw As Double = (BrakeTorque() - tare) * torqueCal / 4000
                frame = String.Format(Inv, "Z{0:F0} {1:F0} {2:F1} {3:F0} C{4} {5:F0} {6:F0} {7} {8} {9} {10} {11} {12:F0} {13:F0} {14:F0}" & vbLf,
                                      rpm, rpm * 2.5, raw, load * 10, mode, setpt, Inp("throttle", 0), alarm,
                                      Counts("a1"), Counts("a2"), Counts("a3"), Counts("a4"),
                                      (Inp("press", 101.3) - 10) * 10, Inp("temp", 25), Inp("rh", 50))
            End SyncLock
            Try
                If streaming Then Send(Text.Encoding.ASCII.GetBytes(frame))
            Catch ex As IOException
                Return ' the link closed
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' The OBD-II scanner: OK to each AT command; to "01" and PIDs, "41" then each PID with its data
    ''' bytes, computed from the throttle and the time, each followed by a space; then the prompt.
    ''' </summary>
    Private Function Scanner() As Integer
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim line As String = ""
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Return 0
            If b <> 13 AndAlso b <> 10 Then
                line &= ChrW(b)
                Continue Do
            End If
            line = line.Trim().ToUpper()
            If line = "" Then Continue Do
            Log(line)
            ' Anything that is neither AT nor mode 01, such as a mode 09 request, gets "?" here,
            ' where a real scanner passes the request on to the vehicle.
            Dim reply As String = "?"
            If line.StartsWith("AT") Then
                ' Every AT command gets OK, including those a real scanner answers with its
                ' identification or a reading.
                reply = "OK"
            ElseIf line.StartsWith("01") AndAlso line.Length > 2 Then
                ReadControl()
                Dim thr As Double = Math.Max(0, Math.Min(100, Inp("throttle", 0)))
                Dim t As Double = clock.Elapsed.TotalSeconds
                Dim engine As Double = 800 + thr * 55 + 100 * Math.Sin(t)
                reply = "41 "
                For p = 2 To line.Length - 2 Step 2
                    Dim pid As String = line.Substring(p, 2)
                    Dim v As Integer() = Nothing
                    Select Case pid
                        Case "04" : v = {CInt(thr * 0.9 * 2.55)}
                        Case "05" : v = {CInt(Math.Min(90, 20 + t / 2)) + 40}
                        Case "0B" : v = {CInt(30 + thr * 0.7)}
                        Case "0C" : v = Word(engine * 4)
                        Case "0D" : v = {CInt(engine / 60)}
                        Case "0E" : v = {CInt((10 + thr / 5 + 64) * 2)}
                        Case "0F" : v = {CInt(Inp("temp", 25)) + 40}
                        Case "10" : v = Word(engine / 100 * (1 + thr / 20) * 100)
                        Case "11" : v = {CInt(thr * 2.55)}
                        Case "14", "15" : v = {CInt((0.45 + 0.4 * Math.Sin(3 * t)) * 200), 128}
                        Case "22" : v = Word((250 + thr * 2) / 0.079)
                    End Select
                    ' A PID this scanner does not know is left out of the reply without any error.
                    ' A request holding only unknown PIDs therefore answers "41 " alone, where a
                    ' real scanner reports NO DATA.
                    If v Is Nothing Then Continue For
                    reply &= pid & " " & String.Join("", v.Select(Function(x) x.ToString("X2") & " "))
                Next
            End If
            Send(Text.Encoding.ASCII.GetBytes(reply & vbCr & vbCr & ">"))
            line = ""
        Loop
    End Function

    Private Function Word(value As Double) As Integer()
        Dim n As Integer = CInt(Math.Max(0, Math.Min(65535, value)))
        Return {n \ 256, n Mod 256}
    End Function

End Module
