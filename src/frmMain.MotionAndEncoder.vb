' Turns the main form's motion, digital output and encoder controls into ASCII commands written to
' SerialPort1. Each command is framed as "@", the axis from SMC_COMM.Axis, a command code and a
' carriage return. Handlers that send check SMC_COMM.Connected first and show
' Communications.NotConnectedMessage instead when there is no link. Each numeric text box is
' handled in three steps: a KeyUp handler empties the box on a disallowed character, a Leave
' handler clamps the value or forwards to its button handler, and the button handler range-checks
' the text and sends it as typed. The verify handler runs a fixed series of query, pause and read
' steps and writes the replies into labels, radio buttons and the input and output check boxes.
Option Strict Off
Option Explicit On


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Sets the target with a P command, then starts the move with a separate G command, so the two
	''' writes must stay in this order. The box text is sent unchanged, so only what the KeyUp and
	''' Leave handlers let through reaches the controller. An empty box sends the P prefix followed
	''' straight by the carriage return.
	''' </summary>
	Private Sub cmdAbsolutePosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbsolutePosition.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "P")
		
		Dim CharCount As Short
		' Each character goes out as its own write, which gives the controller the same byte
		' sequence as one write of the whole text.
		For CharCount = 1 To Len(txtAbsolutePosition.Text)
			SerialPort1.Write(Mid(txtAbsolutePosition.Text, CharCount, 1))
		Next CharCount
		SerialPort1.Write(vbCr)
		
		' Waits through SMC_COMM.Pause between the P command and the G command, so the go command
		' does not follow the position bytes back to back.
		SMC_COMM.Pause(0.1)
		SerialPort1.Write("@" & SMC_COMM.Axis & "G" & vbCr)
		
	End Sub
	
	''' <summary>
	''' Str gives a leading space for non-negative numbers, so Right(...,1) is the bare digit. A
	''' single non-digit anywhere clears the whole box, not just that character. Only a leading
	''' minus sign is kept, for a negative position.
	''' </summary>
	Private Sub txtAbsolutePosition_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbsolutePosition.KeyUp
		
		Dim CharCount As Integer
		Dim ValidData As Boolean
		Dim ValidNumber As Integer
		
		For CharCount = 1 To Len(txtAbsolutePosition.Text)
			ValidData = False
			For ValidNumber = 0 To 9
				If Mid(txtAbsolutePosition.Text, CharCount, 1) = Microsoft.VisualBasic.Right(Str(ValidNumber), 1) Then
					ValidData = True
					Exit For
				End If
			Next ValidNumber
			' This is checked on every pass but can only be true at position 1, so "-5" passes
			' while "5-" clears the box.
			If CharCount = 1 And Mid(txtAbsolutePosition.Text, 1, 1) = "-" Then ValidData = True
			
			If ValidData = False Then
				txtAbsolutePosition.Text = ""
			End If
			
		Next CharCount
		
	End Sub
	
	''' <summary>
	''' Val returns 0 for empty text or text that does not start with a number. Values are clamped
	''' to -8388607 to 8388607.
	''' </summary>
	Private Sub txtAbsolutePosition_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAbsolutePosition.Leave
		
		' Val stops at the first character that is not part of a number, so "12abc" is checked as
		' 12. Example: 9000000 is above 8388607, so a warning is shown and the box is set to
		' 8388607.
		If Val(txtAbsolutePosition.Text) < -8388607 Then
			MsgBox("Warning: The Position lower limit is -8,388,607", MsgBoxStyle.Exclamation)
			' With Option Strict Off, the integer is converted to text implicitly when assigned to
			' Text.
			txtAbsolutePosition.Text = -8388607
		ElseIf Val(txtAbsolutePosition.Text) > 8388607 Then 
			MsgBox("Warning: The Position upper limit is 8,388,607", MsgBoxStyle.Exclamation)
			txtAbsolutePosition.Text = 8388607
		End If
		
	End Sub
	
	''' <summary>
	''' The S command carries only the axis and no argument.
	''' </summary>
	Private Sub cmdSlew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlew.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "S" & vbCr)
		
	End Sub
	
	''' <summary>
	''' The two stop handlers differ only in the command character: "," here and "." for the hard
	''' stop.
	''' </summary>
	Private Sub cmdStopSoft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSoft.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "," & vbCr)
		
	End Sub
	
	Private Sub cmdStopHard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "." & vbCr)
		
	End Sub
	
	''' <summary>
	''' The eight output handlers differ only in the check box and the number in "O&lt;n&gt;=". A
	''' CheckBox raises Click after its check state has toggled, so the state read here is the new
	''' one: a ticked box sends 1 and a cleared box sends 0.
	''' </summary>
	Private Sub chkOutput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput1.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput1.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O1=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O1=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput2.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput2.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O2=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O2=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput3.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput3.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O3=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O3=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput4.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput4.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O4=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O4=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput5.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput5.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O5=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O5=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput6.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput6.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O6=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O6=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput7.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput7.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O7=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O7=0" & vbCr)
		End If
		
	End Sub
	
	Private Sub chkOutput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput8.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		If chkOutput8.CheckState = System.Windows.Forms.CheckState.Checked Then
			SerialPort1.Write("@" & SMC_COMM.Axis & "O8=1" & vbCr)
		Else
			SerialPort1.Write("@" & SMC_COMM.Axis & "O8=0" & vbCr)
		End If
		
	End Sub
	
	''' <summary>
	''' Reads back the controller's settings in a fixed order, where each query is written, followed
	''' by a pause and a single read. Every reply is therefore expected to belong to the command
	''' just sent. Adding, removing or reordering a query without its matching read would shift
	''' every later reply onto the wrong label or check box.
	''' </summary>
	Private Sub cmdVerifyParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParameters.Click
		
		Dim ResponseString As String
		Dim EncodeTemp As String
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "VF" & vbCr)
		SMC_COMM.Pause(0.05)
		ResponseString = Communications.ReceiveAscii() 'skip response of real time unit that is trying to send something
		' If the VF reply starts with "1", the handler returns before any label is reset or the
		' cursor changed, so the display keeps its previous values.
		If Microsoft.VisualBasic.Left(ResponseString, 1) = "1" Then
			Exit Sub
		End If
		
		' Paired with MouseNormal at the end; there is no other exit after this point, so every
		' path from here reaches it.
		MouseHourglass()
		' Each label is reset to its bare caption so the replies below are appended to a fresh
		' caption instead of to the previous run's value.
		lblAcceleration.Text = "Acceleration: "
		lblBaseSpeed.Text = "Base Speed: "
		lblMaxSpeed.Text = "Max Speed: "
		lblJogSpeed.Text = "Jog Speed: "
		lblDirection.Text = "Direction: "
		lblMotorCurrent.Text = "Motor Current: "
		lblPosition.Text = "Step Position: "
		lblEncoderPosition1.Text = "Encoder Position: "
		lblError.Text = "Error Code: "
		
		' A reply still waiting is read and discarded so it is not taken as the answer to the VA
		' query that follows.
		If Communications.BufferHasData = True Then
			ResponseString = Communications.ReceiveAscii()
		End If
		SerialPort1.Write("@" & SMC_COMM.Axis & "VA" & vbCr)
		SMC_COMM.Pause(0.05)
		EncodeTemp = Communications.ReceiveAscii()
		lblAcceleration.Text = lblAcceleration.Text & EncodeTemp
		SerialPort1.Write("@" & SMC_COMM.Axis & "VB" & vbCr)
		SMC_COMM.Pause(0.05)
		lblBaseSpeed.Text = lblBaseSpeed.Text & Communications.ReceiveAscii
		SerialPort1.Write("@" & SMC_COMM.Axis & "VM" & vbCr)
		SMC_COMM.Pause(0.05)
		lblMaxSpeed.Text = lblMaxSpeed.Text & Communications.ReceiveAscii
		SerialPort1.Write("@" & SMC_COMM.Axis & "VJ" & vbCr)
		SMC_COMM.Pause(0.05)
		EncodeTemp = Communications.ReceiveAscii
		lblJogSpeed.Text = lblJogSpeed.Text & EncodeTemp
		SerialPort1.Write("@" & SMC_COMM.Axis & "V+" & vbCr)
		SMC_COMM.Pause(0.05)
		EncodeTemp = Communications.ReceiveAscii
		' Only the first character of the reply is tested. "0" selects CCW and "1" selects CW;
		' anything else, such as an empty reply, leaves the caption bare and both radio buttons
		' unchanged.
		If Microsoft.VisualBasic.Left(EncodeTemp, 1) = "0" Then
			lblDirection.Text = lblDirection.Text & "CCW"
			optCCW.Checked = True
		End If
		If Microsoft.VisualBasic.Left(EncodeTemp, 1) = "1" Then
			lblDirection.Text = lblDirection.Text & "CW"
			optCW.Checked = True
		End If
		SerialPort1.Write("@" & SMC_COMM.Axis & "VT" & vbCr)
		SMC_COMM.Pause(0.05)
		EncodeTemp = Communications.ReceiveAscii
		' Motor current follows the same first-character rule as direction: "0" is off, "1" is on,
		' and other replies change nothing.
		If Microsoft.VisualBasic.Left(EncodeTemp, 1) = "0" Then
			lblMotorCurrent.Text = lblMotorCurrent.Text & "OFF"
			optMotorCurrentOff.Checked = True
		End If
		If Microsoft.VisualBasic.Left(EncodeTemp, 1) = "1" Then
			lblMotorCurrent.Text = lblMotorCurrent.Text & "ON"
			optMotorCurrentOn.Checked = True
		End If
		SerialPort1.Write("@" & SMC_COMM.Axis & "VZ" & vbCr)
		SMC_COMM.Pause(0.05)
		ResponseString = Communications.ReceiveAscii
		lblPosition.Text = lblPosition.Text & ResponseString
		SerialPort1.Write("@" & SMC_COMM.Axis & "VEP" & vbCr)
		SMC_COMM.Pause(0.05)
		EncodeTemp = Communications.ReceiveAscii
		lblEncoderPosition1.Text = lblEncoderPosition1.Text & EncodeTemp
		' The reply to "!" is shown as the error code without any interpretation.
		SerialPort1.Write("@" & SMC_COMM.Axis & "!" & vbCr)
		SMC_COMM.Pause(0.05)
		lblError.Text = lblError.Text & Communications.ReceiveAscii
		SerialPort1.Write("@" & SMC_COMM.Axis & "IR" & vbCr)
		SMC_COMM.Pause(0.05)
		EncodeTemp = CStr(Val(Communications.ReceiveAscii))
		' The reply is a bit mask of six inputs, decoded from the highest weight down by
		' subtracting each weight that fits. Example: 37 gives input 6 (remaining 5), then input 3
		' (remaining 1), then input 1. The decoding assumes a reply of 0 to 63. An empty reply or
		' one that is not a number reads as 0.
		If CDbl(EncodeTemp) > 31 Then
			chkInput6.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 32)
		Else
			chkInput6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 15 Then
			chkInput5.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 16)
		Else
			chkInput5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 7 Then
			chkInput4.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 8)
		Else
			chkInput4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 3 Then
			chkInput3.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 4)
		Else
			chkInput3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 1 Then
			chkInput2.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 2)
		Else
			chkInput2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 0 Then
			chkInput1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkInput1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		SerialPort1.Write("@" & SMC_COMM.Axis & "VO" & vbCr)
		SMC_COMM.Pause(0.05)
		' Outputs use the same subtract-the-weight decoding as the inputs, but over eight weights,
		' expecting 0 to 255. Example: 130 exceeds 127, so output 8 is ticked with 2 left; 2
		' exceeds 1, so output 2 is ticked with 0 left; output 1 stays clear.
		EncodeTemp = CStr(Val(Communications.ReceiveAscii))
		If CDbl(EncodeTemp) > 127 Then
			' Setting CheckState in code does not raise the Click event, so refreshing the output
			' boxes here sends no O commands back to the controller.
			chkOutput8.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 128)
		Else
			chkOutput8.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 63 Then
			chkOutput7.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 64)
		Else
			chkOutput7.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 31 Then
			chkOutput6.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 32)
		Else
			chkOutput6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 15 Then
			chkOutput5.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 16)
		Else
			chkOutput5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 7 Then
			chkOutput4.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 8)
		Else
			chkOutput4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 3 Then
			chkOutput3.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 4)
		Else
			chkOutput3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 1 Then
			chkOutput2.CheckState = System.Windows.Forms.CheckState.Checked
			EncodeTemp = CStr(CDbl(EncodeTemp) - 2)
		Else
			chkOutput2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If CDbl(EncodeTemp) > 0 Then
			chkOutput1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkOutput1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		MouseNormal()
		
	End Sub
	
	''' <summary>
	''' When offline, the radio button is cleared so it does not show an encoder state that was
	''' never sent. Label1 is shown only after EA1 has been written and is hidden again by the EA0
	''' handler.
	''' </summary>
	Private Sub optEncoderOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOn.Click
		
		If SMC_COMM.Connected = False Then
			optEncoderOn.Checked = False
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "EA1" & vbCr)
		
		Label1.Visible = True
		
	End Sub
	
	Private Sub optEncoderOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOff.Click
		
		If SMC_COMM.Connected = False Then
			optEncoderOff.Checked = False
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "EA0" & vbCr)
		
		Label1.Visible = False
		
	End Sub
	
	''' <summary>
	''' The range is checked first. An out-of-range value is replaced by the nearest limit with a
	''' warning, and nothing is sent on that call, so a second send is needed. Example: 70000
	''' becomes 65535 in the box with no write. In range, the text goes out as "ED", its characters
	''' and a carriage return. An empty box reads as 0, passes both checks and sends the prefix with
	''' no digits.
	''' </summary>
	Private Sub cmdSendDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendDelay.Click
		
		If Val(txtSendDelay.Text) < 0 Then
			MsgBox("Warning: The Delay lower limit is 0", MsgBoxStyle.Exclamation)
			txtSendDelay.Text = 0
		ElseIf Val(txtSendDelay.Text) > 65535 Then 
			MsgBox("Warning: The Delay upper limit is 65,535", MsgBoxStyle.Exclamation)
			txtSendDelay.Text = 65535
		Else
			If SMC_COMM.Connected = False Then
				' Button.ToString returns the type name, ", Text: " and the caption, so this
				' matches only when the button is the sender. Calls from txtSendDelay_Leave pass
				' the text box, which leaves the field silently when offline. The string must
				' match the button caption exactly.
				If sender.ToString = "System.Windows.Forms.Button, Text: Set Encoder Delay (mS)" Then
					Communications.NotConnectedMessage()
				End If
			Else
				SerialPort1.Write("@" & SMC_COMM.Axis & "ED")
				Dim CharCount As Short
				For CharCount = 1 To Len(txtSendDelay.Text)
					SerialPort1.Write(Mid(txtSendDelay.Text, CharCount, 1))
				Next CharCount
				SerialPort1.Write(vbCr)
			End If
		End If
		
	End Sub

	''' <summary>
	''' Same digit filter as the position box but without the minus exception, so typing "-" or "."
	''' clears the box.
	''' </summary>
	Private Sub txtSendDelay_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendDelay.KeyUp
		
		Dim CharCount As Integer
		Dim ValidData As Boolean
		Dim ValidNumber As Integer
		
		For CharCount = 1 To Len(txtSendDelay.Text)
			ValidData = False
			For ValidNumber = 0 To 9
				If Mid(txtSendDelay.Text, CharCount, 1) = Microsoft.VisualBasic.Right(Str(ValidNumber), 1) Then
					ValidData = True
					Exit For
				End If
			Next ValidNumber
			
			If ValidData = False Then
				txtSendDelay.Text = ""
			End If
			
		Next CharCount
		
	End Sub
	
	Private Sub txtSendDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendDelay.Leave
		' Runs the same check and send as the button, passing the text box as sender so the
		' offline message is skipped.
		Call cmdSendDelay_Click(txtSendDelay, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Accepts 0.01 to 255.99 and sends "EM" with the text as typed. An empty box reads as 0, so it
	''' is replaced by 0.01 with a warning and nothing is sent.
	''' </summary>
	Private Sub cmdSendRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRatio.Click
		
		If Val(txtSendRatio.Text) < 0.01 Then
			MsgBox("Warning: The Ratio lower limit is 0.01", MsgBoxStyle.Exclamation)
			txtSendRatio.Text = 0.01
		ElseIf Val(txtSendRatio.Text) > 255.99 Then 
			MsgBox("Warning: The Ratio upper limit is 255.99", MsgBoxStyle.Exclamation)
			txtSendRatio.Text = 255.99
		Else
			If SMC_COMM.Connected = False Then
				If sender.ToString = "System.Windows.Forms.Button, Text: Set Motor Ratio" Then
					Communications.NotConnectedMessage()
				End If
			Else
				SerialPort1.Write("@" & SMC_COMM.Axis & "EM")
				Dim CharCount As Short
				For CharCount = 1 To Len(txtSendRatio.Text)
					SerialPort1.Write(Mid(txtSendRatio.Text, CharCount, 1))
				Next CharCount
				SerialPort1.Write(vbCr)
			End If
		End If
		
	End Sub
	
	Private Sub txtSendRatio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendRatio.KeyUp
		
		Dim CharCount As Integer
		Dim ValidData As Boolean
		Dim ValidNumber As Integer
		
		For CharCount = 1 To Len(txtSendRatio.Text)
			
			ValidData = False
			For ValidNumber = 0 To 9
				If Mid(txtSendRatio.Text, CharCount, 1) = Microsoft.VisualBasic.Right(Str(ValidNumber), 1) Then
					ValidData = True
					Exit For
				End If
			Next ValidNumber
			
			' A "." is accepted at any position, in addition to the digits.
			If Mid(txtSendRatio.Text, CharCount, 1) = "." Then
				ValidData = True
			End If
			
			If ValidData = False Then
				txtSendRatio.Text = ""
			End If
			
		Next CharCount
		
	End Sub
	
	Private Sub txtSendRatio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendRatio.Leave
		' A leading "." gets "0" put in front before the check and send, so ".5" goes out as
		' "0.5". Val already reads ".5" as 0.5, so this changes only the text sent, not the range
		' check.
		If Microsoft.VisualBasic.Left(txtSendRatio.Text, 1) = "." Then
			txtSendRatio.Text = "0" & txtSendRatio.Text
		End If
		Call cmdSendRatio_Click(txtSendRatio, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Accepts 0 to 255 and sends "ER". As with the delay, an empty box passes as 0 and sends the
	''' prefix with no digits.
	''' </summary>
	Private Sub cmdSendRetries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRetries.Click
		
		If Val(txtSendRetries.Text) < 0 Then
			MsgBox("Warning: The Retries lower limit is 0", MsgBoxStyle.Exclamation)
			txtSendRetries.Text = 0
		ElseIf Val(txtSendRetries.Text) > 255 Then 
			MsgBox("Warning: The Retries upper limit is 255", MsgBoxStyle.Exclamation)
			txtSendRetries.Text = 255
		Else
			If SMC_COMM.Connected = False Then
				' Matches only when the button with this exact caption is the sender, so calls
				' from txtSendRetries_Leave stay silent when offline.
				If sender.ToString = "System.Windows.Forms.Button, Text: Set Encoder Retries" Then
					Communications.NotConnectedMessage()
				End If
			Else
				SerialPort1.Write("@" & SMC_COMM.Axis & "ER")
				Dim CharCount As Short
				For CharCount = 1 To Len(txtSendRetries.Text)
					SerialPort1.Write(Mid(txtSendRetries.Text, CharCount, 1))
				Next CharCount
				SerialPort1.Write(vbCr)
			End If
		End If

	End Sub
	
	Private Sub txtSendRetries_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendRetries.KeyUp
		Dim CharCount As Integer
		Dim ValidData As Boolean
		Dim ValidNumber As Integer
		
		For CharCount = 1 To Len(txtSendRetries.Text)
			ValidData = False
			For ValidNumber = 0 To 9
				If Mid(txtSendRetries.Text, CharCount, 1) = Microsoft.VisualBasic.Right(Str(ValidNumber), 1) Then
					ValidData = True
					Exit For
				End If
			Next ValidNumber
			
			If ValidData = False Then
				txtSendRetries.Text = ""
			End If
			
		Next CharCount
		
	End Sub
	
	Private Sub txtSendRetries_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendRetries.Leave
		Call cmdSendRetries_Click(txtSendRetries, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Same pattern as the retries handler, with "EW" as the prefix and 0 to 255 as the range.
	''' </summary>
	Private Sub cmdSendWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendWindow.Click
		If Val(txtSendWindow.Text) < 0 Then
			MsgBox("Warning: The Window lower limit is 0", MsgBoxStyle.Exclamation)
			txtSendWindow.Text = 0
		ElseIf Val(txtSendWindow.Text) > 255 Then 
			MsgBox("Warning: The Window upper limit is 255", MsgBoxStyle.Exclamation)
			txtSendWindow.Text = 255
		Else
			If SMC_COMM.Connected = False Then
				' Calls from txtSendWindow_Leave pass the text box, so this exact caption test
				' keeps them from showing the offline message.
				If sender.ToString = "System.Windows.Forms.Button, Text: Set Encoder Window" Then
					Communications.NotConnectedMessage()
				End If
			Else
				SerialPort1.Write("@" & SMC_COMM.Axis & "EW")
				Dim CharCount As Short
				For CharCount = 1 To Len(txtSendWindow.Text)
					SerialPort1.Write(Mid(txtSendWindow.Text, CharCount, 1))
				Next CharCount
				SerialPort1.Write(vbCr)
			End If
		End If
	End Sub
	
	Private Sub txtSendWindow_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendWindow.KeyUp
		Dim CharCount As Integer
		Dim ValidData As Boolean
		Dim ValidNumber As Integer
		
		For CharCount = 1 To Len(txtSendWindow.Text)
			ValidData = False
			For ValidNumber = 0 To 9
				If Mid(txtSendWindow.Text, CharCount, 1) = Microsoft.VisualBasic.Right(Str(ValidNumber), 1) Then
					ValidData = True
					Exit For
				End If
			Next ValidNumber
			
			If ValidData = False Then
				txtSendWindow.Text = ""
			End If
			
		Next CharCount
	End Sub
	
	Private Sub txtSendWindow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendWindow.Leave
		Call cmdSendWindow_Click(txtSendWindow, New System.EventArgs())
	End Sub
	
	Private Sub cmdSendReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendReset.Click
		
		If SMC_COMM.Connected = False Then
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		' Sends "ET" with no argument, and no reply is read.
		SerialPort1.Write("@" & SMC_COMM.Axis & "ET" & vbCr)
		
	End Sub
	
	''' <summary>
	''' Switches output on the fly with "(1", and the Off handler below sends "(0". When offline,
	''' the clicked radio button is cleared, as in the encoder handlers.
	''' </summary>
	Private Sub optOutputOnTheFlyOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOn.Click
		
		If SMC_COMM.Connected = False Then
			optOutputOnTheFlyOn.Checked = False
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "(1" & vbCr)
		
	End Sub
	
	Private Sub optOutputOnTheFlyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOff.Click
		
		If SMC_COMM.Connected = False Then
			optOutputOnTheFlyOff.Checked = False
			Communications.NotConnectedMessage()
			Exit Sub
		End If
		
		SerialPort1.Write("@" & SMC_COMM.Axis & "(0" & vbCr)
		
	End Sub
End Class
