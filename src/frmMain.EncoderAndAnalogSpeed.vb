' Turns clicks and focus changes on the axis tab's output-count, index and analog-speed controls
' into ASCII commands written to SerialPort1. Every command is "@", the axis from SMC_COMM.Axis,
' one or two command characters, an optional decimal value, and a carriage return. Each value box
' follows the same pattern: KeyUp clears the box on any non-digit, Leave calls the matching Click
' handler with the box as sender, and Click clamps an out-of-range value by resetting the box and
' returning without sending. SMC_COMM.Connected gates every write. The verify and analog-reading
' handlers read replies by writing a query, calling Pause, then ReceiveAscii, so each reply is
' taken before the next query goes out.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Axis Tab"

    ' -----==============================================-----
    '     TAB Controls - Output Counts Subtab - Listed as they appear on the form
    ' -----==============================================-----

#Region "cmdSendOutputPosition"
    ''' <summary>
    ''' Validates the first output position against 0..65535 and sends it with the D command. It
    ''' runs from the button and from txtSendOutputPosition_Leave, and eventSender tells the two
    ''' apart.
    ''' </summary>
    Private Sub cmdSendOutputPosition_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendOutputPosition.Click

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendOutputPosition.Text) < 0 Then
            ' Val reads only the leading numeric part of the text, and an empty box gives 0, so an
            ' empty box passes both range checks.
            MsgBox("Warning: The Output Position lower limit is 0", MsgBoxStyle.Exclamation)
            ' Assigning an Integer to Text works only because Option Strict Off converts 0 to "0".
            ' The box is reset to the limit and nothing is sent, so the user has to send again.
            txtSendOutputPosition.Text = 0
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendOutputPosition.Text) > 65535 Then
            MsgBox("Warning: The Output Position upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtSendOutputPosition.Text = 65535
            Exit Sub
        End If

        ' When not connected, nothing is written; a message appears only for a real button click.
        If SMC_COMM.Connected = False Then

            ' Button.ToString returns "System.Windows.Forms.Button, Text: " plus the caption, so
            ' this matches only when the button raised the event. From Leave the sender is the
            ' TextBox, so focus loss stays silent. Renaming the button caption would silence the
            ' message for clicks too.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set 1st Output Position" Then
                NotConnectedMessage()
            End If

        Else
            'Send SetOutputPosition command:
            SerialPort1.Write("@" & SMC_COMM.Axis & "D")

            Dim ctr As Short

            ' Characters are written one at a time. For example, "1200" gives "@", the axis, "D",
            ' "1", "2", "0", "0", then CR.
            For ctr = 1 To Len(txtSendOutputPosition.Text)
                SerialPort1.Write(Mid(txtSendOutputPosition.Text, ctr, 1))
            Next ctr

            ' The carriage return ends the command line. Without it, the value is not terminated.
            SerialPort1.Write(Chr(13))

        End If

    End Sub

    ''' <summary>
    ''' Keeps the box digits-only by clearing the whole text, not just the bad character, as soon as
    ''' any non-digit is found. For example, "12a" becomes "" and "-5" becomes "", so a typed minus
    ''' sign never survives.
    ''' </summary>
    Private Sub txtSendOutputPosition_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendOutputPosition.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtSendOutputPosition.Text) Step 1
            Numeric = False
            ' Str(J) puts a leading space before a non-negative number, for example " 7", so
            ' Right(..., 1) yields the bare digit to compare against.
            For J = 0 To 9 Step 1
                'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If Mid(txtSendOutputPosition.Text, I, 1) = Strings.Right(Str(J), 1) Then
                    Numeric = True
                    Exit For
                End If
            Next J
            ' A character that matched none of 0..9 leaves Numeric False, and the box is emptied.
            If Numeric = False Then
                txtSendOutputPosition.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Routes focus loss through the Click handler. When connected, leaving the box sends the
    ''' value, and an out-of-range value is clamped without a not-connected popup.
    ''' </summary>
    Private Sub txtSendOutputPosition_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendOutputPosition.Leave
        cmdSendOutputPosition_Click(txtSendOutputPosition, New System.EventArgs())
    End Sub
