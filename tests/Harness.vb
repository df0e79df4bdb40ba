Imports System.Reflection
Imports System.Collections.ObjectModel

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One program for the whole run, started as a user starts it: the stand-ins joined by socat to
''' COM7 (controller) and COM8 (OBD) of a temporary folder, the DataReceived pump of the launcher,
''' and the DynoMonitor default instance built from TestCal.CSV there on its own UI thread.
''' </summary>
Public Module Harness

    Public Folder As String
    ''' <summary>The start rpm, the stop load and the log file that the new main form showed.</summary>
    Public AtStart As String()
    Private form As Global.DynoMonitor.DynoMonitor
    Private ReadOnly Gate As New Object
    Private ReadOnly Links As New List(Of Process)
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function Dyno() As Global.DynoMonitor.DynoMonitor
        SyncLock Gate
            If form Is Nothing Then Start()
        End SyncLock
        Return form
    End Function

    '''<summary>The main form once the controller's frames come in.</summary>
    Public Function Live() As Global.DynoMonitor.DynoMonitor
        Dim d = Dyno()
        ' A dialog that an earlier failed test left open is dismissed.
        UI(Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.Close()))
        Assert.True(WaitFor(Function() d.ComBut.BackColor = Color.LightGreen AndAlso d.TextBox1.Text.StartsWith("Z"), 20), "no frames")
        Return d
    End Function

    Public ReadOnly Property CalFile As String
        Get
            Return Path.Combine(Folder, "TestCal.CSV")
        End Get
    End Property

    Private ReadOnly Here As String = Path.GetDirectoryName(GetType(Harness).Assembly.Location)

    Private Sub Start()
        ' A calibration folder: "cal" in its name, which the log's name must not take.
        Folder = Path.Combine(Path.GetTempPath(), "dynocal" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Path.Combine(Folder, "C:/Dynolab"))
        Control()
        Dim cal As String = File.ReadAllText(Path.Combine(Here, "DynoShopCal.CSV"))
        cal = cal.Replace("ComPort, 5", "ComPort, 7").Replace("OBDPort, 6", "OBDPort, 8").Replace("TagLine,For More", "TagLine,Test bench For More")
        File.WriteAllText(CalFile, cal)
        File.WriteAllText(Path.Combine(Folder, "TestLOG.CSV"), "previous log")
        Environment.CurrentDirectory = Folder
        Dim stub As String = Path.Combine(Here, "Controller.exe")
        Link("COM7", stub & " " & Path.Combine(Folder, "control.txt"))
        Link("COM8", stub & " obd " & Path.Combine(Folder, "control.txt"))
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Links.ForEach(Sub(p) p.Kill())
        Launcher.Launcher.StartPump()
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 ' When the run ends Mono aborts this thread; without a handler, an abort inside a
                                 ' window message would make Windows Forms exit the program through its closing prompt.
                                 AddHandler Application.ThreadException, Sub(sender, e) Console.WriteLine(e.Exception)
                                 Try
                                     Dim app = Global.DynoMonitor.My.MyProject.Application
                                     GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Flags).
                                         SetValue(app, New ReadOnlyCollection(Of String)({CalFile}))
                                     form = Global.DynoMonitor.My.MyProject.Forms.DynoMonitor
                                     AtStart = {form.Tbrpm1.Text, form.TBLoad2.Text, form.TextBox2.Text}
                                     form.Show()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                                 ready.Set()
                                 If failure Is Nothing Then Application.Run()
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Sub Link(port As String, program As String)
        Dim p = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & port & " EXEC:""mono " & program & """") With {
                              .WorkingDirectory = Folder, .UseShellExecute = False})
        Links.Add(p)
        Dim waited = Stopwatch.StartNew()
        While Not File.Exists(Path.Combine(Folder, port)) AndAlso waited.ElapsedMilliseconds < 10000
            Thread.Sleep(50)
        End While
    End Sub

    Private ReadOnly Inputs As New Dictionary(Of String, String) From {{"throttle", "0"}, {"a1", "2.0"}, {"a4", "5"}}

    ''' <summary>Sets inputs of the stand-ins' control file ("throttle=60", "a4=2.4") and writes it.</summary>
    Public Sub Control(ParamArray settings As String())
        For Each setting In settings
            Inputs(setting.Split("="c)(0)) = setting.Split("="c)(1)
        Next
        ' Replaced by a rename, so the stand-ins never read a half-written file.
        File.WriteAllLines(Path.Combine(Folder, "control.new"), Inputs.Select(Function(kv) kv.Key & "=" & kv.Value))
        File.Delete(Path.Combine(Folder, "control.txt"))
        File.Move(Path.Combine(Folder, "control.new"), Path.Combine(Folder, "control.txt"))
    End Sub

    ''' <summary>The commands the controller stand-in received, one a line.</summary>
    Public Function Commands(Optional log As String = "controller.log") As String()
        Dim f = Path.Combine(Folder, log)
        Return If(File.Exists(f), File.ReadAllLines(f), New String() {})
    End Function

    ''' <summary>Waits until the controller stand-in has received a command that matches.</summary>
    Public Function Received(match As Func(Of String, Boolean), Optional after As Integer = 0, Optional seconds As Double = 10) As Boolean
        Dim waited = Stopwatch.StartNew()
        Do
            If Commands().Skip(after).Any(match) Then Return True
            Thread.Sleep(50)
        Loop While waited.Elapsed.TotalSeconds < seconds
        Return False
    End Function

    ''' <summary>
    ''' The lines of a file that the program holds open: Mono refuses a second handle in the same
    ''' process, so another process reads it.
    ''' </summary>
    Public Function ReadShared(file As String) As String()
        Using cat = Process.Start(New ProcessStartInfo("cat", """" & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return cat.StandardOutput.ReadToEnd().Split({vbCrLf, vbLf}, StringSplitOptions.None)
        End Using
    End Function

    ''' <summary>Raises an event of the form or a control as Windows would, through its On method.</summary>
    Public Sub Raise(target As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Flags).Invoke(target, {e})
    End Sub

    ''' <summary>Manual load mode, chosen afresh so that its handler runs even if it was chosen.</summary>
    Public Sub Manual(d As Global.DynoMonitor.DynoMonitor)
        UI(Sub()
               d.CBMan.Checked = False
               d.CBMan.Checked = True
           End Sub)
    End Sub

    Public Function Speed() As Double
        Return Global.DynoMonitor.DefineGlobals.Speed1
    End Function

    Public Function Analog(ch As Integer) As Double
        Return Global.DynoMonitor.DefineGlobals.analog(ch)
    End Function

    ''' <summary>Runs an action on the UI thread without waiting, for one that opens a modal dialog.</summary>
    Public Sub Later(a As Action)
        Dyno().BeginInvoke(a)
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog (message box, input box, file dialog): types text into its entry
    ''' when given, then presses the button so named, or its accept button. Returns what it said.
    ''' </summary>
    Public Function Answer(Optional text As String = Nothing, Optional button As String = Nothing) As String
        Dim dialog As Form = Nothing
        Assert.True(WaitFor(Function()
                                dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                Return dialog IsNot Nothing
                            End Function, 30), "no dialog opened")
        Answer = UI(Function()
                      Dim all = Descendants(dialog).ToList()
                      Dim said = String.Join(" ", all.OfType(Of Label).Select(Function(l) l.Text))
                      If text IsNot Nothing Then
                          Dim entry As Control = all.FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)))
                          entry.Text = text
                      End If
                      Dim press = If(button Is Nothing, CType(dialog.AcceptButton, Button), all.OfType(Of Button).First(Function(b) b.Text = button))
                      press.PerformClick()
                      Return said
                  End Function)
        WaitFor(Function() Not dialog.Visible)
    End Function

    Private Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each grandchild In Descendants(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>
    ''' Runs a function on the UI thread and returns its result. A dialog that nobody answers would
    ''' hold the call for ever, so after a minute it fails with what the dialog says, and closes it.
    ''' </summary>
    Public Function UI(Of T)(f As Func(Of T)) As T
        If Not Dyno().InvokeRequired Then Return f()
        Dim pending = Dyno().BeginInvoke(f)
        If Not pending.AsyncWaitHandle.WaitOne(60000) Then
            Dim said = ""
            For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                said &= dialog.Text & ": " & String.Join(" ", Descendants(dialog).Select(Function(c) c.Text)) & " "
                dialog.BeginInvoke(New Action(AddressOf dialog.Close))
            Next
            Throw New TimeoutException("The UI thread is held by: " & said)
        End If
        Return DirectCast(Dyno().EndInvoke(pending), T)
    End Function

    Public Sub UI(a As Action)
        UI(Function()
               a()
               Return True
           End Function)
    End Sub

    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim waited = Stopwatch.StartNew()
        Do
            If UI(condition) Then Return True
            Thread.Sleep(50)
        Loop While waited.Elapsed.TotalSeconds < seconds
        Return False
    End Function

    ''' <summary>A private field or WithEvents member of the main form.</summary>
    Public Function Member(name As String) As Object
        Dim f = GetType(Global.DynoMonitor.DynoMonitor).GetField(name, Flags)
        If f IsNot Nothing Then Return f.GetValue(Dyno())
        Return GetType(Global.DynoMonitor.DynoMonitor).GetProperty(name, Flags).GetValue(Dyno())
    End Function

    Public Sub SetMember(name As String, value As Object)
        GetType(Global.DynoMonitor.DynoMonitor).GetField(name, Flags).SetValue(Dyno(), value)
    End Sub

    ''' <summary>Runs a private method of the main form on its UI thread.</summary>
    Public Function CallOn(name As String, ParamArray args As Object()) As Object
        Dim m = GetType(Global.DynoMonitor.DynoMonitor).GetMethod(name, Flags)
        Return UI(Function() m.Invoke(Dyno(), args))
    End Function

End Module
