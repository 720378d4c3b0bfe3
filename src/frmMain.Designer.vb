Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.openFD = New System.Windows.Forms.OpenFileDialog
        Me.saveFD = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveProgramAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDisconnect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCommSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDefineAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStartProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStopProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUploadProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClearMemory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutostart = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutostartDisable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutostartEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuErrorCode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuManual = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWebPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSave = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkOutput8 = New System.Windows.Forms.CheckBox
        Me.chkOutput7 = New System.Windows.Forms.CheckBox
        Me.chkOutput6 = New System.Windows.Forms.CheckBox
        Me.chkOutput5 = New System.Windows.Forms.CheckBox
        Me.chkOutput4 = New System.Windows.Forms.CheckBox
        Me.chkOutput3 = New System.Windows.Forms.CheckBox
        Me.chkOutput2 = New System.Windows.Forms.CheckBox
        Me.chkOutput1 = New System.Windows.Forms.CheckBox
        Me.chkInput6 = New System.Windows.Forms.CheckBox
        Me.chkInput5 = New System.Windows.Forms.CheckBox
        Me.chkInput4 = New System.Windows.Forms.CheckBox
        Me.chkInput3 = New System.Windows.Forms.CheckBox
        Me.chkInput2 = New System.Windows.Forms.CheckBox
        Me.chkInput1 = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmdVerifyParameters = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblError = New System.Windows.Forms.Label
        Me.lblEncoderPosition1 = New System.Windows.Forms.Label
        Me.lblPosition = New System.Windows.Forms.Label
        Me.lblMotorCurrent = New System.Windows.Forms.Label
        Me.lblDirection = New System.Windows.Forms.Label
        Me.lblJogSpeed = New System.Windows.Forms.Label
        Me.lblMaxSpeed = New System.Windows.Forms.Label
        Me.lblBaseSpeed = New System.Windows.Forms.Label
        Me.lblAcceleration = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtAbsolutePosition = New System.Windows.Forms.TextBox
        Me.txtSendRelative = New System.Windows.Forms.TextBox
        Me.cmdStopHard = New System.Windows.Forms.Button
        Me.cmdStopSoft = New System.Windows.Forms.Button
        Me.cmdSlew = New System.Windows.Forms.Button
        Me.cmdAbsolutePosition = New System.Windows.Forms.Button
        Me.cmdSendRelative = New System.Windows.Forms.Button
        Me.cmdHomeType0 = New System.Windows.Forms.Button
        Me.cmdHomeType1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSendPosition = New System.Windows.Forms.TextBox
        Me.txtSendJog = New System.Windows.Forms.TextBox
        Me.txtSendMax = New System.Windows.Forms.TextBox
        Me.txtSendBase = New System.Windows.Forms.TextBox
        Me.txtSendAccel = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.optCCW = New System.Windows.Forms.RadioButton
        Me.optCW = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.optMotorCurrentOff = New System.Windows.Forms.RadioButton
        Me.optMotorCurrentOn = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdSendAccel = New System.Windows.Forms.Button
        Me.cmdSendPosition = New System.Windows.Forms.Button
        Me.cmdSendBase = New System.Windows.Forms.Button
        Me.cmdSendMax = New System.Windows.Forms.Button
        Me.cmdSendJog = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblRegistrationIndex = New System.Windows.Forms.Label
        Me.lblOutputCounts = New System.Windows.Forms.Label
        Me.lblOutputSteps = New System.Windows.Forms.Label
        Me.lblOutputPosition = New System.Windows.Forms.Label
        Me.lblEncoderPosition = New System.Windows.Forms.Label
        Me.lblEncoderWindow = New System.Windows.Forms.Label
        Me.lblEncoderRetries = New System.Windows.Forms.Label
        Me.lblMotorRatio = New System.Windows.Forms.Label
        Me.lblEncoderDelay = New System.Windows.Forms.Label
        Me.cmdVerifyParameters1 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSendRegistrationIndex = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.optIndexOnTheFlyOff = New System.Windows.Forms.RadioButton
        Me.optIndexOnTheFlyOn = New System.Windows.Forms.RadioButton
        Me.cmdSendRegistrationIndex = New System.Windows.Forms.Button
        Me.cmdSlew2 = New System.Windows.Forms.Button
        Me.cmdStopHard3 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSendRelative2 = New System.Windows.Forms.TextBox
        Me.txtSendNumberOfOutputs = New System.Windows.Forms.TextBox
        Me.txtSendStepsBetweenOutputs = New System.Windows.Forms.TextBox
        Me.txtSendOutputPosition = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.optOutputOnTheFlyOff = New System.Windows.Forms.RadioButton
        Me.optOutputOnTheFlyOn = New System.Windows.Forms.RadioButton
        Me.cmdSendOutputPosition = New System.Windows.Forms.Button
        Me.cmdStopHard2 = New System.Windows.Forms.Button
        Me.cmdResetPosition = New System.Windows.Forms.Button
        Me.cmdSendStepsBetweenOutputs = New System.Windows.Forms.Button
        Me.cmdSendNumberOfOutputs = New System.Windows.Forms.Button
        Me.cmdSendRelative2 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtSendWindow = New System.Windows.Forms.TextBox
        Me.txtSendRetries = New System.Windows.Forms.TextBox
        Me.txtSendRatio = New System.Windows.Forms.TextBox
        Me.txtSendDelay = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.optEncoderOff = New System.Windows.Forms.RadioButton
        Me.optEncoderOn = New System.Windows.Forms.RadioButton
        Me.cmdSendDelay = New System.Windows.Forms.Button
        Me.cmdSendReset = New System.Windows.Forms.Button
        Me.cmdSendRatio = New System.Windows.Forms.Button
        Me.cmdSendRetries = New System.Windows.Forms.Button
        Me.cmdSendWindow = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtAnalogSpeedHigh = New System.Windows.Forms.TextBox
        Me.txtAnalogSpeedLow = New System.Windows.Forms.TextBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.optAnalogSpeedOff = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedOn = New System.Windows.Forms.RadioButton
        Me.cmdAnalogSpeedLow = New System.Windows.Forms.Button
        Me.cmdAnalogSpeedHigh = New System.Windows.Forms.Button
        Me.cmdSetAnalogSpeed = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtAnalogPositionHigh = New System.Windows.Forms.TextBox
        Me.txtAnalogPositionLow = New System.Windows.Forms.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.optAnalogPositionOff = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionOn = New System.Windows.Forms.RadioButton
        Me.cmdAnalogPositionLow = New System.Windows.Forms.Button
        Me.cmdAnalogPositionHigh = New System.Windows.Forms.Button
        Me.cmdSetAnalogPosition = New System.Windows.Forms.Button
        Me.cmdStopHard4 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.lblThumbwheelIndex = New System.Windows.Forms.Label
        Me.lblAnalogPositionUpper = New System.Windows.Forms.Label
        Me.lblAnalogPosition = New System.Windows.Forms.Label
        Me.lblAnalogPositionLower = New System.Windows.Forms.Label
        Me.lblAnalogSpeedUpper = New System.Windows.Forms.Label
        Me.lblAnalogSpeed = New System.Windows.Forms.Label
        Me.lblAnalogSpeedLower = New System.Windows.Forms.Label
        Me.cmdVerifyParameters2 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.optThumbwheelOff = New System.Windows.Forms.RadioButton
        Me.optThumbwheelOn = New System.Windows.Forms.RadioButton
        Me.cmdThumbwheelIndex = New System.Windows.Forms.Button
        Me.cmdStopHard5 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lblCurrentCommand = New System.Windows.Forms.Label
        Me.lblBytesUsed = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdInsert = New System.Windows.Forms.Button
        Me.cmdChange = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.lblCurrentFile = New System.Windows.Forms.Label
        Me.cmdStop = New System.Windows.Forms.Button
        Me.cmdRun = New System.Windows.Forms.Button
        Me.cmdDisableAutostart = New System.Windows.Forms.Button
        Me.cmdEnableAutostart = New System.Windows.Forms.Button
        Me.cmdUpload = New System.Windows.Forms.Button
        Me.cmdView = New System.Windows.Forms.Button
        Me.cmdSend = New System.Windows.Forms.Button
        Me.dgView = New System.Windows.Forms.DataGridView
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdCalculator = New System.Windows.Forms.Button
        Me.cmdStopProgram = New System.Windows.Forms.Button
        Me.cmdConnect = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblConnected = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNew.Location = New System.Drawing.Point(68, 29)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 54)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdOpen.Location = New System.Drawing.Point(124, 29)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(50, 54)
        Me.cmdOpen.TabIndex = 2
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'openFD
        '
        Me.openFD.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSetup, Me.mnuProgram, Me.mnuEdit, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(929, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewProgram, Me.mnuOpenProgram, Me.mnuSaveProgramAs, Me.mnuPrint, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNewProgram
        '
        Me.mnuNewProgram.Name = "mnuNewProgram"
        Me.mnuNewProgram.Size = New System.Drawing.Size(163, 22)
        Me.mnuNewProgram.Text = "&New Program"
        '
        'mnuOpenProgram
        '
        Me.mnuOpenProgram.Name = "mnuOpenProgram"
        Me.mnuOpenProgram.Size = New System.Drawing.Size(163, 22)
        Me.mnuOpenProgram.Text = "&Open Program"
        '
        'mnuSaveProgramAs
        '
        Me.mnuSaveProgramAs.Name = "mnuSaveProgramAs"
        Me.mnuSaveProgramAs.Size = New System.Drawing.Size(163, 22)
        Me.mnuSaveProgramAs.Text = "&Save Program As"
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(163, 22)
        Me.mnuPrint.Text = "&Print"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(163, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuSetup
        '
        Me.mnuSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect, Me.mnuDisconnect, Me.mnuCommSettings, Me.mnuAxis})
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
        Me.mnuSetup.Text = "&Setup"
        '
        'mnuConnect
        '
        Me.mnuConnect.Name = "mnuConnect"
        Me.mnuConnect.Size = New System.Drawing.Size(170, 22)
        Me.mnuConnect.Text = "&Conenct"
        '
        'mnuDisconnect
        '
        Me.mnuDisconnect.Name = "mnuDisconnect"
        Me.mnuDisconnect.Size = New System.Drawing.Size(170, 22)
        Me.mnuDisconnect.Text = "&Disconnect"
        '
        'mnuCommSettings
        '
        Me.mnuCommSettings.Name = "mnuCommSettings"
        Me.mnuCommSettings.Size = New System.Drawing.Size(170, 22)
        Me.mnuCommSettings.Text = "Com &Port Settings"
        '
        'mnuAxis
        '
        Me.mnuAxis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectAxis, Me.mnuDefineAxis})
        Me.mnuAxis.Name = "mnuAxis"
        Me.mnuAxis.Size = New System.Drawing.Size(170, 22)
        Me.mnuAxis.Text = "&Axis"
        '
        'mnuSelectAxis
        '
        Me.mnuSelectAxis.Name = "mnuSelectAxis"
        Me.mnuSelectAxis.Size = New System.Drawing.Size(133, 22)
        Me.mnuSelectAxis.Text = "&Select Axis"
        '
        'mnuDefineAxis
        '
        Me.mnuDefineAxis.Name = "mnuDefineAxis"
        Me.mnuDefineAxis.Size = New System.Drawing.Size(133, 22)
        Me.mnuDefineAxis.Text = "&Define Axis"
        '
        'mnuProgram
        '
        Me.mnuProgram.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStartProgram, Me.mnuStopProgram, Me.mnuViewProgram, Me.mnuUploadProgram, Me.mnuClearMemory, Me.mnuAutostart})
        Me.mnuProgram.Name = "mnuProgram"
        Me.mnuProgram.Size = New System.Drawing.Size(65, 20)
        Me.mnuProgram.Text = "&Program"
        '
        'mnuStartProgram
        '
        Me.mnuStartProgram.Name = "mnuStartProgram"
        Me.mnuStartProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuStartProgram.Text = "&Start Program"
        '
        'mnuStopProgram
        '
        Me.mnuStopProgram.Name = "mnuStopProgram"
        Me.mnuStopProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuStopProgram.Text = "S&top Program"
        '
        'mnuViewProgram
        '
        Me.mnuViewProgram.Name = "mnuViewProgram"
        Me.mnuViewProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuViewProgram.Text = "&View Program"
        '
        'mnuUploadProgram
        '
        Me.mnuUploadProgram.Name = "mnuUploadProgram"
        Me.mnuUploadProgram.Size = New System.Drawing.Size(198, 22)
        Me.mnuUploadProgram.Text = "&Upload Program"
        '
        'mnuClearMemory
        '
        Me.mnuClearMemory.Name = "mnuClearMemory"
        Me.mnuClearMemory.Size = New System.Drawing.Size(198, 22)
        Me.mnuClearMemory.Text = "&Clear Program Memory"
        '
        'mnuAutostart
        '
        Me.mnuAutostart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAutostartDisable, Me.mnuAutostartEnable})
        Me.mnuAutostart.Name = "mnuAutostart"
        Me.mnuAutostart.Size = New System.Drawing.Size(198, 22)
        Me.mnuAutostart.Text = "&Autostart Program"
        '
        'mnuAutostartDisable
        '
        Me.mnuAutostartDisable.Name = "mnuAutostartDisable"
        Me.mnuAutostartDisable.Size = New System.Drawing.Size(112, 22)
        Me.mnuAutostartDisable.Text = "&Disable"
        '
        'mnuAutostartEnable
        '
        Me.mnuAutostartEnable.Name = "mnuAutostartEnable"
        Me.mnuAutostartEnable.Size = New System.Drawing.Size(112, 22)
        Me.mnuAutostartEnable.Text = "&Enable"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdd, Me.mnuChange, Me.mnuInsert, Me.mnuDelete})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuAdd
        '
        Me.mnuAdd.Name = "mnuAdd"
        Me.mnuAdd.Size = New System.Drawing.Size(115, 22)
        Me.mnuAdd.Text = "&Add"
        '
        'mnuChange
        '
        Me.mnuChange.Name = "mnuChange"
        Me.mnuChange.Size = New System.Drawing.Size(115, 22)
        Me.mnuChange.Text = "&Change"
        '
        'mnuInsert
        '
        Me.mnuInsert.Name = "mnuInsert"
        Me.mnuInsert.Size = New System.Drawing.Size(115, 22)
        Me.mnuInsert.Text = "&Insert"
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(115, 22)
        Me.mnuDelete.Text = "&Delete"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuErrorCode, Me.mnuManual, Me.mnuWebPage, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuErrorCode
        '
        Me.mnuErrorCode.Name = "mnuErrorCode"
        Me.mnuErrorCode.Size = New System.Drawing.Size(239, 22)
        Me.mnuErrorCode.Text = "&Error Coder Reader"
        '
        'mnuManual
        '
        Me.mnuManual.Name = "mnuManual"
        Me.mnuManual.Size = New System.Drawing.Size(239, 22)
        Me.mnuManual.Text = "&PCL601 User's Guide"
        '
        'mnuWebPage
        '
        Me.mnuWebPage.Name = "mnuWebPage"
        Me.mnuWebPage.Size = New System.Drawing.Size(239, 22)
        Me.mnuWebPage.Text = "&www.motion-vendor.example"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(239, 22)
        Me.mnuAbout.Text = "&About"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSave.Location = New System.Drawing.Point(180, 29)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(50, 54)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 30)
        Me.TabControl1.Location = New System.Drawing.Point(12, 89)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(905, 649)
        Me.TabControl1.TabIndex = 8
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(897, 611)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Real Time Motion"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkOutput8)
        Me.GroupBox3.Controls.Add(Me.chkOutput7)
        Me.GroupBox3.Controls.Add(Me.chkOutput6)
        Me.GroupBox3.Controls.Add(Me.chkOutput5)
        Me.GroupBox3.Controls.Add(Me.chkOutput4)
        Me.GroupBox3.Controls.Add(Me.chkOutput3)
        Me.GroupBox3.Controls.Add(Me.chkOutput2)
        Me.GroupBox3.Controls.Add(Me.chkOutput1)
        Me.GroupBox3.Controls.Add(Me.chkInput6)
        Me.GroupBox3.Controls.Add(Me.chkInput5)
        Me.GroupBox3.Controls.Add(Me.chkInput4)
        Me.GroupBox3.Controls.Add(Me.chkInput3)
        Me.GroupBox3.Controls.Add(Me.chkInput2)
        Me.GroupBox3.Controls.Add(Me.chkInput1)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.cmdVerifyParameters)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.lblError)
        Me.GroupBox3.Controls.Add(Me.lblEncoderPosition1)
        Me.GroupBox3.Controls.Add(Me.lblPosition)
        Me.GroupBox3.Controls.Add(Me.lblMotorCurrent)
        Me.GroupBox3.Controls.Add(Me.lblDirection)
        Me.GroupBox3.Controls.Add(Me.lblJogSpeed)
        Me.GroupBox3.Controls.Add(Me.lblMaxSpeed)
        Me.GroupBox3.Controls.Add(Me.lblBaseSpeed)
        Me.GroupBox3.Controls.Add(Me.lblAcceleration)
        Me.GroupBox3.Location = New System.Drawing.Point(549, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 568)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        '
        'chkOutput8
        '
        Me.chkOutput8.AutoSize = True
        Me.chkOutput8.Location = New System.Drawing.Point(265, 433)
        Me.chkOutput8.Name = "chkOutput8"
        Me.chkOutput8.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput8.TabIndex = 51
        Me.chkOutput8.TabStop = False
        Me.chkOutput8.UseVisualStyleBackColor = True
        '
        'chkOutput7
        '
        Me.chkOutput7.AutoSize = True
        Me.chkOutput7.Location = New System.Drawing.Point(240, 433)
        Me.chkOutput7.Name = "chkOutput7"
        Me.chkOutput7.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput7.TabIndex = 50
        Me.chkOutput7.TabStop = False
        Me.chkOutput7.UseVisualStyleBackColor = True
        '
        'chkOutput6
        '
        Me.chkOutput6.AutoSize = True
        Me.chkOutput6.Location = New System.Drawing.Point(215, 433)
        Me.chkOutput6.Name = "chkOutput6"
        Me.chkOutput6.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput6.TabIndex = 49
        Me.chkOutput6.TabStop = False
        Me.chkOutput6.UseVisualStyleBackColor = True
        '
        'chkOutput5
        '
        Me.chkOutput5.AutoSize = True
        Me.chkOutput5.Location = New System.Drawing.Point(190, 433)
        Me.chkOutput5.Name = "chkOutput5"
        Me.chkOutput5.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput5.TabIndex = 48
        Me.chkOutput5.TabStop = False
        Me.chkOutput5.UseVisualStyleBackColor = True
        '
        'chkOutput4
        '
        Me.chkOutput4.AutoSize = True
        Me.chkOutput4.Location = New System.Drawing.Point(165, 433)
        Me.chkOutput4.Name = "chkOutput4"
        Me.chkOutput4.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput4.TabIndex = 47
        Me.chkOutput4.TabStop = False
        Me.chkOutput4.UseVisualStyleBackColor = True
        '
        'chkOutput3
        '
        Me.chkOutput3.AutoSize = True
        Me.chkOutput3.Location = New System.Drawing.Point(140, 433)
        Me.chkOutput3.Name = "chkOutput3"
        Me.chkOutput3.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput3.TabIndex = 46
        Me.chkOutput3.TabStop = False
        Me.chkOutput3.UseVisualStyleBackColor = True
        '
        'chkOutput2
        '
        Me.chkOutput2.AutoSize = True
        Me.chkOutput2.Location = New System.Drawing.Point(115, 433)
        Me.chkOutput2.Name = "chkOutput2"
        Me.chkOutput2.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput2.TabIndex = 45
        Me.chkOutput2.TabStop = False
        Me.chkOutput2.UseVisualStyleBackColor = True
        '
        'chkOutput1
        '
        Me.chkOutput1.AutoSize = True
        Me.chkOutput1.Location = New System.Drawing.Point(90, 433)
        Me.chkOutput1.Name = "chkOutput1"
        Me.chkOutput1.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput1.TabIndex = 44
        Me.chkOutput1.TabStop = False
        Me.chkOutput1.UseVisualStyleBackColor = True
        '
        'chkInput6
        '
        Me.chkInput6.AutoSize = True
        Me.chkInput6.Enabled = False
        Me.chkInput6.Location = New System.Drawing.Point(215, 383)
        Me.chkInput6.Name = "chkInput6"
        Me.chkInput6.Size = New System.Drawing.Size(15, 14)
        Me.chkInput6.TabIndex = 43
        Me.chkInput6.TabStop = False
        Me.chkInput6.UseVisualStyleBackColor = True
        '
        'chkInput5
        '
        Me.chkInput5.AutoSize = True
        Me.chkInput5.Enabled = False
        Me.chkInput5.Location = New System.Drawing.Point(190, 383)
        Me.chkInput5.Name = "chkInput5"
        Me.chkInput5.Size = New System.Drawing.Size(15, 14)
        Me.chkInput5.TabIndex = 42
        Me.chkInput5.TabStop = False
        Me.chkInput5.UseVisualStyleBackColor = True
        '
        'chkInput4
        '
        Me.chkInput4.AutoSize = True
        Me.chkInput4.Enabled = False
        Me.chkInput4.Location = New System.Drawing.Point(165, 383)
        Me.chkInput4.Name = "chkInput4"
        Me.chkInput4.Size = New System.Drawing.Size(15, 14)
        Me.chkInput4.TabIndex = 41
        Me.chkInput4.TabStop = False
        Me.chkInput4.UseVisualStyleBackColor = True
        '
        'chkInput3
        '
        Me.chkInput3.AutoSize = True
        Me.chkInput3.Enabled = False
        Me.chkInput3.Location = New System.Drawing.Point(140, 383)
        Me.chkInput3.Name = "chkInput3"
        Me.chkInput3.Size = New System.Drawing.Size(15, 14)
        Me.chkInput3.TabIndex = 40
        Me.chkInput3.TabStop = False
        Me.chkInput3.UseVisualStyleBackColor = True
        '
        'chkInput2
        '
        Me.chkInput2.AutoSize = True
        Me.chkInput2.Enabled = False
        Me.chkInput2.Location = New System.Drawing.Point(115, 383)
        Me.chkInput2.Name = "chkInput2"
        Me.chkInput2.Size = New System.Drawing.Size(15, 14)
        Me.chkInput2.TabIndex = 39
        Me.chkInput2.TabStop = False
        Me.chkInput2.UseVisualStyleBackColor = True
        '
        'chkInput1
        '
        Me.chkInput1.AutoSize = True
        Me.chkInput1.Enabled = False
        Me.chkInput1.Location = New System.Drawing.Point(90, 383)
        Me.chkInput1.Name = "chkInput1"
        Me.chkInput1.Size = New System.Drawing.Size(15, 14)
        Me.chkInput1.TabIndex = 38
        Me.chkInput1.TabStop = False
        Me.chkInput1.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.Location = New System.Drawing.Point(90, 414)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 15)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(115, 414)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 15)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "2"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(165, 414)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 15)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "4"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.Location = New System.Drawing.Point(140, 414)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 15)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "3"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(265, 414)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 15)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "8"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(240, 414)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "7"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(215, 414)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 15)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "6"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(190, 414)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "5"
        '
        'cmdVerifyParameters
        '
        Me.cmdVerifyParameters.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParameters.Location = New System.Drawing.Point(87, 226)
        Me.cmdVerifyParameters.Name = "cmdVerifyParameters"
        Me.cmdVerifyParameters.Size = New System.Drawing.Size(127, 50)
        Me.cmdVerifyParameters.TabIndex = 37
        Me.cmdVerifyParameters.Text = "Verify Parameters"
        Me.cmdVerifyParameters.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(215, 364)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 15)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "6"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(190, 364)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 15)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "5"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(165, 364)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 15)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "4"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(140, 364)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 15)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "3"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(115, 364)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(90, 364)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(15, 382)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 15)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Inputs"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(15, 432)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Outputs"
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblError.ForeColor = System.Drawing.Color.Blue
        Me.lblError.Location = New System.Drawing.Point(15, 188)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(68, 15)
        Me.lblError.TabIndex = 0
        Me.lblError.Text = "Error Code"
        '
        'lblEncoderPosition1
        '
        Me.lblEncoderPosition1.AutoSize = True
        Me.lblEncoderPosition1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblEncoderPosition1.ForeColor = System.Drawing.Color.Blue
        Me.lblEncoderPosition1.Location = New System.Drawing.Point(15, 168)
        Me.lblEncoderPosition1.Name = "lblEncoderPosition1"
        Me.lblEncoderPosition1.Size = New System.Drawing.Size(103, 15)
        Me.lblEncoderPosition1.TabIndex = 0
        Me.lblEncoderPosition1.Text = "Encoder Position"
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblPosition.ForeColor = System.Drawing.Color.Blue
        Me.lblPosition.Location = New System.Drawing.Point(15, 148)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(82, 15)
        Me.lblPosition.TabIndex = 0
        Me.lblPosition.Text = "Step Position"
        '
        'lblMotorCurrent
        '
        Me.lblMotorCurrent.AutoSize = True
        Me.lblMotorCurrent.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblMotorCurrent.ForeColor = System.Drawing.Color.Blue
        Me.lblMotorCurrent.Location = New System.Drawing.Point(15, 127)
        Me.lblMotorCurrent.Name = "lblMotorCurrent"
        Me.lblMotorCurrent.Size = New System.Drawing.Size(86, 15)
        Me.lblMotorCurrent.TabIndex = 0
        Me.lblMotorCurrent.Text = "Motor Current"
        '
        'lblDirection
        '
        Me.lblDirection.AutoSize = True
        Me.lblDirection.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblDirection.ForeColor = System.Drawing.Color.Blue
        Me.lblDirection.Location = New System.Drawing.Point(15, 107)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.Size = New System.Drawing.Size(58, 15)
        Me.lblDirection.TabIndex = 0
        Me.lblDirection.Text = "Direction"
        '
        'lblJogSpeed
        '
        Me.lblJogSpeed.AutoSize = True
        Me.lblJogSpeed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblJogSpeed.ForeColor = System.Drawing.Color.Blue
        Me.lblJogSpeed.Location = New System.Drawing.Point(15, 86)
        Me.lblJogSpeed.Name = "lblJogSpeed"
        Me.lblJogSpeed.Size = New System.Drawing.Size(67, 15)
        Me.lblJogSpeed.TabIndex = 0
        Me.lblJogSpeed.Text = "Jog Speed"
        '
        'lblMaxSpeed
        '
        Me.lblMaxSpeed.AutoSize = True
        Me.lblMaxSpeed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblMaxSpeed.ForeColor = System.Drawing.Color.Blue
        Me.lblMaxSpeed.Location = New System.Drawing.Point(15, 66)
        Me.lblMaxSpeed.Name = "lblMaxSpeed"
        Me.lblMaxSpeed.Size = New System.Drawing.Size(70, 15)
        Me.lblMaxSpeed.TabIndex = 0
        Me.lblMaxSpeed.Text = "Max Speed"
        '
        'lblBaseSpeed
        '
        Me.lblBaseSpeed.AutoSize = True
        Me.lblBaseSpeed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblBaseSpeed.ForeColor = System.Drawing.Color.Blue
        Me.lblBaseSpeed.Location = New System.Drawing.Point(15, 45)
        Me.lblBaseSpeed.Name = "lblBaseSpeed"
        Me.lblBaseSpeed.Size = New System.Drawing.Size(75, 15)
        Me.lblBaseSpeed.TabIndex = 0
        Me.lblBaseSpeed.Text = "Base Speed"
        '
        'lblAcceleration
        '
        Me.lblAcceleration.AutoSize = True
        Me.lblAcceleration.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAcceleration.ForeColor = System.Drawing.Color.Blue
        Me.lblAcceleration.Location = New System.Drawing.Point(15, 27)
        Me.lblAcceleration.Name = "lblAcceleration"
        Me.lblAcceleration.Size = New System.Drawing.Size(79, 15)
        Me.lblAcceleration.TabIndex = 0
        Me.lblAcceleration.Text = "Acceleration"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtAbsolutePosition)
        Me.GroupBox2.Controls.Add(Me.txtSendRelative)
        Me.GroupBox2.Controls.Add(Me.cmdStopHard)
        Me.GroupBox2.Controls.Add(Me.cmdStopSoft)
        Me.GroupBox2.Controls.Add(Me.cmdSlew)
        Me.GroupBox2.Controls.Add(Me.cmdAbsolutePosition)
        Me.GroupBox2.Controls.Add(Me.cmdSendRelative)
        Me.GroupBox2.Controls.Add(Me.cmdHomeType0)
        Me.GroupBox2.Controls.Add(Me.cmdHomeType1)
        Me.GroupBox2.Location = New System.Drawing.Point(276, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 568)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        '
        'txtAbsolutePosition
        '
        Me.txtAbsolutePosition.Location = New System.Drawing.Point(64, 302)
        Me.txtAbsolutePosition.Name = "txtAbsolutePosition"
        Me.txtAbsolutePosition.Size = New System.Drawing.Size(127, 21)
        Me.txtAbsolutePosition.TabIndex = 32
        Me.txtAbsolutePosition.Text = "0"
        '
        'txtSendRelative
        '
        Me.txtSendRelative.Location = New System.Drawing.Point(64, 199)
        Me.txtSendRelative.Name = "txtSendRelative"
        Me.txtSendRelative.Size = New System.Drawing.Size(127, 21)
        Me.txtSendRelative.TabIndex = 30
        Me.txtSendRelative.Text = "0"
        '
        'cmdStopHard
        '
        Me.cmdStopHard.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopHard.Location = New System.Drawing.Point(130, 409)
        Me.cmdStopHard.Name = "cmdStopHard"
        Me.cmdStopHard.Size = New System.Drawing.Size(80, 50)
        Me.cmdStopHard.TabIndex = 35
        Me.cmdStopHard.Text = "Stop Hard"
        Me.cmdStopHard.UseVisualStyleBackColor = True
        '
        'cmdStopSoft
        '
        Me.cmdStopSoft.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoft.Location = New System.Drawing.Point(44, 409)
        Me.cmdStopSoft.Name = "cmdStopSoft"
        Me.cmdStopSoft.Size = New System.Drawing.Size(80, 50)
        Me.cmdStopSoft.TabIndex = 34
        Me.cmdStopSoft.Text = "Stop Soft"
        Me.cmdStopSoft.UseVisualStyleBackColor = True
        '
        'cmdSlew
        '
        Me.cmdSlew.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSlew.Location = New System.Drawing.Point(64, 341)
        Me.cmdSlew.Name = "cmdSlew"
        Me.cmdSlew.Size = New System.Drawing.Size(127, 50)
        Me.cmdSlew.TabIndex = 33
        Me.cmdSlew.Text = "Slew"
        Me.cmdSlew.UseVisualStyleBackColor = True
        '
        'cmdAbsolutePosition
        '
        Me.cmdAbsolutePosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAbsolutePosition.Location = New System.Drawing.Point(64, 253)
        Me.cmdAbsolutePosition.Name = "cmdAbsolutePosition"
        Me.cmdAbsolutePosition.Size = New System.Drawing.Size(127, 50)
        Me.cmdAbsolutePosition.TabIndex = 31
        Me.cmdAbsolutePosition.Text = "Move to Position"
        Me.cmdAbsolutePosition.UseVisualStyleBackColor = True
        '
        'cmdSendRelative
        '
        Me.cmdSendRelative.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendRelative.Location = New System.Drawing.Point(64, 150)
        Me.cmdSendRelative.Name = "cmdSendRelative"
        Me.cmdSendRelative.Size = New System.Drawing.Size(127, 50)
        Me.cmdSendRelative.TabIndex = 29
        Me.cmdSendRelative.Text = "Move # of Steps"
        Me.cmdSendRelative.UseVisualStyleBackColor = True
        '
        'cmdHomeType0
        '
        Me.cmdHomeType0.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdHomeType0.Location = New System.Drawing.Point(64, 78)
        Me.cmdHomeType0.Name = "cmdHomeType0"
        Me.cmdHomeType0.Size = New System.Drawing.Size(127, 50)
        Me.cmdHomeType0.TabIndex = 28
        Me.cmdHomeType0.Text = "Home Using Soft, Home"
        Me.cmdHomeType0.UseVisualStyleBackColor = True
        '
        'cmdHomeType1
        '
        Me.cmdHomeType1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdHomeType1.Location = New System.Drawing.Point(64, 22)
        Me.cmdHomeType1.Name = "cmdHomeType1"
        Me.cmdHomeType1.Size = New System.Drawing.Size(127, 50)
        Me.cmdHomeType1.TabIndex = 27
        Me.cmdHomeType1.Text = "Home Using Home Switch"
        Me.cmdHomeType1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtSendPosition)
        Me.GroupBox1.Controls.Add(Me.txtSendJog)
        Me.GroupBox1.Controls.Add(Me.txtSendMax)
        Me.GroupBox1.Controls.Add(Me.txtSendBase)
        Me.GroupBox1.Controls.Add(Me.txtSendAccel)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmdSendAccel)
        Me.GroupBox1.Controls.Add(Me.cmdSendPosition)
        Me.GroupBox1.Controls.Add(Me.cmdSendBase)
        Me.GroupBox1.Controls.Add(Me.cmdSendMax)
        Me.GroupBox1.Controls.Add(Me.cmdSendJog)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 568)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.AllowDrop = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(32, 393)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 37)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Motor Current"
        '
        'txtSendPosition
        '
        Me.txtSendPosition.Location = New System.Drawing.Point(148, 260)
        Me.txtSendPosition.Name = "txtSendPosition"
        Me.txtSendPosition.Size = New System.Drawing.Size(80, 21)
        Me.txtSendPosition.TabIndex = 19
        Me.txtSendPosition.Text = "0"
        '
        'txtSendJog
        '
        Me.txtSendJog.Location = New System.Drawing.Point(148, 204)
        Me.txtSendJog.Name = "txtSendJog"
        Me.txtSendJog.Size = New System.Drawing.Size(80, 21)
        Me.txtSendJog.TabIndex = 17
        Me.txtSendJog.Text = "1500"
        '
        'txtSendMax
        '
        Me.txtSendMax.Location = New System.Drawing.Point(148, 148)
        Me.txtSendMax.Name = "txtSendMax"
        Me.txtSendMax.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMax.TabIndex = 15
        Me.txtSendMax.Text = "1500"
        '
        'txtSendBase
        '
        Me.txtSendBase.Location = New System.Drawing.Point(148, 89)
        Me.txtSendBase.Name = "txtSendBase"
        Me.txtSendBase.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBase.TabIndex = 13
        Me.txtSendBase.Text = "500"
        '
        'txtSendAccel
        '
        Me.txtSendAccel.Location = New System.Drawing.Point(148, 34)
        Me.txtSendAccel.Name = "txtSendAccel"
        Me.txtSendAccel.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccel.TabIndex = 11
        Me.txtSendAccel.Text = "10000"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optCCW)
        Me.Panel1.Controls.Add(Me.optCW)
        Me.Panel1.Location = New System.Drawing.Point(92, 312)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(131, 56)
        Me.Panel1.TabIndex = 20
        '
        'optCCW
        '
        Me.optCCW.AutoSize = True
        Me.optCCW.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCCW.Location = New System.Drawing.Point(68, 16)
        Me.optCCW.Name = "optCCW"
        Me.optCCW.Size = New System.Drawing.Size(53, 19)
        Me.optCCW.TabIndex = 22
        Me.optCCW.TabStop = True
        Me.optCCW.Text = "CCW"
        Me.optCCW.UseVisualStyleBackColor = True
        '
        'optCW
        '
        Me.optCW.AutoSize = True
        Me.optCW.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCW.Location = New System.Drawing.Point(17, 16)
        Me.optCW.Name = "optCW"
        Me.optCW.Size = New System.Drawing.Size(45, 19)
        Me.optCW.TabIndex = 21
        Me.optCW.TabStop = True
        Me.optCW.Text = "CW"
        Me.optCW.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optMotorCurrentOff)
        Me.Panel2.Controls.Add(Me.optMotorCurrentOn)
        Me.Panel2.Location = New System.Drawing.Point(89, 386)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(131, 56)
        Me.Panel2.TabIndex = 23
        '
        'optMotorCurrentOff
        '
        Me.optMotorCurrentOff.AutoSize = True
        Me.optMotorCurrentOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optMotorCurrentOff.Location = New System.Drawing.Point(71, 16)
        Me.optMotorCurrentOff.Name = "optMotorCurrentOff"
        Me.optMotorCurrentOff.Size = New System.Drawing.Size(46, 19)
        Me.optMotorCurrentOff.TabIndex = 25
        Me.optMotorCurrentOff.TabStop = True
        Me.optMotorCurrentOff.Text = "OFF"
        Me.optMotorCurrentOff.UseVisualStyleBackColor = True
        '
        'optMotorCurrentOn
        '
        Me.optMotorCurrentOn.AutoSize = True
        Me.optMotorCurrentOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optMotorCurrentOn.Location = New System.Drawing.Point(20, 16)
        Me.optMotorCurrentOn.Name = "optMotorCurrentOn"
        Me.optMotorCurrentOn.Size = New System.Drawing.Size(42, 19)
        Me.optMotorCurrentOn.TabIndex = 24
        Me.optMotorCurrentOn.TabStop = True
        Me.optMotorCurrentOn.Text = "ON"
        Me.optMotorCurrentOn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(32, 333)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 15)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Direction"
        '
        'cmdSendAccel
        '
        Me.cmdSendAccel.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccel.Location = New System.Drawing.Point(27, 22)
        Me.cmdSendAccel.Name = "cmdSendAccel"
        Me.cmdSendAccel.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccel.TabIndex = 10
        Me.cmdSendAccel.Text = "Set Accel/Decel"
        Me.cmdSendAccel.UseVisualStyleBackColor = True
        '
        'cmdSendPosition
        '
        Me.cmdSendPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendPosition.Location = New System.Drawing.Point(27, 246)
        Me.cmdSendPosition.Name = "cmdSendPosition"
        Me.cmdSendPosition.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendPosition.TabIndex = 18
        Me.cmdSendPosition.Text = "Set Position"
        Me.cmdSendPosition.UseVisualStyleBackColor = True
        '
        'cmdSendBase
        '
        Me.cmdSendBase.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBase.Location = New System.Drawing.Point(27, 78)
        Me.cmdSendBase.Name = "cmdSendBase"
        Me.cmdSendBase.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBase.TabIndex = 12
        Me.cmdSendBase.Text = "Set Base Speed"
        Me.cmdSendBase.UseVisualStyleBackColor = True
        '
        'cmdSendMax
        '
        Me.cmdSendMax.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMax.Location = New System.Drawing.Point(27, 134)
        Me.cmdSendMax.Name = "cmdSendMax"
        Me.cmdSendMax.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMax.TabIndex = 14
        Me.cmdSendMax.Text = "Set Max Speed"
        Me.cmdSendMax.UseVisualStyleBackColor = True
        '
        'cmdSendJog
        '
        Me.cmdSendJog.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendJog.Location = New System.Drawing.Point(27, 190)
        Me.cmdSendJog.Name = "cmdSendJog"
        Me.cmdSendJog.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendJog.TabIndex = 16
        Me.cmdSendJog.Text = "Set Jog Speed"
        Me.cmdSendJog.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(897, 611)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Encoder Options and Registration Inputs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblRegistrationIndex)
        Me.GroupBox7.Controls.Add(Me.lblOutputCounts)
        Me.GroupBox7.Controls.Add(Me.lblOutputSteps)
        Me.GroupBox7.Controls.Add(Me.lblOutputPosition)
        Me.GroupBox7.Controls.Add(Me.lblEncoderPosition)
        Me.GroupBox7.Controls.Add(Me.lblEncoderWindow)
        Me.GroupBox7.Controls.Add(Me.lblEncoderRetries)
        Me.GroupBox7.Controls.Add(Me.lblMotorRatio)
        Me.GroupBox7.Controls.Add(Me.lblEncoderDelay)
        Me.GroupBox7.Controls.Add(Me.cmdVerifyParameters1)
        Me.GroupBox7.Location = New System.Drawing.Point(549, 281)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(255, 293)
        Me.GroupBox7.TabIndex = 87
        Me.GroupBox7.TabStop = False
        '
        'lblRegistrationIndex
        '
        Me.lblRegistrationIndex.AutoSize = True
        Me.lblRegistrationIndex.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblRegistrationIndex.ForeColor = System.Drawing.Color.Blue
        Me.lblRegistrationIndex.Location = New System.Drawing.Point(15, 191)
        Me.lblRegistrationIndex.Name = "lblRegistrationIndex"
        Me.lblRegistrationIndex.Size = New System.Drawing.Size(110, 15)
        Me.lblRegistrationIndex.TabIndex = 0
        Me.lblRegistrationIndex.Text = "Registration Index"
        '
        'lblOutputCounts
        '
        Me.lblOutputCounts.AutoSize = True
        Me.lblOutputCounts.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblOutputCounts.ForeColor = System.Drawing.Color.Blue
        Me.lblOutputCounts.Location = New System.Drawing.Point(15, 170)
        Me.lblOutputCounts.Name = "lblOutputCounts"
        Me.lblOutputCounts.Size = New System.Drawing.Size(112, 15)
        Me.lblOutputCounts.TabIndex = 0
        Me.lblOutputCounts.Text = "# of Output Counts"
        '
        'lblOutputSteps
        '
        Me.lblOutputSteps.AutoSize = True
        Me.lblOutputSteps.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblOutputSteps.ForeColor = System.Drawing.Color.Blue
        Me.lblOutputSteps.Location = New System.Drawing.Point(15, 150)
        Me.lblOutputSteps.Name = "lblOutputSteps"
        Me.lblOutputSteps.Size = New System.Drawing.Size(141, 15)
        Me.lblOutputSteps.TabIndex = 0
        Me.lblOutputSteps.Text = "Steps Between Outputs"
        '
        'lblOutputPosition
        '
        Me.lblOutputPosition.AutoSize = True
        Me.lblOutputPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblOutputPosition.ForeColor = System.Drawing.Color.Blue
        Me.lblOutputPosition.Location = New System.Drawing.Point(15, 129)
        Me.lblOutputPosition.Name = "lblOutputPosition"
        Me.lblOutputPosition.Size = New System.Drawing.Size(115, 15)
        Me.lblOutputPosition.TabIndex = 0
        Me.lblOutputPosition.Text = "1st Output Position"
        '
        'lblEncoderPosition
        '
        Me.lblEncoderPosition.AutoSize = True
        Me.lblEncoderPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblEncoderPosition.ForeColor = System.Drawing.Color.Blue
        Me.lblEncoderPosition.Location = New System.Drawing.Point(15, 109)
        Me.lblEncoderPosition.Name = "lblEncoderPosition"
        Me.lblEncoderPosition.Size = New System.Drawing.Size(103, 15)
        Me.lblEncoderPosition.TabIndex = 0
        Me.lblEncoderPosition.Text = "Encoder Position"
        '
        'lblEncoderWindow
        '
        Me.lblEncoderWindow.AutoSize = True
        Me.lblEncoderWindow.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblEncoderWindow.ForeColor = System.Drawing.Color.Blue
        Me.lblEncoderWindow.Location = New System.Drawing.Point(15, 88)
        Me.lblEncoderWindow.Name = "lblEncoderWindow"
        Me.lblEncoderWindow.Size = New System.Drawing.Size(103, 15)
        Me.lblEncoderWindow.TabIndex = 0
        Me.lblEncoderWindow.Text = "Encoder Window"
        '
        'lblEncoderRetries
        '
        Me.lblEncoderRetries.AutoSize = True
        Me.lblEncoderRetries.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblEncoderRetries.ForeColor = System.Drawing.Color.Blue
        Me.lblEncoderRetries.Location = New System.Drawing.Point(15, 68)
        Me.lblEncoderRetries.Name = "lblEncoderRetries"
        Me.lblEncoderRetries.Size = New System.Drawing.Size(98, 15)
        Me.lblEncoderRetries.TabIndex = 0
        Me.lblEncoderRetries.Text = "Encdoer Retries"
        '
        'lblMotorRatio
        '
        Me.lblMotorRatio.AutoSize = True
        Me.lblMotorRatio.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblMotorRatio.ForeColor = System.Drawing.Color.Blue
        Me.lblMotorRatio.Location = New System.Drawing.Point(15, 47)
        Me.lblMotorRatio.Name = "lblMotorRatio"
        Me.lblMotorRatio.Size = New System.Drawing.Size(72, 15)
        Me.lblMotorRatio.TabIndex = 0
        Me.lblMotorRatio.Text = "Motor Ratio"
        '
        'lblEncoderDelay
        '
        Me.lblEncoderDelay.AutoSize = True
        Me.lblEncoderDelay.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblEncoderDelay.ForeColor = System.Drawing.Color.Blue
        Me.lblEncoderDelay.Location = New System.Drawing.Point(15, 27)
        Me.lblEncoderDelay.Name = "lblEncoderDelay"
        Me.lblEncoderDelay.Size = New System.Drawing.Size(88, 15)
        Me.lblEncoderDelay.TabIndex = 0
        Me.lblEncoderDelay.Text = "Encoder Delay"
        '
        'cmdVerifyParameters1
        '
        Me.cmdVerifyParameters1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParameters1.Location = New System.Drawing.Point(64, 230)
        Me.cmdVerifyParameters1.Name = "cmdVerifyParameters1"
        Me.cmdVerifyParameters1.Size = New System.Drawing.Size(127, 50)
        Me.cmdVerifyParameters1.TabIndex = 88
        Me.cmdVerifyParameters1.Text = "Verify Parameters"
        Me.cmdVerifyParameters1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.txtSendRegistrationIndex)
        Me.GroupBox6.Controls.Add(Me.Panel5)
        Me.GroupBox6.Controls.Add(Me.cmdSendRegistrationIndex)
        Me.GroupBox6.Controls.Add(Me.cmdSlew2)
        Me.GroupBox6.Controls.Add(Me.cmdStopHard3)
        Me.GroupBox6.Location = New System.Drawing.Point(549, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(255, 265)
        Me.GroupBox6.TabIndex = 79
        Me.GroupBox6.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(25, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Use Input 2 to trigger index"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(25, 38)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 32)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Index on the Fly"
        '
        'txtSendRegistrationIndex
        '
        Me.txtSendRegistrationIndex.Location = New System.Drawing.Point(148, 148)
        Me.txtSendRegistrationIndex.Name = "txtSendRegistrationIndex"
        Me.txtSendRegistrationIndex.Size = New System.Drawing.Size(80, 21)
        Me.txtSendRegistrationIndex.TabIndex = 84
        Me.txtSendRegistrationIndex.Text = "0"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.optIndexOnTheFlyOff)
        Me.Panel5.Controls.Add(Me.optIndexOnTheFlyOn)
        Me.Panel5.Location = New System.Drawing.Point(115, 27)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(131, 56)
        Me.Panel5.TabIndex = 80
        '
        'optIndexOnTheFlyOff
        '
        Me.optIndexOnTheFlyOff.AutoSize = True
        Me.optIndexOnTheFlyOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optIndexOnTheFlyOff.Location = New System.Drawing.Point(70, 16)
        Me.optIndexOnTheFlyOff.Name = "optIndexOnTheFlyOff"
        Me.optIndexOnTheFlyOff.Size = New System.Drawing.Size(46, 19)
        Me.optIndexOnTheFlyOff.TabIndex = 82
        Me.optIndexOnTheFlyOff.TabStop = True
        Me.optIndexOnTheFlyOff.Text = "OFF"
        Me.optIndexOnTheFlyOff.UseVisualStyleBackColor = True
        '
        'optIndexOnTheFlyOn
        '
        Me.optIndexOnTheFlyOn.AutoSize = True
        Me.optIndexOnTheFlyOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optIndexOnTheFlyOn.Location = New System.Drawing.Point(20, 16)
        Me.optIndexOnTheFlyOn.Name = "optIndexOnTheFlyOn"
        Me.optIndexOnTheFlyOn.Size = New System.Drawing.Size(42, 19)
        Me.optIndexOnTheFlyOn.TabIndex = 81
        Me.optIndexOnTheFlyOn.TabStop = True
        Me.optIndexOnTheFlyOn.Text = "ON"
        Me.optIndexOnTheFlyOn.UseVisualStyleBackColor = True
        '
        'cmdSendRegistrationIndex
        '
        Me.cmdSendRegistrationIndex.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendRegistrationIndex.Location = New System.Drawing.Point(27, 134)
        Me.cmdSendRegistrationIndex.Name = "cmdSendRegistrationIndex"
        Me.cmdSendRegistrationIndex.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendRegistrationIndex.TabIndex = 83
        Me.cmdSendRegistrationIndex.Text = "Set Registration Index"
        Me.cmdSendRegistrationIndex.UseVisualStyleBackColor = True
        '
        'cmdSlew2
        '
        Me.cmdSlew2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSlew2.Location = New System.Drawing.Point(27, 190)
        Me.cmdSlew2.Name = "cmdSlew2"
        Me.cmdSlew2.Size = New System.Drawing.Size(108, 50)
        Me.cmdSlew2.TabIndex = 85
        Me.cmdSlew2.Text = "Slew"
        Me.cmdSlew2.UseVisualStyleBackColor = True
        '
        'cmdStopHard3
        '
        Me.cmdStopHard3.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopHard3.Location = New System.Drawing.Point(148, 190)
        Me.cmdStopHard3.Name = "cmdStopHard3"
        Me.cmdStopHard3.Size = New System.Drawing.Size(80, 50)
        Me.cmdStopHard3.TabIndex = 86
        Me.cmdStopHard3.Text = "Stop Hard"
        Me.cmdStopHard3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.txtSendRelative2)
        Me.GroupBox5.Controls.Add(Me.txtSendNumberOfOutputs)
        Me.GroupBox5.Controls.Add(Me.txtSendStepsBetweenOutputs)
        Me.GroupBox5.Controls.Add(Me.txtSendOutputPosition)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.cmdSendOutputPosition)
        Me.GroupBox5.Controls.Add(Me.cmdStopHard2)
        Me.GroupBox5.Controls.Add(Me.cmdResetPosition)
        Me.GroupBox5.Controls.Add(Me.cmdSendStepsBetweenOutputs)
        Me.GroupBox5.Controls.Add(Me.cmdSendNumberOfOutputs)
        Me.GroupBox5.Controls.Add(Me.cmdSendRelative2)
        Me.GroupBox5.Location = New System.Drawing.Point(276, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(255, 568)
        Me.GroupBox5.TabIndex = 65
        Me.GroupBox5.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(25, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Output 1 is used for this function"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.Point(25, 38)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(83, 32)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Output on the Fly"
        '
        'txtSendRelative2
        '
        Me.txtSendRelative2.Location = New System.Drawing.Point(64, 374)
        Me.txtSendRelative2.Name = "txtSendRelative2"
        Me.txtSendRelative2.Size = New System.Drawing.Size(127, 21)
        Me.txtSendRelative2.TabIndex = 76
        Me.txtSendRelative2.Text = "0"
        '
        'txtSendNumberOfOutputs
        '
        Me.txtSendNumberOfOutputs.Location = New System.Drawing.Point(148, 260)
        Me.txtSendNumberOfOutputs.Name = "txtSendNumberOfOutputs"
        Me.txtSendNumberOfOutputs.Size = New System.Drawing.Size(80, 21)
        Me.txtSendNumberOfOutputs.TabIndex = 74
        Me.txtSendNumberOfOutputs.Text = "0"
        '
        'txtSendStepsBetweenOutputs
        '
        Me.txtSendStepsBetweenOutputs.Location = New System.Drawing.Point(148, 204)
        Me.txtSendStepsBetweenOutputs.Name = "txtSendStepsBetweenOutputs"
        Me.txtSendStepsBetweenOutputs.Size = New System.Drawing.Size(80, 21)
        Me.txtSendStepsBetweenOutputs.TabIndex = 72
        Me.txtSendStepsBetweenOutputs.Text = "0"
        '
        'txtSendOutputPosition
        '
        Me.txtSendOutputPosition.Location = New System.Drawing.Point(148, 148)
        Me.txtSendOutputPosition.Name = "txtSendOutputPosition"
        Me.txtSendOutputPosition.Size = New System.Drawing.Size(80, 21)
        Me.txtSendOutputPosition.TabIndex = 70
        Me.txtSendOutputPosition.Text = "0"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optOutputOnTheFlyOff)
        Me.Panel3.Controls.Add(Me.optOutputOnTheFlyOn)
        Me.Panel3.Location = New System.Drawing.Point(115, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(131, 56)
        Me.Panel3.TabIndex = 66
        '
        'optOutputOnTheFlyOff
        '
        Me.optOutputOnTheFlyOff.AutoSize = True
        Me.optOutputOnTheFlyOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optOutputOnTheFlyOff.Location = New System.Drawing.Point(70, 16)
        Me.optOutputOnTheFlyOff.Name = "optOutputOnTheFlyOff"
        Me.optOutputOnTheFlyOff.Size = New System.Drawing.Size(46, 19)
        Me.optOutputOnTheFlyOff.TabIndex = 68
        Me.optOutputOnTheFlyOff.TabStop = True
        Me.optOutputOnTheFlyOff.Text = "OFF"
        Me.optOutputOnTheFlyOff.UseVisualStyleBackColor = True
        '
        'optOutputOnTheFlyOn
        '
        Me.optOutputOnTheFlyOn.AutoSize = True
        Me.optOutputOnTheFlyOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optOutputOnTheFlyOn.Location = New System.Drawing.Point(20, 16)
        Me.optOutputOnTheFlyOn.Name = "optOutputOnTheFlyOn"
        Me.optOutputOnTheFlyOn.Size = New System.Drawing.Size(42, 19)
        Me.optOutputOnTheFlyOn.TabIndex = 67
        Me.optOutputOnTheFlyOn.TabStop = True
        Me.optOutputOnTheFlyOn.Text = "ON"
        Me.optOutputOnTheFlyOn.UseVisualStyleBackColor = True
        '
        'cmdSendOutputPosition
        '
        Me.cmdSendOutputPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendOutputPosition.Location = New System.Drawing.Point(27, 134)
        Me.cmdSendOutputPosition.Name = "cmdSendOutputPosition"
        Me.cmdSendOutputPosition.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendOutputPosition.TabIndex = 69
        Me.cmdSendOutputPosition.Text = "Set 1st Output Position"
        Me.cmdSendOutputPosition.UseVisualStyleBackColor = True
        '
        'cmdStopHard2
        '
        Me.cmdStopHard2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopHard2.Location = New System.Drawing.Point(64, 473)
        Me.cmdStopHard2.Name = "cmdStopHard2"
        Me.cmdStopHard2.Size = New System.Drawing.Size(127, 50)
        Me.cmdStopHard2.TabIndex = 78
        Me.cmdStopHard2.Text = "Stop Hard"
        Me.cmdStopHard2.UseVisualStyleBackColor = True
        '
        'cmdResetPosition
        '
        Me.cmdResetPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdResetPosition.Location = New System.Drawing.Point(64, 417)
        Me.cmdResetPosition.Name = "cmdResetPosition"
        Me.cmdResetPosition.Size = New System.Drawing.Size(127, 50)
        Me.cmdResetPosition.TabIndex = 77
        Me.cmdResetPosition.Text = "Reset Position to 0"
        Me.cmdResetPosition.UseVisualStyleBackColor = True
        '
        'cmdSendStepsBetweenOutputs
        '
        Me.cmdSendStepsBetweenOutputs.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendStepsBetweenOutputs.Location = New System.Drawing.Point(27, 190)
        Me.cmdSendStepsBetweenOutputs.Name = "cmdSendStepsBetweenOutputs"
        Me.cmdSendStepsBetweenOutputs.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendStepsBetweenOutputs.TabIndex = 71
        Me.cmdSendStepsBetweenOutputs.Text = "Set # of Steps Between Outputs"
        Me.cmdSendStepsBetweenOutputs.UseVisualStyleBackColor = True
        '
        'cmdSendNumberOfOutputs
        '
        Me.cmdSendNumberOfOutputs.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendNumberOfOutputs.Location = New System.Drawing.Point(27, 246)
        Me.cmdSendNumberOfOutputs.Name = "cmdSendNumberOfOutputs"
        Me.cmdSendNumberOfOutputs.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendNumberOfOutputs.TabIndex = 73
        Me.cmdSendNumberOfOutputs.Text = "Set # of Output Counts"
        Me.cmdSendNumberOfOutputs.UseVisualStyleBackColor = True
        '
        'cmdSendRelative2
        '
        Me.cmdSendRelative2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendRelative2.Location = New System.Drawing.Point(64, 324)
        Me.cmdSendRelative2.Name = "cmdSendRelative2"
        Me.cmdSendRelative2.Size = New System.Drawing.Size(127, 50)
        Me.cmdSendRelative2.TabIndex = 75
        Me.cmdSendRelative2.Text = "Move # of Steps"
        Me.cmdSendRelative2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.txtSendWindow)
        Me.GroupBox4.Controls.Add(Me.txtSendRetries)
        Me.GroupBox4.Controls.Add(Me.txtSendRatio)
        Me.GroupBox4.Controls.Add(Me.txtSendDelay)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.cmdSendDelay)
        Me.GroupBox4.Controls.Add(Me.cmdSendReset)
        Me.GroupBox4.Controls.Add(Me.cmdSendRatio)
        Me.GroupBox4.Controls.Add(Me.cmdSendRetries)
        Me.GroupBox4.Controls.Add(Me.cmdSendWindow)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(255, 568)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(25, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Output 8 is set if the encoder retries fail"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(25, 38)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 32)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Enocder Auto Correct"
        '
        'txtSendWindow
        '
        Me.txtSendWindow.Location = New System.Drawing.Point(148, 316)
        Me.txtSendWindow.Name = "txtSendWindow"
        Me.txtSendWindow.Size = New System.Drawing.Size(80, 21)
        Me.txtSendWindow.TabIndex = 63
        Me.txtSendWindow.Text = "0"
        '
        'txtSendRetries
        '
        Me.txtSendRetries.Location = New System.Drawing.Point(148, 260)
        Me.txtSendRetries.Name = "txtSendRetries"
        Me.txtSendRetries.Size = New System.Drawing.Size(80, 21)
        Me.txtSendRetries.TabIndex = 61
        Me.txtSendRetries.Text = "0"
        '
        'txtSendRatio
        '
        Me.txtSendRatio.Location = New System.Drawing.Point(148, 204)
        Me.txtSendRatio.Name = "txtSendRatio"
        Me.txtSendRatio.Size = New System.Drawing.Size(80, 21)
        Me.txtSendRatio.TabIndex = 59
        Me.txtSendRatio.Text = "1"
        '
        'txtSendDelay
        '
        Me.txtSendDelay.Location = New System.Drawing.Point(148, 148)
        Me.txtSendDelay.Name = "txtSendDelay"
        Me.txtSendDelay.Size = New System.Drawing.Size(80, 21)
        Me.txtSendDelay.TabIndex = 57
        Me.txtSendDelay.Text = "0"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.optEncoderOff)
        Me.Panel4.Controls.Add(Me.optEncoderOn)
        Me.Panel4.Location = New System.Drawing.Point(115, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(131, 56)
        Me.Panel4.TabIndex = 53
        '
        'optEncoderOff
        '
        Me.optEncoderOff.AutoSize = True
        Me.optEncoderOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optEncoderOff.Location = New System.Drawing.Point(70, 16)
        Me.optEncoderOff.Name = "optEncoderOff"
        Me.optEncoderOff.Size = New System.Drawing.Size(46, 19)
        Me.optEncoderOff.TabIndex = 55
        Me.optEncoderOff.TabStop = True
        Me.optEncoderOff.Text = "OFF"
        Me.optEncoderOff.UseVisualStyleBackColor = True
        '
        'optEncoderOn
        '
        Me.optEncoderOn.AutoSize = True
        Me.optEncoderOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optEncoderOn.Location = New System.Drawing.Point(20, 16)
        Me.optEncoderOn.Name = "optEncoderOn"
        Me.optEncoderOn.Size = New System.Drawing.Size(42, 19)
        Me.optEncoderOn.TabIndex = 54
        Me.optEncoderOn.TabStop = True
        Me.optEncoderOn.Text = "ON"
        Me.optEncoderOn.UseVisualStyleBackColor = True
        '
        'cmdSendDelay
        '
        Me.cmdSendDelay.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendDelay.Location = New System.Drawing.Point(27, 134)
        Me.cmdSendDelay.Name = "cmdSendDelay"
        Me.cmdSendDelay.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendDelay.TabIndex = 56
        Me.cmdSendDelay.Text = "Set Encoder Delay (mS)"
        Me.cmdSendDelay.UseVisualStyleBackColor = True
        '
        'cmdSendReset
        '
        Me.cmdSendReset.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendReset.Location = New System.Drawing.Point(27, 358)
        Me.cmdSendReset.Name = "cmdSendReset"
        Me.cmdSendReset.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendReset.TabIndex = 64
        Me.cmdSendReset.Text = "Encoder Reset"
        Me.cmdSendReset.UseVisualStyleBackColor = True
        '
        'cmdSendRatio
        '
        Me.cmdSendRatio.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendRatio.Location = New System.Drawing.Point(27, 190)
        Me.cmdSendRatio.Name = "cmdSendRatio"
        Me.cmdSendRatio.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendRatio.TabIndex = 58
        Me.cmdSendRatio.Text = "Set Motor Ratio"
        Me.cmdSendRatio.UseVisualStyleBackColor = True
        '
        'cmdSendRetries
        '
        Me.cmdSendRetries.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendRetries.Location = New System.Drawing.Point(27, 246)
        Me.cmdSendRetries.Name = "cmdSendRetries"
        Me.cmdSendRetries.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendRetries.TabIndex = 60
        Me.cmdSendRetries.Text = "Set Encoder Retries"
        Me.cmdSendRetries.UseVisualStyleBackColor = True
        '
        'cmdSendWindow
        '
        Me.cmdSendWindow.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendWindow.Location = New System.Drawing.Point(27, 302)
        Me.cmdSendWindow.Name = "cmdSendWindow"
        Me.cmdSendWindow.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendWindow.TabIndex = 62
        Me.cmdSendWindow.Text = "Set Encoder Window"
        Me.cmdSendWindow.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(897, 611)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Analog Input and Thumbwheel Options"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label4)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.txtAnalogSpeedHigh)
        Me.GroupBox11.Controls.Add(Me.txtAnalogSpeedLow)
        Me.GroupBox11.Controls.Add(Me.Panel8)
        Me.GroupBox11.Controls.Add(Me.cmdAnalogSpeedLow)
        Me.GroupBox11.Controls.Add(Me.cmdAnalogSpeedHigh)
        Me.GroupBox11.Controls.Add(Me.cmdSetAnalogSpeed)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(255, 568)
        Me.GroupBox11.TabIndex = 89
        Me.GroupBox11.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(25, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(174, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Input 1 is used for this function"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label55.Location = New System.Drawing.Point(25, 38)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(81, 40)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Analog Max Speed Input"
        '
        'txtAnalogSpeedHigh
        '
        Me.txtAnalogSpeedHigh.Location = New System.Drawing.Point(148, 204)
        Me.txtAnalogSpeedHigh.Name = "txtAnalogSpeedHigh"
        Me.txtAnalogSpeedHigh.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogSpeedHigh.TabIndex = 96
        Me.txtAnalogSpeedHigh.Text = "1500"
        '
        'txtAnalogSpeedLow
        '
        Me.txtAnalogSpeedLow.Location = New System.Drawing.Point(148, 148)
        Me.txtAnalogSpeedLow.Name = "txtAnalogSpeedLow"
        Me.txtAnalogSpeedLow.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogSpeedLow.TabIndex = 94
        Me.txtAnalogSpeedLow.Text = "500"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.optAnalogSpeedOff)
        Me.Panel8.Controls.Add(Me.optAnalogSpeedOn)
        Me.Panel8.Location = New System.Drawing.Point(115, 27)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(131, 56)
        Me.Panel8.TabIndex = 90
        '
        'optAnalogSpeedOff
        '
        Me.optAnalogSpeedOff.AutoSize = True
        Me.optAnalogSpeedOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optAnalogSpeedOff.Location = New System.Drawing.Point(70, 16)
        Me.optAnalogSpeedOff.Name = "optAnalogSpeedOff"
        Me.optAnalogSpeedOff.Size = New System.Drawing.Size(46, 19)
        Me.optAnalogSpeedOff.TabIndex = 92
        Me.optAnalogSpeedOff.TabStop = True
        Me.optAnalogSpeedOff.Text = "OFF"
        Me.optAnalogSpeedOff.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedOn
        '
        Me.optAnalogSpeedOn.AutoSize = True
        Me.optAnalogSpeedOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optAnalogSpeedOn.Location = New System.Drawing.Point(20, 16)
        Me.optAnalogSpeedOn.Name = "optAnalogSpeedOn"
        Me.optAnalogSpeedOn.Size = New System.Drawing.Size(42, 19)
        Me.optAnalogSpeedOn.TabIndex = 91
        Me.optAnalogSpeedOn.TabStop = True
        Me.optAnalogSpeedOn.Text = "ON"
        Me.optAnalogSpeedOn.UseVisualStyleBackColor = True
        '
        'cmdAnalogSpeedLow
        '
        Me.cmdAnalogSpeedLow.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAnalogSpeedLow.Location = New System.Drawing.Point(27, 134)
        Me.cmdAnalogSpeedLow.Name = "cmdAnalogSpeedLow"
        Me.cmdAnalogSpeedLow.Size = New System.Drawing.Size(108, 50)
        Me.cmdAnalogSpeedLow.TabIndex = 93
        Me.cmdAnalogSpeedLow.Text = "Set Speed Lower Limit"
        Me.cmdAnalogSpeedLow.UseVisualStyleBackColor = True
        '
        'cmdAnalogSpeedHigh
        '
        Me.cmdAnalogSpeedHigh.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAnalogSpeedHigh.Location = New System.Drawing.Point(27, 190)
        Me.cmdAnalogSpeedHigh.Name = "cmdAnalogSpeedHigh"
        Me.cmdAnalogSpeedHigh.Size = New System.Drawing.Size(108, 50)
        Me.cmdAnalogSpeedHigh.TabIndex = 95
        Me.cmdAnalogSpeedHigh.Text = "Set Speed Upper Limit"
        Me.cmdAnalogSpeedHigh.UseVisualStyleBackColor = True
        '
        'cmdSetAnalogSpeed
        '
        Me.cmdSetAnalogSpeed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSetAnalogSpeed.Location = New System.Drawing.Point(64, 286)
        Me.cmdSetAnalogSpeed.Name = "cmdSetAnalogSpeed"
        Me.cmdSetAnalogSpeed.Size = New System.Drawing.Size(127, 50)
        Me.cmdSetAnalogSpeed.TabIndex = 97
        Me.cmdSetAnalogSpeed.Text = "Set Analog Speed"
        Me.cmdSetAnalogSpeed.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.Label54)
        Me.GroupBox10.Controls.Add(Me.txtAnalogPositionHigh)
        Me.GroupBox10.Controls.Add(Me.txtAnalogPositionLow)
        Me.GroupBox10.Controls.Add(Me.Panel7)
        Me.GroupBox10.Controls.Add(Me.cmdAnalogPositionLow)
        Me.GroupBox10.Controls.Add(Me.cmdAnalogPositionHigh)
        Me.GroupBox10.Controls.Add(Me.cmdSetAnalogPosition)
        Me.GroupBox10.Controls.Add(Me.cmdStopHard4)
        Me.GroupBox10.Location = New System.Drawing.Point(276, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(255, 568)
        Me.GroupBox10.TabIndex = 98
        Me.GroupBox10.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(25, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Input 1 is used for this function"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label54.Location = New System.Drawing.Point(25, 38)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(106, 40)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "Analog Position Input"
        '
        'txtAnalogPositionHigh
        '
        Me.txtAnalogPositionHigh.Location = New System.Drawing.Point(148, 204)
        Me.txtAnalogPositionHigh.Name = "txtAnalogPositionHigh"
        Me.txtAnalogPositionHigh.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogPositionHigh.TabIndex = 105
        Me.txtAnalogPositionHigh.Text = "0"
        '
        'txtAnalogPositionLow
        '
        Me.txtAnalogPositionLow.Location = New System.Drawing.Point(148, 148)
        Me.txtAnalogPositionLow.Name = "txtAnalogPositionLow"
        Me.txtAnalogPositionLow.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogPositionLow.TabIndex = 103
        Me.txtAnalogPositionLow.Text = "0"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.optAnalogPositionOff)
        Me.Panel7.Controls.Add(Me.optAnalogPositionOn)
        Me.Panel7.Location = New System.Drawing.Point(115, 27)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(131, 56)
        Me.Panel7.TabIndex = 99
        '
        'optAnalogPositionOff
        '
        Me.optAnalogPositionOff.AutoSize = True
        Me.optAnalogPositionOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optAnalogPositionOff.Location = New System.Drawing.Point(70, 16)
        Me.optAnalogPositionOff.Name = "optAnalogPositionOff"
        Me.optAnalogPositionOff.Size = New System.Drawing.Size(46, 19)
        Me.optAnalogPositionOff.TabIndex = 101
        Me.optAnalogPositionOff.TabStop = True
        Me.optAnalogPositionOff.Text = "OFF"
        Me.optAnalogPositionOff.UseVisualStyleBackColor = True
        '
        'optAnalogPositionOn
        '
        Me.optAnalogPositionOn.AutoSize = True
        Me.optAnalogPositionOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optAnalogPositionOn.Location = New System.Drawing.Point(20, 16)
        Me.optAnalogPositionOn.Name = "optAnalogPositionOn"
        Me.optAnalogPositionOn.Size = New System.Drawing.Size(42, 19)
        Me.optAnalogPositionOn.TabIndex = 100
        Me.optAnalogPositionOn.TabStop = True
        Me.optAnalogPositionOn.Text = "ON"
        Me.optAnalogPositionOn.UseVisualStyleBackColor = True
        '
        'cmdAnalogPositionLow
        '
        Me.cmdAnalogPositionLow.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAnalogPositionLow.Location = New System.Drawing.Point(27, 134)
        Me.cmdAnalogPositionLow.Name = "cmdAnalogPositionLow"
        Me.cmdAnalogPositionLow.Size = New System.Drawing.Size(108, 50)
        Me.cmdAnalogPositionLow.TabIndex = 102
        Me.cmdAnalogPositionLow.Text = "Set Position Lower Limit"
        Me.cmdAnalogPositionLow.UseVisualStyleBackColor = True
        '
        'cmdAnalogPositionHigh
        '
        Me.cmdAnalogPositionHigh.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAnalogPositionHigh.Location = New System.Drawing.Point(27, 190)
        Me.cmdAnalogPositionHigh.Name = "cmdAnalogPositionHigh"
        Me.cmdAnalogPositionHigh.Size = New System.Drawing.Size(108, 50)
        Me.cmdAnalogPositionHigh.TabIndex = 104
        Me.cmdAnalogPositionHigh.Text = "Set Position Upper Limit"
        Me.cmdAnalogPositionHigh.UseVisualStyleBackColor = True
        '
        'cmdSetAnalogPosition
        '
        Me.cmdSetAnalogPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSetAnalogPosition.Location = New System.Drawing.Point(64, 286)
        Me.cmdSetAnalogPosition.Name = "cmdSetAnalogPosition"
        Me.cmdSetAnalogPosition.Size = New System.Drawing.Size(127, 50)
        Me.cmdSetAnalogPosition.TabIndex = 106
        Me.cmdSetAnalogPosition.Text = "Goto Analog Position"
        Me.cmdSetAnalogPosition.UseVisualStyleBackColor = True
        '
        'cmdStopHard4
        '
        Me.cmdStopHard4.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopHard4.Location = New System.Drawing.Point(64, 342)
        Me.cmdStopHard4.Name = "cmdStopHard4"
        Me.cmdStopHard4.Size = New System.Drawing.Size(127, 50)
        Me.cmdStopHard4.TabIndex = 107
        Me.cmdStopHard4.Text = "Stop Hard"
        Me.cmdStopHard4.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblThumbwheelIndex)
        Me.GroupBox8.Controls.Add(Me.lblAnalogPositionUpper)
        Me.GroupBox8.Controls.Add(Me.lblAnalogPosition)
        Me.GroupBox8.Controls.Add(Me.lblAnalogPositionLower)
        Me.GroupBox8.Controls.Add(Me.lblAnalogSpeedUpper)
        Me.GroupBox8.Controls.Add(Me.lblAnalogSpeed)
        Me.GroupBox8.Controls.Add(Me.lblAnalogSpeedLower)
        Me.GroupBox8.Controls.Add(Me.cmdVerifyParameters2)
        Me.GroupBox8.Location = New System.Drawing.Point(549, 281)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(255, 293)
        Me.GroupBox8.TabIndex = 114
        Me.GroupBox8.TabStop = False
        '
        'lblThumbwheelIndex
        '
        Me.lblThumbwheelIndex.AutoSize = True
        Me.lblThumbwheelIndex.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblThumbwheelIndex.ForeColor = System.Drawing.Color.Blue
        Me.lblThumbwheelIndex.Location = New System.Drawing.Point(15, 191)
        Me.lblThumbwheelIndex.Name = "lblThumbwheelIndex"
        Me.lblThumbwheelIndex.Size = New System.Drawing.Size(114, 15)
        Me.lblThumbwheelIndex.TabIndex = 0
        Me.lblThumbwheelIndex.Text = "Thumbwheel Index"
        '
        'lblAnalogPositionUpper
        '
        Me.lblAnalogPositionUpper.AutoSize = True
        Me.lblAnalogPositionUpper.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAnalogPositionUpper.ForeColor = System.Drawing.Color.Blue
        Me.lblAnalogPositionUpper.Location = New System.Drawing.Point(15, 150)
        Me.lblAnalogPositionUpper.Name = "lblAnalogPositionUpper"
        Me.lblAnalogPositionUpper.Size = New System.Drawing.Size(132, 15)
        Me.lblAnalogPositionUpper.TabIndex = 0
        Me.lblAnalogPositionUpper.Text = "Analog Position Upper"
        '
        'lblAnalogPosition
        '
        Me.lblAnalogPosition.AutoSize = True
        Me.lblAnalogPosition.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAnalogPosition.ForeColor = System.Drawing.Color.Blue
        Me.lblAnalogPosition.Location = New System.Drawing.Point(15, 129)
        Me.lblAnalogPosition.Name = "lblAnalogPosition"
        Me.lblAnalogPosition.Size = New System.Drawing.Size(95, 15)
        Me.lblAnalogPosition.TabIndex = 0
        Me.lblAnalogPosition.Text = "Analog Position"
        '
        'lblAnalogPositionLower
        '
        Me.lblAnalogPositionLower.AutoSize = True
        Me.lblAnalogPositionLower.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAnalogPositionLower.ForeColor = System.Drawing.Color.Blue
        Me.lblAnalogPositionLower.Location = New System.Drawing.Point(15, 109)
        Me.lblAnalogPositionLower.Name = "lblAnalogPositionLower"
        Me.lblAnalogPositionLower.Size = New System.Drawing.Size(134, 15)
        Me.lblAnalogPositionLower.TabIndex = 0
        Me.lblAnalogPositionLower.Text = "Analog Position Lower"
        '
        'lblAnalogSpeedUpper
        '
        Me.lblAnalogSpeedUpper.AutoSize = True
        Me.lblAnalogSpeedUpper.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAnalogSpeedUpper.ForeColor = System.Drawing.Color.Blue
        Me.lblAnalogSpeedUpper.Location = New System.Drawing.Point(15, 68)
        Me.lblAnalogSpeedUpper.Name = "lblAnalogSpeedUpper"
        Me.lblAnalogSpeedUpper.Size = New System.Drawing.Size(122, 15)
        Me.lblAnalogSpeedUpper.TabIndex = 0
        Me.lblAnalogSpeedUpper.Text = "Analog Speed Upper"
        '
        'lblAnalogSpeed
        '
        Me.lblAnalogSpeed.AutoSize = True
        Me.lblAnalogSpeed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAnalogSpeed.ForeColor = System.Drawing.Color.Blue
        Me.lblAnalogSpeed.Location = New System.Drawing.Point(15, 47)
        Me.lblAnalogSpeed.Name = "lblAnalogSpeed"
        Me.lblAnalogSpeed.Size = New System.Drawing.Size(85, 15)
        Me.lblAnalogSpeed.TabIndex = 0
        Me.lblAnalogSpeed.Text = "Analog Speed"
        '
        'lblAnalogSpeedLower
        '
        Me.lblAnalogSpeedLower.AutoSize = True
        Me.lblAnalogSpeedLower.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblAnalogSpeedLower.ForeColor = System.Drawing.Color.Blue
        Me.lblAnalogSpeedLower.Location = New System.Drawing.Point(15, 27)
        Me.lblAnalogSpeedLower.Name = "lblAnalogSpeedLower"
        Me.lblAnalogSpeedLower.Size = New System.Drawing.Size(124, 15)
        Me.lblAnalogSpeedLower.TabIndex = 0
        Me.lblAnalogSpeedLower.Text = "Analog Speed Lower"
        '
        'cmdVerifyParameters2
        '
        Me.cmdVerifyParameters2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParameters2.Location = New System.Drawing.Point(64, 230)
        Me.cmdVerifyParameters2.Name = "cmdVerifyParameters2"
        Me.cmdVerifyParameters2.Size = New System.Drawing.Size(127, 50)
        Me.cmdVerifyParameters2.TabIndex = 115
        Me.cmdVerifyParameters2.Text = "Verify Parameters"
        Me.cmdVerifyParameters2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label53)
        Me.GroupBox9.Controls.Add(Me.Panel6)
        Me.GroupBox9.Controls.Add(Me.cmdThumbwheelIndex)
        Me.GroupBox9.Controls.Add(Me.cmdStopHard5)
        Me.GroupBox9.Location = New System.Drawing.Point(549, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(255, 265)
        Me.GroupBox9.TabIndex = 108
        Me.GroupBox9.TabStop = False
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label53.Location = New System.Drawing.Point(25, 38)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(81, 40)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Thumbwheel Index"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.optThumbwheelOff)
        Me.Panel6.Controls.Add(Me.optThumbwheelOn)
        Me.Panel6.Location = New System.Drawing.Point(115, 27)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(131, 56)
        Me.Panel6.TabIndex = 109
        '
        'optThumbwheelOff
        '
        Me.optThumbwheelOff.AutoSize = True
        Me.optThumbwheelOff.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optThumbwheelOff.Location = New System.Drawing.Point(70, 16)
        Me.optThumbwheelOff.Name = "optThumbwheelOff"
        Me.optThumbwheelOff.Size = New System.Drawing.Size(46, 19)
        Me.optThumbwheelOff.TabIndex = 111
        Me.optThumbwheelOff.TabStop = True
        Me.optThumbwheelOff.Text = "OFF"
        Me.optThumbwheelOff.UseVisualStyleBackColor = True
        '
        'optThumbwheelOn
        '
        Me.optThumbwheelOn.AutoSize = True
        Me.optThumbwheelOn.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optThumbwheelOn.Location = New System.Drawing.Point(20, 16)
        Me.optThumbwheelOn.Name = "optThumbwheelOn"
        Me.optThumbwheelOn.Size = New System.Drawing.Size(42, 19)
        Me.optThumbwheelOn.TabIndex = 110
        Me.optThumbwheelOn.TabStop = True
        Me.optThumbwheelOn.Text = "ON"
        Me.optThumbwheelOn.UseVisualStyleBackColor = True
        '
        'cmdThumbwheelIndex
        '
        Me.cmdThumbwheelIndex.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdThumbwheelIndex.Location = New System.Drawing.Point(64, 134)
        Me.cmdThumbwheelIndex.Name = "cmdThumbwheelIndex"
        Me.cmdThumbwheelIndex.Size = New System.Drawing.Size(127, 50)
        Me.cmdThumbwheelIndex.TabIndex = 112
        Me.cmdThumbwheelIndex.Text = "Move Thumbwheel Index"
        Me.cmdThumbwheelIndex.UseVisualStyleBackColor = True
        '
        'cmdStopHard5
        '
        Me.cmdStopHard5.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopHard5.Location = New System.Drawing.Point(64, 190)
        Me.cmdStopHard5.Name = "cmdStopHard5"
        Me.cmdStopHard5.Size = New System.Drawing.Size(127, 50)
        Me.cmdStopHard5.TabIndex = 113
        Me.cmdStopHard5.Text = "Stop Hard"
        Me.cmdStopHard5.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.lblCurrentCommand)
        Me.TabPage4.Controls.Add(Me.lblBytesUsed)
        Me.TabPage4.Controls.Add(Me.ProgressBar1)
        Me.TabPage4.Controls.Add(Me.cmdDelete)
        Me.TabPage4.Controls.Add(Me.cmdInsert)
        Me.TabPage4.Controls.Add(Me.cmdChange)
        Me.TabPage4.Controls.Add(Me.cmdAdd)
        Me.TabPage4.Controls.Add(Me.lblCurrentFile)
        Me.TabPage4.Controls.Add(Me.cmdStop)
        Me.TabPage4.Controls.Add(Me.cmdRun)
        Me.TabPage4.Controls.Add(Me.cmdDisableAutostart)
        Me.TabPage4.Controls.Add(Me.cmdEnableAutostart)
        Me.TabPage4.Controls.Add(Me.cmdUpload)
        Me.TabPage4.Controls.Add(Me.cmdView)
        Me.TabPage4.Controls.Add(Me.cmdSend)
        Me.TabPage4.Controls.Add(Me.dgView)
        Me.TabPage4.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(897, 611)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Create and Edit Program"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblCurrentCommand
        '
        Me.lblCurrentCommand.AutoSize = True
        Me.lblCurrentCommand.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentCommand.Location = New System.Drawing.Point(521, 536)
        Me.lblCurrentCommand.Name = "lblCurrentCommand"
        Me.lblCurrentCommand.Size = New System.Drawing.Size(108, 15)
        Me.lblCurrentCommand.TabIndex = 0
        Me.lblCurrentCommand.Text = "CurrentCommand"
        '
        'lblBytesUsed
        '
        Me.lblBytesUsed.AutoSize = True
        Me.lblBytesUsed.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblBytesUsed.Location = New System.Drawing.Point(521, 515)
        Me.lblBytesUsed.Name = "lblBytesUsed"
        Me.lblBytesUsed.Size = New System.Drawing.Size(68, 15)
        Me.lblBytesUsed.TabIndex = 0
        Me.lblBytesUsed.Text = "BytesUsed"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(521, 552)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(213, 25)
        Me.ProgressBar1.TabIndex = 128
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdDelete.Location = New System.Drawing.Point(390, 512)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(114, 59)
        Me.cmdDelete.TabIndex = 120
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdInsert
        '
        Me.cmdInsert.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdInsert.Location = New System.Drawing.Point(270, 512)
        Me.cmdInsert.Name = "cmdInsert"
        Me.cmdInsert.Size = New System.Drawing.Size(114, 59)
        Me.cmdInsert.TabIndex = 119
        Me.cmdInsert.Tag = ""
        Me.cmdInsert.Text = "Insert"
        Me.cmdInsert.UseVisualStyleBackColor = True
        '
        'cmdChange
        '
        Me.cmdChange.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdChange.Location = New System.Drawing.Point(150, 512)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(114, 59)
        Me.cmdChange.TabIndex = 118
        Me.cmdChange.Tag = ""
        Me.cmdChange.Text = "Change"
        Me.cmdChange.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAdd.Location = New System.Drawing.Point(30, 512)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(114, 59)
        Me.cmdAdd.TabIndex = 117
        Me.cmdAdd.Tag = ""
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'lblCurrentFile
        '
        Me.lblCurrentFile.AutoSize = True
        Me.lblCurrentFile.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentFile.ForeColor = System.Drawing.Color.Purple
        Me.lblCurrentFile.Location = New System.Drawing.Point(30, 589)
        Me.lblCurrentFile.Name = "lblCurrentFile"
        Me.lblCurrentFile.Size = New System.Drawing.Size(82, 15)
        Me.lblCurrentFile.TabIndex = 0
        Me.lblCurrentFile.Text = "lblCurrentFile"
        '
        'cmdStop
        '
        Me.cmdStop.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStop.ForeColor = System.Drawing.Color.Red
        Me.cmdStop.Location = New System.Drawing.Point(772, 446)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(114, 59)
        Me.cmdStop.TabIndex = 127
        Me.cmdStop.Tag = ""
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'cmdRun
        '
        Me.cmdRun.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdRun.ForeColor = System.Drawing.Color.Green
        Me.cmdRun.Location = New System.Drawing.Point(772, 380)
        Me.cmdRun.Name = "cmdRun"
        Me.cmdRun.Size = New System.Drawing.Size(114, 59)
        Me.cmdRun.TabIndex = 126
        Me.cmdRun.Tag = ""
        Me.cmdRun.Text = "Run"
        Me.cmdRun.UseVisualStyleBackColor = True
        '
        'cmdDisableAutostart
        '
        Me.cmdDisableAutostart.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdDisableAutostart.Location = New System.Drawing.Point(772, 299)
        Me.cmdDisableAutostart.Name = "cmdDisableAutostart"
        Me.cmdDisableAutostart.Size = New System.Drawing.Size(114, 59)
        Me.cmdDisableAutostart.TabIndex = 125
        Me.cmdDisableAutostart.Tag = ""
        Me.cmdDisableAutostart.Text = "Disable Autostart"
        Me.cmdDisableAutostart.UseVisualStyleBackColor = True
        '
        'cmdEnableAutostart
        '
        Me.cmdEnableAutostart.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdEnableAutostart.Location = New System.Drawing.Point(772, 234)
        Me.cmdEnableAutostart.Name = "cmdEnableAutostart"
        Me.cmdEnableAutostart.Size = New System.Drawing.Size(114, 59)
        Me.cmdEnableAutostart.TabIndex = 124
        Me.cmdEnableAutostart.Tag = ""
        Me.cmdEnableAutostart.Text = "Enable Autostart"
        Me.cmdEnableAutostart.UseVisualStyleBackColor = True
        '
        'cmdUpload
        '
        Me.cmdUpload.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdUpload.Location = New System.Drawing.Point(772, 153)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Size = New System.Drawing.Size(114, 59)
        Me.cmdUpload.TabIndex = 123
        Me.cmdUpload.Tag = ""
        Me.cmdUpload.Text = "Upload Program from Controller"
        Me.cmdUpload.UseVisualStyleBackColor = True
        '
        'cmdView
        '
        Me.cmdView.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdView.Location = New System.Drawing.Point(772, 87)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(114, 59)
        Me.cmdView.TabIndex = 122
        Me.cmdView.Tag = ""
        Me.cmdView.Text = "View Program in Controller"
        Me.cmdView.UseVisualStyleBackColor = True
        '
        'cmdSend
        '
        Me.cmdSend.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSend.Location = New System.Drawing.Point(772, 22)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(114, 59)
        Me.cmdSend.TabIndex = 121
        Me.cmdSend.Tag = ""
        Me.cmdSend.Text = "Send Program to Controller"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'dgView
        '
        Me.dgView.AllowUserToAddRows = False
        Me.dgView.AllowUserToResizeColumns = False
        Me.dgView.AllowUserToResizeRows = False
        Me.dgView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgView.Location = New System.Drawing.Point(3, 3)
        Me.dgView.MultiSelect = False
        Me.dgView.Name = "dgView"
        Me.dgView.ReadOnly = True
        Me.dgView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgView.ShowCellErrors = False
        Me.dgView.ShowCellToolTips = False
        Me.dgView.ShowEditingIcon = False
        Me.dgView.ShowRowErrors = False
        Me.dgView.Size = New System.Drawing.Size(755, 502)
        Me.dgView.TabIndex = 116
        Me.dgView.TabStop = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(236, 29)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(50, 54)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdCalculator
        '
        Me.cmdCalculator.Image = CType(resources.GetObject("cmdCalculator.Image"), System.Drawing.Image)
        Me.cmdCalculator.Location = New System.Drawing.Point(292, 29)
        Me.cmdCalculator.Name = "cmdCalculator"
        Me.cmdCalculator.Size = New System.Drawing.Size(50, 54)
        Me.cmdCalculator.TabIndex = 5
        Me.cmdCalculator.UseVisualStyleBackColor = True
        '
        'cmdStopProgram
        '
        Me.cmdStopProgram.Image = CType(resources.GetObject("cmdStopProgram.Image"), System.Drawing.Image)
        Me.cmdStopProgram.Location = New System.Drawing.Point(348, 29)
        Me.cmdStopProgram.Name = "cmdStopProgram"
        Me.cmdStopProgram.Size = New System.Drawing.Size(50, 54)
        Me.cmdStopProgram.TabIndex = 6
        Me.cmdStopProgram.UseVisualStyleBackColor = True
        '
        'cmdConnect
        '
        Me.cmdConnect.Image = CType(resources.GetObject("cmdConnect.Image"), System.Drawing.Image)
        Me.cmdConnect.Location = New System.Drawing.Point(404, 29)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(50, 54)
        Me.cmdConnect.TabIndex = 7
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(12, 29)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(50, 54)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblConnected
        '
        Me.lblConnected.AutoSize = True
        Me.lblConnected.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblConnected.ForeColor = System.Drawing.Color.Red
        Me.lblConnected.Location = New System.Drawing.Point(521, 40)
        Me.lblConnected.Name = "lblConnected"
        Me.lblConnected.Size = New System.Drawing.Size(98, 14)
        Me.lblConnected.TabIndex = 0
        Me.lblConnected.Text = "Connected State"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersion.ForeColor = System.Drawing.Color.Red
        Me.lblVersion.Location = New System.Drawing.Point(521, 57)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(50, 14)
        Me.lblVersion.TabIndex = 0
        Me.lblVersion.Text = "Version"
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 38400
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowCurrentPage = True
        Me.PrintDialog.Document = Me.PrintDocument
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Document = Me.PrintDocument
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(929, 757)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblConnected)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdConnect)
        Me.Controls.Add(Me.cmdStopProgram)
        Me.Controls.Add(Me.cmdCalculator)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMC60WIN - Programmable Indexer Software -"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
