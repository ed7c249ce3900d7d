Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.TimerDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileNewList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileOpenList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileSaveList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuFileLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEditSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEditShowList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitTesla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitGauss = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitAmperePerMeter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitAmperePerCentimeter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUnitOersted = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRange = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRangeAuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepRange = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOptionsLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageGerman = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageEnglish = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLanguageFrench = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOptionsDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDisplayColorSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDisplayBlackOnWhite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDisplayWhiteOnBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDisplayBlackOnYellow = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOptionsLimit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuOptionsTimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOptionsTimerStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOptionsTimerStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuOptionsLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsZero = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsMax = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsRelative = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsSampling = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed16a = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed16b = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed125 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed250 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSpeed500 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSettingsLinearization = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettingsTemperature = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpIndex = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpProbe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuService = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceDevice = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceSerialNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceName = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceSensitivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceResolution = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceCalibrated = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceMaximumReading = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceNtc = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceTemperature = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuServiceLinearization = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.DropDownButtonProbes = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ComboBoxSerNo = New System.Windows.Forms.ToolStripComboBox()
        Me.StatusLabelRelative = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelFilter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelTemperature = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelZero = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelLog = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelLin = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelTemp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerList = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonFileNewList = New System.Windows.Forms.ToolStripButton()
        Me.ButtonFileOpenList = New System.Windows.Forms.ToolStripButton()
        Me.ButtonFileSaveList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonEditShowList = New System.Windows.Forms.ToolStripButton()
        Me.ButtonEditCut = New System.Windows.Forms.ToolStripButton()
        Me.ButtonEditCopy = New System.Windows.Forms.ToolStripButton()
        Me.ButtonEditPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonOptionsTimer = New System.Windows.Forms.ToolStripButton()
        Me.ButtonOptionsTimerStart = New System.Windows.Forms.ToolStripButton()
        Me.ButtonOptionsTimerPause = New System.Windows.Forms.ToolStripButton()
        Me.ButtonOptionsTimerStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.GroupList = New System.Windows.Forms.GroupBox()
        Me.ButtonCapture = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LabelDisplay = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelMax = New System.Windows.Forms.Panel()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.LabelMaxMinValue = New System.Windows.Forms.Label()
        Me.LabelMinValue = New System.Windows.Forms.Label()
        Me.LabelMaxMin = New System.Windows.Forms.Label()
        Me.LabelMin = New System.Windows.Forms.Label()
        Me.LabelMaxValue = New System.Windows.Forms.Label()
        Me.LabelMax = New System.Windows.Forms.Label()
        Me.LabelAbsoluteValue = New System.Windows.Forms.Label()
        Me.LabelAbsolute = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupList.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelMax.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerDisplay
        '
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileNewList, Me.MnuFileOpenList, Me.MnuFileSaveList, Me.ToolStripSeparator1, Me.MnuFileLog, Me.ToolStripMenuItem4, Me.MnuFileExit})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(37, 20)
        Me.MnuFile.Text = "File"
        '
        'MnuFileNewList
        '
        Me.MnuFileNewList.Image = My.Resources.Resources.NewDocument
        Me.MnuFileNewList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuFileNewList.Name = "MnuFileNewList"
        Me.MnuFileNewList.Size = New System.Drawing.Size(129, 22)
        Me.MnuFileNewList.Text = "New List"
        '
        'MnuFileOpenList
        '
        Me.MnuFileOpenList.Image = My.Resources.Resources.Open
        Me.MnuFileOpenList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuFileOpenList.Name = "MnuFileOpenList"
        Me.MnuFileOpenList.Size = New System.Drawing.Size(129, 22)
        Me.MnuFileOpenList.Text = "Open List"
        '
        'MnuFileSaveList
        '
        Me.MnuFileSaveList.Image = My.Resources.Resources.Save
        Me.MnuFileSaveList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuFileSaveList.Name = "MnuFileSaveList"
        Me.MnuFileSaveList.Size = New System.Drawing.Size(129, 22)
        Me.MnuFileSaveList.Text = "SaveList"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(126, 6)
        '
        'MnuFileLog
        '
        Me.MnuFileLog.Name = "MnuFileLog"
        Me.MnuFileLog.Size = New System.Drawing.Size(129, 22)
        Me.MnuFileLog.Text = "Log to File"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(126, 6)
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Name = "MnuFileExit"
        Me.MnuFileExit.Size = New System.Drawing.Size(129, 22)
        Me.MnuFileExit.Text = "Exit"
        '
        'MnuEdit
        '
        Me.MnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEditCut, Me.MnuEditCopy, Me.MnuEditPaste, Me.ToolStripSeparator4, Me.MnuEditSelectAll, Me.ToolStripSeparator8, Me.MnuEditShowList})
        Me.MnuEdit.Name = "MnuEdit"
        Me.MnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.MnuEdit.Text = "Edit"
        '
        'MnuEditCut
        '
        Me.MnuEditCut.Image = My.Resources.Resources.Cut
        Me.MnuEditCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditCut.Name = "MnuEditCut"
        Me.MnuEditCut.ShortcutKeyDisplayString = "Ctrl+X"
        Me.MnuEditCut.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditCut.Text = "Cut"
        '
        'MnuEditCopy
        '
        Me.MnuEditCopy.Image = My.Resources.Resources.Copy
        Me.MnuEditCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditCopy.Name = "MnuEditCopy"
        Me.MnuEditCopy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.MnuEditCopy.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditCopy.Text = "Copy"
        '
        'MnuEditPaste
        '
        Me.MnuEditPaste.Image = My.Resources.Resources.Paste
        Me.MnuEditPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditPaste.Name = "MnuEditPaste"
        Me.MnuEditPaste.ShortcutKeyDisplayString = "Ctrl+V"
        Me.MnuEditPaste.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditPaste.Text = "Paste"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(161, 6)
        '
        'MnuEditSelectAll
        '
        Me.MnuEditSelectAll.Name = "MnuEditSelectAll"
        Me.MnuEditSelectAll.ShortcutKeyDisplayString = "Ctrl+A"
        Me.MnuEditSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MnuEditSelectAll.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditSelectAll.Text = "Select All"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(161, 6)
        '
        'MnuEditShowList
        '
        Me.MnuEditShowList.CheckOnClick = True
        Me.MnuEditShowList.Image = My.Resources.Resources.Document
        Me.MnuEditShowList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuEditShowList.Name = "MnuEditShowList"
        Me.MnuEditShowList.Size = New System.Drawing.Size(164, 22)
        Me.MnuEditShowList.Text = "Show List"
        '
        'MnuUnit
        '
        Me.MnuUnit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuUnitTesla, Me.MnuUnitGauss, Me.MnuUnitAmperePerMeter, Me.MnuUnitAmperePerCentimeter, Me.MnuUnitOersted})
        Me.MnuUnit.Name = "MnuUnit"
        Me.MnuUnit.Size = New System.Drawing.Size(41, 20)
        Me.MnuUnit.Text = "Unit"
        '
        'MnuUnitTesla
        '
        Me.MnuUnitTesla.Name = "MnuUnitTesla"
        Me.MnuUnitTesla.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitTesla.Text = "Tesla"
        '
        'MnuUnitGauss
        '
        Me.MnuUnitGauss.Name = "MnuUnitGauss"
        Me.MnuUnitGauss.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitGauss.Text = "Gauss"
        '
        'MnuUnitAmperePerMeter
        '
        Me.MnuUnitAmperePerMeter.Name = "MnuUnitAmperePerMeter"
        Me.MnuUnitAmperePerMeter.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitAmperePerMeter.Text = "Ampere per Meter"
        '
        'MnuUnitAmperePerCentimeter
        '
        Me.MnuUnitAmperePerCentimeter.Name = "MnuUnitAmperePerCentimeter"
        Me.MnuUnitAmperePerCentimeter.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitAmperePerCentimeter.Text = "Ampere per Centimeter"
        '
        'MnuUnitOersted
        '
        Me.MnuUnitOersted.Name = "MnuUnitOersted"
        Me.MnuUnitOersted.Size = New System.Drawing.Size(198, 22)
        Me.MnuUnitOersted.Text = "Oersted"
        '
        'MnuRange
        '
        Me.MnuRange.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRangeAuto, Me.SepRange})
        Me.MnuRange.Name = "MnuRange"
        Me.MnuRange.Size = New System.Drawing.Size(52, 20)
        Me.MnuRange.Text = "Range"
        '
        'MenuRangeAuto
        '
        Me.MenuRangeAuto.Name = "MenuRangeAuto"
        Me.MenuRangeAuto.Size = New System.Drawing.Size(100, 22)
        Me.MenuRangeAuto.Text = "Auto"
        '
        'SepRange
        '
        Me.SepRange.Name = "SepRange"
        Me.SepRange.Size = New System.Drawing.Size(97, 6)
        '
        'MnuOptions
        '
        Me.MnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOptionsLanguage, Me.MnuOptionsDisplay, Me.MnuOptionsLimit, Me.ToolStripSeparator5, Me.MnuOptionsTimer, Me.MnuOptionsTimerStart, Me.MnuOptionsTimerStop, Me.ToolStripMenuItem3, Me.MnuOptionsLog})
        Me.MnuOptions.Name = "MnuOptions"
        Me.MnuOptions.Size = New System.Drawing.Size(86, 20)
        Me.MnuOptions.Text = "MnuOptions"
        '
        'MnuOptionsLanguage
        '
        Me.MnuOptionsLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLanguageGerman, Me.MnuLanguageEnglish, Me.MnuLanguageFrench})
        Me.MnuOptionsLanguage.Name = "MnuOptionsLanguage"
        Me.MnuOptionsLanguage.ShortcutKeyDisplayString = ""
        Me.MnuOptionsLanguage.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsLanguage.Text = "Language"
        '
        'MnuLanguageGerman
        '
        Me.MnuLanguageGerman.Name = "MnuLanguageGerman"
        Me.MnuLanguageGerman.Size = New System.Drawing.Size(193, 22)
        Me.MnuLanguageGerman.Text = "MnuLanguageGerman"
        '
        'MnuLanguageEnglish
        '
        Me.MnuLanguageEnglish.Name = "MnuLanguageEnglish"
        Me.MnuLanguageEnglish.Size = New System.Drawing.Size(193, 22)
        Me.MnuLanguageEnglish.Text = "MnuLanguageEnglish"
        '
        'MnuLanguageFrench
        '
        Me.MnuLanguageFrench.Name = "MnuLanguageFrench"
        Me.MnuLanguageFrench.Size = New System.Drawing.Size(193, 22)
        Me.MnuLanguageFrench.Text = "MnuLanguageFrench"
        '
        'MnuOptionsDisplay
        '
        Me.MnuOptionsDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDisplayColorSystem, Me.MnuDisplayBlackOnWhite, Me.MnuDisplayWhiteOnBlue, Me.MnuDisplayBlackOnYellow})
        Me.MnuOptionsDisplay.Name = "MnuOptionsDisplay"
        Me.MnuOptionsDisplay.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsDisplay.Text = "Display Color"
        '
        'MnuDisplayColorSystem
        '
        Me.MnuDisplayColorSystem.Name = "MnuDisplayColorSystem"
        Me.MnuDisplayColorSystem.Size = New System.Drawing.Size(157, 22)
        Me.MnuDisplayColorSystem.Text = "System Colors"
        '
        'MnuDisplayBlackOnWhite
        '
        Me.MnuDisplayBlackOnWhite.Name = "MnuDisplayBlackOnWhite"
        Me.MnuDisplayBlackOnWhite.Size = New System.Drawing.Size(157, 22)
        Me.MnuDisplayBlackOnWhite.Text = "Black on White"
        '
        'MnuDisplayWhiteOnBlue
        '
        Me.MnuDisplayWhiteOnBlue.Name = "MnuDisplayWhiteOnBlue"
        Me.MnuDisplayWhiteOnBlue.Size = New System.Drawing.Size(157, 22)
        Me.MnuDisplayWhiteOnBlue.Text = "White on Blue"
        '
        'MnuDisplayBlackOnYellow
        '
        Me.MnuDisplayBlackOnYellow.Name = "MnuDisplayBlackOnYellow"
        Me.MnuDisplayBlackOnYellow.Size = New System.Drawing.Size(157, 22)
        Me.MnuDisplayBlackOnYellow.Text = "Black on Yellow"
        '
        'MnuOptionsLimit
        '
        Me.MnuOptionsLimit.Name = "MnuOptionsLimit"
        Me.MnuOptionsLimit.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsLimit.Text = "MnuOptionsLimit"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(165, 6)
        '
        'MnuOptionsTimer
        '
        Me.MnuOptionsTimer.Image = My.Resources.Resources.clock
        Me.MnuOptionsTimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuOptionsTimer.Name = "MnuOptionsTimer"
        Me.MnuOptionsTimer.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsTimer.Text = "Timer"
        '
        'MnuOptionsTimerStart
        '
        Me.MnuOptionsTimerStart.Image = My.Resources.Resources.Run
        Me.MnuOptionsTimerStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuOptionsTimerStart.Name = "MnuOptionsTimerStart"
        Me.MnuOptionsTimerStart.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsTimerStart.Text = "Start Timer"
        '
        'MnuOptionsTimerStop
        '
        Me.MnuOptionsTimerStop.Image = My.Resources.Resources._Stop
        Me.MnuOptionsTimerStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuOptionsTimerStop.Name = "MnuOptionsTimerStop"
        Me.MnuOptionsTimerStop.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsTimerStop.Text = "Stop Timer"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(165, 6)
        '
        'MnuOptionsLog
        '
        Me.MnuOptionsLog.Name = "MnuOptionsLog"
        Me.MnuOptionsLog.Size = New System.Drawing.Size(168, 22)
        Me.MnuOptionsLog.Text = "MnuOptionsLog"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuEdit, Me.MnuUnit, Me.MnuRange, Me.MnuSettings, Me.MnuOptions, Me.MnuHelp, Me.MnuService})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(692, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSettings
        '
        Me.MnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSettingsZero, Me.MnuSettingsMax, Me.MnuSettingsRelative, Me.MnuSettingsFilter, Me.MnuSettingsSampling, Me.ToolStripSeparator7, Me.MnuSettingsLinearization, Me.MnuSettingsTemperature})
        Me.MnuSettings.Name = "MnuSettings"
        Me.MnuSettings.Size = New System.Drawing.Size(86, 20)
        Me.MnuSettings.Text = "MnuSettings"
        '
        'MnuSettingsZero
        '
        Me.MnuSettingsZero.Name = "MnuSettingsZero"
        Me.MnuSettingsZero.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsZero.Text = "Zero Probe"
        '
        'MnuSettingsMax
        '
        Me.MnuSettingsMax.CheckOnClick = True
        Me.MnuSettingsMax.Name = "MnuSettingsMax"
        Me.MnuSettingsMax.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsMax.Text = "Max. Hold"
        '
        'MnuSettingsRelative
        '
        Me.MnuSettingsRelative.Name = "MnuSettingsRelative"
        Me.MnuSettingsRelative.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsRelative.Text = "Relative"
        Me.MnuSettingsRelative.Visible = False
        '
        'MnuSettingsFilter
        '
        Me.MnuSettingsFilter.Name = "MnuSettingsFilter"
        Me.MnuSettingsFilter.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsFilter.Text = "Filter"
        '
        'MnuSettingsSampling
        '
        Me.MnuSettingsSampling.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSpeed4, Me.MnuSpeed6, Me.MnuSpeed8, Me.MnuSpeed10, Me.MnuSpeed12, Me.MnuSpeed16a, Me.MnuSpeed16b, Me.MnuSpeed19, Me.MnuSpeed33, Me.MnuSpeed39, Me.MnuSpeed50, Me.MnuSpeed62, Me.MnuSpeed125, Me.MnuSpeed250, Me.MnuSpeed500})
        Me.MnuSettingsSampling.Name = "MnuSettingsSampling"
        Me.MnuSettingsSampling.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsSampling.Text = "Sampling Frequency"
        '
        'MnuSpeed4
        '
        Me.MnuSpeed4.Name = "MnuSpeed4"
        Me.MnuSpeed4.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed4.Text = "4.17 Hz (Standard)"
        '
        'MnuSpeed6
        '
        Me.MnuSpeed6.Name = "MnuSpeed6"
        Me.MnuSpeed6.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed6.Text = "6.25 Hz"
        '
        'MnuSpeed8
        '
        Me.MnuSpeed8.Name = "MnuSpeed8"
        Me.MnuSpeed8.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed8.Text = "8.33 Hz"
        '
        'MnuSpeed10
        '
        Me.MnuSpeed10.Name = "MnuSpeed10"
        Me.MnuSpeed10.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed10.Text = "10 Hz"
        '
        'MnuSpeed12
        '
        Me.MnuSpeed12.Name = "MnuSpeed12"
        Me.MnuSpeed12.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed12.Text = "12.5 Hz"
        '
        'MnuSpeed16a
        '
        Me.MnuSpeed16a.Name = "MnuSpeed16a"
        Me.MnuSpeed16a.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed16a.Text = "16.7 Hz"
        '
        'MnuSpeed16b
        '
        Me.MnuSpeed16b.Name = "MnuSpeed16b"
        Me.MnuSpeed16b.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed16b.Text = "16.7 Hz (50 Hz Noise Rejection)"
        '
        'MnuSpeed19
        '
        Me.MnuSpeed19.Name = "MnuSpeed19"
        Me.MnuSpeed19.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed19.Text = "19.6 Hz (60 Hz Noise Rejection)"
        '
        'MnuSpeed33
        '
        Me.MnuSpeed33.Name = "MnuSpeed33"
        Me.MnuSpeed33.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed33.Text = "33.3 Hz"
        '
        'MnuSpeed39
        '
        Me.MnuSpeed39.Name = "MnuSpeed39"
        Me.MnuSpeed39.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed39.Text = "39.2 Hz"
        '
        'MnuSpeed50
        '
        Me.MnuSpeed50.Name = "MnuSpeed50"
        Me.MnuSpeed50.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed50.Text = "50 Hz"
        '
        'MnuSpeed62
        '
        Me.MnuSpeed62.Name = "MnuSpeed62"
        Me.MnuSpeed62.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed62.Text = "62.5 Hz"
        '
        'MnuSpeed125
        '
        Me.MnuSpeed125.Name = "MnuSpeed125"
        Me.MnuSpeed125.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed125.Text = "125 Hz"
        '
        'MnuSpeed250
        '
        Me.MnuSpeed250.Name = "MnuSpeed250"
        Me.MnuSpeed250.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed250.Text = "250 Hz"
        '
        'MnuSpeed500
        '
        Me.MnuSpeed500.Name = "MnuSpeed500"
        Me.MnuSpeed500.Size = New System.Drawing.Size(237, 22)
        Me.MnuSpeed500.Text = "500 Hz"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(198, 6)
        '
        'MnuSettingsLinearization
        '
        Me.MnuSettingsLinearization.CheckOnClick = True
        Me.MnuSettingsLinearization.Name = "MnuSettingsLinearization"
        Me.MnuSettingsLinearization.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsLinearization.Text = "Linearity Correction"
        '
        'MnuSettingsTemperature
        '
        Me.MnuSettingsTemperature.CheckOnClick = True
        Me.MnuSettingsTemperature.Name = "MnuSettingsTemperature"
        Me.MnuSettingsTemperature.Size = New System.Drawing.Size(201, 22)
        Me.MnuSettingsTemperature.Text = "Temperature Correction"
        '
        'MnuHelp
        '
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHelpContent, Me.MnuHelpIndex, Me.MnuHelpSearch, Me.ToolStripMenuItem5, Me.MnuHelpAbout, Me.MnuHelpProbe})
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.MnuHelp.Text = "Help"
        '
        'MnuHelpContent
        '
        Me.MnuHelpContent.Image = My.Resources.Resources.Help
        Me.MnuHelpContent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuHelpContent.Name = "MnuHelpContent"
        Me.MnuHelpContent.Size = New System.Drawing.Size(171, 22)
        Me.MnuHelpContent.Text = "MnuHlpContent"
        '
        'MnuHelpIndex
        '
        Me.MnuHelpIndex.Name = "MnuHelpIndex"
        Me.MnuHelpIndex.Size = New System.Drawing.Size(171, 22)
        Me.MnuHelpIndex.Text = "MnuHlpIndex"
        '
        'MnuHelpSearch
        '
        Me.MnuHelpSearch.Name = "MnuHelpSearch"
        Me.MnuHelpSearch.Size = New System.Drawing.Size(171, 22)
        Me.MnuHelpSearch.Text = "MnuHlpSearch"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(168, 6)
        '
        'MnuHelpAbout
        '
        Me.MnuHelpAbout.Name = "MnuHelpAbout"
        Me.MnuHelpAbout.Size = New System.Drawing.Size(171, 22)
        Me.MnuHelpAbout.Text = "About"
        '
        'MnuHelpProbe
        '
        Me.MnuHelpProbe.Name = "MnuHelpProbe"
        Me.MnuHelpProbe.Size = New System.Drawing.Size(171, 22)
        Me.MnuHelpProbe.Text = "Probe Information"
        '
        'MnuService
        '
        Me.MnuService.CheckOnClick = True
        Me.MnuService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuServiceDevice, Me.MnuServiceSerialNo, Me.MnuServiceName, Me.MnuServiceSensitivity, Me.MnuServiceResolution, Me.MnuServiceCalibrated, Me.MnuServiceMaximumReading, Me.MnuServiceNtc, Me.MnuServiceTemperature, Me.MnuServiceLinearization})
        Me.MnuService.Name = "MnuService"
        Me.MnuService.Size = New System.Drawing.Size(56, 20)
        Me.MnuService.Text = "Service"
        '
        'MnuServiceDevice
        '
        Me.MnuServiceDevice.Name = "MnuServiceDevice"
        Me.MnuServiceDevice.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceDevice.Text = "Device Data..."
        '
        'MnuServiceSerialNo
        '
        Me.MnuServiceSerialNo.Name = "MnuServiceSerialNo"
        Me.MnuServiceSerialNo.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceSerialNo.Text = "Serial Number"
        Me.MnuServiceSerialNo.Visible = False
        '
        'MnuServiceName
        '
        Me.MnuServiceName.Name = "MnuServiceName"
        Me.MnuServiceName.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceName.Text = "Name"
        Me.MnuServiceName.Visible = False
        '
        'MnuServiceSensitivity
        '
        Me.MnuServiceSensitivity.Name = "MnuServiceSensitivity"
        Me.MnuServiceSensitivity.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceSensitivity.Text = "Sensitivity"
        Me.MnuServiceSensitivity.Visible = False
        '
        'MnuServiceResolution
        '
        Me.MnuServiceResolution.Name = "MnuServiceResolution"
        Me.MnuServiceResolution.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceResolution.Text = "Resolution"
        Me.MnuServiceResolution.Visible = False
        '
        'MnuServiceCalibrated
        '
        Me.MnuServiceCalibrated.Name = "MnuServiceCalibrated"
        Me.MnuServiceCalibrated.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceCalibrated.Text = "Calibrated up to"
        Me.MnuServiceCalibrated.Visible = False
        '
        'MnuServiceMaximumReading
        '
        Me.MnuServiceMaximumReading.Name = "MnuServiceMaximumReading"
        Me.MnuServiceMaximumReading.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceMaximumReading.Text = "Maximum Reading"
        Me.MnuServiceMaximumReading.Visible = False
        '
        'MnuServiceNtc
        '
        Me.MnuServiceNtc.CheckOnClick = True
        Me.MnuServiceNtc.Name = "MnuServiceNtc"
        Me.MnuServiceNtc.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceNtc.Text = "Contains NTC"
        Me.MnuServiceNtc.Visible = False
        '
        'MnuServiceTemperature
        '
        Me.MnuServiceTemperature.Name = "MnuServiceTemperature"
        Me.MnuServiceTemperature.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceTemperature.Text = "Temperature"
        '
        'MnuServiceLinearization
        '
        Me.MnuServiceLinearization.Name = "MnuServiceLinearization"
        Me.MnuServiceLinearization.Size = New System.Drawing.Size(174, 22)
        Me.MnuServiceLinearization.Text = "Linearization"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DropDownButtonProbes, Me.StatusLabelRelative, Me.StatusLabelFilter, Me.StatusLabelTemperature, Me.StatusLabelZero, Me.StatusLabelLog, Me.StatusLabelLin, Me.StatusLabelTemp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 490)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(692, 24)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'DropDownButtonProbes
        '
        Me.DropDownButtonProbes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DropDownButtonProbes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComboBoxSerNo})
        Me.DropDownButtonProbes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DropDownButtonProbes.Name = "DropDownButtonProbes"
        Me.DropDownButtonProbes.Size = New System.Drawing.Size(113, 22)
        Me.DropDownButtonProbes.Text = "DropDownProbes"
        '
        'ComboBoxSerNo
        '
        Me.ComboBoxSerNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerNo.DropDownWidth = 40
        Me.ComboBoxSerNo.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ComboBoxSerNo.MaxDropDownItems = 100
        Me.ComboBoxSerNo.Name = "ComboBoxSerNo"
        Me.ComboBoxSerNo.Size = New System.Drawing.Size(121, 23)
        '
        'StatusLabelRelative
        '
        Me.StatusLabelRelative.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelRelative.Name = "StatusLabelRelative"
        Me.StatusLabelRelative.Size = New System.Drawing.Size(80, 19)
        Me.StatusLabelRelative.Text = "LabelRelative"
        '
        'StatusLabelFilter
        '
        Me.StatusLabelFilter.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelFilter.Name = "StatusLabelFilter"
        Me.StatusLabelFilter.Size = New System.Drawing.Size(65, 19)
        Me.StatusLabelFilter.Text = "LabelFilter"
        '
        'StatusLabelTemperature
        '
        Me.StatusLabelTemperature.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelTemperature.Name = "StatusLabelTemperature"
        Me.StatusLabelTemperature.Size = New System.Drawing.Size(107, 19)
        Me.StatusLabelTemperature.Text = "LabelTemperature"
        '
        'StatusLabelZero
        '
        Me.StatusLabelZero.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelZero.Name = "StatusLabelZero"
        Me.StatusLabelZero.Size = New System.Drawing.Size(63, 19)
        Me.StatusLabelZero.Text = "LabelZero"
        '
        'StatusLabelLog
        '
        Me.StatusLabelLog.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelLog.Name = "StatusLabelLog"
        Me.StatusLabelLog.Size = New System.Drawing.Size(59, 19)
        Me.StatusLabelLog.Text = "LabelLog"
        '
        'StatusLabelLin
        '
        Me.StatusLabelLin.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelLin.ForeColor = System.Drawing.Color.Red
        Me.StatusLabelLin.Name = "StatusLabelLin"
        Me.StatusLabelLin.Size = New System.Drawing.Size(55, 19)
        Me.StatusLabelLin.Text = "LabelLin"
        '
        'StatusLabelTemp
        '
        Me.StatusLabelTemp.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.StatusLabelTemp.ForeColor = System.Drawing.Color.Red
        Me.StatusLabelTemp.Name = "StatusLabelTemp"
        Me.StatusLabelTemp.Size = New System.Drawing.Size(89, 19)
        Me.StatusLabelTemp.Text = "LabelTempCor"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TimerList
        '
        Me.TimerList.Interval = 1000
        '
        'ButtonFileNewList
        '
        Me.ButtonFileNewList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileNewList.Image = My.Resources.Resources.NewDocument
        Me.ButtonFileNewList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileNewList.Name = "ButtonFileNewList"
        Me.ButtonFileNewList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonFileNewList.Text = "ToolStripButton1"
        '
        'ButtonFileOpenList
        '
        Me.ButtonFileOpenList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileOpenList.Image = My.Resources.Resources.Open
        Me.ButtonFileOpenList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileOpenList.Name = "ButtonFileOpenList"
        Me.ButtonFileOpenList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonFileOpenList.Text = "ToolStripButton2"
        '
        'ButtonFileSaveList
        '
        Me.ButtonFileSaveList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonFileSaveList.Image = My.Resources.Resources.Save
        Me.ButtonFileSaveList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonFileSaveList.Name = "ButtonFileSaveList"
        Me.ButtonFileSaveList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonFileSaveList.Text = "ToolStripButton3"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'ButtonEditShowList
        '
        Me.ButtonEditShowList.CheckOnClick = True
        Me.ButtonEditShowList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditShowList.Image = My.Resources.Resources.Document
        Me.ButtonEditShowList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditShowList.Name = "ButtonEditShowList"
        Me.ButtonEditShowList.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditShowList.Text = "ToolStripButton1"
        '
        'ButtonEditCut
        '
        Me.ButtonEditCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditCut.Image = My.Resources.Resources.Cut
        Me.ButtonEditCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditCut.Name = "ButtonEditCut"
        Me.ButtonEditCut.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditCut.Text = "ToolStripButton4"
        '
        'ButtonEditCopy
        '
        Me.ButtonEditCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditCopy.Image = My.Resources.Resources.Copy
        Me.ButtonEditCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditCopy.Name = "ButtonEditCopy"
        Me.ButtonEditCopy.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditCopy.Text = "ToolStripButton5"
        '
        'ButtonEditPaste
        '
        Me.ButtonEditPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonEditPaste.Image = My.Resources.Resources.Paste
        Me.ButtonEditPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonEditPaste.Name = "ButtonEditPaste"
        Me.ButtonEditPaste.Size = New System.Drawing.Size(23, 20)
        Me.ButtonEditPaste.Text = "ToolStripButton6"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'ButtonOptionsTimer
        '
        Me.ButtonOptionsTimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimer.Image = My.Resources.Resources.clock
        Me.ButtonOptionsTimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimer.Name = "ButtonOptionsTimer"
        Me.ButtonOptionsTimer.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimer.Text = "ToolStripButton2"
        '
        'ButtonOptionsTimerStart
        '
        Me.ButtonOptionsTimerStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimerStart.Image = My.Resources.Resources.Run
        Me.ButtonOptionsTimerStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimerStart.Name = "ButtonOptionsTimerStart"
        Me.ButtonOptionsTimerStart.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimerStart.Text = "ToolStripButton1"
        '
        'ButtonOptionsTimerPause
        '
        Me.ButtonOptionsTimerPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimerPause.Image = My.Resources.Resources.Pause
        Me.ButtonOptionsTimerPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimerPause.Name = "ButtonOptionsTimerPause"
        Me.ButtonOptionsTimerPause.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimerPause.Text = "ToolStripButton3"
        Me.ButtonOptionsTimerPause.Visible = False
        '
        'ButtonOptionsTimerStop
        '
        Me.ButtonOptionsTimerStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonOptionsTimerStop.Image = My.Resources.Resources._Stop
        Me.ButtonOptionsTimerStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonOptionsTimerStop.Name = "ButtonOptionsTimerStop"
        Me.ButtonOptionsTimerStop.Size = New System.Drawing.Size(23, 20)
        Me.ButtonOptionsTimerStop.Text = "ToolStripButton4"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'ButtonHelp
        '
        Me.ButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonHelp.Image = My.Resources.Resources.Help
        Me.ButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(23, 20)
        Me.ButtonHelp.Text = "ToolStripButton7"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonFileNewList, Me.ButtonFileOpenList, Me.ButtonFileSaveList, Me.ToolStripSeparator2, Me.ButtonEditShowList, Me.ButtonEditCut, Me.ButtonEditCopy, Me.ButtonEditPaste, Me.ToolStripSeparator3, Me.ButtonOptionsTimer, Me.ButtonOptionsTimerStart, Me.ButtonOptionsTimerPause, Me.ButtonOptionsTimerStop, Me.ToolStripSeparator6, Me.ButtonHelp})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(692, 23)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'GroupList
        '
        Me.GroupList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupList.Controls.Add(Me.ButtonCapture)
        Me.GroupList.Controls.Add(Me.TextBox1)
        Me.GroupList.Location = New System.Drawing.Point(163, 179)
        Me.GroupList.Name = "GroupList"
        Me.GroupList.Size = New System.Drawing.Size(366, 261)
        Me.GroupList.TabIndex = 7
        Me.GroupList.TabStop = False
        Me.GroupList.Text = "List"
        '
        'ButtonCapture
        '
        Me.ButtonCapture.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonCapture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCapture.Location = New System.Drawing.Point(126, 224)
        Me.ButtonCapture.Name = "ButtonCapture"
        Me.ButtonCapture.Size = New System.Drawing.Size(115, 31)
        Me.ButtonCapture.TabIndex = 7
        Me.ButtonCapture.Text = "Capture"
        Me.ButtonCapture.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(56, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(254, 199)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.WordWrap = False
        '
        'LabelDisplay
        '
        Me.LabelDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDisplay.BackColor = System.Drawing.SystemColors.Window
        Me.LabelDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDisplay.Location = New System.Drawing.Point(3, 3)
        Me.LabelDisplay.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelDisplay.Name = "LabelDisplay"
        Me.LabelDisplay.Size = New System.Drawing.Size(686, 120)
        Me.LabelDisplay.TabIndex = 1
        Me.LabelDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelDisplay, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelMax, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(692, 443)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'PanelMax
        '
        Me.PanelMax.Controls.Add(Me.ButtonReset)
        Me.PanelMax.Controls.Add(Me.LabelMaxMinValue)
        Me.PanelMax.Controls.Add(Me.LabelMinValue)
        Me.PanelMax.Controls.Add(Me.LabelMaxMin)
        Me.PanelMax.Controls.Add(Me.LabelMin)
        Me.PanelMax.Controls.Add(Me.LabelMaxValue)
        Me.PanelMax.Controls.Add(Me.LabelMax)
        Me.PanelMax.Controls.Add(Me.LabelAbsoluteValue)
        Me.PanelMax.Controls.Add(Me.LabelAbsolute)
        Me.PanelMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMax.Location = New System.Drawing.Point(3, 129)
        Me.PanelMax.Name = "PanelMax"
        Me.PanelMax.Size = New System.Drawing.Size(686, 44)
        Me.PanelMax.TabIndex = 8
        '
        'ButtonReset
        '
        Me.ButtonReset.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ButtonReset.Location = New System.Drawing.Point(543, 10)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(98, 26)
        Me.ButtonReset.TabIndex = 8
        Me.ButtonReset.Text = "Reset"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'LabelMaxMinValue
        '
        Me.LabelMaxMinValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMaxMinValue.AutoSize = True
        Me.LabelMaxMinValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelMaxMinValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMaxMinValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxMinValue.Location = New System.Drawing.Point(442, 13)
        Me.LabelMaxMinValue.Name = "LabelMaxMinValue"
        Me.LabelMaxMinValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelMaxMinValue.TabIndex = 7
        Me.LabelMaxMinValue.Text = "   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelMinValue
        '
        Me.LabelMinValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMinValue.AutoSize = True
        Me.LabelMinValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelMinValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMinValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMinValue.Location = New System.Drawing.Point(307, 13)
        Me.LabelMinValue.Name = "LabelMinValue"
        Me.LabelMinValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelMinValue.TabIndex = 6
        Me.LabelMinValue.Text = "   "
        '
        'LabelMaxMin
        '
        Me.LabelMaxMin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMaxMin.AutoSize = True
        Me.LabelMaxMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxMin.Location = New System.Drawing.Point(369, 15)
        Me.LabelMaxMin.Name = "LabelMaxMin"
        Me.LabelMaxMin.Size = New System.Drawing.Size(67, 16)
        Me.LabelMaxMin.TabIndex = 5
        Me.LabelMaxMin.Text = "Max.-Min.:"
        '
        'LabelMin
        '
        Me.LabelMin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMin.AutoSize = True
        Me.LabelMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMin.Location = New System.Drawing.Point(271, 15)
        Me.LabelMin.Name = "LabelMin"
        Me.LabelMin.Size = New System.Drawing.Size(35, 16)
        Me.LabelMin.TabIndex = 4
        Me.LabelMin.Text = "Min.:"
        '
        'LabelMaxValue
        '
        Me.LabelMaxValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMaxValue.AutoSize = True
        Me.LabelMaxValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelMaxValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMaxValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaxValue.Location = New System.Drawing.Point(199, 13)
        Me.LabelMaxValue.Name = "LabelMaxValue"
        Me.LabelMaxValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelMaxValue.TabIndex = 3
        Me.LabelMaxValue.Text = "   "
        '
        'LabelMax
        '
        Me.LabelMax.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelMax.AutoSize = True
        Me.LabelMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMax.Location = New System.Drawing.Point(160, 15)
        Me.LabelMax.Name = "LabelMax"
        Me.LabelMax.Size = New System.Drawing.Size(39, 16)
        Me.LabelMax.TabIndex = 2
        Me.LabelMax.Text = "Max.:"
        '
        'LabelAbsoluteValue
        '
        Me.LabelAbsoluteValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelAbsoluteValue.AutoSize = True
        Me.LabelAbsoluteValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelAbsoluteValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelAbsoluteValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAbsoluteValue.Location = New System.Drawing.Point(96, 13)
        Me.LabelAbsoluteValue.Name = "LabelAbsoluteValue"
        Me.LabelAbsoluteValue.Size = New System.Drawing.Size(19, 18)
        Me.LabelAbsoluteValue.TabIndex = 1
        Me.LabelAbsoluteValue.Text = "   "
        '
        'LabelAbsolute
        '
        Me.LabelAbsolute.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelAbsolute.AutoSize = True
        Me.LabelAbsolute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAbsolute.Location = New System.Drawing.Point(48, 13)
        Me.LabelAbsolute.Name = "LabelAbsolute"
        Me.LabelAbsolute.Size = New System.Drawing.Size(45, 16)
        Me.LabelAbsolute.TabIndex = 0
        Me.LabelAbsolute.Text = "|Max.|:"
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(692, 514)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(700, 230)
        Me.Name = "FrmMain"
        Me.Text = "TalleRia USB Teslameter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupList.ResumeLayout(False)
        Me.GroupList.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelMax.ResumeLayout(False)
        Me.PanelMax.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
