' Handles the main form's file, print and menu commands for an editor of motion-controller
' programs. Programs are .mdb database files read and written over OLE DB through the shared
' connection conProgram into dsProgram. The "Program" table in dsProgram backs the dgView grid:
' New and Open fill it, Save copies a blank template and re-inserts the grid rows, and Print pages
' through the table using PrintNextRow as its cursor between page events. Most menu items forward
' to the button handlers. Controller commands are text lines written to SerialPort1, built from
' Axis and xORy and ended with a carriage return, and the Connected flag gates the menu commands
' that talk to the unit.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Programming
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        ' Starts a new program by copying the blank.smc template over temp.mdb in the application
        ' folder and loading its Main table. The file label then shows the temp path, and Save
        ' asks for a real name through its own dialog.
        Dim cData As DataGridViewColumn
        Dim vbResponse As Short

#If Not ReleaseVersion Then      'check is release type
        ' In non-release builds each command first switches to tab 3 and gives the tab control
        ' focus.
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        'Check if need to save first
        If NeedToSave Then
            ' MsgBox returns 6 for Yes. Choosing Yes saves and then leaves without creating the
            ' new program, so the user has to pick New again. No falls through and discards the
            ' edits.
            vbResponse = CShort(MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo))
            If vbResponse = 6 Then 'yes pressed
                cmdSave_Click(cmdNew, New System.EventArgs())
                Exit Sub
            End If
        End If

        ' A fresh DataSet replaces the old one so Fill does not add to the previous program's
        ' rows.
        dsProgram = New DataSet

        'create a temporary program file
        Source = My.Application.Info.DirectoryPath & "\blank.smc"
        Dest = My.Application.Info.DirectoryPath & "\temp.mdb"
        ' FileCopy overwrites any existing temp.mdb, so each New starts from the unchanged
        ' template.
        FileCopy(Source, Dest)

        ProgramName = My.Application.Info.DirectoryPath & "\temp.mdb"
        dbSource = "Data Source = " & ProgramName
        ' dbProvider holds the provider part of the connection string and dbSource the file part;
        ' both must be set before Open.
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()

        'Fill the data set with the user data
        SQL = "SELECT * FROM Main"
        daProgram = New OleDb.OleDbDataAdapter(SQL, conProgram)
        daProgram.Fill(dsProgram, "Program")

        ' The connection is closed right after Fill, so the grid edits the disconnected DataSet,
        ' and nothing here writes back through daProgram.
        conProgram.Close()

        'Bind the Dataview to the dataset
        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"

        ' Column 0 is shown 50 wide, and columns 3 and 4 get fixed widths for the longer text;
        ' cmdOpen_Click repeats the same layout.
        cData = dgView.Columns(0)
        cData.Width = 50
        cData = dgView.Columns(1)
        ' Columns 1 and 2 get the narrowest width the grid allows. The table needs at least five
        ' columns or these indexes throw.
        cData.Width = cData.MinimumWidth
        cData = dgView.Columns(2)
        cData.Width = cData.MinimumWidth
        cData = dgView.Columns(3)
        cData.Width = 297
        cData = dgView.Columns(4)
        cData.Width = 365

        'update address numbers
        UpdateAddress()

        'change the file name
        lblCurrentFile.Text = ProgramName

    End Sub

    ''' <summary>
    ''' Loads a chosen .mdb or .bak file into the grid. The unsaved-changes prompt comes after the
    ''' file is picked, and Yes runs Save and abandons the open. Errors jump to Err_Handler, which
    ''' closes the connection.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click

        Dim vbResponse As Short
        Dim FileName As String
        Dim cData As DataGridViewColumn

        On Error GoTo Err_Handler

