Imports WindowsApplication1.My

Public Class CalculatorTests

    <Fact>
    Public Sub CalculatorAddsAndConvertsPpsToRps()
        Ui.Run(Sub()
                   MyProject.Forms.frmMain.cmdCalculator.PerformClick()
                   Dim Calculator = MyProject.Forms.frmCalculator
                   For Each Key As Button In {Calculator.cmd1, Calculator.cmd2, Calculator.cmdAdd, Calculator.cmd3, Calculator.cmd0, Calculator.cmdEqual}
                       Key.PerformClick()
                   Next
                   Assert.Equal("42", Calculator.txtReadout.Text)
                   Calculator.txtStepsPerRev.Text = "200"
                   For Each Key As Button In {Calculator.cmd2, Calculator.cmd0, Calculator.cmd0, Calculator.cmd0, Calculator.cmdPPStoRPS}
                       Key.PerformClick()
                   Next
                   Assert.Equal("10", Calculator.txtReadout.Text)
                   Calculator.cmdClose.PerformClick()
               End Sub)
    End Sub
End Class