#End Region

#Region "cmdSendStepsBetweenOutputs"
    ''' <summary>
    ''' Same pattern as the output position: 0..65535, sent with the C command.
    ''' </summary>
    Private Sub cmdSendStepsBetweenOutputs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendStepsBetweenOutputs.Click

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendStepsBetweenOutputs.Text) < 0 Then
            MsgBox("Warning: The Steps Between Outputs lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendStepsBetweenOutputs.Text = 0
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendStepsBetweenOutputs.Text) > 65535 Then
            MsgBox("Warning: The Steps Between Outputs upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtSendStepsBetweenOutputs.Text = 65535
            Exit Sub
        End If

        If SMC_COMM.Connected = False Then

            ' Compares against this button's own caption, so only a real click on it shows the
            ' not-connected message.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set # of Steps Between Outputs" Then
                NotConnectedMessage()
            End If

        Else
            'Send SetNumberOfStepsBetweenOutputs command:
            SerialPort1.Write("@" & SMC_COMM.Axis & "C")

            Dim ctr As Short

            ' The text is sent digit by digit, exactly as it stands after the range checks.
            For ctr = 1 To Len(txtSendStepsBetweenOutputs.Text)
                SerialPort1.Write(Mid(txtSendStepsBetweenOutputs.Text, ctr, 1))
            Next ctr

            SerialPort1.Write(Chr(13))

        End If

    End Sub

    ''' <summary>
    ''' Same digits-only filter: any non-digit empties the box.
    ''' </summary>
    Private Sub txtSendStepsBetweenOutputs_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendStepsBetweenOutputs.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtSendStepsBetweenOutputs.Text) Step 1
            Numeric = False
            For J = 0 To 9 Step 1
                'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If Mid(txtSendStepsBetweenOutputs.Text, I, 1) = Strings.Right(Str(J), 1) Then
                    Numeric = True
                    Exit For
                End If
            Next J
            If Numeric = False Then
                txtSendStepsBetweenOutputs.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Leaving the box sends or clamps through the Click handler, with the TextBox as sender.
    ''' </summary>
    Private Sub txtSendStepsBetweenOutputs_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendStepsBetweenOutputs.Leave
        cmdSendStepsBetweenOutputs_Click(txtSendStepsBetweenOutputs, New System.EventArgs())
    End Sub
#End Region

#Region "cmdSendNumberOfOutputs"
    ''' <summary>
    ''' Sends the number of outputs with the ^ command. Its upper limit is 255 (2^8 − 1) rather than
    ''' 65535.
    ''' </summary>
    Private Sub cmdSendNumberOfOutputs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendNumberOfOutputs.Click

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendNumberOfOutputs.Text) < 0 Then
            MsgBox("Warning: The Number of Outputs lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendNumberOfOutputs.Text = 0
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendNumberOfOutputs.Text) > 255 Then
            ' An out-of-range value is reset to 255 and not sent; a second send is needed.
            MsgBox("Warning: The Number of Outputs upper limit is 255", MsgBoxStyle.Exclamation)
            txtSendNumberOfOutputs.Text = 255
            Exit Sub
        End If

        If SMC_COMM.Connected = False Then

            ' Matches the "Set # of Output Counts" caption, so only the button click reports the
            ' missing connection.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set # of Output Counts" Then
                NotConnectedMessage()
            End If

        Else
            'Send SetNumberOfOutputs command:
            SerialPort1.Write("@" & SMC_COMM.Axis & "^")

            Dim ctr As Short

            For ctr = 1 To Len(txtSendNumberOfOutputs.Text)
                SerialPort1.Write(Mid(txtSendNumberOfOutputs.Text, ctr, 1))
            Next ctr

            SerialPort1.Write(Chr(13))

        End If

    End Sub

    ''' <summary>
    ''' Digits-only filter for the output-count box.
    ''' </summary>
    Private Sub txtSendNumberOfOutputs_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendNumberOfOutputs.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtSendNumberOfOutputs.Text) Step 1
            Numeric = False
            For J = 0 To 9 Step 1
                'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If Mid(txtSendNumberOfOutputs.Text, I, 1) = Strings.Right(Str(J), 1) Then
                    Numeric = True
                    Exit For
                End If
            Next J
            If Numeric = False Then
                txtSendNumberOfOutputs.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Leaving the box clamps or sends through cmdSendNumberOfOutputs_Click.
    ''' </summary>
    Private Sub txtSendNumberOfOutputs_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendNumberOfOutputs.Leave
        cmdSendNumberOfOutputs_Click(txtSendNumberOfOutputs, New System.EventArgs())
    End Sub
#End Region

#Region "cmdSendRelative2"
    ''' <summary>
    ''' Sends a relative move as the N command with the typed digits, then starts motion with G.
    ''' Unlike the other Click handlers, it does no range check of its own.
    ''' </summary>
    Private Sub cmdSendRelative2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendRelative2.Click

        ' No Leave handler calls this method, so the not-connected message is shown
        ' unconditionally.
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        'Send SetPositionRelative command:
        SerialPort1.Write("@" & SMC_COMM.Axis & "N")

        Dim ctr As Short
        ' The text is sent as typed; clamping to 0..8388607 happens only in
        ' txtSendRelative2_Leave.
        For ctr = 1 To Len(txtSendRelative2.Text)
            SerialPort1.Write(Mid(txtSendRelative2.Text, ctr, 1))
        Next ctr

        SerialPort1.Write(Chr(13))

        ' The value line and the G line go out as two separate commands, with this Pause between
        ' them. Removing it sends G directly after the value's carriage return.
        Pause(0.1F)

        'Begin Motion
        SerialPort1.Write("@" & SMC_COMM.Axis & "G" & Chr(13))

    End Sub

    ''' <summary>
    ''' Digits-only filter for the relative distance.
    ''' </summary>
    Private Sub txtSendRelative2_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendRelative2.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtSendRelative2.Text) Step 1
            Numeric = False
            For J = 0 To 9 Step 1
                'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If Mid(txtSendRelative2.Text, I, 1) = Strings.Right(Str(J), 1) Then
                    Numeric = True
                    Exit For
                End If
            Next J
            If Numeric = False Then
                txtSendRelative2.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Only clamps the box on focus loss and never writes to the port. The upper limit 8388607 is
    ''' 2^23 − 1.
    ''' </summary>
    Private Sub txtSendRelative2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendRelative2.Leave

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendRelative2.Text) < 0 Then
            MsgBox("Warning: The Relative lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendRelative2.Text = 0
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendRelative2.Text) > 8388607 Then
            MsgBox("Warning: The Relative upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtSendRelative2.Text = 8388607
            Exit Sub
        End If

    End Sub
#End Region

#Region "cmdResetPosition"
    ''' <summary>
    ''' Sends Z with a fixed value of 0 to set the encoder position to zero. It has no value box and
    ''' no range check.
    ''' </summary>
    Private Sub cmdResetPosition_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResetPosition.Click

        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        'Send SetEncoderPosition command:
        SerialPort1.Write("@" & SMC_COMM.Axis & "Z0" & Chr(13))

    End Sub
#End Region

#Region "cmdStopHard2"
    ''' <summary>
    ''' Sends the single-character "." stop command; cmdStopHard3 sends the same command.
    ''' </summary>
    Private Sub cmdStopHard2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStopHard2.Click

        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        'Send StopHard command:
        SerialPort1.Write("@" & SMC_COMM.Axis & "." & Chr(13))

    End Sub
#End Region

    ' -----==============================================-----
    '     TAB Controls - Index Subtab - Listed as they appear on the form
    ' -----==============================================-----

#Region "optIndexOnTheFlyOn"
    ''' <summary>
    ''' When not connected, the radio button is unchecked again, so the form does not show an
    ''' index-on-the-fly setting that was never sent. When connected, the "'1" command is sent.
    ''' </summary>
    Private Sub optIndexOnTheFlyOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optIndexOnTheFlyOn.Click

        If SMC_COMM.Connected = False Then

            optIndexOnTheFlyOn.Checked = False

            NotConnectedMessage()

            Exit Sub

        Else
            'Send Index on the fly on:
            SerialPort1.Write("@" & SMC_COMM.Axis & "'1" & Chr(13))
        End If

    End Sub
#End Region

#Region "optIndexOnTheFlyOff"
    ''' <summary>
    ''' Mirror of the On handler: it unchecks itself when not connected and otherwise sends "'0".
    ''' </summary>
    Private Sub optIndexOnTheFlyOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optIndexOnTheFlyOff.Click

        If SMC_COMM.Connected = False Then

            optIndexOnTheFlyOff.Checked = False

            NotConnectedMessage()

            Exit Sub

        Else
            'Send Index on the fly off
            SerialPort1.Write("@" & SMC_COMM.Axis & "'0" & Chr(13))
        End If

    End Sub
#End Region

#Region "cmdSendRegistrationIndex"
    ''' <summary>
    ''' Sends the registration index with the N command, or a bare N when the box holds the ThmbWhl
    ''' keyword. Out-of-range numbers only show a warning; unlike the other handlers, the text is
    ''' not reset.
    ''' </summary>
    Private Sub cmdSendRegistrationIndex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendRegistrationIndex.Click

        ' Exact, case-sensitive match. The KeyUp handler turns any leading T or t into this exact
        ' text, so the check is reached.
        If txtSendRegistrationIndex.Text = "ThmbWhl" Then

            If SMC_COMM.Connected = False Then
                ' Even in keyword mode, only a real button click reports the missing connection.
                If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Registration Index" Then
                    NotConnectedMessage()
                End If
            Else
                ' In keyword mode the N command carries no digits, just the carriage return.
                SerialPort1.Write("@" & SMC_COMM.Axis & "N" & Chr(13))
            End If
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendRegistrationIndex.Text) < 0 Then
            ' No reset here: the box keeps its text and nothing is sent.
            MsgBox("Warning: The Registration Index lower limit is 0", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtSendRegistrationIndex.Text) > 8388607 Then
            MsgBox("Warning: The Registration Index upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If SMC_COMM.Connected = False Then

            ' Same caption test as the keyword branch above.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Registration Index" Then
                NotConnectedMessage()
            End If

        Else
            'Send SetRegistrationIndex command:
            SerialPort1.Write("@" & SMC_COMM.Axis & "N")

            Dim ctr As Short
            ' The numeric value is sent digit by digit after N, as in the other setters.
            For ctr = 1 To Len(txtSendRegistrationIndex.Text)
                SerialPort1.Write(Mid(txtSendRegistrationIndex.Text, ctr, 1))
            Next ctr

            SerialPort1.Write(Chr(13))

        End If

    End Sub

    ''' <summary>
    ''' A digits-only filter with one exception: a leading T or t replaces the whole text with
    ''' "ThmbWhl". For example, backspacing "ThmbWhl" to "ThmbWh" still starts with T, so the
    ''' keyword is restored. Only replacing the first character with something else leaves keyword
    ''' mode, and then the digit check applies, so "5hmbWhl" is cleared.
    ''' </summary>
    Private Sub txtSendRegistrationIndex_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSendRegistrationIndex.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtSendRegistrationIndex.Text) Step 1
            Numeric = False
            ' This tests the first character on every pass, not the I-th, so keyword text is
            ' caught before its letters reach the digit check.
            If Mid(txtSendRegistrationIndex.Text, 1, 1) = "T" Then
                txtSendRegistrationIndex.Text = "ThmbWhl"
                Numeric = True
                Exit For
            ElseIf Mid(txtSendRegistrationIndex.Text, 1, 1) = "t" Then
                txtSendRegistrationIndex.Text = "ThmbWhl"
                Numeric = True
                Exit For
            Else
                For J = 0 To 9 Step 1
                    'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    If Mid(txtSendRegistrationIndex.Text, I, 1) = Strings.Right(Str(J), 1) Then
                        Numeric = True
                        Exit For
                    End If
                Next J
            End If
            If Numeric = False Then
                txtSendRegistrationIndex.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Focus loss sends or warns through cmdSendRegistrationIndex_Click, with the TextBox as
    ''' sender.
    ''' </summary>
    Private Sub txtSendRegistrationIndex_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSendRegistrationIndex.Leave
        cmdSendRegistrationIndex_Click(txtSendRegistrationIndex, New System.EventArgs())
    End Sub
#End Region

    ' -----==============================================-----
    '     TAB Controls - Miscellaneous Subtab - Listed as they appear on the form
    ' -----==============================================-----

#Region "cmdSlew2"
    ''' <summary>
    ''' Sends the S command, which takes no value.
    ''' </summary>
    Private Sub cmdSlew2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSlew2.Click

        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        'Send Slew command:
        SerialPort1.Write("@" & SMC_COMM.Axis & "S" & Chr(13))

    End Sub
#End Region

#Region "cmdStopHard3"
    ''' <summary>
    ''' Identical to cmdStopHard2 for the Miscellaneous subtab.
    ''' </summary>
    Private Sub cmdStopHard3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStopHard3.Click

        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        'Send StopHard command:
        SerialPort1.Write("@" & SMC_COMM.Axis & "." & Chr(13))

    End Sub
#End Region

#Region "cmdVerifyParameters1"
    ''' <summary>
    ''' Reads the controller's settings back into the form's labels and option buttons with a fixed
    ''' sequence of V queries, each followed by Pause and ReceiveAscii.
    ''' </summary>
    Private Sub cmdVerifyParameters1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerifyParameters1.Click

        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Probe with VF. A reply starting with "1" ends the handler before the cursor or any label
        ' changes. An empty reply gives "" from Left and continues.
        SerialPort1.Write("@" & SMC_COMM.Axis & "VF" & Chr(13))
        Dim Result As String
        Pause(0.05F)
        Result = ReceiveAscii()
        If Strings.Left(Result, 1) = "1" Then
            Exit Sub
        End If

        ' The hourglass is set only after the early exit, so that path never leaves the cursor
        ' busy. MouseNormal at the end is the only restore.
        MouseHourglass()

        ' Captions are reset to their bare prefixes before the replies are appended, so repeated
        ' verifies do not pile up values.
        lblEncoderDelay.Text = "Encoder Delay: "
        lblMotorRatio.Text = "Motor Ratio: "
        lblEncoderRetries.Text = "Encoder Retries: "
        lblEncoderWindow.Text = "Encoder Window: "
        lblEncoderPosition.Text = "Encoder Postion: "
        lblOutputPosition.Text = "1st Output Position: "
        lblOutputSteps.Text = "Steps Between Outputs: "
        lblOutputCounts.Text = "# of Output Counts: "
        lblRegistrationIndex.Text = "Registration Index: "

        'Clear the buffer:
        If (BufferHasData()) Then ReceiveAscii()

        'Check Encoder
        SerialPort1.Write("@" & SMC_COMM.Axis & "VEA" & Chr(13))
        ' Each query is written, paused and read before the next is written, so every ReceiveAscii
        ' call pairs with the query just sent.
        Pause(0.05F)
        Result = ReceiveAscii()
        ' Only a reply starting with "0" or "1" changes the radio pair; any other reply leaves
        ' both as they were. Setting Checked in code raises no Click event, so the handlers that
        ' write to the port are not triggered.
        If Strings.Left(Result, 1) = "0" Then
            optEncoderOff.Checked = True
        End If
        If Strings.Left(Result, 1) = "1" Then
            optEncoderOn.Checked = True
        End If

        'Check Output on the Fly
        SerialPort1.Write("@" & SMC_COMM.Axis & "V(" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        If Strings.Left(Result, 1) = "0" Then
            optOutputOnTheFlyOff.Checked = True
        End If
        If Strings.Left(Result, 1) = "1" Then
            optOutputOnTheFlyOn.Checked = True
        End If

        'Check Index on the Fly
        SerialPort1.Write("@" & SMC_COMM.Axis & "V'" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        ' Same 0/1 mapping as above. It updates the index-on-the-fly radios that
        ' optIndexOnTheFlyOn_Click and optIndexOnTheFlyOff_Click control.
        If Strings.Left(Result, 1) = "0" Then
            optIndexOnTheFlyOff.Checked = True
        End If
        If Strings.Left(Result, 1) = "1" Then
            optIndexOnTheFlyOn.Checked = True
        End If

        'Check Encoder Delay
        SerialPort1.Write("@" & SMC_COMM.Axis & "VED" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        ' The raw reply is appended to the prefix. For example, a reply of "25" gives "Encoder
        ' Delay: 25".
        lblEncoderDelay.Text = lblEncoderDelay.Text & Result

        'Check Motor Ratio
        SerialPort1.Write("@" & SMC_COMM.Axis & "VEM" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        lblMotorRatio.Text = lblMotorRatio.Text & Result

        'Check Encoder Retries
        SerialPort1.Write("@" & SMC_COMM.Axis & "VER" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        lblEncoderRetries.Text = lblEncoderRetries.Text & Result

        'Check Encoder Window
        SerialPort1.Write("@" & SMC_COMM.Axis & "VEW" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        lblEncoderWindow.Text = lblEncoderWindow.Text & Result

        'Check Encoder Position
        SerialPort1.Write("@" & SMC_COMM.Axis & "VEP" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        ' The encoder position read here is the value that cmdResetPosition sets to zero.
        lblEncoderPosition.Text = lblEncoderPosition.Text & Result

        'Check 1st Output Position
        SerialPort1.Write("@" & SMC_COMM.Axis & "VD" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        ' These three replies correspond to the D, C and ^ setters on the Output Counts subtab.
        lblOutputPosition.Text = lblOutputPosition.Text & Result

        'Check Output Steps
        SerialPort1.Write("@" & SMC_COMM.Axis & "VC" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        lblOutputSteps.Text = lblOutputSteps.Text & Result

        'Check Output Counts
        SerialPort1.Write("@" & SMC_COMM.Axis & "V^" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        lblOutputCounts.Text = lblOutputCounts.Text & Result

        'Check Registration Index
        SerialPort1.Write("@" & SMC_COMM.Axis & "VN" & Chr(13))
        Pause(0.05F)
        Result = ReceiveAscii()
        ' VN reads back the value written by the N command from the registration index or relative
        ' move handlers.
        lblRegistrationIndex.Text = lblRegistrationIndex.Text & Result

        ' Restores the cursor set by MouseHourglass.
        MouseNormal()

    End Sub
#End Region

#Region "optAnalogSpeedOn"
    ''' <summary>
    ''' Sends ";1" when connected; otherwise unchecks itself so the form shows no unsent setting.
    ''' cmdSetAnalogSpeed_Click checks this radio's state.
    ''' </summary>
    Private Sub optAnalogSpeedOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAnalogSpeedOn.Click

        If SMC_COMM.Connected = False Then

            optAnalogSpeedOn.Checked = False

            NotConnectedMessage()

            Exit Sub

        Else

            'Send Analog Speed Control On command:
            SerialPort1.Write("@" & SMC_COMM.Axis & ";1" & Chr(13))

        End If

    End Sub
#End Region

#Region "optAnalogSpeedOff"
    ''' <summary>
    ''' Sends ";0", with the same unchecking when not connected.
    ''' </summary>
    Private Sub optAnalogSpeedOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAnalogSpeedOff.Click

        If SMC_COMM.Connected = False Then

            optAnalogSpeedOff.Checked = False

            NotConnectedMessage()

            Exit Sub

        Else

            'Send Analog Speed Control Off command:
            SerialPort1.Write("@" & SMC_COMM.Axis & ";0" & Chr(13))

        End If

    End Sub
#End Region

#Region "cmdAnalogSpeedLow"
    ''' <summary>
    ''' Sends the analog speed lower limit with the [ command. The range is 1..50000, so an empty
    ''' box (Val gives 0) is reset to "1" with a warning, even on focus loss.
    ''' </summary>
    Private Sub cmdAnalogSpeedLow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnalogSpeedLow.Click

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtAnalogSpeedLow.Text) < 1 Then
            MsgBox("Warning: The Analog Speed Low lower limit is 1", MsgBoxStyle.Exclamation)
            txtAnalogSpeedLow.Text = 1
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtAnalogSpeedLow.Text) > 50000 Then
            MsgBox("Warning: The Analog Speed Low upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtAnalogSpeedLow.Text = 50000
            Exit Sub
        End If

        If SMC_COMM.Connected = False Then

            ' Only the "Set Speed Lower Limit" button click reports the missing connection.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Speed Lower Limit" Then
                NotConnectedMessage()
            End If

        Else
            'Send Set Analog Speed Lower Limit command:
            SerialPort1.Write("@" & SMC_COMM.Axis & "[")

            Dim ctr As Short
            For ctr = 1 To Len(txtAnalogSpeedLow.Text)
                SerialPort1.Write(Mid(txtAnalogSpeedLow.Text, ctr, 1))
            Next ctr

            SerialPort1.Write(Chr(13))

        End If

    End Sub

    ''' <summary>
    ''' Digits-only filter for the lower limit.
    ''' </summary>
    Private Sub txtAnalogSpeedLow_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtAnalogSpeedLow.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtAnalogSpeedLow.Text) Step 1
            Numeric = False
            For J = 0 To 9 Step 1
                'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If Mid(txtAnalogSpeedLow.Text, I, 1) = Strings.Right(Str(J), 1) Then
                    Numeric = True
                    Exit For
                End If
            Next J
            If Numeric = False Then
                txtAnalogSpeedLow.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Focus loss clamps or sends through cmdAnalogSpeedLow_Click.
    ''' </summary>
    Private Sub txtAnalogSpeedLow_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAnalogSpeedLow.Leave
        cmdAnalogSpeedLow_Click(txtAnalogSpeedLow, New System.EventArgs())
    End Sub
#End Region

#Region "cmdAnalogSpeedHigh"
    ''' <summary>
    ''' Sends the analog speed upper limit with the ] command, using the same 1..50000 range and
    ''' reset behaviour as the lower limit.
    ''' </summary>
    Private Sub cmdAnalogSpeedHigh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnalogSpeedHigh.Click

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtAnalogSpeedHigh.Text) < 1 Then
            MsgBox("Warning: The Analog Speed High lower limit is 1", MsgBoxStyle.Exclamation)
            txtAnalogSpeedHigh.Text = 1
            Exit Sub
        End If

        'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        If Val(txtAnalogSpeedHigh.Text) > 50000 Then
            MsgBox("Warning: The Analog Speed High upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtAnalogSpeedHigh.Text = 50000
            Exit Sub
        End If

        If SMC_COMM.Connected = False Then

            ' Only the "Set Speed Upper Limit" button click reports the missing connection.
            If eventSender.ToString = "System.Windows.Forms.Button, Text: Set Speed Upper Limit" Then
                NotConnectedMessage()
            End If

        Else

            'Send Set Analog Speed Upper Limit command:
            SerialPort1.Write("@" & SMC_COMM.Axis & "]")

            Dim ctr As Short
            For ctr = 1 To Len(txtAnalogSpeedHigh.Text)
                SerialPort1.Write(Mid(txtAnalogSpeedHigh.Text, ctr, 1))
            Next ctr

            'Send carriage return
            SerialPort1.Write(Chr(13))

        End If

    End Sub

    ''' <summary>
    ''' Digits-only filter for the upper limit.
    ''' </summary>
    Private Sub txtAnalogSpeedHigh_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtAnalogSpeedHigh.KeyUp

        Dim Numeric As Boolean
        Dim J As Integer

        'only accept numeric characters in the textbox
        Dim I As Integer
        For I = 1 To Len(txtAnalogSpeedHigh.Text) Step 1
            Numeric = False
            For J = 0 To 9 Step 1
                'UPGRADE_WARNING: Couldn't resolve default property of object J. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object Str. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If Mid(txtAnalogSpeedHigh.Text, I, 1) = Strings.Right(Str(J), 1) Then
                    Numeric = True
                    Exit For
                End If
            Next J
            If Numeric = False Then
                txtAnalogSpeedHigh.Text = ""
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Focus loss clamps or sends through cmdAnalogSpeedHigh_Click.
    ''' </summary>
    Private Sub txtAnalogSpeedHigh_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAnalogSpeedHigh.Leave
        cmdAnalogSpeedHigh_Click(txtAnalogSpeedHigh, New System.EventArgs())
    End Sub
#End Region

#Region "cmdSetAnalogSpeed"
    ''' <summary>
    ''' Reads the current analog speed rather than setting one. It sends M to update the reading,
    ''' then VM to request it, and shows the reply in lblAnalogSpeed.
    ''' </summary>
    Private Sub cmdSetAnalogSpeed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetAnalogSpeed.Click

        Dim Value As String

        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' The gate is the form's radio state, not a controller query. After a verify or an On
        ' click, it matches what was last sent or read.
        If optAnalogSpeedOn.Checked = False Then
            MsgBox("The Analog Speed option is not enabled")
            Exit Sub
        End If

        'First send update analog reading message:
        SerialPort1.Write("@" & SMC_COMM.Axis & "M" & Chr(13))
        ' The pause after M comes before VM is written, so the two commands go out as separate,
        ' spaced lines.
        Pause(0.05F)

        'Send command to receive analog reading message:
        SerialPort1.Write("@" & SMC_COMM.Axis & "VM" & Chr(13))
        Pause(0.05F)

        ' Whatever ReceiveAscii returns is shown after the "Analog Speed: " prefix without
        ' parsing.
        Value = ReceiveAscii()

        lblAnalogSpeed.Text = "Analog Speed: " & Value

    End Sub
#End Region

#Region "optAnalogPositionOn"
    ''' <summary>
    ''' Sends ":1" when connected; otherwise unchecks itself so no unsent state is shown.
    ''' </summary>
    Private Sub optAnalogPositionOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAnalogPositionOn.Click

        If SMC_COMM.Connected = False Then

            optAnalogPositionOn.Checked = False

            NotConnectedMessage()

            Exit Sub

        Else

            'Send Analog Position Control On command:
            SerialPort1.Write("@" & SMC_COMM.Axis & ":1" & Chr(13))

        End If

    End Sub
#End Region

#Region "optAnalogPositionOff"
    ''' <summary>
    ''' Sends ":0", with the same unchecking when not connected.
    ''' </summary>
    Private Sub optAnalogPositionOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAnalogPositionOff.Click

        If SMC_COMM.Connected = False Then

            optAnalogPositionOff.Checked = False

            NotConnectedMessage()

            Exit Sub

        Else

            'Send Analog Position Control Off command:
            SerialPort1.Write("@" & SMC_COMM.Axis & ":0" & Chr(13))

        End If

    End Sub
#End Region

#End Region

End Class
