Imports System.IO

Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives the form's display settings their start values.
    ''' </summary>
    Private Sub ChangeSetting()
        ' The arrays sized from ProdPicBoxTotal and ProdShowBoxTotal when the form was built keep
        ' their old bounds; only these three values are reset.
        FormDisplayNetbookSize = FormDisplayNetbookSizeInit
        ProdPicBoxTotal = ProdPicBoxTotalInit
        ProdShowBoxTotal = ProdShowBoxTotalInit
    End Sub

    ''' <summary>
    ''' Shows one update check at a time in the status bar: the software check, then the firmware
    ''' check, each with its progress, and a blank label after them.
    ''' </summary>
    Private Sub tmrUpdateStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateStatus.Tick
        ' IDLE takes the mode queued by the thread-start methods below and clears the queue.
        ' Setting CountPrev to -1 makes the first tick of a check always redraw the bar.
        Select Case tmrUpdateStatusMode
            Case UPDATE_STATUS_MODE__IDLE
                tmrUpdateStatusMode = tmrUpdateStatusModeNext
                tmrUpdateStatusModeNext = UPDATE_STATUS_MODE__IDLE
                tmrUpdateStatusCountPrev = -1
            Case UPDATE_STATUS_MODE__SW_CHECK
                ToolStripStatusLabel1.Text = strStatusSwChk
                ' Once the check thread reports COMPLETE, the next tick falls into Case Else,
                ' which hides the bar, blanks the label and returns to IDLE.
                If tmrSwCheckMode = FUNCTION_MODE__COMPLETE Then tmrUpdateStatusMode = UPDATE_STATUS_MODE__STOP
            Case UPDATE_STATUS_MODE__FW_CHECK
                ToolStripStatusLabel1.Text = strStatusFwChk
                If tmrFwCheckMode = FUNCTION_MODE__COMPLETE Then tmrUpdateStatusMode = UPDATE_STATUS_MODE__STOP
            Case Else
                ToolStripProgressBar1.Visible = False
                ToolStripStatusLabel1.Text = ""
                tmrUpdateStatusMode = UPDATE_STATUS_MODE__IDLE
        End Select
        If tmrUpdateStatusMode = UPDATE_STATUS_MODE__SW_CHECK Or tmrUpdateStatusMode = UPDATE_STATUS_MODE__FW_CHECK Then
            ' Each server owns a band of the bar. For server 2, Initial = 20, Max = 20 and Percent
            ' = 50 give 20 + 50 * 20 \ 100 = 20 + 10 = 30, since * binds tighter than \.
            tmrUpdateStatusCount = ToolStripProgBarInitial + ToolStripProgBarPercent * ToolStripProgBarMax \ 100
            If tmrUpdateStatusCount <> tmrUpdateStatusCountPrev Then
                ToolStripProgressBar1.Visible = True
                ' Setting Value above Maximum would throw, so the count is clamped.
                ToolStripProgressBar1.Value = Math.Min(tmrUpdateStatusCount, ToolStripProgressBar1.Maximum)
                tmrUpdateStatusCountPrev = tmrUpdateStatusCount
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks one firmware server for a newer version than the meter's and, when it has one,
    ''' downloads its image and version file with frmDownload.
    ''' </summary>
    Private Sub CheckFirmwareDownload()
        ' The percent steps 0, 20, 50 and 100 are read from the UI thread by tmrUpdateStatus_Tick
        ' to place progress inside this server's band.
        ToolStripProgBarPercent = 0
        If IsConnectionAvailable(FirmwareServerWebsite) = False Then
            Debug.WriteLine("CheckFirmwareDownload: Connect fail !!")
            Exit Sub
        End If
        Dim MyWebClient As New Net.WebClient
        Dim SaveToPath As String = GetFilePathToSave()
        Dim FileAddress As String = SaveToPath + FirmwareSerFileCheck
        Dim ServerVersion As String
        ToolStripProgBarPercent = 20
        Try
            MyWebClient.DownloadFile(FirmwareServerWebsitePath + FirmwareSerFileCheck, FileAddress)
            ' Only the first line, trimmed, is used. An empty or missing file throws, and the
            ' catch leaves without downloading.
            ServerVersion = File.ReadAllLines(FileAddress)(0).Trim()
            File.Delete(FileAddress)
        Catch ex As Exception
            Debug.WriteLine("CheckFirmwareDownload: Download unsuccess !! [" + FirmwareServerWebsitePath + FirmwareSerFileCheck + "]")
            Exit Sub
        End Try
        ToolStripProgBarPercent = 50
        Debug.WriteLine("CheckFirmwareDownload: Server firmware = " + ServerVersion + ", device firmware = " + DeviceFirmwareVersion)

        Try
            ' Versions compare as invariant doubles, so "1.10" is 1.1 and ranks below "1.9". A
            ' version that will not parse, such as an empty device version, ends the check
            ' silently. Equal versions always stop; with FirmwareUpgradeNewerOnly off, an older
            ' server version is still downloaded.
            Dim Server As Double = Double.Parse(ServerVersion, Globalization.NumberFormatInfo.InvariantInfo)
            Dim Device As Double = Double.Parse(DeviceFirmwareVersion, Globalization.NumberFormatInfo.InvariantInfo)
            If (FirmwareUpgradeNewerOnly And Server <= Device) Or Server = Device Then
                Debug.WriteLine("CheckFirmwareDownload: No new firmware !!")
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        ' frmDownload takes its two remote and local paths from these globals.
        ' FirmwareServerConnect becomes True only when the dialog was not cancelled, and that
        ' value tells the caller's loop to stop.
        globalVariable.frmDownloadRemoteFile1 = FirmwareServerWebsitePath + FirmwareName
        globalVariable.frmDownloadLocalFile1 = SaveToPath + FirmwarePathHex + FirmwareName
        globalVariable.frmDownloadRemoteFile2 = FirmwareServerWebsitePath + FirmwareLocFileCheck
        globalVariable.frmDownloadLocalFile2 = SaveToPath + FirmwarePathHex + FirmwareLocFileCheck
        globalVariable.frmDownloadCancelFlag = False
        frmDownload.ShowDialog()
        frmDownload.Dispose()
        FirmwareServerConnect = Not globalVariable.frmDownloadCancelFlag
        ToolStripProgBarPercent = 100
    End Sub

    Private Sub CheckFirmwareDownloadMultiple()
        FirmwareServerConnect = False
        ' Slot 0 is never tried. Server i gets the bar band from (i - 1) * 20. A slot with an
        ' empty path is skipped, and the loop ends at the first server whose download completed.
        For i As Integer = 1 To ServerWebsiteTotal
            ToolStripProgBarMax = 20
            ToolStripProgBarInitial = (i - 1) * ToolStripProgBarMax
            ToolStripProgBarPercent = 0

            If FirmwareServerPath(i) <> "" Then
                FirmwareServerWebsite = ServerWebsite(i)
                FirmwareServerWebsitePath = FirmwareServerWebsite + FirmwareServerPath(i)
                CheckFirmwareDownload()
            End If
            ToolStripProgBarPercent = 100
            If FirmwareServerConnect Then
                Exit For
            End If
        Next
        ' This is set whether or not any server succeeded, so the status bar always leaves
        ' FW_CHECK mode.
        tmrFwCheckMode = FUNCTION_MODE__COMPLETE    'finish all thread
    End Sub

    ''' <summary>
    ''' Offers the downloaded firmware. On Yes the meter goes into boot mode, and the updater
    ''' programs it from the image.
    ''' </summary>
    Private Sub CheckFirmwareUpgrade()
        ' Waiting for a running check thread makes FirmwareServerConnect and the downloaded files
        ' final before they are read.
        If FWCheckThread IsNot Nothing Then FWCheckThread.Join()
        If FirmwareServerConnect = False Then Exit Sub
        Dim SaveToPath As String = GetFilePathToSave() + FirmwarePathHex
        Dim HexFile As String = SaveToPath + FirmwareName
        Dim NewVersion As String = File.ReadAllText(SaveToPath + FirmwareLocFileCheck).Trim()

        ' While this flag is set, WndProc sends "n" to answer this prompt if the meter is
        ' unplugged.
        FirmwareUpgradeWaiting = True
        Dim diag_result As MsgBoxResult = MsgBoxShowOnTop.Show("PRIM firmware " & NewVersion & " available !!, Upgrade firmware now?", "New firmware version !!", MessageBoxButtons.YesNo)
        FirmwareUpgradeWaiting = False
        If diag_result <> MsgBoxResult.Yes Then Exit Sub

        ' The boot command is sent by tmrUSB_Tick, which sets EnterBootCompleted once the write
        ' succeeds. This method polls every 100 ms until that happens or the timeout passes, and
        ' on a background thread the sleep does not stall the timer.
        EnterBootCompleted = False
        UsbEnterBootCmd = CMD_ENTER_BOOT
        UsbEnterBoot = CMD_STATE__START
        tmrUsbNextState = TIMER_STATE__ENTERBOOT
        Dim Waited As Integer = 0
        While EnterBootCompleted = False And Waited < TIMER_TIME_OUT_MS__ENTERBOOT
            Threading.Thread.Sleep(100)
            Waited += 100
        End While
        If EnterBootCompleted = False Then
            MsgBoxShowOnTop.Show("PRIM did not enter boot mode, please try again.")
            Exit Sub
        End If
        ' Both paths are quoted so spaces survive. The updater is found under the startup folder,
        ' while the image comes from GetFilePathToSave.
        Shell("""" & Application.StartupPath & "\" & FirmwarePathExe & FirmwareUpdaterExe & """ """ & HexFile & """", AppWinStyle.NormalFocus)
    End Sub

    Private Sub CheckFirmwareDownloadUpgrade()
        ' Download and the upgrade offer run in this order on one thread, so the offer only sees
        ' files this run fetched.
        CheckFirmwareDownloadMultiple()
        CheckFirmwareUpgrade()
    End Sub

    Private Sub CheckFirmwareDownload_ThreadStart()
        ' Status mode is set before Start so the next idle tick of tmrUpdateStatus shows the
        ' firmware check.
        FWCheckThread = New Threading.Thread(AddressOf CheckFirmwareDownloadMultiple)
        FWCheckThread.IsBackground = True
        tmrFwCheckMode = FUNCTION_MODE__START
        tmrUpdateStatusModeNext = UPDATE_STATUS_MODE__FW_CHECK
        FWCheckThread.Start()
    End Sub

    Private Sub CheckFirmwareUpgrade_ThreadStart()
        ' This thread sets no status mode, so the status bar stays as it is.
        FWUpgradeThread = New Threading.Thread(AddressOf CheckFirmwareUpgrade)
        FWUpgradeThread.IsBackground = True
        FWUpgradeThread.Start()
    End Sub

    Private Sub CheckFirmwareDownloadUpgrade_ThreadStart()
        FWCheckUpgradeThread = New Threading.Thread(AddressOf CheckFirmwareDownloadUpgrade)
        FWCheckUpgradeThread.IsBackground = True
        tmrFwCheckMode = FUNCTION_MODE__START
        tmrUpdateStatusModeNext = UPDATE_STATUS_MODE__FW_CHECK
        FWCheckUpgradeThread.Start()
    End Sub

End Class
