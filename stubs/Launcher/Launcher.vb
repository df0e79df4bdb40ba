' STAND-IN for one event of the Windows serial port: Mono never raises SerialPort.DataReceived on
' Linux. This launcher starts a background pump that, every few milliseconds, raises that event
' (through Mono's internal OnDataReceived) on each open SerialPort held by an open form while bytes
' wait, then runs DynoMonitor.exe in this process with the user's arguments.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Public Module Launcher

    Public Function Main(args As String()) As Integer
        StartPump()
        Return AppDomain.CurrentDomain.ExecuteAssembly(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DynoMonitor.exe"), args)
    End Function

    Public Sub StartPump()
        Dim pumping As New Thread(AddressOf Pump) With {.IsBackground = True, .Name = "DataReceived pump"}
        pumping.Start()
    End Sub

    Private Sub Pump()
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing,
                                                             {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance,
                                                       Nothing, New Object() {SerialData.Chars}, Nothing)
        Do
            Thread.Sleep(5)
            Try
                For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    For Each field In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                        Dim port = TryCast(field.GetValue(form), SerialPort)
                        If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then raise.Invoke(port, {chars})
                    Next
                Next
            Catch ex As Exception
                ' A port that closed or a form that went away between the look and the call: the
                ' next round looks again.
            End Try
        Loop
    End Sub

End Module
