<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.gbUSB = New System.Windows.Forms.GroupBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.lblConnectusb = New System.Windows.Forms.Label()
        Me.gbValue = New System.Windows.Forms.GroupBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.lblHardness = New System.Windows.Forms.Label()
        Me.lblRI = New System.Windows.Forms.Label()
        Me.lblSG = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtPHardness = New System.Windows.Forms.TextBox()
        Me.txtPRI = New System.Windows.Forms.TextBox()
        Me.txtPSG = New System.Windows.Forms.TextBox()
        Me.gbProperty = New System.Windows.Forms.GroupBox()
        Me.lblFamily = New System.Windows.Forms.Label()
        Me.cboPName = New System.Windows.Forms.ComboBox()
        Me.txtPFamily = New System.Windows.Forms.TextBox()
        Me.txtPBiref = New System.Windows.Forms.TextBox()
        Me.lblBirefringence = New System.Windows.Forms.Label()
        Me.lblGoto = New System.Windows.Forms.Label()
        Me.cboGo = New System.Windows.Forms.ComboBox()
        Me.gbDic = New System.Windows.Forms.GroupBox()
        Me.gbDescript2 = New System.Windows.Forms.GroupBox()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.txtPDesc3 = New System.Windows.Forms.TextBox()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.txtPDesc2 = New System.Windows.Forms.TextBox()
        Me.txtPDesc1 = New System.Windows.Forms.TextBox()
        Me.gbGemstone = New System.Windows.Forms.GroupBox()
        Me.txtCol1 = New System.Windows.Forms.TextBox()
        Me.dtgSQL = New System.Windows.Forms.DataGridView()
        Me.txtSRI = New System.Windows.Forms.TextBox()
        Me.ltbStone = New System.Windows.Forms.ListBox()
        Me.lblTotalStone = New System.Windows.Forms.Label()
        Me.gbSearch2 = New System.Windows.Forms.GroupBox()
        Me.txtCol2 = New System.Windows.Forms.TextBox()
        Me.gbSearch = New System.Windows.Forms.GroupBox()
        Me.rdbHardness = New System.Windows.Forms.RadioButton()
        Me.txtSHardness = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSSG = New System.Windows.Forms.TextBox()
        Me.txtSName = New System.Windows.Forms.TextBox()
        Me.cboS2Color = New System.Windows.Forms.ComboBox()
        Me.ckbColor = New System.Windows.Forms.CheckBox()
        Me.rdbRI = New System.Windows.Forms.RadioButton()
        Me.rdbSG = New System.Windows.Forms.RadioButton()
        Me.txtS2Color = New System.Windows.Forms.TextBox()
        Me.btnClearAll2 = New System.Windows.Forms.Button()
        Me.ckbSG = New System.Windows.Forms.CheckBox()
        Me.ckbRI = New System.Windows.Forms.CheckBox()
        Me.ckbName = New System.Windows.Forms.CheckBox()
        Me.ckbHardness = New System.Windows.Forms.CheckBox()
        Me.txtS2Hardness = New System.Windows.Forms.TextBox()
        Me.txtS2SG = New System.Windows.Forms.TextBox()
        Me.txtS2RI = New System.Windows.Forms.TextBox()
        Me.txtS2Name = New System.Windows.Forms.TextBox()
        Me.btnSearch2 = New System.Windows.Forms.Button()
        Me.rdbName = New System.Windows.Forms.RadioButton()
        Me.panelFunction = New System.Windows.Forms.Panel()
        Me.tmrDB = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUSB = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDownload = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbGo = New System.Windows.Forms.GroupBox()
        Me.tmrAd = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrUpdateStatus = New System.Windows.Forms.Timer(Me.components)
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.panelAll = New System.Windows.Forms.Panel()
        Me.panelProd2 = New System.Windows.Forms.Panel()
        Me.pbProdN1 = New System.Windows.Forms.PictureBox()
        Me.pbProdN2 = New System.Windows.Forms.PictureBox()
        Me.pbProdN10 = New System.Windows.Forms.PictureBox()
        Me.pbProdN8 = New System.Windows.Forms.PictureBox()
        Me.pbProdThisN = New System.Windows.Forms.PictureBox()
        Me.pbProdN6 = New System.Windows.Forms.PictureBox()
        Me.pbProdN3 = New System.Windows.Forms.PictureBox()
        Me.pbProdN4 = New System.Windows.Forms.PictureBox()
        Me.pbProdN9 = New System.Windows.Forms.PictureBox()
        Me.pbProdN5 = New System.Windows.Forms.PictureBox()
        Me.pbProdN7 = New System.Windows.Forms.PictureBox()
        Me.pbLogo2 = New System.Windows.Forms.PictureBox()
        Me.panelProd1 = New System.Windows.Forms.Panel()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.pbProd9 = New System.Windows.Forms.PictureBox()
        Me.pbProd1 = New System.Windows.Forms.PictureBox()
        Me.pbProd10 = New System.Windows.Forms.PictureBox()
        Me.pbProd8 = New System.Windows.Forms.PictureBox()
        Me.pbProd6 = New System.Windows.Forms.PictureBox()
        Me.pbProd2 = New System.Windows.Forms.PictureBox()
        Me.pbProd5 = New System.Windows.Forms.PictureBox()
        Me.pbProd3 = New System.Windows.Forms.PictureBox()
        Me.pbProd4 = New System.Windows.Forms.PictureBox()
        Me.pbProd7 = New System.Windows.Forms.PictureBox()
        Me.pbProdThis = New System.Windows.Forms.PictureBox()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.gbUSB.SuspendLayout()
        Me.gbValue.SuspendLayout()
        Me.gbProperty.SuspendLayout()
        Me.gbDic.SuspendLayout()
        Me.gbDescript2.SuspendLayout()
        Me.gbGemstone.SuspendLayout()
        CType(Me.dtgSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSearch2.SuspendLayout()
        Me.gbSearch.SuspendLayout()
        Me.panelFunction.SuspendLayout()
        Me.gbGo.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.panelAll.SuspendLayout()
        Me.panelProd2.SuspendLayout()
        CType(Me.pbProdN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdThisN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdN7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelProd1.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdThis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbUSB
        '
        Me.gbUSB.BackColor = System.Drawing.Color.GhostWhite
        Me.gbUSB.Controls.Add(Me.btnReset)
        Me.gbUSB.Controls.Add(Me.lblConnectusb)
        Me.gbUSB.Controls.Add(Me.gbValue)
        Me.gbUSB.Controls.Add(Me.btnEnter)
        Me.gbUSB.Controls.Add(Me.btnConnect)
        Me.gbUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbUSB.Location = New System.Drawing.Point(3, 3)
        Me.gbUSB.Name = "gbUSB"
        Me.gbUSB.Size = New System.Drawing.Size(294, 168)
        Me.gbUSB.TabIndex = 35
        Me.gbUSB.TabStop = False
        Me.gbUSB.Text = "USB INTERFACE"
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnReset.Location = New System.Drawing.Point(203, 13)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 20)
        Me.btnReset.TabIndex = 205
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'lblConnectusb
        '
        Me.lblConnectusb.AutoSize = True
        Me.lblConnectusb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConnectusb.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblConnectusb.Location = New System.Drawing.Point(14, 18)
        Me.lblConnectusb.Name = "lblConnectusb"
        Me.lblConnectusb.Size = New System.Drawing.Size(161, 15)
        Me.lblConnectusb.TabIndex = 7
        Me.lblConnectusb.Text = "Status: Device detached"
        '
        'gbValue
        '
        Me.gbValue.Controls.Add(Me.lblDisplay)
        Me.gbValue.Location = New System.Drawing.Point(13, 71)
        Me.gbValue.Name = "gbValue"
        Me.gbValue.Size = New System.Drawing.Size(265, 93)
        Me.gbValue.TabIndex = 4
        Me.gbValue.TabStop = False
        '
        'lblDisplay
        '
        Me.lblDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 56.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDisplay.ForeColor = System.Drawing.Color.Coral
        Me.lblDisplay.Location = New System.Drawing.Point(6, 9)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(243, 81)
        Me.lblDisplay.TabIndex = 0
        Me.lblDisplay.Text = "0.000"
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEnter
        '
        Me.btnEnter.Location = New System.Drawing.Point(178, 36)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(100, 35)
        Me.btnEnter.TabIndex = 4
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(13, 36)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(159, 35)
        Me.btnConnect.TabIndex = 6
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'lblHardness
        '
        Me.lblHardness.AutoSize = True
        Me.lblHardness.Location = New System.Drawing.Point(8, 93)
        Me.lblHardness.Name = "lblHardness"
        Me.lblHardness.Size = New System.Drawing.Size(83, 16)
        Me.lblHardness.TabIndex = 197
        Me.lblHardness.Text = "Hardness :"
        '
        'lblRI
        '
        Me.lblRI.AutoSize = True
        Me.lblRI.Location = New System.Drawing.Point(8, 116)
        Me.lblRI.Name = "lblRI"
        Me.lblRI.Size = New System.Drawing.Size(39, 16)
        Me.lblRI.TabIndex = 196
        Me.lblRI.Text = "R.I. :"
        '
        'lblSG
        '
        Me.lblSG.AutoSize = True
        Me.lblSG.Location = New System.Drawing.Point(8, 139)
        Me.lblSG.Name = "lblSG"
        Me.lblSG.Size = New System.Drawing.Size(45, 16)
        Me.lblSG.TabIndex = 195
        Me.lblSG.Text = "S.G. :"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(8, 22)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(57, 16)
        Me.lblName.TabIndex = 194
        Me.lblName.Text = "Name :"
        '
        'txtPHardness
        '
        Me.txtPHardness.BackColor = System.Drawing.SystemColors.Window
        Me.txtPHardness.Location = New System.Drawing.Point(122, 90)
        Me.txtPHardness.Name = "txtPHardness"
        Me.txtPHardness.ReadOnly = True
        Me.txtPHardness.Size = New System.Drawing.Size(166, 22)
        Me.txtPHardness.TabIndex = 193
        Me.txtPHardness.Text = "-"
        '
        'txtPRI
        '
        Me.txtPRI.BackColor = System.Drawing.SystemColors.Window
        Me.txtPRI.Location = New System.Drawing.Point(122, 113)
        Me.txtPRI.Name = "txtPRI"
        Me.txtPRI.ReadOnly = True
        Me.txtPRI.Size = New System.Drawing.Size(166, 22)
        Me.txtPRI.TabIndex = 192
        Me.txtPRI.Text = "-"
        '
        'txtPSG
        '
        Me.txtPSG.BackColor = System.Drawing.SystemColors.Window
        Me.txtPSG.Location = New System.Drawing.Point(122, 136)
        Me.txtPSG.Name = "txtPSG"
        Me.txtPSG.ReadOnly = True
        Me.txtPSG.Size = New System.Drawing.Size(166, 22)
        Me.txtPSG.TabIndex = 191
        Me.txtPSG.Text = "-"
        '
        'gbProperty
        '
        Me.gbProperty.BackColor = System.Drawing.Color.GhostWhite
        Me.gbProperty.Controls.Add(Me.lblFamily)
        Me.gbProperty.Controls.Add(Me.cboPName)
        Me.gbProperty.Controls.Add(Me.txtPFamily)
        Me.gbProperty.Controls.Add(Me.txtPBiref)
        Me.gbProperty.Controls.Add(Me.lblBirefringence)
        Me.gbProperty.Controls.Add(Me.lblHardness)
        Me.gbProperty.Controls.Add(Me.lblRI)
        Me.gbProperty.Controls.Add(Me.lblSG)
        Me.gbProperty.Controls.Add(Me.txtPSG)
        Me.gbProperty.Controls.Add(Me.lblName)
        Me.gbProperty.Controls.Add(Me.txtPRI)
        Me.gbProperty.Controls.Add(Me.txtPHardness)
        Me.gbProperty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbProperty.Location = New System.Drawing.Point(3, 351)
        Me.gbProperty.Name = "gbProperty"
        Me.gbProperty.Size = New System.Drawing.Size(294, 164)
        Me.gbProperty.TabIndex = 199
        Me.gbProperty.TabStop = False
        Me.gbProperty.Text = "STONE PROPERTY DISPLAY"
        '
        'lblFamily
        '
        Me.lblFamily.AutoSize = True
        Me.lblFamily.Location = New System.Drawing.Point(8, 47)
        Me.lblFamily.Name = "lblFamily"
        Me.lblFamily.Size = New System.Drawing.Size(62, 16)
        Me.lblFamily.TabIndex = 205
        Me.lblFamily.Text = "Family :"
        '
        'cboPName
        '
        Me.cboPName.FormattingEnabled = True
        Me.cboPName.Location = New System.Drawing.Point(122, 19)
        Me.cboPName.Name = "cboPName"
        Me.cboPName.Size = New System.Drawing.Size(166, 24)
        Me.cboPName.TabIndex = 204
        '
        'txtPFamily
        '
        Me.txtPFamily.BackColor = System.Drawing.SystemColors.Window
        Me.txtPFamily.Location = New System.Drawing.Point(122, 44)
        Me.txtPFamily.Name = "txtPFamily"
        Me.txtPFamily.ReadOnly = True
        Me.txtPFamily.Size = New System.Drawing.Size(166, 22)
        Me.txtPFamily.TabIndex = 206
        Me.txtPFamily.Text = "-"
        '
        'txtPBiref
        '
        Me.txtPBiref.BackColor = System.Drawing.SystemColors.Window
        Me.txtPBiref.Location = New System.Drawing.Point(122, 67)
        Me.txtPBiref.Name = "txtPBiref"
        Me.txtPBiref.ReadOnly = True
        Me.txtPBiref.Size = New System.Drawing.Size(166, 22)
        Me.txtPBiref.TabIndex = 203
        Me.txtPBiref.Text = "-"
        '
        'lblBirefringence
        '
        Me.lblBirefringence.AutoSize = True
        Me.lblBirefringence.Location = New System.Drawing.Point(8, 70)
        Me.lblBirefringence.Name = "lblBirefringence"
        Me.lblBirefringence.Size = New System.Drawing.Size(108, 16)
        Me.lblBirefringence.TabIndex = 202
        Me.lblBirefringence.Text = "Birefringence :"
        '
        'lblGoto
        '
        Me.lblGoto.AutoSize = True
        Me.lblGoto.BackColor = System.Drawing.Color.GhostWhite
        Me.lblGoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblGoto.Location = New System.Drawing.Point(1, 14)
        Me.lblGoto.Name = "lblGoto"
        Me.lblGoto.Size = New System.Drawing.Size(55, 16)
        Me.lblGoto.TabIndex = 202
        Me.lblGoto.Text = "Go To:"
        '
        'cboGo
        '
        Me.cboGo.BackColor = System.Drawing.SystemColors.Window
        Me.cboGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cboGo.FormattingEnabled = True
        Me.cboGo.Items.AddRange(New Object() {"R.I. Reading", "Dictionary", "Contact us", "Tutorial"})
        Me.cboGo.Location = New System.Drawing.Point(56, 11)
        Me.cboGo.Name = "cboGo"
        Me.cboGo.Size = New System.Drawing.Size(164, 24)
        Me.cboGo.TabIndex = 201
        Me.cboGo.Text = "Mode"
        '
        'gbDic
        '
        Me.gbDic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDic.BackColor = System.Drawing.Color.GhostWhite
        Me.gbDic.Controls.Add(Me.gbDescript2)
        Me.gbDic.Controls.Add(Me.gbGemstone)
        Me.gbDic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbDic.Location = New System.Drawing.Point(303, 3)
        Me.gbDic.Name = "gbDic"
        Me.gbDic.Size = New System.Drawing.Size(460, 512)
        Me.gbDic.TabIndex = 203
        Me.gbDic.TabStop = False
        Me.gbDic.Text = "DICTIONARY"
        '
        'gbDescript2
        '
        Me.gbDescript2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDescript2.BackColor = System.Drawing.Color.GhostWhite
        Me.gbDescript2.Controls.Add(Me.lblDesc3)
        Me.gbDescript2.Controls.Add(Me.lblDesc2)
        Me.gbDescript2.Controls.Add(Me.txtPDesc3)
        Me.gbDescript2.Controls.Add(Me.lblDesc1)
        Me.gbDescript2.Controls.Add(Me.txtPDesc2)
        Me.gbDescript2.Controls.Add(Me.txtPDesc1)
        Me.gbDescript2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbDescript2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.gbDescript2.Location = New System.Drawing.Point(6, 296)
        Me.gbDescript2.Name = "gbDescript2"
        Me.gbDescript2.Size = New System.Drawing.Size(450, 212)
        Me.gbDescript2.TabIndex = 201
        Me.gbDescript2.TabStop = False
        Me.gbDescript2.Text = "DESCRIPTION"
        '
        'lblDesc3
        '
        Me.lblDesc3.AutoSize = True
        Me.lblDesc3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesc3.Location = New System.Drawing.Point(6, 168)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(296, 16)
        Me.lblDesc3.TabIndex = 6
        Me.lblDesc3.Text = "Other Ralrolin Products For This Stone :"
        '
        'lblDesc2
        '
        Me.lblDesc2.AutoSize = True
        Me.lblDesc2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesc2.Location = New System.Drawing.Point(6, 60)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(133, 16)
        Me.lblDesc2.TabIndex = 5
        Me.lblDesc2.Text = "Other Information :"
        '
        'txtPDesc3
        '
        Me.txtPDesc3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPDesc3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPDesc3.Location = New System.Drawing.Point(6, 187)
        Me.txtPDesc3.Multiline = True
        Me.txtPDesc3.Name = "txtPDesc3"
        Me.txtPDesc3.ReadOnly = True
        Me.txtPDesc3.Size = New System.Drawing.Size(440, 20)
        Me.txtPDesc3.TabIndex = 3
        '
        'lblDesc1
        '
        Me.lblDesc1.AutoSize = True
        Me.lblDesc1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesc1.Location = New System.Drawing.Point(6, 20)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(137, 16)
        Me.lblDesc1.TabIndex = 4
        Me.lblDesc1.Text = "Common Sources :"
        '
        'txtPDesc2
        '
        Me.txtPDesc2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPDesc2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPDesc2.Location = New System.Drawing.Point(6, 79)
        Me.txtPDesc2.Multiline = True
        Me.txtPDesc2.Name = "txtPDesc2"
        Me.txtPDesc2.ReadOnly = True
        Me.txtPDesc2.Size = New System.Drawing.Size(440, 86)
        Me.txtPDesc2.TabIndex = 2
        Me.txtPDesc2.Text = "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "D" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E"
        '
        'txtPDesc1
        '
        Me.txtPDesc1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPDesc1.BackColor = System.Drawing.SystemColors.Window
        Me.txtPDesc1.Location = New System.Drawing.Point(6, 37)
        Me.txtPDesc1.Multiline = True
        Me.txtPDesc1.Name = "txtPDesc1"
        Me.txtPDesc1.ReadOnly = True
        Me.txtPDesc1.Size = New System.Drawing.Size(440, 20)
        Me.txtPDesc1.TabIndex = 1
        '
        'gbGemstone
        '
        Me.gbGemstone.AccessibleDescription = ""
        Me.gbGemstone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbGemstone.BackColor = System.Drawing.Color.GhostWhite
        Me.gbGemstone.Controls.Add(Me.txtCol1)
        Me.gbGemstone.Controls.Add(Me.dtgSQL)
        Me.gbGemstone.Controls.Add(Me.txtSRI)
        Me.gbGemstone.Controls.Add(Me.ltbStone)
        Me.gbGemstone.Controls.Add(Me.lblTotalStone)
        Me.gbGemstone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbGemstone.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.gbGemstone.Location = New System.Drawing.Point(6, 16)
        Me.gbGemstone.Name = "gbGemstone"
        Me.gbGemstone.Size = New System.Drawing.Size(450, 274)
        Me.gbGemstone.TabIndex = 200
        Me.gbGemstone.TabStop = False
        Me.gbGemstone.Text = "GEM STONES"
        '
        'txtCol1
        '
        Me.txtCol1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.txtCol1.Location = New System.Drawing.Point(39, 185)
        Me.txtCol1.Name = "txtCol1"
        Me.txtCol1.Size = New System.Drawing.Size(40, 22)
        Me.txtCol1.TabIndex = 208
        '
        'dtgSQL
        '
        Me.dtgSQL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgSQL.Location = New System.Drawing.Point(243, 21)
        Me.dtgSQL.Name = "dtgSQL"
        Me.dtgSQL.ReadOnly = True
        Me.dtgSQL.Size = New System.Drawing.Size(188, 176)
        Me.dtgSQL.TabIndex = 0
        '
        'txtSRI
        '
        Me.txtSRI.BackColor = System.Drawing.SystemColors.Window
        Me.txtSRI.Location = New System.Drawing.Point(-128, 267)
        Me.txtSRI.Name = "txtSRI"
        Me.txtSRI.Size = New System.Drawing.Size(166, 22)
        Me.txtSRI.TabIndex = 205
        '
        'ltbStone
        '
        Me.ltbStone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ltbStone.BackColor = System.Drawing.SystemColors.MenuBar
        Me.ltbStone.FormattingEnabled = True
        Me.ltbStone.ItemHeight = 16
        Me.ltbStone.Location = New System.Drawing.Point(20, 21)
        Me.ltbStone.Name = "ltbStone"
        Me.ltbStone.Size = New System.Drawing.Size(411, 228)
        Me.ltbStone.TabIndex = 0
        '
        'lblTotalStone
        '
        Me.lblTotalStone.AutoSize = True
        Me.lblTotalStone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTotalStone.Location = New System.Drawing.Point(17, 252)
        Me.lblTotalStone.Name = "lblTotalStone"
        Me.lblTotalStone.Size = New System.Drawing.Size(88, 16)
        Me.lblTotalStone.TabIndex = 199
        Me.lblTotalStone.Text = "Total Stone"
        '
        'gbSearch2
        '
        Me.gbSearch2.BackColor = System.Drawing.Color.GhostWhite
        Me.gbSearch2.Controls.Add(Me.txtCol2)
        Me.gbSearch2.Controls.Add(Me.gbSearch)
        Me.gbSearch2.Controls.Add(Me.txtSSG)
        Me.gbSearch2.Controls.Add(Me.txtSName)
        Me.gbSearch2.Controls.Add(Me.cboS2Color)
        Me.gbSearch2.Controls.Add(Me.ckbColor)
        Me.gbSearch2.Controls.Add(Me.rdbRI)
        Me.gbSearch2.Controls.Add(Me.rdbSG)
        Me.gbSearch2.Controls.Add(Me.txtS2Color)
        Me.gbSearch2.Controls.Add(Me.btnClearAll2)
        Me.gbSearch2.Controls.Add(Me.ckbSG)
        Me.gbSearch2.Controls.Add(Me.ckbRI)
        Me.gbSearch2.Controls.Add(Me.ckbName)
        Me.gbSearch2.Controls.Add(Me.ckbHardness)
        Me.gbSearch2.Controls.Add(Me.txtS2Hardness)
        Me.gbSearch2.Controls.Add(Me.txtS2SG)
        Me.gbSearch2.Controls.Add(Me.txtS2RI)
        Me.gbSearch2.Controls.Add(Me.txtS2Name)
        Me.gbSearch2.Controls.Add(Me.btnSearch2)
        Me.gbSearch2.Controls.Add(Me.rdbName)
        Me.gbSearch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbSearch2.Location = New System.Drawing.Point(3, 173)
        Me.gbSearch2.Name = "gbSearch2"
        Me.gbSearch2.Size = New System.Drawing.Size(294, 176)
        Me.gbSearch2.TabIndex = 204
        Me.gbSearch2.TabStop = False
        Me.gbSearch2.Text = "SEARCH PARAMETER"
        '
        'txtCol2
        '
        Me.txtCol2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.txtCol2.Location = New System.Drawing.Point(254, 113)
        Me.txtCol2.Name = "txtCol2"
        Me.txtCol2.Size = New System.Drawing.Size(40, 22)
        Me.txtCol2.TabIndex = 208
        '
        'gbSearch
        '
        Me.gbSearch.BackColor = System.Drawing.Color.GhostWhite
        Me.gbSearch.Controls.Add(Me.rdbHardness)
        Me.gbSearch.Controls.Add(Me.txtSHardness)
        Me.gbSearch.Controls.Add(Me.btnSearch)
        Me.gbSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbSearch.Location = New System.Drawing.Point(81, 31)
        Me.gbSearch.Name = "gbSearch"
        Me.gbSearch.Size = New System.Drawing.Size(197, 49)
        Me.gbSearch.TabIndex = 36
        Me.gbSearch.TabStop = False
        Me.gbSearch.Text = "SEARCH PARAMETER"
        '
        'rdbHardness
        '
        Me.rdbHardness.AutoSize = True
        Me.rdbHardness.Location = New System.Drawing.Point(11, 22)
        Me.rdbHardness.Name = "rdbHardness"
        Me.rdbHardness.Size = New System.Drawing.Size(93, 20)
        Me.rdbHardness.TabIndex = 3
        Me.rdbHardness.TabStop = True
        Me.rdbHardness.Text = "Hardness"
        Me.rdbHardness.UseVisualStyleBackColor = True
        '
        'txtSHardness
        '
        Me.txtSHardness.BackColor = System.Drawing.SystemColors.Window
        Me.txtSHardness.Location = New System.Drawing.Point(122, 21)
        Me.txtSHardness.Name = "txtSHardness"
        Me.txtSHardness.Size = New System.Drawing.Size(166, 22)
        Me.txtSHardness.TabIndex = 207
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(23, 143)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(255, 48)
        Me.btnSearch.TabIndex = 200
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSSG
        '
        Me.txtSSG.BackColor = System.Drawing.SystemColors.Window
        Me.txtSSG.Location = New System.Drawing.Point(178, 113)
        Me.txtSSG.Name = "txtSSG"
        Me.txtSSG.Size = New System.Drawing.Size(166, 22)
        Me.txtSSG.TabIndex = 206
        '
        'txtSName
        '
        Me.txtSName.BackColor = System.Drawing.SystemColors.Window
        Me.txtSName.Location = New System.Drawing.Point(134, 72)
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(166, 22)
        Me.txtSName.TabIndex = 204
        '
        'cboS2Color
        '
        Me.cboS2Color.FormattingEnabled = True
        Me.cboS2Color.Location = New System.Drawing.Point(122, 19)
        Me.cboS2Color.Name = "cboS2Color"
        Me.cboS2Color.Size = New System.Drawing.Size(138, 24)
        Me.cboS2Color.TabIndex = 200
        '
        'ckbColor
        '
        Me.ckbColor.AutoSize = True
        Me.ckbColor.Location = New System.Drawing.Point(11, 21)
        Me.ckbColor.Name = "ckbColor"
        Me.ckbColor.Size = New System.Drawing.Size(64, 20)
        Me.ckbColor.TabIndex = 215
        Me.ckbColor.Text = "Color"
        Me.ckbColor.UseVisualStyleBackColor = True
        '
        'rdbRI
        '
        Me.rdbRI.AutoSize = True
        Me.rdbRI.Location = New System.Drawing.Point(105, 105)
        Me.rdbRI.Name = "rdbRI"
        Me.rdbRI.Size = New System.Drawing.Size(49, 20)
        Me.rdbRI.TabIndex = 1
        Me.rdbRI.TabStop = True
        Me.rdbRI.Text = "R.I."
        Me.rdbRI.UseVisualStyleBackColor = True
        '
        'rdbSG
        '
        Me.rdbSG.AutoSize = True
        Me.rdbSG.Location = New System.Drawing.Point(92, 118)
        Me.rdbSG.Name = "rdbSG"
        Me.rdbSG.Size = New System.Drawing.Size(55, 20)
        Me.rdbSG.TabIndex = 2
        Me.rdbSG.TabStop = True
        Me.rdbSG.Text = "S.G."
        Me.rdbSG.UseVisualStyleBackColor = True
        '
        'txtS2Color
        '
        Me.txtS2Color.BackColor = System.Drawing.SystemColors.Window
        Me.txtS2Color.Location = New System.Drawing.Point(266, 20)
        Me.txtS2Color.Name = "txtS2Color"
        Me.txtS2Color.Size = New System.Drawing.Size(22, 22)
        Me.txtS2Color.TabIndex = 214
        '
        'btnClearAll2
        '
        Me.btnClearAll2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClearAll2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll2.Location = New System.Drawing.Point(11, 137)
        Me.btnClearAll2.Name = "btnClearAll2"
        Me.btnClearAll2.Size = New System.Drawing.Size(105, 35)
        Me.btnClearAll2.TabIndex = 213
        Me.btnClearAll2.Text = "Clear all"
        Me.btnClearAll2.UseVisualStyleBackColor = True
        '
        'ckbSG
        '
        Me.ckbSG.AutoSize = True
        Me.ckbSG.Location = New System.Drawing.Point(11, 115)
        Me.ckbSG.Name = "ckbSG"
        Me.ckbSG.Size = New System.Drawing.Size(56, 20)
        Me.ckbSG.TabIndex = 212
        Me.ckbSG.Text = "S.G."
        Me.ckbSG.UseVisualStyleBackColor = True
        '
        'ckbRI
        '
        Me.ckbRI.AutoSize = True
        Me.ckbRI.Location = New System.Drawing.Point(11, 92)
        Me.ckbRI.Name = "ckbRI"
        Me.ckbRI.Size = New System.Drawing.Size(50, 20)
        Me.ckbRI.TabIndex = 211
        Me.ckbRI.Text = "R.I."
        Me.ckbRI.UseVisualStyleBackColor = True
        '
        'ckbName
        '
        Me.ckbName.AutoSize = True
        Me.ckbName.Location = New System.Drawing.Point(11, 69)
        Me.ckbName.Name = "ckbName"
        Me.ckbName.Size = New System.Drawing.Size(68, 20)
        Me.ckbName.TabIndex = 210
        Me.ckbName.Text = "Name"
        Me.ckbName.UseVisualStyleBackColor = True
        '
        'ckbHardness
        '
        Me.ckbHardness.AutoSize = True
        Me.ckbHardness.Location = New System.Drawing.Point(11, 46)
        Me.ckbHardness.Name = "ckbHardness"
        Me.ckbHardness.Size = New System.Drawing.Size(94, 20)
        Me.ckbHardness.TabIndex = 209
        Me.ckbHardness.Text = "Hardness"
        Me.ckbHardness.UseVisualStyleBackColor = True
        '
        'txtS2Hardness
        '
        Me.txtS2Hardness.BackColor = System.Drawing.SystemColors.Window
        Me.txtS2Hardness.Location = New System.Drawing.Point(122, 44)
        Me.txtS2Hardness.Name = "txtS2Hardness"
        Me.txtS2Hardness.Size = New System.Drawing.Size(166, 22)
        Me.txtS2Hardness.TabIndex = 207
        '
        'txtS2SG
        '
        Me.txtS2SG.BackColor = System.Drawing.SystemColors.Window
        Me.txtS2SG.Location = New System.Drawing.Point(122, 113)
        Me.txtS2SG.Name = "txtS2SG"
        Me.txtS2SG.Size = New System.Drawing.Size(166, 22)
        Me.txtS2SG.TabIndex = 206
        '
        'txtS2RI
        '
        Me.txtS2RI.BackColor = System.Drawing.SystemColors.Window
        Me.txtS2RI.Location = New System.Drawing.Point(122, 90)
        Me.txtS2RI.Name = "txtS2RI"
        Me.txtS2RI.Size = New System.Drawing.Size(166, 22)
        Me.txtS2RI.TabIndex = 205
        '
        'txtS2Name
        '
        Me.txtS2Name.BackColor = System.Drawing.SystemColors.Window
        Me.txtS2Name.Location = New System.Drawing.Point(122, 67)
        Me.txtS2Name.Name = "txtS2Name"
        Me.txtS2Name.Size = New System.Drawing.Size(166, 22)
        Me.txtS2Name.TabIndex = 204
        '
        'btnSearch2
        '
        Me.btnSearch2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSearch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch2.Location = New System.Drawing.Point(122, 137)
        Me.btnSearch2.Name = "btnSearch2"
        Me.btnSearch2.Size = New System.Drawing.Size(166, 35)
        Me.btnSearch2.TabIndex = 200
        Me.btnSearch2.Text = "Search"
        Me.btnSearch2.UseVisualStyleBackColor = True
        '
        'rdbName
        '
        Me.rdbName.AutoSize = True
        Me.rdbName.Location = New System.Drawing.Point(87, 79)
        Me.rdbName.Name = "rdbName"
        Me.rdbName.Size = New System.Drawing.Size(67, 20)
        Me.rdbName.TabIndex = 0
        Me.rdbName.TabStop = True
        Me.rdbName.Text = "Name"
        Me.rdbName.UseVisualStyleBackColor = True
        '
        'panelFunction
        '
        Me.panelFunction.Controls.Add(Me.gbSearch2)
        Me.panelFunction.Controls.Add(Me.gbUSB)
        Me.panelFunction.Controls.Add(Me.gbProperty)
        Me.panelFunction.Controls.Add(Me.gbDic)
        Me.panelFunction.Enabled = False
        Me.panelFunction.Location = New System.Drawing.Point(12, 3)
        Me.panelFunction.Name = "panelFunction"
        Me.panelFunction.Size = New System.Drawing.Size(768, 516)
        Me.panelFunction.TabIndex = 204
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'gbGo
        '
        Me.gbGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbGo.Controls.Add(Me.lblGoto)
        Me.gbGo.Controls.Add(Me.cboGo)
        Me.gbGo.Enabled = False
        Me.gbGo.Location = New System.Drawing.Point(777, 3)
        Me.gbGo.Name = "gbGo"
        Me.gbGo.Size = New System.Drawing.Size(226, 40)
        Me.gbGo.TabIndex = 206
        Me.gbGo.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 558)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1098, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 207
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(50, 16)
        Me.ToolStripProgressBar1.Step = 1
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel1.Text = "Done"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel2.Text = "SN#"
        '
        'lblCopyright
        '
        Me.lblCopyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.SystemColors.Control
        Me.lblCopyright.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(792, 562)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright.Size = New System.Drawing.Size(294, 14)
        Me.lblCopyright.TabIndex = 208
        Me.lblCopyright.Text = "Copyright © 2022-2023 Ralrolin Instruments Pte Ltd."
        '
        'panelAll
        '
        Me.panelAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelAll.Controls.Add(Me.panelProd2)
        Me.panelAll.Controls.Add(Me.panelFunction)
        Me.panelAll.Controls.Add(Me.gbGo)
        Me.panelAll.Controls.Add(Me.panelProd1)
        Me.panelAll.Location = New System.Drawing.Point(0, 1)
        Me.panelAll.Name = "panelAll"
        Me.panelAll.Size = New System.Drawing.Size(1098, 521)
        Me.panelAll.TabIndex = 209
        '
        'panelProd2
        '
        Me.panelProd2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelProd2.Controls.Add(Me.pbProdN1)
        Me.panelProd2.Controls.Add(Me.pbProdN2)
        Me.panelProd2.Controls.Add(Me.pbProdN10)
        Me.panelProd2.Controls.Add(Me.pbProdN8)
        Me.panelProd2.Controls.Add(Me.pbProdThisN)
        Me.panelProd2.Controls.Add(Me.pbProdN6)
        Me.panelProd2.Controls.Add(Me.pbProdN3)
        Me.panelProd2.Controls.Add(Me.pbProdN4)
        Me.panelProd2.Controls.Add(Me.pbProdN9)
        Me.panelProd2.Controls.Add(Me.pbProdN5)
        Me.panelProd2.Controls.Add(Me.pbProdN7)
        Me.panelProd2.Controls.Add(Me.pbLogo2)
        Me.panelProd2.Location = New System.Drawing.Point(910, 49)
        Me.panelProd2.Name = "panelProd2"
        Me.panelProd2.Size = New System.Drawing.Size(182, 465)
        Me.panelProd2.TabIndex = 208
        '
        'pbProdN1
        '
        Me.pbProdN1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN1.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN1.Location = New System.Drawing.Point(0, 49)
        Me.pbProdN1.Name = "pbProdN1"
        Me.pbProdN1.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN1.TabIndex = 215
        Me.pbProdN1.TabStop = False
        Me.pbProdN1.Tag = ""
        Me.pbProdN1.Visible = False
        '
        'pbProdN2
        '
        Me.pbProdN2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN2.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN2.Location = New System.Drawing.Point(94, 49)
        Me.pbProdN2.Name = "pbProdN2"
        Me.pbProdN2.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN2.TabIndex = 216
        Me.pbProdN2.TabStop = False
        Me.pbProdN2.Tag = ""
        Me.pbProdN2.Visible = False
        '
        'pbProdN10
        '
        Me.pbProdN10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN10.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN10.Location = New System.Drawing.Point(94, 385)
        Me.pbProdN10.Name = "pbProdN10"
        Me.pbProdN10.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN10.TabIndex = 214
        Me.pbProdN10.TabStop = False
        Me.pbProdN10.Tag = ""
        Me.pbProdN10.Visible = False
        '
        'pbProdN8
        '
        Me.pbProdN8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN8.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN8.Location = New System.Drawing.Point(94, 301)
        Me.pbProdN8.Name = "pbProdN8"
        Me.pbProdN8.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN8.TabIndex = 213
        Me.pbProdN8.TabStop = False
        Me.pbProdN8.Tag = ""
        Me.pbProdN8.Visible = False
        '
        'pbProdThisN
        '
        Me.pbProdThisN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdThisN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdThisN.Image = My.Resources.Resources.PRIM_BGsm
        Me.pbProdThisN.Location = New System.Drawing.Point(0, 45)
        Me.pbProdThisN.Name = "pbProdThisN"
        Me.pbProdThisN.Size = New System.Drawing.Size(182, 84)
        Me.pbProdThisN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdThisN.TabIndex = 209
        Me.pbProdThisN.TabStop = False
        Me.pbProdThisN.Visible = False
        '
        'pbProdN6
        '
        Me.pbProdN6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN6.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN6.Location = New System.Drawing.Point(94, 217)
        Me.pbProdN6.Name = "pbProdN6"
        Me.pbProdN6.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN6.TabIndex = 212
        Me.pbProdN6.TabStop = False
        Me.pbProdN6.Tag = ""
        Me.pbProdN6.Visible = False
        '
        'pbProdN3
        '
        Me.pbProdN3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN3.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN3.Location = New System.Drawing.Point(0, 133)
        Me.pbProdN3.Name = "pbProdN3"
        Me.pbProdN3.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN3.TabIndex = 208
        Me.pbProdN3.TabStop = False
        Me.pbProdN3.Tag = ""
        Me.pbProdN3.Visible = False
        '
        'pbProdN4
        '
        Me.pbProdN4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN4.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN4.Location = New System.Drawing.Point(94, 133)
        Me.pbProdN4.Name = "pbProdN4"
        Me.pbProdN4.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN4.TabIndex = 209
        Me.pbProdN4.TabStop = False
        Me.pbProdN4.Tag = ""
        Me.pbProdN4.Visible = False
        '
        'pbProdN9
        '
        Me.pbProdN9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN9.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN9.Location = New System.Drawing.Point(0, 385)
        Me.pbProdN9.Name = "pbProdN9"
        Me.pbProdN9.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN9.TabIndex = 212
        Me.pbProdN9.TabStop = False
        Me.pbProdN9.Tag = ""
        Me.pbProdN9.Visible = False
        '
        'pbProdN5
        '
        Me.pbProdN5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN5.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN5.Location = New System.Drawing.Point(0, 217)
        Me.pbProdN5.Name = "pbProdN5"
        Me.pbProdN5.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN5.TabIndex = 210
        Me.pbProdN5.TabStop = False
        Me.pbProdN5.Tag = ""
        Me.pbProdN5.Visible = False
        '
        'pbProdN7
        '
        Me.pbProdN7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdN7.Image = My.Resources.Resources.a1b2_bg
        Me.pbProdN7.Location = New System.Drawing.Point(0, 301)
        Me.pbProdN7.Name = "pbProdN7"
        Me.pbProdN7.Size = New System.Drawing.Size(88, 80)
        Me.pbProdN7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProdN7.TabIndex = 211
        Me.pbProdN7.TabStop = False
        Me.pbProdN7.Tag = ""
        Me.pbProdN7.Visible = False
        '
        'pbLogo2
        '
        Me.pbLogo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogo2.ErrorImage = Nothing
        Me.pbLogo2.Image = CType(resources.GetObject("pbLogo2.Image"), System.Drawing.Image)
        Me.pbLogo2.InitialImage = Nothing
        Me.pbLogo2.Location = New System.Drawing.Point(-3, 1)
        Me.pbLogo2.Name = "pbLogo2"
        Me.pbLogo2.Size = New System.Drawing.Size(182, 42)
        Me.pbLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLogo2.TabIndex = 208
        Me.pbLogo2.TabStop = False
        '
        'panelProd1
        '
        Me.panelProd1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelProd1.Controls.Add(Me.pbLogo)
        Me.panelProd1.Controls.Add(Me.pbProd9)
        Me.panelProd1.Controls.Add(Me.pbProd1)
        Me.panelProd1.Controls.Add(Me.pbProd10)
        Me.panelProd1.Controls.Add(Me.pbProd8)
        Me.panelProd1.Controls.Add(Me.pbProd6)
        Me.panelProd1.Controls.Add(Me.pbProd2)
        Me.panelProd1.Controls.Add(Me.pbProd5)
        Me.panelProd1.Controls.Add(Me.pbProd3)
        Me.panelProd1.Controls.Add(Me.pbProd4)
        Me.panelProd1.Controls.Add(Me.pbProd7)
        Me.panelProd1.Controls.Add(Me.pbProdThis)
        Me.panelProd1.Location = New System.Drawing.Point(777, 45)
        Me.panelProd1.Name = "panelProd1"
        Me.panelProd1.Size = New System.Drawing.Size(226, 572)
        Me.panelProd1.TabIndex = 207
        '
        'pbLogo
        '
        Me.pbLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogo.ErrorImage = Nothing
        Me.pbLogo.Image = My.Resources.Resources.logo7
        Me.pbLogo.InitialImage = Nothing
        Me.pbLogo.Location = New System.Drawing.Point(0, 0)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(226, 52)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLogo.TabIndex = 33
        Me.pbLogo.TabStop = False
        '
        'pbProd9
        '
        Me.pbProd9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd9.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd9.Location = New System.Drawing.Point(0, 472)
        Me.pbProd9.Name = "pbProd9"
        Me.pbProd9.Size = New System.Drawing.Size(110, 100)
        Me.pbProd9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd9.TabIndex = 31
        Me.pbProd9.TabStop = False
        Me.pbProd9.Visible = False
        '
        'pbProd1
        '
        Me.pbProd1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd1.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd1.Location = New System.Drawing.Point(0, 60)
        Me.pbProd1.Name = "pbProd1"
        Me.pbProd1.Size = New System.Drawing.Size(110, 100)
        Me.pbProd1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd1.TabIndex = 23
        Me.pbProd1.TabStop = False
        Me.pbProd1.Tag = ""
        Me.pbProd1.Visible = False
        '
        'pbProd10
        '
        Me.pbProd10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd10.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd10.Location = New System.Drawing.Point(116, 472)
        Me.pbProd10.Name = "pbProd10"
        Me.pbProd10.Size = New System.Drawing.Size(110, 100)
        Me.pbProd10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd10.TabIndex = 32
        Me.pbProd10.TabStop = False
        Me.pbProd10.Visible = False
        '
        'pbProd8
        '
        Me.pbProd8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd8.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd8.Location = New System.Drawing.Point(116, 369)
        Me.pbProd8.Name = "pbProd8"
        Me.pbProd8.Size = New System.Drawing.Size(110, 100)
        Me.pbProd8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd8.TabIndex = 30
        Me.pbProd8.TabStop = False
        Me.pbProd8.Visible = False
        '
        'pbProd6
        '
        Me.pbProd6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd6.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd6.Location = New System.Drawing.Point(116, 266)
        Me.pbProd6.Name = "pbProd6"
        Me.pbProd6.Size = New System.Drawing.Size(110, 100)
        Me.pbProd6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd6.TabIndex = 28
        Me.pbProd6.TabStop = False
        Me.pbProd6.Visible = False
        '
        'pbProd2
        '
        Me.pbProd2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd2.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd2.Location = New System.Drawing.Point(116, 60)
        Me.pbProd2.Name = "pbProd2"
        Me.pbProd2.Size = New System.Drawing.Size(110, 100)
        Me.pbProd2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd2.TabIndex = 24
        Me.pbProd2.TabStop = False
        Me.pbProd2.Visible = False
        '
        'pbProd5
        '
        Me.pbProd5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd5.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd5.Location = New System.Drawing.Point(0, 266)
        Me.pbProd5.Name = "pbProd5"
        Me.pbProd5.Size = New System.Drawing.Size(110, 100)
        Me.pbProd5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd5.TabIndex = 27
        Me.pbProd5.TabStop = False
        Me.pbProd5.Visible = False
        '
        'pbProd3
        '
        Me.pbProd3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd3.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd3.Location = New System.Drawing.Point(0, 163)
        Me.pbProd3.Name = "pbProd3"
        Me.pbProd3.Size = New System.Drawing.Size(110, 100)
        Me.pbProd3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd3.TabIndex = 25
        Me.pbProd3.TabStop = False
        Me.pbProd3.Visible = False
        '
        'pbProd4
        '
        Me.pbProd4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd4.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd4.Location = New System.Drawing.Point(116, 163)
        Me.pbProd4.Name = "pbProd4"
        Me.pbProd4.Size = New System.Drawing.Size(110, 100)
        Me.pbProd4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd4.TabIndex = 26
        Me.pbProd4.TabStop = False
        Me.pbProd4.Visible = False
        '
        'pbProd7
        '
        Me.pbProd7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProd7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProd7.Image = My.Resources.Resources.a1b2_bg
        Me.pbProd7.Location = New System.Drawing.Point(0, 369)
        Me.pbProd7.Name = "pbProd7"
        Me.pbProd7.Size = New System.Drawing.Size(110, 100)
        Me.pbProd7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd7.TabIndex = 29
        Me.pbProd7.TabStop = False
        Me.pbProd7.Visible = False
        '
        'pbProdThis
        '
        Me.pbProdThis.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbProdThis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbProdThis.Image = My.Resources.Resources.PRIM_BGs
        Me.pbProdThis.Location = New System.Drawing.Point(0, 56)
        Me.pbProdThis.Name = "pbProdThis"
        Me.pbProdThis.Size = New System.Drawing.Size(226, 104)
        Me.pbProdThis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdThis.TabIndex = 205
        Me.pbProdThis.TabStop = False
        Me.pbProdThis.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1098, 580)
        Me.Controls.Add(Me.panelAll)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.gbUSB.ResumeLayout(False)
        Me.gbUSB.PerformLayout()
        Me.gbValue.ResumeLayout(False)
        Me.gbProperty.ResumeLayout(False)
        Me.gbProperty.PerformLayout()
        Me.gbDic.ResumeLayout(False)
        Me.gbDescript2.ResumeLayout(False)
        Me.gbDescript2.PerformLayout()
        Me.gbGemstone.ResumeLayout(False)
        Me.gbGemstone.PerformLayout()
        CType(Me.dtgSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSearch2.ResumeLayout(False)
        Me.gbSearch2.PerformLayout()
        Me.gbSearch.ResumeLayout(False)
        Me.gbSearch.PerformLayout()
        Me.panelFunction.ResumeLayout(False)
        Me.gbGo.ResumeLayout(False)
        Me.gbGo.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panelAll.ResumeLayout(False)
        Me.panelProd2.ResumeLayout(False)
        Me.panelProd2.PerformLayout()
        CType(Me.pbProdN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdThisN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdN7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelProd1.ResumeLayout(False)
        Me.panelProd1.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdThis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbProd10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProd1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents gbUSB As System.Windows.Forms.GroupBox
    Friend WithEvents gbValue As System.Windows.Forms.GroupBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents lblHardness As System.Windows.Forms.Label
    Friend WithEvents lblRI As System.Windows.Forms.Label
    Friend WithEvents lblSG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtPHardness As System.Windows.Forms.TextBox
    Friend WithEvents txtPRI As System.Windows.Forms.TextBox
    Friend WithEvents txtPSG As System.Windows.Forms.TextBox
    Friend WithEvents gbProperty As System.Windows.Forms.GroupBox
    Friend WithEvents lblConnectusb As System.Windows.Forms.Label
    Friend WithEvents txtPBiref As System.Windows.Forms.TextBox
    Friend WithEvents lblBirefringence As System.Windows.Forms.Label
    Friend WithEvents lblGoto As System.Windows.Forms.Label
    Friend WithEvents cboGo As System.Windows.Forms.ComboBox
    Friend WithEvents gbDic As System.Windows.Forms.GroupBox
    Friend WithEvents dtgSQL As System.Windows.Forms.DataGridView
    Friend WithEvents cboPName As System.Windows.Forms.ComboBox
    Friend WithEvents lblTotalStone As System.Windows.Forms.Label
    Friend WithEvents lblFamily As System.Windows.Forms.Label
    Friend WithEvents txtPFamily As System.Windows.Forms.TextBox
    Friend WithEvents ltbStone As System.Windows.Forms.ListBox
    Friend WithEvents gbDescript2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbGemstone As System.Windows.Forms.GroupBox
    Friend WithEvents gbSearch2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCol2 As System.Windows.Forms.TextBox
    Friend WithEvents txtS2Hardness As System.Windows.Forms.TextBox
    Friend WithEvents txtS2SG As System.Windows.Forms.TextBox
    Friend WithEvents txtS2RI As System.Windows.Forms.TextBox
    Friend WithEvents txtS2Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch2 As System.Windows.Forms.Button
    Friend WithEvents ckbSG As System.Windows.Forms.CheckBox
    Friend WithEvents ckbRI As System.Windows.Forms.CheckBox
    Friend WithEvents ckbName As System.Windows.Forms.CheckBox
    Friend WithEvents ckbHardness As System.Windows.Forms.CheckBox
    Friend WithEvents panelFunction As System.Windows.Forms.Panel
    Friend WithEvents btnClearAll2 As System.Windows.Forms.Button
    Friend WithEvents ckbColor As System.Windows.Forms.CheckBox
    Friend WithEvents txtS2Color As System.Windows.Forms.TextBox
    Friend WithEvents tmrDB As System.Windows.Forms.Timer
    Friend WithEvents tmrUSB As System.Windows.Forms.Timer
    Friend WithEvents txtPDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents cboS2Color As System.Windows.Forms.ComboBox
    Friend WithEvents tmrDownload As System.Windows.Forms.Timer
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents pbProdThis As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents gbGo As System.Windows.Forms.GroupBox
    Friend WithEvents tmrAd As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tmrUpdateStatus As System.Windows.Forms.Timer
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents panelAll As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents gbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents txtCol1 As System.Windows.Forms.TextBox
    Friend WithEvents rdbHardness As System.Windows.Forms.RadioButton
    Friend WithEvents txtSHardness As System.Windows.Forms.TextBox
    Friend WithEvents txtSSG As System.Windows.Forms.TextBox
    Friend WithEvents txtSRI As System.Windows.Forms.TextBox
    Friend WithEvents txtSName As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbSG As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRI As System.Windows.Forms.RadioButton
    Friend WithEvents rdbName As System.Windows.Forms.RadioButton
    Friend WithEvents panelProd1 As System.Windows.Forms.Panel
    Friend WithEvents pbProdN3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdThisN As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents panelProd2 As System.Windows.Forms.Panel
    Friend WithEvents pbProdN1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProdN2 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

End Class
