Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSendWindow As System.Windows.Forms.TextBox
    Friend WithEvents txtSendRetries As System.Windows.Forms.TextBox
    Friend WithEvents txtSendRatio As System.Windows.Forms.TextBox
    Friend WithEvents txtSendDelay As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents optEncoderOff As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmdSendDelay As System.Windows.Forms.Button
    Friend WithEvents cmdSendReset As System.Windows.Forms.Button
    Friend WithEvents cmdSendRatio As System.Windows.Forms.Button
    Friend WithEvents cmdSendRetries As System.Windows.Forms.Button
    Friend WithEvents cmdSendWindow As System.Windows.Forms.Button
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRegistrationIndex As System.Windows.Forms.Label
    Friend WithEvents lblOutputCounts As System.Windows.Forms.Label
    Friend WithEvents lblOutputSteps As System.Windows.Forms.Label
    Friend WithEvents lblOutputPosition As System.Windows.Forms.Label
    Friend WithEvents lblEncoderPosition As System.Windows.Forms.Label
    Friend WithEvents lblEncoderWindow As System.Windows.Forms.Label
    Friend WithEvents lblEncoderRetries As System.Windows.Forms.Label
    Friend WithEvents lblMotorRatio As System.Windows.Forms.Label
    Friend WithEvents lblEncoderDelay As System.Windows.Forms.Label
    Friend WithEvents cmdVerifyParameters1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnalogPositionHigh As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogPositionLow As System.Windows.Forms.TextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents optAnalogPositionOff As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogPositionOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmdAnalogPositionLow As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogPositionHigh As System.Windows.Forms.Button
    Friend WithEvents cmdSetAnalogPosition As System.Windows.Forms.Button
    Friend WithEvents cmdStopHard4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblThumbwheelIndex As System.Windows.Forms.Label
    Friend WithEvents lblAnalogPositionUpper As System.Windows.Forms.Label
    Friend WithEvents lblAnalogPosition As System.Windows.Forms.Label
    Friend WithEvents lblAnalogPositionLower As System.Windows.Forms.Label
    Friend WithEvents lblAnalogSpeedUpper As System.Windows.Forms.Label
    Friend WithEvents lblAnalogSpeed As System.Windows.Forms.Label
    Friend WithEvents lblAnalogSpeedLower As System.Windows.Forms.Label
    Friend WithEvents cmdVerifyParameters2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents optThumbwheelOff As System.Windows.Forms.RadioButton
    Friend WithEvents optThumbwheelOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmdThumbwheelIndex As System.Windows.Forms.Button
    Friend WithEvents cmdStopHard5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox

End Class
