Imports WindowsApplication1.My

''' <summary>Talks to the controller stand-in that stubs/device.sh starts on /tmp/ttySMC60.</summary>
Public Class DeviceTests

    Friend Shared Sub Connect()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 0
                   If Not SMC_COMM.Connected Then MyProject.Forms.frmMain.cmdConnect.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheUnitAndItsVersion()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 0
                   MyProject.Forms.frmMain.cmdConnect.PerformClick()
                   Assert.True(SMC_COMM.Connected)
                   Assert.Equal("The Unit is Connected", MyProject.Forms.frmMain.lblConnected.Text)
                   Assert.Equal("Version: SMC60, Revision: 2.00", MyProject.Forms.frmMain.lblVersion.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VerifyShowsTheValuesJustSent()
        Connect()
        Ui.Run(Sub()
                   Dim Main = MyProject.Forms.frmMain
                   Main.txtSendAccel.Text = "2500"
                   Main.cmdSendAccel.PerformClick()
                   Main.chkOutput3.Checked = False
                   Ui.Click(Main.chkOutput3)
                   Main.chkOutput8.Checked = False
                   Ui.Click(Main.chkOutput8)
                   Main.cmdVerifyParameters.PerformClick()
                   Assert.Equal("Acceleration: 2500", Main.lblAcceleration.Text)
                   ' The outputs come back as one number, 132, and are decoded bit by bit.
                   Assert.Equal({False, False, True, False, False, False, False, True},
                                {Main.chkOutput1.Checked, Main.chkOutput2.Checked, Main.chkOutput3.Checked, Main.chkOutput4.Checked,
                                 Main.chkOutput5.Checked, Main.chkOutput6.Checked, Main.chkOutput7.Checked, Main.chkOutput8.Checked})
               End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectedCommandsShowTheNotConnectedMessage()
        Connect()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuDisconnect.PerformClick()
                   Assert.Equal("The Unit is NOT Connected", MyProject.Forms.frmMain.lblConnected.Text)
                   Assert.False(MyProject.Forms.frmMain.SerialPort1.IsOpen)
               End Sub)
        Dim Shown As String = Ui.Finish(Ui.Post(Sub()
                                                     MyProject.Forms.frmMain.TabControl1.SelectedIndex = 3
                                                     MyProject.Forms.frmMain.cmdSend.PerformClick()
                                                 End Sub), "OK")
        Assert.Contains("The PCL601 unit is not connected!", Shown)
        Shown = Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.mnuErrorCode.PerformClick()), "OK")
        Assert.Contains("The PCL601 unit is not connected!", Shown)
        Connect()
    End Sub

    <Fact>
    Public Sub ErrorCodeReaderShowsTheUnitsCode()
        Connect()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuErrorCode.PerformClick()
                   Assert.Equal("Error Code: 0", MyProject.Forms.frmErrorCodes.lblErrorCode.Text)
                   MyProject.Forms.frmErrorCodes.cmdOK.PerformClick()
               End Sub)
    End Sub
End Class
