<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommands
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblStatusBar As System.Windows.Forms.Label
    Friend WithEvents txtSetPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtGoAbsolute As System.Windows.Forms.TextBox
    Friend WithEvents txtGoRelative As System.Windows.Forms.TextBox
    Friend WithEvents txtWait As System.Windows.Forms.TextBox
    Friend WithEvents txtJogSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtAcceleration As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optQuit As System.Windows.Forms.RadioButton
    Friend WithEvents optStopHard As System.Windows.Forms.RadioButton
    Friend WithEvents optStopSoft As System.Windows.Forms.RadioButton
    Friend WithEvents optSlew As System.Windows.Forms.RadioButton
    Friend WithEvents optHome1 As System.Windows.Forms.RadioButton
    Friend WithEvents optHome0 As System.Windows.Forms.RadioButton
    Friend WithEvents optRepeat As System.Windows.Forms.RadioButton
    Friend WithEvents optFinish As System.Windows.Forms.RadioButton
    Friend WithEvents optSetPosition As System.Windows.Forms.RadioButton
    Friend WithEvents optGoAbsolute As System.Windows.Forms.RadioButton
    Friend WithEvents optGoRelative As System.Windows.Forms.RadioButton
    Friend WithEvents optWait As System.Windows.Forms.RadioButton
    Friend WithEvents optMotorOff As System.Windows.Forms.RadioButton
    Friend WithEvents optMotorOn As System.Windows.Forms.RadioButton
    Friend WithEvents optCounterClockwise As System.Windows.Forms.RadioButton
    Friend WithEvents optClockwise As System.Windows.Forms.RadioButton
    Friend WithEvents optJogSpeed As System.Windows.Forms.RadioButton
    Friend WithEvents optMaxSpeed As System.Windows.Forms.RadioButton
    Friend WithEvents optBaseSpeed As System.Windows.Forms.RadioButton
    Friend WithEvents optAcceleration As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optOutputRegister As System.Windows.Forms.RadioButton
    Friend WithEvents optIfThenBit As System.Windows.Forms.RadioButton
    Friend WithEvents optIfThenReg As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtInputValue As System.Windows.Forms.TextBox
    Friend WithEvents txtInputNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents optEncoderReset As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderWindow As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderRetries As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderMotorRatio As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderDelay As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderOn As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderOff As System.Windows.Forms.RadioButton
    Friend WithEvents optSetThumbwheel As System.Windows.Forms.RadioButton
    Friend WithEvents optThumbwheelOn As System.Windows.Forms.RadioButton
    Friend WithEvents optThumbwheelOff As System.Windows.Forms.RadioButton
    Friend WithEvents optInnerLoop As System.Windows.Forms.RadioButton
    Friend WithEvents optOuterLoop As System.Windows.Forms.RadioButton
    Friend WithEvents optReturn As System.Windows.Forms.RadioButton
    Friend WithEvents optLabel As System.Windows.Forms.RadioButton
    Friend WithEvents optGoto As System.Windows.Forms.RadioButton
    Friend WithEvents txtEncoderWindow As System.Windows.Forms.TextBox
    Friend WithEvents txtEncoderRetries As System.Windows.Forms.TextBox
    Friend WithEvents txtEncoderMotorRatio As System.Windows.Forms.TextBox
    Friend WithEvents txtEncoderDelay As System.Windows.Forms.TextBox
    Friend WithEvents txtInnerLoopLineNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtInnerLoopTimesToLoop As System.Windows.Forms.TextBox
    Friend WithEvents txtOuterLoopLineNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtOuterLoopTimesToLoop As System.Windows.Forms.TextBox
    Friend WithEvents txtLabel As System.Windows.Forms.TextBox
    Friend WithEvents txtGoto As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtAsciiSend As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistrationIndex As System.Windows.Forms.TextBox
    Friend WithEvents optRegistrationIndex As System.Windows.Forms.RadioButton
    Friend WithEvents optIndexOnTheFlyOn As System.Windows.Forms.RadioButton
    Friend WithEvents optIndexOnTheFlyOff As System.Windows.Forms.RadioButton
    Friend WithEvents optAsciiSend As System.Windows.Forms.RadioButton
    Friend WithEvents txtNumberOfOutputs As System.Windows.Forms.TextBox
    Friend WithEvents txtStepsBetweenOutputs As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputPosition As System.Windows.Forms.TextBox
    Friend WithEvents optNumberOfOutputs As System.Windows.Forms.RadioButton
    Friend WithEvents optStepsBetweenOutputs As System.Windows.Forms.RadioButton
    Friend WithEvents optOutputPosition As System.Windows.Forms.RadioButton
    Friend WithEvents optOutputOnTheFlyOn As System.Windows.Forms.RadioButton
    Friend WithEvents optOutputOnTheFlyOff As System.Windows.Forms.RadioButton
    Friend WithEvents txtAnalogPositionHigh As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogPositionLow As System.Windows.Forms.TextBox
    Friend WithEvents optAnalogPositionHigh As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogPositionLow As System.Windows.Forms.RadioButton
    Friend WithEvents optSetAnalogPosition As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogPositionOn As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogPositionOff As System.Windows.Forms.RadioButton
    Friend WithEvents txtAnalogSpeedHigh As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogSpeedLow As System.Windows.Forms.TextBox
    Friend WithEvents optAnalogSpeedHigh As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogSpeedLow As System.Windows.Forms.RadioButton
    Friend WithEvents optSetAnalogSpeed As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogSpeedOn As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogSpeedOff As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtInput6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtInput5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtOutput8 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtOutput7 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtOutput6 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOutput5 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOutput4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOutput3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOutput2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOutput1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtOutputValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputNumber As System.Windows.Forms.TextBox
    Friend WithEvents optOutputBit As System.Windows.Forms.RadioButton
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtComment1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtComment2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtComment3 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
End Class
