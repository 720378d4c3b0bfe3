' Handles the events on the command-entry form. Each option button calls DisplayValues(False)
' first and then makes visible only the input boxes its command needs, shows a hint in the status
' bar and moves focus to the first box. Clicking a box checks its option button, so typing into a
' field also selects its command. KeyUp handlers check each box after every key: bit and index
' boxes hold one allowed character and pass focus to the next box, numeric boxes allow only
' digits, and any failing text clears the whole box. The VB alias lets the string functions Left
' and Right be called inside a Form, whose own Left and Right properties would otherwise take
' those names.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmCommands
	Inherits System.Windows.Forms.Form
#Region "Input Section"
	''' <summary>
	''' KeyUp fires after the key has changed the text, so the check sees the new contents. The
	''' whole text must equal "0" or "1". On a match, focus moves to txtInput6 with its first
	''' character selected, so the next keystroke overwrites it. Any other text, including "" after
	''' Backspace, is cleared.
	''' </summary>
	Private Sub txtInput5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput5.KeyUp
        If txtInput5.Text = "0" Or txtInput5.Text = "1" Then
            txtInput6.Focus()
            txtInput6.SelectionStart = 0
            txtInput6.SelectionLength = 1
        Else
            txtInput5.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Clicking the box checks optIfThenReg so the value belongs to the register-compare command.
    ''' It also selects the single character so that typing replaces it.
    ''' </summary>
    Private Sub txtInput6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput6.Click
        optIfThenReg.Checked = True
        txtInput6.SelectionStart = 0
        txtInput6.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' The last box in the pair, so a valid "0" or "1" stays in place with no focus move. Anything
    ''' else is cleared.
    ''' </summary>
    Private Sub txtInput6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput6.KeyUp
        If txtInput6.Text = "0" Or txtInput6.Text = "1" Then

        Else
            txtInput6.Text = ""
        End If
    End Sub
	''' <summary>
	''' sender is typed Object, so reading Checked is late-bound. The block runs only when the click
	''' leaves this option checked. DisplayValues(False) runs before the two boxes are made visible,
	''' so those Visible settings come last.
	''' </summary>
	Private Sub optIfThenBit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIfThenBit.Click
		If sender.Checked Then
			DisplayValues(False)
			txtInputNumber.Visible = True
			txtInputValue.Visible = True
			lblStatusBar.Text = "If input matches then execute the next address."
			txtInputNumber.Focus()
			txtInputNumber.SelectionStart = 0
			txtInputNumber.SelectionLength = 1
		End If
	End Sub
	''' <summary>
	''' Checking the option here sets Checked directly rather than clicking it, so the option's
	''' Click handler with its status text does not run. Focus and a one-character selection prepare
	''' the box for overwriting.
	''' </summary>
	Private Sub txtInputNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInputNumber.Click
		optIfThenBit.Checked = True
		txtInputNumber.Focus()
		txtInputNumber.SelectionStart = 0
		txtInputNumber.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' The test compares strings, not numbers. With a single character, "1" to "6" sort after "0"
    ''' and before "7", so they pass and focus moves to txtInputValue. "0", "7" and "9" fail and
    ''' clear the box.
    ''' </summary>
    Private Sub txtInputNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputNumber.KeyUp
        If txtInputNumber.Text > "0" And txtInputNumber.Text < "7" Then
            txtInputValue.Focus()
            txtInputValue.SelectionStart = 0
            txtInputValue.SelectionLength = 1
        Else
            txtInputNumber.Text = ""
        End If
    End Sub
	''' <summary>
	''' Same pattern as txtInputNumber_Click. Both boxes belong to the single-input compare command,
	''' so clicking either one checks optIfThenBit.
	''' </summary>
	Private Sub txtInputValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInputValue.Click
		optIfThenBit.Checked = True
		txtInputValue.Focus()
		txtInputValue.SelectionStart = 0
		txtInputValue.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Accepts only "0" or "1" as the value the chosen input is compared against. This is the last
    ''' box of the pair, so focus stays here.
    ''' </summary>
    Private Sub txtInputValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputValue.KeyUp
        If txtInputValue.Text = "0" Or txtInputValue.Text = "1" Then

        Else
            txtInputValue.Text = ""
        End If
    End Sub
#End Region

#Region "Output Section"
	''' <summary>
	''' Shows all eight output boxes, one per output bit, and starts entry at txtOutput1. The KeyUp
	''' handlers below then walk focus from 1 to 8 as each valid bit is typed.
	''' </summary>
	Private Sub optOutputRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputRegister.Click
		If sender.Checked Then
			DisplayValues(False)
			txtOutput1.Visible = True
			txtOutput2.Visible = True
			txtOutput3.Visible = True
			txtOutput4.Visible = True
			txtOutput5.Visible = True
			txtOutput6.Visible = True
			txtOutput7.Visible = True
			txtOutput8.Visible = True

			' The hint gives the bit meaning used by all eight boxes: 1 is on and 0 is off.
			lblStatusBar.Text = "Set outputs to... (1=ON,0=OFF)"
			txtOutput1.Focus()
			txtOutput1.SelectionStart = 0
			txtOutput1.SelectionLength = 1
		End If
	End Sub
	''' <summary>
	''' Each output box's Click checks optOutputRegister and selects its one character. A later
	''' keystroke therefore replaces the bit rather than adding to it.
	''' </summary>
	Private Sub txtOutput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput1.Click
		optOutputRegister.Checked = True
		txtOutput1.SelectionStart = 0
		txtOutput1.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 1 to 2. A whole-text "0" or "1" moves focus to txtOutput2 with its character
    ''' selected. Anything else, including an empty box, is cleared, and focus stays so the bit can
    ''' be typed again.
    ''' </summary>
    Private Sub txtOutput1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput1.KeyUp
        If txtOutput1.Text = "0" Or txtOutput1.Text = "1" Then
            txtOutput2.Focus()
            txtOutput2.SelectionStart = 0
            txtOutput2.SelectionLength = 1
        Else
            txtOutput1.Text = ""
        End If
    End Sub
	Private Sub txtOutput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput2.Click
		optOutputRegister.Checked = True
		txtOutput2.SelectionStart = 0
		txtOutput2.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 2 to 3. Same rule: only "0" or "1" moves on, and any other text is cleared.
    ''' </summary>
    Private Sub txtOutput2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput2.KeyUp
        If txtOutput2.Text = "0" Or txtOutput2.Text = "1" Then
            txtOutput3.Focus()
            txtOutput3.SelectionStart = 0
            txtOutput3.SelectionLength = 1
        Else
            txtOutput2.Text = ""
        End If
    End Sub
	Private Sub txtOutput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput3.Click
		optOutputRegister.Checked = True
		txtOutput3.SelectionStart = 0
		txtOutput3.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 3 to 4. Same rule as the boxes before it.
    ''' </summary>
    Private Sub txtOutput3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput3.KeyUp
        If txtOutput3.Text = "0" Or txtOutput3.Text = "1" Then
            txtOutput4.Focus()
            txtOutput4.SelectionStart = 0
            txtOutput4.SelectionLength = 1
        Else
            txtOutput3.Text = ""
        End If
    End Sub
	Private Sub txtOutput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput4.Click
		optOutputRegister.Checked = True
		txtOutput4.SelectionStart = 0
		txtOutput4.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 4 to 5. Same rule as the boxes before it.
    ''' </summary>
    Private Sub txtOutput4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput4.KeyUp
        If txtOutput4.Text = "0" Or txtOutput4.Text = "1" Then
            txtOutput5.Focus()
            txtOutput5.SelectionStart = 0
            txtOutput5.SelectionLength = 1
        Else
            txtOutput4.Text = ""
        End If
    End Sub
	Private Sub txtOutput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput5.Click
		optOutputRegister.Checked = True
		txtOutput5.SelectionStart = 0
		txtOutput5.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 5 to 6. Same rule as the boxes before it.
    ''' </summary>
    Private Sub txtOutput5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput5.KeyUp
        If txtOutput5.Text = "0" Or txtOutput5.Text = "1" Then
            txtOutput6.Focus()
            txtOutput6.SelectionStart = 0
            txtOutput6.SelectionLength = 1
        Else
            txtOutput5.Text = ""
        End If
    End Sub
	Private Sub txtOutput6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput6.Click
		optOutputRegister.Checked = True
		txtOutput6.SelectionStart = 0
		txtOutput6.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 6 to 7. Same rule as the boxes before it.
    ''' </summary>
    Private Sub txtOutput6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput6.KeyUp
        If txtOutput6.Text = "0" Or txtOutput6.Text = "1" Then
            txtOutput7.Focus()
            txtOutput7.SelectionStart = 0
            txtOutput7.SelectionLength = 1
        Else
            txtOutput6.Text = ""
        End If
    End Sub
	Private Sub txtOutput7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput7.Click
		optOutputRegister.Checked = True
		txtOutput7.SelectionStart = 0
		txtOutput7.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Chain step 7 to 8. After this, only txtOutput8 remains to be typed.
    ''' </summary>
    Private Sub txtOutput7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput7.KeyUp
        If txtOutput7.Text = "0" Or txtOutput7.Text = "1" Then
            txtOutput8.Focus()
            txtOutput8.SelectionStart = 0
            txtOutput8.SelectionLength = 1
        Else
            txtOutput7.Text = ""
        End If
    End Sub
	Private Sub txtOutput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput8.Click
		optOutputRegister.Checked = True
		txtOutput8.SelectionStart = 0
		txtOutput8.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' The chain ends at txtOutput8. A valid bit leaves focus here, and anything else is cleared.
    ''' </summary>
    Private Sub txtOutput8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput8.KeyUp
        If txtOutput8.Text = "0" Or txtOutput8.Text = "1" Then

        Else
            txtOutput8.Text = ""
        End If
    End Sub
	''' <summary>
	''' Sets up the single-output command, which needs an output number box and an on/off value box.
	''' </summary>
	Private Sub optOutputBit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputBit.Click
		If sender.Checked Then
			DisplayValues(False)
			txtOutputNumber.Visible = True
			txtOutputValue.Visible = True
			lblStatusBar.Text = "Set specific output on or off. (1=ON,0=OFF)"
			txtOutputNumber.Focus()
			txtOutputNumber.SelectionStart = 0
			txtOutputNumber.SelectionLength = 1
		End If
	End Sub
	Private Sub txtOutputNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutputNumber.Click
		optOutputBit.Checked = True
		txtOutputNumber.Focus()
		txtOutputNumber.SelectionStart = 0
		txtOutputNumber.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' String comparison again. A single character from "1" to "8" sorts between "0" and "9", so it
    ''' passes and focus moves to txtOutputValue. "0" and "9" clear the box.
    ''' </summary>
    Private Sub txtOutputNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputNumber.KeyUp
        If txtOutputNumber.Text > "0" And txtOutputNumber.Text < "9" Then
            txtOutputValue.Focus()
            txtOutputValue.SelectionStart = 0
            txtOutputValue.SelectionLength = 1
        Else
            txtOutputNumber.Text = ""
        End If
    End Sub
	Private Sub txtOutputValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutputValue.Click
		optOutputBit.Checked = True
		txtOutputValue.Focus()
		txtOutputValue.SelectionStart = 0
		txtOutputValue.SelectionLength = 1
	End Sub
    ''' <summary>
    ''' Accepts only "0" (off) or "1" (on) for the chosen output. This is the last box for the
    ''' command, so focus stays.
    ''' </summary>
    Private Sub txtOutputValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputValue.KeyUp
        If txtOutputValue.Text = "0" Or txtOutputValue.Text = "1" Then

        Else
            txtOutputValue.Text = ""
        End If
    End Sub

