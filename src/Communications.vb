''' <summary>
''' Serial-port helpers that open the port on frmMain, run a handshake with a unit at a configured
''' axis address, and read its replies. OpenAndConnect reads the port, baud rate and axis from the
''' config table and calls OpenComport. It then calls TryToConnect, which sends wake-up commands and
''' a "$" query and accepts the unit only when the reply starts with "SMC60". Connection status is
''' kept in the shared Connected and ErrorMessage variables, and ShowConnectedState copies it into
''' the labels and the program menu. Every reply is read through ReceiveAscii, which waits for data
''' and then for the port to go quiet.
''' </summary>
Module Communications

    ''' <summary>
    ''' Waits up to about 0.5 s for the first byte while keeping the UI responsive, then waits until
    ''' the byte count stops growing, so a reply that arrives in pieces comes back as one string; on
    ''' timeout it returns an empty string and sets ErrorMessage.
    ''' </summary>
    Public Function ReceiveAscii() As String
        Dim i As Int16, lastoutput As Int16, ReceiveDelayTimer As Single
        ReceiveDelayTimer = DateAndTime.Timer
        While frmMain.SerialPort1.BytesToRead = 0
            System.Windows.Forms.Application.DoEvents()
            ' Timer restarts from 0 at midnight; the difference is then far below 0, which ends the
            ' wait too.
            If Math.Abs(DateAndTime.Timer - ReceiveDelayTimer) > 0.5 Then GoTo TimeOut
        End While

        ' The count is sampled before and after each 0.1 s pause, and the loop ends when two
        ' samples match; for example, counts of 5, then 12, then 12 end it after the second pass.
        ' Starting i at 0 forces at least one pass, since lastoutput is non-zero here.
        i = 0
        lastoutput = frmMain.SerialPort1.BytesToRead
        While i <> lastoutput
            i = frmMain.SerialPort1.BytesToRead
            Pause(0.1)
            lastoutput = frmMain.SerialPort1.BytesToRead
        End While
        REM return the characters in the buffer
        ReceiveAscii = frmMain.SerialPort1.ReadExisting
        Exit Function
        REM This code executes after a 0.5 sec timeout if nothing was received.
TimeOut:
        ReceiveAscii = ""
        ErrorMessage = "ERROR: There is no data in the serial port!"
        Exit Function

    End Function
    Public Function BufferHasData() As Boolean
        If frmMain.SerialPort1.BytesToRead > 0 Then BufferHasData = True Else BufferHasData = False
    End Function
    Public Sub NotConnectedMessage()
        msg = "The PCL601 unit is not connected!  "
        msg = msg & vbCrLf
        msg = msg & vbCrLf
        msg = msg & "The PCL601 unit must be ONLINE before you can send any information. "
        msg = msg & vbCrLf
        msg = msg & "Go to the Setup Menu to configure the Com Port and CONNECT to the unit."
        MsgBox(msg)
    End Sub

    ''' <summary>
    ''' Builds a copy without any CR or LF characters, one character at a time; the argument itself
    ''' is not changed, and an empty input gives an empty result.
    ''' </summary>
    Public Function RemoveCRandLF(ByRef TotalText As String) As String
        Dim i As Int16, txt As String
        RemoveCRandLF = ""
        For i = 1 To Len(TotalText)
            txt = Mid$(TotalText, i, 1)
            If txt = vbCr Then GoTo 2
            If txt = vbLf Then GoTo 2
            RemoveCRandLF = RemoveCRandLF & Mid$(TotalText, i, 1)
2:
        Next i

    End Function

    ''' <summary>
    ''' Works like RemoveCRandLF but keeps carriage returns, so "A" &amp; vbCr &amp; vbLf becomes
    ''' "A" &amp; vbCr.
    ''' </summary>
    Public Function RemoveLF(ByRef TextValue As String) As String
        Dim c As Int16
        RemoveLF = ""
        For c = 1 To Len(TextValue)
            If Mid$(TextValue, c, 1) <> vbLf Then RemoveLF = RemoveLF & Mid$(TextValue, c, 1)
        Next c
    End Function

    Public Sub ShowConnectedState()
        Dim s As String
        If Connected Then
            frmMain.lblConnected.Text = "The Unit is Connected"
            frmMain.lblConnected.ForeColor = System.Drawing.Color.Blue
            ' Sends the query with the shared Axis address; the model digits are read from
            ' positions 4-5 and the revision from 8-11 (1-based), the same layout TryToConnect
            ' checks. A short or empty reply makes Mid$ return less text, so the label just shows
            ' less.
            frmMain.SerialPort1.Write("@" & Axis & "$" & vbCr)
            Pause(0.1)
            s = ReceiveAscii()
            frmMain.lblVersion.Text = "Version: SMC" & Mid$(s, 4, 2) & ", Revision: " & Mid$(s, 8, 4)
            frmMain.lblVersion.ForeColor = System.Drawing.Color.Blue
            frmMain.lblVersion.Visible = True
            frmMain.mnuProgram.Enabled = True
        Else
            frmMain.lblConnected.Text = "The Unit is NOT Connected"
            frmMain.lblConnected.ForeColor = System.Drawing.Color.Red
            frmMain.lblVersion.Visible = False
            frmMain.mnuProgram.Enabled = False

        End If


    End Sub

    Public Function OpenComport(ByRef Baud As Integer, ByRef Comport As String) As Boolean
        'Capture an error caused by com port being dead, but not removed from the systems-control-device list 
        On Error GoTo 1

        ' A port that is already open counts as a failure rather than being reused, so a reconnect
        ' needs the port closed first.
        If frmMain.SerialPort1.IsOpen Then
            msg = "Com Port " & frmMain.SerialPort1.PortName & " is already open"
            ErrorMessage = msg
            Return (False)
        Else
            'COMM VARIABLES
            'BAUD RATE    N81   COMX
            frmMain.SerialPort1.BaudRate = Baud
            frmMain.SerialPort1.Parity = System.IO.Ports.Parity.None
            frmMain.SerialPort1.DataBits = 8
            frmMain.SerialPort1.StopBits = IO.Ports.StopBits.One
            frmMain.SerialPort1.PortName = Comport
            frmMain.SerialPort1.Open()
            Return (True)
        End If
        Exit Function
