Option Compare Text
Imports System.IO
Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    Private Const TIMER_STARTUP_INTERVAL3 As Integer = 100

    ''' <summary>
    ''' ============================ Form control callbacked
    ''' </summary>
    Public Sub subOpenForm(ByVal oFormToOpen As System.Windows.Forms.Form)
        ' Runs supOpenForm of a classOpenForm wrapping the given form on a new thread, so this
        ' call returns at once; IsBackground is left False, unlike SWCheckThread, so that thread
        ' keeps the process alive until it ends.
        Dim openForm As New classOpenForm(oFormToOpen)
        Dim thread As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf openForm.supOpenForm))
        thread.Start()
    End Sub
    ''' <summary>
    ''' Called from SWCheckThread during the update check, so it re-enters itself on the UI thread
    ''' through Me.Invoke, which blocks the caller until the UI work is done; there False disables
    ''' the panel, stops tmrAd and calls ReceiveRIDisConnect(False), while True re-enables the panel
    ''' and restarts tmrAd.
    ''' </summary>
    Private Sub frmMainPanelAllEnable(ByVal flag As Boolean)
        If panelAll.InvokeRequired Then
            Dim d As New frmMainPanelAllEnable_CallBack(AddressOf frmMainPanelAllEnable)
            Me.Invoke(d, New Object() {flag})
        Else
            panelAll.Enabled = flag
            If flag = True Then
                tmrAd.Start()
            Else
                tmrAd.Stop()
                ReceiveRIDisConnect(False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same Invoke pattern as frmMainPanelAllEnable; on the UI thread it opens the given file with
    ''' Process.Start and then closes the main window, which CheckSoftwareDownload uses to hand over
    ''' to a downloaded installer file.
    ''' </summary>
    Private Sub frmMainFormClose(ByVal file As String)
        If Me.InvokeRequired Then
            Dim d As New frmMainFormClose_CallBack(AddressOf frmMainFormClose)
            Me.Invoke(d, New Object() {file})
        Else
            System.Diagnostics.Process.Start(file)
            Me.Close()
        End If
    End Sub

    Private Sub MSGBOX_OUT(ByVal s As String)
    End Sub

    ''' <summary>
    ''' Returns the user's temp folder with a trailing backslash, to which callers append their own
    ''' subfolder such as $prim\; every call also clears FirmwarePathHex as a side effect.
    ''' </summary>
    Function GetFilePathToSave() As String
        Dim _FolderPath As String

        _FolderPath = My.Computer.FileSystem.SpecialDirectories.Temp + "\"

        FirmwarePathHex = ""
        Return _FolderPath
    End Function
    ''' <summary>
    ''' Tells whether filePath lies strictly below folderPath after both are made absolute, so '..'
    ''' segments are resolved before the test; the added separator keeps a sibling such as
    ''' ...\1.2x\a from matching ...\1.2, the length test rejects the folder itself, case is
    ''' ignored, and any exception from GetFullPath (bad characters, a colon mid-path) gives False.
    ''' Example: folder T\1.2\ and file T\1.2\..\x.msi resolve to T\x.msi, outside, so False.
    ''' </summary>
    Private Function IsPathInsideFolder(ByVal filePath As String, ByVal folderPath As String) As Boolean
        Try
            Dim fullFolder As String = Path.GetFullPath(folderPath)
            If Not fullFolder.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                fullFolder &= Path.DirectorySeparatorChar
            End If
            Dim fullFile As String = Path.GetFullPath(filePath)
            Return fullFile.Length > fullFolder.Length AndAlso fullFile.StartsWith(fullFolder, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Probes a URL with one request whose response is closed at once: an empty or Nothing string
    ''' (equal under VB string comparison) gives False without a request, any response gives True,
    ''' and any exception from GetResponse, which includes an HTTP error status, gives False.
    ''' </summary>
    Function IsConnectionAvailable(ByVal Website As String) As Boolean
        If Website = "" Then
            Return False
        End If
        Dim objUrl As New System.Uri(Website)
        ' Setup WebRequest
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            ' Attempt to get response and return True
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            ' Error, exit and return False
            objWebReq = Nothing
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs on SWCheckThread for one server: downloads the list SoftwareSerFileCheck into
    ''' temp\$prim\, reads its file names, parses a version from the first and, if newer than
    ''' SoftwareVersion, asks the user, downloads every listed file through frmDownload2 and may
    ''' launch the last one. ToolStripProgBarPercent steps 0, 20, 50, 80, 100, but a failed list
    ''' download exits at 20. Setting SoftwareServerConnect to True tells
    ''' CheckSoftwareDownloadMultiple to try no further server.
    ''' </summary>
    Private Sub CheckSoftwareDownload()
        ToolStripProgBarPercent = 0
        Debug.WriteLine("CheckSoftwareDownload: Start thread !!")
        ' Create New WebClient Instance 
        If IsConnectionAvailable(SoftwareServerWebsite) = True Then
            Debug.WriteLine("CheckSoftwareDownload: Connect success !!")
            MSGBOX_OUT("CheckSoftwareDownload: Connect success !!")

            Dim FolderPrim As String = "$prim\"
            Dim MyWebClient As New Net.WebClient
            Dim SaveToPath As String
            Dim RemoteAddress As String
            Dim FileAddress As String
            SaveToPath = GetFilePathToSave() + FolderPrim
            'create prim folder
            If My.Computer.FileSystem.DirectoryExists(SaveToPath) = False Then
                My.Computer.FileSystem.CreateDirectory(SaveToPath)
            End If
            ToolStripProgBarPercent = 20
            RemoteAddress = SoftwareServerWebsitePath + SoftwareSerFileCheck
            FileAddress = SaveToPath + SoftwareSerFileCheck
            ' Download Software Version File
            Try
                MSGBOX_OUT("CheckSoftwareDownload: Download file from > " + RemoteAddress)
                MSGBOX_OUT("CheckSoftwareDownload: Save file to > " + FileAddress)
                MyWebClient.DownloadFile(RemoteAddress, FileAddress)
            Catch ex As Exception
                Debug.WriteLine("CheckSoftwareDownload: Download unsuccess !! [" + RemoteAddress + "]")
                MSGBOX_OUT("CheckSoftwareDownload: Download unsuccess !! [" + RemoteAddress + "]")
                Exit Sub
            End Try
            ToolStripProgBarPercent = 50
            Debug.WriteLine("CheckSoftwareDownload: Download success !! [" + RemoteAddress + "]")
            MSGBOX_OUT("CheckSoftwareDownload: Download success !! [" + RemoteAddress + "]")

            'find server filename
            Dim ServerFileName As String = ""
            ' Eleven slots, indices 0 to 10, matching frmDownload2RemoteFile and
            ' frmDownload2LocalFile; a list with more than eleven names throws inside the read
            ' Try, whose Catch leaves ServerFileName empty, so no update is offered.
            Dim ServerFileNameMultiline(10) As String
            Dim ServerFileNameCount As Integer = 0

            'read file
            Try
                Using sr As New StreamReader(FileAddress)
                    Dim BlankLineFound As Boolean = False
                    Dim ServerFileLine As String
                    While BlankLineFound = False
                        ServerFileLine = sr.ReadLine
                        ' ReadLine returns Nothing at the end of the file, and VB's <> treats
                        ' Nothing and "" alike, so both the end and the first empty line stop the
                        ' read; names after an empty line are ignored.
                        If ServerFileLine <> vbNullString Then
                            ServerFileNameMultiline(ServerFileNameCount) = ServerFileLine
                            ServerFileNameCount = ServerFileNameCount + 1
                        Else
                            BlankLineFound = True
                        End If
                    End While
                    If ServerFileNameCount > 0 Then
                        ' The version is parsed from the first name only; the last name, at index
                        ' ServerFileNameCount - 1, is the file launched after the download.
                        ServerFileName = ServerFileNameMultiline(0)
                    End If
                End Using
            Catch ex As Exception
                Debug.WriteLine("CheckSoftwareDownload: " + FileAddress + " can not read !!")
                MSGBOX_OUT("CheckSoftwareDownload: " + FileAddress + " can not read !!")
            End Try
            Debug.WriteLine("CheckSoftwareDownload: Server software = " + ServerFileName)
            MSGBOX_OUT("CheckSoftwareDownload: Server software = " + ServerFileName)

            ' Delete the file
            Try
                ' The list file is deleted whether or not it could be read; its names stay in
                ' ServerFileNameMultiline.
                File.Delete(FileAddress)
            Catch ex As Exception
                Debug.WriteLine("CheckFirmwareDownload: Delete file error !!")
            End Try


            ToolStripProgBarPercent = 80

            If ServerFileName <> "" Then
                Dim tmpServerVersion As String = ServerFileName
                Dim CharPos As Integer
                Dim NextDotPos As Integer
                'find dot <version.xx>
                tmpServerVersion = tmpServerVersion.Replace(SoftwareName, "")
                tmpServerVersion = tmpServerVersion.Replace(".msi", "")
                'replace v,V
                CharPos = tmpServerVersion.IndexOf("v")
                If CharPos <> -1 Then
                    CharPos = CharPos + 1
                    tmpServerVersion = tmpServerVersion.Substring(CharPos, tmpServerVersion.Length - CharPos)
                End If
                CharPos = tmpServerVersion.IndexOf("V")
                If CharPos <> -1 Then
                    CharPos = CharPos + 1
                    tmpServerVersion = tmpServerVersion.Substring(CharPos, tmpServerVersion.Length - CharPos)
                End If
                Dim AfterFirstDot As String = tmpServerVersion
                CharPos = AfterFirstDot.IndexOf(".") + 1
                AfterFirstDot = AfterFirstDot.Substring(CharPos, AfterFirstDot.Length - CharPos)
                NextDotPos = AfterFirstDot.IndexOf(".")
                'find more dot <version.xxx.xx>
                If NextDotPos <> -1 Then
                    tmpServerVersion = tmpServerVersion.Substring(0, CharPos + NextDotPos)
                End If
                ToolStripProgBarPercent = 100

                Try
                    ' Version compares parts as numbers, so 1.10 is newer than 1.9; a text with no
                    ' dot keeps the whole string, and a lone number such as '2' or an unparsable
                    ' SoftwareVersion throws into the Catch at the end.
                    If New Version(tmpServerVersion) > New Version(SoftwareVersion) Then
                        Dim diag_result As MsgBoxResult = MsgBoxResult.Cancel
                        tmrSwCheckMode = FUNCTION_MODE__COMPLETE    'user checked household soft ware update and found new version available 

                        ' Polls once a second, with no limit, until frmMainInitialWaiting turns
                        ' False, then waits another 200 ms before disabling the main panel for the
                        ' dialogs.
                        While frmMainInitialWaiting = True
                            Threading.Thread.Sleep(1000)
                        End While
                        Threading.Thread.Sleep(200)
                        frmMainPanelAllEnable(False)

                        ' Each version gets its own folder, e.g. temp\$prim\1.25\, which is also
                        ' the folder that every listed name must stay inside below.
                        SaveToPath = SaveToPath + tmpServerVersion + "\"
                        'create New Version folder for multi-line web page to download
                        If My.Computer.FileSystem.DirectoryExists(SaveToPath) = False Then
                            My.Computer.FileSystem.CreateDirectory(SaveToPath)
                        End If
                        ' A name such as '..\x.exe' or one holding a drive letter fails this test;
                        ' then no question is asked, diag_result stays Cancel and the Else branch
                        ' sets SoftwareServerConnect, so no further server is tried either.
                        Dim ServerFilesInsideFolder As Boolean = True
                        For fileno As Integer = 0 To ServerFileNameCount - 1
                            If Not IsPathInsideFolder(SaveToPath & ServerFileNameMultiline(fileno), SaveToPath) Then
                                ServerFilesInsideFolder = False
                            End If
                        Next
                        If ServerFilesInsideFolder Then
                            diag_result = MsgBoxShowOnTop.Show(ServerFileName.Replace(".msi", "") & " available !!, Download software?", "New software version !!", MessageBoxButtons.YesNo)
                        Else
                            Debug.WriteLine("CheckSoftwareDownload: Invalid server file name !!")
                        End If
                        If diag_result = MsgBoxResult.Yes Then
                            ' frmDownload2 reads these globals when it loads; ShowDialog returns
                            ' when it closes, and a False frmDownload2CancelFlag means it was not
                            ' cancelled and no file failed.
                            frmDownload2CancelFlag = False
                            frmDownload2FileTotal = ServerFileNameCount
                            For fileno As Integer = 0 To ServerFileNameCount - 1
                                frmDownload2RemoteFile(fileno) = SoftwareServerWebsitePath & ServerFileNameMultiline(fileno)
                                frmDownload2LocalFile(fileno) = SaveToPath & ServerFileNameMultiline(fileno)
                            Next
                            frmDownload2.ShowDialog()
                            frmDownload2.Dispose()
                            If frmDownload2CancelFlag = False Then
                                diag_result = MsgBoxShowOnTop.Show("Download finish !!, Install new version?", "New software version !!", MessageBoxButtons.YesNo)
                                If diag_result = MsgBoxResult.Yes Then
                                    ' Launches the last listed local file and closes the main
                                    ' window through frmMainFormClose.
                                    frmMainFormClose(frmDownload2LocalFile(ServerFileNameCount - 1))
                                Else
                                    SoftwareServerConnect = True        'return to frmMainInitialSoftwareUpdate
                                End If
                            Else
                                ' File.Delete does not throw for a missing file, but one that
                                ' can't be deleted stops the loop and leaves the rest; this branch
                                ' keeps SoftwareServerConnect False, so the next server is still
                                ' tried.
                                Try
                                    'delete all software file in folder
                                    For fileno As Integer = 0 To ServerFileNameCount - 1
                                        File.Delete(frmDownload2LocalFile(fileno))
                                    Next
                                Catch ex As Exception
                                End Try
                            End If
                        Else
                            SoftwareServerConnect = True
                        End If
                        ' Reached on each outcome of the newer-version branch that doesn't throw,
                        ' so the panel and tmrAd come back after the dialogs.
                        frmMainPanelAllEnable(True)
                    Else
                        Debug.WriteLine("CheckSoftwareDownload: Lower version software !!")
                        MSGBOX_OUT("CheckSoftwareDownload: Lower version software !!")
                    End If
                Catch ex As Exception
                    ' Re-enables only when the panel is disabled, so a version parse failure,
                    ' which happens before the panel is touched, doesn't restart tmrAd.
                    If Not panelAll.Enabled Then frmMainPanelAllEnable(True)
                End Try
            Else
                Debug.WriteLine("CheckSoftwareDownload: No new software !!")
                MSGBOX_OUT("CheckSoftwareDownload: No new software !!")
            End If
        Else
            Debug.WriteLine("CheckSoftwareDownload: Connect fail !!")
            MSGBOX_OUT("CheckSoftwareDownload: Connect fail !!")
        End If
        ToolStripProgBarPercent = 100
    End Sub
    ''' <summary>
    ''' Tries the configured servers in turn, 1 to ServerWebsiteTotal, and stops at the first whose
    ''' check sets SoftwareServerConnect; a server that fails, has no newer version or whose
    ''' download was cancelled leaves it False, so the next is tried.
    ''' </summary>
    Private Sub CheckSoftwareDownloadMultiple()
        SoftwareServerConnect = False
        For i As Integer = 1 To ServerWebsiteTotal
            ToolStripProgBarMax = 20
            ' Each server owns a 20-wide slice of the progress bar starting at (i - 1) * 20, e.g.
            ' the third server starts at 40, and ToolStripProgBarPercent restarts at 0 within it.
            ToolStripProgBarInitial = (i - 1) * ToolStripProgBarMax
            ToolStripProgBarPercent = 0

            ' A server with an empty path is skipped and its slice is marked done at 100.
            If SoftwareServerPath(i) <> "" Then
                SoftwareServerWebsite = ServerWebsite(i)
                SoftwareServerWebsitePath = SoftwareServerWebsite + SoftwareServerPath(i)
                CheckSoftwareDownload()
            Else
                ToolStripProgBarPercent = 100
            End If
            If SoftwareServerConnect Then
                Exit For
            End If
        Next
        tmrSwCheckMode = FUNCTION_MODE__COMPLETE    'finish all thread
    End Sub
    ''' <summary>
    ''' The mode values are set before Start so that a worker finishing quickly can't have its
    ''' FUNCTION_MODE__COMPLETE overwritten by START; IsBackground lets the process exit while the
    ''' check still waits on the network.
    ''' </summary>
    Private Sub CheckSoftwareDownload_ThreadStart()
        SWCheckThread = New Threading.Thread(AddressOf CheckSoftwareDownloadMultiple)
        SWCheckThread.IsBackground = True
        tmrSwCheckMode = FUNCTION_MODE__START
        tmrUpdateStatusModeNext = UPDATE_STATUS_MODE__SW_CHECK
        SWCheckThread.Start()
    End Sub
End Class
