' Handles the option buttons and entry boxes on the command form for output, goto and label, loop,
' thumbwheel, encoder, analog speed and output-on-the-fly commands. Each option handler acts only
' when its option is checked: it calls DisplayValues with False and a number set per option,
' writes a hint into lblStatusBar, reveals any text boxes the option uses and focuses one,
' selecting existing text so typing replaces it. Clicking a text box checks its option, which
' raises that option's handler at once, so a click handler that then calls Focus overrides where
' the option handler put focus. KeyUp handlers filter each box after every keystroke and empty it
' whenever the content breaks that box's character rule. None of them checks the numeric ranges
' quoted in the status text.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts only the exact text "0" or "1"; any other content is erased, including two
    ''' characters such as "10". KeyUp fires for every released key. A valid digit therefore moves
    ''' focus on to txtOutput8 and selects its first character, so the next keypress overwrites that
    ''' character instead of appending to it.
    ''' </summary>
    Private Sub txtOutput7_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput7.KeyUp
        If txtOutput7.Text = "0" Or txtOutput7.Text = "1" Then
            txtOutput8.Focus()
            txtOutput8.SelectionStart = 0
            txtOutput8.SelectionLength = 1
        Else
            txtOutput7.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Clicking the box checks optOutputRegister first. The selection and focus are set afterwards
    ''' so they take effect after anything that option's change handler does.
    ''' </summary>
    Private Sub txtOutput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput8.Click
        optOutputRegister.Checked = True
        txtOutput8.SelectionStart = 0
        txtOutput8.SelectionLength = 1
        txtOutput8.Focus()
    End Sub
    ''' <summary>
    ''' Uses the same 0/1 rule as txtOutput7. As the last box of the pair, it keeps focus when its
    ''' value is valid.
    ''' </summary>
    Private Sub txtOutput8_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput8.KeyUp
        If txtOutput8.Text = "0" Or txtOutput8.Text = "1" Then
        Else
            txtOutput8.Text = ""
        End If
    End Sub
    Private Sub optOutputBit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOutputBit.CheckedChanged
        ' CheckedChanged fires both when an option is checked and when it is unchecked, so this
        ' test limits the work to the newly selected option. sender is typed Object, so .Checked
        ' is resolved late-bound at run time.
        If sender.Checked Then
            DisplayValues(False, 4)
            lblStatusBar.Text = "Set specific output on or off. (1=ON,0=OFF)"
            ' The first character is preselected only when the boxes are first revealed. Later
            ' selections of the option refocus the box without resetting its selection.
            If txtOutputNumber.Visible = False Then
                txtOutputNumber.Visible = True
                txtOutputValue.Visible = True
                txtOutputNumber.SelectionStart = 0
                txtOutputNumber.SelectionLength = 1
            End If
            txtOutputNumber.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The focus and one-character selection are set explicitly so the result is the same even when
    ''' optOutputBit was already checked and no CheckedChanged event fired.
    ''' </summary>
    Private Sub txtOutputNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutputNumber.Click
        optOutputBit.Checked = True
        txtOutputNumber.Focus()
        txtOutputNumber.SelectionStart = 0
        txtOutputNumber.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' The test compares strings, not numbers. A single digit from 1 to 8 passes and moves focus on
    ''' to txtOutputValue. "0", "9", letters and an empty box fail and clear the box. A longer entry
    ''' that sorts between "0" and "9", such as "12" or "8x", also passes, because only the ordering
    ''' of the text is checked.
    ''' </summary>
    Private Sub txtOutputNumber_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputNumber.KeyUp
        If txtOutputNumber.Text > "0" And txtOutputNumber.Text < "9" Then
            txtOutputValue.Focus()
            txtOutputValue.SelectionStart = 0
            txtOutputValue.SelectionLength = 1
        Else
            txtOutputNumber.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' optOutputBit's handler moves focus to txtOutputNumber. This focus call must therefore come
    ''' after the Checked assignment to leave the caret in the value box the user clicked.
    ''' </summary>
    Private Sub txtOutputValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutputValue.Click
        optOutputBit.Checked = True
        txtOutputValue.Focus()
        txtOutputValue.SelectionStart = 0
        txtOutputValue.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' This is the value box of the bit command. Only "0" or "1" survives, matching the 1=ON,0=OFF
    ''' hint, and focus stays here.
    ''' </summary>
    Private Sub txtOutputValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputValue.KeyUp
        If txtOutputValue.Text = "0" Or txtOutputValue.Text = "1" Then
        Else
            txtOutputValue.Text = ""
        End If
    End Sub
    Private Sub optGoto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGoto.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 1)
            lblStatusBar.Text = "Branch to label."
            If txtGoto.Visible = False Then
                txtGoto.Visible = True
            End If
            txtGoto.Focus()
            ' Len returns 0 for an empty box, which converts to False, so text is selected only
            ' when there is some. Selecting all of it lets a new label replace the old one in one
            ' keystroke.
            If Len(txtGoto.Text) Then
                txtGoto.SelectionStart = 0
                txtGoto.SelectionLength = Len(txtGoto.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking the box checks optGoto. When optGoto was not already checked, its handler then
    ''' focuses this box and selects its text.
    ''' </summary>
    Private Sub txtGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGoto.Click
        optGoto.Checked = True
    End Sub
    Private Sub optLabel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLabel.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 2)
            lblStatusBar.Text = "Enter in label."
            If txtLabel.Visible = False Then
                txtLabel.Visible = True
            End If
            txtLabel.Focus()
            If Len(txtLabel.Text) Then
                txtLabel.SelectionStart = 0
                txtLabel.SelectionLength = Len(txtLabel.Text)
            End If
        End If
    End Sub
    Private Sub txtLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabel.Click
        optLabel.Checked = True
    End Sub
    ''' <summary>
    ''' This handler uses Click rather than CheckedChanged, so the hint updates only when the user
    ''' clicks the option, not when Checked is set in code. No text box is revealed for this option.
    ''' </summary>
    Private Sub optReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optReturn.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Return to command after last goto."
        End If
    End Sub
    ''' <summary>
    ''' Both loop boxes are revealed together, and focus goes to the count box, matching the order
    ''' of the status hint.
    ''' </summary>
    Private Sub optOuterLoop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOuterLoop.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 4)
            If txtOuterLoopLineNumber.Visible = False Then
                txtOuterLoopLineNumber.Visible = True
                txtOuterLoopTimesToLoop.Visible = True
            End If
            txtOuterLoopTimesToLoop.Focus()
            lblStatusBar.Text = "Times to loop: (1 to 255), Loop up to label"
            If Len(txtOuterLoopTimesToLoop.Text) Then
                txtOuterLoopTimesToLoop.SelectionStart = 0
                txtOuterLoopTimesToLoop.SelectionLength = Len(txtOuterLoopTimesToLoop.Text)
            End If
        End If
    End Sub
    Private Sub txtOuterLoopTimesToLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOuterLoopTimesToLoop.Click
        optOuterLoop.Checked = True
    End Sub
    ''' <summary>
    ''' Str of a non-negative number begins with a space for the sign, so Right(Str(n), 1) yields
    ''' the digit itself, "0" to "9". Each character is tested against those ten, and a single
    ''' non-digit clears the whole box; for example, "12a" is emptied at its third character. Size
    ''' is read before the loop, and Mid past the end of the now-empty text returns "", so the
    ''' remaining passes just clear it again. No range check is made, so "999" is kept despite the 1
    ''' to 255 hint.
    ''' </summary>
    Private Sub txtOuterLoopTimesToLoop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOuterLoopTimesToLoop.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtOuterLoopTimesToLoop.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtOuterLoopTimesToLoop.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtOuterLoopTimesToLoop.Text = ""
            End If
        Next Index
    End Sub
    ''' <summary>
    ''' Setting optOuterLoop.Checked moves focus to the count box, so focus is moved back to the
    ''' line box afterwards.
    ''' </summary>
    Private Sub txtOuterLoopLineNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOuterLoopLineNumber.Click
        optOuterLoop.Checked = True
        txtOuterLoopLineNumber.Focus()
    End Sub
    ''' <summary>
    ''' Mirrors the outer loop option; the two differ only in the controls they use and the number
    ''' given to DisplayValues.
    ''' </summary>
    Private Sub optInnerLoop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optInnerLoop.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 3)
            If txtInnerLoopLineNumber.Visible = False Then
                txtInnerLoopLineNumber.Visible = True
                txtInnerLoopTimesToLoop.Visible = True
            End If
            lblStatusBar.Text = "Times to loop: (1 to 255), Loop up to label"
            txtInnerLoopTimesToLoop.Focus()
            If Len(txtInnerLoopTimesToLoop.Text) Then
                txtInnerLoopTimesToLoop.SelectionStart = 0
                txtInnerLoopTimesToLoop.SelectionLength = Len(txtInnerLoopTimesToLoop.Text)
            End If
        End If
    End Sub
    Private Sub txtInnerLoopTimesToLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInnerLoopTimesToLoop.Click
        optInnerLoop.Checked = True
    End Sub
    ''' <summary>
    ''' Uses the same digit-only filter as the outer loop count. Any non-digit empties the box, and
    ''' the 1 to 255 range is not enforced.
    ''' </summary>
    Private Sub txtInnerLoopTimesToLoop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInnerLoopTimesToLoop.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtInnerLoopTimesToLoop.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtInnerLoopTimesToLoop.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtInnerLoopTimesToLoop.Text = ""
            End If
        Next Index
    End Sub
    ''' <summary>
    ''' Focus is set after checking optInnerLoop because that option's handler moves it to the count
    ''' box.
    ''' </summary>
    Private Sub txtInnerLoopLineNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInnerLoopLineNumber.Click
        optInnerLoop.Checked = True
        txtInnerLoopLineNumber.Focus()
    End Sub
    ''' <summary>
    ''' Like optReturn, the thumbwheel options react to Click and reveal no text box; they only call
    ''' DisplayValues and set the hint.
    ''' </summary>
    Private Sub optThumbwheelOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOff.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Disable thumbwheel readings."
        End If
    End Sub
    Private Sub optThumbwheelOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOn.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Enable thumbwheel readings."
        End If
    End Sub
    Private Sub optSetThumbwheel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSetThumbwheel.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Move specified number of steps on thumbwheel. (1 to 8,388,607)"
        End If
    End Sub
    ''' <summary>
    ''' The encoder on/off options follow the same Click-only pattern and have no input box.
    ''' </summary>
    Private Sub optEncoderOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOff.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Disable encoder auto correction."
        End If
    End Sub
    Private Sub optEncoderOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderOn.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Enable encoder auto correction."
        End If
    End Sub
    ''' <summary>
    ''' The delay box takes a whole number. Its KeyUp filter allows digits only, so a fractional
    ''' delay cannot be typed, and 0 to 65535 is not checked.
    ''' </summary>
    Private Sub optEncoderDelay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEncoderDelay.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 5)
            lblStatusBar.Text = "Delay after move is finished to check encoder. (0.001s/increment) (0 to 65535)"
            If txtEncoderDelay.Visible = False Then
                txtEncoderDelay.Visible = True
            End If
            txtEncoderDelay.Focus()
            If Len(txtEncoderDelay.Text) Then
                txtEncoderDelay.SelectionStart = 0
                txtEncoderDelay.SelectionLength = Len(txtEncoderDelay.Text)
            End If
        End If
    End Sub
    Private Sub txtEncoderDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderDelay.Click
        optEncoderDelay.Checked = True
    End Sub
    ''' <summary>
    ''' Keeps digits only; for example, "250" stays, while "2.5" is cleared because "." is not a
    ''' digit.
    ''' </summary>
    Private Sub txtEncoderDelay_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderDelay.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtEncoderDelay.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtEncoderDelay.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtEncoderDelay.Text = ""
            End If
        Next Index
    End Sub
    ''' <summary>
    ''' The ratio box is the only box in this file that may hold a decimal point.
    ''' </summary>
    Private Sub optEncoderMotorRatio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEncoderMotorRatio.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 6)
            lblStatusBar.Text = "This many encoder counts/motor step. (0.01 to 255.99)"
            If txtEncoderMotorRatio.Visible = False Then
                txtEncoderMotorRatio.Visible = True
            End If
            txtEncoderMotorRatio.Focus()
            If Len(txtEncoderMotorRatio.Text) Then
                txtEncoderMotorRatio.SelectionStart = 0
                txtEncoderMotorRatio.SelectionLength = Len(txtEncoderMotorRatio.Text)
            End If
        End If
    End Sub
    Private Sub txtEncoderMotorRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderMotorRatio.Click
        optEncoderMotorRatio.Checked = True
    End Sub
    ''' <summary>
    ''' Allows digits and "." in each character position. The "." test sits inside the digit loop,
    ''' but for a point it runs on the first pass (Number = 0), because "." never equals "0". Only
    ''' character kinds are checked: "1.2.3" and "300" stay, while "1,5" is cleared at the comma.
    ''' </summary>
    Private Sub txtEncoderMotorRatio_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderMotorRatio.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtEncoderMotorRatio.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtEncoderMotorRatio.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
                If Mid(txtEncoderMotorRatio.Text, Index, 1) = "." Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtEncoderMotorRatio.Text = ""
            End If
        Next Index
    End Sub
    ''' <summary>
    ''' When focus leaves the box, a leading point gets a zero in front, so ".5" becomes "0.5". Only
    ''' the first character is examined, and an empty box is left unchanged.
    ''' </summary>
    Private Sub txtEncoderMotorRatio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEncoderMotorRatio.Leave
        If Microsoft.VisualBasic.Left(txtEncoderMotorRatio.Text, 1) = "." Then
            txtEncoderMotorRatio.Text = "0" & txtEncoderMotorRatio.Text
        End If
    End Sub
    ''' <summary>
    ''' The retries option and the window option below both take a whole count, and their KeyUp
    ''' handlers repeat the digit-only filter.
    ''' </summary>
    Private Sub optEncoderRetries_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEncoderRetries.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 7)
            lblStatusBar.Text = "Number of times to try and correct. (0 to 255)"
            If txtEncoderRetries.Visible = False Then
                txtEncoderRetries.Visible = True
            End If
            txtEncoderRetries.Focus()
            If Len(txtEncoderRetries.Text) Then
                txtEncoderRetries.SelectionStart = 0
                txtEncoderRetries.SelectionLength = Len(txtEncoderRetries.Text)
            End If
        End If
    End Sub
    Private Sub txtEncoderRetries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderRetries.Click
        optEncoderRetries.Checked = True
    End Sub
    ''' <summary>
    ''' Keeps digits only. The 0 to 255 range in the hint is not checked, so "300" is kept.
    ''' </summary>
    Private Sub txtEncoderRetries_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderRetries.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtEncoderRetries.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtEncoderRetries.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtEncoderRetries.Text = ""
            End If
        Next Index
    End Sub
    Private Sub optEncoderWindow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optEncoderWindow.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 8)
            lblStatusBar.Text = "The encoder can be off this many counts. (0 to 255)"
            If txtEncoderWindow.Visible = False Then
                txtEncoderWindow.Visible = True
            End If
            txtEncoderWindow.Focus()
            If Len(txtEncoderWindow.Text) Then
                txtEncoderWindow.SelectionStart = 0
                txtEncoderWindow.SelectionLength = Len(txtEncoderWindow.Text)
            End If
        End If
    End Sub
    Private Sub txtEncoderWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncoderWindow.Click
        optEncoderWindow.Checked = True
    End Sub
    ''' <summary>
    ''' Keeps digits only; for example, "-3" is cleared at the minus sign, so a negative window
    ''' cannot be entered.
    ''' </summary>
    Private Sub txtEncoderWindow_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEncoderWindow.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtEncoderWindow.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtEncoderWindow.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtEncoderWindow.Text = ""
            End If
        Next Index
    End Sub
    Private Sub optEncoderReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncoderReset.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Reset the encoder count to 0."
        End If
    End Sub
    ''' <summary>
    ''' The analog speed off, on and set options are Click-only and have no input box, like the
    ''' thumbwheel group.
    ''' </summary>
    Private Sub optAnalogSpeedOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOff.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Disable analog speed readings."
        End If
    End Sub
    Private Sub optAnalogSpeedOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAnalogSpeedOn.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Enable anaolg speed readings."
        End If
    End Sub
    Private Sub optSetAnalogSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSetAnalogSpeed.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Set max speed based on analog input."
        End If
    End Sub
    ''' <summary>
    ''' The low and high speed limits each get one digit-only box; nothing here compares the low
    ''' limit against the high one.
    ''' </summary>
    Private Sub optAnalogSpeedLow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAnalogSpeedLow.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 1)
            lblStatusBar.Text = "This is the lower limit of the analog speed. (1 to 50000)"
            If txtAnalogSpeedLow.Visible = False Then
                txtAnalogSpeedLow.Visible = True
            End If
            txtAnalogSpeedLow.Focus()
            If Len(txtAnalogSpeedLow.Text) Then
                txtAnalogSpeedLow.SelectionStart = 0
                txtAnalogSpeedLow.SelectionLength = Len(txtAnalogSpeedLow.Text)
            End If
        End If
    End Sub
    Private Sub txtAnalogSpeedLow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedLow.Click
        optAnalogSpeedLow.Checked = True
    End Sub
    ''' <summary>
    ''' Keeps digits only; for example, "50000" stays and "5e4" is cleared. The 1 to 50000 bounds
    ''' are not applied.
    ''' </summary>
    Private Sub txtAnalogSpeedLow_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogSpeedLow.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtAnalogSpeedLow.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtAnalogSpeedLow.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtAnalogSpeedLow.Text = ""
            End If
        Next Index
    End Sub
    Private Sub optAnalogSpeedHigh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAnalogSpeedHigh.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 2)
            lblStatusBar.Text = "This is the upper limit of the analog speed. (1 to 50000)"
            If txtAnalogSpeedHigh.Visible = False Then
                txtAnalogSpeedHigh.Visible = True
            End If
            txtAnalogSpeedHigh.Focus()
            If Len(txtAnalogSpeedHigh.Text) Then
                txtAnalogSpeedHigh.SelectionStart = 0
                txtAnalogSpeedHigh.SelectionLength = Len(txtAnalogSpeedHigh.Text)
            End If
        End If
    End Sub
    Private Sub txtAnalogSpeedHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogSpeedHigh.Click
        optAnalogSpeedHigh.Checked = True
    End Sub
    ''' <summary>
    ''' Uses the same filter as the low limit, so "0" or "99999" are kept even though the hint says
    ''' 1 to 50000.
    ''' </summary>
    Private Sub txtAnalogSpeedHigh_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnalogSpeedHigh.KeyUp
        Dim Found As Boolean
        Dim Index As Integer
        Dim Number As Integer
        Dim Size As Integer
        Size = Len(txtAnalogSpeedHigh.Text)
        For Index = 1 To Size
            Found = False
            For Number = 0 To 9
                If Mid(txtAnalogSpeedHigh.Text, Index, 1) = Microsoft.VisualBasic.Right(Str(Number), 1) Then
                    Found = True
                    Exit For
                End If
            Next Number
            If Found = False Then
                txtAnalogSpeedHigh.Text = ""
            End If
        Next Index
    End Sub
    ''' <summary>
    ''' The output-on-the-fly off and on options are Click-only options without input.
    ''' </summary>
    Private Sub optOutputOnTheFlyOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOff.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Disable output on the fly."
        End If
    End Sub
    Private Sub optOutputOnTheFlyOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputOnTheFlyOn.Click
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Enable output on the fly."
        End If
    End Sub
    ''' <summary>
    ''' Position entry follows the same reveal, focus and select sequence as the other boxes. The 0
    ''' to 65535 range appears only in the status text.
    ''' </summary>
    Private Sub optOutputPosition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOutputPosition.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 5)
            lblStatusBar.Text = "Set the 1st position for output on the fly. (0 to 65535)"
            If txtOutputPosition.Visible = False Then
                txtOutputPosition.Visible = True
            End If
            txtOutputPosition.Focus()
            If Len(txtOutputPosition.Text) Then
                txtOutputPosition.SelectionStart = 0
                txtOutputPosition.SelectionLength = Len(txtOutputPosition.Text)
            End If
        End If
    End Sub
End Class
