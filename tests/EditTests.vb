Imports WindowsApplication1.My

''' <summary>Edits a program through frmCommands, as the program tab's buttons open it.</summary>
Public Class EditTests

    ''' <summary>Selects a row, presses a button that opens frmCommands, fills it in and presses OK.</summary>
    Private Shared Sub Edit(ByVal Row As Integer, ByVal Button As Func(Of frmMain, Button), ByVal Fill As Action(Of frmCommands))
        Dim Posted = Ui.Post(Sub()
                                 Dim Main = MyProject.Forms.frmMain
                                 Main.dgView.ClearSelection()
                                 If Row >= 0 Then Main.dgView.Rows(Row).Selected = True
                                 Button(Main).PerformClick()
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
                   SMC_COMM.NeedToSave = False
                   MyProject.Forms.frmMain.cmdNew.PerformClick()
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
        ' The thumbwheel row opens on its own tab with its comment, and keeps it.
        Edit(2, Function(m) m.cmdChange, Sub(c) c.optThumbwheelOff.Checked = True)
        Ui.Run(Sub()
                   Dim Rows = SMC_COMM.dsProgram.Tables("Program").Rows
                   Assert.Equal({"A2500", "B100", "/0"}, Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))))
                   Assert.Equal({0L, 5L, 9L}, Rows.Cast(Of DataRow).Select(Function(r) CLng(r(1))))
                   Assert.Equal("wheel on", Rows(2)(4))
                   Assert.Equal("Memory: 12 of 2046 bytes used.", MyProject.Forms.frmMain.lblBytesUsed.Text)
                   MyProject.Forms.frmMain.dgView.ClearSelection()
                   MyProject.Forms.frmMain.dgView.Rows(0).Selected = True
                   MyProject.Forms.frmMain.cmdDelete.PerformClick()
                   Assert.Equal({"B100", "/0"}, Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))))
                   Assert.Equal({0L, 4L}, Rows.Cast(Of DataRow).Select(Function(r) CLng(r(1))))
                   Assert.Equal("Memory: 7 of 2046 bytes used.", MyProject.Forms.frmMain.lblBytesUsed.Text)
                   SMC_COMM.NeedToSave = False
               End Sub)
    End Sub
End Class
