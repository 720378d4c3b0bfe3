Imports System.Diagnostics

''' <summary>
''' Closing ends the whole program, so this test starts a copy of it as a process of its own, on
''' an X display of its own, and presses its Exit button as a user would.
''' </summary>
Public Class CloseTests

    <Fact>
    Public Sub ExitWritesTheCleanShutdownFlag()
        Dim Copy As String = IO.Path.Combine(IO.Path.GetTempPath(), "close-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Copy)
        For Each File As String In IO.Directory.GetFiles(Ui.Folder)
            IO.File.Copy(File, IO.Path.Combine(Copy, IO.Path.GetFileName(File)))
        Next
        ' The copy starts from the shipped settings, on a port of its own, so that the tests keep
        ' the controller stand-in to themselves.
        IO.File.Copy(IO.Path.Combine(Ui.Folder, "../../../../src/config.smc"), IO.Path.Combine(Copy, "config.smc"), True)
        Using Connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Copy, "config.smc"))
            Connection.Open()
            Dim Update As New Mono.Data.Sqlite.SqliteCommand("UPDATE tblMain SET Value = @port WHERE ID = 1", Connection)
            Update.Parameters.AddWithValue("@port", "/tmp/no-such-port")
            Update.ExecuteNonQuery()
        End Using

        Dim Server As Process = Process.Start(New ProcessStartInfo("Xvfb", "-displayfd 1 -screen 0 1280x1024x24") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Program As Process = Nothing
        Try
            Dim Display As String = ":" & Server.StandardOutput.ReadLine().Trim()
            Dim Info As New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False, .WorkingDirectory = Copy}
            Info.EnvironmentVariables("DISPLAY") = Display
            Program = Process.Start(Info)

            Dim Window As String = ""
            Dim Deadline As Date = Now.AddSeconds(60)
            Do While Window = "" AndAlso Now < Deadline
                Threading.Thread.Sleep(500)
                Window = Ui.Output("xdotool", "search --name ""Version 3.5""", Display).Trim()
            Loop
            Assert.NotEqual("", Window)
            Assert.Equal("0", SettingsTests.StoredSetting(5, Copy))

            ' Exit is the first button of the top row, at 12, 29 and 50 by 54 in the window.
            Dim Geometry = Ui.Output("xdotool", "getwindowgeometry --shell " & Window, Display)
            Dim X As Integer = CInt(Geometry.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("X=")).Substring(2))
            Dim Y As Integer = CInt(Geometry.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Y=")).Substring(2))
            Ui.Output("xdotool", "mousemove " & (X + 37) & " " & (Y + 56) & " click 1", Display)
            Assert.True(Program.WaitForExit(20000))
            Assert.Equal("1", SettingsTests.StoredSetting(5, Copy))
        Finally
            If Program IsNot Nothing AndAlso Not Program.HasExited Then Program.Kill()
            Server.Kill()
        End Try
    End Sub
End Class
