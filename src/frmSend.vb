Public Class frmSend

    '----------------------------------------------------------------
    'Send the program once the form shows
    '----------------------------------------------------------------

    Private Sub frmSend_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim Row As Short
        Dim Command As String

        frmMain.MouseHourglass()
        frmMain.ProgressBar1.Maximum = SMC_COMM.dsProgram.Tables("Program").Rows.Count
        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Visible = True

        ' L0 opens programming mode: every line up to Q is stored in the unit, not run.
        frmMain.SerialPort1.Write("@" & SMC_COMM.Axis & "L0" & vbCr)
        SMC_COMM.Pause(0.1)
        For Row = 0 To SMC_COMM.dsProgram.Tables("Program").Rows.Count - 1
            Command = SMC_COMM.dsProgram.Tables("Program").Rows(Row)(2)
            frmMain.ProgressBar1.Value = Row + 1
            ' The program ends at its first Q, which is sent after the loop.
            If Microsoft.VisualBasic.Left(Command, 1) = "Q" Then Exit For
            ' Labels exist only in the editor and take no memory in the unit.
            If Microsoft.VisualBasic.Left(Command, 1) = "L" Then Continue For

            frmMain.lblCurrentCommand.Text = "Sending line " & SMC_COMM.dsProgram.Tables("Program").Rows(Row)(0)
            ' A merged row such as "N400" & Chr(13) & "@1G" already carries its second line.
            SMC_COMM.ProgToSend = JumpToAddress(Command)
            frmMain.SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.ProgToSend & vbCr)
            SMC_COMM.Pause(0.1)
        Next Row
        frmMain.SerialPort1.Write("@" & SMC_COMM.Axis & "Q" & vbCr)

        frmMain.lblCurrentCommand.Text = ""
        frmMain.ProgressBar1.Visible = False
        frmMain.MouseNormal()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Jumps name a label in the editor, but the unit jumps to byte addresses. "X" & label, "&lt;"
    ''' &amp; label &amp; "_" &amp; count and "&gt;" &amp; label &amp; "_" &amp; count get the address
    ''' that UpdateAddress gave the label's row, which is the address of the command after it. A
    ''' jump with no matching label is sent as written.
    ''' </summary>
    Private Function JumpToAddress(ByVal Command As String) As String
        Dim Row As Short
        Dim Label As String
        Dim Count As String = ""

        Select Case Microsoft.VisualBasic.Left(Command, 1)
            Case "X"
                Label = Mid(Command, 2)
            Case "<", ">"
                If InStr(Command, "_") = 0 Then Return Command
                Label = Mid(Command, 2, InStr(Command, "_") - 2)
                Count = Mid(Command, InStr(Command, "_"))
            Case Else
                Return Command
        End Select

        For Row = 0 To SMC_COMM.dsProgram.Tables("Program").Rows.Count - 1
            If SMC_COMM.dsProgram.Tables("Program").Rows(Row)(2) = "L" & Label Then
                Return Microsoft.VisualBasic.Left(Command, 1) & SMC_COMM.dsProgram.Tables("Program").Rows(Row)(1) & Count
            End If
        Next Row
        Return Command
    End Function
End Class
