' Runs the main form's product-advert carousel, its startup sequence and two hidden keyboard
' commands. A timer drives DisplayProductAd, which moves pairs of picture boxes (ProdPicBox and
' ProdPicBoxN) through a fixed set of screen slots, while per-box handlers open links and swap
' hover images. Loading the form records layout offsets, fills controls and server paths, then
' starts tmrStartup, whose ticks either show a first-run startup form or go straight to
' USBInitialize. A folder named after the software version and date serves as the first-run
' marker, and closing the form deletes two firmware files.
Imports System.Threading
Imports System.IO
Imports System

Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows one more advert: picture J is moved into screen slot I, and the picture shown
    ''' ProdShowBoxTotal steps earlier is hidden. The same is done to each picture's ProdPicBoxN
    ''' twin. With Counting False the counters are not advanced, so repeated calls redraw the same
    ''' step.
    ''' </summary>
    Private Sub DisplayProductAd(ByVal Counting As Boolean)
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        ' Worked example with 5 slots and 15 pictures at counts of 7: I = 7 Mod 5 + 1 = 3 and J =
        ' 7 Mod 15 + 1 = 8, so picture 8 goes into slot 3.
        I = (ProdPicBoxChangeCnt Mod ProdShowBoxTotal) + 1
        J = (ProdPicBoxDisplayCnt Mod ProdPicBoxTotal) + 1

        ' Continuing the example, HidenCnt = 7 - 5 = 2 and K = 3. Picture 3 was placed at count 2,
        ' also in slot 3, so the picture hidden is the one that held that slot. Until the slots
        ' have filled, K keeps its default of 0 and element 0 is the one hidden.
        If ProdPicBoxDisplayCnt >= ProdShowBoxTotal Then
            ProdPicBoxHidenCnt = ProdPicBoxDisplayCnt - ProdShowBoxTotal
            K = (ProdPicBoxHidenCnt Mod ProdPicBoxTotal) + 1
        End If

        ProdPicBox(K).Hide()

        ProdPicBox(J).Top = ProdPicBoxPos(I).Top
        ProdPicBox(J).Left = ProdPicBoxPos(I).Left
        ProdPicBox(J).Show()

        ProdPicBoxN(K).Hide()

        ProdPicBoxN(J).Top = ProdPicBoxPosN(I).Top
        ProdPicBoxN(J).Left = ProdPicBoxPosN(I).Left
        ProdPicBoxN(J).Show()

        ' Only counted calls move the carousel forward; the fill loop in tmrAd_Tick relies on this
        ' to stop.
        If Counting = True Then
            ProdPicBoxChangeCnt += 1
            ProdPicBoxDisplayCnt += 1
            ' The three counters restart together so they never grow without bound. ChangeCnt and
            ' DisplayCnt only ever advance and reset as a pair, which keeps them equal. They restart
            ' at a multiple of both totals that is not below ProdShowBoxTotal, so the slot, the
            ' picture and the picture to hide go on as before.
            If ProdPicBoxDisplayCnt = 15000 Then
                ProdPicBoxChangeCnt = ProdShowBoxTotal * ProdPicBoxTotal
                ProdPicBoxDisplayCnt = ProdShowBoxTotal * ProdPicBoxTotal
                ProdPicBoxHidenCnt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each box opens the link with its own number.
    ''' </summary>
    Private Sub ProdPicBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(1))
    End Sub

    Private Sub ProdPicBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(2))
    End Sub

    Private Sub ProdPicBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(3))
    End Sub

    Private Sub ProdPicBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(4))
    End Sub

    Private Sub ProdPicBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(5))
    End Sub

    Private Sub ProdPicBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(6))
    End Sub

    Private Sub ProdPicBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(7))
    End Sub

    Private Sub ProdPicBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(8))
    End Sub

    Private Sub ProdPicBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(9))
    End Sub

    Private Sub ProdPicBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(10))
    End Sub

    Private Sub ProdPicBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(11))
    End Sub

    Private Sub ProdPicBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(12))
    End Sub

    Private Sub ProdPicBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(13))
    End Sub

    Private Sub ProdPicBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(14))
    End Sub

    Private Sub ProdPicBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(ProdLinkAllDynamic(15))
    End Sub

    ''' <summary>
    ''' Hover handlers have no Handles clause, so they run only once attached at run time. On enter,
    ''' both the box and its twin show the first image set.
    ''' </summary>
    Private Sub ProdPicBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(1).Image = ProdImage1AllDynamic(1)
        ProdPicBoxN(1).Image = ProdImage1AllDynamic(1)
    End Sub

    Private Sub ProdPicBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(2).Image = ProdImage1AllDynamic(2)
        ProdPicBoxN(2).Image = ProdImage1AllDynamic(2)
    End Sub

    Private Sub ProdPicBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(3).Image = ProdImage1AllDynamic(3)
        ProdPicBoxN(3).Image = ProdImage1AllDynamic(3)
    End Sub

    Private Sub ProdPicBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(4).Image = ProdImage1AllDynamic(4)
        ProdPicBoxN(4).Image = ProdImage1AllDynamic(4)
    End Sub

    Private Sub ProdPicBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(5).Image = ProdImage1AllDynamic(5)
        ProdPicBoxN(5).Image = ProdImage1AllDynamic(5)
    End Sub

    Private Sub ProdPicBox6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(6).Image = ProdImage1AllDynamic(6)
        ProdPicBoxN(6).Image = ProdImage1AllDynamic(6)
    End Sub

    Private Sub ProdPicBox7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(7).Image = ProdImage1AllDynamic(7)
        ProdPicBoxN(7).Image = ProdImage1AllDynamic(7)
    End Sub

    Private Sub ProdPicBox8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(8).Image = ProdImage1AllDynamic(8)
        ProdPicBoxN(8).Image = ProdImage1AllDynamic(8)
    End Sub

    Private Sub ProdPicBox9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(9).Image = ProdImage1AllDynamic(9)
        ProdPicBoxN(9).Image = ProdImage1AllDynamic(9)
    End Sub

    Private Sub ProdPicBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(10).Image = ProdImage1AllDynamic(10)
        ProdPicBoxN(10).Image = ProdImage1AllDynamic(10)
    End Sub

    Private Sub ProdPicBox11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(11).Image = ProdImage1AllDynamic(11)
        ProdPicBoxN(11).Image = ProdImage1AllDynamic(11)
    End Sub

    Private Sub ProdPicBox12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(12).Image = ProdImage1AllDynamic(12)
        ProdPicBoxN(12).Image = ProdImage1AllDynamic(12)
    End Sub

    Private Sub ProdPicBox13_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(13).Image = ProdImage1AllDynamic(13)
        ProdPicBoxN(13).Image = ProdImage1AllDynamic(13)
    End Sub

    Private Sub ProdPicBox14_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(14).Image = ProdImage1AllDynamic(14)
        ProdPicBoxN(14).Image = ProdImage1AllDynamic(14)
    End Sub

    Private Sub ProdPicBox15_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(15).Image = ProdImage1AllDynamic(15)
        ProdPicBoxN(15).Image = ProdImage1AllDynamic(15)
    End Sub

    ''' <summary>
    ''' On leave, both the box and its twin go back to the second image set.
    ''' </summary>
    Private Sub ProdPicBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(1).Image = ProdImage2AllDynamic(1)
        ProdPicBoxN(1).Image = ProdImage2AllDynamic(1)
    End Sub

    Private Sub ProdPicBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(2).Image = ProdImage2AllDynamic(2)
        ProdPicBoxN(2).Image = ProdImage2AllDynamic(2)
    End Sub

    Private Sub ProdPicBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(3).Image = ProdImage2AllDynamic(3)
        ProdPicBoxN(3).Image = ProdImage2AllDynamic(3)
    End Sub

    Private Sub ProdPicBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(4).Image = ProdImage2AllDynamic(4)
        ProdPicBoxN(4).Image = ProdImage2AllDynamic(4)
    End Sub

    Private Sub ProdPicBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(5).Image = ProdImage2AllDynamic(5)
        ProdPicBoxN(5).Image = ProdImage2AllDynamic(5)
    End Sub

    Private Sub ProdPicBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(6).Image = ProdImage2AllDynamic(6)
        ProdPicBoxN(6).Image = ProdImage2AllDynamic(6)
    End Sub

    Private Sub ProdPicBox7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(7).Image = ProdImage2AllDynamic(7)
        ProdPicBoxN(7).Image = ProdImage2AllDynamic(7)
    End Sub

    Private Sub ProdPicBox8_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(8).Image = ProdImage2AllDynamic(8)
        ProdPicBoxN(8).Image = ProdImage2AllDynamic(8)
    End Sub

    Private Sub ProdPicBox9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(9).Image = ProdImage2AllDynamic(9)
        ProdPicBoxN(9).Image = ProdImage2AllDynamic(9)
    End Sub

    Private Sub ProdPicBox10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(10).Image = ProdImage2AllDynamic(10)
        ProdPicBoxN(10).Image = ProdImage2AllDynamic(10)
    End Sub

    Private Sub ProdPicBox11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(11).Image = ProdImage2AllDynamic(11)
        ProdPicBoxN(11).Image = ProdImage2AllDynamic(11)
    End Sub

    Private Sub ProdPicBox12_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(12).Image = ProdImage2AllDynamic(12)
        ProdPicBoxN(12).Image = ProdImage2AllDynamic(12)
    End Sub

    Private Sub ProdPicBox13_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(13).Image = ProdImage2AllDynamic(13)
        ProdPicBoxN(13).Image = ProdImage2AllDynamic(13)
    End Sub

    Private Sub ProdPicBox14_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(14).Image = ProdImage2AllDynamic(14)
        ProdPicBoxN(14).Image = ProdImage2AllDynamic(14)
    End Sub

    Private Sub ProdPicBox15_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProdPicBox(15).Image = ProdImage2AllDynamic(15)
        ProdPicBoxN(15).Image = ProdImage2AllDynamic(15)
    End Sub

    ''' <summary>
    ''' Unlike the numbered box handlers, this takes the product number as an argument and reads the
    ''' static link list. Process.Start hands the string to the shell.
    ''' </summary>
    Private Sub ProdLink_Click(ByVal Prod As Integer)
        System.Diagnostics.Process.Start(ProdLinkAllStatic(Prod))
    End Sub

    Private Sub tmrAd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAd.Tick
        ' An interval of exactly 2 marks the first tick. After it, the interval becomes
        ' ProdDispAdTimeInterval, so this branch runs once.
        If (tmrAd.Interval = 2) Then
            tmrAd.Stop()
            tmrAd.Interval = ProdDispAdTimeInterval
            ' Fills every slot at once on the first tick by counting until DisplayCnt reaches the
            ' slot total. Later ticks then add one advert each.
            While (ProdPicBoxDisplayCnt < ProdShowBoxTotal)
                DisplayProductAd(True)
            End While
            tmrAd.Start()
        Else
            DisplayProductAd(True)
        End If

    End Sub

    ''' <summary>
    ''' Tracks two key sequences at once, keyUnlock and keyFirmware, each with its own match
    ''' counter, and acts on them only when Enter is pressed.
    ''' </summary>
    Private Sub PRIME_MainKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (keyUnlockCount < keyUnlock.Length) Then
            ' Chr of the key code is compared, so sequence characters must match Keys codes, such
            ' as uppercase letters and digits. On a mismatch the counter returns to 0 and the
            ' mismatched key is not re-tested against the first character. Once a counter reaches
            ' the full length it stops changing until Enter.
            If (Chr(e.KeyCode) = Convert.ToChar(keyUnlock(keyUnlockCount))) Then
                keyUnlockCount += 1
            Else
                keyUnlockCount = 0
            End If
        End If

        If (keyFirmwareCount < keyFirmware.Length) Then
            If (Chr(e.KeyCode) = Convert.ToChar(keyFirmware(keyFirmwareCount))) Then
                keyFirmwareCount += 1
            Else
                keyFirmwareCount = 0
            End If
        End If

        ' Every Enter clears both counters, whether or not a sequence was complete, so each
        ' command must be typed in full right before Enter.
        If (e.KeyCode = Keys.Enter) Then
            If (keyUnlockCount = keyUnlock.Length) Then
                ' A completed unlock sequence enables the function panel, starts the firmware
                ' download and upgrade checks, and sets the display text using the locale's
                ' decimal separator.
                panelFunctionEnable(True)
                CheckFirmwareDownload_ThreadStart()
                CheckFirmwareUpgrade_ThreadStart()
                lblDisplay.Text = "1" & decimalSeparator & "800"


            End If
            keyUnlockCount = 0

            If (keyFirmwareCount = keyFirmware.Length) Then
                MsgBox("PRIM firmware version = " & DeviceFirmwareVersion)
            End If
            keyFirmwareCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Both deletes share one Try, so if the first throws, the second file is left in place.
    ''' File.Delete does not throw for a missing file, so the log lines are written even when
    ''' nothing was there.
    ''' </summary>
    Private Sub PRIME_Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim DirPos As String
        Dim ImgPos As String
        Try
            DirPos = GetFilePathToSave
            ImgPos = DirPos & FirmwarePathHex & FirmwareName
            File.Delete(ImgPos)
            System.Diagnostics.Debug.WriteLine("PRIME_MainFormClosed: Deleted file, " & ImgPos)
            MSGBOX_OUT("PRIME_MainFormClosed: Deleted file, " & ImgPos)
            ImgPos = DirPos & FirmwarePathHex & FirmwareLocFileCheck
            File.Delete(ImgPos)
            System.Diagnostics.Debug.WriteLine("PRIME_MainFormClosed: Deleted file, " & ImgPos)
            MSGBOX_OUT("PRIME_MainFormClosed: Deleted file, " & ImgPos)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("PRIME_MainFormClosed: Delete file error !!")
            MSGBOX_OUT("PRIME_MainFormClosed: Delete file error !!")
        End Try
    End Sub

    ''' <summary>
    ''' Opens Tutorial.pdf from the startup folder only when the versioned tutor folder does not
    ''' exist yet, creating that folder first. As a result the PDF is offered once per software
    ''' version and date. Returns True only if Process.Start did not throw.
    ''' </summary>
    Private Function DispTutorial() As Boolean
        '-; This function will display details about the software tutorial
        'Part 1: Get a File Path to save it
        Dim DirPathToOpen As String
        Dim FilePathToTutor As String = "tutor\"
        Dim ret As Boolean

        ret = False
        DirPathToOpen = GetFilePathToSave() & "$prim\" & SoftwareVersion & "." & SoftwareDate & "\" & FilePathToTutor

        ' The condition is true only when the folder is missing.
        If ((My.Computer.FileSystem.DirectoryExists(DirPathToOpen) = False) Or 0) Then
            My.Computer.FileSystem.CreateDirectory(DirPathToOpen)
            Try
                ' The path is reused: the folder has been created by now, and the variable is
                ' switched to the PDF in the application folder.
                DirPathToOpen = System.Windows.Forms.Application.StartupPath & "\Tutorial.pdf"
                System.Diagnostics.Process.Start(DirPathToOpen)
                ret = True
            Catch ex As Exception
            End Try
        End If

        Return (ret)
    End Function

    ''' <summary>
    ''' The timer interval serves as the state: TIMER_STARTUP_INTERVAL1 is the first tick after
    ''' load, TIMER_STARTUP_INTERVAL2 shows the startup form, and TIMER_STARTUP_INTERVAL3 polls
    ''' until that form stops running.
    ''' </summary>
    Private Sub tmrStartup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick
        ' First tick: if the versioned tutor folder is missing, this is treated as a first run and
        ' the startup form is scheduled; otherwise USB starts at once.
        If (tmrStartup.Interval = TIMER_STARTUP_INTERVAL1) Then
            tmrStartup.Stop()

            ToturialPath = GetFilePathToSave() & "$prim\" & SoftwareVersion & "." & SoftwareDate & "\tutor\"
            If ((My.Computer.FileSystem.DirectoryExists(ToturialPath) = False) Or 0) Then
                tmrStartup.Interval = TIMER_STARTUP_INTERVAL2
                tmrStartup.Start()
            Else
                USBInitialize()
            End If

        ElseIf (tmrStartup.Interval = TIMER_STARTUP_INTERVAL2) Then
            ' The interval is changed before the form is shown, so every later tick falls through
            ' to the polling branch.
            tmrStartup.Interval = TIMER_STARTUP_INTERVAL3
            frmStartup.frmStartupName = FormNameStr
            frmStartup.Show()
        Else
            ' Polls until the startup form clears its running flag; only then does USB start.
            If (frmStartup.frmStartupRunning = False) Then
                tmrStartup.Stop()

                USBInitialize()
                ' The marker folder is created only when the startup form's checkbox was ticked,
                ' so unticked runs show the form again next launch. A failure to create it is
                ' ignored.
                If (frmStartupCkbTick = True) Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(ToturialPath)
                    Catch ex As Exception
                    End Try

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts the USB timer in both cases. When the HID device is found, the timer's state machine
    ''' is set to its device-check state; otherwise the function panel is disabled. Either way the
    ''' main form stops waiting.
    ''' </summary>
    Private Sub USBInitialize()
        tmrUSB.Interval = 10
        tmrUSB.Enabled = True
        If (MyHIDDevice.FindTheHID(Me.Name, Me.Handle) = True) Then
            tmrUsbNextState = TIMER_STATE__CHKDEVICE
            UsbCheckDeviceState = CMD_STATE__START
        Else
            panelFunctionEnable(False)
        End If

        frmMainInitialWaiting = False
    End Sub

    ''' <summary>
    ''' ChangeSetting runs first, before any control is set up. tmrStartup is started near the end
    ''' so its first tick comes after loading has finished.
    ''' </summary>
    Private Sub PRIME_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ChangeSetting()

        'Shared variable setup
        Dim I As Integer

        panelFunction.Anchor = (((AnchorStyles.Top Or AnchorStyles.Bottom) _
                    Or AnchorStyles.Left) _
                    Or AnchorStyles.Right)

        panelAll.Anchor = (((AnchorStyles.Top Or AnchorStyles.Bottom) _
                    Or AnchorStyles.Left) _
                    Or AnchorStyles.Right)

        btnDisconnect.Enabled = False

        '//MAX_GB_SET=7          '//For form 1
        OriPosOffset(1) = txtPSG.Top
        OriPosOffset(2) = txtPRI.Top
        OriPosOffset(3) = txtPHardness.Top
        OriPosOffset(4) = txtPBiref.Top
        OriPosOffset(5) = txtPFamily.Top
        OriPosOffset(6) = cboPName.Top
        OriPosOffset(7) = gbProperty.Top
        OrigSizeOffset(1) = gbProperty.Height

        '//MAX_GB_Set2=15          '//For form 2
        OriPosOffset(8) = btnClearAll2.Top
        ' Index 9, like index 18 below, holds a height rather than a top, so the array mixes both
        ' kinds of value; each index must stay paired with the same control.
        OriPosOffset(9) = btnClearAll2.Height
        OriPosOffset(10) = txtS2SG.Top
        OriPosOffset(11) = txtS2RI.Top
        OriPosOffset(12) = txtS2Name.Top
        OriPosOffset(13) = txtS2Hardness.Top
        OriPosOffset(14) = cboS2Color.Top
        OriPosOffset(15) = gbSearch2.Top
        OrigSizeOffset(2) = gbSearch2.Height

        '//MAX_GB_USB=5          '//Share usb gp
        OriPosOffset(16) = gbValue.Top
        OriPosOffset(17) = btnConnected.Top
        OriPosOffset(18) = btnConnected.Height
        OriPosOffset(19) = lblConnectusb.Top
        OrigSizeOffset(3) = gbUSB.Height

        Me.Text = FormNameStr

        ' The form cannot be shrunk below its designer size.
        MinimumSize = Size
        WindowState = FormWindowState.Normal

        lblConnectusb.Visible = True
        lblConnectusb.Text = StatusDeviceDeteched

        btnActive.Hide()
        btnInactive.Show()

        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = ""

        '//For form 2
        gbSearch.Hide()
        gbSearch2.Show()
        EnCol1 = Color.White
        DsCol1 = txtCol1.BackColor
        txtCol1.Hide()

        EnCol2 = Color.White
        DsCol2 = txtCol2.BackColor
        txtCol2.Hide()
        txtS2Color.Visible = False

        lblDisplay.Text = "1" & decimalSeparator & "000"
        lblDisplay.Enabled = False

        btnEnter.Enabled = False

        For I = 0 To StoneColName.Length - 1
            cboS2Color.Items.Add(StoneColName(I))
        Next
        ' Index 5 requires StoneColName to hold at least six names, or this assignment throws.
        cboS2Color.SelectedIndex = 5

        '//Start RI detection !!
        btnRIReading_Click(sender, e)

        ' Only the first two server sites come from settings; slots 3 to 5 are left empty.
        ServerWebsite(1) = My.Settings.ServerWebsite1
        ServerWebsite(2) = My.Settings.ServerWebsite2
        ServerWebsite(3) = ""
        ServerWebsite(4) = ""
        ServerWebsite(5) = ""

        FirmwareServerPath(1) = FirmwareServerPath1
        FirmwareServerPath(2) = FirmwareServerPath2
        FirmwareServerPath(3) = FirmwareServerPath3
        FirmwareServerPath(4) = FirmwareServerPath4
        FirmwareServerPath(5) = FirmwareServerPath5

        SoftwareServerPath(1) = SoftwareServerPath1
        SoftwareServerPath(2) = SoftwareServerPath2
        SoftwareServerPath(3) = SoftwareServerPath3
        SoftwareServerPath(4) = SoftwareServerPath4
        SoftwareServerPath(5) = SoftwareServerPath5

        ' Advert setup runs after the server paths are filled and before the update-status timer
        ' and the software download check start.
        InitialProdAdvertise()

        tmrUpdateStatus.Enabled = True

        CheckSoftwareDownload_ThreadStart()

        ' The first startup tick is recognised by this exact value.
        tmrStartup.Interval = TIMER_STARTUP_INTERVAL1
        tmrStartup.Start()

        ' Set last, once all load steps above have run.
        AutoposFormLoaded = True

    End Sub


End Class
