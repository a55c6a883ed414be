Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows on a UI thread of their own and pumps their messages, answers the
''' message boxes they raise on any thread, gives each test a fresh meter state and opener log,
''' and reaches the form's private members by name.
''' </summary>
Public Module Support
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "../../../.."))
    ''' <summary>Text of every message box shown, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>Answer to a box whose text holds the key; any other box gets No.</summary>
    Public ReadOnly Answers As New Dictionary(Of String, DialogResult)
    Public ReadOnly Attached() As String = {"attached=yes", "firmware=1.05", "serial=AB12345", "reading=1.544", "button=-"}
    Public Temp As String
    Public MeterFile As String
    Public OpenLog As String
    Private Watcher As Thread
    Private UiControl As Control
    Private ReadOnly Servers As New List(Of Integer)

    ''' <summary>
    ''' This version's tutor marker in the temp folder unless firstStart, the meter attached unless
    ''' meterAttached is False, an empty opener log, no answers, and update servers never asked.
    ''' </summary>
    Public Sub Fresh(Optional ByVal firstStart As Boolean = False, Optional ByVal meterAttached As Boolean = True)
        Temp = Path.GetTempPath()
        Dim tutor As String = Path.Combine(Temp, "$prim/2.0.2.23/tutor")
        If firstStart Then
            If Directory.Exists(tutor) Then Directory.Delete(tutor)
        Else
            Directory.CreateDirectory(tutor)
        End If
        Dim folder As String = Path.Combine(Temp, "prim-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        MeterFile = Path.Combine(folder, "meter.txt")
        OpenLog = Path.Combine(folder, "open.log")
        If meterAttached Then Meter(Attached)
        Environment.SetEnvironmentVariable("PRIM_METER_STATE", MeterFile)
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", OpenLog)
        Dim desktop As String = Path.Combine(Root, "stubs/desktop")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(desktop) Then
            Environment.SetEnvironmentVariable("PATH", desktop & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        PRIM.My.Settings("ServerWebsite1") = ""
        PRIM.My.Settings("ServerWebsite2") = ""
        SyncLock Shown
            Shown.Clear()
            Answers.Clear()
        End SyncLock
        If Watcher Is Nothing Then
            Watcher = New Thread(AddressOf AnswerDialogs) With {.IsBackground = True}
            Watcher.Start()
        End If
    End Sub

    Public Sub Meter(ByVal ParamArray lines() As String)
        File.WriteAllLines(MeterFile, lines)
    End Sub

    Public Function Opened() As String()
        Return If(File.Exists(OpenLog), File.ReadAllLines(OpenLog), New String() {})
    End Function

    Public Function ShownText() As String
        SyncLock Shown
            Return String.Join(vbLf, Shown)
        End SyncLock
    End Function

    Private Sub AnswerDialogs()
        Dim handled As New HashSet(Of Form)
        Dim textField As FieldInfo = Nothing
        Do
            Thread.Sleep(50)
            Dim forms() As Form
            Try
                forms = Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
                Continue Do
            End Try
            For Each box As Form In forms
                If box.GetType().Name <> "MessageBoxForm" OrElse handled.Contains(box) OrElse Not box.IsHandleCreated Then Continue For
                handled.Add(box)
                If textField Is Nothing Then textField = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim text As String = CStr(textField.GetValue(box))
                Dim answer As DialogResult = DialogResult.No
                SyncLock Shown
                    Shown.Add(text)
                    For Each pair In Answers
                        If text.Contains(pair.Key) Then answer = pair.Value
                    Next
                End SyncLock
                box.BeginInvoke(New MethodInvoker(Sub() box.DialogResult = answer))
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Runs body on the one UI thread that all tests share, closes every window it left open, and
    ''' rethrows what it threw. One thread, because Mono's Windows Forms hands the events of
    ''' asynchronous work (WebClient's among them) to the first thread that made a window.
    ''' </summary>
    Public Sub RunUi(ByVal body As Action)
        If UiControl Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
                                     UiControl = New Control()
                                     UiControl.CreateControl()
                                     ready.Set()
                                     Application.Run()
                                 End Sub) With {.IsBackground = True}
            ui.SetApartmentState(ApartmentState.STA)
            ui.Start()
            ready.WaitOne()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As IAsyncResult = UiControl.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        open.Dispose()
                    Next
                End Try
            End Sub))
        If Not done.AsyncWaitHandle.WaitOne(120000) Then Throw New TimeoutException("the UI thread did not finish")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The main window, made and shown as the program's start makes it.</summary>
    Public Function MainWindow() As PRIM.PRIME_Main
        Dim form As PRIM.PRIME_Main = PRIM.My.MyProject.Forms.PRIME_Main
        form.Show()
        Pump(300)
        Return form
    End Function

    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Pumps messages until the condition holds or the time is up; returns the condition.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return condition()
    End Function

    Public Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Raises a control's event through its protected On... method, as the control itself does.</summary>
    Public Sub Raise(ByVal control As Control, ByVal name As String, ByVal args As EventArgs)
        Invoke(control, name, args)
    End Sub

    Public Function GetField(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>Serves folder over HTTP on 127.0.0.1 with python3 -m http.server; returns its address.</summary>
    Public Function Serve(ByVal folder As String) As String
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Servers.Add(Shell("python3 -m http.server " & port & " --bind 127.0.0.1 --directory """ & folder & """", AppWinStyle.Hide))
        Dim address As String = "http://127.0.0.1:" & port & "/"
        Dim until As Date = Date.Now.AddSeconds(10)
        Do
            Try
                Using client As New Net.WebClient
                    client.DownloadString(address)
                End Using
                Return address
            Catch ex As Net.WebException When Date.Now < until
                Thread.Sleep(100)
            End Try
        Loop
    End Function

    Public Sub StopServers()
        For Each id As Integer In Servers
            Shell("kill " & id, AppWinStyle.Hide, True)
        Next
        Servers.Clear()
    End Sub

    Public Function Stones(ByVal form As PRIM.PRIME_Main) As String()
        Return form.cboPName.Items.Cast(Of Object)().Select(Function(item) form.cboPName.GetItemText(item)).ToArray()
    End Function
End Module
