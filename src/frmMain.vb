Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the control tree first and only then creates the shared progress and settings
    ''' objects, so all of those aliases are still Nothing while InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        ' The base Form is set up first so that InitializeComponent adds its controls to a form
        ' that already exists.
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' One progress window and one settings document serve every part of the form under its
        ' own names.
        proggiForm = New System.Windows.Forms.Form
        ' Form and ProgressBar are reference types, so the assignments below copy one reference
        ' each and do not build new windows or bars.
        proggi = New System.Windows.Forms.ProgressBar
        ' Each colon-joined assignment points one more name at the same Form. Closing or disposing
        ' it through frmWait also closes it for frmProg, ks, frmW and pbars. Assigning a new Form
        ' to one name later leaves the other names on the old one.
        frmProg = proggiForm : ks = proggiForm : frmWait = proggiForm : frmW = proggiForm : pbars = proggiForm
        ' Four names share one ProgressBar. For example, setting prog.Value = 40 makes
        ' prgrsBar.Value, kt.Value and myProgressBar.Value read 40 as well.
        prgrsBar = proggi : kt = proggi : myProgressBar = proggi : prog = proggi
        ' A new XmlDocument has no nodes and stays empty until something loads it, so xmlDoc and
        ' xdoc start out as the same empty document.
        docXmlDoc = New System.Xml.XmlDocument
        ' The settings path is read from SettingsFile once, at construction.
        strFilePath = SettingsFile
        xmlDoc = docXmlDoc : xdoc = docXmlDoc
        ' XmlFile and xPath get the same path value as strFilePath, so all three name one settings
        ' file at start.
        XmlFile = strFilePath : xPath = strFilePath
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call. On the finalizer path managed
        ' objects such as the container must not be touched, so that part is skipped.
        If disposing Then
            ' components stays Nothing until InitializeComponent assigns it, so this check covers
            ' a form whose construction stopped early.
            If Not (components Is Nothing) Then
                ' The container owns the ToolTip, the three context menus and both image lists,
                ' because all of them were created with Me.components. One call releases them all.
                components.Dispose()
            End If
        End If
        ' Runs in both cases, so the base Form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The host application under the name the sign-letter and LED trace parts use.
    ''' </summary>
    Friend ReadOnly Property CorelDRAW As Corel.Interop.CorelDRAW.Application
        Get
            ' Reads Globals.CorelApp on every access instead of caching it, so callers get
            ' whatever application object Globals holds at that moment.
            Return Globals.CorelApp
        End Get
    End Property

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
        Me.gbSignLetters = New System.Windows.Forms.GroupBox
        Me.btnStandartStart = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnPriceList = New System.Windows.Forms.Button
        Me.btnUploadData = New System.Windows.Forms.Button
        Me.pnlChargeOnStList = New System.Windows.Forms.Panel
        Me.cmbInputMode = New System.Windows.Forms.ComboBox
        Me.PnlNumeric = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.nmdFToXSize = New System.Windows.Forms.NumericUpDown
        Me.numXFirstLetter = New System.Windows.Forms.Label
        Me.nmdLToXSize = New System.Windows.Forms.NumericUpDown
        Me.numXLastLetter = New System.Windows.Forms.Label
        Me.nmd0ToXSize = New System.Windows.Forms.NumericUpDown
        Me.numX0 = New System.Windows.Forms.Label
        Me.nmdSTpToXSize = New System.Windows.Forms.NumericUpDown
        Me.numSXThirdp = New System.Windows.Forms.Label
        Me.nmdEToXSize = New System.Windows.Forms.NumericUpDown
        Me.numXE = New System.Windows.Forms.Label
        Me.nmdSePToXSize = New System.Windows.Forms.NumericUpDown
        Me.numSeXPeriod = New System.Windows.Forms.Label
        Me.nmdKoToXSize = New System.Windows.Forms.NumericUpDown
        Me.numKoma = New System.Windows.Forms.Label
        Me.nmdKuToXSize = New System.Windows.Forms.NumericUpDown
        Me.numKuHU = New System.Windows.Forms.Label
        Me.nmdJaToXSize = New System.Windows.Forms.NumericUpDown
        Me.numJunior = New System.Windows.Forms.Label
        Me.nmdPeToXSize = New System.Windows.Forms.NumericUpDown
        Me.numPee = New System.Windows.Forms.Label
        Me.nmdEsHStart = New System.Windows.Forms.NumericUpDown
        Me.numPeX = New System.Windows.Forms.NumericUpDown
        Me.nmdMThird = New System.Windows.Forms.NumericUpDown
        Me.numMThird = New System.Windows.Forms.Label
        Me.chkSizeAutoMaintain = New System.Windows.Forms.CheckBox
        Me.chkXFSAutoMaintain = New System.Windows.Forms.CheckBox
        Me.cmbCustomCat = New System.Windows.Forms.ComboBox
        Me.cmbCustomSize = New System.Windows.Forms.ComboBox
        Me.txt_X = New System.Windows.Forms.TextBox
        Me.txt_Y = New System.Windows.Forms.TextBox
        Me.cmbFontSize = New System.Windows.Forms.ComboBox
        Me.pnlConnectToDataBase = New System.Windows.Forms.Panel
        Me.pnlPriceList = New System.Windows.Forms.Panel
        Me.cmbFirstLetter = New System.Windows.Forms.ComboBox
        Me.pnlCategory = New System.Windows.Forms.Panel
        Me.cmbFontFamily = New System.Windows.Forms.ComboBox
        Me.chkBold = New System.Windows.Forms.CheckBox
        Me.chkAutoMaintain = New System.Windows.Forms.CheckBox
        Me.pnlUploadData = New System.Windows.Forms.Panel
        Me.btnSetFont = New System.Windows.Forms.Button
        Me.gbLedModule = New System.Windows.Forms.GroupBox
        Me.t13 = New System.Windows.Forms.ComboBox
        Me.t15 = New System.Windows.Forms.TextBox
        Me.lg = New System.Windows.Forms.Label
        Me.t14 = New System.Windows.Forms.TextBox
        Me.t16 = New System.Windows.Forms.TextBox
        Me.t17 = New System.Windows.Forms.TextBox
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.cb2 = New System.Windows.Forms.CheckBox
        Me.btnDrawLedShape = New System.Windows.Forms.Button
        Me.gbCutLines = New System.Windows.Forms.GroupBox
        Me.txt_Rotation = New System.Windows.Forms.NumericUpDown
        Me.txt_box2width = New System.Windows.Forms.NumericUpDown
        Me.txt_box2height = New System.Windows.Forms.NumericUpDown
        Me.txt_Spacing = New System.Windows.Forms.NumericUpDown
        Me.chkSanding = New System.Windows.Forms.CheckBox
        Me.optFILL = New System.Windows.Forms.RadioButton
        Me.chkSafe = New System.Windows.Forms.CheckBox
        Me.chkNoCut = New System.Windows.Forms.CheckBox
        Me.chkFinalPick = New System.Windows.Forms.CheckBox
        Me.cmdAddCutLine = New System.Windows.Forms.Button
        Me.cmdUndo = New System.Windows.Forms.Button
        Me.gbBitmapMatrix = New System.Windows.Forms.GroupBox
        Me.numSRotate = New System.Windows.Forms.NumericUpDown
        Me.numContour = New System.Windows.Forms.NumericUpDown
        Me.numBSpacingX = New System.Windows.Forms.NumericUpDown
        Me.numBSpacingY = New System.Windows.Forms.NumericUpDown
        Me.cboxTypeMatrix = New System.Windows.Forms.ComboBox
        Me.chkPickObj = New System.Windows.Forms.CheckBox
        Me.radUseFill = New System.Windows.Forms.RadioButton
        Me.menuRibbonPrefs = New System.Windows.Forms.CheckBox
        Me.cdrButtonRun = New System.Windows.Forms.Button
        Me.cdrButtonUndo = New System.Windows.Forms.Button
        Me.gbContour = New System.Windows.Forms.GroupBox
        Me.addingTextBox = New System.Windows.Forms.NumericUpDown
        Me.ContourstepNud = New System.Windows.Forms.NumericUpDown
        Me.SpacingNud = New System.Windows.Forms.NumericUpDown
        Me.copiesNud = New System.Windows.Forms.NumericUpDown
        Me.ContourCornertypeComboBox = New System.Windows.Forms.ComboBox
        Me.AddLayers = New System.Windows.Forms.CheckBox
        Me.ContourFillCheck = New System.Windows.Forms.CheckBox
        Me.SetOpenCheckBox = New System.Windows.Forms.CheckBox
        Me.SplitupCheckBox = New System.Windows.Forms.CheckBox
        Me.DoneButtonv12 = New System.Windows.Forms.Button
        Me.undoButtonv12 = New System.Windows.Forms.Button
        Me.gbLedTrace = New System.Windows.Forms.GroupBox
        Me.numDensity = New System.Windows.Forms.NumericUpDown
        Me.LEDTrace_num_Contour = New System.Windows.Forms.NumericUpDown
        Me.cbDeleteStyleFill = New System.Windows.Forms.CheckBox
        Me.rb_LogoTrace_io_Davor = New System.Windows.Forms.RadioButton
        Me.rb_LogoTrace_io_Nachher = New System.Windows.Forms.RadioButton
        Me.rb_LogoTrace_io_einzeln = New System.Windows.Forms.RadioButton
        Me.cb_LogoTrace_ioDel = New System.Windows.Forms.CheckBox
        Me.LEDTrace_gb_Krummer_Offset_Maker = New System.Windows.Forms.GroupBox
        Me.LEDTrace_num_Krummer_Offset_Maker = New System.Windows.Forms.NumericUpDown
        Me.rb_LogoTrace_Linear_Variable = New System.Windows.Forms.RadioButton
        Me.LEDTrace_lb_close = New System.Windows.Forms.Label
        Me.cmdHalfTone = New System.Windows.Forms.Button
        Me.LEDTrace_CmdUndo = New System.Windows.Forms.Button
        Me.LEDTrace_btn_Wait_am_Mitte = New System.Windows.Forms.Button
        Me.LEDTracefrmMain_About = New System.Windows.Forms.Button
        Me.FormRecolorAladin = New System.Windows.Forms.GroupBox
        Me.CopyColorToSameColor = New System.Windows.Forms.Button
        Me.RecolorSameColor = New System.Windows.Forms.Button
        Me.SelectSameColor = New System.Windows.Forms.Button
        Me.SelectSameName = New System.Windows.Forms.Button
        Me.SelectSameSize = New System.Windows.Forms.Button
        Me.SabelDiameter = New System.Windows.Forms.NumericUpDown
        Me.ButtonApplyToAll = New System.Windows.Forms.Button
        Me.NumericSabelHeight = New System.Windows.Forms.NumericUpDown
        Me.NumericSabelWidth = New System.Windows.Forms.NumericUpDown
        Me.NumericSabelDiameter = New System.Windows.Forms.NumericUpDown
        Me.ButtonApplySizeToAll = New System.Windows.Forms.Button
        Me.NumericLEDheight = New System.Windows.Forms.NumericUpDown
        Me.NumericLEDwidth = New System.Windows.Forms.NumericUpDown
        Me.NumericLEDdiameter = New System.Windows.Forms.NumericUpDown
        Me.buttonApplySizeToAllLED = New System.Windows.Forms.Button
        Me.gbLayout = New System.Windows.Forms.GroupBox
        Me.pnlParts = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AutoLayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManualLayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLaserRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DecalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlAutoLayout = New System.Windows.Forms.Panel
        Me.pnlManualLayout = New System.Windows.Forms.Panel
        Me.UseLayout = New System.Windows.Forms.CheckBox
        Me.ScanCoord = New System.Windows.Forms.CheckBox
        Me.txtColumns = New System.Windows.Forms.TextBox
        Me.txtRows = New System.Windows.Forms.TextBox
        Me.txtHDist = New System.Windows.Forms.TextBox
        Me.txtVDist = New System.Windows.Forms.TextBox
        Me.pnlLaserRow = New System.Windows.Forms.Panel
        Me.pnlDecal = New System.Windows.Forms.Panel
        Me.chkUseRaster = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.toolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.txtLReader = New System.Windows.Forms.NumericUpDown
        Me.txtLChip = New System.Windows.Forms.NumericUpDown
        Me.txtHChip = New System.Windows.Forms.NumericUpDown
        Me.btnSaveSettings = New System.Windows.Forms.Button
        Me.btnActiveObj2BinMatr = New System.Windows.Forms.Button
        Me.btnReplaceWithActiveShape = New System.Windows.Forms.Button
        Me.btnConvertToEllipse = New System.Windows.Forms.Button
        Me.btnActivate = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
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
        Me.gbSignLetters.SuspendLayout()
        Me.pnlChargeOnStList.SuspendLayout()
        Me.PnlNumeric.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nmdFToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdLToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmd0ToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdSTpToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdEToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdSePToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdKoToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdKuToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdJaToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdPeToXSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdEsHStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPeX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmdMThird, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConnectToDataBase.SuspendLayout()
        Me.pnlPriceList.SuspendLayout()
        Me.pnlCategory.SuspendLayout()
        Me.pnlUploadData.SuspendLayout()
        Me.gbLedModule.SuspendLayout()
        Me.gbCutLines.SuspendLayout()
        CType(Me.txt_Rotation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_box2width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_box2height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Spacing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBitmapMatrix.SuspendLayout()
        CType(Me.numSRotate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBSpacingX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBSpacingY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbContour.SuspendLayout()
        CType(Me.addingTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContourstepNud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacingNud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.copiesNud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLedTrace.SuspendLayout()
        CType(Me.numDensity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LEDTrace_num_Contour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LEDTrace_gb_Krummer_Offset_Maker.SuspendLayout()
        CType(Me.LEDTrace_num_Krummer_Offset_Maker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormRecolorAladin.SuspendLayout()
        CType(Me.SabelDiameter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericSabelHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericSabelWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericSabelDiameter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLEDheight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLEDwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLEDdiameter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLayout.SuspendLayout()
        Me.pnlParts.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.pnlAutoLayout.SuspendLayout()
        Me.pnlManualLayout.SuspendLayout()
        Me.pnlLaserRow.SuspendLayout()
        Me.pnlDecal.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.txtLReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLChip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHChip, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'gbSignLetters
        '
        Me.gbSignLetters.Controls.Add(Me.btnStandartStart)
        Me.gbSignLetters.Controls.Add(Me.btnPrint)
        Me.gbSignLetters.Controls.Add(Me.btnPriceList)
        Me.gbSignLetters.Controls.Add(Me.btnUploadData)
        Me.gbSignLetters.Controls.Add(Me.pnlChargeOnStList)
        Me.gbSignLetters.Controls.Add(Me.pnlConnectToDataBase)
        Me.gbSignLetters.Controls.Add(Me.pnlPriceList)
        Me.gbSignLetters.Controls.Add(Me.pnlUploadData)
        Me.gbSignLetters.Location = New System.Drawing.Point(3, 2)
        Me.gbSignLetters.Name = "gbSignLetters"
        Me.gbSignLetters.Size = New System.Drawing.Size(372, 290)
        Me.gbSignLetters.TabIndex = 9
        Me.gbSignLetters.TabStop = False
        Me.gbSignLetters.Text = "Sign letters"
        '
        'btnStandartStart
        '
        Me.btnStandartStart.BackColor = System.Drawing.Color.LightYellow
        Me.btnStandartStart.Location = New System.Drawing.Point(6, 19)
        Me.btnStandartStart.Name = "btnStandartStart"
        Me.btnStandartStart.Size = New System.Drawing.Size(86, 23)
        Me.btnStandartStart.TabIndex = 0
        Me.btnStandartStart.Text = "Standard"
        Me.btnStandartStart.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(94, 19)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(86, 23)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnPriceList
        '
        Me.btnPriceList.Location = New System.Drawing.Point(182, 19)
        Me.btnPriceList.Name = "btnPriceList"
        Me.btnPriceList.Size = New System.Drawing.Size(86, 23)
        Me.btnPriceList.TabIndex = 2
        Me.btnPriceList.Text = "Price list"
        Me.btnPriceList.UseVisualStyleBackColor = True
        '
        'btnUploadData
        '
        Me.btnUploadData.Location = New System.Drawing.Point(270, 19)
        Me.btnUploadData.Name = "btnUploadData"
        Me.btnUploadData.Size = New System.Drawing.Size(86, 23)
        Me.btnUploadData.TabIndex = 3
        Me.btnUploadData.Text = "Upload data"
        Me.btnUploadData.UseVisualStyleBackColor = True
        '
        'pnlChargeOnStList
        '
        Me.pnlChargeOnStList.Controls.Add(Me.cmbInputMode)
        Me.pnlChargeOnStList.Controls.Add(Me.PnlNumeric)
        Me.pnlChargeOnStList.Controls.Add(Me.Panel1)
        Me.pnlChargeOnStList.Location = New System.Drawing.Point(6, 48)
        Me.pnlChargeOnStList.Name = "pnlChargeOnStList"
        Me.pnlChargeOnStList.Size = New System.Drawing.Size(360, 236)
        Me.pnlChargeOnStList.TabIndex = 4
        '
        'cmbInputMode
        '
        Me.cmbInputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInputMode.FormattingEnabled = True
        Me.cmbInputMode.Location = New System.Drawing.Point(0, 0)
        Me.cmbInputMode.Name = "cmbInputMode"
        Me.cmbInputMode.Size = New System.Drawing.Size(150, 21)
        Me.cmbInputMode.TabIndex = 0
        '
        'PnlNumeric
        '
        Me.PnlNumeric.Controls.Add(Me.nmdFToXSize)
        Me.PnlNumeric.Controls.Add(Me.numXFirstLetter)
        Me.PnlNumeric.Controls.Add(Me.nmdLToXSize)
        Me.PnlNumeric.Controls.Add(Me.numXLastLetter)
        Me.PnlNumeric.Controls.Add(Me.nmd0ToXSize)
        Me.PnlNumeric.Controls.Add(Me.numX0)
        Me.PnlNumeric.Controls.Add(Me.nmdSTpToXSize)
        Me.PnlNumeric.Controls.Add(Me.numSXThirdp)
        Me.PnlNumeric.Controls.Add(Me.nmdEToXSize)
        Me.PnlNumeric.Controls.Add(Me.numXE)
        Me.PnlNumeric.Controls.Add(Me.nmdSePToXSize)
        Me.PnlNumeric.Controls.Add(Me.numSeXPeriod)
        Me.PnlNumeric.Controls.Add(Me.nmdKoToXSize)
        Me.PnlNumeric.Controls.Add(Me.numKoma)
        Me.PnlNumeric.Controls.Add(Me.nmdKuToXSize)
        Me.PnlNumeric.Controls.Add(Me.numKuHU)
        Me.PnlNumeric.Controls.Add(Me.nmdJaToXSize)
        Me.PnlNumeric.Controls.Add(Me.numJunior)
        Me.PnlNumeric.Controls.Add(Me.nmdPeToXSize)
        Me.PnlNumeric.Controls.Add(Me.numPee)
        Me.PnlNumeric.Controls.Add(Me.nmdEsHStart)
        Me.PnlNumeric.Controls.Add(Me.numPeX)
        Me.PnlNumeric.Controls.Add(Me.nmdMThird)
        Me.PnlNumeric.Controls.Add(Me.numMThird)
        Me.PnlNumeric.Controls.Add(Me.chkSizeAutoMaintain)
        Me.PnlNumeric.Controls.Add(Me.chkXFSAutoMaintain)
        Me.PnlNumeric.Location = New System.Drawing.Point(0, 27)
        Me.PnlNumeric.Name = "PnlNumeric"
        Me.PnlNumeric.Size = New System.Drawing.Size(360, 209)
        Me.PnlNumeric.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbCustomCat)
        Me.Panel1.Controls.Add(Me.cmbCustomSize)
        Me.Panel1.Controls.Add(Me.txt_X)
        Me.Panel1.Controls.Add(Me.txt_Y)
        Me.Panel1.Controls.Add(Me.cmbFontSize)
        Me.Panel1.Location = New System.Drawing.Point(0, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 209)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Visible = False
        '
        'nmdFToXSize
        '
        Me.nmdFToXSize.DecimalPlaces = 3
        Me.nmdFToXSize.Location = New System.Drawing.Point(0, 0)
        Me.nmdFToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdFToXSize.Name = "nmdFToXSize"
        Me.nmdFToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdFToXSize.TabIndex = 0
        '
        'numXFirstLetter
        '
        Me.numXFirstLetter.AutoSize = True
        Me.numXFirstLetter.Location = New System.Drawing.Point(74, 4)
        Me.numXFirstLetter.Name = "numXFirstLetter"
        Me.numXFirstLetter.Size = New System.Drawing.Size(23, 13)
        Me.numXFirstLetter.TabIndex = 1
        Me.numXFirstLetter.Text = "mm"
        '
        'nmdLToXSize
        '
        Me.nmdLToXSize.DecimalPlaces = 3
        Me.nmdLToXSize.Location = New System.Drawing.Point(0, 26)
        Me.nmdLToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdLToXSize.Name = "nmdLToXSize"
        Me.nmdLToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdLToXSize.TabIndex = 2
        '
        'numXLastLetter
        '
        Me.numXLastLetter.AutoSize = True
        Me.numXLastLetter.Location = New System.Drawing.Point(74, 30)
        Me.numXLastLetter.Name = "numXLastLetter"
        Me.numXLastLetter.Size = New System.Drawing.Size(23, 13)
        Me.numXLastLetter.TabIndex = 3
        Me.numXLastLetter.Text = "mm"
        '
        'nmd0ToXSize
        '
        Me.nmd0ToXSize.DecimalPlaces = 3
        Me.nmd0ToXSize.Location = New System.Drawing.Point(0, 52)
        Me.nmd0ToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmd0ToXSize.Name = "nmd0ToXSize"
        Me.nmd0ToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmd0ToXSize.TabIndex = 4
        '
        'numX0
        '
        Me.numX0.AutoSize = True
        Me.numX0.Location = New System.Drawing.Point(74, 56)
        Me.numX0.Name = "numX0"
        Me.numX0.Size = New System.Drawing.Size(23, 13)
        Me.numX0.TabIndex = 5
        Me.numX0.Text = "mm"
        '
        'nmdSTpToXSize
        '
        Me.nmdSTpToXSize.DecimalPlaces = 3
        Me.nmdSTpToXSize.Location = New System.Drawing.Point(0, 78)
        Me.nmdSTpToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdSTpToXSize.Name = "nmdSTpToXSize"
        Me.nmdSTpToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdSTpToXSize.TabIndex = 6
        '
        'numSXThirdp
        '
        Me.numSXThirdp.AutoSize = True
        Me.numSXThirdp.Location = New System.Drawing.Point(74, 82)
        Me.numSXThirdp.Name = "numSXThirdp"
        Me.numSXThirdp.Size = New System.Drawing.Size(23, 13)
        Me.numSXThirdp.TabIndex = 7
        Me.numSXThirdp.Text = "mm"
        '
        'nmdEToXSize
        '
        Me.nmdEToXSize.DecimalPlaces = 3
        Me.nmdEToXSize.Location = New System.Drawing.Point(0, 104)
        Me.nmdEToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdEToXSize.Name = "nmdEToXSize"
        Me.nmdEToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdEToXSize.TabIndex = 8
        '
        'numXE
        '
        Me.numXE.AutoSize = True
        Me.numXE.Location = New System.Drawing.Point(74, 108)
        Me.numXE.Name = "numXE"
        Me.numXE.Size = New System.Drawing.Size(23, 13)
        Me.numXE.TabIndex = 9
        Me.numXE.Text = "mm"
        '
        'nmdSePToXSize
        '
        Me.nmdSePToXSize.DecimalPlaces = 3
        Me.nmdSePToXSize.Location = New System.Drawing.Point(180, 0)
        Me.nmdSePToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdSePToXSize.Name = "nmdSePToXSize"
        Me.nmdSePToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdSePToXSize.TabIndex = 10
        '
        'numSeXPeriod
        '
        Me.numSeXPeriod.AutoSize = True
        Me.numSeXPeriod.Location = New System.Drawing.Point(254, 4)
        Me.numSeXPeriod.Name = "numSeXPeriod"
        Me.numSeXPeriod.Size = New System.Drawing.Size(23, 13)
        Me.numSeXPeriod.TabIndex = 11
        Me.numSeXPeriod.Text = "mm"
        '
        'nmdKoToXSize
        '
        Me.nmdKoToXSize.DecimalPlaces = 3
        Me.nmdKoToXSize.Location = New System.Drawing.Point(180, 26)
        Me.nmdKoToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdKoToXSize.Name = "nmdKoToXSize"
        Me.nmdKoToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdKoToXSize.TabIndex = 12
        '
        'numKoma
        '
        Me.numKoma.AutoSize = True
        Me.numKoma.Location = New System.Drawing.Point(254, 30)
        Me.numKoma.Name = "numKoma"
        Me.numKoma.Size = New System.Drawing.Size(23, 13)
        Me.numKoma.TabIndex = 13
        Me.numKoma.Text = "mm"
        '
        'nmdKuToXSize
        '
        Me.nmdKuToXSize.DecimalPlaces = 3
        Me.nmdKuToXSize.Location = New System.Drawing.Point(180, 52)
        Me.nmdKuToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdKuToXSize.Name = "nmdKuToXSize"
        Me.nmdKuToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdKuToXSize.TabIndex = 14
        '
        'numKuHU
        '
        Me.numKuHU.AutoSize = True
        Me.numKuHU.Location = New System.Drawing.Point(254, 56)
        Me.numKuHU.Name = "numKuHU"
        Me.numKuHU.Size = New System.Drawing.Size(23, 13)
        Me.numKuHU.TabIndex = 15
        Me.numKuHU.Text = "mm"
        '
        'nmdJaToXSize
        '
        Me.nmdJaToXSize.DecimalPlaces = 3
        Me.nmdJaToXSize.Location = New System.Drawing.Point(180, 78)
        Me.nmdJaToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdJaToXSize.Name = "nmdJaToXSize"
        Me.nmdJaToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdJaToXSize.TabIndex = 16
        '
        'numJunior
        '
        Me.numJunior.AutoSize = True
        Me.numJunior.Location = New System.Drawing.Point(254, 82)
        Me.numJunior.Name = "numJunior"
        Me.numJunior.Size = New System.Drawing.Size(23, 13)
        Me.numJunior.TabIndex = 17
        Me.numJunior.Text = "mm"
        '
        'nmdPeToXSize
        '
        Me.nmdPeToXSize.DecimalPlaces = 3
        Me.nmdPeToXSize.Location = New System.Drawing.Point(180, 104)
        Me.nmdPeToXSize.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdPeToXSize.Name = "nmdPeToXSize"
        Me.nmdPeToXSize.Size = New System.Drawing.Size(70, 21)
        Me.nmdPeToXSize.TabIndex = 18
        '
        'numPee
        '
        Me.numPee.AutoSize = True
        Me.numPee.Location = New System.Drawing.Point(254, 108)
        Me.numPee.Name = "numPee"
        Me.numPee.Size = New System.Drawing.Size(23, 13)
        Me.numPee.TabIndex = 19
        Me.numPee.Text = "mm"
        '
        'nmdEsHStart
        '
        Me.nmdEsHStart.DecimalPlaces = 3
        Me.nmdEsHStart.Increment = New Decimal(New Integer() {25, 0, 0, 196608})
        Me.nmdEsHStart.Location = New System.Drawing.Point(0, 130)
        Me.nmdEsHStart.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdEsHStart.Name = "nmdEsHStart"
        Me.nmdEsHStart.Size = New System.Drawing.Size(70, 21)
        Me.nmdEsHStart.TabIndex = 20
        '
        'numPeX
        '
        Me.numPeX.DecimalPlaces = 3
        Me.numPeX.Location = New System.Drawing.Point(180, 130)
        Me.numPeX.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numPeX.Name = "numPeX"
        Me.numPeX.Size = New System.Drawing.Size(70, 21)
        Me.numPeX.TabIndex = 21
        '
        'nmdMThird
        '
        Me.nmdMThird.DecimalPlaces = 3
        Me.nmdMThird.Location = New System.Drawing.Point(0, 156)
        Me.nmdMThird.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nmdMThird.Name = "nmdMThird"
        Me.nmdMThird.Size = New System.Drawing.Size(70, 21)
        Me.nmdMThird.TabIndex = 22
        '
        'numMThird
        '
        Me.numMThird.AutoSize = True
        Me.numMThird.Location = New System.Drawing.Point(74, 160)
        Me.numMThird.Name = "numMThird"
        Me.numMThird.Size = New System.Drawing.Size(23, 13)
        Me.numMThird.TabIndex = 23
        Me.numMThird.Text = "mm"
        '
        'chkSizeAutoMaintain
        '
        Me.chkSizeAutoMaintain.AutoSize = True
        Me.chkSizeAutoMaintain.Location = New System.Drawing.Point(0, 184)
        Me.chkSizeAutoMaintain.Name = "chkSizeAutoMaintain"
        Me.chkSizeAutoMaintain.Size = New System.Drawing.Size(83, 17)
        Me.chkSizeAutoMaintain.TabIndex = 24
        Me.chkSizeAutoMaintain.Text = "Keep size"
        Me.chkSizeAutoMaintain.UseVisualStyleBackColor = True
        '
        'chkXFSAutoMaintain
        '
        Me.chkXFSAutoMaintain.AutoSize = True
        Me.chkXFSAutoMaintain.Location = New System.Drawing.Point(180, 184)
        Me.chkXFSAutoMaintain.Name = "chkXFSAutoMaintain"
        Me.chkXFSAutoMaintain.Size = New System.Drawing.Size(111, 17)
        Me.chkXFSAutoMaintain.TabIndex = 25
        Me.chkXFSAutoMaintain.Text = "Keep XFS size"
        Me.chkXFSAutoMaintain.UseVisualStyleBackColor = True
        '
        'cmbCustomCat
        '
        Me.cmbCustomCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustomCat.FormattingEnabled = True
        Me.cmbCustomCat.Location = New System.Drawing.Point(0, 0)
        Me.cmbCustomCat.Name = "cmbCustomCat"
        Me.cmbCustomCat.Size = New System.Drawing.Size(170, 21)
        Me.cmbCustomCat.TabIndex = 0
        '
        'cmbCustomSize
        '
        Me.cmbCustomSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustomSize.FormattingEnabled = True
        Me.cmbCustomSize.Location = New System.Drawing.Point(180, 0)
        Me.cmbCustomSize.Name = "cmbCustomSize"
        Me.cmbCustomSize.Size = New System.Drawing.Size(170, 21)
        Me.cmbCustomSize.TabIndex = 1
        '
        'txt_X
        '
        Me.txt_X.Location = New System.Drawing.Point(0, 27)
        Me.txt_X.Name = "txt_X"
        Me.txt_X.Size = New System.Drawing.Size(80, 21)
        Me.txt_X.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_X, "Width")
        '
        'txt_Y
        '
        Me.txt_Y.Location = New System.Drawing.Point(90, 27)
        Me.txt_Y.Name = "txt_Y"
        Me.txt_Y.Size = New System.Drawing.Size(80, 21)
        Me.txt_Y.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_Y, "Height")
        '
        'cmbFontSize
        '
        Me.cmbFontSize.FormattingEnabled = True
        Me.cmbFontSize.Location = New System.Drawing.Point(180, 27)
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(170, 21)
        Me.cmbFontSize.TabIndex = 4
        '
        'pnlConnectToDataBase
        '
        Me.pnlConnectToDataBase.Location = New System.Drawing.Point(6, 48)
        Me.pnlConnectToDataBase.Name = "pnlConnectToDataBase"
        Me.pnlConnectToDataBase.Size = New System.Drawing.Size(360, 236)
        Me.pnlConnectToDataBase.TabIndex = 5
        Me.pnlConnectToDataBase.Visible = False
        '
        'pnlPriceList
        '
        Me.pnlPriceList.Controls.Add(Me.cmbFirstLetter)
        Me.pnlPriceList.Controls.Add(Me.pnlCategory)
        Me.pnlPriceList.Controls.Add(Me.cmbFontFamily)
        Me.pnlPriceList.Controls.Add(Me.chkBold)
        Me.pnlPriceList.Controls.Add(Me.chkAutoMaintain)
        Me.pnlPriceList.Location = New System.Drawing.Point(6, 48)
        Me.pnlPriceList.Name = "pnlPriceList"
        Me.pnlPriceList.Size = New System.Drawing.Size(360, 236)
        Me.pnlPriceList.TabIndex = 6
        Me.pnlPriceList.Visible = False
        '
        'cmbFirstLetter
        '
        Me.cmbFirstLetter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmbFirstLetter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFirstLetter.FormattingEnabled = True
        Me.cmbFirstLetter.Location = New System.Drawing.Point(0, 0)
        Me.cmbFirstLetter.Name = "cmbFirstLetter"
        Me.cmbFirstLetter.Size = New System.Drawing.Size(170, 21)
        Me.cmbFirstLetter.TabIndex = 0
        '
        'pnlCategory
        '
        Me.pnlCategory.BackColor = System.Drawing.Color.Red
        Me.pnlCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCategory.Location = New System.Drawing.Point(180, 0)
        Me.pnlCategory.Name = "pnlCategory"
        Me.pnlCategory.Size = New System.Drawing.Size(40, 22)
        Me.pnlCategory.TabIndex = 1
        '
        'cmbFontFamily
        '
        Me.cmbFontFamily.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFontFamily.FormattingEnabled = True
        Me.cmbFontFamily.Location = New System.Drawing.Point(0, 28)
        Me.cmbFontFamily.Name = "cmbFontFamily"
        Me.cmbFontFamily.Size = New System.Drawing.Size(170, 21)
        Me.cmbFontFamily.TabIndex = 2
        '
        'chkBold
        '
        Me.chkBold.AutoSize = True
        Me.chkBold.Location = New System.Drawing.Point(180, 30)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(48, 17)
        Me.chkBold.TabIndex = 3
        Me.chkBold.Text = "Bold"
        Me.chkBold.UseVisualStyleBackColor = True
        '
        'chkAutoMaintain
        '
        Me.chkAutoMaintain.AutoSize = True
        Me.chkAutoMaintain.Location = New System.Drawing.Point(0, 57)
        Me.chkAutoMaintain.Name = "chkAutoMaintain"
        Me.chkAutoMaintain.Size = New System.Drawing.Size(83, 17)
        Me.chkAutoMaintain.TabIndex = 4
        Me.chkAutoMaintain.Text = "Keep font"
        Me.chkAutoMaintain.UseVisualStyleBackColor = True
        '
        'pnlUploadData
        '
        Me.pnlUploadData.Controls.Add(Me.btnSetFont)
        Me.pnlUploadData.Location = New System.Drawing.Point(6, 48)
        Me.pnlUploadData.Name = "pnlUploadData"
        Me.pnlUploadData.Size = New System.Drawing.Size(360, 236)
        Me.pnlUploadData.TabIndex = 7
        Me.pnlUploadData.Visible = False
        '
        'btnSetFont
        '
        Me.btnSetFont.Location = New System.Drawing.Point(0, 0)
        Me.btnSetFont.Name = "btnSetFont"
        Me.btnSetFont.Size = New System.Drawing.Size(120, 23)
        Me.btnSetFont.TabIndex = 0
        Me.btnSetFont.Text = "Code tables"
        Me.btnSetFont.UseVisualStyleBackColor = True
        '
        'gbLedModule
        '
        Me.gbLedModule.Controls.Add(Me.t13)
        Me.gbLedModule.Controls.Add(Me.t15)
        Me.gbLedModule.Controls.Add(Me.lg)
        Me.gbLedModule.Controls.Add(Me.t14)
        Me.gbLedModule.Controls.Add(Me.t16)
        Me.gbLedModule.Controls.Add(Me.t17)
        Me.gbLedModule.Controls.Add(Me.cb1)
        Me.gbLedModule.Controls.Add(Me.cb2)
        Me.gbLedModule.Controls.Add(Me.btnDrawLedShape)
        Me.gbLedModule.Location = New System.Drawing.Point(3, 298)
        Me.gbLedModule.Name = "gbLedModule"
        Me.gbLedModule.Size = New System.Drawing.Size(372, 104)
        Me.gbLedModule.TabIndex = 10
        Me.gbLedModule.TabStop = False
        Me.gbLedModule.Text = "LED module"
        '
        't13
        '
        Me.t13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.t13.FormattingEnabled = True
        Me.t13.Items.AddRange(New Object() {"circle", "rectangle", "rectangle with two dots", "three dots", "four dots", "blend of dots", "raster circle"})
        Me.t13.Location = New System.Drawing.Point(6, 19)
        Me.t13.Name = "t13"
        Me.t13.Size = New System.Drawing.Size(160, 21)
        Me.t13.TabIndex = 0
        Me.t13.Text = "circle"
        Me.ToolTip1.SetToolTip(Me.t13, "Module kind")
        '
        't15
        '
        Me.t15.Location = New System.Drawing.Point(172, 19)
        Me.t15.Name = "t15"
        Me.t15.Size = New System.Drawing.Size(80, 21)
        Me.t15.TabIndex = 1
        Me.t15.Text = "10"
        Me.ToolTip1.SetToolTip(Me.t15, "Size: diameter, or width x height")
        '
        'lg
        '
        Me.lg.BackColor = System.Drawing.Color.Red
        Me.lg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lg.Location = New System.Drawing.Point(258, 19)
        Me.lg.Name = "lg"
        Me.lg.Size = New System.Drawing.Size(21, 21)
        Me.lg.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.lg, "LED colour")
        '
        't14
        '
        Me.t14.Location = New System.Drawing.Point(6, 46)
        Me.t14.Name = "t14"
        Me.t14.Size = New System.Drawing.Size(80, 21)
        Me.t14.TabIndex = 3
        '
        't16
        '
        Me.t16.Location = New System.Drawing.Point(92, 46)
        Me.t16.Name = "t16"
        Me.t16.Size = New System.Drawing.Size(80, 21)
        Me.t16.TabIndex = 4
        '
        't17
        '
        Me.t17.Location = New System.Drawing.Point(178, 46)
        Me.t17.Name = "t17"
        Me.t17.Size = New System.Drawing.Size(80, 21)
        Me.t17.TabIndex = 5
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(6, 75)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(90, 17)
        Me.cb1.TabIndex = 6
        Me.cb1.Text = "Rotate 90°"
        Me.cb1.UseVisualStyleBackColor = True
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Checked = True
        Me.cb2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb2.Location = New System.Drawing.Point(110, 75)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(76, 17)
        Me.cb2.TabIndex = 7
        Me.cb2.Text = "LED dots"
        Me.cb2.UseVisualStyleBackColor = True
        '
        'btnDrawLedShape
        '
        Me.btnDrawLedShape.Location = New System.Drawing.Point(286, 71)
        Me.btnDrawLedShape.Name = "btnDrawLedShape"
        Me.btnDrawLedShape.Size = New System.Drawing.Size(75, 23)
        Me.btnDrawLedShape.TabIndex = 8
        Me.btnDrawLedShape.Text = "Draw"
        Me.btnDrawLedShape.UseVisualStyleBackColor = True
        '
        'gbCutLines
        '
        Me.gbCutLines.Controls.Add(Me.txt_Rotation)
        Me.gbCutLines.Controls.Add(Me.txt_box2width)
        Me.gbCutLines.Controls.Add(Me.txt_box2height)
        Me.gbCutLines.Controls.Add(Me.txt_Spacing)
        Me.gbCutLines.Controls.Add(Me.chkSanding)
        Me.gbCutLines.Controls.Add(Me.optFILL)
        Me.gbCutLines.Controls.Add(Me.chkSafe)
        Me.gbCutLines.Controls.Add(Me.chkNoCut)
        Me.gbCutLines.Controls.Add(Me.chkFinalPick)
        Me.gbCutLines.Controls.Add(Me.cmdAddCutLine)
        Me.gbCutLines.Controls.Add(Me.cmdUndo)
        Me.gbCutLines.Location = New System.Drawing.Point(3, 408)
        Me.gbCutLines.Name = "gbCutLines"
        Me.gbCutLines.Size = New System.Drawing.Size(372, 128)
        Me.gbCutLines.TabIndex = 11
        Me.gbCutLines.TabStop = False
        Me.gbCutLines.Text = "Cutter lines"
        '
        'txt_Rotation
        '
        Me.txt_Rotation.DecimalPlaces = 1
        Me.txt_Rotation.Location = New System.Drawing.Point(6, 19)
        Me.txt_Rotation.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.txt_Rotation.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.txt_Rotation.Name = "txt_Rotation"
        Me.txt_Rotation.Size = New System.Drawing.Size(70, 21)
        Me.txt_Rotation.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_Rotation, "Rotation")
        '
        'txt_box2width
        '
        Me.txt_box2width.DecimalPlaces = 2
        Me.txt_box2width.Location = New System.Drawing.Point(82, 19)
        Me.txt_box2width.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txt_box2width.Name = "txt_box2width"
        Me.txt_box2width.Size = New System.Drawing.Size(70, 21)
        Me.txt_box2width.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt_box2width, "Inset from the outline")
        '
        'txt_box2height
        '
        Me.txt_box2height.DecimalPlaces = 2
        Me.txt_box2height.Location = New System.Drawing.Point(158, 19)
        Me.txt_box2height.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txt_box2height.Name = "txt_box2height"
        Me.txt_box2height.Size = New System.Drawing.Size(70, 21)
        Me.txt_box2height.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_box2height, "Gap between lines")
        Me.txt_box2height.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'txt_Spacing
        '
        Me.txt_Spacing.DecimalPlaces = 2
        Me.txt_Spacing.Location = New System.Drawing.Point(234, 19)
        Me.txt_Spacing.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txt_Spacing.Name = "txt_Spacing"
        Me.txt_Spacing.Size = New System.Drawing.Size(70, 21)
        Me.txt_Spacing.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_Spacing, "Gap between cutters")
        Me.txt_Spacing.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkSanding
        '
        Me.chkSanding.AutoSize = True
        Me.chkSanding.Location = New System.Drawing.Point(6, 48)
        Me.chkSanding.Name = "chkSanding"
        Me.chkSanding.Size = New System.Drawing.Size(69, 17)
        Me.chkSanding.TabIndex = 4
        Me.chkSanding.Text = "Sanding"
        Me.chkSanding.UseVisualStyleBackColor = True
        '
        'optFILL
        '
        Me.optFILL.AutoSize = True
        Me.optFILL.Checked = True
        Me.optFILL.Location = New System.Drawing.Point(100, 48)
        Me.optFILL.Name = "optFILL"
        Me.optFILL.Size = New System.Drawing.Size(97, 17)
        Me.optFILL.TabIndex = 5
        Me.optFILL.TabStop = True
        Me.optFILL.Text = "Fill colour"
        Me.optFILL.UseVisualStyleBackColor = True
        '
        'chkSafe
        '
        Me.chkSafe.AutoSize = True
        Me.chkSafe.Location = New System.Drawing.Point(210, 48)
        Me.chkSafe.Name = "chkSafe"
        Me.chkSafe.Size = New System.Drawing.Size(48, 17)
        Me.chkSafe.TabIndex = 6
        Me.chkSafe.Text = "Safe"
        Me.chkSafe.UseVisualStyleBackColor = True
        '
        'chkNoCut
        '
        Me.chkNoCut.AutoSize = True
        Me.chkNoCut.Location = New System.Drawing.Point(6, 71)
        Me.chkNoCut.Name = "chkNoCut"
        Me.chkNoCut.Size = New System.Drawing.Size(62, 17)
        Me.chkNoCut.TabIndex = 7
        Me.chkNoCut.Text = "No cut"
        Me.chkNoCut.UseVisualStyleBackColor = True
        '
        'chkFinalPick
        '
        Me.chkFinalPick.AutoSize = True
        Me.chkFinalPick.Location = New System.Drawing.Point(100, 71)
        Me.chkFinalPick.Name = "chkFinalPick"
        Me.chkFinalPick.Size = New System.Drawing.Size(90, 17)
        Me.chkFinalPick.TabIndex = 8
        Me.chkFinalPick.Text = "Final pick"
        Me.chkFinalPick.UseVisualStyleBackColor = True
        '
        'cmdAddCutLine
        '
        Me.cmdAddCutLine.Location = New System.Drawing.Point(6, 96)
        Me.cmdAddCutLine.Name = "cmdAddCutLine"
        Me.cmdAddCutLine.Size = New System.Drawing.Size(120, 23)
        Me.cmdAddCutLine.TabIndex = 9
        Me.cmdAddCutLine.Text = "Add cutter lines"
        Me.cmdAddCutLine.UseVisualStyleBackColor = True
        '
        'cmdUndo
        '
        Me.cmdUndo.Location = New System.Drawing.Point(132, 96)
        Me.cmdUndo.Name = "cmdUndo"
        Me.cmdUndo.Size = New System.Drawing.Size(75, 23)
        Me.cmdUndo.TabIndex = 10
        Me.cmdUndo.Text = "Undo"
        Me.cmdUndo.UseVisualStyleBackColor = True
        '
        'gbBitmapMatrix
        '
        Me.gbBitmapMatrix.Controls.Add(Me.numSRotate)
        Me.gbBitmapMatrix.Controls.Add(Me.numContour)
        Me.gbBitmapMatrix.Controls.Add(Me.numBSpacingX)
        Me.gbBitmapMatrix.Controls.Add(Me.numBSpacingY)
        Me.gbBitmapMatrix.Controls.Add(Me.cboxTypeMatrix)
        Me.gbBitmapMatrix.Controls.Add(Me.chkPickObj)
        Me.gbBitmapMatrix.Controls.Add(Me.radUseFill)
        Me.gbBitmapMatrix.Controls.Add(Me.menuRibbonPrefs)
        Me.gbBitmapMatrix.Controls.Add(Me.cdrButtonRun)
        Me.gbBitmapMatrix.Controls.Add(Me.cdrButtonUndo)
        Me.gbBitmapMatrix.Location = New System.Drawing.Point(3, 542)
        Me.gbBitmapMatrix.Name = "gbBitmapMatrix"
        Me.gbBitmapMatrix.Size = New System.Drawing.Size(372, 128)
        Me.gbBitmapMatrix.TabIndex = 12
        Me.gbBitmapMatrix.TabStop = False
        Me.gbBitmapMatrix.Text = "Bitmap matrix"
        '
        'numSRotate
        '
        Me.numSRotate.DecimalPlaces = 1
        Me.numSRotate.Location = New System.Drawing.Point(6, 19)
        Me.numSRotate.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.numSRotate.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.numSRotate.Name = "numSRotate"
        Me.numSRotate.Size = New System.Drawing.Size(70, 21)
        Me.numSRotate.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.numSRotate, "Rotation")
        '
        'numContour
        '
        Me.numContour.DecimalPlaces = 2
        Me.numContour.Location = New System.Drawing.Point(82, 19)
        Me.numContour.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numContour.Name = "numContour"
        Me.numContour.Size = New System.Drawing.Size(70, 21)
        Me.numContour.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.numContour, "Margin")
        '
        'numBSpacingX
        '
        Me.numBSpacingX.DecimalPlaces = 2
        Me.numBSpacingX.Location = New System.Drawing.Point(158, 19)
        Me.numBSpacingX.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numBSpacingX.Name = "numBSpacingX"
        Me.numBSpacingX.Size = New System.Drawing.Size(70, 21)
        Me.numBSpacingX.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.numBSpacingX, "Horizontal gap")
        Me.numBSpacingX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBSpacingY
        '
        Me.numBSpacingY.DecimalPlaces = 2
        Me.numBSpacingY.Location = New System.Drawing.Point(234, 19)
        Me.numBSpacingY.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numBSpacingY.Name = "numBSpacingY"
        Me.numBSpacingY.Size = New System.Drawing.Size(70, 21)
        Me.numBSpacingY.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.numBSpacingY, "Vertical gap")
        Me.numBSpacingY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cboxTypeMatrix
        '
        Me.cboxTypeMatrix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxTypeMatrix.FormattingEnabled = True
        Me.cboxTypeMatrix.Items.AddRange(New Object() {"grid", "staggered"})
        Me.cboxTypeMatrix.Location = New System.Drawing.Point(6, 48)
        Me.cboxTypeMatrix.Name = "cboxTypeMatrix"
        Me.cboxTypeMatrix.Size = New System.Drawing.Size(120, 21)
        Me.cboxTypeMatrix.TabIndex = 4
        Me.cboxTypeMatrix.Text = "grid"
        '
        'chkPickObj
        '
        Me.chkPickObj.AutoSize = True
        Me.chkPickObj.Location = New System.Drawing.Point(132, 50)
        Me.chkPickObj.Name = "chkPickObj"
        Me.chkPickObj.Size = New System.Drawing.Size(97, 17)
        Me.chkPickObj.TabIndex = 5
        Me.chkPickObj.Text = "Pick object"
        Me.chkPickObj.UseVisualStyleBackColor = True
        '
        'radUseFill
        '
        Me.radUseFill.AutoSize = True
        Me.radUseFill.Checked = True
        Me.radUseFill.Location = New System.Drawing.Point(240, 50)
        Me.radUseFill.Name = "radUseFill"
        Me.radUseFill.Size = New System.Drawing.Size(97, 17)
        Me.radUseFill.TabIndex = 6
        Me.radUseFill.TabStop = True
        Me.radUseFill.Text = "Fill colour"
        Me.radUseFill.UseVisualStyleBackColor = True
        '
        'menuRibbonPrefs
        '
        Me.menuRibbonPrefs.AutoSize = True
        Me.menuRibbonPrefs.Location = New System.Drawing.Point(6, 73)
        Me.menuRibbonPrefs.Name = "menuRibbonPrefs"
        Me.menuRibbonPrefs.Size = New System.Drawing.Size(104, 17)
        Me.menuRibbonPrefs.TabIndex = 7
        Me.menuRibbonPrefs.Text = "Ribbon prefs"
        Me.menuRibbonPrefs.UseVisualStyleBackColor = True
        '
        'cdrButtonRun
        '
        Me.cdrButtonRun.Location = New System.Drawing.Point(6, 96)
        Me.cdrButtonRun.Name = "cdrButtonRun"
        Me.cdrButtonRun.Size = New System.Drawing.Size(120, 23)
        Me.cdrButtonRun.TabIndex = 8
        Me.cdrButtonRun.Text = "Create matrix"
        Me.cdrButtonRun.UseVisualStyleBackColor = True
        '
        'cdrButtonUndo
        '
        Me.cdrButtonUndo.Location = New System.Drawing.Point(132, 96)
        Me.cdrButtonUndo.Name = "cdrButtonUndo"
        Me.cdrButtonUndo.Size = New System.Drawing.Size(75, 23)
        Me.cdrButtonUndo.TabIndex = 9
        Me.cdrButtonUndo.Text = "Undo"
        Me.cdrButtonUndo.UseVisualStyleBackColor = True
        '
        'gbContour
        '
        Me.gbContour.Controls.Add(Me.addingTextBox)
        Me.gbContour.Controls.Add(Me.ContourstepNud)
        Me.gbContour.Controls.Add(Me.SpacingNud)
        Me.gbContour.Controls.Add(Me.copiesNud)
        Me.gbContour.Controls.Add(Me.ContourCornertypeComboBox)
        Me.gbContour.Controls.Add(Me.AddLayers)
        Me.gbContour.Controls.Add(Me.ContourFillCheck)
        Me.gbContour.Controls.Add(Me.SetOpenCheckBox)
        Me.gbContour.Controls.Add(Me.SplitupCheckBox)
        Me.gbContour.Controls.Add(Me.DoneButtonv12)
        Me.gbContour.Controls.Add(Me.undoButtonv12)
        Me.gbContour.Location = New System.Drawing.Point(3, 676)
        Me.gbContour.Name = "gbContour"
        Me.gbContour.Size = New System.Drawing.Size(372, 128)
        Me.gbContour.TabIndex = 13
        Me.gbContour.TabStop = False
        Me.gbContour.Text = "Contour outlines"
        '
        'addingTextBox
        '
        Me.addingTextBox.DecimalPlaces = 2
        Me.addingTextBox.Location = New System.Drawing.Point(6, 19)
        Me.addingTextBox.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.addingTextBox.Minimum = New Decimal(New Integer() {5000, 0, 0, -2147483648})
        Me.addingTextBox.Name = "addingTextBox"
        Me.addingTextBox.Size = New System.Drawing.Size(70, 21)
        Me.addingTextBox.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.addingTextBox, "Offset (negative: inward)")
        '
        'ContourstepNud
        '
        Me.ContourstepNud.DecimalPlaces = 2
        Me.ContourstepNud.Location = New System.Drawing.Point(82, 19)
        Me.ContourstepNud.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.ContourstepNud.Name = "ContourstepNud"
        Me.ContourstepNud.Size = New System.Drawing.Size(70, 21)
        Me.ContourstepNud.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ContourstepNud, "Step")
        Me.ContourstepNud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SpacingNud
        '
        Me.SpacingNud.DecimalPlaces = 2
        Me.SpacingNud.Location = New System.Drawing.Point(158, 19)
        Me.SpacingNud.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.SpacingNud.Name = "SpacingNud"
        Me.SpacingNud.Size = New System.Drawing.Size(70, 21)
        Me.SpacingNud.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.SpacingNud, "Gap between contours")
        Me.SpacingNud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'copiesNud
        '
        Me.copiesNud.Location = New System.Drawing.Point(234, 19)
        Me.copiesNud.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.copiesNud.Name = "copiesNud"
        Me.copiesNud.Size = New System.Drawing.Size(70, 21)
        Me.copiesNud.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.copiesNud, "Copies")
        Me.copiesNud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ContourCornertypeComboBox
        '
        Me.ContourCornertypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ContourCornertypeComboBox.FormattingEnabled = True
        Me.ContourCornertypeComboBox.Items.AddRange(New Object() {"rounded", "bevelled", "scalloped", "as is"})
        Me.ContourCornertypeComboBox.Location = New System.Drawing.Point(6, 48)
        Me.ContourCornertypeComboBox.Name = "ContourCornertypeComboBox"
        Me.ContourCornertypeComboBox.Size = New System.Drawing.Size(120, 21)
        Me.ContourCornertypeComboBox.TabIndex = 4
        Me.ContourCornertypeComboBox.Text = "rounded"
        '
        'AddLayers
        '
        Me.AddLayers.AutoSize = True
        Me.AddLayers.Location = New System.Drawing.Point(132, 50)
        Me.AddLayers.Name = "AddLayers"
        Me.AddLayers.Size = New System.Drawing.Size(90, 17)
        Me.AddLayers.TabIndex = 5
        Me.AddLayers.Text = "Pick image"
        Me.AddLayers.UseVisualStyleBackColor = True
        '
        'ContourFillCheck
        '
        Me.ContourFillCheck.AutoSize = True
        Me.ContourFillCheck.Location = New System.Drawing.Point(240, 50)
        Me.ContourFillCheck.Name = "ContourFillCheck"
        Me.ContourFillCheck.Size = New System.Drawing.Size(97, 17)
        Me.ContourFillCheck.TabIndex = 6
        Me.ContourFillCheck.Text = "Fill colour"
        Me.ContourFillCheck.UseVisualStyleBackColor = True
        '
        'SetOpenCheckBox
        '
        Me.SetOpenCheckBox.AutoSize = True
        Me.SetOpenCheckBox.Location = New System.Drawing.Point(6, 73)
        Me.SetOpenCheckBox.Name = "SetOpenCheckBox"
        Me.SetOpenCheckBox.Size = New System.Drawing.Size(90, 17)
        Me.SetOpenCheckBox.TabIndex = 7
        Me.SetOpenCheckBox.Text = "Open paths"
        Me.SetOpenCheckBox.UseVisualStyleBackColor = True
        '
        'SplitupCheckBox
        '
        Me.SplitupCheckBox.AutoSize = True
        Me.SplitupCheckBox.Location = New System.Drawing.Point(132, 73)
        Me.SplitupCheckBox.Name = "SplitupCheckBox"
        Me.SplitupCheckBox.Size = New System.Drawing.Size(132, 17)
        Me.SplitupCheckBox.TabIndex = 8
        Me.SplitupCheckBox.Text = "Split at corners"
        Me.SplitupCheckBox.UseVisualStyleBackColor = True
        '
        'DoneButtonv12
        '
        Me.DoneButtonv12.Location = New System.Drawing.Point(6, 96)
        Me.DoneButtonv12.Name = "DoneButtonv12"
        Me.DoneButtonv12.Size = New System.Drawing.Size(120, 23)
        Me.DoneButtonv12.TabIndex = 9
        Me.DoneButtonv12.Text = "Contour"
        Me.DoneButtonv12.UseVisualStyleBackColor = True
        '
        'undoButtonv12
        '
        Me.undoButtonv12.Location = New System.Drawing.Point(132, 96)
        Me.undoButtonv12.Name = "undoButtonv12"
        Me.undoButtonv12.Size = New System.Drawing.Size(75, 23)
        Me.undoButtonv12.TabIndex = 10
        Me.undoButtonv12.Text = "Undo"
        Me.undoButtonv12.UseVisualStyleBackColor = True
        '
        'gbLedTrace
        '
        Me.gbLedTrace.Controls.Add(Me.numDensity)
        Me.gbLedTrace.Controls.Add(Me.LEDTrace_num_Contour)
        Me.gbLedTrace.Controls.Add(Me.cbDeleteStyleFill)
        Me.gbLedTrace.Controls.Add(Me.rb_LogoTrace_io_Davor)
        Me.gbLedTrace.Controls.Add(Me.rb_LogoTrace_io_Nachher)
        Me.gbLedTrace.Controls.Add(Me.rb_LogoTrace_io_einzeln)
        Me.gbLedTrace.Controls.Add(Me.cb_LogoTrace_ioDel)
        Me.gbLedTrace.Controls.Add(Me.LEDTrace_gb_Krummer_Offset_Maker)
        Me.gbLedTrace.Controls.Add(Me.cmdHalfTone)
        Me.gbLedTrace.Controls.Add(Me.LEDTrace_CmdUndo)
        Me.gbLedTrace.Controls.Add(Me.LEDTrace_btn_Wait_am_Mitte)
        Me.gbLedTrace.Controls.Add(Me.LEDTracefrmMain_About)
        Me.gbLedTrace.Location = New System.Drawing.Point(3, 810)
        Me.gbLedTrace.Name = "gbLedTrace"
        Me.gbLedTrace.Size = New System.Drawing.Size(372, 182)
        Me.gbLedTrace.TabIndex = 14
        Me.gbLedTrace.TabStop = False
        Me.gbLedTrace.Text = "LED trace"
        '
        'numDensity
        '
        Me.numDensity.DecimalPlaces = 2
        Me.numDensity.Location = New System.Drawing.Point(6, 19)
        Me.numDensity.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numDensity.Name = "numDensity"
        Me.numDensity.Size = New System.Drawing.Size(70, 21)
        Me.numDensity.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.numDensity, "Density")
        Me.numDensity.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LEDTrace_num_Contour
        '
        Me.LEDTrace_num_Contour.DecimalPlaces = 3
        Me.LEDTrace_num_Contour.Location = New System.Drawing.Point(82, 19)
        Me.LEDTrace_num_Contour.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.LEDTrace_num_Contour.Name = "LEDTrace_num_Contour"
        Me.LEDTrace_num_Contour.Size = New System.Drawing.Size(70, 21)
        Me.LEDTrace_num_Contour.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.LEDTrace_num_Contour, "Contour")
        '
        'cbDeleteStyleFill
        '
        Me.cbDeleteStyleFill.AutoSize = True
        Me.cbDeleteStyleFill.Location = New System.Drawing.Point(158, 21)
        Me.cbDeleteStyleFill.Name = "cbDeleteStyleFill"
        Me.cbDeleteStyleFill.Size = New System.Drawing.Size(104, 17)
        Me.cbDeleteStyleFill.TabIndex = 2
        Me.cbDeleteStyleFill.Text = "Auto contour"
        Me.cbDeleteStyleFill.UseVisualStyleBackColor = True
        '
        'rb_LogoTrace_io_Davor
        '
        Me.rb_LogoTrace_io_Davor.AutoSize = True
        Me.rb_LogoTrace_io_Davor.Location = New System.Drawing.Point(6, 48)
        Me.rb_LogoTrace_io_Davor.Name = "rb_LogoTrace_io_Davor"
        Me.rb_LogoTrace_io_Davor.Size = New System.Drawing.Size(62, 17)
        Me.rb_LogoTrace_io_Davor.TabIndex = 3
        Me.rb_LogoTrace_io_Davor.TabStop = True
        Me.rb_LogoTrace_io_Davor.Text = "Before"
        Me.rb_LogoTrace_io_Davor.UseVisualStyleBackColor = True
        '
        'rb_LogoTrace_io_Nachher
        '
        Me.rb_LogoTrace_io_Nachher.AutoSize = True
        Me.rb_LogoTrace_io_Nachher.Location = New System.Drawing.Point(90, 48)
        Me.rb_LogoTrace_io_Nachher.Name = "rb_LogoTrace_io_Nachher"
        Me.rb_LogoTrace_io_Nachher.Size = New System.Drawing.Size(55, 17)
        Me.rb_LogoTrace_io_Nachher.TabIndex = 4
        Me.rb_LogoTrace_io_Nachher.TabStop = True
        Me.rb_LogoTrace_io_Nachher.Text = "After"
        Me.rb_LogoTrace_io_Nachher.UseVisualStyleBackColor = True
        '
        'rb_LogoTrace_io_einzeln
        '
        Me.rb_LogoTrace_io_einzeln.AutoSize = True
        Me.rb_LogoTrace_io_einzeln.Location = New System.Drawing.Point(174, 48)
        Me.rb_LogoTrace_io_einzeln.Name = "rb_LogoTrace_io_einzeln"
        Me.rb_LogoTrace_io_einzeln.Size = New System.Drawing.Size(83, 17)
        Me.rb_LogoTrace_io_einzeln.TabIndex = 5
        Me.rb_LogoTrace_io_einzeln.TabStop = True
        Me.rb_LogoTrace_io_einzeln.Text = "Each path"
        Me.rb_LogoTrace_io_einzeln.UseVisualStyleBackColor = True
        '
        'cb_LogoTrace_ioDel
        '
        Me.cb_LogoTrace_ioDel.AutoSize = True
        Me.cb_LogoTrace_ioDel.Location = New System.Drawing.Point(6, 71)
        Me.cb_LogoTrace_ioDel.Name = "cb_LogoTrace_ioDel"
        Me.cb_LogoTrace_ioDel.Size = New System.Drawing.Size(104, 17)
        Me.cb_LogoTrace_ioDel.TabIndex = 6
        Me.cb_LogoTrace_ioDel.Text = "Keep outline"
        Me.cb_LogoTrace_ioDel.UseVisualStyleBackColor = True
        '
        'LEDTrace_gb_Krummer_Offset_Maker
        '
        Me.LEDTrace_gb_Krummer_Offset_Maker.Controls.Add(Me.LEDTrace_num_Krummer_Offset_Maker)
        Me.LEDTrace_gb_Krummer_Offset_Maker.Controls.Add(Me.rb_LogoTrace_Linear_Variable)
        Me.LEDTrace_gb_Krummer_Offset_Maker.Controls.Add(Me.LEDTrace_lb_close)
        Me.LEDTrace_gb_Krummer_Offset_Maker.Location = New System.Drawing.Point(6, 94)
        Me.LEDTrace_gb_Krummer_Offset_Maker.Name = "LEDTrace_gb_Krummer_Offset_Maker"
        Me.LEDTrace_gb_Krummer_Offset_Maker.Size = New System.Drawing.Size(355, 50)
        Me.LEDTrace_gb_Krummer_Offset_Maker.TabIndex = 7
        Me.LEDTrace_gb_Krummer_Offset_Maker.TabStop = False
        Me.LEDTrace_gb_Krummer_Offset_Maker.Text = "Smoothing"
        '
        'LEDTrace_num_Krummer_Offset_Maker
        '
        Me.LEDTrace_num_Krummer_Offset_Maker.Location = New System.Drawing.Point(6, 19)
        Me.LEDTrace_num_Krummer_Offset_Maker.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.LEDTrace_num_Krummer_Offset_Maker.Name = "LEDTrace_num_Krummer_Offset_Maker"
        Me.LEDTrace_num_Krummer_Offset_Maker.Size = New System.Drawing.Size(70, 21)
        Me.LEDTrace_num_Krummer_Offset_Maker.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.LEDTrace_num_Krummer_Offset_Maker, "Smoothness")
        Me.LEDTrace_num_Krummer_Offset_Maker.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'rb_LogoTrace_Linear_Variable
        '
        Me.rb_LogoTrace_Linear_Variable.AutoSize = True
        Me.rb_LogoTrace_Linear_Variable.Location = New System.Drawing.Point(90, 21)
        Me.rb_LogoTrace_Linear_Variable.Name = "rb_LogoTrace_Linear_Variable"
        Me.rb_LogoTrace_Linear_Variable.Size = New System.Drawing.Size(76, 17)
        Me.rb_LogoTrace_Linear_Variable.TabIndex = 1
        Me.rb_LogoTrace_Linear_Variable.TabStop = True
        Me.rb_LogoTrace_Linear_Variable.Text = "Variable"
        Me.rb_LogoTrace_Linear_Variable.UseVisualStyleBackColor = True
        '
        'LEDTrace_lb_close
        '
        Me.LEDTrace_lb_close.AutoSize = True
        Me.LEDTrace_lb_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LEDTrace_lb_close.Location = New System.Drawing.Point(300, 23)
        Me.LEDTrace_lb_close.Name = "LEDTrace_lb_close"
        Me.LEDTrace_lb_close.Size = New System.Drawing.Size(25, 13)
        Me.LEDTrace_lb_close.TabIndex = 2
        Me.LEDTrace_lb_close.Text = "Info"
        '
        'cmdHalfTone
        '
        Me.cmdHalfTone.Location = New System.Drawing.Point(6, 150)
        Me.cmdHalfTone.Name = "cmdHalfTone"
        Me.cmdHalfTone.Size = New System.Drawing.Size(75, 23)
        Me.cmdHalfTone.TabIndex = 8
        Me.cmdHalfTone.Text = "Trace"
        Me.cmdHalfTone.UseVisualStyleBackColor = True
        '
        'LEDTrace_CmdUndo
        '
        Me.LEDTrace_CmdUndo.Location = New System.Drawing.Point(87, 150)
        Me.LEDTrace_CmdUndo.Name = "LEDTrace_CmdUndo"
        Me.LEDTrace_CmdUndo.Size = New System.Drawing.Size(75, 23)
        Me.LEDTrace_CmdUndo.TabIndex = 9
        Me.LEDTrace_CmdUndo.Text = "Undo"
        Me.LEDTrace_CmdUndo.UseVisualStyleBackColor = True
        '
        'LEDTrace_btn_Wait_am_Mitte
        '
        Me.LEDTrace_btn_Wait_am_Mitte.Location = New System.Drawing.Point(168, 150)
        Me.LEDTrace_btn_Wait_am_Mitte.Name = "LEDTrace_btn_Wait_am_Mitte"
        Me.LEDTrace_btn_Wait_am_Mitte.Size = New System.Drawing.Size(75, 23)
        Me.LEDTrace_btn_Wait_am_Mitte.TabIndex = 10
        Me.LEDTrace_btn_Wait_am_Mitte.Text = "Count"
        Me.LEDTrace_btn_Wait_am_Mitte.UseVisualStyleBackColor = True
        '
        'LEDTracefrmMain_About
        '
        Me.LEDTracefrmMain_About.Location = New System.Drawing.Point(249, 150)
        Me.LEDTracefrmMain_About.Name = "LEDTracefrmMain_About"
        Me.LEDTracefrmMain_About.Size = New System.Drawing.Size(75, 23)
        Me.LEDTracefrmMain_About.TabIndex = 11
        Me.LEDTracefrmMain_About.Text = "About"
        Me.LEDTracefrmMain_About.UseVisualStyleBackColor = True
        '
        'FormRecolorAladin
        '
        Me.FormRecolorAladin.Controls.Add(Me.CopyColorToSameColor)
        Me.FormRecolorAladin.Controls.Add(Me.RecolorSameColor)
        Me.FormRecolorAladin.Controls.Add(Me.SelectSameColor)
        Me.FormRecolorAladin.Controls.Add(Me.SelectSameName)
        Me.FormRecolorAladin.Controls.Add(Me.SelectSameSize)
        Me.FormRecolorAladin.Controls.Add(Me.SabelDiameter)
        Me.FormRecolorAladin.Controls.Add(Me.ButtonApplyToAll)
        Me.FormRecolorAladin.Controls.Add(Me.NumericSabelHeight)
        Me.FormRecolorAladin.Controls.Add(Me.NumericSabelWidth)
        Me.FormRecolorAladin.Controls.Add(Me.NumericSabelDiameter)
        Me.FormRecolorAladin.Controls.Add(Me.ButtonApplySizeToAll)
        Me.FormRecolorAladin.Controls.Add(Me.NumericLEDheight)
        Me.FormRecolorAladin.Controls.Add(Me.NumericLEDwidth)
        Me.FormRecolorAladin.Controls.Add(Me.NumericLEDdiameter)
        Me.FormRecolorAladin.Controls.Add(Me.buttonApplySizeToAllLED)
        Me.FormRecolorAladin.Location = New System.Drawing.Point(3, 998)
        Me.FormRecolorAladin.Name = "FormRecolorAladin"
        Me.FormRecolorAladin.Size = New System.Drawing.Size(372, 166)
        Me.FormRecolorAladin.TabIndex = 15
        Me.FormRecolorAladin.TabStop = False
        Me.FormRecolorAladin.Text = "Colour tools"
        '
        'CopyColorToSameColor
        '
        Me.CopyColorToSameColor.Location = New System.Drawing.Point(6, 19)
        Me.CopyColorToSameColor.Name = "CopyColorToSameColor"
        Me.CopyColorToSameColor.Size = New System.Drawing.Size(85, 23)
        Me.CopyColorToSameColor.TabIndex = 0
        Me.CopyColorToSameColor.Text = "Copy colour"
        Me.CopyColorToSameColor.UseVisualStyleBackColor = True
        '
        'RecolorSameColor
        '
        Me.RecolorSameColor.Location = New System.Drawing.Point(96, 19)
        Me.RecolorSameColor.Name = "RecolorSameColor"
        Me.RecolorSameColor.Size = New System.Drawing.Size(85, 23)
        Me.RecolorSameColor.TabIndex = 1
        Me.RecolorSameColor.Text = "Recolour"
        Me.RecolorSameColor.UseVisualStyleBackColor = True
        '
        'SelectSameColor
        '
        Me.SelectSameColor.Location = New System.Drawing.Point(6, 48)
        Me.SelectSameColor.Name = "SelectSameColor"
        Me.SelectSameColor.Size = New System.Drawing.Size(85, 23)
        Me.SelectSameColor.TabIndex = 2
        Me.SelectSameColor.Text = "Same colour"
        Me.SelectSameColor.UseVisualStyleBackColor = True
        '
        'SelectSameName
        '
        Me.SelectSameName.Location = New System.Drawing.Point(96, 48)
        Me.SelectSameName.Name = "SelectSameName"
        Me.SelectSameName.Size = New System.Drawing.Size(85, 23)
        Me.SelectSameName.TabIndex = 3
        Me.SelectSameName.Text = "Same name"
        Me.SelectSameName.UseVisualStyleBackColor = True
        '
        'SelectSameSize
        '
        Me.SelectSameSize.Location = New System.Drawing.Point(186, 48)
        Me.SelectSameSize.Name = "SelectSameSize"
        Me.SelectSameSize.Size = New System.Drawing.Size(85, 23)
        Me.SelectSameSize.TabIndex = 4
        Me.SelectSameSize.Text = "Same size"
        Me.SelectSameSize.UseVisualStyleBackColor = True
        '
        'SabelDiameter
        '
        Me.SabelDiameter.DecimalPlaces = 2
        Me.SabelDiameter.Location = New System.Drawing.Point(6, 78)
        Me.SabelDiameter.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.SabelDiameter.Name = "SabelDiameter"
        Me.SabelDiameter.Size = New System.Drawing.Size(70, 21)
        Me.SabelDiameter.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.SabelDiameter, "Diameter")
        '
        'ButtonApplyToAll
        '
        Me.ButtonApplyToAll.Location = New System.Drawing.Point(234, 77)
        Me.ButtonApplyToAll.Name = "ButtonApplyToAll"
        Me.ButtonApplyToAll.Size = New System.Drawing.Size(75, 23)
        Me.ButtonApplyToAll.TabIndex = 6
        Me.ButtonApplyToAll.Text = "Apply"
        Me.ButtonApplyToAll.UseVisualStyleBackColor = True
        '
        'NumericSabelHeight
        '
        Me.NumericSabelHeight.DecimalPlaces = 2
        Me.NumericSabelHeight.Location = New System.Drawing.Point(6, 107)
        Me.NumericSabelHeight.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericSabelHeight.Name = "NumericSabelHeight"
        Me.NumericSabelHeight.Size = New System.Drawing.Size(70, 21)
        Me.NumericSabelHeight.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumericSabelHeight, "Height")
        '
        'NumericSabelWidth
        '
        Me.NumericSabelWidth.DecimalPlaces = 2
        Me.NumericSabelWidth.Location = New System.Drawing.Point(82, 107)
        Me.NumericSabelWidth.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericSabelWidth.Name = "NumericSabelWidth"
        Me.NumericSabelWidth.Size = New System.Drawing.Size(70, 21)
        Me.NumericSabelWidth.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.NumericSabelWidth, "Width")
        '
        'NumericSabelDiameter
        '
        Me.NumericSabelDiameter.DecimalPlaces = 2
        Me.NumericSabelDiameter.Location = New System.Drawing.Point(158, 107)
        Me.NumericSabelDiameter.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericSabelDiameter.Name = "NumericSabelDiameter"
        Me.NumericSabelDiameter.Size = New System.Drawing.Size(70, 21)
        Me.NumericSabelDiameter.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.NumericSabelDiameter, "Diameter")
        '
        'ButtonApplySizeToAll
        '
        Me.ButtonApplySizeToAll.Location = New System.Drawing.Point(234, 106)
        Me.ButtonApplySizeToAll.Name = "ButtonApplySizeToAll"
        Me.ButtonApplySizeToAll.Size = New System.Drawing.Size(75, 23)
        Me.ButtonApplySizeToAll.TabIndex = 10
        Me.ButtonApplySizeToAll.Text = "Apply"
        Me.ButtonApplySizeToAll.UseVisualStyleBackColor = True
        '
        'NumericLEDheight
        '
        Me.NumericLEDheight.DecimalPlaces = 2
        Me.NumericLEDheight.Location = New System.Drawing.Point(6, 136)
        Me.NumericLEDheight.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericLEDheight.Name = "NumericLEDheight"
        Me.NumericLEDheight.Size = New System.Drawing.Size(70, 21)
        Me.NumericLEDheight.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.NumericLEDheight, "LED height")
        '
        'NumericLEDwidth
        '
        Me.NumericLEDwidth.DecimalPlaces = 2
        Me.NumericLEDwidth.Location = New System.Drawing.Point(82, 136)
        Me.NumericLEDwidth.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericLEDwidth.Name = "NumericLEDwidth"
        Me.NumericLEDwidth.Size = New System.Drawing.Size(70, 21)
        Me.NumericLEDwidth.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.NumericLEDwidth, "LED width")
        '
        'NumericLEDdiameter
        '
        Me.NumericLEDdiameter.DecimalPlaces = 2
        Me.NumericLEDdiameter.Location = New System.Drawing.Point(158, 136)
        Me.NumericLEDdiameter.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericLEDdiameter.Name = "NumericLEDdiameter"
        Me.NumericLEDdiameter.Size = New System.Drawing.Size(70, 21)
        Me.NumericLEDdiameter.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.NumericLEDdiameter, "LED diameter")
        '
        'buttonApplySizeToAllLED
        '
        Me.buttonApplySizeToAllLED.Location = New System.Drawing.Point(234, 135)
        Me.buttonApplySizeToAllLED.Name = "buttonApplySizeToAllLED"
        Me.buttonApplySizeToAllLED.Size = New System.Drawing.Size(75, 23)
        Me.buttonApplySizeToAllLED.TabIndex = 14
        Me.buttonApplySizeToAllLED.Text = "Apply"
        Me.buttonApplySizeToAllLED.UseVisualStyleBackColor = True
        '
        'gbLayout
        '
        Me.gbLayout.Controls.Add(Me.MenuStrip1)
        Me.gbLayout.Controls.Add(Me.pnlAutoLayout)
        Me.gbLayout.Controls.Add(Me.pnlManualLayout)
        Me.gbLayout.Controls.Add(Me.pnlLaserRow)
        Me.gbLayout.Controls.Add(Me.pnlDecal)
        Me.gbLayout.Controls.Add(Me.chkUseRaster)
        Me.gbLayout.Controls.Add(Me.ToolStrip1)
        Me.gbLayout.Controls.Add(Me.txtLReader)
        Me.gbLayout.Controls.Add(Me.txtLChip)
        Me.gbLayout.Controls.Add(Me.txtHChip)
        Me.gbLayout.Controls.Add(Me.btnSaveSettings)
        Me.gbLayout.Controls.Add(Me.btnActiveObj2BinMatr)
        Me.gbLayout.Controls.Add(Me.btnReplaceWithActiveShape)
        Me.gbLayout.Controls.Add(Me.btnConvertToEllipse)
        Me.gbLayout.Controls.Add(Me.btnActivate)
        Me.gbLayout.Location = New System.Drawing.Point(3, 1170)
        Me.gbLayout.Name = "gbLayout"
        Me.gbLayout.Size = New System.Drawing.Size(372, 232)
        Me.gbLayout.TabIndex = 16
        '
        'pnlParts
        '
        Me.pnlParts.AutoScroll = True
        Me.pnlParts.Controls.Add(Me.gbSignLetters)
        Me.pnlParts.Controls.Add(Me.gbLedModule)
        Me.pnlParts.Controls.Add(Me.gbCutLines)
        Me.pnlParts.Controls.Add(Me.gbBitmapMatrix)
        Me.pnlParts.Controls.Add(Me.gbContour)
        Me.pnlParts.Controls.Add(Me.gbLedTrace)
        Me.pnlParts.Controls.Add(Me.FormRecolorAladin)
        Me.pnlParts.Controls.Add(Me.gbLayout)
        Me.pnlParts.Location = New System.Drawing.Point(0, 325)
        Me.pnlParts.Name = "pnlParts"
        Me.pnlParts.Size = New System.Drawing.Size(398, 350)
        Me.pnlParts.TabIndex = 17
        Me.gbLayout.TabStop = False
        Me.gbLayout.Text = "Layout"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoLayoutToolStripMenuItem, Me.ManualLayoutToolStripMenuItem, Me.mnLaserRowToolStripMenuItem, Me.DecalToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 16)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(366, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AutoLayoutToolStripMenuItem
        '
        Me.AutoLayoutToolStripMenuItem.BackColor = System.Drawing.Color.LightYellow
        Me.AutoLayoutToolStripMenuItem.Name = "AutoLayoutToolStripMenuItem"
        Me.AutoLayoutToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.AutoLayoutToolStripMenuItem.Text = "Auto layout"
        '
        'ManualLayoutToolStripMenuItem
        '
        Me.ManualLayoutToolStripMenuItem.Name = "ManualLayoutToolStripMenuItem"
        Me.ManualLayoutToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.ManualLayoutToolStripMenuItem.Text = "Manual layout"
        '
        'mnLaserRowToolStripMenuItem
        '
        Me.mnLaserRowToolStripMenuItem.Name = "mnLaserRowToolStripMenuItem"
        Me.mnLaserRowToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.mnLaserRowToolStripMenuItem.Text = "Laser row"
        '
        'DecalToolStripMenuItem
        '
        Me.DecalToolStripMenuItem.Name = "DecalToolStripMenuItem"
        Me.DecalToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.DecalToolStripMenuItem.Text = "Decal"
        '
        'pnlAutoLayout
        '
        Me.pnlAutoLayout.Location = New System.Drawing.Point(6, 42)
        Me.pnlAutoLayout.Name = "pnlAutoLayout"
        Me.pnlAutoLayout.Size = New System.Drawing.Size(360, 50)
        Me.pnlAutoLayout.TabIndex = 1
        '
        'pnlManualLayout
        '
        Me.pnlManualLayout.Controls.Add(Me.UseLayout)
        Me.pnlManualLayout.Controls.Add(Me.ScanCoord)
        Me.pnlManualLayout.Controls.Add(Me.txtColumns)
        Me.pnlManualLayout.Controls.Add(Me.txtRows)
        Me.pnlManualLayout.Controls.Add(Me.txtHDist)
        Me.pnlManualLayout.Controls.Add(Me.txtVDist)
        Me.pnlManualLayout.Location = New System.Drawing.Point(6, 42)
        Me.pnlManualLayout.Name = "pnlManualLayout"
        Me.pnlManualLayout.Size = New System.Drawing.Size(360, 50)
        Me.pnlManualLayout.TabIndex = 2
        Me.pnlManualLayout.Visible = False
        '
        'UseLayout
        '
        Me.UseLayout.AutoSize = True
        Me.UseLayout.Location = New System.Drawing.Point(0, 3)
        Me.UseLayout.Name = "UseLayout"
        Me.UseLayout.Size = New System.Drawing.Size(90, 17)
        Me.UseLayout.TabIndex = 0
        Me.UseLayout.Text = "Use layout"
        Me.UseLayout.UseVisualStyleBackColor = True
        '
        'ScanCoord
        '
        Me.ScanCoord.AutoSize = True
        Me.ScanCoord.Location = New System.Drawing.Point(110, 3)
        Me.ScanCoord.Name = "ScanCoord"
        Me.ScanCoord.Size = New System.Drawing.Size(153, 17)
        Me.ScanCoord.TabIndex = 1
        Me.ScanCoord.Text = "Scanned coordinates"
        Me.ScanCoord.UseVisualStyleBackColor = True
        '
        'txtColumns
        '
        Me.txtColumns.Enabled = False
        Me.txtColumns.Location = New System.Drawing.Point(0, 26)
        Me.txtColumns.Name = "txtColumns"
        Me.txtColumns.Size = New System.Drawing.Size(60, 21)
        Me.txtColumns.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtColumns, "Columns")
        '
        'txtRows
        '
        Me.txtRows.Enabled = False
        Me.txtRows.Location = New System.Drawing.Point(66, 26)
        Me.txtRows.Name = "txtRows"
        Me.txtRows.Size = New System.Drawing.Size(60, 21)
        Me.txtRows.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtRows, "Rows")
        '
        'txtHDist
        '
        Me.txtHDist.Enabled = False
        Me.txtHDist.Location = New System.Drawing.Point(132, 26)
        Me.txtHDist.Name = "txtHDist"
        Me.txtHDist.Size = New System.Drawing.Size(60, 21)
        Me.txtHDist.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtHDist, "Horizontal distance")
        '
        'txtVDist
        '
        Me.txtVDist.Enabled = False
        Me.txtVDist.Location = New System.Drawing.Point(198, 26)
        Me.txtVDist.Name = "txtVDist"
        Me.txtVDist.Size = New System.Drawing.Size(60, 21)
        Me.txtVDist.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtVDist, "Vertical distance")
        '
        'pnlLaserRow
        '
        Me.pnlLaserRow.Location = New System.Drawing.Point(6, 42)
        Me.pnlLaserRow.Name = "pnlLaserRow"
        Me.pnlLaserRow.Size = New System.Drawing.Size(360, 50)
        Me.pnlLaserRow.TabIndex = 3
        Me.pnlLaserRow.Visible = False
        '
        'pnlDecal
        '
        Me.pnlDecal.Location = New System.Drawing.Point(6, 42)
        Me.pnlDecal.Name = "pnlDecal"
        Me.pnlDecal.Size = New System.Drawing.Size(360, 50)
        Me.pnlDecal.TabIndex = 4
        Me.pnlDecal.Visible = False
        '
        'chkUseRaster
        '
        Me.chkUseRaster.AutoSize = True
        Me.chkUseRaster.Location = New System.Drawing.Point(6, 96)
        Me.chkUseRaster.Name = "chkUseRaster"
        Me.chkUseRaster.Size = New System.Drawing.Size(90, 17)
        Me.chkUseRaster.TabIndex = 5
        Me.chkUseRaster.Text = "Use raster"
        Me.chkUseRaster.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripButton5, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 116)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(366, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolStripButton5
        '
        Me.toolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolStripButton5.Name = "toolStripButton5"
        Me.toolStripButton5.Size = New System.Drawing.Size(75, 22)
        Me.toolStripButton5.Text = "Distribute 1"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButton4.Text = "Distribute 2"
        '
        'txtLReader
        '
        Me.txtLReader.DecimalPlaces = 3
        Me.txtLReader.Location = New System.Drawing.Point(6, 146)
        Me.txtLReader.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txtLReader.Name = "txtLReader"
        Me.txtLReader.Size = New System.Drawing.Size(70, 21)
        Me.txtLReader.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtLReader, "Reader length")
        '
        'txtLChip
        '
        Me.txtLChip.DecimalPlaces = 3
        Me.txtLChip.Location = New System.Drawing.Point(82, 146)
        Me.txtLChip.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txtLChip.Name = "txtLChip"
        Me.txtLChip.Size = New System.Drawing.Size(70, 21)
        Me.txtLChip.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtLChip, "Chip length")
        '
        'txtHChip
        '
        Me.txtHChip.DecimalPlaces = 3
        Me.txtHChip.Location = New System.Drawing.Point(158, 146)
        Me.txtHChip.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txtHChip.Name = "txtHChip"
        Me.txtHChip.Size = New System.Drawing.Size(70, 21)
        Me.txtHChip.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtHChip, "Chip height")
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Location = New System.Drawing.Point(234, 145)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveSettings.TabIndex = 10
        Me.btnSaveSettings.Text = "Save"
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'btnActiveObj2BinMatr
        '
        Me.btnActiveObj2BinMatr.Location = New System.Drawing.Point(6, 175)
        Me.btnActiveObj2BinMatr.Name = "btnActiveObj2BinMatr"
        Me.btnActiveObj2BinMatr.Size = New System.Drawing.Size(85, 23)
        Me.btnActiveObj2BinMatr.TabIndex = 11
        Me.btnActiveObj2BinMatr.Text = "Raster matrix"
        Me.btnActiveObj2BinMatr.UseVisualStyleBackColor = True
        '
        'btnReplaceWithActiveShape
        '
        Me.btnReplaceWithActiveShape.Location = New System.Drawing.Point(96, 175)
        Me.btnReplaceWithActiveShape.Name = "btnReplaceWithActiveShape"
        Me.btnReplaceWithActiveShape.Size = New System.Drawing.Size(85, 23)
        Me.btnReplaceWithActiveShape.TabIndex = 12
        Me.btnReplaceWithActiveShape.Text = "Replace"
        Me.btnReplaceWithActiveShape.UseVisualStyleBackColor = True
        '
        'btnConvertToEllipse
        '
        Me.btnConvertToEllipse.Location = New System.Drawing.Point(186, 175)
        Me.btnConvertToEllipse.Name = "btnConvertToEllipse"
        Me.btnConvertToEllipse.Size = New System.Drawing.Size(85, 23)
        Me.btnConvertToEllipse.TabIndex = 13
        Me.btnConvertToEllipse.Text = "To circles"
        Me.btnConvertToEllipse.UseVisualStyleBackColor = True
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(276, 175)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(85, 23)
        Me.btnActivate.TabIndex = 14
        Me.btnActivate.Text = "Activate"
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "red.bmp")
        Me.ImageList1.Images.SetKeyName(1, "orange.bmp")
        Me.ImageList1.Images.SetKeyName(2, "green.bmp")
        Me.ImageList1.Images.SetKeyName(3, "blue.bmp")
        Me.ImageList1.Images.SetKeyName(4, "yellow.bmp")
        Me.ImageList1.Images.SetKeyName(5, "violet.bmp")
        Me.ImageList1.Images.SetKeyName(6, "white.bmp")
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(398, 675)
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
        Me.Controls.Add(Me.pnlParts)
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
        Me.gbSignLetters.ResumeLayout(False)
        Me.gbSignLetters.PerformLayout()
        Me.pnlChargeOnStList.ResumeLayout(False)
        Me.pnlChargeOnStList.PerformLayout()
        Me.PnlNumeric.ResumeLayout(False)
        Me.PnlNumeric.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nmdFToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdLToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmd0ToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdSTpToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdEToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdSePToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdKoToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdKuToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdJaToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdPeToXSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdEsHStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPeX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmdMThird, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConnectToDataBase.ResumeLayout(False)
        Me.pnlConnectToDataBase.PerformLayout()
        Me.pnlPriceList.ResumeLayout(False)
        Me.pnlPriceList.PerformLayout()
        Me.pnlCategory.ResumeLayout(False)
        Me.pnlCategory.PerformLayout()
        Me.pnlUploadData.ResumeLayout(False)
        Me.pnlUploadData.PerformLayout()
        Me.gbLedModule.ResumeLayout(False)
        Me.gbLedModule.PerformLayout()
        Me.gbCutLines.ResumeLayout(False)
        Me.gbCutLines.PerformLayout()
        CType(Me.txt_Rotation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_box2width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_box2height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Spacing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBitmapMatrix.ResumeLayout(False)
        Me.gbBitmapMatrix.PerformLayout()
        CType(Me.numSRotate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBSpacingX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBSpacingY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbContour.ResumeLayout(False)
        Me.gbContour.PerformLayout()
        CType(Me.addingTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContourstepNud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacingNud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.copiesNud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLedTrace.ResumeLayout(False)
        Me.gbLedTrace.PerformLayout()
        CType(Me.numDensity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LEDTrace_num_Contour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LEDTrace_gb_Krummer_Offset_Maker.ResumeLayout(False)
        Me.LEDTrace_gb_Krummer_Offset_Maker.PerformLayout()
        CType(Me.LEDTrace_num_Krummer_Offset_Maker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FormRecolorAladin.ResumeLayout(False)
        Me.FormRecolorAladin.PerformLayout()
        CType(Me.SabelDiameter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericSabelHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericSabelWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericSabelDiameter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLEDheight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLEDwidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLEDdiameter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLayout.ResumeLayout(False)
        Me.pnlParts.ResumeLayout(False)
        Me.gbLayout.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlAutoLayout.ResumeLayout(False)
        Me.pnlAutoLayout.PerformLayout()
        Me.pnlManualLayout.ResumeLayout(False)
        Me.pnlManualLayout.PerformLayout()
        Me.pnlLaserRow.ResumeLayout(False)
        Me.pnlLaserRow.PerformLayout()
        Me.pnlDecal.ResumeLayout(False)
        Me.pnlDecal.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.txtLReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLChip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHChip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' gbPath, gbText, gbConnector and gbJ_shape all sit at (3,34) with size 176x285, and only the
    ''' first two start visible. gbPath was added to Controls before gbText, so it has the lower
    ''' index and is drawn on top. Assigning a new control to any WithEvents field below moves its
    ''' Handles-clause handlers to that control.
    ''' </summary>
    Friend WithEvents gbPath As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' The range is -90 to 90 in steps of 5. The Minimum Decimal sets the sign bit (-2147483648) in
    ''' its flags word, which turns 90 into -90. numCurveDistance uses the same range.
    ''' </summary>
    Friend WithEvents udCurveResolution As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCutOut As System.Windows.Forms.CheckBox
    Friend WithEvents chkLightFlow As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents cbPathPattern As System.Windows.Forms.ComboBox
    Friend WithEvents pbOnCurve As System.Windows.Forms.Button
    Friend WithEvents pbCrossing As System.Windows.Forms.Button
    Friend WithEvents btnL_RMove As System.Windows.Forms.Button
    ''' <summary>
    ''' This field holds a NumericUpDown, not a Button: 0 to 500 with three decimals, disabled at
    ''' start. numTextLetterSpace in the text group has the same settings.
    ''' </summary>
    Friend WithEvents btnLine_FMove As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnRepeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents numPathYOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPath_Output As System.Windows.Forms.CheckBox
    Friend WithEvents gbText As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numCurveDistance As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkKeepFat As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkContour As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' pbMaximize, pbMinimize and pbAdd are PictureBoxes that size themselves to their resource
    ''' images; they are not window buttons.
    ''' </summary>
    Friend WithEvents pbMaximize As System.Windows.Forms.PictureBox
    Friend WithEvents pbMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents pbAdd As System.Windows.Forms.PictureBox
    Friend WithEvents pbClock_Counter As System.Windows.Forms.Button
    Friend WithEvents btnCurveLeft As System.Windows.Forms.Button
    Friend WithEvents numTextLetterSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents pbDownUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents pbCounter_Clock As System.Windows.Forms.Button
    Friend WithEvents numLineHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSquare As System.Windows.Forms.Button
    Friend WithEvents btnR_L As System.Windows.Forms.Button
    Friend WithEvents btnMiddle As System.Windows.Forms.Button
    Friend WithEvents btnJoint As System.Windows.Forms.Button
    Friend WithEvents btnPath As System.Windows.Forms.Button
    Friend WithEvents btnText As System.Windows.Forms.Button
    Friend WithEvents btnCharChk As System.Windows.Forms.Button
    Friend WithEvents btnCross_O As System.Windows.Forms.Button
    Friend WithEvents btnCurve_rightShift As System.Windows.Forms.Button
    Friend WithEvents btnCurveflip_updown As System.Windows.Forms.Button
    Friend WithEvents btnL_R As System.Windows.Forms.Button
    Friend WithEvents btnOutline As System.Windows.Forms.Button
    Friend WithEvents btnText_BBSort As System.Windows.Forms.Button
    Friend WithEvents btnFetchText As System.Windows.Forms.Button
    Friend WithEvents btnAngle As System.Windows.Forms.Button
    Friend WithEvents gbConnector As System.Windows.Forms.GroupBox
    Friend WithEvents chkConnectorSync As System.Windows.Forms.CheckBox
    Friend WithEvents lvConnector As System.Windows.Forms.Label
    Friend WithEvents lvExtension As System.Windows.Forms.CheckBox
    Friend WithEvents btnCurve_Dist As System.Windows.Forms.CheckBox
    Friend WithEvents lvOverHang As System.Windows.Forms.Label
    Friend WithEvents pbOverhangGap As System.Windows.Forms.Label
    Friend WithEvents pbExtensionGap As System.Windows.Forms.Label
    Friend WithEvents pbConnectorGap As System.Windows.Forms.Label
    Friend WithEvents btnConnectorForward As System.Windows.Forms.Label
    ''' <summary>
    ''' numRepeat, chkTextLowerCase and pbRight_Left are PictureBoxes showing resource images, and
    ''' Label27 is a Button captioned Cut. Code must use them by their declared types, not by their
    ''' prefixes.
    ''' </summary>
    Friend WithEvents numRepeat As System.Windows.Forms.PictureBox
    Friend WithEvents chkTextLowerCase As System.Windows.Forms.PictureBox
    Friend WithEvents pbRight_Left As System.Windows.Forms.PictureBox
    Friend WithEvents cbFlowDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Button
    ''' <summary>
    ''' Minimum and Value are both 1, so the box can never show 0; it also starts disabled.
    ''' </summary>
    Friend WithEvents numFatLineGap As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOverhang As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudExtension As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Uses a symmetric range of -500 to 500, unlike nudOverhang and nudExtension, which stop at 0.
    ''' </summary>
    Friend WithEvents nudConnector As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbJ_shape As System.Windows.Forms.GroupBox
    Friend WithEvents chkRoundDot As System.Windows.Forms.CheckBox
    Friend WithEvents gbStar As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Label25 is a CheckBox, checked at start, with its box drawn to the right of its caption.
    ''' </summary>
    Friend WithEvents Label25 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Goes up to 1500, three times the 500 limit of the other distance boxes.
    ''' </summary>
    Friend WithEvents udStarDentSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents udStarflash As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkDiagonal As System.Windows.Forms.CheckBox
    Friend WithEvents ungroupO As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadSameDir As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnCurveRight is a PictureBox that sizes itself to its image, not a Button.
    ''' </summary>
    Friend WithEvents btnCurveRight As System.Windows.Forms.PictureBox
    Friend WithEvents btnCurveflip_leftright As System.Windows.Forms.Button
    Friend WithEvents numDiagonalGap As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbLineSet As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' btnMaximise is a ComboBox with OwnerDrawFixed, so its items are painted only by a DrawItem
    ''' handler. Without one the list shows blank rows.
    ''' </summary>
    Friend WithEvents btnMaximise As System.Windows.Forms.ComboBox
    Friend WithEvents chkResolution As System.Windows.Forms.CheckBox
    Friend WithEvents chkCleanFat As System.Windows.Forms.CheckBox
    Friend WithEvents btnMargin_Crop As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents picLifecycle As System.Windows.Forms.PictureBox
    Friend WithEvents CMSmall3Yellow As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' SmallToolStripMenuItem's caption is Large and BigToolStripMenuItem's is Small. Handlers bind
    ''' to the field names, so match items by name, not by caption.
    ''' </summary>
    Friend WithEvents SmallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUAll As System.Windows.Forms.Button
    Friend WithEvents CMSmall3Blue As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmLargeBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmSmallBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmLargeBlue2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its image comes from My.Resources.Minimize rather than from the form's own resource file.
    ''' </summary>
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents CMSmall3Red As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SmallToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BigToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Image key 0 is the empty string, so that image can be reached only by index; keys 1 to 6 are
    ''' file names.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnExitPath As System.Windows.Forms.Button
    Friend WithEvents gbSignLetters As System.Windows.Forms.GroupBox
    Friend WithEvents btnStandartStart As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPriceList As System.Windows.Forms.Button
    Friend WithEvents btnUploadData As System.Windows.Forms.Button
    ''' <summary>
    ''' pnlChargeOnStList, pnlConnectToDataBase, pnlPriceList and pnlUploadData all occupy (6,48) at
    ''' 360x236 inside gbSignLetters. Only pnlChargeOnStList starts visible, so showing another one
    ''' cleanly means hiding the rest.
    ''' </summary>
    Friend WithEvents pnlChargeOnStList As System.Windows.Forms.Panel
    Friend WithEvents cmbInputMode As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' PnlNumeric and Panel1 share (0,27) at 360x209 under cmbInputMode, and Panel1 starts hidden.
    ''' </summary>
    Friend WithEvents PnlNumeric As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents nmdFToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numXFirstLetter As System.Windows.Forms.Label
    Friend WithEvents nmdLToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numXLastLetter As System.Windows.Forms.Label
    Friend WithEvents nmd0ToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numX0 As System.Windows.Forms.Label
    Friend WithEvents nmdSTpToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSXThirdp As System.Windows.Forms.Label
    Friend WithEvents nmdEToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numXE As System.Windows.Forms.Label
    Friend WithEvents nmdSePToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSeXPeriod As System.Windows.Forms.Label
    Friend WithEvents nmdKoToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numKoma As System.Windows.Forms.Label
    Friend WithEvents nmdKuToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numKuHU As System.Windows.Forms.Label
    Friend WithEvents nmdJaToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numJunior As System.Windows.Forms.Label
    Friend WithEvents nmdPeToXSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents numPee As System.Windows.Forms.Label
    ''' <summary>
    ''' Steps by 0.025. In the Increment Decimal, the flags word 196608 is 3 shifted left 16 bits,
    ''' which is a scale of 3, so 25 becomes 25/1000. Every other size box here steps by 1.
    ''' </summary>
    Friend WithEvents nmdEsHStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents numPeX As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmdMThird As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMThird As System.Windows.Forms.Label
    Friend WithEvents chkSizeAutoMaintain As System.Windows.Forms.CheckBox
    Friend WithEvents chkXFSAutoMaintain As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCustomCat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCustomSize As System.Windows.Forms.ComboBox
    Friend WithEvents txt_X As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y As System.Windows.Forms.TextBox
    Friend WithEvents cmbFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents pnlConnectToDataBase As System.Windows.Forms.Panel
    Friend WithEvents pnlPriceList As System.Windows.Forms.Panel
    ''' <summary>
    ''' With OwnerDrawVariable, items need both a MeasureItem handler to get a height and a DrawItem
    ''' handler to be painted.
    ''' </summary>
    Friend WithEvents cmbFirstLetter As System.Windows.Forms.ComboBox
    Friend WithEvents pnlCategory As System.Windows.Forms.Panel
    Friend WithEvents cmbFontFamily As System.Windows.Forms.ComboBox
    Friend WithEvents chkBold As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoMaintain As System.Windows.Forms.CheckBox
    Friend WithEvents pnlUploadData As System.Windows.Forms.Panel
    Friend WithEvents btnSetFont As System.Windows.Forms.Button
    Friend WithEvents gbLedModule As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DropDownList with seven module kinds. Its Text "circle" matches item 0, so that item is
    ''' selected at start.
    ''' </summary>
    Friend WithEvents t13 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A TextBox, not a number box: it starts as the string "10", and its tooltip allows either one
    ''' diameter or a width x height pair, so any reader has to parse the text itself.
    ''' </summary>
    Friend WithEvents t15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' lg is a plain Label, and its red BackColor is where the LED colour is shown. pnlCategory
    ''' uses the same red, bordered style.
    ''' </summary>
    Friend WithEvents lg As System.Windows.Forms.Label
    Friend WithEvents t14 As System.Windows.Forms.TextBox
    Friend WithEvents t16 As System.Windows.Forms.TextBox
    Friend WithEvents t17 As System.Windows.Forms.TextBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDrawLedShape As System.Windows.Forms.Button
    Friend WithEvents gbCutLines As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Angles from -360 to 360 with one decimal; numSRotate in the matrix group has the same range.
    ''' </summary>
    Friend WithEvents txt_Rotation As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_box2width As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_box2height As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_Spacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSanding As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This is the only RadioButton in gbCutLines and it starts checked, so a click can never clear
    ''' it and only code can uncheck it. radUseFill in gbBitmapMatrix behaves the same way.
    ''' </summary>
    Friend WithEvents optFILL As System.Windows.Forms.RadioButton
    Friend WithEvents chkSafe As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoCut As System.Windows.Forms.CheckBox
    Friend WithEvents chkFinalPick As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAddCutLine As System.Windows.Forms.Button
    Friend WithEvents cmdUndo As System.Windows.Forms.Button
    Friend WithEvents gbBitmapMatrix As System.Windows.Forms.GroupBox
    Friend WithEvents numSRotate As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContour As System.Windows.Forms.NumericUpDown
    Friend WithEvents numBSpacingX As System.Windows.Forms.NumericUpDown
    Friend WithEvents numBSpacingY As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Offers two layouts, grid and staggered, with grid selected at start.
    ''' </summary>
    Friend WithEvents cboxTypeMatrix As System.Windows.Forms.ComboBox
    Friend WithEvents chkPickObj As System.Windows.Forms.CheckBox
    Friend WithEvents radUseFill As System.Windows.Forms.RadioButton
    Friend WithEvents menuRibbonPrefs As System.Windows.Forms.CheckBox
    Friend WithEvents cdrButtonRun As System.Windows.Forms.Button
    Friend WithEvents cdrButtonUndo As System.Windows.Forms.Button
    Friend WithEvents gbContour As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The only contour box that goes negative, from -5000 to 5000; its tooltip says negative
    ''' values work inward.
    ''' </summary>
    Friend WithEvents addingTextBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents ContourstepNud As System.Windows.Forms.NumericUpDown
    Friend WithEvents SpacingNud As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Whole numbers from 0 to 1000, starting at 1.
    ''' </summary>
    Friend WithEvents copiesNud As System.Windows.Forms.NumericUpDown
    Friend WithEvents ContourCornertypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AddLayers As System.Windows.Forms.CheckBox
    Friend WithEvents ContourFillCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SetOpenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SplitupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DoneButtonv12 As System.Windows.Forms.Button
    Friend WithEvents undoButtonv12 As System.Windows.Forms.Button
    Friend WithEvents gbLedTrace As System.Windows.Forms.GroupBox
    Friend WithEvents numDensity As System.Windows.Forms.NumericUpDown
    Friend WithEvents LEDTrace_num_Contour As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDeleteStyleFill As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The three LogoTrace radio buttons share gbLedTrace and none starts checked, so all three
    ''' read False until the user picks one. rb_LogoTrace_Linear_Variable sits in its own inner
    ''' group box and does not affect them.
    ''' </summary>
    Friend WithEvents rb_LogoTrace_io_Davor As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LogoTrace_io_Nachher As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LogoTrace_io_einzeln As System.Windows.Forms.RadioButton
    Friend WithEvents cb_LogoTrace_ioDel As System.Windows.Forms.CheckBox
    Friend WithEvents LEDTrace_gb_Krummer_Offset_Maker As System.Windows.Forms.GroupBox
    Friend WithEvents LEDTrace_num_Krummer_Offset_Maker As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_LogoTrace_Linear_Variable As System.Windows.Forms.RadioButton
    Friend WithEvents LEDTrace_lb_close As System.Windows.Forms.Label
    Friend WithEvents cmdHalfTone As System.Windows.Forms.Button
    Friend WithEvents LEDTrace_CmdUndo As System.Windows.Forms.Button
    Friend WithEvents LEDTrace_btn_Wait_am_Mitte As System.Windows.Forms.Button
    Friend WithEvents LEDTracefrmMain_About As System.Windows.Forms.Button
    Friend WithEvents FormRecolorAladin As System.Windows.Forms.GroupBox
    Friend WithEvents CopyColorToSameColor As System.Windows.Forms.Button
    Friend WithEvents RecolorSameColor As System.Windows.Forms.Button
    Friend WithEvents SelectSameColor As System.Windows.Forms.Button
    Friend WithEvents SelectSameName As System.Windows.Forms.Button
    Friend WithEvents SelectSameSize As System.Windows.Forms.Button
    Friend WithEvents SabelDiameter As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonApplyToAll As System.Windows.Forms.Button
    Friend WithEvents NumericSabelHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericSabelWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericSabelDiameter As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonApplySizeToAll As System.Windows.Forms.Button
    Friend WithEvents NumericLEDheight As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericLEDwidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericLEDdiameter As System.Windows.Forms.NumericUpDown
    Friend WithEvents buttonApplySizeToAllLED As System.Windows.Forms.Button
    Friend WithEvents gbLayout As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' AutoScroll is needed because the eight stacked groups run far past the panel's 350-pixel
    ''' height. For example, gbLayout starts at y 1170 and is 232 tall, so it ends at 1402.
    ''' </summary>
    Friend WithEvents pnlParts As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AutoLayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualLayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLaserRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' All four layout panels share (6,42) at 360x50. Only pnlAutoLayout starts visible, which
    ''' matches the LightYellow highlight on the Auto layout menu item.
    ''' </summary>
    Friend WithEvents pnlAutoLayout As System.Windows.Forms.Panel
    Friend WithEvents pnlManualLayout As System.Windows.Forms.Panel
    Friend WithEvents UseLayout As System.Windows.Forms.CheckBox
    Friend WithEvents ScanCoord As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The four grid boxes under Manual layout all start disabled.
    ''' </summary>
    Friend WithEvents txtColumns As System.Windows.Forms.TextBox
    Friend WithEvents txtRows As System.Windows.Forms.TextBox
    Friend WithEvents txtHDist As System.Windows.Forms.TextBox
    Friend WithEvents txtVDist As System.Windows.Forms.TextBox
    Friend WithEvents pnlLaserRow As System.Windows.Forms.Panel
    Friend WithEvents pnlDecal As System.Windows.Forms.Panel
    Friend WithEvents chkUseRaster As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents toolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Reader length, chip length and chip height, each from 0 to 5000 with three decimals.
    ''' </summary>
    Friend WithEvents txtLReader As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtLChip As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtHChip As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents btnActiveObj2BinMatr As System.Windows.Forms.Button
    Friend WithEvents btnReplaceWithActiveShape As System.Windows.Forms.Button
    Friend WithEvents btnConvertToEllipse As System.Windows.Forms.Button
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput5 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput6 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput7 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput8 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput9 As System.Windows.Forms.TextBox

    'btnPrint and btnConnectToDataBase are one button: btnPrint_Click places its popup under it.
    Friend ReadOnly Property btnConnectToDataBase() As System.Windows.Forms.Button
        Get
            ' Returns the current btnPrint field on each read, so assigning a new control to
            ' btnPrint changes what this yields. Because it is a property and not a WithEvents
            ' field, it cannot appear in a Handles clause.
            Return Me.btnPrint
        End Get
    End Property

    'btn_RightStrip is btnMinimize at the edge of the collapsed strip.
    Friend ReadOnly Property btn_RightStrip() As System.Windows.Forms.Button
        Get
            ' Works the same way as btnConnectToDataBase but returns btnMinimize, so it also
            ' cannot be used in a Handles clause.
            Return Me.btnMinimize
        End Get
    End Property

#End Region

End Class
