' Keeps a motion-controller program as rows of an in-memory DataSet table and provides the
' routines that load, upload, edit, number and size those rows. LoadDatabases fills the shared
' DataSets from Jet database files and binds the "Program" table to frmMain's grid, so every row
' change below shows up at once. UploadProgram reads a program from the controller over frmMain's
' serial port and rebuilds it with Add_Command and Insert_Command. Change_Command edits one row
' through the frmCommands dialog. Every routine that adds, inserts or changes rows marks the row's
' description column with "!" and relies on UpdateAddress running afterwards: UpdateAddress
' renumbers the lines, uses CheckBytes and GetParameter to set byte addresses and descriptions,
' and sets CodeOKToSend. The routines pass data to each other through the module's public fields,
' mainly dsProgram, Axis, CommandToAdd and CommentToAdd.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.IO.Ports

Module SMC_COMM
    ''' <summary>
    ''' ProgramName holds the path of the program database that is shown in lblCurrentFile.
    ''' dbProvider and dbSource are the two halves of each connection string that LoadDatabases
    ''' builds. Source and Dest are the template file and the working file that the template is
    ''' copied to.
    ''' </summary>
    Public ProgramName, dbProvider, dbSource, Source, Dest As String
    ''' <summary>
    ''' The routines address the "Program" table in dsProgram by column index: 0 is the 1-based line
    ''' number, 1 is the byte address, 2 is the raw command text, 3 is the description or the "!"
    ''' marker, and 4 is the user comment.
    ''' </summary>
    Public daConfig, daProgram As System.Data.OleDb.OleDbDataAdapter
    Public dsConfig, dsProgram As DataSet
    ''' <summary>
    ''' Both connections are created once for the module and are only given a connection string and
    ''' opened inside LoadDatabases.
    ''' </summary>
    Public conConfig As New System.Data.OleDb.OleDbConnection
    Public conProgram As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' SQL is reused for both queries in LoadDatabases. Axis goes right after "@" in the upload
    ''' request and in every combined move command that UploadProgram rebuilds.
    ''' </summary>
    Public SQL, Axis As String
    Public Connected As Boolean
    ''' <summary>
    ''' CommandToAdd and CommentToAdd carry a command between routines. UploadProgram fills them
    ''' before calling Add_Command or Insert_Command, and Change_Command reads them after
    ''' frmCommands closes to decide whether to rewrite the row.
    ''' </summary>
    Public ErrorMessage, msg As String, ProgToSend As Object, CommandToAdd, CommentToAdd As String
    Public BaudRate As Integer
    Public Comport As String
    ''' <summary>
    ''' Given in seconds. UploadProgram passes it to Pause so the controller has time to reply
    ''' before the serial buffer is read.
    ''' </summary>
    Public Const DefaultTimeout As Single = 0.5
    ''' <summary>
    ''' UpdateAddress sets this after every recount: False when the program's total bytes exceed
    ''' MemorySize, True otherwise. It keeps its last value when the table is empty.
    ''' </summary>
    Public CodeOKToSend As Boolean
    ''' <summary>
    ''' This is the byte budget that UpdateAddress compares the sum of CheckBytes against and shows
    ''' in lblBytesUsed.
    ''' </summary>
    Public Const MemorySize As Short = 2046
    ''' <summary>
    ''' Change_Command sets Change to True before it opens frmCommands and sets it back to False
    ''' only when the dialog returns a command.
    ''' </summary>
    Public Change, NeedToSave As Boolean

    ''' <summary>
    ''' Opens a file or web address with the system's opener. As with the Windows call of this
    ''' name, a value above 32 means it worked and a value below 32 that it did not.
    ''' </summary>
    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Try
            ' Mono starts no opener for a document or an address itself, so on Unix the
            ' desktop's opener, xdg-open, is called by name, with the path's backslashes read
            ' as slashes.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' The quotes keep a path that contains spaces together as one argument for
                ' xdg-open.
                System.Diagnostics.Process.Start("xdg-open", """" & Replace(lpFile, "\", "/") & """")
            Else
                ' With only a path, Process.Start opens the file or address through the shell's
                ' file associations instead of running it as a program.
                System.Diagnostics.Process.Start(lpFile)
            End If
            ' Any return above 32 counts as success for callers that test it the way the Windows
            ' call is tested.
            Return 42
        Catch
            ' Any exception from Process.Start, such as a missing file or no opener available,
            ' ends here, and the method reports failure with a value below 32.
            Return 2
        End Try
    End Function

    ''' <summary>
    ''' Opens config.smc, checks and clears its shutdown flag, prepares temp.accdb, and loads that
    ''' file's Main table into dsProgram for the grid. Each connection is closed right after its
    ''' Fill, so both DataSets are disconnected copies that the module's routines edit in memory.
    ''' </summary>
    Public Function LoadDatabases() As Integer
        'This sub contains code to open a connection to a database.
        Dim cbConfig As OleDbCommandBuilder

        Try
            dsConfig = New DataSet()

            'Open connection to the configuration database.
            dbProvider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
            ' config.smc in the application folder is opened with the Jet provider as an Access
            ' database, whatever its extension.
            dbSource = "Data Source = " & My.Application.Info.DirectoryPath & "\config.smc"
            conConfig.ConnectionString = dbProvider & dbSource
            conConfig.Open()
            SQL = "SELECT * FROM tblMain"
            daConfig = New OleDbDataAdapter(SQL, conConfig)
            ' Fill copies tblMain into a table named "Config". The value in row 5, column 2 of
            ' that table is the shutdown flag tested below.
            daConfig.Fill(dsConfig, "Config")

        Catch ex As Exception

        End Try
        ' The connection is closed even when the Try block failed. Update further down opens and
        ' closes it again by itself.
        conConfig.Close()

        'Check if the program crashed the last time it was used
        'So we can warn the user and make a new test program.
        If dsConfig.Tables("Config").Rows(5)(2) = "1" Then
            ' A flag of "1" starts a fresh session: the blank.smc template is copied over
            ' temp.accdb, so the program loaded below starts out as whatever the template holds.
            Source = My.Application.Info.DirectoryPath & "\blank.smc"
            Dest = My.Application.Info.DirectoryPath & "\temp.accdb"
            FileCopy(Source, Dest)
        Else
            ' With any other flag value, temp.accdb is not replaced, so the program left from the
            ' previous session is loaded again.
            MsgBox("The program was not shut down properly last time it was used.", MsgBoxStyle.Information)
        End If

        ' The flag is cleared and written back to config.smc at once, so the next start reads "0"
        ' unless something sets it back to "1" first.
        dsConfig.Tables("Config").Rows(5)(2) = "0"

        ' The command builder generates the UPDATE statement that daConfig needs. Without it,
        ' Update could not write the changed flag back.
        cbConfig = New OleDbCommandBuilder(daConfig)
        daConfig.Update(dsConfig, "Config")

        'Open connection to program database.
        dsProgram = New DataSet()

        ' The program always comes from temp.accdb, either the fresh copy or the one kept from the
        ' last session.
        ProgramName = My.Application.Info.DirectoryPath & "\temp.accdb"
        dbSource = "Data Source = " & ProgramName
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New System.Data.OleDb.OleDbDataAdapter(SQL, conProgram)
        daProgram.Fill(dsProgram, "Program")
        conProgram.Close()

        'Populate the datagrid
        frmMain.dgView.DataSource = dsProgram
        frmMain.dgView.DataMember = "Program"
        frmMain.dgView.Columns(0).Width = 50
        ' Columns 1 and 2, the byte address and the raw command, are hidden. The user sees only
        ' the line number, the description and the comment.
        frmMain.dgView.Columns(1).Visible = False
        frmMain.dgView.Columns(2).Visible = False
        frmMain.dgView.Columns(3).Width = 297
        frmMain.dgView.Columns(4).Width = 365
        frmMain.lblCurrentFile.Text = ProgramName

    End Function

    ''' <summary>
    ''' Requests the program stored in the controller, splits the reply into lines, and rebuilds
    ''' each line as a row, joining move commands with the separate "G" line that follows them. It
    ''' then appends Q, numbers the addresses, and inserts an L label row at every address that an
    ''' X, &lt; or &gt; command jumps to, because the reply carries byte addresses rather than
    ''' labels. Rows are appended to whatever dsProgram already holds.
    ''' </summary>
    Public Sub UploadProgram()
        '
        'It reads the program from the controller and puts the commands
        'back into the database. The program is read in 'rows'.

        Dim Reply As String
        ' MyArray is filled from index 1. Index 0 is never used, and at most 1000 lines fit.
        Dim MyArray(1000), Target As String
        Dim b, i, j, LineNumber, SearchLine As Short

        Target = ""

        frmMain.MouseHourglass()

        frmMain.lblCurrentCommand.Text = "Uploading Program"
        'Read the serial port, then clear the buffer in preparation for the reply from the motor
        If frmMain.SerialPort1.BytesToRead > 0 Then ReceiveAscii()

        ' The request is "@", the axis, "*0" and a carriage return.
        frmMain.SerialPort1.Write("@" & Axis & "*0" & Chr(13))

        'Wait 1/2 second for reply
        Pause(DefaultTimeout)
        ' The reply is read once, after the pause. Characters that arrive later are not part of
        ' the program.
        Reply = ReceiveAscii()

        'Parse the reply into commands by looking for the "Enter" character
        LineNumber = 0
        ' i is the position inside the line currently being scanned, and SearchLine is the next
        ' free slot in MyArray. Trace for "A100",CR,"B50",CR,"Q": a CR at i=5 stores "A100" and
        ' leaves "B50",CR,"Q"; a CR at i=4 stores "B50" and leaves "Q"; the Q at i=1 ends the scan
        ' with LineNumber=2.
        i = 1
        SearchLine = 1

        Do
            ' A Q at any position ends the scan, and the Q itself is never stored.
            If Mid(Reply, i, 1) = "Q" Then Exit Do

            If Mid(Reply, i, 1) = Chr(13) Then
                ' The text before the CR becomes one line, and the CR and everything before it are
                ' cut from Reply.
                MyArray(SearchLine) = Mid(Reply, 1, (i - 1))
                LineNumber = LineNumber + 1
                Reply = Mid(Reply, i + 1)
                SearchLine += 1
                ' Setting i to 0 lets the increment below restart the scan at the first character
                ' of what remains.
                i = 0 'and return here to start looking for another enter...
            End If
            i = i + 1
        Loop Until i > 50

        ' i passes 50 when 50 characters go by without a CR or a Q. That also happens when the
        ' reply ends before any Q, because Mid returns an empty string past the end.
        If i > 50 Then MsgBox("There is an error reading the program. Please check the program and fix the error.", MsgBoxStyle.Critical)

        'Read each command. If it is a multi-character command then read it as 'one',
        'otherwise read it as the command and the parameter as separate commands.
        For i = 1 To LineNumber
            ' An N line followed by a line holding only "G" becomes one row: "N100", CR, "@",
            ' Axis, "G". With Axis "1" that is "N100"+CR+"@1G". The "G" line is then skipped.
            If (Microsoft.VisualBasic.Left(MyArray(i), 1)) = "N" Then
                If MyArray(i + 1) = "G" Then
                    CommandToAdd = MyArray(i) & Chr(13) & "@" & Axis & "G"

                    ' Changing the For variable inside the loop makes Next step past the "G" line
                    ' that has just been joined.
                    i = i + 1
                Else
                    CommandToAdd = MyArray(i)

                End If
            ElseIf (Microsoft.VisualBasic.Left(MyArray(i), 1)) = "P" Then
                ' A P line always takes the next line with it, which is skipped without being
                ' checked, and is rebuilt with CR, "@", Axis, "G".
                CommandToAdd = MyArray(i) & Chr(13) & "@" & Axis & "G"

                i = i + 1
            ElseIf (Microsoft.VisualBasic.Left(MyArray(i), 1)) = "p" Then
                ' Lowercase p becomes "P"+CR+"@"+Axis+"G". Its third character is "@", which is
                ' how Change_Command, UpdateAddress and CheckBytes recognise the analog-position
                ' form.
                CommandToAdd = "P" & Chr(13) & "@" & Axis & "G"

                i = i + 1
            ElseIf (Microsoft.VisualBasic.Left(MyArray(i), 1)) = "m" Then
                ' Lowercase m becomes a bare "M", the one-character form that the other routines
                ' treat as max speed from the analog input.
                CommandToAdd = "M"
            ElseIf (Microsoft.VisualBasic.Left(MyArray(i), 1)) = "n" Then
                If MyArray(i + 1) = "G" Then
                    ' Lowercase n followed by "G" becomes "N"+CR+"@"+Axis+"G". The "@" in third
                    ' place marks the thumbwheel form.
                    CommandToAdd = "N" & Chr(13) & "@" & Axis & "G"

                    i = i + 1
                Else
                    ' A bare "N" is the one-character form read elsewhere as a registration index
                    ' taken from the thumbwheel.
                    CommandToAdd = "N"
                End If
            Else
                CommandToAdd = MyArray(i)
            End If
            ' Each line is appended with an empty comment, which Add_Command stores as a single
            ' space.
            Add_Command(CommandToAdd, "")

        Next i

        'Recreate the quit command..
        CommandToAdd = "Q"
        ' The scan stopped at Q without storing it, so the end-of-program command is added back
        ' here.
        Add_Command(CommandToAdd, "")

        ' Addresses have to be numbered before the label pass, because jump targets are matched
        ' against column 1.
        UpdateAddress()

        'Once that is done, put all the labels back in!
        frmMain.lblCurrentCommand.Text = "Inserting Labels"
        ' j walks every row. The row count is read again on each pass because inserted labels make
        ' the table grow.
        j = 0
        Do While j <> dsProgram.Tables("Program").Rows.Count
            'Insert Goto labels
            If (Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(j)(2), 1)) = "X" Then
                ' For a jump "X120", Target becomes "120", the target address.
                Target = Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(j)(2), Len(dsProgram.Tables("Program").Rows(j)(2)) - 1)
                ' The search looks for the first row whose byte address in column 1 equals Target.
                ' If that row is already an L command, nothing is inserted.
                i = 0
                Do While i <> dsProgram.Tables("Program").Rows.Count
                    'cycle through the labels and find the one we are looking for with the
                    're number Target. once found, insert the label command at the function's 
                    'location, then exit the loop
                    If Target = dsProgram.Tables("Program").Rows(i)(1) Then
                        'Check to see if the line before the call is a label.
                        'if it is, dont insert the new label
                        If Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(i)(2), 1) = "L" Then
                            'contine without doing anything
                            Exit Do
                        Else
                            ' The label goes in just before the target row. CheckBytes gives L
                            ' zero bytes, so the label shares the target's address and no address
                            ' changes. Only line numbers shift. If the insertion lands at or
                            ' before j, the jump row moves to j+1 and is checked again on the next
                            ' pass, but that search finds the new label first and inserts nothing
                            ' more.
                            CommandToAdd = "L" & Target
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, i)
                            ' Renumbering right away keeps column 0 correct for the line numbers
                            ' quoted in later warning messages.
                            UpdateAddress()
                            Exit Do
                        End If
                    End If
                    i += 1
                Loop

                'the IF statement checks to see if theres a matching label. if there isnt,
                'i will equal the number of rows in the database
                If i = dsProgram.Tables("Program").Rows.Count Then MsgBox("The GOTO statement at line " & dsProgram.Tables("Program").Rows(j)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)

                'Insert loop (<) labels
            ElseIf (Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(j)(2), 1)) = "<" Then
                ' Target is the text between the first character and the first underscore, so "<120_5"
                ' gives "120". The command needs an underscore; without one, Target keeps its earlier
                ' value.
                For b = 1 To Len(dsProgram.Tables("Program").Rows(j)(2))
                    If (Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(j)(2), b, 1)) = "_" Then
                        ' For "<12_5" the underscore is at b=4, so Mid(…, 2, 2) gives Target "12".
                        Target = Mid(dsProgram.Tables("Program").Rows(j)(2), 2, b - 2)
                        Exit For
                    End If
                Next

                ' This is the same address search as in the X branch, here for the inner-loop
                ' target.
                i = 0
                Do While i <> dsProgram.Tables("Program").Rows.Count
                    'cycle through the labels and find the one we are looking for with the
                    're number Target. once found, insert the label command at the function's 
                    'location, then exit the loop
                    If Target = dsProgram.Tables("Program").Rows(i)(1) Then
                        'Check to see if the line before the call is a label.
                        'if it is, dont insert the new label
                        If Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(i)(2), 1) = "L" Then
                            'contine without doing anything
                            Exit Do
                        Else
                            CommandToAdd = "L" & Target
                            CommentToAdd = " "
                            ' Inserted the same way as for X. The zero-byte label leaves all
                            ' addresses unchanged.
                            Insert_Command(CommandToAdd, CommentToAdd, i)
                            UpdateAddress()
                            Exit Do
                        End If
                    End If
                    i += 1
                Loop
                'the IF statement checks to see if theres a matching label. if there isnt,
                'i will equal the number of rows in the database
                If i = dsProgram.Tables("Program").Rows.Count Then MsgBox("The LOOP statement at line " & dsProgram.Tables("Program").Rows(j)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)

                'Insert subroutine (>) labels
            ElseIf (Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(j)(2), 1)) = ">" Then
                ' The subroutine command's target is taken the same way: the text between the
                ' first character and the first underscore. Without an underscore, Target keeps
                ' its earlier value.
                For b = 1 To Len(dsProgram.Tables("Program").Rows(j)(2))
                    If (Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(j)(2), b, 1)) = "_" Then
                        Target = Mid(dsProgram.Tables("Program").Rows(j)(2), 2, b - 2)
                        Exit For
                    End If
                Next

                ' This is the same address search and label insertion as in the other two
                ' branches.
                i = 0
                Do While i <> dsProgram.Tables("Program").Rows.Count
                    'cycle through the labels and find the one we are looking for with the
                    're number Target. once found, insert the label command at the function's 
                    'location, then exit the loop
                    If Target = dsProgram.Tables("Program").Rows(i)(1) Then
                        'Check to see if the line before the call is a label.
                        'if it is, dont insert the new label
                        If Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(i)(2), 1) = "L" Then
                            'contine without doing anything
                            Exit Do
                        Else
                            CommandToAdd = "L" & Target
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, i)
                            UpdateAddress()
                            Exit Do
                        End If
                    End If
                    i += 1
                Loop
                'the IF statement checks to see if theres a matching label. if there isnt,
                'i will equal the number of rows in the database
                If i = dsProgram.Tables("Program").Rows.Count Then MsgBox("The LOOP statement at line " & dsProgram.Tables("Program").Rows(j)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
            End If
            ' L rows and all other commands match none of the branches and are passed over.
            j += 1
        Loop
        frmMain.lblCurrentCommand.Text = ""
        ' Restores the normal cursor that MouseHourglass replaced at the start of the upload.
        frmMain.MouseNormal()

    End Sub

    ''' <summary>
    ''' Appends a command row at the end of the table. Columns 0 and 1 stay empty until the caller
    ''' runs UpdateAddress, as UploadProgram does once all lines have been added.
    ''' </summary>
    Sub Add_Command(ByRef Command As String, ByRef Comment As String)
        'Handles adding a new command to the database.
        Dim drRow As DataRow
        'Create a new row in the database and set the command and comment
        'The LineNumber and ByteNumber are calculated by updateaddress
        drRow = dsProgram.Tables("Program").NewRow
        ' Comment is ByRef, so a caller's variable that held "" also becomes " ". A stored single
        ' space stands for "no comment", and Change_Command turns it back into an empty textbox.
        If Comment = "" Then Comment = " "
        drRow(2) = Command
        ' "!" in the description column tells UpdateAddress to build this row's description from
        ' its command. Rows holding any other text keep that text.
        drRow(3) = "!"
        drRow(4) = Comment

        'Add the row to the proper table
        dsProgram.Tables("Program").Rows.Add(drRow)

    End Sub

    ''' <summary>
    ''' Fills frmCommands from the command in row SelectedRow, chosen by the command's first
    ''' character, then opens the dialog modally. If a command comes back, it overwrites that row.
    ''' Each case picks the dialog tab (0 to 3), checks the matching option and fills the value box,
    ''' usually through GetParameter. An unknown first character fills nothing, but the dialog still
    ''' opens.
    ''' </summary>
    Public Sub Change_Command(ByVal Command As String, ByVal Comment As String, ByVal SelectedRow As Short)
        'Handles changing the commands in the program. It opens the frmCommands
        'dialog with the given value then inserts it into the spot that was 
        'selected to change it.
        Dim Parameter As String
        Dim LoopLabel As String
        Dim TimesToLoop As String
        Parameter = ""
        LoopLabel = ""
        TimesToLoop = ""

        'Read in the command letter (I.E. A, B, C, N, etc...)
        Select Case (Microsoft.VisualBasic.Left(Command, 1))

            ' GetParameter drops the letter, so "A100" puts "100" in the acceleration box.
            Case "A"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtAcceleration.Text = GetParameter(Command)
                frmCommands.optAcceleration.Checked = True
            Case "B"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtBaseSpeed.Text = GetParameter(Command)
                frmCommands.optBaseSpeed.Checked = True
            Case "M"
                ' A bare "M" is the analog max-speed form on tab 3. "M" with digits is a plain max
                ' speed on tab 0.
                If Microsoft.VisualBasic.Len(Command) = 1 Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optSetAnalogSpeed.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.txtMaxSpeed.Text = GetParameter(Command)
                    frmCommands.optMaxSpeed.Checked = True
                End If
            Case "J"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtJogSpeed.Text = GetParameter(Command)
                frmCommands.optJogSpeed.Checked = True
            Case "+"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optClockwise.Checked = True
            Case "-"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optCounterClockwise.Checked = True
            Case "T"
                ' T0 selects motor off. Any other second character selects motor on.
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optMotorOff.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optMotorOn.Checked = True
                End If
            Case "W"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtWait.Text = GetParameter(Command)
                frmCommands.optWait.Checked = True
            Case "N"
                ' An N ending in "G" is one of the joined forms built by UploadProgram: go
                ' relative, or thumbwheel relative.
                If Microsoft.VisualBasic.Right(Command, 1) = "G" Then
                    ' The third character is "@" only when nothing stands between N and the CR, as
                    ' in "N"+CR+"@1G".
                    If (Microsoft.VisualBasic.Mid(Command, 3, 1)) = "@" Then
                        frmCommands.txtComment2.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 2
                        frmCommands.optSetThumbwheel.Checked = True
                    Else
                        frmCommands.txtComment.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 0
                        ' For "N100"+CR+"@1G" (8 characters), Left(…, 4) gives "N100" and
                        ' GetParameter gives "100". The four characters removed are CR, "@", the
                        ' axis and "G", which holds when Axis is one character.
                        frmCommands.txtGoRelative.Text = GetParameter(Microsoft.VisualBasic.Left(Command, Len(Command) - 4))
                        frmCommands.optGoRelative.Checked = True
                    End If
                Else
                    ' A bare "N" shows "ThmbWhl" as its registration index. Otherwise the digits
                    ' after N are shown.
                    If Microsoft.VisualBasic.Len(Command) = 1 Then
                        frmCommands.txtRegistrationIndex.Text = "ThmbWhl"
                        frmCommands.txtComment3.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 3
                        frmCommands.optRegistrationIndex.Checked = True
                    Else
                        frmCommands.txtComment3.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 3
                        frmCommands.txtRegistrationIndex.Text = GetParameter(Command)
                        frmCommands.optRegistrationIndex.Checked = True
                    End If
                End If
            Case "P"
                ' "P"+CR+"@"+Axis+"G" is the analog-position form. Any other P is a go-absolute
                ' with a joined "G".
                If (Microsoft.VisualBasic.Mid(Command, 3, 1)) = "@" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optSetAnalogPosition.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    ' Same trimming as for N: "P500"+CR+"@1G" becomes "P500" and then "500".
                    frmCommands.txtGoAbsolute.Text = GetParameter(Microsoft.VisualBasic.Left(Command, Len(Command) - 4))
                    frmCommands.optGoAbsolute.Checked = True
                End If
            Case "Z"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtSetPosition.Text = GetParameter(Command)
                frmCommands.optSetPosition.Checked = True
            Case "G"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optRepeat.Checked = True
            Case "F"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optFinish.Checked = True
            Case "H"
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optHome0.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optHome1.Checked = True
                End If
            Case "S"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optSlew.Checked = True
            Case ","
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtComment.Text = Comment
                frmCommands.optStopSoft.Checked = True
            Case "."
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtComment.Text = Comment
                frmCommands.optStopHard.Checked = True
            Case "Q"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optQuit.Checked = True
            Case "?"
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.optIfThenReg.Checked = True
            Case "&"
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 1
                ' Only one character is read for each field, so "&21" shows input 2 with value 1.
                frmCommands.txtInputNumber.Text = (Microsoft.VisualBasic.Mid(Command, 2, 1))
                frmCommands.txtInputValue.Text = (Microsoft.VisualBasic.Mid(Command, 3, 1))
                frmCommands.optIfThenBit.Checked = True
            Case "O"
                ' "OR…" is the output-register form. The bit form needs "=" in third place, as in
                ' "O2=1", which gives output 2 and value 1. Any other O command checks no option.
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "R" Then
                    frmCommands.txtComment1.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 1
                    frmCommands.optOutputRegister.Checked = True
                Else
                    If (Microsoft.VisualBasic.Mid(Command, 3, 1)) = "=" Then
                        frmCommands.txtComment1.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 1
                        frmCommands.txtOutputNumber.Text = (Microsoft.VisualBasic.Mid(Command, 2, 1))
                        frmCommands.txtOutputValue.Text = (Microsoft.VisualBasic.Mid(Command, 4, 1))
                        frmCommands.optOutputBit.Checked = True
                    End If
                End If
            Case "X"
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                ' "X120" fills the goto box with "120", the byte address it jumps to.
                frmCommands.txtGoto.Text = GetParameter(Command)
                frmCommands.optGoto.Checked = True
            Case "L"
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtLabel.Text = GetParameter(Command)
                frmCommands.optLabel.Checked = True
            Case "="
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.optReturn.Checked = True
            Case ">"
                ' Parameter is the command without its leading ">".
                Parameter = Command
                ' Parameter is the command with its leading ">" removed.
                Parameter = Microsoft.VisualBasic.Right(Parameter, Microsoft.VisualBasic.Len(Parameter) - 1)
                ' The four blocks test for the underscore at positions 2 to 5 and split Parameter
                ' around it. Mid stops at the end of the string, so for a Parameter 3 to 6
                ' characters long, TimesToLoop is everything after the underscore. For "12_5",
                ' LoopLabel is "12" and TimesToLoop is "5". Other lengths leave both fields empty.
                If Microsoft.VisualBasic.Mid(Parameter, 2, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 4)
                    End If
                End If
                If Microsoft.VisualBasic.Mid(Parameter, 3, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 4)
                    End If
                End If
                If Microsoft.VisualBasic.Mid(Parameter, 4, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 4)
                    End If
                End If
                If Microsoft.VisualBasic.Mid(Parameter, 5, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 4)
                    End If
                End If
                ' The outer-loop form is filled with the count and label that were split out
                ' above.
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtOuterLoopTimesToLoop.Text = TimesToLoop
                frmCommands.txtOuterLoopLineNumber.Text = LoopLabel
                frmCommands.optOuterLoop.Checked = True
            Case "<"
                ' Parameter is the command without its leading "<".
                Parameter = Command
                Parameter = Microsoft.VisualBasic.Right(Parameter, Microsoft.VisualBasic.Len(Parameter) - 1)
                ' The inner loop "<" is split exactly as the outer loop ">" above. For "<1_25",
                ' LoopLabel is "1" and TimesToLoop is "25".
                If Microsoft.VisualBasic.Mid(Parameter, 2, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 1)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 3, 4)
                    End If
                End If
                If Microsoft.VisualBasic.Mid(Parameter, 3, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 2)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 4, 4)
                    End If
                End If
                If Microsoft.VisualBasic.Mid(Parameter, 4, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 3)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 5, 4)
                    End If
                End If
                If Microsoft.VisualBasic.Mid(Parameter, 5, 1) = "_" Then
                    If Microsoft.VisualBasic.Len(Parameter) = 3 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 1)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 4 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 2)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 5 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 3)
                    End If
                    If Microsoft.VisualBasic.Len(Parameter) = 6 Then
                        LoopLabel = Microsoft.VisualBasic.Left(Parameter, 4)
                        TimesToLoop = Microsoft.VisualBasic.Mid(Parameter, 6, 4)
                    End If
                End If
                ' Both values go to the inner-loop fields on tab 2.
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtInnerLoopTimesToLoop.Text = TimesToLoop
                frmCommands.txtInnerLoopLineNumber.Text = LoopLabel
                frmCommands.optInnerLoop.Checked = True
            Case "E"
                ' EA0 turns autocorrect off and EA1 turns it on. Any other third character checks
                ' no option.
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "A" Then
                    If (Microsoft.VisualBasic.Mid(Command, 3, 1)) = "0" Then
                        frmCommands.txtComment2.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 2
                        frmCommands.optEncoderOff.Checked = True
                    Else
                        If (Microsoft.VisualBasic.Mid(Command, 3, 1)) = "1" Then
                            frmCommands.txtComment2.Text = Comment
                            frmCommands.TabControl1.SelectedIndex = 2
                            frmCommands.optEncoderOn.Checked = True
                        End If
                    End If
                ElseIf (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "D" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    ' For E commands, GetParameter drops two characters, so "ED100" shows "100".
                    frmCommands.txtEncoderDelay.Text = GetParameter(Command)
                    frmCommands.optEncoderDelay.Checked = True
                ElseIf (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "M" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.txtEncoderMotorRatio.Text = GetParameter(Command)
                    frmCommands.optEncoderMotorRatio.Checked = True
                ElseIf (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "R" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.txtEncoderRetries.Text = GetParameter(Command)
                    frmCommands.optEncoderRetries.Checked = True
                ElseIf (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "W" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.txtEncoderWindow.Text = GetParameter(Command)
                    frmCommands.optEncoderWindow.Checked = True
                ElseIf (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "T" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.optEncoderReset.Checked = True
                End If
            Case "/"
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.optThumbwheelOff.Checked = True
                Else
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.optThumbwheelOn.Checked = True
                End If
            Case ";"
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogSpeedOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogSpeedOn.Checked = True
                End If
            Case "["
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogSpeedLow.Text = GetParameter(Command)
                frmCommands.optAnalogSpeedLow.Checked = True
            Case "]"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogSpeedHigh.Text = GetParameter(Command)
                frmCommands.optAnalogSpeedHigh.Checked = True
            Case ":"
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogPositionOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogPositionOn.Checked = True
                End If
            Case "{"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogPositionLow.Text = GetParameter(Command)
                frmCommands.optAnalogPositionLow.Checked = True
            Case "}"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogPositionHigh.Text = GetParameter(Command)
                frmCommands.optAnalogPositionHigh.Checked = True
            Case "("
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optOutputOnTheFlyOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optOutputOnTheFlyOn.Checked = True
                End If
            Case "D"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtOutputPosition.Text = GetParameter(Command)
                frmCommands.optOutputPosition.Checked = True
            Case "C"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtStepsBetweenOutputs.Text = GetParameter(Command)
                frmCommands.optStepsBetweenOutputs.Checked = True
            Case "^"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtNumberOfOutputs.Text = GetParameter(Command)
                frmCommands.optNumberOfOutputs.Checked = True
            Case "'"
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optIndexOnTheFlyOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optIndexOnTheFlyOn.Checked = True
                End If
            Case ")"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAsciiSend.Text = GetParameter(Command)
                frmCommands.optAsciiSend.Checked = True
        End Select

        ' The single space that stands for "no comment" is turned back into an empty box before
        ' the dialog opens.
        If frmCommands.txtComment.Text = " " Then frmCommands.txtComment.Text = ""
        If frmCommands.txtComment1.Text = " " Then frmCommands.txtComment1.Text = ""
        If frmCommands.txtComment2.Text = " " Then frmCommands.txtComment2.Text = ""
        If frmCommands.txtComment3.Text = " " Then frmCommands.txtComment3.Text = ""

        'activate "change" setting
        Change = True

        ' The caption tells the user the dialog is editing an existing row.
        frmCommands.Text = "Change Command"
        ' ShowDialog blocks until the form closes. The code after it reads CommandToAdd and
        ' CommentToAdd, the module fields through which the result comes back.
        frmCommands.ShowDialog()

        ' If CommandToAdd is empty, the row is left as it was and Change stays True.
        If CommandToAdd <> "" Then
            If CommentToAdd = "" Then CommentToAdd = " "
            'Update the selected row and the addresses.
            dsProgram.Tables("Program").Rows(SelectedRow)(2) = CommandToAdd
            ' Resetting the description to "!" makes UpdateAddress describe the new command
            ' instead of keeping the old description.
            dsProgram.Tables("Program").Rows(SelectedRow)(3) = "!"
            dsProgram.Tables("Program").Rows(SelectedRow)(4) = CommentToAdd
            ' The command may now have a different size, so every later address and the memory
            ' total are recalculated.
            UpdateAddress()
            Change = False
        End If

    End Sub

    ''' <summary>
    ''' Does the same as Add_Command, but places the row at index RowNumber, so the rows from that
    ''' index onward move down one place. The caller runs UpdateAddress afterwards to renumber them.
    ''' </summary>
    Sub Insert_Command(ByRef Command As String, ByRef Comment As String, ByRef RowNumber As Short)
        'Handles inserting a new command into the program.
        Dim drRow As DataRow
        'Create a new row in the database and set the command and comment
        'The LineNumber and ByteNumber are calculated by updateaddress
        drRow = dsProgram.Tables("Program").NewRow
        ' As in Add_Command, a ByRef empty comment becomes " " in the caller's variable too.
        If Comment = "" Then Comment = " "
        drRow(2) = Command
        drRow(3) = "!"
        drRow(4) = Comment

        'Add the row to the proper table
        dsProgram.Tables("Program").Rows.InsertAt(drRow, RowNumber)

    End Sub

    ''' <summary>
    ''' Walks all rows in order. For each row it writes the line number and the running byte
    ''' address, builds the description for any row marked "!", and adds that row's size from
    ''' CheckBytes. The final total is shown and compared with MemorySize. Every routine that adds,
    ''' inserts or changes rows depends on this being run afterwards.
    ''' </summary>
    Sub UpdateAddress()
        'This function updates the line numbers and byte numbers after any
        'command addition, insertion, or deletion.
        'It also updates the descriptions of the commands.
        Dim ByteNumber, LoopNum As Short
        Dim LoopLabel As String = ""
        Dim InputValue, LineNumber, b As Short
        Dim InputNumber As Object
        Dim CommandBytes As Short
        Dim a As Short

        a = 0

        ' On an empty table the memory label is cleared and the method returns, leaving
        ' CodeOKToSend unchanged.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            frmMain.lblBytesUsed.Text = ""
            Exit Sub
        End If

        'Initialize addresses and counters
        ByteNumber = 0
        LineNumber = 0

        'Renumber address and line numbers.
        'Read Parameters in comments
        Dim Command As String

        ' The row count is read on every pass, so rows added while the method runs are also
        ' numbered.
        Do While LineNumber <> dsProgram.Tables("Program").Rows.Count
            ' Line numbers are 1-based, while row indexes start at 0.
            dsProgram.Tables("Program").Rows(LineNumber)(0) = LineNumber + 1
            ' A row's address is the sum of the sizes of all rows before it. For rows "A100",
            ' "W50", "Q", the addresses are 0, 5 and 10, and the total is 12.
            dsProgram.Tables("Program").Rows(LineNumber)(1) = ByteNumber
            ' Only rows marked "!" get a new description. All other rows keep whatever column 3
            ' holds.
            If dsProgram.Tables("Program").Rows(LineNumber)(3) = "!" Then
                ' Only the first character decides the command type. The branches below look at
                ' later characters for sub-forms.
                Command = Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(LineNumber)(2), 1)

                If Command = "A" Then
                    ' ChrW(178) is the superscript two, so the unit reads steps/(sec²).
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Acceleration=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps/(sec" & ChrW(178) & ")"

                ElseIf Command = "B" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Base speed=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps/sec"

                ElseIf Command = "C" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Steps between outputs=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps"

                ElseIf Command = "D" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Output on at position=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))
                ElseIf Command = "E" Then
                    ' The second character picks the encoder setting. For EA, the third character
                    ' picks off ("0") or on (anything else).
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "A" Then
                        If (Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 3, 1)) = "0" Then
                            dsProgram.Tables("Program").Rows(LineNumber)(3) = "Turn off encoder autocorrect"
                        Else
                            dsProgram.Tables("Program").Rows(LineNumber)(3) = "Turn on encoder autocorrect"
                        End If
                    End If

                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "D" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Encoder delay=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " msec"

                    End If
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "M" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Encoder motor ratio=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " counts/step"

                    End If
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "R" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Encoder retries=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                    End If
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "T" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Reset the encoder position to 0"

                    End If
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "W" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Encoder window=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " counts"

                    End If

                ElseIf Command = "F" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Finish move"

                ElseIf Command = "G" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Repeat last index"

                ElseIf Command = "H" Then
                    ' H0 describes home type 0, and any other last character describes type 1.
                    If Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Home type 0 (soft and home switch)"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Home type 1 (home limit switch only)"
                    End If
                ElseIf Command = "J" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Jog speed=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps/sec"

                ElseIf Command = "L" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Label=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                ElseIf Command = "M" Then
                    ' A bare "M" takes its speed from the analog input. "M" with digits is a fixed
                    ' max speed.
                    If Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) = 1 Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Get max speed from analog input"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Max speed=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps/sec"
                    End If

                ElseIf Command = "N" Then
                    ' These are the same N forms that Change_Command tells apart. "N100"+CR+"@1G"
                    ' is described as "Go relative 100 steps".
                    If Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1) = "G" Then
                        If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 3, 1) = "@" Then
                            dsProgram.Tables("Program").Rows(LineNumber)(3) = "Go relative thumbwheel index"
                        Else
                            dsProgram.Tables("Program").Rows(LineNumber)(3) = "Go relative " & GetParameter((Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(LineNumber)(2), Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) - 4))) & " steps"
                        End If
                    Else
                        If Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) = 1 Then
                            dsProgram.Tables("Program").Rows(LineNumber)(3) = "Registration index=Thumbwheel"
                        Else
                            dsProgram.Tables("Program").Rows(LineNumber)(3) = "Registration index=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps"

                        End If
                    End If
                ElseIf Command = "O" Then
                    ' "OR5" loses two characters and gives "Output register=5". "O2=1" loses one
                    ' and gives "Set Output 2=1".
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1) = "R" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Output register=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Set Output " & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))
                    End If

                ElseIf Command = "P" Then
                    If Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 3, 1) = "@" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Go to position from analog input"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Go to position " & GetParameter(Microsoft.VisualBasic.Left(dsProgram.Tables("Program").Rows(LineNumber)(2), Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) - 4))
                    End If

                ElseIf Command = "Q" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "End of program"

                ElseIf Command = "S" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Slew"

                ElseIf Command = "T" Then
                    If Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Turn off motor current"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Turn on motor current"
                    End If

                ElseIf Command = "W" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Wait " & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " msec"

                ElseIf Command = "X" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Goto " & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                ElseIf Command = "Z" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Position register=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                    '***********SUBS AND LOOPS
                ElseIf Command = "<" Then
                    ' The loop runs to the end and keeps the last underscore it sees. For "<12_5",
                    ' that makes b=4, LoopLabel "12", and LoopNum the "5" taken from the right.
                    ' The row must contain an underscore for b and LoopLabel to come from this
                    ' row.
                    For a = 1 To Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2))
                        If Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), a, 1) = "_" Then
                            b = a
                            LoopLabel = Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, a - 2)
                        End If
                    Next
                    ' The count is everything after position b, converted to a whole number.
                    LoopNum = Int(Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) - b))
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Inner loop=" & LoopNum & " times to " & LoopLabel
                ElseIf Command = ">" Then
                    For a = 1 To Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2))
                        If Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), a, 1) = "_" Then
                            b = a
                            LoopLabel = Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, a - 2)
                        End If
                    Next
                    LoopNum = Int(Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) - b))
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Outer loop=" & LoopNum & " times to " & LoopLabel

                    '***********
                ElseIf Command = "?" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "If input register=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & ", then execute the next line"

                ElseIf Command = "&" Then
                    ' "&21" is described as "If input 2=1". The value digit is converted with
                    ' CShort, so it must be numeric.
                    InputNumber = Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 2, 1)
                    InputValue = CShort(Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 3, 1))
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "If input " & InputNumber & "=" & InputValue & ", then execute the next line "

                ElseIf Command = "+" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Direction CW"

                ElseIf Command = "-" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Direction CCW"

                ElseIf Command = "=" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Return from subroutine"

                ElseIf Command = "," Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Stop soft"

                ElseIf Command = "." Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Stop hard"

                ElseIf Command = "'" Then
                    If (Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1)) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Disable index on the fly"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Enable index on the fly"
                    End If

                ElseIf Command = "(" Then
                    If (Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1)) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Disable output on the fly"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Enable output on the fly"
                    End If

                ElseIf Command = "/" Then
                    If (Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1)) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Disable thumbwheel index"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Enable thumbwheel"
                    End If

                ElseIf Command = ";" Then
                    If (Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1)) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Disable analog speed"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Enable analog speed"
                    End If

                ElseIf Command = ":" Then
                    If (Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1)) = "0" Then
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Disable analog position"
                    Else
                        dsProgram.Tables("Program").Rows(LineNumber)(3) = "Enable analog position"
                    End If

                ElseIf Command = "[" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Analog speed lower limit=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps/sec"

                ElseIf Command = "]" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Analog speed upper limit=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2)) & " steps/sec"

                ElseIf Command = "{" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Analog position lower limit=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                ElseIf Command = "}" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Analog position upper limit=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                ElseIf Command = "^" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "# of output counts=" & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                ElseIf Command = ")" Then
                    dsProgram.Tables("Program").Rows(LineNumber)(3) = "Send Text String " & GetParameter(dsProgram.Tables("Program").Rows(LineNumber)(2))

                End If
            End If

            ' The size is computed after the description. LineNumber is passed so the N, M, P and
            ' ")" cases can read this row directly.
            CommandBytes = CheckBytes(dsProgram.Tables("Program").Rows(LineNumber)(2), LineNumber)

            LineNumber = LineNumber + 1
            ' The address is advanced only after this row's address has been written, so each
            ' address points at the start of its own row.
            ByteNumber = ByteNumber + CommandBytes
        Loop

        ' The total includes every row, with labels counting zero.
        frmMain.lblBytesUsed.Text = "Memory: " & ByteNumber & " of " & MemorySize & " bytes used."

        ' Reaching MemorySize exactly is allowed. A total of 2047 or more triggers the warning and
        ' blocks sending through CodeOKToSend.
        If ByteNumber > MemorySize Then
            MsgBox("Warning: Program size exceeds avaialable memory.", MsgBoxStyle.Critical)
            CodeOKToSend = False
        Else
            CodeOKToSend = True
        End If

    End Sub


    ''' <summary>
    ''' Returns how many bytes a command takes in controller memory, chosen by its first character
    ''' and sometimes by later characters. For the N, M, P and ")" cases, the text is read from
    ''' table row LineNumber rather than from Command, so LineNumber must be that command's own row
    ''' index.
    ''' </summary>
    Function CheckBytes(ByRef Command As String, ByRef LineNumber As Short) As Short
        'Checks to see how many bytes the command takes.

        Select Case Microsoft.VisualBasic.Left(Command, 1)
            ' Commands with no parameter take 2 bytes. The groups below take 3, 4 or 5.
            Case "Q", "S", "F", "G", ".", ",", "+", "-", "="
                CheckBytes = 2
            Case "H", "O", "T", "?", "^", "'", "(", ";", ":", "/"
                CheckBytes = 3
            Case "B", "C", "D", "J", "X", "[", "]", "{", "}", "&"
                CheckBytes = 4
            Case "A", "W", "Z", "<", ">"
                CheckBytes = 5
            ' ED and EM take 5 bytes, ET takes 3, and EA, ER, EW and any other E take 4.
            Case "E"
                If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "D" Then
                    CheckBytes = 5
                Else
                    If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "M" Then
                        CheckBytes = 5
                    Else
                        If (Microsoft.VisualBasic.Mid(Command, 2, 1)) = "T" Then
                            CheckBytes = 3
                        Else
                            CheckBytes = 4
                        End If
                    End If
                End If
            Case "N"
                ' "N100"+CR+"@1G" takes 7 bytes, the thumbwheel form "N"+CR+"@1G" takes 4, a bare
                ' "N" takes 2, and "N100" without a G takes 5.
                If Microsoft.VisualBasic.Right(dsProgram.Tables("Program").Rows(LineNumber)(2), 1) = "G" Then
                    If (Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 3, 1)) = "@" Then
                        CheckBytes = 4
                    Else
                        CheckBytes = 7
                    End If
                Else
                    If Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) = 1 Then
                        CheckBytes = 2
                    Else
                        CheckBytes = 5
                    End If
                End If
            Case "L"
                ' Labels take no memory, so an L row shares the address of the command after it.
                ' That is why the label inserted by UploadProgram leaves every jump target's
                ' address unchanged.
                CheckBytes = 0
            Case "M"
                If Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) = 1 Then
                    CheckBytes = 2
                Else
                    CheckBytes = 4
                End If
            Case "P"
                If (Microsoft.VisualBasic.Mid(dsProgram.Tables("Program").Rows(LineNumber)(2), 3, 1)) = "@" Then
                    CheckBytes = 4
                Else
                    CheckBytes = 7
                End If
            Case ")"
                ' A text-send command takes its own length plus one byte, so ")AB" takes 4.
                CheckBytes = Microsoft.VisualBasic.Len(dsProgram.Tables("Program").Rows(LineNumber)(2)) + 1
            Case Else
                ' An unknown or empty command is reported and counted as 0 bytes, so it does not
                ' shift later addresses.
                MsgBox("Error: Unknown command (" & Command & ").", MsgBoxStyle.Critical)
                CheckBytes = 0

        End Select
    End Function


    ''' <summary>
    ''' Only an exact single-character value can match. Longer text such as "A100" falls to Case
    ''' Else and gives False.
    ''' </summary>
    Public Function ItIsACommand(ByRef Value As String) As Boolean
        'This function verifies that the value contained in Value
        'IS a valid SMC60 command.
        Select Case Value
            Case "A" : ItIsACommand = True
            Case "B" : ItIsACommand = True
            Case "C" : ItIsACommand = True
            Case "D" : ItIsACommand = True
            Case "E" : ItIsACommand = True
            Case "F" : ItIsACommand = True
            Case "G" : ItIsACommand = True
            Case "H" : ItIsACommand = True
            Case "I" : ItIsACommand = True
            Case "J" : ItIsACommand = True
            Case "M" : ItIsACommand = True
            Case "N" : ItIsACommand = True
            Case "O" : ItIsACommand = True
            Case "P" : ItIsACommand = True
            Case "Q" : ItIsACommand = True
            Case "S" : ItIsACommand = True
            Case "T" : ItIsACommand = True
            Case "U" : ItIsACommand = True
            Case "W" : ItIsACommand = True
            Case "X" : ItIsACommand = True
            Case "Z" : ItIsACommand = True
            Case "m" : ItIsACommand = True
            Case "p" : ItIsACommand = True
            Case ">" : ItIsACommand = True
            Case "&" : ItIsACommand = True
            Case "<" : ItIsACommand = True
            Case "+" : ItIsACommand = True
            Case "," : ItIsACommand = True
            Case "-" : ItIsACommand = True
            Case "." : ItIsACommand = True
            Case ":" : ItIsACommand = True
            Case ";" : ItIsACommand = True
            Case "=" : ItIsACommand = True
            Case "?" : ItIsACommand = True
            Case "[" : ItIsACommand = True
            Case "]" : ItIsACommand = True
            Case "{" : ItIsACommand = True
            Case "^" : ItIsACommand = True
            Case "}" : ItIsACommand = True
            Case "'" : ItIsACommand = True
            Case "(" : ItIsACommand = True
            Case Else : ItIsACommand = False
        End Select
    End Function

    ''' <summary>
    ''' Returns the text after the command letter: "W50" gives "50". For commands starting with "E",
    ''' or with "OR", it drops two characters instead, so "EW20" gives "20" and "OR5" gives "5". The
    ''' input needs at least one character (two for the E and OR forms), or Right gets a negative
    ''' length.
    ''' </summary>
    Public Function GetParameter(ByRef CommandLetter As String) As String
        'Seperate command to get value
        'Read in the parameter (parameter can be more than one digit)
        GetParameter = ""
        ' The OR test uses the first two characters, so "O2=1" still loses only one and gives
        ' "2=1".
        If (Microsoft.VisualBasic.Left(CommandLetter, 1)) = "E" Or (Microsoft.VisualBasic.Left(CommandLetter, 2)) = "OR" Then
            GetParameter = (Microsoft.VisualBasic.Right(CommandLetter, Len(CommandLetter) - 2))
        Else
            GetParameter = (Microsoft.VisualBasic.Right(CommandLetter, Len(CommandLetter) - 1))
        End If

    End Function

    ''' <summary>
    ''' Busy-waits for x seconds while letting the form process messages. x is passed ByRef, but the
    ''' routine only reads it. UploadProgram calls it with DefaultTimeout, half a second.
    ''' </summary>
    Public Sub Pause(ByRef x As Single)
        'This routine is used by Pause(1/2)  seconds in the upload program 
        'subroutine to guarantee the SMC Controller has time to reply 
        Dim Start As Single = DateAndTime.Timer
        ' Timer counts seconds since midnight. DoEvents handles pending window messages on each
        ' pass, so the form stays responsive and its event handlers can run during the wait.
        ' At midnight Timer restarts from 0; the difference is then far below 0, which ends the
        ' pause too.
        Do While (Math.Abs(DateAndTime.Timer - Start) < x)    'use timer to get 1/2 sec pause
            Application.DoEvents()                  'makes the pause more acurate
        Loop

    End Sub

End Module
