Partial Class formMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtMode = New System.Windows.Forms.TextBox()
        Me.rbLSB = New System.Windows.Forms.RadioButton()
        Me.rbUSB = New System.Windows.Forms.RadioButton()
        Me.rbAMW = New System.Windows.Forms.RadioButton()
        Me.rbAMN = New System.Windows.Forms.RadioButton()
        Me.rbASD = New System.Windows.Forms.RadioButton()
        Me.rbASF = New System.Windows.Forms.RadioButton()
        Me.rbASL = New System.Windows.Forms.RadioButton()
        Me.rbASU = New System.Windows.Forms.RadioButton()
        Me.txtFrequency = New System.Windows.Forms.TextBox()
        Me.grpMode = New System.Windows.Forms.GroupBox()
        Me.lblASU = New System.Windows.Forms.Label()
        Me.lblASL = New System.Windows.Forms.Label()
        Me.lblASF = New System.Windows.Forms.Label()
        Me.lblASD = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lblAN = New System.Windows.Forms.Label()
        Me.lblLSB = New System.Windows.Forms.Label()
        Me.lblUSB = New System.Windows.Forms.Label()
        Me.butModeDown = New System.Windows.Forms.Button()
        Me.butModeUp = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.cbPortSelect = New System.Windows.Forms.ComboBox()
        Me.grpFrequency = New System.Windows.Forms.GroupBox()
        Me.lblBandTune = New System.Windows.Forms.Label()
        Me.cbBand = New System.Windows.Forms.ComboBox()
        Me.lblChev2Up = New System.Windows.Forms.Label()
        Me.lblChev1Up = New System.Windows.Forms.Label()
        Me.lblChev1Dwn = New System.Windows.Forms.Label()
        Me.lblChev2Dwn = New System.Windows.Forms.Label()
        Me.lblStepS = New System.Windows.Forms.Label()
        Me.lblStepL = New System.Windows.Forms.Label()
        Me.cbFreqLargeStep = New System.Windows.Forms.ComboBox()
        Me.butFreqUpLarge = New System.Windows.Forms.Button()
        Me.cbFreqSmallStep = New System.Windows.Forms.ComboBox()
        Me.butFreqUpSmall = New System.Windows.Forms.Button()
        Me.butFreqDownSmall = New System.Windows.Forms.Button()
        Me.butFreqDownLarge = New System.Windows.Forms.Button()
        Me.lblFreqkHz = New System.Windows.Forms.Label()
        Me.butFreqSet = New System.Windows.Forms.Button()
        Me.butFreqClear = New System.Windows.Forms.Button()
        Me.butFreqPoint = New System.Windows.Forms.Button()
        Me.butFreq0 = New System.Windows.Forms.Button()
        Me.butFreq9 = New System.Windows.Forms.Button()
        Me.butFreq8 = New System.Windows.Forms.Button()
        Me.butFreq7 = New System.Windows.Forms.Button()
        Me.butFreq6 = New System.Windows.Forms.Button()
        Me.butFreq5 = New System.Windows.Forms.Button()
        Me.butFreq4 = New System.Windows.Forms.Button()
        Me.butFreq3 = New System.Windows.Forms.Button()
        Me.butFreq2 = New System.Windows.Forms.Button()
        Me.butFreq1 = New System.Windows.Forms.Button()
        Me.txtFreq = New System.Windows.Forms.TextBox()
        Me.grpMemory = New System.Windows.Forms.GroupBox()
        Me.lblLoadProgress = New System.Windows.Forms.Label()
        Me.LoadProgress = New System.Windows.Forms.ProgressBar()
        Me.grpMemLocal = New System.Windows.Forms.GroupBox()
        Me.butLocStore = New System.Windows.Forms.Button()
        Me.butLocRecall = New System.Windows.Forms.Button()
        Me.grpFastTune = New System.Windows.Forms.GroupBox()
        Me.butFTune = New System.Windows.Forms.Button()
        Me.grpMemHF150 = New System.Windows.Forms.GroupBox()
        Me.butMemLoad = New System.Windows.Forms.Button()
        Me.lblMemUp1 = New System.Windows.Forms.Label()
        Me.lblMemDown1 = New System.Windows.Forms.Label()
        Me.butMemSet = New System.Windows.Forms.Button()
        Me.butMemPlus = New System.Windows.Forms.Button()
        Me.butMemMinus = New System.Windows.Forms.Button()
        Me.butMemClear = New System.Windows.Forms.Button()
        Me.butMem3 = New System.Windows.Forms.Button()
        Me.butMem6 = New System.Windows.Forms.Button()
        Me.butMem5 = New System.Windows.Forms.Button()
        Me.butMem2 = New System.Windows.Forms.Button()
        Me.butMemNull1 = New System.Windows.Forms.Button()
        Me.butMem0 = New System.Windows.Forms.Button()
        Me.butMem1 = New System.Windows.Forms.Button()
        Me.butMem4 = New System.Windows.Forms.Button()
        Me.butMem9 = New System.Windows.Forms.Button()
        Me.butMem8 = New System.Windows.Forms.Button()
        Me.butMem7 = New System.Windows.Forms.Button()
        Me.txtMemory = New System.Windows.Forms.TextBox()
        Me.txtFrequencyMHz = New System.Windows.Forms.TextBox()
        Me.lblFrequencykHz = New System.Windows.Forms.Label()
        Me.lblFrequencyMHz = New System.Windows.Forms.Label()
        Me.txtClock = New System.Windows.Forms.TextBox()
        Me.TimerClock = New System.Windows.Forms.Timer(Me.components)
        Me.grpFreqDisplay = New System.Windows.Forms.GroupBox()
        Me.lblBand = New System.Windows.Forms.Label()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.txtBand = New System.Windows.Forms.TextBox()
        Me.txtTMode = New System.Windows.Forms.TextBox()
        Me.txtMemMatch = New System.Windows.Forms.TextBox()
        Me.grpTuningControl = New System.Windows.Forms.GroupBox()
        Me.CheckBoxMemScanLoop = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFreqScanLoop = New System.Windows.Forms.CheckBox()
        Me.grpMemScan = New System.Windows.Forms.GroupBox()
        Me.lblScanMEnd = New System.Windows.Forms.Label()
        Me.lblScanMStart = New System.Windows.Forms.Label()
        Me.lblScanMDelay = New System.Windows.Forms.Label()
        Me.cbScanMDelay = New System.Windows.Forms.ComboBox()
        Me.txtScanM2 = New System.Windows.Forms.TextBox()
        Me.txtScanM1 = New System.Windows.Forms.TextBox()
        Me.butMemScanStop = New System.Windows.Forms.Button()
        Me.butMemScanPause = New System.Windows.Forms.Button()
        Me.butMemScanStart = New System.Windows.Forms.Button()
        Me.grpFreqScan = New System.Windows.Forms.GroupBox()
        Me.lblScanDelay = New System.Windows.Forms.Label()
        Me.lblScanStep = New System.Windows.Forms.Label()
        Me.cbScanFDelay = New System.Windows.Forms.ComboBox()
        Me.cbScanFStep = New System.Windows.Forms.ComboBox()
        Me.lblSanFStop = New System.Windows.Forms.Label()
        Me.lblScanFStart = New System.Windows.Forms.Label()
        Me.txtScanF2 = New System.Windows.Forms.TextBox()
        Me.txtScanF1 = New System.Windows.Forms.TextBox()
        Me.butFreqScanStop = New System.Windows.Forms.Button()
        Me.butFreqScanPause = New System.Windows.Forms.Button()
        Me.butFreqScanStart = New System.Windows.Forms.Button()
        Me.rbMemoryScan = New System.Windows.Forms.RadioButton()
        Me.rbFrequencyScan = New System.Windows.Forms.RadioButton()
        Me.rbManualTune = New System.Windows.Forms.RadioButton()
        Me.txtTuningMode = New System.Windows.Forms.TextBox()
        Me.grpMemDisplay = New System.Windows.Forms.GroupBox()
        Me.txtMemTuned = New System.Windows.Forms.TextBox()
        Me.txtMemTime2 = New System.Windows.Forms.TextBox()
        Me.txtMemTime1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTime1 = New System.Windows.Forms.Label()
        Me.txtMemBand = New System.Windows.Forms.TextBox()
        Me.lblMemBand = New System.Windows.Forms.Label()
        Me.lblMemMode = New System.Windows.Forms.Label()
        Me.lblMemFreq = New System.Windows.Forms.Label()
        Me.lblMem = New System.Windows.Forms.Label()
        Me.txtMemComment = New System.Windows.Forms.TextBox()
        Me.txtMemMode = New System.Windows.Forms.TextBox()
        Me.txtMemFreq = New System.Windows.Forms.TextBox()
        Me.txtMemNum = New System.Windows.Forms.TextBox()
        Me.gpClock = New System.Windows.Forms.GroupBox()
        Me.lblLocalTime = New System.Windows.Forms.Label()
        Me.lblGMT = New System.Windows.Forms.Label()
        Me.txtClockGMT = New System.Windows.Forms.TextBox()
        Me.gpComControl = New System.Windows.Forms.GroupBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ComLight = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.grpMemMatch = New System.Windows.Forms.GroupBox()
        Me.MemFreqHigh = New System.Windows.Forms.ProgressBar()
        Me.MemFreqLow = New System.Windows.Forms.ProgressBar()
        Me.grpFreqBar = New System.Windows.Forms.GroupBox()
        Me.FrequencyBar = New System.Windows.Forms.ProgressBar()
        Me.lblFreqBar2 = New System.Windows.Forms.Label()
        Me.lblFreqBar1 = New System.Windows.Forms.Label()
        Me.grpScratchPad = New System.Windows.Forms.GroupBox()
        Me.lblScratchMode = New System.Windows.Forms.Label()
        Me.lblScratchFreq = New System.Windows.Forms.Label()
        Me.butScratchRecall = New System.Windows.Forms.Button()
        Me.butScratchSave = New System.Windows.Forms.Button()
        Me.grpNotepad = New System.Windows.Forms.GroupBox()
        Me.lblNotepadSize = New System.Windows.Forms.Label()
        Me.butNotepadTop = New System.Windows.Forms.Button()
        Me.butNotepadBot = New System.Windows.Forms.Button()
        Me.butNotePadRestore = New System.Windows.Forms.Button()
        Me.butNotepadClear = New System.Windows.Forms.Button()
        Me.txtNotepad = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UserFileTuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserTimedTuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.grpMode.SuspendLayout()
        Me.grpFrequency.SuspendLayout()
        Me.grpMemory.SuspendLayout()
        Me.grpMemLocal.SuspendLayout()
        Me.grpFastTune.SuspendLayout()
        Me.grpMemHF150.SuspendLayout()
        Me.grpFreqDisplay.SuspendLayout()
        Me.grpTuningControl.SuspendLayout()
        Me.grpMemScan.SuspendLayout()
        Me.grpFreqScan.SuspendLayout()
        Me.grpMemDisplay.SuspendLayout()
        Me.gpClock.SuspendLayout()
        Me.gpComControl.SuspendLayout()
        Me.grpMemMatch.SuspendLayout()
        Me.grpFreqBar.SuspendLayout()
        Me.grpScratchPad.SuspendLayout()
        Me.grpNotepad.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMode
        '
        Me.txtMode.BackColor = System.Drawing.SystemColors.Control
        Me.txtMode.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMode.ForeColor = System.Drawing.Color.Blue
        Me.txtMode.Location = New System.Drawing.Point(10, 22)
        Me.txtMode.Name = "txtMode"
        Me.txtMode.ReadOnly = True
        Me.txtMode.Size = New System.Drawing.Size(195, 20)
        Me.txtMode.TabIndex = 0
        Me.txtMode.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtMode, "Displays current receiver mode")
        '
        'rbLSB
        '
        Me.rbLSB.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbLSB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbLSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLSB.Location = New System.Drawing.Point(10, 55)
        Me.rbLSB.Name = "rbLSB"
        Me.rbLSB.Size = New System.Drawing.Size(40, 20)
        Me.rbLSB.TabIndex = 1
        Me.rbLSB.Text = "LSB"
        Me.ToolTip1.SetToolTip(Me.rbLSB, "Sets receiver mode to LSB")
        Me.rbLSB.UseVisualStyleBackColor = True
        '
        'rbUSB
        '
        Me.rbUSB.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbUSB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbUSB.Location = New System.Drawing.Point(10, 75)
        Me.rbUSB.Name = "rbUSB"
        Me.rbUSB.Size = New System.Drawing.Size(40, 20)
        Me.rbUSB.TabIndex = 2
        Me.rbUSB.Text = "USB"
        Me.ToolTip1.SetToolTip(Me.rbUSB, "Sets receiver mode to USB")
        Me.rbUSB.UseVisualStyleBackColor = True
        '
        'rbAMW
        '
        Me.rbAMW.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAMW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbAMW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAMW.Location = New System.Drawing.Point(10, 115)
        Me.rbAMW.Name = "rbAMW"
        Me.rbAMW.Size = New System.Drawing.Size(40, 20)
        Me.rbAMW.TabIndex = 3
        Me.rbAMW.Text = "AMW"
        Me.ToolTip1.SetToolTip(Me.rbAMW, "Sets receiver mode to AM")
        Me.rbAMW.UseVisualStyleBackColor = True
        '
        'rbAMN
        '
        Me.rbAMN.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAMN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbAMN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAMN.Location = New System.Drawing.Point(10, 95)
        Me.rbAMN.Name = "rbAMN"
        Me.rbAMN.Size = New System.Drawing.Size(40, 20)
        Me.rbAMN.TabIndex = 4
        Me.rbAMN.Text = "AMN"
        Me.ToolTip1.SetToolTip(Me.rbAMN, "Sets receiver mode to AMN")
        Me.rbAMN.UseVisualStyleBackColor = True
        '
        'rbASD
        '
        Me.rbASD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbASD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbASD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbASD.Location = New System.Drawing.Point(10, 135)
        Me.rbASD.Name = "rbASD"
        Me.rbASD.Size = New System.Drawing.Size(40, 20)
        Me.rbASD.TabIndex = 5
        Me.rbASD.Text = "ASD"
        Me.ToolTip1.SetToolTip(Me.rbASD, "Sets receiver mode to ASD")
        Me.rbASD.UseVisualStyleBackColor = True
        '
        'rbASF
        '
        Me.rbASF.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbASF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbASF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbASF.Location = New System.Drawing.Point(10, 155)
        Me.rbASF.Name = "rbASF"
        Me.rbASF.Size = New System.Drawing.Size(40, 20)
        Me.rbASF.TabIndex = 6
        Me.rbASF.Text = "ASF"
        Me.ToolTip1.SetToolTip(Me.rbASF, "Sets receiver mode to ASF")
        Me.rbASF.UseVisualStyleBackColor = True
        '
        'rbASL
        '
        Me.rbASL.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbASL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbASL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbASL.Location = New System.Drawing.Point(10, 175)
        Me.rbASL.Name = "rbASL"
        Me.rbASL.Size = New System.Drawing.Size(40, 20)
        Me.rbASL.TabIndex = 7
        Me.rbASL.Text = "ASL"
        Me.ToolTip1.SetToolTip(Me.rbASL, "Sets receiver mode to ASL")
        Me.rbASL.UseVisualStyleBackColor = True
        '
        'rbASU
        '
        Me.rbASU.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbASU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbASU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbASU.Location = New System.Drawing.Point(10, 195)
        Me.rbASU.Name = "rbASU"
        Me.rbASU.Size = New System.Drawing.Size(40, 20)
        Me.rbASU.TabIndex = 8
        Me.rbASU.Text = "ASU"
        Me.ToolTip1.SetToolTip(Me.rbASU, "Sets receiver mode to ASU")
        Me.rbASU.UseVisualStyleBackColor = True
        '
        'txtFrequency
        '
        Me.txtFrequency.BackColor = System.Drawing.SystemColors.Control
        Me.txtFrequency.Cursor = System.Windows.Forms.Cursors.No
        Me.txtFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrequency.ForeColor = System.Drawing.Color.Blue
        Me.txtFrequency.Location = New System.Drawing.Point(10, 22)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.ReadOnly = True
        Me.txtFrequency.Size = New System.Drawing.Size(130, 35)
        Me.txtFrequency.TabIndex = 0
        Me.txtFrequency.TabStop = False
        Me.txtFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtFrequency, "Displays current tuned Frequency in kHz")
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.lblASU)
        Me.grpMode.Controls.Add(Me.lblASL)
        Me.grpMode.Controls.Add(Me.lblASF)
        Me.grpMode.Controls.Add(Me.lblASD)
        Me.grpMode.Controls.Add(Me.lblA)
        Me.grpMode.Controls.Add(Me.lblAN)
        Me.grpMode.Controls.Add(Me.lblLSB)
        Me.grpMode.Controls.Add(Me.lblUSB)
        Me.grpMode.Controls.Add(Me.butModeDown)
        Me.grpMode.Controls.Add(Me.butModeUp)
        Me.grpMode.Controls.Add(Me.rbLSB)
        Me.grpMode.Controls.Add(Me.rbUSB)
        Me.grpMode.Controls.Add(Me.rbAMW)
        Me.grpMode.Controls.Add(Me.txtMode)
        Me.grpMode.Controls.Add(Me.rbASU)
        Me.grpMode.Controls.Add(Me.rbAMN)
        Me.grpMode.Controls.Add(Me.rbASL)
        Me.grpMode.Controls.Add(Me.rbASD)
        Me.grpMode.Controls.Add(Me.rbASF)
        Me.grpMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMode.Location = New System.Drawing.Point(10, 176)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(215, 233)
        Me.grpMode.TabIndex = 13
        Me.grpMode.TabStop = False
        Me.grpMode.Text = "Mode Control"
        Me.ToolTip1.SetToolTip(Me.grpMode, "Mode Control Group - controls here change receiver reception Mode")
        '
        'lblASU
        '
        Me.lblASU.AutoSize = True
        Me.lblASU.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASU.Location = New System.Drawing.Point(50, 195)
        Me.lblASU.Name = "lblASU"
        Me.lblASU.Size = New System.Drawing.Size(114, 13)
        Me.lblASU.TabIndex = 18
        Me.lblASU.Text = "AM Sync USB - 2.5kHz"
        Me.ToolTip1.SetToolTip(Me.lblASU, "Sets receiver mode to ASU")
        '
        'lblASL
        '
        Me.lblASL.AutoSize = True
        Me.lblASL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASL.Location = New System.Drawing.Point(50, 175)
        Me.lblASL.Name = "lblASL"
        Me.lblASL.Size = New System.Drawing.Size(113, 13)
        Me.lblASL.TabIndex = 17
        Me.lblASL.Text = "AM Sync LSB - 2.5kHz"
        Me.ToolTip1.SetToolTip(Me.lblASL, "Sets receiver mode to ASL")
        '
        'lblASF
        '
        Me.lblASF.AutoSize = True
        Me.lblASF.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASF.Location = New System.Drawing.Point(50, 155)
        Me.lblASF.Name = "lblASF"
        Me.lblASF.Size = New System.Drawing.Size(110, 13)
        Me.lblASF.TabIndex = 16
        Me.lblASF.Text = "AM Sync HiFi - 7.0kHz"
        Me.ToolTip1.SetToolTip(Me.lblASF, "Sets receiver mode to ASF")
        '
        'lblASD
        '
        Me.lblASD.AutoSize = True
        Me.lblASD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASD.Location = New System.Drawing.Point(50, 135)
        Me.lblASD.Name = "lblASD"
        Me.lblASD.Size = New System.Drawing.Size(115, 13)
        Me.lblASD.TabIndex = 15
        Me.lblASD.Text = "AM Sync DSB - 7.0kHz"
        Me.ToolTip1.SetToolTip(Me.lblASD, "Sets receiver mode to ASD")
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.Location = New System.Drawing.Point(50, 115)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(90, 13)
        Me.lblA.TabIndex = 14
        Me.lblA.Text = "AM Wide - 7.0kHz"
        Me.ToolTip1.SetToolTip(Me.lblA, "Sets receiver mode to AM")
        '
        'lblAN
        '
        Me.lblAN.AutoSize = True
        Me.lblAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAN.Location = New System.Drawing.Point(50, 95)
        Me.lblAN.Name = "lblAN"
        Me.lblAN.Size = New System.Drawing.Size(100, 13)
        Me.lblAN.TabIndex = 13
        Me.lblAN.Text = "AM Narrow - 2.5kHz"
        Me.ToolTip1.SetToolTip(Me.lblAN, "Sets receiver mode to AMN")
        '
        'lblLSB
        '
        Me.lblLSB.AutoSize = True
        Me.lblLSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSB.Location = New System.Drawing.Point(50, 55)
        Me.lblLSB.Name = "lblLSB"
        Me.lblLSB.Size = New System.Drawing.Size(68, 13)
        Me.lblLSB.TabIndex = 12
        Me.lblLSB.Text = "LSB - 2.5kHz"
        Me.ToolTip1.SetToolTip(Me.lblLSB, "Sets receiver mode to LSB")
        '
        'lblUSB
        '
        Me.lblUSB.AutoSize = True
        Me.lblUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSB.Location = New System.Drawing.Point(50, 75)
        Me.lblUSB.Name = "lblUSB"
        Me.lblUSB.Size = New System.Drawing.Size(69, 13)
        Me.lblUSB.TabIndex = 11
        Me.lblUSB.Text = "USB - 2.5kHz"
        Me.ToolTip1.SetToolTip(Me.lblUSB, "Sets receiver mode to USB")
        '
        'butModeDown
        '
        Me.butModeDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butModeDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butModeDown.Location = New System.Drawing.Point(175, 55)
        Me.butModeDown.Name = "butModeDown"
        Me.butModeDown.Size = New System.Drawing.Size(30, 22)
        Me.butModeDown.TabIndex = 10
        Me.butModeDown.TabStop = False
        Me.butModeDown.Text = ">"
        Me.ToolTip1.SetToolTip(Me.butModeDown, "Mode Up - changes reception mode in cyclic sequene LSB to ASU")
        Me.butModeDown.UseVisualStyleBackColor = True
        '
        'butModeUp
        '
        Me.butModeUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butModeUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butModeUp.Location = New System.Drawing.Point(140, 55)
        Me.butModeUp.Name = "butModeUp"
        Me.butModeUp.Size = New System.Drawing.Size(30, 22)
        Me.butModeUp.TabIndex = 9
        Me.butModeUp.TabStop = False
        Me.butModeUp.Text = "<"
        Me.ToolTip1.SetToolTip(Me.butModeUp, "Mode Down - changes reception mode in cyclic sequene ASU to LSB")
        Me.butModeUp.UseVisualStyleBackColor = True
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = def_port_rate
        Me.SerialPort1.PortName = "COM7"
        '
        'txtPort
        '
        Me.txtPort.Cursor = System.Windows.Forms.Cursors.No
        Me.txtPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(10, 15)
        Me.txtPort.Multiline = True
        Me.txtPort.Name = "txtPort"
        Me.txtPort.ReadOnly = True
        Me.txtPort.Size = New System.Drawing.Size(60, 20)
        Me.txtPort.TabIndex = 0
        Me.txtPort.TabStop = False
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtPort, "Displays current selected Com Port")
        '
        'cbPortSelect
        '
        Me.cbPortSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbPortSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPortSelect.FormattingEnabled = True
        Me.cbPortSelect.ItemHeight = 13
        Me.cbPortSelect.Location = New System.Drawing.Point(80, 15)
        Me.cbPortSelect.Name = "cbPortSelect"
        Me.cbPortSelect.Size = New System.Drawing.Size(60, 21)
        Me.cbPortSelect.TabIndex = 0
        Me.cbPortSelect.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cbPortSelect, "Select/Set Com Port")
        '
        'grpFrequency
        '
        Me.grpFrequency.Controls.Add(Me.lblBandTune)
        Me.grpFrequency.Controls.Add(Me.cbBand)
        Me.grpFrequency.Controls.Add(Me.lblChev2Up)
        Me.grpFrequency.Controls.Add(Me.lblChev1Up)
        Me.grpFrequency.Controls.Add(Me.lblChev1Dwn)
        Me.grpFrequency.Controls.Add(Me.lblChev2Dwn)
        Me.grpFrequency.Controls.Add(Me.lblStepS)
        Me.grpFrequency.Controls.Add(Me.lblStepL)
        Me.grpFrequency.Controls.Add(Me.cbFreqLargeStep)
        Me.grpFrequency.Controls.Add(Me.butFreqUpLarge)
        Me.grpFrequency.Controls.Add(Me.cbFreqSmallStep)
        Me.grpFrequency.Controls.Add(Me.butFreqUpSmall)
        Me.grpFrequency.Controls.Add(Me.butFreqDownSmall)
        Me.grpFrequency.Controls.Add(Me.butFreqDownLarge)
        Me.grpFrequency.Controls.Add(Me.lblFreqkHz)
        Me.grpFrequency.Controls.Add(Me.butFreqSet)
        Me.grpFrequency.Controls.Add(Me.butFreqClear)
        Me.grpFrequency.Controls.Add(Me.butFreqPoint)
        Me.grpFrequency.Controls.Add(Me.butFreq0)
        Me.grpFrequency.Controls.Add(Me.butFreq9)
        Me.grpFrequency.Controls.Add(Me.butFreq8)
        Me.grpFrequency.Controls.Add(Me.butFreq7)
        Me.grpFrequency.Controls.Add(Me.butFreq6)
        Me.grpFrequency.Controls.Add(Me.butFreq5)
        Me.grpFrequency.Controls.Add(Me.butFreq4)
        Me.grpFrequency.Controls.Add(Me.butFreq3)
        Me.grpFrequency.Controls.Add(Me.butFreq2)
        Me.grpFrequency.Controls.Add(Me.butFreq1)
        Me.grpFrequency.Controls.Add(Me.txtFreq)
        Me.grpFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFrequency.Location = New System.Drawing.Point(230, 176)
        Me.grpFrequency.Name = "grpFrequency"
        Me.grpFrequency.Size = New System.Drawing.Size(215, 233)
        Me.grpFrequency.TabIndex = 17
        Me.grpFrequency.TabStop = False
        Me.grpFrequency.Text = "Frequency Control"
        Me.ToolTip1.SetToolTip(Me.grpFrequency, "Frequency Control Group - controls here set the receiver tuning Frequency")
        '
        'lblBandTune
        '
        Me.lblBandTune.AutoSize = True
        Me.lblBandTune.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBandTune.Location = New System.Drawing.Point(150, 64)
        Me.lblBandTune.Name = "lblBandTune"
        Me.lblBandTune.Size = New System.Drawing.Size(60, 13)
        Me.lblBandTune.TabIndex = 31
        Me.lblBandTune.Text = "Band Tune"
        Me.ToolTip1.SetToolTip(Me.lblBandTune, "Immediate tune to the start Frequency of a given Band ")
        '
        'cbBand
        '
        Me.cbBand.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBand.FormattingEnabled = True
        Me.cbBand.Items.AddRange(New Object() {"VLW", "LW", "MW", "160", "80", "60", "40", "30", "20", "17", "15", "12", "10"})
        Me.cbBand.Location = New System.Drawing.Point(151, 81)
        Me.cbBand.Name = "cbBand"
        Me.cbBand.Size = New System.Drawing.Size(55, 21)
        Me.cbBand.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cbBand, "Immediate tune to the start Frequency of a given Band ")
        '
        'lblChev2Up
        '
        Me.lblChev2Up.AutoSize = True
        Me.lblChev2Up.Location = New System.Drawing.Point(170, 190)
        Me.lblChev2Up.Name = "lblChev2Up"
        Me.lblChev2Up.Size = New System.Drawing.Size(21, 13)
        Me.lblChev2Up.TabIndex = 29
        Me.lblChev2Up.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.lblChev2Up, "Immediate Large Step Frequency change increase")
        '
        'lblChev1Up
        '
        Me.lblChev1Up.AutoSize = True
        Me.lblChev1Up.Location = New System.Drawing.Point(120, 190)
        Me.lblChev1Up.Name = "lblChev1Up"
        Me.lblChev1Up.Size = New System.Drawing.Size(14, 13)
        Me.lblChev1Up.TabIndex = 28
        Me.lblChev1Up.Text = ">"
        Me.ToolTip1.SetToolTip(Me.lblChev1Up, "Immediate Small Step Frequency change increase")
        '
        'lblChev1Dwn
        '
        Me.lblChev1Dwn.AutoSize = True
        Me.lblChev1Dwn.Location = New System.Drawing.Point(75, 190)
        Me.lblChev1Dwn.Name = "lblChev1Dwn"
        Me.lblChev1Dwn.Size = New System.Drawing.Size(14, 13)
        Me.lblChev1Dwn.TabIndex = 27
        Me.lblChev1Dwn.Text = "<"
        Me.ToolTip1.SetToolTip(Me.lblChev1Dwn, "Immediate Small Step Frequency change decrease")
        '
        'lblChev2Dwn
        '
        Me.lblChev2Dwn.AutoSize = True
        Me.lblChev2Dwn.Location = New System.Drawing.Point(20, 190)
        Me.lblChev2Dwn.Name = "lblChev2Dwn"
        Me.lblChev2Dwn.Size = New System.Drawing.Size(21, 13)
        Me.lblChev2Dwn.TabIndex = 26
        Me.lblChev2Dwn.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.lblChev2Dwn, "Immediate Large Step Frequency decrease change")
        '
        'lblStepS
        '
        Me.lblStepS.AutoSize = True
        Me.lblStepS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStepS.Location = New System.Drawing.Point(150, 145)
        Me.lblStepS.Name = "lblStepS"
        Me.lblStepS.Size = New System.Drawing.Size(50, 13)
        Me.lblStepS.TabIndex = 25
        Me.lblStepS.Text = "Step  < >"
        Me.ToolTip1.SetToolTip(Me.lblStepS, "Sets the Small Step tuning Frequency change")
        '
        'lblStepL
        '
        Me.lblStepL.AutoSize = True
        Me.lblStepL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStepL.Location = New System.Drawing.Point(150, 103)
        Me.lblStepL.Name = "lblStepL"
        Me.lblStepL.Size = New System.Drawing.Size(59, 13)
        Me.lblStepL.TabIndex = 24
        Me.lblStepL.Text = "Step << >>"
        Me.ToolTip1.SetToolTip(Me.lblStepL, "Sets the Large Step tuning Frequency change")
        '
        'cbFreqLargeStep
        '
        Me.cbFreqLargeStep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFreqLargeStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFreqLargeStep.FormattingEnabled = True
        Me.cbFreqLargeStep.Items.AddRange(New Object() {"1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.0", "15.0", "20.0", "25.0", "30.0", "35.0", "40.0", "45.0", "50.0", "100"})
        Me.cbFreqLargeStep.Location = New System.Drawing.Point(150, 120)
        Me.cbFreqLargeStep.Name = "cbFreqLargeStep"
        Me.cbFreqLargeStep.Size = New System.Drawing.Size(55, 21)
        Me.cbFreqLargeStep.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cbFreqLargeStep, "Sets the Large Step tuning Frequency change")
        '
        'butFreqUpLarge
        '
        Me.butFreqUpLarge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqUpLarge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqUpLarge.Location = New System.Drawing.Point(160, 206)
        Me.butFreqUpLarge.Name = "butFreqUpLarge"
        Me.butFreqUpLarge.Size = New System.Drawing.Size(45, 22)
        Me.butFreqUpLarge.TabIndex = 6
        Me.butFreqUpLarge.TabStop = False
        Me.butFreqUpLarge.Text = "+0.00"
        Me.ToolTip1.SetToolTip(Me.butFreqUpLarge, "Immediate Large Step Frequency change increase")
        Me.butFreqUpLarge.UseVisualStyleBackColor = True
        '
        'cbFreqSmallStep
        '
        Me.cbFreqSmallStep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbFreqSmallStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFreqSmallStep.FormattingEnabled = True
        Me.cbFreqSmallStep.Items.AddRange(New Object() {"0.01", "0.02", "0.03", "0.04", "0.05", "0.06", "0.07", "0.08", "0.09", "0.10", "0.20", "0.30", "0.40", "0.50", "0.60", "0.70", "0.80", "0.90", "1.00"})
        Me.cbFreqSmallStep.Location = New System.Drawing.Point(150, 163)
        Me.cbFreqSmallStep.Name = "cbFreqSmallStep"
        Me.cbFreqSmallStep.Size = New System.Drawing.Size(55, 21)
        Me.cbFreqSmallStep.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cbFreqSmallStep, "Sets the Small Step tuning Frequency change")
        '
        'butFreqUpSmall
        '
        Me.butFreqUpSmall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqUpSmall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqUpSmall.Location = New System.Drawing.Point(110, 206)
        Me.butFreqUpSmall.Name = "butFreqUpSmall"
        Me.butFreqUpSmall.Size = New System.Drawing.Size(45, 22)
        Me.butFreqUpSmall.TabIndex = 5
        Me.butFreqUpSmall.TabStop = False
        Me.butFreqUpSmall.Text = "+0.00"
        Me.ToolTip1.SetToolTip(Me.butFreqUpSmall, "Immediate Small Step Frequency change increase")
        Me.butFreqUpSmall.UseVisualStyleBackColor = True
        '
        'butFreqDownSmall
        '
        Me.butFreqDownSmall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqDownSmall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqDownSmall.Location = New System.Drawing.Point(60, 206)
        Me.butFreqDownSmall.Name = "butFreqDownSmall"
        Me.butFreqDownSmall.Size = New System.Drawing.Size(45, 22)
        Me.butFreqDownSmall.TabIndex = 4
        Me.butFreqDownSmall.TabStop = False
        Me.butFreqDownSmall.Text = "-0.00"
        Me.ToolTip1.SetToolTip(Me.butFreqDownSmall, "Immediate Small Step Frequency change decrease")
        Me.butFreqDownSmall.UseVisualStyleBackColor = True
        '
        'butFreqDownLarge
        '
        Me.butFreqDownLarge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqDownLarge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqDownLarge.Location = New System.Drawing.Point(10, 206)
        Me.butFreqDownLarge.Name = "butFreqDownLarge"
        Me.butFreqDownLarge.Size = New System.Drawing.Size(45, 22)
        Me.butFreqDownLarge.TabIndex = 3
        Me.butFreqDownLarge.TabStop = False
        Me.butFreqDownLarge.Text = "-0.00"
        Me.ToolTip1.SetToolTip(Me.butFreqDownLarge, "Immediate Large Step Frequency decrease change")
        Me.butFreqDownLarge.UseVisualStyleBackColor = True
        '
        'lblFreqkHz
        '
        Me.lblFreqkHz.AutoSize = True
        Me.lblFreqkHz.Location = New System.Drawing.Point(140, 37)
        Me.lblFreqkHz.Name = "lblFreqkHz"
        Me.lblFreqkHz.Size = New System.Drawing.Size(29, 13)
        Me.lblFreqkHz.TabIndex = 14
        Me.lblFreqkHz.Text = "kHz"
        Me.ToolTip1.SetToolTip(Me.lblFreqkHz, "Frequency Input Area")
        '
        'butFreqSet
        '
        Me.butFreqSet.BackColor = System.Drawing.Color.LimeGreen
        Me.butFreqSet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqSet.Location = New System.Drawing.Point(10, 163)
        Me.butFreqSet.Name = "butFreqSet"
        Me.butFreqSet.Size = New System.Drawing.Size(130, 22)
        Me.butFreqSet.TabIndex = 0
        Me.butFreqSet.TabStop = False
        Me.butFreqSet.Text = "Reset Frequency"
        Me.ToolTip1.SetToolTip(Me.butFreqSet, "Frequency Set or Reset Enter key")
        Me.butFreqSet.UseVisualStyleBackColor = False
        '
        'butFreqClear
        '
        Me.butFreqClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqClear.Location = New System.Drawing.Point(100, 135)
        Me.butFreqClear.Name = "butFreqClear"
        Me.butFreqClear.Size = New System.Drawing.Size(40, 22)
        Me.butFreqClear.TabIndex = 0
        Me.butFreqClear.TabStop = False
        Me.butFreqClear.Text = "CLR"
        Me.ToolTip1.SetToolTip(Me.butFreqClear, "Clears any currently entered frequency input")
        Me.butFreqClear.UseVisualStyleBackColor = True
        '
        'butFreqPoint
        '
        Me.butFreqPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqPoint.Location = New System.Drawing.Point(55, 135)
        Me.butFreqPoint.Name = "butFreqPoint"
        Me.butFreqPoint.Size = New System.Drawing.Size(40, 22)
        Me.butFreqPoint.TabIndex = 0
        Me.butFreqPoint.TabStop = False
        Me.butFreqPoint.Text = "."
        Me.ToolTip1.SetToolTip(Me.butFreqPoint, "Frequency input decimal point key")
        Me.butFreqPoint.UseVisualStyleBackColor = True
        '
        'butFreq0
        '
        Me.butFreq0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq0.Location = New System.Drawing.Point(10, 135)
        Me.butFreq0.Name = "butFreq0"
        Me.butFreq0.Size = New System.Drawing.Size(40, 22)
        Me.butFreq0.TabIndex = 0
        Me.butFreq0.TabStop = False
        Me.butFreq0.Text = "0"
        Me.ToolTip1.SetToolTip(Me.butFreq0, "Frequency input numeric key")
        Me.butFreq0.UseVisualStyleBackColor = True
        '
        'butFreq9
        '
        Me.butFreq9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq9.Location = New System.Drawing.Point(100, 54)
        Me.butFreq9.Name = "butFreq9"
        Me.butFreq9.Size = New System.Drawing.Size(40, 22)
        Me.butFreq9.TabIndex = 0
        Me.butFreq9.TabStop = False
        Me.butFreq9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.butFreq9, "Frequency input numeric key")
        Me.butFreq9.UseVisualStyleBackColor = True
        '
        'butFreq8
        '
        Me.butFreq8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq8.Location = New System.Drawing.Point(55, 54)
        Me.butFreq8.Name = "butFreq8"
        Me.butFreq8.Size = New System.Drawing.Size(40, 22)
        Me.butFreq8.TabIndex = 0
        Me.butFreq8.TabStop = False
        Me.butFreq8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.butFreq8, "Frequency input numeric key")
        Me.butFreq8.UseVisualStyleBackColor = True
        '
        'butFreq7
        '
        Me.butFreq7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.butFreq7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.butFreq7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq7.Location = New System.Drawing.Point(10, 54)
        Me.butFreq7.Name = "butFreq7"
        Me.butFreq7.Size = New System.Drawing.Size(40, 22)
        Me.butFreq7.TabIndex = 0
        Me.butFreq7.TabStop = False
        Me.butFreq7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.butFreq7, "Frequency input numeric key")
        Me.butFreq7.UseVisualStyleBackColor = True
        '
        'butFreq6
        '
        Me.butFreq6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq6.Location = New System.Drawing.Point(100, 81)
        Me.butFreq6.Name = "butFreq6"
        Me.butFreq6.Size = New System.Drawing.Size(40, 22)
        Me.butFreq6.TabIndex = 0
        Me.butFreq6.TabStop = False
        Me.butFreq6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.butFreq6, "Frequency input numeric key")
        Me.butFreq6.UseVisualStyleBackColor = True
        '
        'butFreq5
        '
        Me.butFreq5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq5.Location = New System.Drawing.Point(55, 81)
        Me.butFreq5.Name = "butFreq5"
        Me.butFreq5.Size = New System.Drawing.Size(40, 22)
        Me.butFreq5.TabIndex = 0
        Me.butFreq5.TabStop = False
        Me.butFreq5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.butFreq5, "Frequency input numeric key")
        Me.butFreq5.UseVisualStyleBackColor = True
        '
        'butFreq4
        '
        Me.butFreq4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq4.Location = New System.Drawing.Point(10, 81)
        Me.butFreq4.Name = "butFreq4"
        Me.butFreq4.Size = New System.Drawing.Size(40, 22)
        Me.butFreq4.TabIndex = 0
        Me.butFreq4.TabStop = False
        Me.butFreq4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.butFreq4, "Frequency input numeric key")
        Me.butFreq4.UseVisualStyleBackColor = True
        '
        'butFreq3
        '
        Me.butFreq3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq3.Location = New System.Drawing.Point(100, 108)
        Me.butFreq3.Name = "butFreq3"
        Me.butFreq3.Size = New System.Drawing.Size(40, 22)
        Me.butFreq3.TabIndex = 0
        Me.butFreq3.TabStop = False
        Me.butFreq3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.butFreq3, "Frequency input numeric key")
        Me.butFreq3.UseVisualStyleBackColor = True
        '
        'butFreq2
        '
        Me.butFreq2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq2.Location = New System.Drawing.Point(55, 108)
        Me.butFreq2.Name = "butFreq2"
        Me.butFreq2.Size = New System.Drawing.Size(40, 22)
        Me.butFreq2.TabIndex = 0
        Me.butFreq2.TabStop = False
        Me.butFreq2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.butFreq2, "Frequency input numeric key")
        Me.butFreq2.UseVisualStyleBackColor = True
        '
        'butFreq1
        '
        Me.butFreq1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreq1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreq1.Location = New System.Drawing.Point(10, 108)
        Me.butFreq1.Name = "butFreq1"
        Me.butFreq1.Size = New System.Drawing.Size(40, 22)
        Me.butFreq1.TabIndex = 0
        Me.butFreq1.TabStop = False
        Me.butFreq1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.butFreq1, "Frequency input numeric key")
        Me.butFreq1.UseVisualStyleBackColor = True
        '
        'txtFreq
        '
        Me.txtFreq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFreq.Location = New System.Drawing.Point(10, 22)
        Me.txtFreq.MaxLength = 9
        Me.txtFreq.Multiline = True
        Me.txtFreq.Name = "txtFreq"
        Me.txtFreq.Size = New System.Drawing.Size(130, 29)
        Me.txtFreq.TabIndex = 0
        Me.txtFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtFreq, "Frequency Input Area")
        '
        'grpMemory
        '
        Me.grpMemory.Controls.Add(Me.lblLoadProgress)
        Me.grpMemory.Controls.Add(Me.LoadProgress)
        Me.grpMemory.Controls.Add(Me.grpMemLocal)
        Me.grpMemory.Controls.Add(Me.grpFastTune)
        Me.grpMemory.Controls.Add(Me.grpMemHF150)
        Me.grpMemory.Controls.Add(Me.lblMemUp1)
        Me.grpMemory.Controls.Add(Me.lblMemDown1)
        Me.grpMemory.Controls.Add(Me.butMemSet)
        Me.grpMemory.Controls.Add(Me.butMemPlus)
        Me.grpMemory.Controls.Add(Me.butMemMinus)
        Me.grpMemory.Controls.Add(Me.butMemClear)
        Me.grpMemory.Controls.Add(Me.butMem3)
        Me.grpMemory.Controls.Add(Me.butMem6)
        Me.grpMemory.Controls.Add(Me.butMem5)
        Me.grpMemory.Controls.Add(Me.butMem2)
        Me.grpMemory.Controls.Add(Me.butMemNull1)
        Me.grpMemory.Controls.Add(Me.butMem0)
        Me.grpMemory.Controls.Add(Me.butMem1)
        Me.grpMemory.Controls.Add(Me.butMem4)
        Me.grpMemory.Controls.Add(Me.butMem9)
        Me.grpMemory.Controls.Add(Me.butMem8)
        Me.grpMemory.Controls.Add(Me.butMem7)
        Me.grpMemory.Controls.Add(Me.txtMemory)
        Me.grpMemory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMemory.Location = New System.Drawing.Point(450, 176)
        Me.grpMemory.Name = "grpMemory"
        Me.grpMemory.Size = New System.Drawing.Size(215, 233)
        Me.grpMemory.TabIndex = 18
        Me.grpMemory.TabStop = False
        Me.grpMemory.Text = "Memory Control"
        Me.ToolTip1.SetToolTip(Me.grpMemory, "Memory Control Group - controls here set local and HF-150 memory functions")
        '
        'lblLoadProgress
        '
        Me.lblLoadProgress.AutoSize = True
        Me.lblLoadProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadProgress.Location = New System.Drawing.Point(55, 19)
        Me.lblLoadProgress.Name = "lblLoadProgress"
        Me.lblLoadProgress.Size = New System.Drawing.Size(72, 13)
        Me.lblLoadProgress.TabIndex = 34
        Me.lblLoadProgress.Text = "Load Progess"
        Me.ToolTip1.SetToolTip(Me.lblLoadProgress, "Displays current progress of HF-150 memory loading")
        '
        'LoadProgress
        '
        Me.LoadProgress.BackColor = System.Drawing.Color.Fuchsia
        Me.LoadProgress.ForeColor = System.Drawing.Color.Fuchsia
        Me.LoadProgress.Location = New System.Drawing.Point(55, 35)
        Me.LoadProgress.Maximum = mem_max
        Me.LoadProgress.Name = "LoadProgress"
        Me.LoadProgress.Size = New System.Drawing.Size(84, 13)
        Me.LoadProgress.Step = 1
        Me.LoadProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.LoadProgress.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.LoadProgress, "Displays current progress of HF-150 memory loading")
        '
        'grpMemLocal
        '
        Me.grpMemLocal.Controls.Add(Me.butLocStore)
        Me.grpMemLocal.Controls.Add(Me.butLocRecall)
        Me.grpMemLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMemLocal.Location = New System.Drawing.Point(145, 19)
        Me.grpMemLocal.Name = "grpMemLocal"
        Me.grpMemLocal.Size = New System.Drawing.Size(60, 66)
        Me.grpMemLocal.TabIndex = 33
        Me.grpMemLocal.TabStop = False
        Me.grpMemLocal.Text = "Local"
        Me.ToolTip1.SetToolTip(Me.grpMemLocal, "Local Group Control - Recall and Store for Local Memory")
        '
        'butLocStore
        '
        Me.butLocStore.BackColor = System.Drawing.Color.Yellow
        Me.butLocStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butLocStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butLocStore.Location = New System.Drawing.Point(6, 38)
        Me.butLocStore.Name = "butLocStore"
        Me.butLocStore.Size = New System.Drawing.Size(50, 20)
        Me.butLocStore.TabIndex = 33
        Me.butLocStore.TabStop = False
        Me.butLocStore.Text = "STO"
        Me.ToolTip1.SetToolTip(Me.butLocStore, "Store to Local Memory")
        Me.butLocStore.UseVisualStyleBackColor = False
        '
        'butLocRecall
        '
        Me.butLocRecall.BackColor = System.Drawing.Color.LimeGreen
        Me.butLocRecall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butLocRecall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butLocRecall.Location = New System.Drawing.Point(6, 15)
        Me.butLocRecall.Name = "butLocRecall"
        Me.butLocRecall.Size = New System.Drawing.Size(50, 20)
        Me.butLocRecall.TabIndex = 31
        Me.butLocRecall.TabStop = False
        Me.butLocRecall.Text = "RCL"
        Me.ToolTip1.SetToolTip(Me.butLocRecall, "Recall from Local Memory")
        Me.butLocRecall.UseVisualStyleBackColor = False
        '
        'grpFastTune
        '
        Me.grpFastTune.BackColor = System.Drawing.SystemColors.Control
        Me.grpFastTune.Controls.Add(Me.butFTune)
        Me.grpFastTune.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFastTune.Location = New System.Drawing.Point(145, 132)
        Me.grpFastTune.Name = "grpFastTune"
        Me.grpFastTune.Size = New System.Drawing.Size(60, 58)
        Me.grpFastTune.TabIndex = 28
        Me.grpFastTune.TabStop = False
        Me.grpFastTune.Text = "Fast Tune"
        Me.ToolTip1.SetToolTip(Me.grpFastTune, "Memory Fast Tune Group - when enabled memory <> steps will immediatley tune ")
        '
        'butFTune
        '
        Me.butFTune.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFTune.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFTune.Location = New System.Drawing.Point(5, 31)
        Me.butFTune.Name = "butFTune"
        Me.butFTune.Size = New System.Drawing.Size(50, 22)
        Me.butFTune.TabIndex = 28
        Me.butFTune.TabStop = False
        Me.butFTune.Text = "FTune"
        Me.ToolTip1.SetToolTip(Me.butFTune, "Enables/Disables Fast Tune mode")
        Me.butFTune.UseVisualStyleBackColor = True
        '
        'grpMemHF150
        '
        Me.grpMemHF150.Controls.Add(Me.butMemLoad)
        Me.grpMemHF150.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMemHF150.Location = New System.Drawing.Point(145, 91)
        Me.grpMemHF150.Name = "grpMemHF150"
        Me.grpMemHF150.Size = New System.Drawing.Size(60, 37)
        Me.grpMemHF150.TabIndex = 32
        Me.grpMemHF150.TabStop = False
        Me.grpMemHF150.Text = "HF-150"
        Me.ToolTip1.SetToolTip(Me.grpMemHF150, "HF-150 Group Control - Recal, Store and Load for HF-150 Memory")
        '
        'butMemLoad
        '
        Me.butMemLoad.BackColor = System.Drawing.Color.Fuchsia
        Me.butMemLoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemLoad.Location = New System.Drawing.Point(6, 11)
        Me.butMemLoad.Name = "butMemLoad"
        Me.butMemLoad.Size = New System.Drawing.Size(50, 20)
        Me.butMemLoad.TabIndex = 30
        Me.butMemLoad.TabStop = False
        Me.butMemLoad.Text = "LOAD"
        Me.ToolTip1.SetToolTip(Me.butMemLoad, "Load HF-150 Memories from Local Memories")
        Me.butMemLoad.UseVisualStyleBackColor = False
        '
        'lblMemUp1
        '
        Me.lblMemUp1.AutoSize = True
        Me.lblMemUp1.Location = New System.Drawing.Point(110, 190)
        Me.lblMemUp1.Name = "lblMemUp1"
        Me.lblMemUp1.Size = New System.Drawing.Size(14, 13)
        Me.lblMemUp1.TabIndex = 29
        Me.lblMemUp1.Text = ">"
        Me.ToolTip1.SetToolTip(Me.lblMemUp1, "Step Up one Memory Location")
        '
        'lblMemDown1
        '
        Me.lblMemDown1.AutoSize = True
        Me.lblMemDown1.Location = New System.Drawing.Point(20, 190)
        Me.lblMemDown1.Name = "lblMemDown1"
        Me.lblMemDown1.Size = New System.Drawing.Size(14, 13)
        Me.lblMemDown1.TabIndex = 28
        Me.lblMemDown1.Text = "<"
        Me.ToolTip1.SetToolTip(Me.lblMemDown1, "Step Down one Memory Location")
        '
        'butMemSet
        '
        Me.butMemSet.BackColor = System.Drawing.Color.Salmon
        Me.butMemSet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemSet.Location = New System.Drawing.Point(10, 164)
        Me.butMemSet.Name = "butMemSet"
        Me.butMemSet.Size = New System.Drawing.Size(130, 22)
        Me.butMemSet.TabIndex = 15
        Me.butMemSet.TabStop = False
        Me.butMemSet.Text = "Memory ?"
        Me.ToolTip1.SetToolTip(Me.butMemSet, "Memory Set or Recall Enter Key")
        Me.butMemSet.UseVisualStyleBackColor = False
        '
        'butMemPlus
        '
        Me.butMemPlus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemPlus.Location = New System.Drawing.Point(100, 206)
        Me.butMemPlus.Name = "butMemPlus"
        Me.butMemPlus.Size = New System.Drawing.Size(40, 22)
        Me.butMemPlus.TabIndex = 12
        Me.butMemPlus.TabStop = False
        Me.butMemPlus.Text = "+1"
        Me.ToolTip1.SetToolTip(Me.butMemPlus, "Step Up one Memory Location")
        Me.butMemPlus.UseVisualStyleBackColor = True
        '
        'butMemMinus
        '
        Me.butMemMinus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemMinus.Location = New System.Drawing.Point(10, 206)
        Me.butMemMinus.Name = "butMemMinus"
        Me.butMemMinus.Size = New System.Drawing.Size(40, 22)
        Me.butMemMinus.TabIndex = 11
        Me.butMemMinus.TabStop = False
        Me.butMemMinus.Text = "-1"
        Me.ToolTip1.SetToolTip(Me.butMemMinus, "Step Down one Memory Location")
        Me.butMemMinus.UseVisualStyleBackColor = True
        '
        'butMemClear
        '
        Me.butMemClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemClear.Location = New System.Drawing.Point(100, 135)
        Me.butMemClear.Name = "butMemClear"
        Me.butMemClear.Size = New System.Drawing.Size(40, 22)
        Me.butMemClear.TabIndex = 0
        Me.butMemClear.TabStop = False
        Me.butMemClear.Text = "CLR"
        Me.ToolTip1.SetToolTip(Me.butMemClear, "Clears any currently entered memory input")
        Me.butMemClear.UseVisualStyleBackColor = True
        '
        'butMem3
        '
        Me.butMem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem3.Location = New System.Drawing.Point(100, 108)
        Me.butMem3.Name = "butMem3"
        Me.butMem3.Size = New System.Drawing.Size(40, 22)
        Me.butMem3.TabIndex = 3
        Me.butMem3.TabStop = False
        Me.butMem3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.butMem3, "Memory input numeric key")
        Me.butMem3.UseVisualStyleBackColor = True
        '
        'butMem6
        '
        Me.butMem6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem6.Location = New System.Drawing.Point(100, 81)
        Me.butMem6.Name = "butMem6"
        Me.butMem6.Size = New System.Drawing.Size(40, 22)
        Me.butMem6.TabIndex = 6
        Me.butMem6.TabStop = False
        Me.butMem6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.butMem6, "Memory input numeric key")
        Me.butMem6.UseVisualStyleBackColor = True
        '
        'butMem5
        '
        Me.butMem5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem5.Location = New System.Drawing.Point(55, 81)
        Me.butMem5.Name = "butMem5"
        Me.butMem5.Size = New System.Drawing.Size(40, 22)
        Me.butMem5.TabIndex = 5
        Me.butMem5.TabStop = False
        Me.butMem5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.butMem5, "Memory input numeric key")
        Me.butMem5.UseVisualStyleBackColor = True
        '
        'butMem2
        '
        Me.butMem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem2.Location = New System.Drawing.Point(55, 108)
        Me.butMem2.Name = "butMem2"
        Me.butMem2.Size = New System.Drawing.Size(40, 22)
        Me.butMem2.TabIndex = 2
        Me.butMem2.TabStop = False
        Me.butMem2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.butMem2, "Memory input numeric key")
        Me.butMem2.UseVisualStyleBackColor = True
        '
        'butMemNull1
        '
        Me.butMemNull1.Cursor = System.Windows.Forms.Cursors.No
        Me.butMemNull1.Enabled = False
        Me.butMemNull1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemNull1.Location = New System.Drawing.Point(55, 135)
        Me.butMemNull1.Name = "butMemNull1"
        Me.butMemNull1.Size = New System.Drawing.Size(40, 22)
        Me.butMemNull1.TabIndex = 0
        Me.butMemNull1.TabStop = False
        Me.butMemNull1.Text = "Nul"
        Me.ToolTip1.SetToolTip(Me.butMemNull1, "Memory input numeric key - NULL")
        Me.butMemNull1.UseVisualStyleBackColor = True
        '
        'butMem0
        '
        Me.butMem0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem0.Location = New System.Drawing.Point(10, 135)
        Me.butMem0.Name = "butMem0"
        Me.butMem0.Size = New System.Drawing.Size(40, 22)
        Me.butMem0.TabIndex = 0
        Me.butMem0.TabStop = False
        Me.butMem0.Text = "0"
        Me.ToolTip1.SetToolTip(Me.butMem0, "Memory input numeric key")
        Me.butMem0.UseVisualStyleBackColor = True
        '
        'butMem1
        '
        Me.butMem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem1.Location = New System.Drawing.Point(10, 108)
        Me.butMem1.Name = "butMem1"
        Me.butMem1.Size = New System.Drawing.Size(40, 22)
        Me.butMem1.TabIndex = 1
        Me.butMem1.TabStop = False
        Me.butMem1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.butMem1, "Memory input numeric key")
        Me.butMem1.UseVisualStyleBackColor = True
        '
        'butMem4
        '
        Me.butMem4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem4.Location = New System.Drawing.Point(10, 81)
        Me.butMem4.Name = "butMem4"
        Me.butMem4.Size = New System.Drawing.Size(40, 22)
        Me.butMem4.TabIndex = 4
        Me.butMem4.TabStop = False
        Me.butMem4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.butMem4, "Memory input numeric key")
        Me.butMem4.UseVisualStyleBackColor = True
        '
        'butMem9
        '
        Me.butMem9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem9.Location = New System.Drawing.Point(100, 54)
        Me.butMem9.Name = "butMem9"
        Me.butMem9.Size = New System.Drawing.Size(40, 22)
        Me.butMem9.TabIndex = 9
        Me.butMem9.TabStop = False
        Me.butMem9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.butMem9, "Memory input numeric key")
        Me.butMem9.UseVisualStyleBackColor = True
        '
        'butMem8
        '
        Me.butMem8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem8.Location = New System.Drawing.Point(55, 54)
        Me.butMem8.Name = "butMem8"
        Me.butMem8.Size = New System.Drawing.Size(40, 22)
        Me.butMem8.TabIndex = 8
        Me.butMem8.TabStop = False
        Me.butMem8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.butMem8, "Memory input numeric key")
        Me.butMem8.UseVisualStyleBackColor = True
        '
        'butMem7
        '
        Me.butMem7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMem7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMem7.Location = New System.Drawing.Point(10, 54)
        Me.butMem7.Name = "butMem7"
        Me.butMem7.Size = New System.Drawing.Size(40, 22)
        Me.butMem7.TabIndex = 7
        Me.butMem7.TabStop = False
        Me.butMem7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.butMem7, "Memory input numeric key")
        Me.butMem7.UseVisualStyleBackColor = True
        '
        'txtMemory
        '
        Me.txtMemory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMemory.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemory.Location = New System.Drawing.Point(10, 22)
        Me.txtMemory.MaxLength = 2
        Me.txtMemory.Multiline = True
        Me.txtMemory.Name = "txtMemory"
        Me.txtMemory.Size = New System.Drawing.Size(35, 29)
        Me.txtMemory.TabIndex = 4
        Me.txtMemory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMemory, "Memory Input Area")
        '
        'txtFrequencyMHz
        '
        Me.txtFrequencyMHz.Cursor = System.Windows.Forms.Cursors.No
        Me.txtFrequencyMHz.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrequencyMHz.Location = New System.Drawing.Point(10, 60)
        Me.txtFrequencyMHz.Name = "txtFrequencyMHz"
        Me.txtFrequencyMHz.ReadOnly = True
        Me.txtFrequencyMHz.Size = New System.Drawing.Size(130, 35)
        Me.txtFrequencyMHz.TabIndex = 0
        Me.txtFrequencyMHz.TabStop = False
        Me.txtFrequencyMHz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtFrequencyMHz, "Displays current tuned Frequency in MHz")
        '
        'lblFrequencykHz
        '
        Me.lblFrequencykHz.AutoSize = True
        Me.lblFrequencykHz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrequencykHz.Location = New System.Drawing.Point(140, 38)
        Me.lblFrequencykHz.Name = "lblFrequencykHz"
        Me.lblFrequencykHz.Size = New System.Drawing.Size(29, 13)
        Me.lblFrequencykHz.TabIndex = 20
        Me.lblFrequencykHz.Text = "kHz"
        Me.ToolTip1.SetToolTip(Me.lblFrequencykHz, "Displays current tuned Frequency in kHz")
        '
        'lblFrequencyMHz
        '
        Me.lblFrequencyMHz.AutoSize = True
        Me.lblFrequencyMHz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrequencyMHz.Location = New System.Drawing.Point(140, 74)
        Me.lblFrequencyMHz.Name = "lblFrequencyMHz"
        Me.lblFrequencyMHz.Size = New System.Drawing.Size(32, 13)
        Me.lblFrequencyMHz.TabIndex = 21
        Me.lblFrequencyMHz.Text = "MHz"
        Me.ToolTip1.SetToolTip(Me.lblFrequencyMHz, "Displays current tuned Frequency in MHz")
        '
        'txtClock
        '
        Me.txtClock.BackColor = System.Drawing.SystemColors.Control
        Me.txtClock.Cursor = System.Windows.Forms.Cursors.No
        Me.txtClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClock.ForeColor = System.Drawing.Color.Blue
        Me.txtClock.Location = New System.Drawing.Point(10, 15)
        Me.txtClock.Name = "txtClock"
        Me.txtClock.ReadOnly = True
        Me.txtClock.Size = New System.Drawing.Size(130, 20)
        Me.txtClock.TabIndex = 22
        Me.txtClock.TabStop = False
        Me.txtClock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtClock, "Displays Local time as define by PC regional settings")
        '
        'TimerClock
        '
        Me.TimerClock.Enabled = True
        Me.TimerClock.Interval = 1000
        '
        'grpFreqDisplay
        '
        Me.grpFreqDisplay.Controls.Add(Me.lblBand)
        Me.grpFreqDisplay.Controls.Add(Me.lblMode)
        Me.grpFreqDisplay.Controls.Add(Me.txtBand)
        Me.grpFreqDisplay.Controls.Add(Me.txtTMode)
        Me.grpFreqDisplay.Controls.Add(Me.txtFrequencyMHz)
        Me.grpFreqDisplay.Controls.Add(Me.txtFrequency)
        Me.grpFreqDisplay.Controls.Add(Me.lblFrequencyMHz)
        Me.grpFreqDisplay.Controls.Add(Me.lblFrequencykHz)
        Me.grpFreqDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFreqDisplay.Location = New System.Drawing.Point(230, 77)
        Me.grpFreqDisplay.Name = "grpFreqDisplay"
        Me.grpFreqDisplay.Size = New System.Drawing.Size(215, 98)
        Me.grpFreqDisplay.TabIndex = 23
        Me.grpFreqDisplay.TabStop = False
        Me.grpFreqDisplay.Text = "Tuning Display"
        Me.ToolTip1.SetToolTip(Me.grpFreqDisplay, "Tuning Display Group - displays currently tuned Frequency, Mode and Band ")
        '
        'lblBand
        '
        Me.lblBand.AutoSize = True
        Me.lblBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBand.Location = New System.Drawing.Point(170, 60)
        Me.lblBand.Name = "lblBand"
        Me.lblBand.Size = New System.Drawing.Size(32, 13)
        Me.lblBand.TabIndex = 25
        Me.lblBand.Text = "Band"
        Me.ToolTip1.SetToolTip(Me.lblBand, "Displays current tuned Band ")
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.Location = New System.Drawing.Point(170, 15)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(34, 13)
        Me.lblMode.TabIndex = 24
        Me.lblMode.Text = "Mode"
        Me.ToolTip1.SetToolTip(Me.lblMode, "Displays current tuned Mode")
        '
        'txtBand
        '
        Me.txtBand.BackColor = System.Drawing.SystemColors.Control
        Me.txtBand.Cursor = System.Windows.Forms.Cursors.No
        Me.txtBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBand.ForeColor = System.Drawing.Color.Blue
        Me.txtBand.Location = New System.Drawing.Point(173, 75)
        Me.txtBand.Name = "txtBand"
        Me.txtBand.ReadOnly = True
        Me.txtBand.Size = New System.Drawing.Size(33, 20)
        Me.txtBand.TabIndex = 23
        Me.txtBand.TabStop = False
        Me.txtBand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBand, "Displays current tuned Band ")
        '
        'txtTMode
        '
        Me.txtTMode.BackColor = System.Drawing.SystemColors.Control
        Me.txtTMode.Cursor = System.Windows.Forms.Cursors.No
        Me.txtTMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTMode.ForeColor = System.Drawing.Color.Blue
        Me.txtTMode.Location = New System.Drawing.Point(173, 28)
        Me.txtTMode.Name = "txtTMode"
        Me.txtTMode.ReadOnly = True
        Me.txtTMode.Size = New System.Drawing.Size(33, 20)
        Me.txtTMode.TabIndex = 22
        Me.txtTMode.TabStop = False
        Me.txtTMode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtTMode, "Displays current tuned Mode")
        '
        'txtMemMatch
        '
        Me.txtMemMatch.BackColor = System.Drawing.SystemColors.Control
        Me.txtMemMatch.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMemMatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemMatch.ForeColor = System.Drawing.Color.Black
        Me.txtMemMatch.Location = New System.Drawing.Point(92, 15)
        Me.txtMemMatch.Name = "txtMemMatch"
        Me.txtMemMatch.ReadOnly = True
        Me.txtMemMatch.Size = New System.Drawing.Size(30, 20)
        Me.txtMemMatch.TabIndex = 27
        Me.txtMemMatch.TabStop = False
        Me.txtMemMatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMemMatch, "Nearest/Exact Matching Memory Location")
        '
        'grpTuningControl
        '
        Me.grpTuningControl.Controls.Add(Me.CheckBoxMemScanLoop)
        Me.grpTuningControl.Controls.Add(Me.CheckBoxFreqScanLoop)
        Me.grpTuningControl.Controls.Add(Me.grpMemScan)
        Me.grpTuningControl.Controls.Add(Me.grpFreqScan)
        Me.grpTuningControl.Controls.Add(Me.rbMemoryScan)
        Me.grpTuningControl.Controls.Add(Me.rbFrequencyScan)
        Me.grpTuningControl.Controls.Add(Me.rbManualTune)
        Me.grpTuningControl.Controls.Add(Me.txtTuningMode)
        Me.grpTuningControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTuningControl.Location = New System.Drawing.Point(670, 36)
        Me.grpTuningControl.Name = "grpTuningControl"
        Me.grpTuningControl.Size = New System.Drawing.Size(170, 328)
        Me.grpTuningControl.TabIndex = 24
        Me.grpTuningControl.TabStop = False
        Me.grpTuningControl.Text = "Tuning Control"
        Me.ToolTip1.SetToolTip(Me.grpTuningControl, "Tuning Control Group - set/select tuning mode")
        '
        'CheckBoxMemScanLoop
        '
        Me.CheckBoxMemScanLoop.AutoSize = True
        Me.CheckBoxMemScanLoop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxMemScanLoop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMemScanLoop.Location = New System.Drawing.Point(120, 71)
        Me.CheckBoxMemScanLoop.Name = "CheckBoxMemScanLoop"
        Me.CheckBoxMemScanLoop.Size = New System.Drawing.Size(50, 17)
        Me.CheckBoxMemScanLoop.TabIndex = 7
        Me.CheckBoxMemScanLoop.Text = "Loop"
        Me.ToolTip1.SetToolTip(Me.CheckBoxMemScanLoop, "Memory Scan will loop when checked")
        Me.CheckBoxMemScanLoop.UseVisualStyleBackColor = True
        '
        'CheckBoxFreqScanLoop
        '
        Me.CheckBoxFreqScanLoop.AutoSize = True
        Me.CheckBoxFreqScanLoop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxFreqScanLoop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFreqScanLoop.Location = New System.Drawing.Point(120, 52)
        Me.CheckBoxFreqScanLoop.Name = "CheckBoxFreqScanLoop"
        Me.CheckBoxFreqScanLoop.Size = New System.Drawing.Size(50, 17)
        Me.CheckBoxFreqScanLoop.TabIndex = 6
        Me.CheckBoxFreqScanLoop.Text = "Loop"
        Me.ToolTip1.SetToolTip(Me.CheckBoxFreqScanLoop, "Frequency Scan will loop when checked")
        Me.CheckBoxFreqScanLoop.UseVisualStyleBackColor = True
        '
        'grpMemScan
        '
        Me.grpMemScan.Controls.Add(Me.lblScanMEnd)
        Me.grpMemScan.Controls.Add(Me.lblScanMStart)
        Me.grpMemScan.Controls.Add(Me.lblScanMDelay)
        Me.grpMemScan.Controls.Add(Me.cbScanMDelay)
        Me.grpMemScan.Controls.Add(Me.txtScanM2)
        Me.grpMemScan.Controls.Add(Me.txtScanM1)
        Me.grpMemScan.Controls.Add(Me.butMemScanStop)
        Me.grpMemScan.Controls.Add(Me.butMemScanPause)
        Me.grpMemScan.Controls.Add(Me.butMemScanStart)
        Me.grpMemScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMemScan.Location = New System.Drawing.Point(10, 204)
        Me.grpMemScan.Name = "grpMemScan"
        Me.grpMemScan.Size = New System.Drawing.Size(150, 120)
        Me.grpMemScan.TabIndex = 5
        Me.grpMemScan.TabStop = False
        Me.grpMemScan.Text = "Memory Scan"
        Me.ToolTip1.SetToolTip(Me.grpMemScan, "Memory Scan  Group - controls memory scanning mode")
        '
        'lblScanMEnd
        '
        Me.lblScanMEnd.AutoSize = True
        Me.lblScanMEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanMEnd.Location = New System.Drawing.Point(76, 15)
        Me.lblScanMEnd.Name = "lblScanMEnd"
        Me.lblScanMEnd.Size = New System.Drawing.Size(61, 13)
        Me.lblScanMEnd.TabIndex = 17
        Me.lblScanMEnd.Text = "End - Mem."
        Me.ToolTip1.SetToolTip(Me.lblScanMEnd, "End Memory")
        '
        'lblScanMStart
        '
        Me.lblScanMStart.AutoSize = True
        Me.lblScanMStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanMStart.Location = New System.Drawing.Point(6, 15)
        Me.lblScanMStart.Name = "lblScanMStart"
        Me.lblScanMStart.Size = New System.Drawing.Size(64, 13)
        Me.lblScanMStart.TabIndex = 16
        Me.lblScanMStart.Text = "Start - Mem."
        Me.ToolTip1.SetToolTip(Me.lblScanMStart, "Start Memory")
        '
        'lblScanMDelay
        '
        Me.lblScanMDelay.AutoSize = True
        Me.lblScanMDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanMDelay.Location = New System.Drawing.Point(6, 54)
        Me.lblScanMDelay.Name = "lblScanMDelay"
        Me.lblScanMDelay.Size = New System.Drawing.Size(56, 13)
        Me.lblScanMDelay.TabIndex = 15
        Me.lblScanMDelay.Text = "Delay - ms"
        Me.ToolTip1.SetToolTip(Me.lblScanMDelay, "Set Delay between memory steps")
        '
        'cbScanMDelay
        '
        Me.cbScanMDelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbScanMDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbScanMDelay.FormattingEnabled = True
        Me.cbScanMDelay.Items.AddRange(New Object() {"1000", "1500", "2000", "2500", "3000", "3500", "4000", "4500", "5000", "5500", "6000", "7000", "8000", "9000", "10000", "15000", "20000"})
        Me.cbScanMDelay.Location = New System.Drawing.Point(6, 68)
        Me.cbScanMDelay.Name = "cbScanMDelay"
        Me.cbScanMDelay.Size = New System.Drawing.Size(66, 21)
        Me.cbScanMDelay.TabIndex = 9
        Me.cbScanMDelay.Text = "1000"
        Me.ToolTip1.SetToolTip(Me.cbScanMDelay, "Set Delay between memory steps")
        '
        'txtScanM2
        '
        Me.txtScanM2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtScanM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScanM2.Location = New System.Drawing.Point(76, 30)
        Me.txtScanM2.MaxLength = 2
        Me.txtScanM2.Name = "txtScanM2"
        Me.txtScanM2.Size = New System.Drawing.Size(66, 20)
        Me.txtScanM2.TabIndex = 8
        Me.txtScanM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtScanM2, "End Memory")
        '
        'txtScanM1
        '
        Me.txtScanM1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtScanM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScanM1.Location = New System.Drawing.Point(6, 30)
        Me.txtScanM1.MaxLength = 2
        Me.txtScanM1.Name = "txtScanM1"
        Me.txtScanM1.Size = New System.Drawing.Size(66, 20)
        Me.txtScanM1.TabIndex = 7
        Me.txtScanM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtScanM1, "Start Memory")
        '
        'butMemScanStop
        '
        Me.butMemScanStop.BackColor = System.Drawing.Color.Tomato
        Me.butMemScanStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemScanStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemScanStop.Location = New System.Drawing.Point(98, 94)
        Me.butMemScanStop.Name = "butMemScanStop"
        Me.butMemScanStop.Size = New System.Drawing.Size(45, 20)
        Me.butMemScanStop.TabIndex = 3
        Me.butMemScanStop.TabStop = False
        Me.butMemScanStop.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.butMemScanStop, "Stop Memory Scan")
        Me.butMemScanStop.UseVisualStyleBackColor = False
        '
        'butMemScanPause
        '
        Me.butMemScanPause.BackColor = System.Drawing.Color.Orange
        Me.butMemScanPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemScanPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemScanPause.Location = New System.Drawing.Point(52, 94)
        Me.butMemScanPause.Name = "butMemScanPause"
        Me.butMemScanPause.Size = New System.Drawing.Size(45, 20)
        Me.butMemScanPause.TabIndex = 2
        Me.butMemScanPause.TabStop = False
        Me.butMemScanPause.Text = "Pause"
        Me.ToolTip1.SetToolTip(Me.butMemScanPause, "Pause Memory Scan")
        Me.butMemScanPause.UseVisualStyleBackColor = False
        '
        'butMemScanStart
        '
        Me.butMemScanStart.BackColor = System.Drawing.Color.LimeGreen
        Me.butMemScanStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butMemScanStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMemScanStart.Location = New System.Drawing.Point(6, 94)
        Me.butMemScanStart.Name = "butMemScanStart"
        Me.butMemScanStart.Size = New System.Drawing.Size(45, 20)
        Me.butMemScanStart.TabIndex = 1
        Me.butMemScanStart.TabStop = False
        Me.butMemScanStart.Text = "Start"
        Me.ToolTip1.SetToolTip(Me.butMemScanStart, "Start Memory Scan")
        Me.butMemScanStart.UseVisualStyleBackColor = False
        '
        'grpFreqScan
        '
        Me.grpFreqScan.Controls.Add(Me.lblScanDelay)
        Me.grpFreqScan.Controls.Add(Me.lblScanStep)
        Me.grpFreqScan.Controls.Add(Me.cbScanFDelay)
        Me.grpFreqScan.Controls.Add(Me.cbScanFStep)
        Me.grpFreqScan.Controls.Add(Me.lblSanFStop)
        Me.grpFreqScan.Controls.Add(Me.lblScanFStart)
        Me.grpFreqScan.Controls.Add(Me.txtScanF2)
        Me.grpFreqScan.Controls.Add(Me.txtScanF1)
        Me.grpFreqScan.Controls.Add(Me.butFreqScanStop)
        Me.grpFreqScan.Controls.Add(Me.butFreqScanPause)
        Me.grpFreqScan.Controls.Add(Me.butFreqScanStart)
        Me.grpFreqScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFreqScan.Location = New System.Drawing.Point(10, 83)
        Me.grpFreqScan.Name = "grpFreqScan"
        Me.grpFreqScan.Size = New System.Drawing.Size(150, 120)
        Me.grpFreqScan.TabIndex = 4
        Me.grpFreqScan.TabStop = False
        Me.grpFreqScan.Text = "Frequency Scan"
        Me.ToolTip1.SetToolTip(Me.grpFreqScan, "Scan Frequency Group - control frequency scanning mode")
        '
        'lblScanDelay
        '
        Me.lblScanDelay.AutoSize = True
        Me.lblScanDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanDelay.Location = New System.Drawing.Point(75, 54)
        Me.lblScanDelay.Name = "lblScanDelay"
        Me.lblScanDelay.Size = New System.Drawing.Size(56, 13)
        Me.lblScanDelay.TabIndex = 12
        Me.lblScanDelay.Text = "Delay - ms"
        Me.ToolTip1.SetToolTip(Me.lblScanDelay, "Set Delay between frequency steps")
        '
        'lblScanStep
        '
        Me.lblScanStep.AutoSize = True
        Me.lblScanStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanStep.Location = New System.Drawing.Point(6, 54)
        Me.lblScanStep.Name = "lblScanStep"
        Me.lblScanStep.Size = New System.Drawing.Size(57, 13)
        Me.lblScanStep.TabIndex = 11
        Me.lblScanStep.Text = "Step - kHz"
        Me.ToolTip1.SetToolTip(Me.lblScanStep, "Set Frequency Step size")
        '
        'cbScanFDelay
        '
        Me.cbScanFDelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbScanFDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbScanFDelay.FormattingEnabled = True
        Me.cbScanFDelay.Items.AddRange(New Object() {"1000", "1500", "2000", "2500", "3000", "3500", "4000", "4500", "5000", "5500", "6000", "7000", "8000", "9000", "10000", "15000", "20000"})
        Me.cbScanFDelay.Location = New System.Drawing.Point(76, 68)
        Me.cbScanFDelay.Name = "cbScanFDelay"
        Me.cbScanFDelay.Size = New System.Drawing.Size(66, 21)
        Me.cbScanFDelay.TabIndex = 6
        Me.cbScanFDelay.Text = "1000"
        Me.ToolTip1.SetToolTip(Me.cbScanFDelay, "Set Delay between frequency steps")
        '
        'cbScanFStep
        '
        Me.cbScanFStep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbScanFStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbScanFStep.FormattingEnabled = True
        Me.cbScanFStep.Items.AddRange(New Object() {"0.1", "0.5", "1.0", "2.0", "5.0", "10.0", "20.0", "50.0", "100.0", "500.0", "1000.0"})
        Me.cbScanFStep.Location = New System.Drawing.Point(6, 68)
        Me.cbScanFStep.Name = "cbScanFStep"
        Me.cbScanFStep.Size = New System.Drawing.Size(66, 21)
        Me.cbScanFStep.TabIndex = 5
        Me.cbScanFStep.Text = "1.0"
        Me.ToolTip1.SetToolTip(Me.cbScanFStep, "Set Frequency Step size")
        '
        'lblSanFStop
        '
        Me.lblSanFStop.AutoSize = True
        Me.lblSanFStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSanFStop.Location = New System.Drawing.Point(76, 15)
        Me.lblSanFStop.Name = "lblSanFStop"
        Me.lblSanFStop.Size = New System.Drawing.Size(54, 13)
        Me.lblSanFStop.TabIndex = 8
        Me.lblSanFStop.Text = "End - kHz"
        Me.ToolTip1.SetToolTip(Me.lblSanFStop, "Set End Frequency")
        '
        'lblScanFStart
        '
        Me.lblScanFStart.AutoSize = True
        Me.lblScanFStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanFStart.Location = New System.Drawing.Point(6, 15)
        Me.lblScanFStart.Name = "lblScanFStart"
        Me.lblScanFStart.Size = New System.Drawing.Size(57, 13)
        Me.lblScanFStart.TabIndex = 7
        Me.lblScanFStart.Text = "Start - kHz"
        Me.ToolTip1.SetToolTip(Me.lblScanFStart, "Set Start Frequency")
        '
        'txtScanF2
        '
        Me.txtScanF2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtScanF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScanF2.Location = New System.Drawing.Point(76, 30)
        Me.txtScanF2.MaxLength = 9
        Me.txtScanF2.Name = "txtScanF2"
        Me.txtScanF2.Size = New System.Drawing.Size(66, 20)
        Me.txtScanF2.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtScanF2, "Set End Frequency")
        '
        'txtScanF1
        '
        Me.txtScanF1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtScanF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScanF1.Location = New System.Drawing.Point(6, 30)
        Me.txtScanF1.MaxLength = 9
        Me.txtScanF1.Multiline = True
        Me.txtScanF1.Name = "txtScanF1"
        Me.txtScanF1.Size = New System.Drawing.Size(66, 20)
        Me.txtScanF1.TabIndex = 3
        Me.txtScanF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtScanF1, "Set Start Frequency")
        '
        'butFreqScanStop
        '
        Me.butFreqScanStop.BackColor = System.Drawing.Color.Tomato
        Me.butFreqScanStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqScanStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqScanStop.Location = New System.Drawing.Point(98, 94)
        Me.butFreqScanStop.Name = "butFreqScanStop"
        Me.butFreqScanStop.Size = New System.Drawing.Size(45, 20)
        Me.butFreqScanStop.TabIndex = 2
        Me.butFreqScanStop.TabStop = False
        Me.butFreqScanStop.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.butFreqScanStop, "Stop Frequency Scan")
        Me.butFreqScanStop.UseVisualStyleBackColor = False
        '
        'butFreqScanPause
        '
        Me.butFreqScanPause.BackColor = System.Drawing.Color.Orange
        Me.butFreqScanPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqScanPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqScanPause.Location = New System.Drawing.Point(52, 94)
        Me.butFreqScanPause.Name = "butFreqScanPause"
        Me.butFreqScanPause.Size = New System.Drawing.Size(45, 20)
        Me.butFreqScanPause.TabIndex = 1
        Me.butFreqScanPause.TabStop = False
        Me.butFreqScanPause.Text = "Pause"
        Me.ToolTip1.SetToolTip(Me.butFreqScanPause, "Pause Frequency Scan")
        Me.butFreqScanPause.UseVisualStyleBackColor = False
        '
        'butFreqScanStart
        '
        Me.butFreqScanStart.BackColor = System.Drawing.Color.LimeGreen
        Me.butFreqScanStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butFreqScanStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFreqScanStart.Location = New System.Drawing.Point(6, 94)
        Me.butFreqScanStart.Name = "butFreqScanStart"
        Me.butFreqScanStart.Size = New System.Drawing.Size(45, 20)
        Me.butFreqScanStart.TabIndex = 0
        Me.butFreqScanStart.TabStop = False
        Me.butFreqScanStart.Text = "Start"
        Me.ToolTip1.SetToolTip(Me.butFreqScanStart, "Start Frequency Scan")
        Me.butFreqScanStart.UseVisualStyleBackColor = False
        '
        'rbMemoryScan
        '
        Me.rbMemoryScan.AutoSize = True
        Me.rbMemoryScan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbMemoryScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMemoryScan.Location = New System.Drawing.Point(10, 68)
        Me.rbMemoryScan.Name = "rbMemoryScan"
        Me.rbMemoryScan.Size = New System.Drawing.Size(90, 17)
        Me.rbMemoryScan.TabIndex = 3
        Me.rbMemoryScan.Text = "Memory Scan"
        Me.ToolTip1.SetToolTip(Me.rbMemoryScan, "Memory Scan Tuning Select")
        Me.rbMemoryScan.UseVisualStyleBackColor = True
        '
        'rbFrequencyScan
        '
        Me.rbFrequencyScan.AutoSize = True
        Me.rbFrequencyScan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbFrequencyScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFrequencyScan.Location = New System.Drawing.Point(10, 52)
        Me.rbFrequencyScan.Name = "rbFrequencyScan"
        Me.rbFrequencyScan.Size = New System.Drawing.Size(103, 17)
        Me.rbFrequencyScan.TabIndex = 2
        Me.rbFrequencyScan.Text = "Frequency Scan"
        Me.ToolTip1.SetToolTip(Me.rbFrequencyScan, "Frequency Scan Tuning Select")
        Me.rbFrequencyScan.UseVisualStyleBackColor = True
        '
        'rbManualTune
        '
        Me.rbManualTune.AutoSize = True
        Me.rbManualTune.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbManualTune.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbManualTune.Location = New System.Drawing.Point(10, 36)
        Me.rbManualTune.Name = "rbManualTune"
        Me.rbManualTune.Size = New System.Drawing.Size(88, 17)
        Me.rbManualTune.TabIndex = 1
        Me.rbManualTune.Text = "Manual Tune"
        Me.ToolTip1.SetToolTip(Me.rbManualTune, "Manual Tuning Select")
        Me.rbManualTune.UseVisualStyleBackColor = True
        '
        'txtTuningMode
        '
        Me.txtTuningMode.BackColor = System.Drawing.SystemColors.Control
        Me.txtTuningMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTuningMode.ForeColor = System.Drawing.Color.Blue
        Me.txtTuningMode.Location = New System.Drawing.Point(10, 15)
        Me.txtTuningMode.Name = "txtTuningMode"
        Me.txtTuningMode.ReadOnly = True
        Me.txtTuningMode.Size = New System.Drawing.Size(150, 20)
        Me.txtTuningMode.TabIndex = 0
        Me.txtTuningMode.TabStop = False
        '
        'grpMemDisplay
        '
        Me.grpMemDisplay.Controls.Add(Me.txtMemTuned)
        Me.grpMemDisplay.Controls.Add(Me.txtMemTime2)
        Me.grpMemDisplay.Controls.Add(Me.txtMemTime1)
        Me.grpMemDisplay.Controls.Add(Me.Label2)
        Me.grpMemDisplay.Controls.Add(Me.lblTime1)
        Me.grpMemDisplay.Controls.Add(Me.txtMemBand)
        Me.grpMemDisplay.Controls.Add(Me.lblMemBand)
        Me.grpMemDisplay.Controls.Add(Me.lblMemMode)
        Me.grpMemDisplay.Controls.Add(Me.lblMemFreq)
        Me.grpMemDisplay.Controls.Add(Me.lblMem)
        Me.grpMemDisplay.Controls.Add(Me.txtMemComment)
        Me.grpMemDisplay.Controls.Add(Me.txtMemMode)
        Me.grpMemDisplay.Controls.Add(Me.txtMemFreq)
        Me.grpMemDisplay.Controls.Add(Me.txtMemNum)
        Me.grpMemDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMemDisplay.Location = New System.Drawing.Point(450, 77)
        Me.grpMemDisplay.Name = "grpMemDisplay"
        Me.grpMemDisplay.Size = New System.Drawing.Size(215, 98)
        Me.grpMemDisplay.TabIndex = 25
        Me.grpMemDisplay.TabStop = False
        Me.grpMemDisplay.Text = "Memory Display"
        Me.ToolTip1.SetToolTip(Me.grpMemDisplay, "Memory Display Group - displays current memory information")
        '
        'txtMemTuned
        '
        Me.txtMemTuned.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemTuned.Location = New System.Drawing.Point(165, 52)
        Me.txtMemTuned.Name = "txtMemTuned"
        Me.txtMemTuned.ReadOnly = True
        Me.txtMemTuned.Size = New System.Drawing.Size(40, 20)
        Me.txtMemTuned.TabIndex = 13
        '
        'txtMemTime2
        '
        Me.txtMemTime2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemTime2.Location = New System.Drawing.Point(120, 52)
        Me.txtMemTime2.Name = "txtMemTime2"
        Me.txtMemTime2.ReadOnly = True
        Me.txtMemTime2.Size = New System.Drawing.Size(40, 20)
        Me.txtMemTime2.TabIndex = 12
        '
        'txtMemTime1
        '
        Me.txtMemTime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemTime1.Location = New System.Drawing.Point(43, 52)
        Me.txtMemTime1.Name = "txtMemTime1"
        Me.txtMemTime1.ReadOnly = True
        Me.txtMemTime1.Size = New System.Drawing.Size(40, 20)
        Me.txtMemTime1.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(84, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Time2"
        '
        'lblTime1
        '
        Me.lblTime1.AutoSize = True
        Me.lblTime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime1.Location = New System.Drawing.Point(8, 55)
        Me.lblTime1.Name = "lblTime1"
        Me.lblTime1.Size = New System.Drawing.Size(36, 13)
        Me.lblTime1.TabIndex = 9
        Me.lblTime1.Text = "Time1"
        '
        'txtMemBand
        '
        Me.txtMemBand.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMemBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemBand.Location = New System.Drawing.Point(165, 28)
        Me.txtMemBand.Name = "txtMemBand"
        Me.txtMemBand.ReadOnly = True
        Me.txtMemBand.Size = New System.Drawing.Size(40, 20)
        Me.txtMemBand.TabIndex = 8
        Me.txtMemBand.TabStop = False
        Me.txtMemBand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMemBand, "Current memory stored Band (derived from frequency)")
        '
        'lblMemBand
        '
        Me.lblMemBand.AutoSize = True
        Me.lblMemBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMemBand.Location = New System.Drawing.Point(161, 14)
        Me.lblMemBand.Name = "lblMemBand"
        Me.lblMemBand.Size = New System.Drawing.Size(32, 13)
        Me.lblMemBand.TabIndex = 7
        Me.lblMemBand.Text = "Band"
        Me.ToolTip1.SetToolTip(Me.lblMemBand, "Current memory stored Band (derived from frequency)")
        '
        'lblMemMode
        '
        Me.lblMemMode.AutoSize = True
        Me.lblMemMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMemMode.Location = New System.Drawing.Point(117, 14)
        Me.lblMemMode.Name = "lblMemMode"
        Me.lblMemMode.Size = New System.Drawing.Size(34, 13)
        Me.lblMemMode.TabIndex = 6
        Me.lblMemMode.Text = "Mode"
        Me.ToolTip1.SetToolTip(Me.lblMemMode, "Current memory stored Mode")
        '
        'lblMemFreq
        '
        Me.lblMemFreq.AutoSize = True
        Me.lblMemFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMemFreq.Location = New System.Drawing.Point(40, 14)
        Me.lblMemFreq.Name = "lblMemFreq"
        Me.lblMemFreq.Size = New System.Drawing.Size(57, 13)
        Me.lblMemFreq.TabIndex = 5
        Me.lblMemFreq.Text = "Frequency"
        Me.ToolTip1.SetToolTip(Me.lblMemFreq, "Current memory stored Frequency")
        '
        'lblMem
        '
        Me.lblMem.AutoSize = True
        Me.lblMem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMem.Location = New System.Drawing.Point(8, 14)
        Me.lblMem.Name = "lblMem"
        Me.lblMem.Size = New System.Drawing.Size(30, 13)
        Me.lblMem.TabIndex = 4
        Me.lblMem.Text = "Mem"
        Me.ToolTip1.SetToolTip(Me.lblMem, "Current memory Location")
        '
        'txtMemComment
        '
        Me.txtMemComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemComment.ForeColor = System.Drawing.Color.Black
        Me.txtMemComment.Location = New System.Drawing.Point(10, 75)
        Me.txtMemComment.Name = "txtMemComment"
        Me.txtMemComment.ReadOnly = True
        Me.txtMemComment.Size = New System.Drawing.Size(195, 20)
        Me.txtMemComment.TabIndex = 3
        Me.txtMemComment.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtMemComment, "Current memory comment  OR new memory comment ")
        '
        'txtMemMode
        '
        Me.txtMemMode.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMemMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemMode.ForeColor = System.Drawing.Color.Blue
        Me.txtMemMode.Location = New System.Drawing.Point(120, 28)
        Me.txtMemMode.Name = "txtMemMode"
        Me.txtMemMode.ReadOnly = True
        Me.txtMemMode.Size = New System.Drawing.Size(35, 20)
        Me.txtMemMode.TabIndex = 2
        Me.txtMemMode.TabStop = False
        Me.txtMemMode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMemMode, "Current memory stored Mode")
        '
        'txtMemFreq
        '
        Me.txtMemFreq.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMemFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemFreq.ForeColor = System.Drawing.Color.Blue
        Me.txtMemFreq.Location = New System.Drawing.Point(43, 28)
        Me.txtMemFreq.Name = "txtMemFreq"
        Me.txtMemFreq.ReadOnly = True
        Me.txtMemFreq.Size = New System.Drawing.Size(70, 20)
        Me.txtMemFreq.TabIndex = 1
        Me.txtMemFreq.TabStop = False
        Me.txtMemFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMemFreq, "Current memory stored Frequency")
        '
        'txtMemNum
        '
        Me.txtMemNum.Cursor = System.Windows.Forms.Cursors.No
        Me.txtMemNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMemNum.ForeColor = System.Drawing.Color.Black
        Me.txtMemNum.Location = New System.Drawing.Point(10, 28)
        Me.txtMemNum.Name = "txtMemNum"
        Me.txtMemNum.ReadOnly = True
        Me.txtMemNum.Size = New System.Drawing.Size(25, 20)
        Me.txtMemNum.TabIndex = 0
        Me.txtMemNum.TabStop = False
        Me.txtMemNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMemNum, "Current memory Location")
        '
        'gpClock
        '
        Me.gpClock.Controls.Add(Me.lblLocalTime)
        Me.gpClock.Controls.Add(Me.lblGMT)
        Me.gpClock.Controls.Add(Me.txtClockGMT)
        Me.gpClock.Controls.Add(Me.txtClock)
        Me.gpClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpClock.Location = New System.Drawing.Point(10, 115)
        Me.gpClock.Name = "gpClock"
        Me.gpClock.Size = New System.Drawing.Size(215, 60)
        Me.gpClock.TabIndex = 26
        Me.gpClock.TabStop = False
        Me.gpClock.Text = "Clock Display"
        Me.ToolTip1.SetToolTip(Me.gpClock, "Clock Display Group - display Local and GMT / UTC times as determined by your  PC" & _
                " regional settings")
        '
        'lblLocalTime
        '
        Me.lblLocalTime.AutoSize = True
        Me.lblLocalTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalTime.Location = New System.Drawing.Point(140, 20)
        Me.lblLocalTime.Name = "lblLocalTime"
        Me.lblLocalTime.Size = New System.Drawing.Size(41, 13)
        Me.lblLocalTime.TabIndex = 25
        Me.lblLocalTime.Text = "LOCAL"
        Me.ToolTip1.SetToolTip(Me.lblLocalTime, "Displays Local time as define by PC regional settings")
        '
        'lblGMT
        '
        Me.lblGMT.AutoSize = True
        Me.lblGMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGMT.Location = New System.Drawing.Point(140, 40)
        Me.lblGMT.Name = "lblGMT"
        Me.lblGMT.Size = New System.Drawing.Size(64, 13)
        Me.lblGMT.TabIndex = 24
        Me.lblGMT.Text = "GMT / UTC"
        Me.ToolTip1.SetToolTip(Me.lblGMT, "Displays GMT / UTC time")
        '
        'txtClockGMT
        '
        Me.txtClockGMT.BackColor = System.Drawing.SystemColors.Control
        Me.txtClockGMT.Cursor = System.Windows.Forms.Cursors.No
        Me.txtClockGMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClockGMT.ForeColor = System.Drawing.Color.Red
        Me.txtClockGMT.Location = New System.Drawing.Point(10, 37)
        Me.txtClockGMT.Name = "txtClockGMT"
        Me.txtClockGMT.ReadOnly = True
        Me.txtClockGMT.Size = New System.Drawing.Size(130, 20)
        Me.txtClockGMT.TabIndex = 23
        Me.txtClockGMT.TabStop = False
        Me.txtClockGMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtClockGMT, "Displays GMT / UTC time")
        '
        'gpComControl
        '
        Me.gpComControl.Controls.Add(Me.cbPortSelect)
        Me.gpComControl.Controls.Add(Me.txtPort)
        Me.gpComControl.Controls.Add(Me.ShapeContainer2)
        Me.gpComControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpComControl.Location = New System.Drawing.Point(670, 369)
        Me.gpComControl.Name = "gpComControl"
        Me.gpComControl.Size = New System.Drawing.Size(170, 40)
        Me.gpComControl.TabIndex = 27
        Me.gpComControl.TabStop = False
        Me.gpComControl.Text = "Com Port Control"
        Me.ToolTip1.SetToolTip(Me.gpComControl, "Comm Port Group - controls Comm port")
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.ComLight})
        Me.ShapeContainer2.Size = New System.Drawing.Size(164, 21)
        Me.ShapeContainer2.TabIndex = 1
        Me.ShapeContainer2.TabStop = False
        '
        'ComLight
        '
        Me.ComLight.BackColor = System.Drawing.Color.Transparent
        Me.ComLight.FillColor = System.Drawing.Color.Green
        Me.ComLight.FillGradientColor = System.Drawing.Color.Transparent
        Me.ComLight.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.ComLight.Location = New System.Drawing.Point(144, 5)
        Me.ComLight.Name = "ComLight"
        Me.ComLight.Size = New System.Drawing.Size(10, 10)
        '
        'grpMemMatch
        '
        Me.grpMemMatch.Controls.Add(Me.txtMemMatch)
        Me.grpMemMatch.Controls.Add(Me.MemFreqHigh)
        Me.grpMemMatch.Controls.Add(Me.MemFreqLow)
        Me.grpMemMatch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpMemMatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMemMatch.Location = New System.Drawing.Point(450, 36)
        Me.grpMemMatch.Name = "grpMemMatch"
        Me.grpMemMatch.Size = New System.Drawing.Size(215, 38)
        Me.grpMemMatch.TabIndex = 28
        Me.grpMemMatch.TabStop = False
        Me.grpMemMatch.Text = "Memory Match"
        Me.ToolTip1.SetToolTip(Me.grpMemMatch, "Memory Match Group - displays Proximity to a stored Memory Location")
        '
        'MemFreqHigh
        '
        Me.MemFreqHigh.Location = New System.Drawing.Point(122, 18)
        Me.MemFreqHigh.MarqueeAnimationSpeed = 1
        Me.MemFreqHigh.Maximum = 10
        Me.MemFreqHigh.Name = "MemFreqHigh"
        Me.MemFreqHigh.Size = New System.Drawing.Size(82, 12)
        Me.MemFreqHigh.Step = 1
        Me.MemFreqHigh.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.MemFreqHigh, "Frequency distance above Memory Location")
        Me.MemFreqHigh.Value = 5
        '
        'MemFreqLow
        '
        Me.MemFreqLow.Location = New System.Drawing.Point(10, 18)
        Me.MemFreqLow.MarqueeAnimationSpeed = 1
        Me.MemFreqLow.Maximum = 10
        Me.MemFreqLow.Name = "MemFreqLow"
        Me.MemFreqLow.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MemFreqLow.RightToLeftLayout = True
        Me.MemFreqLow.Size = New System.Drawing.Size(82, 12)
        Me.MemFreqLow.Step = 1
        Me.MemFreqLow.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.MemFreqLow, "Frequency distance below Memory Location")
        '
        'grpFreqBar
        '
        Me.grpFreqBar.Controls.Add(Me.FrequencyBar)
        Me.grpFreqBar.Controls.Add(Me.lblFreqBar2)
        Me.grpFreqBar.Controls.Add(Me.lblFreqBar1)
        Me.grpFreqBar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFreqBar.Location = New System.Drawing.Point(10, 36)
        Me.grpFreqBar.Name = "grpFreqBar"
        Me.grpFreqBar.Size = New System.Drawing.Size(435, 38)
        Me.grpFreqBar.TabIndex = 30
        Me.grpFreqBar.TabStop = False
        Me.grpFreqBar.Text = "Frequency Bar"
        Me.ToolTip1.SetToolTip(Me.grpFreqBar, "Frequency Bar Group - graphically displays currently tuned Frequency within a ran" & _
                "ge")
        '
        'FrequencyBar
        '
        Me.FrequencyBar.Location = New System.Drawing.Point(45, 17)
        Me.FrequencyBar.Name = "FrequencyBar"
        Me.FrequencyBar.Size = New System.Drawing.Size(344, 13)
        Me.FrequencyBar.Step = 1
        Me.FrequencyBar.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.FrequencyBar, "Displays Frequency position between upper and lower Bar limits ")
        '
        'lblFreqBar2
        '
        Me.lblFreqBar2.AutoSize = True
        Me.lblFreqBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqBar2.Location = New System.Drawing.Point(392, 20)
        Me.lblFreqBar2.Name = "lblFreqBar2"
        Me.lblFreqBar2.Size = New System.Drawing.Size(16, 13)
        Me.lblFreqBar2.TabIndex = 2
        Me.lblFreqBar2.Text = "f2"
        Me.lblFreqBar2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lblFreqBar2, "Displays Upper Bar Frequency")
        '
        'lblFreqBar1
        '
        Me.lblFreqBar1.AutoSize = True
        Me.lblFreqBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqBar1.Location = New System.Drawing.Point(1, 20)
        Me.lblFreqBar1.Name = "lblFreqBar1"
        Me.lblFreqBar1.Size = New System.Drawing.Size(16, 13)
        Me.lblFreqBar1.TabIndex = 1
        Me.lblFreqBar1.Text = "f1"
        Me.lblFreqBar1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblFreqBar1, "Displays Lower Bar Frequency")
        '
        'grpScratchPad
        '
        Me.grpScratchPad.Controls.Add(Me.lblScratchMode)
        Me.grpScratchPad.Controls.Add(Me.lblScratchFreq)
        Me.grpScratchPad.Controls.Add(Me.butScratchRecall)
        Me.grpScratchPad.Controls.Add(Me.butScratchSave)
        Me.grpScratchPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpScratchPad.Location = New System.Drawing.Point(10, 77)
        Me.grpScratchPad.Name = "grpScratchPad"
        Me.grpScratchPad.Size = New System.Drawing.Size(215, 38)
        Me.grpScratchPad.TabIndex = 31
        Me.grpScratchPad.TabStop = False
        Me.grpScratchPad.Text = "Scratch Pad"
        Me.ToolTip1.SetToolTip(Me.grpScratchPad, "Scratch Pad Group - contols here allow the instant saving and recall of currently" & _
                " tuned Frequency and Mode")
        '
        'lblScratchMode
        '
        Me.lblScratchMode.AutoSize = True
        Me.lblScratchMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScratchMode.Location = New System.Drawing.Point(7, 23)
        Me.lblScratchMode.Name = "lblScratchMode"
        Me.lblScratchMode.Size = New System.Drawing.Size(22, 13)
        Me.lblScratchMode.TabIndex = 3
        Me.lblScratchMode.Text = "Sm"
        Me.ToolTip1.SetToolTip(Me.lblScratchMode, "Displays stored Mode")
        '
        'lblScratchFreq
        '
        Me.lblScratchFreq.AutoSize = True
        Me.lblScratchFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScratchFreq.Location = New System.Drawing.Point(7, 12)
        Me.lblScratchFreq.Name = "lblScratchFreq"
        Me.lblScratchFreq.Size = New System.Drawing.Size(17, 13)
        Me.lblScratchFreq.TabIndex = 2
        Me.lblScratchFreq.Text = "Sf"
        Me.ToolTip1.SetToolTip(Me.lblScratchFreq, "Displays stored Frequency")
        '
        'butScratchRecall
        '
        Me.butScratchRecall.BackColor = System.Drawing.Color.LimeGreen
        Me.butScratchRecall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butScratchRecall.Enabled = False
        Me.butScratchRecall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butScratchRecall.Location = New System.Drawing.Point(155, 11)
        Me.butScratchRecall.Name = "butScratchRecall"
        Me.butScratchRecall.Size = New System.Drawing.Size(50, 20)
        Me.butScratchRecall.TabIndex = 1
        Me.butScratchRecall.TabStop = False
        Me.butScratchRecall.Text = "Recall"
        Me.ToolTip1.SetToolTip(Me.butScratchRecall, "Recalls and Sets previously saved Frequency and  Mode")
        Me.butScratchRecall.UseVisualStyleBackColor = False
        '
        'butScratchSave
        '
        Me.butScratchSave.BackColor = System.Drawing.Color.Tomato
        Me.butScratchSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butScratchSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butScratchSave.Location = New System.Drawing.Point(99, 11)
        Me.butScratchSave.Name = "butScratchSave"
        Me.butScratchSave.Size = New System.Drawing.Size(50, 20)
        Me.butScratchSave.TabIndex = 0
        Me.butScratchSave.TabStop = False
        Me.butScratchSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.butScratchSave, "Save - saves currently tuned Frequency and Mode")
        Me.butScratchSave.UseVisualStyleBackColor = False
        '
        'grpNotepad
        '
        Me.grpNotepad.Controls.Add(Me.lblNotepadSize)
        Me.grpNotepad.Controls.Add(Me.butNotepadTop)
        Me.grpNotepad.Controls.Add(Me.butNotepadBot)
        Me.grpNotepad.Controls.Add(Me.butNotePadRestore)
        Me.grpNotepad.Controls.Add(Me.butNotepadClear)
        Me.grpNotepad.Controls.Add(Me.txtNotepad)
        Me.grpNotepad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNotepad.Location = New System.Drawing.Point(10, 411)
        Me.grpNotepad.Name = "grpNotepad"
        Me.grpNotepad.Size = New System.Drawing.Size(830, 127)
        Me.grpNotepad.TabIndex = 32
        Me.grpNotepad.TabStop = False
        Me.grpNotepad.Text = "Notepad (double click to date, time, frequency, and mode stamp)"
        Me.ToolTip1.SetToolTip(Me.grpNotepad, "Notepad Group - display and control of the User Notepad ")
        '
        'lblNotepadSize
        '
        Me.lblNotepadSize.AutoSize = True
        Me.lblNotepadSize.Location = New System.Drawing.Point(390, 1)
        Me.lblNotepadSize.Name = "lblNotepadSize"
        Me.lblNotepadSize.Size = New System.Drawing.Size(92, 13)
        Me.lblNotepadSize.TabIndex = 13
        Me.lblNotepadSize.Text = "lblNotepadSize"
        '
        'butNotepadTop
        '
        Me.butNotepadTop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butNotepadTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNotepadTop.Location = New System.Drawing.Point(760, 15)
        Me.butNotepadTop.Name = "butNotepadTop"
        Me.butNotepadTop.Size = New System.Drawing.Size(60, 20)
        Me.butNotepadTop.TabIndex = 12
        Me.butNotepadTop.Text = "Top"
        Me.ToolTip1.SetToolTip(Me.butNotepadTop, "Scroll to Top of Notepad")
        Me.butNotepadTop.UseVisualStyleBackColor = True
        '
        'butNotepadBot
        '
        Me.butNotepadBot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butNotepadBot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNotepadBot.Location = New System.Drawing.Point(760, 41)
        Me.butNotepadBot.Name = "butNotepadBot"
        Me.butNotepadBot.Size = New System.Drawing.Size(60, 20)
        Me.butNotepadBot.TabIndex = 11
        Me.butNotepadBot.Text = "Bottom"
        Me.ToolTip1.SetToolTip(Me.butNotepadBot, "Scroll to Bottom of Notepad")
        Me.butNotepadBot.UseVisualStyleBackColor = True
        '
        'butNotePadRestore
        '
        Me.butNotePadRestore.BackColor = System.Drawing.Color.MediumTurquoise
        Me.butNotePadRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butNotePadRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNotePadRestore.Location = New System.Drawing.Point(760, 103)
        Me.butNotePadRestore.Name = "butNotePadRestore"
        Me.butNotePadRestore.Size = New System.Drawing.Size(60, 20)
        Me.butNotePadRestore.TabIndex = 2
        Me.butNotePadRestore.TabStop = False
        Me.butNotePadRestore.Text = "Restore"
        Me.ToolTip1.SetToolTip(Me.butNotePadRestore, "Restore Notepad data after a Clear")
        Me.butNotePadRestore.UseVisualStyleBackColor = False
        '
        'butNotepadClear
        '
        Me.butNotepadClear.BackColor = System.Drawing.Color.Tomato
        Me.butNotepadClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butNotepadClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNotepadClear.Location = New System.Drawing.Point(760, 77)
        Me.butNotepadClear.Name = "butNotepadClear"
        Me.butNotepadClear.Size = New System.Drawing.Size(60, 20)
        Me.butNotepadClear.TabIndex = 1
        Me.butNotepadClear.TabStop = False
        Me.butNotepadClear.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.butNotepadClear, "Clear Notepad data")
        Me.butNotepadClear.UseVisualStyleBackColor = False
        '
        'txtNotepad
        '
        Me.txtNotepad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtNotepad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotepad.Location = New System.Drawing.Point(10, 15)
        Me.txtNotepad.MaxLength = 2147483647
        Me.txtNotepad.Multiline = True
        Me.txtNotepad.Name = "txtNotepad"
        Me.txtNotepad.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotepad.Size = New System.Drawing.Size(744, 108)
        Me.txtNotepad.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtNotepad, "Notepad Input Area - mouse left button double click will date, time and frequency" & _
                " stamp entry")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserFileTuneToolStripMenuItem, Me.UserTimedTuneToolStripMenuItem, Me.MemoryToolStripMenuItem, Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(849, 24)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.ToolTip1.SetToolTip(Me.MenuStrip1, "Menu Bar")
        '
        'UserFileTuneToolStripMenuItem
        '
        Me.UserFileTuneToolStripMenuItem.Name = "UserFileTuneToolStripMenuItem"
        Me.UserFileTuneToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.UserFileTuneToolStripMenuItem.Text = "User File Tune"
        '
        'UserTimedTuneToolStripMenuItem
        '
        Me.UserTimedTuneToolStripMenuItem.Name = "UserTimedTuneToolStripMenuItem"
        Me.UserTimedTuneToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.UserTimedTuneToolStripMenuItem.Text = "User Timed Tune"
        '
        'MemoryToolStripMenuItem
        '
        Me.MemoryToolStripMenuItem.Name = "MemoryToolStripMenuItem"
        Me.MemoryToolStripMenuItem.Size = New System.Drawing.Size(125, 20)
        Me.MemoryToolStripMenuItem.Text = "Local Memory Tune"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.BackColor = System.Drawing.Color.LightBlue
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.AboutToolStripMenuItem.ToolTipText = "About HF150"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'formMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(849, 544)
        Me.Controls.Add(Me.grpNotepad)
        Me.Controls.Add(Me.gpClock)
        Me.Controls.Add(Me.grpScratchPad)
        Me.Controls.Add(Me.grpFreqBar)
        Me.Controls.Add(Me.grpMemMatch)
        Me.Controls.Add(Me.gpComControl)
        Me.Controls.Add(Me.grpMemDisplay)
        Me.Controls.Add(Me.grpTuningControl)
        Me.Controls.Add(Me.grpFreqDisplay)
        Me.Controls.Add(Me.grpMemory)
        Me.Controls.Add(Me.grpFrequency)
        Me.Controls.Add(Me.grpMode)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(865, 580)
        Me.MinimumSize = New System.Drawing.Size(865, 580)
        Me.Name = "formMain"
        Me.Text = "HF150 Control Program  (C) Sam Example 2009 - 2011"
        Me.grpMode.ResumeLayout(False)
        Me.grpMode.PerformLayout()
        Me.grpFrequency.ResumeLayout(False)
        Me.grpFrequency.PerformLayout()
        Me.grpMemory.ResumeLayout(False)
        Me.grpMemory.PerformLayout()
        Me.grpMemLocal.ResumeLayout(False)
        Me.grpFastTune.ResumeLayout(False)
        Me.grpMemHF150.ResumeLayout(False)
        Me.grpFreqDisplay.ResumeLayout(False)
        Me.grpFreqDisplay.PerformLayout()
        Me.grpTuningControl.ResumeLayout(False)
        Me.grpTuningControl.PerformLayout()
        Me.grpMemScan.ResumeLayout(False)
        Me.grpMemScan.PerformLayout()
        Me.grpFreqScan.ResumeLayout(False)
        Me.grpFreqScan.PerformLayout()
        Me.grpMemDisplay.ResumeLayout(False)
        Me.grpMemDisplay.PerformLayout()
        Me.gpClock.ResumeLayout(False)
        Me.gpClock.PerformLayout()
        Me.gpComControl.ResumeLayout(False)
        Me.gpComControl.PerformLayout()
        Me.grpMemMatch.ResumeLayout(False)
        Me.grpMemMatch.PerformLayout()
        Me.grpFreqBar.ResumeLayout(False)
        Me.grpFreqBar.PerformLayout()
        Me.grpScratchPad.ResumeLayout(False)
        Me.grpScratchPad.PerformLayout()
        Me.grpNotepad.ResumeLayout(False)
        Me.grpNotepad.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