#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        openFD.InitialDirectory = My.Application.Info.DirectoryPath
        ' Clearing FileName keeps the dialog from proposing the last file.
        openFD.FileName = ""
        openFD.Filter = "Program Files (*.mdb)|*.mdb|Backup Files (*.bak)|*.bak|All Files (*.*)|*.*"
        If openFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        FileName = openFD.FileName
        If FileName = "" Then
            MsgBox("The selected file does not exist.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Check if need to save first
        If NeedToSave Then
            vbResponse = CShort(MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo))
            If vbResponse = 6 Then 'yes pressed
                cmdSave_Click(cmdOpen, New System.EventArgs())
                Exit Sub
            End If
        End If

        dsProgram = New DataSet
        ' ProgramName now points at the opened file itself, so the Save dialog later proposes that
        ' same file.
        ProgramName = FileName

        dbSource = "Data Source = " & ProgramName
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()

        'Fill the data set with the user data
        SQL = "SELECT * FROM Main"
        daProgram = New OleDb.OleDbDataAdapter(SQL, conProgram)
        daProgram.Fill(dsProgram, "Program")

        conProgram.Close()

        'Bind the Dataview to the dataset
        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"

        cData = dgView.Columns(0)
        cData.Width = 50
        cData = dgView.Columns(1)
        cData.Width = cData.MinimumWidth
        cData = dgView.Columns(2)
        cData.Width = cData.MinimumWidth
        cData = dgView.Columns(3)
        cData.Width = 297
        cData = dgView.Columns(4)
        cData.Width = 365

        'update address numbers
        UpdateAddress()

        'change the file name and status
        lblCurrentFile.Text = ProgramName


        ' Selecting the grid's trailing new row and scrolling to it leaves the view at the end of
        ' the program, ready for appending.
        dgView.ClearSelection()
        dgView.Rows(dgView.NewRowIndex).Selected = True
        dgView.FirstDisplayedScrollingRowIndex = dgView.NewRowIndex

        Exit Sub

        'An unexpected error occurred.
