Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sender is typed Object, so sender.Checked is resolved at run time and only works while this
    ''' handler is wired to a RadioButton. This choice has no value to enter, so it only resets the
    ''' inputs and sets the help line.
    ''' </summary>
    Private Sub optSetAnalogSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSetAnalogSpeed.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Set max speed based on analog input."

        End If

    End Sub
    Private Sub optAnalogSpeedLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedLow.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            ' The range in this text is shown only. The KeyUp filter keeps the box to digits but
            ' does not compare against 1 to 50000, so 0 or 99999 can still be typed.
            lblStatusBar.Text = "This is the lower limit of the analog speed. (1 to 50000)"
            ' The box is made visible only after DisplayValues(False) has run, so whatever that
            ' call hides, this box ends up shown. It must be visible before Focus, because a
            ' hidden control cannot take the focus.
            txtAnalogSpeedLow.Visible = True
            txtAnalogSpeedLow.Focus()
            ' Len is used as a condition here, and any non-zero length counts as True. The whole
            ' existing text is selected so the next keystroke replaces it. An empty box has
            ' nothing to select.
            If Len(txtAnalogSpeedLow.Text) Then
                txtAnalogSpeedLow.SelectionStart = 0
                txtAnalogSpeedLow.SelectionLength = Len(txtAnalogSpeedLow.Text)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Clicking the entry box checks its option, so the checked option always matches the box being
    ''' edited.
    ''' </summary>
    Private Sub txtAnalogSpeedLow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedLow.Click

        optAnalogSpeedLow.Checked = True

    End Sub
    ''' <summary>
    ''' Digits-only filter for this box. Text that arrives without a key press, such as a paste from
    ''' the context menu, is not checked until the next key is released in the box.
    ''' </summary>
    Private Sub txtAnalogSpeedLow_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogSpeedLow.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        ' KeyUp runs after the key has already changed the text, so the whole current text is
        ' rescanned on every key. The upper bound is read once when the loop starts, and an empty
        ' box skips the loop. Only the characters are checked, not the value.
        For x = 1 To Len(txtAnalogSpeedLow.Text)
            testnum = False
            For i = 0 To 9
                ' Str gives a non-negative number a leading space, so Str(3) is " 3" and
                ' Right(..., 1) keeps just "3". The inner loop compares the character at position
                ' x with "0" through "9" in turn.
                If Mid(txtAnalogSpeedLow.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                ' One non-digit anywhere clears the whole box rather than removing that character,
                ' so "12a", "-5" and "1.5" all become "". After the clear, the remaining passes
                ' read "" from Mid and clear it again, which changes nothing.
                txtAnalogSpeedLow.Text = ""
            End If
        Next x

    End Sub
    Private Sub optAnalogSpeedHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedHigh.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "This is the upper limit of the analog speed. (1 to 50000)"
            ' The box is shown after the reset and before Focus, as in optAnalogSpeedLow_Click, so
            ' that it can take the focus.
            txtAnalogSpeedHigh.Visible = True
            txtAnalogSpeedHigh.Focus()
            If Len(txtAnalogSpeedHigh.Text) Then
                txtAnalogSpeedHigh.SelectionStart = 0
                txtAnalogSpeedHigh.SelectionLength = Len(txtAnalogSpeedHigh.Text)
            End If

        End If

    End Sub
    Private Sub txtAnalogSpeedHigh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedHigh.Click

        optAnalogSpeedHigh.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtAnalogSpeedHigh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogSpeedHigh.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtAnalogSpeedHigh.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtAnalogSpeedHigh.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtAnalogSpeedHigh.Text = ""
            End If
        Next x

    End Sub
    ''' <summary>
    ''' This choice has no value to enter, so no entry box is shown after the reset.
    ''' </summary>
    Private Sub optOutputOnTheFlyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOff.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Disable output on the fly."

        End If

    End Sub
    Private Sub optOutputOnTheFlyOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOn.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Enable output on the fly."

        End If

    End Sub
    Private Sub optOutputPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputPosition.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            ' The digit filter does not hold the value to 0 to 65535; for example, 70000 passes.
            lblStatusBar.Text = "Set the 1st position for output on the fly. (0 to 65535)"
            txtOutputPosition.Visible = True
            txtOutputPosition.Focus()
            If Len(txtOutputPosition.Text) Then
                txtOutputPosition.SelectionStart = 0
                txtOutputPosition.SelectionLength = Len(txtOutputPosition.Text)
            End If

        End If

    End Sub
    Private Sub txtOutputPosition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutputPosition.Click

        optOutputPosition.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtOutputPosition_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputPosition.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtOutputPosition.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtOutputPosition.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtOutputPosition.Text = ""
            End If
        Next x

    End Sub
    Private Sub optStepsBetweenOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStepsBetweenOutputs.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Output turns on again after this many steps. (0 to 65535)"
            txtStepsBetweenOutputs.Visible = True
            txtStepsBetweenOutputs.Focus()
            If Len(txtStepsBetweenOutputs.Text) Then
                txtStepsBetweenOutputs.SelectionStart = 0
                txtStepsBetweenOutputs.SelectionLength = Len(txtStepsBetweenOutputs.Text)
            End If

        End If

    End Sub
    Private Sub txtStepsBetweenOutputs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStepsBetweenOutputs.Click

        optStepsBetweenOutputs.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtStepsBetweenOutputs_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStepsBetweenOutputs.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtStepsBetweenOutputs.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtStepsBetweenOutputs.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtStepsBetweenOutputs.Text = ""
            End If
        Next x

    End Sub
    Private Sub optNumberOfOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNumberOfOutputs.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            ' The digit filter accepts any length of digits, so values above 255 can still be
            ' typed.
            lblStatusBar.Text = "Output turns on this many times. (0 to 255)"
            txtNumberOfOutputs.Visible = True
            txtNumberOfOutputs.Focus()
            If Len(txtNumberOfOutputs.Text) Then
                txtNumberOfOutputs.SelectionStart = 0
                txtNumberOfOutputs.SelectionLength = Len(txtNumberOfOutputs.Text)
            End If

        End If

    End Sub
    Private Sub txtNumberOfOutputs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumberOfOutputs.Click

        optNumberOfOutputs.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtNumberOfOutputs_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumberOfOutputs.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtNumberOfOutputs.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtNumberOfOutputs.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtNumberOfOutputs.Text = ""
            End If
        Next x

    End Sub
    ''' <summary>
    ''' This choice has no value to enter, so no entry box is shown after the reset.
    ''' </summary>
    Private Sub optAnalogPositionOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionOff.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Disable analog position readings."

        End If

    End Sub
    Private Sub optAnalogPositionOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionOn.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Enable anaolg position readings."

        End If

    End Sub
    Private Sub optSetAnalogPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSetAnalogPosition.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Go to position based on analog input"

        End If

    End Sub
    Private Sub optAnalogPositionLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionLow.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "This is the lower limit of the analog position. (0 to 65535)"
            txtAnalogPositionLow.Visible = True
            txtAnalogPositionLow.Focus()
            If Len(txtAnalogPositionLow.Text) Then
                txtAnalogPositionLow.SelectionStart = 0
                txtAnalogPositionLow.SelectionLength = Len(txtAnalogPositionLow.Text)
            End If

        End If

    End Sub
    Private Sub txtAnalogPositionLow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogPositionLow.Click

        optAnalogPositionLow.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtAnalogPositionLow_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogPositionLow.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtAnalogPositionLow.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtAnalogPositionLow.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtAnalogPositionLow.Text = ""
            End If
        Next x

    End Sub
    Private Sub optAnalogPositionHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionHigh.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "This is the upper limit of the analog position. (0 to 65535)"
            txtAnalogPositionHigh.Visible = True
            txtAnalogPositionHigh.Focus()
            If Len(txtAnalogPositionHigh.Text) Then
                txtAnalogPositionHigh.SelectionStart = 0
                txtAnalogPositionHigh.SelectionLength = Len(txtAnalogPositionHigh.Text)
            End If

        End If

    End Sub
    Private Sub txtAnalogPositionHigh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogPositionHigh.Click

        optAnalogPositionHigh.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtAnalogPositionHigh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogPositionHigh.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtAnalogPositionHigh.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtAnalogPositionHigh.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtAnalogPositionHigh.Text = ""
            End If
        Next x

    End Sub
    ''' <summary>
    ''' This choice has no value to enter, so no entry box is shown after the reset.
    ''' </summary>
    Private Sub optIndexOnTheFlyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIndexOnTheFlyOff.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Disable indexing on the fly."

        End If

    End Sub
    Private Sub optIndexOnTheFlyOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIndexOnTheFlyOn.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            lblStatusBar.Text = "Enable indexing on the fly."

        End If

    End Sub
    Private Sub optRegistrationIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRegistrationIndex.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            ' The digit filter accepts 0 and values above 8388607, so this range is only advisory
            ' here.
            lblStatusBar.Text = "Steps to move past registration input. (1 to 8388607)"
            txtRegistrationIndex.Visible = True
            txtRegistrationIndex.Focus()
            If Len(txtRegistrationIndex.Text) Then
                txtRegistrationIndex.SelectionStart = 0
                txtRegistrationIndex.SelectionLength = Len(txtRegistrationIndex.Text)
            End If

        End If

    End Sub
    Private Sub txtRegistrationIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegistrationIndex.Click

        optRegistrationIndex.Checked = True

    End Sub
    ''' <summary>
    ''' The same digits-only rule as txtAnalogSpeedLow_KeyUp applies: any non-digit clears the whole
    ''' box.
    ''' </summary>
    Private Sub txtRegistrationIndex_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRegistrationIndex.KeyUp

        Dim x As Integer
        Dim i As Integer
        Dim testnum As Boolean

        For x = 1 To Len(txtRegistrationIndex.Text)
            testnum = False
            For i = 0 To 9
                If Mid(txtRegistrationIndex.Text, x, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    testnum = True
                    Exit For
                End If
            Next i
            If testnum = False Then
                txtRegistrationIndex.Text = ""
            End If
        Next x

    End Sub
    Private Sub optAsciiSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAsciiSend.Click

        'If we clicked the button need to display the proper values and explain what this option does.
        'Each time a box is shown, the previous ones go back to invisible unless the new one shown needs to stay visible.
        'By clicking a box we want to clear out what was there and replace with the latest values.
        If sender.Checked Then

            Call DisplayValues(False)
            ' No handler here counts characters, so the 20-character limit in this text is not
            ' enforced by this form's code.
            lblStatusBar.Text = "Enter in characters (20 max) to send out of PCL601."
            txtAsciiSend.Visible = True
            txtAsciiSend.Focus()
            If Len(txtAsciiSend.Text) Then
                txtAsciiSend.SelectionStart = 0
                txtAsciiSend.SelectionLength = Len(txtAsciiSend.Text)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Clicking the box checks optAsciiSend, so the checked option follows the box being edited.
    ''' </summary>
    Private Sub txtAsciiSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAsciiSend.Click

        optAsciiSend.Checked = True

    End Sub
End Class
