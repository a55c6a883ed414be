Partial Class PRIME_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRIME_Main))
        Me.tmrAd = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUpdateStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDownload = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUSB = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDB = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlSearchParameter = New System.Windows.Forms.Panel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtCol1 = New System.Windows.Forms.TextBox()
        Me.txtSRI = New System.Windows.Forms.TextBox()
        Me.txtSSG = New System.Windows.Forms.TextBox()
        Me.txtSName = New System.Windows.Forms.TextBox()
        Me.rdbRI = New System.Windows.Forms.RadioButton()
        Me.rdbSG = New System.Windows.Forms.RadioButton()
        Me.rdbName = New System.Windows.Forms.RadioButton()
        Me.gbSearch = New System.Windows.Forms.GroupBox()
        Me.txtSHardness = New System.Windows.Forms.TextBox()
        Me.rdbHardness = New System.Windows.Forms.RadioButton()
        Me.gbUSB = New System.Windows.Forms.Panel()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btnClearAll2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnConnected = New System.Windows.Forms.Button()
        Me.btnActive = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConnect = New System.Windows.Forms.Label()
        Me.btnInactive = New System.Windows.Forms.Button()
        Me.gbValue = New System.Windows.Forms.GroupBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblConnectusb = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnDictionary = New System.Windows.Forms.Button()
        Me.btnContactUs = New System.Windows.Forms.Button()
        Me.btnTutorial = New System.Windows.Forms.Button()
        Me.btnRIReading = New System.Windows.Forms.Button()
        Me.gbSearch2 = New System.Windows.Forms.Panel()
        Me.txtS2Family = New System.Windows.Forms.TextBox()
        Me.ckbFamily = New System.Windows.Forms.CheckBox()
        Me.txtS2RI = New System.Windows.Forms.TextBox()
        Me.ckbRI = New System.Windows.Forms.CheckBox()
        Me.btnSearch2 = New System.Windows.Forms.Button()
        Me.txtCol2 = New System.Windows.Forms.TextBox()
        Me.txtS2Name = New System.Windows.Forms.TextBox()
        Me.ckbName = New System.Windows.Forms.CheckBox()
        Me.txtS2Color = New System.Windows.Forms.TextBox()
        Me.txtS2SG = New System.Windows.Forms.TextBox()
        Me.txtS2Hardness = New System.Windows.Forms.TextBox()
        Me.cboS2Color = New System.Windows.Forms.ComboBox()
        Me.ckbSG = New System.Windows.Forms.CheckBox()
        Me.ckbHardness = New System.Windows.Forms.CheckBox()
        Me.ckbColor = New System.Windows.Forms.CheckBox()
        Me.panelFunction = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtPDesc2 = New System.Windows.Forms.TextBox()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.txtPDesc3 = New System.Windows.Forms.TextBox()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.txtPDesc1 = New System.Windows.Forms.TextBox()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.cboPName = New System.Windows.Forms.ComboBox()
        Me.lblPossibleStone = New System.Windows.Forms.Label()
        Me.cboStone = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblStoneIdentification = New System.Windows.Forms.Label()
        Me.lblTotalStone = New System.Windows.Forms.Label()
        Me.gbProperty = New System.Windows.Forms.Panel()
        Me.txtPColor = New System.Windows.Forms.TextBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPSG = New System.Windows.Forms.TextBox()
        Me.txtPRI = New System.Windows.Forms.TextBox()
        Me.txtPHardness = New System.Windows.Forms.TextBox()
        Me.txtPBiref = New System.Windows.Forms.TextBox()
        Me.txtPFamily = New System.Windows.Forms.TextBox()
        Me.lblSG = New System.Windows.Forms.Label()
        Me.lblRI = New System.Windows.Forms.Label()
        Me.lblHardness = New System.Windows.Forms.Label()
        Me.lblBirefringence = New System.Windows.Forms.Label()
        Me.lblFamily = New System.Windows.Forms.Label()
        Me.panelAll = New System.Windows.Forms.Panel()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlSearchParameter.SuspendLayout()
        Me.gbSearch.SuspendLayout()
        Me.gbUSB.SuspendLayout()
        Me.gbValue.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSearch2.SuspendLayout()
        Me.panelFunction.SuspendLayout()
        CType(Me.cboStone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.gbProperty.SuspendLayout()
        Me.panelAll.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrAd
        '
        '
        'tmrUpdateStatus
        '
        '
        'tmrStartup
        '
        '
        'tmrDownload
        '
        '
        'tmrUSB
        '
        '
        'tmrDB
        '
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 743)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1311, 26)
        Me.StatusStrip1.TabIndex = 27
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Margin = New System.Windows.Forms.Padding(0, 3, 520, 2)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(301, 21)
        Me.ToolStripStatusLabel3.Text = "© 2022-2023 Ralrolin Instruments Pte. Ltd."
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(45, 20)
        Me.ToolStripStatusLabel1.Text = "Done"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(133, 18)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripStatusLabel2.Text = "SN#"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Panel2.Controls.Add(Me.pnlSearchParameter)
        Me.Panel2.Controls.Add(Me.gbUSB)
        Me.Panel2.Location = New System.Drawing.Point(0, 39)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(397, 698)
        Me.Panel2.TabIndex = 0
        '
        'pnlSearchParameter
        '
        Me.pnlSearchParameter.Controls.Add(Me.btnSearch)
        Me.pnlSearchParameter.Controls.Add(Me.txtCol1)
        Me.pnlSearchParameter.Controls.Add(Me.txtSRI)
        Me.pnlSearchParameter.Controls.Add(Me.txtSSG)
        Me.pnlSearchParameter.Controls.Add(Me.txtSName)
        Me.pnlSearchParameter.Controls.Add(Me.rdbRI)
        Me.pnlSearchParameter.Controls.Add(Me.rdbSG)
        Me.pnlSearchParameter.Controls.Add(Me.rdbName)
        Me.pnlSearchParameter.Controls.Add(Me.gbSearch)
        Me.pnlSearchParameter.Location = New System.Drawing.Point(0, 266)
        Me.pnlSearchParameter.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSearchParameter.Name = "pnlSearchParameter"
        Me.pnlSearchParameter.Size = New System.Drawing.Size(396, 206)
        Me.pnlSearchParameter.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(141, 202)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(124, 28)
        Me.btnSearch.TabIndex = 41
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtCol1
        '
        Me.txtCol1.Location = New System.Drawing.Point(223, 170)
        Me.txtCol1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCol1.Name = "txtCol1"
        Me.txtCol1.Size = New System.Drawing.Size(171, 22)
        Me.txtCol1.TabIndex = 40
        '
        'txtSRI
        '
        Me.txtSRI.Location = New System.Drawing.Point(9, 169)
        Me.txtSRI.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSRI.Name = "txtSRI"
        Me.txtSRI.Size = New System.Drawing.Size(171, 22)
        Me.txtSRI.TabIndex = 39
        '
        'txtSSG
        '
        Me.txtSSG.Location = New System.Drawing.Point(223, 134)
        Me.txtSSG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSSG.Name = "txtSSG"
        Me.txtSSG.Size = New System.Drawing.Size(167, 22)
        Me.txtSSG.TabIndex = 38
        '
        'txtSName
        '
        Me.txtSName.Location = New System.Drawing.Point(9, 135)
        Me.txtSName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(171, 22)
        Me.txtSName.TabIndex = 37
        '
        'rdbRI
        '
        Me.rdbRI.AutoSize = True
        Me.rdbRI.Location = New System.Drawing.Point(219, 105)
        Me.rdbRI.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbRI.Name = "rdbRI"
        Me.rdbRI.Size = New System.Drawing.Size(47, 20)
        Me.rdbRI.TabIndex = 36
        Me.rdbRI.TabStop = True
        Me.rdbRI.Text = "R.I."
        Me.rdbRI.UseVisualStyleBackColor = True
        '
        'rdbSG
        '
        Me.rdbSG.AutoSize = True
        Me.rdbSG.Location = New System.Drawing.Point(141, 105)
        Me.rdbSG.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbSG.Name = "rdbSG"
        Me.rdbSG.Size = New System.Drawing.Size(53, 20)
        Me.rdbSG.TabIndex = 35
        Me.rdbSG.TabStop = True
        Me.rdbSG.Text = "S.G."
        Me.rdbSG.UseVisualStyleBackColor = True
        '
        'rdbName
        '
        Me.rdbName.AutoSize = True
        Me.rdbName.Location = New System.Drawing.Point(47, 106)
        Me.rdbName.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbName.Name = "rdbName"
        Me.rdbName.Size = New System.Drawing.Size(65, 20)
        Me.rdbName.TabIndex = 34
        Me.rdbName.TabStop = True
        Me.rdbName.Text = "Name"
        Me.rdbName.UseVisualStyleBackColor = True
        '
        'gbSearch
        '
        Me.gbSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gbSearch.Controls.Add(Me.txtSHardness)
        Me.gbSearch.Controls.Add(Me.rdbHardness)
        Me.gbSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbSearch.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbSearch.Location = New System.Drawing.Point(9, 14)
        Me.gbSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.gbSearch.Name = "gbSearch"
        Me.gbSearch.Padding = New System.Windows.Forms.Padding(4)
        Me.gbSearch.Size = New System.Drawing.Size(381, 84)
        Me.gbSearch.TabIndex = 33
        Me.gbSearch.TabStop = False
        Me.gbSearch.Text = "SEARCH PARAMETER"
        '
        'txtSHardness
        '
        Me.txtSHardness.Location = New System.Drawing.Point(153, 25)
        Me.txtSHardness.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSHardness.Name = "txtSHardness"
        Me.txtSHardness.Size = New System.Drawing.Size(147, 26)
        Me.txtSHardness.TabIndex = 1
        '
        'rdbHardness
        '
        Me.rdbHardness.AutoSize = True
        Me.rdbHardness.Location = New System.Drawing.Point(9, 26)
        Me.rdbHardness.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbHardness.Name = "rdbHardness"
        Me.rdbHardness.Size = New System.Drawing.Size(111, 24)
        Me.rdbHardness.TabIndex = 0
        Me.rdbHardness.TabStop = True
        Me.rdbHardness.Text = "Hardness"
        Me.rdbHardness.UseVisualStyleBackColor = True
        '
        'gbUSB
        '
        Me.gbUSB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbUSB.Controls.Add(Me.btnEnter)
        Me.gbUSB.Controls.Add(Me.btnClearAll2)
        Me.gbUSB.Controls.Add(Me.Label2)
        Me.gbUSB.Controls.Add(Me.btnDisconnect)
        Me.gbUSB.Controls.Add(Me.btnConnected)
        Me.gbUSB.Controls.Add(Me.btnActive)
        Me.gbUSB.Controls.Add(Me.Label1)
        Me.gbUSB.Controls.Add(Me.btnConnect)
        Me.gbUSB.Controls.Add(Me.btnInactive)
        Me.gbUSB.Controls.Add(Me.gbValue)
        Me.gbUSB.Controls.Add(Me.lblConnectusb)
        Me.gbUSB.Location = New System.Drawing.Point(0, -7)
        Me.gbUSB.Margin = New System.Windows.Forms.Padding(4)
        Me.gbUSB.Name = "gbUSB"
        Me.gbUSB.Size = New System.Drawing.Size(397, 277)
        Me.gbUSB.TabIndex = 0
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnEnter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnter.FlatAppearance.BorderSize = 0
        Me.btnEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnEnter.ForeColor = System.Drawing.Color.White
        Me.btnEnter.Location = New System.Drawing.Point(124, 236)
        Me.btnEnter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(149, 32)
        Me.btnEnter.TabIndex = 12
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'btnClearAll2
        '
        Me.btnClearAll2.BackColor = System.Drawing.Color.White
        Me.btnClearAll2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearAll2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnClearAll2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearAll2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnClearAll2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnClearAll2.Location = New System.Drawing.Point(213, 107)
        Me.btnClearAll2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearAll2.Name = "btnClearAll2"
        Me.btnClearAll2.Size = New System.Drawing.Size(149, 32)
        Me.btnClearAll2.TabIndex = 11
        Me.btnClearAll2.Text = "Clear All"
        Me.btnClearAll2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(27, 108)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 29)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Search"
        '
        'btnDisconnect
        '
        Me.btnDisconnect.BackColor = System.Drawing.Color.White
        Me.btnDisconnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisconnect.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDisconnect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnDisconnect.Location = New System.Drawing.Point(213, 58)
        Me.btnDisconnect.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(149, 32)
        Me.btnDisconnect.TabIndex = 7
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = False
        '
        'btnConnected
        '
        Me.btnConnected.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnConnected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConnected.FlatAppearance.BorderSize = 0
        Me.btnConnected.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConnected.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnConnected.ForeColor = System.Drawing.Color.White
        Me.btnConnected.Location = New System.Drawing.Point(35, 58)
        Me.btnConnected.Margin = New System.Windows.Forms.Padding(4)
        Me.btnConnected.Name = "btnConnected"
        Me.btnConnected.Size = New System.Drawing.Size(149, 32)
        Me.btnConnected.TabIndex = 6
        Me.btnConnected.Text = "Connect"
        Me.btnConnected.UseVisualStyleBackColor = False
        '
        'btnActive
        '
        Me.btnActive.BackgroundImage = My.Resources.Resources.active
        Me.btnActive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnActive.FlatAppearance.BorderSize = 0
        Me.btnActive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActive.Location = New System.Drawing.Point(213, 23)
        Me.btnActive.Margin = New System.Windows.Forms.Padding(4)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(20, 18)
        Me.btnActive.TabIndex = 1
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(27, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Device Status"
        '
        'btnConnect
        '
        Me.btnConnect.AutoSize = True
        Me.btnConnect.Location = New System.Drawing.Point(80, 66)
        Me.btnConnect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(56, 16)
        Me.btnConnect.TabIndex = 14
        Me.btnConnect.Text = "Connect"
        '
        'btnInactive
        '
        Me.btnInactive.BackgroundImage = My.Resources.Resources.inactive
        Me.btnInactive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInactive.FlatAppearance.BorderSize = 0
        Me.btnInactive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInactive.Location = New System.Drawing.Point(213, 23)
        Me.btnInactive.Margin = New System.Windows.Forms.Padding(4)
        Me.btnInactive.Name = "btnInactive"
        Me.btnInactive.Size = New System.Drawing.Size(20, 18)
        Me.btnInactive.TabIndex = 2
        Me.btnInactive.UseVisualStyleBackColor = True
        '
        'gbValue
        '
        Me.gbValue.Controls.Add(Me.lblDisplay)
        Me.gbValue.Location = New System.Drawing.Point(35, 145)
        Me.gbValue.Margin = New System.Windows.Forms.Padding(4)
        Me.gbValue.Name = "gbValue"
        Me.gbValue.Padding = New System.Windows.Forms.Padding(4)
        Me.gbValue.Size = New System.Drawing.Size(328, 76)
        Me.gbValue.TabIndex = 9
        Me.gbValue.TabStop = False
        '
        'lblDisplay
        '
        Me.lblDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.75!, System.Drawing.FontStyle.Bold)
        Me.lblDisplay.Location = New System.Drawing.Point(52, 14)
        Me.lblDisplay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(225, 55)
        Me.lblDisplay.TabIndex = 8
        Me.lblDisplay.Text = "0.000"
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblConnectusb
        '
        Me.lblConnectusb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblConnectusb.ForeColor = System.Drawing.Color.Black
        Me.lblConnectusb.Location = New System.Drawing.Point(233, 21)
        Me.lblConnectusb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblConnectusb.Name = "lblConnectusb"
        Me.lblConnectusb.Size = New System.Drawing.Size(161, 23)
        Me.lblConnectusb.TabIndex = 5
        Me.lblConnectusb.Text = "USB is connected"
        Me.lblConnectusb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.btnDictionary)
        Me.Panel4.Controls.Add(Me.btnContactUs)
        Me.Panel4.Controls.Add(Me.btnTutorial)
        Me.Panel4.Controls.Add(Me.btnRIReading)
        Me.Panel4.ForeColor = System.Drawing.Color.Red
        Me.Panel4.Location = New System.Drawing.Point(0, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1461, 37)
        Me.Panel4.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Ralrolin_white
        Me.PictureBox1.Location = New System.Drawing.Point(12, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 14)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'btnDictionary
        '
        Me.btnDictionary.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnDictionary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDictionary.FlatAppearance.BorderSize = 0
        Me.btnDictionary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDictionary.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDictionary.ForeColor = System.Drawing.Color.White
        Me.btnDictionary.Location = New System.Drawing.Point(287, 0)
        Me.btnDictionary.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDictionary.Name = "btnDictionary"
        Me.btnDictionary.Size = New System.Drawing.Size(107, 33)
        Me.btnDictionary.TabIndex = 4
        Me.btnDictionary.Text = "Dictionary"
        Me.btnDictionary.UseVisualStyleBackColor = False
        '
        'btnContactUs
        '
        Me.btnContactUs.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnContactUs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContactUs.FlatAppearance.BorderSize = 0
        Me.btnContactUs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContactUs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnContactUs.ForeColor = System.Drawing.Color.White
        Me.btnContactUs.Location = New System.Drawing.Point(493, 0)
        Me.btnContactUs.Margin = New System.Windows.Forms.Padding(4)
        Me.btnContactUs.Name = "btnContactUs"
        Me.btnContactUs.Size = New System.Drawing.Size(113, 33)
        Me.btnContactUs.TabIndex = 3
        Me.btnContactUs.Text = "Contact Us"
        Me.btnContactUs.UseVisualStyleBackColor = False
        '
        'btnTutorial
        '
        Me.btnTutorial.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnTutorial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTutorial.FlatAppearance.BorderSize = 0
        Me.btnTutorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTutorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnTutorial.ForeColor = System.Drawing.Color.White
        Me.btnTutorial.Location = New System.Drawing.Point(393, 0)
        Me.btnTutorial.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTutorial.Name = "btnTutorial"
        Me.btnTutorial.Size = New System.Drawing.Size(100, 33)
        Me.btnTutorial.TabIndex = 2
        Me.btnTutorial.Text = "Tutorial"
        Me.btnTutorial.UseVisualStyleBackColor = False
        '
        'btnRIReading
        '
        Me.btnRIReading.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnRIReading.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRIReading.FlatAppearance.BorderSize = 0
        Me.btnRIReading.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRIReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnRIReading.ForeColor = System.Drawing.Color.White
        Me.btnRIReading.Location = New System.Drawing.Point(151, 0)
        Me.btnRIReading.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRIReading.Name = "btnRIReading"
        Me.btnRIReading.Size = New System.Drawing.Size(136, 33)
        Me.btnRIReading.TabIndex = 1
        Me.btnRIReading.Text = "R.I. Reading"
        Me.btnRIReading.UseVisualStyleBackColor = False
        '
        'gbSearch2
        '
        Me.gbSearch2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbSearch2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gbSearch2.Controls.Add(Me.txtS2Family)
        Me.gbSearch2.Controls.Add(Me.ckbFamily)
        Me.gbSearch2.Controls.Add(Me.txtS2RI)
        Me.gbSearch2.Controls.Add(Me.ckbRI)
        Me.gbSearch2.Controls.Add(Me.btnSearch2)
        Me.gbSearch2.Controls.Add(Me.txtCol2)
        Me.gbSearch2.Controls.Add(Me.txtS2Name)
        Me.gbSearch2.Controls.Add(Me.ckbName)
        Me.gbSearch2.Controls.Add(Me.txtS2Color)
        Me.gbSearch2.Controls.Add(Me.txtS2SG)
        Me.gbSearch2.Controls.Add(Me.txtS2Hardness)
        Me.gbSearch2.Controls.Add(Me.cboS2Color)
        Me.gbSearch2.Controls.Add(Me.ckbSG)
        Me.gbSearch2.Controls.Add(Me.ckbHardness)
        Me.gbSearch2.Controls.Add(Me.ckbColor)
        Me.gbSearch2.Location = New System.Drawing.Point(0, 306)
        Me.gbSearch2.Margin = New System.Windows.Forms.Padding(4)
        Me.gbSearch2.Name = "gbSearch2"
        Me.gbSearch2.Size = New System.Drawing.Size(395, 412)
        Me.gbSearch2.TabIndex = 1
        '
        'txtS2Family
        '
        Me.txtS2Family.ForeColor = System.Drawing.Color.Black
        Me.txtS2Family.Location = New System.Drawing.Point(163, 214)
        Me.txtS2Family.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS2Family.Name = "txtS2Family"
        Me.txtS2Family.Size = New System.Drawing.Size(199, 22)
        Me.txtS2Family.TabIndex = 29
        Me.txtS2Family.Visible = False
        '
        'ckbFamily
        '
        Me.ckbFamily.AutoSize = True
        Me.ckbFamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ckbFamily.ForeColor = System.Drawing.Color.Black
        Me.ckbFamily.Location = New System.Drawing.Point(35, 214)
        Me.ckbFamily.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbFamily.Name = "ckbFamily"
        Me.ckbFamily.Size = New System.Drawing.Size(80, 24)
        Me.ckbFamily.TabIndex = 28
        Me.ckbFamily.Text = "Family"
        Me.ckbFamily.UseVisualStyleBackColor = True
        Me.ckbFamily.Visible = False
        '
        'txtS2RI
        '
        Me.txtS2RI.ForeColor = System.Drawing.Color.Black
        Me.txtS2RI.Location = New System.Drawing.Point(163, 34)
        Me.txtS2RI.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS2RI.Name = "txtS2RI"
        Me.txtS2RI.Size = New System.Drawing.Size(199, 22)
        Me.txtS2RI.TabIndex = 27
        '
        'ckbRI
        '
        Me.ckbRI.AutoSize = True
        Me.ckbRI.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ckbRI.ForeColor = System.Drawing.Color.Black
        Me.ckbRI.Location = New System.Drawing.Point(35, 34)
        Me.ckbRI.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbRI.Name = "ckbRI"
        Me.ckbRI.Size = New System.Drawing.Size(55, 24)
        Me.ckbRI.TabIndex = 26
        Me.ckbRI.Text = "R.I."
        Me.ckbRI.UseVisualStyleBackColor = True
        '
        'btnSearch2
        '
        Me.btnSearch2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch2.FlatAppearance.BorderSize = 0
        Me.btnSearch2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSearch2.ForeColor = System.Drawing.Color.White
        Me.btnSearch2.Location = New System.Drawing.Point(124, 223)
        Me.btnSearch2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch2.Name = "btnSearch2"
        Me.btnSearch2.Size = New System.Drawing.Size(149, 34)
        Me.btnSearch2.TabIndex = 25
        Me.btnSearch2.Text = "Search"
        Me.btnSearch2.UseVisualStyleBackColor = False
        '
        'txtCol2
        '
        Me.txtCol2.Location = New System.Drawing.Point(332, 70)
        Me.txtCol2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCol2.Name = "txtCol2"
        Me.txtCol2.Size = New System.Drawing.Size(29, 22)
        Me.txtCol2.TabIndex = 24
        '
        'txtS2Name
        '
        Me.txtS2Name.ForeColor = System.Drawing.Color.Black
        Me.txtS2Name.Location = New System.Drawing.Point(163, 178)
        Me.txtS2Name.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS2Name.Name = "txtS2Name"
        Me.txtS2Name.Size = New System.Drawing.Size(199, 22)
        Me.txtS2Name.TabIndex = 23
        '
        'ckbName
        '
        Me.ckbName.AutoSize = True
        Me.ckbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ckbName.ForeColor = System.Drawing.Color.Black
        Me.ckbName.Location = New System.Drawing.Point(35, 178)
        Me.ckbName.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbName.Name = "ckbName"
        Me.ckbName.Size = New System.Drawing.Size(75, 24)
        Me.ckbName.TabIndex = 22
        Me.ckbName.Text = "Name"
        Me.ckbName.UseVisualStyleBackColor = True
        '
        'txtS2Color
        '
        Me.txtS2Color.BackColor = System.Drawing.Color.Green
        Me.txtS2Color.ForeColor = System.Drawing.Color.Black
        Me.txtS2Color.Location = New System.Drawing.Point(336, 142)
        Me.txtS2Color.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS2Color.Name = "txtS2Color"
        Me.txtS2Color.Size = New System.Drawing.Size(25, 22)
        Me.txtS2Color.TabIndex = 21
        '
        'txtS2SG
        '
        Me.txtS2SG.ForeColor = System.Drawing.Color.Black
        Me.txtS2SG.Location = New System.Drawing.Point(163, 70)
        Me.txtS2SG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS2SG.Name = "txtS2SG"
        Me.txtS2SG.Size = New System.Drawing.Size(199, 22)
        Me.txtS2SG.TabIndex = 20
        '
        'txtS2Hardness
        '
        Me.txtS2Hardness.ForeColor = System.Drawing.Color.Black
        Me.txtS2Hardness.Location = New System.Drawing.Point(163, 106)
        Me.txtS2Hardness.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS2Hardness.Name = "txtS2Hardness"
        Me.txtS2Hardness.Size = New System.Drawing.Size(199, 22)
        Me.txtS2Hardness.TabIndex = 18
        '
        'cboS2Color
        '
        Me.cboS2Color.ForeColor = System.Drawing.Color.Black
        Me.cboS2Color.FormattingEnabled = True
        Me.cboS2Color.Location = New System.Drawing.Point(163, 142)
        Me.cboS2Color.Margin = New System.Windows.Forms.Padding(4)
        Me.cboS2Color.Name = "cboS2Color"
        Me.cboS2Color.Size = New System.Drawing.Size(157, 24)
        Me.cboS2Color.TabIndex = 17
        Me.cboS2Color.Text = "Green"
        '
        'ckbSG
        '
        Me.ckbSG.AutoSize = True
        Me.ckbSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ckbSG.ForeColor = System.Drawing.Color.Black
        Me.ckbSG.Location = New System.Drawing.Point(35, 70)
        Me.ckbSG.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbSG.Name = "ckbSG"
        Me.ckbSG.Size = New System.Drawing.Size(63, 24)
        Me.ckbSG.TabIndex = 16
        Me.ckbSG.Text = "S.G."
        Me.ckbSG.UseVisualStyleBackColor = True
        '
        'ckbHardness
        '
        Me.ckbHardness.AutoSize = True
        Me.ckbHardness.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ckbHardness.ForeColor = System.Drawing.Color.Black
        Me.ckbHardness.Location = New System.Drawing.Point(35, 106)
        Me.ckbHardness.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbHardness.Name = "ckbHardness"
        Me.ckbHardness.Size = New System.Drawing.Size(104, 24)
        Me.ckbHardness.TabIndex = 14
        Me.ckbHardness.Text = "Hardness"
        Me.ckbHardness.UseVisualStyleBackColor = True
        '
        'ckbColor
        '
        Me.ckbColor.AutoSize = True
        Me.ckbColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ckbColor.ForeColor = System.Drawing.Color.Black
        Me.ckbColor.Location = New System.Drawing.Point(35, 142)
        Me.ckbColor.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbColor.Name = "ckbColor"
        Me.ckbColor.Size = New System.Drawing.Size(71, 24)
        Me.ckbColor.TabIndex = 13
        Me.ckbColor.Text = "Color"
        Me.ckbColor.UseVisualStyleBackColor = True
        '
        'panelFunction
        '
        Me.panelFunction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panelFunction.Controls.Add(Me.Panel5)
        Me.panelFunction.Controls.Add(Me.txtPDesc2)
        Me.panelFunction.Controls.Add(Me.lblDesc2)
        Me.panelFunction.Controls.Add(Me.txtPDesc3)
        Me.panelFunction.Controls.Add(Me.lblDesc3)
        Me.panelFunction.Controls.Add(Me.txtPDesc1)
        Me.panelFunction.Controls.Add(Me.lblDesc1)
        Me.panelFunction.Controls.Add(Me.lblDescription)
        Me.panelFunction.Controls.Add(Me.lblName)
        Me.panelFunction.Controls.Add(Me.cboPName)
        Me.panelFunction.Controls.Add(Me.lblPossibleStone)
        Me.panelFunction.Controls.Add(Me.cboStone)
        Me.panelFunction.Enabled = False
        Me.panelFunction.Location = New System.Drawing.Point(397, 39)
        Me.panelFunction.Margin = New System.Windows.Forms.Padding(4)
        Me.panelFunction.Name = "panelFunction"
        Me.panelFunction.Size = New System.Drawing.Size(472, 698)
        Me.panelFunction.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(475, 4)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(443, 700)
        Me.Panel5.TabIndex = 3
        '
        'txtPDesc2
        '
        Me.txtPDesc2.BackColor = System.Drawing.Color.White
        Me.txtPDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtPDesc2.Location = New System.Drawing.Point(23, 546)
        Me.txtPDesc2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPDesc2.Multiline = True
        Me.txtPDesc2.Name = "txtPDesc2"
        Me.txtPDesc2.ReadOnly = True
        Me.txtPDesc2.Size = New System.Drawing.Size(429, 141)
        Me.txtPDesc2.TabIndex = 29
        '
        'lblDesc2
        '
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDesc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblDesc2.Location = New System.Drawing.Point(23, 517)
        Me.lblDesc2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(213, 21)
        Me.lblDesc2.TabIndex = 28
        Me.lblDesc2.Text = "Other Information"
        '
        'txtPDesc3
        '
        Me.txtPDesc3.BackColor = System.Drawing.Color.White
        Me.txtPDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtPDesc3.Location = New System.Drawing.Point(23, 480)
        Me.txtPDesc3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPDesc3.Name = "txtPDesc3"
        Me.txtPDesc3.ReadOnly = True
        Me.txtPDesc3.Size = New System.Drawing.Size(429, 26)
        Me.txtPDesc3.TabIndex = 27
        '
        'lblDesc3
        '
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDesc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblDesc3.Location = New System.Drawing.Point(23, 450)
        Me.lblDesc3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(415, 21)
        Me.lblDesc3.TabIndex = 26
        Me.lblDesc3.Text = "Other Ralrolin Products For This Stone"
        '
        'txtPDesc1
        '
        Me.txtPDesc1.BackColor = System.Drawing.Color.White
        Me.txtPDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtPDesc1.Location = New System.Drawing.Point(23, 353)
        Me.txtPDesc1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPDesc1.Multiline = True
        Me.txtPDesc1.Name = "txtPDesc1"
        Me.txtPDesc1.ReadOnly = True
        Me.txtPDesc1.Size = New System.Drawing.Size(429, 88)
        Me.txtPDesc1.TabIndex = 25
        '
        'lblDesc1
        '
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDesc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblDesc1.Location = New System.Drawing.Point(23, 324)
        Me.lblDesc1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(176, 21)
        Me.lblDesc1.TabIndex = 23
        Me.lblDesc1.Text = "Common Source"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblDescription.Location = New System.Drawing.Point(20, 279)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(140, 29)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "Description"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(23, 52)
        Me.lblName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(127, 20)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "List of Stones"
        '
        'cboPName
        '
        Me.cboPName.FormattingEnabled = True
        Me.cboPName.Location = New System.Drawing.Point(212, 49)
        Me.cboPName.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPName.Name = "cboPName"
        Me.cboPName.Size = New System.Drawing.Size(240, 24)
        Me.cboPName.TabIndex = 2
        '
        'lblPossibleStone
        '
        Me.lblPossibleStone.AutoSize = True
        Me.lblPossibleStone.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblPossibleStone.ForeColor = System.Drawing.Color.Black
        Me.lblPossibleStone.Location = New System.Drawing.Point(20, 9)
        Me.lblPossibleStone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPossibleStone.Name = "lblPossibleStone"
        Me.lblPossibleStone.Size = New System.Drawing.Size(196, 29)
        Me.lblPossibleStone.TabIndex = 1
        Me.lblPossibleStone.Text = "Possible Stones"
        '
        'cboStone
        '
        Me.cboStone.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.cboStone.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
        Me.cboStone.BackgroundColor = System.Drawing.Color.White
        Me.cboStone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cboStone.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.cboStone.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.cboStone.Location = New System.Drawing.Point(23, 87)
        Me.cboStone.Margin = New System.Windows.Forms.Padding(4)
        Me.cboStone.Name = "cboStone"
        Me.cboStone.RowHeadersWidth = 51
        Me.cboStone.Size = New System.Drawing.Size(431, 176)
        Me.cboStone.TabIndex = 30
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.lblStoneIdentification)
        Me.Panel6.Controls.Add(Me.lblTotalStone)
        Me.Panel6.Controls.Add(Me.gbProperty)
        Me.Panel6.Location = New System.Drawing.Point(869, 39)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(443, 697)
        Me.Panel6.TabIndex = 3
        '
        'lblStoneIdentification
        '
        Me.lblStoneIdentification.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.lblStoneIdentification.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblStoneIdentification.Location = New System.Drawing.Point(77, 153)
        Me.lblStoneIdentification.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStoneIdentification.Name = "lblStoneIdentification"
        Me.lblStoneIdentification.Size = New System.Drawing.Size(292, 38)
        Me.lblStoneIdentification.TabIndex = 23
        Me.lblStoneIdentification.Text = "Stones Identified"
        '
        'lblTotalStone
        '
        Me.lblTotalStone.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalStone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblTotalStone.Location = New System.Drawing.Point(153, 87)
        Me.lblTotalStone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalStone.Name = "lblTotalStone"
        Me.lblTotalStone.Size = New System.Drawing.Size(139, 53)
        Me.lblTotalStone.TabIndex = 22
        Me.lblTotalStone.Text = "0"
        Me.lblTotalStone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbProperty
        '
        Me.gbProperty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbProperty.Controls.Add(Me.txtPColor)
        Me.gbProperty.Controls.Add(Me.lblColor)
        Me.gbProperty.Controls.Add(Me.Label3)
        Me.gbProperty.Controls.Add(Me.txtPSG)
        Me.gbProperty.Controls.Add(Me.txtPRI)
        Me.gbProperty.Controls.Add(Me.txtPHardness)
        Me.gbProperty.Controls.Add(Me.txtPBiref)
        Me.gbProperty.Controls.Add(Me.txtPFamily)
        Me.gbProperty.Controls.Add(Me.lblSG)
        Me.gbProperty.Controls.Add(Me.lblRI)
        Me.gbProperty.Controls.Add(Me.lblHardness)
        Me.gbProperty.Controls.Add(Me.lblBirefringence)
        Me.gbProperty.Controls.Add(Me.lblFamily)
        Me.gbProperty.Location = New System.Drawing.Point(1, 261)
        Me.gbProperty.Margin = New System.Windows.Forms.Padding(4)
        Me.gbProperty.Name = "gbProperty"
        Me.gbProperty.Size = New System.Drawing.Size(439, 398)
        Me.gbProperty.TabIndex = 0
        '
        'txtPColor
        '
        Me.txtPColor.BackColor = System.Drawing.Color.White
        Me.txtPColor.Location = New System.Drawing.Point(177, 352)
        Me.txtPColor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPColor.Name = "txtPColor"
        Me.txtPColor.ReadOnly = True
        Me.txtPColor.Size = New System.Drawing.Size(199, 22)
        Me.txtPColor.TabIndex = 24
        Me.txtPColor.Text = "-"
        Me.txtPColor.Visible = False
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblColor.Location = New System.Drawing.Point(31, 354)
        Me.lblColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(54, 20)
        Me.lblColor.TabIndex = 23
        Me.lblColor.Text = "Color"
        Me.lblColor.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(28, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(323, 29)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Gemstone Property Display"
        '
        'txtPSG
        '
        Me.txtPSG.BackColor = System.Drawing.Color.White
        Me.txtPSG.Location = New System.Drawing.Point(177, 303)
        Me.txtPSG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPSG.Name = "txtPSG"
        Me.txtPSG.ReadOnly = True
        Me.txtPSG.Size = New System.Drawing.Size(199, 22)
        Me.txtPSG.TabIndex = 21
        Me.txtPSG.Text = "-"
        '
        'txtPRI
        '
        Me.txtPRI.BackColor = System.Drawing.Color.White
        Me.txtPRI.Location = New System.Drawing.Point(177, 254)
        Me.txtPRI.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPRI.Name = "txtPRI"
        Me.txtPRI.ReadOnly = True
        Me.txtPRI.Size = New System.Drawing.Size(199, 22)
        Me.txtPRI.TabIndex = 20
        Me.txtPRI.Text = "-"
        '
        'txtPHardness
        '
        Me.txtPHardness.BackColor = System.Drawing.Color.White
        Me.txtPHardness.Location = New System.Drawing.Point(177, 204)
        Me.txtPHardness.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPHardness.Name = "txtPHardness"
        Me.txtPHardness.ReadOnly = True
        Me.txtPHardness.Size = New System.Drawing.Size(199, 22)
        Me.txtPHardness.TabIndex = 19
        Me.txtPHardness.Text = "-"
        '
        'txtPBiref
        '
        Me.txtPBiref.BackColor = System.Drawing.Color.White
        Me.txtPBiref.Location = New System.Drawing.Point(177, 155)
        Me.txtPBiref.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPBiref.Name = "txtPBiref"
        Me.txtPBiref.ReadOnly = True
        Me.txtPBiref.Size = New System.Drawing.Size(199, 22)
        Me.txtPBiref.TabIndex = 18
        Me.txtPBiref.Text = "-"
        '
        'txtPFamily
        '
        Me.txtPFamily.BackColor = System.Drawing.Color.White
        Me.txtPFamily.Location = New System.Drawing.Point(177, 106)
        Me.txtPFamily.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPFamily.Name = "txtPFamily"
        Me.txtPFamily.ReadOnly = True
        Me.txtPFamily.Size = New System.Drawing.Size(199, 22)
        Me.txtPFamily.TabIndex = 17
        Me.txtPFamily.Text = "-"
        '
        'lblSG
        '
        Me.lblSG.AutoSize = True
        Me.lblSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblSG.Location = New System.Drawing.Point(31, 305)
        Me.lblSG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSG.Name = "lblSG"
        Me.lblSG.Size = New System.Drawing.Size(51, 20)
        Me.lblSG.TabIndex = 16
        Me.lblSG.Text = "S.G. "
        '
        'lblRI
        '
        Me.lblRI.AutoSize = True
        Me.lblRI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblRI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblRI.Location = New System.Drawing.Point(31, 256)
        Me.lblRI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRI.Name = "lblRI"
        Me.lblRI.Size = New System.Drawing.Size(43, 20)
        Me.lblRI.TabIndex = 15
        Me.lblRI.Text = "R.I. "
        '
        'lblHardness
        '
        Me.lblHardness.AutoSize = True
        Me.lblHardness.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHardness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblHardness.Location = New System.Drawing.Point(31, 207)
        Me.lblHardness.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHardness.Name = "lblHardness"
        Me.lblHardness.Size = New System.Drawing.Size(96, 20)
        Me.lblHardness.TabIndex = 14
        Me.lblHardness.Text = "Hardness "
        '
        'lblBirefringence
        '
        Me.lblBirefringence.AutoSize = True
        Me.lblBirefringence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBirefringence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblBirefringence.Location = New System.Drawing.Point(31, 158)
        Me.lblBirefringence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBirefringence.Name = "lblBirefringence"
        Me.lblBirefringence.Size = New System.Drawing.Size(128, 20)
        Me.lblBirefringence.TabIndex = 13
        Me.lblBirefringence.Text = "Birefringence "
        '
        'lblFamily
        '
        Me.lblFamily.AutoSize = True
        Me.lblFamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblFamily.ForeColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.lblFamily.Location = New System.Drawing.Point(31, 108)
        Me.lblFamily.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFamily.Name = "lblFamily"
        Me.lblFamily.Size = New System.Drawing.Size(70, 20)
        Me.lblFamily.TabIndex = 12
        Me.lblFamily.Text = "Family "
        '
        'panelAll
        '
        Me.panelAll.BackColor = System.Drawing.Color.White
        Me.panelAll.Controls.Add(Me.Panel6)
        Me.panelAll.Controls.Add(Me.gbSearch2)
        Me.panelAll.Controls.Add(Me.Panel4)
        Me.panelAll.Controls.Add(Me.Panel2)
        Me.panelAll.Controls.Add(Me.panelFunction)
        Me.panelAll.Location = New System.Drawing.Point(0, -4)
        Me.panelAll.Margin = New System.Windows.Forms.Padding(4)
        Me.panelAll.Name = "panelAll"
        Me.panelAll.Size = New System.Drawing.Size(1311, 742)
        Me.panelAll.TabIndex = 0
        '
        'PRIME_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1311, 769)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.panelAll)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1326, 806)
        Me.Name = "PRIME_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRIME_Main"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlSearchParameter.ResumeLayout(False)
        Me.pnlSearchParameter.PerformLayout()
        Me.gbSearch.ResumeLayout(False)
        Me.gbSearch.PerformLayout()
        Me.gbUSB.ResumeLayout(False)
        Me.gbUSB.PerformLayout()
        Me.gbValue.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSearch2.ResumeLayout(False)
        Me.gbSearch2.PerformLayout()
        Me.panelFunction.ResumeLayout(False)
        Me.panelFunction.PerformLayout()
        CType(Me.cboStone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.gbProperty.ResumeLayout(False)
        Me.gbProperty.PerformLayout()
        Me.panelAll.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
