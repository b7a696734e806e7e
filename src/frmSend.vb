Imports System.Text.RegularExpressions

''' <summary>
''' Puts the program in the grid into the unit's program memory: L0, each row as the unit stores
''' it, then Q, as mnuClearMemory_Click brackets it. Progress shows on frmMain, and the form
''' closes when the program is in.
''' </summary>
Public Class frmSend

    Private Sub frmSend_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Rows As DataRowCollection = dsProgram.Tables("Program").Rows
        Dim Lines As New List(Of String)
        Dim Command As String
        Dim First As String
        Dim i As Short

        ' Labels take no memory and are not sent. Gotos and loops carry their label's memory
        ' address (column 1) in place of its name, and axis-free commands get the axis letter
        ' that the unit's listing shows before them. Every other row goes as it stands, a
        ' two-command row with its own CR and "@" address.
        For i = 0 To Rows.Count - 1
            Command = Rows(i).Item(2)
            First = Strings.Left(Command, 1)
            If First = "L" Then Continue For
            If Regex.IsMatch(Command, "^X([a-zA-Z]{2})([a-zA-Z]+)") Then
                Command = xORy & "X" & LabelAddress(Mid(Command, 2))
            ElseIf First = "<" Or First = ">" Then
                Command = xORy & First & LabelAddress(Mid(Command, 2, InStr(Command, "_") - 2)) & Mid(Command, InStr(Command, "_"))
            ElseIf First <> "X" And First <> "Y" Then
                Command = xORy & Command
            End If
            Lines.Add(Command)
        Next
        ProgToSend = Lines

        frmMain.MouseHourglass()
        frmMain.ProgressBar1.Maximum = Lines.Count
        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Visible = True
        frmMain.SerialPort1.Write("@" & Axis & xORy & "L0" & vbCr)
        For Each Command In ProgToSend
            frmMain.lblCurrentCommand.Text = "Sending " & RemoveCRandLF(Command)
            frmMain.SerialPort1.Write("@" & Axis & Command & vbCr)
            frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Value + 1
            Application.DoEvents()
        Next
        frmMain.SerialPort1.Write("@" & Axis & xORy & "Q" & vbCr)
        frmMain.ProgressBar1.Visible = False
        frmMain.lblCurrentCommand.Text = ""
        frmMain.MouseNormal()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The memory address (column 1) of the row that holds label Name.
    ''' </summary>
    Private Function LabelAddress(ByVal Name As String) As String
        For Each Row As DataRow In dsProgram.Tables("Program").Rows
            If Row.Item(2) = "L" & Name Then Return Row.Item(1).ToString
        Next
        Return Name
    End Function
End Class
