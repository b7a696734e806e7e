' Turns the choice made on a tabbed command-picker dialog into one command string for a motion
' program, plus an optional comment, and handles cancelling. cmdOK_Click branches first on the
' selected tab and then on whichever option button is checked. It reads and range-checks that
' option's text box or combo boxes, and builds the text from a code character, usually with xORy
' in front. On success it stores the text in CommandToAdd and the tab's comment box text in
' CommentToAdd, then closes the form. On a failed check it shows a warning and leaves the form
' open for correction. cmdCancel_Click clears CommandToAdd before closing.
Option Explicit On

Imports System.Text.RegularExpressions

Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Numeric boxes are read as Int(Val(text)). Val takes only the leading number and ignores the
    ''' rest, so "250abc" gives 250 and blank or non-numeric text gives 0. Int rounds down, so
    ''' "250.9" gives 250 and "-2.5" gives -3. Every range check then runs on that whole number, and
    ''' the number that passes is what goes into the command, not the raw text.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Kept as Double because Val and Int return Double; after Int it has no fraction, so
        ' concatenation prints it as plain digits, such as 250.
        Dim NumberValue As Double

        ' Only tab indexes 0 to 4 have a Case. Any other index does nothing and the form stays
        ' open.
        Select Case (TabControl1.SelectedIndex)
            Case 0
                ' The comment is stored before any check runs. A failed check therefore leaves
                ' CommentToAdd updated while CommandToAdd is not.
                CommentToAdd = txtComment.Text

                If optAcceleration.Checked Then
                    NumberValue = Int(Val(txtAcceleration.Text))

                    ' Example: "50" becomes 50, which is below 100, so a warning is shown. Exit
                    ' Select then ends the handler without Me.Close, so the user can edit the box
                    ' and press OK again.
                    If NumberValue < 100 Or NumberValue > 9999999 Then
                        MsgBox("Acceleration value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        ' Example: "2500" produces xORy followed by "A2500"; the value follows the
                        ' code letter with no separator.
                        CommandToAdd = xORy & "A" & NumberValue
                        Me.Close()
                    End If
                ElseIf optBaseSpeed.Checked Then
                    NumberValue = Int(Val(txtBaseSpeed.Text))

                    ' The speed fields share a minimum of 1. Blank or non-numeric text reads as 0
                    ' and is refused.
                    If NumberValue < 1 Or NumberValue > 5000 Then
                        MsgBox("Base speed value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        CommandToAdd = xORy & "B" & NumberValue
                        Me.Close()
                    End If
                ElseIf optMaxSpeed.Checked Then
                    NumberValue = Int(Val(txtMaxSpeed.Text))

                    If NumberValue < 1 Or NumberValue > 50000 Then
                        MsgBox("Max speed value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        CommandToAdd = xORy & "M" & NumberValue
                        Me.Close()
                    End If
                ElseIf optJogSpeed.Checked Then
                    NumberValue = Int(Val(txtJogSpeed.Text))

                    If NumberValue < 1 Or NumberValue > 50000 Then
                        MsgBox("Jog speed value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        CommandToAdd = xORy & "J" & NumberValue
                        Me.Close()
                    End If
                ElseIf optClockwise.Checked Then
                    ' Direction, motor on/off, repeat, finish, home, slew and stop options carry
                    ' no value. They close at once with xORy and a fixed code.
                    CommandToAdd = xORy & "+"
                    Me.Close()
                ElseIf optCounterClockwise.Checked Then
                    CommandToAdd = xORy & "-"
                    Me.Close()
                ElseIf optMotorOn.Checked Then
                    CommandToAdd = xORy & "T1"
                    Me.Close()
                ElseIf optMotorOff.Checked Then
                    CommandToAdd = xORy & "T0"
                    Me.Close()
                ElseIf optWait.Checked Then
                    ' The wait range starts at 1, so blank text, which reads as 0, is refused.
                    NumberValue = Int(Val(txtWait.Text))

                    If NumberValue < 1 Or NumberValue > 65535 Then
                        MsgBox("Wait time out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        ' Wait, like Quit below, is built without the xORy prefix.
                        CommandToAdd = "W" & NumberValue
                        Me.Close()
                    End If
                ElseIf optGoRelative.Checked Then
                    NumberValue = Int(Val(txtGoRelative.Text))

                    ' Relative moves must be a positive step count. The absolute-position and
                    ' set-position options below also accept negatives down to -8388607.
                    If NumberValue < 1 Or NumberValue > 8388607 Then
                        MsgBox("Number of steps out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        ' Two commands are joined by a carriage return. The first loads the step
                        ' count. The second starts with "@", Axis and xORy and ends in "G".
                        ' Example: "1000" gives xORy "N1000", CR, "@" Axis xORy "G".
                        CommandToAdd = xORy & "N" & NumberValue & vbCr & "@" & Axis & xORy & "G"
                        Me.Close()
                    End If
                ElseIf optGoAbsolute.Checked Then
                    NumberValue = Int(Val(txtGoAbsolute.Text))

                    If NumberValue < -8388607 Or NumberValue > 8388607 Then
                        MsgBox("Motor position value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        CommandToAdd = xORy & "P" & NumberValue & vbCr & "@" & Axis & xORy & "G"
                        Me.Close()
                    End If
                ElseIf optSetPosition.Checked Then
                    NumberValue = Int(Val(txtSetPosition.Text))

                    If NumberValue < -8388607 Or NumberValue > 8388607 Then
                        MsgBox("Position register value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        CommandToAdd = xORy & "Z" & NumberValue
                        Me.Close()
                    End If
                ElseIf optRepeat.Checked Then
                    CommandToAdd = xORy & "G"
                    Me.Close()
                ElseIf optFinish.Checked Then
                    CommandToAdd = xORy & "F"
                    Me.Close()
                ElseIf optHome0.Checked Then
                    CommandToAdd = xORy & "H0"
                    Me.Close()
                ElseIf optHome1.Checked Then
                    CommandToAdd = xORy & "H1"
                    Me.Close()
                ElseIf optSlew.Checked Then
                    CommandToAdd = xORy & "S"
                    Me.Close()
                ElseIf optStopSoft.Checked Then
                    CommandToAdd = xORy & ","
                    Me.Close()
                ElseIf optStopHard.Checked Then
                    CommandToAdd = xORy & "."
                    Me.Close()
                ElseIf optQuit.Checked Then
                    CommandToAdd = "Q"
                    Me.Close()
                Else
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If
            Case 1
                ' Holds a bitmask. The largest value built is 63 for six inputs and 255 for eight
                ' outputs, both well inside Int16.
                Dim inputRegister As Int16
                CommentToAdd = txtComment1.Text

                If optIfThenReg.Checked Then
                    ' Each box whose text is exactly "1" adds its bit weight: 1, 2, 4, 8, 16 or 32
                    ' for inputs 1 to 6. Any other text, including "1 " or blank, counts as 0.
                    ' Example: inputs 1 and 3 set gives 1+4=5, so the command is "?5".
                    inputRegister = 0

                    If txtInput1.Text = "1" Then
                        inputRegister = inputRegister + 1
                    End If
                    If txtInput2.Text = "1" Then
                        inputRegister = inputRegister + 2
                    End If
                    If txtInput3.Text = "1" Then
                        inputRegister = inputRegister + 4
                    End If
                    If txtInput4.Text = "1" Then
                        inputRegister = inputRegister + 8
                    End If
                    If txtInput5.Text = "1" Then
                        inputRegister = inputRegister + 16
                    End If
                    If txtInput6.Text = "1" Then
                        inputRegister = inputRegister + 32
                    End If

                    ' The input-register test has no xORy prefix.
                    CommandToAdd = "?" & inputRegister
                    Me.Close()
                ElseIf optIfThenBit.Checked Then
                    ' Input number must be 1 to 6. Example: input 4 with value box "1" gives
                    ' "&41". Any value text other than "1" gives "&40".
                    NumberValue = Int(Val(txtInputNumber.Text))

                    If NumberValue < 1 Or NumberValue > 6 Then
                        MsgBox("Input out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        inputRegister = 0

                        If txtInputValue.Text = "1" Then
                            inputRegister = 1
                        End If

                        CommandToAdd = "&" & NumberValue & inputRegister
                        Me.Close()
                    End If
                ElseIf optOutputRegister.Checked Then
                    ' The outputs use the same weighting over eight boxes, 1 up to 128. Setting 1
                    ' directly for output 1 matches adding it, because the total starts at 0.
                    ' Example: outputs 2 and 8 give 2+128=130, so the command is xORy "OR130".
                    inputRegister = 0

                    If txtOutput1.Text = "1" Then
                        inputRegister = 1
                    End If
                    If txtOutput2.Text = "1" Then
                        inputRegister = inputRegister + 2
                    End If
                    If txtOutput3.Text = "1" Then
                        inputRegister = inputRegister + 4
                    End If
                    If txtOutput4.Text = "1" Then
                        inputRegister = inputRegister + 8
                    End If
                    If txtOutput5.Text = "1" Then
                        inputRegister = inputRegister + 16
                    End If
                    If txtOutput6.Text = "1" Then
                        inputRegister = inputRegister + 32
                    End If
                    If txtOutput7.Text = "1" Then
                        inputRegister = inputRegister + 64
                    End If
                    If txtOutput8.Text = "1" Then
                        inputRegister = inputRegister + 128
                    End If

                    CommandToAdd = xORy & "OR" & inputRegister
                    Me.Close()
                ElseIf optOutputBit.Checked Then
                    NumberValue = Int(Val(txtOutputNumber.Text))

                    ' Output number must be 1 to 8. Example: output 5 with value "1" gives xORy
                    ' "O5=1".
                    If NumberValue < 1 Or NumberValue > 8 Then
                        MsgBox("Ouput out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    Else
                        inputRegister = 0

                        If txtOutputValue.Text = "1" Then
                            inputRegister = 1
                        End If

                        CommandToAdd = xORy & "O" & NumberValue & "=" & inputRegister
                        Me.Close()
                    End If
                Else
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If
            Case 2
                ' A local d serves as the working number on this tab and on tabs 3 and 4.
                Dim d As Double
                CommentToAdd = txtComment2.Text

                If optGoto.Checked Then
                    ' The blank check runs first, so an empty box gets "No Label Present" rather
                    ' than the format message.
                    If txtGoto.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The pattern demands three leading letters and is not anchored at the end, so
                    ' "abc12" passes while "ab1" and "1abc" fail. Example: "loop1" is stored as
                    ' "XLOOP1".
                    If Regex.IsMatch(txtGoto.Text, "^([a-zA-Z]{2})([a-zA-Z]+)") = False Then
                        MsgBox("Invalid Label" & vbCrLf & "Label must be at least 3 characters long" & vbCrLf &
                        "The first 3 characters must be letters", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = UCase("X" & txtGoto.Text)

                    Me.Close()
                ElseIf optReturn.Checked Then
                    CommandToAdd = "="
                    Me.Close()
                ElseIf optLabel.Checked Then
                    If txtLabel.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The Label option uses the same pattern as Goto. Both are stored upper-cased,
                    ' so a Goto typed in any case names the same label text.
                    If Regex.IsMatch(txtLabel.Text, "^([a-zA-Z]{2})([a-zA-Z]+)") = False Then
                        MsgBox("Invalid Label" & vbCrLf & "Label must be at least 3 characters long" & vbCrLf &
                               "The first 3 characters must be letters", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = UCase("L" & txtLabel.Text)
                    Me.Close()
                ElseIf optInnerLoop.Checked Then
                    ' Loop counts run from 1 to 255, so blank, which reads as 0, is refused.
                    d = Int(Val(txtInnerLoopTimesToLoop.Text))

                    If d < 1 Or d > 255 Then
                        MsgBox("Number of times to loop out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The loop label is only checked for being non-empty, not against the label
                    ' pattern. Example: "top" with 10 loops gives "<TOP_10".
                    If txtInnerLoopLineNumber.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = "<" & UCase(txtInnerLoopLineNumber.Text) & "_" & d
                    Me.Close()
                ElseIf optOuterLoop.Checked Then
                    d = Int(Val(txtOuterLoopTimesToLoop.Text))

                    If d < 1 Or d > 255 Then
                        MsgBox("Number of times to loop out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    If txtOuterLoopLineNumber.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The outer loop is built the same way with ">" in front. Example: "top" with
                    ' 3 loops gives ">TOP_3".
                    CommandToAdd = ">" & UCase(txtOuterLoopLineNumber.Text) & "_" & d
                    Me.Close()
                ElseIf optEncoderOff.Checked Then
                    CommandToAdd = xORy & "EA0"
                    Me.Close()
                ElseIf optEncoderOn.Checked Then
                    CommandToAdd = xORy & "EA1"
                    Me.Close()
                ElseIf optEncoderDelay.Checked Then
                    d = Int(Val(txtEncoderDelay.Text))

                    ' Encoder delay, retries and window allow 0, unlike the loop counts.
                    If d < 0 Or d > 65535 Then
                        MsgBox("Delay value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "ED" & d
                    Me.Close()
                ElseIf optEncoderMotorRatio.Checked Then
                    ' No Int here, so a fraction survives into the command. Example: "1.5" gives
                    ' xORy "EM1.5". Blank text reads as 0, which is under 0.01 and refused.
                    d = Val(txtEncoderMotorRatio.Text)

                    If d < 0.01 Or d > 255.99 Then
                        MsgBox("Motor Ratio value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "EM" & d
                    Me.Close()
                ElseIf optEncoderRetries.Checked Then
                    d = Int(Val(txtEncoderRetries.Text))

                    If d < 0 Or d > 255 Then
                        MsgBox("Retries value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "ER" & d
                    Me.Close()
                ElseIf optEncoderWindow.Checked Then
                    d = Int(Val(txtEncoderWindow.Text))

                    If d < 0 Or d > 255 Then
                        MsgBox("Window value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "EW" & d
                    Me.Close()
                ElseIf optEncoderReset.Checked Then
                    CommandToAdd = xORy & "ET"
                    Me.Close()
                ElseIf optThumbwheelOff.Checked Then
                    CommandToAdd = xORy & "/0"
                    Me.Close()
                ElseIf optThumbwheelOn.Checked Then
                    CommandToAdd = xORy & "/1"
                    Me.Close()
                ElseIf optSetThumbwheel.Checked Then
                    ' No step value is given with "N". The go command follows after a carriage
                    ' return, built the same way as the relative move on tab 0.
                    CommandToAdd = xORy & "N" & vbCr & "@" & Axis & xORy & "G"
                    Me.Close()
                Else
                    MsgBox("Please select a command to add.", MsgBoxStyle.Exclamation)
                End If
            Case 3
                Dim d As Double
                CommentToAdd = txtComment3.Text

                If optAnalogSpeedOff.Checked Then
                    CommandToAdd = xORy & ";0"
                    Me.Close()
                ElseIf optAnalogSpeedOn.Checked Then
                    CommandToAdd = xORy & ";1"
                    Me.Close()
                ElseIf optSetAnalogSpeed.Checked Then
                    ' "M" is sent with no number here, unlike the max speed option on tab 0, which
                    ' appends a value.
                    CommandToAdd = xORy & "M"
                    Me.Close()
                ElseIf optAnalogSpeedLow.Checked Then
                    d = Int(Val(txtAnalogSpeedLow.Text))

                    If d < 1 Or d > 50000 Then
                        MsgBox("Analog Speed Low value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' Low and high analog speeds use "[" and "]" and share the 1 to 50000 range of
                    ' the speed fields on tab 0.
                    CommandToAdd = xORy & "[" & d
                    Me.Close()
                ElseIf optAnalogSpeedHigh.Checked Then
                    d = Int(Val(txtAnalogSpeedHigh.Text))

                    If d < 1 Or d > 50000 Then
                        MsgBox("Analog Speed High value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "]" & d
                    Me.Close()
                ElseIf optAnalogPositionOff.Checked Then
                    CommandToAdd = xORy & ":0"
                    Me.Close()
                ElseIf optAnalogPositionOn.Checked Then
                    CommandToAdd = xORy & ":1"
                    Me.Close()
                ElseIf optSetAnalogPosition.Checked Then
                    ' Sends "P" with no value, followed by the same "@" Axis xORy "G" go command
                    ' used for absolute moves.
                    CommandToAdd = xORy & "P" & vbCr & "@" & Axis & xORy & "G"
                    Me.Close()
                ElseIf optAnalogPositionLow.Checked Then
                    d = Int(Val(txtAnalogPositionLow.Text))

                    If d < 0 Or d > 65535 Then
                        MsgBox("Analog Position Low value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' Analog position limits use "{" and "}" and allow 0 to 65535.
                    CommandToAdd = xORy & "{" & d
                    Me.Close()
                ElseIf optAnalogPositionHigh.Checked Then
                    d = Int(Val(txtAnalogPositionHigh.Text))

                    If d < 0 Or d > 65535 Then
                        MsgBox("Analog Position High value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "}" & d
                    Me.Close()
                ElseIf optOutputOnTheFlyOff.Checked Then
                    CommandToAdd = xORy & "(0"
                    Me.Close()
                ElseIf optOutputOnTheFlyOn.Checked Then
                    CommandToAdd = xORy & "(1"
                    Me.Close()
                ElseIf optOutputPosition.Checked Then
                    d = Int(Val(txtOutputPosition.Text))

                    If d < 0 Or d > 65535 Then
                        MsgBox("1st Output Position value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The output-on-the-fly position and spacing allow 0 to 65535. The output
                    ' count allows 0 to 255.
                    CommandToAdd = xORy & "D" & d
                    Me.Close()
                ElseIf optStepsBetweenOutputs.Checked Then
                    d = Int(Val(txtStepsBetweenOutputs.Text))

                    If d < 0 Or d > 65535 Then
                        MsgBox("Steps Between Outputs value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "C" & d
                    Me.Close()
                ElseIf optNumberOfOutputs.Checked Then
                    d = Int(Val(txtNumberOfOutputs.Text))

                    If d < 0 Or d > 255 Then
                        MsgBox("# of Outputs value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = xORy & "^" & d
                    Me.Close()
                ElseIf optIndexOnTheFlyOff.Checked Then
                    CommandToAdd = xORy & "'0"
                    Me.Close()
                ElseIf optIndexOnTheFlyOn.Checked Then
                    CommandToAdd = xORy & "'1"
                    Me.Close()
                ElseIf optRegistrationIndex.Checked Then
                    ' Only the exact text "ThmbWhl" gives a bare "N" with no number. Any other
                    ' text must read as 1 to 8388607. Example: "500" gives xORy "N500".
                    If txtRegistrationIndex.Text = "ThmbWhl" Then
                        CommandToAdd = xORy & "N"
                        Me.Close()
                        Exit Select
                    Else
                        d = Int(Val(txtRegistrationIndex.Text))

                        If d < 1 Or d > 8388607 Then
                            MsgBox("Registration value out of range.", MsgBoxStyle.Exclamation)
                            Exit Select
                        End If

                        CommandToAdd = xORy & "N" & d
                        Me.Close()
                    End If
                ElseIf optAsciiSend.Checked Then
                    ' The typed text is appended unchanged and without checks, so a blank box
                    ' gives just ")".
                    CommandToAdd = ")" & txtAsciiSend.Text
                    Me.Close()
                Else
                    MsgBox("Please select a command to add.", MsgBoxStyle.Exclamation)
                End If
            Case 4
                Dim d As Double
                ' Tab index 4 reads its comment from txtComment5.
                CommentToAdd = txtComment5.Text

                If optLoadUR1.Checked Then
                    d = Int(Val(txtLoadUR1.Text))

                    ' The command below is built from d, the whole number checked here. Text that
                    ' evaluates to 0 is also rewritten to "0" in the box. For example, blank,
                    ' non-numeric or "0.4" text gives "g10".
                    If d = 0 Then
                        txtLoadUR1.Text = "0"
                    End If
                    Console.WriteLine(d)

                    If d < 0 Or d > 65535 Then
                        MsgBox("User Register 1 value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The register digit and value run together. Example: "1234" gives "g11234",
                    ' and blank gives "g10". These commands have no xORy prefix.
                    CommandToAdd = "g1" & d
                    Me.Close()
                ElseIf optLoadUR2.Checked Then
                    d = Int(Val(txtLoadUR2.Text))

                    ' Registers 2 to 4 repeat register 1's handling: the zero rewrite, the 0 to
                    ' 65535 range and the "g" plus digit prefix.
                    If d = 0 Then
                        txtLoadUR2.Text = "0"
                    End If

                    If d < 0 Or d > 65535 Then
                        MsgBox("User Register 2 value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = "g2" & d
                    Me.Close()
                ElseIf optLoadUR3.Checked Then
                    d = Int(Val(txtLoadUR3.Text))

                    If d = 0 Then
                        txtLoadUR3.Text = "0"
                    End If

                    If d < 0 Or d > 65535 Then
                        MsgBox("User Register 3 value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = "g3" & d
                    Me.Close()
                ElseIf optLoadUR4.Checked Then
                    d = Int(Val(txtLoadUR4.Text))

                    If d = 0 Then
                        txtLoadUR4.Text = "0"
                    End If

                    If d < 0 Or d > 65535 Then
                        MsgBox("User Register 4 value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = "g4" & d
                    Me.Close()
                ElseIf optDecUR.Checked Then
                    d = Int(Val(txtDecUR.Text))

                    If d = 0 Then
                        txtDecUR.Text = "0"
                    End If

                    ' The amount is checked before the register choice. An out-of-range amount is
                    ' reported even when no register is selected.
                    If d < 0 Or d > 65535 Then
                        MsgBox("User Register Decrement value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' SelectedIndex -1 means nothing is picked in the combo. The check stops the
                    ' handler before SelectedItem.ToString is used.
                    If cbDecUR.SelectedIndex.Equals(-1) Then
                        MsgBox("You must Select a User Register", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' d is reused here to hold the register number taken from the combo item. The
                    ' amount is therefore read again from the text box. Example: register "3" and
                    ' amount "25" give "d325".
                    d = Int(cbDecUR.SelectedItem.ToString())
                    CommandToAdd = "d" & d.ToString & Int(Val(txtDecUR.Text))
                    Me.Close()

                ElseIf optIncUR.Checked Then
                    d = Int(Val(txtIncUR.Text))

                    If d = 0 Then
                        txtIncUR.Text = "0"
                    End If

                    If d < 0 Or d > 65535 Then
                        MsgBox("User Register Increment value out of range.", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    If cbIncUR.SelectedIndex.Equals(-1) Then
                        MsgBox("You must Select a User Register", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    d = Int(cbIncUR.SelectedItem.ToString())
                    ' Built the same way as the decrement. Example: register "2" and amount "10"
                    ' give "i210".
                    CommandToAdd = "i" & d.ToString & Int(Val(txtIncUR.Text))
                    Me.Close()

                ElseIf optURGreater.Checked Then
                    ' Both combos must have a selection. The two item texts are appended directly.
                    ' Example: "1" and "2" give "ug12".
                    If cbUR1Greater.SelectedIndex.Equals(-1) Or cbUR2Greater.SelectedIndex.Equals(-1) Then
                        MsgBox("You must Select 2 User Registers", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = "ug" & cbUR1Greater.SelectedItem.ToString() & cbUR2Greater.SelectedItem.ToString()
                    Me.Close()
                ElseIf optURLess.Checked Then
                    If cbUR1Less.SelectedIndex.Equals(-1) Or cbUR2Less.SelectedIndex.Equals(-1) Then
                        MsgBox("You must Select 2 User Registers", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    ' The less-than and equal tests follow the same pattern with "ul" and "ue".
                    ' Example: "3" and "4" give "ul34".
                    CommandToAdd = "ul" & cbUR1Less.SelectedItem.ToString() & cbUR2Less.SelectedItem.ToString()
                    Me.Close()
                ElseIf optUREqual.Checked Then
                    If cbUR1Equal.SelectedIndex.Equals(-1) Or cbUR2Equal.SelectedIndex.Equals(-1) Then
                        MsgBox("You must Select 2 User Registers", MsgBoxStyle.Exclamation)
                        Exit Select
                    End If

                    CommandToAdd = "ue" & cbUR1Equal.SelectedItem.ToString() & cbUR2Equal.SelectedItem.ToString()
                    Me.Close()
                Else
                    ' No option checked on this tab leaves the form open after the warning.
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Closes the dialog with CommandToAdd empty, so a cancelled Add, Insert or Change leaves the
    ''' program as it was.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        CommandToAdd = ""
        Me.Close()
    End Sub
End Class
