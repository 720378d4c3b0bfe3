' Lets the user pick one controller command from a tabbed dialog, checks its parameters, and
' passes the command text and an optional comment to SMC_COMM through the shared CommandToAdd and
' CommentToAdd fields. cmdOK_Click uses the selected tab to decide which group of option buttons
' and text boxes to read, builds the command string, and closes the form only after CommandToAdd
' has been set. On invalid input it shows a message and leaves the form open so the user can
' correct the entry. cmdCancel_Click clears both shared fields and closes, so anything reading
' SMC_COMM after the form closes finds empty strings when nothing was chosen.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each tab page has its own comment box. That comment is copied into SMC_COMM.CommentToAdd
    ''' before any check, so a rejected entry still leaves the comment stored while the form stays
    ''' open. Within a tab, the first checked option found in the If/ElseIf chain decides the
    ''' command. If no option is checked, a message is shown and this handler leaves CommandToAdd
    ''' unchanged.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Holds the parsed numeric parameter. Int(Val(...)) reads the leading number in the text
        ' and floors it, so "12.7" gives 12, "-3.5" gives -4, and text with no leading digits
        ' gives 0. A result of 0 fails every range whose minimum is 1 but passes ranges that start
        ' at 0.
        Dim TempValue As Double
        ' Holds the bit-weighted sum for the register commands, or the 0/1 flag for the single-bit
        ' commands. The largest possible sum is 255, which fits easily in a Short.
        Dim TempOutput As Short
        ' Only tab indexes 0 to 3 are handled. There is no Case Else, so any other index ends the
        ' handler without setting anything or closing the form.
        Select Case TabControl1.SelectedIndex

            ' In every numeric branch of this tab, an out-of-range value shows a message and exits
            ' before CommandToAdd is written, so only in-range values reach the command text.
            Case 0  ' General Purpose Commands
                SMC_COMM.CommentToAdd = txtComment.Text
                If optAcceleration.Checked Then
                    TempValue = Int(Val(Me.txtAcceleration.Text))
                    ' Bounds are inclusive. Because TempValue is a Double joined with &, a value
                    ' of 500 produces the command "A500".
                    If TempValue < 100 Or TempValue > 9999999 Then
                        MsgBox("Acceleration value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "A" & TempValue
                    Me.Close()
                ElseIf optBaseSpeed.Checked Then
                    TempValue = Int(Val(Me.txtBaseSpeed.Text))
                    If TempValue < 1 Or TempValue > 5000 Then
                        MsgBox("Base speed value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    SMC_COMM.CommandToAdd = "B" & TempValue
                    Me.Close()
                ElseIf optMaxSpeed.Checked Then
                    TempValue = Int(Val(Me.txtMaxSpeed.Text))
                    ' Max speed and jog speed share the range 1 to 50000, while base speed above
                    ' is capped at 5000.
                    If TempValue < 1 Or TempValue > 50000 Then
                        MsgBox("Max speed value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "M" & TempValue
                    Me.Close()
                ElseIf optJogSpeed.Checked Then
                    TempValue = Int(Val(Me.txtJogSpeed.Text))
                    If TempValue < 1 Or TempValue > 50000 Then
                        MsgBox("Jog speed value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "J" & TempValue
                    Me.Close()
                ElseIf optClockwise.Checked Then
                    SMC_COMM.CommandToAdd = "+"
                    Me.Close()
                ElseIf optCounterClockwise.Checked Then
                    SMC_COMM.CommandToAdd = "-"
                    Me.Close()
                ElseIf optMotorOn.Checked Then
                    SMC_COMM.CommandToAdd = "T1"
                    Me.Close()
                ElseIf optMotorOff.Checked Then
                    SMC_COMM.CommandToAdd = "T0"
                    Me.Close()
                ElseIf optWait.Checked Then
                    TempValue = Int(Val(Me.txtWait.Text))
                    ' Wait time must be at least 1 and at most 65535, so a blank box (parsed as 0)
                    ' is rejected.
                    If TempValue < 1 Or TempValue > 65535 Then
                        MsgBox("Wait time out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "W" & TempValue
                    Me.Close()
                ElseIf optGoRelative.Checked Then
                    TempValue = Int(Val(Me.txtGoRelative.Text))
                    If TempValue < 1 Or TempValue > 8388607 Then
                        MsgBox("Number of steps out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' The step count is followed by a carriage return and a second command
                    ' addressed to the current SMC_COMM.Axis and ending in G, so one entry carries
                    ' two lines. With 200 steps and an axis value of 1, the text is "N200", CR,
                    ' "@1G".
                    SMC_COMM.CommandToAdd = "N" & TempValue & vbCr & "@" & SMC_COMM.Axis & "G"
                    Me.Close()
                ElseIf optGoAbsolute.Checked Then
                    TempValue = Int(Val(Me.txtGoAbsolute.Text))
                    ' Negative targets are accepted here, unlike relative moves, whose minimum is
                    ' 1.
                    If TempValue < -8388607 Or TempValue > 8388607 Then
                        MsgBox("Motor position value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "P" & TempValue & vbCr & "@" & SMC_COMM.Axis & "G"
                    Me.Close()
                ElseIf optSetPosition.Checked Then
                    ' Uses the same symmetric range as absolute moves but produces a single "Z"
                    ' command with no trailing axis line.
                    TempValue = Int(Val(Me.txtSetPosition.Text))
                    If TempValue < -8388607 Or TempValue > 8388607 Then
                        MsgBox("Position register value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "Z" & TempValue
                    Me.Close()
                ElseIf optRepeat.Checked Then
                    SMC_COMM.CommandToAdd = "G"
                    Me.Close()
                ElseIf optFinish.Checked Then
                    SMC_COMM.CommandToAdd = "F"
                    Me.Close()
                ElseIf optHome0.Checked Then
                    SMC_COMM.CommandToAdd = "H0"
                    Me.Close()
                ElseIf optHome1.Checked Then
                    SMC_COMM.CommandToAdd = "H1"
                    Me.Close()
                ElseIf optSlew.Checked Then
                    SMC_COMM.CommandToAdd = "S"
                    Me.Close()
                ElseIf optStopSoft.Checked Then
                    SMC_COMM.CommandToAdd = ","
                    Me.Close()
                ElseIf optStopHard.Checked Then
                    SMC_COMM.CommandToAdd = "."
                    Me.Close()
                ElseIf optQuit.Checked Then
                    SMC_COMM.CommandToAdd = "Q"
                    Me.Close()
                Else
                    ' No command is set and the form stays open, but the comment copied above
                    ' remains in SMC_COMM.CommentToAdd.
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If

            Case 1  '* Logic Commands
                SMC_COMM.CommentToAdd = txtComment1.Text
                ' An input box counts only when its text is exactly "1"; any other text, including
                ' blank, leaves that bit clear. Inputs 1 to 6 are weighted 1, 2, 4, 8, 16 and 32,
                ' so setting boxes 1 and 3 to "1" gives 5 and the command "?5".
                If optIfThenReg.Checked Then
                    TempOutput = 0
                    If txtInput1.Text = "1" Then TempOutput = TempOutput + 1
                    If txtInput2.Text = "1" Then TempOutput = TempOutput + 2
                    If txtInput3.Text = "1" Then TempOutput = TempOutput + 4
                    If txtInput4.Text = "1" Then TempOutput = TempOutput + 8
                    If txtInput5.Text = "1" Then TempOutput = TempOutput + 16
                    If txtInput6.Text = "1" Then TempOutput = TempOutput + 32
                    SMC_COMM.CommandToAdd = "?" & TempOutput
                    Me.Close()
                ElseIf optIfThenBit.Checked Then
                    TempValue = Int(Val(Me.txtInputNumber.Text))
                    ' The input number must be between 1 and 6, matching the six inputs used by
                    ' the register form above.
                    If TempValue < 1 Or TempValue > 6 Then
                        MsgBox("Input out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    TempOutput = 0
                    If txtInputValue.Text = "1" Then TempOutput = 1
                    ' The input number and the value are joined with no separator, so input 3 with
                    ' value 1 gives "&31". This stays unambiguous because the number is always a
                    ' single digit.
                    SMC_COMM.CommandToAdd = "&" & TempValue & TempOutput
                    Me.Close()
                ElseIf optOutputRegister.Checked Then
                    ' Uses the same weighting as the inputs but over eight outputs, giving a
                    ' result from 0 to 255. Output 1 assigns 1 instead of adding, which gives the
                    ' same result because the total starts at 0.
                    TempOutput = 0
                    If txtOutput1.Text = "1" Then TempOutput = 1
                    If txtOutput2.Text = "1" Then TempOutput = TempOutput + 2
                    If txtOutput3.Text = "1" Then TempOutput = TempOutput + 4
                    If txtOutput4.Text = "1" Then TempOutput = TempOutput + 8
                    If txtOutput5.Text = "1" Then TempOutput = TempOutput + 16
                    If txtOutput6.Text = "1" Then TempOutput = TempOutput + 32
                    If txtOutput7.Text = "1" Then TempOutput = TempOutput + 64
                    If txtOutput8.Text = "1" Then TempOutput = TempOutput + 128
                    SMC_COMM.CommandToAdd = "OR" & TempOutput
                    Me.Close()
                ElseIf optOutputBit.Checked Then
                    TempValue = Int(Val(Me.txtOutputNumber.Text))
                    If TempValue < 1 Or TempValue > 8 Then
                        MsgBox("Ouput out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    TempOutput = 0
                    If txtOutputValue.Text = "1" Then TempOutput = 1
                    ' Unlike the input-bit form, an equals sign separates the output number from
                    ' its value; output 5 set on gives "O5=1".
                    SMC_COMM.CommandToAdd = "O" & TempValue & "=" & TempOutput
                    Me.Close()
                Else
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If

            Case 2 ' Flow Commands
                SMC_COMM.CommentToAdd = txtComment2.Text
                If optGoto.Checked Then
                    ' An empty label keeps the form open. Otherwise the label is appended and the
                    ' whole command is upper-cased, so the label "start" becomes "XSTART".
                    If txtGoto.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                    Else
                        SMC_COMM.CommandToAdd = UCase("X" + txtGoto.Text)
                        Me.Close()
                    End If

                ElseIf optReturn.Checked Then
                    SMC_COMM.CommandToAdd = "="
                    Me.Close()

                ElseIf optLabel.Checked Then
                    ' Same rule as the goto branch: an empty label is refused, and "start" becomes
                    ' "LSTART".
                    If txtLabel.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                    Else
                        SMC_COMM.CommandToAdd = UCase("L" + txtLabel.Text)
                        Me.Close()
                    End If

                ElseIf optInnerLoop.Checked Then
                    TempValue = Int(Val(Me.txtInnerLoopTimesToLoop.Text))
                    ' The loop count is checked before the label, so an out-of-range count is
                    ' reported first even when the label is also missing.
                    If TempValue < 1 Or TempValue > 255 Then
                        MsgBox("Number of times to loop out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    If txtInnerLoopLineNumber.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                    Else
                        ' The label is upper-cased and joined to the count with an underscore;
                        ' label "a" with 5 loops gives "<A_5". The outer loop branch uses the same
                        ' layout with ">".
                        SMC_COMM.CommandToAdd = "<" & UCase(txtInnerLoopLineNumber.Text) & "_" & TempValue
                        Me.Close()
                    End If

                ElseIf optOuterLoop.Checked Then
                    TempValue = Int(Val(Me.txtOuterLoopTimesToLoop.Text))
                    If TempValue < 1 Or TempValue > 255 Then
                        MsgBox("Number of times to loop out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    If txtOuterLoopLineNumber.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                    Else
                        SMC_COMM.CommandToAdd = ">" & UCase(txtOuterLoopLineNumber.Text) & "_" & TempValue
                        Me.Close()

                    End If

                ElseIf optEncoderOff.Checked Then
                    SMC_COMM.CommandToAdd = "EA0"
                    Me.Close()
                ElseIf optEncoderOn.Checked Then
                    SMC_COMM.CommandToAdd = "EA1"
                    Me.Close()
                ElseIf optEncoderDelay.Checked Then
                    TempValue = Int(Val(Me.txtEncoderDelay.Text))
                    ' The minimum is 0, so an empty or non-numeric box parses to 0 and is accepted
                    ' as "ED0". The retries and window branches below behave the same way.
                    If TempValue < 0 Or TempValue > 65535 Then
                        MsgBox("Delay value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "ED" & TempValue
                    Me.Close()
                ElseIf optEncoderMotorRatio.Checked Then
                    ' This value is not passed through Int, so a fractional ratio is kept and
                    ' "1.5" gives "EM1.5". Text with no leading number gives 0, which falls below
                    ' 0.01 and is rejected.
                    TempValue = Val(txtEncoderMotorRatio.Text)
                    If TempValue < 0.01 Or TempValue > 255.99 Then
                        MsgBox("Motor Ratio value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' Val always reads a period as the decimal point, but & formats the Double
                    ' using the current culture's decimal separator.
                    SMC_COMM.CommandToAdd = "EM" & TempValue
                    Me.Close()
                ElseIf optEncoderRetries.Checked Then
                    TempValue = Int(Val(Me.txtEncoderRetries.Text))
                    If TempValue < 0 Or TempValue > 255 Then
                        MsgBox("Retries value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "ER" & TempValue
                    Me.Close()
                ElseIf optEncoderWindow.Checked Then
                    TempValue = Int(Val(Me.txtEncoderWindow.Text))
                    If TempValue < 0 Or TempValue > 255 Then
                        MsgBox("Window value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "EW" & TempValue
                    Me.Close()
                ElseIf optEncoderReset.Checked Then
                    SMC_COMM.CommandToAdd = "ET"
                    Me.Close()
                ElseIf optThumbwheelOff.Checked Then
                    SMC_COMM.CommandToAdd = "/0"
                    Me.Close()
                ElseIf optThumbwheelOn.Checked Then
                    SMC_COMM.CommandToAdd = "/1"
                    Me.Close()
                ElseIf optSetThumbwheel.Checked Then
                    ' Sends a bare "N" with no count, followed by the same CR and axis-addressed G
                    ' line used for relative moves on the first tab.
                    SMC_COMM.CommandToAdd = "N" & vbCr & "@" & SMC_COMM.Axis & "G"
                    Me.Close()
                Else
                    MsgBox("Please select a command to add.", MsgBoxStyle.Exclamation)
                End If

            ' On this tab, position, step and output-count values accept 0, while the two speed
            ' limits require at least 1.
            Case 3 '* Analog Commands
                SMC_COMM.CommentToAdd = txtComment3.Text
                If optAnalogSpeedOff.Checked Then
                    SMC_COMM.CommandToAdd = ";0"
                    Me.Close()
                ElseIf optAnalogSpeedOn.Checked Then
                    SMC_COMM.CommandToAdd = ";1"
                    Me.Close()
                ElseIf optSetAnalogSpeed.Checked Then
                    ' Unlike the max speed entry on the first tab, M is sent here with no number.
                    SMC_COMM.CommandToAdd = "M"
                    Me.Close()
                ElseIf optAnalogSpeedLow.Checked Then
                    TempValue = Int(Val(Me.txtAnalogSpeedLow.Text))
                    If TempValue < 1 Or TempValue > 50000 Then
                        MsgBox("Analog Speed Low value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    SMC_COMM.CommandToAdd = "[" & TempValue
                    Me.Close()
                ElseIf optAnalogSpeedHigh.Checked Then
                    TempValue = Int(Val(Me.txtAnalogSpeedHigh.Text))
                    If TempValue < 1 Or TempValue > 50000 Then
                        MsgBox("Analog Speed High value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "]" & TempValue
                    Me.Close()
                ElseIf optAnalogPositionOff.Checked Then
                    SMC_COMM.CommandToAdd = ":0"
                    Me.Close()
                ElseIf optAnalogPositionOn.Checked Then
                    SMC_COMM.CommandToAdd = ":1"
                    Me.Close()
                ElseIf optSetAnalogPosition.Checked Then
                    ' Sends a bare "P" followed by the CR and axis G line, the same pairing used
                    ' for absolute moves on the first tab.
                    SMC_COMM.CommandToAdd = "P" & vbCr & "@" & SMC_COMM.Axis & "G"
                    Me.Close()
                ElseIf optAnalogPositionLow.Checked Then
                    TempValue = Int(Val(Me.txtAnalogPositionLow.Text))
                    If TempValue < 0 Or TempValue > 65535 Then
                        MsgBox("Analog Position Low value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "{" & TempValue
                    Me.Close()
                ElseIf optAnalogPositionHigh.Checked Then
                    TempValue = Int(Val(Me.txtAnalogPositionHigh.Text))
                    If TempValue < 0 Or TempValue > 65535 Then
                        MsgBox("Analog Position High value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "}" & TempValue
                    Me.Close()
                ElseIf optOutputOnTheFlyOff.Checked Then
                    SMC_COMM.CommandToAdd = "(0"
                    Me.Close()
                ElseIf optOutputOnTheFlyOn.Checked Then
                    SMC_COMM.CommandToAdd = "(1"
                    Me.Close()
                ElseIf optOutputPosition.Checked Then
                    TempValue = Int(Val(Me.txtOutputPosition.Text))
                    If TempValue < 0 Or TempValue > 65535 Then
                        MsgBox("1st Output Position value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "D" & TempValue
                    Me.Close()
                ElseIf optStepsBetweenOutputs.Checked Then
                    TempValue = Int(Val(Me.txtStepsBetweenOutputs.Text))
                    If TempValue < 0 Or TempValue > 65535 Then
                        MsgBox("Steps Between Outputs value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "C" & TempValue
                    Me.Close()
                ElseIf optNumberOfOutputs.Checked Then
                    TempValue = Int(Val(Me.txtNumberOfOutputs.Text))
                    ' The output count is capped at 255, while the position and step values above
                    ' allow up to 65535.
                    If TempValue < 0 Or TempValue > 255 Then
                        MsgBox("# of Outputs value out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "^" & TempValue
                    Me.Close()
                ElseIf optIndexOnTheFlyOff.Checked Then
                    SMC_COMM.CommandToAdd = "'0"
                    Me.Close()
                ElseIf optIndexOnTheFlyOn.Checked Then
                    SMC_COMM.CommandToAdd = "'1"
                    Me.Close()
                ElseIf optRegistrationIndex.Checked Then
                    ' The exact text ThmbWhl selects a bare "N" with no count. Any other text must
                    ' parse to a value from 1 to 8388607, which is then appended, for example
                    ' "N1000".
                    If txtRegistrationIndex.Text = "ThmbWhl" Then
                        SMC_COMM.CommandToAdd = "N"
                        Me.Close()
                    Else
                        TempValue = Int(Val(Me.txtRegistrationIndex.Text))
                        If TempValue < 1 Or TempValue > 8388607 Then
                            MsgBox("Registration value out of range.", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                        SMC_COMM.CommandToAdd = "N" & TempValue
                        Me.Close()
                    End If

                ElseIf optAsciiSend.Checked Then
                    ' The text is appended exactly as typed, with no check or upper-casing, so an
                    ' empty box produces just ")".
                    SMC_COMM.CommandToAdd = ")" + txtAsciiSend.Text
                    Me.Close()

                Else
                    MsgBox("Please select a command to add.", MsgBoxStyle.Exclamation)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Clears both shared fields so nothing left from an earlier OK attempt, such as a comment
    ''' stored before a failed check, survives after the form closes.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        SMC_COMM.CommandToAdd = ""
        SMC_COMM.CommentToAdd = ""
        Me.Close()

    End Sub

End Class
