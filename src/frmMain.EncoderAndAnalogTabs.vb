' Handlers for the encoder and analog tabs of the main form turn button clicks, option clicks and
' edits into serial commands for the unit. Every frame is "@", the shared Axis value, the current
' xORy letter, a command code, optional digits and a carriage return. Text boxes are filtered to
' digits on each change and range-checked when the box is left or its button is clicked. The Leave
' handlers reuse the button handlers. The verify handler reads the settings back and fills labels,
' boxes and options. The axis option sets xORy, so its state decides which axis every later
' command addresses.
Imports System.Text.RegularExpressions
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub cmdSendNumberOfOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendNumberOfOutputs.Click

        Dim I As Short

        ' Both clamping branches only fix the text and warn; nothing is sent until the button is
        ' clicked or the box is left again. For example, "300" is replaced by "255", which passes
        ' the digit filter in the TextChanged handler.
        If Val(txtSendNumberOfOutputs.Text) < 0 Then
            MsgBox("Warning: The Number of Outputs lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendNumberOfOutputs.Text = 0
        ElseIf Val(txtSendNumberOfOutputs.Text) > 255 Then
            MsgBox("Warning: The Number of Outputs upper limit is 255", MsgBoxStyle.Exclamation)
            txtSendNumberOfOutputs.Text = 255
        ElseIf Connected = False Then
            ' The message only appears for a real button click. When the Leave handler calls this
            ' method, sender is the text box, whose ToString never matches the button text, so
            ' leaving the box while offline stays silent.
            If sender.ToString = "System.Windows.Forms.Button, Text: Set # of Output Counts" Then NotConnectedMessage()
        Else

            ' The frame is written in pieces: the header and "^" code, then each digit one at a
            ' time, then a carriage return. With xORy "X" and text "42", the line reads "@", Axis,
            ' "X^42", CR.
            SerialPort1.Write("@" & Axis & xORy & "^")
            For I = 1 To Len(txtSendNumberOfOutputs.Text)
                SerialPort1.Write(Mid(txtSendNumberOfOutputs.Text, I, 1))
            Next I
            SerialPort1.Write(vbCr)
        End If


    End Sub

    ''' <summary>
    ''' Any text that is not zero to three digits is wiped whole. Typing a fourth digit or a letter
    ''' into "123" empties the box. A minus sign can never be typed, so the value reaching the Click
    ''' handler is non-negative text or empty.
    ''' </summary>
    Private Sub txtSendNumberOfOutputs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendNumberOfOutputs.TextChanged

        suppress(sender, 3, False)
        If Regex.IsMatch(txtSendNumberOfOutputs.Text, "^\d{0,3}$") = False Then
            txtSendNumberOfOutputs.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Leaving the box validates and sends the value exactly as the button does, passing the box as
    ''' sender so the offline message is suppressed.
    ''' </summary>
    Private Sub txtSendNumberOfOutputs_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendNumberOfOutputs.Leave

        cmdSendNumberOfOutputs_Click(txtSendNumberOfOutputs, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' A move is two steps: the distance goes with code "N", then after a short pause a separate
    ''' "G" frame starts the motion. Unlike the other send buttons, this handler has no range check
    ''' of its own. Limits are applied only by the Leave handler.
    ''' </summary>
    Private Sub cmdSendRelative2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRelative2.Click

        Dim I As Short

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "N")
        For I = 1 To Len(txtSendRelative2.Text)
            SerialPort1.Write(Mid(txtSendRelative2.Text, I, 1))
        Next I
        SerialPort1.Write(vbCr)
        ' The pause separates the distance frame from the go frame, so the unit gets the "N" line
        ' before it is told to move.
        Pause(0.1)
        SerialPort1.Write("@" & Axis & xORy & "G" & vbCr)

    End Sub

    Private Sub txtSendRelative2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendRelative2.TextChanged

        suppress(sender, 7, False)
        ' The filter allows up to seven digits, so 9,999,999 can be typed. The Leave handler pulls
        ' such values down to the stated limit.
        If Regex.IsMatch(txtSendRelative2.Text, "^\d{0,7}$") = False Then
            txtSendRelative2.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' This Leave handler only clamps and warns; it sends nothing. The final Else exits when the
    ''' value is already within 0 to 8,388,607.
    ''' </summary>
    Private Sub txtSendRelative2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendRelative2.Leave

        If Val(txtSendRelative2.Text) < 0 Then
            MsgBox("Warning: The Relative lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendRelative2.Text = 0
        ElseIf Val(txtSendRelative2.Text) > 8388607 Then
            MsgBox("Warning: The Relative upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtSendRelative2.Text = 8388607
        Else
            Exit Sub
        End If

    End Sub

    Private Sub cmdResetPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetPosition.Click

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' "Z0" is sent with a fixed zero, so the position always resets to zero whatever the text
        ' boxes hold.
        SerialPort1.Write("@" & Axis & xORy & "Z0" & vbCr)

    End Sub

    Private Sub cmdStopHard2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard2.Click

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "." & vbCr)

    End Sub

    ''' <summary>
    ''' When offline, the option is unchecked again so the form does not show an index-on-the-fly
    ''' state that was never sent.
    ''' </summary>
    Private Sub optIndexOnTheFlyOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIndexOnTheFlyOn.Click

        If Connected = False Then
            optIndexOnTheFlyOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If

        ' Code "'" takes 1 to enable and 0 to disable; the Off handler below sends the same frame
        ' with "0".
        SerialPort1.Write("@" & Axis & xORy & "'1" & vbCr)

    End Sub

    Private Sub optIndexOnTheFlyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIndexOnTheFlyOff.Click

        If Connected = False Then
            optIndexOnTheFlyOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "'0" & vbCr)

    End Sub

    ''' <summary>
    ''' The special text "ThmbWhl" sends "N" with no digits instead of a number. Numeric values
    ''' outside 0 to 8,388,607 only raise a warning. Unlike the other range checks in this file, the
    ''' box is not clamped, so the bad value stays until it is edited.
    ''' </summary>
    Private Sub cmdSendRegistrationIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRegistrationIndex.Click

        Dim I As Short

        If txtSendRegistrationIndex.Text = "ThmbWhl" Then
            If Connected = False Then
                If sender.ToString = "System.Windows.Forms.Button, Text: Set Registration Index" Then NotConnectedMessage()
            Else
                SerialPort1.Write("@" & Axis & xORy & "N" & vbCr)
            End If
        ElseIf Val(txtSendRegistrationIndex.Text) < 0 Then
            MsgBox("Warning: The Registration Index lower limit is 0", MsgBoxStyle.Exclamation)
        ElseIf Val(txtSendRegistrationIndex.Text) > 8388607 Then
            MsgBox("Warning: The Registration Index upper limit is 8,388,607", MsgBoxStyle.Exclamation)
        ElseIf Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Registration Index" Then NotConnectedMessage()
        Else
            SerialPort1.Write("@" & Axis & xORy & "N")
            For I = 1 To Len(txtSendRegistrationIndex.Text)
                SerialPort1.Write(Mid(txtSendRegistrationIndex.Text, I, 1))
            Next I
            SerialPort1.Write(vbCr)
        End If

    End Sub

    ''' <summary>
    ''' The length limit of 7 fits both seven digits and the seven-letter "ThmbWhl".
    ''' </summary>
    Private Sub txtSendRegistrationIndex_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendRegistrationIndex.TextChanged

        suppress(sender, 7, False)

        ' Any text starting with "T" or "t" is expanded to the full "ThmbWhl" keyword. So typing a
        ' single "t" fills it in, and any other non-digit text is cleared.
        If Mid(txtSendRegistrationIndex.Text, 1, 1) = "T" Or Mid(txtSendRegistrationIndex.Text, 1, 1) = "t" Then
            txtSendRegistrationIndex.Text = "ThmbWhl"
        Else
            If Regex.IsMatch(txtSendRegistrationIndex.Text, "^\d{0,7}$") = False Then
                txtSendRegistrationIndex.Text = ""
            End If
        End If

    End Sub

    Private Sub txtSendRegistrationIndex_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendRegistrationIndex.Leave

        cmdSendRegistrationIndex_Click(txtSendRegistrationIndex, New System.EventArgs)

    End Sub

    Private Sub cmdSlew2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlew2.Click

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Code "S" takes no argument.
        SerialPort1.Write("@" & Axis & xORy & "S" & vbCr)

    End Sub

    Private Sub cmdStopHard3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard3.Click

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "." & vbCr)

    End Sub

    ''' <summary>
    ''' Settings are read back in a fixed order: each query is sent, the form waits 0.05 s, then one
    ''' reply is read. Each reply must be consumed before the next query, or answers would land in
    ''' the wrong fields. A reply to "VF" starting with "1" ends the method before anything on the
    ''' form is touched.
    ''' </summary>
    Private Sub cmdVerifyParameters1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParameters1.Click

        Dim Temp As String

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "VF" & vbCr)
        Pause(0.05)

        Temp = ReceiveAscii()
        If Strings.Left(Temp, 1) = "1" Then Exit Sub

        ' The cursor stays as an hourglass during the whole chain of queries and is restored only
        ' at the end of the method.
        MouseHourglass()

        ' Labels are reset to bare captions first, because each reply below is appended to the
        ' caption rather than replacing it.
        lblAxis1.Text = "Axis: " & xORy
        lblEncoderDelay.Text = "Encoder Delay: "
        lblMotorRatio.Text = "Motor Ratio: "
        lblEncoderRetries.Text = "Encoder Retries: "
        lblEncoderWindow.Text = "Encoder Window: "
        lblEncoderPosition.Text = "Encoder Postion: "
        lblPosition1.Text = "Step Position: "
        lblOutputPosition.Text = "1st Output Position: "
        lblOutputSteps.Text = "Steps Between Outputs: "
        lblOutputCounts.Text = "# of Output Counts: "
        lblRegistrationIndex.Text = "Registration Index: "

        ' Leftover input from the "VF" exchange is discarded so the first parameter query reads
        ' its own reply.
        If BufferHasData() = True Then ReceiveAscii()

        SerialPort1.Write("@" & Axis & xORy & "VEA" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        ' The three on/off queries check only the first character of the reply. Any reply not
        ' starting with "0" or "1" leaves that option as it was.
        If Strings.Left(Temp, 1) = "0" Then optEncoderOff.Checked = True
        If Strings.Left(Temp, 1) = "1" Then optEncoderOn.Checked = True

        SerialPort1.Write("@" & Axis & xORy & "V(" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        If Strings.Left(Temp, 1) = "0" Then optOutputOnTheFlyOff.Checked = True
        If Strings.Left(Temp, 1) = "1" Then optOutputOnTheFlyOn.Checked = True

        SerialPort1.Write("@" & Axis & xORy & "V'" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        If Strings.Left(Temp, 1) = "0" Then optIndexOnTheFlyOff.Checked = True
        If Strings.Left(Temp, 1) = "1" Then optIndexOnTheFlyOn.Checked = True

        ' The input named in the caption follows the axis letter: X uses input 3, and anything
        ' else is shown as input 4.
        If xORy = "X" Then Label3.Text = "Input 3 is used for this function" Else Label3.Text = "Input 4 is used for this function"

        SerialPort1.Write("@" & Axis & xORy & "VED" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblEncoderDelay.Text = lblEncoderDelay.Text & Temp
        ' The last character of the reply is dropped before it fills the text box, while the label
        ' shows the full reply. An empty reply, when the unit does not answer, leaves the box empty.
        txtSendDelay.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "VEM" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblMotorRatio.Text = lblMotorRatio.Text & Temp
        txtSendRatio.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "VER" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblEncoderRetries.Text = lblEncoderRetries.Text & Temp
        txtSendRetries.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "VEW" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblEncoderWindow.Text = lblEncoderWindow.Text & Temp
        txtSendWindow.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        ' Step and encoder positions go to labels only; there are no boxes for them, so they
        ' cannot be edited here.
        SerialPort1.Write("@" & Axis & xORy & "VZ" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblPosition1.Text = lblPosition1.Text & Temp

        SerialPort1.Write("@" & Axis & xORy & "VEP" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblEncoderPosition.Text = lblEncoderPosition.Text & Temp

        SerialPort1.Write("@" & Axis & xORy & "VD" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblOutputPosition.Text = lblOutputPosition.Text & Temp
        txtSendOutputPosition.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "VC" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblOutputSteps.Text = lblOutputSteps.Text & Temp
        txtSendStepsBetweenOutputs.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "V^" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblOutputCounts.Text = lblOutputCounts.Text & Temp
        ' Writing the reply into these boxes raises their TextChanged handlers. A reply that does
        ' not pass the digit filter after its last character is dropped ends up as an empty box.
        txtSendNumberOfOutputs.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "VN" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        lblRegistrationIndex.Text = lblRegistrationIndex.Text & Temp
        ' For the registration index, a reply starting with "T" or "t" becomes "ThmbWhl" through
        ' the box's TextChanged handler.
        txtSendRegistrationIndex.Text = Strings.Left(Temp, Math.Max(Len(Temp) - 1, 0))

        SerialPort1.Write("@" & Axis & xORy & "V+" & vbCr)
        Pause(0.05)
        Temp = ReceiveAscii()
        ' Direction is read the same way: "0" checks counter-clockwise and "1" checks clockwise.
        If Strings.Left(Temp, 1) = "0" Then optCCW2.Checked = True
        If Strings.Left(Temp, 1) = "1" Then optCW2.Checked = True

        MouseNormal()

    End Sub

    ''' <summary>
    ''' When offline, the option is unchecked again. Code ";" takes 1 to enable analog speed and 0
    ''' to disable it.
    ''' </summary>
    Private Sub optAnalogSpeedOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOn.Click

        If Connected = False Then
            optAnalogSpeedOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & ";1" & vbCr)

    End Sub

    Private Sub optAnalogSpeedOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOff.Click

        If Connected = False Then
            optAnalogSpeedOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & ";0" & vbCr)

    End Sub

    ''' <summary>
    ''' The value must lie between 1 and 50,000. If it is above the upper-limit box, that box is
    ''' overwritten with this value so the pair stays ordered. The overwritten upper value is not
    ''' sent from here. For example, low 500 and high 200 gives high "500" on screen while only the
    ''' low value goes out with code "[".
    ''' </summary>
    Private Sub cmdAnalogSpeedLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalogSpeedLow.Click

        Dim I As Short

        If Val(txtAnalogSpeedLow.Text) < 1 Then
            MsgBox("Warning: The Analog Speed Low lower limit is 1", MsgBoxStyle.Exclamation)
            txtAnalogSpeedLow.Text = 1
        ElseIf Val(txtAnalogSpeedLow.Text) > 50000 Then
            MsgBox("Warning: The Analog Speed Low upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtAnalogSpeedLow.Text = 50000
        Else
            ' This cross-check runs only for an in-range value, after the clamping branches have
            ' been passed.
            If Val(txtAnalogSpeedLow.Text) > Val(txtAnalogSpeedHigh.Text) Then
                MsgBox("Warning: The Analog Speed Lower Limit must be less than the Analog Speed Upper Limit", MsgBoxStyle.Exclamation)
                txtAnalogSpeedHigh.Text = txtAnalogSpeedLow.Text
            End If
            If Connected = False Then
                If sender.ToString = "System.Windows.Forms.Button, Text: Set Speed Lower Limit" Then NotConnectedMessage()
            Else
                SerialPort1.Write("@" & Axis & xORy & "[")
                For I = 1 To Len(txtAnalogSpeedLow.Text)
                    SerialPort1.Write(Mid(txtAnalogSpeedLow.Text, I, 1))
                Next I
                SerialPort1.Write(vbCr)
            End If
        End If

    End Sub

    Private Sub txtAnalogSpeedLow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedLow.TextChanged

        ' Five digits allow up to 99,999, beyond the 50,000 limit, so the Click handler still does
        ' the range check.
        suppress(sender, 5, False)
        If Regex.IsMatch(txtAnalogSpeedLow.Text, "^\d{0,5}$") = False Then
            txtAnalogSpeedLow.Text = ""
        End If

    End Sub

    Private Sub txtAnalogSpeedLow_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedLow.Leave

        cmdAnalogSpeedLow_Click(txtAnalogSpeedLow, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' This mirrors the lower-limit handler: it checks the range 1 to 50,000 and pulls the lower
    ''' box down when it exceeds this value. It sends with code "]".
    ''' </summary>
    Private Sub cmdAnalogSpeedHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalogSpeedHigh.Click

        Dim I As Short

        If Val(txtAnalogSpeedHigh.Text) < 1 Then
            MsgBox("Warning: The Analog Speed High lower limit is 1", MsgBoxStyle.Exclamation)
            txtAnalogSpeedHigh.Text = 1
        ElseIf Val(txtAnalogSpeedHigh.Text) > 50000 Then
            MsgBox("Warning: The Analog Speed High upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtAnalogSpeedHigh.Text = 50000
        Else
            ' When the limits cross, the low box is changed to match but is not sent. The unit
            ' keeps its old lower limit until that box is left or its button is clicked.
            If Val(txtAnalogSpeedLow.Text) > Val(txtAnalogSpeedHigh.Text) Then
                MsgBox("Warning: The Analog Speed Lower Limit must be less than the Analog Speed Upper Limit", MsgBoxStyle.Exclamation)
                txtAnalogSpeedLow.Text = txtAnalogSpeedHigh.Text
            End If
            If Connected = False Then
                If sender.ToString = "System.Windows.Forms.Button, Text: Set Speed Upper Limit" Then NotConnectedMessage()
            Else
                SerialPort1.Write("@" & Axis & xORy & "]")
                For I = 1 To Len(txtAnalogSpeedHigh.Text)
                    SerialPort1.Write(Mid(txtAnalogSpeedHigh.Text, I, 1))
                Next I
                SerialPort1.Write(vbCr)
            End If
        End If

    End Sub

    Private Sub txtAnalogSpeedHigh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedHigh.TextChanged

        suppress(sender, 5, False)
        If Regex.IsMatch(txtAnalogSpeedHigh.Text, "^\d{0,5}$") = False Then
            txtAnalogSpeedHigh.Text = ""
        End If

    End Sub

    Private Sub txtAnalogSpeedHigh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedHigh.Leave

        cmdAnalogSpeedHigh_Click(txtAnalogSpeedHigh, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' The handler refuses unless the on-screen Analog Speed option is checked; the unit's own
    ''' state is not read for this check. It sends "M", waits, then asks with "VM" and shows the raw
    ''' reply, final character included.
    ''' </summary>
    Private Sub cmdSetAnalogSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetAnalogSpeed.Click

        Dim Temp As String

        If Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        If optAnalogSpeedOn.Checked = False Then
            MsgBox("The Analog Speed option is not enabled")
        Else
            SerialPort1.Write("@" & Axis & xORy & "M" & vbCr)
            Pause(0.05)

            SerialPort1.Write("@" & Axis & xORy & "VM" & vbCr)
            Pause(0.05)
            Temp = ReceiveAscii()
            lblAnalogSpeed.Text = "Analog Speed: " & Temp
        End If

    End Sub

    ''' <summary>
    ''' Every command in this file uses xORy, so this option decides which axis is addressed.
    ''' Checking it also moves the matching axis options on two other tabs, so they all follow the
    ''' same letter. Any state other than checked selects "Y".
    ''' </summary>
    Private Sub optAITOXAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAITOXAxis.CheckedChanged

        If optAITOXAxis.Checked Then
            xORy = "X"
            optRTMXAxis.Checked = True
            optEORIXAxis.Checked = True

        Else
            xORy = "Y"
            optRTMYAxis.Checked = True
            optEORIYAxis.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' When offline, the option is unchecked again. Code ":" takes 1 to enable analog position and
    ''' 0 to disable it.
    ''' </summary>
    Private Sub optAnalogPositionOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionOn.Click

        If Connected = False Then
            optAnalogPositionOn.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & ":1" & vbCr)

    End Sub

    Private Sub optAnalogPositionOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionOff.Click

        If Connected = False Then
            optAnalogPositionOff.Checked = False
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & ":0" & vbCr)

    End Sub

    ''' <summary>
    ''' The range is 0 to 65,535, and an out-of-range value is clamped without sending. If the low
    ''' value is above the upper-limit box, that box is set to match but not sent. An in-range value
    ''' goes out with code "{".
    ''' </summary>
    Private Sub cmdAnalogPositionLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalogPositionLow.Click

        Dim I As Short

        If Val(txtAnalogPositionLow.Text) < 0 Then
            MsgBox("Warning: The Analog Position Low lower limit is 0", MsgBoxStyle.Exclamation)
            txtAnalogPositionLow.Text = 0
        ElseIf Val(txtAnalogPositionLow.Text) > 65535 Then
            MsgBox("Warning: The Analog Position Low upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtAnalogPositionLow.Text = 65535
        Else
            If Val(txtAnalogPositionLow.Text) > Val(txtAnalogPositionHigh.Text) Then
                MsgBox("Warning: The Analog Position Lower Limit must be less than the Analog Position Upper Limit", MsgBoxStyle.Exclamation)
                txtAnalogPositionHigh.Text = txtAnalogPositionLow.Text
            End If
            If Connected = False Then
                ' As with the other send buttons, the offline message is shown only when the
                ' button itself was clicked, not when the Leave handler calls this method.
                If sender.ToString = "System.Windows.Forms.Button, Text: Set Position Lower Limit" Then NotConnectedMessage()
            Else
                SerialPort1.Write("@" & Axis & xORy & "{")
                For I = 1 To Len(txtAnalogPositionLow.Text)
                    SerialPort1.Write(Mid(txtAnalogPositionLow.Text, I, 1))
                Next I
                SerialPort1.Write(vbCr)
            End If
        End If

    End Sub

    Private Sub txtAnalogPositionLow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogPositionLow.TextChanged

        ' Five digits allow up to 99,999. The 65,535 ceiling is enforced only when the value is
        ' sent.
        suppress(sender, 5, False)
        If Regex.IsMatch(txtAnalogPositionLow.Text, "^\d{0,5}$") = False Then
            txtAnalogPositionLow.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Leaving the box runs the same validation and send as the button, with the box as sender.
    ''' </summary>
    Private Sub txtAnalogPositionLow_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogPositionLow.Leave

        cmdAnalogPositionLow_Click(txtAnalogPositionLow, New System.EventArgs)

    End Sub

End Class
