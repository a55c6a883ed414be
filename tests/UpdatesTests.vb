Imports PRIM.Subs

''' <summary>
''' Tests the software and firmware update flow against a local HTTP server that serves a temp
''' folder; xUnit builds one instance per test, so each test gets its own folder, and Dispose stops
''' every server that Serve started.
''' </summary>
Public Class UpdatesTests
    Implements IDisposable

    ''' <summary>
    ''' A new folder name per instance keeps files published by one test out of another.
    ''' </summary>
    Private ReadOnly Server As String = Path.Combine(Path.GetTempPath(), "prim-server-" & Guid.NewGuid().ToString("N"))

    Public Sub Dispose() Implements IDisposable.Dispose
        StopServers()
    End Sub

    Private Sub Publish(ByVal file As String, ByVal text As String)
        ' Makes nested folders such as auto_upgrade/prim-v2_sw first; WriteAllText overwrites,
        ' which lets a test republish the version list in place.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Server, file)))
        IO.File.WriteAllText(Path.Combine(Server, file), text)
    End Sub

    ''' <summary>
    ''' Runs body on its own thread while this thread keeps pumping messages through WaitFor, so
    ''' work that posts back to the UI thread or raises message boxes can still progress; the test
    ''' fails if the worker is alive after 20 seconds.
    ''' </summary>
    Private Shared Sub RunInBackground(ByVal body As Threading.ThreadStart)
        Dim worker As New Threading.Thread(body)
        worker.Start()
        Assert.True(WaitFor(Function() Not worker.IsAlive, 20000))
    End Sub

    <Fact>
    Public Sub OnlyANewerSoftwareReleaseIsOfferedAndDownloaded()
        Fresh()
        ' The version list names the installer and a notes file, one per line.
        Publish("auto_upgrade/prim-v2_sw/sw_version_server.TEXT", "Ralrolin Refractive Index Meter v2.1.0.msi" & vbLf & "notes.txt" & vbLf)
        Publish("auto_upgrade/prim-v2_sw/Ralrolin Refractive Index Meter v2.1.0.msi", "installer")
        Publish("auto_upgrade/prim-v2_sw/notes.txt", "notes")
        ' Fresh blanked both server settings; only the first now points at the local server.
        PRIM.My.Settings("ServerWebsite1") = Serve(Server)
        ' Yes to downloading and No to installing, so the test stops at the install prompt; any
        ' other box gets No by default.
        Answers("Download software?") = DialogResult.Yes
        Answers("Install new version?") = DialogResult.No
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' The failure message lists every box shown, so a stall shows which prompt was
                  ' reached.
                  Assert.True(WaitFor(Function() ShownText().Contains("Install new version?"), 20000), ShownText())
                  Assert.Contains("Ralrolin Refractive Index Meter v2.1.0 available !!, Download software?", Shown)
                  ' For release v2.1.0 the test expects both files under $prim/2.1 in the temp
                  ' folder.
                  Assert.Equal("installer", IO.File.ReadAllText(Path.Combine(Temp, "$prim/2.1/Ralrolin Refractive Index Meter v2.1.0.msi")))
                  Assert.Equal("notes", IO.File.ReadAllText(Path.Combine(Temp, "$prim/2.1/notes.txt")))

                  ' v2.0.2 is the release already running, as the startup window's title shows,
                  ' and v1.9.0 is older; neither may raise a box, so Shown's count must not
                  ' change.
                  For Each release In {"v2.0.2", "v1.9.0"}
                      Publish("auto_upgrade/prim-v2_sw/sw_version_server.TEXT", "Ralrolin Refractive Index Meter " & release & ".msi")
                      Dim before As Integer = Shown.Count
                      RunInBackground(Sub() Invoke(form, "CheckSoftwareDownloadMultiple"))
                      Assert.Equal(before, Shown.Count)
                  Next
              End Sub)
    End Sub

    <Fact>
    Public Sub TheDownloadDialogsFetchEveryFileOrStopOnCancel()
        Fresh()
        Publish("one.txt", "1")
        Publish("two.txt", "2")
        Dim address As String = Serve(Server)
        ' This listener is started but never accepts or answers, so a download from it hangs until
        ' it is cancelled.
        Dim stalled As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        stalled.Start()
        Dim local As String = Path.Combine(Temp, "prim-download-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(local)
        ' Fills the shared globals the dialog reads: a reset cancel flag, the file count, and
        ' paired remote and local paths.
        Dim Prepare = Sub(files() As String)
                          globalVariable.frmDownload2CancelFlag = False
                          globalVariable.frmDownload2FileTotal = files.Length
                          For i As Integer = 0 To files.Length - 1
                              globalVariable.frmDownload2RemoteFile(i) = address & files(i)
                              globalVariable.frmDownload2LocalFile(i) = Path.Combine(local, files(i))
                          Next
                      End Sub
        ' The dialog's cancel confirmation is answered OK.
        Answers("Do you want to cancel?") = DialogResult.OK
        Dim ShowAndCancel = Sub(dialog As Form, cancel As Button)
                                ' A Windows Forms timer ticks on the UI thread even inside
                                ' ShowDialog's modal loop, so 500 ms after opening it clicks
                                ' Cancel once; Stop keeps it from clicking again.
                                Using press As New Timer With {.Interval = 500}
                                    AddHandler press.Tick, Sub()
                                                               press.Stop()
                                                               Raise(cancel, "OnClick", EventArgs.Empty)
                                                           End Sub
                                    press.Start()
                                    dialog.ShowDialog()
                                End Using
                                dialog.Dispose()
                            End Sub
        RunUi(Sub()
                  ' Both files exist on the server, so the dialog closes on its own with the flag
                  ' still False, and the contents "1" and "2" join to "12".
                  Prepare({"one.txt", "two.txt"})
                  Using dialog As New PRIM.frmDownload2
                      dialog.ShowDialog()
                  End Using
                  Assert.False(globalVariable.frmDownload2CancelFlag)
                  Assert.Equal("12", IO.File.ReadAllText(Path.Combine(local, "one.txt")) & IO.File.ReadAllText(Path.Combine(local, "two.txt")))

                  ' The server has no missing.txt, and the dialog is expected to end with the
                  ' cancel flag set.
                  Prepare({"one.txt", "missing.txt"})
                  Using dialog As New PRIM.frmDownload2
                      dialog.ShowDialog()
                  End Using
                  Assert.True(globalVariable.frmDownload2CancelFlag)

                  ' The first file now points at the stalled listener, and two.txt is deleted
                  ' first, so its absence afterwards shows the cancel stopped the dialog before
                  ' the second download.
                  Prepare({"one.txt", "two.txt"})
                  globalVariable.frmDownload2RemoteFile(0) = "http://127.0.0.1:" & CType(stalled.LocalEndpoint, Net.IPEndPoint).Port & "/never.bin"
                  IO.File.Delete(Path.Combine(local, "two.txt"))
                  Dim dialog2 As New PRIM.frmDownload2
                  ShowAndCancel(dialog2, dialog2.btnCancel)
                  Assert.True(globalVariable.frmDownload2CancelFlag)
                  ' Pumping lets any late completion run before the file check.
                  Pump(500)
                  Assert.False(IO.File.Exists(Path.Combine(local, "two.txt")))

                  ' The firmware dialog, cancelled while its first file is still arriving.
                  Dim trickle As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                  trickle.Start()
                  ' Reads the request headers up to the blank line, then promises 1,000,000 bytes
                  ' and sends 100 bytes every 10 ms; 10,000 writes at that pace take about 100
                  ' seconds, far beyond the 500 ms cancel.
                  Dim slow As New Threading.Thread(Sub()
                                                       Using client = trickle.AcceptTcpClient(), stream = client.GetStream()
                                                           Dim reader As New StreamReader(stream)
                                                           While reader.ReadLine() <> ""
                                                           End While
                                                           Dim head() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: 1000000" & vbCrLf & vbCrLf)
                                                           Try
                                                               stream.Write(head, 0, head.Length)
                                                               For i As Integer = 1 To 10000
                                                                   stream.Write(New Byte(99) {}, 0, 100)
                                                                   Threading.Thread.Sleep(10)
                                                               Next
                                                           Catch ex As IOException
                                                           End Try
                                                       End Using
                                                   End Sub) With {.IsBackground = True}
                  slow.Start()
                  ' This dialog reads a single remote and local pair and its own cancel flag,
                  ' separate from the multi-file dialog's globals.
                  globalVariable.frmDownloadRemoteFile1 = "http://127.0.0.1:" & CType(trickle.LocalEndpoint, Net.IPEndPoint).Port & "/PRIM.hex"
                  globalVariable.frmDownloadLocalFile1 = Path.Combine(local, "PRIM.hex")
                  globalVariable.frmDownloadCancelFlag = False
                  Dim dialog1 As New PRIM.frmDownload
                  ShowAndCancel(dialog1, dialog1.btnCancel)
                  Assert.True(globalVariable.frmDownloadCancelFlag)
                  ' After a second of pumping, no partly downloaded PRIM.hex may remain.
                  Pump(1000)
                  Assert.False(IO.File.Exists(globalVariable.frmDownloadLocalFile1))
                  trickle.Stop()
              End Sub)
        stalled.Stop()
    End Sub

    <Fact>
    Public Sub TheStatusBarShowsTheSoftwareCheckThenTheFirmwareCheckThenTheSerial()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' Waits for the serial, then stops the timer so only the manual ticks below move
                  ' the status bar.
                  Assert.True(WaitFor(Function() form.ToolStripStatusLabel2.Text = "#AB12345"))
                  form.tmrUpdateStatus.Stop()
                  Dim Tick = Sub() Invoke(form, "tmrUpdateStatus_Tick", form, EventArgs.Empty)
                  ' Mode 1 for the software check; two ticks show its label and blank the serial
                  ' label.
                  SetField(form, "tmrSwCheckMode", 1)
                  SetField(form, "tmrUpdateStatusModeNext", 1)
                  Tick()
                  Tick()
                  Assert.Equal("Checking software", form.ToolStripStatusLabel1.Text)
                  Assert.Equal("", form.ToolStripStatusLabel2.Text)
                  ' With these two fields at 20 and 50, one tick sets the bar to 30.
                  SetField(form, "ToolStripProgBarInitial", 20)
                  SetField(form, "ToolStripProgBarPercent", 50)
                  Tick()
                  Assert.Equal(30, form.ToolStripProgressBar1.Value)

                  ' Starting the firmware check while the software check is still in mode 1 leaves
                  ' the software label in place.
                  SetField(form, "tmrFwCheckMode", 1)
                  SetField(form, "tmrUpdateStatusModeNext", 2)
                  Tick()
                  Assert.Equal("Checking software", form.ToolStripStatusLabel1.Text)
                  ' Mode 3 ends the software check; two ticks blank the label and two more bring
                  ' up the firmware label.
                  SetField(form, "tmrSwCheckMode", 3)
                  Tick()
                  Tick()
                  Assert.Equal("", form.ToolStripStatusLabel1.Text)
                  Tick()
                  Tick()
                  Assert.Equal("Checking firmware", form.ToolStripStatusLabel1.Text)
                  ' Mode 3 ends the firmware check; two ticks clear the label, hide the bar and
                  ' put the serial back.
                  SetField(form, "tmrFwCheckMode", 3)
                  Tick()
                  Tick()
                  Assert.Equal("", form.ToolStripStatusLabel1.Text)
                  Assert.False(form.ToolStripProgressBar1.Visible)
                  Assert.Equal("#AB12345", form.ToolStripStatusLabel2.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub ANewerFirmwareIsDownloadedAndOnYesTheUpdaterProgramsTheMeter()
        Fresh()
        ' Copies the stub server's firmware files from the repository into this test's server
        ' folder.
        For Each name In {"fw_version_server.TEXT", "fw_version.TEXT", "PRIM.hex"}
            Publish("auto_upgrade/prim-v2_fw/" & name, IO.File.ReadAllText(Path.Combine(Root, "stubs/server/auto_upgrade/prim-v2_fw", name)))
        Next
        PRIM.My.Settings("ServerWebsite1") = Serve(Server)
        Answers("Upgrade firmware now?") = DialogResult.Yes
        RunUi(Sub()
                  Dim form = MainWindow()
                  ' Success shows in the meter state file itself, which must come to hold
                  ' firmware=1.06 within 30 seconds.
                  Assert.True(WaitFor(Function() IO.File.ReadAllText(MeterFile).Contains("firmware=1.06"), 30000), ShownText())
                  Assert.Contains("PRIM firmware 1.06 available !!, Upgrade firmware now?", Shown)
                  Assert.True(CBool(GetField(form, "EnterBootCompleted")))
                  ' PRIM.hex sits in the temp folder while the window is open; after Close,
                  ' neither it nor fw_version.TEXT may remain.
                  Assert.True(IO.File.Exists(Path.Combine(Temp, "PRIM.hex")))
                  form.Close()
                  Assert.False(IO.File.Exists(Path.Combine(Temp, "PRIM.hex")) Or IO.File.Exists(Path.Combine(Temp, "fw_version.TEXT")))
              End Sub)
    End Sub
End Class
