' Handles the main form's menu commands and the first tab's motion settings for a motor controller
' on SerialPort1. Each command is written as "@", then SMC_COMM.Axis, a command letter and any
' value, then Chr(13), and every write in this file happens only after an SMC_COMM.Connected
' check. Most menu items forward to the matching button handler; program-editing items first
' switch to tab index 3. Each numeric text box has a KeyUp filter that blanks non-digit input and
' a click handler that clamps the value before sending it. Most boxes also have a Leave handler
' that re-runs that click handler.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Frame0 Event Procedures"
	''' <summary>
	''' Reconnects from scratch: an existing link is dropped first through mnuDisconnect_Click,
	''' which also resets the displayed values. MouseHourglass here is paired with MouseNormal at
	''' the end, and both the success and failure paths fall through to it.
	''' </summary>
	Private Sub cmdConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdConnect.Click
        MouseHourglass()

        If SMC_COMM.Connected Then
            mnuDisconnect_Click(cmdConnect, New System.EventArgs())
        End If



        ' ErrorMessage is cleared before OpenAndConnect, so a non-empty value on failure can only
        ' come from this attempt.
        SMC_COMM.ErrorMessage = ""

        If OpenAndConnect() = True Then

            ' After a successful open, values are read back only for the tab that is showing. Tabs
            ' 0, 1 and 2 each call ShowConnectedState and then their own verify handler; on any
            ' other tab nothing further runs here.
            If TabControl1.SelectedIndex = 0 Then 'Frame0
                ShowConnectedState()
                cmdVerifyParameters_Click(cmdConnect, New System.EventArgs())
            ElseIf TabControl1.SelectedIndex = 1 Then 'Frame1
                ShowConnectedState()
                cmdVerifyParameters1_Click(cmdConnect, New System.EventArgs())
            ElseIf TabControl1.SelectedIndex = 2 Then 'Frame2
                ShowConnectedState()
                cmdVerifyParameters2_Click(cmdConnect, New System.EventArgs())
            End If

        Else
            ' Failure path: error text set during the attempt is shown first. The port is then
            ' closed if it was left open, and Connected is forced to False so the send guards
            ' reject further writes.
            If SMC_COMM.ErrorMessage <> "" Then
                MsgBox(SMC_COMM.ErrorMessage)
            End If
            If SerialPort1.IsOpen = True Then
                SerialPort1.Close()
            End If
            SMC_COMM.Connected = False
            ShowConnectedState()
            ' The two Chr(13) characters put a blank line between the two parts of the message.
            SMC_COMM.msg = "The unit did not CONNECT.  " & Chr(13) & Chr(13)
            SMC_COMM.msg = SMC_COMM.msg & "Please check Axis Setting, Com Port Setting, Cables and Power."

            MsgBox(SMC_COMM.msg, MsgBoxStyle.Critical)

        End If


        MouseNormal()

	End Sub
#End Region
#Region "mnuFile Event Procedures"
	''' <summary>
	''' File menu items hold no logic of their own; each forwards to the matching button handler,
	''' passing itself as sender.
	''' </summary>
	Private Sub mnuNewProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewProgram.Click
		cmdNew_Click(mnuNewProgram, New System.EventArgs())
	End Sub
	Private Sub mnuOpenProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpenProgram.Click
		cmdOpen_Click(mnuOpenProgram, New System.EventArgs())
	End Sub
	Private Sub mnuSaveProgramAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveProgramAs.Click
       cmdSave_Click(mnuSaveProgramAs, New System.EventArgs())
	End Sub
	Private Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click
		cmdPrint_Click(mnuPrint, New System.EventArgs())
	End Sub
	Private Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		cmdExit_Click(mnuExit, New System.EventArgs())
	End Sub
#End Region
#Region "mnuConnect Event Procedures"
    Private Sub mnuConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConnect.Click
        ' The menu item goes through exactly the same path as the Connect button, including the
        ' disconnect-first step.
        cmdConnect_Click(mnuConnect, New System.EventArgs())
    End Sub


	''' <summary>
	''' Closes the port only when connected, but always resets the displays below. Because of this
	''' it also works as a screen reset when already disconnected, which is how cmdConnect_Click
	''' uses it before each new attempt.
	''' </summary>
	Private Sub mnuDisconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDisconnect.Click
		
		If SMC_COMM.Connected = True Then
			SerialPort1.Close()
			SMC_COMM.Connected = False
            ShowConnectedState()
		End If
        ' Clear text fields

        lblAcceleration.Text = "Acceleration"
        lblBaseSpeed.Text = "Base Speed"
        lblMaxSpeed.Text = "Max Speed"
        lblJogSpeed.Text = "Jog Speed"
        lblDirection.Text = "Direction"
        lblMotorCurrent.Text = "Motor Current"
        lblPosition.Text = "Step Position"
        lblEncoderPosition1.Text = "Encoder Position"
        lblError.Text = "Error Code"

        ' Both options of each pair are unchecked, so neither state is shown as selected until
        ' values are read again.
        optCW.Checked = False   ' Turns off Direction Checkbox
        optCCW.Checked = False

        optMotorCurrentOn.Checked = False  ' Turns off Current checkboxes
        optMotorCurrentOff.Checked = False

        lblEncoderDelay.Text = "Encoder Delay"
        lblMotorRatio.Text = "Motor Ratio"
        lblEncoderRetries.Text = "Encoder Retries"
        lblEncoderWindow.Text = "Encoder Window"
        lblEncoderPosition.Text = "Encoder Postion"
        lblOutputPosition.Text = "1st Output Position"
        lblOutputSteps.Text = "Steps Between Outputs"
        lblOutputCounts.Text = "# of Output Counts"
        lblRegistrationIndex.Text = "Registration Index"

        optEncoderOff.Checked = False   'Turns off Encoder checkboxes
        optOutputOnTheFlyOff.Checked = False
        optIndexOnTheFlyOff.Checked = False

        optEncoderOn.Checked = False
        optOutputOnTheFlyOn.Checked = False
        optIndexOnTheFlyOn.Checked = False

        lblAnalogSpeedLower.Text = "Analog Speed Lower"
        lblAnalogSpeed.Text = "Analog Speed"
        lblAnalogSpeedUpper.Text = "Analog Speed Upper"

        lblAnalogPositionLower.Text = "Analog Position Lower"
        lblAnalogPosition.Text = "Analog Position"
        lblAnalogPositionUpper.Text = "Analog Position Upper"

        optAnalogSpeedOff.Checked = False
        optAnalogPositionOff.Checked = False

        optAnalogSpeedOn.Checked = False
        optAnalogPositionOn.Checked = False

        optThumbwheelOn.Checked = False  ' Turns off Thumb Checkboxes
        optThumbwheelOff.Checked = False

        ' Label1 to Label5 are hidden rather than given caption text.
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False

	End Sub
	
