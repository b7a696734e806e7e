' Lets the user pick one command from tabbed groups of option buttons, type its value, and keep an
' X/Y axis choice in the shared SMC_COMM.xORy setting. Each command option's CheckedChanged
' handler calls DisplayValues to hide and clear the other entry fields on the current tab. It then
' shows, focuses and selects its own field and puts the allowed range in the status bar. Clicking
' the acceleration, base-speed or max-speed box checks its option, so control passes through that
' handler, and KeyUp handlers empty a box holding any non-digit. Changing tabs undoes a choice:
' DisplayValues(True, 0) reveals and clears every field on the new tab and DisplayOptions(False)
' unchecks all options.
Option Strict Off
Option Explicit On
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

#Region " frmCommands subs"

    ''' <summary>
    ''' Each value control on the selected tab belongs to a numbered group. Every group whose number
    ''' differs from current gets Visible (Enabled for the combo boxes on tab 4) set to State and
    ''' its text or selection cleared. The current group is left untouched. Passing 0 matches no
    ''' group, so all are affected. With current = 3 on tab 0, txtMaxSpeed is kept and the other
    ''' seven boxes are hidden and emptied. A tab index outside 0 to 4 changes nothing.
    ''' </summary>
    Public Sub DisplayValues(ByRef State As Boolean, ByVal current As Byte)
        If TabControl1.SelectedIndex = 0 Then
            ' In a single-line If, every colon-separated statement after Then belongs to the
            ' condition, so both hiding and clearing are skipped for the current group.
            If current <> 1 Then txtAcceleration.Visible = State : txtAcceleration.Text = ""
            If current <> 2 Then txtBaseSpeed.Visible = State : txtBaseSpeed.Text = ""
            If current <> 3 Then txtMaxSpeed.Visible = State : txtMaxSpeed.Text = ""
            If current <> 4 Then txtJogSpeed.Visible = State : txtJogSpeed.Text = ""
            If current <> 5 Then txtGoAbsolute.Visible = State : txtGoAbsolute.Text = ""
            If current <> 6 Then txtGoRelative.Visible = State : txtGoRelative.Text = ""
            If current <> 7 Then txtSetPosition.Visible = State : txtSetPosition.Text = ""
            If current <> 8 Then txtWait.Visible = State : txtWait.Text = ""
        ElseIf TabControl1.SelectedIndex = 1 Then
            ' Group 1 on this tab spans six input boxes, shown or hidden together.
            If current <> 1 Then
                txtInput1.Visible = State : txtInput1.Text = ""
                txtInput2.Visible = State : txtInput2.Text = ""
                txtInput3.Visible = State : txtInput3.Text = ""
                txtInput4.Visible = State : txtInput4.Text = ""
                txtInput5.Visible = State : txtInput5.Text = ""
                txtInput6.Visible = State : txtInput6.Text = ""
            End If
            ' The input number and value boxes form one group and change together.
            If current <> 2 Then txtInputNumber.Visible = State : txtInputNumber.Text = "" : txtInputValue.Visible = State : txtInputValue.Text = ""
            If current <> 3 Then
                txtOutput1.Visible = State : txtOutput1.Text = ""
                txtOutput2.Visible = State : txtOutput2.Text = ""
                txtOutput3.Visible = State : txtOutput3.Text = ""
                txtOutput4.Visible = State : txtOutput4.Text = ""
                txtOutput5.Visible = State : txtOutput5.Text = ""
                txtOutput6.Visible = State : txtOutput6.Text = ""
                txtOutput7.Visible = State : txtOutput7.Text = ""
                txtOutput8.Visible = State : txtOutput8.Text = ""
            End If
            If current <> 4 Then txtOutputNumber.Visible = State : txtOutputNumber.Text = "" : txtOutputValue.Visible = State : txtOutputValue.Text = ""
        ElseIf TabControl1.SelectedIndex = 2 Then
            If current <> 1 Then txtGoto.Visible = State : txtGoto.Text = ""
            If current <> 2 Then txtLabel.Visible = State : txtLabel.Text = ""
            If current <> 3 Then txtInnerLoopTimesToLoop.Visible = State : txtInnerLoopTimesToLoop.Text = "" : txtInnerLoopLineNumber.Visible = State : txtInnerLoopLineNumber.Text = ""
            If current <> 4 Then txtOuterLoopTimesToLoop.Visible = State : txtOuterLoopTimesToLoop.Text = "" : txtOuterLoopLineNumber.Visible = State : txtOuterLoopLineNumber.Text = ""
            If current <> 5 Then txtEncoderDelay.Visible = State : txtEncoderDelay.Text = ""
            If current <> 6 Then txtEncoderMotorRatio.Visible = State : txtEncoderMotorRatio.Text = ""
            If current <> 7 Then txtEncoderRetries.Visible = State : txtEncoderRetries.Text = ""
            If current <> 8 Then txtEncoderWindow.Visible = State : txtEncoderWindow.Text = ""
        ElseIf TabControl1.SelectedIndex = 3 Then
            If current <> 1 Then txtAnalogSpeedLow.Visible = State : txtAnalogSpeedLow.Text = ""
            If current <> 2 Then txtAnalogSpeedHigh.Visible = State : txtAnalogSpeedHigh.Text = ""
            If current <> 3 Then txtAnalogPositionLow.Visible = State : txtAnalogPositionLow.Text = ""
            If current <> 4 Then txtAnalogPositionHigh.Visible = State : txtAnalogPositionHigh.Text = ""
            If current <> 5 Then txtOutputPosition.Visible = State : txtOutputPosition.Text = ""
            If current <> 6 Then txtStepsBetweenOutputs.Visible = State : txtStepsBetweenOutputs.Text = ""
            If current <> 7 Then txtNumberOfOutputs.Visible = State : txtNumberOfOutputs.Text = ""
            If current <> 8 Then txtRegistrationIndex.Visible = State : txtRegistrationIndex.Text = ""
            If current <> 9 Then txtAsciiSend.Visible = State : txtAsciiSend.Text = ""
        ElseIf TabControl1.SelectedIndex = 4 Then
            If current <> 1 Then txtLoadUR1.Visible = State : txtLoadUR1.Text = ""
            If current <> 2 Then txtLoadUR2.Visible = State : txtLoadUR2.Text = ""
            If current <> 3 Then txtLoadUR3.Visible = State : txtLoadUR3.Text = ""
            If current <> 4 Then txtLoadUR4.Visible = State : txtLoadUR4.Text = ""
            ' On this tab the combo boxes are enabled or disabled rather than hidden, and
            ' SelectedIndex -1 leaves them with no selection.
            If current <> 5 Then cbIncUR.Enabled = State : cbIncUR.SelectedIndex = -1 : txtIncUR.Visible = State : txtIncUR.Text = ""
            If current <> 6 Then cbDecUR.Enabled = State : cbDecUR.SelectedIndex = -1 : txtDecUR.Visible = State : txtDecUR.Text = ""
            ' Groups 7 to 9 each hold a pair of combo boxes and no text box.
            If current <> 7 Then cbUR1Equal.Enabled = State : cbUR1Equal.SelectedIndex = -1 : cbUR2Equal.Enabled = State : cbUR2Equal.SelectedIndex = -1
            If current <> 8 Then cbUR1Greater.Enabled = State : cbUR1Greater.SelectedIndex = -1 : cbUR2Greater.Enabled = State : cbUR2Greater.SelectedIndex = -1
            If current <> 9 Then cbUR1Less.Enabled = State : cbUR1Less.SelectedIndex = -1 : cbUR2Less.Enabled = State : cbUR2Less.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Assigns one Checked value to every command option on all tabs; with False, no command stays
    ''' chosen. The axis options are not in the list, so the axis choice survives a tab change.
    ''' Unchecking raises each option's CheckedChanged, but those handlers act only when sender is
    ''' checked.
    ''' </summary>
    Public Sub DisplayOptions(ByRef State As Boolean)
        optAcceleration.Checked = State
        optBaseSpeed.Checked = State
        optMaxSpeed.Checked = State
        optJogSpeed.Checked = State
        optClockwise.Checked = State
        optCounterClockwise.Checked = State
        optMotorOn.Checked = State
        optMotorOff.Checked = State
        optWait.Checked = State
        optGoRelative.Checked = State
        optGoAbsolute.Checked = State
        optSetPosition.Checked = State
        optRepeat.Checked = State
        optFinish.Checked = State
        optHome0.Checked = State
        optHome1.Checked = State
        optSlew.Checked = State
        optStopSoft.Checked = State
        optStopHard.Checked = State
        optQuit.Checked = State
        optIfThenReg.Checked = State
        optIfThenBit.Checked = State
        optOutputRegister.Checked = State
        optOutputBit.Checked = State
        optGoto.Checked = State
        optReturn.Checked = State
        optLabel.Checked = State
        optInnerLoop.Checked = State
        optOuterLoop.Checked = State
        optEncoderOff.Checked = State
        optEncoderOn.Checked = State
        optEncoderDelay.Checked = State
        optEncoderMotorRatio.Checked = State
        optEncoderRetries.Checked = State
        optEncoderWindow.Checked = State
        optThumbwheelOn.Checked = State
        optThumbwheelOff.Checked = State
        optSetThumbwheel.Checked = State
        optAnalogSpeedOff.Checked = State
        optAnalogSpeedOn.Checked = State
        optSetAnalogSpeed.Checked = State
        optAnalogPositionOff.Checked = State
        optSetAnalogPosition.Checked = State
        optAnalogPositionOn.Checked = State
        optAnalogSpeedLow.Checked = State
        optAnalogSpeedHigh.Checked = State
        optAnalogPositionLow.Checked = State
        optAnalogPositionHigh.Checked = State
        optOutputOnTheFlyOff.Checked = State
        optOutputOnTheFlyOn.Checked = State
        optIndexOnTheFlyOff.Checked = State
        optIndexOnTheFlyOn.Checked = State
        optOutputPosition.Checked = State
        optStepsBetweenOutputs.Checked = State
        optNumberOfOutputs.Checked = State
        optRegistrationIndex.Checked = State
        optAsciiSend.Checked = State
        optUREqual.Checked = State
        optURGreater.Checked = State
        optURLess.Checked = State
        optLoadUR1.Checked = State
        optLoadUR2.Checked = State
        optLoadUR3.Checked = State
        optLoadUR4.Checked = State
        optDecUR.Checked = State
        optIncUR.Checked = State
        ' Combo selections are cleared whatever State is.
        cbDecUR.SelectedIndex = -1
        cbIncUR.SelectedIndex = -1
        cbUR1Equal.SelectedIndex = -1
        cbUR2Equal.SelectedIndex = -1
        cbUR1Greater.SelectedIndex = -1
        cbUR2Greater.SelectedIndex = -1
        cbUR1Less.SelectedIndex = -1
        cbUR2Less.SelectedIndex = -1
    End Sub

#End Region

    Private Sub frmCommands_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When SMC_COMM.Change is True, the tab, status text and SMC_COMM.CommandToAdd are left as
        ' they are. Otherwise the form starts on the first tab with an empty pending command.
        If Not SMC_COMM.Change Then
            TabControl1.SelectedIndex = 0
            lblStatusBar.Text = "Please choose a command."
            SMC_COMM.CommandToAdd = ""
        End If
        ' Any xORy other than "Y", including an empty value, is rewritten to "X", so the stored
        ' setting and the checked option always agree.
        If SMC_COMM.xORy = "Y" Then
            optMCYAxis.Checked = True
        Else
            SMC_COMM.xORy = "X"
            optMCXAxis.Checked = True
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Group 0 matches nothing, so every field on the newly selected tab is shown and emptied.
        DisplayValues(True, 0)
        DisplayOptions(False)
        lblStatusBar.Text = "Please choose a command."
    End Sub

    ''' <summary>
    ''' Each tab's X-Axis option sets xORy and keeps the other tabs' axis options in step, as
    ''' optRTMXAxis_CheckedChanged does on frmMain.
    ''' </summary>
    Private Sub optMCXAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMCXAxis.CheckedChanged, optITOCXAxis.CheckedChanged, optGFECXAxis.CheckedChanged, optARTXAxis.CheckedChanged, optURCXAxis.CheckedChanged
        ' sender is Object, so reading Checked is late-bound, which compiles only because Option
        ' Strict is Off. Checking the other tabs' X options raises this handler again. The nested
        ' calls end because setting Checked to the value it already has raises no event.
        If sender.Checked Then
            SMC_COMM.xORy = "X"
            optMCXAxis.Checked = True
            optITOCXAxis.Checked = True
            optGFECXAxis.Checked = True
            optARTXAxis.Checked = True
            optURCXAxis.Checked = True
        Else
            ' Reached when an X option becomes unchecked. The shared setting switches to Y and
            ' every tab's Y option is checked to match.
            SMC_COMM.xORy = "Y"
            optMCYAxis.Checked = True
            optITOCYAxis.Checked = True
            optGFECYAxis.Checked = True
            optARTYAxis.Checked = True
            optURCYAxis.Checked = True
        End If
    End Sub

#Region "Motion Commands"

    Private Sub optAcceleration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAcceleration.CheckedChanged
        If sender.Checked Then
            ' Hides and empties the other seven fields on this tab. txtAcceleration (group 1)
            ' keeps its text, so an earlier value can be edited.
            DisplayValues(False, 1)
            ' The box may have been hidden when another option on this tab was chosen.
            If Not txtAcceleration.Visible Then txtAcceleration.Visible = True
            txtAcceleration.Focus()
            lblStatusBar.Text = "Accel/Decel steps/(sec²) (100 to 9,999,999)"
            ' Selecting the whole existing text lets the next keystroke replace it.
            If Len(txtAcceleration.Text) <> 0 Then
                txtAcceleration.SelectionStart = 0
                txtAcceleration.SelectionLength = Len(txtAcceleration.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after each key release and clears the whole box if any character is not 0 to 9, so
    ''' "12a" is cleared when i reaches 3 and "1,000" at the comma. Only characters are checked; the
    ''' range appears only in the status text.
    ''' </summary>
    Private Sub txtAcceleration_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAcceleration.KeyUp
        Dim i, j As Integer, NaN As Boolean
        ' The upper bound is read once. After a clear, the loop runs on over an empty string,
        ' where Mid returns "" and matches no digit.
        For i = 1 To Len(txtAcceleration.Text)
            NaN = False
            For j = 0 To 9
                ' Str puts a leading space before a non-negative number, so Right(Str(j), 1) is
                ' the bare digit. NaN becomes True when the character matches one.
                If Mid(txtAcceleration.Text, i, 1) = Microsoft.VisualBasic.Right(Str(j), 1) Then NaN = True : Exit For
            Next j
            If NaN = False Then txtAcceleration.Text = ""
        Next i
    End Sub

    ''' <summary>
    ''' Checking the option runs optAcceleration_CheckedChanged, which hides the other fields and
    ''' shows the range.
    ''' </summary>
    Private Sub txtAcceleration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAcceleration.Click
        optAcceleration.Checked = True
    End Sub

    ''' <summary>
    ''' Same steps as the acceleration handler, for group 2 with its own range text.
    ''' </summary>
    Private Sub optBaseSpeed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBaseSpeed.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 2)
            lblStatusBar.Text = "Base speed steps/sec (1 to 5,000)"
            If Not txtBaseSpeed.Visible Then txtBaseSpeed.Visible = True
            txtBaseSpeed.Focus()
            If Len(txtBaseSpeed.Text) <> 0 Then
                txtBaseSpeed.SelectionStart = 0
                txtBaseSpeed.SelectionLength = Len(txtBaseSpeed.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes a click on the box through optBaseSpeed_CheckedChanged.
    ''' </summary>
    Private Sub txtBaseSpeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseSpeed.Click
        optBaseSpeed.Checked = True
    End Sub

    ''' <summary>
    ''' Same digit-only filter as txtAcceleration_KeyUp, applied to the base-speed box.
    ''' </summary>
    Private Sub txtBaseSpeed_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBaseSpeed.KeyUp
        Dim i, j As Integer, NaN As Boolean
        For i = 1 To Len(txtBaseSpeed.Text)
            NaN = False
            For j = 0 To 9
                If Mid(txtBaseSpeed.Text, i, 1) = Microsoft.VisualBasic.Right(Str(j), 1) Then NaN = True : Exit For
            Next j
            If NaN = False Then txtBaseSpeed.Text = ""
        Next i
    End Sub

    ''' <summary>
    ''' Same steps as the acceleration handler, for group 3 with its own range text.
    ''' </summary>
    Private Sub optMaxSpeed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMaxSpeed.CheckedChanged
        If sender.Checked Then
            DisplayValues(False, 3)
            lblStatusBar.Text = "Max speed steps/sec (1 to 50,000)"
            If Not txtMaxSpeed.Visible Then txtMaxSpeed.Visible = True
            txtMaxSpeed.Focus()
            If Len(txtMaxSpeed.Text) <> 0 Then
                txtMaxSpeed.SelectionStart = 0
                txtMaxSpeed.SelectionLength = Len(txtMaxSpeed.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes a click on the box through optMaxSpeed_CheckedChanged.
    ''' </summary>
    Private Sub txtMaxSpeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxSpeed.Click
        optMaxSpeed.Checked = True
    End Sub

#End Region

End Class
