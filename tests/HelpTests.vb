Imports WindowsApplication1.My

''' <summary>stubs/opener/xdg-open stands in for the desktop's opener and logs each request.</summary>
Public Class HelpTests

    <Fact>
    Public Sub GuideAndWebPageGoToTheSystemsOpener()
        Dim Log As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("OPENER_LOG", Log)
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.mnuManual.PerformClick()
                   MyProject.Forms.frmMain.mnuWebPage.PerformClick()
               End Sub)
        Dim Deadline As Date = Now.AddSeconds(10)
        Do While IO.File.ReadAllLines(Log).Length < 2 AndAlso Now < Deadline
            Threading.Thread.Sleep(100)
        Loop
        ' The two openers run on their own, so their lines may come in either order.
        Assert.Equal({Ui.Folder & "/L010153 - PCL601 Users Guide.pdf", "http://www.motion-vendor.example"}, IO.File.ReadAllLines(Log).OrderBy(Function(l) l))

        ' With no opener to start, the menu says so.
        Dim Path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", "/nonexistent")
        Try
            Assert.Contains("There was an error trying to open the file", Ui.Finish(Ui.Post(Sub() MyProject.Forms.frmMain.mnuManual.PerformClick()), "OK"))
        Finally
            Environment.SetEnvironmentVariable("PATH", Path)
        End Try
    End Sub
End Class