#End Region
#Region "mnuSettings Event Procedures"
	''' <summary>
	''' Settings forms open with Show, which is modeless, so the main form stays usable while they
	''' are open.
	''' </summary>
	Private Sub mnuCommSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCommSettings.Click
		frmCommSelect.Show()
	End Sub

    Private Sub mnuSelectAxis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSelectAxis.Click
		frmAxisSelect.Show()
	End Sub
	
	Private Sub mnuDefineAxis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDefineAxis.Click
		frmAxisDefine.Show()
	End Sub
	
#End Region
#Region "mnuProgram Event Procedures"
	Private Sub mnuStartProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStartProgram.Click
		' Program commands that write to the controller check Connected first and show
		' NotConnectedMessage instead of writing.
		If SMC_COMM.Connected = False Then 
			NotConnectedMessage()
			Exit Sub
		End If
		' Sends R with argument 0; like every command in this file, the line ends in Chr(13).
		SerialPort1.Write("@" & SMC_COMM.Axis & "R0" & Chr(13))
	End Sub
	
	Private Sub mnuStopProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStopProgram.Click
		If SMC_COMM.Connected = False Then 
			NotConnectedMessage()
			Exit Sub
		End If
		' The stop command is a bare "." after the axis prefix, with no value.
		SerialPort1.Write("@" & SMC_COMM.Axis & "." & Chr(13))
	End Sub
	
	Private Sub mnuViewProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewProgram.Click
			' Program editing lives on tab index 3, so that tab is selected and focused before the
			' call is forwarded to the button handler.
			TabControl1.SelectedIndex = 3
			TabControl1.Focus()
			cmdView_Click(mnuViewProgram, New System.EventArgs())
	End Sub
	
	Private Sub mnuUploadProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUploadProgram.Click
			TabControl1.SelectedIndex = 3
			TabControl1.Focus()
            cmdUpload_Click(mnuUploadProgram, New System.EventArgs())

	End Sub
	
	Private Sub mnuClearMemory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClearMemory.Click
		If SMC_COMM.Connected = False Then 
			NotConnectedMessage()
			Exit Sub
		End If
		' L0 and Q are written back to back with no pause between them, unlike the paired sends in
		' the speed handlers, which wait 0.1 s.
		SerialPort1.Write("@" & SMC_COMM.Axis & "L0" & Chr(13)) 'Clear Memory
		SerialPort1.Write("@" & SMC_COMM.Axis & "Q" & Chr(13)) 'Quit Programming
	End Sub
	
	Private Sub mnuAutostartDisable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAutostartDisable.Click
		If SMC_COMM.Connected = False Then 
			NotConnectedMessage()
			Exit Sub
		End If
		SerialPort1.Write("@" & SMC_COMM.Axis & "U0" & Chr(13)) 'Disable Autostart
	End Sub
	
	Private Sub mnuAutostartEnable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAutostartEnable.Click
		If SMC_COMM.Connected = False Then 
			NotConnectedMessage()
			Exit Sub
		End If
		' Enable and disable differ only in the digit after U: 1 here, 0 in
		' mnuAutostartDisable_Click.
		SerialPort1.Write("@" & SMC_COMM.Axis & "U1" & Chr(13)) 'Enable Autostart
	End Sub

    ''' <summary>
    ''' Add, Change, Insert and Delete follow the same pattern as View and Upload: show tab 3, focus
    ''' it, then forward.
    ''' </summary>
    Private Sub mnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAdd.Click
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
        cmdAdd_Click(mnuAdd, New System.EventArgs())

    End Sub

    Private Sub mnuChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChange.Click
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
        cmdChange_Click(mnuChange, New System.EventArgs())

    End Sub

    Private Sub mnuInsert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInsert.Click
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
        cmdInsert_Click(mnuInsert, New System.EventArgs())

    End Sub

    Private Sub mnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDelete.Click
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
        cmdDelete_Click(mnuDelete, New System.EventArgs())
    End Sub

