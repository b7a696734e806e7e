' Runs the encoder tab of the main form. It reads an axis's settings and I/O state back from the
' controller, and it sends the encoder and output-on-the-fly settings. Every command is an ASCII
' string of "@", Axis, xORy and a command code, ended by a carriage return and written to
' SerialPort1. Replies are read with ReceiveAscii after a short Pause. xORy is set here by the
' axis radio button and decides which axis every later command goes to. Each numeric setting has
' three handlers: TextChanged filters the text with a regex, Leave calls the button handler with
' the textbox as sender, and the button handler range-checks the value and then sends the digits.
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries the selected axis one value at a time and fills the labels, textboxes, radio buttons
    ''' and I/O checkboxes. Each query is write, pause 0.05 s, read, and the order matters because
    ''' each read assumes the previous reply has already been consumed.
    ''' </summary>
    Private Sub cmdVerifyParameters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVerifyParameters.Click
        Dim i As Short
        Dim length As Integer
        Dim EndMark As Short
        Dim Temp1 As String
        Dim Temp2 As String
        Dim Temp3 As String

        ' Both the SMC_COMM connection flag and the open state of the port are checked, and either
        ' one failing shows the same message.
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        'clear any CONFIG NAK
        SerialPort1.Write("@" & Axis & xORy & "VF" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        If Strings.Left(Temp3, 1) = "1" Then
            Exit Sub
        End If

        MouseHourglass()

        ' Labels are reset to their bare captions so each reply below is appended to a clean
        ' prefix rather than to the previous readout.
        lblAxis.Text = "Axis: " & xORy
        lblAcceleration.Text = "Acceleration: "
        lblBaseSpeed.Text = "Base Speed: "
        lblMaxSpeed.Text = "Max Speed: "
        lblJogSpeed.Text = "Jog Speed: "
        lblDirection.Text = "Direction: "
        lblMotorCurrent.Text = "Motor Current: "
        lblPosition.Text = "Step Position: "
        lblEncoderPosition1.Text = "Encoder Position: "
        lblErrorX.Text = "Error Code X: "
        lblErrorY.Text = "Error Code Y: "

        ' Drains any leftover reply so the first value query does not read stale data.
        If BufferHasData() = True Then ReceiveAscii()

        SerialPort1.Write("@" & Axis & xORy & "VA" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        lblAcceleration.Text = lblAcceleration.Text & Temp3
        ' The textbox gets the reply minus its last character, while the label shows the full
        ' reply. Math.Max keeps the length at 0 for an empty reply, so an empty reply gives an
        ' empty textbox instead of an error from a negative length.
        txtSendAccel.Text = Strings.Left(Temp3, Math.Max(Len(Temp3) - 1, 0))
        SerialPort1.Write("@" & Axis & xORy & "VB" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        lblBaseSpeed.Text = lblBaseSpeed.Text & Temp3
        txtSendBase.Text = Strings.Left(Temp3, Math.Max(Len(Temp3) - 1, 0))
        SerialPort1.Write("@" & Axis & xORy & "VM" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        lblMaxSpeed.Text = lblMaxSpeed.Text & Temp3
        txtSendMax.Text = Strings.Left(Temp3, Math.Max(Len(Temp3) - 1, 0))
        SerialPort1.Write("@" & Axis & xORy & "VJ" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        lblJogSpeed.Text = lblJogSpeed.Text & Temp3
        txtSendJog.Text = Strings.Left(Temp3, Math.Max(Len(Temp3) - 1, 0))
        SerialPort1.Write("@" & Axis & xORy & "V+" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        ' Only a first character of "0" or "1" is recognised. Any other reply leaves the label as
        ' just the caption and does not change either radio button. The same holds for the motor
        ' current reply below.
        If Strings.Left(Temp3, 1) = "0" Then lblDirection.Text = lblDirection.Text & "CCW" : optCCW.Checked = True
        If Strings.Left(Temp3, 1) = "1" Then lblDirection.Text = lblDirection.Text & "CW" : optCW.Checked = True
        SerialPort1.Write("@" & Axis & xORy & "VT" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        If Strings.Left(Temp3, 1) = "0" Then lblMotorCurrent.Text = lblMotorCurrent.Text & "OFF" : optMotorCurrentOff.Checked = True
        If Strings.Left(Temp3, 1) = "1" Then lblMotorCurrent.Text = lblMotorCurrent.Text & "ON" : optMotorCurrentOn.Checked = True
        SerialPort1.Write("@" & Axis & xORy & "VZ" & Chr(13))
        Pause(0.05)
        ' The step position goes into Temp2, so Temp3 is not overwritten; it is only shown in the
        ' label, with no textbox copy.
        Temp2 = ReceiveAscii()
        lblPosition.Text = lblPosition.Text & Temp2
        SerialPort1.Write("@" & Axis & xORy & "VEP" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        lblEncoderPosition1.Text = lblEncoderPosition1.Text & Temp3
        ' The error reply holds both axes' codes and is split on the first "Y". Temp1 keeps an
        ' unmodified copy because Temp3 is cut down to the X part first.
        SerialPort1.Write("@" & Axis & xORy & "!" & Chr(13))
        Pause(0.05)
        Temp3 = ReceiveAscii()
        Temp1 = Temp3
        ' Worked example: for "X12 Y34" followed by one trailing character, IndexOf("Y") is 4
        ' (0-based). That makes i = 2 and EndMark = 6. Mid(…, 2, 2) gives "12", and Mid(…, 6, 8 -
        ' 6) gives "34", leaving out the last character.
        EndMark = Temp3.IndexOf("Y") + 2
        i = Temp3.IndexOf("Y") - 2
        length = Len(Temp3)
        'Display X Error Code
        Temp3 = Mid$(Temp3, 2, Math.Max(i, 0))
        lblErrorX.Text = lblErrorX.Text & Temp3
        'Display Y Error Code
        Temp1 = Mid$(Temp1, EndMark, Math.Max(Len(Temp1) - EndMark, 0))
        lblErrorY.Text = lblErrorY.Text & Temp1
        SerialPort1.Write("@" & Axis & xORy & "IR" & Chr(13))
        Pause(0.05)
        ' Val turns the reply into a number, and the comparisons below use it numerically. The
        ' input byte is decoded by testing each weight from highest to lowest and subtracting it
        ' when it is set. Example: 37 checks input 6 (37-32=5), then input 3 (5-4=1), then input
        ' 1.
        Temp3 = Val(ReceiveAscii())
        If Temp3 > 31 Then
            chkInput6.CheckState = CheckState.Checked
            Temp3 = Temp3 - 32
        Else
            chkInput6.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 15 Then
            chkInput5.CheckState = CheckState.Checked
            Temp3 = Temp3 - 16
        Else
            chkInput5.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 7 Then
            chkInput4.CheckState = CheckState.Checked
            Temp3 = Temp3 - 8
        Else
            chkInput4.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 3 Then
            chkInput3.CheckState = CheckState.Checked
            Temp3 = Temp3 - 4
        Else
            chkInput3.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 1 Then
            chkInput2.CheckState = CheckState.Checked
            Temp3 = Temp3 - 2
        Else
            chkInput2.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 0 Then chkInput1.CheckState = CheckState.Checked Else chkInput1.CheckState = CheckState.Unchecked
        ' The same subtract-the-weight decoding, over eight output bits with weights 128 down to
        ' 1. Example: 200 checks outputs 8 (200-128=72), 7 (72-64=8) and 4 (8-8=0), and leaves the
        ' rest unchecked.
        SerialPort1.Write("@" & Axis & xORy & "VO" & Chr(13))
        Pause(0.05)
        Temp3 = Val(ReceiveAscii())
        If Temp3 > 127 Then
            chkOutput8.CheckState = CheckState.Checked
            Temp3 = Temp3 - 128
        Else
            chkOutput8.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 63 Then
            chkOutput7.CheckState = CheckState.Checked
            Temp3 = Temp3 - 64
        Else
            chkOutput7.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 31 Then
            chkOutput6.CheckState = CheckState.Checked
            Temp3 = Temp3 - 32
        Else
            chkOutput6.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 15 Then
            chkOutput5.CheckState = CheckState.Checked
            Temp3 = Temp3 - 16
        Else
            chkOutput5.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 7 Then
            chkOutput4.CheckState = CheckState.Checked
            Temp3 = Temp3 - 8
        Else
            chkOutput4.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 3 Then
            chkOutput3.CheckState = CheckState.Checked
            Temp3 = Temp3 - 4
        Else
            chkOutput3.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 1 Then
            chkOutput2.CheckState = CheckState.Checked
            Temp3 = Temp3 - 2
        Else
            chkOutput2.CheckState = CheckState.Unchecked
        End If
        If Temp3 > 0 Then chkOutput1.CheckState = CheckState.Checked Else chkOutput1.CheckState = CheckState.Unchecked

        ' Restores the cursor. This is reached only if every query above completes, because there
        ' is no error handling between here and MouseHourglass.
        MouseNormal()

    End Sub

    ''' <summary>
    ''' Sets the axis letter used by every command on this tab. Any state other than checked,
    ''' including the moment it is cleared by the other radio button, selects "Y". The matching axis
    ''' radio buttons on the other groups are moved too, so all groups address the same axis.
    ''' </summary>
    Private Sub optEORIXAxis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEORIXAxis.CheckedChanged
        If optEORIXAxis.Checked = True Then
            xORy = "X"
            optRTMXAxis.Checked = True
            optAITOXAxis.Checked = True
        Else
            xORy = "Y"
            optRTMYAxis.Checked = True
            optAITOYAxis.Checked = True
        End If
    End Sub

    Private Sub optEncoderOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEncoderOn.Click
        ' When not connected, the radio button is unchecked again so the UI does not show a
        ' setting that was never sent.
        If Connected = False Then
            optEncoderOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "EA1" & Chr(13))
    End Sub

    Private Sub optEncoderOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEncoderOff.Click
        If Connected = False Then
            optEncoderOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "EA0" & Chr(13))
    End Sub

    ''' <summary>
    ''' Sends the encoder delay as "ED" plus the textbox digits. A value outside 0 to 65535 is
    ''' replaced by the nearest limit and nothing is sent; the user must trigger the send again. Val
    ''' of an empty box is 0, so an empty field passes the checks and sends "ED" with no digits.
    ''' </summary>
    Private Sub cmdSendDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendDelay.Click
        Dim j As Short

        If Val(txtSendDelay.Text) < 0 Then
            MsgBox("Warning: The Delay lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendDelay.Text = 0
            Exit Sub
        End If
        ' The check is needed because the five-digit filter still allows up to 99999.
        If Val(txtSendDelay.Text) > 65535 Then
            MsgBox("Warning: The Delay upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtSendDelay.Text = 65535
            Exit Sub
        End If
        If Connected = False Then
            ' The not-connected message appears only when the sender's ToString matches this
            ' button's caption. When called from Leave, the sender is the textbox, so it exits
            ' silently. Changing the button text would stop the message for clicks as well.
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Encoder Delay (mS)" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "ED")
        ' Each character is written separately, then the carriage return ends the command.
        For j = 1 To Len(txtSendDelay.Text)
            SerialPort1.Write(Mid(txtSendDelay.Text, j, 1))
        Next j
        SerialPort1.Write(Chr(13))
    End Sub

    Private Sub txtSendDelay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendDelay.TextChanged
        suppress(sender, 5, False)
        ' Any non-digit, or more than five digits, clears the whole field rather than trimming it.
        ' The clear raises TextChanged again with "", which matches.
        If Not Regex.IsMatch(txtSendDelay.Text, "^\d{0,5}$") Then
            txtSendDelay.Text = ""
        End If
    End Sub

    Private Sub txtSendDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendDelay.Leave
        ' Leaving the field sends the value straight away, reusing the button handler with the
        ' textbox as sender so no not-connected message appears.
        cmdSendDelay_Click(txtSendDelay, New System.EventArgs())
    End Sub

    Private Sub cmdSendRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRatio.Click
        Dim j As Short

        ' An empty box gives Val 0, which is below 0.01. Leaving an empty ratio field therefore
        ' raises the warning and fills in 0.01.
        If Val(txtSendRatio.Text) < 0.01 Then
            MsgBox("Warning: The Ratio lower limit is 0.01", MsgBoxStyle.Exclamation)
            txtSendRatio.Text = 0.01
            Exit Sub
        End If
        If Val(txtSendRatio.Text) > 255.99 Then
            MsgBox("Warning: The Ratio upper limit is 255.99", MsgBoxStyle.Exclamation)
            txtSendRatio.Text = 255.99
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Motor Ratio" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "EM")
        For j = 1 To Len(txtSendRatio.Text)
            SerialPort1.Write(Mid(txtSendRatio.Text, j, 1))
        Next j
        SerialPort1.Write(Chr(13))
    End Sub

    Private Sub txtSendRatio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendRatio.TextChanged
        ' The position of the decimal point picks the length passed to suppress: 4 for "d.dd", 5
        ' for "dd.dd", 6 for "ddd.dd", and 3 when there is no point in positions 2 to 4.
        If Mid(txtSendRatio.Text, 2, 1) = "." Then
            suppress(sender, 4, False)
        ElseIf Mid(txtSendRatio.Text, 3, 1) = "." Then
            suppress(sender, 5, False)
        ElseIf Mid(txtSendRatio.Text, 4, 1) = "." Then
            suppress(sender, 6, False)
        Else
            suppress(sender, 3, False)
        End If
        ' Accepts up to three digits, or one to three digits followed by a point and up to two
        ' decimals. Anything else, such as a third decimal or a second point, clears the field.
        If Not Regex.IsMatch(txtSendRatio.Text, "^(\d\.(\d{0,2}))$|^\d{0,3}$|^(\d\d\.(\d{0,2}))$|^(\d\d\d\.(\d{0,2}))$") Then
            txtSendRatio.Text = ""
        End If

    End Sub

    Private Sub txtSendRatio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendRatio.Leave
        ' Adds a leading zero when the text starts with a point, so ".5" is sent as "0.5".
        If Strings.Left(txtSendRatio.Text, 1) = "." Then
            txtSendRatio.Text = "0" & txtSendRatio.Text
        End If
        cmdSendRatio_Click(txtSendRatio, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Same flow as the delay, with the command "ER" and a range of 0 to 255. The three-digit
    ''' filter still allows up to 999, so the upper check is what keeps the value in range.
    ''' </summary>
    Private Sub cmdSendRetries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRetries.Click
        Dim j As Short

        If Val(txtSendRetries.Text) < 0 Then
            MsgBox("Warning: The Retries lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendRetries.Text = 0
            Exit Sub
        End If
        If Val(txtSendRetries.Text) > 255 Then
            MsgBox("Warning: The Retries upper limit is 255", MsgBoxStyle.Exclamation)
            txtSendRetries.Text = 255
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Encoder Retries" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "ER")
        For j = 1 To Len(txtSendRetries.Text)
            SerialPort1.Write(Mid(txtSendRetries.Text, j, 1))
        Next j
        SerialPort1.Write(Chr(13))
    End Sub

    Private Sub txtSendRetries_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendRetries.TextChanged
        suppress(sender, 3, False)
        If Not Regex.IsMatch(txtSendRetries.Text, "^\d{0,3}$") Then
            txtSendRetries.Text = ""
        End If
    End Sub

    Private Sub txtSendRetries_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendRetries.Leave
        cmdSendRetries_Click(txtSendRetries, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Same flow as the retries, with the command "EW" and a range of 0 to 255.
    ''' </summary>
    Private Sub cmdSendWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendWindow.Click
        Dim j As Short

        If Val(txtSendWindow.Text) < 0 Then
            MsgBox("Warning: The Window lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendWindow.Text = 0
            Exit Sub
        End If
        If Val(txtSendWindow.Text) > 255 Then
            MsgBox("Warning: The Window upper limit is 255", MsgBoxStyle.Exclamation)
            txtSendWindow.Text = 255
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Encoder Window" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "EW")
        For j = 1 To Len(txtSendWindow.Text)
            SerialPort1.Write(Mid(txtSendWindow.Text, j, 1))
        Next j
        SerialPort1.Write(Chr(13))
    End Sub

    Private Sub txtSendWindow_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendWindow.TextChanged
        suppress(sender, 3, False)
        If Not Regex.IsMatch(txtSendWindow.Text, "^\d{0,3}$") Then
            txtSendWindow.Text = ""
        End If
    End Sub

    Private Sub txtSendWindow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendWindow.Leave
        cmdSendWindow_Click(txtSendWindow, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Sends "ET" with no argument, and always shows the not-connected message because this handler
    ''' is only wired to the button.
    ''' </summary>
    Private Sub cmdSendReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendReset.Click
        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "ET" & Chr(13))
    End Sub

    ''' <summary>
    ''' Sends "(1" to turn output-on-the-fly on. The Off handler below sends "(0", and both uncheck
    ''' their radio button when not connected.
    ''' </summary>
    Private Sub optOutputOnTheFlyOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOn.Click
        If Connected = False Then
            optOutputOnTheFlyOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "(1" & Chr(13))
    End Sub

    Private Sub optOutputOnTheFlyOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOff.Click
        If Connected = False Then
            optOutputOnTheFlyOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "(0" & Chr(13))
    End Sub

    ''' <summary>
    ''' Same flow as the delay, with the command "D" and a range of 0 to 65535 set by the first
    ''' output position field.
    ''' </summary>
    Private Sub cmdSendOutputPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendOutputPosition.Click
        Dim j As Short

        If Val(txtSendOutputPosition.Text) < 0 Then
            MsgBox("Warning: The Output Position lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendOutputPosition.Text = 0
            Exit Sub
        End If
        If Val(txtSendOutputPosition.Text) > 65535 Then
            MsgBox("Warning: The Output Position upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtSendOutputPosition.Text = 65535
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set 1st Output Position" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "D")
        For j = 1 To Len(txtSendOutputPosition.Text)
            SerialPort1.Write(Mid(txtSendOutputPosition.Text, j, 1))
        Next j
        SerialPort1.Write(Chr(13))
    End Sub

    Private Sub txtSendOutputPosition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendOutputPosition.TextChanged
        suppress(sender, 5, False)
        If Not Regex.IsMatch(txtSendOutputPosition.Text, "^\d{0,5}$") Then
            txtSendOutputPosition.Text = ""
        End If
    End Sub

    Private Sub txtSendOutputPosition_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendOutputPosition.Leave
        cmdSendOutputPosition_Click(txtSendOutputPosition, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Same flow as the output position, with the command "C" for the number of steps between
    ''' outputs, also limited to 0 to 65535.
    ''' </summary>
    Private Sub cmdSendStepsBetweenOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendStepsBetweenOutputs.Click
        Dim j As Short

        If Val(txtSendStepsBetweenOutputs.Text) < 0 Then
            MsgBox("Warning: The Steps Between Outputs lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendStepsBetweenOutputs.Text = 0
            Exit Sub
        End If
        If Val(txtSendStepsBetweenOutputs.Text) > 65535 Then
            MsgBox("Warning: The Steps Between Outputs upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtSendStepsBetweenOutputs.Text = 65535
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set # of Steps Between Outputs" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "C")
        For j = 1 To Len(txtSendStepsBetweenOutputs.Text)
            SerialPort1.Write(Mid(txtSendStepsBetweenOutputs.Text, j, 1))
        Next j
        SerialPort1.Write(Chr(13))
    End Sub

    ''' <summary>
    ''' Same five-digit filter as the delay and output position fields: a non-digit or a sixth digit
    ''' empties the box.
    ''' </summary>
    Private Sub txtSendStepsBetweenOutputs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendStepsBetweenOutputs.TextChanged
        suppress(sender, 5, False)
        If Not Regex.IsMatch(txtSendStepsBetweenOutputs.Text, "^\d{0,5}$") Then
            txtSendStepsBetweenOutputs.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The value is sent when focus leaves the field, with no message if the controller is not
    ''' connected.
    ''' </summary>
    Private Sub txtSendStepsBetweenOutputs_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendStepsBetweenOutputs.Leave
        cmdSendStepsBetweenOutputs_Click(txtSendStepsBetweenOutputs, New System.EventArgs())
    End Sub

End Class