1:
        ' Reached on any error while setting the port properties or opening it; the function then
        ' returns its default False.
        Connected = False
        ErrorMessage = "Error Opening " & Comport & " - The com port is already open by another device (mouse, modem, etc.) or it does not exist."
        Exit Function

    End Function
    ''' <summary>
    ''' Axis here is the parameter, but ShowConnectedState builds its query from the shared Axis,
    ''' which OpenAndConnect sets to the same value.
    ''' </summary>
    Public Function TryToConnect(ByRef Axis As String) As Boolean
        On Error GoTo 1
        Dim s As String
        If Not frmMain.SerialPort1.IsOpen() Then
            ErrorMessage = "The Com Port is not Open!"
            Connected = False
            ShowConnectedState()
            Return (False)
        End If

        'Send Commands To Axis to Turn ON the Unit and Let Us Talk to It  
        If frmMain.SerialPort1.BytesToRead > 0 Then
            s = ReceiveAscii()
        End If
        frmMain.SerialPort1.Write("@" & Axis & "." & vbCr)
        Pause(DefaultTimeout)
        frmMain.SerialPort1.Write("@" & Axis & "!" & vbCr)
        Pause(DefaultTimeout)

        ' Replies to the two wake-up commands are read and thrown away.
        If BufferHasData() = True Then s = ReceiveAscii()
        'Start Commands
        frmMain.SerialPort1.Write("@" & Axis & "$" & vbCr)
        Pause(DefaultTimeout)
        If BufferHasData() = True Then
            s = ReceiveAscii()
        Else
            ' A single space makes the prefix test below fail cleanly when nothing was received.
            s = " "
        End If

        If Left$(s, 5) = "SMC60" Then
            Connected = True
            ShowConnectedState()
            TryToConnect = True
            ' The revision is converted with CDbl; a non-numeric value raises an error that jumps
            ' to label 1, which sets Connected to False and returns False.
            If CDbl(Mid$(s, 8, 4)) < 2 Then
                MsgBox("You are using a version of the SMC60 Firmware that is not compatible with this software version." & vbCr & vbCr & "Errors will be encountered if using the Encoder Ratio command." & vbCr & _
                                                                                                                                  vbCr & "Please use SMC60WIN Version 1.0.0 if you are using the Encoder Ratio command.", MsgBoxStyle.Information)

            End If
        Else
            ErrorMessage = "Did Not Connect"
            Connected = False
            ShowConnectedState()

            Return (False)
        End If
        Exit Function

1:
        MsgBox("An Error occurred while trying to connect", MsgBoxStyle.Critical)
        Connected = False
        TryToConnect = False

    End Function
    Public Function OpenAndConnect() As Boolean
        ' Config rows 0, 1 and 2, column 2, hold the port name, baud rate and axis address in that
        ' order.
        Comport = CStr(dsConfig.Tables("Config").Rows(0).Item(2))
        BaudRate = CInt(dsConfig.Tables("Config").Rows(1).Item(2))
        Axis = CType(dsConfig.Tables("Config").Rows(2).Item(2), String)
        ' Keeps at most two characters and drops a trailing space, so "3 " becomes "3" while "12"
        ' stays as it is.
        Axis = Microsoft.VisualBasic.Left$(Axis, 2)
        If Mid$(Axis, 2, 1) = " " Then Axis = Microsoft.VisualBasic.Left$(Axis, 1)
        ' Exit Function here makes OpenAndConnect return False without trying the handshake.
        If OpenComport(BaudRate, Comport) = False Then Exit Function

        Return TryToConnect(Axis)


    End Function
End Module