#End Region

#Region "Logic Section"
	''' <summary>
	''' Len(txtGoto.Text) is used as a Boolean: any nonzero length counts as True, and the whole
	''' label is selected so typing replaces it. When the box is empty, there is nothing to select
	''' and focus alone is set.
	''' </summary>
	Private Sub optGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGoto.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Branch to label."
			txtGoto.Visible = True
			txtGoto.Focus()
			If Len(txtGoto.Text) Then
				txtGoto.SelectionStart = 0
				txtGoto.SelectionLength = Len(txtGoto.Text)
			End If
		End If
	End Sub
	''' <summary>
	''' Clicking the label box selects the goto command. This box has no KeyUp check, so any text is
	''' allowed.
	''' </summary>
	Private Sub txtGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGoto.Click
		optGoto.Checked = True
	End Sub
	''' <summary>
	''' Same pattern as optGoto_Click but for txtLabel: the whole existing label is selected when
	''' there is one.
	''' </summary>
	Private Sub optLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLabel.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Enter in label."
			txtLabel.Visible = True
			txtLabel.Focus()
			If Len(txtLabel.Text) Then
				txtLabel.SelectionStart = 0
				txtLabel.SelectionLength = Len(txtLabel.Text)
			End If
		End If
	End Sub
	Private Sub txtLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabel.Click
		optLabel.Checked = True
	End Sub
	''' <summary>
	''' Return takes no argument, so only DisplayValues(False) and the hint run and no box is shown.
	''' </summary>
	Private Sub optReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optReturn.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Return to command after last goto."
		End If
	End Sub
