Imports WindowsApplication1.My

''' <summary>Talks to the controller stand-in that stubs/device.sh starts on /tmp/ttySMC60.</summary>
Public Class DeviceTests

    ''' <summary>
    ''' Selects the first tab and connects only if no connection is open yet, so any test can call
    ''' it whatever ran before it.
    ''' </summary>
    Friend Shared Sub Connect()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 0
                   If Not SMC_COMM.Connected Then MyProject.Forms.frmMain.cmdConnect.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Types a value into a box and presses the button that sends it.</summary>
    Private Shared Sub Send(ByVal Box As TextBox, ByVal Button As Button, ByVal Value As String)
        ' The box text is set directly, and then the button's click handler runs.
        Box.Text = Value
        Button.PerformClick()
    End Sub

    <Fact>
    Public Sub ConnectShowsTheUnitAndItsVersion()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 0
                   ' Connect is pressed even if a connection is already open; the version and
                   ' revision shown are those the unit on /tmp/ttySMC60 reports.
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
                   ' Each box is unchecked first, so that the simulated click turns it on.
                   Main.chkOutput3.Checked = False
                   Ui.Click(Main.chkOutput3)
                   Main.chkOutput8.Checked = False
                   Ui.Click(Main.chkOutput8)
                   ' Outputs 3 and 8 match bits 2 and 7, so the unit answers 4 + 128 = 132.
                   Main.cmdVerifyParameters.PerformClick()
                   Assert.Equal("Acceleration: 2500", Main.lblAcceleration.Text)
                   ' The outputs come back as one number, 132, and are decoded bit by bit.
                   Assert.Equal({False, False, True, False, False, False, False, True},
                                {Main.chkOutput1.Checked, Main.chkOutput2.Checked, Main.chkOutput3.Checked, Main.chkOutput4.Checked,
                                 Main.chkOutput5.Checked, Main.chkOutput6.Checked, Main.chkOutput7.Checked, Main.chkOutput8.Checked})
               End Sub)
    End Sub

    <Fact>
    Public Sub VerifyOfAUnitThatDoesNotAnswerClearsTheInputsAndGivesBackTheMenus()
        Connect()
        ' A second pty pair whose other end nobody reads stands for a unit that has gone quiet.
        Dim Port As String = "/tmp/ttyQuiet-" & Guid.NewGuid().ToString("N")
        ' socat links two raw ptys to each other, and nothing reads the second end, so whatever
        ' the program writes gets no answer.
        Dim Quiet As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & Port & "-other") With {.UseShellExecute = False})
        Try
            ' socat makes the links in the background, so the test waits until both exist before
            ' opening one.
            Do Until IO.File.Exists(Port) AndAlso IO.File.Exists(Port & "-other")
                Threading.Thread.Sleep(100)
            Loop
            Ui.Run(Sub()
                       Dim Main = MyProject.Forms.frmMain
                       ' Input 1 is checked beforehand, so that its clearing shows the unanswered
                       ' verify was handled.
                       Main.chkInput1.Checked = True
                       ' The form's own port is closed and reopened on the quiet pty, so verify
                       ' talks to a unit that never replies.
                       Main.SerialPort1.Close()
                       Main.SerialPort1.PortName = Port
                       Main.SerialPort1.Open()
                       Try
                           Main.cmdVerifyParameters.PerformClick()
                       Finally
                           ' The port on /tmp/ttySMC60 is put back in a Finally, so later tests
                           ' still reach the unit even if verify throws.
                           Main.SerialPort1.Close()
                           Main.SerialPort1.PortName = "/tmp/ttySMC60"
                           Main.SerialPort1.Open()
                       End Try
                       ' With no reply, the label keeps only its caption, the inputs are cleared
                       ' and the File menu is usable again.
                       Assert.Equal("Acceleration: ", Main.lblAcceleration.Text)
                       Assert.False(Main.chkInput1.Checked)
                       Assert.True(Main.mnuFile.Enabled)
                   End Sub)
        Finally
            ' The socat process and both links are removed, so no stray pty is left in /tmp.
            Quiet.Kill()
            IO.File.Delete(Port)
            IO.File.Delete(Port & "-other")
        End Try
    End Sub

    <Fact>
    Public Sub DisconnectedCommandsShowTheNotConnectedMessage()
        Connect()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuDisconnect.PerformClick()
                   Assert.Equal("The Unit is NOT Connected", MyProject.Forms.frmMain.lblConnected.Text)
                   Assert.False(MyProject.Forms.frmMain.SerialPort1.IsOpen)
               End Sub)
        ' The commands are posted rather than run, since each raises a message box; Finish is
        ' handed OK and returns the text that was shown.
        Dim Shown As String = Ui.Finish(Ui.Post(Sub()
                                                     ' Tab 3 holds the program commands, whose Send
                                                     ' button this is.
                                                     MyProject.Forms.frmMain.TabControl1.SelectedIndex = 3
                                                     MyProject.Forms.frmMain.cmdSend.PerformClick()
                                                 End Sub), "OK")
        Assert.Contains("The PCL601 unit is not connected!", Shown)
        Shown = Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.mnuErrorCode.PerformClick()), "OK")
        Assert.Contains("The PCL601 unit is not connected!", Shown)
        ' Reconnects, so the tests after this one find the unit connected.
        Connect()
    End Sub

    <Fact>
    Public Sub ErrorCodeReaderShowsTheUnitsCode()
        Connect()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuErrorCode.PerformClick()
                   ' The unit on /tmp/ttySMC60 reports error code 0.
                   Assert.Equal("Error Code: 0", MyProject.Forms.frmErrorCodes.lblErrorCode.Text)
                   MyProject.Forms.frmErrorCodes.cmdOK.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub EncoderTabVerifyShowsTheValuesJustSent()
        Connect()
        Ui.Run(Sub()
                   Dim Main = MyProject.Forms.frmMain
                   Main.TabControl1.SelectedIndex = 1
                   ' Tab 1 is the encoder tab, and its Auto ON option is clicked as a user would.
                   Ui.Click(Main.optEncoderOn)
                   ' Encoder Auto ON shows this tab's retries note, not the first tab's "2".
                   Assert.True(Main.Label1.Visible)
                   ' Each value is typed into its box and sent with that box's own button; the
                   ' verify below must read back all eight.
                   Send(Main.txtSendDelay, Main.cmdSendDelay, "250")
                   Send(Main.txtSendRatio, Main.cmdSendRatio, "1.5")
                   Send(Main.txtSendRetries, Main.cmdSendRetries, "3")
                   Send(Main.txtSendWindow, Main.cmdSendWindow, "12")
                   Send(Main.txtSendOutputPosition, Main.cmdSendOutputPosition, "100")
                   Send(Main.txtSendStepsBetweenOutputs, Main.cmdSendStepsBetweenOutputs, "200")
                   Send(Main.txtSendNumberOfOutputs, Main.cmdSendNumberOfOutputs, "4")
                   Send(Main.txtSendRegistrationIndex, Main.cmdSendRegistrationIndex, "5000")
                   ' Encoder Auto ON is cleared before verify, so if it is checked afterwards,
                   ' that comes from the unit's answer.
                   Main.optEncoderOn.Checked = False
                   Main.cmdVerifyParameters1.PerformClick()
                   Assert.True(Main.optEncoderOn.Checked)
                   Assert.Equal({"Encoder Delay: 250", "Motor Ratio: 1.5", "Encoder Retries: 3", "Encoder Window: 12", "1st Output Position: 100",
                                 "Steps Between Outputs: 200", "# of Output Counts: 4", "Registration Index: 5000"},
                                {Main.lblEncoderDelay.Text, Main.lblMotorRatio.Text, Main.lblEncoderRetries.Text, Main.lblEncoderWindow.Text,
                                 Main.lblOutputPosition.Text, Main.lblOutputSteps.Text, Main.lblOutputCounts.Text, Main.lblRegistrationIndex.Text})
                   ' Back on the first tab, that tab's own note is the one shown.
                   Main.TabControl1.SelectedIndex = 0
                   Assert.True(Main.Label18.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnalogTabVerifyShowsTheLimitsJustSent()
        Connect()
        Ui.Run(Sub()
                   Dim Main = MyProject.Forms.frmMain
                   ' Tab 2 takes the analog speed and position limits, low and high, and each is
                   ' sent with its own button.
                   Main.TabControl1.SelectedIndex = 2
                   Send(Main.txtAnalogSpeedLow, Main.cmdAnalogSpeedLow, "200")
                   Send(Main.txtAnalogSpeedHigh, Main.cmdAnalogSpeedHigh, "3000")
                   Send(Main.txtAnalogPositionLow, Main.cmdAnalogPositionLow, "100")
                   Send(Main.txtAnalogPositionHigh, Main.cmdAnalogPositionHigh, "900")
                   ' This tab's own verify button reads back the four limits.
                   Main.cmdVerifyParameters2.PerformClick()
                   Assert.Equal({"Analog Speed Lower: 200", "Analog Speed Upper: 3000", "Analog Position Lower: 100", "Analog Position Upper: 900"},
                                {Main.lblAnalogSpeedLower.Text, Main.lblAnalogSpeedUpper.Text, Main.lblAnalogPositionLower.Text, Main.lblAnalogPositionUpper.Text})
               End Sub)
    End Sub
End Class
