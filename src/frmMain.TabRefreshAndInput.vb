' Refreshes two settings tabs from a serial-connected controller and checks the numeric text boxes
' that feed its commands. Each refresh checks Connected, sends a VF query, then runs a fixed
' series of queries built as "@" & Axis & xORy & code & carriage return. After each write it
' pauses and reads one reply with ReceiveAscii, so each reply is taken to answer the query just
' sent. Replies set option buttons, whose CheckedChanged handlers show or hide the input hint
' labels, and fill labels and text boxes. The TextChanged handlers share suppress to cap entry
' length before a pattern check clears malformed text.
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'open up the A/I/T//O/T tab
    Public Sub updateAITOTab()
        ' Fills the A/I/T//O/T tab for the selected Axis and xORy; the option buttons are set
        ' first because later queries depend on their state.
        Dim word As String
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "VF" & vbCr)
        Pause(0.05)
        word = ReceiveAscii()
        ' A VF reply beginning with "1" ends the refresh here, before the cursor is changed or any
        ' label is reset, so the tab keeps whatever it showed before.
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then Exit Sub
        ' No Exit Sub follows between here and MouseNormal, so the hourglass is always put back at
        ' the end unless a call throws.
        MouseHourglass()
        ' Each caption is reset before its reply is appended below, so repeated refreshes do not
        ' stack old values onto the labels.
        lblAxis2.Text = "Axis: " & xORy
        lblAnalogSpeedLower.Text = "Analog Speed Lower: "
        lblAnalogSpeed.Text = "Analog Speed: "
        lblAnalogSpeedUpper.Text = "Analog Speed Upper: "
        lblAnalogPositionLower.Text = "Analog Position Lower: "
        lblAnalogPosition.Text = "Analog Position: "
        lblAnalogPositionUpper.Text = "Analog Position Upper: "
        lblThumbwheelIndex.Text = "Thumbwheel Index: "
        ' Any reply already waiting is read and thrown away so that the next ReceiveAscii matches
        ' the V; query rather than something older.
        If BufferHasData() Then ReceiveAscii()
        SerialPort1.Write("@" & Axis & xORy & "V;" & vbCr) 'analog speed control query
        Pause(0.05)
        word = ReceiveAscii() '0/1
        ' A reply starting with neither "0" nor "1" leaves both buttons as they were, and the
        ' conditional query further down follows that old state.
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optAnalogSpeedOff.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optAnalogSpeedOn.Checked = True

        SerialPort1.Write("@" & Axis & xORy & "V:" & vbCr)  'analog position control query
        Pause(0.05)
        word = ReceiveAscii() '0/1
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optAnalogPositionOff.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optAnalogPositionOn.Checked = True
        ' Label4 and Label5 get their text here too, because re-checking an already checked option
        ' raises no CheckedChanged; xORy "X" maps to input 1, anything else to input 2.
        If xORy = "X" Then Label4.Text = "Input 1 is used for this function" Else Label4.Text = "Input 2 is used for this function"
        If xORy = "X" Then Label5.Text = "Input 1 is used for this function" Else Label5.Text = "Input 2 is used for this function"

        SerialPort1.Write("@" & Axis & xORy & "V/" & vbCr)  'thumbwheel index control query
        Pause(0.05)
        word = ReceiveAscii() '0/1
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optThumbwheelOff.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optThumbwheelOn.Checked = True

        SerialPort1.Write("@" & Axis & xORy & "V[" & vbCr) 'analog speed lower limit
        Pause(0.05)
        word = ReceiveAscii() 'analog speed lower limit 
        lblAnalogSpeedLower.Text = lblAnalogSpeedLower.Text & word
        ' The raw reply goes both into the caption and into the edit box, so the box starts from
        ' the controller's current value; its TextChanged handler will clear it if the reply does
        ' not fit that box's pattern.
        txtAnalogSpeedLow.Text = word

        ' VM is sent only when analog speed was just read as on; otherwise nothing is written and
        ' "Not Enabled" is shown, which keeps the query/reply pairing intact.
        If optAnalogSpeedOn.Checked Then 'analog speed input
            SerialPort1.Write("@" & Axis & xORy & "VM" & vbCr)
            Pause(0.05)
            word = ReceiveAscii()
        Else
            word = "Not Enabled"
        End If
        lblAnalogSpeed.Text = lblAnalogSpeed.Text & word

        SerialPort1.Write("@" & Axis & xORy & "V]" & vbCr) 'analog speed upper limit
        Pause(0.05)
        word = ReceiveAscii() 'analog speed upper limit 
        lblAnalogSpeedUpper.Text = lblAnalogSpeedUpper.Text & word
        txtAnalogSpeedHigh.Text = word

        SerialPort1.Write("@" & Axis & xORy & "V{" & vbCr) 'analog position lower limit
        Pause(0.05)
        word = ReceiveAscii() 'analog position lower limit 
        lblAnalogPositionLower.Text = lblAnalogPositionLower.Text & word
        txtAnalogPositionLow.Text = word

        ' Same rule as analog speed: VZ is only queried when the analog position option is on.
        If optAnalogPositionOn.Checked Then 'analog position input
            SerialPort1.Write("@" & Axis & xORy & "VZ" & vbCr)
            Pause(0.05)
            word = ReceiveAscii()
        Else
            word = "Not Enabled"
        End If
        lblAnalogPosition.Text = lblAnalogPosition.Text & word

        SerialPort1.Write("@" & Axis & xORy & "V}" & vbCr) 'analog position upper limit
        Pause(0.05)
        word = ReceiveAscii() 'analog position upper limit 
        lblAnalogPositionUpper.Text = lblAnalogPositionUpper.Text & word
        txtAnalogPositionHigh.Text = word

        ' VN is only queried when the thumbwheel option is on; the E/O/R/I refresh sends the same
        ' VN without this condition.
        If optThumbwheelOn.Checked Then 'thumbwheel index
            SerialPort1.Write("@" & Axis & xORy & "VN" & vbCr)
            Pause(0.05)
            word = ReceiveAscii()
        Else
            word = "Not Enabled"
        End If
        lblThumbwheelIndex.Text = lblThumbwheelIndex.Text & word
        MouseNormal()
    End Sub

    'open up the E/O/R/I tab
    Public Sub updateEORITab()
        ' Fills the E/O/R/I tab with the same connection check, VF gate, hourglass pairing and
        ' one-reply-per-query order as the other refresh.
        Dim word As String
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "VF" & vbCr)
        Pause(0.05)
        word = ReceiveAscii()
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then Exit Sub
        MouseHourglass()
        lblAxis1.Text = "Axis: " & xORy
        lblEncoderDelay.Text = "Encoder Delay: "
        lblMotorRatio.Text = "Motor Ratio: "
        lblEncoderRetries.Text = "Encoder Retries: "
        lblEncoderWindow.Text = "Encoder Window: "
        lblEncoderPosition.Text = "Encoder Postion: "
        lblOutputPosition.Text = "1st Output Position: "
        lblOutputSteps.Text = "Steps Between Outputs: "
        lblOutputCounts.Text = "# of Output Counts: "
        lblRegistrationIndex.Text = "Registration Index: "

        If BufferHasData() Then ReceiveAscii()  'else if buffer has error 14 from waiting 
        SerialPort1.Write("@" & Axis & xORy & "VEA" & vbCr) 'encoder on/off query
        Pause(0.05)
        word = ReceiveAscii() '0/1
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optEncoderOff.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optEncoderOn.Checked = True

        SerialPort1.Write("@" & Axis & xORy & "V(" & vbCr) 'output on/off the fly
        Pause(0.05)
        word = ReceiveAscii() '0/1
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optOutputOnTheFlyOff.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optOutputOnTheFlyOn.Checked = True

        SerialPort1.Write("@" & Axis & xORy & "V'" & vbCr) 'index on/off the fly
        Pause(0.05)
        word = ReceiveAscii() '0/1
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optIndexOnTheFlyOff.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optIndexOnTheFlyOn.Checked = True
        ' Label3 is set directly for the same reason as Label4 and Label5: X selects input 3, any
        ' other xORy selects input 4.
        If xORy = "X" Then Label3.Text = "Input 3 is used for this function" Else Label3.Text = "Input 4 is used for this function"

        SerialPort1.Write("@" & Axis & xORy & "VED" & vbCr) 'send delay
        Pause(0.05)
        word = ReceiveAscii() 'send delay value
        lblEncoderDelay.Text = lblEncoderDelay.Text & word
        txtSendDelay.Text = word

        SerialPort1.Write("@" & Axis & xORy & "VEM" & vbCr) 'motor ratio
        Pause(0.05)
        word = ReceiveAscii() 'motor ratio value
        lblMotorRatio.Text = lblMotorRatio.Text & word
        txtSendRatio.Text = word

        SerialPort1.Write("@" & Axis & xORy & "VER" & vbCr) 'motor retries
        Pause(0.05)
        word = ReceiveAscii() 'motor retries value
        lblEncoderRetries.Text = lblEncoderRetries.Text & word
        txtSendRetries.Text = word

        SerialPort1.Write("@" & Axis & xORy & "VEW" & vbCr) 'open up encoder window
        Pause(0.05)
        word = ReceiveAscii() 'open up encoder window value
        lblEncoderWindow.Text = lblEncoderWindow.Text & word
        txtSendWindow.Text = word

        ' The encoder position reply is shown only in the caption; unlike the other values it has
        ' no edit box to fill.
        SerialPort1.Write("@" & Axis & xORy & "VEP" & vbCr) 'encoder position query
        Pause(0.05)
        word = ReceiveAscii() 'encoder position value
        lblEncoderPosition.Text = lblEncoderPosition.Text & word

        SerialPort1.Write("@" & Axis & xORy & "VD" & vbCr) '1st output position
        Pause(0.05)
        word = ReceiveAscii() '1st Output position value
        lblOutputPosition.Text = lblOutputPosition.Text & word
        txtSendOutputPosition.Text = word

        SerialPort1.Write("@" & Axis & xORy & "VC" & vbCr) 'steps between outputs
        Pause(0.05)
        word = ReceiveAscii() 'steps between outputs
        lblOutputSteps.Text = lblOutputSteps.Text & word
        txtSendStepsBetweenOutputs.Text = word

        SerialPort1.Write("@" & Axis & xORy & "V^" & vbCr) '# of output counts
        Pause(0.05)
        word = ReceiveAscii() '# of output counts
        lblOutputCounts.Text = lblOutputCounts.Text & word
        txtSendNumberOfOutputs.Text = word

        SerialPort1.Write("@" & Axis & xORy & "VN" & vbCr) 'registration index
        Pause(0.05)
        word = ReceiveAscii() 'registration index
        lblRegistrationIndex.Text = lblRegistrationIndex.Text & word
        txtSendRegistrationIndex.Text = word

        SerialPort1.Write("@" & Axis & xORy & "V+" & vbCr) 'encoder direction immediate query
        Pause(0.05)
        word = ReceiveAscii() 'encoder direction immediate value
        ' Setting Checked from code raises CheckedChanged but not Click, so showing the direction
        ' here sends no "+" or "-" command back to the controller.
        If Microsoft.VisualBasic.Left(word, 1) = "0" Then optCCW2.Checked = True
        If Microsoft.VisualBasic.Left(word, 1) = "1" Then optCW2.Checked = True
        MouseNormal()
    End Sub
    ''' <summary>
    ''' A user click sends "+" for the axis at once; without a connection the button is unchecked
    ''' again so the tab does not show a direction that was never sent.
    ''' </summary>
    Private Sub optCW2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCW2.Click
        If Not Connected Then
            optCW2.Checked = False
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" & Axis & xORy & "+" & vbCr) 'plus for clockwise when facing the pot
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the clockwise handler, sending "-" instead.
    ''' </summary>
    Private Sub optCCW2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCW2.Click
        If Not Connected Then
            optCCW2.Checked = False
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" & Axis & xORy & "-" & vbCr) 'minus for counter clockwise when facing the pot
        End If
    End Sub
    ''' <summary>
    ''' Sends P followed by the box text one character at a time, ends it with a carriage return,
    ''' waits, then sends G, so the position is set before the move command goes out.
    ''' </summary>
    Private Sub cmdAbsolutePosition1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbsolutePosition1.Click
        Dim intIndex As Short
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & xORy & "P")
        ' An empty box sends no digits, giving "@" & Axis & xORy & "P" followed directly by the
        ' carriage return.
        For intIndex = 1 To Len(txtAbsolutePosition1.Text)
            SerialPort1.Write(Mid(txtAbsolutePosition1.Text, intIndex, 1))
        Next intIndex
        SerialPort1.Write(vbCr)
        Pause(0.1)
        SerialPort1.Write("@" & Axis & xORy & "G" & vbCr)  'GO  position
    End Sub

    Private Sub txtAbsolutePosition1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAbsolutePosition1.TextChanged
        ' Caps the entry at seven digits plus an optional leading minus; the pattern below then
        ' clears anything else, such as letters or a minus placed after digits.
        suppress(sender, 7, 1)
        ' The pattern accepts an empty box and a lone "-", so partial input can be typed; clearing
        ' the text raises TextChanged again, and "" then matches and stops.
        If Not Regex.IsMatch(txtAbsolutePosition1.Text, "^-?\d{0,7}$") Then
            txtAbsolutePosition1.Text = ""
        End If
    End Sub
    Private Sub txtAbsolutePosition1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAbsolutePosition1.Leave
        ' Val reads the leading number, so "" and "-" count as 0; seven digits allow up to
        ' 9999999, which is why the upper check is needed. For example 9000000 is replaced with
        ' 8388607, while a value below -8388607 is replaced with 0.
        If Val(txtAbsolutePosition1.Text) < -8388607 Then
            MsgBox("Warning: The Position lower limit is -8,388,607", MsgBoxStyle.Exclamation)
            txtAbsolutePosition1.Text = 0
        ElseIf Val(txtAbsolutePosition1.Text) > 8388607 Then
            MsgBox("Warning: The Position upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtAbsolutePosition1.Text = 8388607
        Else
        End If
    End Sub

    ''' <summary>
    ''' Label1 is shown only while the encoder option is on; its text is not changed here.
    ''' </summary>
    Private Sub optEncoderOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOn.CheckedChanged
        If optEncoderOn.Checked = True Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
    End Sub
    Private Sub optOutputOnTheFlyOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOn.CheckedChanged
        If optOutputOnTheFlyOn.Checked = True Then
            Label2.Visible = True
        Else
            Label2.Visible = False
        End If
    End Sub
    Private Sub optIndexOnTheFlyOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIndexOnTheFlyOn.CheckedChanged
        ' The shared input hint labels follow the on buttons: visible while checked, hidden when
        ' the off button takes the check.
        If optIndexOnTheFlyOn.Checked = True Then
            ' The input number is chosen from xORy at the moment the option becomes checked.
            ' Checked set again raises no event, so the refreshes set this text themselves.
            If xORy = "X" Then Label3.Text = "Input 3 is used for this function" Else Label3.Text = "Input 4 is used for this function"
            Label3.Visible = True
        Else
            Label3.Visible = False
        End If
    End Sub
    Private Sub optAnalogSpeedOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOn.CheckedChanged
        If optAnalogSpeedOn.Checked = True Then
            If xORy = "X" Then Label4.Text = "Input 1 is used for this function" Else Label4.Text = "Input 2 is used for this function"
            Label4.Visible = True
        Else
            Label4.Visible = False
        End If
    End Sub
    Private Sub optAnalogPositionOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogPositionOn.CheckedChanged
        If optAnalogPositionOn.Checked = True Then
            If xORy = "X" Then Label5.Text = "Input 1 is used for this function" Else Label5.Text = "Input 2 is used for this function"
            Label5.Visible = True
        Else
            Label5.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Trims the character just before the caret when the text is longer than bound, and adds one
    ''' to bound when signed and the text starts with "-". Example: bound 7, signed, text
    ''' "-12345678" with the caret at 9 gives bound 8; length 9 is over 8, so index 8 is removed,
    ''' leaving "-1234567" with the caret at 8.
    ''' </summary>
    Public Sub suppress(ByRef sender As Object, ByVal bound As Byte, ByVal signed As Boolean)
        Dim cursor As Byte
        Dim box As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        If signed = True And Microsoft.VisualBasic.Left(box.Text, 1) = "-" Then bound = bound + 1
        If Len(box.Text) > bound Then
            cursor = box.SelectionStart - 1
            ' Setting Text raises TextChanged again, so the calling handler runs suppress and its
            ' pattern check once more on the shortened text, where the length is now within bound.
            box.Text = box.Text.Remove(cursor, 1)
            box.Select(cursor, 0)
        End If
    End Sub

    Private Sub txtSendAccel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendAccel.TextChanged
        ' Callers pass 0 or 1, which convert to False or True for signed; unsigned boxes reject a
        ' minus through their pattern.
        suppress(sender, 7, 0)
        If Not Regex.IsMatch(txtSendAccel.Text, "^\d{0,7}$") Then
            txtSendAccel.Text = ""
        End If
    End Sub
    Private Sub txtSendBase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendBase.TextChanged
        ' Caps the entry at four digits with no sign allowed.
        suppress(sender, 4, 0)
        If Not Regex.IsMatch(txtSendBase.Text, "^\d{0,4}$") Then
            txtSendBase.Text = ""
        End If
    End Sub
    Private Sub txtSendMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendMax.TextChanged
        ' Caps the entry at five digits with no sign allowed; the jog box below uses the same
        ' limit.
        suppress(sender, 5, 0)
        If Not Regex.IsMatch(txtSendMax.Text, "^\d{0,5}$") Then
            txtSendMax.Text = ""
        End If
    End Sub
    Private Sub txtSendJog_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendJog.TextChanged
        suppress(sender, 5, 0)
        If Not Regex.IsMatch(txtSendJog.Text, "^\d{0,5}$") Then
            txtSendJog.Text = ""
        End If
    End Sub
    Private Sub txtSendPosition_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendPosition.TextChanged
        ' Signed seven-digit entry, the same rule as txtAbsolutePosition1.
        suppress(sender, 7, 1)
        If Not Regex.IsMatch(txtSendPosition.Text, "^-?\d{0,7}$") Then
            txtSendPosition.Text = ""
        End If
    End Sub
    Private Sub txtSendRelative_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendRelative.TextChanged
        ' Unlike the position boxes, this one takes no minus sign, only up to seven digits.
        suppress(sender, 7, 0)
        If Not Regex.IsMatch(txtSendRelative.Text, "^\d{0,7}$") Then
            txtSendRelative.Text = ""
        End If
    End Sub
    Private Sub txtAbsolutePosition_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAbsolutePosition.TextChanged
        ' Signed seven-digit entry, the same rule as the other position boxes.
        suppress(sender, 7, 1)
        If Not Regex.IsMatch(txtAbsolutePosition.Text, "^-?\d{0,7}$") Then
            txtAbsolutePosition.Text = ""
        End If
    End Sub
    Private Sub cmdStopHard6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard6.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        ' Sends the "." command for the selected axis with no pause and no reply read, so it goes
        ' out straight away and leaves the receive buffer untouched.
        SerialPort1.Write("@" & Axis & xORy & "." & vbCr)
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
End Class