#End Region

#Region "Control Section"
	''' <summary>
	''' Shows the loop-count and label boxes and puts focus on the count. Its existing text is
	''' selected when not empty.
	''' </summary>
	Private Sub optOuterLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOuterLoop.Click
		If sender.Checked Then
			DisplayValues(False)
			txtOuterLoopLineNumber.Visible = True
			txtOuterLoopTimesToLoop.Visible = True
			lblStatusBar.Text = "Times to loop: (1 to 255), Loop up to label"
			txtOuterLoopTimesToLoop.Focus()
			If Len(txtOuterLoopTimesToLoop.Text) Then
				txtOuterLoopTimesToLoop.SelectionStart = 0
				txtOuterLoopTimesToLoop.SelectionLength = Len(txtOuterLoopTimesToLoop.Text)
			End If
		End If
	End Sub
	Private Sub txtOuterLoopTimesToLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOuterLoopTimesToLoop.Click
		optOuterLoop.Checked = True
	End Sub
	''' <summary>
	''' Checks every character, using 1-based positions for Mid. Str(intCount) puts a leading space
	''' before a non-negative number, so Right(..., 1) keeps just the digit, for example Str(5) is "
	''' 5" and gives "5". "12a" fails at position 3 and the whole box is cleared. The loop end was
	''' fixed at the old length, so later positions read "" from Mid and clear again with no further
	''' effect. Only the characters are checked; the 1 to 255 range in the hint is not.
	''' </summary>
	Private Sub txtOuterLoopTimesToLoop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOuterLoopTimesToLoop.KeyUp
		Dim Index As Integer
		Dim intCount As Integer
		Dim blnMatch As Boolean
		For Index = 1 To Len(txtOuterLoopTimesToLoop.Text)
			blnMatch = False
			For intCount = 0 To 9
				If Mid(txtOuterLoopTimesToLoop.Text, Index, 1) = VB.Right(Str(intCount), 1) Then
					blnMatch = True
					Exit For
				End If
			Next intCount
			If blnMatch = False Then
				txtOuterLoopTimesToLoop.Text = ""
			End If
		Next Index
	End Sub
	''' <summary>
	''' Clicking the label box of the outer loop selects the outer-loop command.
	''' </summary>
	Private Sub txtOuterLoopLineNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOuterLoopLineNumber.Click
		optOuterLoop.Checked = True
	End Sub
	''' <summary>
	''' Same setup as optOuterLoop_Click, but for the inner loop's count and label boxes.
	''' </summary>
	Private Sub optInnerLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optInnerLoop.Click
		If sender.Checked Then
			DisplayValues(False)
			txtInnerLoopLineNumber.Visible = True
			txtInnerLoopTimesToLoop.Visible = True
			lblStatusBar.Text = "Times to loop: (1 to 255), Loop up to label"
			txtInnerLoopTimesToLoop.Focus()
			If Len(txtInnerLoopTimesToLoop.Text) Then
				txtInnerLoopTimesToLoop.SelectionStart = 0
				txtInnerLoopTimesToLoop.SelectionLength = Len(txtInnerLoopTimesToLoop.Text)
			End If
		End If
	End Sub
	Private Sub txtInnerLoopTimesToLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInnerLoopTimesToLoop.Click
		optInnerLoop.Checked = True
	End Sub
	''' <summary>
	''' Same digit scan as txtOuterLoopTimesToLoop_KeyUp. Any character other than 0 to 9 empties
	''' the whole box.
	''' </summary>
	Private Sub txtInnerLoopTimesToLoop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInnerLoopTimesToLoop.KeyUp
		Dim Index As Integer
		Dim intCount As Integer
		Dim blnMatch As Boolean
		For Index = 1 To Len(txtInnerLoopTimesToLoop.Text)
			blnMatch = False
			For intCount = 0 To 9
				If Mid(txtInnerLoopTimesToLoop.Text, Index, 1) = VB.Right(Str(intCount), 1) Then
					blnMatch = True
					Exit For
				End If
			Next intCount
			If blnMatch = False Then
				txtInnerLoopTimesToLoop.Text = ""
			End If
		Next Index
	End Sub
	''' <summary>
	''' Clicking the inner loop's label box selects the inner-loop command.
	''' </summary>
	Private Sub txtInnerLoopLineNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInnerLoopLineNumber.Click
		optInnerLoop.Checked = True
	End Sub

