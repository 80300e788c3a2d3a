Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.gbPath = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.udCurveResolution = New System.Windows.Forms.NumericUpDown
        Me.chkCutOut = New System.Windows.Forms.CheckBox
        Me.chkLightFlow = New System.Windows.Forms.CheckBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.cbPathPattern = New System.Windows.Forms.ComboBox
        Me.pbOnCurve = New System.Windows.Forms.Button
        Me.pbCrossing = New System.Windows.Forms.Button
        Me.btnL_RMove = New System.Windows.Forms.Button
        Me.btnLine_FMove = New System.Windows.Forms.NumericUpDown
        Me.btnRepeat = New System.Windows.Forms.NumericUpDown
        Me.numPathYOffset = New System.Windows.Forms.NumericUpDown
        Me.chkPath_Output = New System.Windows.Forms.CheckBox
        Me.gbText = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.numCurveDistance = New System.Windows.Forms.NumericUpDown
        Me.chkKeepFat = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkContour = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pbMaximize = New System.Windows.Forms.PictureBox
        Me.pbMinimize = New System.Windows.Forms.PictureBox
        Me.pbAdd = New System.Windows.Forms.PictureBox
        Me.pbClock_Counter = New System.Windows.Forms.Button
        Me.btnCurveLeft = New System.Windows.Forms.Button
        Me.numTextLetterSpace = New System.Windows.Forms.NumericUpDown
        Me.pbDownUp = New System.Windows.Forms.NumericUpDown
        Me.pbCounter_Clock = New System.Windows.Forms.Button
        Me.numLineHeight = New System.Windows.Forms.NumericUpDown
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSquare = New System.Windows.Forms.Button
        Me.btnR_L = New System.Windows.Forms.Button
        Me.btnMiddle = New System.Windows.Forms.Button
        Me.btnJoint = New System.Windows.Forms.Button
        Me.btnPath = New System.Windows.Forms.Button
        Me.btnText = New System.Windows.Forms.Button
        Me.btnCharChk = New System.Windows.Forms.Button
        Me.btnCross_O = New System.Windows.Forms.Button
        Me.btnCurve_rightShift = New System.Windows.Forms.Button
        Me.btnCurveflip_updown = New System.Windows.Forms.Button
        Me.btnL_R = New System.Windows.Forms.Button
        Me.btnOutline = New System.Windows.Forms.Button
        Me.btnText_BBSort = New System.Windows.Forms.Button
        Me.btnFetchText = New System.Windows.Forms.Button
        Me.btnAngle = New System.Windows.Forms.Button
        Me.gbConnector = New System.Windows.Forms.GroupBox
        Me.chkConnectorSync = New System.Windows.Forms.CheckBox
        Me.lvConnector = New System.Windows.Forms.Label
        Me.lvExtension = New System.Windows.Forms.CheckBox
        Me.btnCurve_Dist = New System.Windows.Forms.CheckBox
        Me.lvOverHang = New System.Windows.Forms.Label
        Me.pbOverhangGap = New System.Windows.Forms.Label
        Me.pbExtensionGap = New System.Windows.Forms.Label
        Me.pbConnectorGap = New System.Windows.Forms.Label
        Me.btnConnectorForward = New System.Windows.Forms.Label
        Me.numRepeat = New System.Windows.Forms.PictureBox
        Me.chkTextLowerCase = New System.Windows.Forms.PictureBox
        Me.pbRight_Left = New System.Windows.Forms.PictureBox
        Me.cbFlowDirection = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Button
        Me.numFatLineGap = New System.Windows.Forms.NumericUpDown
        Me.nudOverhang = New System.Windows.Forms.NumericUpDown
        Me.nudExtension = New System.Windows.Forms.NumericUpDown
        Me.nudConnector = New System.Windows.Forms.NumericUpDown
        Me.gbJ_shape = New System.Windows.Forms.GroupBox
        Me.chkRoundDot = New System.Windows.Forms.CheckBox
        Me.gbStar = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.udStarDentSize = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.udStarflash = New System.Windows.Forms.NumericUpDown
        Me.chkDiagonal = New System.Windows.Forms.CheckBox
        Me.ungroupO = New System.Windows.Forms.CheckBox
        Me.chkRadSameDir = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnCurveRight = New System.Windows.Forms.PictureBox
        Me.btnCurveflip_leftright = New System.Windows.Forms.Button
        Me.numDiagonalGap = New System.Windows.Forms.NumericUpDown
        Me.gbLineSet = New System.Windows.Forms.GroupBox
        Me.btnMaximise = New System.Windows.Forms.ComboBox
        Me.chkResolution = New System.Windows.Forms.CheckBox
        Me.chkCleanFat = New System.Windows.Forms.CheckBox
        Me.btnMargin_Crop = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.picLifecycle = New System.Windows.Forms.PictureBox
        Me.CMSmall3Yellow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SmallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnUAll = New System.Windows.Forms.Button
        Me.CMSmall3Blue = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmLargeBlue = New System.Windows.Forms.ToolStripMenuItem
        Me.cmSmallBlue = New System.Windows.Forms.ToolStripMenuItem
        Me.cmLargeBlue2 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnMinimize = New System.Windows.Forms.Button
        Me.CMSmall3Red = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SmallToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BigToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnExitPath = New System.Windows.Forms.Button
        Me.gbPath.SuspendLayout()
        CType(Me.udCurveResolution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLine_FMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRepeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPathYOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbText.SuspendLayout()
        CType(Me.numCurveDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMaximize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTextLetterSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDownUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLineHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbConnector.SuspendLayout()
        CType(Me.numRepeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTextLowerCase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRight_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFatLineGap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOverhang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExtension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConnector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbJ_shape.SuspendLayout()
        Me.gbStar.SuspendLayout()
        CType(Me.udStarDentSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStarflash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCurveRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDiagonalGap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLineSet.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picLifecycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSmall3Yellow.SuspendLayout()
        Me.CMSmall3Blue.SuspendLayout()
        Me.CMSmall3Red.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbPath
        '
        Me.gbPath.Controls.Add(Me.Label14)
        Me.gbPath.Controls.Add(Me.Label5)
        Me.gbPath.Controls.Add(Me.udCurveResolution)
        Me.gbPath.Controls.Add(Me.chkCutOut)
        Me.gbPath.Controls.Add(Me.chkLightFlow)
        Me.gbPath.Controls.Add(Me.PictureBox2)
        Me.gbPath.Controls.Add(Me.PictureBox1)
        Me.gbPath.Controls.Add(Me.Label16)
        Me.gbPath.Controls.Add(Me.Label15)
        Me.gbPath.Controls.Add(Me.Label13)
        Me.gbPath.Controls.Add(Me.PictureBox7)
        Me.gbPath.Controls.Add(Me.PictureBox6)
        Me.gbPath.Controls.Add(Me.PictureBox5)
        Me.gbPath.Controls.Add(Me.cbPathPattern)
        Me.gbPath.Controls.Add(Me.pbOnCurve)
        Me.gbPath.Controls.Add(Me.pbCrossing)
        Me.gbPath.Controls.Add(Me.btnL_RMove)
        Me.gbPath.Controls.Add(Me.btnLine_FMove)
        Me.gbPath.Controls.Add(Me.btnRepeat)
        Me.gbPath.Controls.Add(Me.numPathYOffset)
        Me.gbPath.Location = New System.Drawing.Point(3, 34)
        Me.gbPath.Name = "gbPath"
        Me.gbPath.Size = New System.Drawing.Size(176, 285)
        Me.gbPath.TabIndex = 3
        Me.gbPath.TabStop = False
        Me.gbPath.Text = "Path"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(112, 188)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(12, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "_"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Section"
        '
        'udCurveResolution
        '
        Me.udCurveResolution.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udCurveResolution.Location = New System.Drawing.Point(59, 188)
        Me.udCurveResolution.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.udCurveResolution.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.udCurveResolution.Name = "udCurveResolution"
        Me.udCurveResolution.Size = New System.Drawing.Size(49, 21)
        Me.udCurveResolution.TabIndex = 8
        Me.udCurveResolution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkCutOut
        '
        Me.chkCutOut.Enabled = False
        Me.chkCutOut.Location = New System.Drawing.Point(9, 163)
        Me.chkCutOut.Name = "chkCutOut"
        Me.chkCutOut.Size = New System.Drawing.Size(161, 17)
        Me.chkCutOut.TabIndex = 7
        Me.chkCutOut.Text = "Show Workspace"
        Me.chkCutOut.UseVisualStyleBackColor = True
        '
        'chkLightFlow
        '
        Me.chkLightFlow.AutoSize = True
        Me.chkLightFlow.Checked = True
        Me.chkLightFlow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLightFlow.Location = New System.Drawing.Point(9, 140)
        Me.chkLightFlow.Name = "chkLightFlow"
        Me.chkLightFlow.Size = New System.Drawing.Size(73, 17)
        Me.chkLightFlow.TabIndex = 6
        Me.chkLightFlow.Text = "Flow line"
        Me.chkLightFlow.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 220)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 220)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(147, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "mm"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(147, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "mm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(147, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "mm"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(9, 97)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(9, 59)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 3
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(9, 21)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 3
        Me.PictureBox5.TabStop = False
        '
        'cbPathPattern
        '
        Me.cbPathPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPathPattern.FormattingEnabled = True
        Me.cbPathPattern.Location = New System.Drawing.Point(45, 218)
        Me.cbPathPattern.Name = "cbPathPattern"
        Me.cbPathPattern.Size = New System.Drawing.Size(125, 21)
        Me.cbPathPattern.TabIndex = 2
        '
        'pbOnCurve
        '
        Me.pbOnCurve.FlatAppearance.BorderSize = 0
        Me.pbOnCurve.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.pbOnCurve.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pbOnCurve.Image = CType(resources.GetObject("pbOnCurve.Image"), System.Drawing.Image)
        Me.pbOnCurve.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbOnCurve.Location = New System.Drawing.Point(9, 251)
        Me.pbOnCurve.Name = "pbOnCurve"
        Me.pbOnCurve.Size = New System.Drawing.Size(26, 26)
        Me.pbOnCurve.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pbOnCurve, "Crossing")
        Me.pbOnCurve.UseVisualStyleBackColor = True
        '
        'pbCrossing
        '
        Me.pbCrossing.FlatAppearance.BorderSize = 0
        Me.pbCrossing.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.pbCrossing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pbCrossing.Image = CType(resources.GetObject("pbCrossing.Image"), System.Drawing.Image)
        Me.pbCrossing.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbCrossing.Location = New System.Drawing.Point(57, 251)
        Me.pbCrossing.Name = "pbCrossing"
        Me.pbCrossing.Size = New System.Drawing.Size(26, 26)
        Me.pbCrossing.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pbCrossing, "On the curve")
        Me.pbCrossing.UseVisualStyleBackColor = True
        '
        'btnL_RMove
        '
        Me.btnL_RMove.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnL_RMove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnL_RMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnL_RMove.Image = CType(resources.GetObject("btnL_RMove.Image"), System.Drawing.Image)
        Me.btnL_RMove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnL_RMove.Location = New System.Drawing.Point(95, 251)
        Me.btnL_RMove.Name = "btnL_RMove"
        Me.btnL_RMove.Size = New System.Drawing.Size(75, 26)
        Me.btnL_RMove.TabIndex = 1
        Me.btnL_RMove.Text = "Cut"
        Me.btnL_RMove.UseVisualStyleBackColor = True
        '
        'btnLine_FMove
        '
        Me.btnLine_FMove.DecimalPlaces = 3
        Me.btnLine_FMove.Enabled = False
        Me.btnLine_FMove.Location = New System.Drawing.Point(75, 103)
        Me.btnLine_FMove.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.btnLine_FMove.Name = "btnLine_FMove"
        Me.btnLine_FMove.Size = New System.Drawing.Size(70, 21)
        Me.btnLine_FMove.TabIndex = 0
        Me.btnLine_FMove.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRepeat
        '
        Me.btnRepeat.DecimalPlaces = 3
        Me.btnRepeat.Location = New System.Drawing.Point(75, 65)
        Me.btnRepeat.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.btnRepeat.Name = "btnRepeat"
        Me.btnRepeat.Size = New System.Drawing.Size(70, 21)
        Me.btnRepeat.TabIndex = 0
        Me.btnRepeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numPathYOffset
        '
        Me.numPathYOffset.DecimalPlaces = 3
        Me.numPathYOffset.Location = New System.Drawing.Point(75, 27)
        Me.numPathYOffset.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numPathYOffset.Name = "numPathYOffset"
        Me.numPathYOffset.Size = New System.Drawing.Size(70, 21)
        Me.numPathYOffset.TabIndex = 0
        Me.numPathYOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPath_Output
        '
        Me.chkPath_Output.AutoSize = True
        Me.chkPath_Output.Location = New System.Drawing.Point(191, 8)
        Me.chkPath_Output.Name = "chkPath_Output"
        Me.chkPath_Output.Size = New System.Drawing.Size(138, 17)
        Me.chkPath_Output.TabIndex = 4
        Me.chkPath_Output.Text = "Auto output after cutting"
        Me.chkPath_Output.UseVisualStyleBackColor = True
        '
        'gbText
        '
        Me.gbText.Controls.Add(Me.Label12)
        Me.gbText.Controls.Add(Me.Label11)
        Me.gbText.Controls.Add(Me.numCurveDistance)
        Me.gbText.Controls.Add(Me.chkKeepFat)
        Me.gbText.Controls.Add(Me.Label20)
        Me.gbText.Controls.Add(Me.Label19)
        Me.gbText.Controls.Add(Me.chkContour)
        Me.gbText.Controls.Add(Me.Label6)
        Me.gbText.Controls.Add(Me.Label4)
        Me.gbText.Controls.Add(Me.Label2)
        Me.gbText.Controls.Add(Me.pbMaximize)
        Me.gbText.Controls.Add(Me.pbMinimize)
        Me.gbText.Controls.Add(Me.pbAdd)
        Me.gbText.Controls.Add(Me.pbClock_Counter)
        Me.gbText.Controls.Add(Me.btnCurveLeft)
        Me.gbText.Controls.Add(Me.numTextLetterSpace)
        Me.gbText.Controls.Add(Me.pbDownUp)
        Me.gbText.Controls.Add(Me.pbCounter_Clock)
        Me.gbText.Controls.Add(Me.numLineHeight)
        Me.gbText.Location = New System.Drawing.Point(3, 34)
        Me.gbText.Name = "gbText"
        Me.gbText.Size = New System.Drawing.Size(176, 285)
        Me.gbText.TabIndex = 3
        Me.gbText.TabStop = False
        Me.gbText.Text = "Text"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(114, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "_"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Section"
        '
        'numCurveDistance
        '
        Me.numCurveDistance.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numCurveDistance.Location = New System.Drawing.Point(61, 192)
        Me.numCurveDistance.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numCurveDistance.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.numCurveDistance.Name = "numCurveDistance"
        Me.numCurveDistance.Size = New System.Drawing.Size(49, 21)
        Me.numCurveDistance.TabIndex = 10
        Me.numCurveDistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkKeepFat
        '
        Me.chkKeepFat.AutoSize = True
        Me.chkKeepFat.Enabled = False
        Me.chkKeepFat.Location = New System.Drawing.Point(9, 163)
        Me.chkKeepFat.Name = "chkKeepFat"
        Me.chkKeepFat.Size = New System.Drawing.Size(152, 17)
        Me.chkKeepFat.TabIndex = 8
        Me.chkKeepFat.Text = "Show Workspace"
        Me.chkKeepFat.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.Location = New System.Drawing.Point(50, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 20)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Y"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(50, 71)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 20)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Y"
        '
        'chkContour
        '
        Me.chkContour.AutoSize = True
        Me.chkContour.Checked = True
        Me.chkContour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkContour.Location = New System.Drawing.Point(9, 140)
        Me.chkContour.Name = "chkContour"
        Me.chkContour.Size = New System.Drawing.Size(73, 17)
        Me.chkContour.TabIndex = 6
        Me.chkContour.Text = "Flow line"
        Me.chkContour.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(147, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(147, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(147, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "mm"
        '
        'pbMaximize
        '
        Me.pbMaximize.Image = CType(resources.GetObject("pbMaximize.Image"), System.Drawing.Image)
        Me.pbMaximize.Location = New System.Drawing.Point(9, 97)
        Me.pbMaximize.Name = "pbMaximize"
        Me.pbMaximize.Size = New System.Drawing.Size(32, 32)
        Me.pbMaximize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbMaximize.TabIndex = 3
        Me.pbMaximize.TabStop = False
        '
        'pbMinimize
        '
        Me.pbMinimize.Image = CType(resources.GetObject("pbMinimize.Image"), System.Drawing.Image)
        Me.pbMinimize.Location = New System.Drawing.Point(9, 59)
        Me.pbMinimize.Name = "pbMinimize"
        Me.pbMinimize.Size = New System.Drawing.Size(32, 32)
        Me.pbMinimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbMinimize.TabIndex = 3
        Me.pbMinimize.TabStop = False
        '
        'pbAdd
        '
        Me.pbAdd.Image = CType(resources.GetObject("pbAdd.Image"), System.Drawing.Image)
        Me.pbAdd.Location = New System.Drawing.Point(9, 21)
        Me.pbAdd.Name = "pbAdd"
        Me.pbAdd.Size = New System.Drawing.Size(32, 32)
        Me.pbAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbAdd.TabIndex = 3
        Me.pbAdd.TabStop = False
        '
        'pbClock_Counter
        '
        Me.pbClock_Counter.FlatAppearance.BorderSize = 0
        Me.pbClock_Counter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.pbClock_Counter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pbClock_Counter.Image = CType(resources.GetObject("pbClock_Counter.Image"), System.Drawing.Image)
        Me.pbClock_Counter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbClock_Counter.Location = New System.Drawing.Point(57, 251)
        Me.pbClock_Counter.Name = "pbClock_Counter"
        Me.pbClock_Counter.Size = New System.Drawing.Size(26, 26)
        Me.pbClock_Counter.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pbClock_Counter, "On the curve")
        Me.pbClock_Counter.UseVisualStyleBackColor = True
        '
        'btnCurveLeft
        '
        Me.btnCurveLeft.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnCurveLeft.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnCurveLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCurveLeft.Image = CType(resources.GetObject("btnCurveLeft.Image"), System.Drawing.Image)
        Me.btnCurveLeft.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCurveLeft.Location = New System.Drawing.Point(95, 251)
        Me.btnCurveLeft.Name = "btnCurveLeft"
        Me.btnCurveLeft.Size = New System.Drawing.Size(75, 26)
        Me.btnCurveLeft.TabIndex = 1
        Me.btnCurveLeft.Text = "Cut"
        Me.btnCurveLeft.UseVisualStyleBackColor = True
        '
        'numTextLetterSpace
        '
        Me.numTextLetterSpace.DecimalPlaces = 3
        Me.numTextLetterSpace.Enabled = False
        Me.numTextLetterSpace.Location = New System.Drawing.Point(75, 103)
        Me.numTextLetterSpace.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numTextLetterSpace.Name = "numTextLetterSpace"
        Me.numTextLetterSpace.Size = New System.Drawing.Size(70, 21)
        Me.numTextLetterSpace.TabIndex = 0
        Me.numTextLetterSpace.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pbDownUp
        '
        Me.pbDownUp.DecimalPlaces = 3
        Me.pbDownUp.Location = New System.Drawing.Point(75, 65)
        Me.pbDownUp.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.pbDownUp.Name = "pbDownUp"
        Me.pbDownUp.Size = New System.Drawing.Size(70, 21)
        Me.pbDownUp.TabIndex = 0
        Me.pbDownUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pbCounter_Clock
        '
        Me.pbCounter_Clock.FlatAppearance.BorderSize = 0
        Me.pbCounter_Clock.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.pbCounter_Clock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pbCounter_Clock.Image = CType(resources.GetObject("pbCounter_Clock.Image"), System.Drawing.Image)
        Me.pbCounter_Clock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbCounter_Clock.Location = New System.Drawing.Point(9, 251)
        Me.pbCounter_Clock.Name = "pbCounter_Clock"
        Me.pbCounter_Clock.Size = New System.Drawing.Size(26, 26)
        Me.pbCounter_Clock.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pbCounter_Clock, "Crossing")
        Me.pbCounter_Clock.UseVisualStyleBackColor = True
        '
        'numLineHeight
        '
        Me.numLineHeight.DecimalPlaces = 3
        Me.numLineHeight.Location = New System.Drawing.Point(75, 27)
        Me.numLineHeight.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numLineHeight.Name = "numLineHeight"
        Me.numLineHeight.Size = New System.Drawing.Size(70, 21)
        Me.numLineHeight.TabIndex = 0
        Me.numLineHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 1000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 20
        '
        'btnSquare
        '
        Me.btnSquare.AutoSize = True
        Me.btnSquare.FlatAppearance.BorderSize = 0
        Me.btnSquare.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnSquare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSquare.Image = CType(resources.GetObject("btnSquare.Image"), System.Drawing.Image)
        Me.btnSquare.Location = New System.Drawing.Point(337, 285)
        Me.btnSquare.Name = "btnSquare"
        Me.btnSquare.Size = New System.Drawing.Size(25, 25)
        Me.btnSquare.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnSquare, "Make retangular")
        Me.btnSquare.UseVisualStyleBackColor = True
        '
        'btnR_L
        '
        Me.btnR_L.AutoSize = True
        Me.btnR_L.FlatAppearance.BorderSize = 0
        Me.btnR_L.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnR_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnR_L.Image = CType(resources.GetObject("btnR_L.Image"), System.Drawing.Image)
        Me.btnR_L.Location = New System.Drawing.Point(129, 3)
        Me.btnR_L.Name = "btnR_L"
        Me.btnR_L.Size = New System.Drawing.Size(25, 25)
        Me.btnR_L.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnR_L, "Right To Left")
        Me.btnR_L.UseVisualStyleBackColor = True
        '
        'btnMiddle
        '
        Me.btnMiddle.AutoSize = True
        Me.btnMiddle.FlatAppearance.BorderSize = 0
        Me.btnMiddle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnMiddle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMiddle.Image = CType(resources.GetObject("btnMiddle.Image"), System.Drawing.Image)
        Me.btnMiddle.Location = New System.Drawing.Point(78, 3)
        Me.btnMiddle.Name = "btnMiddle"
        Me.btnMiddle.Size = New System.Drawing.Size(25, 25)
        Me.btnMiddle.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnMiddle, "Original Shape")
        Me.btnMiddle.UseVisualStyleBackColor = True
        '
        'btnJoint
        '
        Me.btnJoint.AutoSize = True
        Me.btnJoint.FlatAppearance.BorderSize = 0
        Me.btnJoint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnJoint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJoint.Image = CType(resources.GetObject("btnJoint.Image"), System.Drawing.Image)
        Me.btnJoint.Location = New System.Drawing.Point(53, 3)
        Me.btnJoint.Name = "btnJoint"
        Me.btnJoint.Size = New System.Drawing.Size(25, 25)
        Me.btnJoint.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnJoint, "Fixing Tool")
        Me.btnJoint.UseVisualStyleBackColor = True
        '
        'btnPath
        '
        Me.btnPath.AutoSize = True
        Me.btnPath.BackColor = System.Drawing.Color.LightYellow
        Me.btnPath.FlatAppearance.BorderSize = 0
        Me.btnPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPath.Image = CType(resources.GetObject("btnPath.Image"), System.Drawing.Image)
        Me.btnPath.Location = New System.Drawing.Point(28, 3)
        Me.btnPath.Name = "btnPath"
        Me.btnPath.Size = New System.Drawing.Size(25, 25)
        Me.btnPath.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnPath, "Path")
        Me.btnPath.UseVisualStyleBackColor = False
        '
        'btnText
        '
        Me.btnText.AutoSize = True
        Me.btnText.FlatAppearance.BorderSize = 0
        Me.btnText.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnText.Image = CType(resources.GetObject("btnText.Image"), System.Drawing.Image)
        Me.btnText.Location = New System.Drawing.Point(3, 3)
        Me.btnText.Name = "btnText"
        Me.btnText.Size = New System.Drawing.Size(25, 25)
        Me.btnText.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnText, "Text")
        Me.btnText.UseVisualStyleBackColor = True
        '
        'btnCharChk
        '
        Me.btnCharChk.FlatAppearance.BorderSize = 0
        Me.btnCharChk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnCharChk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCharChk.Image = CType(resources.GetObject("btnCharChk.Image"), System.Drawing.Image)
        Me.btnCharChk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCharChk.Location = New System.Drawing.Point(7, 252)
        Me.btnCharChk.Name = "btnCharChk"
        Me.btnCharChk.Size = New System.Drawing.Size(26, 26)
        Me.btnCharChk.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnCharChk, "Crossing")
        Me.btnCharChk.UseVisualStyleBackColor = True
        '
        'btnCross_O
        '
        Me.btnCross_O.FlatAppearance.BorderSize = 0
        Me.btnCross_O.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnCross_O.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCross_O.Image = CType(resources.GetObject("btnCross_O.Image"), System.Drawing.Image)
        Me.btnCross_O.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCross_O.Location = New System.Drawing.Point(55, 252)
        Me.btnCross_O.Name = "btnCross_O"
        Me.btnCross_O.Size = New System.Drawing.Size(26, 26)
        Me.btnCross_O.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnCross_O, "On the curve")
        Me.btnCross_O.UseVisualStyleBackColor = True
        '
        'btnCurve_rightShift
        '
        Me.btnCurve_rightShift.FlatAppearance.BorderSize = 0
        Me.btnCurve_rightShift.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnCurve_rightShift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCurve_rightShift.Image = CType(resources.GetObject("btnCurve_rightShift.Image"), System.Drawing.Image)
        Me.btnCurve_rightShift.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCurve_rightShift.Location = New System.Drawing.Point(9, 251)
        Me.btnCurve_rightShift.Name = "btnCurve_rightShift"
        Me.btnCurve_rightShift.Size = New System.Drawing.Size(26, 26)
        Me.btnCurve_rightShift.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnCurve_rightShift, "Crossing")
        Me.btnCurve_rightShift.UseVisualStyleBackColor = True
        '
        'btnCurveflip_updown
        '
        Me.btnCurveflip_updown.FlatAppearance.BorderSize = 0
        Me.btnCurveflip_updown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnCurveflip_updown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCurveflip_updown.Image = CType(resources.GetObject("btnCurveflip_updown.Image"), System.Drawing.Image)
        Me.btnCurveflip_updown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCurveflip_updown.Location = New System.Drawing.Point(57, 251)
        Me.btnCurveflip_updown.Name = "btnCurveflip_updown"
        Me.btnCurveflip_updown.Size = New System.Drawing.Size(26, 26)
        Me.btnCurveflip_updown.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnCurveflip_updown, "On the curve")
        Me.btnCurveflip_updown.UseVisualStyleBackColor = True
        '
        'btnL_R
        '
        Me.btnL_R.AutoSize = True
        Me.btnL_R.FlatAppearance.BorderSize = 0
        Me.btnL_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnL_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnL_R.Image = CType(resources.GetObject("btnL_R.Image"), System.Drawing.Image)
        Me.btnL_R.Location = New System.Drawing.Point(185, 285)
        Me.btnL_R.Name = "btnL_R"
        Me.btnL_R.Size = New System.Drawing.Size(25, 25)
        Me.btnL_R.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnL_R, "Left To Right")
        Me.btnL_R.UseVisualStyleBackColor = True
        '
        'btnOutline
        '
        Me.btnOutline.AutoSize = True
        Me.btnOutline.FlatAppearance.BorderSize = 0
        Me.btnOutline.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnOutline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOutline.Image = CType(resources.GetObject("btnOutline.Image"), System.Drawing.Image)
        Me.btnOutline.Location = New System.Drawing.Point(103, 3)
        Me.btnOutline.Name = "btnOutline"
        Me.btnOutline.Size = New System.Drawing.Size(26, 25)
        Me.btnOutline.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnOutline, "Outline Effect")
        Me.btnOutline.UseVisualStyleBackColor = True
        '
        'btnText_BBSort
        '
        Me.btnText_BBSort.FlatAppearance.BorderSize = 0
        Me.btnText_BBSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnText_BBSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnText_BBSort.Image = CType(resources.GetObject("btnText_BBSort.Image"), System.Drawing.Image)
        Me.btnText_BBSort.Location = New System.Drawing.Point(210, 285)
        Me.btnText_BBSort.Name = "btnText_BBSort"
        Me.btnText_BBSort.Size = New System.Drawing.Size(25, 25)
        Me.btnText_BBSort.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnText_BBSort, "Sort the text by BoundingBox")
        Me.btnText_BBSort.UseVisualStyleBackColor = True
        '
        'btnFetchText
        '
        Me.btnFetchText.FlatAppearance.BorderSize = 0
        Me.btnFetchText.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnFetchText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFetchText.Image = CType(resources.GetObject("btnFetchText.Image"), System.Drawing.Image)
        Me.btnFetchText.Location = New System.Drawing.Point(235, 285)
        Me.btnFetchText.Name = "btnFetchText"
        Me.btnFetchText.Size = New System.Drawing.Size(25, 25)
        Me.btnFetchText.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnFetchText, "Read Text")
        Me.btnFetchText.UseVisualStyleBackColor = True
        '
        'btnAngle
        '
        Me.btnAngle.FlatAppearance.BorderSize = 0
        Me.btnAngle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnAngle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAngle.Image = CType(resources.GetObject("btnAngle.Image"), System.Drawing.Image)
        Me.btnAngle.Location = New System.Drawing.Point(260, 285)
        Me.btnAngle.Name = "btnAngle"
        Me.btnAngle.Size = New System.Drawing.Size(25, 25)
        Me.btnAngle.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnAngle, "Angle Tick Sensor")
        Me.btnAngle.UseVisualStyleBackColor = True
        '
        'gbConnector
        '
        Me.gbConnector.Controls.Add(Me.chkConnectorSync)
        Me.gbConnector.Controls.Add(Me.lvConnector)
        Me.gbConnector.Controls.Add(Me.lvExtension)
        Me.gbConnector.Controls.Add(Me.btnCurve_Dist)
        Me.gbConnector.Controls.Add(Me.lvOverHang)
        Me.gbConnector.Controls.Add(Me.pbOverhangGap)
        Me.gbConnector.Controls.Add(Me.pbExtensionGap)
        Me.gbConnector.Controls.Add(Me.pbConnectorGap)
        Me.gbConnector.Controls.Add(Me.btnConnectorForward)
        Me.gbConnector.Controls.Add(Me.numRepeat)
        Me.gbConnector.Controls.Add(Me.chkTextLowerCase)
        Me.gbConnector.Controls.Add(Me.pbRight_Left)
        Me.gbConnector.Controls.Add(Me.cbFlowDirection)
        Me.gbConnector.Controls.Add(Me.btnCharChk)
        Me.gbConnector.Controls.Add(Me.btnCross_O)
        Me.gbConnector.Controls.Add(Me.Label27)
        Me.gbConnector.Controls.Add(Me.numFatLineGap)
        Me.gbConnector.Controls.Add(Me.nudOverhang)
        Me.gbConnector.Controls.Add(Me.nudExtension)
        Me.gbConnector.Controls.Add(Me.nudConnector)
        Me.gbConnector.Location = New System.Drawing.Point(3, 34)
        Me.gbConnector.Name = "gbConnector"
        Me.gbConnector.Size = New System.Drawing.Size(176, 285)
        Me.gbConnector.TabIndex = 3
        Me.gbConnector.TabStop = False
        Me.gbConnector.Text = "Fixing Tool"
        Me.gbConnector.Visible = False
        '
        'chkConnectorSync
        '
        Me.chkConnectorSync.AutoSize = True
        Me.chkConnectorSync.Enabled = False
        Me.chkConnectorSync.Location = New System.Drawing.Point(9, 228)
        Me.chkConnectorSync.Name = "chkConnectorSync"
        Me.chkConnectorSync.Size = New System.Drawing.Size(152, 17)
        Me.chkConnectorSync.TabIndex = 8
        Me.chkConnectorSync.Text = "Show Workspace"
        Me.chkConnectorSync.UseVisualStyleBackColor = True
        '
        'lvConnector
        '
        Me.lvConnector.AutoSize = True
        Me.lvConnector.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lvConnector.Location = New System.Drawing.Point(50, 69)
        Me.lvConnector.Name = "lvConnector"
        Me.lvConnector.Size = New System.Drawing.Size(19, 20)
        Me.lvConnector.TabIndex = 7
        Me.lvConnector.Text = "Y"
        '
        'lvExtension
        '
        Me.lvExtension.AutoSize = True
        Me.lvExtension.Checked = True
        Me.lvExtension.CheckState = System.Windows.Forms.CheckState.Checked
        Me.lvExtension.Location = New System.Drawing.Point(9, 210)
        Me.lvExtension.Name = "lvExtension"
        Me.lvExtension.Size = New System.Drawing.Size(120, 17)
        Me.lvExtension.TabIndex = 6
        Me.lvExtension.Text = "Rearrange Output"
        Me.lvExtension.UseVisualStyleBackColor = True
        '
        'btnCurve_Dist
        '
        Me.btnCurve_Dist.AutoSize = True
        Me.btnCurve_Dist.Checked = True
        Me.btnCurve_Dist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnCurve_Dist.Location = New System.Drawing.Point(9, 192)
        Me.btnCurve_Dist.Name = "btnCurve_Dist"
        Me.btnCurve_Dist.Size = New System.Drawing.Size(109, 17)
        Me.btnCurve_Dist.TabIndex = 6
        Me.btnCurve_Dist.Text = "Corner Retain"
        Me.btnCurve_Dist.UseVisualStyleBackColor = True
        '
        'lvOverHang
        '
        Me.lvOverHang.AutoSize = True
        Me.lvOverHang.Location = New System.Drawing.Point(6, 171)
        Me.lvOverHang.Name = "lvOverHang"
        Me.lvOverHang.Size = New System.Drawing.Size(38, 13)
        Me.lvOverHang.TabIndex = 5
        Me.lvOverHang.Text = "Extend"
        '
        'pbOverhangGap
        '
        Me.pbOverhangGap.AutoSize = True
        Me.pbOverhangGap.Location = New System.Drawing.Point(6, 144)
        Me.pbOverhangGap.Name = "pbOverhangGap"
        Me.pbOverhangGap.Size = New System.Drawing.Size(49, 13)
        Me.pbOverhangGap.TabIndex = 5
        Me.pbOverhangGap.Text = "Overhang"
        '
        'pbExtensionGap
        '
        Me.pbExtensionGap.AutoSize = True
        Me.pbExtensionGap.Location = New System.Drawing.Point(147, 107)
        Me.pbExtensionGap.Name = "pbExtensionGap"
        Me.pbExtensionGap.Size = New System.Drawing.Size(23, 13)
        Me.pbExtensionGap.TabIndex = 4
        Me.pbExtensionGap.Text = "mm"
        '
        'pbConnectorGap
        '
        Me.pbConnectorGap.AutoSize = True
        Me.pbConnectorGap.Location = New System.Drawing.Point(147, 69)
        Me.pbConnectorGap.Name = "pbConnectorGap"
        Me.pbConnectorGap.Size = New System.Drawing.Size(23, 13)
        Me.pbConnectorGap.TabIndex = 4
        Me.pbConnectorGap.Text = "mm"
        '
        'btnConnectorForward
        '
        Me.btnConnectorForward.AutoSize = True
        Me.btnConnectorForward.Location = New System.Drawing.Point(147, 31)
        Me.btnConnectorForward.Name = "btnConnectorForward"
        Me.btnConnectorForward.Size = New System.Drawing.Size(23, 13)
        Me.btnConnectorForward.TabIndex = 4
        Me.btnConnectorForward.Text = "mm"
        '
        'numRepeat
        '
        Me.numRepeat.Image = CType(resources.GetObject("numRepeat.Image"), System.Drawing.Image)
        Me.numRepeat.Location = New System.Drawing.Point(9, 97)
        Me.numRepeat.Name = "numRepeat"
        Me.numRepeat.Size = New System.Drawing.Size(39, 37)
        Me.numRepeat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.numRepeat.TabIndex = 3
        Me.numRepeat.TabStop = False
        '
        'chkTextLowerCase
        '
        Me.chkTextLowerCase.Image = CType(resources.GetObject("chkTextLowerCase.Image"), System.Drawing.Image)
        Me.chkTextLowerCase.Location = New System.Drawing.Point(9, 59)
        Me.chkTextLowerCase.Name = "chkTextLowerCase"
        Me.chkTextLowerCase.Size = New System.Drawing.Size(33, 28)
        Me.chkTextLowerCase.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.chkTextLowerCase.TabIndex = 3
        Me.chkTextLowerCase.TabStop = False
        '
        'pbRight_Left
        '
        Me.pbRight_Left.Image = CType(resources.GetObject("pbRight_Left.Image"), System.Drawing.Image)
        Me.pbRight_Left.Location = New System.Drawing.Point(9, 21)
        Me.pbRight_Left.Name = "pbRight_Left"
        Me.pbRight_Left.Size = New System.Drawing.Size(37, 34)
        Me.pbRight_Left.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbRight_Left.TabIndex = 3
        Me.pbRight_Left.TabStop = False
        '
        'cbFlowDirection
        '
        Me.cbFlowDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFlowDirection.Enabled = False
        Me.cbFlowDirection.FormattingEnabled = True
        Me.cbFlowDirection.Location = New System.Drawing.Point(57, 140)
        Me.cbFlowDirection.Name = "cbFlowDirection"
        Me.cbFlowDirection.Size = New System.Drawing.Size(113, 21)
        Me.cbFlowDirection.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Label27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Image = CType(resources.GetObject("Label27.Image"), System.Drawing.Image)
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(93, 252)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 26)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Cut"
        Me.Label27.UseVisualStyleBackColor = True
        '
        'numFatLineGap
        '
        Me.numFatLineGap.Enabled = False
        Me.numFatLineGap.Location = New System.Drawing.Point(57, 167)
        Me.numFatLineGap.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numFatLineGap.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFatLineGap.Name = "numFatLineGap"
        Me.numFatLineGap.Size = New System.Drawing.Size(70, 21)
        Me.numFatLineGap.TabIndex = 0
        Me.numFatLineGap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numFatLineGap.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudOverhang
        '
        Me.nudOverhang.DecimalPlaces = 3
        Me.nudOverhang.Location = New System.Drawing.Point(75, 103)
        Me.nudOverhang.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudOverhang.Name = "nudOverhang"
        Me.nudOverhang.Size = New System.Drawing.Size(70, 21)
        Me.nudOverhang.TabIndex = 0
        Me.nudOverhang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudExtension
        '
        Me.nudExtension.DecimalPlaces = 3
        Me.nudExtension.Location = New System.Drawing.Point(75, 65)
        Me.nudExtension.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudExtension.Name = "nudExtension"
        Me.nudExtension.Size = New System.Drawing.Size(70, 21)
        Me.nudExtension.TabIndex = 0
        Me.nudExtension.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudConnector
        '
        Me.nudConnector.DecimalPlaces = 3
        Me.nudConnector.Location = New System.Drawing.Point(75, 27)
        Me.nudConnector.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudConnector.Minimum = New Decimal(New Integer() {500, 0, 0, -2147483648})
        Me.nudConnector.Name = "nudConnector"
        Me.nudConnector.Size = New System.Drawing.Size(70, 21)
        Me.nudConnector.TabIndex = 0
        Me.nudConnector.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbJ_shape
        '
        Me.gbJ_shape.Controls.Add(Me.chkRoundDot)
        Me.gbJ_shape.Controls.Add(Me.gbStar)
        Me.gbJ_shape.Controls.Add(Me.chkDiagonal)
        Me.gbJ_shape.Controls.Add(Me.ungroupO)
        Me.gbJ_shape.Controls.Add(Me.chkRadSameDir)
        Me.gbJ_shape.Controls.Add(Me.Label3)
        Me.gbJ_shape.Controls.Add(Me.Label21)
        Me.gbJ_shape.Controls.Add(Me.btnCurveRight)
        Me.gbJ_shape.Controls.Add(Me.btnCurve_rightShift)
        Me.gbJ_shape.Controls.Add(Me.btnCurveflip_updown)
        Me.gbJ_shape.Controls.Add(Me.btnCurveflip_leftright)
        Me.gbJ_shape.Controls.Add(Me.numDiagonalGap)
        Me.gbJ_shape.Location = New System.Drawing.Point(3, 34)
        Me.gbJ_shape.Name = "gbJ_shape"
        Me.gbJ_shape.Size = New System.Drawing.Size(176, 285)
        Me.gbJ_shape.TabIndex = 3
        Me.gbJ_shape.TabStop = False
        Me.gbJ_shape.Text = "Original Shape"
        Me.gbJ_shape.Visible = False
        '
        'chkRoundDot
        '
        Me.chkRoundDot.AutoSize = True
        Me.chkRoundDot.Enabled = False
        Me.chkRoundDot.Location = New System.Drawing.Point(9, 220)
        Me.chkRoundDot.Name = "chkRoundDot"
        Me.chkRoundDot.Size = New System.Drawing.Size(152, 17)
        Me.chkRoundDot.TabIndex = 8
        Me.chkRoundDot.Text = "Show Workspace"
        Me.chkRoundDot.UseVisualStyleBackColor = True
        '
        'gbStar
        '
        Me.gbStar.Controls.Add(Me.Label25)
        Me.gbStar.Controls.Add(Me.Label24)
        Me.gbStar.Controls.Add(Me.udStarDentSize)
        Me.gbStar.Controls.Add(Me.Label22)
        Me.gbStar.Controls.Add(Me.udStarflash)
        Me.gbStar.Location = New System.Drawing.Point(9, 61)
        Me.gbStar.Name = "gbStar"
        Me.gbStar.Size = New System.Drawing.Size(159, 96)
        Me.gbStar.TabIndex = 7
        Me.gbStar.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Checked = True
        Me.Label25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Label25.Location = New System.Drawing.Point(19, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(122, 17)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Adjust Star Size"
        Me.Label25.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Star Shape"
        '
        'udStarDentSize
        '
        Me.udStarDentSize.DecimalPlaces = 3
        Me.udStarDentSize.Location = New System.Drawing.Point(69, 15)
        Me.udStarDentSize.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
        Me.udStarDentSize.Name = "udStarDentSize"
        Me.udStarDentSize.Size = New System.Drawing.Size(70, 21)
        Me.udStarDentSize.TabIndex = 0
        Me.udStarDentSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Star Blink"
        '
        'udStarflash
        '
        Me.udStarflash.Location = New System.Drawing.Point(69, 68)
        Me.udStarflash.Name = "udStarflash"
        Me.udStarflash.Size = New System.Drawing.Size(70, 21)
        Me.udStarflash.TabIndex = 0
        Me.udStarflash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDiagonal
        '
        Me.chkDiagonal.AutoSize = True
        Me.chkDiagonal.Location = New System.Drawing.Point(9, 163)
        Me.chkDiagonal.Name = "chkDiagonal"
        Me.chkDiagonal.Size = New System.Drawing.Size(108, 17)
        Me.chkDiagonal.TabIndex = 6
        Me.chkDiagonal.Text = "Diagonal"
        Me.chkDiagonal.UseVisualStyleBackColor = True
        '
        'ungroupO
        '
        Me.ungroupO.AutoSize = True
        Me.ungroupO.Location = New System.Drawing.Point(9, 201)
        Me.ungroupO.Name = "ungroupO"
        Me.ungroupO.Size = New System.Drawing.Size(120, 17)
        Me.ungroupO.TabIndex = 6
        Me.ungroupO.Text = "Rearrange Output"
        Me.ungroupO.UseVisualStyleBackColor = True
        '
        'chkRadSameDir
        '
        Me.chkRadSameDir.AutoSize = True
        Me.chkRadSameDir.Location = New System.Drawing.Point(9, 182)
        Me.chkRadSameDir.Name = "chkRadSameDir"
        Me.chkRadSameDir.Size = New System.Drawing.Size(101, 17)
        Me.chkRadSameDir.TabIndex = 6
        Me.chkRadSameDir.Text = "RadSameDir"
        Me.chkRadSameDir.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Y"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(147, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "mm"
        '
        'btnCurveRight
        '
        Me.btnCurveRight.Image = CType(resources.GetObject("btnCurveRight.Image"), System.Drawing.Image)
        Me.btnCurveRight.Location = New System.Drawing.Point(9, 21)
        Me.btnCurveRight.Name = "btnCurveRight"
        Me.btnCurveRight.Size = New System.Drawing.Size(30, 34)
        Me.btnCurveRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnCurveRight.TabIndex = 3
        Me.btnCurveRight.TabStop = False
        '
        'btnCurveflip_leftright
        '
        Me.btnCurveflip_leftright.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnCurveflip_leftright.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnCurveflip_leftright.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCurveflip_leftright.Image = CType(resources.GetObject("btnCurveflip_leftright.Image"), System.Drawing.Image)
        Me.btnCurveflip_leftright.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCurveflip_leftright.Location = New System.Drawing.Point(95, 251)
        Me.btnCurveflip_leftright.Name = "btnCurveflip_leftright"
        Me.btnCurveflip_leftright.Size = New System.Drawing.Size(75, 26)
        Me.btnCurveflip_leftright.TabIndex = 1
        Me.btnCurveflip_leftright.Text = "Cut"
        Me.btnCurveflip_leftright.UseVisualStyleBackColor = True
        '
        'numDiagonalGap
        '
        Me.numDiagonalGap.DecimalPlaces = 3
        Me.numDiagonalGap.Location = New System.Drawing.Point(75, 27)
        Me.numDiagonalGap.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numDiagonalGap.Name = "numDiagonalGap"
        Me.numDiagonalGap.Size = New System.Drawing.Size(70, 21)
        Me.numDiagonalGap.TabIndex = 0
        Me.numDiagonalGap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbLineSet
        '
        Me.gbLineSet.Controls.Add(Me.btnMaximise)
        Me.gbLineSet.Controls.Add(Me.chkResolution)
        Me.gbLineSet.Controls.Add(Me.chkCleanFat)
        Me.gbLineSet.Controls.Add(Me.btnMargin_Crop)
        Me.gbLineSet.Controls.Add(Me.GroupBox1)
        Me.gbLineSet.Controls.Add(Me.ComboBox1)
        Me.gbLineSet.Location = New System.Drawing.Point(185, 34)
        Me.gbLineSet.Name = "gbLineSet"
        Me.gbLineSet.Size = New System.Drawing.Size(208, 245)
        Me.gbLineSet.TabIndex = 5
        Me.gbLineSet.TabStop = False
        Me.gbLineSet.Text = "Path Fixing Sensor"
        '
        'btnMaximise
        '
        Me.btnMaximise.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.btnMaximise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.btnMaximise.FormattingEnabled = True
        Me.btnMaximise.Location = New System.Drawing.Point(103, 180)
        Me.btnMaximise.Name = "btnMaximise"
        Me.btnMaximise.Size = New System.Drawing.Size(97, 22)
        Me.btnMaximise.TabIndex = 6
        '
        'chkResolution
        '
        Me.chkResolution.AutoSize = True
        Me.chkResolution.Location = New System.Drawing.Point(12, 180)
        Me.chkResolution.Name = "chkResolution"
        Me.chkResolution.Size = New System.Drawing.Size(79, 17)
        Me.chkResolution.TabIndex = 4
        Me.chkResolution.Text = "Resolution"
        Me.chkResolution.UseVisualStyleBackColor = True
        '
        'chkCleanFat
        '
        Me.chkCleanFat.Enabled = False
        Me.chkCleanFat.Location = New System.Drawing.Point(12, 218)
        Me.chkCleanFat.Name = "chkCleanFat"
        Me.chkCleanFat.Size = New System.Drawing.Size(165, 17)
        Me.chkCleanFat.TabIndex = 3
        Me.chkCleanFat.Text = "Separate Thin Band from Thick Band"
        Me.chkCleanFat.UseVisualStyleBackColor = True
        '
        'btnMargin_Crop
        '
        Me.btnMargin_Crop.AutoSize = True
        Me.btnMargin_Crop.Location = New System.Drawing.Point(12, 200)
        Me.btnMargin_Crop.Name = "btnMargin_Crop"
        Me.btnMargin_Crop.Size = New System.Drawing.Size(85, 17)
        Me.btnMargin_Crop.TabIndex = 3
        Me.btnMargin_Crop.Text = "Margin-Crop"
        Me.btnMargin_Crop.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 124)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(57, 60)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(58, 21)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(57, 90)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(58, 21)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(6, 34)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox8.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(121, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Label7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(121, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Label9"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Label17"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Label18"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(79, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Label23"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 23)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(194, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'picLifecycle
        '
        Me.picLifecycle.Location = New System.Drawing.Point(221, 305)
        Me.picLifecycle.Name = "picLifecycle"
        Me.picLifecycle.Size = New System.Drawing.Size(14, 14)
        Me.picLifecycle.TabIndex = 7
        Me.picLifecycle.TabStop = False
        Me.picLifecycle.Visible = False
        '
        'CMSmall3Yellow
        '
        Me.CMSmall3Yellow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CMSmall3Yellow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmallToolStripMenuItem, Me.BigToolStripMenuItem})
        Me.CMSmall3Yellow.Name = "CMSmall3Yellow"
        Me.CMSmall3Yellow.Size = New System.Drawing.Size(123, 48)
        '
        'SmallToolStripMenuItem
        '
        Me.SmallToolStripMenuItem.Image = CType(resources.GetObject("SmallToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SmallToolStripMenuItem.Name = "SmallToolStripMenuItem"
        Me.SmallToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.SmallToolStripMenuItem.Text = "Large"
        '
        'BigToolStripMenuItem
        '
        Me.BigToolStripMenuItem.Image = CType(resources.GetObject("BigToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BigToolStripMenuItem.Name = "BigToolStripMenuItem"
        Me.BigToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.BigToolStripMenuItem.Text = "Small"
        '
        'btnUAll
        '
        Me.btnUAll.AutoSize = True
        Me.btnUAll.FlatAppearance.BorderSize = 0
        Me.btnUAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnUAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUAll.Image = CType(resources.GetObject("btnUAll.Image"), System.Drawing.Image)
        Me.btnUAll.Location = New System.Drawing.Point(368, 285)
        Me.btnUAll.Name = "btnUAll"
        Me.btnUAll.Size = New System.Drawing.Size(25, 25)
        Me.btnUAll.TabIndex = 2
        Me.btnUAll.UseVisualStyleBackColor = True
        '
        'CMSmall3Blue
        '
        Me.CMSmall3Blue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CMSmall3Blue.ImageScalingSize = New System.Drawing.Size(20, 18)
        Me.CMSmall3Blue.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmLargeBlue, Me.cmSmallBlue, Me.cmLargeBlue2})
        Me.CMSmall3Blue.Name = "CMSmall3Blue"
        Me.CMSmall3Blue.Size = New System.Drawing.Size(134, 76)
        '
        'cmLargeBlue
        '
        Me.cmLargeBlue.Image = CType(resources.GetObject("cmLargeBlue.Image"), System.Drawing.Image)
        Me.cmLargeBlue.Name = "cmLargeBlue"
        Me.cmLargeBlue.Size = New System.Drawing.Size(133, 24)
        Me.cmLargeBlue.Text = "Color Mark"
        '
        'cmSmallBlue
        '
        Me.cmSmallBlue.Image = CType(resources.GetObject("cmSmallBlue.Image"), System.Drawing.Image)
        Me.cmSmallBlue.Name = "cmSmallBlue"
        Me.cmSmallBlue.Size = New System.Drawing.Size(133, 24)
        Me.cmSmallBlue.Text = "Column"
        '
        'cmLargeBlue2
        '
        Me.cmLargeBlue2.Image = CType(resources.GetObject("cmLargeBlue2.Image"), System.Drawing.Image)
        Me.cmLargeBlue2.Name = "cmLargeBlue2"
        Me.cmLargeBlue2.Size = New System.Drawing.Size(133, 24)
        Me.cmLargeBlue2.Text = "Fix all jobs"
        '
        'btnMinimize
        '
        Me.btnMinimize.AutoSize = True
        Me.btnMinimize.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMinimize.Image = CType(My.Resources.Minimize, System.Drawing.Image)
        Me.btnMinimize.Location = New System.Drawing.Point(159, 5)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(20, 20)
        Me.btnMinimize.TabIndex = 6
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'CMSmall3Red
        '
        Me.CMSmall3Red.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CMSmall3Red.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmallToolStripMenuItem1, Me.BigToolStripMenuItem1})
        Me.CMSmall3Red.Name = "CMSmall3Red"
        Me.CMSmall3Red.Size = New System.Drawing.Size(186, 48)
        '
        'SmallToolStripMenuItem1
        '
        Me.SmallToolStripMenuItem1.Image = CType(resources.GetObject("SmallToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SmallToolStripMenuItem1.Name = "SmallToolStripMenuItem1"
        Me.SmallToolStripMenuItem1.Size = New System.Drawing.Size(185, 22)
        Me.SmallToolStripMenuItem1.Text = "Path"
        '
        'BigToolStripMenuItem1
        '
        Me.BigToolStripMenuItem1.Image = CType(resources.GetObject("BigToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BigToolStripMenuItem1.Name = "BigToolStripMenuItem1"
        Me.BigToolStripMenuItem1.Size = New System.Drawing.Size(185, 22)
        Me.BigToolStripMenuItem1.Text = "Preference Switch Off"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "Copyofbtncheckdir.bmp")
        Me.ImageList2.Images.SetKeyName(2, "moneyicon03.ico")
        Me.ImageList2.Images.SetKeyName(3, "note1.bmp")
        Me.ImageList2.Images.SetKeyName(4, "Copy of Move.bmp")
        Me.ImageList2.Images.SetKeyName(5, "Copyoftool2.bmp")
        Me.ImageList2.Images.SetKeyName(6, "Copyofmarker1.ico")
        '
        'btnExitPath
        '
        Me.btnExitPath.FlatAppearance.BorderSize = 0
        Me.btnExitPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightYellow
        Me.btnExitPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitPath.Image = CType(resources.GetObject("btnExitPath.Image"), System.Drawing.Image)
        Me.btnExitPath.Location = New System.Drawing.Point(291, 285)
        Me.btnExitPath.Name = "btnExitPath"
        Me.btnExitPath.Size = New System.Drawing.Size(40, 25)
        Me.btnExitPath.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnExitPath, "Show Original Shape")
        Me.btnExitPath.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 324)
        Me.Controls.Add(Me.btnExitPath)
        Me.Controls.Add(Me.gbLineSet)
        Me.Controls.Add(Me.chkPath_Output)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.picLifecycle)
        Me.Controls.Add(Me.btnPath)
        Me.Controls.Add(Me.btnText)
        Me.Controls.Add(Me.btnR_L)
        Me.Controls.Add(Me.btnOutline)
        Me.Controls.Add(Me.btnMiddle)
        Me.Controls.Add(Me.btnJoint)
        Me.Controls.Add(Me.btnText_BBSort)
        Me.Controls.Add(Me.btnFetchText)
        Me.Controls.Add(Me.btnAngle)
        Me.Controls.Add(Me.btnL_R)
        Me.Controls.Add(Me.btnUAll)
        Me.Controls.Add(Me.btnSquare)
        Me.Controls.Add(Me.gbPath)
        Me.Controls.Add(Me.gbText)
        Me.Controls.Add(Me.gbConnector)
        Me.Controls.Add(Me.gbJ_shape)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printer LED Tool 1"
        Me.TopMost = True
        Me.gbPath.ResumeLayout(False)
        Me.gbPath.PerformLayout()
        CType(Me.udCurveResolution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLine_FMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRepeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPathYOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbText.ResumeLayout(False)
        Me.gbText.PerformLayout()
        CType(Me.numCurveDistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMaximize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTextLetterSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDownUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLineHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbConnector.ResumeLayout(False)
        Me.gbConnector.PerformLayout()
        CType(Me.numRepeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTextLowerCase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRight_Left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFatLineGap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOverhang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExtension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConnector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbJ_shape.ResumeLayout(False)
        Me.gbJ_shape.PerformLayout()
        Me.gbStar.ResumeLayout(False)
        Me.gbStar.PerformLayout()
        CType(Me.udStarDentSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStarflash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCurveRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDiagonalGap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLineSet.ResumeLayout(False)
        Me.gbLineSet.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picLifecycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSmall3Yellow.ResumeLayout(False)
        Me.CMSmall3Blue.ResumeLayout(False)
        Me.CMSmall3Red.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
