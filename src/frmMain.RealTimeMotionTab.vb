Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The value is clamped to 1..5,000 before the connection check, so the box holds an in-range
    ''' value even when nothing is sent. Val reads only the leading number, so an empty box reads as
    ''' 0 and becomes 1.
    ''' </summary>
    Private Sub cmdSendBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBase.Click
        Dim intLoopCounter As Int16
        'Speed comes in as a string from the text box.

        'Check that the value of the string is between 1 and 5,000.
        'A Base Speed value of 0 will cause the stepper motor to stall
        '(unless starting at the lowest step rate). Adjust to suit particular motors
        'and their power supplies.
        If Val(txtSendBase.Text) < 1 Then
            MsgBox("Warning: The Base Speed lower limit is 1", MsgBoxStyle.Exclamation)
            txtSendBase.Text = 1
        End If
        If Val(txtSendBase.Text) > 5000 Then
            MsgBox("Warning: The Base Speed upper limit is 5,000", MsgBoxStyle.Exclamation)
            txtSendBase.Text = 5000
        End If

        'Check communications are running.
        If Connected = False Then
            ' The Leave handler passes the text box as sender, so this match on the button's
            ' ToString text shows the message only for a real button click. Leaving the box while
            ' disconnected only clamps, with no message. If the button's Text changes, this match
            ' no longer succeeds.
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Base Speed" Then
                NotConnectedMessage()
            End If
        Else


            'Base setting must be lower than or equal to Max and Jog settings
            If Val(txtSendBase.Text) > Val(txtSendMax.Text) Then
                MsgBox("Warning: The Base Speed value must be lower than the Max Speed value", MsgBoxStyle.Exclamation)
                ' Max is raised to the base value and sent before B, so the controller never holds
                ' a base above its max. Example: Base 800 with Max 500 sends M800, then B800, and
                ' the Max box shows 800.
                SerialPort1.Write("@" + Axis + xORy + "M")
                For intLoopCounter = 1 To Len(txtSendBase.Text) Step 1
                    SerialPort1.Write(Mid(txtSendBase.Text, intLoopCounter, 1))
                Next
                SerialPort1.Write(vbCr)
                txtSendMax.Text = txtSendBase.Text
                'Call Pause routine below, -- so the next data is not combined with "txtSendMax.Text"
                Pause(0.1)
            End If

            If Val(txtSendBase.Text) > Val(txtSendJog.Text) Then
                MsgBox("Warning: The Base Speed value must be lower than the Jog Speed value", MsgBoxStyle.Exclamation)
                ' Jog is raised the same way before B is sent. Example: Base 800 with Jog 300
                ' sends J800, then B800.
                SerialPort1.Write("@" + Axis + xORy + "J")
                For intLoopCounter = 1 To Len(txtSendBase.Text) Step 1
                    SerialPort1.Write(Mid(txtSendBase.Text, intLoopCounter, 1))
                Next
                    SerialPort1.Write(vbCr)
                    txtSendJog.Text = txtSendBase.Text
                    'Call Pause routine below, -- so the next data is not combined with "txtSendJog.Text"
                    Pause(0.1)
            End If

            'Send base setting to slave - over-writes default command explained in Module 1.
            SerialPort1.Write("@" + Axis + xORy + "B")
            ' B goes out last, after any M or J correction and its pause, so the new base meets
            ' limits that are already raised.
            For intLoopCounter = 1 To Len(txtSendBase.Text) Step 1
                SerialPort1.Write(Mid(txtSendBase.Text, intLoopCounter, 1))
            Next
            SerialPort1.Write(vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box runs the full clamp and send. Passing the text box as sender stops the
    ''' not-connected message from appearing on every focus change.
    ''' </summary>
    Private Sub txtSendBase_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendBase.Leave
        cmdSendBase_Click(txtSendBase, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The value is clamped to 1..65,000 before the connection check, as with the base speed.
    ''' </summary>
    Private Sub cmdSendMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendMax.Click
        Dim intLoopCounter As Int16
        'Speed comes in as a string from the text box.

        'Check that the value of the string is between 1 and 65,000.
        'A Max Speed value of 0 will cause the stepper motor to stall.
        'Adjust to suit particular motors and their power supplies.
        If Val(txtSendMax.Text) < 1 Then
            MsgBox("Warning: The Max Speed lower limit is 1", MsgBoxStyle.Exclamation)
            txtSendMax.Text = 1
        End If
        If Val(txtSendMax.Text) > 65000 Then
            MsgBox("Warning: The Max Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtSendMax.Text = 65000
        End If

        'Check communications are running.
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Max Speed" Then
                NotConnectedMessage()
            End If
        Else
            'Max setting must be higher than or equal to the Base setting
            If Val(txtSendMax.Text) < Val(txtSendBase.Text) Then
                MsgBox("Warning: The Max Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
                ' When max is below base, base is lowered to the max value and sent first, so B
                ' never exceeds M on the controller. Example: Max 300 with Base 800 sends B300,
                ' then M300.
                SerialPort1.Write("@" + Axis + xORy + "B")
                For intLoopCounter = 1 To Len(txtSendMax.Text) Step 1
                    SerialPort1.Write(Mid(txtSendMax.Text, intLoopCounter, 1))
                Next
                SerialPort1.Write(vbCr)
                txtSendBase.Text = txtSendMax.Text
                'Call Pause routine below, -- so the next data is not combined with "txtSendBase.Text"
                Pause(0.1)
            End If

            'Send new setting to slave - over-writes default command explained in Module 1.
            SerialPort1.Write("@" + Axis + xORy + "M")
            For intLoopCounter = 1 To Len(txtSendMax.Text) Step 1
                SerialPort1.Write(Mid(txtSendMax.Text, intLoopCounter, 1))
            Next
            SerialPort1.Write(vbCr)
        End If
    End Sub

    Private Sub txtSendMax_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendMax.Leave
        cmdSendMax_Click(txtSendMax, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The value is clamped to 1..50,000. Jog is checked only against base; max is not compared
    ''' here.
    ''' </summary>
    Private Sub cmdSendJog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendJog.Click
        Dim intLoopCounter As Int16
        'Speed comes in as a string from the text box.

        'Check that the value of the string is between 1 and 50,000.
        'A Jog Speed value of 0 will cause the stepper motor to stall.
        'Adjust to suit particular motors and their power supplies.
        If Val(txtSendJog.Text) < 1 Then
            MsgBox("Warning: The Jog Speed lower limit is 1", MsgBoxStyle.Exclamation)
            txtSendJog.Text = 1
        End If
        If Val(txtSendJog.Text) > 50000 Then
            MsgBox("Warning: The Jog Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            txtSendJog.Text = 50000
        End If

        'Check that control program is running on the motor drive.
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Jog Speed" Then
                NotConnectedMessage()
            End If
        Else
            'Jog setting must be higher than or equal to the Base setting
            If Val(txtSendJog.Text) < Val(txtSendBase.Text) Then
                MsgBox("Warning: The Jog Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
                ' When jog is below base, base is lowered to the jog value and sent before J.
                ' Example: Jog 200 with Base 800 sends B200, then J200.
                SerialPort1.Write("@" + Axis + xORy + "B")
                For intLoopCounter = 1 To Len(txtSendJog.Text) Step 1
                    SerialPort1.Write(Mid(txtSendJog.Text, intLoopCounter, 1))
                Next
                SerialPort1.Write(vbCr)
                txtSendBase.Text = txtSendJog.Text
                'Call Pause routine below, -- so the next data is not combined with "txtSendBase.Text"
                Pause(0.1)
            End If

            'Send new setting to slave - over-writes default command explained in Module 1.
            SerialPort1.Write("@" + Axis + xORy + "J")
            For intLoopCounter = 1 To Len(txtSendJog.Text) Step 1
                SerialPort1.Write(Mid(txtSendJog.Text, intLoopCounter, 1))
            Next
            SerialPort1.Write(vbCr)
        End If
    End Sub

    Private Sub txtSendJog_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendJog.Leave
        cmdSendJog_Click(txtSendJog, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The value is clamped to -8,388,607..8,388,607 and then sent with Z to set the position
    ''' counter. The not-connected message follows the same button-only rule as the speed settings.
    ''' </summary>
    Private Sub cmdSendPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendPosition.Click
        Dim intLoopCounter As Int16

        'Check that the value is between -8,388,607 and 8,388,607
        If Val(txtSendPosition.Text) < -8388607 Then
            MsgBox("Warning: The Position lower limit is -8,388,607", MsgBoxStyle.Exclamation)
            txtSendPosition.Text = -8388607
        End If
        If Val(txtSendPosition.Text) > 8388607 Then
            MsgBox("Warning: The Position upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtSendPosition.Text = 8388607
        End If


        'Check that control program is running on the motor drive.
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Position" Then
                NotConnectedMessage()
            End If
        Else
            'Send new setting to slave - over-writes default command.
            SerialPort1.Write("@" + Axis + xORy + "Z")
            For intLoopCounter = 1 To Len(txtSendPosition.Text) Step 1
                SerialPort1.Write(Mid(txtSendPosition.Text, intLoopCounter, 1))
            Next
            SerialPort1.Write(vbCr)
        End If
    End Sub

    Private Sub txtSendPosition_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendPosition.Leave
        cmdSendPosition_Click(txtSendPosition, New System.EventArgs())
    End Sub

    Private Sub optCW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCW.Click
        'Check that control program is running on the speed controller.
        If Connected = False Then
            ' Unchecking here keeps the button from showing a direction the controller never
            ' received.
            optCW.Checked = False
            NotConnectedMessage()
        Else
            'Set direction to positive
            SerialPort1.Write("@" + Axis + xORy + "+" + vbCr)
        End If
    End Sub

    Private Sub optCCW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCW.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            ' This unchecks the button for the same reason as the clockwise button.
            optCCW.Checked = False
            NotConnectedMessage()
        Else
            'Set direction to negative
            SerialPort1.Write("@" + Axis + xORy + "-" + vbCr)
        End If
    End Sub

    Private Sub optMotorCurrentOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMotorCurrentOn.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            ' Unchecking here keeps the button from showing a current state that was never sent.
            optMotorCurrentOn.Checked = False
            NotConnectedMessage()
        Else
            'Set current on command
            SerialPort1.Write("@" + Axis + xORy + "T1" + vbCr)
        End If
    End Sub

    Private Sub optMotorCurrentOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMotorCurrentOff.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            ' This unchecks the button for the same reason as the current-on button.
            optMotorCurrentOff.Checked = False
            NotConnectedMessage()
        Else
            'Set motor current power off.
            SerialPort1.Write("@" + Axis + xORy + "T0" + vbCr)
        End If
    End Sub

    Private Sub cmdHomeType1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHomeType1.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            'Home with start-up code.
            SerialPort1.Write("@" + Axis + xORy + "H1" + vbCr)
        End If
    End Sub

    Private Sub cmdHomeType0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHomeType0.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            'Standard home cycle.
            SerialPort1.Write("@" + Axis + xORy + "H0" + vbCr)
        End If
    End Sub

    ''' <summary>
    ''' For a relative move, N carries the distance, then G starts the move. The range check for
    ''' this box runs in its Leave handler, not here, so the box text is sent as it stands.
    ''' </summary>
    Private Sub cmdSendRelative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendRelative.Click
        Dim intLoopCounter As Int16

        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            'Send data (keypad command).
            SerialPort1.Write("@" + Axis + xORy + "N")
            For intLoopCounter = 1 To Len(txtSendRelative.Text) Step 1
                SerialPort1.Write(Mid(txtSendRelative.Text, intLoopCounter, 1))
            Next
            SerialPort1.Write(vbCr)
            'Start movement command.
            Pause(0.1)
            ' The 0.1 pause above keeps G from being combined with the distance just sent.
            SerialPort1.Write("@" + Axis + xORy + "G" + vbCr)
        End If
    End Sub

    ''' <summary>
    ''' This handler only clamps the value; nothing is sent until the button is clicked. The lower
    ''' bound is 0, because direction has its own + and - commands.
    ''' </summary>
    Private Sub txtSendRelative_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendRelative.Leave
        'Valid number range is 0 to 8,388,607.
        If Val(txtSendRelative.Text) < 0 Then
            MsgBox("Warning: The Relative lower limit is 0", MsgBoxStyle.Exclamation)
            txtSendRelative.Text = 0
            ' The handler exits after a clamp, since the replaced value is already inside the
            ' other bound.
            Exit Sub
        End If
        If Val(txtSendRelative.Text) > 8388607 Then
            MsgBox("Warning: The Relative upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtSendRelative.Text = 8388607
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' For an absolute move, P carries the target position, then a pause, then G starts the move.
    ''' The clamp lives in the Leave handler.
    ''' </summary>
    Private Sub cmdAbsolutePosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbsolutePosition.Click
        Dim intLoopCounter As Int16

        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            'Send data (keypad command).
            SerialPort1.Write("@" + Axis + xORy + "P")
            For intLoopCounter = 1 To Len(txtAbsolutePosition.Text) Step 1
                SerialPort1.Write(Mid(txtAbsolutePosition.Text, intLoopCounter, 1))
            Next
            SerialPort1.Write(vbCr)
            'Start movement command.
            Pause(0.1)
            ' The pause above keeps G from being combined with the target position.
            SerialPort1.Write("@" + Axis + xORy + "G" + vbCr)
        End If
    End Sub

    ''' <summary>
    ''' This handler only clamps the value; the move is sent by the button.
    ''' </summary>
    Private Sub txtAbsolutePosition_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAbsolutePosition.Leave
        'Valid number range is -8,388,607 to +8,388,607.
        If Val(txtAbsolutePosition.Text) < -8388607 Then
            MsgBox("Warning: The Position lower limit is -8,388,607", MsgBoxStyle.Exclamation)
            txtAbsolutePosition.Text = -8388607
            Exit Sub
        End If
        If Val(txtAbsolutePosition.Text) > 8388607 Then
            MsgBox("Warning: The Position upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            txtAbsolutePosition.Text = 8388607
            Exit Sub
        End If
    End Sub

    Private Sub cmdSlew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlew.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            ' S is sent with no value.
            SerialPort1.Write("@" + Axis + xORy + "S" + vbCr)
        End If
    End Sub

    Private Sub cmdStopSoft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSoft.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            ' Soft stop is the comma command; hard stop below is the full stop. The two differ
            ' only in that character.
            SerialPort1.Write("@" + Axis + xORy + "," + vbCr)
        End If
    End Sub

    Private Sub cmdStopHard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Output n is sent as "On=1" when checked and "On=0" otherwise. CheckState already holds the
    ''' new state when Click runs, so the level sent matches the box. The other seven outputs follow
    ''' the same pattern.
    ''' </summary>
    Private Sub chkOutput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput1.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            ' The box is not reverted here, unlike the radio buttons, so it can show a level that
            ' was never sent.
            NotConnectedMessage()
        Else
            If chkOutput1.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O1=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O1=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput2.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput2.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O2=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O2=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput3.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput3.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O3=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O3=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput4.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput4.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O4=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O4=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput5.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput5.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O5=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O5=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput6.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput6.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O6=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O6=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput7.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput7.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O7=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O7=0" + vbCr)
            End If
        End If
    End Sub

    Private Sub chkOutput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput8.Click
        'Check that control program is running on the motor drive.
        If Connected = False Then
            NotConnectedMessage()
        Else
            If chkOutput8.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" + Axis + xORy + "O8=1" + vbCr)
            Else
                SerialPort1.Write("@" + Axis + xORy + "O8=0" + vbCr)
            End If
        End If
    End Sub
End Class
