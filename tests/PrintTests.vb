Imports WindowsApplication1.My

''' <summary>Prints to the cups-pdf printer that stubs/printer.sh sets up; pages land in /tmp/cups-pdf.</summary>
Public Class PrintTests
    Const Pages As String = "/tmp/cups-pdf"

    Private Shared Function PdfText(ByVal File As String) As String
        Return Ui.Output("pdftotext", "-layout """ & File & """ -")
    End Function

    <Fact>
    Public Sub PrintListsEveryRowOverPagesAndEachJobStartsAtRowOne()
        Ui.Run(Sub()
                   SMC_COMM.NeedToSave = False
                   MyProject.Forms.frmMain.cmdNew.PerformClick()
               End Sub)
        Assert.Contains("Cannot change empty program", Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.cmdPrint.PerformClick()), "OK"))

        Ui.Run(Sub()
                   For Row As Integer = 1 To 79
                       SMC_COMM.Add_Command("A" & (1000 + Row), "")
                   Next
                   SMC_COMM.Add_Command("Q", "")
                   SMC_COMM.UpdateAddress()
               End Sub)
        Dim Before As String() = IO.Directory.GetFiles(Pages)
        Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.cmdPrint.PerformClick()), "OK")
        Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.mnuPrint.PerformClick()), "OK")

        Dim Jobs As String() = {}
        Dim Deadline As Date = Now.AddSeconds(60)
        Do While Jobs.Length < 2 AndAlso Now < Deadline
            Threading.Thread.Sleep(500)
            Jobs = IO.Directory.GetFiles(Pages).Except(Before).Where(Function(f) PdfText(f).Contains("bytes used.")).ToArray()
        Loop
        Assert.Equal(2, Jobs.Length)
        For Each Job As String In Jobs
            Dim Text As String = PdfText(Job)
            ' pdftotext ends each page with a form feed.
            Assert.True(Text.Split(ChrW(12)).Length - 1 >= 2, "one page only")
            For Row As Integer = 1 To 79
                Assert.Contains("Acceleration=" & (1000 + Row), Text)
            Next
            Assert.Contains("End of program", Text)
            Assert.Contains("Memory: 397 of 2046 bytes used.", Text)
        Next
    End Sub
End Class
