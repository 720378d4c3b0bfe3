Partial Class frmCommands
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSetPosition = New System.Windows.Forms.TextBox
        Me.txtGoAbsolute = New System.Windows.Forms.TextBox
        Me.txtGoRelative = New System.Windows.Forms.TextBox
        Me.txtWait = New System.Windows.Forms.TextBox
        Me.txtJogSpeed = New System.Windows.Forms.TextBox
        Me.txtMaxSpeed = New System.Windows.Forms.TextBox
        Me.txtBaseSpeed = New System.Windows.Forms.TextBox
        Me.txtAcceleration = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.optQuit = New System.Windows.Forms.RadioButton
        Me.optStopHard = New System.Windows.Forms.RadioButton
        Me.optStopSoft = New System.Windows.Forms.RadioButton
        Me.optSlew = New System.Windows.Forms.RadioButton
        Me.optHome1 = New System.Windows.Forms.RadioButton
        Me.optHome0 = New System.Windows.Forms.RadioButton
        Me.optRepeat = New System.Windows.Forms.RadioButton
        Me.optFinish = New System.Windows.Forms.RadioButton
        Me.optSetPosition = New System.Windows.Forms.RadioButton
        Me.optGoAbsolute = New System.Windows.Forms.RadioButton
        Me.optGoRelative = New System.Windows.Forms.RadioButton
        Me.optWait = New System.Windows.Forms.RadioButton
        Me.optMotorOff = New System.Windows.Forms.RadioButton
        Me.optMotorOn = New System.Windows.Forms.RadioButton
        Me.optCounterClockwise = New System.Windows.Forms.RadioButton
        Me.optClockwise = New System.Windows.Forms.RadioButton
        Me.optJogSpeed = New System.Windows.Forms.RadioButton
        Me.optMaxSpeed = New System.Windows.Forms.RadioButton
        Me.optBaseSpeed = New System.Windows.Forms.RadioButton
        Me.optAcceleration = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtComment1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtOutputValue = New System.Windows.Forms.TextBox
        Me.txtOutputNumber = New System.Windows.Forms.TextBox
        Me.optOutputBit = New System.Windows.Forms.RadioButton
        Me.txtOutput8 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtOutput7 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtOutput6 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtOutput5 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtOutput4 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOutput3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtOutput2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtOutput1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtInput6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtInput5 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtInput4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInput3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInput2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtInputValue = New System.Windows.Forms.TextBox
        Me.txtInputNumber = New System.Windows.Forms.TextBox
        Me.txtInput1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.optOutputRegister = New System.Windows.Forms.RadioButton
        Me.optIfThenBit = New System.Windows.Forms.RadioButton
        Me.optIfThenReg = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtComment2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtEncoderWindow = New System.Windows.Forms.TextBox
        Me.txtEncoderRetries = New System.Windows.Forms.TextBox
        Me.txtEncoderMotorRatio = New System.Windows.Forms.TextBox
        Me.txtEncoderDelay = New System.Windows.Forms.TextBox
        Me.txtInnerLoopLineNumber = New System.Windows.Forms.TextBox
        Me.txtInnerLoopTimesToLoop = New System.Windows.Forms.TextBox
        Me.txtOuterLoopLineNumber = New System.Windows.Forms.TextBox
        Me.txtOuterLoopTimesToLoop = New System.Windows.Forms.TextBox
        Me.txtLabel = New System.Windows.Forms.TextBox
        Me.txtGoto = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.optEncoderReset = New System.Windows.Forms.RadioButton
        Me.optEncoderWindow = New System.Windows.Forms.RadioButton
        Me.optEncoderRetries = New System.Windows.Forms.RadioButton
        Me.optEncoderMotorRatio = New System.Windows.Forms.RadioButton
        Me.optEncoderDelay = New System.Windows.Forms.RadioButton
        Me.optEncoderOn = New System.Windows.Forms.RadioButton
        Me.optEncoderOff = New System.Windows.Forms.RadioButton
        Me.optSetThumbwheel = New System.Windows.Forms.RadioButton
        Me.optThumbwheelOn = New System.Windows.Forms.RadioButton
        Me.optThumbwheelOff = New System.Windows.Forms.RadioButton
        Me.optInnerLoop = New System.Windows.Forms.RadioButton
        Me.optOuterLoop = New System.Windows.Forms.RadioButton
        Me.optReturn = New System.Windows.Forms.RadioButton
        Me.optLabel = New System.Windows.Forms.RadioButton
        Me.optGoto = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtComment3 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtAsciiSend = New System.Windows.Forms.TextBox
        Me.txtRegistrationIndex = New System.Windows.Forms.TextBox
        Me.optRegistrationIndex = New System.Windows.Forms.RadioButton
        Me.optIndexOnTheFlyOn = New System.Windows.Forms.RadioButton
        Me.optIndexOnTheFlyOff = New System.Windows.Forms.RadioButton
        Me.optAsciiSend = New System.Windows.Forms.RadioButton
        Me.txtNumberOfOutputs = New System.Windows.Forms.TextBox
        Me.txtStepsBetweenOutputs = New System.Windows.Forms.TextBox
        Me.txtOutputPosition = New System.Windows.Forms.TextBox
        Me.optNumberOfOutputs = New System.Windows.Forms.RadioButton
        Me.optStepsBetweenOutputs = New System.Windows.Forms.RadioButton
        Me.optOutputPosition = New System.Windows.Forms.RadioButton
        Me.optOutputOnTheFlyOn = New System.Windows.Forms.RadioButton
        Me.optOutputOnTheFlyOff = New System.Windows.Forms.RadioButton
        Me.txtAnalogPositionHigh = New System.Windows.Forms.TextBox
        Me.txtAnalogPositionLow = New System.Windows.Forms.TextBox
        Me.optAnalogPositionHigh = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionLow = New System.Windows.Forms.RadioButton
        Me.optSetAnalogPosition = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionOn = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionOff = New System.Windows.Forms.RadioButton
        Me.txtAnalogSpeedHigh = New System.Windows.Forms.TextBox
        Me.txtAnalogSpeedLow = New System.Windows.Forms.TextBox
        Me.optAnalogSpeedHigh = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedLow = New System.Windows.Forms.RadioButton
        Me.optSetAnalogSpeed = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedOn = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedOff = New System.Windows.Forms.RadioButton
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblStatusBar = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 30)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(873, 466)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtComment)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtSetPosition)
        Me.TabPage1.Controls.Add(Me.txtGoAbsolute)
        Me.TabPage1.Controls.Add(Me.txtGoRelative)
        Me.TabPage1.Controls.Add(Me.txtWait)
        Me.TabPage1.Controls.Add(Me.txtJogSpeed)
        Me.TabPage1.Controls.Add(Me.txtMaxSpeed)
        Me.TabPage1.Controls.Add(Me.txtBaseSpeed)
        Me.TabPage1.Controls.Add(Me.txtAcceleration)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.optQuit)
        Me.TabPage1.Controls.Add(Me.optStopHard)
        Me.TabPage1.Controls.Add(Me.optStopSoft)
        Me.TabPage1.Controls.Add(Me.optSlew)
        Me.TabPage1.Controls.Add(Me.optHome1)
        Me.TabPage1.Controls.Add(Me.optHome0)
        Me.TabPage1.Controls.Add(Me.optRepeat)
        Me.TabPage1.Controls.Add(Me.optFinish)
        Me.TabPage1.Controls.Add(Me.optSetPosition)
        Me.TabPage1.Controls.Add(Me.optGoAbsolute)
        Me.TabPage1.Controls.Add(Me.optGoRelative)
        Me.TabPage1.Controls.Add(Me.optWait)
        Me.TabPage1.Controls.Add(Me.optMotorOff)
        Me.TabPage1.Controls.Add(Me.optMotorOn)
        Me.TabPage1.Controls.Add(Me.optCounterClockwise)
        Me.TabPage1.Controls.Add(Me.optClockwise)
        Me.TabPage1.Controls.Add(Me.optJogSpeed)
        Me.TabPage1.Controls.Add(Me.optMaxSpeed)
        Me.TabPage1.Controls.Add(Me.optBaseSpeed)
        Me.TabPage1.Controls.Add(Me.optAcceleration)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(865, 428)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Motion Commands"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(106, 400)
        Me.txtComment.MaxLength = 30
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(250, 21)
        Me.txtComment.TabIndex = 32
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(35, 403)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 15)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Comment:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(155, 352)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 15)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Milliseconds"
        '
        'txtSetPosition
        '
        Me.txtSetPosition.Location = New System.Drawing.Point(470, 75)
        Me.txtSetPosition.MaxLength = 8
        Me.txtSetPosition.Name = "txtSetPosition"
        Me.txtSetPosition.Size = New System.Drawing.Size(80, 21)
        Me.txtSetPosition.TabIndex = 29
        '
        'txtGoAbsolute
        '
        Me.txtGoAbsolute.Location = New System.Drawing.Point(470, 50)
        Me.txtGoAbsolute.MaxLength = 8
        Me.txtGoAbsolute.Name = "txtGoAbsolute"
        Me.txtGoAbsolute.Size = New System.Drawing.Size(80, 21)
        Me.txtGoAbsolute.TabIndex = 28
        '
        'txtGoRelative
        '
        Me.txtGoRelative.Location = New System.Drawing.Point(410, 25)
        Me.txtGoRelative.MaxLength = 7
        Me.txtGoRelative.Name = "txtGoRelative"
        Me.txtGoRelative.Size = New System.Drawing.Size(82, 21)
        Me.txtGoRelative.TabIndex = 27
        '
        'txtWait
        '
        Me.txtWait.Location = New System.Drawing.Point(90, 350)
        Me.txtWait.MaxLength = 5
        Me.txtWait.Name = "txtWait"
        Me.txtWait.Size = New System.Drawing.Size(60, 21)
        Me.txtWait.TabIndex = 26
        '
        'txtJogSpeed
        '
        Me.txtJogSpeed.Location = New System.Drawing.Point(140, 100)
        Me.txtJogSpeed.MaxLength = 5
        Me.txtJogSpeed.Name = "txtJogSpeed"
        Me.txtJogSpeed.Size = New System.Drawing.Size(80, 21)
        Me.txtJogSpeed.TabIndex = 25
        '
        'txtMaxSpeed
        '
        Me.txtMaxSpeed.Location = New System.Drawing.Point(140, 75)
        Me.txtMaxSpeed.MaxLength = 5
        Me.txtMaxSpeed.Name = "txtMaxSpeed"
        Me.txtMaxSpeed.Size = New System.Drawing.Size(80, 21)
        Me.txtMaxSpeed.TabIndex = 24
        '
        'txtBaseSpeed
        '
        Me.txtBaseSpeed.Location = New System.Drawing.Point(140, 50)
        Me.txtBaseSpeed.MaxLength = 4
        Me.txtBaseSpeed.Name = "txtBaseSpeed"
        Me.txtBaseSpeed.Size = New System.Drawing.Size(80, 21)
        Me.txtBaseSpeed.TabIndex = 23
        '
        'txtAcceleration
        '
        Me.txtAcceleration.Location = New System.Drawing.Point(140, 25)
        Me.txtAcceleration.MaxLength = 7
        Me.txtAcceleration.Name = "txtAcceleration"
        Me.txtAcceleration.Size = New System.Drawing.Size(80, 21)
        Me.txtAcceleration.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(498, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Steps"
        '
        'optQuit
        '
        Me.optQuit.AutoSize = True
        Me.optQuit.Location = New System.Drawing.Point(350, 350)
        Me.optQuit.Name = "optQuit"
        Me.optQuit.Size = New System.Drawing.Size(111, 19)
        Me.optQuit.TabIndex = 19
        Me.optQuit.TabStop = True
        Me.optQuit.Text = "End of Program"
        Me.optQuit.UseVisualStyleBackColor = True
        '
        'optStopHard
        '
        Me.optStopHard.AutoSize = True
        Me.optStopHard.Location = New System.Drawing.Point(350, 300)
        Me.optStopHard.Name = "optStopHard"
        Me.optStopHard.Size = New System.Drawing.Size(80, 19)
        Me.optStopHard.TabIndex = 18
        Me.optStopHard.TabStop = True
        Me.optStopHard.Text = "Stop Hard"
        Me.optStopHard.UseVisualStyleBackColor = True
        '
        'optStopSoft
        '
        Me.optStopSoft.AutoSize = True
        Me.optStopSoft.Location = New System.Drawing.Point(350, 275)
        Me.optStopSoft.Name = "optStopSoft"
        Me.optStopSoft.Size = New System.Drawing.Size(74, 19)
        Me.optStopSoft.TabIndex = 17
        Me.optStopSoft.TabStop = True
        Me.optStopSoft.Text = "Stop Soft"
        Me.optStopSoft.UseVisualStyleBackColor = True
        '
        'optSlew
        '
        Me.optSlew.AutoSize = True
        Me.optSlew.Location = New System.Drawing.Point(350, 250)
        Me.optSlew.Name = "optSlew"
        Me.optSlew.Size = New System.Drawing.Size(166, 19)
        Me.optSlew.TabIndex = 16
        Me.optSlew.TabStop = True
        Me.optSlew.Text = "Slew (Move Continuously)"
        Me.optSlew.UseVisualStyleBackColor = True
        '
        'optHome1
        '
        Me.optHome1.AutoSize = True
        Me.optHome1.Location = New System.Drawing.Point(350, 225)
        Me.optHome1.Name = "optHome1"
        Me.optHome1.Size = New System.Drawing.Size(139, 19)
        Me.optHome1.TabIndex = 15
        Me.optHome1.TabStop = True
        Me.optHome1.Text = "Home to Home Limit"
        Me.optHome1.UseVisualStyleBackColor = True
        '
        'optHome0
        '
        Me.optHome0.AutoSize = True
        Me.optHome0.Location = New System.Drawing.Point(350, 200)
        Me.optHome0.Name = "optHome0"
        Me.optHome0.Size = New System.Drawing.Size(173, 19)
        Me.optHome0.TabIndex = 14
        Me.optHome0.TabStop = True
        Me.optHome0.Text = "Home to Soft, Home Limits"
        Me.optHome0.UseVisualStyleBackColor = True
        '
        'optRepeat
        '
        Me.optRepeat.AutoSize = True
        Me.optRepeat.Location = New System.Drawing.Point(350, 175)
        Me.optRepeat.Name = "optRepeat"
        Me.optRepeat.Size = New System.Drawing.Size(123, 19)
        Me.optRepeat.TabIndex = 13
        Me.optRepeat.TabStop = True
        Me.optRepeat.Text = "Repeat Last Move"
        Me.optRepeat.UseVisualStyleBackColor = True
        '
        'optFinish
        '
        Me.optFinish.AutoSize = True
        Me.optFinish.Location = New System.Drawing.Point(350, 150)
        Me.optFinish.Name = "optFinish"
        Me.optFinish.Size = New System.Drawing.Size(90, 19)
        Me.optFinish.TabIndex = 12
        Me.optFinish.TabStop = True
        Me.optFinish.Text = "Finish Move"
        Me.optFinish.UseVisualStyleBackColor = True
        '
        'optSetPosition
        '
        Me.optSetPosition.AutoSize = True
        Me.optSetPosition.Location = New System.Drawing.Point(350, 75)
        Me.optSetPosition.Name = "optSetPosition"
        Me.optSetPosition.Size = New System.Drawing.Size(91, 19)
        Me.optSetPosition.TabIndex = 11
        Me.optSetPosition.TabStop = True
        Me.optSetPosition.Text = "Set Position"
        Me.optSetPosition.UseVisualStyleBackColor = True
        '
        'optGoAbsolute
        '
        Me.optGoAbsolute.AutoSize = True
        Me.optGoAbsolute.Location = New System.Drawing.Point(350, 50)
        Me.optGoAbsolute.Name = "optGoAbsolute"
        Me.optGoAbsolute.Size = New System.Drawing.Size(114, 19)
        Me.optGoAbsolute.TabIndex = 10
        Me.optGoAbsolute.TabStop = True
        Me.optGoAbsolute.Text = "Move to Position"
        Me.optGoAbsolute.UseVisualStyleBackColor = True
        '
        'optGoRelative
        '
        Me.optGoRelative.AutoSize = True
        Me.optGoRelative.Location = New System.Drawing.Point(350, 25)
        Me.optGoRelative.Name = "optGoRelative"
        Me.optGoRelative.Size = New System.Drawing.Size(53, 19)
        Me.optGoRelative.TabIndex = 9
        Me.optGoRelative.TabStop = True
        Me.optGoRelative.Text = "Move"
        Me.optGoRelative.UseVisualStyleBackColor = True
        '
        'optWait
        '
        Me.optWait.AutoSize = True
        Me.optWait.Location = New System.Drawing.Point(35, 350)
        Me.optWait.Name = "optWait"
        Me.optWait.Size = New System.Drawing.Size(49, 19)
        Me.optWait.TabIndex = 8
        Me.optWait.TabStop = True
        Me.optWait.Text = "Wait"
        Me.optWait.UseVisualStyleBackColor = True
        '
        'optMotorOff
        '
        Me.optMotorOff.AutoSize = True
        Me.optMotorOff.Location = New System.Drawing.Point(35, 300)
        Me.optMotorOff.Name = "optMotorOff"
        Me.optMotorOff.Size = New System.Drawing.Size(117, 19)
        Me.optMotorOff.TabIndex = 7
        Me.optMotorOff.TabStop = True
        Me.optMotorOff.Text = "Motor Current Off"
        Me.optMotorOff.UseVisualStyleBackColor = True
        '
        'optMotorOn
        '
        Me.optMotorOn.AutoSize = True
        Me.optMotorOn.Location = New System.Drawing.Point(35, 275)
        Me.optMotorOn.Name = "optMotorOn"
        Me.optMotorOn.Size = New System.Drawing.Size(118, 19)
        Me.optMotorOn.TabIndex = 6
        Me.optMotorOn.TabStop = True
        Me.optMotorOn.Text = "Motor Current On"
        Me.optMotorOn.UseVisualStyleBackColor = True
        '
        'optCounterClockwise
        '
        Me.optCounterClockwise.AutoSize = True
        Me.optCounterClockwise.Location = New System.Drawing.Point(35, 200)
        Me.optCounterClockwise.Name = "optCounterClockwise"
        Me.optCounterClockwise.Size = New System.Drawing.Size(106, 19)
        Me.optCounterClockwise.TabIndex = 5
        Me.optCounterClockwise.TabStop = True
        Me.optCounterClockwise.Text = "Direction CCW"
        Me.optCounterClockwise.UseVisualStyleBackColor = True
        '
        'optClockwise
        '
        Me.optClockwise.AutoSize = True
        Me.optClockwise.Location = New System.Drawing.Point(35, 175)
        Me.optClockwise.Name = "optClockwise"
        Me.optClockwise.Size = New System.Drawing.Size(97, 19)
        Me.optClockwise.TabIndex = 4
        Me.optClockwise.TabStop = True
        Me.optClockwise.Text = "Direction CW"
        Me.optClockwise.UseVisualStyleBackColor = True
        '
        'optJogSpeed
        '
        Me.optJogSpeed.AutoSize = True
        Me.optJogSpeed.Location = New System.Drawing.Point(35, 100)
        Me.optJogSpeed.Name = "optJogSpeed"
        Me.optJogSpeed.Size = New System.Drawing.Size(84, 19)
        Me.optJogSpeed.TabIndex = 3
        Me.optJogSpeed.TabStop = True
        Me.optJogSpeed.Text = "Jog Speed"
        Me.optJogSpeed.UseVisualStyleBackColor = True
        '
        'optMaxSpeed
        '
        Me.optMaxSpeed.AutoSize = True
        Me.optMaxSpeed.Location = New System.Drawing.Point(35, 75)
        Me.optMaxSpeed.Name = "optMaxSpeed"
        Me.optMaxSpeed.Size = New System.Drawing.Size(85, 19)
        Me.optMaxSpeed.TabIndex = 2
        Me.optMaxSpeed.TabStop = True
        Me.optMaxSpeed.Text = "Max Speed"
        Me.optMaxSpeed.UseVisualStyleBackColor = True
        '
        'optBaseSpeed
        '
        Me.optBaseSpeed.AutoSize = True
        Me.optBaseSpeed.Location = New System.Drawing.Point(35, 50)
        Me.optBaseSpeed.Name = "optBaseSpeed"
        Me.optBaseSpeed.Size = New System.Drawing.Size(93, 19)
        Me.optBaseSpeed.TabIndex = 1
        Me.optBaseSpeed.TabStop = True
        Me.optBaseSpeed.Text = "Base Speed"
        Me.optBaseSpeed.UseVisualStyleBackColor = True
        '
        'optAcceleration
        '
        Me.optAcceleration.AutoSize = True
        Me.optAcceleration.Location = New System.Drawing.Point(35, 25)
        Me.optAcceleration.Name = "optAcceleration"
        Me.optAcceleration.Size = New System.Drawing.Size(89, 19)
        Me.optAcceleration.TabIndex = 0
        Me.optAcceleration.TabStop = True
        Me.optAcceleration.Text = "Accel/Decel"
        Me.optAcceleration.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtComment1)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txtOutputValue)
        Me.TabPage2.Controls.Add(Me.txtOutputNumber)
        Me.TabPage2.Controls.Add(Me.optOutputBit)
        Me.TabPage2.Controls.Add(Me.txtOutput8)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtOutput7)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.txtOutput6)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtOutput5)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txtOutput4)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtOutput3)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtOutput2)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.txtOutput1)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.txtInput6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtInput5)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.txtInput4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtInput3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txtInput2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtInputValue)
        Me.TabPage2.Controls.Add(Me.txtInputNumber)
        Me.TabPage2.Controls.Add(Me.txtInput1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.optOutputRegister)
        Me.TabPage2.Controls.Add(Me.optIfThenBit)
        Me.TabPage2.Controls.Add(Me.optIfThenReg)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(865, 428)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "If/Then and Output Commands"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtComment1
        '
        Me.txtComment1.Location = New System.Drawing.Point(106, 400)
        Me.txtComment1.MaxLength = 30
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.Size = New System.Drawing.Size(250, 21)
        Me.txtComment1.TabIndex = 69
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(35, 403)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Comment:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(75, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Value"
        Me.Label6.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(75, 303)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 15)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "Output"
        Me.Label22.Visible = False
        '
        'txtOutputValue
        '
        Me.txtOutputValue.Location = New System.Drawing.Point(126, 325)
        Me.txtOutputValue.MaxLength = 1
        Me.txtOutputValue.Name = "txtOutputValue"
        Me.txtOutputValue.Size = New System.Drawing.Size(30, 21)
        Me.txtOutputValue.TabIndex = 65
        Me.txtOutputValue.Visible = False
        '
        'txtOutputNumber
        '
        Me.txtOutputNumber.Location = New System.Drawing.Point(126, 300)
        Me.txtOutputNumber.MaxLength = 1
        Me.txtOutputNumber.Name = "txtOutputNumber"
        Me.txtOutputNumber.Size = New System.Drawing.Size(30, 21)
        Me.txtOutputNumber.TabIndex = 64
        Me.txtOutputNumber.Visible = False
        '
        'optOutputBit
        '
        Me.optOutputBit.AutoSize = True
        Me.optOutputBit.Location = New System.Drawing.Point(35, 275)
        Me.optOutputBit.Name = "optOutputBit"
        Me.optOutputBit.Size = New System.Drawing.Size(137, 19)
        Me.optOutputBit.TabIndex = 63
        Me.optOutputBit.Text = "Set Individual Output"
        Me.optOutputBit.UseVisualStyleBackColor = True
        Me.optOutputBit.Visible = False
        '
        'txtOutput8
        '
        Me.txtOutput8.Location = New System.Drawing.Point(339, 243)
        Me.txtOutput8.MaxLength = 1
        Me.txtOutput8.Name = "txtOutput8"
        Me.txtOutput8.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput8.TabIndex = 62
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(347, 225)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 15)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "8"
        '
        'txtOutput7
        '
        Me.txtOutput7.Location = New System.Drawing.Point(302, 243)
        Me.txtOutput7.MaxLength = 1
        Me.txtOutput7.Name = "txtOutput7"
        Me.txtOutput7.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput7.TabIndex = 60
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(310, 225)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 15)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "7"
        '
        'txtOutput6
        '
        Me.txtOutput6.Location = New System.Drawing.Point(265, 243)
        Me.txtOutput6.MaxLength = 1
        Me.txtOutput6.Name = "txtOutput6"
        Me.txtOutput6.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput6.TabIndex = 58
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(273, 225)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 15)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "6"
        '
        'txtOutput5
        '
        Me.txtOutput5.Location = New System.Drawing.Point(228, 243)
        Me.txtOutput5.MaxLength = 1
        Me.txtOutput5.Name = "txtOutput5"
        Me.txtOutput5.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput5.TabIndex = 56
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 225)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 15)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "5"
        '
        'txtOutput4
        '
        Me.txtOutput4.Location = New System.Drawing.Point(191, 243)
        Me.txtOutput4.MaxLength = 1
        Me.txtOutput4.Name = "txtOutput4"
        Me.txtOutput4.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput4.TabIndex = 54
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(199, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 15)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "4"
        '
        'txtOutput3
        '
        Me.txtOutput3.Location = New System.Drawing.Point(154, 243)
        Me.txtOutput3.MaxLength = 1
        Me.txtOutput3.Name = "txtOutput3"
        Me.txtOutput3.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput3.TabIndex = 52
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(162, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 15)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "3"
        '
        'txtOutput2
        '
        Me.txtOutput2.Location = New System.Drawing.Point(117, 243)
        Me.txtOutput2.MaxLength = 1
        Me.txtOutput2.Name = "txtOutput2"
        Me.txtOutput2.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput2.TabIndex = 50
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(125, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 15)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "2"
        '
        'txtOutput1
        '
        Me.txtOutput1.Location = New System.Drawing.Point(80, 243)
        Me.txtOutput1.MaxLength = 1
        Me.txtOutput1.Name = "txtOutput1"
        Me.txtOutput1.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput1.TabIndex = 48
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(88, 225)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 15)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "1"
        '
        'txtInput6
        '
        Me.txtInput6.Location = New System.Drawing.Point(265, 68)
        Me.txtInput6.MaxLength = 1
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(31, 21)
        Me.txtInput6.TabIndex = 44
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(273, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 15)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "6"
        '
        'txtInput5
        '
        Me.txtInput5.Location = New System.Drawing.Point(228, 68)
        Me.txtInput5.MaxLength = 1
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(31, 21)
        Me.txtInput5.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(236, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 15)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "5"
        '
        'txtInput4
        '
        Me.txtInput4.Location = New System.Drawing.Point(191, 68)
        Me.txtInput4.MaxLength = 1
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(31, 21)
        Me.txtInput4.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(199, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 15)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "4"
        '
        'txtInput3
        '
        Me.txtInput3.Location = New System.Drawing.Point(154, 68)
        Me.txtInput3.MaxLength = 1
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(31, 21)
        Me.txtInput3.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(162, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "3"
        '
        'txtInput2
        '
        Me.txtInput2.Location = New System.Drawing.Point(117, 68)
        Me.txtInput2.MaxLength = 1
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(31, 21)
        Me.txtInput2.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(125, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 15)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(75, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 15)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Value"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(75, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 15)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Input"
        '
        'txtInputValue
        '
        Me.txtInputValue.Location = New System.Drawing.Point(118, 150)
        Me.txtInputValue.MaxLength = 1
        Me.txtInputValue.Name = "txtInputValue"
        Me.txtInputValue.Size = New System.Drawing.Size(30, 21)
        Me.txtInputValue.TabIndex = 32
        '
        'txtInputNumber
        '
        Me.txtInputNumber.Location = New System.Drawing.Point(118, 125)
        Me.txtInputNumber.MaxLength = 1
        Me.txtInputNumber.Name = "txtInputNumber"
        Me.txtInputNumber.Size = New System.Drawing.Size(30, 21)
        Me.txtInputNumber.TabIndex = 31
        '
        'txtInput1
        '
        Me.txtInput1.Location = New System.Drawing.Point(80, 68)
        Me.txtInput1.MaxLength = 1
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(31, 21)
        Me.txtInput1.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(88, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "1"
        '
        'optOutputRegister
        '
        Me.optOutputRegister.AutoSize = True
        Me.optOutputRegister.Location = New System.Drawing.Point(35, 200)
        Me.optOutputRegister.Name = "optOutputRegister"
        Me.optOutputRegister.Size = New System.Drawing.Size(132, 19)
        Me.optOutputRegister.TabIndex = 2
        Me.optOutputRegister.Text = "Set Output Register"
        Me.optOutputRegister.UseVisualStyleBackColor = True
        '
        'optIfThenBit
        '
        Me.optIfThenBit.AutoSize = True
        Me.optIfThenBit.Location = New System.Drawing.Point(35, 100)
        Me.optIfThenBit.Name = "optIfThenBit"
        Me.optIfThenBit.Size = New System.Drawing.Size(409, 19)
        Me.optIfThenBit.TabIndex = 1
        Me.optIfThenBit.Text = "If input matches, then execute the next line, otherwise skip the next line"
        Me.optIfThenBit.UseVisualStyleBackColor = True
        '
        'optIfThenReg
        '
        Me.optIfThenReg.AutoSize = True
        Me.optIfThenReg.Location = New System.Drawing.Point(35, 25)
        Me.optIfThenReg.Name = "optIfThenReg"
        Me.optIfThenReg.Size = New System.Drawing.Size(435, 19)
        Me.optIfThenReg.TabIndex = 0
        Me.optIfThenReg.Text = "If inputs match below then execute the next line, otherwise skip the next line"
        Me.optIfThenReg.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtComment2)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.txtEncoderWindow)
        Me.TabPage3.Controls.Add(Me.txtEncoderRetries)
        Me.TabPage3.Controls.Add(Me.txtEncoderMotorRatio)
        Me.TabPage3.Controls.Add(Me.txtEncoderDelay)
        Me.TabPage3.Controls.Add(Me.txtInnerLoopLineNumber)
        Me.TabPage3.Controls.Add(Me.txtInnerLoopTimesToLoop)
        Me.TabPage3.Controls.Add(Me.txtOuterLoopLineNumber)
        Me.TabPage3.Controls.Add(Me.txtOuterLoopTimesToLoop)
        Me.TabPage3.Controls.Add(Me.txtLabel)
        Me.TabPage3.Controls.Add(Me.txtGoto)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.optEncoderReset)
        Me.TabPage3.Controls.Add(Me.optEncoderWindow)
        Me.TabPage3.Controls.Add(Me.optEncoderRetries)
        Me.TabPage3.Controls.Add(Me.optEncoderMotorRatio)
        Me.TabPage3.Controls.Add(Me.optEncoderDelay)
        Me.TabPage3.Controls.Add(Me.optEncoderOn)
        Me.TabPage3.Controls.Add(Me.optEncoderOff)
        Me.TabPage3.Controls.Add(Me.optSetThumbwheel)
        Me.TabPage3.Controls.Add(Me.optThumbwheelOn)
        Me.TabPage3.Controls.Add(Me.optThumbwheelOff)
        Me.TabPage3.Controls.Add(Me.optInnerLoop)
        Me.TabPage3.Controls.Add(Me.optOuterLoop)
        Me.TabPage3.Controls.Add(Me.optReturn)
        Me.TabPage3.Controls.Add(Me.optLabel)
        Me.TabPage3.Controls.Add(Me.optGoto)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(865, 428)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Goto, For Loops,  Encoder and Thumbwheel Commands"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtComment2
        '
        Me.txtComment2.Location = New System.Drawing.Point(106, 400)
        Me.txtComment2.MaxLength = 30
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.Size = New System.Drawing.Size(250, 21)
        Me.txtComment2.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(35, 403)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 15)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "Comment:"
        '
        'txtEncoderWindow
        '
        Me.txtEncoderWindow.Location = New System.Drawing.Point(463, 150)
        Me.txtEncoderWindow.MaxLength = 3
        Me.txtEncoderWindow.Name = "txtEncoderWindow"
        Me.txtEncoderWindow.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderWindow.TabIndex = 27
        '
        'txtEncoderRetries
        '
        Me.txtEncoderRetries.Location = New System.Drawing.Point(463, 125)
        Me.txtEncoderRetries.MaxLength = 3
        Me.txtEncoderRetries.Name = "txtEncoderRetries"
        Me.txtEncoderRetries.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderRetries.TabIndex = 26
        '
        'txtEncoderMotorRatio
        '
        Me.txtEncoderMotorRatio.Location = New System.Drawing.Point(463, 100)
        Me.txtEncoderMotorRatio.MaxLength = 6
        Me.txtEncoderMotorRatio.Name = "txtEncoderMotorRatio"
        Me.txtEncoderMotorRatio.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderMotorRatio.TabIndex = 25
        '
        'txtEncoderDelay
        '
        Me.txtEncoderDelay.Location = New System.Drawing.Point(463, 75)
        Me.txtEncoderDelay.MaxLength = 5
        Me.txtEncoderDelay.Name = "txtEncoderDelay"
        Me.txtEncoderDelay.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderDelay.TabIndex = 24
        '
        'txtInnerLoopLineNumber
        '
        Me.txtInnerLoopLineNumber.Location = New System.Drawing.Point(187, 250)
        Me.txtInnerLoopLineNumber.MaxLength = 30
        Me.txtInnerLoopLineNumber.Name = "txtInnerLoopLineNumber"
        Me.txtInnerLoopLineNumber.Size = New System.Drawing.Size(225, 21)
        Me.txtInnerLoopLineNumber.TabIndex = 23
        '
        'txtInnerLoopTimesToLoop
        '
        Me.txtInnerLoopTimesToLoop.Location = New System.Drawing.Point(100, 250)
        Me.txtInnerLoopTimesToLoop.MaxLength = 3
        Me.txtInnerLoopTimesToLoop.Name = "txtInnerLoopTimesToLoop"
        Me.txtInnerLoopTimesToLoop.Size = New System.Drawing.Size(80, 21)
        Me.txtInnerLoopTimesToLoop.TabIndex = 22
        '
        'txtOuterLoopLineNumber
        '
        Me.txtOuterLoopLineNumber.Location = New System.Drawing.Point(187, 225)
        Me.txtOuterLoopLineNumber.MaxLength = 30
        Me.txtOuterLoopLineNumber.Name = "txtOuterLoopLineNumber"
        Me.txtOuterLoopLineNumber.Size = New System.Drawing.Size(225, 21)
        Me.txtOuterLoopLineNumber.TabIndex = 21
        '
        'txtOuterLoopTimesToLoop
        '
        Me.txtOuterLoopTimesToLoop.Location = New System.Drawing.Point(100, 225)
        Me.txtOuterLoopTimesToLoop.MaxLength = 3
        Me.txtOuterLoopTimesToLoop.Name = "txtOuterLoopTimesToLoop"
        Me.txtOuterLoopTimesToLoop.Size = New System.Drawing.Size(80, 21)
        Me.txtOuterLoopTimesToLoop.TabIndex = 20
        '
        'txtLabel
        '
        Me.txtLabel.Location = New System.Drawing.Point(100, 50)
        Me.txtLabel.MaxLength = 30
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Size = New System.Drawing.Size(225, 21)
        Me.txtLabel.TabIndex = 19
        '
        'txtGoto
        '
        Me.txtGoto.Location = New System.Drawing.Point(100, 25)
        Me.txtGoto.MaxLength = 30
        Me.txtGoto.Name = "txtGoto"
        Me.txtGoto.Size = New System.Drawing.Size(225, 21)
        Me.txtGoto.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(184, 207)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 15)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Label"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(97, 207)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 15)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Times to"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(97, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 15)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Label"
        '
        'optEncoderReset
        '
        Me.optEncoderReset.AutoSize = True
        Me.optEncoderReset.Location = New System.Drawing.Point(370, 175)
        Me.optEncoderReset.Name = "optEncoderReset"
        Me.optEncoderReset.Size = New System.Drawing.Size(146, 19)
        Me.optEncoderReset.TabIndex = 14
        Me.optEncoderReset.Text = " Reset Encoder Count"
        Me.optEncoderReset.UseVisualStyleBackColor = True
        '
        'optEncoderWindow
        '
        Me.optEncoderWindow.AutoSize = True
        Me.optEncoderWindow.Location = New System.Drawing.Point(370, 150)
        Me.optEncoderWindow.Name = "optEncoderWindow"
        Me.optEncoderWindow.Size = New System.Drawing.Size(69, 19)
        Me.optEncoderWindow.TabIndex = 13
        Me.optEncoderWindow.Text = "Window"
        Me.optEncoderWindow.UseVisualStyleBackColor = True
        '
        'optEncoderRetries
        '
        Me.optEncoderRetries.AutoSize = True
        Me.optEncoderRetries.Location = New System.Drawing.Point(370, 125)
        Me.optEncoderRetries.Name = "optEncoderRetries"
        Me.optEncoderRetries.Size = New System.Drawing.Size(65, 19)
        Me.optEncoderRetries.TabIndex = 12
        Me.optEncoderRetries.Text = "Retries"
        Me.optEncoderRetries.UseVisualStyleBackColor = True
        '
        'optEncoderMotorRatio
        '
        Me.optEncoderMotorRatio.AutoSize = True
        Me.optEncoderMotorRatio.Location = New System.Drawing.Point(370, 100)
        Me.optEncoderMotorRatio.Name = "optEncoderMotorRatio"
        Me.optEncoderMotorRatio.Size = New System.Drawing.Size(87, 19)
        Me.optEncoderMotorRatio.TabIndex = 11
        Me.optEncoderMotorRatio.Text = "Motor Ratio"
        Me.optEncoderMotorRatio.UseVisualStyleBackColor = True
        '
        'optEncoderDelay
        '
        Me.optEncoderDelay.AutoSize = True
        Me.optEncoderDelay.Location = New System.Drawing.Point(370, 75)
        Me.optEncoderDelay.Name = "optEncoderDelay"
        Me.optEncoderDelay.Size = New System.Drawing.Size(56, 19)
        Me.optEncoderDelay.TabIndex = 10
        Me.optEncoderDelay.Text = "Delay"
        Me.optEncoderDelay.UseVisualStyleBackColor = True
        '
        'optEncoderOn
        '
        Me.optEncoderOn.AutoSize = True
        Me.optEncoderOn.Location = New System.Drawing.Point(350, 50)
        Me.optEncoderOn.Name = "optEncoderOn"
        Me.optEncoderOn.Size = New System.Drawing.Size(159, 19)
        Me.optEncoderOn.TabIndex = 9
        Me.optEncoderOn.Text = "Encoder Auto Correct On"
        Me.optEncoderOn.UseVisualStyleBackColor = True
        '
        'optEncoderOff
        '
        Me.optEncoderOff.AutoSize = True
        Me.optEncoderOff.Location = New System.Drawing.Point(350, 25)
        Me.optEncoderOff.Name = "optEncoderOff"
        Me.optEncoderOff.Size = New System.Drawing.Size(158, 19)
        Me.optEncoderOff.TabIndex = 8
        Me.optEncoderOff.Text = "Encoder Auto Correct Off"
        Me.optEncoderOff.UseVisualStyleBackColor = True
        '
        'optSetThumbwheel
        '
        Me.optSetThumbwheel.AutoSize = True
        Me.optSetThumbwheel.Location = New System.Drawing.Point(189, 313)
        Me.optSetThumbwheel.Name = "optSetThumbwheel"
        Me.optSetThumbwheel.Size = New System.Drawing.Size(160, 19)
        Me.optSetThumbwheel.TabIndex = 7
        Me.optSetThumbwheel.Text = "Move Thumbwheel Index"
        Me.optSetThumbwheel.UseVisualStyleBackColor = True
        '
        'optThumbwheelOn
        '
        Me.optThumbwheelOn.AutoSize = True
        Me.optThumbwheelOn.Location = New System.Drawing.Point(35, 325)
        Me.optThumbwheelOn.Name = "optThumbwheelOn"
        Me.optThumbwheelOn.Size = New System.Drawing.Size(148, 19)
        Me.optThumbwheelOn.TabIndex = 6
        Me.optThumbwheelOn.Text = "Thumbwheel Index On"
        Me.optThumbwheelOn.UseVisualStyleBackColor = True
        '
        'optThumbwheelOff
        '
        Me.optThumbwheelOff.AutoSize = True
        Me.optThumbwheelOff.Location = New System.Drawing.Point(35, 300)
        Me.optThumbwheelOff.Name = "optThumbwheelOff"
        Me.optThumbwheelOff.Size = New System.Drawing.Size(147, 19)
        Me.optThumbwheelOff.TabIndex = 5
        Me.optThumbwheelOff.Text = "Thumbwheel Index Off"
        Me.optThumbwheelOff.UseVisualStyleBackColor = True
        '
        'optInnerLoop
        '
        Me.optInnerLoop.AutoSize = True
        Me.optInnerLoop.Location = New System.Drawing.Point(35, 250)
        Me.optInnerLoop.Name = "optInnerLoop"
        Me.optInnerLoop.Size = New System.Drawing.Size(53, 19)
        Me.optInnerLoop.TabIndex = 4
        Me.optInnerLoop.Text = "Inner"
        Me.optInnerLoop.UseVisualStyleBackColor = True
        '
        'optOuterLoop
        '
        Me.optOuterLoop.AutoSize = True
        Me.optOuterLoop.Location = New System.Drawing.Point(35, 225)
        Me.optOuterLoop.Name = "optOuterLoop"
        Me.optOuterLoop.Size = New System.Drawing.Size(55, 19)
        Me.optOuterLoop.TabIndex = 3
        Me.optOuterLoop.Text = "Outer"
        Me.optOuterLoop.UseVisualStyleBackColor = True
        '
        'optReturn
        '
        Me.optReturn.AutoSize = True
        Me.optReturn.Location = New System.Drawing.Point(35, 75)
        Me.optReturn.Name = "optReturn"
        Me.optReturn.Size = New System.Drawing.Size(153, 19)
        Me.optReturn.TabIndex = 2
        Me.optReturn.Text = "Return from Subroutine"
        Me.optReturn.UseVisualStyleBackColor = True
        '
        'optLabel
        '
        Me.optLabel.AutoSize = True
        Me.optLabel.Location = New System.Drawing.Point(35, 50)
        Me.optLabel.Name = "optLabel"
        Me.optLabel.Size = New System.Drawing.Size(56, 19)
        Me.optLabel.TabIndex = 1
        Me.optLabel.Text = "Label"
        Me.optLabel.UseVisualStyleBackColor = True
        '
        'optGoto
        '
        Me.optGoto.AutoSize = True
        Me.optGoto.Location = New System.Drawing.Point(35, 25)
        Me.optGoto.Name = "optGoto"
        Me.optGoto.Size = New System.Drawing.Size(51, 19)
        Me.optGoto.TabIndex = 0
        Me.optGoto.Text = "Goto"
        Me.optGoto.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtComment3)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.txtAsciiSend)
        Me.TabPage4.Controls.Add(Me.txtRegistrationIndex)
        Me.TabPage4.Controls.Add(Me.optRegistrationIndex)
        Me.TabPage4.Controls.Add(Me.optIndexOnTheFlyOn)
        Me.TabPage4.Controls.Add(Me.optIndexOnTheFlyOff)
        Me.TabPage4.Controls.Add(Me.optAsciiSend)
        Me.TabPage4.Controls.Add(Me.txtNumberOfOutputs)
        Me.TabPage4.Controls.Add(Me.txtStepsBetweenOutputs)
        Me.TabPage4.Controls.Add(Me.txtOutputPosition)
        Me.TabPage4.Controls.Add(Me.optNumberOfOutputs)
        Me.TabPage4.Controls.Add(Me.optStepsBetweenOutputs)
        Me.TabPage4.Controls.Add(Me.optOutputPosition)
        Me.TabPage4.Controls.Add(Me.optOutputOnTheFlyOn)
        Me.TabPage4.Controls.Add(Me.optOutputOnTheFlyOff)
        Me.TabPage4.Controls.Add(Me.txtAnalogPositionHigh)
        Me.TabPage4.Controls.Add(Me.txtAnalogPositionLow)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionHigh)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionLow)
        Me.TabPage4.Controls.Add(Me.optSetAnalogPosition)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionOn)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionOff)
        Me.TabPage4.Controls.Add(Me.txtAnalogSpeedHigh)
        Me.TabPage4.Controls.Add(Me.txtAnalogSpeedLow)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedHigh)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedLow)
        Me.TabPage4.Controls.Add(Me.optSetAnalogSpeed)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedOn)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedOff)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(865, 428)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Analog, Registration and Text Commands"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtComment3
        '
        Me.txtComment3.Location = New System.Drawing.Point(106, 400)
        Me.txtComment3.MaxLength = 30
        Me.txtComment3.Name = "txtComment3"
        Me.txtComment3.Size = New System.Drawing.Size(250, 21)
        Me.txtComment3.TabIndex = 34
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(35, 403)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 15)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Comment:"
        '
        'txtAsciiSend
        '
        Me.txtAsciiSend.Location = New System.Drawing.Point(435, 325)
        Me.txtAsciiSend.MaxLength = 20
        Me.txtAsciiSend.Name = "txtAsciiSend"
        Me.txtAsciiSend.Size = New System.Drawing.Size(180, 21)
        Me.txtAsciiSend.TabIndex = 27
        '
        'txtRegistrationIndex
        '
        Me.txtRegistrationIndex.Location = New System.Drawing.Point(500, 250)
        Me.txtRegistrationIndex.MaxLength = 7
        Me.txtRegistrationIndex.Name = "txtRegistrationIndex"
        Me.txtRegistrationIndex.Size = New System.Drawing.Size(80, 21)
        Me.txtRegistrationIndex.TabIndex = 26
        '
        'optRegistrationIndex
        '
        Me.optRegistrationIndex.AutoSize = True
        Me.optRegistrationIndex.Location = New System.Drawing.Point(370, 250)
        Me.optRegistrationIndex.Name = "optRegistrationIndex"
        Me.optRegistrationIndex.Size = New System.Drawing.Size(124, 19)
        Me.optRegistrationIndex.TabIndex = 25
        Me.optRegistrationIndex.Text = "Registration Index"
        Me.optRegistrationIndex.UseVisualStyleBackColor = True
        '
        'optIndexOnTheFlyOn
        '
        Me.optIndexOnTheFlyOn.AutoSize = True
        Me.optIndexOnTheFlyOn.Location = New System.Drawing.Point(350, 225)
        Me.optIndexOnTheFlyOn.Name = "optIndexOnTheFlyOn"
        Me.optIndexOnTheFlyOn.Size = New System.Drawing.Size(128, 19)
        Me.optIndexOnTheFlyOn.TabIndex = 24
        Me.optIndexOnTheFlyOn.Text = "Index on the Fly On"
        Me.optIndexOnTheFlyOn.UseVisualStyleBackColor = True
        '
        'optIndexOnTheFlyOff
        '
        Me.optIndexOnTheFlyOff.AutoSize = True
        Me.optIndexOnTheFlyOff.Location = New System.Drawing.Point(350, 200)
        Me.optIndexOnTheFlyOff.Name = "optIndexOnTheFlyOff"
        Me.optIndexOnTheFlyOff.Size = New System.Drawing.Size(127, 19)
        Me.optIndexOnTheFlyOff.TabIndex = 23
        Me.optIndexOnTheFlyOff.Text = "Index on the Fly Off"
        Me.optIndexOnTheFlyOff.UseVisualStyleBackColor = True
        '
        'optAsciiSend
        '
        Me.optAsciiSend.AutoSize = True
        Me.optAsciiSend.Location = New System.Drawing.Point(350, 325)
        Me.optAsciiSend.Name = "optAsciiSend"
        Me.optAsciiSend.Size = New System.Drawing.Size(78, 19)
        Me.optAsciiSend.TabIndex = 22
        Me.optAsciiSend.Text = "Send Text"
        Me.optAsciiSend.UseVisualStyleBackColor = True
        '
        'txtNumberOfOutputs
        '
        Me.txtNumberOfOutputs.Location = New System.Drawing.Point(215, 300)
        Me.txtNumberOfOutputs.MaxLength = 3
        Me.txtNumberOfOutputs.Name = "txtNumberOfOutputs"
        Me.txtNumberOfOutputs.Size = New System.Drawing.Size(80, 21)
        Me.txtNumberOfOutputs.TabIndex = 21
        '
        'txtStepsBetweenOutputs
        '
        Me.txtStepsBetweenOutputs.Location = New System.Drawing.Point(215, 275)
        Me.txtStepsBetweenOutputs.MaxLength = 5
        Me.txtStepsBetweenOutputs.Name = "txtStepsBetweenOutputs"
        Me.txtStepsBetweenOutputs.Size = New System.Drawing.Size(80, 21)
        Me.txtStepsBetweenOutputs.TabIndex = 20
        '
        'txtOutputPosition
        '
        Me.txtOutputPosition.Location = New System.Drawing.Point(215, 250)
        Me.txtOutputPosition.MaxLength = 5
        Me.txtOutputPosition.Name = "txtOutputPosition"
        Me.txtOutputPosition.Size = New System.Drawing.Size(80, 21)
        Me.txtOutputPosition.TabIndex = 19
        '
        'optNumberOfOutputs
        '
        Me.optNumberOfOutputs.AutoSize = True
        Me.optNumberOfOutputs.Location = New System.Drawing.Point(55, 300)
        Me.optNumberOfOutputs.Name = "optNumberOfOutputs"
        Me.optNumberOfOutputs.Size = New System.Drawing.Size(127, 19)
        Me.optNumberOfOutputs.TabIndex = 18
        Me.optNumberOfOutputs.Text = "# of Output Counts"
        Me.optNumberOfOutputs.UseVisualStyleBackColor = True
        '
        'optStepsBetweenOutputs
        '
        Me.optStepsBetweenOutputs.AutoSize = True
        Me.optStepsBetweenOutputs.Location = New System.Drawing.Point(55, 275)
        Me.optStepsBetweenOutputs.Name = "optStepsBetweenOutputs"
        Me.optStepsBetweenOutputs.Size = New System.Drawing.Size(154, 19)
        Me.optStepsBetweenOutputs.TabIndex = 17
        Me.optStepsBetweenOutputs.Text = "Steps Between Outputs"
        Me.optStepsBetweenOutputs.UseVisualStyleBackColor = True
        '
        'optOutputPosition
        '
        Me.optOutputPosition.AutoSize = True
        Me.optOutputPosition.Location = New System.Drawing.Point(55, 250)
        Me.optOutputPosition.Name = "optOutputPosition"
        Me.optOutputPosition.Size = New System.Drawing.Size(129, 19)
        Me.optOutputPosition.TabIndex = 16
        Me.optOutputPosition.Text = "1st Output Position"
        Me.optOutputPosition.UseVisualStyleBackColor = True
        '
        'optOutputOnTheFlyOn
        '
        Me.optOutputOnTheFlyOn.AutoSize = True
        Me.optOutputOnTheFlyOn.Location = New System.Drawing.Point(35, 225)
        Me.optOutputOnTheFlyOn.Name = "optOutputOnTheFlyOn"
        Me.optOutputOnTheFlyOn.Size = New System.Drawing.Size(141, 19)
        Me.optOutputOnTheFlyOn.TabIndex = 15
        Me.optOutputOnTheFlyOn.Text = "Output On The Fly On"
        Me.optOutputOnTheFlyOn.UseVisualStyleBackColor = True
        '
        'optOutputOnTheFlyOff
        '
        Me.optOutputOnTheFlyOff.AutoSize = True
        Me.optOutputOnTheFlyOff.Location = New System.Drawing.Point(35, 200)
        Me.optOutputOnTheFlyOff.Name = "optOutputOnTheFlyOff"
        Me.optOutputOnTheFlyOff.Size = New System.Drawing.Size(140, 19)
        Me.optOutputOnTheFlyOff.TabIndex = 14
        Me.optOutputOnTheFlyOff.Text = "Output On The Fly Off"
        Me.optOutputOnTheFlyOff.UseVisualStyleBackColor = True
        '
        'txtAnalogPositionHigh
        '
        Me.txtAnalogPositionHigh.Location = New System.Drawing.Point(535, 125)
        Me.txtAnalogPositionHigh.MaxLength = 5
        Me.txtAnalogPositionHigh.Name = "txtAnalogPositionHigh"
        Me.txtAnalogPositionHigh.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogPositionHigh.TabIndex = 13
        '
        'txtAnalogPositionLow
        '
        Me.txtAnalogPositionLow.Location = New System.Drawing.Point(535, 100)
        Me.txtAnalogPositionLow.MaxLength = 5
        Me.txtAnalogPositionLow.Name = "txtAnalogPositionLow"
        Me.txtAnalogPositionLow.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogPositionLow.TabIndex = 12
        '
        'optAnalogPositionHigh
        '
        Me.optAnalogPositionHigh.AutoSize = True
        Me.optAnalogPositionHigh.Location = New System.Drawing.Point(350, 125)
        Me.optAnalogPositionHigh.Name = "optAnalogPositionHigh"
        Me.optAnalogPositionHigh.Size = New System.Drawing.Size(178, 19)
        Me.optAnalogPositionHigh.TabIndex = 11
        Me.optAnalogPositionHigh.Text = "Analog Position Upper Limit"
        Me.optAnalogPositionHigh.UseVisualStyleBackColor = True
        '
        'optAnalogPositionLow
        '
        Me.optAnalogPositionLow.AutoSize = True
        Me.optAnalogPositionLow.Location = New System.Drawing.Point(350, 100)
        Me.optAnalogPositionLow.Name = "optAnalogPositionLow"
        Me.optAnalogPositionLow.Size = New System.Drawing.Size(178, 19)
        Me.optAnalogPositionLow.TabIndex = 10
        Me.optAnalogPositionLow.Text = "Analog Position Lower Limit"
        Me.optAnalogPositionLow.UseVisualStyleBackColor = True
        '
        'optSetAnalogPosition
        '
        Me.optSetAnalogPosition.AutoSize = True
        Me.optSetAnalogPosition.Location = New System.Drawing.Point(500, 38)
        Me.optSetAnalogPosition.Name = "optSetAnalogPosition"
        Me.optSetAnalogPosition.Size = New System.Drawing.Size(139, 19)
        Me.optSetAnalogPosition.TabIndex = 9
        Me.optSetAnalogPosition.Text = "Goto Analog Position"
        Me.optSetAnalogPosition.UseVisualStyleBackColor = True
        '
        'optAnalogPositionOn
        '
        Me.optAnalogPositionOn.AutoSize = True
        Me.optAnalogPositionOn.Location = New System.Drawing.Point(350, 50)
        Me.optAnalogPositionOn.Name = "optAnalogPositionOn"
        Me.optAnalogPositionOn.Size = New System.Drawing.Size(130, 19)
        Me.optAnalogPositionOn.TabIndex = 8
        Me.optAnalogPositionOn.Text = "Analog Position On"
        Me.optAnalogPositionOn.UseVisualStyleBackColor = True
        '
        'optAnalogPositionOff
        '
        Me.optAnalogPositionOff.AutoSize = True
        Me.optAnalogPositionOff.Location = New System.Drawing.Point(350, 25)
        Me.optAnalogPositionOff.Name = "optAnalogPositionOff"
        Me.optAnalogPositionOff.Size = New System.Drawing.Size(129, 19)
        Me.optAnalogPositionOff.TabIndex = 7
        Me.optAnalogPositionOff.Text = "Analog Position Off"
        Me.optAnalogPositionOff.UseVisualStyleBackColor = True
        '
        'txtAnalogSpeedHigh
        '
        Me.txtAnalogSpeedHigh.Location = New System.Drawing.Point(210, 125)
        Me.txtAnalogSpeedHigh.MaxLength = 5
        Me.txtAnalogSpeedHigh.Name = "txtAnalogSpeedHigh"
        Me.txtAnalogSpeedHigh.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogSpeedHigh.TabIndex = 6
        '
        'txtAnalogSpeedLow
        '
        Me.txtAnalogSpeedLow.Location = New System.Drawing.Point(210, 100)
        Me.txtAnalogSpeedLow.MaxLength = 5
        Me.txtAnalogSpeedLow.Name = "txtAnalogSpeedLow"
        Me.txtAnalogSpeedLow.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogSpeedLow.TabIndex = 5
        '
        'optAnalogSpeedHigh
        '
        Me.optAnalogSpeedHigh.AutoSize = True
        Me.optAnalogSpeedHigh.Location = New System.Drawing.Point(35, 125)
        Me.optAnalogSpeedHigh.Name = "optAnalogSpeedHigh"
        Me.optAnalogSpeedHigh.Size = New System.Drawing.Size(169, 19)
        Me.optAnalogSpeedHigh.TabIndex = 4
        Me.optAnalogSpeedHigh.Text = "Analog Speed Upper Limit"
        Me.optAnalogSpeedHigh.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedLow
        '
        Me.optAnalogSpeedLow.AutoSize = True
        Me.optAnalogSpeedLow.Location = New System.Drawing.Point(35, 100)
        Me.optAnalogSpeedLow.Name = "optAnalogSpeedLow"
        Me.optAnalogSpeedLow.Size = New System.Drawing.Size(169, 19)
        Me.optAnalogSpeedLow.TabIndex = 3
        Me.optAnalogSpeedLow.Text = "Analog Speed Lower Limit"
        Me.optAnalogSpeedLow.UseVisualStyleBackColor = True
        '
        'optSetAnalogSpeed
        '
        Me.optSetAnalogSpeed.AutoSize = True
        Me.optSetAnalogSpeed.Location = New System.Drawing.Point(167, 38)
        Me.optSetAnalogSpeed.Name = "optSetAnalogSpeed"
        Me.optSetAnalogSpeed.Size = New System.Drawing.Size(122, 19)
        Me.optSetAnalogSpeed.TabIndex = 2
        Me.optSetAnalogSpeed.Text = "Set Analog Speed"
        Me.optSetAnalogSpeed.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedOn
        '
        Me.optAnalogSpeedOn.AutoSize = True
        Me.optAnalogSpeedOn.Location = New System.Drawing.Point(35, 50)
        Me.optAnalogSpeedOn.Name = "optAnalogSpeedOn"
        Me.optAnalogSpeedOn.Size = New System.Drawing.Size(121, 19)
        Me.optAnalogSpeedOn.TabIndex = 1
        Me.optAnalogSpeedOn.Text = "Analog Speed On"
        Me.optAnalogSpeedOn.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedOff
        '
        Me.optAnalogSpeedOff.AutoSize = True
        Me.optAnalogSpeedOff.Checked = True
        Me.optAnalogSpeedOff.Location = New System.Drawing.Point(35, 25)
        Me.optAnalogSpeedOff.Name = "optAnalogSpeedOff"
        Me.optAnalogSpeedOff.Size = New System.Drawing.Size(120, 19)
        Me.optAnalogSpeedOff.TabIndex = 0
        Me.optAnalogSpeedOff.TabStop = True
        Me.optAnalogSpeedOff.Text = "Analog Speed Off"
        Me.optAnalogSpeedOff.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(276, 523)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(108, 46)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(458, 523)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(108, 46)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblStatusBar
        '
        Me.lblStatusBar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatusBar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusBar.ForeColor = System.Drawing.Color.Red
        Me.lblStatusBar.Location = New System.Drawing.Point(12, 481)
        Me.lblStatusBar.Name = "lblStatusBar"
        Me.lblStatusBar.Size = New System.Drawing.Size(873, 20)
        Me.lblStatusBar.TabIndex = 3
        Me.lblStatusBar.Text = "Please select a command"
        '
        'frmCommands
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(898, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatusBar)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmCommands"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Change/Insert Command"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
