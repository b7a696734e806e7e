''' <summary>
''' Handles serial traffic with a connected unit through the main form's port. It opens the port
''' with fixed framing, wakes and identifies an axis, reads replies, and shows the result in the
''' main form's labels and menu. OpenAndConnect loads port, baud and axis from the config table,
''' then calls OpenComport and TryToConnect. TryToConnect sends stop, leave-jog and identify
''' commands, each followed by a pause, and hands the outcome to ShowConnectedState. Commands are
''' "@" plus an address, a command character and a carriage return. The shared Connected flag and
''' ErrorMessage string carry results back to callers.
''' </summary>
Module Communications

    Public Function ReceiveAscii() As String

        ' t holds seconds since midnight at entry, so the elapsed wait is the difference from
        ' later Timer readings, checked against DefaultTimeout.
        Dim t As Single
        t = DateAndTime.Timer
        Dim i, ii As Short
        If frmMain.SerialPort1.IsOpen = 0 Then
            ReceiveAscii = ""
            ErrorMessage = "ERROR: There is no data in the serial port!"
            Exit Function
        End If
        ' Waits for the first byte while keeping the UI responsive; on timeout it returns an empty
        ' string and sets ErrorMessage.
        While frmMain.SerialPort1.BytesToRead = 0
            Application.DoEvents()
            ' Timer starts again from 0 at midnight, so the start moves back a day with it.
            If DateAndTime.Timer < t - 1 Then t = t - 86400
            If DateAndTime.Timer - t > DefaultTimeout Then
                ReceiveAscii = ""
                ErrorMessage = "ERROR: There is no data in the serial port!"
                Exit Function
            End If
        End While
        ' -- Skip trying to read if there is nothing in buffer
        i = 0
        ii = frmMain.SerialPort1.BytesToRead
        While (i <> ii)
            i = frmMain.SerialPort1.BytesToRead
            Pause(0.1)
            Try
                ii = frmMain.SerialPort1.BytesToRead
            Catch e As Exception
                Exit While
            End Try
        End While
        ReceiveAscii = frmMain.SerialPort1.ReadExisting


    End Function

    Public Function BufferHasData() As Boolean
        If frmMain.SerialPort1.BytesToRead > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Puts the main form into the same disconnected look as ShowConnectedState's else branch,
    ''' clears Connected and shows a modal explanation.
    ''' </summary>
    Public Sub NotConnectedMessage()
        msg = "The PCL602 unit is not connected!  "
        msg = msg & vbCrLf
        msg = msg & vbCrLf
        msg = msg & "The PCL602 unit must be ONLINE before you can send any information. "
        msg = msg & vbCrLf
        msg = msg & "Go to the Setup Menu to configure the Com Port and CONNECT to the unit."
        frmMain.lblConnected.Text = "The Unit is NOT Connected"
        frmMain.lblConnected.ForeColor = Color.Red
        frmMain.lblVersion.Visible = False
        frmMain.mnuProgram.Enabled = False
        Connected = False
        MsgBox(msg)

    End Sub

    ''' <summary>
    ''' Copies every character except carriage return (13) and line feed (10) into a new string, so
    ''' "A"+CR+LF+"B" gives "AB". The argument itself is left unchanged.
    ''' </summary>
    Public Function RemoveCRandLF(ByRef TotalText As String) As String
        RemoveCRandLF = ""
        Dim i, ii As Short
        ii = Len(TotalText)

        For i = 1 To ii
            Select Case Mid(TotalText, i, 1)
                Case Chr(13)
                Case Chr(10)
                Case Else
                    RemoveCRandLF = RemoveCRandLF + Mid(TotalText, i, 1)
            End Select
        Next i

    End Function

    ''' <summary>
    ''' Works like RemoveCRandLF but keeps carriage returns.
    ''' </summary>
    Public Function RemoveLF(ByRef TextValue As String) As String

        ' -- Remove LF (DEC 10) characters from the text
        RemoveLF = ""
        Dim i, ii As Short
        ii = Len(TextValue)

        For i = 1 To ii
            Select Case Mid(TextValue, i, 1)
                Case Chr(10)
                Case Else
                    RemoveLF = RemoveLF + Mid(TextValue, i, 1)
            End Select
        Next i

    End Function

    Public Sub ShowConnectedState()

        Dim Temp As String
        If Connected = True Then
            frmMain.lblConnected.Text = "The Unit is Connected"
            frmMain.lblConnected.ForeColor = Color.Blue
            ' Sends the identify command to the current address and reads the reply. The version
            ' shown is characters 4–5 of the reply and the revision is characters 8–11 (1-based),
            ' so a shorter reply gives shorter or empty fields.
            frmMain.SerialPort1.Write("@" & Axis & xORy & "$" & Chr(13))
            Pause(0.1)

            Temp = ReceiveAscii()
            frmMain.lblVersion.Text = "Version: SMC" & Mid(Temp, 4, 2) & ", Revision: " & Mid(Temp, 8, 4)
            frmMain.lblVersion.ForeColor = Color.Blue
            frmMain.lblVersion.Visible = True
            frmMain.mnuProgram.Enabled = True

        Else
            frmMain.lblConnected.Text = "The Unit is NOT Connected"
            frmMain.lblConnected.ForeColor = Color.Red
            frmMain.lblVersion.Visible = False
            frmMain.mnuProgram.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets 8 data bits, no parity and one stop bit at the given baud and port before opening. If
    ''' the port is already open it returns False and leaves Connected untouched. Any error while
    ''' setting up or opening jumps to HasError, which clears Connected.
    ''' </summary>
    Public Function OpenComport(ByRef Baud As Integer, ByRef Comport As String) As Boolean
        On Error GoTo HasError
        If frmMain.SerialPort1.IsOpen = True Then
            msg = "Com Port " & frmMain.SerialPort1.PortName & " is already open"
            ErrorMessage = msg
            Return False
        End If
        frmMain.SerialPort1.BaudRate = Baud
        frmMain.SerialPort1.Parity = IO.Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.StopBits = IO.Ports.StopBits.One
        frmMain.SerialPort1.PortName = Comport
        frmMain.SerialPort1.Open()
        ' Returning here keeps the error block below reachable only by a jump.
        Return True
HasError:
        Connected = False
        ErrorMessage = "Error Opening " & Comport & " - The com port is already open by another device (mouse, modem, etc.) or it does not exist."
        Return False
    End Function

    ''' <summary>
    ''' The Axis parameter shadows the module-level one, while xORy still comes from shared state.
    ''' </summary>
    Public Function TryToConnect(ByRef Axis As String) As Boolean
        On Error GoTo haserror
        If frmMain.SerialPort1.IsOpen = 0 Then
            ErrorMessage = "The Com Port is not Open!"
            Return False
        End If

        ' -- Tell axis to STOP (axis NOT necessarily connected
        If frmMain.SerialPort1.BytesToRead > 0 Then
            ReceiveAscii()
        End If
        ' Each command is followed by a DefaultTimeout pause rather than a read. Replies to stop
        ' and leave-jog therefore pile up and are drained before the identify command, so they
        ' cannot mix with its reply.
        frmMain.SerialPort1.Write("@" & Axis & "." & Chr(13))
        ' -- Wait 1/2 second for response
        Pause(DefaultTimeout)
        ' -- Tell axis to get out of JOG
        frmMain.SerialPort1.Write("@" & Axis & xORy & "!" & Chr(13))
        ' -- Wait 1/2 second for response
        Pause(DefaultTimeout)


        ' -- Make sure any extra characters in the read buffer have been read
        If BufferHasData() Then
            ReceiveAscii()
        End If
        ' -- Tell axis to identify itself  (SMC62) if connected and set 
        '    the Axis variable to the value of address "Axis"
        frmMain.SerialPort1.Write("@" & Axis & xORy & "$" & Chr(13))
        ' -- Wait 1/2 second for response
        Pause(DefaultTimeout)

        Dim TempVar As String
        If BufferHasData() Then
            TempVar = (ReceiveAscii())
        Else
            TempVar = " "
        End If

        ' Only a reply whose first five characters are "SMC62" counts as connected. When nothing
        ' arrived, TempVar is a single space, so the test fails. Either way ShowConnectedState
        ' updates the UI, and on success it sends a second identify query.
        If Left(TempVar, 5) = "SMC62" Then
            Connected = True
            ShowConnectedState()
            Return True
        Else
            ErrorMessage = "Did Not Connect"
            Connected = False
            ShowConnectedState()
            Return False
        End If
' Errors here are reported only by a message box; ShowConnectedState is not called, so the form's
' labels keep their previous state.
hasError:
        MsgBox("An Error occurred while trying to connect", MsgBoxStyle.Critical)
        Connected = False
        Return False
    End Function

    Public Function OpenAndConnect() As Boolean

        ' Config rows 0, 1 and 2 hold port, baud and axis in column 2. The axis keeps at most two
        ' characters and drops a trailing space, so "1 " becomes "1".
        Comport = dsConfig.Tables("Config").Rows(0).Item(2)
        BaudRate = dsConfig.Tables("Config").Rows(1).Item(2)
        Axis = dsConfig.Tables("Config").Rows(2).Item(2)
        Axis = Microsoft.VisualBasic.Left(Axis, 2)
        If Mid(Axis, 2, 1) = " " Then Axis = Left(Axis, 1)

        ' Exit Function here returns the default False, with ErrorMessage already set by
        ' OpenComport.
        If OpenComport(BaudRate, Comport) = False Then Exit Function

        If TryToConnect(Axis) = True Then
            Return True
        Else
            Return False
        End If


    End Function


End Module
