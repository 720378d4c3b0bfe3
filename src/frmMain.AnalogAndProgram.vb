' Holds the part of the main form that sends analog-position limits, analog-position, thumbwheel,
' stop, autostart and run commands over SerialPort1, and that edits the program table before it is
' sent to the controller. Every command is the text "@", then Axis, then a command code and a
' carriage return, written only while Connected is true. cmdVerifyParameters2_Click reads settings
' back one query at a time, pausing after each write before ReceiveAscii collects the reply. The
' program editors change dsProgram's "Program" table, which is bound to dgView, then call
' UpdateAddress and set NeedToSave.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Analog Position Set Properties "
    ''' <summary>
    ''' Checks the range before the connection, so a bad value is corrected even when offline. Val
    ''' reads leading digits and gives 0 for empty or non-numeric text, so an empty box passes both
    ''' checks. A value such as 70000 is replaced by 65535 and the handler exits without sending;
    ''' the corrected value goes out only on the next click or Leave.
    ''' </summary>
    Private Sub cmdAnalogPositionLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalogPositionLow.Click
        If Val(txtAnalogPositionLow.Text) < 0 Then
            MsgBox("Warning: The Analog Position Low lower limit is 0", MsgBoxStyle.Exclamation)
            txtAnalogPositionLow.Text = 0
            Exit Sub
        End If

        If Val(txtAnalogPositionLow.Text) > 65535 Then
            MsgBox("Warning: The Analog Position Low upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtAnalogPositionLow.Text = 65535
            Exit Sub
        End If

        ' A Button's ToString gives its type followed by ", Text: " and its caption, so the
        ' warning appears only for a click on the button. When txtAnalogPositionLow_Leave calls
        ' this handler with the text box as sender, an offline call exits silently.
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Position Lower Limit" Then NotConnectedMessage()
            Exit Sub
        End If

        ' The "{" code is followed by the digits one character at a time and then a carriage
        ' return, so "1200" goes out as "@", Axis, "{1200" and vbCr.
        SerialPort1.Write("@" & Axis & "{")

        Dim i As Short
        For i = 1 To Len(txtAnalogPositionLow.Text)
            SerialPort1.Write(Mid(txtAnalogPositionLow.Text, i, 1))
        Next i
        SerialPort1.Write(vbCr)

    End Sub

    ''' <summary>
    ''' Runs after every key release. Str gives non-negative numbers a leading space, so
    ''' Right(Str(j), 1) yields the single digit j. At the first character that is not 0 to 9, the
    ''' whole box is cleared rather than only that character; a minus sign is cleared as well, so
    ''' the box can hold only digits.
    ''' </summary>
    Private Sub txtAnalogPositionLow_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogPositionLow.KeyUp
        Dim TestChar As Boolean, i As Integer
        For i = 1 To Len(txtAnalogPositionLow.Text)
            TestChar = False
            For j As Integer = 0 To 9
                If Mid(txtAnalogPositionLow.Text, i, 1) = Microsoft.VisualBasic.Right(Str(j), 1) Then
                    TestChar = True
                    Exit For
                End If
            Next
            If Not TestChar Then txtAnalogPositionLow.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Leaving the box sends the value as if the button had been pressed. Passing the text box as
    ''' sender is what suppresses the not-connected message.
    ''' </summary>
    Private Sub txtAnalogPositionLow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogPositionLow.Leave
        cmdAnalogPositionLow_Click(txtAnalogPositionLow, New System.EventArgs)
    End Sub



    ''' <summary>
    ''' Same flow as the low limit, using code "}" and the "Set Position Upper Limit" caption: clamp
    ''' to 0 to 65535 and exit, stay silent when offline unless called from the button, then send
    ''' the digits and a carriage return.
    ''' </summary>
    Private Sub cmdAnalogPositionHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalogPositionHigh.Click
        If Val(txtAnalogPositionHigh.Text) < 0 Then
            MsgBox("Warning: The Analog Position High lower limit is 0", MsgBoxStyle.Exclamation)
            txtAnalogPositionHigh.Text = 0
            Exit Sub
        End If

        If Val(txtAnalogPositionHigh.Text) > 65535 Then
            MsgBox("Warning: The Analog Position High upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtAnalogPositionHigh.Text = 65535
            Exit Sub
        End If

        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Position Upper Limit" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & "}")

        Dim i As Short
        For i = 1 To Len(txtAnalogPositionHigh.Text)
            SerialPort1.Write(Mid(txtAnalogPositionHigh.Text, i, 1))
        Next i
        SerialPort1.Write(vbCr)

    End Sub

    ''' <summary>
    ''' Same digit filter as the low-limit box: any character outside 0 to 9 clears the whole text.
    ''' </summary>
    Private Sub txtAnalogPositionHigh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogPositionHigh.KeyUp
        Dim TestChar As Boolean, i As Integer
        For i = 1 To Len(txtAnalogPositionHigh.Text)
            TestChar = False
            For j As Integer = 0 To 9
                If Mid(txtAnalogPositionHigh.Text, i, 1) = Microsoft.VisualBasic.Right(Str(j), 1) Then
                    TestChar = True
                    Exit For
                End If
            Next
            If Not TestChar Then txtAnalogPositionHigh.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Sends the upper limit on focus loss, with the text box as sender so no offline message is
    ''' shown.
    ''' </summary>
    Private Sub txtAnalogPositionHigh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogPositionHigh.Leave
        cmdAnalogPositionHigh_Click(txtAnalogPositionHigh, New System.EventArgs)
    End Sub


#End Region

#Region " Set Parameter "
    ''' <summary>
    ''' Refuses to act unless the analog-position option is checked on the form. It reads the radio
    ''' button, not the controller, so the state last set or loaded by cmdVerifyParameters2_Click
    ''' decides.
    ''' </summary>
    Private Sub cmdSetAnalogPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetAnalogPosition.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If Not optAnalogPositionOn.Checked Then
            MsgBox("The Analog Position option is not enabled")
            Exit Sub
        End If

        ' "P" and then "G" are sent as two separate commands, with Pause(0.1) between the writes.
        SerialPort1.Write("@" & Axis & "P" & vbCr)
        Pause(0.1)
        SerialPort1.Write("@" & Axis & "G" & vbCr)
    End Sub
#End Region

#Region " Stop "
    ''' <summary>
    ''' Sends the "." command, the same code the program handlers below send to stop the NVRAM
    ''' program.
    ''' </summary>
    Private Sub cmdStopHard4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard4.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "." & vbCr)
    End Sub
#End Region

#Region " Thumbwheel Index "
    ''' <summary>
    ''' When offline the clicked option is unchecked again, so the radio buttons do not show a state
    ''' the controller never received.
    ''' </summary>
    Private Sub optThumbwheelOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOn.Click
        If Not Connected Then
            optThumbwheelOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        ' "/1" enables the thumbwheel option and "/0" in optThumbwheelOff_Click disables it.
        SerialPort1.Write("@" & Axis & "/1" & vbCr)
    End Sub

    Private Sub optThumbwheelOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOff.Click
        If Not Connected Then
            optThumbwheelOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "/0" & vbCr)
    End Sub

    ''' <summary>
    ''' Gated on the on/off radio button, not on a reply from the controller. Sends "N" and then
    ''' "G", with Pause(0.1) between them.
    ''' </summary>
    Private Sub cmdThumbwheelIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThumbwheelIndex.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If Not optThumbwheelOn.Checked Then
            MsgBox("The Thubwheel Index option is not enabled")
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "N" & vbCr)
        Pause(0.1)
        SerialPort1.Write("@" & Axis & "G" & vbCr)
    End Sub

    Private Sub cmdStopHard5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard5.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "." & vbCr)
    End Sub
#End Region

   
    ''' <summary>
    ''' Sends "VF" first; a reply starting with "1" ends the handler before the hourglass cursor is
    ''' set, so no MouseNormal call is needed on that path.
    ''' </summary>
    Private Sub cmdVerifyParameters2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParameters2.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "VF" & vbCr)
        Dim RxString As String
        Pause(0.05)
        RxString = ReceiveAscii()

        If Microsoft.VisualBasic.Left(RxString, 1) = "1" Then
            Exit Sub
        End If

        MouseHourglass()

        ' Labels are reset to their captions because every reply below is appended with &=.
        ' Without the reset, a second run would add a second value after the first.
        lblAnalogSpeedLower.Text = "Analog Speed Lower: "
        lblAnalogSpeed.Text = "Analog Speed: "
        lblAnalogSpeedUpper.Text = "Analog Speed Upper: "
        lblAnalogPositionLower.Text = "Analog Position Lower: "
        lblAnalogPosition.Text = "Analog Position: "
        lblAnalogPositionUpper.Text = "Analog Position Upper: "
        lblThumbwheelIndex.Text = "Thumbwheel Index: "

        ' Discards any leftover reply so the next ReceiveAscii returns the answer to the query
        ' that follows it.
        If BufferHasData Then ReceiveAscii() ' throw away anything left in buffer

        ' Get the analog speed enabled state
        SerialPort1.Write("@" & Axis & "V;" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        ' Only a leading "0" or "1" changes the radio buttons; an empty or other reply leaves them
        ' as they were. These three state queries come first because the speed, position and
        ' thumbwheel queries further down depend on the buttons they set.
        If Microsoft.VisualBasic.Left(RxString, 1) = "0" Then optAnalogSpeedOff.Checked = True
        If Microsoft.VisualBasic.Left(RxString, 1) = "1" Then optAnalogSpeedOn.Checked = True

        ' Get the analog position enabled state
        SerialPort1.Write("@" & Axis & "V:" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        If Microsoft.VisualBasic.Left(RxString, 1) = "0" Then optAnalogPositionOff.Checked = True
        If Microsoft.VisualBasic.Left(RxString, 1) = "1" Then optAnalogPositionOn.Checked = True

        ' Get the thumbwheel state
        SerialPort1.Write("@" & Axis & "V/" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        If Microsoft.VisualBasic.Left(RxString, 1) = "0" Then optThumbwheelOff.Checked = True
        If Microsoft.VisualBasic.Left(RxString, 1) = "1" Then optThumbwheelOn.Checked = True

        ' Get the analog speed lower limit
        SerialPort1.Write("@" & Axis & "V[" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        ' Replies are shown exactly as received, without parsing, so whatever ReceiveAscii
        ' returns, including an empty string, is appended to the label.
        lblAnalogSpeedLower.Text &= RxString

        ' Analog Speed
        If optAnalogSpeedOn.Checked Then
            SerialPort1.Write("@" & Axis & "VM" & vbCr)
            Pause(0.05)
            RxString = ReceiveAscii()
        Else
            RxString = "Not Enabled"
        End If
        lblAnalogSpeed.Text &= RxString

        ' Get the analog speed upper limit
        SerialPort1.Write("@" & Axis & "V]" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        lblAnalogSpeedUpper.Text &= RxString

        ' Get the analog position lower limit
        SerialPort1.Write("@" & Axis & "V{" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        lblAnalogPositionLower.Text &= RxString

        ' Get the analog position
        If optAnalogPositionOn.Checked Then
            SerialPort1.Write("@" & Axis & "VZ" & vbCr)
            Pause(0.05)
            RxString = ReceiveAscii()
        Else
            RxString = "Not Enabled"
        End If
        lblAnalogPosition.Text &= RxString

        ' Get the analog position upper
        SerialPort1.Write("@" & Axis & "V}" & vbCr)
        Pause(0.05)
        RxString = ReceiveAscii()
        lblAnalogPositionUpper.Text &= RxString

        ' Get the thumbwheel index degrees
        If optThumbwheelOn.Checked Then
            SerialPort1.Write("@" & Axis & "VN" & vbCr)
            Pause(0.05)
            RxString = ReceiveAscii()
        Else
            RxString = "Not Enabled"
        End If
        lblThumbwheelIndex.Text &= RxString

        ' Restores the cursor set by MouseHourglass; every path after that call reaches this line.
        MouseNormal()

    End Sub

#Region " Program "

    ''' <summary>
    ''' Two checks run before frmSend opens: the program must have at least one row, and
    ''' CodeOKToSend must be true. A stop is written first so a running NVRAM program is halted
    ''' before the send form is shown.
    ''' </summary>
    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' If the program has no lines then don't send
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("The program is empty.", MsgBoxStyle.Critical)
            Exit Sub
        End If


        ' MemorySize is the limit quoted to the user. frmSend opens only when CodeOKToSend is
        ' true.
        If CodeOKToSend = False Then
            MsgBox("The program size exceeds available memory.  The program cannot be sent until total memory usage is reduced to " & MemorySize & " bytes or less.", MsgBoxStyle.Critical)
            Exit Sub
        Else
            SerialPort1.Write("@" & Axis & "." & vbCr) ' Stop the NVRAM program if it is running
            frmSend.Show()
        End If

    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Halts the running program before frmView opens.
        SerialPort1.Write("@" & Axis & "." & vbCr) ' Stop the NVRAM program if it is running
        frmView.Show()
    End Sub


    ''' <summary>
    ''' Replaces the current program with one read back from the controller into a fresh temporary
    ''' database.
    ''' </summary>
    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        Dim Response As Short

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Yes saves through cmdSave_Click and then exits without uploading, so the user must click
        ' again to upload. No continues and discards the unsaved edits.
        If NeedToSave Then
            Response = MsgBox("Warning: The current program has not been saved." & vbCr & "Click Yes to to save or No to loose your changes.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question)
            If Response = vbYes Then
                cmdSave_Click(cmdUpload, New System.EventArgs)
                Exit Sub
            End If
        End If

        ' A new DataSet is created and the blank.smc template is copied to temp.accdb, so the
        ' upload starts from an empty table rather than from the previous program's rows.
        dsProgram = New DataSet()
        Source = My.Application.Info.DirectoryPath & "\blank.smc"
        Dest = My.Application.Info.DirectoryPath & "\temp.accdb"
        FileCopy(Source, Dest)
        ProgramName = My.Application.Info.DirectoryPath & "\temp.accdb"
        dbSource = "Data Source = " & ProgramName
        conProgram.ConnectionString = dbProvider & dbSource

        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New OleDb.OleDbDataAdapter(SQL, conProgram)
        ' Loads the template's Main table into dsProgram under the name "Program", the name every
        ' editor in this region uses. The connection is closed right after the fill.
        daProgram.Fill(dsProgram, "Program")
        ' Close the recordset
        conProgram.Close()
        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"
        lblCurrentFile.Text = ProgramName
        ' The grid is bound and the program stopped before UploadProgram runs. NeedToSave is then
        ' set because the uploaded program exists only in the temporary file.
        SerialPort1.Write("@" & Axis & "." & vbCr)
        UploadProgram()
        NeedToSave = True
    End Sub


    Private Sub cmdEnableAutostart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnableAutostart.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "." & vbCr) ' Stop the NVRAM program if it is running
        ' Pause(0.5) separates the stop command from the "U1" autostart command that follows it.
        Pause(0.5)
        SerialPort1.Write("@" & Axis & "U1" & vbCr) ' Notify the SMC to autostart after power up
    End Sub

    Private Sub cmdDisableAutostart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisableAutostart.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & "." & vbCr) ' Stop the NVRAM program if it is running
        Pause(0.5)
        SerialPort1.Write("@" & Axis & "U0" & vbCr) ' Don't autostart the NVRAM program
    End Sub

    ''' <summary>
    ''' Stops any running program, waits with Pause(0.5), then sends "R0" so the run starts from a
    ''' stopped state.
    ''' </summary>
    Private Sub cmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRun.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & "." & vbCr) ' Stop the NVRAM program if it is running
        Pause(0.5)
        SerialPort1.Write("@" & Axis & "R0" & vbCr) ' Run the NVRAM program

    End Sub

    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & "." & vbCr) ' Stop the NVRAM program if it is running
    End Sub

    ''' <summary>
    ''' frmCommands is shown modally, so CommandToAdd and CommentToAdd are read only after it
    ''' closes. An empty CommandToAdd means nothing is added and NeedToSave is left unchanged.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        frmCommands.Text = "Add Command"
        ResetfrmCommands()
        frmCommands.ShowDialog()
        If CommandToAdd <> "" Then
            Add_Command(CommandToAdd, CommentToAdd)
            UpdateAddress()
            NeedToSave = True
        End If
    End Sub

    ''' <summary>
    ''' Works only with exactly one selected row, so the loop runs once. It passes that row's cell 2
    ''' and cell 4 values and its index to Change_Command, and sets NeedToSave whether or not the
    ''' edit is kept.
    ''' </summary>
    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        Dim r As DataGridViewRow
        If dgView.SelectedRows.Count = 1 Then
            For Each r In dgView.SelectedRows
                ResetfrmCommands()
                Change_Command(CStr(r.Cells(2).Value), CStr(r.Cells(4).Value), r.Index)
                NeedToSave = True
            Next
        Else
            MsgBox("Please select a program line to change.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens before the selection is checked. If a single row is not selected, the
    ''' entered command is dropped with a warning and the user must start again.
    ''' </summary>
    Private Sub cmdInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsert.Click
        Dim Line As Short
        Dim r As DataGridViewRow

        frmCommands.Text = "Insert Command"
        ResetfrmCommands()
        frmCommands.ShowDialog()
        If CommandToAdd <> "" Then

            If dgView.SelectedRows.Count = 1 Then
                For Each r In dgView.SelectedRows
                    ' The selected grid row index is used as the position to insert before.
                    Line = r.Index
                Next
                Insert_Command(CommandToAdd, CommentToAdd, Line)
                UpdateAddress()
                NeedToSave = True
            Else
                MsgBox("Please select a program line to insert before.", MsgBoxStyle.Exclamation)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The grid row index is used directly as the row index in the "Program" table. UpdateAddress
    ''' is then called so the remaining rows are processed again after the removal.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Line As Short
        Dim r As DataGridViewRow
        Dim drow As DataRow

        If dgView.SelectedRows.Count = 1 Then
            For Each r In dgView.SelectedRows
                Line = r.Index
            Next
            drow = dsProgram.Tables("Program").Rows(Line)
            dsProgram.Tables("Program").Rows.Remove(drow)
            UpdateAddress()
            NeedToSave = True
        Else
            MsgBox("Please select a program line to delete.", MsgBoxStyle.Exclamation)
        End If
    End Sub

#End Region
End Class
