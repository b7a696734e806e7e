''' <summary>
''' Help > Error Code Reader: the X and Y error codes that the unit reports to "!", read when the
''' window opens and again on Read Again.
''' </summary>
Public Class frmErrorCodes

    Private Sub frmErrorCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdRead_Click(Me, New System.EventArgs())
    End Sub

    Private Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click
        Dim Temp As String
        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If
        If BufferHasData() Then ReceiveAscii()
        frmMain.SerialPort1.Write("@" & Axis & xORy & "!" & Chr(13))
        Pause(0.05)
        Temp = ReceiveAscii()
        ' Parsed as cmdVerifyParameters_Click parses it: "X12 Y34" and a closing character give
        ' "12" and "34".
        lblErrorX.Text = "Error Code X: " & Mid(Temp, 2, Math.Max(Temp.IndexOf("Y") - 2, 0))
        lblErrorY.Text = "Error Code Y: " & Mid(Temp, Temp.IndexOf("Y") + 2, Math.Max(Len(Temp) - Temp.IndexOf("Y") - 2, 0))
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
