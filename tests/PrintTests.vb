Imports WindowsApplication1.My

''' <summary>Prints to the cups-pdf printer that stubs/printer.sh sets up; pages land in /tmp/cups-pdf.</summary>
Public Class PrintTests
    ''' <summary>
    ''' Folder where the cups-pdf printer writes each job as a PDF file.
    ''' </summary>
    Const Pages As String = "/tmp/cups-pdf"

    ''' <summary>
    ''' Extracts a PDF's text with its layout kept; the trailing dash sends it to standard output,
    ''' which Ui.Output returns.
    ''' </summary>
    Private Shared Function PdfText(ByVal File As String) As String
        Return Ui.Output("pdftotext", "-layout """ & File & """ -")
    End Function

    <Fact>
    Public Sub PrintListsEveryRowOverPagesAndEachJobStartsAtRowOne()
        Ui.Run(Sub()
                   Ui.NewProgram()
               End Sub)
        Assert.Contains("Cannot change empty program", Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.cmdPrint.PerformClick()), "OK"))

        Ui.Run(Sub()
                   ' 79 Acceleration rows plus the closing Q make 80 rows, more than one page
                   ' holds.
                   For Row As Integer = 1 To 79
                       SMC_COMM.Add_Command("A" & (1000 + Row), "")
                   Next
                   SMC_COMM.Add_Command("Q", "")
                   SMC_COMM.UpdateAddress()
               End Sub)
        ' Files already in the folder are set aside, so only this test's two jobs are counted.
        Dim Before As String() = IO.Directory.GetFiles(Pages)
        Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.cmdPrint.PerformClick()), "OK")
        Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.mnuPrint.PerformClick()), "OK")

        Dim Jobs As String() = {}
        Dim Deadline As Date = Now.AddSeconds(60)
        Do While Jobs.Length < 2 AndAlso Now < Deadline
            Threading.Thread.Sleep(500)
            ' A PDF counts only once its text reaches the memory line, so a file still being
            ' written is passed over until a later poll.
            Jobs = IO.Directory.GetFiles(Pages).Except(Before).Where(Function(f) PdfText(f).Contains("bytes used.")).ToArray()
        Loop
        Assert.Equal(2, Jobs.Length)
        For Each Job As String In Jobs
            Dim Text As String = PdfText(Job)
            ' pdftotext ends each page with a form feed.
            Assert.True(Text.Split(ChrW(12)).Length - 1 >= 2, "one page only")
            ' Every row must appear in each job; this fails if the second job goes on from where
            ' the first one stopped.
            For Row As Integer = 1 To 79
                Assert.Contains("Acceleration=" & (1000 + Row), Text)
            Next
            Assert.Contains("End of program", Text)
            Assert.Contains("Memory: 397 of 2046 bytes used.", Text)
        Next
    End Sub

    <Fact>
    Public Sub PrintOfAFullPageWithAnEmptyCellGivesBackTheMenus()
        Dim Main As frmMain = Nothing
        Dim Controller As Drawing.Printing.PrintController = Nothing
        ' PreviewPrintController renders the pages in memory instead of sending them to a printer,
        ' and keeps them so they can be counted.
        Dim Preview As New Drawing.Printing.PreviewPrintController()
        Ui.Run(Sub()
                   Main = MyProject.Forms.frmMain
                   Ui.NewProgram()
                   ' Rows sit 17 apart from 102, down to 50 above the page's foot: fill the page exactly.
                   Dim Bottom As Integer = Main.PrintDocument.DefaultPageSettings.PaperSize.Height - 50
                   ' For a paper height of 1100, Bottom is 1050, and (1050 - 119) \ 17 + 1 = 55
                   ' rows.
                   For Row As Integer = 1 To (Bottom - 119) \ 17 + 1
                       SMC_COMM.Add_Command("A" & (1000 + Row), "")
                   Next
                   SMC_COMM.UpdateAddress()
                   ' The first row's comment cell is set to DBNull, so the print meets an empty
                   ' cell.
                   SMC_COMM.dsProgram.Tables("Program").Rows(0)(4) = DBNull.Value
                   Controller = Main.PrintDocument.PrintController
                   Main.PrintDocument.PrintController = Preview
               End Sub)
        Try
            Ui.Finish(Ui.Post(Sub() Main.cmdPrint.PerformClick()), "OK")
            Ui.Run(Sub()
                       Assert.Equal(1, Preview.GetPreviewPageInfo().Length)
                       ' After the print, the File menu is enabled again and the cursor is back to
                       ' the default.
                       Assert.True(Main.mnuFile.Enabled)
                       Assert.Equal(Cursors.Default, Main.Cursor)
                   End Sub)
        Finally
            ' The printer controller is restored even if an assertion failed, so later prints
            ' reach cups-pdf again.
            Ui.Run(Sub() Main.PrintDocument.PrintController = Controller)
        End Try
    End Sub
End Class
