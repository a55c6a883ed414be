''' <summary>
''' Drives the main window against a simulated meter whose state lives in the file that Support's
''' Meter writes, checking detection, polled readings, button-triggered searches, disconnect and the
''' failed-read cutoff. Each test calls Fresh, then runs its body on the shared UI thread through
''' RunUi, where Detected waits until the window shows the meter and, unless told otherwise, clicks
''' connect and waits for the first reading. Later changes are made by rewriting the meter file and
''' then pumping messages with WaitFor or Pump, so assertions only look at the window after it has
''' had time to poll.
''' </summary>
Public Class MeterTests
    ''' <summary>The main window with the meter found and, when connect is set, polled.</summary>
    Private Shared Function Detected(Optional ByVal connect As Boolean = True) As PRIM.PRIME_Main
        Dim form = MainWindow()
        ' The failure message joins the connection label, serial label, status label and every
        ' message box text with "|", so a timeout shows how far detection got; "#AB12345" matches
        ' serial=AB12345 in Support's Attached lines.
        Assert.True(WaitFor(Function() form.lblConnectusb.Text = "Connected" And form.ToolStripStatusLabel2.Text = "#AB12345"), form.lblConnectusb.Text & "|" & form.ToolStripStatusLabel2.Text & "|" & form.ToolStripStatusLabel1.Text & "|" & ShownText())
        If connect Then
            form.btnConnected.PerformClick()
            ' "1.544" is the reading in Attached, so seeing it proves polling has started.
            Assert.True(WaitFor(Function() form.lblDisplay.Text = "1.544"))
        End If
        Return form
    End Function

    <Fact>
    Public Sub AMeterPluggedInIsFoundWithItsFirmwareAndSerial()
        Fresh()
        RunUi(Sub()
                  ' Passing False leaves the meter unconnected, so these checks see detection
                  ' alone; the firmware and serial fields must match firmware=1.05 and
                  ' serial=AB12345.
                  Dim form = Detected(False)
                  Assert.True(form.panelFunction.Enabled)
                  Assert.True(form.ToolStripStatusLabel2.Visible)
                  Assert.True(form.btnConnected.Enabled)
                  Assert.Equal("1.05", GetField(form, "DeviceFirmwareVersion"))
                  Assert.Equal("AB12345", GetField(form, "DeviceSerialNo"))
                  Assert.DoesNotContain("Please connect", ShownText())
              End Sub)
    End Sub

    <Fact>
    Public Sub NoMeterLeavesThePanelDisabledAndAsksOnce()
        ' With meterAttached False, Fresh never writes the meter file.
        Fresh(meterAttached:=False)
        RunUi(Sub()
                  Dim form = MainWindow()
                  Assert.True(WaitFor(Function() ShownText().Contains("Please connect your PRIM II")))
                  ' Pumping half a second more after the first prompt gives a repeated prompt time
                  ' to appear, which the count of one then rules out.
                  Pump(500)
                  Assert.False(form.panelFunction.Enabled)
                  Assert.Equal("Disconnected", form.lblConnectusb.Text)
                  Assert.Equal(1, Shown.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheReadingAsItChangesInTheLocalFormat()
        Fresh()
        RunUi(Sub()
                  Dim form = Detected()
                  ' Meter replaces the whole file, so attached=yes must be written again or the
                  ' meter would read as gone.
                  Meter("attached=yes", "reading=1.762")
                  Assert.True(WaitFor(Function() form.lblDisplay.Text = "1.762"))
                  ' Changing only the separator field, with no new reading, is enough to turn
                  ' 1.762 into 1,762 on the display.
                  SetField(form, "decimalSeparator", ",")
                  Assert.True(WaitFor(Function() form.lblDisplay.Text = "1,762"))
              End Sub)
    End Sub

    <Fact>
    Public Sub ThePlusButtonSearchesOnceWhileHeld()
        Fresh()
        RunUi(Sub()
                  Dim form = Detected()
                  ' The file keeps saying button=+ from here on, which is how the button is held
                  ' down.
                  Meter("attached=yes", "reading=1.762", "button=+")
                  Assert.True(WaitFor(Function() Stones(form).SequenceEqual({"Ruby", "Sapphire"})))
                  form.btnClearAll2.PerformClick()
                  ' Pumping 600 ms with "+" still held shows that a held button does not search
                  ' again, so the cleared list stays empty.
                  Pump(600)
                  Assert.Empty(Stones(form))
                  ' Releasing to "-" for 300 ms and then pressing again, now at 2.418, starts a
                  ' new search whose only match is Diamond.
                  Meter("attached=yes", "reading=2.418", "button=-")
                  Pump(300)
                  Meter("attached=yes", "reading=2.418", "button=+")
                  Assert.True(WaitFor(Function() Stones(form).SequenceEqual({"Diamond"})))
              End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectStopsThePolling()
        Fresh()
        RunUi(Sub()
                  Dim form = Detected()
                  form.btnDisconnect.PerformClick()
                  Assert.Equal("1.000", form.lblDisplay.Text)
                  Assert.Equal("Connect", form.btnConnect.Text)
                  ' A reading written after disconnect must not reach the display, which still
                  ' shows the reset 1.000.
                  Meter("attached=yes", "reading=1.762")
                  Pump(500)
                  Assert.Equal("1.000", form.lblDisplay.Text)
                  Assert.True(form.btnConnected.Enabled)
              End Sub)
    End Sub

    <Fact>
    Public Sub ElevenFailedReadsInARowDropTheConnection()
        Fresh()
        RunUi(Sub()
                  Dim form = Detected()
                  ' With attached=no every poll fails and ReadWriteFalseCount rises.
                  Meter("attached=no")
                  Assert.True(WaitFor(Function() CInt(GetField(form, "ReadWriteFalseCount")) >= 5))
                  ' At five or more failures the connection is still up, so the drop is not
                  ' immediate.
                  Assert.Equal("Disconnect", form.btnConnect.Text)
                  Assert.True(WaitFor(Function() form.btnConnect.Text = "Connect"))
                  ' The count stops at 11, the failure that drops the connection.
                  Assert.Equal(11, GetField(form, "ReadWriteFalseCount"))
                  Assert.Equal("1.000", form.lblDisplay.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub TypingPRIMVERSIONThenEnterShowsTheFirmwareVersion()
        Fresh()
        RunUi(Sub()
                  Dim form = Detected(False)
                  ' For uppercase letters the character code equals the Keys value, so the word
                  ' maps straight to key codes, followed by Enter.
                  For Each key As Keys In "PRIMVERSION".Select(Function(c) CType(AscW(c), Keys)).Concat({Keys.Enter})
                      ' &H100 is the Windows key-down message; sending it to the button's WndProc
                      ' by reflection delivers each key as if typed while that button has focus.
                      Invoke(form.btnConnected, "WndProc", Message.Create(form.btnConnected.Handle, &H100, New IntPtr(key), IntPtr.Zero))
                  Next
                  ' The version shown comes from firmware=1.05 in the meter file.
                  Assert.True(WaitFor(Function() ShownText().Contains("PRIM firmware version = 1.05")))
              End Sub)
    End Sub
End Class
