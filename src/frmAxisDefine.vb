''' <summary>
''' Lets the user read and change a device setting over the serial port owned by frmMain. Load opens
''' the port if needed and records whether it did. It then clears any pending input, sends "@%",
''' waits briefly and appends the reply to lblCurrentAxis. OK sends "@~" followed by the typed
''' digits, and closing the form closes the port only when Load opened it. KeyUp clears the box as
''' soon as it holds any non-digit character.
''' </summary>
Public Class frmAxisDefine
    ''' <summary>
    ''' 0 means this form opened the port and FormClosed must close it. 1 means the port was already
    ''' open and is left open.
    ''' </summary>
    Dim WasOpen As Short

    '----------------------------------------------------------------
    'Form Load
    '----------------------------------------------------------------

    Private Sub frmAxisDefine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If frmMain.SerialPort1.IsOpen = False Then
                WasOpen = 0
                frmMain.SerialPort1.Open()
            Else
                WasOpen = 1
            End If

            ' Reads and discards stale bytes so that the ReceiveAscii call below returns only the
            ' answer to the command sent next.
            If Communications.BufferHasData = True Then
                Communications.ReceiveAscii()
            End If

            frmMain.SerialPort1.Write("@%" & vbCr)
            ' Gives the device time to reply before the receive buffer is read.
            SMC_COMM.Pause(0.05)

            lblCurrentAxis.Text = lblCurrentAxis.Text & Communications.ReceiveAscii
        Catch

            MsgBox("Error Opening " & SMC_COMM.Comport & " - The com port is already open by another device (mouse, modem, etc.) or it does not exist.")
            ' Closing raises FormClosed, which still consults WasOpen, so the port state is
            ' handled the same way as on a normal close.
            Me.Close()
        End Try

    End Sub

    '----------------------------------------------------------------
    'Form Closing
    '----------------------------------------------------------------

    Private Sub frmAxisDefine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only undoes an Open done by this form, leaving a port opened elsewhere untouched.
        If WasOpen = 0 Then
            frmMain.SerialPort1.Close()
        End If
    End Sub

    '----------------------------------------------------------------
    'Set Axis
    '----------------------------------------------------------------

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An empty box, including one the KeyUp filter cleared, sends nothing and just closes.
        If Not txtChangeAxis.Text = "" Then
            ' The three writes form one line, for example "7" gives "@~7" then a carriage return.
            ' No reply is read.
            frmMain.SerialPort1.Write("@~")
            frmMain.SerialPort1.Write(txtChangeAxis.Text)
            frmMain.SerialPort1.Write(vbCr)
        End If
        Me.Close()
    End Sub

    '----------------------------------------------------------------
    'Cancel Set Axis
    '----------------------------------------------------------------

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    '----------------------------------------------------------------
    'Force Valid Entries in txt Box
    '----------------------------------------------------------------

    Private Sub txtChangeAxis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChangeAxis.KeyUp
        Dim Counter As Short
        Dim IsValid As Boolean
        Dim i As Short

        For Counter = 1 To Len(txtChangeAxis.Text)
            IsValid = False
            For i = 0 To 9
                ' Str returns a leading space for non-negative numbers, so Right(...,1) yields
                ' just the digit "0" to "9".
                If Mid(txtChangeAxis.Text, Counter, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    IsValid = True
                    Exit For
                End If
            Next i
            If Not (IsValid) Then
                ' One bad character wipes the whole entry, for example "1a2" becomes "".
                txtChangeAxis.Text = ""
            End If
        Next Counter
    End Sub
End Class