#End Region

#Region "Thumbwheel Section"
	''' <summary>
	''' The thumbwheel commands take no value here, so each handler only runs DisplayValues(False)
	''' and sets its hint.
	''' </summary>
	Private Sub optThumbwheelOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOff.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Disable thumbwheel readings."
		End If
	End Sub
	Private Sub optThumbwheelOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOn.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Enable thumbwheel readings."
		End If
	End Sub
	''' <summary>
	''' The hint gives a range of 1 to 8,388,607 steps, but this handler shows no input box for it.
	''' </summary>
	Private Sub optSetThumbwheel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSetThumbwheel.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Move specified number of steps on thumbwheel. (1 to 8,388,607)"
		End If
	End Sub

#End Region

#Region "Encoder Section"
	Private Sub optEncoderOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOff.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Disable encoder auto correction."
		End If
	End Sub
	Private Sub optEncoderOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOn.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Enable encoder auto correction."
		End If
	End Sub
	''' <summary>
	''' Shows the delay box and selects any existing text. Per the hint, each unit of the value is
	''' 0.001 s, so 250 means a quarter second.
	''' </summary>
	Private Sub optEncoderDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderDelay.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Delay after move is finished to check encoder. (0.001s/increment) (0 to 65535)"
			txtEncoderDelay.Visible = True
			txtEncoderDelay.Focus()
			If Len(txtEncoderDelay.Text) Then
				txtEncoderDelay.SelectionStart = 0
				txtEncoderDelay.SelectionLength = Len(txtEncoderDelay.Text)
			End If
		End If
	End Sub
	Private Sub txtEncoderDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderDelay.Click
		optEncoderDelay.Checked = True
	End Sub
	''' <summary>
	''' Same digit-only scan as the loop counts. "" or any non-digit clears the box. The 0 to 65535
	''' range is not checked here.
	''' </summary>
	Private Sub txtEncoderDelay_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderDelay.KeyUp
		Dim Index As Integer
		Dim intCount As Integer
		Dim blnMatch As Boolean
		For Index = 1 To Len(txtEncoderDelay.Text)
			blnMatch = False
			For intCount = 0 To 9
				If Mid(txtEncoderDelay.Text, Index, 1) = VB.Right(Str(intCount), 1) Then
					blnMatch = True
					Exit For
				End If
			Next intCount
			If blnMatch = False Then
				txtEncoderDelay.Text = ""
			End If
		Next Index
	End Sub
	''' <summary>
	''' Shows the ratio box, which holds a decimal number of encoder counts per motor step, and
	''' selects any existing text.
	''' </summary>
	Private Sub optEncoderMotorRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderMotorRatio.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "This many encoder counts/motor step. (0.01 to 255.99)"
			txtEncoderMotorRatio.Visible = True
			txtEncoderMotorRatio.Focus()
			If Len(txtEncoderMotorRatio.Text) Then
				txtEncoderMotorRatio.SelectionStart = 0
				txtEncoderMotorRatio.SelectionLength = Len(txtEncoderMotorRatio.Text)
			End If
		End If
	End Sub
	Private Sub txtEncoderMotorRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderMotorRatio.Click
		optEncoderMotorRatio.Checked = True
	End Sub
	''' <summary>
	''' Like the other scans, but a "." also counts as a match, so "2.5" passes while "2,5" is
	''' cleared. The "." test sits inside the digit loop and matches on the first pass, so it costs
	''' one extra comparison per character.
	''' </summary>
	Private Sub txtEncoderMotorRatio_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderMotorRatio.KeyUp
		Dim Index As Integer
		Dim intCount As Integer
		Dim blnMatch As Boolean
		For Index = 1 To Len(txtEncoderMotorRatio.Text)
			blnMatch = False
			For intCount = 0 To 9
				If Mid(txtEncoderMotorRatio.Text, Index, 1) = VB.Right(Str(intCount), 1) Then
					blnMatch = True
					Exit For
				End If
				If Mid(txtEncoderMotorRatio.Text, Index, 1) = "." Then
					blnMatch = True
					Exit For
				End If
			Next intCount
			If blnMatch = False Then
				txtEncoderMotorRatio.Text = ""
			End If
		Next Index
	End Sub
	''' <summary>
	''' When focus leaves, a leading "." gets a "0" in front, so ".5" becomes "0.5". Text that
	''' starts with a digit is left unchanged.
	''' </summary>
	Private Sub txtEncoderMotorRatio_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderMotorRatio.Leave
		If VB.Left(txtEncoderMotorRatio.Text, 1) = "." Then
			txtEncoderMotorRatio.Text = "0" + txtEncoderMotorRatio.Text
		End If
	End Sub
	''' <summary>
	''' Shows the retry-count box and selects any existing text so a new count replaces it.
	''' </summary>
	Private Sub optEncoderRetries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderRetries.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Number of times to try and correct. (0 to 255)"
			txtEncoderRetries.Visible = True
			txtEncoderRetries.Focus()
			If Len(txtEncoderRetries.Text) Then
				txtEncoderRetries.SelectionStart = 0
				txtEncoderRetries.SelectionLength = Len(txtEncoderRetries.Text)
			End If
		End If
	End Sub
	Private Sub txtEncoderRetries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderRetries.Click
		optEncoderRetries.Checked = True
	End Sub
	''' <summary>
	''' Digit-only scan for the retry count. The 0 to 255 range from the hint is not enforced by
	''' this check.
	''' </summary>
	Private Sub txtEncoderRetries_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderRetries.KeyUp
		Dim Index As Integer
		Dim intCount As Integer
		Dim blnMatch As Boolean
		For Index = 1 To Len(txtEncoderRetries.Text)
			blnMatch = False
			For intCount = 0 To 9
				If Mid(txtEncoderRetries.Text, Index, 1) = VB.Right(Str(intCount), 1) Then
					blnMatch = True
					Exit For
				End If
			Next intCount
			If blnMatch = False Then
				txtEncoderRetries.Text = ""
			End If
		Next Index
	End Sub
	''' <summary>
	''' Shows the window box, which holds the number of counts the encoder may be off, and selects
	''' any existing text.
	''' </summary>
	Private Sub optEncoderWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderWindow.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "The encoder can be off this many counts. (0 to 255)"
			txtEncoderWindow.Visible = True
			txtEncoderWindow.Focus()
			If Len(txtEncoderWindow.Text) Then
				txtEncoderWindow.SelectionStart = 0
				txtEncoderWindow.SelectionLength = Len(txtEncoderWindow.Text)
			End If
		End If
	End Sub
	Private Sub txtEncoderWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderWindow.Click
		optEncoderWindow.Checked = True
	End Sub
	''' <summary>
	''' Digit-only scan for the window size, the same as the retry count: a non-digit anywhere
	''' clears the whole box.
	''' </summary>
	Private Sub txtEncoderWindow_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderWindow.KeyUp
		Dim Index As Integer
		Dim intCount As Integer
		Dim blnMatch As Boolean
		For Index = 1 To Len(txtEncoderWindow.Text)
			blnMatch = False
			For intCount = 0 To 9
				If Mid(txtEncoderWindow.Text, Index, 1) = VB.Right(Str(intCount), 1) Then
					blnMatch = True
					Exit For
				End If
			Next intCount
			If blnMatch = False Then
				txtEncoderWindow.Text = ""
			End If
		Next Index
	End Sub
	''' <summary>
	''' Reset takes no value, so only the hint and DisplayValues(False) run.
	''' </summary>
	Private Sub optEncoderReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderReset.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Reset the encoder count to 0."
		End If
	End Sub
#End Region

#Region "Analog Speed Section"
	''' <summary>
	''' Analog speed off and on take no value and only update the status text after
	''' DisplayValues(False).
	''' </summary>
	Private Sub optAnalogSpeedOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOff.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Disable analog speed readings."
		End If
	End Sub
	Private Sub optAnalogSpeedOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOn.Click
		If sender.Checked Then
			DisplayValues(False)
			lblStatusBar.Text = "Enable anaolg speed readings."
		End If
	End Sub
#End Region


End Class
