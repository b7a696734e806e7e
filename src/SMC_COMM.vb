' Keeps the shared state for editing a motion controller program and turns each program line into
' a grid row with a line number, a byte address, the raw command, a readable description and a
' comment. LoadDatabases opens a settings file and a working program file in the executable's
' folder and binds the program table to the main grid. Add_Command, Insert_Command, Change_Command
' and UploadProgram all change rows in dsProgram's "Program" table and put "!" in the description
' column. UpdateAddress must run after any of them: it renumbers the rows, rewrites the
' descriptions that are due, adds up each row's size from CheckBytes and sets CodeOKToSend.
' UploadProgram reads a program from the controller over the serial port, rebuilds it as rows, and
' turns jump targets into label rows.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Module SMC_COMM
    'Database Variables
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' When True, UpdateAddress strips the leading axis letter from commands that carry no axis and
    ''' rewrites every description, not just the rows marked "!". UploadProgram sets it only for its
    ''' final pass and clears it again straight after.
    ''' </summary>
    Public reformat As Boolean = False
    ''' <summary>
    ''' The settings and program connections are opened only around a Fill and closed straight
    ''' after. That matters because a connection string can't be changed while the connection is
    ''' open.
    ''' </summary>
    Public conConfig As New OleDbConnection
    Public conProgram As New OleDbConnection
    ''' <summary>
    ''' daConfig is kept after the fill so that the same adapter, with a command builder attached,
    ''' can write the changed flag back to the settings table.
    ''' </summary>
    Public daConfig As OleDbDataAdapter
    Public daProgram As OleDbDataAdapter
    Public dsConfig As DataSet
    Public dsProgram As DataSet
    ''' <summary>
    ''' The provider and the "Data Source =" text are joined to form each connection string;
    ''' dbSource is reassigned for each file.
    ''' </summary>
    Public dbProvider As String
    Public dbSource As String
    ''' <summary>
    ''' Full path of the working program file, also shown in lblCurrentFile.
    ''' </summary>
    Public ProgramName As String
    Public Source As String
    Public Dest As String
    ''' <summary>
    ''' Shared query text, overwritten before each adapter is built.
    ''' </summary>
    Public SQL As String
    ''' <summary>
    ''' Current axis letter, "X" or "Y". UploadProgram overwrites it with each line's first
    ''' character, so after an upload it holds the last line's axis. Change_Command sets it from the
    ''' command being edited.
    ''' </summary>
    Public xORy As String = "X"
    'SMC Communication Variables
    Public Axis As String
    Public Connected As Boolean
    Public ErrorMessage As String
    Public msg As String
    Public ProgToSend As Object
    ''' <summary>
    ''' After Change_Command shows the command dialog, a non-empty CommandToAdd, and the
    ''' CommentToAdd with it, is written into the selected row. UploadProgram also uses both as
    ''' scratch space while it builds rows.
    ''' </summary>
    Public CommandToAdd As String
    Public CommentToAdd As String
    Public BaudRate As Integer
    Public Comport As String
    ''' <summary>
    ''' Seconds passed to Pause between sending the upload request and reading the reply.
    ''' </summary>
    Public Const DefaultTimeout As Single = 0.5
    ''' <summary>
    ''' Set by UpdateAddress: False once the summed command sizes pass MemorySize, True otherwise.
    ''' It isn't touched when the table is empty.
    ''' </summary>
    Public CodeOKToSend As Boolean
    ''' <summary>
    ''' Byte budget that UpdateAddress compares against the sum of CheckBytes over all rows.
    ''' </summary>
    Public Const MemorySize As Short = 2046
    ''' <summary>
    ''' Set True just before the dialog opens in edit mode. It is set back to False only when the
    ''' dialog returns a command.
    ''' </summary>
    Public Change As Boolean
    Public NeedToSave As Boolean
    ''' <summary>
    ''' Order matters here. The settings are read first, so that the shutdown flag decides whether
    ''' the working file is replaced with the blank template. The flag is then written back as "0",
    ''' so that a start that follows a crash still sees "0". Only after that is the working file
    ''' opened and bound to the grid. The function never assigns a return value.
    ''' </summary>
    Public Function LoadDatabases() As Integer
        'Processes for starting the program.
        'Start loading the database
        dsConfig = New DataSet
        ' Both files are opened with the Jet 4.0 OLE DB provider. Their paths are built from the
        ' executable's folder, not from the current directory.
        dbProvider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        'Set the paths of the database files

        dbSource = "Data Source = " & My.Application.Info.DirectoryPath & "\config1.smc"
        ' conConfig is a module-level object. Because it was closed after the last use, its
        ' connection string can be set again if this runs more than once.
        conConfig.ConnectionString = dbProvider & dbSource
        conConfig.Open()
        SQL = "SELECT * FROM tblMain"
        daConfig = New OleDb.OleDbDataAdapter(SQL, conConfig)
        ' The whole of tblMain lands in the "Config" table. The flag is read by position, so the
        ' code relies on the sixth row and third column.
        daConfig.Fill(dsConfig, "Config")
        conConfig.Close()
        'Check to see if the flag is set to 1, which means the program was closed properly.
        If dsConfig.Tables("Config").Rows(5).Item(2) = "1" Then
            'If the flag is set, copy the blank database over temp.mdb. This is the startup file which will
            'be loaded if the program was closed properly.
            Source = My.Application.Info.DirectoryPath & "\blank.smc"
            ' temp.mdb is the only program file ever opened here. It is either a fresh copy of the
            ' blank template or, after an unclean shutdown, whatever the last session left in it.
            Dest = My.Application.Info.DirectoryPath & "\temp.mdb"
            ' FileCopy overwrites temp.mdb. The previous session's program is discarded only when
            ' the flag said the last shutdown was clean.
            FileCopy(Source, Dest)
        Else
            'If flag is 0, lets the user now the program wasn't closed properly
            MsgBox("The program was not shut down properly last time it was used.", MsgBoxStyle.Information)
        End If
        ' The flag is changed only in memory here. Nothing reaches the file until the Update
        ' below.
        dsConfig.Tables("Config").Rows(5).Item(2) = "0" ' The flag is reset, and the temp.mdb file is now the startup file.
        ' The builder is never referenced again, but creating it on daConfig is what gives the
        ' adapter the update command that the next line needs.
        Dim builder As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(daConfig)
        ' Update opens and closes conConfig by itself because the connection is closed at this
        ' point. Only the changed flag row is written.
        daConfig.Update(dsConfig, "Config")
        ' A new DataSet each time means that re-running this replaces the grid's source rather
        ' than adding to it.
        dsProgram = New DataSet
        'Set the location for the database file, which is located in the same directory as the executable file,
        'and load the database.
        ProgramName = My.Application.Info.DirectoryPath & "\temp.mdb"
        dbSource = "Data Source = " & ProgramName
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New OleDb.OleDbDataAdapter(SQL, conProgram)
        ' Only a select command exists for the program table. Saving it back happens somewhere
        ' other than this adapter.
        daProgram.Fill(dsProgram, "Program")
        conProgram.Close()
        'Finally set the program to display what's in the database.
        frmMain.dgView.DataSource = dsProgram
        frmMain.dgView.DataMember = "Program"
        'Set the width of the different coulms of the DataGridView
        With frmMain.dgView.Columns(0)
            .Width = 50
        End With
        ' Column 1 is the address and column 2 the raw command. They get the narrowest width so
        ' that the line, description and comment columns fill the grid.
        With frmMain.dgView.Columns(1)
            .Width = .MinimumWidth
            .DefaultCellStyle.Padding = New Padding(3, 0, 0, 0)
        End With
        With frmMain.dgView.Columns(2)
            .DefaultCellStyle.Padding = New Padding(3, 0, 0, 0)
            .Width = .MinimumWidth
        End With
        ' The description and comment columns get fixed pixel widths.
        With frmMain.dgView.Columns(3)
            .Width = 297
        End With
        With frmMain.dgView.Columns(4)
            .Width = 365
        End With
        frmMain.lblCurrentFile.Text = ProgramName
    End Function
    ''' <summary>
    ''' Fills the program table from the controller. It drains any waiting bytes, sends one request,
    ''' waits DefaultTimeout and reads the whole reply in one call. It then splits the reply into
    ''' lines, merges each move or index line with its go line, and appends every result plus a
    ''' final "XQ". After that it assigns addresses and resolves every goto and loop address into a
    ''' label row. Rows are appended to whatever the table already holds.
    ''' </summary>
    Public Sub UploadProgram()
        'Variables for uploading program
        Dim Count As Short
        Dim NumberOfLines As Short
        ' Lines are stored from index 1 up to NumberOfLines; index 0 stays unused.
        Dim TempString(1000) As String
        Dim ReceiveBuffer As String
        Dim looper As Short
        Dim i As Short
        Dim ThereIsNoMoreToRead As Boolean
        Dim Temp As String
        Dim holder As String = ""
        Dim LabelCounter As Short
        frmMain.MouseHourglass()
        frmMain.lblCurrentCommand.Text = "Uploading Program"
        ' The flag is True when bytes are already waiting. Those stale bytes are read and dropped
        ' so that they can't get mixed into the reply to the request below.
        ThereIsNoMoreToRead = (frmMain.SerialPort1.BytesToRead > 0)
        If ThereIsNoMoreToRead Then
            ReceiveAscii()
        End If
        ' The request is "@", the axis, the axis letter and "*0", ended by a carriage return. For
        ' example, with Axis "1" and xORy "X" it is "@1X*0" followed by CR.
        frmMain.SerialPort1.Write("@" & Axis & xORy & "*0" + vbCr)
        ' Pause keeps the window responsive while it waits. The reply is read only once after it,
        ' so any part that arrives later is not included.
        Pause(DefaultTimeout)
        ReceiveBuffer = ReceiveAscii()
        NumberOfLines = 0
        ' looper is a 1-based position for Mid inside the part of the buffer that is still
        ' unparsed.
        looper = 1
        Count = 1
        'first parses the buffer to individual lines
        Do
            ' Any "Q" stops the scan, wherever it falls in a line.
            If Mid(ReceiveBuffer, looper, 1) = "Q" Then
                Exit Do
            ElseIf Mid(ReceiveBuffer, looper, 1) = vbCr Then
                TempString(Count) = Mid(ReceiveBuffer, 1, looper - 1)
                NumberOfLines = NumberOfLines + 1
                ReceiveBuffer = Mid(ReceiveBuffer, looper + 1)
                Count = Count + 1
                looper = 0
            End If
            looper = looper + 1
            ' Passing 50 means no CR or Q was found within 50 characters of the start of a line.
            ' That also happens once the buffer runs out, because Mid then returns empty strings.
            ' An empty reply therefore shows this message and yields no lines.
            If looper > 50 Then
                MsgBox("There is an error reading the program. Please check the program and fix the error.", MsgBoxStyle.Critical)
                Exit Do
            End If
        Loop

        'correctly adds the @ to the beginning of the command
        For looper = 1 To NumberOfLines
            xORy = Mid(TempString(looper), 1, 1)
            ' An uppercase N swallows the next line only when that line is a go ("G" in second
            ' place); otherwise it stays on its own.
            If Mid(TempString(looper), 2, 1) = "N" Then
                If Mid(TempString(looper + 1), 2, 1) = "G" Then
                    CommandToAdd = TempString(looper) + vbCr + "@" + Axis + xORy & "G"
                    looper = looper + 1
                Else
                    CommandToAdd = TempString(looper)
                End If
            ElseIf Mid(TempString(looper), 2, 1) = "P" Then
                CommandToAdd = TempString(looper) + vbCr + "@" & Axis & xORy & "G"
                looper = looper + 1

            ElseIf Mid(TempString(looper), 2, 1) = "p" Then
                CommandToAdd = xORy & "P" + vbCr + "@" & Axis & xORy & "G"
                looper = looper + 1
            ElseIf Mid(TempString(looper), 2, 1) = "m" Then
                CommandToAdd = xORy & "M"
            ElseIf Mid(TempString(looper), 2, 1) = "n" Then
                If Mid(TempString(looper + 1), 2, 1) = "G" Then
                    CommandToAdd = xORy & "N" & vbCr & "@" & Axis & xORy & "G"
                    looper = looper + 1
                Else
                    CommandToAdd = xORy & "N"
                End If
            Else
                CommandToAdd = TempString(looper)
            End If
            ' Each line goes in with an empty comment. Add_Command turns that into " " and marks
            ' the description "!".
            Add_Command(CommandToAdd, "")
        Next
        ' The scan above stops before storing the ending line, so an explicit end command is
        ' appended.
        CommandToAdd = "XQ"
        Add_Command(CommandToAdd, "")
        reformat = False
        ' Addresses must exist before the label pass, because gotos and loops are matched to their
        ' targets by comparing against column 1.
        UpdateAddress()
        frmMain.lblCurrentCommand.Text = "Inserting Labels"
        'modifies the address of goto's, >'s, and <'s to be easier to read.  Also find where they jump to and adds that label to the table
        LabelCounter = 0
        ' The row count is read again on every pass, so label rows inserted during the loop are
        ' visited too. A rewritten goto or loop no longer has "X", "<" or ">" as its second
        ' character, so seeing it a second time does nothing.
        Do Until LabelCounter = dsProgram.Tables("Program").Rows.Count
            ' A goto stored as, for example, "XX40" has the target address "40" after its first
            ' two characters. The row whose address is 40 is looked up, and the goto becomes
            ' "XADD40".
            If Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), 2, 1) = "X" Then
                holder = Right(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), Len(dsProgram.Tables("Program").Rows(LabelCounter).Item(2)) - 2)
                Dim j As Short = 0
                Do Until j = dsProgram.Tables("Program").Rows.Count
                    If holder = dsProgram.Tables("Program").Rows(j).Item(1).ToString Then
                        dsProgram.Tables("Program").Rows(LabelCounter).Item(2) = "XADD" & holder
                        ' A label row named "XLADD" plus the address goes in just before the
                        ' target unless the target already is a label. A second goto to the same
                        ' address finds the label first, because the label sits before the target,
                        ' so no duplicate label is made.
                        If Mid(dsProgram.Tables("Program").Rows(j).Item(2), 2, 1) <> "L" Then
                            CommandToAdd = "XLADD" & holder
                            CommentToAdd = " "
                            ' Inserting at j pushes the target and every later row down by one.
                            ' UpdateAddress is run at once so that the addresses are current for
                            ' the next search.
                            Insert_Command(CommandToAdd, CommentToAdd, j)
                            UpdateAddress()
                        End If
                        Exit Do
                    End If
                    j = j + 1
                Loop
                ' j only reaches the row count when no row has the target address. The row is then
                ' left as it was, apart from this warning.
                If j = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The GOTO statement at line " & dsProgram.Tables("Program").Rows(LabelCounter).Item(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            ElseIf Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), 2, 1) = "<" Then
                ' i finds the underscore, so holder is the text between the second character and
                ' "_" (the address) and Temp is everything after it (the repeat count).
                For i = 1 To Len(dsProgram.Tables("Program").Rows(LabelCounter).Item(2))
                    If Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), i, 1) = "_" Then
                        holder = Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), 3, i - 3)
                        Exit For
                    End If
                Next
                Temp = Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), i + 1, Len(dsProgram.Tables("Program").Rows(LabelCounter).Item(2)) - i)
                Dim j As Short = 0
                Do Until j = dsProgram.Tables("Program").Rows.Count
                    ' This is the same address match and label insertion as for gotos, except that
                    ' the rewritten row keeps its repeat count after the "_".
                    If holder = dsProgram.Tables("Program").Rows(j).Item(1) Then
                        dsProgram.Tables("Program").Rows(LabelCounter).Item(2) = "<ADD" & holder & "_" & Temp
                        If Mid(dsProgram.Tables("Program").Rows(j).Item(2), 2, 1) <> "L" Then
                            CommandToAdd = "XLADD" & holder
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, j)
                            UpdateAddress()
                        End If
                        Exit Do
                    End If
                    j = j + 1
                Loop
                If j = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The LOOP statement at line " & dsProgram.Tables("Program").Rows(LabelCounter).Item(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            ElseIf Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), 2, 1) = ">" Then
                For i = 1 To Len(dsProgram.Tables("Program").Rows(LabelCounter).Item(2))
                    If Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), i, 1) = "_" Then
                        holder = Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), 3, i - 3)
                        Exit For
                    End If
                Next
                Temp = Mid(dsProgram.Tables("Program").Rows(LabelCounter).Item(2), i + 1, Len(dsProgram.Tables("Program").Rows(LabelCounter).Item(2)) - i)
                Dim j As Short = 0
                Do Until j = dsProgram.Tables("Program").Rows.Count
                    If holder = dsProgram.Tables("Program").Rows(j).Item(1) Then
                        dsProgram.Tables("Program").Rows(LabelCounter).Item(2) = ">ADD" & holder & "_" & Temp
                        If Mid(dsProgram.Tables("Program").Rows(j).Item(2), 2, 1) <> "L" Then
                            CommandToAdd = "XLADD" & holder
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, j)
                            UpdateAddress()
                        End If
                        Exit Do
                    End If
                    j = j + 1
                Loop
                If j = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The LOOP statement at line " & dsProgram.Tables("Program").Rows(LabelCounter).Item(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            End If
            LabelCounter = LabelCounter + 1
        Loop
        ' Label resolution is finished, so the waiting cursor and status text are cleared.
        frmMain.lblCurrentCommand.Text = ""
        frmMain.MouseNormal()
        ' This last pass rewrites every description and strips the axis from commands that carry
        ' none. For example, the label "XLADD40" becomes "LADD40" and the end "XQ" becomes "Q".
        reformat = True
        UpdateAddress()
        reformat = False
    End Sub
    ''' <summary>
    ''' Appends a row at the end of the table with the description set to "!", so that the next
    ''' UpdateAddress writes a real description. The row gets no line number or address until
    ''' UpdateAddress runs, and this method doesn't call it. An empty comment becomes " ", and
    ''' because Comment is ByRef the caller's variable is changed as well.
    ''' </summary>
    Public Sub Add_Command(ByRef Command As String, ByRef Comment As String)
        Dim NewRow As DataRow
        NewRow = dsProgram.Tables("Program").NewRow
        If Comment = "" Then
            Comment = " "
        End If
        ' Column 2 holds the raw command. Column 3 gets the "!" marker and column 4 the comment.
        NewRow.Item(2) = Command
        NewRow.Item(3) = "!"
        NewRow.Item(4) = Comment
        ' Mono's grid takes the first row added to an empty bound table for its new-row line and
        ' then shows one row too few, so that line is taken away while the row goes in.
        frmMain.dgView.AllowUserToAddRows = False
        dsProgram.Tables("Program").Rows.Add(NewRow)
        frmMain.dgView.AllowUserToAddRows = True
    End Sub
    ''' <summary>
    ''' Loads one row into the command dialog and writes back what the dialog returns. The axis
    ''' option is chosen from the first character. The command is brought to a form whose second
    ''' character names the command type, and that character picks the tab, the option button and
    ''' the fields to fill. The dialog is shown modally, and the row is overwritten only when
    ''' CommandToAdd comes back non-empty.
    ''' </summary>
    Public Sub Change_Command(ByVal Command As String, ByVal Comment As String, ByVal SelectedRow As Short)
        Dim Holder As String = ""
        Dim BeginningInt As Short
        Dim EndingInt As Short
        Dim Beginning As String = ""
        Dim Ending As String = ""
        ' Commands without an axis, such as "W100", start with neither X nor Y, so the axis falls
        ' back to X.
        xORy = Left(Command, 1)
        If xORy <> "X" And xORy <> "Y" Then
            xORy = "X"
        End If
        If xORy = "X" Then
            frmCommands.optMCXAxis.Checked = True
        Else
            frmCommands.optMCYAxis.Checked = True
        End If
        ' Commands without an axis, and rows whose description starts "Goto", get an "X" in front
        ' so that the type letter sits at position 2 like every other command. For example, "W100"
        ' becomes "XW100" with filter "W", and the goto "X40" becomes "XX40" with filter "X". The
        ' bracket lists its characters with ", " between them, so a comma or a space in first
        ' place also matches.
        If System.Text.RegularExpressions.Regex.IsMatch(Mid(Command, 1, 1), "^[&, ), L, Q, W, >, <, =, d, g, i, u, ?]{1}") Or System.Text.RegularExpressions.Regex.IsMatch(dsProgram.Tables("Program").Rows(SelectedRow).Item(3).ToString, "^Goto") Then
            Command = "X" & Command
        End If
        ' The page shown last is hidden before a tab is chosen: a tab chosen while the dialog has
        ' no window is shown when it opens, but Mono leaves the page shown last on top of it.
        frmCommands.TabControl1.SelectedTab.Hide()
        ' Every Case below reads its values by fixed positions within this normalised command.
        Dim Filter As String = Mid(Command, 2, 1)
        Select Case Filter
            Case "A"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                ' GetParameter drops the axis and command letter, so "XA5000" puts "5000" in the
                ' acceleration box.
                frmCommands.txtAcceleration.Text = (GetParameter(Command))
                frmCommands.optAcceleration.Checked = True
            Case "B"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtBaseSpeed.Text = (GetParameter(Command))
                frmCommands.optBaseSpeed.Checked = True
            Case "M"
                ' A bare "XM" of two characters takes its speed from the analog input (tab 3).
                ' Anything longer is a numeric max speed (tab 0).
                If Len(Command) = 2 Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optSetAnalogSpeed.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.txtMaxSpeed.Text = (GetParameter(Command))
                    frmCommands.optMaxSpeed.Checked = True
                End If
            Case "J"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtJogSpeed.Text = (GetParameter(Command))
                frmCommands.optJogSpeed.Checked = True
            Case "+"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optClockwise.Checked = True
            Case "-"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optCounterClockwise.Checked = True
            Case "T"
                ' The third character picks the state: "0" is off and any other character is on.
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optMotorOff.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optMotorOn.Checked = True
                End If
            Case "W"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtWait.Text = (GetParameter(Command))
                frmCommands.optWait.Checked = True
            Case "N"
                ' A trailing "G" means an index joined to its go. "@" at position 4 marks the
                ' thumbwheel form, "XN", CR, "@…G". Otherwise the value sits before the
                ' five-character tail, which is CR, "@", axis, axis letter and "G" when Axis is
                ' one character, so Left drops that tail before GetParameter.
                If Right(Command, 1) = "G" Then
                    If Mid(Command, 4, 1) = "@" Then
                        frmCommands.txtComment2.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 2
                        frmCommands.optSetThumbwheel.Checked = True
                    Else
                        frmCommands.txtComment.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 0
                        frmCommands.txtGoRelative.Text = (GetParameter(Left(Command, Len(Command) - 5)))
                        frmCommands.optGoRelative.Checked = True
                    End If
                Else
                    ' A bare two-character "XN" is the thumbwheel registration index, so the box
                    ' shows "ThmbWhl" in place of a number.
                    If Len(Command) = 2 Then
                        frmCommands.txtRegistrationIndex.Text = "ThmbWhl"
                        frmCommands.txtComment3.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 3
                        frmCommands.optRegistrationIndex.Checked = True
                    Else
                        frmCommands.txtComment3.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 3
                        frmCommands.txtRegistrationIndex.Text = (GetParameter(Command))
                        frmCommands.optRegistrationIndex.Checked = True
                    End If
                End If
            Case "P"
                ' With "@" at position 4 this is the analog-position go from a lowercase p upload.
                ' Otherwise it is an absolute move whose value is found by removing the same
                ' five-character go tail as above.
                If Mid(Command, 4, 1) = "@" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optSetAnalogPosition.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.txtGoAbsolute.Text = (GetParameter(Left(Command, Len(Command) - 5)))
                    frmCommands.optGoAbsolute.Checked = True
                End If
            Case "Z"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtSetPosition.Text = (GetParameter(Command))
                frmCommands.optSetPosition.Checked = True
            Case "G"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optRepeat.Checked = True
            Case "F"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optFinish.Checked = True
            Case "H"
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optHome0.Checked = True
                Else
                    frmCommands.txtComment.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 0
                    frmCommands.optHome1.Checked = True
                End If
            Case "S"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optSlew.Checked = True
            Case ","
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtComment.Text = Comment
                frmCommands.optStopSoft.Checked = True
            Case "."
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtComment.Text = Comment
                frmCommands.optStopHard.Checked = True
            Case "Q"
                frmCommands.txtComment.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optQuit.Checked = True
            Case "?"
                ' The text after "X?" is the input register as a decimal byte, and bits 0 to 5
                ' fill input boxes 1 to 6. For example, "X?37" gives 37 = 100101 in binary, so the
                ' boxes read 1,0,1,0,0,1. Text that isn't a whole number from 0 to 255 makes
                ' ToByte throw.
                Dim k As Byte = [Convert].ToByte(Right(Command, Len(Command) - 2))
                frmCommands.txtInput1.Text = [Convert].ToString(k And 1)
                frmCommands.txtInput2.Text = [Convert].ToString((k >> 1) And 1)
                frmCommands.txtInput3.Text = [Convert].ToString((k >> 2) And 1)
                frmCommands.txtInput4.Text = [Convert].ToString((k >> 3) And 1)
                frmCommands.txtInput5.Text = [Convert].ToString((k >> 4) And 1)
                frmCommands.txtInput6.Text = [Convert].ToString((k >> 5) And 1)
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.optIfThenReg.Checked = True
            Case "&"
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 1
                ' "X&31" means input 3 must equal 1; each holds one character.
                frmCommands.txtInputNumber.Text = Mid(Command, 3, 1)
                frmCommands.txtInputValue.Text = Mid(Command, 4, 1)
                frmCommands.optIfThenBit.Checked = True
            Case "O"
                ' "XOR" followed by a decimal byte fills eight output boxes, bit 0 first. The bit
                ' form "XO3=1" keeps the output number at position 3 and the value at position 5.
                If Mid(Command, 3, 1) = "R" Then
                    Dim k As Byte = [Convert].ToByte(Right(Command, Len(Command) - 3))
                    frmCommands.txtOutput1.Text = [Convert].ToString(k And 1)
                    frmCommands.txtOutput2.Text = [Convert].ToString((k >> 1) And 1)
                    frmCommands.txtOutput3.Text = [Convert].ToString((k >> 2) And 1)
                    frmCommands.txtOutput4.Text = [Convert].ToString((k >> 3) And 1)
                    frmCommands.txtOutput5.Text = [Convert].ToString((k >> 4) And 1)
                    frmCommands.txtOutput6.Text = [Convert].ToString((k >> 5) And 1)
                    frmCommands.txtOutput7.Text = [Convert].ToString((k >> 6) And 1)
                    frmCommands.txtOutput8.Text = [Convert].ToString((k >> 7) And 1)
                    frmCommands.txtComment1.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 1
                    frmCommands.optOutputRegister.Checked = True
                ElseIf Mid(Command, 4, 1) = "=" Then
                    frmCommands.txtComment1.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 1
                    frmCommands.txtOutputNumber.Text = Mid(Command, 3, 1)
                    frmCommands.txtOutputValue.Text = Mid(Command, 5, 1)
                    frmCommands.optOutputBit.Checked = True
                End If
            Case "X"
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtGoto.Text = (GetParameter(Command))
                frmCommands.optGoto.Checked = True
            Case "L"
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtLabel.Text = (GetParameter(Command))
                frmCommands.optLabel.Checked = True
            Case "="
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.optReturn.Checked = True
            Case ">"
                ' For "X>ADD40_3", Holder becomes ">ADD40_3". The zero-based underscore index is 6
                ' and the length is 8, so Beginning = Substring(1,5) = "ADD40" and Ending =
                ' Substring(7,1) = "3".
                Holder = Command
                Holder = Right(Holder, Len(Holder) - 1)
                EndingInt = Holder.IndexOf("_")
                BeginningInt = Holder.Length
                Beginning = Holder.Substring(1, EndingInt - 1)
                Ending = Holder.Substring(EndingInt + 1, BeginningInt - (EndingInt + 1))
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtOuterLoopTimesToLoop.Text = Ending
                frmCommands.txtOuterLoopLineNumber.Text = Beginning
                frmCommands.optOuterLoop.Checked = True
            ' The inner-loop form is split the same way as the outer loop above.
            Case "<"
                Holder = Command
                Holder = Right(Holder, Len(Holder) - 1)
                EndingInt = Holder.IndexOf("_")
                BeginningInt = Holder.Length
                Beginning = Holder.Substring(1, EndingInt - 1)
                Ending = Holder.Substring(EndingInt + 1, BeginningInt - (EndingInt + 1))
                frmCommands.txtComment2.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtInnerLoopTimesToLoop.Text = Ending
                frmCommands.txtInnerLoopLineNumber.Text = Beginning
                frmCommands.optInnerLoop.Checked = True
            Case "E"
                ' The third character picks the encoder setting: A with 0 or 1 as the fourth
                ' character, D, M, R, W or T. Any other letter leaves the dialog on whatever page
                ' and option it already showed.
                If Mid(Command, 3, 1) = "A" Then
                    If Mid(Command, 4, 1) = "0" Then
                        frmCommands.txtComment2.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 2
                        frmCommands.optEncoderOff.Checked = True
                    Else
                        If Mid(Command, 4, 1) = "1" Then
                            frmCommands.txtComment2.Text = Comment
                            frmCommands.TabControl1.SelectedIndex = 2
                            frmCommands.optEncoderOn.Checked = True
                        End If
                    End If
                Else
                    If Mid(Command, 3, 1) = "D" Then
                        frmCommands.txtComment2.Text = Comment
                        frmCommands.TabControl1.SelectedIndex = 2
                        frmCommands.txtEncoderDelay.Text = (GetParameter(Command))
                        frmCommands.optEncoderDelay.Checked = True
                    Else
                        If Mid(Command, 3, 1) = "M" Then
                            frmCommands.txtComment2.Text = Comment
                            frmCommands.TabControl1.SelectedIndex = 2
                            frmCommands.txtEncoderMotorRatio.Text = (GetParameter(Command))
                            frmCommands.optEncoderMotorRatio.Checked = True
                        Else
                            If Mid(Command, 3, 1) = "R" Then
                                frmCommands.txtComment2.Text = Comment
                                frmCommands.TabControl1.SelectedIndex = 2
                                frmCommands.txtEncoderRetries.Text = (GetParameter(Command))
                                frmCommands.optEncoderRetries.Checked = True
                            Else
                                If Mid(Command, 3, 1) = "W" Then
                                    frmCommands.txtComment2.Text = Comment
                                    frmCommands.TabControl1.SelectedIndex = 2
                                    frmCommands.txtEncoderWindow.Text = (GetParameter(Command))
                                    frmCommands.optEncoderWindow.Checked = True
                                ElseIf Mid(Command, 3, 1) = "T" Then
                                    frmCommands.txtComment2.Text = Comment
                                    frmCommands.TabControl1.SelectedIndex = 2
                                    frmCommands.optEncoderReset.Checked = True
                                End If
                            End If
                        End If
                    End If
                End If
            Case "/"
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.optThumbwheelOff.Checked = True
                Else
                    frmCommands.txtComment2.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 2
                    frmCommands.optThumbwheelOn.Checked = True
                End If
            Case ";"
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogSpeedOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogSpeedOn.Checked = True
                End If
            Case "["
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogSpeedLow.Text = (GetParameter(Command))
                frmCommands.optAnalogSpeedLow.Checked = True
            Case "]"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogSpeedHigh.Text = (GetParameter(Command))
                frmCommands.optAnalogSpeedHigh.Checked = True
            Case ":"
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogPositionOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optAnalogPositionOn.Checked = True
                End If
            Case "{"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogPositionLow.Text = (GetParameter(Command))
                frmCommands.optAnalogPositionLow.Checked = True
            Case "}"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAnalogPositionHigh.Text = (GetParameter(Command))
                frmCommands.optAnalogPositionHigh.Checked = True
            Case "("
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optOutputOnTheFlyOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optOutputOnTheFlyOn.Checked = True
                End If
            Case "D"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtOutputPosition.Text = (GetParameter(Command))
                frmCommands.optOutputPosition.Checked = True
            Case "C"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtStepsBetweenOutputs.Text = (GetParameter(Command))
                frmCommands.optStepsBetweenOutputs.Checked = True
            Case "^"

                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtNumberOfOutputs.Text = (GetParameter(Command))
                frmCommands.optNumberOfOutputs.Checked = True
            Case "'"
                If Mid(Command, 3, 1) = "0" Then
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optIndexOnTheFlyOff.Checked = True
                Else
                    frmCommands.txtComment3.Text = Comment
                    frmCommands.TabControl1.SelectedIndex = 3
                    frmCommands.optIndexOnTheFlyOn.Checked = True
                End If
            Case ")"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 3
                frmCommands.txtAsciiSend.Text = (GetParameter(Command))
                frmCommands.optAsciiSend.Checked = True
            Case "g"
                ' For "Xg1500" the register is "1" from position 3 and the value "500" is
                ' everything after that. A register digit outside 1 to 4 checks no option.
                Dim UR As String = Mid(Command, 3, 1)
                If UR = "1" Then
                    frmCommands.optLoadUR1.Checked = True
                    frmCommands.txtLoadUR1.Text = Right(Command, Len(Command) - 3)
                ElseIf UR = "2" Then
                    frmCommands.optLoadUR2.Checked = True
                    frmCommands.txtLoadUR2.Text = Right(Command, Len(Command) - 3)
                ElseIf UR = "3" Then
                    frmCommands.optLoadUR3.Checked = True
                    frmCommands.txtLoadUR3.Text = Right(Command, Len(Command) - 3)
                ElseIf UR = "4" Then
                    frmCommands.optLoadUR4.Checked = True
                    frmCommands.txtLoadUR4.Text = Right(Command, Len(Command) - 3)
                End If
                frmCommands.txtComment5.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 4
            Case "i"
                ' The register digit at position 3, minus one, becomes the combo index. For
                ' example, "Xi23" selects index 1 and puts "3" in the amount box.
                frmCommands.cbIncUR.SelectedIndex = [Convert].ToInt32(Mid(Command, 3, 1)) - 1
                frmCommands.txtIncUR.Text = Right(Command, Len(Command) - 3)
                frmCommands.optIncUR.Checked = True
                frmCommands.txtComment5.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 4
            Case "d"
                frmCommands.cbDecUR.SelectedIndex = [Convert].ToInt32(Mid(Command, 3, 1)) - 1
                frmCommands.txtDecUR.Text = Right(Command, Len(Command) - 3)
                frmCommands.optDecUR.Checked = True
                frmCommands.txtComment5.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 4
            Case "u"
                ' The third character picks greater (g), less (l) or equal (e), and positions 4
                ' and 5 are the two register digits.
                Dim Comparison As String = Mid(Command, 3, 1)
                If Comparison = "g" Then
                    frmCommands.cbUR1Greater.SelectedIndex = [Convert].ToInt32(Mid(Command, 4, 1)) - 1
                    frmCommands.cbUR2Greater.SelectedIndex = [Convert].ToInt32(Mid(Command, 5, 1)) - 1
                    frmCommands.optURGreater.Checked = True
                ElseIf Comparison = "l" Then
                    frmCommands.cbUR1Less.SelectedIndex = [Convert].ToInt32(Mid(Command, 4, 1)) - 1
                    frmCommands.cbUR2Less.SelectedIndex = [Convert].ToInt32(Mid(Command, 5, 1)) - 1
                    frmCommands.optURLess.Checked = True
                ElseIf Comparison = "e" Then
                    frmCommands.cbUR1Equal.SelectedIndex = [Convert].ToInt32(Mid(Command, 4, 1)) - 1
                    frmCommands.cbUR2Equal.SelectedIndex = [Convert].ToInt32(Mid(Command, 5, 1)) - 1
                    frmCommands.optUREqual.Checked = True
                End If
                frmCommands.txtComment5.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 4
        End Select

        ' Add_Command and Insert_Command store an empty comment as " ". It is cleared here so that
        ' the dialog shows an empty box in these four comment fields.
        If frmCommands.txtComment.Text = " " Then
            frmCommands.txtComment.Text = ""
        End If
        If frmCommands.txtComment1.Text = " " Then
            frmCommands.txtComment1.Text = ""
        End If
        If frmCommands.txtComment2.Text = " " Then
            frmCommands.txtComment2.Text = ""
        End If
        If frmCommands.txtComment3.Text = " " Then
            frmCommands.txtComment3.Text = ""
        End If
        Change = True
        frmCommands.Text = "Change Command"
        ' The dialog is modal, so the lines after this run only once it closes, and they read its
        ' result from CommandToAdd and CommentToAdd.
        frmCommands.ShowDialog()
        ' An empty CommandToAdd leaves the row as it was, and Change then stays True.
        If CommandToAdd <> "" Then
            If CommentToAdd = "" Then
                CommentToAdd = " "
            End If
            dsProgram.Tables("Program").Rows(SelectedRow).Item(2) = CommandToAdd
            ' Resetting the description to "!" makes the UpdateAddress below describe the new
            ' command.
            dsProgram.Tables("Program").Rows(SelectedRow).Item(3) = "!"
            dsProgram.Tables("Program").Rows(SelectedRow).Item(4) = CommentToAdd
            ' A changed command can change its size, so every later address is recomputed.
            UpdateAddress()
            Change = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the same row as Add_Command but places it at RowNumber, pushing the row that was
    ''' there and everything after it down by one. This method doesn't renumber or re-address, so
    ''' the caller must run UpdateAddress afterwards, as UploadProgram does.
    ''' </summary>
    Public Sub Insert_Command(ByRef Command As String, ByRef Comment As String, ByRef RowNumber As Short)
        Dim NewRow As DataRow
        NewRow = dsProgram.Tables("Program").NewRow
        If Comment = "" Then
            Comment = " "
        End If
        NewRow.Item(2) = Command
        NewRow.Item(3) = "!"
        NewRow.Item(4) = Comment
        dsProgram.Tables("Program").Rows.InsertAt(NewRow, RowNumber)
    End Sub
    ''' <summary>
    ''' Walks every row in order. It writes the line number, then the address as the total size of
    ''' all rows above, rewrites the description when due, and adds that row's size from CheckBytes.
    ''' At the end it reports the total in lblBytesUsed and sets CodeOKToSend. For example, rows of
    ''' 6, 0 and 5 bytes get the addresses 0, 6 and 6, and the total is 11.
    ''' </summary>
    Public Sub UpdateAddress()
        'dim the variables to be used
        Dim MemoryUsed As Short = 0
        Dim StartCounting As Short
        Dim looper As Short
        Dim holder As String = ""
        Dim TotalLines As Short
        Dim VariableLength As Short
        Dim AxisHolder As String
        Dim firstchar As String
        Dim ProgramString As String
        'Make sure there is a program before trying to update anything.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            frmMain.lblBytesUsed.Text = ""
        Else
            looper = 0
            Do Until looper = dsProgram.Tables("Program").Rows.Count
                dsProgram.Tables("Program").Rows(looper).Item(0) = looper + 1
                ' The address is taken before this row's own size is added, so the first row is
                ' always at 0.
                dsProgram.Tables("Program").Rows(looper).Item(1) = MemoryUsed
                'If our command are ascii, resolve the names to the "normal" names such as XG1 to XLG1, and label accordingly.
                If reformat Or frmMain.fromFile Or dsProgram.Tables("Program").Rows(looper).Item(3) = "!" Then
                    ' During reformat, a leading character is dropped when the second character is
                    ' one of the axis-free command letters. For example, "XW100" becomes "W100"
                    ' and "XLADD40" becomes "LADD40".
                    If reformat And Regex.IsMatch(Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1), "^[&)LQW><X=dgiu?]{1}") Then
                        dsProgram.Tables("Program").Rows(looper).Item(2) = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, Len(dsProgram.Tables("Program").Rows(looper).Item(2)))
                    End If
                    Dim TempString As String = dsProgram.Tables("Program").Rows(looper).Item(2)
                    ProgramString = Mid(TempString, 1, 1)
                    Dim commandparameters As String = Mid(TempString, 2, Len(TempString))
                    ' A command counts as axis-free when it doesn't start with X or Y, when it is
                    ' X followed by a number such as the goto "X40", or when it is X followed by
                    ' at least three letters such as "XADD40". "XA5000" fails all three tests and
                    ' is described as an X-axis acceleration. CheckBytes applies the same test.
                    If (ProgramString <> "X" And ProgramString <> "Y") Or (ProgramString = "X" And IsNumeric(commandparameters)) Or Regex.IsMatch(TempString, "^X([a-zA-Z]{2})([a-zA-Z]+)") Then

                        firstchar = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 1, 1)
                        If firstchar = "&" Then
                            Dim inputnumber As Object = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1)

                            Dim inputvalue As String = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1)
                            ' For example, "&31" is described as "If input 3=1, then execute the
                            ' next line".
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "If input " & inputnumber & "=" & inputvalue & ", then execute the next line "
                        ElseIf firstchar = ")" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Send Text String " + GetAxisFreeParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf firstchar = "L" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Label=" + GetAxisFreeParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf firstchar = "Q" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "End of program"
                        ElseIf firstchar = "W" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Wait " + GetAxisFreeParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " msec"
                        ElseIf firstchar = "X" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Goto " + GetAxisFreeParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf firstchar = "<" Then
                            ' The last underscore in the command splits it. For "<ADD40_3" the
                            ' underscore is at position 7, holder is Mid(2,5) = "ADD40", and the
                            ' count is the "3" after it.
                            For VariableLength = 1 To Len(dsProgram.Tables("Program").Rows(looper).Item(2))
                                If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), VariableLength, 1) = "_" Then
                                    StartCounting = VariableLength
                                    holder = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, VariableLength - 2)
                                End If
                            Next
                            TotalLines = Int(Right(dsProgram.Tables("Program").Rows(looper).Item(2), Len(dsProgram.Tables("Program").Rows(looper).Item(2)) - StartCounting))
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Inner loop " & TotalLines & " times to label " & holder
                        ElseIf firstchar = "=" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Return from subroutine"
                        ElseIf firstchar = ">" Then
                            For VariableLength = 1 To Len(dsProgram.Tables("Program").Rows(looper).Item(2))
                                If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), VariableLength, 1) = "_" Then
                                    StartCounting = VariableLength
                                    holder = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, VariableLength - 2)
                                End If
                            Next
                            TotalLines = Int(Right(dsProgram.Tables("Program").Rows(looper).Item(2), Len(dsProgram.Tables("Program").Rows(looper).Item(2)) - StartCounting))
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Outer loop " & TotalLines & " times to label " & holder
                        ElseIf firstchar = "?" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "If input register=" + GetAxisFreeParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & ", then execute the next line"
                        ElseIf firstchar = "d" Then
                            ' For "d23", register 2 is the character at position 2 and the amount
                            ' is everything from position 3.
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Decrement User Register " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1) & " by " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, Len(dsProgram.Tables("Program").Rows(looper).Item(2)))
                        ElseIf firstchar = "g" Then
                            ' GetParameter drops two characters here, because the second character
                            ' is the register digit and not "g". So "g1500" is described as
                            ' loading register 1 with "500".
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Load User Register " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1) & " with value " & GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf firstchar = "i" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Increment User Register " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1) & " by " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, Len(dsProgram.Tables("Program").Rows(looper).Item(2)))
                        ElseIf firstchar = "u" Then
                            ' For "ue12", the comparison letter is at position 2 and the two
                            ' register digits at positions 3 and 4.
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1) = "e" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = "If UR " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) & " is equal to UR " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) & ", execute next line. "
                            ElseIf Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1) = "g" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = "If UR " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) & " is greater than UR " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) & ", execute next line. "
                            ElseIf Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1) = "l" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = "If UR " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) & " is less than UR " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) & ", execute next line. "
                            End If
                        End If
                    Else
                        ' In axis-qualified commands the type letter is the second character, and
                        ' ProgramString holds the axis letter that starts the description text.
                        AxisHolder = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 2, 1)
                        If AxisHolder = "A" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Acceleration=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) + " steps/(sec²)"
                        ElseIf AxisHolder = "B" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Base speed=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) + " steps/sec"
                        ElseIf AxisHolder = "C" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Steps between outputs=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) + " steps"
                        ElseIf AxisHolder = "D" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Output on at position=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "d" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Decrement User Register " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) & " by " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, Len(dsProgram.Tables("Program").Rows(looper).Item(2)))
                        ElseIf AxisHolder = "E" Then
                            ' The encoder checks are separate Ifs on the third character. A letter
                            ' that matches none of them leaves the description as it was.
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "A" Then
                                If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) = "0" Then
                                    dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Turn off encoder autocorrect"
                                Else
                                    dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Turn on encoder autocorrect"
                                End If
                            End If
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "D" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Encoder delay=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " msec"
                            End If
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "M" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Encoder motor ratio=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " counts/step"
                            End If
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "R" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Encoder retries=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                            End If
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "T" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Reset the encoder position to 0"
                            End If
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "W" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Encoder window=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " counts"
                            End If
                        ElseIf AxisHolder = "F" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Finish move"
                        ElseIf AxisHolder = "G" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Repeat last index"
                        ElseIf AxisHolder = "g" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Load User Register " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) & " with value " & GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "H" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Home type 0 (soft and home switch)"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Home type 1 (home limit switch only)"
                            End If
                        ElseIf AxisHolder = "i" Then

                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Increment User Register " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) & " by " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, Len(dsProgram.Tables("Program").Rows(looper).Item(2)))
                        ElseIf AxisHolder = "J" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Jog speed=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) + " steps/sec"
                        ElseIf AxisHolder = "L" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Label=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "M" Then
                            ' Len is compared with the string "2", which is converted for a
                            ' numeric comparison. Only the bare "XM" matches.
                            If Len(dsProgram.Tables("Program").Rows(looper).Item(2)) = "2" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Get max speed from analog input"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Max speed=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) + " steps/sec"
                            End If
                        ElseIf AxisHolder = "N" Then
                            ' These are the same three N forms that Change_Command tells apart:
                            ' the thumbwheel go with "@" at position 4, the numeric index joined
                            ' to its go, and the bare "XN".
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "G" Then
                                If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) = "@" Then
                                    dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Go relative thumbwheel index"
                                Else
                                    dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Go relative " + GetParameter(Left(dsProgram.Tables("Program").Rows(looper).Item(2), Len(dsProgram.Tables("Program").Rows(looper).Item(2)) - 5)) + " steps"
                                End If
                            ElseIf Len(dsProgram.Tables("Program").Rows(looper).Item(2)) = "2" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Registration index=Thumbwheel"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Registration index=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) + " steps"
                            End If
                        ElseIf AxisHolder = "O" Then
                            ' The output register form is "XOR" followed by a value. For the bit
                            ' form "XO3=1", GetParameter leaves "3=1", which is appended as it
                            ' stands.
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "R" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Output register=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Set Output " + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                            End If
                        ElseIf AxisHolder = "P" Then
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) = "@" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Go to position from analog input"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Go to position " + GetParameter(Left(dsProgram.Tables("Program").Rows(looper).Item(2), Len(dsProgram.Tables("Program").Rows(looper).Item(2)) - 5))
                            End If
                        ElseIf AxisHolder = "Q" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "End of program"
                        ElseIf AxisHolder = "S" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Slew"
                        ElseIf AxisHolder = "T" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Turn off motor current"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Turn on motor current"
                            End If
                        ElseIf AxisHolder = "u" Then
                            If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "e" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = "If UR " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) & " is equal to UR" & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 5, 1) & ", execute next line. "
                            ElseIf Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "g" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = "If UR " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) & " is greater than UR " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 5, 1) & ", execute next line. "
                            ElseIf Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1) = "l" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = "If UR " + Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1) & " is less than UR " & Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 5, 1) & ", execute next line. "
                            End If
                        ElseIf AxisHolder = "W" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Wait " + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " msec"
                        ElseIf AxisHolder = "X" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Goto " + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "Z" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Position register=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "<" Then
                            ' In this form the axis letter comes first, so holder starts at
                            ' position 3. For example, "X<40_3" gives holder "40" and a count of
                            ' 3.
                            For VariableLength = 1 To Len(dsProgram.Tables("Program").Rows(looper).Item(2))
                                If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), VariableLength, 1) = "_" Then
                                    StartCounting = VariableLength
                                    holder = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, VariableLength - 3)
                                End If
                            Next
                            TotalLines = Int(Right(dsProgram.Tables("Program").Rows(looper).Item(2), Len(dsProgram.Tables("Program").Rows(looper).Item(2)) - StartCounting))
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Inner loop " & TotalLines & " times to label " & holder
                        ElseIf AxisHolder = ">" Then
                            For VariableLength = 1 To Len(dsProgram.Tables("Program").Rows(looper).Item(2))
                                If Mid(dsProgram.Tables("Program").Rows(looper).Item(2), VariableLength, 1) = "_" Then
                                    StartCounting = VariableLength
                                    holder = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, VariableLength - 3)
                                End If
                            Next
                            TotalLines = Int(Right(dsProgram.Tables("Program").Rows(looper).Item(2), Len(dsProgram.Tables("Program").Rows(looper).Item(2)) - StartCounting))
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Outer loop " & TotalLines & " times to label " & holder
                        ElseIf AxisHolder = "?" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "If input register=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & ", then execute the next line"
                        ElseIf AxisHolder = "&" Then
                            Dim inputnumber As Object = Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 3, 1)
                            ' The input value passes through CShort, so a non-digit at position 4
                            ' throws instead of being shown.
                            Dim inputvalue As String = CShort(Mid(dsProgram.Tables("Program").Rows(looper).Item(2), 4, 1))
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "If input " & inputnumber & "=" & inputvalue & ", then execute the next line "
                        ElseIf AxisHolder = "+" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Direction CW"
                        ElseIf AxisHolder = "-" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Direction CCW"
                        ElseIf AxisHolder = "=" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Return from subroutine"
                        ElseIf AxisHolder = "," Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Stop soft"
                        ElseIf AxisHolder = "." Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Stop hard"
                        ElseIf AxisHolder = "'" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Disable index on the fly"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Enable index on the fly"
                            End If
                        ElseIf AxisHolder = "(" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Disable output on the fly"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Enable output on the fly"
                            End If
                        ElseIf AxisHolder = "/" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Disable thumbwheel index"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Enable thumbwheel"
                            End If
                        ElseIf AxisHolder = ";" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Disable analog speed"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Enable analog speed"
                            End If
                        ElseIf AxisHolder = ":" Then
                            If Right(dsProgram.Tables("Program").Rows(looper).Item(2), 1) = "0" Then
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Disable analog position"
                            Else
                                dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Enable analog position"
                            End If
                        ElseIf AxisHolder = "[" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Analog speed lower limit=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " steps/sec"
                        ElseIf AxisHolder = "]" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Analog speed upper limit=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2)) & " steps/sec"
                        ElseIf AxisHolder = "{" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Analog position lower limit=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "}" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> Analog position upper limit=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = "^" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = ProgramString & " axis >> # of output counts=" + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        ElseIf AxisHolder = ")" Then
                            dsProgram.Tables("Program").Rows(looper).Item(3) = "Send Text String " + GetParameter(dsProgram.Tables("Program").Rows(looper).Item(2))
                        End If
                    End If
                End If
                ' The size is taken from the command as it stands after any reformat stripping
                ' above, which can change how CheckBytes classifies it.
                VariableLength = CheckBytes(dsProgram.Tables("Program").Rows(looper).Item(2), looper)
                looper = looper + 1
                MemoryUsed = MemoryUsed + VariableLength
            Loop
            ' The file-load flag covers only one full pass, so later calls rewrite only the rows
            ' marked "!" unless reformat is set.
            frmMain.fromFile = False
            frmMain.lblBytesUsed.Text = "Memory: " & MemoryUsed & " of " & MemorySize & " bytes used."
            ' Going past MemorySize only warns. The rows stay, and CodeOKToSend is what records
            ' the result.
            If MemoryUsed > MemorySize Then
                MsgBox("Warning: Program size exceeds avaialable memory.", MsgBoxStyle.Critical)
                CodeOKToSend = False
            Else
                CodeOKToSend = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the bytes one row takes in controller memory, chosen by the command's form. It uses
    ''' the same axis-free test as UpdateAddress. Labels cost 0, and text strings cost their length
    ''' plus one. For the N, M, P and ")" forms it reads the row at LineNumber rather than Command,
    ''' so the two must refer to the same row.
    ''' </summary>
    Public Function CheckBytes(ByRef Command As String, ByRef LineNumber As Short) As Short
        Dim FullCommand As String
        Dim FirstLetter As String
        Dim SecondLetter As String
        Dim TotalBytes As Short
        Dim Value As String
        FullCommand = Command
        FirstLetter = Mid(Command, 1, 1)
        Value = Mid(Command, 2, Len(Command))
        If (FirstLetter <> "X" And FirstLetter <> "Y") Or (FirstLetter = "X" And IsNumeric(Value)) Or Regex.IsMatch(FullCommand, "^X([a-zA-Z]{2})([a-zA-Z]+)") Then
            ' For the axis-free forms the deciding letter is the first character. So a goto "X40"
            ' costs 5 and an end "Q" costs 3.
            SecondLetter = Mid(Command, 1, 1)
            If SecondLetter = "Q" OrElse SecondLetter = "=" Then
                TotalBytes = 3
            ElseIf SecondLetter = "?" Then
                TotalBytes = 4
            ElseIf SecondLetter = "&" OrElse SecondLetter = "X" Then
                TotalBytes = 5
            ElseIf SecondLetter = "W" OrElse SecondLetter = "<" OrElse SecondLetter = ">" OrElse SecondLetter = "g" OrElse SecondLetter = "i" OrElse SecondLetter = "d" OrElse SecondLetter = "u" Then
                TotalBytes = 6
            ElseIf SecondLetter = "L" Then
                TotalBytes = 0
            ElseIf SecondLetter = ")" Then
                ' For example, ")HELLO" has 6 characters and so costs 7 bytes.
                TotalBytes = Len(dsProgram.Tables("Program").Rows(LineNumber).Item(2)) + 1
            End If
        Else
            Dim Temp As String
            ' Axis-qualified commands are sized by their second character, the type letter.
            Temp = Mid(Command, 2, 1)
            If Temp = "Q" OrElse Temp = "S" OrElse Temp = "F" OrElse Temp = "G" OrElse Temp = "." OrElse Temp = "," OrElse Temp = "+" OrElse Temp = "-" OrElse Temp = "=" Then
                TotalBytes = 3
            ElseIf Temp = "H" OrElse Temp = "T" OrElse Temp = "?" OrElse Temp = "^" OrElse Temp = "'" OrElse Temp = "(" OrElse Temp = ";" OrElse Temp = ":" OrElse Temp = "/" Then
                TotalBytes = 4
            ElseIf Temp = "B" OrElse Temp = "C" OrElse Temp = "D" OrElse Temp = "J" OrElse Temp = "X" OrElse Temp = "[" OrElse Temp = "]" OrElse Temp = "{" OrElse Temp = "}" OrElse Temp = "&" Then
                TotalBytes = 5
            ElseIf Temp = "A" OrElse Temp = "W" OrElse Temp = "Z" OrElse Temp = "<" OrElse Temp = ">" OrElse Temp = "g" OrElse Temp = "i" OrElse Temp = "d" OrElse Temp = "u" Then
                TotalBytes = 6
            ElseIf Temp = "O" Then
                If Mid(Command, 3, 1) = "R" Then
                    TotalBytes = 5
                Else
                    TotalBytes = 5
                End If
            ElseIf Temp = "E" Then
                If Mid(Command, 3, 1) = "D" Then
                    TotalBytes = 6
                ElseIf Mid(Command, 3, 1) = "M" Then
                    TotalBytes = 6
                ElseIf Mid(Command, 3, 1) = "T" Then
                    TotalBytes = 4
                Else
                    TotalBytes = 5
                End If
            ElseIf Temp = "N" Then
                ' An index with its go command costs 9 bytes, the thumbwheel form with "@" at
                ' position 4 costs 6, the thumbwheel registration index (axis and N) 3, and an index
                ' with a value 6.
                If Right(dsProgram.Tables("Program").Rows(LineNumber).Item(2), 1) = "G" Then
                    If Mid(dsProgram.Tables("Program").Rows(LineNumber).Item(2), 4, 1) = "@" Then
                        TotalBytes = 6
                    Else
                        TotalBytes = 9
                    End If
                ElseIf Len(dsProgram.Tables("Program").Rows(LineNumber).Item(2)) = "2" Then
                    TotalBytes = 3
                Else
                    TotalBytes = 6
                End If
            ElseIf Temp = "L" Then
                TotalBytes = 0
            ElseIf Temp = "M" Then
                If Len(dsProgram.Tables("Program").Rows(LineNumber).Item(2)) = "2" Then
                    TotalBytes = 3
                Else
                    TotalBytes = 5
                End If
            ElseIf Temp = "P" Then
                If Mid(dsProgram.Tables("Program").Rows(LineNumber).Item(2), 4, 1) = "@" Then
                    TotalBytes = 9
                Else
                    TotalBytes = 9
                End If
            ElseIf Temp = ")" Then
                TotalBytes = Len(dsProgram.Tables("Program").Rows(LineNumber).Item(2)) + 1
            Else
                ' An unknown command is reported and counted as 0 bytes, so it adds nothing to the
                ' memory total.
                MsgBox("Error: Unknown command (" & Command & ").", MsgBoxStyle.Critical)
                TotalBytes = 0
            End If
        End If
        CheckBytes = TotalBytes
    End Function
    ''' <summary>
    ''' Returns True only for the single characters listed, including the lowercase m and p forms
    ''' that UploadProgram rewrites. The user-register letters g, i, d and u are not listed.
    ''' </summary>
    Function ItIsACommand(ByRef Value As String) As Boolean
        Select Case Value
            Case "A"
                Return True
            Case "B"
                Return True
            Case "C"
                Return True
            Case "D"
                Return True
            Case "E"
                Return True
            Case "F"
                Return True
            Case "G"
                Return True
            Case "H"
                Return True
            Case "I"
                Return True
            Case "J"
                Return True
            Case "M"
                Return True
            Case "N"
                Return True
            Case "O"
                Return True
            Case "P"
                Return True
            Case "Q"
                Return True
            Case "S"
                Return True
            Case "T"
                Return True
            Case "U"
                Return True
            Case "W"
                Return True
            Case "X"
                Return True
            Case "Z"
                Return True
            Case "m"
                Return True
            Case "p"
                Return True
            Case ">"
                Return True
            Case "&"
                Return True
            Case "<"
                Return True
            Case "+"
                Return True
            Case ","
                Return True
            Case "-"
                Return True
            Case "."
                Return True
            Case ":"
                Return True
            Case ";"
                Return True
            Case "="
                Return True
            Case "?"
                Return True
            Case "["
                Return True
            Case "]"
                Return True
            Case "{"
                Return True
            Case "^"
                Return True
            Case "}"
                Return True
            Case "'"
                Return True
            Case "("
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Drops the axis and type letter, and one more character for encoder subcommands ("E"), the
    ''' output register ("OR") and user-register loads ("g"). For example, "XED20" gives "20",
    ''' "XOR37" gives "37", "Xg1500" gives "500" and "XA5000" gives "5000". A command shorter than
    ''' the prefix makes Right throw.
    ''' </summary>
    Function GetParameter(ByRef CommandLetter As String) As String
        Dim Temp As String = ""
        If Mid(CommandLetter, 2, 1) = "E" Or Mid(CommandLetter, 2, 2) = "OR" Or Mid(CommandLetter, 2, 1) = "g" Then
            Temp = Right(CommandLetter, Len(CommandLetter) - 3)
        Else
            Temp = Right(CommandLetter, Len(CommandLetter) - 2)
        End If
        Return Temp
    End Function
    ''' <summary>
    ''' For axis-free commands only the type letter is dropped, so ")HELLO" gives "HELLO" and
    ''' "LADD40" gives "ADD40". When the second character is "g", three characters are dropped
    ''' instead.
    ''' </summary>
    Function GetAxisFreeParameter(ByRef CommandLetter As String) As String
        Dim Temp As String = ""
        If Mid(CommandLetter, 2, 1) = "g" Then
            Temp = Right(CommandLetter, Len(CommandLetter) - 3)
        Else
            Temp = Right(CommandLetter, Len(CommandLetter) - 1)
        End If
        Return Temp

    End Function
    ''' <summary>
    ''' Waits x seconds without blocking the window by looping on the seconds-since-midnight timer.
    ''' Input and paint messages are handled during the wait, so other event code can run before
    ''' this returns.
    ''' </summary>
    Public Sub Pause(ByRef x As Single)
        Dim StartTime As Single
        StartTime = DateAndTime.Timer
        Do While DateAndTime.Timer - StartTime < x
            ' Yield to other programs.  Otherwise processor gets choked 
            Application.DoEvents()
            ' Timer starts again from 0 at midnight, so the start moves back a day with it.
            If DateAndTime.Timer < StartTime - 1 Then StartTime = StartTime - 86400
        Loop
    End Sub
End Module
