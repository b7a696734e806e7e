Imports SMC62WIN

''' <summary>The calculator and the error code reader.</summary>
<Collection("UI")>
Public Class ToolTests

    <Fact>
    Public Sub CalculatorWorksSumsAndRefusesMistakes()
        Ui.Start()
        Ui.Run(Sub()
                   Ui.Main.cmdCalculator.PerformClick()
                   Dim calculator As frmCalculator = SMC62WIN.My.MyProject.Forms.frmCalculator
                   Dim results As New List(Of String)
                   ' 7.5 and 2.5 give 10, 5, 18.75 and 3 through add, subtract, multiply and
                   ' divide, read after each click.
                   calculator.txtNumber1.Text = "7.5"
                   calculator.txtNumber2.Text = "2.5"
                   For Each operation As Button In {calculator.cmdAdd, calculator.cmdSubtract, calculator.cmdMultiply, calculator.cmdDivide}
                       operation.PerformClick()
                       results.Add(calculator.lblResult.Text)
                   Next
                   calculator.txtNumber2.Text = "0"
                   calculator.cmdDivide.PerformClick()
                   results.Add(calculator.lblResult.Text)
                   ' Text that is not a number must be refused with a message in the result label
                   ' instead of a sum.
                   calculator.txtNumber2.Text = "two"
                   calculator.cmdAdd.PerformClick()
                   results.Add(calculator.lblResult.Text)
                   ' The form is closed before the assertion, so a failure does not leave it open
                   ' for later tests.
                   calculator.Close()
                   Assert.Equal({"10", "5", "18.75", "3", "Cannot divide by zero.", "Please enter two numbers."}, results)
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorCodeReaderReadsTheUnitsCodes()
        UnitTests.Connected()
        Ui.Run(Sub()
                   ' Written to the unit before the reader opens; the first read then shows X at 0
                   ' and Y at 1, and the second read shows Y back at 0.
                   Ui.Main.SerialPort1.Write("@0YK" & vbCr)
                   Ui.Main.mnuErrorCode.PerformClick()
                   Dim reader As frmErrorCodes = SMC62WIN.My.MyProject.Forms.frmErrorCodes
                   Assert.Equal({"Error Code X: 0", "Error Code Y: 1"}, {reader.lblErrorX.Text, reader.lblErrorY.Text})
                   reader.cmdRead.PerformClick()
                   Assert.Equal("Error Code Y: 0", reader.lblErrorY.Text)
                   UnitTests.Unanswered(Sub() reader.cmdRead.PerformClick())
                   ' When a read gets no reply, both labels lose their codes.
                   Assert.Equal({"Error Code X: ", "Error Code Y: "}, {reader.lblErrorX.Text, reader.lblErrorY.Text})
                   reader.Close()

                   Ui.Main.mnuDisconnect.PerformClick()
                   ' Answer() clears Messages, so the single not-connected box is the only text
                   ' recorded.
                   Ui.Answer()
                   Ui.Main.mnuErrorCode.PerformClick()
                   Assert.StartsWith("The PCL602 unit is not connected!", Assert.Single(Ui.Messages))
                   SMC62WIN.My.MyProject.Forms.frmErrorCodes.Close()
               End Sub)
    End Sub
End Class
