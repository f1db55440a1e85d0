' Shared test helpers: the device stand-in (stubs/DeviceStandIn) run under mono on a free loopback port,
' the program's main form connected to it, and one UI thread for all form work (My.Forms is per thread).
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public NotInheritable Class StandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly mProcess As Process
    Private mDisposed As Boolean

    Public Sub New(Optional model As String = "DALSAVEL-S32", Optional version As String = "1.10.00", Optional port As Integer = 0)
        Me.Port = If(port = 0, FreePort(), port)
        Dim dir = New FileInfo(GetType(StandIn).Assembly.Location).Directory
        Do Until Directory.Exists(Path.Combine(dir.FullName, "stubs"))
            dir = dir.Parent
        Loop
        Dim exe = Path.Combine(dir.FullName, "stubs", "DeviceStandIn", "bin", "Debug", "net48", "DeviceStandIn.exe")
        Dim ready As New ManualResetEventSlim()
        mProcess = New Process With {.StartInfo = New ProcessStartInfo("mono", $"""{exe}"" --port {Me.Port} --model {model} --version {version}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}}
        AddHandler mProcess.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing AndAlso e.Data.Contains("listening on") Then ready.Set()
        AddHandler mProcess.ErrorDataReceived, Sub(s, e)
                                               End Sub
        mProcess.Start()
        mProcess.BeginOutputReadLine()
        mProcess.BeginErrorReadLine()
        If Not ready.Wait(20000) Then Dispose() : Throw New InvalidOperationException("stand-in did not start")
    End Sub

    ''' <summary>A free loopback port in 6000-6999, the range the program and the stand-in accept.</summary>
    Public Shared Function FreePort() As Integer
        Dim port = New Random().Next(6000, 7000)
        Do
            Try
                Dim l As New TcpListener(IPAddress.Loopback, port)
                l.Start()
                l.Stop()
                Return port
            Catch ex As SocketException
                port = 6000 + (port - 5999) Mod 1000
            End Try
        Loop
    End Function

    ''' <summary>Sends one command on a connection of its own and returns the reply line.</summary>
    Public Function Ask(command As String) As String
        Using c As New TcpClient("127.0.0.1", Port)
            Dim b = Text.Encoding.ASCII.GetBytes(command & vbCrLf)
            c.GetStream().Write(b, 0, b.Length)
            Return New StreamReader(c.GetStream()).ReadLine()
        End Using
    End Function

    ''' <summary>The reply's values after "command,".</summary>
    Public Function Values(command As String) As String()
        Return Ask(command).Substring(command.Length + 1).Split(","c)
    End Function

    ''' <summary>Starts the main form as the connect dialog leaves it: TCP, 127.0.0.1, this port. The poll timer is stopped.</summary>
    Public Function OpenMainPanel() As frmMainPanel
        Return OpenMainPanelAt(Port)
    End Function

    Public Shared Function OpenMainPanelAt(port As Integer) As frmMainPanel
        With Global.LorbeLio.My.MySettings.Default
            .ConnectFlag = False : .IP1 = 127 : .IP2 = 0 : .IP3 = 0 : .IP4 = 1 : .PortNo = port
        End With
        Dim f = Global.LorbeLio.My.MyProject.Forms.frmMainPanel
        f.Show()
        Application.DoEvents()
        f.Timer1.Enabled = False
        f.LoadFlag = 2
        Return f
    End Function

    ''' <summary>Runs a Private handler or function of a form, e.g. Invoke(f, "btnSend1_Click", Nothing, EventArgs.Empty).</summary>
    Public Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Public Shared Function Click(target As Object, name As String) As Object
        Return Invoke(target, name & "_Click", Nothing, EventArgs.Empty)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If mDisposed Then Return
        mDisposed = True
        If Not mProcess.HasExited Then mProcess.Kill()
        mProcess.WaitForExit()
        mProcess.Dispose()
    End Sub

End Class

Public Module Ui
    Private ReadOnly mQueue As New BlockingCollection(Of Action)
    Private mThread As Thread

    ''' <summary>Runs the test body on the one UI thread and rethrows its failure.</summary>
    Public Sub Run(body As Action)
        SyncLock mQueue
            If mThread Is Nothing Then
                mThread = New Thread(Sub()
                                         For Each a In mQueue.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub) With {.IsBackground = True}
                mThread.SetApartmentState(ApartmentState.STA)
                mThread.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            mQueue.Add(Sub()
                           Try
                               body()
                           Catch ex As Exception
                               failure = ExceptionDispatchInfo.Capture(If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex))
                           Finally
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   f.Close()
                               Next
                               done.Set()
                           End Try
                       End Sub)
            done.Wait()
        End Using
        failure?.Throw()
    End Sub

    ''' <summary>Runs act on the first visible open form that matches, once, from a timer that also ticks inside modal loops.</summary>
    Public Sub OnForm(match As Func(Of Form, Boolean), act As Action(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso match(x))
                               If f Is Nothing Then Exit Sub
                               t.Dispose()
                               act(f)
                           End Sub
        t.Start()
    End Sub

    Public Sub OnForm(Of T As Form)(act As Action(Of T))
        OnForm(Function(f) TypeOf f Is T, Sub(f) act(DirectCast(f, T)))
    End Sub

    Public Function IsBox(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>Answers the next message boxes with the given results, in order; returns the boxes answered.</summary>
    Public Function Answer(ParamArray results() As DialogResult) As List(Of Form)
        Dim seen As New List(Of Form)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso IsBox(x) AndAlso Not seen.Contains(x)).ToList()
                                   f.DialogResult = results(seen.Count)
                                   seen.Add(f)
                                   If seen.Count = results.Length Then t.Dispose() : Exit Sub
                               Next
                           End Sub
        t.Start()
        Return seen
    End Function

    ''' <summary>Answers every message box with OK while the action runs; returns their texts (Mono's MessageBoxForm).</summary>
    Public Function Confirmed(act As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using t As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso IsBox(x)).ToList()
                                       texts.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       f.DialogResult = DialogResult.OK
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        Return texts
    End Function

    ''' <summary>Selects a row of a list form's grid and presses one of its buttons, answering its questions with OK.</summary>
    Public Sub Press(grid As DataGridView, row As Integer, button As Button)
        grid.CurrentCell = grid.Item(0, row)
        Confirmed(AddressOf button.PerformClick)
    End Sub

    ''' <summary>The main window in demo mode (serial, port 0) after its first paint; the connect dialog it opens is cancelled.</summary>
    Public Function OpenDemo() As frmMainPanel
        With Global.LorbeLio.My.MySettings.Default
            .ConnectFlag = True : .ComPortNo = 0 : .InitFlag = False : .PasswardFlag = False
        End With
        Dim connectSeen = False
        OnForm(Of frmConnect)(Sub(c)
                                  connectSeen = True
                                  c.Cancel_Button.PerformClick()
                              End Sub)
        Dim f = Global.LorbeLio.My.MyProject.Forms.frmMainPanel
        f.Show()
        Dim sw = Stopwatch.StartNew()
        Do Until f.LoadFlag = 2 OrElse sw.ElapsedMilliseconds > 5000
            Application.DoEvents()
        Loop
        Assert.True(connectSeen)
        Assert.True(stDemoFlag)
        Return f
    End Function

    ''' <summary>Cell of output o (1-based) in the main grid: video (0) or audio (1).</summary>
    Public Function Cell(f As frmMainPanel, o As Integer, Optional audio As Integer = 0) As Object
        Dim rows = f.grdChannel.RowCount
        Return f.grdChannel.Item(1 + audio + ((o - 1) \ rows) * 3, (o - 1) Mod rows).Value
    End Function
End Module
