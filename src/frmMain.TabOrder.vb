Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of TabControl1.SelectedIndex, including one made from code. Each case
    ''' assigns TabStop on every control declared above, so the result depends only on the new
    ''' index, never on which page was left. A control added to any page needs a line in all four
    ''' cases. Otherwise it keeps whatever TabStop the last visited page gave it.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' There is no Case Else. An index of -1 (no page selected) or 4 and above changes no
        ' TabStop and reloads nothing, so the previous page's tab order stays in place.
        Select Case TabControl1.SelectedIndex
            ' Motion page. The reload runs before any TabStop changes, so if it throws, the tab
            ' order stays as the previous page left it. When SMC_COMM.Connected is false the
            ' reload is skipped, and the fields keep whatever they last showed. Calling the click
            ' handler directly, with the page's verify button as sender, runs the same code as
            ' pressing that button.
            Case 0
                'Does not seem to be necessary, but it works-honest...   ;-)
                If SMC_COMM.Connected Then cmdVerifyParameters_Click(cmdVerifyParameters, New System.EventArgs)

                ' The motion page's own controls, including its verify button, are the only ones
                ' set True in this case.
                Me.cmdSendAccel.TabStop = True
                ' Each send button is made a tab stop together with its text box, so Tab reaches
                ' both. The order Tab visits them in comes from their TabIndex values, not from
                ' the order of these assignments. Every case assigns the same 85 controls, 24 of
                ' them in this motion group, so the four lists line up one for one.
                Me.txtSendAccel.TabStop = True
                Me.cmdSendBase.TabStop = True
                Me.txtSendBase.TabStop = True
                Me.cmdSendMax.TabStop = True
                Me.txtSendMax.TabStop = True
                Me.cmdSendJog.TabStop = True
                Me.txtSendJog.TabStop = True
                Me.cmdSendPosition.TabStop = True
                Me.txtSendPosition.TabStop = True

                ' These four options are the ones cmdVerifyParameters_Click checks from the V+ and
                ' VT replies. The reload above has already run, so any Checked change it made is
                ' in place before Tab can reach them. Setting TabStop does not change Checked.
                Me.optCW.TabStop = True
                Me.optCCW.TabStop = True
                Me.optMotorCurrentOn.TabStop = True
                Me.optMotorCurrentOff.TabStop = True

                Me.cmdHomeType1.TabStop = True
                Me.cmdHomeType0.TabStop = True

                Me.cmdSendRelative.TabStop = True
                Me.txtSendRelative.TabStop = True

                ' With txtAbsolutePosition in the tab order, tabbing out of it raises its Leave
                ' handler. That handler clamps the text to -8388607 to 8388607 before
                ' cmdAbsolutePosition sends it with P and then G.
                Me.cmdAbsolutePosition.TabStop = True
                Me.txtAbsolutePosition.TabStop = True

                ' cmdSlew sends S with no argument. It sits in the tab order with the stop buttons
                ' below, so a move started from the keyboard can also be stopped from the
                ' keyboard.
                Me.cmdSlew.TabStop = True

                ' The soft stop sends a comma command and the hard stop sends a period command.
                ' Both check the connection first, as the other motion handlers do.
                Me.cmdStopSoft.TabStop = True
                Me.cmdStopHard.TabStop = True

                ' cmdVerifyParameters was just called directly above. Making it a tab stop only
                ' lets the user repeat that reload from the keyboard, because TabStop affects Tab
                ' navigation and not mouse clicks or calls from code.
                Me.cmdVerifyParameters.TabStop = True

                ' These are encoder-page controls. False keeps Tab from moving focus into them
                ' while the motion page is shown.
                Me.optEncoderOn.TabStop = False
                Me.optEncoderOff.TabStop = False

                ' Each of these text boxes has a Leave handler that calls the matching click
                ' handler, which can send ED, EM, ER or EW to the controller. False keeps the Tab
                ' key alone from landing in them and then leaving.
                Me.cmdSendDelay.TabStop = False
                Me.txtSendDelay.TabStop = False
                Me.cmdSendRatio.TabStop = False
                Me.txtSendRatio.TabStop = False
                Me.cmdSendRetries.TabStop = False
                Me.txtSendRetries.TabStop = False
                Me.cmdSendWindow.TabStop = False
                Me.txtSendWindow.TabStop = False
                Me.cmdSendReset.TabStop = False

                ' The two output-on-the-fly options send "(1" and "(0" when clicked. TabStop
                ' governs only keyboard focus, so a mouse click still sends whatever this line
                ' sets.
                Me.optOutputOnTheFlyOn.TabStop = False
                Me.optOutputOnTheFlyOff.TabStop = False
                Me.cmdSendOutputPosition.TabStop = False
                Me.txtSendOutputPosition.TabStop = False
                Me.cmdSendStepsBetweenOutputs.TabStop = False
                Me.txtSendStepsBetweenOutputs.TabStop = False
                Me.cmdSendNumberOfOutputs.TabStop = False
                Me.txtSendNumberOfOutputs.TabStop = False
                ' cmdSendRelative2 and txtSendRelative2 are separate controls from cmdSendRelative
                ' and txtSendRelative, so each pair needs its own line. Likewise, each numbered
                ' hard-stop button, cmdStopHard2 to cmdStopHard5, is set True by exactly one case.
                Me.cmdSendRelative2.TabStop = False
                Me.txtSendRelative2.TabStop = False
                Me.cmdResetPosition.TabStop = False
                Me.cmdStopHard2.TabStop = False

                Me.optIndexOnTheFlyOn.TabStop = False
                Me.optIndexOnTheFlyOff.TabStop = False
                Me.cmdSendRegistrationIndex.TabStop = False
                Me.txtSendRegistrationIndex.TabStop = False
                Me.cmdSlew2.TabStop = False
                Me.cmdStopHard3.TabStop = False
                ' Case 1 passes cmdVerifyParameters1 as the sender to its own handler. Here it is
                ' only taken out of the tab order, and its handler does not run.
                Me.cmdVerifyParameters1.TabStop = False

                ' The analog speed, analog position and thumbwheel groups are set True only in
                ' Case 2.
                Me.optAnalogSpeedOn.TabStop = False
                Me.optAnalogSpeedOff.TabStop = False
                Me.cmdAnalogSpeedLow.TabStop = False
                Me.txtAnalogSpeedLow.TabStop = False
                Me.cmdAnalogSpeedHigh.TabStop = False
                Me.txtAnalogSpeedHigh.TabStop = False
                Me.cmdSetAnalogSpeed.TabStop = False

                Me.optAnalogPositionOn.TabStop = False
                Me.optAnalogPositionOff.TabStop = False
                Me.cmdAnalogPositionLow.TabStop = False
                Me.txtAnalogPositionLow.TabStop = False
                Me.cmdAnalogPositionHigh.TabStop = False
                Me.txtAnalogPositionHigh.TabStop = False
                Me.cmdSetAnalogPosition.TabStop = False
                Me.cmdStopHard4.TabStop = False

                Me.optThumbwheelOn.TabStop = False
                Me.optThumbwheelOff.TabStop = False
                Me.cmdThumbwheelIndex.TabStop = False
                Me.cmdStopHard5.TabStop = False
                Me.cmdVerifyParameters2.TabStop = False

                ' The program buttons end every case. A new program-page control needs a False
                ' line here and in Cases 1 and 2, plus a True line in Case 3.
                Me.cmdAdd.TabStop = False
                Me.cmdChange.TabStop = False
                Me.cmdInsert.TabStop = False
                Me.cmdDelete.TabStop = False
                Me.cmdSend.TabStop = False
                Me.cmdView.TabStop = False
                Me.cmdUpload.TabStop = False
                Me.cmdEnableAutostart.TabStop = False
                Me.cmdDisableAutostart.TabStop = False
                Me.cmdRun.TabStop = False
                Me.cmdStop.TabStop = False
            ' Encoder page. It follows the same reload-then-tab-order sequence as the motion page,
            ' but reloads through cmdVerifyParameters1, the verify button on this page.
            Case 1
                ' Only one branch of the Select runs, so moving to this page calls this reload and
                ' not cmdVerifyParameters_Click. The motion labels keep the values from their last
                ' read.
                If SMC_COMM.Connected Then cmdVerifyParameters1_Click(cmdVerifyParameters1, New System.EventArgs)

                ' This block mirrors the True lines of Case 0 one for one. A motion control
                ' missing here would stay a tab stop after the user leaves the motion page.
                Me.cmdSendAccel.TabStop = False
                Me.txtSendAccel.TabStop = False
                Me.cmdSendBase.TabStop = False
                Me.txtSendBase.TabStop = False
                Me.cmdSendMax.TabStop = False
                Me.txtSendMax.TabStop = False
                Me.cmdSendJog.TabStop = False
                Me.txtSendJog.TabStop = False
                Me.cmdSendPosition.TabStop = False
                Me.txtSendPosition.TabStop = False

                Me.optCW.TabStop = False
                Me.optCCW.TabStop = False
                Me.optMotorCurrentOn.TabStop = False
                Me.optMotorCurrentOff.TabStop = False

                Me.cmdHomeType1.TabStop = False
                Me.cmdHomeType0.TabStop = False

                Me.cmdSendRelative.TabStop = False
                Me.txtSendRelative.TabStop = False

                ' Once txtAbsolutePosition is out of the tab order, its KeyUp filter and Leave
                ' clamp still run whenever it gets focus by mouse.
                Me.cmdAbsolutePosition.TabStop = False
                Me.txtAbsolutePosition.TabStop = False

                Me.cmdSlew.TabStop = False

                Me.cmdStopSoft.TabStop = False
                Me.cmdStopHard.TabStop = False

                ' cmdVerifyParameters goes False, so Tab cannot reach the motion reload button.
                ' This page's own reload button, cmdVerifyParameters1, is set True further down.
                Me.cmdVerifyParameters.TabStop = False

                ' From here down to cmdVerifyParameters1, the encoder, output-on-the-fly and
                ' index-on-the-fly groups all belong to this page and are set True together.
                Me.optEncoderOn.TabStop = True
                Me.optEncoderOff.TabStop = True

                ' With these boxes now tab stops, tabbing through them can send a value on each
                ' Leave. Out-of-range text is only clamped with a warning. txtSendRatio's Leave
                ' first adds a leading zero to text that starts with a point. When disconnected,
                ' the Leave path shows no message because the sender is the text box.
                Me.cmdSendDelay.TabStop = True
                Me.txtSendDelay.TabStop = True
                Me.cmdSendRatio.TabStop = True
                Me.txtSendRatio.TabStop = True
                Me.cmdSendRetries.TabStop = True
                Me.txtSendRetries.TabStop = True
                Me.cmdSendWindow.TabStop = True
                Me.txtSendWindow.TabStop = True
                ' cmdSendReset sends ET when connected and shows the not-connected message
                ' otherwise.
                Me.cmdSendReset.TabStop = True

                Me.optOutputOnTheFlyOn.TabStop = True
                Me.optOutputOnTheFlyOff.TabStop = True
                Me.cmdSendOutputPosition.TabStop = True
                Me.txtSendOutputPosition.TabStop = True
                Me.cmdSendStepsBetweenOutputs.TabStop = True
                Me.txtSendStepsBetweenOutputs.TabStop = True
                Me.cmdSendNumberOfOutputs.TabStop = True
                Me.txtSendNumberOfOutputs.TabStop = True
                Me.cmdSendRelative2.TabStop = True
                Me.txtSendRelative2.TabStop = True
                Me.cmdResetPosition.TabStop = True
                ' cmdStopHard2 and cmdStopHard3 are both in this page's True run, so the encoder
                ' page has two hard-stop tab stops.
                Me.cmdStopHard2.TabStop = True

                Me.optIndexOnTheFlyOn.TabStop = True
                Me.optIndexOnTheFlyOff.TabStop = True
                Me.cmdSendRegistrationIndex.TabStop = True
                Me.txtSendRegistrationIndex.TabStop = True
                Me.cmdSlew2.TabStop = True
                Me.cmdStopHard3.TabStop = True
                Me.cmdVerifyParameters1.TabStop = True

                ' The analog and thumbwheel lines here are the same as in Cases 0 and 3. Only Case
                ' 2 sets them differently.
                Me.optAnalogSpeedOn.TabStop = False
                Me.optAnalogSpeedOff.TabStop = False
                Me.cmdAnalogSpeedLow.TabStop = False
                Me.txtAnalogSpeedLow.TabStop = False
                Me.cmdAnalogSpeedHigh.TabStop = False
                Me.txtAnalogSpeedHigh.TabStop = False
                Me.cmdSetAnalogSpeed.TabStop = False

                Me.optAnalogPositionOn.TabStop = False
                Me.optAnalogPositionOff.TabStop = False
                Me.cmdAnalogPositionLow.TabStop = False
                Me.txtAnalogPositionLow.TabStop = False
                Me.cmdAnalogPositionHigh.TabStop = False
                Me.txtAnalogPositionHigh.TabStop = False
                Me.cmdSetAnalogPosition.TabStop = False
                Me.cmdStopHard4.TabStop = False

                Me.optThumbwheelOn.TabStop = False
                Me.optThumbwheelOff.TabStop = False
                Me.cmdThumbwheelIndex.TabStop = False
                Me.cmdStopHard5.TabStop = False
                Me.cmdVerifyParameters2.TabStop = False

                Me.cmdAdd.TabStop = False
                Me.cmdChange.TabStop = False
                Me.cmdInsert.TabStop = False
                Me.cmdDelete.TabStop = False
                Me.cmdSend.TabStop = False
                Me.cmdView.TabStop = False
                Me.cmdUpload.TabStop = False
                Me.cmdEnableAutostart.TabStop = False
                Me.cmdDisableAutostart.TabStop = False
                Me.cmdRun.TabStop = False
                Me.cmdStop.TabStop = False
            ' Analog page. It reloads through cmdVerifyParameters2 when connected. The analog
            ' speed, analog position and thumbwheel groups are the ones set True here.
            Case 2
                ' The reload runs through cmdVerifyParameters2 only when connected. As in the
                ' other cases, it comes before any TabStop change, so an exception there leaves
                ' the previous page's tab order in place.
                If SMC_COMM.Connected Then cmdVerifyParameters2_Click(cmdVerifyParameters2, New System.EventArgs)

                ' This motion block is identical to the ones in Cases 1 and 3.
                Me.cmdSendAccel.TabStop = False
                Me.txtSendAccel.TabStop = False
                Me.cmdSendBase.TabStop = False
                Me.txtSendBase.TabStop = False
                Me.cmdSendMax.TabStop = False
                Me.txtSendMax.TabStop = False
                Me.cmdSendJog.TabStop = False
                Me.txtSendJog.TabStop = False
                Me.cmdSendPosition.TabStop = False
                Me.txtSendPosition.TabStop = False

                Me.optCW.TabStop = False
                Me.optCCW.TabStop = False
                Me.optMotorCurrentOn.TabStop = False
                Me.optMotorCurrentOff.TabStop = False

                Me.cmdHomeType1.TabStop = False
                Me.cmdHomeType0.TabStop = False

                Me.cmdSendRelative.TabStop = False
                Me.txtSendRelative.TabStop = False

                Me.cmdAbsolutePosition.TabStop = False
                Me.txtAbsolutePosition.TabStop = False

                Me.cmdSlew.TabStop = False

                Me.cmdStopSoft.TabStop = False
                Me.cmdStopHard.TabStop = False

                Me.cmdVerifyParameters.TabStop = False

                ' The encoder, output-on-the-fly and index-on-the-fly groups all go False. This
                ' includes cmdVerifyParameters1 and the encoder text boxes whose Leave handlers
                ' send values.
                Me.optEncoderOn.TabStop = False
                Me.optEncoderOff.TabStop = False

                Me.cmdSendDelay.TabStop = False
                Me.txtSendDelay.TabStop = False
                Me.cmdSendRatio.TabStop = False
                Me.txtSendRatio.TabStop = False
                Me.cmdSendRetries.TabStop = False
                Me.txtSendRetries.TabStop = False
                Me.cmdSendWindow.TabStop = False
                Me.txtSendWindow.TabStop = False
                Me.cmdSendReset.TabStop = False

                Me.optOutputOnTheFlyOn.TabStop = False
                Me.optOutputOnTheFlyOff.TabStop = False
                Me.cmdSendOutputPosition.TabStop = False
                Me.txtSendOutputPosition.TabStop = False
                Me.cmdSendStepsBetweenOutputs.TabStop = False
                Me.txtSendStepsBetweenOutputs.TabStop = False
                Me.cmdSendNumberOfOutputs.TabStop = False
                Me.txtSendNumberOfOutputs.TabStop = False
                Me.cmdSendRelative2.TabStop = False
                Me.txtSendRelative2.TabStop = False
                Me.cmdResetPosition.TabStop = False
                Me.cmdStopHard2.TabStop = False

                Me.optIndexOnTheFlyOn.TabStop = False
                Me.optIndexOnTheFlyOff.TabStop = False
                Me.cmdSendRegistrationIndex.TabStop = False
                Me.txtSendRegistrationIndex.TabStop = False
                Me.cmdSlew2.TabStop = False
                Me.cmdStopHard3.TabStop = False
                Me.cmdVerifyParameters1.TabStop = False

                ' The analog speed controls come first in this page's True run, followed by the
                ' analog position and thumbwheel groups.
                Me.optAnalogSpeedOn.TabStop = True
                Me.optAnalogSpeedOff.TabStop = True
                Me.cmdAnalogSpeedLow.TabStop = True
                Me.txtAnalogSpeedLow.TabStop = True
                Me.cmdAnalogSpeedHigh.TabStop = True
                Me.txtAnalogSpeedHigh.TabStop = True
                Me.cmdSetAnalogSpeed.TabStop = True

                Me.optAnalogPositionOn.TabStop = True
                Me.optAnalogPositionOff.TabStop = True
                Me.cmdAnalogPositionLow.TabStop = True
                Me.txtAnalogPositionLow.TabStop = True
                Me.cmdAnalogPositionHigh.TabStop = True
                Me.txtAnalogPositionHigh.TabStop = True
                Me.cmdSetAnalogPosition.TabStop = True
                ' cmdStopHard4 belongs to the analog position group and cmdStopHard5 to the
                ' thumbwheel group. This gives the analog page two hard-stop tab stops, as the
                ' encoder page has.
                Me.cmdStopHard4.TabStop = True

                Me.optThumbwheelOn.TabStop = True
                Me.optThumbwheelOff.TabStop = True
                Me.cmdThumbwheelIndex.TabStop = True
                Me.cmdStopHard5.TabStop = True
                ' cmdVerifyParameters2 is the button this case passed as the sender above, and it
                ' is set True only here.
                Me.cmdVerifyParameters2.TabStop = True

                ' The program buttons stay out of the tab order here, just as in Cases 0 and 1.
                Me.cmdAdd.TabStop = False
                Me.cmdChange.TabStop = False
                Me.cmdInsert.TabStop = False
                Me.cmdDelete.TabStop = False
                Me.cmdSend.TabStop = False
                Me.cmdView.TabStop = False
                Me.cmdUpload.TabStop = False
                Me.cmdEnableAutostart.TabStop = False
                Me.cmdDisableAutostart.TabStop = False
                Me.cmdRun.TabStop = False
                Me.cmdStop.TabStop = False
            ' Program page. There is no parameter reload here, even when connected; only the tab
            ' order changes. The program buttons go into it and every other page's controls are
            ' taken out.
            Case 3
                ' This case calls no verify handler, so switching to the program page writes
                ' nothing to the serial port. It works the same whether connected or not.
                Me.cmdSendAccel.TabStop = False
                Me.txtSendAccel.TabStop = False
                Me.cmdSendBase.TabStop = False
                Me.txtSendBase.TabStop = False
                Me.cmdSendMax.TabStop = False
                Me.txtSendMax.TabStop = False
                Me.cmdSendJog.TabStop = False
                Me.txtSendJog.TabStop = False
                Me.cmdSendPosition.TabStop = False
                Me.txtSendPosition.TabStop = False

                Me.optCW.TabStop = False
                Me.optCCW.TabStop = False
                Me.optMotorCurrentOn.TabStop = False
                Me.optMotorCurrentOff.TabStop = False

                Me.cmdHomeType1.TabStop = False
                Me.cmdHomeType0.TabStop = False

                Me.cmdSendRelative.TabStop = False
                Me.txtSendRelative.TabStop = False

                Me.cmdAbsolutePosition.TabStop = False
                Me.txtAbsolutePosition.TabStop = False

                Me.cmdSlew.TabStop = False

                Me.cmdStopSoft.TabStop = False
                Me.cmdStopHard.TabStop = False

                ' All three verify buttons go False on this page: this one, cmdVerifyParameters1
                ' and cmdVerifyParameters2 further down. No parameter reload is reachable by Tab
                ' here.
                Me.cmdVerifyParameters.TabStop = False

                Me.optEncoderOn.TabStop = False
                Me.optEncoderOff.TabStop = False

                Me.cmdSendDelay.TabStop = False
                Me.txtSendDelay.TabStop = False
                Me.cmdSendRatio.TabStop = False
                Me.txtSendRatio.TabStop = False
                Me.cmdSendRetries.TabStop = False
                Me.txtSendRetries.TabStop = False
                Me.cmdSendWindow.TabStop = False
                Me.txtSendWindow.TabStop = False
                Me.cmdSendReset.TabStop = False

                Me.optOutputOnTheFlyOn.TabStop = False
                Me.optOutputOnTheFlyOff.TabStop = False
                Me.cmdSendOutputPosition.TabStop = False
                Me.txtSendOutputPosition.TabStop = False
                Me.cmdSendStepsBetweenOutputs.TabStop = False
                Me.txtSendStepsBetweenOutputs.TabStop = False
                Me.cmdSendNumberOfOutputs.TabStop = False
                Me.txtSendNumberOfOutputs.TabStop = False
                Me.cmdSendRelative2.TabStop = False
                Me.txtSendRelative2.TabStop = False
                Me.cmdResetPosition.TabStop = False
                Me.cmdStopHard2.TabStop = False

                Me.optIndexOnTheFlyOn.TabStop = False
                Me.optIndexOnTheFlyOff.TabStop = False
                Me.cmdSendRegistrationIndex.TabStop = False
                Me.txtSendRegistrationIndex.TabStop = False
                Me.cmdSlew2.TabStop = False
                Me.cmdStopHard3.TabStop = False
                Me.cmdVerifyParameters1.TabStop = False

                Me.optAnalogSpeedOn.TabStop = False
                Me.optAnalogSpeedOff.TabStop = False
                Me.cmdAnalogSpeedLow.TabStop = False
                Me.txtAnalogSpeedLow.TabStop = False
                Me.cmdAnalogSpeedHigh.TabStop = False
                Me.txtAnalogSpeedHigh.TabStop = False
                Me.cmdSetAnalogSpeed.TabStop = False

                Me.optAnalogPositionOn.TabStop = False
                Me.optAnalogPositionOff.TabStop = False
                Me.cmdAnalogPositionLow.TabStop = False
                Me.txtAnalogPositionLow.TabStop = False
                Me.cmdAnalogPositionHigh.TabStop = False
                Me.txtAnalogPositionHigh.TabStop = False
                Me.cmdSetAnalogPosition.TabStop = False
                Me.cmdStopHard4.TabStop = False

                Me.optThumbwheelOn.TabStop = False
                Me.optThumbwheelOff.TabStop = False
                Me.cmdThumbwheelIndex.TabStop = False
                Me.cmdStopHard5.TabStop = False
                Me.cmdVerifyParameters2.TabStop = False

                ' Only the program page sets these buttons True; every other case sets them False.
                Me.cmdAdd.TabStop = True
                ' Controls not named in any case, such as chkOutput1 to chkOutput8, the input
                ' boxes and Label1, are never touched by this handler. They keep their TabStop on
                ' every page.
                Me.cmdChange.TabStop = True
                Me.cmdInsert.TabStop = True
                Me.cmdDelete.TabStop = True
                Me.cmdSend.TabStop = True
                Me.cmdView.TabStop = True
                Me.cmdUpload.TabStop = True
                Me.cmdEnableAutostart.TabStop = True
                Me.cmdDisableAutostart.TabStop = True
                Me.cmdRun.TabStop = True
                ' cmdStop is the last control assigned in every case. Tab order among the program
                ' buttons still follows their TabIndex values.
                Me.cmdStop.TabStop = True
        End Select

    End Sub
End Class
