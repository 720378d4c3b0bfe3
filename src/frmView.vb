Public Class frmView

    '----------------------------------------------------------------
    'Form Load: read the program stored in the unit
    '----------------------------------------------------------------

    Private Sub frmView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The program is read as UploadProgram reads it: "*0", a wait, then one read. The reply
        ' holds one command a line, ended by a carriage return, and closes with Q. The program in
        ' the editor is not touched.
        If Communications.BufferHasData = True Then
            Communications.ReceiveAscii()
        End If
        frmMain.SerialPort1.Write("@" & SMC_COMM.Axis & "*0" & Chr(13))
        SMC_COMM.Pause(SMC_COMM.DefaultTimeout)
        txtProgram.Text = Replace(Communications.RemoveLF(Communications.ReceiveAscii()), vbCr, vbCrLf)
    End Sub

    '----------------------------------------------------------------
    'Close
    '----------------------------------------------------------------

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
