''' <summary>
''' Sends the "!" query for the current axis when the form loads and shows the reply. With no
''' connection it shows the not-connected message and closes before anything is written to the port.
''' </summary>
Public Class frmErrorCodes

    '----------------------------------------------------------------
    'Form Load
    '----------------------------------------------------------------

    Private Sub frmErrorCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SMC_COMM.Connected = False Then
            Communications.NotConnectedMessage()
            Me.Close()
            Exit Sub
        End If

        ' Unread bytes are drained first so that the read below holds only the reply to "!".
        If Communications.BufferHasData = True Then
            Communications.ReceiveAscii()
        End If
        frmMain.SerialPort1.Write("@" & SMC_COMM.Axis & "!" & vbCr)
        ' The reply is read once, after a fixed 0.05 s wait, with no retry.
        SMC_COMM.Pause(0.05)
        ' Appending keeps the label's designer caption in front of the reply.
        lblErrorCode.Text = lblErrorCode.Text & Communications.ReceiveAscii
    End Sub

    '----------------------------------------------------------------
    'Close
    '----------------------------------------------------------------

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
