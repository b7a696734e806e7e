' Handles the main form's analog position, thumbwheel index, parameter read-back and program
' editing controls. Each device command goes out on SerialPort1 as "@" plus Axis plus the selected
' channel (xORy) plus a command code and a carriage return. Handlers that talk to the device first
' check Connected and show Communications.NotConnectedMessage when it is false. Read-back sends a
' query, waits with Pause, then reads the reply with Communications.ReceiveAscii, so each wait
' must come before its read. Program editing works on the "Program" table of dsProgram, which is
' bound to dgView; each edit sets NeedToSave, and add, insert and delete also call UpdateAddress.
Imports System.Text.RegularExpressions


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Thumbwheel Commands
    Private Sub cmdAnalogPositionHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalogPositionHigh.Click
        Dim n As Int16

        ' Val reads only the leading numeric part of the text. A value outside 0 to 65535 resets
        ' the box to the nearest limit and returns without sending anything.
        If Val(txtAnalogPositionHigh.Text) < 0 Then
            MsgBox("Warning: The Analog Position High lower limit is 0", MsgBoxStyle.Exclamation)
            txtAnalogPositionHigh.Text = 0
            Exit Sub
        ElseIf Val(txtAnalogPositionHigh.Text) > 65535 Then
            MsgBox("Warning: The Analog Position High upper limit is 65,535", MsgBoxStyle.Exclamation)
            txtAnalogPositionHigh.Text = 65535
            Exit Sub
        ElseIf Val(txtAnalogPositionLow.Text) > Val(txtAnalogPositionHigh.Text) Then
            MsgBox("Warning: The Analog Position Lower Limit must be less than the Analog Position Upper Limit", MsgBoxStyle.Exclamation)
            txtAnalogPositionLow.Text = txtAnalogPositionHigh.Text
        End If

        If Connected = False Then
            ' The not-connected message appears only when the button with this caption raised the
            ' event. The Leave handler passes the text box as sender, so leaving the box while
            ' disconnected exits silently.
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Position Upper Limit" Then
                Communications.NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' The "}" command header is written first, then the digits one character at a time, then a
        ' carriage return. For example, "1200" goes out as the header, then '1', '2', '0', '0',
        ' then CR.
        SerialPort1.Write("@" + Axis + xORy + "}")
        For n = 1 To Len(txtAnalogPositionHigh.Text)
            SerialPort1.Write(Mid(txtAnalogPositionHigh.Text, n, 1))
        Next
        SerialPort1.Write(vbCr)
    End Sub

    Private Sub txtAnalogPositionHigh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnalogPositionHigh.TextChanged
        suppress(sender, 5, False)
        ' Only zero to five digits are accepted. A sign, a sixth digit or any other character
        ' blanks the whole box.
        If Not Regex.IsMatch(txtAnalogPositionHigh.Text, "^\d{0,5}$") Then txtAnalogPositionHigh.Text = ""
    End Sub

    Private Sub txtAnalogPositionHigh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnalogPositionHigh.Leave
        ' Reuses the button handler, so leaving the box sends the value when connected and applies
        ' the same range checks.
        cmdAnalogPositionHigh_Click(txtAnalogPositionHigh, New System.EventArgs)
    End Sub


    Private Sub cmdSetAnalogPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetAnalogPosition.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' The checked option on the form is tested here, not the device's state, so the option
        ' must be set before a move is allowed.
        If optAnalogPositionOn.Checked = False Then
            MsgBox("The Analog Position option is not enabled", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The "P" command is sent first and "G" follows after a 0.1 second pause. The thumbwheel
        ' index move below uses the same pattern with "N".
        SerialPort1.Write("@" + Axis + xORy + "P" + vbCr)
        Pause(0.1)
        SerialPort1.Write("@" + Axis + xORy + "G" + vbCr)
    End Sub

    Private Sub cmdStopHard4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard4.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' The "." command for this channel, the same stop that cmdStopHard5 sends.
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
    End Sub

    Private Sub optThumbwheelOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOn.Click
        If Connected = False Then
            ' Clicking the option while disconnected unchecks it again, so the form does not show
            ' a setting the device never received.
            optThumbwheelOn.Checked = False
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' "/1" turns the thumbwheel index on and "/0" turns it off.
        SerialPort1.Write("@" + Axis + xORy + "/1" + vbCr)
    End Sub

    Private Sub optThumbwheelOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optThumbwheelOff.Click
        If Connected = False Then
            optThumbwheelOff.Checked = False
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" + Axis + xORy + "/0" + vbCr)
    End Sub

    Private Sub cmdThumbwheelIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThumbwheelIndex.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If optThumbwheelOn.Checked = False Then
            MsgBox("The Thubwheel Index option is not enabled", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        SerialPort1.Write("@" + Axis + xORy + "N" + vbCr)
        Pause(0.1)
        SerialPort1.Write("@" + Axis + xORy + "G" + vbCr)
    End Sub

    Private Sub cmdStopHard5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopHard5.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
    End Sub

    Private Sub cmdVerifyParameters2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParameters2.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        Dim s As String
        ' The "VF" query goes first. A reply starting with "1" ends the routine before any label
        ' or option is touched.
        SerialPort1.Write("@" + Axis + xORy + "VF" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        If Strings.Left(s, 1) = "1" Then Exit Sub
        MouseHourglass()
        ' Each label is reset to its bare prefix because the replies below are appended to it.
        lblAxis2.Text = "Axis: " + xORy
        lblAnalogSpeedLower.Text = "Analog Speed Lower: "
        lblAnalogSpeed.Text = "Analog Speed: "
        lblAnalogSpeedUpper.Text = "Analog Speed Upper: "
        lblAnalogPositionLower.Text = "Analog Position Lower: "
        lblAnalogPosition.Text = "Analog Position: "
        lblAnalogPositionUpper.Text = "Analog Position Upper: "
        lblThumbwheelIndex.Text = "Thumbwheel Index: "

        ' Channel X reports input 1 and any other channel reports input 2.
        If xORy = "X" Then
            Label4.Text = "Input 1 is used for this function"
            Label5.Text = "Input 1 is used for this function"
        Else
            Label4.Text = "Input 2 is used for this function"
            Label5.Text = "Input 2 is used for this function"
        End If

        ' Leftover data is drained so that each following read gets the reply to its own query.
        If Communications.BufferHasData Then Communications.ReceiveAscii()
        SerialPort1.Write("@" + Axis + xORy + "V;" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        ' Only a first character of "0" or "1" changes the options; any other reply leaves both as
        ' they were.
        If Strings.Left(s, 1) = "0" Then optAnalogSpeedOff.Checked = True
        If Strings.Left(s, 1) = "1" Then optAnalogSpeedOn.Checked = True

        SerialPort1.Write("@" + Axis + xORy + "V:" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        If Strings.Left(s, 1) = "0" Then optAnalogPositionOff.Checked = True
        If Strings.Left(s, 1) = "1" Then optAnalogPositionOn.Checked = True

        SerialPort1.Write("@" + Axis + xORy + "V/" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        If Strings.Left(s, 1) = "0" Then optThumbwheelOff.Checked = True
        If Strings.Left(s, 1) = "1" Then optThumbwheelOn.Checked = True

        SerialPort1.Write("@" + Axis + xORy + "V[" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        lblAnalogSpeedLower.Text = lblAnalogSpeedLower.Text & s
        ' Drops the last character of the reply, e.g. "500" plus terminator gives "500". The label
        ' keeps the full reply. An empty reply leaves the box empty.
        txtAnalogSpeedLow.Text = Strings.Left(s, Math.Max(Len(s) - 1, 0))

        ' This check relies on the "V;" reply read above, so that query must stay before this one.
        ' A disabled feature is not queried and shows "Not Enabled".
        If optAnalogSpeedOn.Checked Then
            SerialPort1.Write("@" + Axis + xORy + "VM" + vbCr)
            Pause(0.05)
            s = Communications.ReceiveAscii
        Else
            s = "Not Enabled"
        End If
        lblAnalogSpeed.Text = lblAnalogSpeed.Text & s

        SerialPort1.Write("@" + Axis + xORy + "V]" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        lblAnalogSpeedUpper.Text = lblAnalogSpeedUpper.Text & s
        ' The same trimming as the lower speed limit: the label keeps the whole reply and the box
        ' drops the last character.
        txtAnalogSpeedHigh.Text = Strings.Left(s, Math.Max(Len(s) - 1, 0))

        SerialPort1.Write("@" + Axis + xORy + "V{" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        lblAnalogPositionLower.Text = lblAnalogPositionLower.Text & s
        txtAnalogPositionLow.Text = Strings.Left(s, Math.Max(Len(s) - 1, 0))

        ' Depends on the "V:" reply read earlier in the same way.
        If optAnalogPositionOn.Checked Then
            SerialPort1.Write("@" + Axis + xORy + "VZ" + vbCr)
            Pause(0.05)
            s = Communications.ReceiveAscii
        Else
            s = "Not Enabled"
        End If
        lblAnalogPosition.Text = lblAnalogPosition.Text & s

        SerialPort1.Write("@" + Axis + xORy + "V}" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        lblAnalogPositionUpper.Text = lblAnalogPositionUpper.Text & s
        txtAnalogPositionHigh.Text = Strings.Left(s, Math.Max(Len(s) - 1, 0))

        ' Depends on the "V/" reply read earlier.
        If optThumbwheelOn.Checked Then
            SerialPort1.Write("@" + Axis + xORy + "VN" + vbCr)
            Pause(0.05)
            s = Communications.ReceiveAscii
        Else
            s = "Not Enabled"
        End If
        lblThumbwheelIndex.Text = lblThumbwheelIndex.Text & s

        ' The "V+" reply sets the direction: "0" checks optCCW1, "1" checks optCW1, and anything
        ' else leaves both unchanged.
        SerialPort1.Write("@" + Axis + xORy + "V+" + vbCr)
        Pause(0.05)
        s = Communications.ReceiveAscii
        If Strings.Left(s, 1) = "0" Then optCCW1.Checked = True
        If Strings.Left(s, 1) = "1" Then optCW1.Checked = True
        MouseNormal()
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        ElseIf dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("The program is empty.", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf CodeOKToSend = False Then
            ' CodeOKToSend decides. MemorySize appears only in the message text.
            MsgBox("The program size exceeds available memory.  The program cannot be sent until total memory usage is reduced to " & MemorySize & " bytes or less.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Any channel value other than X or Y falls back to X before the send form opens.
        If xORy <> "X" And xORy <> "Y" Then xORy = "X"
        ' Both channels are stopped before the send form is shown.
        SerialPort1.Write("@" + Axis + "X" + "." + vbCr)
        SerialPort1.Write("@" + Axis + "Y" + "." + vbCr)
        frmSend.Show()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' The channel is stopped before the view form opens.
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
        frmView.Show()
    End Sub


    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        Dim Result As Int16

        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        ElseIf NeedToSave = True Then
            Result = MsgBox("Warning: The current program has not been saved." & vbCr & _
                            "Click Yes to to save or No to loose your changes.", (MsgBoxStyle.YesNo) + (MsgBoxStyle.Critical) + (MsgBoxStyle.Question))
            ' Yes saves and returns without uploading, so Upload must be clicked again. No
            ' continues and discards the unsaved changes.
            If Result = MsgBoxResult.Yes Then
                cmdSave_Click(cmdUpload, New System.EventArgs)
                Exit Sub
            End If
        End If

        ' The blank.smc template is copied over temp.mdb and its Main table is loaded as
        ' "Program". This gives an empty table, bound to the grid, for the uploaded lines.
        dsProgram = New DataSet
        Source = My.Application.Info.DirectoryPath() + "\blank.smc"
        Dest = My.Application.Info.DirectoryPath() + "\temp.mdb"
        FileCopy(Source, Dest)
        ProgramName = My.Application.Info.DirectoryPath() + "\temp.mdb"
        dbSource = "Data Source = " + ProgramName
        conProgram.ConnectionString = dbProvider + dbSource
        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New OleDb.OleDbDataAdapter(SQL, conProgram)
        daProgram.Fill(dsProgram, "Program")
        conProgram.Close()
        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"
        lblCurrentFile.Text = ProgramName

        ' The channel is stopped before UploadProgram reads the stored program.
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
        UploadProgram()
        ' Set to true because the uploaded program exists only in the temporary file.
        NeedToSave = True
        dgView.ClearSelection()
        ' The new-row placeholder is selected and scrolled into view, so a later Add lands at the
        ' end.
        dgView.Rows(dgView.NewRowIndex).Selected = True
        dgView.FirstDisplayedScrollingRowIndex = dgView.NewRowIndex
    End Sub

    Private Sub cmdEnableAutostart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnableAutostart.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' Stop, then a 0.5 second wait, then "U1". Disable autostart sends "U0" and Run sends "R0"
        ' in the same way.
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
        Pause(0.5)
        SerialPort1.Write("@" + Axis + xORy + "U1" + vbCr)
    End Sub

    Private Sub cmdDisableAutostart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisableAutostart.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
        Pause(0.5)
        SerialPort1.Write("@" + Axis + xORy + "U0" + vbCr)
    End Sub

    Private Sub cmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRun.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" + Axis + xORy + "." + vbCr)
        Pause(0.5)
        SerialPort1.Write("@" + Axis + xORy + "R0" + vbCr)
    End Sub

    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        If Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' This stop has no channel letter, and it is sent twice 0.2 seconds apart.
        SerialPort1.Write("@" + Axis + "." + vbCr)
        Pause(0.2)
        SerialPort1.Write("@" + Axis + "." + vbCr)
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        frmCommands.Text = "Add Command"
        ResetfrmCommands()
        frmCommands.ShowDialog()
        ' An empty CommandToAdd means the dialog was closed without choosing a command.
        If CommandToAdd = "" Then Exit Sub
        Add_Command(CommandToAdd, CommentToAdd)
        UpdateAddress()
        NeedToSave = True
        dgView.ClearSelection()
        dgView.Rows(dgView.NewRowIndex).Selected = True
        dgView.FirstDisplayedScrollingRowIndex = dgView.NewRowIndex
    End Sub

    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot change empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' Exactly one selected row is required. Its cells 2 and 4 and its index are passed to
            ' Change_Command. Any exception during the change shows the same selection prompt.
            If dgView.SelectedRows.Count = 1 Then
                For Each Row As DataGridViewRow In dgView.SelectedRows
                    ResetfrmCommands()
                    Change_Command(Row.Cells(2).Value, Row.Cells(4).Value, Row.Index)
                    NeedToSave = True
                Next
            Else
                MsgBox("Please select a program line to change.", MsgBoxStyle.Exclamation)
                Return
            End If
        Catch ex As Exception
            MsgBox("Please select a program line to change.", MsgBoxStyle.Exclamation)
            Return
        End Try
    End Sub

    Private Sub cmdInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsert.Click
        Dim i As Int16            'row number

        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Use Add to insert line into empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        frmCommands.Text = "Insert Command"
        ResetfrmCommands()
        frmCommands.ShowDialog()
        ' The dialog runs before the selection is checked, so a missing selection is reported only
        ' after a command has been chosen.
        If CommandToAdd <> "" Then
            If dgView.SelectedRows.Count = 1 Then
                ' With exactly one row selected, the loop only picks up that row's index; the new
                ' command goes in before it.
                For Each Row As DataGridViewRow In dgView.SelectedRows
                    i = Row.Index
                Next
                Insert_Command(CommandToAdd, CommentToAdd, i)
                UpdateAddress()
                NeedToSave = True
            Else
                MsgBox("Please select a program line to insert before.", MsgBoxStyle.Exclamation)
                Return
            End If
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Index As Int16          'row number

        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot delete line from empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The new-row placeholder is excluded because it has no DataRow behind it.
        If dgView.SelectedRows.Count = 1 AndAlso Not dgView.SelectedRows(0).IsNewRow Then
            For Each Row As DataGridViewRow In dgView.SelectedRows
                Index = Row.Index
            Next

            Dim RowToRemove As DataRow
            ' The grid row index is used as the table row index, which holds only while the grid
            ' shows rows in table order.
            RowToRemove = dsProgram.Tables("Program").Rows(Index)
            dsProgram.Tables("Program").Rows.Remove(RowToRemove)
            ' Addresses are recomputed after the removal so that later rows close the gap.
            UpdateAddress()
            NeedToSave = True
        Else
            MsgBox("Please select a program line to delete.", MsgBoxStyle.Exclamation)
            Return
        End If
    End Sub

End Class
