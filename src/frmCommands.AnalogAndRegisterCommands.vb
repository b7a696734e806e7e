' Drives the command form's options for output timing, analog position, indexing on the fly,
' registration, ASCII sending and user registers. Checking an option calls DisplayValues with that
' option's own number and puts a hint in lblStatusBar. Options that take a value also reveal their
' entry box, focus it and select any existing text so typing replaces it. Clicking an entry box
' checks its option, which routes back through the same CheckedChanged path. KeyUp handlers keep
' the numeric boxes digit-only by clearing the whole box once any non-digit appears, and the user
' register options share SelectRegisterCommand and one regex filter instead of per-control copies.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    '***************************************************************************
    '* Handles text box for optOutputPosition
    '***************************************************************************
    Private Sub txtOutputPosition_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtOutputPosition.Click

        ' Setting Checked on a radio button that is already checked raises no CheckedChanged, so
        ' repeated clicks in the box leave its text and caret alone.
        optOutputPosition.Checked = True

    End Sub

    '***************************************************************************
    '* Clears txtOutputPosition when it holds a character that is not a digit.
    '***************************************************************************
    Private Sub txtOutputPosition_KeyUp( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtOutputPosition.KeyUp

        Dim i As Integer
        Dim NumberExists As Boolean
        Dim Number As Integer
        Dim TextBoxLength As Integer

        ' The length is read once before the loop. After a clear, Mid past the end returns an
        ' empty string, which matches no digit, so the remaining passes only clear the already
        ' empty box again. An empty box skips the loop and is left as it is.
        TextBoxLength = Len(txtOutputPosition.Text)

        For i = 1 To TextBoxLength
            NumberExists = False
            For Number = 0 To 9
                ' Str puts a leading space before non-negative numbers, so Str(7) is " 7" and
                ' Right(..., 1) yields "7". Tracing "12a": "1" and "2" each find a match, but "a"
                ' matches none of 0 to 9, so NumberExists stays False and the box is cleared.
                If Mid(txtOutputPosition.Text, i, 1) = _
                Strings.Right(Str(Number), 1) Then
                    NumberExists = True
                    Exit For
                End If
            Next

            If NumberExists = False Then
                txtOutputPosition.Text = ""
            End If

        Next

    End Sub

    '***************************************************************************
    '* Handles field for optStepsBetweenOutputs.
    '***************************************************************************
    Private Sub optStepsBetweenOutputs_CheckedChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optStepsBetweenOutputs.CheckedChanged

        ' CheckedChanged fires for the option being unchecked as well as for the one being
        ' checked. sender.Checked is late-bound on Object and limits the work to the newly checked
        ' option.
        If sender.Checked Then
            ' Each value option passes its own number here (6 for this one; 7, 3, 4, 8 and 9 for
            ' the others), while the options that take no value pass 0.
            DisplayValues(False, 6)
            lblStatusBar.Text = "Output turns on again after this many steps. " & _
            "(0 to 65535)"
            ' The box must be visible before Focus, because Control.Focus has no effect on a
            ' hidden control.
            If txtStepsBetweenOutputs.Visible = False Then
                txtStepsBetweenOutputs.Visible = True
            End If
            txtStepsBetweenOutputs.Focus()
            ' Selecting the whole text lets the next keystroke replace the earlier value. With
            ' "500" in the box, SelectionStart 0 and SelectionLength 3 cover all three characters.
            ' An empty box needs no selection.
            If Len(txtStepsBetweenOutputs.Text) <> 0 Then
                txtStepsBetweenOutputs.SelectionStart = 0
                txtStepsBetweenOutputs.SelectionLength = _
                Len(txtStepsBetweenOutputs.Text)
            End If
        End If

    End Sub

    '***************************************************************************
    '* Handles potential problems with the text box for optStepsBetweenOutputs.
    '***************************************************************************
    Private Sub txtStepsBetweenOutputs_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtStepsBetweenOutputs.Click

        ' Checking the option runs optStepsBetweenOutputs_CheckedChanged, which focuses this box
        ' and selects its text. When the option is already checked, nothing further happens.
        optStepsBetweenOutputs.Checked = True

    End Sub

    '***************************************************************************
    '* Clears txtStepsBetweenOutputs when it holds a character that is not a
    '* digit.
    '***************************************************************************
    Private Sub txtStepsBetweenOutputs_KeyUp( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtStepsBetweenOutputs.KeyUp

        Dim i As Integer
        Dim NumberExists As Boolean
        Dim Number As Integer
        Dim TextBoxLength As Integer

        ' Same scan as txtOutputPosition_KeyUp. KeyUp runs after the key has changed the text, so
        ' the character just typed is included in the scan.
        TextBoxLength = Len(txtStepsBetweenOutputs.Text)

        For i = 1 To TextBoxLength
            NumberExists = False
            For Number = 0 To 9
                If Mid(txtStepsBetweenOutputs.Text, i, 1) = _
                Strings.Right(Str(Number), 1) Then
                    NumberExists = True
                    Exit For
                End If
            Next

            If NumberExists = False Then
                ' Clearing drops every digit typed so far, not only the offending character, so
                ' "4x" becomes "".
                txtStepsBetweenOutputs.Text = ""
            End If

        Next

    End Sub

    '***************************************************************************
    '* Handles field for optNumberOfOutputs.
    '***************************************************************************
    Private Sub optNumberOfOutputs_CheckedChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optNumberOfOutputs.CheckedChanged

        ' The 0 to 255 range is shown only as a hint. The KeyUp filter below accepts any run of
        ' digits, so 300 stays in the box.
        If sender.Checked Then
            DisplayValues(False, 7)
            lblStatusBar.Text = "Output turns on this many times. " & _
            "(0 to 255)"
            If txtNumberOfOutputs.Visible = False Then
                txtNumberOfOutputs.Visible = True
            End If
            ' Focus follows the Visible check, as in the other handlers; reversing the two would
            ' leave focus where it was.
            txtNumberOfOutputs.Focus()
            If Len(txtNumberOfOutputs.Text) <> 0 Then
                txtNumberOfOutputs.SelectionStart = 0
                txtNumberOfOutputs.SelectionLength = _
                Len(txtNumberOfOutputs.Text)
            End If
        End If

    End Sub

    '***************************************************************************
    '* Handles potential problems with the text box for optNumberOfOutputs.
    '***************************************************************************
    Private Sub txtNumberOfOutputs_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtNumberOfOutputs.Click

        optNumberOfOutputs.Checked = True

    End Sub

    '***************************************************************************
    '* Clears txtNumberOfOutputs when it holds a character that is not a digit.
    '***************************************************************************
    Private Sub txtNumberOfOutputs_KeyUp( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtNumberOfOutputs.KeyUp

        Dim i As Integer
        Dim NumberExists As Boolean
        Dim Number As Integer
        Dim TextBoxLength As Integer

        TextBoxLength = Len(txtNumberOfOutputs.Text)

        For i = 1 To TextBoxLength
            NumberExists = False
            For Number = 0 To 9
                If Mid(txtNumberOfOutputs.Text, i, 1) = _
                Strings.Right(Str(Number), 1) Then
                    NumberExists = True
                    Exit For
                End If
            Next

            If NumberExists = False Then
                txtNumberOfOutputs.Text = ""
            End If

        Next

    End Sub

    '***************************************************************************
    '* Handles the AS{F0} command.
    '***************************************************************************
    Private Sub optAnalogPositionOff_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optAnalogPositionOff.Click

        ' This handler uses Click rather than CheckedChanged, so it reacts only to user clicks;
        ' setting optAnalogPositionOff.Checked from code does not run it. The option takes no
        ' value, hence 0.
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Disable analog position readings."
        End If

    End Sub

    '***************************************************************************
    '* Handles the AS{F1} command.
    '***************************************************************************
    Private Sub optAnalogPositionOn_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optAnalogPositionOn.Click

        ' A click on an already checked option still raises Click, so the status text is written
        ' again each time.
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Enable anaolg position readings."
        End If

    End Sub

    '***************************************************************************
    '* Handles the AS{F2} command.
    '***************************************************************************
    Private Sub optSetAnalogPosition_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optSetAnalogPosition.Click

        ' No entry box is revealed here, so focus stays on the option itself.
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Go to position based on analog input"
        End If

    End Sub

    '***************************************************************************
    '* Handles field for optAnalogPositionLow.
    '***************************************************************************
    Private Sub optAnalogPositionLow_CheckedChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optAnalogPositionLow.CheckedChanged

        If sender.Checked Then
            DisplayValues(False, 3)
            lblStatusBar.Text = "This is the lower limit of the analog position. " & _
            "(0 to 65535)"
            If txtAnalogPositionLow.Visible = False Then
                txtAnalogPositionLow.Visible = True
            End If
            txtAnalogPositionLow.Focus()
            If Len(txtAnalogPositionLow.Text) <> 0 Then
                txtAnalogPositionLow.SelectionStart = 0
                txtAnalogPositionLow.SelectionLength = _
                Len(txtAnalogPositionLow.Text)
            End If
        End If

    End Sub

    '***************************************************************************
    '* Handles potential problems with the text box for optAnalogPositionLow.
    '***************************************************************************
    Private Sub txtAnalogPositionLow_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtAnalogPositionLow.Click

        optAnalogPositionLow.Checked = True

    End Sub

    '***************************************************************************
    '* Clears txtAnalogPositionLow when it holds a character that is not a
    '* digit.
    '***************************************************************************
    Private Sub txtAnalogPositionLow_KeyUp( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtAnalogPositionLow.KeyUp

        Dim i As Integer
        Dim NumberExists As Boolean
        Dim Number As Integer
        Dim TextBoxLength As Integer

        ' Each box has its own copy of this digit scan. The register boxes further down use one
        ' regex handler that gives the same result for the characters 0 to 9.
        TextBoxLength = Len(txtAnalogPositionLow.Text)

        For i = 1 To TextBoxLength
            NumberExists = False
            For Number = 0 To 9
                If Mid(txtAnalogPositionLow.Text, i, 1) = _
                Strings.Right(Str(Number), 1) Then
                    NumberExists = True
                    Exit For
                End If
            Next

            If NumberExists = False Then
                txtAnalogPositionLow.Text = ""
            End If

        Next

    End Sub

    '***************************************************************************
    '* Handles field for optAnalogPositionHigh.
    '***************************************************************************
    Private Sub optAnalogPositionHigh_CheckedChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optAnalogPositionHigh.CheckedChanged

        If sender.Checked Then
            DisplayValues(False, 4)
            lblStatusBar.Text = "This is the upper limit of the analog " & _
            "position. (0 to 65535)"
            If txtAnalogPositionHigh.Visible = False Then
                txtAnalogPositionHigh.Visible = True
            End If
            txtAnalogPositionHigh.Focus()
            If Len(txtAnalogPositionHigh.Text) <> 0 Then
                txtAnalogPositionHigh.SelectionStart = 0
                txtAnalogPositionHigh.SelectionLength = _
                Len(txtAnalogPositionHigh.Text)
            End If
        End If

    End Sub

    '***************************************************************************
    '* Handles potential problems with the text box for optAnalogPositionHigh.
    '***************************************************************************
    Private Sub txtAnalogPositionHigh_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtAnalogPositionHigh.Click

        optAnalogPositionHigh.Checked = True

    End Sub

    '***************************************************************************
    '* Clears txtAnalogPositionHigh when it holds a character that is not a
    '* digit.
    '***************************************************************************
    Private Sub txtAnalogPositionHigh_KeyUp( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtAnalogPositionHigh.KeyUp

        Dim i As Integer
        Dim NumberExists As Boolean
        Dim Number As Integer
        Dim TextBoxLength As Integer

        ' Clearing on a single bad character also means a pasted value with a trailing space
        ' empties the box on the next key release.
        TextBoxLength = Len(txtAnalogPositionHigh.Text)

        For i = 1 To TextBoxLength
            NumberExists = False
            For Number = 0 To 9
                If Mid(txtAnalogPositionHigh.Text, i, 1) = _
                Strings.Right(Str(Number), 1) Then
                    NumberExists = True
                    Exit For
                End If
            Next

            If NumberExists = False Then
                txtAnalogPositionHigh.Text = ""
            End If

        Next

    End Sub

    '***************************************************************************
    '* Handles the IA{F0} command.
    '***************************************************************************
    Private Sub optIndexOnTheFlyOff_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optIndexOnTheFlyOff.Click

        ' Like the analog position options, the indexing pair reacts on Click and passes 0, since
        ' neither takes a value.
        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Disable indexing on the fly."
        End If

    End Sub

    '***************************************************************************
    '* Handles the IA{F1} command.
    '***************************************************************************
    Private Sub optIndexOnTheFlyOn_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optIndexOnTheFlyOn.Click

        If sender.Checked Then
            DisplayValues(False, 0)
            lblStatusBar.Text = "Enable indexing on the fly."
        End If

    End Sub

    '***************************************************************************
    '* Handles field for optRegistrationIndex.
    '***************************************************************************
    Private Sub optRegistrationIndex_CheckedChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optRegistrationIndex.CheckedChanged

        ' The hint gives 1 to 8388607, but the digit filter still lets 0 and longer numbers
        ' through.
        If sender.Checked Then
            DisplayValues(False, 8)
            lblStatusBar.Text = "Steps to move past registration input. " & _
            "(1 to 8388607)"
            If txtRegistrationIndex.Visible = False Then
                txtRegistrationIndex.Visible = True
            End If
            txtRegistrationIndex.Focus()
            If Len(txtRegistrationIndex.Text) <> 0 Then
                txtRegistrationIndex.SelectionStart = 0
                txtRegistrationIndex.SelectionLength = _
                Len(txtRegistrationIndex.Text)
            End If
        End If

    End Sub

    '***************************************************************************
    '* Handles potential problems with the text box for optRegistrationIndex.
    '***************************************************************************
    Private Sub txtRegistrationIndex_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtRegistrationIndex.Click

        ' Clicking the box routes through optRegistrationIndex_CheckedChanged, which also resets
        ' the status text to the range hint.
        optRegistrationIndex.Checked = True

    End Sub

    '***************************************************************************
    '* Clears txtRegistrationIndex when it holds a character that is not a
    '* digit.
    '***************************************************************************
    Private Sub txtRegistrationIndex_KeyUp( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtRegistrationIndex.KeyUp

        Dim i As Integer
        Dim NumberExists As Boolean
        Dim Number As Integer
        Dim TextBoxLength As Integer

        TextBoxLength = Len(txtRegistrationIndex.Text)

        For i = 1 To TextBoxLength
            NumberExists = False
            For Number = 0 To 9
                If Mid(txtRegistrationIndex.Text, i, 1) = _
                Strings.Right(Str(Number), 1) Then
                    NumberExists = True
                    Exit For
                End If
            Next

            If NumberExists = False Then
                txtRegistrationIndex.Text = ""
            End If

        Next

    End Sub

    '***************************************************************************
    '* Handles field for optAsciiSend.
    '***************************************************************************
    Private Sub optAsciiSend_CheckedChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optAsciiSend.CheckedChanged

        ' The 20-character limit appears here only in the status text.
        If sender.Checked Then
            DisplayValues(False, 9)
            lblStatusBar.Text = "Enter in characters (20 max) to send out " & _
            "of PCL602."
            If txtAsciiSend.Visible = False Then
                txtAsciiSend.Visible = True
            End If
            txtAsciiSend.Focus()
            If Len(txtAsciiSend.Text) <> 0 Then
                txtAsciiSend.SelectionStart = 0
                txtAsciiSend.SelectionLength = _
                Len(txtAsciiSend.Text)
            End If
        End If

    End Sub

    '***************************************************************************
    '* Handles potential problems with the text box for optAsciiSend.
    '***************************************************************************
    Private Sub txtAsciiSend_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtAsciiSend.Click

        optAsciiSend.Checked = True

    End Sub

#Region "User Register Commands"

    ''' <summary>
    ''' Shared by the register options: hides and clears the other values on this tab, then shows
    ''' this command's fields and brings focus to the first, as the other tabs' options do.
    ''' </summary>
    Private Sub SelectRegisterCommand(ByVal current As Byte, ByVal status As String, ByVal ParamArray fields() As Control)
        ' current is a Byte and goes straight to DisplayValues, in the same way as the numbers
        ' passed by the handlers above.
        DisplayValues(False, current)
        lblStatusBar.Text = status
        ' Text boxes are revealed through Visible and any other control through Enabled. For
        ' optIncUR, that shows txtIncUR and enables cbIncUR.
        For Each field As Control In fields
            If TypeOf field Is TextBox Then field.Visible = True Else field.Enabled = True
        Next
        ' fields(0) throws IndexOutOfRangeException when no control is passed. Every caller here
        ' passes at least one, and the first one gets focus, so list the text box first. Unlike
        ' the older handlers, existing text is not selected.
        fields(0).Focus()
    End Sub

    Private Sub optLoadUR1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLoadUR1.CheckedChanged
        ' sender.Checked is late-bound, as above. Unchecking also fires this handler, but then
        ' nothing is done.
        If sender.Checked Then SelectRegisterCommand(1, "Load User Register 1 with a value. (0 to 65535)", txtLoadUR1)
    End Sub

    Private Sub optLoadUR2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLoadUR2.CheckedChanged
        If sender.Checked Then SelectRegisterCommand(2, "Load User Register 2 with a value. (0 to 65535)", txtLoadUR2)
    End Sub

    Private Sub optLoadUR3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLoadUR3.CheckedChanged
        If sender.Checked Then SelectRegisterCommand(3, "Load User Register 3 with a value. (0 to 65535)", txtLoadUR3)
    End Sub

    Private Sub optLoadUR4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLoadUR4.CheckedChanged
        If sender.Checked Then SelectRegisterCommand(4, "Load User Register 4 with a value. (0 to 65535)", txtLoadUR4)
    End Sub

    Private Sub optIncUR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optIncUR.CheckedChanged
        ' txtIncUR comes first so it takes focus, and cbIncUR is enabled so the register can be
        ' picked.
        If sender.Checked Then SelectRegisterCommand(5, "Increment the chosen User Register by a value. (0 to 65535)", txtIncUR, cbIncUR)
    End Sub

    Private Sub optDecUR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDecUR.CheckedChanged
        If sender.Checked Then SelectRegisterCommand(6, "Decrement the chosen User Register by a value. (0 to 65535)", txtDecUR, cbDecUR)
    End Sub

    Private Sub optUREqual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optUREqual.CheckedChanged
        ' The comparison options pass only combo boxes, so both are enabled and the first one,
        ' cbUR1Equal, gets focus.
        If sender.Checked Then SelectRegisterCommand(7, "If the first User Register equals the second, execute the next line.", cbUR1Equal, cbUR2Equal)
    End Sub

    Private Sub optURGreater_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optURGreater.CheckedChanged
        If sender.Checked Then SelectRegisterCommand(8, "If the first User Register is greater than the second, execute the next line.", cbUR1Greater, cbUR2Greater)
    End Sub

    Private Sub optURLess_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optURLess.CheckedChanged
        If sender.Checked Then SelectRegisterCommand(9, "If the first User Register is less than the second, execute the next line.", cbUR1Less, cbUR2Less)
    End Sub

    ''' <summary>
    ''' Clicking a command's box or combo box checks its option, as on the other tabs.
    ''' </summary>
    Private Sub txtLoadUR1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoadUR1.Click
        optLoadUR1.Checked = True
    End Sub

    Private Sub txtLoadUR2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoadUR2.Click
        optLoadUR2.Checked = True
    End Sub

    Private Sub txtLoadUR3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoadUR3.Click
        optLoadUR3.Checked = True
    End Sub

    Private Sub txtLoadUR4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoadUR4.Click
        optLoadUR4.Checked = True
    End Sub

    ''' <summary>
    ''' One handler listens to both the text box and the combo box, so clicking either checks
    ''' optIncUR.
    ''' </summary>
    Private Sub txtIncUR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIncUR.Click, cbIncUR.Click
        optIncUR.Checked = True
    End Sub

    Private Sub txtDecUR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDecUR.Click, cbDecUR.Click
        optDecUR.Checked = True
    End Sub

    ''' <summary>
    ''' Either combo box checks optUREqual. If it is already checked, no CheckedChanged follows and
    ''' focus stays on the clicked box.
    ''' </summary>
    Private Sub cbUR1Equal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUR1Equal.Click, cbUR2Equal.Click
        optUREqual.Checked = True
    End Sub

    Private Sub cbUR1Greater_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUR1Greater.Click, cbUR2Greater.Click
        optURGreater.Checked = True
    End Sub

    Private Sub cbUR1Less_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUR1Less.Click, cbUR2Less.Click
        optURLess.Checked = True
    End Sub

    ''' <summary>
    ''' Same digit-only filter as the other tabs: a single non-digit clears the whole box.
    ''' </summary>
    Private Sub txtLoadUR1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoadUR1.KeyUp, txtLoadUR2.KeyUp, txtLoadUR3.KeyUp, txtLoadUR4.KeyUp, txtIncUR.KeyUp, txtDecUR.KeyUp
        ' One handler serves six boxes because sender is whichever box raised KeyUp. ^\d*$ matches
        ' the empty string, so an empty box is kept. \d in .NET also matches non-ASCII decimal
        ' digits, which the Str-based scans above reject. "120" passes, while "12a" clears the
        ' box.
        If Not System.Text.RegularExpressions.Regex.IsMatch(sender.Text, "^\d*$") Then sender.Text = ""
    End Sub

#End Region

End Class