Err_Handler:

        ' Error 70 gets its own write-protect message, and any other error shows its description.
        ' conProgram.Close is still called because the failure may come after Open.
        If Err.Number = 70 Then
            MsgBox("Disk is write protected - cannot open program file", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
        Else
            MsgBox("Open program file error: " & Err.Description)
        End If
        conProgram.Close()

    End Sub

    ''' <summary>
    ''' Public so New and Open can call it. It saves by copying blank.smc over the chosen file and
    ''' inserting each grid row into that file's Main table through a new connection, then clears
    ''' NeedToSave.
    ''' </summary>
    Public Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim vbResponse As Integer
        Dim n As Integer
        Dim cmdInsert As OleDb.OleDbCommand
        Dim RowsAffected As Integer
        Dim ex As Exception
#If Not ReleaseVersion Then      'check is release type
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        ' An empty Program table stops the save before the dialog appears.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("The program is empty.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
            Exit Sub
        End If

        'dialog
        saveFD.InitialDirectory = My.Application.Info.DirectoryPath
        saveFD.OverwritePrompt = True
        saveFD.Filter = "Program Files (*.mdb)|*.mdb"
        saveFD.FileName = ProgramName

        vbResponse = CInt(saveFD.ShowDialog())
        ' ShowDialog returns DialogResult.Cancel, value 2, when the user cancels, and nothing is
        ' copied then.
        If vbResponse = 2 Then Exit Sub

        'create a new program file
        FileCopy(My.Application.Info.DirectoryPath & "\blank.smc", saveFD.FileName)
        ProgramName = saveFD.FileName

        Try
            'add the rows
            conProgram = New OleDb.OleDbConnection
            dbSource = "Data Source = " & ProgramName
            conProgram.ConnectionString = dbProvider & dbSource
            conProgram.Open()
            ' The last grid row is the grid's new-row placeholder, so the loop stops at Count - 2.
            ' With three program lines, Count is 4 and n runs 0 to 2. Rows are read from the grid,
            ' not from dsProgram, so their on-screen order is what gets saved.
            For n = 0 To dgView.Rows.Count - 2
                ' The five positional ? markers are bound in the order the parameters are added,
                ' since OLE DB ignores the @Col names. Each cell value goes in as text through
                ' ToString.
                SQL = "INSERT INTO Main VALUES (?, ?, ?, ?, ?)"
                cmdInsert = New OleDb.OleDbCommand(SQL, conProgram)
                cmdInsert.Parameters.AddWithValue("@Col0", dgView.Rows(n).Cells(0).Value.ToString)
                cmdInsert.Parameters.AddWithValue("@Col1", dgView.Rows(n).Cells(1).Value.ToString)
                cmdInsert.Parameters.AddWithValue("@Col2", dgView.Rows(n).Cells(2).Value.ToString)
                cmdInsert.Parameters.AddWithValue("@Col3", dgView.Rows(n).Cells(3).Value.ToString)
                cmdInsert.Parameters.AddWithValue("@Col4", dgView.Rows(n).Cells(4).Value.ToString)
                RowsAffected = cmdInsert.ExecuteNonQuery()
            Next
            conProgram.Close()
            ' NeedToSave is cleared only after every insert succeeds; on an exception it keeps its
            ' value.
            NeedToSave = False

            'change the file name
            lblCurrentFile.Text = ProgramName

        Catch ex
            ' On failure the file keeps the template plus any rows inserted before the error, and
            ' ProgramName already names the new file.
            MessageBox.Show(ex.Message & " - " & ex.Source)
            conProgram.Close()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Prints the loaded program after the user confirms the print dialog; the rows come from
    ''' dsProgram, not from the grid.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim vbResponse As Integer

#If Not ReleaseVersion Then      'check is release type
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If

        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot change empty program", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'printer setup
        PrintDocument.DefaultPageSettings.Margins.Top = 25
        ' Page margins are in hundredths of an inch, so the top margin is a quarter inch and the
        ' others half an inch.
        PrintDocument.DefaultPageSettings.Margins.Left = 50
        PrintDocument.DefaultPageSettings.Margins.Right = 50
        PrintDocument.DefaultPageSettings.Margins.Bottom = 50
        ' Resetting PrintNextRow to 0 makes each print job start at the first row; PrintPage
        ' advances it between pages.
        PrintNextRow = 0

        vbResponse = CInt(PrintDialog.ShowDialog())
        If vbResponse = 2 Then Exit Sub

        ' Print raises PrintPage once per page until a handler sets HasMorePages to False.
        PrintDocument.Print()

    End Sub


    ''' <summary>
    ''' Draws one page: the title with today's date and time, the file name, the column heads, then
    ''' rows from PrintNextRow on until the next row would cross the bottom margin. Every page
    ''' repeats the headings.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        ' Despite its name, linesPerPage is the vertical step after each heading line, in
        ' hundredths of an inch. singleLine is the step after the column heads and after each data
        ' row.
        Dim linesPerPage As Integer = 20
        Dim singleLine As Integer = 17
        Dim titleFont As New Font("Arial", 12, FontStyle.Bold)
        Dim subTitleFont As New Font("Arial", 12, FontStyle.Italic)
        Dim colHeadFont As New Font("Arial", 11, FontStyle.Bold)
        Dim dataFont As New Font("Arial", 10, FontStyle.Regular)
        Dim count As Integer
        Dim leftMargin As Integer
        Dim topMargin As Integer

        ' The hourglass is set on every page, and MouseNormal runs only when the last page
        ' finishes.
        MouseHourglass()
        leftMargin = e.MarginBounds.Left
        topMargin = e.MarginBounds.Top

        'Print 1st heading
        e.Graphics.DrawString("Lanleto Automation PCL602 Program Listing - " & Today.ToString("MMM dd, yyyy") & ", " & TimeOfDay.ToString("hh:mm tt"), titleFont, System.Drawing.Brushes.Black, leftMargin, topMargin)
        topMargin = topMargin + linesPerPage

        'Print the file name
        e.Graphics.DrawString(ProgramName, subTitleFont, System.Drawing.Brushes.Black, leftMargin, topMargin)
        ' The extra step that follows leaves a blank line before the column heads. With a top
        ' margin of 25, the title is at 25, the file name at 45, the heads at 85 and the first
        ' data row at 102.
        topMargin = topMargin + linesPerPage

        'Print each line in the current file
        topMargin = topMargin + linesPerPage

        'column heads
        e.Graphics.DrawString("Line", colHeadFont, System.Drawing.Brushes.Black, leftMargin, topMargin)
        e.Graphics.DrawString("PCL602 Command", colHeadFont, System.Drawing.Brushes.Black, leftMargin + 45, topMargin)
        e.Graphics.DrawString("Command", colHeadFont, System.Drawing.Brushes.Black, leftMargin + 200, topMargin)
        e.Graphics.DrawString("Comments", colHeadFont, System.Drawing.Brushes.Black, leftMargin + 500, topMargin)
        topMargin = topMargin + singleLine

        ' Column 1 is not printed; columns 0, 2, 3 and 4 go under the four heads drawn above, at
        ' the same x offsets.
        For count = PrintNextRow To dsProgram.Tables("Program").Rows.Count - 1


            leftMargin = e.MarginBounds.Left

            e.Graphics.DrawString(dsProgram.Tables("Program").Rows(count).Item(0), dataFont, System.Drawing.Brushes.Black, leftMargin, topMargin)
            e.Graphics.DrawString(dsProgram.Tables("Program").Rows(count).Item(2), dataFont, System.Drawing.Brushes.Black, leftMargin + 45, topMargin)
            e.Graphics.DrawString(dsProgram.Tables("Program").Rows(count).Item(3), dataFont, System.Drawing.Brushes.Black, leftMargin + 200, topMargin)
            e.Graphics.DrawString(dsProgram.Tables("Program").Rows(count).Item(4), dataFont, System.Drawing.Brushes.Black, leftMargin + 500, topMargin)

            topMargin = topMargin + singleLine
            ' With a margin bottom of 1050, rows are drawn at 102, 119 and so on. They stop after
            ' the row at 1020, because 1037 + 17 passes 1050, so the first page holds 55 rows and
            ' the next page resumes at row 55.
            If topMargin + singleLine > e.MarginBounds.Bottom Then
                ' PrintNextRow carries the resume point to the next PrintPage call. Another page
                ' is requested even when no rows remain, so the bytes-used line is printed there.
                PrintNextRow = count + 1
                e.HasMorePages = True
                Exit Sub
            End If

        Next

        'print the total bytes used
        e.Graphics.DrawString(lblBytesUsed.Text, colHeadFont, System.Drawing.Brushes.Black, leftMargin, topMargin)

        e.HasMorePages = False
        MouseNormal()

    End Sub

    Private Sub cmdCalculator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCalculator.Click
        frmCalculator.Show()
    End Sub

    ''' <summary>
    ''' Sends the stop line twice with a Pause of 0.2 between. It opens the port for the call if
    ''' needed and leaves the port's open state as it found it.
    ''' </summary>
    Private Sub cmdStopProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopProgram.Click

        Dim portState As Short

        'The first byte of a powerup unit contains question mark.   Clear the serial receive buffer by reading with ReceiveAscii if there are characters in the receive buffer.

        If Not SerialPort1.IsOpen Then
            If OpenComport(BaudRate, Comport) = False Then
                MsgBox(ErrorMessage)
                Exit Sub
            End If
            ' portState records whether this handler opened the port. A value of 0 means it did
            ' and must close it at the end, and 1 means the port was already open and stays open.
            portState = 0
        Else
            portState = 1
        End If

        ' Any waiting bytes are read off through ReceiveAscii first, so leftover input does not
        ' stay in the buffer ahead of the unit's next reply.
        If SerialPort1.BytesToRead > 0 Then
            ReceiveAscii()
        End If

        SerialPort1.Write("@" & Axis & "." & CR)
        Call Pause(0.2)
        SerialPort1.Write("@" & Axis & "." & CR)

        If portState = 0 Then
            SerialPort1.Close()
        End If

    End Sub

    ''' <summary>
    ''' Drops any existing link and calls OpenAndConnect. On success it refreshes the connected
    ''' display and reads back parameters for whichever of tabs 0 to 2 is showing; other tabs get no
    ''' refresh here. On failure it closes the port, clears Connected and tells the user what to
    ''' check.
    ''' </summary>
    Private Sub Reconnect(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim blResp As Boolean

        MouseHourglass()

        'disconnect first
        If Connected = True Then
            mnuDisconnect_Click(cmdConnect, New System.EventArgs())
        End If

        'connect
        ErrorMessage = ""
        blResp = OpenAndConnect()

        'disp message
        If blResp Then
            If TabControl1.SelectedIndex = 0 Then
                ShowConnectedState()
                cmdVerifyParameters_Click(cmdConnect, New EventArgs())
            ElseIf TabControl1.SelectedIndex = 1 Then
                ShowConnectedState()
                cmdVerifyParameters1_Click(cmdConnect, New System.EventArgs())
            ElseIf TabControl1.SelectedIndex = 2 Then
                ShowConnectedState()
                cmdVerifyParameters2_Click(cmdConnect, New System.EventArgs())
            End If
        Else
            If ErrorMessage <> "" Then
                MsgBox(ErrorMessage)
            End If
            If SerialPort1.IsOpen Then SerialPort1.Close()
            Connected = False
            ShowConnectedState()
            msg = "The unit did not CONNECT.  " & vbCr & vbCr
            msg = msg & "Please check Axis Setting, Com Port Setting, Cables and Power."
            MsgBox(msg, MsgBoxStyle.Critical)
        End If
        MouseNormal()

    End Sub

    ''' <summary>
    ''' The menu handlers from here forward to the matching button handlers, passing the menu item
    ''' as sender.
    ''' </summary>
    Private Sub mnuNewProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewProgram.Click
        cmdNew_Click(mnuNewProgram, New System.EventArgs())
    End Sub

    Private Sub mnuOpenProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenProgram.Click
        cmdOpen_Click(mnuOpenProgram, New System.EventArgs())
    End Sub

    Private Sub mnuSaveProgramAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveProgramAs.Click
        cmdSave_Click(mnuSaveProgramAs, New System.EventArgs())
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        cmdPrint_Click(mnuPrint, New System.EventArgs())
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        cmdExit_Click(mnuExit, New System.EventArgs())
    End Sub

    Private Sub mnuConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConnect.Click
        Reconnect(mnuConnect, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Closes the port only when connected, but always resets each listed parameter label to its
    ''' caption and unchecks the listed option buttons, so no values read from the unit remain on
    ''' screen.
    ''' </summary>
    Private Sub mnuDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDisconnect.Click

        If Connected = True Then
            SerialPort1.Close()
            Connected = False
            ShowConnectedState()
        End If

        'button controls
        lblAcceleration.Text = "Acceleration"
        lblBaseSpeed.Text = "Base Speed"
        lblMaxSpeed.Text = "Max Speed"
        lblJogSpeed.Text = "Jog Speed"
        lblDirection.Text = "Direction"
        lblMotorCurrent.Text = "Motor Current"
        lblPosition.Text = "Step Position"
        lblEncoderPosition1.Text = "Encoder Position"
        lblErrorX.Text = "Error Code"

        optCW.Checked = False
        optCCW.Checked = False
        optMotorCurrentOn.Checked = False
        optMotorCurrentOff.Checked = False

        'encoder
        lblEncoderDelay.Text = "Encoder Delay"
        lblMotorRatio.Text = "Motor Ratio"
        lblEncoderRetries.Text = "Encoder Retries"
        lblEncoderWindow.Text = "Encoder Window"
        lblEncoderPosition.Text = "Encoder Postion"

        'output
        lblOutputPosition.Text = "1st Output Position"
        lblOutputSteps.Text = "Steps Between Outputs"
        lblOutputCounts.Text = "# of Output Counts"
        lblRegistrationIndex.Text = "Registration Index"

        optEncoderOff.Checked = False
        optOutputOnTheFlyOff.Checked = False
        optIndexOnTheFlyOff.Checked = False
        optEncoderOn.Checked = False
        optOutputOnTheFlyOn.Checked = False
        optIndexOnTheFlyOn.Checked = False

        'analog
        lblAnalogSpeedLower.Text = "Analog Speed Lower"
        lblAnalogSpeed.Text = "Analog Speed"
        lblAnalogSpeedUpper.Text = "Analog Speed Upper"
        lblAnalogPositionLower.Text = "Analog Position Lower"
        lblAnalogPosition.Text = "Analog Position"
        lblAnalogPositionUpper.Text = "Analog Position Upper"

        optAnalogSpeedOff.Checked = False
        optAnalogPositionOff.Checked = False
        optAnalogSpeedOn.Checked = False
        optAnalogPositionOn.Checked = False

        optThumbwheelOn.Checked = False
        optThumbwheelOff.Checked = False

        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False


    End Sub

    Private Sub mnuCommSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommSettings.Click
        frmCommSelect.Show()
    End Sub

    Private Sub mnuSelectAxis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAxis.Click
        frmAxisSelect.Show()
    End Sub

    Private Sub mnuDefineAxis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefineAxis.Click
        frmAxisDefine.Show()
    End Sub

    Private Sub mnuStartProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartProgram.Click

        ' Like the other command menus, this sends nothing when Connected is False and shows
        ' NotConnectedMessage instead. The command goes to the unit and axis chosen by Axis and
        ' xORy.
        If Connected = False Then
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" & Axis & xORy & "R0" & CR)
        End If

    End Sub

    Private Sub mnuStopProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStopProgram.Click

        If Connected = False Then
            NotConnectedMessage()
        Else
            ' Sends the stop line to both X and Y, twice each, whatever xORy holds.
            SerialPort1.Write("@" & Axis & "X." & CR)
            SerialPort1.Write("@" & Axis & "Y." & CR)
            SerialPort1.Write("@" & Axis & "X." & CR)
            SerialPort1.Write("@" & Axis & "Y." & CR)
        End If

    End Sub

    Private Sub mnuViewProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewProgram.Click
#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        cmdView_Click(mnuViewProgram, New System.EventArgs())
    End Sub

    Private Sub mnuUploadProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUploadProgram.Click
#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        cmdUpload_Click(mnuUploadProgram, New System.EventArgs())
    End Sub

    Private Sub mnuClearMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearMemory.Click

        If Connected = False Then
            NotConnectedMessage()
        Else
            ' Two lines are sent in order, L0 and then Q, with no wait between them.
            SerialPort1.Write("@" & Axis & xORy & "L0" & CR)
            SerialPort1.Write("@" & Axis & xORy & "Q" & CR)
        End If

    End Sub

    Private Sub mnuAutostartDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutostartDisable.Click

        If Connected = False Then
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" & Axis & xORy & "U0" & CR)
        End If

    End Sub

    Private Sub mnuAutostartEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutostartEnable.Click

        If Connected = False Then
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" & Axis & xORy & "U1" & CR)
        End If

    End Sub

    Private Sub mnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdd.Click
#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        cmdAdd_Click(mnuAdd, New System.EventArgs())
    End Sub

    Private Sub mnuChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChange.Click
#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        cmdChange_Click(mnuChange, New System.EventArgs())
    End Sub

    Private Sub mnuInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsert.Click
#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        cmdInsert_Click(mnuInsert, New System.EventArgs())
    End Sub

    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
#If Not ReleaseVersion Then
        TabControl1.SelectedIndex = 3
        TabControl1.Focus()
#End If
        cmdDelete_Click(mnuDelete, New System.EventArgs())
    End Sub

    Private Sub mnuErrorCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuErrorCode.Click
        frmErrorCodes.Show()
    End Sub

    Private Sub mnuManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuManual.Click
        Dim pointer As Integer

        pointer = Handle.ToInt32()

        ' ShellExecute returns values below 32 for errors, which this check reports; the window
        ' handle is passed as an Integer.
        If ShellExecute(pointer, "open", My.Application.Info.DirectoryPath & "\L011364 - PCL602USB User's Guide.pdf", vbNullString, "", 0) < 32 Then
            MsgBox("There was an error trying to open the file", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub mnuWebPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebPage.Click
        Dim pointer As Integer

        pointer = Handle.ToInt32()

        If ShellExecute(pointer, "open", "http://www.motion-vendor.example", vbNullString, "", 0) < 32 Then
            MsgBox("There was an error trying to open the web site", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' The OK button is made visible before the opening form is shown, so the form appears with
        ' it when opened from this menu.
        frmOpening.cmdOK.Visible = True
        frmOpening.Show()
    End Sub

    'misc
    Private Sub optRTMXAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRTMXAxis.CheckedChanged

        ' The X/Y choice on this tab sets xORy, which the serial commands here use, and it is
        ' mirrored onto the matching option buttons of two other axis selectors.
        If optRTMXAxis.Checked Then
            xORy = "X"
            optAITOXAxis.Checked = True
            optEORIXAxis.Checked = True
        Else
            xORy = "Y"
            optAITOYAxis.Checked = True
            optEORIYAxis.Checked = True
        End If

        ' The tab-change handler runs only while the form is visible and is skipped for changes
        ' made while it is hidden.
        If Me.Visible = True Then
            TabControl1_SelectedIndexChanged(Me, New EventArgs())
        End If

    End Sub


    'send accel and text-leave
    Private Sub cmdSendAccel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendAccel.Click
        ' Clamps the text box to the range 100 through 9,999,999, then sends it as an A command,
        ' one character per Write, followed by CR. Val reads leading digits, so empty or
        ' non-numeric text gives 0 and becomes 100, while 12000000 becomes 9999999.
        Dim n As Short

        If Val(txtSendAccel.Text) < 100 Then
            MsgBox("Warning: The Accel lower limit is 100", MsgBoxStyle.Exclamation)
            txtSendAccel.Text = "100"
        End If
        If Val(txtSendAccel.Text) > 9999999 Then
            MsgBox("Warning: The Accel upper limit is 9,999,999", MsgBoxStyle.Exclamation)
            txtSendAccel.Text = "9999999"
        End If

        If Connected = False Then
            ' The not-connected warning appears only when the sender's ToString matches the Set
            ' Accel/Decel button text, so the Leave path exits silently. Changing the button's
            ' text changes this match.
            If sender.ToString = "System.Windows.Forms.Button, Text: Set Accel/Decel" Then NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & xORy & "A")
        For n = 1 To Len(txtSendAccel.Text)
            SerialPort1.Write(Mid(txtSendAccel.Text, n, 1))
        Next
        SerialPort1.Write(CR)

    End Sub

    Private Sub txtSendAccel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSendAccel.Leave
        ' Leaving the box sends the value at once, so the clamp and send also happen whenever
        ' focus moves away.
        cmdSendAccel_Click(txtSendAccel, New System.EventArgs())
    End Sub

End Class
