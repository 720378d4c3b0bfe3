Imports WindowsApplication1.My

''' <summary>Sends programs to the controller stand-in and reads them back.</summary>
Public Class ProgramTests

    ''' <summary>Writes a program with a label, a loop and a jump to it, and sends it.</summary>
    Private Shared Sub SendProgram()
        DeviceTests.Connect()
        Ui.Run(Sub()
                   Ui.NewProgram()
                   ' The third row holds two commands split by a carriage return; the view later
                   ' lists them as N400 and G, with no @1.
                   For Each Command As String In {"A2500", "LSTART", "N400" & vbCr & "@1G", "O1=1", "<START_3", "XSTART", "Q"}
                       SMC_COMM.Add_Command(Command, "")
                   Next
                   ' UpdateAddress sets each row's byte address, and the sent jumps use those
                   ' addresses (see the upload test's numbers).
                   SMC_COMM.UpdateAddress()
                   MyProject.Forms.frmMain.cmdSend.PerformClick()
               End Sub)
        ' frmSend closes itself when the send ends, so waiting for it here means later steps see a
        ' finished send.
        Ui.WaitUntilClosed("frmSend")
    End Sub

    <Fact>
    Public Sub ViewListsTheProgramSent()
        SendProgram()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.cmdView.PerformClick()
                   ' Labels stay in the editor; jumps go out with the label's byte address.
                   Assert.Equal({"A2500", "N400", "G", "O1=1", "<5_3", "X5", "Q"}, Split(MyProject.Forms.frmView.txtProgram.Text, vbCrLf))
                   MyProject.Forms.frmView.cmdClose.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub UploadGivesBackTheProgramSent()
        SendProgram()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.cmdNew.PerformClick()
                   MyProject.Forms.frmMain.cmdUpload.PerformClick()
                   ' The upload leaves unsaved changes; clearing the flag keeps a later New from
                   ' asking about them.
                   SMC_COMM.NeedToSave = False
                   ' Uploaded code has no label names, so LSTART comes back as L5, while row three
                   ' keeps its @1 label.
                   Assert.Equal({"A2500", "L5", "N400" & vbCr & "@1G", "O1=1", "<5_3", "X5", "Q"}, Ui.Commands())
                   ' The addresses give each row's size: A2500 5, L5 0, the N400/@1G row 7, O1=1
                   ' 3, <5_3 5, X5 4, so the label row shares address 5 with the row after it.
                   Assert.Equal({0L, 5L, 5L, 12L, 15L, 20L, 24L}, Ui.Addresses())
               End Sub)
    End Sub

    <Fact>
    Public Sub AProgramOverTheMemorySizeIsNotSent()
        DeviceTests.Connect()
        ' 410 five-byte commands take 2050 bytes, 4 more than the unit holds.
        Dim Posted = Ui.Post(Sub()
                                 Ui.NewProgram()
                                 For Row As Integer = 1 To 410
                                     SMC_COMM.Add_Command("A1000", "")
                                 Next
                                 SMC_COMM.UpdateAddress()
                             End Sub)
        Assert.Contains("Warning: Program size exceeds avaialable memory.", Ui.Finish(Posted, "OK"))
        Ui.Run(Sub() Assert.Equal("Memory: 2050 of 2046 bytes used.", MyProject.Forms.frmMain.lblBytesUsed.Text))
        ' Send refuses with its own dialog while the program is over size.
        Assert.Contains("The program cannot be sent", Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.cmdSend.PerformClick()), "OK"))

        ' A program of exactly the memory size still goes.
        Ui.Run(Sub()
                   SMC_COMM.dsProgram.Tables("Program").Rows.RemoveAt(0)
                   SMC_COMM.dsProgram.Tables("Program").Rows.RemoveAt(0)
                   ' Removing two A1000 rows frees 10 bytes (2050 to 2040), so H1 and T1 together
                   ' take 6 to reach 2046.
                   SMC_COMM.Add_Command("H1", "")
                   SMC_COMM.Add_Command("T1", "")
                   SMC_COMM.UpdateAddress()
                   Assert.Equal("Memory: 2046 of 2046 bytes used.", MyProject.Forms.frmMain.lblBytesUsed.Text)
                   ' At exactly 2046 of 2046 the code may still be sent, so the limit is
                   ' inclusive.
                   Assert.True(SMC_COMM.CodeOKToSend)
               End Sub)
    End Sub
End Class
