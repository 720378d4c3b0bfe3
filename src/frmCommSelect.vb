Imports System.Data.OleDb
Public Class frmCommSelect

    '----------------------------------------------------------------
    'Form Load
    '----------------------------------------------------------------

    Private Sub frmCommSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCurrentPort.Text = "Current Port: " & SMC_COMM.Comport & ", " & SMC_COMM.BaudRate & " Baud"
        ' The list offers the ports the system knows; any other port name can be typed in.
        cboComport.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        cboComport.Text = SMC_COMM.Comport
        cboBaudRate.SelectedItem = CStr(SMC_COMM.BaudRate)
    End Sub

    '----------------------------------------------------------------
    'Select Com Port
    '----------------------------------------------------------------

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An empty port name or baud rate leaves the settings and the database unchanged. The
        ' port is always N, 8, 1; the new settings are used on the next Connect.
        If Not cboComport.Text = "" And Not cboBaudRate.Text = "" Then
            SMC_COMM.Comport = cboComport.Text
            SMC_COMM.BaudRate = CInt(cboBaudRate.Text)

            'Edits the Database
            SMC_COMM.dsConfig.Tables("Config").Rows(0).Item(2) = SMC_COMM.Comport
            SMC_COMM.dsConfig.Tables("Config").Rows(1).Item(2) = CStr(SMC_COMM.BaudRate)
            Dim cbConfig As New OleDbCommandBuilder(SMC_COMM.daConfig)
            SMC_COMM.daConfig.Update(SMC_COMM.dsConfig, "Config")
        End If

        Me.Close()

    End Sub

    '----------------------------------------------------------------
    'Cancel Select Com Port
    '----------------------------------------------------------------

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
