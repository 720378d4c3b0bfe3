' Drives the motion and program-flow command picker: each radio option chooses a command, shows
' only the entry box that command needs, and writes a prompt with the allowed range to the status
' bar. DisplayValues and DisplayOptions are the two bulk switches. Each option handler first hides
' every entry box through DisplayValues and then reveals its own, while a tab change shows every
' box and clears every option. Clicking an entry box checks its option, and a numeric box's KeyUp
' handler wipes the whole text once any character is not a digit. The six input boxes form a chain
' in which typing 0 or 1 moves focus on to the next box.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Visible on every value entry box to State in one pass. Option handlers pass False
    ''' before revealing the one box they need, and the tab change handler passes True. State is
    ''' passed ByRef but only read, so the caller's variable is never changed. An entry box left out
    ''' of this list stays visible when another command is chosen.
    ''' </summary>
    Public Sub DisplayValues(ByRef State As Boolean)

        txtAcceleration.Visible = State
        txtBaseSpeed.Visible = State
        txtMaxSpeed.Visible = State
        txtJogSpeed.Visible = State
        txtGoAbsolute.Visible = State
        txtGoRelative.Visible = State
        txtSetPosition.Visible = State
        txtWait.Visible = State
        txtInput1.Visible = State
        txtInput2.Visible = State
        txtInput3.Visible = State
        txtInput4.Visible = State
        txtInput5.Visible = State
        txtInput6.Visible = State
        txtInputNumber.Visible = State
        txtInputValue.Visible = State
        txtOutput1.Visible = State
        txtOutput2.Visible = State
        txtOutput3.Visible = State
        txtOutput4.Visible = State
        txtOutput5.Visible = State
        txtOutput6.Visible = State
        txtOutput7.Visible = State
        txtOutput8.Visible = State
        txtGoto.Visible = State
        txtLabel.Visible = State
        txtInnerLoopTimesToLoop.Visible = State
        txtInnerLoopLineNumber.Visible = State
        txtOuterLoopTimesToLoop.Visible = State
        txtOuterLoopLineNumber.Visible = State
        txtEncoderDelay.Visible = State
        txtEncoderMotorRatio.Visible = State
        txtEncoderRetries.Visible = State
        txtEncoderWindow.Visible = State
        txtAnalogSpeedLow.Visible = State
        txtAnalogSpeedHigh.Visible = State
        txtAnalogPositionLow.Visible = State
        txtAnalogPositionHigh.Visible = State
        txtOutputPosition.Visible = State
        txtStepsBetweenOutputs.Visible = State
        txtNumberOfOutputs.Visible = State
        txtRegistrationIndex.Visible = State
        txtAsciiSend.Visible = State

    End Sub

    ''' <summary>
    ''' Sets Checked on every command option to State. The tab change handler passes False so that
    ''' no command stays chosen after switching tabs. State is only read, as in DisplayValues. An
    ''' option left out of this list is not cleared by a tab change.
    ''' </summary>
    Public Sub DisplayOptions(ByRef State As Boolean)

        optAcceleration.Checked = State
        optBaseSpeed.Checked = State
        optMaxSpeed.Checked = State
        optJogSpeed.Checked = State
        optClockwise.Checked = State
        optCounterClockwise.Checked = State
        optMotorOn.Checked = State
        optMotorOff.Checked = State
        optWait.Checked = State
        optGoRelative.Checked = State
        optGoAbsolute.Checked = State
        optSetPosition.Checked = State
        optRepeat.Checked = State
        optFinish.Checked = State
        optHome0.Checked = State
        optHome1.Checked = State
        optSlew.Checked = State
        optStopSoft.Checked = State
        optStopHard.Checked = State
        optQuit.Checked = State
        optIfThenReg.Checked = State
        optIfThenBit.Checked = State
        optOutputRegister.Checked = State
        optGoto.Checked = State
        optReturn.Checked = State
        optLabel.Checked = State
        optInnerLoop.Checked = State
        optOuterLoop.Checked = State
        optEncoderOff.Checked = State
        optEncoderOn.Checked = State
        optEncoderDelay.Checked = State
        optEncoderMotorRatio.Checked = State
        optEncoderRetries.Checked = State
        optEncoderWindow.Checked = State
        optThumbwheelOn.Checked = State
        optThumbwheelOff.Checked = State
        optSetThumbwheel.Checked = State
        optAnalogSpeedOff.Checked = State
        optAnalogSpeedOn.Checked = State
        optSetAnalogSpeed.Checked = State
        optAnalogPositionOff.Checked = State
        optSetAnalogPosition.Checked = State
        optAnalogPositionOn.Checked = State
        optAnalogSpeedLow.Checked = State
        optAnalogSpeedHigh.Checked = State
        optAnalogPositionLow.Checked = State
        optAnalogPositionHigh.Checked = State
        optOutputOnTheFlyOff.Checked = State
        optOutputOnTheFlyOn.Checked = State
        optIndexOnTheFlyOff.Checked = State
        optIndexOnTheFlyOn.Checked = State
        optOutputPosition.Checked = State
        optStepsBetweenOutputs.Checked = State
        optNumberOfOutputs.Checked = State
        optRegistrationIndex.Checked = State
        optAsciiSend.Checked = State

    End Sub

    Private Sub frmCommands_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Change is read as a flag. When it is False, the form starts fresh: first tab, default
        ' prompt and an empty CommandToAdd. When it is True, the tab, prompt and CommandToAdd are
        ' left as they were before the form opened.
        If Change = False Then
            TabControl1.SelectedIndex = 0
            lblStatusBar.Text = "Please choose a command."
            CommandToAdd = ""
        End If

        ' The handle is made again at each opening. A tab chosen before that shows its page but
        ' leaves the page shown last visible on top of it, so every other page is hidden.
        For Each Page As TabPage In TabControl1.TabPages
            If Page IsNot TabControl1.SelectedTab Then Page.Hide()
        Next

    End Sub

    ''' <summary>
    ''' Switching tabs shows every entry box and unchecks every option, so the new page starts with
    ''' no command chosen and the prompt asks for one.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Call DisplayValues(True)
        Call DisplayOptions(False)
        lblStatusBar.Text = "Please choose a command."

    End Sub

    Private Sub optAcceleration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAcceleration.Click

        ' sender is typed Object, so Checked is looked up late at run time, which works because
        ' the handler is wired only to a RadioButton. The body runs only when the click leaves the
        ' option checked.
        If sender.Checked = True Then
            ' Hide every entry box first, then reveal only the acceleration box, so a box from an
            ' earlier command does not stay on screen.
            Call DisplayValues(False)

            lblStatusBar.Text = "Accel/Decel steps/(sec²) (100 to 9,999,999)"
            txtAcceleration.Visible = True
            txtAcceleration.Focus()

            ' Len returns an Integer, and Nothing converts to 0 for an Integer, so this tests for
            ' an empty box and skips selection in that case. Otherwise the whole existing value is
            ' selected so the next keystroke replaces it. For example, '500' gets SelectionStart 0
            ' and SelectionLength 3.
            If Len(txtAcceleration.Text) = Nothing Then
            Else
                txtAcceleration.SelectionStart = 0
                txtAcceleration.SelectionLength = Len(txtAcceleration.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking straight into the box checks the matching command, so the checked option follows
    ''' the box being typed into.
    ''' </summary>
    Private Sub txtAcceleration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAcceleration.Click

        optAcceleration.Checked = True

    End Sub

    ''' <summary>
    ''' Runs after every key release. It walks each character from position 1 and compares it with
    ''' the ten digits. Str gives a leading space for non-negative numbers, for example Str(7) is '
    ''' 7', so Right(..., 1) picks out just the digit. Any non-digit clears the whole box, not just
    ''' the bad character, so typing '12a' leaves it empty.
    ''' </summary>
    Private Sub txtAcceleration_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAcceleration.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        ' The upper bound is fixed when the loop starts. After a clear, Mid past the end returns
        ' an empty string, which matches no digit, so later passes only clear the already empty
        ' box again.
        For Count1 = 1 To Len(txtAcceleration.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtAcceleration.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            ' Only characters are checked here. The 100 to 9,999,999 range in the prompt is not
            ' compared with the value, so '50' stays in the box.
            If Valid = False Then txtAcceleration.Text = ""
        Next

    End Sub

    Private Sub optBaseSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBaseSpeed.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            ' The base speed box follows the same show, focus and select-all pattern as
            ' acceleration.
            lblStatusBar.Text = "Base speed steps/sec (1 to 5,000)"
            txtBaseSpeed.Visible = True
            txtBaseSpeed.Focus()

            If Len(txtBaseSpeed.Text) = Nothing Then
            Else
                txtBaseSpeed.SelectionStart = 0
                txtBaseSpeed.SelectionLength = Len(txtBaseSpeed.Text)
            End If
        End If

    End Sub

    Private Sub txtBaseSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBaseSpeed.Click

        optBaseSpeed.Checked = True

    End Sub

    ''' <summary>
    ''' Same digit-only check as the acceleration box. The 1 to 5,000 range is not enforced, so '0'
    ''' or '99999' stay in the box.
    ''' </summary>
    Private Sub txtBaseSpeed_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBaseSpeed.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtBaseSpeed.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtBaseSpeed.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then txtBaseSpeed.Text = ""
        Next

    End Sub

    Private Sub optMaxSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMaxSpeed.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            lblStatusBar.Text = "Max speed steps/sec (1 to 50,000)"
            txtMaxSpeed.Visible = True
            txtMaxSpeed.Focus()

            If Len(txtMaxSpeed.Text) = Nothing Then
            Else
                txtMaxSpeed.SelectionStart = 0
                txtMaxSpeed.SelectionLength = Len(txtMaxSpeed.Text)
            End If
        End If

    End Sub

    Private Sub txtMaxSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxSpeed.Click

        optMaxSpeed.Checked = True

    End Sub

    ''' <summary>
    ''' Digits only, as for the other speeds. A value above 50,000, such as '60000', is kept.
    ''' </summary>
    Private Sub txtMaxSpeed_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaxSpeed.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtMaxSpeed.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtMaxSpeed.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then txtMaxSpeed.Text = ""
        Next

    End Sub

    Private Sub optJogSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJogSpeed.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            lblStatusBar.Text = "Fast Jog Speed steps/sec (1 to 50,000)"
            txtJogSpeed.Visible = True
            txtJogSpeed.Focus()

            If Len(txtJogSpeed.Text) = Nothing Then
            Else
                txtJogSpeed.SelectionStart = 0
                txtJogSpeed.SelectionLength = Len(txtJogSpeed.Text)
            End If
        End If

    End Sub

    Private Sub txtJogSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJogSpeed.Click

        optJogSpeed.Checked = True

    End Sub

    ''' <summary>
    ''' The jog speed box repeats the digit-only rule, so a sign or decimal point empties it.
    ''' </summary>
    Private Sub txtJogSpeed_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJogSpeed.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtJogSpeed.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtJogSpeed.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then txtJogSpeed.Text = ""
        Next

    End Sub

    ''' <summary>
    ''' Direction takes no value, so every entry box stays hidden and only the prompt changes.
    ''' </summary>
    Private Sub optClockwise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optClockwise.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Set motor direction to clockwise."
        End If

    End Sub

    Private Sub optCounterClockwise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCounterClockwise.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Set motor direction to counterclockwise."
        End If

    End Sub

    ''' <summary>
    ''' Motor current on and off also take no value and only hide the boxes.
    ''' </summary>
    Private Sub optMotorOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMotorOn.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Set motor current on."
        End If

    End Sub

    Private Sub optMotorOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMotorOff.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Set motor current off."
        End If

    End Sub

    Private Sub optWait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWait.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            ' Each increment is 0.001 s, so the largest count, 65535, is about 65.5 seconds.
            lblStatusBar.Text = "Wait for a period of time. (0.001s/increment) (1 to 65535)"
            txtWait.Visible = True
            txtWait.Focus()

            If Len(txtWait.Text) = Nothing Then
            Else
                txtWait.SelectionStart = 0
                txtWait.SelectionLength = Len(txtWait.Text)
            End If
        End If

    End Sub

    Private Sub txtWait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWait.Click

        optWait.Checked = True

    End Sub

    ''' <summary>
    ''' Digits only, so a fraction of an increment cannot be typed. '250' means 250 increments, a
    ''' quarter second at the prompt's scale.
    ''' </summary>
    Private Sub txtWait_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWait.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtWait.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtWait.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then txtWait.Text = ""
        Next

    End Sub

    Private Sub optGoRelative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGoRelative.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            lblStatusBar.Text = "Move specified number of steps. (1 to 8,388,607)"
            txtGoRelative.Visible = True
            txtGoRelative.Focus()

            If Len(txtGoRelative.Text) = Nothing Then
            Else
                txtGoRelative.SelectionStart = 0
                txtGoRelative.SelectionLength = Len(txtGoRelative.Text)
            End If
        End If

    End Sub

    Private Sub txtGoRelative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGoRelative.Click

        optGoRelative.Checked = True

    End Sub

    ''' <summary>
    ''' Relative moves accept digits only, so no minus sign can be typed here, unlike the absolute
    ''' move and set position boxes.
    ''' </summary>
    Private Sub txtGoRelative_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGoRelative.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtGoRelative.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtGoRelative.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then txtGoRelative.Text = ""
        Next

    End Sub

    Private Sub optGoAbsolute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGoAbsolute.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            ' Positions can be negative, so this box and the set position box are the two here
            ' whose KeyUp allows a leading minus.
            lblStatusBar.Text = "Move to position. (-8,388,607 to 8,388,607)"
            txtGoAbsolute.Visible = True
            txtGoAbsolute.Focus()

            If Len(txtGoAbsolute.Text) = Nothing Then
            Else
                txtGoAbsolute.SelectionStart = 0
                txtGoAbsolute.SelectionLength = Len(txtGoAbsolute.Text)
            End If
        End If

    End Sub

    Private Sub txtGoAbsolute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGoAbsolute.Click

        optGoAbsolute.Checked = True

    End Sub

    Private Sub txtGoAbsolute_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGoAbsolute.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtGoAbsolute.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtGoAbsolute.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            ' A minus sign may lead, as the range allows negative positions.
            If Count1 = 1 And Mid(txtGoAbsolute.Text, 1, 1) = "-" Then Valid = True
            ' '-42' passes: position 1 fails the digit test, the minus rule marks it valid, and 4
            ' and 2 are digits. '4-2' is cleared because its minus is at position 2. A lone '-' is
            ' kept.
            If Valid = False Then txtGoAbsolute.Text = ""
        Next

    End Sub

    Private Sub optSetPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSetPosition.Click

        If sender.Checked = True Then
            Call DisplayValues(False)

            lblStatusBar.Text = "Set the position. (-8,388,607 to 8,388,607)"
            txtSetPosition.Visible = True
            txtSetPosition.Focus()

            If Len(txtSetPosition.Text) = Nothing Then
            Else
                txtSetPosition.SelectionStart = 0
                txtSetPosition.SelectionLength = Len(txtSetPosition.Text)
            End If
        End If

    End Sub

    Private Sub txtSetPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSetPosition.Click

        optSetPosition.Checked = True

    End Sub

    ''' <summary>
    ''' Same rules as the absolute move box, including the leading minus, so '-100' is kept and
    ''' '1-00' is cleared.
    ''' </summary>
    Private Sub txtSetPosition_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSetPosition.KeyUp

        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim Valid As Boolean

        For Count1 = 1 To Len(txtSetPosition.Text)
            Valid = False
            For Count2 = 0 To 9
                If Mid(txtSetPosition.Text, Count1, 1) = Microsoft.VisualBasic.Right(Str(Count2), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            ' A minus sign may lead, as the range allows negative positions.
            If Count1 = 1 And Mid(txtSetPosition.Text, 1, 1) = "-" Then Valid = True
            If Valid = False Then txtSetPosition.Text = ""
        Next

    End Sub

    ''' <summary>
    ''' Finish, repeat, home, slew, stop and quit take no value, so each of these handlers only
    ''' hides the entry boxes and sets the prompt.
    ''' </summary>
    Private Sub optFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFinish.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Finish the move before continuing."
        End If

    End Sub

    Private Sub optRepeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRepeat.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Repeat the last index."
        End If

    End Sub

    Private Sub optHome0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHome0.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Home Mode 0"
        End If

    End Sub

    Private Sub optHome1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHome1.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Home Mode 1"
        End If

    End Sub

    Private Sub optSlew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSlew.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Slew the motor continuously."
        End If

    End Sub

    ''' <summary>
    ''' Both stop options take no value, so only the prompt tells them apart.
    ''' </summary>
    Private Sub optStopSoft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStopSoft.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Ramp down to base speed and stop."
        End If

    End Sub

    Private Sub optStopHard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStopHard.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "Stop all motion imediately."
        End If

    End Sub

    Private Sub optQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQuit.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            lblStatusBar.Text = "This is the end of the program."
        End If

    End Sub

    ''' <summary>
    ''' The register test takes six single-character inputs, so all six boxes are shown together.
    ''' Focus starts at the first box with its one character selected, so a keystroke replaces it.
    ''' </summary>
    Private Sub optIfThenReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIfThenReg.Click

        If sender.Checked = True Then
            Call DisplayValues(False)
            txtInput1.Visible = True
            txtInput2.Visible = True
            txtInput3.Visible = True
            txtInput4.Visible = True
            txtInput5.Visible = True
            txtInput6.Visible = True

            lblStatusBar.Text = "If inputs match then execute the next address. Use this for multiple inputs."
            txtInput1.Focus()
            txtInput1.SelectionStart = 0
            txtInput1.SelectionLength = 1
        End If

    End Sub

    ''' <summary>
    ''' Selecting the single character makes typing overwrite the existing 0 or 1 instead of
    ''' appending to it. An appended character would fail the exact match in KeyUp.
    ''' </summary>
    Private Sub txtInput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput1.Click

        optIfThenReg.Checked = True
        txtInput1.SelectionStart = 0
        txtInput1.SelectionLength = 1

    End Sub

    ''' <summary>
    ''' Accepts the text only when it is exactly '0' or '1'. A match moves focus to the next box and
    ''' selects its character, so six keystrokes such as 1, 0, 1, 1, 0, 0 fill the chain. Anything
    ''' else, including two characters like '10', empties the box and leaves focus there.
    ''' </summary>
    Private Sub txtInput1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput1.KeyUp

        If txtInput1.Text = "0" Or txtInput1.Text = "1" Then
            txtInput2.Focus()
            txtInput2.SelectionStart = 0
            txtInput2.SelectionLength = 1
        Else
            txtInput1.Text = ""
        End If

    End Sub

    Private Sub txtInput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput2.Click

        optIfThenReg.Checked = True
        txtInput2.SelectionStart = 0
        txtInput2.SelectionLength = 1

    End Sub

    ''' <summary>
    ''' Same exact 0 or 1 check. A valid entry moves focus on to the third box.
    ''' </summary>
    Private Sub txtInput2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput2.KeyUp

        If txtInput2.Text = "0" Or txtInput2.Text = "1" Then
            txtInput3.Focus()
            txtInput3.SelectionStart = 0
            txtInput3.SelectionLength = 1
        Else
            txtInput2.Text = ""
        End If

    End Sub

    Private Sub txtInput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput3.Click

        optIfThenReg.Checked = True
        txtInput3.SelectionStart = 0
        txtInput3.SelectionLength = 1

    End Sub

    ''' <summary>
    ''' A valid entry in the third box moves focus on to the fourth.
    ''' </summary>
    Private Sub txtInput3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput3.KeyUp

        If txtInput3.Text = "0" Or txtInput3.Text = "1" Then
            txtInput4.Focus()
            txtInput4.SelectionStart = 0
            txtInput4.SelectionLength = 1
        Else
            txtInput3.Text = ""
        End If

    End Sub

    Private Sub txtInput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput4.Click

        optIfThenReg.Checked = True
        txtInput4.SelectionStart = 0
        txtInput4.SelectionLength = 1

    End Sub

    ''' <summary>
    ''' A valid entry in the fourth box moves focus on to the fifth.
    ''' </summary>
    Private Sub txtInput4_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput4.KeyUp

        If txtInput4.Text = "0" Or txtInput4.Text = "1" Then
            txtInput5.Focus()
            txtInput5.SelectionStart = 0
            txtInput5.SelectionLength = 1
        Else
            txtInput4.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Clicking any input box, not just the first, checks the register option and selects that
    ''' box's single character.
    ''' </summary>
    Private Sub txtInput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput5.Click

        optIfThenReg.Checked = True
        txtInput5.SelectionStart = 0
        txtInput5.SelectionLength = 1

    End Sub

End Class
