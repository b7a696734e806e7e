Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Digits only; a speed carries no sign.
    ''' </summary>
    Private Sub txtMaxSpeed_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaxSpeed.KeyUp
        ' i is the 1-based character position that Mid expects, m is the digit currently being
        ' tried, and k records whether the character at position i matched any of the ten digits.
        Dim i As Integer
        Dim k As Boolean
        Dim m As Integer
        ' Len is read once when the loop starts. After the box is cleared, the remaining passes
        ' see empty text, Mid returns "", and the box is cleared again without error.
        For i = 1 To Len(txtMaxSpeed.Text)
            ' k and m are reset for each character, so a match on the previous character cannot
            ' carry over and every position starts its search again at "0".
            k = False
            m = 0
            ' The loop tries m = 0 through 9 in turn and exits at the first match, so one
            ' character costs between one and ten comparisons. A character that matches none
            ' leaves the loop with m = 10 and k still False.
            Do
                ' Str gives a non-negative number a leading space, as " 5", so Right(…, 1) keeps
                ' only the digit. Each character is tested against "0" through "9".
                If Mid(txtMaxSpeed.Text, i, 1) = Strings.Right(Str(m), 1) Then
                    k = True
                    Exit Do
                End If
                m = m + 1
            Loop Until m > 9
            ' Worked example: for "12a", "1" matches at m = 1 and "2" at m = 2. "a" fails all ten
            ' tests and leaves k False, so the box is emptied when i = 3.
            If k = False Then
                ' One bad character clears the whole box, not just that character. Empty text
                ' never enters the loop, so backspacing to empty is accepted.
                txtMaxSpeed.Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Commands with an input field handle CheckedChanged rather than Click. Setting Checked from
    ''' the field's Click handler then still runs this setup, which Click would not.
    ''' </summary>
    Private Sub optJogSpeed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optJogSpeed.CheckedChanged
        ' sender is Object, so Checked is resolved late-bound at run time. CheckedChanged fires
        ' for the option being cleared as well as the one being set; this test keeps only the
        ' newly checked one.
        If sender.Checked Then
            ' Jog speed passes field number 4. Across this file the numbers are 1 optIfThenReg, 2
            ' optIfThenBit, 3 optOutputRegister, 4 optJogSpeed, 5 optGoAbsolute, 6 optGoRelative,
            ' 7 optSetPosition and 8 optWait. Every DisplayValues call in this file passes False
            ' as its first argument.
            DisplayValues(False, 4)
            ' Each option handler writes its own status text, so the bar always describes the most
            ' recently selected command and the range its field expects.
            lblStatusBar.Text = "Fast Jog Speed steps/sec (1 to 50,000)"
            ' Show the field before Focus, because a hidden control cannot take focus.
            If txtJogSpeed.Visible = False Then
                txtJogSpeed.Visible = True
            End If
            ' Focus puts the caret in the value field, so the user can type the speed straight
            ' after picking the command without clicking the box.
            txtJogSpeed.Focus()
            ' Selecting the whole value makes the next keystroke replace it rather than append to
            ' it.
            If Len(txtJogSpeed.Text) <> 0 Then
                txtJogSpeed.SelectionStart = 0
                txtJogSpeed.SelectionLength = Len(txtJogSpeed.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked raises CheckedChanged only when the value actually changes. If optJogSpeed
    ''' is already checked, a click in the field does not rerun the setup, and the caret stays where
    ''' the click put it.
    ''' </summary>
    Private Sub txtJogSpeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJogSpeed.Click
        ' Clicking the field selects its command, which raises optJogSpeed_CheckedChanged.
        optJogSpeed.Checked = True
    End Sub

    ''' <summary>
    ''' Same digits-only check as txtMaxSpeed_KeyUp.
    ''' </summary>
    Private Sub txtJogSpeed_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJogSpeed.KeyUp
        Dim i As Integer
        Dim k As Boolean
        Dim m As Integer
        ' The character test is the same as in txtMaxSpeed_KeyUp. "1500" passes unchanged, while
        ' "15.0" is cleared when the loop reaches the dot at i = 3.
        For i = 1 To Len(txtJogSpeed.Text)
            k = False
            m = 0
            Do
                If Mid(txtJogSpeed.Text, i, 1) = Strings.Right(Str(m), 1) Then
                    k = True
                    Exit Do
                End If
                m = m + 1
            Loop Until m > 9
            If k = False Then
                txtJogSpeed.Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' As in the CheckedChanged handlers, sender is read late-bound. The display and status text
    ''' are updated only when the option ends up checked.
    ''' </summary>
    Private Sub optClockwise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optClockwise.Click
        ' This command takes no value, so Click is enough. Click is not raised when Checked is set
        ' from code.
        If sender.Checked Then
            ' Commands without an input field pass 0. Each command with a field passes its own
            ' number from 1 to 8.
            DisplayValues(False, 0)
            lblStatusBar.Text = "Set motor direction to clockwise."
        End If
    End Sub

    ''' <summary>
    ''' Identical to optClockwise_Click except for the status text. Both direction commands pass
    ''' field number 0.
    ''' </summary>
    Private Sub optCounterClockwise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCounterClockwise.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Set motor direction to counterclockwise."
        End If
    End Sub

    ''' <summary>
    ''' Motor on and motor off follow the same no-value pattern as the direction commands. They
    ''' differ only in the status text they write.
    ''' </summary>
    Private Sub optMotorOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMotorOn.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Set motor current on."
        End If
    End Sub

    Private Sub optMotorOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMotorOff.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Set motor current off."
        End If
    End Sub

    ''' <summary>
    ''' Wait uses the CheckedChanged path because it owns an input field, txtWait, and it passes
    ''' field number 8.
    ''' </summary>
    Private Sub optWait_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWait.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 8)
            ' 65535 increments of 0.001 s give a wait of up to 65.535 s.
            lblStatusBar.Text = "Wait for a period of time. (0.001s/increment) (1 to 65535)"
            If txtWait.Visible = False Then
                txtWait.Visible = True
            End If
            ' As with the jog speed field, the box is made visible before this call so that it can
            ' take focus.
            txtWait.Focus()
            If Len(txtWait.Text) <> 0 Then
                txtWait.SelectionStart = 0
                txtWait.SelectionLength = Len(txtWait.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Like txtJogSpeed_Click, this has an effect only while optWait is unchecked. Once it is
    ''' checked, assigning True again raises no CheckedChanged.
    ''' </summary>
    Private Sub txtWait_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWait.Click
        optWait.Checked = True
    End Sub

    ''' <summary>
    ''' This is the digits-only test of txtMaxSpeed_KeyUp, applied to the wait count. For "250", i
    ''' runs from 1 to 3, each digit finds its match, and the text is kept.
    ''' </summary>
    Private Sub txtWait_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWait.KeyUp
        Dim i As Integer
        Dim k As Boolean
        Dim m As Integer
        For i = 1 To Len(txtWait.Text)
            k = False
            m = 0
            Do
                If Mid(txtWait.Text, i, 1) = Strings.Right(Str(m), 1) Then
                    k = True
                    Exit Do
                End If
                m = m + 1
            Loop Until m > 9
            If k = False Then
                txtWait.Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Go Relative takes a step count in txtGoRelative and passes field number 6.
    ''' </summary>
    Private Sub optGoRelative_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGoRelative.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 6)
            ' 8,388,607 is 2^23 − 1.
            lblStatusBar.Text = "Move specified number of steps. (1 to 8,388,607)"
            If txtGoRelative.Visible = False Then
                txtGoRelative.Visible = True
            End If
            txtGoRelative.Focus()
            If Len(txtGoRelative.Text) <> 0 Then
                txtGoRelative.SelectionStart = 0
                txtGoRelative.SelectionLength = Len(txtGoRelative.Text)
            End If
        End If
    End Sub

    Private Sub txtGoRelative_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGoRelative.Click
        optGoRelative.Checked = True
    End Sub

    ''' <summary>
    ''' A relative move accepts digits only. Unlike txtGoAbsolute_KeyUp there is no sign branch, so
    ''' a leading minus clears the box like any other non-digit.
    ''' </summary>
    Private Sub txtGoRelative_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGoRelative.KeyUp
        Dim i As Integer
        Dim k As Boolean
        Dim m As Integer
        For i = 1 To Len(txtGoRelative.Text)
            k = False
            m = 0
            Do
                If Mid(txtGoRelative.Text, i, 1) = Strings.Right(Str(m), 1) Then
                    k = True
                    Exit Do
                End If
                m = m + 1
            Loop Until m > 9
            If k = False Then
                txtGoRelative.Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Go Absolute passes field number 5. Its field accepts a sign, which its KeyUp handler allows.
    ''' </summary>
    Private Sub optGoAbsolute_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGoAbsolute.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 5)
            ' The range is symmetric, so txtGoAbsolute_KeyUp lets one leading minus through.
            lblStatusBar.Text = "Move to position. (-8,388,607 to 8,388,607)"
            If txtGoAbsolute.Visible = False Then
                txtGoAbsolute.Visible = True
            End If
            txtGoAbsolute.Focus()
            If Len(txtGoAbsolute.Text) <> 0 Then
                txtGoAbsolute.SelectionStart = 0
                txtGoAbsolute.SelectionLength = Len(txtGoAbsolute.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the field selects the command. When the option was unchecked, this runs
    ''' optGoAbsolute_CheckedChanged.
    ''' </summary>
    Private Sub txtGoAbsolute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGoAbsolute.Click
        optGoAbsolute.Checked = True
    End Sub

    ''' <summary>
    ''' Digits, plus one leading minus for a negative position.
    ''' </summary>
    Private Sub txtGoAbsolute_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGoAbsolute.KeyUp
        Dim i As Integer
        Dim k As Boolean
        Dim m As Integer
        ' Each pass over a character can set MaxLength as well as test the character. The loop
        ' therefore also decides how long the box may grow on later keystrokes.
        For i = 1 To Len(txtGoAbsolute.Text)
            k = False
            m = 0
            Do
                If Mid(txtGoAbsolute.Text, i, 1) = Strings.Right(Str(m), 1) Then
                    k = True
                    Exit Do
                End If
                ' This runs for each digit tried before a match, so at i = 1 it also runs for a
                ' leading digit. Only a leading minus sets k here. A minus in any later position
                ' clears the box.
                If i = 1 Then
                    ' Seven characters hold the seven digits of 8,388,607. A leading minus needs
                    ' one more, giving 8.
                    txtGoAbsolute.MaxLength = 7
                    ' Trace for "-12": at i = 1 the minus fails every digit test, but this branch
                    ' sets k to True and MaxLength to 8. At i = 2 and i = 3, "1" and "2" match
                    ' normally, so the text is kept.
                    If Strings.Left(txtGoAbsolute.Text, 1) = "-" Then
                        k = True
                        txtGoAbsolute.MaxLength = 8
                    End If
                End If
                ' No Exit Do follows the minus branch, so a leading minus still runs the loop to m
                ' = 10. The MaxLength assignments are repeated on each of those passes.
                m = m + 1
            Loop Until m > 9
            ' For "5-", "5" matches at m = 5, after MaxLength was set to 7 on the five passes
            ' before the match. Then "-" at i = 2 fails every digit, skips the i = 1 branch, and
            ' the box is cleared.
            If k = False Then
                txtGoAbsolute.Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Set Position shares the signed range of Go Absolute and passes field number 7. Its setup
    ''' steps match the other commands that have a field.
    ''' </summary>
    Private Sub optSetPosition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetPosition.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 7)
            lblStatusBar.Text = "Set the position. (-8,388,607 to 8,388,607)"
            If txtSetPosition.Visible = False Then
                txtSetPosition.Visible = True
            End If
            txtSetPosition.Focus()
            If Len(txtSetPosition.Text) <> 0 Then
                txtSetPosition.SelectionStart = 0
                txtSetPosition.SelectionLength = Len(txtSetPosition.Text)
            End If
        End If
    End Sub

    Private Sub txtSetPosition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetPosition.Click
        optSetPosition.Checked = True
    End Sub

    Private Sub txtSetPosition_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSetPosition.KeyUp
        Dim i As Integer
        Dim k As Boolean
        Dim m As Integer
        ' The loop, the sign branch and the clearing work as in txtGoAbsolute_KeyUp, with
        ' txtSetPosition in place of txtGoAbsolute.
        For i = 1 To Len(txtSetPosition.Text)
            k = False
            m = 0
            Do
                If Mid(txtSetPosition.Text, i, 1) = Strings.Right(Str(m), 1) Then
                    k = True
                    Exit Do
                End If
                ' Same sign rule as txtGoAbsolute_KeyUp: a minus is allowed only first, with
                ' MaxLength 7 unsigned or 8 signed.
                If i = 1 Then
                    txtSetPosition.MaxLength = 7
                    If Strings.Left(txtSetPosition.Text, 1) = "-" Then
                        k = True
                        txtSetPosition.MaxLength = 8
                    End If
                End If
                m = m + 1
            Loop Until m > 9
            If k = False Then
                txtSetPosition.Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' The no-value commands from here through optQuit_Click repeat the optClockwise_Click pattern.
    ''' They differ only in the status text.
    ''' </summary>
    Private Sub optFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFinish.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Finish the move before continuing."
        End If
    End Sub

    Private Sub optRepeat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRepeat.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Repeat the last index."
        End If
    End Sub

    Private Sub optHome0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHome0.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Home Mode 0"
        End If
    End Sub

    Private Sub optHome1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHome1.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Home Mode 1"
        End If
    End Sub

    Private Sub optSlew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSlew.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Slew the motor continuously."
        End If
    End Sub

    ''' <summary>
    ''' The soft stop and hard stop commands take no value. Selecting one only passes field number 0
    ''' and updates the status text here.
    ''' </summary>
    Private Sub optStopSoft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optStopSoft.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Ramp down to base speed and stop."
        End If
    End Sub

    Private Sub optStopHard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optStopHard.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Stop all motion imediately."
        End If
    End Sub

    ''' <summary>
    ''' Selecting Quit, like the other no-value options, only updates the display and the status
    ''' text in this handler.
    ''' </summary>
    Private Sub optQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optQuit.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "This is the end of the program."
        End If
    End Sub

    ''' <summary>
    ''' Field number 1 is the multi-input test. Its pattern is typed one bit per box into txtInput1
    ''' through txtInput6.
    ''' </summary>
    Private Sub optIfThenReg_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optIfThenReg.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 1)
            lblStatusBar.Text = "If inputs match then execute the next address. Use this for multiple inputs."
            ' All six fields are shown together, so testing txtInput1 stands for the group. The
            ' first bit is preselected only when the group is first shown.
            If txtInput1.Visible = False Then
                txtInput1.Visible = True
                txtInput2.Visible = True
                txtInput3.Visible = True
                txtInput4.Visible = True
                txtInput5.Visible = True
                txtInput6.Visible = True

                txtInput1.SelectionStart = 0
                txtInput1.SelectionLength = 1
            End If
            ' Focus goes to the first bit on every selection, whether the group was just shown or
            ' was already visible.
            txtInput1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checked is set first. If this click is what selects the command, optIfThenReg_CheckedChanged
    ''' runs before the lines below, which then select the bit.
    ''' </summary>
    Private Sub txtInput1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput1.Click
        optIfThenReg.Checked = True
        ' Selecting the single character lets the next key overwrite the bit.
        txtInput1.SelectionStart = 0
        txtInput1.SelectionLength = 1
        txtInput1.Focus()
    End Sub

    ''' <summary>
    ''' The test runs on every key release, not only on typed characters. Releasing an arrow or
    ''' Shift key while the box holds a valid bit also moves focus on.
    ''' </summary>
    Private Sub txtInput1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput1.KeyUp
        ' Exactly one character, "0" or "1", is accepted. Focus then moves to the next bit with
        ' its character selected, so the six bits can be typed in a row.
        If txtInput1.Text = "0" Or txtInput1.Text = "1" Then
            ' Focus moves first, and then the next box's single character is selected, so typing
            ' there replaces its old bit.
            txtInput2.Focus()
            txtInput2.SelectionStart = 0
            txtInput2.SelectionLength = 1
        Else
            ' Empty text is neither "0" nor "1", so after Backspace the box is cleared again,
            ' which has no effect.
            txtInput1.Text = ""
        End If
    End Sub

    Private Sub txtInput2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput2.Click
        ' Order matters here. If optIfThenReg was not yet checked, its handler moves focus to
        ' txtInput1, and the Focus call below brings focus back to txtInput2.
        optIfThenReg.Checked = True
        txtInput2.SelectionStart = 0
        txtInput2.SelectionLength = 1
        txtInput2.Focus()
    End Sub

    Private Sub txtInput2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput2.KeyUp
        ' Example: typing 1, 0, 1 into txtInput1 to txtInput3 passes each test in turn. Focus ends
        ' in txtInput4 with its bit selected.
        If txtInput2.Text = "0" Or txtInput2.Text = "1" Then
            txtInput3.Focus()
            txtInput3.SelectionStart = 0
            txtInput3.SelectionLength = 1
        Else
            txtInput2.Text = ""
        End If
    End Sub

    Private Sub txtInput3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput3.Click
        optIfThenReg.Checked = True
        txtInput3.SelectionStart = 0
        txtInput3.SelectionLength = 1
        txtInput3.Focus()
    End Sub

    Private Sub txtInput3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput3.KeyUp
        If txtInput3.Text = "0" Or txtInput3.Text = "1" Then
            txtInput4.Focus()
            txtInput4.SelectionStart = 0
            txtInput4.SelectionLength = 1
        Else
            txtInput3.Text = ""
        End If
    End Sub

    Private Sub txtInput4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput4.Click
        optIfThenReg.Checked = True
        txtInput4.SelectionStart = 0
        txtInput4.SelectionLength = 1
        txtInput4.Focus()
    End Sub

    Private Sub txtInput4_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput4.KeyUp
        If txtInput4.Text = "0" Or txtInput4.Text = "1" Then
            txtInput5.Focus()
            txtInput5.SelectionStart = 0
            txtInput5.SelectionLength = 1
        Else
            txtInput4.Text = ""
        End If
    End Sub

    Private Sub txtInput5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput5.Click
        optIfThenReg.Checked = True
        txtInput5.SelectionStart = 0
        txtInput5.SelectionLength = 1
        txtInput5.Focus()
    End Sub

    ''' <summary>
    ''' txtInput5 is the last input box that moves focus. It hands on to txtInput6, which keeps
    ''' focus after a valid bit.
    ''' </summary>
    Private Sub txtInput5_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput5.KeyUp
        If txtInput5.Text = "0" Or txtInput5.Text = "1" Then
            txtInput6.Focus()
            txtInput6.SelectionStart = 0
            txtInput6.SelectionLength = 1
        Else
            txtInput5.Text = ""
        End If
    End Sub

    Private Sub txtInput6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput6.Click
        optIfThenReg.Checked = True
        txtInput6.SelectionStart = 0
        txtInput6.SelectionLength = 1
        txtInput6.Focus()
    End Sub

    Private Sub txtInput6_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput6.KeyUp
        ' Last input bit: a valid value stays and focus does not move on.
        If txtInput6.Text = "0" Or txtInput6.Text = "1" Then
        Else
            txtInput6.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Field number 2 tests a single input. txtInputNumber takes one digit from 1 to 6 and
    ''' txtInputValue takes a 0 or 1.
    ''' </summary>
    Private Sub optIfThenBit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optIfThenBit.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 2)
            lblStatusBar.Text = "If input matches then execute the next address."
            If txtInputNumber.Visible = False Then
                txtInputNumber.Visible = True
                txtInputValue.Visible = True
                txtInputNumber.SelectionStart = 0
                txtInputNumber.SelectionLength = 1
            End If
            txtInputNumber.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Here Focus comes before the selection, unlike the txtInput handlers. The clicked field still
    ''' ends with focus and its one character selected.
    ''' </summary>
    Private Sub txtInputNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputNumber.Click
        optIfThenBit.Checked = True
        txtInputNumber.Focus()
        txtInputNumber.SelectionStart = 0
        txtInputNumber.SelectionLength = 1
    End Sub

    ''' <summary>
    ''' Longer text is compared from its first character. "15" therefore also passes, while "70" and
    ''' "" fail and are cleared.
    ''' </summary>
    Private Sub txtInputNumber_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputNumber.KeyUp
        ' This compares strings, not numbers. A single character passes only for "1" to "6".
        If txtInputNumber.Text > "0" And txtInputNumber.Text < "7" Then
            ' A valid number moves focus to txtInputValue with its character selected, so the
            ' value can be typed at once.
            txtInputValue.Focus()
            txtInputValue.SelectionStart = 0
            txtInputValue.SelectionLength = 1
        Else
            txtInputNumber.Text = ""
        End If
    End Sub

    Private Sub txtInputValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputValue.Click
        optIfThenBit.Checked = True
        txtInputValue.Focus()
        txtInputValue.SelectionStart = 0
        txtInputValue.SelectionLength = 1
    End Sub

    Private Sub txtInputValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputValue.KeyUp
        ' Last field of the single-bit test: a valid value stays, anything else clears.
        If txtInputValue.Text = "0" Or txtInputValue.Text = "1" Then
        Else
            txtInputValue.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Field number 3 sets outputs. The eight txtOutput boxes are shown together and chained in the
    ''' same way as the input group.
    ''' </summary>
    Private Sub optOutputRegister_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOutputRegister.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 3)
            lblStatusBar.Text = "Set outputs to... (1=ON,0=OFF)"

            ' Eight output bits here, against six input bits for optIfThenReg.
            If txtOutput1.Visible = False Then
                txtOutput1.Visible = True
                txtOutput2.Visible = True
                txtOutput3.Visible = True
                txtOutput4.Visible = True
                txtOutput5.Visible = True
                txtOutput6.Visible = True
                txtOutput7.Visible = True
                txtOutput8.Visible = True

                txtOutput1.SelectionStart = 0
                txtOutput1.SelectionLength = 1
            End If
            ' Focus returns to the first output bit each time the command is selected, even if the
            ' group was already showing.
            txtOutput1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This follows the same order as txtInput1_Click: check the option first, then select and
    ''' focus the clicked bit, so the option's handler cannot leave focus elsewhere.
    ''' </summary>
    Private Sub txtOutput1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput1.Click
        optOutputRegister.Checked = True
        txtOutput1.SelectionStart = 0
        txtOutput1.SelectionLength = 1
        txtOutput1.Focus()
    End Sub

    Private Sub txtOutput1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput1.KeyUp
        ' Same rule as the input bits: accept "0" or "1" and advance to txtOutput2, otherwise
        ' clear.
        If txtOutput1.Text = "0" Or txtOutput1.Text = "1" Then
            txtOutput2.Focus()
            txtOutput2.SelectionStart = 0
            txtOutput2.SelectionLength = 1
        Else
            txtOutput1.Text = ""
        End If
    End Sub

    Private Sub txtOutput2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput2.Click
        optOutputRegister.Checked = True
        txtOutput2.SelectionStart = 0
        txtOutput2.SelectionLength = 1
        txtOutput2.Focus()
    End Sub

    Private Sub txtOutput2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput2.KeyUp
        If txtOutput2.Text = "0" Or txtOutput2.Text = "1" Then
            txtOutput3.Focus()
            txtOutput3.SelectionStart = 0
            txtOutput3.SelectionLength = 1
        Else
            txtOutput2.Text = ""
        End If
    End Sub

    Private Sub txtOutput3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput3.Click
        optOutputRegister.Checked = True
        txtOutput3.SelectionStart = 0
        txtOutput3.SelectionLength = 1
        txtOutput3.Focus()
    End Sub

    ''' <summary>
    ''' Each output KeyUp shown here hands focus to the next numbered box. Typing a run of valid
    ''' bits walks from txtOutput1 onward.
    ''' </summary>
    Private Sub txtOutput3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput3.KeyUp
        If txtOutput3.Text = "0" Or txtOutput3.Text = "1" Then
            txtOutput4.Focus()
            txtOutput4.SelectionStart = 0
            txtOutput4.SelectionLength = 1
        Else
            txtOutput3.Text = ""
        End If
    End Sub

    Private Sub txtOutput4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput4.Click
        optOutputRegister.Checked = True
        txtOutput4.SelectionStart = 0
        txtOutput4.SelectionLength = 1
        txtOutput4.Focus()
    End Sub

    Private Sub txtOutput4_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput4.KeyUp
        If txtOutput4.Text = "0" Or txtOutput4.Text = "1" Then
            txtOutput5.Focus()
            txtOutput5.SelectionStart = 0
            txtOutput5.SelectionLength = 1
        Else
            txtOutput4.Text = ""
        End If
    End Sub

    Private Sub txtOutput5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput5.Click
        optOutputRegister.Checked = True
        txtOutput5.SelectionStart = 0
        txtOutput5.SelectionLength = 1
        txtOutput5.Focus()
    End Sub

    Private Sub txtOutput5_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput5.KeyUp
        If txtOutput5.Text = "0" Or txtOutput5.Text = "1" Then
            txtOutput6.Focus()
            txtOutput6.SelectionStart = 0
            txtOutput6.SelectionLength = 1
        Else
            txtOutput5.Text = ""
        End If
    End Sub

    Private Sub txtOutput6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput6.Click
        optOutputRegister.Checked = True
        txtOutput6.SelectionStart = 0
        txtOutput6.SelectionLength = 1
        txtOutput6.Focus()
    End Sub

    ''' <summary>
    ''' txtOutput6 advances to txtOutput7, so the output chain continues past the six bits of the
    ''' input group.
    ''' </summary>
    Private Sub txtOutput6_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput6.KeyUp
        If txtOutput6.Text = "0" Or txtOutput6.Text = "1" Then
            txtOutput7.Focus()
            txtOutput7.SelectionStart = 0
            txtOutput7.SelectionLength = 1
        Else
            txtOutput6.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clicking the seventh output bit selects optOutputRegister and leaves that bit selected and
    ''' focused, as for the other output boxes.
    ''' </summary>
    Private Sub txtOutput7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutput7.Click
        optOutputRegister.Checked = True
        txtOutput7.SelectionStart = 0
        txtOutput7.SelectionLength = 1
        txtOutput7.Focus()
    End Sub

End Class
