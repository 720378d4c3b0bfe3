Imports System.Threading
Imports WindowsApplication1.My

''' <summary>
''' Starts the program once, as its own start does, on a thread of its own. The forms' default
''' instances belong to that thread, so the tests run their steps there.
''' </summary>
Module Ui
    Private Main As Form

    Public ReadOnly Property Folder() As String
        Get
            Return MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    Public Sub Start()
        If Main IsNot Nothing Then Exit Sub
        ' Each run starts from the data files as shipped.
        For Each Name As String In New String() {"config.smc", "blank.smc"}
            IO.File.Copy(IO.Path.Combine(Folder, "../../../../src", Name), IO.Path.Combine(Folder, Name), True)
        Next
        Dim Program As New Thread(Sub() MyProject.Application.Run(New String() {}))
        Program.SetApartmentState(ApartmentState.STA)
        Program.IsBackground = True
        Program.Start()
        ' The title gets its version at the end of the main form's load.
        Main = WaitForForm(Function(f) f.Name = "frmMain" AndAlso f.Text.EndsWith(" Version 3.5"))
    End Sub

    ''' <summary>Runs a step on the program's thread and waits for it.</summary>
    Public Sub Run(ByVal Steps As Action)
        Finish(Post(Steps))
    End Sub

    ''' <summary>Starts a step that opens a dialog, without waiting for it.</summary>
    Public Function Post(ByVal Steps As Action) As IAsyncResult
        Start()
        Return Main.BeginInvoke(Steps)
    End Function

    ''' <summary>Answers the dialog that the posted step opened, then waits for the step.</summary>
    Public Function Finish(ByVal Posted As IAsyncResult, ByVal Button As String, Optional ByVal Text As String = Nothing) As String
        Finish = Answer(Button, Text)
        Finish(Posted)
    End Function

    Public Sub Finish(ByVal Posted As IAsyncResult)
        If Not Posted.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException()
        Main.EndInvoke(Posted)
    End Sub

    ''' <summary>
    ''' Answers the modal dialog that shows a button with this caption, as a user would: types the text,
    ''' if one is given, into its editable combo box or else its first text box, then presses the
    ''' button. Returns the texts of the dialog's labels.
    ''' </summary>
    Public Function Answer(ByVal Button As String, Optional ByVal Text As String = Nothing) As String
        Dim Caption As Func(Of Button, Boolean) = Function(b) b.Text.Replace("&", "") = Button
        ' Only modal ones: a form that shows a message box from its Load is visible, with its own OK.
        Dim Dialog As Form = WaitForForm(Function(f) f IsNot Main AndAlso f.Visible AndAlso f.Modal AndAlso Find(f, Caption) IsNot Nothing)
        Dim Shown As String = ""
        Dialog.Invoke(Sub()
                          Dim Message = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                          If Message IsNot Nothing Then Shown = Message.GetValue(Dialog) & vbLf
                          For Each Label As Label In Controls(Of Label)(Dialog)
                              Shown &= Label.Text & vbLf
                          Next
                          If Text IsNot Nothing Then
                              Dim Box As Control = Find(Of ComboBox)(Dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                              If Box Is Nothing Then Box = Find(Of TextBox)(Dialog, Function(c) True)
                              Box.Text = Text
                          End If
                          Find(Dialog, Caption).PerformClick()
                      End Sub)
        ' It closes once its modal loop sees the answer: until then it could be taken for the next one.
        WaitFor(Function() Not Dialog.Visible OrElse Dialog.IsDisposed, Function() "The dialog stays open")
        Return Shown
    End Function

    ''' <summary>The program table's commands (column 2), row by row.</summary>
    Public Function Commands() As String()
        Return SMC_COMM.dsProgram.Tables("Program").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))).ToArray()
    End Function

    ''' <summary>The program table's byte addresses (column 1), row by row.</summary>
    Public Function Addresses() As Long()
        Return SMC_COMM.dsProgram.Tables("Program").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(1))).ToArray()
    End Function

    ''' <summary>Waits until a form that closes itself when done is gone.</summary>
    Public Sub WaitUntilClosed(ByVal Name As String)
        WaitFor(Function() Not AllForms().Any(Function(f) f.Name = Name), Function() Name & " stays open")
    End Sub

    ''' <summary>Runs a program, on the given X display if one is named, and returns what it printed.</summary>
    Public Function Output(ByVal Program As String, ByVal Arguments As String, Optional ByVal Display As String = Nothing) As String
        Dim Info As New Diagnostics.ProcessStartInfo(Program, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        If Display IsNot Nothing Then Info.EnvironmentVariables("DISPLAY") = Display
        Using Started As Diagnostics.Process = Diagnostics.Process.Start(Info)
            Output = Started.StandardOutput.ReadToEnd()
            Started.WaitForExit()
        End Using
    End Function

    ' A click as the mouse gives it: a check box toggles, then raises Click.
    Public Sub Click(ByVal Target As Control)
        Raise(Target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Calls the control's own On... method for an event, as its window does.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal Handler As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    ''' <summary>Starts a new, empty program with no unsaved changes to ask about. Call it inside Run.</summary>
    Public Sub NewProgram()
        SMC_COMM.NeedToSave = False
        MyProject.Forms.frmMain.cmdNew.PerformClick()
    End Sub

    ' Every window of the program that is a form: Mono leaves its message boxes out of
    ' Application.OpenForms, so its table of windows is read instead.
    Private Function AllForms() As Form()
        Dim Windows = DirectCast(GetType(Form).Assembly.GetType("System.Windows.Forms.Hwnd").GetField("windows", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Hashtable)
        Dim Keys As Object()
        SyncLock Windows
            Keys = Windows.Keys.Cast(Of Object).ToArray()
        End SyncLock
        Return Keys.Select(Function(k) TryCast(Control.FromHandle(CType(k, IntPtr)), Form)).Where(Function(f) f IsNot Nothing).Distinct().ToArray()
    End Function

    Private Function WaitForForm(ByVal Fits As Func(Of Form, Boolean)) As Form
        Dim Found As Form = Nothing
        WaitFor(Function()
                    Found = AllForms().FirstOrDefault(Fits)
                    Return Found IsNot Nothing
                End Function,
                Function() "No such window among: " & String.Join(", ", AllForms().Select(Function(f) f.GetType().Name & "/" & f.Visible & "/" & String.Join("+", Controls(Of Button)(f).Select(Function(b) b.Text)))))
        Return Found
    End Function

    ''' <summary>Waits up to 30 seconds for Done to hold, then fails with the text of Failure.</summary>
    Private Sub WaitFor(ByVal Done As Func(Of Boolean), ByVal Failure As Func(Of String))
        Dim Deadline As Date = Now.AddSeconds(30)
        Do Until Done()
            If Now > Deadline Then Throw New TimeoutException(Failure())
            Thread.Sleep(100)
        Loop
    End Sub

    Private Function Controls(Of T As Control)(ByVal Parent As Control) As List(Of T)
        Dim Found As New List(Of T)
        For Each c As Control In Parent.Controls
            If TypeOf c Is T Then Found.Add(DirectCast(c, T))
            Found.AddRange(Controls(Of T)(c))
        Next
        Return Found
    End Function

    Private Function Find(Of T As Control)(ByVal Parent As Control, ByVal Fits As Func(Of T, Boolean)) As T
        Return Controls(Of T)(Parent).FirstOrDefault(Fits)
    End Function
End Module
