Imports WindowsApplication1.My

Public Class CalculatorTests

    <Fact>
    Public Sub CalculatorAddsAndConvertsPpsToRps()
        Ui.Run(Sub()
                   ' The calculator is opened through the main form's button, as a user would, and
                   ' then reached through its default instance.
                   MyProject.Forms.frmMain.cmdCalculator.PerformClick()
                   Dim Calculator = MyProject.Forms.frmCalculator
                   ' Keys 1, 2, plus, 3, 0 and equals enter 12 + 30, so the readout must show 42.
                   For Each Key As Button In {Calculator.cmd1, Calculator.cmd2, Calculator.cmdAdd, Calculator.cmd3, Calculator.cmd0, Calculator.cmdEqual}
                       Key.PerformClick()
                   Next
                   Assert.Equal("42", Calculator.txtReadout.Text)
                   ' With 200 steps per revolution, the 2000 keyed next converts as 2000 / 200 =
                   ' 10 revolutions per second.
                   Calculator.txtStepsPerRev.Text = "200"
                   For Each Key As Button In {Calculator.cmd2, Calculator.cmd0, Calculator.cmd0, Calculator.cmd0, Calculator.cmdPPStoRPS}
                       Key.PerformClick()
                   Next
                   Assert.Equal("10", Calculator.txtReadout.Text)
                   ' Each test closes the calculator through its own button when it is done.
                   Calculator.cmdClose.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub CalculatorTakesAPointAfterOneDigitAZeroLeftOperandAndAnEmptiedReadout()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.cmdCalculator.PerformClick()
                   Dim Calculator = MyProject.Forms.frmCalculator
                   ' Cancel comes first, so nothing left in the readout from before decides what
                   ' the keys below produce.
                   Calculator.cmdCancel.PerformClick()
                   ' The second decimal point is ignored because the entry already has one, which
                   ' leaves 5.2.
                   For Each Key As Button In {Calculator.cmd5, Calculator.cmdDecimal, Calculator.cmd2, Calculator.cmdDecimal}
                       Key.PerformClick()
                   Next
                   Assert.Equal("5.2", Calculator.txtReadout.Text)
                   Calculator.cmdCancel.PerformClick()
                   ' Minus with an emptied readout takes zero as the left operand, so 0 - 5 = -5.
                   For Each Key As Button In {Calculator.cmdSubtract, Calculator.cmd5, Calculator.cmdEqual}
                       Key.PerformClick()
                   Next
                   Assert.Equal("-5", Calculator.txtReadout.Text)
                   ' Backspace leaves no lone minus sign for the next operator to read.
                   Calculator.cmdBackSpace.PerformClick()
                   Assert.Equal("0", Calculator.txtReadout.Text)
                   Calculator.cmdAdd.PerformClick()
                   ' A conversion of a cleared entry leaves it empty.
                   Calculator.cmdCancelEntry.PerformClick()
                   Calculator.cmdPPStoRPS.PerformClick()
                   Assert.Equal("", Calculator.txtReadout.Text)
                   Calculator.cmdClose.PerformClick()
               End Sub)
    End Sub
End Class
