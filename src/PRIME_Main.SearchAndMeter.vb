' Provides the stone search panel and the USB link to the refractive-index meter on the main form.
' Checkbox handlers route through Fn_ckbCheck to enable each input, and btnSearch2_Click turns the
' checked inputs into one SQL string for Fn_dbConnect. Device arrival in WndProc queues steps for
' tmrUSB_Tick, a timer-driven state machine that checks the device, reads its serial and, after
' Connect, polls readings into lblDisplay, where a "+" from the meter starts an RI search. The
' machine shares tmrUsbNextState, per-step state variables and ReadWriteFalseCount with the
' connect code, and btnConnect.Text doubles as the connected flag. Option Compare Text makes every
' string = and <> here case-insensitive.
Option Compare Text

Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every search checkbox change. It first recomputes whether Search is allowed from all
    ''' six boxes, then updates only the input named by Btn. Unchecking a box clears or deselects
    ''' its input, so a hidden old value cannot reach the next search.
    ''' </summary>
    Private Sub Fn_ckbCheck(ByVal Btn As Integer)
        Dim DisableCol As System.Drawing.Color
        Dim EnableCol As System.Drawing.Color
        EnableCol = EnCol2
        DisableCol = DsCol2
        ' With no box checked, Search is disabled but Clear All stays enabled so the panel can
        ' still be reset.
        If (ckbColor.Checked = False) And (ckbName.Checked = False) And (ckbRI.Checked = False) And (ckbSG.Checked = False) And (ckbHardness.Checked = False) And (ckbFamily.Checked = False) Then
            btnSearch2.Enabled = False
            btnClearAll2.Enabled = True
        Else
            btnSearch2.Enabled = True
        End If
        Select Case Btn
            ' Unchecking a box that was checked raises its CheckedChanged, which re-enters this
            ' method with that box's code. The last box that actually changes is recomputed when
            ' all six are already False, so btnSearch2 ends up disabled. If none was checked, no
            ' events fire and the check above has already disabled it.
            Case ckbEnDefault    'all disabled
                ckbColor.Checked = False
                ckbName.Checked = False
                ckbSG.Checked = False
                ckbRI.Checked = False
                ckbHardness.Checked = False
                ckbFamily.Checked = False
                txtS2Color.Enabled = False
                cboS2Color.Enabled = False
                cboS2Color.BackColor = DisableCol
                txtS2Name.Enabled = False
                txtS2Name.BackColor = DisableCol
                txtS2SG.Enabled = False
                txtS2SG.BackColor = DisableCol
                txtS2RI.Enabled = False
                txtS2RI.BackColor = DisableCol
                txtS2Hardness.Enabled = False
                txtS2Family.BackColor = DisableCol
                txtS2Family.Enabled = False
                txtS2Hardness.BackColor = DisableCol
            Case ckbEnColor  'color selected
                ' Focus moves to the enabled input so the user can type at once.
                If ckbColor.Checked = True Then
                    cboS2Color.Enabled = True
                    cboS2Color.BackColor = EnableCol
                    cboS2Color.Focus()
                Else
                    cboS2Color.Enabled = False
                    cboS2Color.BackColor = DisableCol
                    ' Setting SelectedIndex to -1 raises cboS2Color_SelectedIndexChanged, which
                    ' hides the colour swatch.
                    cboS2Color.SelectedIndex = -1
                End If
            Case ckbEnName  'name selected
                If ckbName.Checked = True Then
                    txtS2Name.Enabled = True
                    txtS2Name.BackColor = EnableCol
                    txtS2Name.Focus()
                Else
                    txtS2Name.Enabled = False
                    txtS2Name.BackColor = DisableCol
                    txtS2Name.Text = ""
                End If
            Case ckbEnRi  'RI selected
                If ckbRI.Checked = True Then
                    txtS2RI.Enabled = True
                    txtS2RI.BackColor = EnableCol
                    txtS2RI.Focus()
                Else
                    txtS2RI.Enabled = False
                    txtS2RI.BackColor = DisableCol
                    txtS2RI.Text = ""
                End If
            Case ckbEnSg  'SG selected
                If ckbSG.Checked = True Then
                    txtS2SG.Enabled = True
                    txtS2SG.BackColor = EnableCol
                    txtS2SG.Focus()
                Else
                    txtS2SG.Enabled = False
                    txtS2SG.BackColor = DisableCol
                    txtS2SG.Text = ""
                End If
            Case ckbEnHardness  'hardness selected
                If ckbHardness.Checked = True Then
                    txtS2Hardness.Enabled = True
                    txtS2Hardness.BackColor = EnableCol
                    txtS2Hardness.Focus()
                Else
                    txtS2Hardness.Enabled = False
                    txtS2Hardness.BackColor = DisableCol
                    txtS2Hardness.Text = ""
                End If
            Case ckbEnFamily  'family selected
                If ckbFamily.Checked = True Then
                    txtS2Family.Enabled = True
                    txtS2Family.BackColor = EnableCol
                    txtS2Family.Focus()
                Else
                    txtS2Family.Enabled = False
                    txtS2Family.BackColor = DisableCol
                    txtS2Family.Text = ""
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Each of the six CheckedChanged handlers forwards its own box's code, so only that box's
    ''' input changes state.
    ''' </summary>
    Private Sub ckbColor_CheckedChanged(sender As Object, e As EventArgs) Handles ckbColor.CheckedChanged
        Fn_ckbCheck(ckbEnColor)
    End Sub

    Private Sub ckbName_CheckedChanged(sender As Object, e As EventArgs) Handles ckbName.CheckedChanged
        Fn_ckbCheck(ckbEnName)
    End Sub

    Private Sub ckbRI_CheckedChanged(sender As Object, e As EventArgs) Handles ckbRI.CheckedChanged
        Fn_ckbCheck(ckbEnRi)
    End Sub

    Private Sub ckbSG_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSG.CheckedChanged
        Fn_ckbCheck(ckbEnSg)
    End Sub

    Private Sub ckbHardness_CheckedChanged(sender As Object, e As EventArgs) Handles ckbHardness.CheckedChanged
        Fn_ckbCheck(ckbEnHardness)
    End Sub

    Private Sub ckbFamily_CheckedChanged(sender As Object, e As EventArgs) Handles ckbFamily.CheckedChanged
        Fn_ckbCheck(ckbEnFamily)
    End Sub

    Private Sub cboS2Color_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboS2Color.SelectedIndexChanged
        ' StoneColColor is indexed by the combo position, so its entries must stay in the same
        ' order as cboS2Color.Items. Index -1 (nothing selected) hides the swatch.
        If (cboS2Color.SelectedIndex >= 0) Then
            txtS2Color.BackColor = StoneColColor(cboS2Color.SelectedIndex)
            txtS2Color.Visible = True
        Else
            txtS2Color.BackColor = DsCol2
            txtS2Color.Visible = False
        End If
    End Sub

    Private Sub cboS2Color_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboS2Color.MouseClick
        ' Opens the list on any click in the box, not only on the arrow.
        cboS2Color.DroppedDown = True
    End Sub

    Private Sub cboS2Color_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2Color.TextChanged

        cboS2Color.AutoCompleteSource = AutoCompleteSource.ListItems
        Dim ColorListSort As New List(Of String)
        ColorListSort.Sort()
        cboS2Color.Items.AddRange(ColorListSort.ToArray)
        ' DropDownList style restricts the text to entries already in the list.
        cboS2Color.DropDownStyle = ComboBoxStyle.DropDownList
        cboS2Color.AutoCompleteSource = AutoCompleteSource.ListItems

    End Sub

    ''' <summary>
    ''' Builds one query from strDbSource, adding a clause per checked box in the order name,
    ''' colour, RI, SG, hardness, family. FirstSearch inserts " and" before every clause but the
    ''' first. An empty or unparsable value for any checked box shows a warning, focuses that input
    ''' and returns before any query runs. Example: name "ruby" plus RI "1.76" gives "… where
    ''' StoneName LIKE'%ruby%' and rimin &lt;= 1.76 and rimax &gt;= 1.76 and NEW = true order by
    ''' stonename".
    ''' </summary>
    Private Sub btnSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch2.Click
        Dim FirstSearch As Boolean = False
        Dim num1str As String
        Dim num2str As String
        Dim num3str As String
        Dim numValue As Double

        SqlStr = strDbSource + " where"

        Select Case (ButtonClickStatus)
            Case 0  'R.I. Reading

            Case 1   'Dictionary

        End Select

        If ckbName.Checked = True Then
            If txtS2Name.Text = "" Then
                MessageBox.Show("Please enter name of stone!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtS2Name.Focus()
                Return
            Else
                ' Doubling single quotes keeps a quote in the name inside the SQL literal.
                ' Wrapping in % matches the text anywhere in StoneName.
                SqlStr += " StoneName LIKE'%" & txtS2Name.Text.Replace("'", "''") & "%'" '* replace '%' for pecial search
                FirstSearch = True
            End If
        End If
        If ckbColor.Checked = True Then
            If cboS2Color.Text = "" Then
                MessageBox.Show("Please enter color of stone!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                cboS2Color.Focus()
                Return
            Else
                If (FirstSearch) Then
                    SqlStr += " and"
                End If
                ' Colour is matched as a prefix against six colour columns. The parentheses keep
                ' the ORs from mixing with the surrounding AND chain.
                SqlStr += " (Color1 LIKE'" & cboS2Color.Text.Replace("'", "''") & "%'"
                SqlStr += " or Color2 LIKE'" & cboS2Color.Text.Replace("'", "''") & "%'"
                SqlStr += " or Color3 LIKE'" & cboS2Color.Text.Replace("'", "''") & "%'"
                SqlStr += " or Color4 LIKE'" & cboS2Color.Text.Replace("'", "''") & "%'"
                SqlStr += " or Color5 LIKE'" & cboS2Color.Text.Replace("'", "''") & "%'"
                SqlStr += " or Color6 LIKE'" & cboS2Color.Text.Replace("'", "''") & "%')"
                FirstSearch = True
            End If
        End If
        If ckbRI.Checked = True Then
            num1str = ""
            If txtS2RI.Text = "" Then
                MessageBox.Show("Please enter R.I. value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtS2RI.Focus()
                Return
            Else
                ' The local decimal separator becomes "." and spaces are removed, then the text is
                ' parsed with the invariant culture. Example: with "," as separator, "1, 54"
                ' becomes "1.54". The parse only validates the value, because the cleaned text,
                ' not numValue, is written into the SQL.
                num1str = txtS2RI.Text.Replace(decimalSeparator, ".")
                If Not Double.TryParse(num1str.Replace(" ", String.Empty), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numValue) Then
                    MessageBox.Show("Please enter R.I. value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    txtS2RI.Focus()
                    Return
                End If
                If (FirstSearch) Then
                    SqlStr += " and"
                End If
                ' A stone matches when the entered RI lies within its inclusive rimin to rimax
                ' range.
                SqlStr += " rimin <= " & num1str.Replace(" ", String.Empty)
                SqlStr += " and rimax >= " & num1str.Replace(" ", String.Empty)
                FirstSearch = True

            End If
        End If
        If ckbSG.Checked = True Then
            num2str = ""
            If txtS2SG.Text = "" Then
                MessageBox.Show("Please enter S.G. value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtS2SG.Focus()
                Return
            Else
                ' Normalised and validated the same way as the RI value above.
                num2str = txtS2SG.Text.Replace(decimalSeparator, ".")
                If Not Double.TryParse(num2str.Replace(" ", String.Empty), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numValue) Then
                    MessageBox.Show("Please enter S.G. value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    txtS2SG.Focus()
                    Return
                End If
                If (FirstSearch) Then
                    SqlStr += " and"
                End If
                ' Same inclusive range test against sgmin and sgmax.
                SqlStr += " sgmin <= " & num2str.Replace(" ", String.Empty)
                SqlStr += " and sgmax >= " & num2str.Replace(" ", String.Empty)
                FirstSearch = True

            End If
        End If
        If ckbHardness.Checked = True Then
            num3str = ""
            If txtS2Hardness.Text = "" Then
                MessageBox.Show("Please enter Hardness value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtS2Hardness.Focus()
                Return
            Else
                num3str = txtS2Hardness.Text.Replace(decimalSeparator, ".")
                If Not Double.TryParse(num3str.Replace(" ", String.Empty), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numValue) Then
                    MessageBox.Show("Please enter Hardness value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    txtS2Hardness.Focus()
                    Return
                End If
                If (FirstSearch) Then
                    SqlStr += " and"
                End If
                ' Same inclusive range test against hmin and hmax.
                SqlStr += " hmin <=" & num3str.Replace(" ", String.Empty)
                SqlStr += " and hmax >=" & num3str.Replace(" ", String.Empty)
                FirstSearch = True
            End If
        End If
        If ckbFamily.Checked = True Then
            If txtS2Family.Text = "" Then
                MessageBox.Show("Please enter Family value!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtS2Family.Focus()
                Return
            Else
                If (FirstSearch) Then
                    SqlStr += " and"
                End If
                ' Family text is quote-escaped and matched anywhere in StoneFamily.
                SqlStr += " StoneFamily LIKE'%" & txtS2Family.Text.Replace("'", "''") & "%'" '* replace '%' for pecial search
                FirstSearch = True
            End If
        End If

        ' This suffix is added on every search, so results only ever include rows with NEW true,
        ' sorted by stone name.
        SqlStr += " and NEW = true order by stonename"
        ' DBSearchFlag and Clear All are set whether or not Fn_dbConnect reports success.
        If Fn_dbConnect(SqlStr) = False Then
        End If
        DBSearchFlag = True
        btnClearAll2.Enabled = True
    End Sub

    ''' <summary>
    ''' Locks the hardness, family, SG and colour filters. Name and RI are left as they are.
    ''' </summary>
    Public Sub SearchOptionDisabled()
        ckbHardness.Enabled = False
        ckbFamily.Enabled = False
        ckbSG.Enabled = False
        ckbColor.Enabled = False
        cboS2Color.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets Enabled directly without checking any box or changing BackColor, which Fn_ckbCheck
    ''' otherwise handles.
    ''' </summary>
    Public Sub SearchOptionEnabled()
        ckbHardness.Enabled = True
        txtS2Hardness.Enabled = True
        ckbSG.Enabled = True
        txtS2SG.Enabled = True
        ckbColor.Enabled = True
        cboS2Color.Enabled = True
        txtS2Color.Enabled = True
        txtCol2.Enabled = True
        txtS2Family.Enabled = True
    End Sub

    Private Sub btnClearAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll2.Click
        ' Clear All resets according to the mode in ButtonClickStatus.
        ClearAll_Function()
    End Sub
    Private Sub ClearAll_Function()
        ' Mode 0 (RI reading) resets the inputs and the grid and locks colour, hardness and SG
        ' until btnEnter_Click unlocks them. Mode 1 (Dictionary) runs Fn_CheckSearchAll before the
        ' reset. Modes 2 and 3 only re-enable Clear All.
        Select Case (ButtonClickStatus)
            Case 0  'R.I. Reading
                Fn_ckbCheck(ckbEnDefault)
                DBSearchFlag = True
                Fn_dbClrGrid()
                ckbColor.Enabled = False
                ckbHardness.Enabled = False
                ckbSG.Enabled = False
            Case 1   'Dictionary
                Fn_CheckSearchAll()
                Fn_ckbCheck(ckbEnDefault)
        End Select
        btnClearAll2.Enabled = True
    End Sub

    Private Sub tmrDB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDB.Tick
        ' Waits until all six search inputs are visible. The timer is stopped before clearing so
        ' the clear runs once per start, and btnDictionary_Click starts it at 10 ms.
        If (cboS2Color.Visible = True) And (txtS2Hardness.Visible = True) And (txtS2Name.Visible = True) And (txtS2RI.Visible = True) And (txtS2SG.Visible = True) And (txtS2Family.Visible = True) Then
            tmrDB.Enabled = False

            btnClearAll2_Click(sender, e)
        End If
    End Sub

    Private Sub lblTotalStone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTotalStone.TextChanged

    End Sub

    Private Sub btnConnected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConnected.Click
        ' If this first device exchange fails, Connect is re-enabled and polling is not started.
        ' On success, ReceiveRIConnect queues the RI reads.
        If (MyHIDDevice.ReadAndWriteToDevice(Me.Name, Me.Handle, 128, 128) = False) Then
            btnConnect.Enabled = True
            Return
        Else
            ReceiveRIConnect(True)
        End If
    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisconnect.Click
        ' The reset sets btnConnect.Text back to "Connect", which tells tmrUSB_Tick to drop
        ' readings and stop re-queuing RI polls after the current step.
        ReceiveRIDisConnect(False)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Queues RI polling from CMD_STATE__START. tmrUSB_Tick picks it up on its next idle tick.
    ''' The failure counter starts fresh.
    ''' </summary>
    Private Sub ReceiveRIConnect(ByVal En As Boolean)
        ' This caption is the connected flag read by tmrUSB_Tick, so it must be set for polling to
        ' continue.
        btnConnect.Text = "Disconnect"
        tmrUsbNextState = TIMER_STATE__RECEIVERI
        UsbReceiveRI = CMD_STATE__START
        ReadWriteFalseCount = 0
        lblDisplay.Enabled = True
        btnEnter.Enabled = True

        btnConnected.Enabled = False
        btnDisconnect.Enabled = True
        lblConnectusb.Text = StatusDeviceAttached
        btnActive.Show()
        btnInactive.Hide()
    End Sub

    ''' <summary>
    ''' Restores the idle meter look, with the display at 1.000 using the local separator, clears
    ''' the search and flips the connect buttons. It is reached from Disconnect, device removal,
    ''' repeated read failures, a conflicting queued request and the Contact page.
    ''' </summary>
    Private Sub ReceiveRIDisConnect(ByVal En As Boolean)
        btnEnter.Enabled = False
        lblDisplay.Text = "1" & decimalSeparator & "000"
        lblDisplay.Enabled = False
        ClearAll_Function()
        btnConnected.Enabled = True
        btnDisconnect.Enabled = False
        btnConnect.Text = "Connect"
        lblConnectusb.Text = StatusDeviceDeteched
        btnActive.Hide()
        btnInactive.Show()
    End Sub

    Private Sub ReceiveRI(ByVal En As Boolean)
        If (En = EN_ENABLE) Then
        Else
        End If
    End Sub

    Private Sub btnEnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnter.Click
        ' Forces an RI search with the meter reading. Checking ckbRI enables txtS2RI through
        ' Fn_ckbCheck, and colour, hardness and SG are unchecked, but a checked name or family
        ' still narrows the result.
        ckbRI.Checked = True
        ckbColor.Checked = False
        ckbHardness.Checked = False
        ckbSG.Checked = False
        ckbColor.Enabled = True
        ckbHardness.Enabled = True
        ckbSG.Enabled = True
        ckbFamily.Enabled = True
        ' lblDisplay uses the local decimal separator, which btnSearch2_Click maps back to "."
        ' before building the query.
        txtS2RI.Text = lblDisplay.Text
        btnSearch2_Click(sender, e)
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Queues a reset command on the ENTERBOOT step, which tmrUSB_Tick sends once without
        ' waiting for a reply.
        UsbEnterBoot = CMD_STATE__START
        UsbEnterBootCmd = CMD_RESET_DEVICE
        tmrUsbNextState = TIMER_STATE__ENTERBOOT
        lblDisplay.Text = "1" & decimalSeparator & "000"
    End Sub

    Private Sub panelFunctionEnable(ByVal En As Boolean)
        ' panelFunctionEnableFlag makes each direction act only on a real change, so repeated
        ' enable or disable calls from the timer do not redo the UI work or clear the search
        ' again.
        If (En = EN_ENABLE) Then
            If (panelFunctionEnableFlag = False) Then
                panelFunctionEnableFlag = True
                panelFunction.Enabled = True
                lblDisplay.Enabled = False
                MsgWarning = True
                btnConnected.Enabled = True
                btnDisconnect.Enabled = False
            End If
        Else
            If (panelFunctionEnableFlag = True) Then
                panelFunctionEnableFlag = False
                panelFunction.Enabled = False
                lblDisplay.Enabled = True
                Text = FormNameStr
                ToolStripStatusLabel2.Text = ""
                ClearAll_Function()
                btnConnected.Enabled = False
                btnDisconnect.Enabled = True
            End If
            ' The connect prompt is held back while frmStartup runs. It shows only while
            ' MsgWarning is False, and both showing it and enabling the panel set MsgWarning True.
            If frmStartup.frmStartupRunning = False Then
                If (MsgWarning = False) Then
                    MsgWarning = True
                    MsgBox("Please connect your PRIM II to enable this software! Thank you.", vbInformation + vbOKOnly, "Information")
                End If
            End If
        End If
    End Sub

    Private Sub ToolStripStatusLabel1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.TextChanged
        ' The "#serial" text is shown only when the first status label is empty and a device is
        ' attached; otherwise the second label is blanked.
        If (((ToolStripStatusLabel1.Text = "") And (PRIMDeviceAttached))) Then
            If ((DeviceSerialNo <> SerialNoUndefined) Or 1) Then
                ToolStripStatusLabel2.Text = "#" & DeviceSerialNo
            End If
        Else
            ToolStripStatusLabel2.Text = ""
        End If
    End Sub

    Private Sub txtS2Hardness_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtS2Hardness.KeyDown
        ' Pressing Enter in this box, or in the name, RI or SG box below, runs the same search as
        ' the button.
        If e.KeyCode = Keys.Enter Then
            btnSearch2_Click(sender, e)
        End If
    End Sub

    Private Sub txtS2Name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtS2Name.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch2_Click(sender, e)
        End If
    End Sub

    Private Sub txtS2RI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtS2RI.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch2_Click(sender, e)
        End If
    End Sub

    Private Sub txtS2SG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtS2SG.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch2_Click(sender, e)
        End If
    End Sub

    'USB status change
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_DEVICECHANGE As Integer = &H219

        ' WM_DEVICECHANGE (0x219) is raised by Windows when devices arrive or leave.
        ' OnDeviceChange decides whether this device is present. Arrival queues the device check
        ' at CMD_STATE__START.
        If m.Msg = WM_DEVICECHANGE Then
            ' OnDeviceChange decides presence; any other result is treated as removal.
            If MyHIDDevice.OnDeviceChange(Me.Name, Me.Handle, m) = True Then
                panelFunctionEnable(EN_ENABLE)
                tmrUsbNextState = TIMER_STATE__CHKDEVICE
                UsbCheckDeviceState = CMD_STATE__START
            Else
                'Detach
                PRIMDeviceAttached = False
                ReceiveRIDisConnect(EN_DISABLE)
                ' While FirmwareUpgradeWaiting is set, the keystroke n is sent to the active
                ' window.
                If FirmwareUpgradeWaiting = True Then My.Computer.Keyboard.SendKeys("n")
            End If
        End If
        ' The base WndProc must still run for every message, or the form stops handling them.
        MyBase.WndProc(m)
    End Sub

    Private Sub tmrUSB_Tick(sender As Object, e As EventArgs) Handles tmrUSB.Tick
        Dim temp() As Byte
        Dim i As Integer
        ' Elapsed time accumulates on every tick, even skipped ones. Each CMD_STATE__START resets
        ' it to 0, so the 2000 ms read timeouts are measured from sending the command.
        tmrUsbTimeCount += tmrUSB.Interval
        ' Guards against a tick starting while a previous one is still inside, for example while a
        ' message box opened from panelFunctionEnable pumps messages. That tick returns without
        ' doing anything.
        If tmrUsbInTime = True Then
            Exit Sub
        Else
            tmrUsbInTime = True
            ' temp holds indices 0 to 30. The reads below ask for 20, 4 and 24 bytes, and the
            ' parsing loops reach index 22 at most.
            ReDim temp(30)
            Select Case tmrUsbState
                ' The machine only changes state from IDLE, by taking tmrUsbNextState and clearing
                ' it. Other code requests work by setting tmrUsbNextState plus the step variable
                ' to CMD_STATE__START. In each state, CMD_STATE__START sends the command,
                ' CMD_STATE__WAITING polls for the reply and CMD_STATE__SUCCESS returns to IDLE.
                Case TIMER_STATE__IDLE
                    tmrUsbState = tmrUsbNextState
                    tmrUsbNextState = TIMER_STATE__IDLE

                Case TIMER_STATE__CHKDEVICE
                    Select Case UsbCheckDeviceState
                        Case CMD_STATE__START

                            tmrUsbTimeCount = 0
                            ' A failed write disables the panel and still goes to SUCCESS, so the
                            ' serial read below is queued either way.
                            If MyHIDDevice.ReadAndWriteToDevice(Me.Name, Me.Handle, CMD_CHECK_DEVICE, 0) = False Then
                                Debug.WriteLine("TIMER_STATE__CHKDEVICE: Write false !!")
                                panelFunctionEnable(EN_DISABLE)
                                UsbCheckDeviceState = CMD_STATE__SUCCESS
                            Else
                                UsbCheckDeviceState = CMD_STATE__WAITING
                            End If
                        Case CMD_STATE__WAITING
                            If tmrUsbTimeCount > TIMER_TIME_OUT_MS__CHKDEVICE Then
                                Debug.WriteLine("TIMER_STATE__CHKDEVICE: Read time out !!")
                                panelFunctionEnable(EN_DISABLE)
                                UsbCheckDeviceState = CMD_STATE__SUCCESS
                            Else
                                ' A False result means no reply yet, so CMD_STATE__WAITING runs
                                ' again on the next tick until data arrives or the timeout hits.
                                If MyHIDDevice.ReadAndWriteToDeviceGetData(temp, 20) = True Then
                                    ' Byte 2 identifies the device type. Any other type disables
                                    ' the panel but still completes the step.
                                    If temp(2) = DEVICE_PRIM Then
                                        PRIMDeviceAttached = True
                                        lblConnectusb.Text = StatusDeviceAttached
                                        If frmMainInitialWaiting = True Then  'USB connected after Software initial completed
                                            ' In SendKeys syntax "~" is Enter, sent to the active
                                            ' window while frmMainInitialWaiting is set.
                                            My.Computer.Keyboard.SendKeys("~")
                                        End If
                                        panelFunctionEnable(EN_ENABLE)

                                        'Copy version number to display code
                                        DeviceFirmwareVersion = ""
                                        ' The version is read as characters from byte 3 up to the
                                        ' first zero byte or byte 20. Example: bytes '1', '.',
                                        ' '2', 0 give "1.2".
                                        i = 3
                                        Do
                                            If temp(i) = 0 Then
                                                Exit Do
                                            End If
                                            DeviceFirmwareVersion += Chr(temp(i))
                                            i += 1
                                        Loop Until i > 20

                                        If ChkFwDownloadProceed = True Then
                                            ' The flag is cleared before the download check
                                            ' starts, so one request starts it once.
                                            ChkFwDownloadProceed = False
                                            CheckFirmwareDownloadUpgrade_ThreadStart()
                                        End If


                                    Else
                                        panelFunctionEnable(EN_DISABLE)
                                    End If
                                    Debug.WriteLine("TIMER_STATE__CHKDEVICE: Complete")
                                    UsbCheckDeviceState = CMD_STATE__SUCCESS
                                End If
                            End If
                        Case CMD_STATE__SUCCESS
                            ' This step overwrites tmrUsbNextState, so any request queued during
                            ' the device check is replaced by the serial read.
                            tmrUsbState = TIMER_STATE__IDLE
                            UsbCheckDeviceState = CMD_STATE__IDLE
                            tmrUsbNextState = TIMER_STATE__RDWRSERIAL
                            UsbRdWrSerial = CMD_STATE__START
                            UsbRdWrSerialCmd = CMD_RDWRSERIAL_RD

                        Case Else
                            tmrUsbState = TIMER_STATE__IDLE
                    End Select

                Case TIMER_STATE__RECEIVERI
                    Select Case UsbReceiveRI
                        Case CMD_STATE__START
                            tmrUsbTimeCount = 0
                            ' Write failures and read timeouts both count toward
                            ' READ_WRITE_FALSE_MAX. Once the count goes past that limit, polling
                            ' is dropped through ReceiveRIDisConnect, and any good reply resets
                            ' the count to 0.
                            If MyHIDDevice.ReadAndWriteToDevice(Me.Name, Me.Handle, CMD_RECEIVE_RI, 0) = False Then
                                Debug.WriteLine("TIMER_STATE__RECEIVERI: Write false !!")
                                ReadWriteFalseCount += 1
                                If ReadWriteFalseCount > READ_WRITE_FALSE_MAX Then
                                    ReceiveRIDisConnect(EN_DISABLE)
                                End If
                                UsbReceiveRI = CMD_STATE__SUCCESS
                            Else
                                UsbReceiveRI = CMD_STATE__WAITING
                            End If
                        Case CMD_STATE__WAITING
                            If tmrUsbTimeCount > TIMER_TIME_OUT_MS__RECEIVERI Then
                                Debug.WriteLine("TIMER_STATE__RECEIVERI: Read time out !!")
                                ReadWriteFalseCount += 1
                                If ReadWriteFalseCount > READ_WRITE_FALSE_MAX Then
                                    ReceiveRIDisConnect(EN_DISABLE)
                                End If
                                UsbReceiveRI = CMD_STATE__SUCCESS
                            Else
                                If MyHIDDevice.ReadAndWriteToDeviceGetData(temp, 4) = True Then
                                    ' After Disconnect a reply is still accepted to finish the
                                    ' step, but it does not update the display.
                                    If btnConnect.Text <> "Connect" Then
                                        Dim RI As Integer
                                        Dim RI2(4) As Byte
                                        ' The reading is a 16-bit value with the low byte in
                                        ' temp(1), split into four digits with the separator after
                                        ' the first. Example: temp(1)=42, temp(2)=6 gives
                                        ' 6*256+42=1578, shown as "1.578".
                                        RI = temp(2) * 256 + temp(1)
                                        RI2(4) = RI \ 1000
                                        RI = RI Mod 1000
                                        RI2(3) = RI \ 100
                                        RI = RI Mod 100
                                        RI2(2) = RI \ 10
                                        RI = RI Mod 10
                                        RI2(1) = RI

                                        lblDisplay.Text = RI2(4) & decimalSeparator & RI2(3) & RI2(2) & RI2(1)

                                        ' Byte 3 ":" marks button data in byte 4. PRIMEnterRI
                                        ' keeps the last seen value, so only a change to "+"
                                        ' triggers the search, and a held button does not repeat
                                        ' it.
                                        If Chr(temp(3)) = ":" Then  ' -> and + button pressing
                                            If Chr(temp(4)) <> PRIMEnterRI Then
                                                PRIMEnterRI = Chr(temp(4))
                                                If Chr(temp(4)) = "+" Then
                                                    btnEnter_Click(sender, e)
                                                End If
                                            End If
                                        End If
                                    End If
                                    UsbReceiveRI = CMD_STATE__SUCCESS
                                    ReadWriteFalseCount = 0
                                End If
                            End If
                        ' While connected, polling re-queues itself only if no other request is
                        ' pending. If something else was queued, such as a device check, polling
                        ' ends through ReceiveRIDisConnect instead of overwriting it.
                        Case CMD_STATE__SUCCESS
                            tmrUsbState = TIMER_STATE__IDLE
                            If btnConnect.Text = "Connect" Then
                                UsbReceiveRI = CMD_STATE__IDLE
                            Else
                                If tmrUsbNextState = TIMER_STATE__IDLE Then
                                    tmrUsbNextState = TIMER_STATE__RECEIVERI
                                    UsbReceiveRI = CMD_STATE__START
                                Else
                                    ReceiveRIDisConnect(EN_DISABLE)
                                End If
                            End If
                        Case Else
                            tmrUsbState = TIMER_STATE__IDLE
                    End Select

                Case TIMER_STATE__ENTERBOOT
                    Select Case UsbEnterBoot
                        Case CMD_STATE__START
                            tmrUsbTimeCount = 0

                            ' No reply is awaited. EnterBootCompleted is set only when the write
                            ' succeeds, and both outcomes return to IDLE next tick.
                            If MyHIDDevice.ReadAndWriteToDevice(Me.Name, Me.Handle, UsbEnterBootCmd, 0) = False Then
                                Debug.WriteLine("TIMER_STATE__ENTERBOOT: Write false !!")
                                UsbEnterBoot = CMD_STATE__SUCCESS
                            Else
                                EnterBootCompleted = True
                                UsbEnterBoot = CMD_STATE__SUCCESS
                            End If
                        Case CMD_STATE__SUCCESS
                            tmrUsbState = TIMER_STATE__IDLE
                            UsbEnterBoot = CMD_STATE__IDLE
                    End Select

                Case TIMER_STATE__RDWRSERIAL
                    Select Case UsbRdWrSerial
                        Case CMD_STATE__START
                            tmrUsbTimeCount = 0
                            ' UsbRdWrSerialCmd selects the operation; the device check queues it
                            ' as a read.
                            If MyHIDDevice.ReadAndWriteToDevice(Me.Name, Me.Handle, CMD_RDWRSERIAL_DEVICE, UsbRdWrSerialCmd) = False Then
                                Debug.WriteLine("TIMER_STATE__RDWRSERIAL: Write false !!")
                                UsbRdWrSerial = CMD_STATE__SUCCESS
                            Else
                                UsbRdWrSerial = CMD_STATE__WAITING
                            End If
                        Case CMD_STATE__WAITING
                            If tmrUsbTimeCount > TIMER_TIME_OUT_MS__RDWRSERIAL Then
                                Debug.WriteLine("TIMER_STATE__RDWRSERIAL: Read time out !!")
                                UsbRdWrSerial = CMD_STATE__SUCCESS
                            Else
                                If MyHIDDevice.ReadAndWriteToDeviceGetData(temp, 24) = True Then
                                    DeviceSerialNo = ""
                                    DeviceSerialNoStr = ""
                                    ' A serial is read only when byte 3 is neither 255 nor 0.
                                    ' Otherwise DeviceSerialNo is set to SerialNoUndefined.
                                    If temp(3) = 255 Or temp(3) = 0 Then
                                        DeviceSerialNo = SerialNoUndefined
                                    Else
                                        For i = 3 To 22
                                            If temp(i) = 0 Then
                                                Exit For
                                            End If
                                            DeviceSerialNo += Chr(temp(i))
                                        Next
                                    End If

                                    ' The serial text and status label are updated only while the
                                    ' function panel is enabled, meaning a valid device was found.
                                    If panelFunction.Enabled = True Then
                                        DeviceSerialNoStr = "[PRIM-V2 SN: " & DeviceSerialNo & "]"
                                        ToolStripStatusLabel1_TextChanged(sender, e)
                                    End If
                                    Debug.WriteLine("TIMER_STATE__RDWRSERIAL: Complete, Device SN: " & DeviceSerialNo)
                                    UsbRdWrSerial = CMD_STATE__SUCCESS
                                End If
                            End If
                        Case CMD_STATE__SUCCESS
                            tmrUsbState = TIMER_STATE__IDLE
                            UsbRdWrSerial = CMD_STATE__IDLE
                        Case Else
                            tmrUsbState = TIMER_STATE__IDLE
                    End Select

                Case Else
                    ' An unknown state clears both the current and the queued state so the machine
                    ' restarts from IDLE.
                    tmrUsbState = TIMER_STATE__IDLE
                    tmrUsbNextState = TIMER_STATE__IDLE

            End Select
        End If

        ' The early exit above leaves this flag to the tick that set it, so it is cleared only by
        ' that tick.
        tmrUsbInTime = False
    End Sub

    Private Sub btnRIReading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRIReading.Click

        ' Mode 0 is the value ClearAll_Function and btnSearch2_Click branch on.
        ButtonClickStatus = 0  'R.I. Reading

        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnDictionary.Font = New Font(btnDictionary.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnRIReading.Font = New Font(btnRIReading.Font, FontStyle.Underline)

        gbUSB.Enabled = True
        gbSearch.Enabled = False   'grey
        btnConnected.Focus()
        gbValue.Show()
        btnEnter.Show()
        ' The search group moves down to sit below the meter value group, which is shown only in
        ' this mode.
        gbSearch2.Location = New System.Drawing.Point(1, 249)

        DBSearchFlag = True
        Fn_dbClrGrid()
        Fn_ckbSelect(1)
    End Sub

    Private Sub btnDictionary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDictionary.Click

        ' Set before ClearAll_Function so the reset below takes the Dictionary branch.
        ButtonClickStatus = 1  'Dictionary

        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnDictionary.Font = New Font(btnDictionary.Font, FontStyle.Underline)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnRIReading.Font = New Font(btnRIReading.Font, FontStyle.Regular)

        ClearAll_Function()

        gbUSB.Enabled = True
        gbSearch.Enabled = True
        cboStone.Focus()
        gbValue.Hide()
        btnEnter.Hide()
        gbSearch2.Location = New System.Drawing.Point(1, 147)

        Fn_ckbSelect(2)

        ' tmrDB reruns the clear once all search inputs are visible after the layout change.
        tmrDB.Interval = 10
        tmrDB.Enabled = True
        btnClearAll2.Enabled = True

    End Sub
    Private Sub btnTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutorial.Click
        ButtonClickStatus = 3  'Tutorial

        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Regular)
        btnDictionary.Font = New Font(btnDictionary.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Underline)
        btnRIReading.Font = New Font(btnRIReading.Font, FontStyle.Regular)
        Dim FName As String
        FName = Application.StartupPath & "\Tutorial.pdf"
        ' Process.Start opens Tutorial.pdf from the program folder with the program Windows
        ' associates with PDF files.
        System.Diagnostics.Process.Start(FName)
    End Sub

    Private Sub btnContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactUs.Click
        ButtonClickStatus = 2  'Contact

        btnContactUs.Font = New Font(btnContactUs.Font, FontStyle.Underline)
        btnDictionary.Font = New Font(btnDictionary.Font, FontStyle.Regular)
        btnTutorial.Font = New Font(btnTutorial.Font, FontStyle.Regular)
        btnRIReading.Font = New Font(btnRIReading.Font, FontStyle.Regular)

        ' frmContact.Show returns at once, so the main form is disabled only while the contact
        ' form opens. Entering this page also drops any RI polling.
        Me.Enabled = False

        frmContact.Show()
        frmContact.btnVisitWebsite.Focus()

        ReceiveRIDisConnect(EN_DISABLE)
        Me.Enabled = True
    End Sub

    Private Sub lblColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblColor.Click

    End Sub

    Private Sub cboPName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPName.SelectedIndexChanged

    End Sub

End Class