#End Region
#Region "mnuHelp Event Procedures"
	Private Sub mnuErrorCode_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuErrorCode.Click
		frmErrorCodes.Show()
	End Sub
	Private Sub mnuManual_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuManual.Click

		Dim result As Integer
		' ShellExecute opens the user guide stored in the application folder with the system's
		' default handler. A return value below 32 is treated as failure, for example when the
		' file is missing or no viewer is registered for it.
		result = SMC_COMM.ShellExecute(Me.Handle.ToInt32, "open", My.Application.Info.DirectoryPath & "\L010153 - PCL601 Users Guide.pdf", vbNullString, "", 0)
		If result < 32 Then
			MsgBox("There was an error trying to open the file", MsgBoxStyle.Critical)
		End If

    End Sub
	
	Private Sub mnuWebPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWebPage.Click
		Dim result As Integer
		' Same ShellExecute return check as the manual item, here opening the site in the default
		' browser.
		result = SMC_COMM.ShellExecute(Me.Handle.ToInt32, "open", "http://www.motion-vendor.example", vbNullString, "", 0)
		If result < 32 Then
			MsgBox("There was an error trying to open the web site", MsgBoxStyle.Critical)
		End If
	End Sub
	
	Private Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
		' cmdOK is made visible before Show, so the opening form can be dismissed when it is
		' reached from About.
		frmOpening.cmdOK.Visible = True
		frmOpening.Show()
	End Sub
	
