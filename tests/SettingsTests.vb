Imports Mono.Data.Sqlite
Imports WindowsApplication1.My

''' <summary>
''' Drives the settings dialogs, then checks both the stored config file and how Connect behaves
''' with the stored values.
''' </summary>
Public Class SettingsTests

    ''' <summary>Reads config row Row, column 2, from the file itself.</summary>
    Friend Shared Function StoredSetting(ByVal Row As Integer, Optional ByVal Folder As String = Nothing) As String
        ' With no folder given, it reads the config.smc in the program's own folder.
        Using Connection As New SqliteConnection("Data Source=" & IO.Path.Combine(If(Folder, Ui.Folder), "config.smc"))
            Connection.Open()
            Dim Query As New SqliteCommand("SELECT Value FROM tblMain WHERE ID = @id", Connection)
            ' tblMain IDs start at 1, so setting 0 (port) is ID 1, setting 1 (baud) is ID 2 and
            ' setting 2 (axis) is ID 3.
            Query.Parameters.AddWithValue("@id", Row + 1)
            Return CStr(Query.ExecuteScalar())
        End Using
    End Function

    Private Shared Sub ChoosePort(ByVal Port As String, ByVal Baud As String, ByVal Button As String)
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuCommSettings.PerformClick()
                   MyProject.Forms.frmCommSelect.cboComport.Text = Port
                   MyProject.Forms.frmCommSelect.cboBaudRate.SelectedItem = Baud
                   ' Any button text other than OK presses Cancel.
                   If Button = "OK" Then MyProject.Forms.frmCommSelect.cmdOK.PerformClick() Else MyProject.Forms.frmCommSelect.cmdCancel.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ComPortSettingsAreSavedAndUsedByConnect()
        DeviceTests.Connect()
        ChoosePort("/tmp/no-such-port", "9600", "Cancel")
        ' Cancel keeps the port that was stored before.
        Assert.Equal("/tmp/ttySMC60", StoredSetting(0))

        ChoosePort("/tmp/no-such-port", "9600", "OK")
        Assert.Equal("/tmp/no-such-port", StoredSetting(0))
        Assert.Equal("9600", StoredSetting(1))
        ' Posted because Connect opens two dialogs in turn: the port-open error, answered by
        ' Answer, then the failed-connect message, answered by Finish.
        Dim Posted = Ui.Post(Sub() MyProject.Forms.frmMain.cmdConnect.PerformClick())
        Assert.Contains("Error Opening /tmp/no-such-port", Ui.Answer("OK"))
        Assert.Contains("The unit did not CONNECT.", Ui.Finish(Posted, "OK"))
        Ui.Run(Sub() Assert.Equal("The Unit is NOT Connected", MyProject.Forms.frmMain.lblConnected.Text))

        ' Going back to the working port at 38400 leaves the unit reachable for the tests that
        ' follow.
        ChoosePort("/tmp/ttySMC60", "38400", "OK")
        DeviceTests.Connect()
        Ui.Run(Sub() Assert.Equal("The Unit is Connected", MyProject.Forms.frmMain.lblConnected.Text))
    End Sub

    ''' <summary>
    ''' Setup > Define Axis gives the unit axis n, then Setup > Select Axis points the program at it,
    ''' and Connect reaches the unit there. Returns the axis the unit had.
    ''' </summary>
    Private Shared Function MoveToAxis(ByVal Axis As String) As String
        Dim Defined As String = ""
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuDefineAxis.PerformClick()
                   ' Read on the program's thread before the change, so it shows the unit's old
                   ' axis.
                   Defined = MyProject.Forms.frmAxisDefine.lblCurrentAxis.Text
                   MyProject.Forms.frmAxisDefine.txtChangeAxis.Text = Axis
                   MyProject.Forms.frmAxisDefine.cmdOK.PerformClick()
                   MyProject.Forms.frmMain.mnuSelectAxis.PerformClick()
                   MyProject.Forms.frmAxisSelect.txtSelectAxis.Text = Axis
                   MyProject.Forms.frmAxisSelect.cmdOK.PerformClick()
                   Assert.Equal(Axis, SMC_COMM.Axis)
                   ' The main tab is selected first, since a button on a hidden tab cannot be
                   ' selected and PerformClick does nothing.
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 0
                   MyProject.Forms.frmMain.cmdConnect.PerformClick()
                   Assert.Equal("The Unit is Connected", MyProject.Forms.frmMain.lblConnected.Text)
               End Sub)
        Assert.Equal(Axis, StoredSetting(2))
        Return Defined
    End Function

    <Fact>
    Public Sub DefineAndSelectAxisMoveTheUnitAndTheProgramToIt()
        DeviceTests.Connect()
        Assert.Equal("Current Axis Definition:1", MoveToAxis("2"))
        ' The second move goes back to axis 1, so later tests find the unit where they started.
        Assert.Equal("Current Axis Definition:2", MoveToAxis("1"))
    End Sub
End Class
