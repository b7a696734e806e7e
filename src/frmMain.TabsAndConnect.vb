' Handles the connect and tab-switch events of the main form for a serial motion controller, and
' reads the unit's current state back into the form. Every command goes out on SerialPort1 as "@",
' SMC_COMM.Axis, SMC_COMM.xORy, the command text and a carriage return. cmdConnect_Click opens the
' link and then, like TabControl1_SelectedIndexChanged, runs the verify-parameters handler of
' whichever of the three tabs is selected. updateRTMTab polls the unit with a chain of query
' commands, each followed by a short pause and one ReceiveAscii call, and writes the replies into
' labels, text boxes, option buttons and input/output check boxes. The slew and direction handlers
' and updateRTMTab write nothing unless SMC_COMM.Connected is True, and show NotConnectedMessage
' instead.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Text
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after the selected tab changes. While connected, it reads the new tab's settings from
    ''' the unit through that tab's verify handler. It then rebuilds the keyboard tab order so that
    ''' only the controls of the selected tab keep TabStop True. Indexes 0, 1 and 2 are the Ramp,
    ''' Registration and Analog Input pages, and any other index leaves every TabStop as it was. A
    ''' control added to one of these pages must be listed in all three cases, or it keeps whatever
    ''' TabStop the last visited tab gave it.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        'disable tab control
        If Connected = True Then
            ' Blocks further tab clicks while the serial read-back for the new tab is running. The
            ' control is enabled again at the end of the handler, whether or not the read-back
            ' threw, because each verify call is wrapped in Try.
            TabControl1.Enabled = False
        End If

        'save previous tab for error handling
        Static Index As Short = TabControl1.SelectedIndex

        Select Case TabControl1.SelectedIndex

            'Ramp Tab
            Case 0
                If Connected = True Then
                    Try
                        ' Any exception raised by the verify handler is caught here and reported
                        ' through NotConnectedMessage, so it does not escape the event handler and
                        ' leave the tab control disabled.
                        Call cmdVerifyParameters_Click(cmdVerifyParameters, New System.EventArgs())
                    Catch ex As Exception
                        Call NotConnectedMessage()
                    End Try
                End If

                'set disabled tabstops
                cmdSendAccel.TabStop = True
                txtSendAccel.TabStop = True
                cmdSendBase.TabStop = True
                txtSendBase.TabStop = True
                cmdSendMax.TabStop = True
                txtSendMax.TabStop = True
                cmdSendJog.TabStop = True
                txtSendJog.TabStop = True
                cmdSendPosition.TabStop = True
                txtSendPosition.TabStop = True
                optCW.TabStop = True
                optCCW.TabStop = True
                optMotorCurrentOn.TabStop = True
                optMotorCurrentOff.TabStop = True
                cmdHomeType1.TabStop = True
                cmdHomeType0.TabStop = True
                cmdSendRelative.TabStop = True
                txtSendRelative.TabStop = True
                cmdAbsolutePosition.TabStop = True
                txtAbsolutePosition.TabStop = True
                cmdSlew.TabStop = True
                cmdStopSoft.TabStop = True
                cmdStopHard.TabStop = True
                cmdVerifyParameters.TabStop = True


                'disable other tabs
                optEncoderOn.TabStop = False
                optEncoderOff.TabStop = False
                cmdSendDelay.TabStop = False
                txtSendDelay.TabStop = False
                cmdSendRatio.TabStop = False
                txtSendRatio.TabStop = False
                cmdSendRetries.TabStop = False
                txtSendRetries.TabStop = False
                cmdSendWindow.TabStop = False
                txtSendWindow.TabStop = False
                cmdSendReset.TabStop = False
                optOutputOnTheFlyOn.TabStop = False
                optOutputOnTheFlyOff.TabStop = False
                cmdSendOutputPosition.TabStop = False
                txtSendOutputPosition.TabStop = False
                cmdSendStepsBetweenOutputs.TabStop = False
                txtSendStepsBetweenOutputs.TabStop = False
                cmdSendNumberOfOutputs.TabStop = False
                txtSendNumberOfOutputs.TabStop = False
                cmdSendRelative2.TabStop = False
                txtSendRelative2.TabStop = False
                cmdResetPosition.TabStop = False
                cmdStopHard2.TabStop = False
                optIndexOnTheFlyOn.TabStop = False
                optIndexOnTheFlyOff.TabStop = False
                cmdSendRegistrationIndex.TabStop = False
                txtSendRegistrationIndex.TabStop = False
                cmdSlew2.TabStop = False
                cmdStopHard3.TabStop = False
                cmdVerifyParameters1.TabStop = False
                optCW1.TabStop = False
                optCCW1.TabStop = False
                cmdSlew1.TabStop = False
                optAnalogSpeedOn.TabStop = False
                optAnalogSpeedOff.TabStop = False
                cmdAnalogSpeedLow.TabStop = False
                txtAnalogSpeedLow.TabStop = False
                cmdAnalogSpeedHigh.TabStop = False
                txtAnalogSpeedHigh.TabStop = False
                cmdSetAnalogSpeed.TabStop = False
                optAnalogPositionOn.TabStop = False
                optAnalogPositionOff.TabStop = False
                cmdAnalogPositionLow.TabStop = False
                txtAnalogPositionLow.TabStop = False
                cmdAnalogPositionHigh.TabStop = False
                txtAnalogPositionHigh.TabStop = False
                cmdSetAnalogPosition.TabStop = False
                cmdStopHard4.TabStop = False
                optThumbwheelOn.TabStop = False
                optThumbwheelOff.TabStop = False
                cmdThumbwheelIndex.TabStop = False
                cmdStopHard5.TabStop = False
                cmdVerifyParameters2.TabStop = False
                ' The program-editing and autostart buttons, from cmdAdd to cmdStop, get TabStop
                ' False in all three cases, so none of these tabs ever puts them in the tab order.
                cmdAdd.TabStop = False
                cmdChange.TabStop = False
                cmdInsert.TabStop = False
                cmdDelete.TabStop = False
                cmdSend.TabStop = False
                cmdView.TabStop = False
                cmdUpload.TabStop = False
                cmdEnableAutostart.TabStop = False
                cmdDisableAutostart.TabStop = False
                cmdRun.TabStop = False
                cmdStop.TabStop = False

                'Registration Tab
            Case 1
                If Connected = True Then
                    Try
                        ' Same pattern as the Ramp case: the Registration tab's own verify handler
                        ' reads its settings, and any exception becomes a not-connected message.
                        Call cmdVerifyParameters1_Click(cmdVerifyParameters1, New EventArgs)
                    Catch ex As Exception
                        Call NotConnectedMessage()
                    End Try
                End If

                'set disabled tabstops on other tabs
                cmdSendAccel.TabStop = False
                txtSendAccel.TabStop = False
                cmdSendBase.TabStop = False
                txtSendBase.TabStop = False
                cmdSendMax.TabStop = False
                txtSendMax.TabStop = False
                cmdSendJog.TabStop = False
                txtSendJog.TabStop = False
                cmdSendPosition.TabStop = False
                txtSendPosition.TabStop = False
                optCW.TabStop = False
                optCCW.TabStop = False
                optMotorCurrentOn.TabStop = False
                optMotorCurrentOff.TabStop = False
                cmdHomeType1.TabStop = False
                cmdHomeType0.TabStop = False
                cmdSendRelative.TabStop = False
                txtSendRelative.TabStop = False
                cmdAbsolutePosition.TabStop = False
                txtAbsolutePosition.TabStop = False
                cmdSlew.TabStop = False
                cmdStopSoft.TabStop = False
                cmdStopHard.TabStop = False
                cmdVerifyParameters.TabStop = False
                ' From here to cmdVerifyParameters1 are the Registration controls, the only group
                ' this case turns on.
                optEncoderOn.TabStop = True
                optEncoderOff.TabStop = True
                cmdSendDelay.TabStop = True
                txtSendDelay.TabStop = True
                cmdSendRatio.TabStop = True
                txtSendRatio.TabStop = True
                cmdSendRetries.TabStop = True
                txtSendRetries.TabStop = True
                cmdSendWindow.TabStop = True
                txtSendWindow.TabStop = True
                cmdSendReset.TabStop = True
                optOutputOnTheFlyOn.TabStop = True
                optOutputOnTheFlyOff.TabStop = True
                cmdSendOutputPosition.TabStop = True
                txtSendOutputPosition.TabStop = True
                cmdSendStepsBetweenOutputs.TabStop = True
                txtSendStepsBetweenOutputs.TabStop = True
                cmdSendNumberOfOutputs.TabStop = True
                txtSendNumberOfOutputs.TabStop = True
                cmdSendRelative2.TabStop = True
                txtSendRelative2.TabStop = True
                cmdResetPosition.TabStop = True
                cmdStopHard2.TabStop = True
                optIndexOnTheFlyOn.TabStop = True
                optIndexOnTheFlyOff.TabStop = True
                cmdSendRegistrationIndex.TabStop = True
                txtSendRegistrationIndex.TabStop = True
                cmdSlew2.TabStop = True
                cmdStopHard3.TabStop = True
                cmdVerifyParameters1.TabStop = True
                optAnalogSpeedOn.TabStop = False
                optAnalogSpeedOff.TabStop = False
                cmdAnalogSpeedLow.TabStop = False
                txtAnalogSpeedLow.TabStop = False
                cmdAnalogSpeedHigh.TabStop = False
                txtAnalogSpeedHigh.TabStop = False
                cmdSetAnalogSpeed.TabStop = False
                optAnalogPositionOn.TabStop = False
                optAnalogPositionOff.TabStop = False
                cmdAnalogPositionLow.TabStop = False
                txtAnalogPositionLow.TabStop = False
                cmdAnalogPositionHigh.TabStop = False
                txtAnalogPositionHigh.TabStop = False
                cmdSetAnalogPosition.TabStop = False
                cmdStopHard4.TabStop = False
                optThumbwheelOn.TabStop = False
                optThumbwheelOff.TabStop = False
                cmdThumbwheelIndex.TabStop = False
                cmdStopHard5.TabStop = False
                cmdVerifyParameters2.TabStop = False
                ' optCW1, optCCW1 and cmdSlew1 belong with the Analog Input controls, so they are
                ' turned on only in the Analog Input case.
                optCW1.TabStop = False
                optCCW1.TabStop = False
                cmdSlew1.TabStop = False
                cmdAdd.TabStop = False
                cmdChange.TabStop = False
                cmdInsert.TabStop = False
                cmdDelete.TabStop = False
                cmdSend.TabStop = False
                cmdView.TabStop = False
                cmdUpload.TabStop = False
                cmdEnableAutostart.TabStop = False
                cmdDisableAutostart.TabStop = False
                cmdRun.TabStop = False
                cmdStop.TabStop = False

                'Analog Input
            Case 2

                If Connected = True Then
                    Try
                        ' The Analog Input tab reads its settings through
                        ' cmdVerifyParameters2_Click, with the same exception handling as the
                        ' other two cases.
                        Call cmdVerifyParameters2_Click(cmdVerifyParameters2, New EventArgs)
                    Catch ex As Exception
                        Call NotConnectedMessage()
                    End Try
                End If

                'set disabled tabstops on other tabs
                cmdSendAccel.TabStop = False
                txtSendAccel.TabStop = False
                cmdSendBase.TabStop = False
                txtSendBase.TabStop = False
                cmdSendMax.TabStop = False
                txtSendMax.TabStop = False
                cmdSendJog.TabStop = False
                txtSendJog.TabStop = False
                cmdSendPosition.TabStop = False
                txtSendPosition.TabStop = False
                optCW.TabStop = False
                optCCW.TabStop = False
                optMotorCurrentOn.TabStop = False
                optMotorCurrentOff.TabStop = False
                cmdHomeType1.TabStop = False
                cmdHomeType0.TabStop = False
                cmdSendRelative.TabStop = False
                txtSendRelative.TabStop = False
                cmdAbsolutePosition.TabStop = False
                txtAbsolutePosition.TabStop = False
                cmdSlew.TabStop = False
                cmdStopSoft.TabStop = False
                cmdStopHard.TabStop = False
                cmdVerifyParameters.TabStop = False
                optEncoderOn.TabStop = False
                optEncoderOff.TabStop = False
                cmdSendDelay.TabStop = False
                txtSendDelay.TabStop = False
                cmdSendRatio.TabStop = False
                txtSendRatio.TabStop = False
                cmdSendRetries.TabStop = False
                txtSendRetries.TabStop = False
                cmdSendWindow.TabStop = False
                txtSendWindow.TabStop = False
                cmdSendReset.TabStop = False
                optOutputOnTheFlyOn.TabStop = False
                optOutputOnTheFlyOff.TabStop = False
                cmdSendOutputPosition.TabStop = False
                txtSendOutputPosition.TabStop = False
                cmdSendStepsBetweenOutputs.TabStop = False
                txtSendStepsBetweenOutputs.TabStop = False
                cmdSendNumberOfOutputs.TabStop = False
                txtSendNumberOfOutputs.TabStop = False
                cmdSendRelative2.TabStop = False
                txtSendRelative2.TabStop = False
                cmdResetPosition.TabStop = False
                cmdStopHard2.TabStop = False
                optIndexOnTheFlyOn.TabStop = False
                optIndexOnTheFlyOff.TabStop = False
                cmdSendRegistrationIndex.TabStop = False
                txtSendRegistrationIndex.TabStop = False
                cmdSlew2.TabStop = False
                cmdStopHard3.TabStop = False
                cmdVerifyParameters1.TabStop = False
                ' This block, together with optCW1, optCCW1 and cmdSlew1 after it, makes up
                ' everything the Analog Input case turns on.
                optAnalogSpeedOn.TabStop = True
                optAnalogSpeedOff.TabStop = True
                cmdAnalogSpeedLow.TabStop = True
                txtAnalogSpeedLow.TabStop = True
                cmdAnalogSpeedHigh.TabStop = True
                txtAnalogSpeedHigh.TabStop = True
                cmdSetAnalogSpeed.TabStop = True
                optAnalogPositionOn.TabStop = True
                optAnalogPositionOff.TabStop = True
                cmdAnalogPositionLow.TabStop = True
                txtAnalogPositionLow.TabStop = True
                cmdAnalogPositionHigh.TabStop = True
                txtAnalogPositionHigh.TabStop = True
                cmdSetAnalogPosition.TabStop = True
                cmdStopHard4.TabStop = True
                optThumbwheelOn.TabStop = True
                optThumbwheelOff.TabStop = True
                cmdThumbwheelIndex.TabStop = True
                cmdStopHard5.TabStop = True
                cmdVerifyParameters2.TabStop = True
                optCW1.TabStop = True
                optCCW1.TabStop = True
                cmdSlew1.TabStop = True
                cmdAdd.TabStop = False
                cmdChange.TabStop = False
                cmdInsert.TabStop = False
                cmdDelete.TabStop = False
                cmdSend.TabStop = False
                cmdView.TabStop = False
                cmdUpload.TabStop = False
                cmdEnableAutostart.TabStop = False
                cmdDisableAutostart.TabStop = False
                cmdRun.TabStop = False
                cmdStop.TabStop = False

        End Select
        ' Records the tab now shown for the next call. The disable at the top of the handler is
        ' undone here even when the verify call failed.
        Index = TabControl1.SelectedIndex
        TabControl1.Enabled = True
    End Sub

    ''' <summary>
    ''' Works as a connect/disconnect toggle. When already connected, it hands off to
    ''' mnuDisconnect_Click. Otherwise it clears the last error text and calls OpenAndConnect. On
    ''' success it updates the form and reads back the settings of the tab currently shown. The
    ''' normal cursor is restored both on the disconnect path and at the end.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click

        Call MouseHourglass()

        If SMC_COMM.Connected = True Then
            ' Reuses the disconnect menu handler with cmdConnect as sender. The Exit Sub that
            ' follows means a click while connected never reconnects in the same click.
            Call mnuDisconnect_Click(cmdConnect, New EventArgs)
            Call MouseNormal()
            Exit Sub
        End If
        ' Cleared first so that any text found in it after OpenAndConnect returns comes from this
        ' attempt and not from an earlier one.
        SMC_COMM.ErrorMessage = ""
        If OpenAndConnect() = True Then
            ' Each case updates the connected look of the form and then reads back the selected
            ' tab's parameters with cmdConnect as sender. An index other than 0, 1 or 2 does
            ' neither.
            Select Case TabControl1.SelectedIndex
                Case 0
                    Call ShowConnectedState()
                    Call cmdVerifyParameters_Click(cmdConnect, New EventArgs)
                Case 1
                    Call ShowConnectedState()
                    Call cmdVerifyParameters1_Click(cmdConnect, New EventArgs)
                Case 2
                    Call ShowConnectedState()
                    Call cmdVerifyParameters2_Click(cmdConnect, New EventArgs)
            End Select
        Else
            ' An empty ErrorMessage means no detail was recorded, so only the generic failure
            ' message below is shown.
            If SMC_COMM.ErrorMessage <> "" Then
                MsgBox(SMC_COMM.ErrorMessage)
            End If
            ' Closes a port left open by the failed attempt and marks the link as down. As a
            ' result, the next click takes the connect path instead of the disconnect path.
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            SMC_COMM.Connected = False
            ' Called after Connected is set False, so the form shows the disconnected state.
            Call ShowConnectedState()

            ' Builds the failure text in the shared SMC_COMM.msg field. The two vbCr put a blank
            ' line between the two sentences.
            SMC_COMM.msg = "The unit did not CONNECT.  " & vbCr & vbCr
            SMC_COMM.msg = SMC_COMM.msg & "Please check Axis Setting, Com Port Setting, Cables and Power."
            MsgBox(SMC_COMM.msg, MsgBoxStyle.Critical)
        End If
        Call MouseNormal()
    End Sub

    ''' <summary>
    ''' Sends the "S" command to the configured axis and reads no reply. Without a connection it
    ''' only shows NotConnectedMessage.
    ''' </summary>
    Private Sub cmdSlew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlew1.Click

        If SMC_COMM.Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "S" & vbCr)

    End Sub
    ''' <summary>
    ''' Sends "-" when optCCW1 is clicked. With no connection the option is unchecked again, so the
    ''' form does not show a direction the unit never received.
    ''' </summary>
    Private Sub optCCW1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCW1.Click


        If SMC_COMM.Connected = False Then
            optCCW1.Checked = False
            Call NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "-" & vbCr)

    End Sub

    ''' <summary>
    ''' Mirror of optCCW1_Click: it sends "+" and unchecks optCW1 when there is no connection.
    ''' </summary>
    Private Sub optCW1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCW1.Click


        If SMC_COMM.Connected = False Then
            optCW1.Checked = False
            Call NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "+" & vbCr)

    End Sub

    ''' <summary>
    ''' Refreshes the whole status display from the unit. It first sends a probe query and stops
    ''' early if the reply marks the command invalid. It then drains any stale input, resets each
    ''' status label to its bare caption and fills it with the reply to its own query. The queries
    ''' run strictly one after another, each a write, a Pause and one ReceiveAscii, so every value
    ''' depends on the unit answering within that pause.
    ''' </summary>
    Public Sub updateRTMTab()

        ' UC is a String, but later it holds Val results that are compared with and subtracted
        ' from numbers. Option Strict Off allows these implicit string-to-number conversions.
        Dim PreviousA As Short, A As Short, D As Integer, B As String, UC As String, RED As String

        If SMC_COMM.Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VF" & vbCr)   'issue request for most recent response
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()

        ' Exits before the hourglass is set, so an invalid reply leaves the cursor and every label
        ' unchanged.
        If VB.Left(UC, 1) = "1" Then   'true if invalid command
            Exit Sub
        End If

        Call MouseHourglass()

        'Fill in text boxes with default values
        lblAxis.Text = "Axis: " & SMC_COMM.xORy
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

        ' Reads and discards anything still waiting, so the acceleration query below does not pick
        ' up an earlier reply.
        If BufferHasData() = True Then
            Call ReceiveAscii()
        End If

        'determine Acceleration
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VA" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()     'Receive data into buffer
        lblAcceleration.Text = lblAcceleration.Text & UC
        ' The same reply goes into the Send box, so the editing field starts from the unit's
        ' current value. The base, max and jog speeds below do the same.
        txtSendAccel.Text = UC


        'determine BaseSpeed
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VB" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()    'Receive data into buffer
        lblBaseSpeed.Text = lblBaseSpeed.Text & UC
        txtSendBase.Text = UC


        'determine max speed
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VM" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()   'Receive data into buffer
        lblMaxSpeed.Text = lblMaxSpeed.Text & UC
        txtSendMax.Text = UC


        'determine jog speed
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VJ" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()   'Receive data into buffer
        lblJogSpeed.Text = lblJogSpeed.Text & UC
        txtSendJog.Text = UC

        'determine direction
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "V+" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()   'Receive data into buffer

        ' Only the first character of the reply is tested: "0" selects CCW and "1" selects CW. Any
        ' other reply leaves the label as its bare caption and changes neither option.
        If VB.Left(UC, 1) = "0" Then
            lblDirection.Text = lblDirection.Text & "CCW"
            optCCW.Checked = True
        End If

        If VB.Left(UC, 1) = "1" Then
            lblDirection.Text = lblDirection.Text & "CW"
            optCW.Checked = True
        End If

        'determine motor current
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VT" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()   'Receive data into buffer

        ' Same first-character test for motor current: "0" is OFF, "1" is ON, and anything else
        ' changes nothing.
        If VB.Left(UC, 1) = "0" Then
            lblMotorCurrent.Text = lblMotorCurrent.Text & "OFF"
            optMotorCurrentOff.Checked = True
        End If

        If VB.Left(UC, 1) = "1" Then
            lblMotorCurrent.Text = lblMotorCurrent.Text & "ON"
            optMotorCurrentOn.Checked = True
        End If

        'determine position
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VZ" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        B = ReceiveAscii()   'Receive data into buffer
        lblPosition.Text = lblPosition.Text & B

        ' The VN reply, not the VZ position above, fills txtSendRelative. B is reused, and the
        ' position label keeps the earlier VZ value.
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VN" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        B = ReceiveAscii()  'Receive data into buffer
        txtSendRelative.Text = B

        'determine encoder position
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VEP" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()     'Receive data into buffer
        lblEncoderPosition1.Text = lblEncoderPosition1.Text & UC

        'Determine error codes
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "!" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = ReceiveAscii()   'Receive data into buffer
        ' RED keeps an unmodified copy of the reply, because UC is overwritten with the X code
        ' before the Y code is cut out.
        RED = UC
        ' Worked example: a reply of "X05 Y09" plus one trailing character is 8 characters long,
        ' and "Y" is at index 4. A becomes 2, so Mid(UC, 2, 2) gives "05". That skips the first
        ' character and the space before "Y". PreviousA becomes 6, so Mid(RED, 6, 8 - 6) gives
        ' "09", and the last character of the reply is left out. A reply with no "Y" gives A = -3,
        ' which is taken as length 0, so the X code is empty.
        PreviousA = UC.IndexOf("Y") + 2
        A = UC.IndexOf("Y") - 2
        D = Len(UC)
        UC = Mid(UC, 2, Math.Max(A, 0))
        lblErrorX.Text = lblErrorX.Text & UC

        ' If the reply has no "Y", PreviousA is 1, so the Y label receives the whole reply except
        ' its last character. Math.Max keeps the length from going negative when "Y" is the
        ' reply's last character.
        RED = Mid(RED, PreviousA, Math.Max(Len(RED) - PreviousA, 0))
        lblErrorY.Text = lblErrorY.Text & RED

        'Determine Sensor Inputs
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "IR" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = Val(ReceiveAscii())     'Receive data into buffer

        ' UC holds Val of the reply, so an empty or non-numeric reply reads as 0. Each step
        ' tests the highest remaining bit and subtracts it. For example, 37 sets input 6 (37 - 32
        ' = 5), then input 3 (5 - 4 = 1), then input 1. Only six bits are decoded, so the value is
        ' expected to be below 64.
        If UC > 31 Then
            chkInput6.CheckState = CheckState.Checked
            UC = UC - 32
        Else
            chkInput6.CheckState = CheckState.Unchecked
        End If

        If UC > 15 Then
            chkInput5.CheckState = CheckState.Checked
            UC = UC - 16
        Else
            chkInput5.CheckState = CheckState.Unchecked
        End If

        If UC > 7 Then
            chkInput4.CheckState = CheckState.Checked
            UC = UC - 8
        Else
            chkInput4.CheckState = CheckState.Unchecked
        End If

        If UC > 3 Then
            chkInput3.CheckState = CheckState.Checked
            UC = UC - 4
        Else
            chkInput3.CheckState = CheckState.Unchecked
        End If

        If UC > 1 Then
            chkInput2.CheckState = CheckState.Checked
            UC = UC - 2
        Else
            chkInput2.CheckState = CheckState.Unchecked
        End If

        ' For a value below 64, UC is 0 or 1 by this point, so this tests the lowest bit.
        If UC > 0 Then
            chkInput1.CheckState = CheckState.Checked
        Else
            chkInput1.CheckState = CheckState.Unchecked
        End If

        'Determine sensor outputs
        SerialPort1.Write("@" & SMC_COMM.Axis & SMC_COMM.xORy & "VO" & vbCr)
        Call Pause(0.05)               'give the unit time to respond
        UC = Val(ReceiveAscii())     'Receive data into buffer

        ' Uses the same highest-bit-first decoding as the inputs, over eight bits for outputs 8
        ' down to 1. For example, 130 checks output 8 (130 - 128 = 2) and then output 2, and a
        ' value below 256 is expected.
        If UC > 127 Then
            chkOutput8.CheckState = CheckState.Checked
            UC = UC - 128
        Else
            chkOutput8.CheckState = CheckState.Unchecked
        End If

        If UC > 63 Then
            chkOutput7.CheckState = CheckState.Checked
            UC = UC - 64
        Else
            chkOutput7.CheckState = CheckState.Unchecked
        End If

        If UC > 31 Then
            chkOutput6.CheckState = CheckState.Checked
            UC = UC - 32
        Else
            chkOutput6.CheckState = CheckState.Unchecked
        End If

        If UC > 15 Then
            chkOutput5.CheckState = CheckState.Checked
            UC = UC - 16
        Else
            chkOutput5.CheckState = CheckState.Unchecked
        End If

        If UC > 7 Then
            chkOutput4.CheckState = CheckState.Checked
            UC = UC - 8
        Else
            chkOutput4.CheckState = CheckState.Unchecked
        End If

        If UC > 3 Then
            chkOutput3.CheckState = CheckState.Checked
            UC = UC - 4
        Else
            chkOutput3.CheckState = CheckState.Unchecked
        End If

        If UC > 1 Then
            chkOutput2.CheckState = CheckState.Checked
            UC = UC - 2
        Else
            chkOutput2.CheckState = CheckState.Unchecked
        End If

        If UC > 0 Then
            chkOutput1.CheckState = CheckState.Checked
        Else
            chkOutput1.CheckState = CheckState.Unchecked
        End If

        ' Restores the cursor that was set to the hourglass after the probe query succeeded.
        Call MouseNormal()
        Exit Sub

    End Sub

End Class
