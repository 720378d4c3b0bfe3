' Handles the main form's file commands and its lifecycle: loading behind a splash form at
' startup, creating, opening, saving and printing program files, and closing with an
' unsaved-changes prompt. Program files are databases read through OleDb into the "Program" table
' of the shared SMC_COMM.dsProgram, which the grid dgView shows. Save reads the rows back from the
' grid, and print reads them from the table. SMC_COMM.NeedToSave is the shared unsaved flag: New,
' Open and closing check it and may call cmdSave_Click. MouseHourglass and MouseNormal bracket
' long work, and printing carries its position across PrintPage calls in the PrintNextRow field.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Data.OleDb
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the wait cursor and disables all five top menus so no other file or serial command can
    ''' start while work runs; MouseNormal undoes both and has to follow every call.
    ''' </summary>
    Public Sub MouseHourglass()
        Me.Cursor = Cursors.WaitCursor
        mnuFile.Enabled = False
        mnuSetup.Enabled = False
        mnuProgram.Enabled = False
        mnuEdit.Enabled = False
        mnuHelp.Enabled = False
    End Sub

    Public Sub MouseNormal()
        Me.Cursor = Cursors.Default
        mnuFile.Enabled = True
        mnuSetup.Enabled = True
        mnuProgram.Enabled = True
        mnuEdit.Enabled = True
        mnuHelp.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts frmCommands back to its value view and blanks the TextBoxes found directly in each of
    ''' its four tab pages' Controls collections; other control types keep their contents, and text
    ''' boxes nested inside containers on a page are not reached.
    ''' </summary>
    Public Sub ResetfrmCommands()
        Dim c As Object
        Dim d As Object
        Dim e As Object
        Dim f As Object

        frmCommands.DisplayValues(True)
        frmCommands.DisplayOptions(False)

        For Each c In frmCommands.TabPage1.Controls
            If TypeOf c Is TextBox Then
                c.Text = ""
            End If
        Next c

        For Each d In frmCommands.TabPage2.Controls
            If TypeOf d Is TextBox Then
                d.Text = ""
            End If
        Next d

        For Each e In frmCommands.TabPage3.Controls
            If TypeOf e Is TextBox Then
                e.Text = ""
            End If
        Next e

        For Each f In frmCommands.TabPage4.Controls
            If TypeOf f Is TextBox Then
                f.Text = ""
            End If
        Next f
    End Sub

    ''' <summary>
    ''' The splash form is shown without its OK button while the main form stays hidden, so the
    ''' databases load and the serial connection is tried before the main form appears.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmOpening.cmdOK.Visible = False
        frmOpening.Show()
        Me.Hide()

        ProgressBar1.Visible = False

        lblCurrentCommand.Text = ""
        lblBytesUsed.Text = ""
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False

        ' Cleared before loading so that a fresh start does not raise the unsaved prompt on close.
        SMC_COMM.NeedToSave = False

        SMC_COMM.LoadDatabases()

        ' Both branches refresh the connection display; on failure the port is closed first in
        ' case OpenAndConnect left it open.
        If OpenAndConnect() = True Then
            ShowConnectedState()
        Else
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            ShowConnectedState()
        End If

        'Select Program Page
        TabControl1.SelectedIndex = 0

        ' Runs the parameter check as if its button were clicked, but only when a connection was
        ' made.
        If SMC_COMM.Connected = True Then
            cmdVerifyParameters_Click(Me, New System.EventArgs())
        End If

        Text = Text & " Version 3.5"

        Me.Show()
        frmOpening.Hide()

    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Response As Short
        ' Choosing No discards the changes. Choosing Yes closes only once the save is done.
        If SMC_COMM.NeedToSave = True Then
            Response = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
            If Response = MsgBoxResult.Yes Then
                cmdSave_Click(cmdSave, New System.EventArgs())
                ' cmdSave_Click leaves NeedToSave True when the program is empty, the save dialog
                ' is cancelled or the write fails, so in those cases the close is cancelled and
                ' the form stays open.
                If SMC_COMM.NeedToSave = True Then e.Cancel = True
            End If
        End If
    End Sub


    Private Sub FrmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'Write startup screen flag
        SMC_COMM.dsConfig.Tables("Config").Rows(5).Item(2) = "1"
        ' Building the OleDbCommandBuilder on daConfig lets the adapter generate the UPDATE
        ' command that Update needs to write the changed Config row back.
        Dim cbConfig As OleDbCommandBuilder = New OleDbCommandBuilder(SMC_COMM.daConfig)
        SMC_COMM.daConfig.Update(SMC_COMM.dsConfig, "Config")

        End
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim Response As Short

        'Go on Program Page
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()

        ' Choosing Yes saves and then returns without creating the new program, so the user has to
        ' click New again; choosing No falls through and discards the current rows.
        If SMC_COMM.NeedToSave = True Then
            Response = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
            If Response = MsgBoxResult.Yes Then
                cmdSave_Click(cmdNew, New System.EventArgs())
                Exit Sub
            End If
        End If

        SMC_COMM.dsProgram = New DataSet

        ' Each new program starts as a copy of the blank.smc template written over temp.accdb in
        ' the application folder, so any earlier temp program there is replaced.
        SMC_COMM.Source = My.Application.Info.DirectoryPath & "\blank.smc"
        SMC_COMM.Dest = My.Application.Info.DirectoryPath & "\temp.accdb"

        FileCopy(SMC_COMM.Source, SMC_COMM.Dest)
        SMC_COMM.ProgramName = My.Application.Info.DirectoryPath & "\temp.accdb"
        SMC_COMM.dbSource = "Data Source = " & SMC_COMM.ProgramName
        SMC_COMM.conProgram.ConnectionString = SMC_COMM.dbProvider & SMC_COMM.dbSource
        SMC_COMM.conProgram.Open()

        SMC_COMM.SQL = "SELECT * FROM Main"
        SMC_COMM.daProgram = New OleDbDataAdapter(SMC_COMM.SQL, SMC_COMM.conProgram)
        SMC_COMM.daProgram.Fill(SMC_COMM.dsProgram, "Program")
        SMC_COMM.conProgram.Close()

        dgView.DataSource = SMC_COMM.dsProgram
        dgView.DataMember = "Program"

        'Resize the columns to fit all 5 data values in the view
        Dim col As DataGridViewColumn
        ' Columns 1 and 2 are hidden here, while cmdOpen_Click gives them a width of 10 instead;
        ' columns 0, 3 and 4 get the same widths in both.
        col = dgView.Columns(0)
        col.Width = 50
        col = dgView.Columns(1)
        col.Visible = False
        col = dgView.Columns(2)
        col.Visible = False
        col = dgView.Columns(3)
        col.Width = 297
        col = dgView.Columns(4)
        col.Width = 365

        SMC_COMM.UpdateAddress()

        lblCurrentFile.Text = SMC_COMM.ProgramName
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Dim answer As Integer
        Dim name As String
        Dim Response As Short

        ' Any failure from here on jumps to OpenError, which closes the program connection and
        ' reports the error; if the failure comes before the grid is rebound, dgView keeps showing
        ' its earlier data.
        On Error GoTo OpenError

        'Go on Program Page
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()

        openFD.InitialDirectory = My.Application.Info.DirectoryPath
        openFD.FileName = ""
        openFD.Filter = "Program Files (*.accdb)|*.accdb|Backup Files (*.bak)|*.bak|All Files (*.*)|*.*"

        answer = openFD.ShowDialog()
        ' ShowDialog returns a DialogResult, and comparing it with MsgBoxResult.Cancel works
        ' because both enumerations give Cancel the same value.
        If answer = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        name = openFD.FileName
        If name = "" Then
            MsgBox("The selected file does not exist.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The unsaved check comes after the file is picked; answering Yes saves and returns, so
        ' the chosen file is not opened.
        If SMC_COMM.NeedToSave = True Then
            Response = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
            If Response = MsgBoxResult.Yes Then
                cmdSave_Click(cmdOpen, New System.EventArgs())
                Exit Sub
            End If
        End If

        SMC_COMM.dsProgram = New DataSet

        ' The chosen path itself becomes the data source, so the file is opened in place rather
        ' than copied as in cmdNew_Click.
        SMC_COMM.ProgramName = name
        SMC_COMM.dbSource = "Data Source = " & SMC_COMM.ProgramName
        SMC_COMM.conProgram.ConnectionString = SMC_COMM.dbProvider & SMC_COMM.dbSource
        SMC_COMM.conProgram.Open()

        SMC_COMM.SQL = "SELECT * FROM Main"
        SMC_COMM.daProgram = New OleDbDataAdapter(SMC_COMM.SQL, SMC_COMM.conProgram)
        SMC_COMM.daProgram.Fill(SMC_COMM.dsProgram, "Program")
        SMC_COMM.conProgram.Close()

        dgView.DataSource = SMC_COMM.dsProgram
        dgView.DataMember = "Program"

        'Resize the columns to fit all 5 data values in the view
        Dim col As DataGridViewColumn
        col = dgView.Columns(0)
        col.Width = 50
        col = dgView.Columns(1)
        col.Width = 10
        col = dgView.Columns(2)
        col.Width = 10
        col = dgView.Columns(3)
        col.Width = 297
        col = dgView.Columns(4)
        col.Width = 365

        SMC_COMM.UpdateAddress()

        lblCurrentFile.Text = SMC_COMM.ProgramName

        Exit Sub
OpenError:
        ' Closing an OleDbConnection that never opened does not throw, so this is safe for every
        ' error path.
        SMC_COMM.conProgram.Close()
        Select Case Err.Number
            Case 70
                MsgBox("Disk is write protected - cannot open program file", MsgBoxStyle.Exclamation)
            Case Else
                MsgBox("Open program file error: " & Err.Description)
        End Select
    End Sub

    Public Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim answer As Integer

        'Go on Program Page
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()

        'make sure file is not empty
        If SMC_COMM.dsProgram.Tables("Program").Rows.Count = 0 Then
            ' An empty table stops the save before the dialog appears, and NeedToSave keeps its
            ' value.
            MsgBox("The program is empty.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        saveFD.InitialDirectory = My.Application.Info.DirectoryPath
        saveFD.OverwritePrompt = True
        saveFD.Filter = "Program Files (*.accdb)|*.accdb"
        ' The dialog starts on the current file name, which after cmdNew_Click is the temp.accdb
        ' path.
        saveFD.FileName = SMC_COMM.ProgramName

        answer = saveFD.ShowDialog()
        If answer = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ' The flag is cleared before writing and set again only by the Catch block, so a cancelled
        ' dialog leaves it unchanged while a failed write restores it.
        SMC_COMM.NeedToSave = False

        ' The target is first replaced by a copy of the blank template, which gives an empty Main
        ' table; the rows are then appended, so the saved file holds exactly the grid's rows and
        ' none of its old contents.
        FileCopy(My.Application.Info.DirectoryPath & "\blank.smc", saveFD.FileName)
        SMC_COMM.ProgramName = saveFD.FileName

        Try
            'Create program table
            SMC_COMM.conProgram = New OleDbConnection

            'set datadource to first database (only one for now)
            SMC_COMM.dbSource = "Data Source = " & SMC_COMM.ProgramName

            'Open a connection to the database
            SMC_COMM.conProgram.ConnectionString = SMC_COMM.dbProvider & SMC_COMM.dbSource
            SMC_COMM.conProgram.Open()

            'Copy data from data grid view into Database
            For Index = 0 To dgView.Rows.Count - 1 Step 1
                'Set up the SQL statement to insert data into a database
                SMC_COMM.SQL = "INSERT INTO Main VALUES (?, ?, ?, ?, ?)"

                'Perform the insertion
                Dim cmdInsert As New OleDbCommand(SMC_COMM.SQL, SMC_COMM.conProgram)
                For k As Integer = 0 To 4
                    ' OleDb binds ? placeholders by position, so the @p names are only labels and
                    ' the cells must be added in column order 0 to 4; each value is sent as text,
                    ' and an empty cell becomes an empty string.
                    cmdInsert.Parameters.AddWithValue("@p" & k, Convert.ToString(dgView.Rows(Index).Cells(k).Value))
                Next k
                cmdInsert.ExecuteNonQuery()

            Next Index

            'Close the connection to the database
            SMC_COMM.conProgram.Close()

            lblCurrentFile.Text = SMC_COMM.ProgramName

        Catch ex As Exception
            MessageBox.Show(ex.Message + " - " + ex.Source)
            ' The program is still unsaved.
            SMC_COMM.NeedToSave = True

            'Close the connection to the database
            SMC_COMM.conProgram.Close()
        End Try

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim answer As Integer

        'Go on Program Page
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()

        If SMC_COMM.dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot change empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        PrintDocument.DefaultPageSettings.Margins.Top = 25
        PrintDocument.DefaultPageSettings.Margins.Left = 50
        PrintDocument.DefaultPageSettings.Margins.Right = 50
        PrintDocument.DefaultPageSettings.Margins.Bottom = 50

        ' PrintNextRow is the row the next PrintPage call starts from; it is reset before the
        ' dialog so that a new print begins at row 0 even if an earlier job stopped part way.
        PrintNextRow = 0

        answer = PrintDialog.ShowDialog
        If answer = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ' Print raises PrintPage once per page until a handler sets HasMorePages to False.
        PrintDocument.Print()
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim DataFont As New System.Drawing.Font("Arial", 10, FontStyle.Regular)
        Dim DataSpacer As Integer = 17
        Dim HeaderFont As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim AddrFont As New System.Drawing.Font("Arial", 12, FontStyle.Italic)
        Dim LabelFont As New System.Drawing.Font("Arial", 11, FontStyle.Bold)
        Dim HeadSpacer As Integer = 20
        Dim j As Integer
        Dim PrintLeft As Integer
        Dim PrintTop As Integer

        ' This runs on every page. The menus are enabled again once the last row is printed.
        MouseHourglass()

        ' Mono draws printed text in points (1/72 inch), not hundredths of an inch, and keeps one
        ' Graphics for all pages; set (not add) the scale back to hundredths on every page.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)

        ' For a page 1100 units tall with the margins set in cmdPrint_Click (top 25, bottom 50),
        ' the title sits at 25, the file name at 45, the column labels at 85 and the first row at
        ' 102, with rows stepping by 17.
        PrintLeft = e.MarginBounds.Left
        PrintTop = e.MarginBounds.Top

        e.Graphics.DrawString("Contoso Controls PCL601 Program Listing - " + Today.ToString("MMM dd, yyyy") + ", " + TimeOfDay.ToString("hh:mm tt"), HeaderFont, Brushes.Black, PrintLeft, PrintTop)
        PrintTop = PrintTop + HeadSpacer
        e.Graphics.DrawString(SMC_COMM.ProgramName, AddrFont, Brushes.Black, PrintLeft, PrintTop)
        PrintTop = PrintTop + HeadSpacer

        '2 blank lines
        PrintTop = PrintTop + HeadSpacer

        e.Graphics.DrawString("Line", LabelFont, Brushes.Black, PrintLeft, PrintTop)
        e.Graphics.DrawString("PCL601 Command", LabelFont, Brushes.Black, PrintLeft + 45, PrintTop)
        e.Graphics.DrawString("Command", LabelFont, Brushes.Black, PrintLeft + 200, PrintTop)
        e.Graphics.DrawString("Comments", LabelFont, Brushes.Black, PrintLeft + 500, PrintTop)

        PrintTop = PrintTop + DataSpacer
        ' Starts where the previous page stopped, so every page repeats the title, file name and
        ' column labels above its block of rows.
        For j = PrintNextRow To SMC_COMM.dsProgram.Tables("Program").Rows.Count - 1 Step 1
            PrintLeft = e.MarginBounds.Left

            ' Columns 0, 2, 3 and 4 are printed at fixed offsets of 0, 45, 200 and 500 from the
            ' left margin. Column 1 is never printed. An empty (null) cell prints as nothing.
            e.Graphics.DrawString(Convert.ToString(SMC_COMM.dsProgram.Tables("Program").Rows(j).Item(0)), DataFont, Brushes.Black, PrintLeft, PrintTop)
            e.Graphics.DrawString(Convert.ToString(SMC_COMM.dsProgram.Tables("Program").Rows(j).Item(2)), DataFont, Brushes.Black, PrintLeft + 45, PrintTop)
            e.Graphics.DrawString(Convert.ToString(SMC_COMM.dsProgram.Tables("Program").Rows(j).Item(3)), DataFont, Brushes.Black, PrintLeft + 200, PrintTop)
            e.Graphics.DrawString(Convert.ToString(SMC_COMM.dsProgram.Tables("Program").Rows(j).Item(4)), DataFont, Brushes.Black, PrintLeft + 500, PrintTop)

            PrintTop = PrintTop + DataSpacer
            ' Ends the page as soon as one more row would cross the bottom margin; with a bottom
            ' of 1050, a row drawn at 1020 moves PrintTop to 1037, and 1037 + 17 = 1054 exceeds
            ' 1050, so the page holds 55 rows.
            If PrintTop + DataSpacer > e.MarginBounds.Bottom Then
                PrintNextRow = j + 1
                ' When the row that filled the page was the last one, no further page is requested
                ' and the menus are enabled again.
                If PrintNextRow <= SMC_COMM.dsProgram.Tables("Program").Rows.Count - 1 Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    MouseNormal()
                End If
                Exit Sub
            End If
        Next j

        ' Reached only when all remaining rows fitted, so the bytes-used text goes directly below
        ' the last row on the final page.
        e.Graphics.DrawString(lblBytesUsed.Text, LabelFont, Brushes.Black, PrintLeft, PrintTop)

        e.HasMorePages = False
        MouseNormal()

    End Sub

    Private Sub cmdCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalculator.Click
        frmCalculator.Show()

    End Sub

    Private Sub cmdStopProgram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStopProgram.Click
        ' CloseFlag records whether this handler opened the port (0) or found it already open (1),
        ' so the port is closed afterwards only when this handler opened it.
        Dim CloseFlag As Short

        If SerialPort1.IsOpen = False Then
            If OpenComport(SMC_COMM.BaudRate, SMC_COMM.Comport) = False Then
                MsgBox(SMC_COMM.ErrorMessage)
                Exit Sub
            Else
                CloseFlag = 0
            End If
        Else
            CloseFlag = 1
        End If
        ' Any bytes already waiting are handed to ReceiveAscii before the command is written.
        If SerialPort1.BytesToRead > 0 Then
            ReceiveAscii()
        End If
        ' The command is written as one string: an @, the axis value, a dot and a carriage return.
        SerialPort1.Write("@" & SMC_COMM.Axis & "." & vbCr)
        If CloseFlag = 0 Then
            SerialPort1.Close()
        End If
    End Sub


End Class
