''' <summary>
''' Tests the windows around the main one: the first-run startup window and its tutor marker, the
''' links and files handed to the opener, and the rotating product pictures. Each test makes the
''' main window with MainWindow inside RunUi, finds other forms through Application.OpenForms, and
''' reads or calls private members by name with Support's reflection helpers. What reaches the
''' opener is checked through the log that Opened reads, one line per open.
''' </summary>
Public Class WindowsTests
    Private Shared Function Startup() As PRIM.frmStartup
        ' Gives Nothing when no startup window is open; SingleOrDefault throws if there are two.
        Return Application.OpenForms.OfType(Of PRIM.frmStartup)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub TheStartupWindowHoldsDetectionAndComesBackUntilItsBoxIsTicked()
        ' firstStart removes the tutor marker, so the startup window appears.
        Fresh(firstStart:=True)
        Dim tutor As String = Path.Combine(Temp, "$prim/2.0.2.23/tutor")
        ' Unticked, the marker stays absent and the window comes back on the next start; ticked,
        ' the marker is made.
        For Each tick In {False, True}
            RunUi(Sub()
                      Dim form = MainWindow()
                      Assert.True(WaitFor(Function() Startup() IsNot Nothing))
                      Assert.Equal("Ralrolin Refractive Index Meter II v2.0.2-W-23", Startup().lblName.Text)
                      Pump(300)
                      ' While the startup window is open the USB timer is off, so detection waits
                      ' for it.
                      Assert.False(form.tmrUSB.Enabled)
                      Startup().ckbTick.Checked = tick
                      Startup().btnOK.PerformClick()
                      Assert.True(WaitFor(Function() form.lblConnectusb.Text = "Connected"))
                      Assert.Equal(tick, Directory.Exists(tutor))
                  End Sub)
        Next
        ' With the marker now present, a third start connects and shows no startup window.
        RunUi(Sub()
                  Dim form = MainWindow()
                  Assert.True(WaitFor(Function() form.lblConnectusb.Text = "Connected"))
                  Assert.Null(Startup())
              End Sub)
    End Sub

    <Fact>
    Public Sub TutorialVisitWebsiteAProductAndInstallReachTheOpener()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  form.btnTutorial.PerformClick()
                  Assert.True(WaitFor(Function() Opened().Length = 1))
                  Assert.Equal(Application.StartupPath & "/Tutorial.pdf", Opened()(0))
                  Assert.True(File.Exists(Opened()(0)))

                  form.btnContactUs.PerformClick()
                  Application.OpenForms.OfType(Of PRIM.frmContact)().Single().btnVisitWebsite.PerformClick()
                  Assert.True(WaitFor(Function() Opened().Length = 2))
                  Assert.Equal("http://www.gemmaker.example", Opened()(1))

                  ' Box 3 of the product pictures opens its product page through the opener.
                  Dim boxes() As PictureBox = GetField(form, "ProdPicBoxN")
                  Raise(boxes(3), "OnClick", EventArgs.Empty)
                  Assert.True(WaitFor(Function() Opened().Length = 3))
                  Assert.Equal("http://www.gemmaker.example/PGT.html", Opened()(2))

                  ' Given a path with backslashes, the opener receives it with forward slashes,
                  ' and the main window ends up disposed.
                  Invoke(form, "frmMainFormClose", Temp & "$prim\2.1\setup.msi")
                  Assert.True(WaitFor(Function() Opened().Length = 4))
                  Assert.Equal(Temp & "$prim/2.1/setup.msi", Opened()(3))
                  Assert.True(form.IsDisposed)
              End Sub)
    End Sub

    <Fact>
    Public Sub TheAdvertsFillEverySlotOnTheFirstTickThenSwapOne()
        Fresh()
        RunUi(Sub()
                  Dim form = MainWindow()
                  Dim boxes() As PictureBox = GetField(form, "ProdPicBoxN")
                  Dim slots As Array = GetField(form, "ProdPicBoxPosN")
                  Assert.True(WaitFor(Function() CInt(GetField(form, "ProdPicBoxDisplayCnt")) = 10))
                  ' Slots 1 to 10 each hold their box at the slot's position on Panel5, while box
                  ' 11 waits hidden.
                  For slot As Integer = 1 To 10
                      Assert.True(boxes(slot).Visible)
                      Assert.Same(form.Panel5, boxes(slot).Parent)
                      Assert.Equal(slots.GetValue(slot).Left, boxes(slot).Left)
                      Assert.Equal(slots.GetValue(slot).Top, boxes(slot).Top)
                  Next
                  Assert.False(boxes(11).Visible)
                  Assert.Equal(10000, form.tmrAd.Interval)

                  ' One tick brings box 11 into slot 1's place and hides box 1.
                  Invoke(form, "tmrAd_Tick", form.tmrAd, EventArgs.Empty)
                  Assert.True(boxes(11).Visible)
                  Assert.False(boxes(1).Visible)
                  Assert.Equal(slots.GetValue(1).Top, boxes(11).Top)
              End Sub)
    End Sub
End Class
