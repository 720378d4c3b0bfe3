Imports WindowsApplication1.My

Public Class FileTests

    <Fact>
    Public Sub StartLoadsTheSettingsAndTheWorkingProgram()
        Ui.Run(Sub()
                   Assert.EndsWith(" Version 3.5", MyProject.Forms.frmMain.Text)
                   ' The settings read at start give a baud rate of 38400 and axis 1.
                   Assert.Equal(38400, SMC_COMM.BaudRate)
                   Assert.Equal("1", SMC_COMM.Axis)
                   ' A run in progress holds "0"; a clean close writes "1" back.
                   Assert.Equal("0", SMC_COMM.dsConfig.Tables("Config").Rows(5)(2))
                   Assert.Equal(5, SMC_COMM.dsProgram.Tables("Program").Columns.Count)
                   ' The grid's data source is the same dataset that holds the program.
                   Assert.Same(SMC_COMM.dsProgram, MyProject.Forms.frmMain.dgView.DataSource)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewEmptiesTheProgram()
        Ui.Run(Sub()
                   SMC_COMM.Add_Command("A1000", "")
                   Ui.NewProgram()
                   Assert.Equal(0, SMC_COMM.dsProgram.Tables("Program").Rows.Count)
                   ' The program name is compared with forward slashes, since it may hold
                   ' backslashes as separators.
                   Assert.Equal(IO.Path.Combine(Ui.Folder, "temp.accdb"), SMC_COMM.ProgramName.Replace("\", "/"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsThenOpenGivesBackEveryRow()
        ' A unique file under the temp folder, so a run never meets an earlier save.
        Dim Saved As String = IO.Path.Combine(IO.Path.GetTempPath(), "saved-" & Guid.NewGuid().ToString("N") & ".accdb")
        Ui.Run(Sub()
                   Ui.NewProgram()
                   SMC_COMM.Add_Command("A1000", "ramp")
                   SMC_COMM.Add_Command("N400" & vbCr & "@1G", "")
                   SMC_COMM.Add_Command("Q", "")
                   SMC_COMM.UpdateAddress()
                   ' NeedToSave is set here, so the save must be what clears it.
                   SMC_COMM.NeedToSave = True
               End Sub)
        ' Save As is posted because its file dialog blocks; Finish answers it with Save and the
        ' chosen path.
        Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.mnuSaveProgramAs.PerformClick()), "Save", Saved)
        Ui.Run(Sub()
                   Assert.False(SMC_COMM.NeedToSave)
                   ' New empties the program before Open, so the rows checked below can only come
                   ' from the saved file.
                   MyProject.Forms.frmMain.cmdNew.PerformClick()
               End Sub)
        Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.cmdOpen.PerformClick()), "Open", Saved)
        Ui.Run(Sub()
                   Assert.Equal(Saved, SMC_COMM.ProgramName)
                   Assert.Equal({"A1000", "N400" & vbCr & "@1G", "Q"}, Ui.Commands())
                   Assert.Equal("ramp", SMC_COMM.dsProgram.Tables("Program").Rows(0)(4))
                   Assert.Equal({0L, 5L, 12L}, Ui.Addresses())
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingStaysOpenWhenTheAskedForSaveIsCancelled()
        ' The event arguments are kept here, so their Cancel flag can be read after the handler
        ' has run.
        Dim Closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Ui.Run(Sub()
                   SMC_COMM.Add_Command("A1000", "")
                   SMC_COMM.NeedToSave = True
               End Sub)
        ' The form's closing event as the window's close button raises it, without the close itself.
        Dim Posted = Ui.Post(Sub() Ui.Raise(MyProject.Forms.frmMain, "OnFormClosing", Closing))
        ' Yes answers whether to save, and the save dialog that follows is then cancelled.
        Ui.Answer("Yes")
        Ui.Finish(Posted, "Cancel")
        Assert.True(Closing.Cancel)
        Ui.Run(Sub()
                   Assert.True(SMC_COMM.NeedToSave)
                   ' Cleared so that no later test is asked to save.
                   SMC_COMM.NeedToSave = False
               End Sub)
    End Sub
End Class
