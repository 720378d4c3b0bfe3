Imports WindowsApplication1.My

''' <summary>Edits a program through frmCommands, as the program tab's buttons open it.</summary>
Public Class EditTests

    ''' <summary>Selects only this row of the grid, or none for -1, as a click on it does.</summary>
    Private Shared Sub SelectRow(ByVal Row As Integer)
        MyProject.Forms.frmMain.dgView.ClearSelection()
        If Row >= 0 Then MyProject.Forms.frmMain.dgView.Rows(Row).Selected = True
    End Sub

    ''' <summary>Selects a row, presses a button that opens frmCommands, fills it in and presses OK.</summary>
    Private Shared Sub Edit(ByVal Row As Integer, ByVal Button As Func(Of frmMain, Button), ByVal Fill As Action(Of frmCommands))
        Dim Posted = Ui.Post(Sub()
                                 SelectRow(Row)
                                 Button(MyProject.Forms.frmMain).PerformClick()
                             End Sub)
        ' Runs in the dialog's modal loop.
        Ui.Run(Sub()
                   Fill(MyProject.Forms.frmCommands)
                   MyProject.Forms.frmCommands.cmdOK.PerformClick()
               End Sub)
        Ui.Finish(Posted)
    End Sub

    <Fact>
    Public Sub AddInsertChangeAndDeleteKeepTheAddresses()
        Ui.Run(Sub()
                   Ui.NewProgram()
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 3
               End Sub)
        Edit(-1, Function(m) m.cmdAdd, Sub(c)
                                          c.optAcceleration.Checked = True
                                          c.txtAcceleration.Text = "2500"
                                      End Sub)
        Edit(-1, Function(m) m.cmdAdd, Sub(c)
                                          c.TabControl1.SelectedIndex = 2
                                          c.optThumbwheelOn.Checked = True
                                          c.txtComment2.Text = "wheel on"
                                      End Sub)
        Edit(1, Function(m) m.cmdInsert, Sub(c)
                                             c.optBaseSpeed.Checked = True
                                             c.txtBaseSpeed.Text = "100"
                                         End Sub)
        ' The thumbwheel row opens on its own tab with its comment, and keeps it. After the
        ' motion row's Insert, only that tab's page shows: the Motion page is hidden.
        Dim Pages As Boolean() = Nothing
        Edit(2, Function(m) m.cmdChange, Sub(c)
                                             Pages = {c.TabPage3.Visible, c.TabPage1.Visible}
                                             c.optThumbwheelOff.Checked = True
                                         End Sub)
        Ui.Run(Sub()
                   Assert.Equal({True, False}, Pages)
                   Assert.Equal({"A2500", "B100", "/0"}, Ui.Commands())
                   Assert.Equal({0L, 5L, 9L}, Ui.Addresses())
                   Assert.Equal("wheel on", SMC_COMM.dsProgram.Tables("Program").Rows(2)(4))
                   Assert.Equal("Memory: 12 of 2046 bytes used.", MyProject.Forms.frmMain.lblBytesUsed.Text)
                   SelectRow(0)
                   MyProject.Forms.frmMain.cmdDelete.PerformClick()
                   Assert.Equal({"B100", "/0"}, Ui.Commands())
                   Assert.Equal({0L, 4L}, Ui.Addresses())
                   Assert.Equal("Memory: 7 of 2046 bytes used.", MyProject.Forms.frmMain.lblBytesUsed.Text)
                   SMC_COMM.NeedToSave = False
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeLoadsLoopRowsAndPositionsTakeAMinusSign()
        Ui.Run(Sub()
                   Ui.NewProgram()
                   MyProject.Forms.frmMain.TabControl1.SelectedIndex = 3
                   SMC_COMM.Add_Command(">12_5", "")
                   SMC_COMM.Add_Command("<3_100", "")
                   SMC_COMM.UpdateAddress()
               End Sub)
        ' OK builds each loop row again from the label and count that Change loaded.
        Edit(0, Function(m) m.cmdChange, Sub(c) Return)
        Edit(1, Function(m) m.cmdChange, Sub(c) Return)
        Edit(-1, Function(m) m.cmdAdd, Sub(c)
                                          c.optGoAbsolute.Checked = True
                                          c.txtGoAbsolute.Text = "-500"
                                          Ui.Raise(c.txtGoAbsolute, "OnKeyUp", New KeyEventArgs(Keys.D0))
                                      End Sub)
        Edit(-1, Function(m) m.cmdAdd, Sub(c)
                                          c.optSetPosition.Checked = True
                                          c.txtSetPosition.Text = "-20"
                                          Ui.Raise(c.txtSetPosition, "OnKeyUp", New KeyEventArgs(Keys.D0))
                                      End Sub)
        Ui.Run(Sub()
                   Assert.Equal({">12_5", "<3_100", "P-500" & vbCr & "@1G", "Z-20"}, Ui.Commands())
                   SMC_COMM.NeedToSave = False
               End Sub)
    End Sub
End Class
