<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRIME_MainNew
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRIME_MainNew))
    Me.gbUSB = New System.Windows.Forms.GroupBox()
    Me.gbValue = New System.Windows.Forms.GroupBox()
    Me.lblDisplay = New System.Windows.Forms.Label()
    Me.lblConnectusb = New System.Windows.Forms.Label()
    Me.btnReset = New System.Windows.Forms.Button()
    Me.btnEnter = New System.Windows.Forms.Button()
    Me.btnConnect = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.gbProperty = New System.Windows.Forms.GroupBox()
    Me.cboPName = New System.Windows.Forms.ComboBox()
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
    Me.lblName = New System.Windows.Forms.Label()
    Me.lblRalrolin = New System.Windows.Forms.Label()
    Me.tmrAd = New System.Windows.Forms.Timer(Me.components)
    Me.tmrUpdateStatus = New System.Windows.Forms.Timer(Me.components)
    Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
    Me.tmrDownload = New System.Windows.Forms.Timer(Me.components)
    Me.tmrUSB = New System.Windows.Forms.Timer(Me.components)
    Me.tmrDB = New System.Windows.Forms.Timer(Me.components)
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.panelAll = New System.Windows.Forms.Panel()
    Me.gbSearch2 = New System.Windows.Forms.GroupBox()
    Me.txtCol2 = New System.Windows.Forms.TextBox()
    Me.txtS2Name = New System.Windows.Forms.TextBox()
    Me.ckbName = New System.Windows.Forms.CheckBox()
    Me.txtS2Color = New System.Windows.Forms.TextBox()
    Me.btnSearch2 = New System.Windows.Forms.Button()
    Me.btnClearAll2 = New System.Windows.Forms.Button()
    Me.txtS2SG = New System.Windows.Forms.TextBox()
    Me.txtS2RI = New System.Windows.Forms.TextBox()
    Me.txtS2Hardness = New System.Windows.Forms.TextBox()
    Me.cboS2Color = New System.Windows.Forms.ComboBox()
    Me.ckbSG = New System.Windows.Forms.CheckBox()
    Me.ckbRI = New System.Windows.Forms.CheckBox()
    Me.ckbHardness = New System.Windows.Forms.CheckBox()
    Me.ckbColor = New System.Windows.Forms.CheckBox()
    Me.btnSearch = New System.Windows.Forms.Button()
    Me.panelProd2 = New System.Windows.Forms.Panel()
    Me.panelProd1 = New System.Windows.Forms.Panel()
    Me.pbProd1 = New System.Windows.Forms.PictureBox()
    Me.pbProd10 = New System.Windows.Forms.PictureBox()
    Me.pbProd9 = New System.Windows.Forms.PictureBox()
    Me.pbProd8 = New System.Windows.Forms.PictureBox()
    Me.pbProd7 = New System.Windows.Forms.PictureBox()
    Me.pbProd5 = New System.Windows.Forms.PictureBox()
    Me.pbProd4 = New System.Windows.Forms.PictureBox()
    Me.pbProd3 = New System.Windows.Forms.PictureBox()
    Me.pbProd6 = New System.Windows.Forms.PictureBox()
    Me.pbProd2 = New System.Windows.Forms.PictureBox()
    Me.pbProdThis = New System.Windows.Forms.PictureBox()
    Me.pbProdN10 = New System.Windows.Forms.PictureBox()
    Me.pbProdN9 = New System.Windows.Forms.PictureBox()
    Me.pbProdN8 = New System.Windows.Forms.PictureBox()
    Me.pbProdN7 = New System.Windows.Forms.PictureBox()
    Me.pbProdN5 = New System.Windows.Forms.PictureBox()
    Me.pbProdN4 = New System.Windows.Forms.PictureBox()
    Me.pbProdN3 = New System.Windows.Forms.PictureBox()
    Me.pbProdN6 = New System.Windows.Forms.PictureBox()
    Me.pbProdThisN = New System.Windows.Forms.PictureBox()
    Me.pbProdN1 = New System.Windows.Forms.PictureBox()
    Me.pbProdN2 = New System.Windows.Forms.PictureBox()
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
    Me.gbDic = New System.Windows.Forms.GroupBox()
    Me.gbDescript2 = New System.Windows.Forms.GroupBox()
    Me.lblDesc1 = New System.Windows.Forms.Label()
    Me.lblDesc3 = New System.Windows.Forms.Label()
    Me.lblDescription = New System.Windows.Forms.Label()
    Me.txtPDesc1 = New System.Windows.Forms.TextBox()
    Me.txtPDesc3 = New System.Windows.Forms.TextBox()
    Me.txtPDesc2 = New System.Windows.Forms.TextBox()
    Me.lblDesc2 = New System.Windows.Forms.Label()
    Me.gbGemstone = New System.Windows.Forms.GroupBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.lblTotalStone = New System.Windows.Forms.Label()
    Me.cboStone = New System.Windows.Forms.ComboBox()
    Me.gbGo = New System.Windows.Forms.GroupBox()
    Me.cboGo = New System.Windows.Forms.ComboBox()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.panelFunction = New System.Windows.Forms.Panel()
    Me.lblCopyright = New System.Windows.Forms.Label()
    Me.gbUSB.SuspendLayout()
    Me.gbValue.SuspendLayout()
    Me.gbProperty.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    Me.panelAll.SuspendLayout()
    Me.gbSearch2.SuspendLayout()
    Me.panelProd2.SuspendLayout()
    Me.panelProd1.SuspendLayout()
    CType(Me.pbProd1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProd2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdThis, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdThisN, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbProdN2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gbSearch.SuspendLayout()
    Me.gbDic.SuspendLayout()
    Me.gbDescript2.SuspendLayout()
    Me.gbGemstone.SuspendLayout()
    Me.gbGo.SuspendLayout()
    Me.SuspendLayout()
    '
    'gbUSB
    '
    Me.gbUSB.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
    Me.gbUSB.Controls.Add(Me.gbValue)
    Me.gbUSB.Controls.Add(Me.lblConnectusb)
    Me.gbUSB.Controls.Add(Me.btnReset)
    Me.gbUSB.Controls.Add(Me.btnEnter)
    Me.gbUSB.Controls.Add(Me.btnConnect)
    Me.gbUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.gbUSB.ForeColor = System.Drawing.Color.ForestGreen
    Me.gbUSB.Location = New System.Drawing.Point(12, 18)
    Me.gbUSB.Name = "gbUSB"
    Me.gbUSB.Size = New System.Drawing.Size(256, 172)
    Me.gbUSB.TabIndex = 0
    Me.gbUSB.TabStop = False
    '
    'gbValue
    '
    Me.gbValue.Controls.Add(Me.lblDisplay)
    Me.gbValue.Location = New System.Drawing.Point(7, 95)
    Me.gbValue.Name = "gbValue"
    Me.gbValue.Size = New System.Drawing.Size(242, 58)
    Me.gbValue.TabIndex = 5
    Me.gbValue.TabStop = False
    '
    'lblDisplay
    '
    Me.lblDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.75!, System.Drawing.FontStyle.Bold)
    Me.lblDisplay.Location = New System.Drawing.Point(-1, 1)
    Me.lblDisplay.Name = "lblDisplay"
    Me.lblDisplay.Size = New System.Drawing.Size(243, 54)
    Me.lblDisplay.TabIndex = 2
    Me.lblDisplay.Text = "0.000"
    Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblConnectusb
    '
    Me.lblConnectusb.AutoSize = True
    Me.lblConnectusb.ForeColor = System.Drawing.Color.Red
    Me.lblConnectusb.Location = New System.Drawing.Point(6, 12)
    Me.lblConnectusb.Name = "lblConnectusb"
    Me.lblConnectusb.Size = New System.Drawing.Size(177, 16)
    Me.lblConnectusb.TabIndex = 4
    Me.lblConnectusb.Text = "Status: Device detached"
    '
    'btnReset
    '
    Me.btnReset.BackColor = System.Drawing.Color.ForestGreen
    Me.btnReset.ForeColor = System.Drawing.Color.White
    Me.btnReset.Location = New System.Drawing.Point(132, 31)
    Me.btnReset.Name = "btnReset"
    Me.btnReset.Size = New System.Drawing.Size(118, 23)
    Me.btnReset.TabIndex = 3
    Me.btnReset.Text = "Reset"
    Me.btnReset.UseVisualStyleBackColor = False
    '
    'btnEnter
    '
    Me.btnEnter.BackColor = System.Drawing.Color.ForestGreen
    Me.btnEnter.ForeColor = System.Drawing.Color.White
    Me.btnEnter.Location = New System.Drawing.Point(132, 55)
    Me.btnEnter.Name = "btnEnter"
    Me.btnEnter.Size = New System.Drawing.Size(118, 33)
    Me.btnEnter.TabIndex = 1
    Me.btnEnter.Text = "Enter"
    Me.btnEnter.UseVisualStyleBackColor = False
    '
    'btnConnect
    '
    Me.btnConnect.BackColor = System.Drawing.Color.ForestGreen
    Me.btnConnect.ForeColor = System.Drawing.Color.White
    Me.btnConnect.Location = New System.Drawing.Point(6, 55)
    Me.btnConnect.Name = "btnConnect"
    Me.btnConnect.Size = New System.Drawing.Size(118, 33)
    Me.btnConnect.TabIndex = 0
    Me.btnConnect.Text = "Connect"
    Me.btnConnect.UseVisualStyleBackColor = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.75!, System.Drawing.FontStyle.Bold)
    Me.Label1.Location = New System.Drawing.Point(12, -3)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(112, 18)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "USB Interface"
    '
    'gbProperty
    '
    Me.gbProperty.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
    Me.gbProperty.Controls.Add(Me.cboPName)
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
    Me.gbProperty.Controls.Add(Me.lblName)
    Me.gbProperty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.gbProperty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.gbProperty.Location = New System.Drawing.Point(12, 411)
    Me.gbProperty.Name = "gbProperty"
    Me.gbProperty.Size = New System.Drawing.Size(256, 204)
    Me.gbProperty.TabIndex = 3
    Me.gbProperty.TabStop = False
    Me.gbProperty.Text = "STONE PROPERTY DISPLAY"
    '
    'cboPName
    '
    Me.cboPName.FormattingEnabled = True
    Me.cboPName.Location = New System.Drawing.Point(100, 27)
    Me.cboPName.Name = "cboPName"
    Me.cboPName.Size = New System.Drawing.Size(149, 24)
    Me.cboPName.TabIndex = 12
    '
    'txtPSG
    '
    Me.txtPSG.Location = New System.Drawing.Point(100, 169)
    Me.txtPSG.Name = "txtPSG"
    Me.txtPSG.ReadOnly = True
    Me.txtPSG.Size = New System.Drawing.Size(150, 22)
    Me.txtPSG.TabIndex = 11
    Me.txtPSG.Text = "-"
    '
    'txtPRI
    '
    Me.txtPRI.Location = New System.Drawing.Point(100, 141)
    Me.txtPRI.Name = "txtPRI"
    Me.txtPRI.ReadOnly = True
    Me.txtPRI.Size = New System.Drawing.Size(150, 22)
    Me.txtPRI.TabIndex = 10
    Me.txtPRI.Text = "-"
    '
    'txtPHardness
    '
    Me.txtPHardness.Location = New System.Drawing.Point(100, 113)
    Me.txtPHardness.Name = "txtPHardness"
    Me.txtPHardness.ReadOnly = True
    Me.txtPHardness.Size = New System.Drawing.Size(150, 22)
    Me.txtPHardness.TabIndex = 9
    Me.txtPHardness.Text = "-"
    '
    'txtPBiref
    '
    Me.txtPBiref.Location = New System.Drawing.Point(100, 85)
    Me.txtPBiref.Name = "txtPBiref"
    Me.txtPBiref.ReadOnly = True
    Me.txtPBiref.Size = New System.Drawing.Size(150, 22)
    Me.txtPBiref.TabIndex = 8
    Me.txtPBiref.Text = "-"
    '
    'txtPFamily
    '
    Me.txtPFamily.Location = New System.Drawing.Point(100, 57)
    Me.txtPFamily.Name = "txtPFamily"
    Me.txtPFamily.ReadOnly = True
    Me.txtPFamily.Size = New System.Drawing.Size(150, 22)
    Me.txtPFamily.TabIndex = 7
    Me.txtPFamily.Text = "-"
    '
    'lblSG
    '
    Me.lblSG.AutoSize = True
    Me.lblSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.lblSG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.lblSG.Location = New System.Drawing.Point(6, 172)
    Me.lblSG.Name = "lblSG"
    Me.lblSG.Size = New System.Drawing.Size(39, 16)
    Me.lblSG.TabIndex = 5
    Me.lblSG.Text = "S.G. :"
    '
    'lblRI
    '
    Me.lblRI.AutoSize = True
    Me.lblRI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.lblRI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.lblRI.Location = New System.Drawing.Point(6, 144)
    Me.lblRI.Name = "lblRI"
    Me.lblRI.Size = New System.Drawing.Size(33, 16)
    Me.lblRI.TabIndex = 4
    Me.lblRI.Text = "R.I. :"
    '
    'lblHardness
    '
    Me.lblHardness.AutoSize = True
    Me.lblHardness.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.lblHardness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.lblHardness.Location = New System.Drawing.Point(4, 116)
    Me.lblHardness.Name = "lblHardness"
    Me.lblHardness.Size = New System.Drawing.Size(73, 16)
    Me.lblHardness.TabIndex = 3
    Me.lblHardness.Text = "Hardness :"
    '
    'lblBirefringence
    '
    Me.lblBirefringence.AutoSize = True
    Me.lblBirefringence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.lblBirefringence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.lblBirefringence.Location = New System.Drawing.Point(4, 88)
    Me.lblBirefringence.Name = "lblBirefringence"
    Me.lblBirefringence.Size = New System.Drawing.Size(93, 16)
    Me.lblBirefringence.TabIndex = 2
    Me.lblBirefringence.Text = "Birefringence :"
    '
    'lblFamily
    '
    Me.lblFamily.AutoSize = True
    Me.lblFamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.lblFamily.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.lblFamily.Location = New System.Drawing.Point(4, 60)
    Me.lblFamily.Name = "lblFamily"
    Me.lblFamily.Size = New System.Drawing.Size(54, 16)
    Me.lblFamily.TabIndex = 1
    Me.lblFamily.Text = "Family :"
    '
    'lblName
    '
    Me.lblName.AutoSize = True
    Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.lblName.Location = New System.Drawing.Point(4, 32)
    Me.lblName.Name = "lblName"
    Me.lblName.Size = New System.Drawing.Size(51, 16)
    Me.lblName.TabIndex = 0
    Me.lblName.Text = "Name :"
    '
    'lblRalrolin
    '
    Me.lblRalrolin.BackColor = System.Drawing.Color.ForestGreen
    Me.lblRalrolin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.lblRalrolin.ForeColor = System.Drawing.Color.White
    Me.lblRalrolin.Location = New System.Drawing.Point(275, 391)
    Me.lblRalrolin.Name = "lblRalrolin"
    Me.lblRalrolin.Size = New System.Drawing.Size(630, 23)
    Me.lblRalrolin.TabIndex = 15
    Me.lblRalrolin.Text = "RALROLIN"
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
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 621)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(924, 22)
    Me.StatusStrip1.TabIndex = 26
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'ToolStripProgressBar1
    '
    Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
    Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(35, 17)
    Me.ToolStripStatusLabel1.Text = "Done"
    '
    'ToolStripStatusLabel2
    '
    Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
    Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(29, 17)
    Me.ToolStripStatusLabel2.Text = "SN#"
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
    '
    'panelAll
    '
    Me.panelAll.Controls.Add(Me.gbSearch2)
    Me.panelAll.Controls.Add(Me.btnSearch)
    Me.panelAll.Controls.Add(Me.panelProd2)
    Me.panelAll.Controls.Add(Me.gbProperty)
    Me.panelAll.Controls.Add(Me.txtCol1)
    Me.panelAll.Controls.Add(Me.txtSRI)
    Me.panelAll.Controls.Add(Me.txtSSG)
    Me.panelAll.Controls.Add(Me.txtSName)
    Me.panelAll.Controls.Add(Me.rdbRI)
    Me.panelAll.Controls.Add(Me.rdbSG)
    Me.panelAll.Controls.Add(Me.rdbName)
    Me.panelAll.Controls.Add(Me.lblRalrolin)
    Me.panelAll.Controls.Add(Me.gbSearch)
    Me.panelAll.Controls.Add(Me.gbDic)
    Me.panelAll.Controls.Add(Me.panelFunction)
    Me.panelAll.Location = New System.Drawing.Point(0, -3)
    Me.panelAll.Name = "panelAll"
    Me.panelAll.Size = New System.Drawing.Size(921, 621)
    Me.panelAll.TabIndex = 28
    '
    'gbSearch2
    '
    Me.gbSearch2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
    Me.gbSearch2.Controls.Add(Me.txtCol2)
    Me.gbSearch2.Controls.Add(Me.txtS2Name)
    Me.gbSearch2.Controls.Add(Me.ckbName)
    Me.gbSearch2.Controls.Add(Me.txtS2Color)
    Me.gbSearch2.Controls.Add(Me.btnSearch2)
    Me.gbSearch2.Controls.Add(Me.btnClearAll2)
    Me.gbSearch2.Controls.Add(Me.txtS2SG)
    Me.gbSearch2.Controls.Add(Me.txtS2RI)
    Me.gbSearch2.Controls.Add(Me.txtS2Hardness)
    Me.gbSearch2.Controls.Add(Me.cboS2Color)
    Me.gbSearch2.Controls.Add(Me.ckbSG)
    Me.gbSearch2.Controls.Add(Me.ckbRI)
    Me.gbSearch2.Controls.Add(Me.ckbHardness)
    Me.gbSearch2.Controls.Add(Me.ckbColor)
    Me.gbSearch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.gbSearch2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.gbSearch2.Location = New System.Drawing.Point(12, 192)
    Me.gbSearch2.Name = "gbSearch2"
    Me.gbSearch2.Size = New System.Drawing.Size(256, 219)
    Me.gbSearch2.TabIndex = 29
    Me.gbSearch2.TabStop = False
    Me.gbSearch2.Text = "SEARCH PARAMETER"
    '
    'txtCol2
    '
    Me.txtCol2.Location = New System.Drawing.Point(226, 135)
    Me.txtCol2.Name = "txtCol2"
    Me.txtCol2.Size = New System.Drawing.Size(23, 22)
    Me.txtCol2.TabIndex = 13
    '
    'txtS2Name
    '
    Me.txtS2Name.Location = New System.Drawing.Point(115, 78)
    Me.txtS2Name.Name = "txtS2Name"
    Me.txtS2Name.Size = New System.Drawing.Size(134, 22)
    Me.txtS2Name.TabIndex = 12
    '
    'ckbName
    '
    Me.ckbName.AutoSize = True
    Me.ckbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.ckbName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.ckbName.Location = New System.Drawing.Point(6, 80)
    Me.ckbName.Name = "ckbName"
    Me.ckbName.Size = New System.Drawing.Size(64, 20)
    Me.ckbName.TabIndex = 11
    Me.ckbName.Text = "Name"
    Me.ckbName.UseVisualStyleBackColor = True
    '
    'txtS2Color
    '
    Me.txtS2Color.Location = New System.Drawing.Point(226, 21)
    Me.txtS2Color.Name = "txtS2Color"
    Me.txtS2Color.Size = New System.Drawing.Size(24, 22)
    Me.txtS2Color.TabIndex = 10
    '
    'btnSearch2
    '
    Me.btnSearch2.BackColor = System.Drawing.Color.ForestGreen
    Me.btnSearch2.ForeColor = System.Drawing.Color.White
    Me.btnSearch2.Location = New System.Drawing.Point(132, 163)
    Me.btnSearch2.Name = "btnSearch2"
    Me.btnSearch2.Size = New System.Drawing.Size(118, 33)
    Me.btnSearch2.TabIndex = 9
    Me.btnSearch2.Text = "Search"
    Me.btnSearch2.UseVisualStyleBackColor = False
    '
    'btnClearAll2
    '
    Me.btnClearAll2.BackColor = System.Drawing.Color.Red
    Me.btnClearAll2.ForeColor = System.Drawing.Color.White
    Me.btnClearAll2.Location = New System.Drawing.Point(6, 163)
    Me.btnClearAll2.Name = "btnClearAll2"
    Me.btnClearAll2.Size = New System.Drawing.Size(118, 33)
    Me.btnClearAll2.TabIndex = 8
    Me.btnClearAll2.Text = "Clear All"
    Me.btnClearAll2.UseVisualStyleBackColor = False
    '
    'txtS2SG
    '
    Me.txtS2SG.Location = New System.Drawing.Point(115, 135)
    Me.txtS2SG.Name = "txtS2SG"
    Me.txtS2SG.Size = New System.Drawing.Size(135, 22)
    Me.txtS2SG.TabIndex = 7
    '
    'txtS2RI
    '
    Me.txtS2RI.Location = New System.Drawing.Point(115, 106)
    Me.txtS2RI.Name = "txtS2RI"
    Me.txtS2RI.Size = New System.Drawing.Size(135, 22)
    Me.txtS2RI.TabIndex = 6
    '
    'txtS2Hardness
    '
    Me.txtS2Hardness.Location = New System.Drawing.Point(115, 50)
    Me.txtS2Hardness.Name = "txtS2Hardness"
    Me.txtS2Hardness.Size = New System.Drawing.Size(135, 22)
    Me.txtS2Hardness.TabIndex = 5
    '
    'cboS2Color
    '
    Me.cboS2Color.FormattingEnabled = True
    Me.cboS2Color.Location = New System.Drawing.Point(115, 20)
    Me.cboS2Color.Name = "cboS2Color"
    Me.cboS2Color.Size = New System.Drawing.Size(104, 24)
    Me.cboS2Color.TabIndex = 4
    '
    'ckbSG
    '
    Me.ckbSG.AutoSize = True
    Me.ckbSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.ckbSG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.ckbSG.Location = New System.Drawing.Point(6, 133)
    Me.ckbSG.Name = "ckbSG"
    Me.ckbSG.Size = New System.Drawing.Size(52, 20)
    Me.ckbSG.TabIndex = 3
    Me.ckbSG.Text = "S.G."
    Me.ckbSG.UseVisualStyleBackColor = True
    '
    'ckbRI
    '
    Me.ckbRI.AutoSize = True
    Me.ckbRI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.ckbRI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.ckbRI.Location = New System.Drawing.Point(7, 108)
    Me.ckbRI.Name = "ckbRI"
    Me.ckbRI.Size = New System.Drawing.Size(46, 20)
    Me.ckbRI.TabIndex = 2
    Me.ckbRI.Text = "R.I."
    Me.ckbRI.UseVisualStyleBackColor = True
    '
    'ckbHardness
    '
    Me.ckbHardness.AutoSize = True
    Me.ckbHardness.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.ckbHardness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.ckbHardness.Location = New System.Drawing.Point(7, 49)
    Me.ckbHardness.Name = "ckbHardness"
    Me.ckbHardness.Size = New System.Drawing.Size(86, 20)
    Me.ckbHardness.TabIndex = 1
    Me.ckbHardness.Text = "Hardness"
    Me.ckbHardness.UseVisualStyleBackColor = True
    '
    'ckbColor
    '
    Me.ckbColor.AutoSize = True
    Me.ckbColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
    Me.ckbColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.ckbColor.Location = New System.Drawing.Point(7, 22)
    Me.ckbColor.Name = "ckbColor"
    Me.ckbColor.Size = New System.Drawing.Size(59, 20)
    Me.ckbColor.TabIndex = 0
    Me.ckbColor.Text = "Color"
    Me.ckbColor.UseVisualStyleBackColor = True
    '
    'btnSearch
    '
    Me.btnSearch.BackColor = System.Drawing.Color.ForestGreen
    Me.btnSearch.ForeColor = System.Drawing.Color.White
    Me.btnSearch.Location = New System.Drawing.Point(13, 352)
    Me.btnSearch.Name = "btnSearch"
    Me.btnSearch.Size = New System.Drawing.Size(75, 23)
    Me.btnSearch.TabIndex = 32
    Me.btnSearch.Text = "Search"
    Me.btnSearch.UseVisualStyleBackColor = False
    '
    'panelProd2
    '
    Me.panelProd2.Controls.Add(Me.panelProd1)
    Me.panelProd2.Controls.Add(Me.pbProdN10)
    Me.panelProd2.Controls.Add(Me.pbProdN9)
    Me.panelProd2.Controls.Add(Me.pbProdN8)
    Me.panelProd2.Controls.Add(Me.pbProdN7)
    Me.panelProd2.Controls.Add(Me.pbProdN5)
    Me.panelProd2.Controls.Add(Me.pbProdN4)
    Me.panelProd2.Controls.Add(Me.pbProdN3)
    Me.panelProd2.Controls.Add(Me.pbProdN6)
    Me.panelProd2.Controls.Add(Me.pbProdThisN)
    Me.panelProd2.Controls.Add(Me.pbProdN1)
    Me.panelProd2.Controls.Add(Me.pbProdN2)
    Me.panelProd2.Location = New System.Drawing.Point(275, 422)
    Me.panelProd2.Name = "panelProd2"
    Me.panelProd2.Size = New System.Drawing.Size(628, 187)
    Me.panelProd2.TabIndex = 29
    '
    'panelProd1
    '
    Me.panelProd1.Controls.Add(Me.pbProd1)
    Me.panelProd1.Controls.Add(Me.pbProd10)
    Me.panelProd1.Controls.Add(Me.pbProd9)
    Me.panelProd1.Controls.Add(Me.pbProd8)
    Me.panelProd1.Controls.Add(Me.pbProd7)
    Me.panelProd1.Controls.Add(Me.pbProd5)
    Me.panelProd1.Controls.Add(Me.pbProd4)
    Me.panelProd1.Controls.Add(Me.pbProd3)
    Me.panelProd1.Controls.Add(Me.pbProd6)
    Me.panelProd1.Controls.Add(Me.pbProd2)
    Me.panelProd1.Controls.Add(Me.pbProdThis)
    Me.panelProd1.Location = New System.Drawing.Point(0, 14)
    Me.panelProd1.Name = "panelProd1"
    Me.panelProd1.Size = New System.Drawing.Size(641, 181)
    Me.panelProd1.TabIndex = 29
    '
    'pbProd1
    '
    Me.pbProd1.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd1.Location = New System.Drawing.Point(3, 3)
    Me.pbProd1.Name = "pbProd1"
    Me.pbProd1.Size = New System.Drawing.Size(120, 85)
    Me.pbProd1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd1.TabIndex = 0
    Me.pbProd1.TabStop = False
    '
    'pbProd10
    '
    Me.pbProd10.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd10.Location = New System.Drawing.Point(510, 95)
    Me.pbProd10.Name = "pbProd10"
    Me.pbProd10.Size = New System.Drawing.Size(120, 85)
    Me.pbProd10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd10.TabIndex = 9
    Me.pbProd10.TabStop = False
    '
    'pbProd9
    '
    Me.pbProd9.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd9.Location = New System.Drawing.Point(384, 95)
    Me.pbProd9.Name = "pbProd9"
    Me.pbProd9.Size = New System.Drawing.Size(120, 85)
    Me.pbProd9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd9.TabIndex = 8
    Me.pbProd9.TabStop = False
    '
    'pbProd8
    '
    Me.pbProd8.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd8.Location = New System.Drawing.Point(256, 95)
    Me.pbProd8.Name = "pbProd8"
    Me.pbProd8.Size = New System.Drawing.Size(120, 85)
    Me.pbProd8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd8.TabIndex = 7
    Me.pbProd8.TabStop = False
    '
    'pbProd7
    '
    Me.pbProd7.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd7.Location = New System.Drawing.Point(129, 95)
    Me.pbProd7.Name = "pbProd7"
    Me.pbProd7.Size = New System.Drawing.Size(120, 85)
    Me.pbProd7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd7.TabIndex = 6
    Me.pbProd7.TabStop = False
    '
    'pbProd5
    '
    Me.pbProd5.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd5.Location = New System.Drawing.Point(510, 3)
    Me.pbProd5.Name = "pbProd5"
    Me.pbProd5.Size = New System.Drawing.Size(120, 85)
    Me.pbProd5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd5.TabIndex = 5
    Me.pbProd5.TabStop = False
    '
    'pbProd4
    '
    Me.pbProd4.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd4.Location = New System.Drawing.Point(384, 3)
    Me.pbProd4.Name = "pbProd4"
    Me.pbProd4.Size = New System.Drawing.Size(120, 85)
    Me.pbProd4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd4.TabIndex = 4
    Me.pbProd4.TabStop = False
    '
    'pbProd3
    '
    Me.pbProd3.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd3.Location = New System.Drawing.Point(255, 3)
    Me.pbProd3.Name = "pbProd3"
    Me.pbProd3.Size = New System.Drawing.Size(120, 85)
    Me.pbProd3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd3.TabIndex = 3
    Me.pbProd3.TabStop = False
    '
    'pbProd6
    '
    Me.pbProd6.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd6.Location = New System.Drawing.Point(3, 94)
    Me.pbProd6.Name = "pbProd6"
    Me.pbProd6.Size = New System.Drawing.Size(120, 85)
    Me.pbProd6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd6.TabIndex = 1
    Me.pbProd6.TabStop = False
    '
    'pbProd2
    '
    Me.pbProd2.Image = My.Resources.Resources.a1b2_bg
    Me.pbProd2.Location = New System.Drawing.Point(129, 3)
    Me.pbProd2.Name = "pbProd2"
    Me.pbProd2.Size = New System.Drawing.Size(120, 85)
    Me.pbProd2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProd2.TabIndex = 2
    Me.pbProd2.TabStop = False
    '
    'pbProdThis
    '
    Me.pbProdThis.Image = My.Resources.Resources.PRIM_BGsm
    Me.pbProdThis.Location = New System.Drawing.Point(3, 1)
    Me.pbProdThis.Name = "pbProdThis"
    Me.pbProdThis.Size = New System.Drawing.Size(246, 87)
    Me.pbProdThis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdThis.TabIndex = 10
    Me.pbProdThis.TabStop = False
    '
    'pbProdN10
    '
    Me.pbProdN10.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN10.Location = New System.Drawing.Point(510, 95)
    Me.pbProdN10.Name = "pbProdN10"
    Me.pbProdN10.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN10.TabIndex = 9
    Me.pbProdN10.TabStop = False
    '
    'pbProdN9
    '
    Me.pbProdN9.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN9.Location = New System.Drawing.Point(384, 95)
    Me.pbProdN9.Name = "pbProdN9"
    Me.pbProdN9.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN9.TabIndex = 8
    Me.pbProdN9.TabStop = False
    '
    'pbProdN8
    '
    Me.pbProdN8.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN8.Location = New System.Drawing.Point(256, 95)
    Me.pbProdN8.Name = "pbProdN8"
    Me.pbProdN8.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN8.TabIndex = 7
    Me.pbProdN8.TabStop = False
    '
    'pbProdN7
    '
    Me.pbProdN7.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN7.Location = New System.Drawing.Point(129, 95)
    Me.pbProdN7.Name = "pbProdN7"
    Me.pbProdN7.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN7.TabIndex = 6
    Me.pbProdN7.TabStop = False
    '
    'pbProdN5
    '
    Me.pbProdN5.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN5.Location = New System.Drawing.Point(510, 3)
    Me.pbProdN5.Name = "pbProdN5"
    Me.pbProdN5.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN5.TabIndex = 5
    Me.pbProdN5.TabStop = False
    '
    'pbProdN4
    '
    Me.pbProdN4.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN4.Location = New System.Drawing.Point(384, 3)
    Me.pbProdN4.Name = "pbProdN4"
    Me.pbProdN4.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN4.TabIndex = 4
    Me.pbProdN4.TabStop = False
    '
    'pbProdN3
    '
    Me.pbProdN3.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN3.Location = New System.Drawing.Point(255, 3)
    Me.pbProdN3.Name = "pbProdN3"
    Me.pbProdN3.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN3.TabIndex = 3
    Me.pbProdN3.TabStop = False
    '
    'pbProdN6
    '
    Me.pbProdN6.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN6.Location = New System.Drawing.Point(3, 94)
    Me.pbProdN6.Name = "pbProdN6"
    Me.pbProdN6.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN6.TabIndex = 1
    Me.pbProdN6.TabStop = False
    '
    'pbProdThisN
    '
    Me.pbProdThisN.Image = My.Resources.Resources.PRIM_BGsm
    Me.pbProdThisN.Location = New System.Drawing.Point(3, 1)
    Me.pbProdThisN.Name = "pbProdThisN"
    Me.pbProdThisN.Size = New System.Drawing.Size(246, 87)
    Me.pbProdThisN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdThisN.TabIndex = 10
    Me.pbProdThisN.TabStop = False
    '
    'pbProdN1
    '
    Me.pbProdN1.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN1.Location = New System.Drawing.Point(3, 3)
    Me.pbProdN1.Name = "pbProdN1"
    Me.pbProdN1.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN1.TabIndex = 0
    Me.pbProdN1.TabStop = False
    '
    'pbProdN2
    '
    Me.pbProdN2.Image = My.Resources.Resources.a1b2_bg
    Me.pbProdN2.Location = New System.Drawing.Point(129, 3)
    Me.pbProdN2.Name = "pbProdN2"
    Me.pbProdN2.Size = New System.Drawing.Size(120, 85)
    Me.pbProdN2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbProdN2.TabIndex = 2
    Me.pbProdN2.TabStop = False
    '
    'txtCol1
    '
    Me.txtCol1.Location = New System.Drawing.Point(144, 328)
    Me.txtCol1.Name = "txtCol1"
    Me.txtCol1.Size = New System.Drawing.Size(100, 20)
    Me.txtCol1.TabIndex = 31
    '
    'txtSRI
    '
    Me.txtSRI.Location = New System.Drawing.Point(12, 325)
    Me.txtSRI.Name = "txtSRI"
    Me.txtSRI.Size = New System.Drawing.Size(100, 20)
    Me.txtSRI.TabIndex = 24
    '
    'txtSSG
    '
    Me.txtSSG.Location = New System.Drawing.Point(144, 297)
    Me.txtSSG.Name = "txtSSG"
    Me.txtSSG.Size = New System.Drawing.Size(100, 20)
    Me.txtSSG.TabIndex = 23
    '
    'txtSName
    '
    Me.txtSName.Location = New System.Drawing.Point(12, 298)
    Me.txtSName.Name = "txtSName"
    Me.txtSName.Size = New System.Drawing.Size(100, 20)
    Me.txtSName.TabIndex = 22
    '
    'rdbRI
    '
    Me.rdbRI.AutoSize = True
    Me.rdbRI.Location = New System.Drawing.Point(144, 273)
    Me.rdbRI.Name = "rdbRI"
    Me.rdbRI.Size = New System.Drawing.Size(42, 17)
    Me.rdbRI.TabIndex = 21
    Me.rdbRI.TabStop = True
    Me.rdbRI.Text = "R.I."
    Me.rdbRI.UseVisualStyleBackColor = True
    '
    'rdbSG
    '
    Me.rdbSG.AutoSize = True
    Me.rdbSG.Location = New System.Drawing.Point(86, 273)
    Me.rdbSG.Name = "rdbSG"
    Me.rdbSG.Size = New System.Drawing.Size(46, 17)
    Me.rdbSG.TabIndex = 20
    Me.rdbSG.TabStop = True
    Me.rdbSG.Text = "S.G."
    Me.rdbSG.UseVisualStyleBackColor = True
    '
    'rdbName
    '
    Me.rdbName.AutoSize = True
    Me.rdbName.Location = New System.Drawing.Point(15, 274)
    Me.rdbName.Name = "rdbName"
    Me.rdbName.Size = New System.Drawing.Size(53, 17)
    Me.rdbName.TabIndex = 19
    Me.rdbName.TabStop = True
    Me.rdbName.Text = "Name"
    Me.rdbName.UseVisualStyleBackColor = True
    '
    'gbSearch
    '
    Me.gbSearch.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
    Me.gbSearch.Controls.Add(Me.txtSHardness)
    Me.gbSearch.Controls.Add(Me.rdbHardness)
    Me.gbSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.gbSearch.ForeColor = System.Drawing.Color.ForestGreen
    Me.gbSearch.Location = New System.Drawing.Point(12, 199)
    Me.gbSearch.Name = "gbSearch"
    Me.gbSearch.Size = New System.Drawing.Size(232, 68)
    Me.gbSearch.TabIndex = 18
    Me.gbSearch.TabStop = False
    Me.gbSearch.Text = "SEARCH PARAMETER"
    '
    'txtSHardness
    '
    Me.txtSHardness.Location = New System.Drawing.Point(115, 20)
    Me.txtSHardness.Name = "txtSHardness"
    Me.txtSHardness.Size = New System.Drawing.Size(111, 22)
    Me.txtSHardness.TabIndex = 1
    '
    'rdbHardness
    '
    Me.rdbHardness.AutoSize = True
    Me.rdbHardness.Location = New System.Drawing.Point(7, 21)
    Me.rdbHardness.Name = "rdbHardness"
    Me.rdbHardness.Size = New System.Drawing.Size(93, 20)
    Me.rdbHardness.TabIndex = 0
    Me.rdbHardness.TabStop = True
    Me.rdbHardness.Text = "Hardness"
    Me.rdbHardness.UseVisualStyleBackColor = True
    '
    'gbDic
    '
    Me.gbDic.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
    Me.gbDic.Controls.Add(Me.gbDescript2)
    Me.gbDic.Controls.Add(Me.gbGemstone)
    Me.gbDic.Controls.Add(Me.gbGo)
    Me.gbDic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.gbDic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
    Me.gbDic.Location = New System.Drawing.Point(277, 21)
    Me.gbDic.Name = "gbDic"
    Me.gbDic.Size = New System.Drawing.Size(626, 367)
    Me.gbDic.TabIndex = 17
    Me.gbDic.TabStop = False
    Me.gbDic.Text = "DICTIONARY"
    '
    'gbDescript2
    '
    Me.gbDescript2.Controls.Add(Me.lblDesc1)
    Me.gbDescript2.Controls.Add(Me.lblDesc3)
    Me.gbDescript2.Controls.Add(Me.lblDescription)
    Me.gbDescript2.Controls.Add(Me.txtPDesc1)
    Me.gbDescript2.Controls.Add(Me.txtPDesc3)
    Me.gbDescript2.Controls.Add(Me.txtPDesc2)
    Me.gbDescript2.Controls.Add(Me.lblDesc2)
    Me.gbDescript2.Location = New System.Drawing.Point(7, 104)
    Me.gbDescript2.Name = "gbDescript2"
    Me.gbDescript2.Size = New System.Drawing.Size(619, 257)
    Me.gbDescript2.TabIndex = 31
    Me.gbDescript2.TabStop = False
    '
    'lblDesc1
    '
    Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.lblDesc1.ForeColor = System.Drawing.Color.Black
    Me.lblDesc1.Location = New System.Drawing.Point(1, 45)
    Me.lblDesc1.Name = "lblDesc1"
    Me.lblDesc1.Size = New System.Drawing.Size(307, 23)
    Me.lblDesc1.TabIndex = 22
    Me.lblDesc1.Text = "Common Source :"
    '
    'lblDesc3
    '
    Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.lblDesc3.ForeColor = System.Drawing.Color.Black
    Me.lblDesc3.Location = New System.Drawing.Point(332, 47)
    Me.lblDesc3.Name = "lblDesc3"
    Me.lblDesc3.Size = New System.Drawing.Size(311, 23)
    Me.lblDesc3.TabIndex = 23
    Me.lblDesc3.Text = "Other Ralrolin Products For This Stone :"
    '
    'lblDescription
    '
    Me.lblDescription.BackColor = System.Drawing.Color.ForestGreen
    Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.lblDescription.ForeColor = System.Drawing.Color.White
    Me.lblDescription.Location = New System.Drawing.Point(-3, 1)
    Me.lblDescription.Name = "lblDescription"
    Me.lblDescription.Size = New System.Drawing.Size(624, 23)
    Me.lblDescription.TabIndex = 28
    Me.lblDescription.Text = "DESCRIPTION"
    '
    'txtPDesc1
    '
    Me.txtPDesc1.Location = New System.Drawing.Point(1, 71)
    Me.txtPDesc1.Name = "txtPDesc1"
    Me.txtPDesc1.ReadOnly = True
    Me.txtPDesc1.Size = New System.Drawing.Size(307, 22)
    Me.txtPDesc1.TabIndex = 24
    '
    'txtPDesc3
    '
    Me.txtPDesc3.Location = New System.Drawing.Point(332, 71)
    Me.txtPDesc3.Name = "txtPDesc3"
    Me.txtPDesc3.ReadOnly = True
    Me.txtPDesc3.Size = New System.Drawing.Size(281, 22)
    Me.txtPDesc3.TabIndex = 25
    '
    'txtPDesc2
    '
    Me.txtPDesc2.Location = New System.Drawing.Point(1, 131)
    Me.txtPDesc2.Multiline = True
    Me.txtPDesc2.Name = "txtPDesc2"
    Me.txtPDesc2.ReadOnly = True
    Me.txtPDesc2.Size = New System.Drawing.Size(612, 119)
    Me.txtPDesc2.TabIndex = 27
    Me.txtPDesc2.Text = "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "D"
    '
    'lblDesc2
    '
    Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.lblDesc2.ForeColor = System.Drawing.Color.Black
    Me.lblDesc2.Location = New System.Drawing.Point(1, 107)
    Me.lblDesc2.Name = "lblDesc2"
    Me.lblDesc2.Size = New System.Drawing.Size(612, 23)
    Me.lblDesc2.TabIndex = 26
    Me.lblDesc2.Text = "Other Information :"
    '
    'gbGemstone
    '
    Me.gbGemstone.Controls.Add(Me.Label9)
    Me.gbGemstone.Controls.Add(Me.lblTotalStone)
    Me.gbGemstone.Controls.Add(Me.cboStone)
    Me.gbGemstone.Location = New System.Drawing.Point(7, 16)
    Me.gbGemstone.Name = "gbGemstone"
    Me.gbGemstone.Size = New System.Drawing.Size(326, 83)
    Me.gbGemstone.TabIndex = 30
    Me.gbGemstone.TabStop = False
    '
    'Label9
    '
    Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.Label9.ForeColor = System.Drawing.Color.Black
    Me.Label9.Location = New System.Drawing.Point(1, 1)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(324, 23)
    Me.Label9.TabIndex = 17
    Me.Label9.Text = "List of Possible Stones :"
    '
    'lblTotalStone
    '
    Me.lblTotalStone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.75!, System.Drawing.FontStyle.Bold)
    Me.lblTotalStone.ForeColor = System.Drawing.Color.ForestGreen
    Me.lblTotalStone.Location = New System.Drawing.Point(9, 61)
    Me.lblTotalStone.Name = "lblTotalStone"
    Me.lblTotalStone.Size = New System.Drawing.Size(148, 23)
    Me.lblTotalStone.TabIndex = 21
    Me.lblTotalStone.Text = "Total Stone "
    '
    'cboStone
    '
    Me.cboStone.FormattingEnabled = True
    Me.cboStone.Location = New System.Drawing.Point(1, 26)
    Me.cboStone.Name = "cboStone"
    Me.cboStone.Size = New System.Drawing.Size(307, 24)
    Me.cboStone.TabIndex = 18
    '
    'gbGo
    '
    Me.gbGo.Controls.Add(Me.cboGo)
    Me.gbGo.Controls.Add(Me.Label10)
    Me.gbGo.Location = New System.Drawing.Point(336, 0)
    Me.gbGo.Name = "gbGo"
    Me.gbGo.Size = New System.Drawing.Size(300, 67)
    Me.gbGo.TabIndex = 29
    Me.gbGo.TabStop = False
    '
    'cboGo
    '
    Me.cboGo.FormattingEnabled = True
    Me.cboGo.Items.AddRange(New Object() {"R.I. Reading", "Dictionary", "Contact us", "Tutorial"})
    Me.cboGo.Location = New System.Drawing.Point(3, 42)
    Me.cboGo.Name = "cboGo"
    Me.cboGo.Size = New System.Drawing.Size(281, 24)
    Me.cboGo.TabIndex = 20
    Me.cboGo.Text = "Mode"
    '
    'Label10
    '
    Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.Label10.ForeColor = System.Drawing.Color.Black
    Me.Label10.Location = New System.Drawing.Point(0, 16)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(297, 23)
    Me.Label10.TabIndex = 19
    Me.Label10.Text = "GO TO :"
    '
    'panelFunction
    '
    Me.panelFunction.Location = New System.Drawing.Point(278, 21)
    Me.panelFunction.Name = "panelFunction"
    Me.panelFunction.Size = New System.Drawing.Size(627, 376)
    Me.panelFunction.TabIndex = 30
    '
    'lblCopyright
    '
    Me.lblCopyright.AutoSize = True
    Me.lblCopyright.Font = New System.Drawing.Font("Calibri", 9.0!)
    Me.lblCopyright.Location = New System.Drawing.Point(607, 629)
    Me.lblCopyright.Name = "lblCopyright"
    Me.lblCopyright.Size = New System.Drawing.Size(294, 14)
    Me.lblCopyright.TabIndex = 29
    Me.lblCopyright.Text = "Copyright © 2022-2023 Ralrolin Instruments Pte Ltd."
    '
    'PRIME_MainNew
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(924, 643)
    Me.Controls.Add(Me.lblCopyright)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.gbUSB)
    Me.Controls.Add(Me.panelAll)
    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "PRIME_MainNew"
    Me.Text = "PRIME_MainNew"
    Me.gbUSB.ResumeLayout(False)
    Me.gbUSB.PerformLayout()
    Me.gbValue.ResumeLayout(False)
    Me.gbProperty.ResumeLayout(False)
    Me.gbProperty.PerformLayout()
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.panelAll.ResumeLayout(False)
    Me.panelAll.PerformLayout()
    Me.gbSearch2.ResumeLayout(False)
    Me.gbSearch2.PerformLayout()
    Me.panelProd2.ResumeLayout(False)
    Me.panelProd1.ResumeLayout(False)
    CType(Me.pbProd1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProd2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdThis, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdThisN, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbProdN2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.gbSearch.ResumeLayout(False)
    Me.gbSearch.PerformLayout()
    Me.gbDic.ResumeLayout(False)
    Me.gbDescript2.ResumeLayout(False)
    Me.gbDescript2.PerformLayout()
    Me.gbGemstone.ResumeLayout(False)
    Me.gbGo.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents gbUSB As GroupBox
  Friend WithEvents Label1 As Label
  Friend WithEvents lblDisplay As Label
  Friend WithEvents btnEnter As Button
  Friend WithEvents btnConnect As Button
  Friend WithEvents gbProperty As GroupBox
  Friend WithEvents lblSG As Label
  Friend WithEvents lblRI As Label
  Friend WithEvents lblHardness As Label
  Friend WithEvents lblBirefringence As Label
  Friend WithEvents lblFamily As Label
  Friend WithEvents lblName As Label
  Friend WithEvents txtPSG As TextBox
  Friend WithEvents txtPRI As TextBox
  Friend WithEvents txtPHardness As TextBox
  Friend WithEvents txtPBiref As TextBox
  Friend WithEvents txtPFamily As TextBox
  Friend WithEvents lblRalrolin As Label
  Friend WithEvents btnReset As Button
  Friend WithEvents lblConnectusb As Label
  Friend WithEvents tmrAd As Timer
  Friend WithEvents tmrUpdateStatus As Timer
  Friend WithEvents tmrStartup As Timer
  Friend WithEvents tmrDownload As Timer
  Friend WithEvents tmrUSB As Timer
  Friend WithEvents tmrDB As Timer
  Friend WithEvents StatusStrip1 As StatusStrip
  Friend WithEvents ToolTip1 As ToolTip
  Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
  Friend WithEvents panelAll As Panel
  Friend WithEvents cboPName As ComboBox
  Friend WithEvents ToolStripProgressBar1 As ToolStripProgressBar
  Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
  Friend WithEvents gbDic As GroupBox
  Friend WithEvents lblDescription As Label
  Friend WithEvents txtPDesc2 As TextBox
  Friend WithEvents lblDesc2 As Label
  Friend WithEvents txtPDesc3 As TextBox
  Friend WithEvents txtPDesc1 As TextBox
  Friend WithEvents lblDesc3 As Label
  Friend WithEvents lblDesc1 As Label
  Friend WithEvents lblTotalStone As Label
  Friend WithEvents cboGo As ComboBox
  Friend WithEvents Label10 As Label
  Friend WithEvents cboStone As ComboBox
  Friend WithEvents Label9 As Label
  Friend WithEvents gbSearch As GroupBox
  Friend WithEvents rdbHardness As RadioButton
  Friend WithEvents txtSHardness As TextBox
  Friend WithEvents rdbName As RadioButton
  Friend WithEvents rdbSG As RadioButton
  Friend WithEvents rdbRI As RadioButton
  Friend WithEvents txtSName As TextBox
  Friend WithEvents txtSSG As TextBox
  Friend WithEvents txtSRI As TextBox
  Friend WithEvents gbSearch2 As GroupBox
  Friend WithEvents txtCol2 As TextBox
  Friend WithEvents txtS2Name As TextBox
  Friend WithEvents ckbName As CheckBox
  Friend WithEvents txtS2Color As TextBox
  Friend WithEvents btnSearch2 As Button
  Friend WithEvents btnClearAll2 As Button
  Friend WithEvents txtS2SG As TextBox
  Friend WithEvents txtS2RI As TextBox
  Friend WithEvents txtS2Hardness As TextBox
  Friend WithEvents cboS2Color As ComboBox
  Friend WithEvents ckbSG As CheckBox
  Friend WithEvents ckbRI As CheckBox
  Friend WithEvents ckbHardness As CheckBox
  Friend WithEvents ckbColor As CheckBox
  Friend WithEvents panelFunction As Panel
  Friend WithEvents gbGo As GroupBox
  Friend WithEvents txtCol1 As TextBox
  Friend WithEvents btnSearch As Button
  Friend WithEvents gbGemstone As GroupBox
  Friend WithEvents gbValue As GroupBox
  Friend WithEvents gbDescript2 As GroupBox
  Friend WithEvents panelProd1 As Panel
  Friend WithEvents pbProd10 As PictureBox
  Friend WithEvents pbProd9 As PictureBox
  Friend WithEvents pbProd8 As PictureBox
  Friend WithEvents pbProd7 As PictureBox
  Friend WithEvents pbProd5 As PictureBox
  Friend WithEvents pbProd4 As PictureBox
  Friend WithEvents pbProd3 As PictureBox
  Friend WithEvents pbProd6 As PictureBox
  Friend WithEvents pbProd1 As PictureBox
  Friend WithEvents pbProd2 As PictureBox
  Friend WithEvents pbProdThis As PictureBox
  Friend WithEvents panelProd2 As Panel
  Friend WithEvents pbProdN10 As PictureBox
  Friend WithEvents pbProdN9 As PictureBox
  Friend WithEvents pbProdN8 As PictureBox
  Friend WithEvents pbProdN7 As PictureBox
  Friend WithEvents pbProdN5 As PictureBox
  Friend WithEvents pbProdN4 As PictureBox
  Friend WithEvents pbProdN3 As PictureBox
  Friend WithEvents pbProdN6 As PictureBox
  Friend WithEvents pbProdThisN As PictureBox
  Friend WithEvents pbProdN1 As PictureBox
  Friend WithEvents pbProdN2 As PictureBox
  Friend WithEvents lblCopyright As Label
End Class
