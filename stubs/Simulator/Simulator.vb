' A stand-in for the SMC60 serial stepper-motor controller, for running the program without the
' device. It is not the real controller and not its firmware: it only answers the requests the
' program in src/ sends, from values it keeps in memory, and moves nothing.
'
' It opens the device end of the pty pair made by stubs/device.sh (default /tmp/ttySMC60-device)
' with System.IO.Ports.SerialPort and must run with LD_PRELOAD=/tmp/ptyserial.so.
'   mono Simulator.exe [port] [baud]
'
' Requests are "@" & axis & command & CR; "@%" and "@~n" carry no axis. Bytes are collected until
' CR (or until the next "@", for a request sent without CR). Only queries are answered, at once,
' in one Write, as bare text with no CR or LF: "$" gives "SMC60 R2.00", numbers are plain digits
' ("2500"), switches are "0" or "1", and "*0" gives the stored lines each ended by CR, then "Q".
' Set commands, echo and unknown axes get no reply. Each request and reply is logged on stdout.

Module Simulator
    Const Identity As String = "SMC60 R2.00"
    Const DefaultPort As String = "/tmp/ttySMC60-device"

    Private Port As SerialPort
    Private AxisNumber As String = "1"
    ' Values that the set commands store and the V queries read back, keyed by the set command's
    ' letters: "A" is set by A2500 and read by VA; "EP" (encoder position) is read by VEP.
    Private ReadOnly Values As New Dictionary(Of String, String)
    Private ReadOnly StoredProgram As New List(Of String)
    Private Storing As Boolean        ' between L0 and Q: lines are stored, not executed
    Private Running As Boolean        ' R0 until "." or ","
    Private Slewing As Boolean        ' S until "." or ","
    Private AbsoluteMove As Boolean   ' True when P came after the last N: G then goes to P
    Private Target As Long
    Private ErrorCode As Integer
    Private Inputs As Integer
    Private Outputs As Integer

    Function Main(args As String()) As Integer
        Dim name As String = If(args.Length > 0, args(0), DefaultPort)
        Dim baud As Integer = If(args.Length > 1, CInt(args(1)), 9600)
        Dim env As String = Environment.GetEnvironmentVariable("SMC60_SIM_INPUTS")
        If env <> "" Then Inputs = CInt(env) And 63
        SetDefaults()

        Port = New SerialPort(name, baud, Parity.None, 8, StopBits.One)
        Port.Encoding = Encoding.GetEncoding(28591)
        Port.ReadTimeout = SerialPort.InfiniteTimeout
        Port.Open()
        Console.WriteLine("ready on " & name & ", axis " & AxisNumber)

        Dim request As New StringBuilder()
        Dim buffer(255) As Byte
        Do
            Dim count As Integer
            Try
                count = Port.Read(buffer, 0, buffer.Length)
            Catch ex As TimeoutException
                Continue Do
            Catch ex As Exception
                Console.WriteLine("read failed: " & ex.Message)
                Return 1
            End Try
            For i As Integer = 0 To count - 1
                Dim c As Char = ChrW(buffer(i))
                If c = "@"c AndAlso request.Length > 0 Then
                    Handle(request.ToString())
                    request.Clear()
                End If
                If c = ControlChars.Cr Then
                    Handle(request.ToString())
                    request.Clear()
                ElseIf c <> ControlChars.Lf Then
                    request.Append(c)
                End If
            Next
        Loop
    End Function

    Sub SetDefaults()
        Dim defaults As String() = {
            "A", "1000", "B", "100", "M", "1000", "J", "500", "+", "1", "T", "1",
            "Z", "0", "EP", "0", "EA", "0", "(", "0", "'", "0",
            "ED", "0", "EM", "1", "ER", "0", "EW", "0",
            "D", "0", "C", "0", "^", "0", "N", "0",
            ";", "0", ":", "0", "/", "0", "[", "100", "]", "1000", "{", "0", "}", "1000",
            "U", "0"}
        For i As Integer = 0 To defaults.Length - 1 Step 2
            Values(defaults(i)) = defaults(i + 1)
        Next
    End Sub

    Sub Reply(text As String)
        Console.WriteLine("   -> " & text.Replace(ControlChars.Cr, "|"c))
        Port.Write(text)
    End Sub

    Sub Handle(request As String)
        If Not request.StartsWith("@") Then
            If request <> "" Then Console.WriteLine("ignored " & request)
            Return
        End If
        Console.WriteLine(request)
        Dim body As String = request.Substring(1)

        ' The two requests without an axis.
        If body = "%" Then
            Reply(AxisNumber)
            Return
        End If
        If body.StartsWith("~") Then
            Dim n As Integer
            If Integer.TryParse(body.Substring(1), n) Then AxisNumber = n.ToString()
            Return
        End If

        ' The axis is the leading digits; no command starts with a digit.
        Dim k As Integer = 0
        While k < body.Length AndAlso Char.IsDigit(body(k))
            k += 1
        End While
        Dim axis As Integer
        If k = 0 OrElse Not Integer.TryParse(body.Substring(0, k), axis) Then Return
        If axis.ToString() <> AxisNumber Then Return
        Dim command As String = body.Substring(k)

        If Storing Then
            If command = "Q" Then Storing = False Else StoredProgram.Add(command)
            Return
        End If
        Try
            Execute(command)
        Catch ex As Exception
            ErrorCode = 1
            Console.WriteLine("   failed: " & ex.Message)
        End Try
    End Sub

    Sub Execute(command As String)
        If command = "" Then Return
        Dim letter As String = command.Substring(0, 1)
        Dim rest As String = command.Substring(1)

        Select Case letter
            Case "$"
                Reply(Identity)
            Case "!"
                Reply(ErrorCode.ToString())
            Case "V"
                Query(rest)
            Case "I"
                If rest = "R" Then Reply(Inputs.ToString())
            Case "*"
                If rest = "0" Then
                    Dim text As New StringBuilder()
                    For Each line As String In StoredProgram
                        text.Append(line).Append(ControlChars.Cr)
                    Next
                    Reply(text.Append("Q").ToString())
                End If
            Case "L"
                If rest = "0" Then
                    StoredProgram.Clear()
                    Storing = True
                End If
            Case "R"
                Running = True
            Case ".", ","
                Running = False
                Slewing = False
            Case "S"
                Slewing = True
            Case "G"
                Move()
            Case "U"
                Values("U") = Number(rest)
            Case "+"
                Values("+") = "1"
            Case "-"
                Values("+") = "0"
            Case "H"
                ' Homing ends at the home switch, taken here as position 0.
                SetPosition(0)
            Case "Z"
                SetPosition(CLng(Number(rest)))
            Case "P"
                ' "P" alone takes the target from the analog input, simulated at mid-range.
                If rest = "" Then
                    Target = (CLng(Values("{")) + CLng(Values("}"))) \ 2
                Else
                    Target = CLng(Number(rest))
                End If
                AbsoluteMove = True
            Case "N"
                ' "N" alone is the thumbwheel index, which keeps the last distance here.
                If rest <> "" Then Values("N") = Number(rest)
                AbsoluteMove = False
            Case "M"
                ' "M" alone reads the analog speed, simulated at mid-range.
                If rest = "" Then
                    Values("M") = ((CLng(Values("[")) + CLng(Values("]"))) \ 2).ToString()
                Else
                    Values("M") = Number(rest)
                End If
            Case "E"
                Dim key As String = command.Substring(0, Math.Min(2, command.Length))
                Select Case key
                    Case "ET"
                        Values("EP") = Values("Z")
                    Case "EA", "ED", "EM", "ER", "EW"
                        Values(key) = Number(command.Substring(key.Length))
                    Case Else
                        ErrorCode = 1
                End Select
            Case "O"
                If rest.StartsWith("R") Then
                    Outputs = CInt(Number(rest.Substring(1))) And 255
                ElseIf rest.Length >= 3 AndAlso rest(1) = "="c AndAlso Char.IsDigit(rest(0)) Then
                    Dim bit As Integer = AscW(rest(0)) - AscW("1"c)
                    If bit >= 0 AndAlso bit <= 7 Then
                        If rest(2) = "1"c Then Outputs = Outputs Or (1 << bit) Else Outputs = Outputs And Not (1 << bit)
                    End If
                End If
            Case "A", "B", "J", "T", "D", "C", "^", "(", "'", ";", ":", "/", "[", "]", "{", "}"
                Values(letter) = Number(rest)
            Case "Q", "F", "W", "X", "<", ">", "=", "?", "&", ")"
                ' Program-flow commands: nothing to do outside a running program.
            Case Else
                ErrorCode = 1   ' made-up code for an unknown command
        End Select
    End Sub

    Sub Query(key As String)
        Select Case key
            Case "F"
                ' Busy flag: 1 while a program runs or the motor slews, 0 when idle.
                Reply(If(Running OrElse Slewing, "1", "0"))
            Case "O"
                Reply(Outputs.ToString())
            Case Else
                If Values.ContainsKey(key) Then Reply(Values(key)) Else ErrorCode = 1
        End Select
    End Sub

    Sub Move()
        Dim position As Long = CLng(Values("Z"))
        If AbsoluteMove Then
            position = Target
        ElseIf Values("+") = "1" Then
            position += CLng(Values("N"))
        Else
            position -= CLng(Values("N"))
        End If
        SetPosition(position)
    End Sub

    Sub SetPosition(position As Long)
        Values("Z") = position.ToString()
        Values("EP") = position.ToString()
    End Sub

    ' A parameter as stored: an empty one counts as 0, an integer loses leading zeros, and other
    ' text (a ratio such as "1.50") is kept as sent.
    Function Number(text As String) As String
        Dim n As Long
        If text = "" Then Return "0"
        If Long.TryParse(text, n) Then Return n.ToString()
        Return text
    End Function
End Module
