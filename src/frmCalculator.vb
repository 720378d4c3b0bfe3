' A Windows Forms calculator keeps a running total and one pending operator, and adds conversions
' between pulses per second and revolutions per second using a steps-per-revolution box. Digit,
' decimal and backspace handlers edit the readout text, and the InputStatus flag decides whether
' the next digit appends or starts a new number. Operator buttons store the left operand or, if an
' operator is already pending, fold the readout into the total through CalculateTotals, so chains
' like 2 + 3 * work left to right. Numpad and editing keys are routed to the same click handlers,
' so keyboard and mouse share one path.
Partial Public Class frmCalculator

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Running total and left operand; CalculateTotals applies the pending operator to it and
    ''' writes the result back here.
    ''' </summary>
    Dim ValHolder1 As Double
    ''' <summary>
    ''' Right operand, loaded from the readout only inside CalculateTotals.
    ''' </summary>
    Dim ValHolder2 As Double
    ''' <summary>
    ''' Set once a decimal point is in the current entry so a second one is refused; cleared when a
    ''' new entry starts or backspace removes the point.
    ''' </summary>
    Dim HasDecimal As Boolean
    ''' <summary>
    ''' True while the readout holds a number being typed, so digits append; False means the next
    ''' digit replaces the readout.
    ''' </summary>
    Dim InputStatus As Boolean
    ''' <summary>
    ''' Name of the pending operator ("Add", "Subtract", "Multiply", "Divide"), or empty when none
    ''' is pending; CalculateTotals matches on these exact strings.
    ''' </summary>
    Dim CalcFunc As String
    Private Sub frmCalculator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Format(0, "0") yields "0", the same idle readout the Cancel button restores.
        txtReadout.Text = Format(0, "0")
        HasDecimal = False
        InputStatus = False
        CalcFunc = String.Empty
        ValHolder1 = 0
        ValHolder2 = 0
    End Sub

    Private Sub frmCalculator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Focus moves to the equals button before the key is dispatched, whichever key was
        ' pressed.
        cmdEqual.Focus()
        If e.KeyCode = Keys.NumPad0 Then
            cmd0_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad1 Then
            cmd1_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad2 Then
            cmd2_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad3 Then
            cmd3_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad4 Then
            cmd4_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad5 Then
            cmd5_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad6 Then
            cmd6_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad7 Then
            cmd7_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad8 Then
            cmd8_Click(Me, e)
        ElseIf e.KeyCode = Keys.NumPad9 Then
            cmd9_Click(Me, e)

        ElseIf e.KeyCode = Keys.Add Then
            cmdAdd_Click(Me, e)
        ElseIf e.KeyCode = Keys.Subtract Then
            cmdSubtract_Click(Me, e)
        ElseIf e.KeyCode = Keys.Multiply Then
            cmdMultiply_Click(Me, e)
        ElseIf e.KeyCode = Keys.Divide Then
            cmdDivide_Click(Me, e)
        ElseIf e.KeyCode = Keys.Decimal Then
            cmdDecimal_Click(Me, e)
        ElseIf e.KeyCode = Keys.Enter Then
            cmdEqual_Click(Me, e)
        ElseIf e.KeyCode = Keys.Back Then
            ' Delete behaves exactly like Backspace and removes the last character, not the first.
            cmdBackSpace_Click(Me, e)
        ElseIf e.KeyCode = Keys.Delete Then
            cmdBackSpace_Click(Me, e)
        End If
    End Sub

    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        ' A zero is added only to an entry already in progress, so a fresh entry cannot begin with
        ' a leading zero and the idle "0" stays as it is.
        If InputStatus = True Then
            If txtReadout.Text.Length >= 1 Then
                txtReadout.Text &= cmd0.Text
            End If

        End If
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd1.Text
        Else
            txtReadout.Text = cmd1.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd2.Text
        Else
            txtReadout.Text = cmd2.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd3.Text
        Else
            txtReadout.Text = cmd3.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd4.Text
        Else
            txtReadout.Text = cmd4.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd5.Text
        Else
            txtReadout.Text = cmd5.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd6.Text
        Else
            txtReadout.Text = cmd6.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd7.Text
        Else
            txtReadout.Text = cmd7.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd8.Text
        Else
            txtReadout.Text = cmd8.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If InputStatus = True Then
            txtReadout.Text &= cmd9.Text
        Else
            txtReadout.Text = cmd9.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If txtReadout.Text.Length = 0 Then
            Exit Sub
        Else
            If CalcFunc = String.Empty Then
                ' The readout text is converted to Double implicitly; the display then shows 0 and
                ' waits for the second operand.
                ValHolder1 = txtReadout.Text
                txtReadout.Text = Format(0, "0")
            Else
                ' With an operator already pending, the earlier operation is finished first, e.g.
                ' 2 + 3 then Multiply shows 5 and leaves Multiply pending.
                CalculateTotals()
            End If
            CalcFunc = "Add"
            HasDecimal = False
            ' The next digit replaces the readout instead of appending to the shown total or 0.
            InputStatus = False
        End If
    End Sub

    Private Sub cmdSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubtract.Click
        If txtReadout.Text.Length = 0 Then
            Exit Sub
        Else
            If CalcFunc = String.Empty Then
                ValHolder1 = txtReadout.Text
                txtReadout.Text = Format(0, "0")
            Else
                CalculateTotals()
            End If
            CalcFunc = "Subtract"
            HasDecimal = False
            InputStatus = False
        End If
    End Sub

    Private Sub cmdMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMultiply.Click
        If txtReadout.Text.Length = 0 Then
            Exit Sub
        Else
            If CalcFunc = String.Empty Then
                ValHolder1 = txtReadout.Text
                txtReadout.Text = Format(0, "0")
            Else
                CalculateTotals()
            End If
            CalcFunc = "Multiply"
            HasDecimal = False
            InputStatus = False
        End If
    End Sub

    Private Sub cmdDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDivide.Click
        If txtReadout.Text.Length = 0 Then
            Exit Sub
        Else
            If CalcFunc = String.Empty Then
                ValHolder1 = txtReadout.Text
                txtReadout.Text = Format(0, "0")
            Else
                CalculateTotals()
            End If
            CalcFunc = "Divide"
            HasDecimal = False
            InputStatus = False
        End If
    End Sub

    Private Sub cmdEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEqual.Click
        ' After Cancel Entry empties the readout, operators and equals do nothing until a digit is
        ' typed.
        If txtReadout.Text.Length = 0 Then
            Exit Sub
        Else
            ' Equal does nothing while no operator is pending.
            If CalcFunc = String.Empty Then Exit Sub
            ' CalculateTotals leaves InputStatus False, so a digit typed after the result starts a
            ' new number. ValHolder1 keeps the result, but with no operator pending the next
            ' operator reloads it from the readout.
            CalculateTotals()
            CalcFunc = String.Empty
            HasDecimal = False
        End If
    End Sub

    Private Sub cmdCancelEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelEntry.Click
        ' Only the readout is cleared. ValHolder1, the pending operator and InputStatus are kept,
        ' so the replacement entry still completes the pending operation.
        txtReadout.Text = String.Empty
        HasDecimal = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        txtReadout.Text = Format(0, "0")
        ValHolder1 = 0
        ValHolder2 = 0
        CalcFunc = String.Empty
        HasDecimal = False
        InputStatus = False

    End Sub

    Private Sub cmdDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDecimal.Click
        ' A point is accepted only inside an entry in progress, so pressing it right after an
        ' operator or a result does nothing.
        If InputStatus = True Then
            If HasDecimal = True Then
                Exit Sub
            Else
                If txtReadout.Text.Length > 0 Then
                    If txtReadout.Text = "0" Then
                        Exit Sub
                    Else
                        txtReadout.Text &= cmdDecimal.Text
                        HasDecimal = True
                    End If
                Else
                    ' Reached when Cancel Entry emptied the readout during an entry; a leading
                    ' zero is supplied.
                    txtReadout.Text = "0."
                    HasDecimal = True
                End If
            End If
        End If
    End Sub

    Private Sub cmdBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackSpace.Click
        If txtReadout.Text.Length > 0 Then
            ' Removing the point re-allows a later one, e.g. "12.5" then "12." then "12" clears
            ' HasDecimal on the second press.
            If Microsoft.VisualBasic.Right(txtReadout.Text, 1) = "." Then
                HasDecimal = False
            End If
            ' Drops the last character by position: Remove(length - 1, 1).
            txtReadout.Text = txtReadout.Text.Remove(Len(txtReadout.Text) - 1, 1)
        End If
        ' An emptied readout, or one left with only a minus sign, shows 0, and the next digit
        ' replaces it.
        If txtReadout.Text.Length = 0 Or txtReadout.Text = "-" Then
            InputStatus = False
            txtReadout.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' RPS = PPS / steps per rev. With 400 steps, 2000 PPS gives 5 RPS. A box whose value is 0 is
    ''' refused; LostFocus turns an empty box into "0". An empty readout is left as it is.
    ''' </summary>
    Private Sub cmdPPStoRPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPPStoRPS.Click
        If txtReadout.Text.Length = 0 Then Exit Sub
        ' Val reads the leading number of the text, so an empty box or one starting with a
        ' non-digit counts as 0 and is refused here.
        If Val(txtStepsPerRev.Text) = 0 Then
            MsgBox("The Step Per Rev value can not equal 0")
        Else
            ' The Double result is assigned to Text implicitly. The pending operator is untouched,
            ' so a following Equal applies it to the converted value.
            txtReadout.Text = CDbl(txtReadout.Text) / Val(txtStepsPerRev.Text)
            HasDecimal = False
            InputStatus = False
        End If
    End Sub

    Private Sub cmdRPStoPPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRPStoPPS.Click
        If txtReadout.Text.Length = 0 Then Exit Sub
        ' There is no zero check here, so 0 steps per rev gives 0. With 200 steps, 2.5 RPS becomes
        ' 500 PPS.
        txtReadout.Text = Val(txtStepsPerRev.Text) * CDbl(txtReadout.Text)
        HasDecimal = False
        InputStatus = False
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by the operator buttons and Equal, and only reached while CalcFunc is non-empty.
    ''' Example: ValHolder1 10, readout 4, CalcFunc "Subtract" gives 6 in both ValHolder1 and the
    ''' readout.
    ''' </summary>
    Private Sub CalculateTotals()
        ' The readout text is converted to Double implicitly.
        ValHolder2 = txtReadout.Text
        Select Case CalcFunc
            Case "Add"
                ValHolder1 += ValHolder2
            Case "Subtract"
                ValHolder1 -= ValHolder2
            Case "Multiply"
                ValHolder1 *= ValHolder2
            Case "Divide"
                ' Double division does not throw on a zero divisor; it yields infinity or NaN,
                ' which is then shown as text.
                ValHolder1 /= ValHolder2
        End Select
        txtReadout.Text = ValHolder1
        ' The result on display is treated as finished, so typing replaces it.
        InputStatus = False

    End Sub

    Private Sub txtStepsPerRev_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStepsPerRev.KeyUp
        Dim i As Integer
        Dim Value As Integer, FoundNumeric As Boolean

        ' Checks every character after each key release; a single non-digit anywhere clears the
        ' whole box, e.g. "40a" becomes "".
        For i = 1 To Len(txtStepsPerRev.Text)
            FoundNumeric = False
            For Value = 0 To 9
                ' Str puts a leading space before non-negative numbers, so Right(..., 1) keeps
                ' just the digit character to compare against.
                If Mid(txtStepsPerRev.Text, i, 1) = Microsoft.VisualBasic.Right(Str(Value), 1) Then
                    FoundNumeric = True
                    Exit For
                End If
            Next Value

            If Not FoundNumeric Then
                txtStepsPerRev.Text = ""
            End If

        Next i
    End Sub

    Private Sub txtStepsPerRev_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStepsPerRev.LostFocus
        ' The integer 0 is converted to the text "0", so Val later reads 0 and PPS to RPS shows
        ' its refusal message instead of dividing.
        If Len(txtStepsPerRev.Text) = 0 Then txtStepsPerRev.Text = 0
    End Sub

End Class
