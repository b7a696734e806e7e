''' <summary>
''' The toolbar's calculator: two numbers, one of the four operations, and the result. Text that
''' is not a number, or a division by zero, gives a message in place of the result.
''' </summary>
Public Class frmCalculator

    Private Sub Calculate(ByVal Operation As String)
        If Not IsNumeric(txtNumber1.Text) Or Not IsNumeric(txtNumber2.Text) Then
            lblResult.Text = "Please enter two numbers."
            Exit Sub
        End If
        Dim a As Double = CDbl(txtNumber1.Text)
        Dim b As Double = CDbl(txtNumber2.Text)
        Select Case Operation
            Case "+"
                lblResult.Text = CStr(a + b)
            Case "-"
                lblResult.Text = CStr(a - b)
            Case "x"
                lblResult.Text = CStr(a * b)
            Case "/"
                If b = 0 Then
                    lblResult.Text = "Cannot divide by zero."
                Else
                    lblResult.Text = CStr(a / b)
                End If
        End Select
    End Sub

    Private Sub cmdOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click, cmdSubtract.Click, cmdMultiply.Click, cmdDivide.Click
        Calculate(CType(sender, Button).Text)
    End Sub
End Class