#End Region
#Region "Frame0 Control Array Event Procedures"
	'Commands Frame

    Private Sub cmdSendAccel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendAccel.Click
		' Clamps the entry to 100..9,999,999 before the connection check, so the box is corrected
		' even when disconnected. Val("") is 0, so an empty box becomes 100. Assigning the number
		' to Text relies on Option Strict Off to convert it to a string.
		Dim i As Short
		If Val(txtSendAccel.Text) < 100 Then 
			MsgBox("Warning: The Accel lower limit is 100", MsgBoxStyle.Exclamation)
			txtSendAccel.Text = 100
		End If
		If Val(txtSendAccel.Text) > 9999999 Then 
			MsgBox("Warning: The Accel upper limit is 9,999,999", MsgBoxStyle.Exclamation)
			txtSendAccel.Text = 9999999
		End If

		If SMC_COMM.Connected = False Then
            ' The not-connected message appears only when the Set Accel/Decel button is the
            ' sender, because Button.ToString returns the type name plus its caption.
            ' txtSendAccel_Leave passes the text box instead, so leaving the box while
            ' disconnected exits silently.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Accel/Decel" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' The value is written one character at a time after the A prefix, then Chr(13) ends the
        ' command. For "2500", the port receives "@", the axis, "A2500" and a carriage return.
        SerialPort1.Write("@" & SMC_COMM.Axis & "A")
        For i = 1 To Len(txtSendAccel.Text)
            SerialPort1.Write(Mid(txtSendAccel.Text, i, 1))
        Next i
        SerialPort1.Write(Chr(13))
    End Sub
	
    ''' <summary>
    ''' Any character outside 0 to 9 blanks the whole box rather than removing only that character,
    ''' so "12x" becomes "". Str(5) returns " 5" with a leading space, which is why Right(...,1) is
    ''' taken to get the bare digit.
    ''' </summary>
    Private Sub txtSendAccel_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendAccel.KeyUp
        Dim i As Integer
        Dim found As Boolean
        For i = 1 To Len(txtSendAccel.Text)
            found = False
            For CheckNumber As Integer = 0 To 9
                If Mid(txtSendAccel.Text, i, 1) = VB.Right(Str(CheckNumber), 1) Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then txtSendAccel.Text = ""
        Next i
    End Sub
    Private Sub txtSendAccel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendAccel.Leave
        ' Leaving the box re-runs the click handler with the text box as sender, so the value is
        ' clamped and sent with no not-connected popup.
        cmdSendAccel_Click(txtSendAccel, New System.EventArgs())

    End Sub
    Private Sub cmdSendBase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendBase.Click
        ' Base Speed is clamped to 1..5,000 before the connection check.
        Dim i As Short
        If Val(txtSendBase.Text) < 1 Then
            MsgBox("Warning: The Base Speed lower limit is 1", MsgBoxStyle.Exclamation)
            txtSendBase.Text = 1
        End If
        If Val(txtSendBase.Text) > 5000 Then
            MsgBox("Warning: The Base Speed upper limit is 5,000", MsgBoxStyle.Exclamation)
            txtSendBase.Text = 5000
        End If

        If SMC_COMM.Connected = False Then
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Base Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' Max and Jog are adjusted only when Base exceeds both of them (And). Example: Base 600,
        ' Max 500, Jog 400 sends M600, J600 and then B600, and copies 600 into both boxes. With
        ' Max 500 and Jog 700, nothing is adjusted and only B600 is sent.
        If Val(txtSendBase.Text) > Val(txtSendMax.Text) And Val(txtSendBase.Text) > Val(txtSendJog.Text) Then
            MsgBox("Warning: The Base Speed value must be lower than the Max Speed value and the Jog Speed value", MsgBoxStyle.Exclamation)
            SerialPort1.Write("@" & SMC_COMM.Axis & "M")
            For i = 1 To Len(txtSendBase.Text)
                SerialPort1.Write(Mid(txtSendBase.Text, i, 1))
            Next i
            SerialPort1.Write(Chr(13))
            txtSendMax.Text = txtSendBase.Text

            ' Each Pause(0.1) separates one command from the next write.
            SMC_COMM.Pause(0.1)

            SerialPort1.Write("@" & SMC_COMM.Axis & "J")
            For i = 1 To Len(txtSendBase.Text)
                SerialPort1.Write(Mid(txtSendBase.Text, i, 1))
            Next i
            SerialPort1.Write(Chr(13))
            txtSendJog.Text = txtSendBase.Text

            SMC_COMM.Pause(0.1)

 
        End If
        ' B is always sent last, after any raise of Max and Jog.
        SerialPort1.Write("@" & SMC_COMM.Axis & "B")
        For i = 1 To Len(txtSendBase.Text)
            SerialPort1.Write(Mid(txtSendBase.Text, i, 1))
        Next i
        SerialPort1.Write(Chr(13))

    End Sub
    ''' <summary>
    ''' Same digit filter as txtSendAccel_KeyUp.
    ''' </summary>
    Private Sub txtSendBase_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendBase.KeyUp
        Dim i As Integer
        Dim found As Boolean
        For i = 1 To Len(txtSendBase.Text)
            found = False
            For CheckNumber As Integer = 0 To 9
                If Mid(txtSendBase.Text, i, 1) = VB.Right(Str(CheckNumber), 1) Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then txtSendBase.Text = ""
        Next i
    End Sub
    Private Sub txtSendBase_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendBase.Leave
        ' Same Leave pattern as txtSendAccel_Leave: clamp and send, silently skipped when
        ' disconnected.
        cmdSendBase_Click(txtSendBase, New System.EventArgs())

    End Sub
    Private Sub cmdSendMax_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendMax.Click
        ' Max Speed is clamped to 1..50,000 before the connection check.
        Dim i As Short
        If Val(txtSendMax.Text) < 1 Then
            MsgBox("Warning: The Max Speed lower limit is 1", MsgBoxStyle.Exclamation)
            txtSendMax.Text = 1
        End If
        If Val(txtSendMax.Text) > 50000 Then
            MsgBox("Warning: The Max Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtSendMax.Text = 50000
        End If

        If SMC_COMM.Connected = False Then
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Max Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' If Max is below Base, Base is lowered to match before Max is sent. Example: Max 300 with
        ' Base 500 sends B300, waits 0.1 s, then sends M300, and txtSendBase shows 300.
        If Val(txtSendMax.Text) < Val(txtSendBase.Text) Then
            MsgBox("Warning: The Max Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
            SerialPort1.Write("@" & SMC_COMM.Axis & "B")
            For i = 1 To Len(txtSendMax.Text)
                SerialPort1.Write(Mid(txtSendMax.Text, i, 1))
            Next i
            SerialPort1.Write(Chr(13))
            txtSendBase.Text = txtSendMax.Text
            SMC_COMM.Pause(0.1)
        End If
        SerialPort1.Write("@" & SMC_COMM.Axis & "M")
        For i = 1 To Len(txtSendMax.Text)
            SerialPort1.Write(Mid(txtSendMax.Text, i, 1))
        Next i
        SerialPort1.Write(Chr(13))

    End Sub
    ''' <summary>
    ''' Same digit filter as txtSendAccel_KeyUp.
    ''' </summary>
    Private Sub txtSendMax_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendMax.KeyUp
        Dim i As Integer
        Dim found As Boolean
        For i = 1 To Len(txtSendMax.Text)
            found = False
            For CheckNumber As Integer = 0 To 9
                If Mid(txtSendMax.Text, i, 1) = VB.Right(Str(CheckNumber), 1) Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then txtSendMax.Text = ""
        Next i
    End Sub
	Private Sub txtSendMax_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendMax.Leave
        cmdSendMax_Click(txtSendMax, New System.EventArgs())

	End Sub
    Private Sub cmdSendJog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendJog.Click
        ' Jog Speed uses the same 1..50,000 clamp as Max Speed.
        Dim i As Short
        If Val(txtSendJog.Text) < 1 Then
            MsgBox("Warning: The Jog Speed lower limit is 1", MsgBoxStyle.Exclamation)
            txtSendJog.Text = 1
        End If
        If Val(txtSendJog.Text) > 50000 Then
            MsgBox("Warning: The Jog Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtSendJog.Text = 50000
        End If

        If SMC_COMM.Connected = False Then
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Jog Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' Same Base-lowering rule as cmdSendMax_Click, applied to Jog. Example: Jog 200 with Base
        ' 400 sends B200, waits 0.1 s, then sends J200.
        If Val(txtSendJog.Text) < Val(txtSendBase.Text) Then
            MsgBox("Warning: The Jog Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
            SerialPort1.Write("@" & SMC_COMM.Axis & "B")
            For i = 1 To Len(txtSendJog.Text)
                SerialPort1.Write(Mid(txtSendJog.Text, i, 1))
            Next i
            SerialPort1.Write(Chr(13))
            txtSendBase.Text = txtSendJog.Text
            SMC_COMM.Pause(0.1)
        End If

        SerialPort1.Write("@" & SMC_COMM.Axis & "J")
        For i = 1 To Len(txtSendJog.Text)
            SerialPort1.Write(Mid(txtSendJog.Text, i, 1))
        Next i
        SerialPort1.Write(Chr(13))

    End Sub
    ''' <summary>
    ''' Same digit filter as txtSendAccel_KeyUp.
    ''' </summary>
    Private Sub txtSendJog_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendJog.KeyUp
        Dim i As Integer
        Dim found As Boolean
        For i = 1 To Len(txtSendJog.Text)
            found = False
            For CheckNumber As Integer = 0 To 9
                If Mid(txtSendJog.Text, i, 1) = VB.Right(Str(CheckNumber), 1) Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then txtSendJog.Text = ""
        Next i
    End Sub
    Private Sub txtSendJog_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendJog.Leave
        cmdSendJog_Click(txtSendJog, New System.EventArgs())

    End Sub
    Private Sub cmdSendPosition_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendPosition.Click
        ' Position is clamped to -8,388,607..8,388,607 and then sent with the Z prefix.
        Dim i As Short
        If Val(txtSendPosition.Text) < -8388607 Then
            MsgBox("Warning: The Position lower limit is -8,388,607", MsgBoxStyle.Exclamation)
            txtSendPosition.Text = -8388607
        End If
        If Val(txtSendPosition.Text) > 8388607 Then
            MsgBox("Warning: The Position upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtSendPosition.Text = 8388607
        End If

        If SMC_COMM.Connected = False Then
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Position" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If

        SerialPort1.Write("@" & SMC_COMM.Axis & "Z")
        For i = 1 To Len(txtSendPosition.Text)
            SerialPort1.Write(Mid(txtSendPosition.Text, i, 1))
        Next i
        SerialPort1.Write(Chr(13))

    End Sub
    ''' <summary>
    ''' Same digit filter as txtSendAccel_KeyUp; any character outside 0 to 9 blanks the box.
    ''' </summary>
    Private Sub txtSendPosition_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendPosition.KeyUp
        Dim i As Integer
        Dim found As Boolean
        For i = 1 To Len(txtSendPosition.Text)
            found = False
            For CheckNumber As Integer = 0 To 9
                If Mid(txtSendPosition.Text, i, 1) = VB.Right(Str(CheckNumber), 1) Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then txtSendPosition.Text = ""
        Next i
    End Sub
	Private Sub txtSendPosition_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendPosition.Leave
        cmdSendPosition_Click(txtSendPosition, New System.EventArgs())

    End Sub
    Private Sub optCW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCW.Click
        ' When disconnected, the option unchecks itself, so its checked state does not show a
        ' setting that was never sent.
        If SMC_COMM.Connected = False Then
            optCW.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        ' "+" and "-" carry no value; the direction options send only the bare command.
        SerialPort1.Write("@" & SMC_COMM.Axis & "+" & Chr(13))
    End Sub
    Private Sub optCCW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCCW.Click
        If SMC_COMM.Connected = False Then
            optCCW.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & SMC_COMM.Axis & "-" & Chr(13))
    End Sub
    Private Sub optMotorCurrentOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMotorCurrentOn.Click
        If SMC_COMM.Connected = False Then
            optMotorCurrentOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        ' The On option sends T1 and the Off option sends T0, with the same self-uncheck when
        ' disconnected.
        SerialPort1.Write("@" & SMC_COMM.Axis & "T1" & Chr(13))
    End Sub
    Private Sub optMotorCurrentOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMotorCurrentOff.Click
        If SMC_COMM.Connected = False Then
            optMotorCurrentOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & SMC_COMM.Axis & "T0" & Chr(13))
    End Sub
    ''' <summary>
    ''' Home buttons send H1 or H0 and always show the not-connected message when disconnected,
    ''' whatever the sender.
    ''' </summary>
    Private Sub cmdHomeType1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHomeType1.Click
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & SMC_COMM.Axis & "H1" & Chr(13))
    End Sub
    Private Sub cmdHomeType0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHomeType0.Click
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & SMC_COMM.Axis & "H0" & Chr(13))
    End Sub

    Private Sub cmdSendRelative_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendRelative.Click
        ' There is no clamp here; the range check lives only in txtSendRelative_Leave. Each click
        ' writes the value after N, waits 0.1 s, then sends a bare G.
        Dim i As Short
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & SMC_COMM.Axis & "N")
        For i = 1 To Len(txtSendRelative.Text)
            SerialPort1.Write(Mid(txtSendRelative.Text, i, 1))
        Next i
        SerialPort1.Write(Chr(13))
        SMC_COMM.Pause(0.1)
        SerialPort1.Write("@" & SMC_COMM.Axis & "G" & Chr(13))
    End Sub
    ''' <summary>
    ''' Same digit filter as txtSendAccel_KeyUp.
    ''' </summary>
    Private Sub txtSendRelative_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendRelative.KeyUp
        Dim i As Integer
        Dim found As Boolean
        For i = 1 To Len(txtSendRelative.Text)
            found = False
            For CheckNumber As Integer = 0 To 9
                If Mid(txtSendRelative.Text, i, 1) = VB.Right(Str(CheckNumber), 1) Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then txtSendRelative.Text = ""
        Next i
    End Sub
    ''' <summary>
    ''' Leaving this box only clamps to 0..8,388,607. Unlike the other Leave handlers it sends
    ''' nothing, so the value reaches the controller only through cmdSendRelative_Click.
    ''' </summary>
    Private Sub txtSendRelative_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendRelative.Leave
        If Val(txtSendRelative.Text) < 0 Then
            MsgBox("Warning: The Relative lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendRelative.Text = 0
        Else
            If Val(txtSendRelative.Text) > 8388607 Then
                MsgBox("Warning: The Relative upper limit is 8,388,607", MsgBoxStyle.Exclamation)
                txtSendRelative.Text = 8388607
            End If
        End If

    End Sub

#End Region
End Class
