' Runs the main form's start and end. Loading shows a splash form while the databases load and the
' serial connection is tried, then runs the parameter check if a connection was made. Closing
' offers to save an unsaved program. Once the form has closed, a config value is written back and
' the process ends. MouseHourglass and MouseNormal are meant to bracket long work, and
' ResetfrmCommands blanks the command screen's text boxes.
Option Explicit On
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disables every top-level menu along with showing the wait cursor, so no other menu action
    ''' can start mid-operation; MouseNormal restores exactly these settings.
    ''' </summary>
    Public Sub MouseHourglass()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' disable menus
        mnuFile.Enabled = False
        mnuSetup.Enabled = False
        mnuProgram.Enabled = False
        mnuEdit.Enabled = False
        mnuHelp.Enabled = False
    End Sub

    Public Sub MouseNormal()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' enable menus
        mnuFile.Enabled = True
        mnuSetup.Enabled = True
        mnuProgram.Enabled = True
        mnuEdit.Enabled = True
        mnuHelp.Enabled = True
    End Sub
    Public Sub ResetfrmCommands()
        Dim tb1 As Object
        Dim tb2 As Object
        Dim tb3 As Object
        Dim tb4 As Object
        Dim tb5 As Object
        ' Clear screens in frmCommands
        frmCommands.DisplayValues(True, 0)
        frmCommands.DisplayOptions(False)
        ' Only the direct children of each tab page are visited, so text boxes inside nested
        ' panels or group boxes keep their text.
        For Each tb1 In frmCommands.TabPage1.Controls
            If TypeOf tb1 Is TextBox Then
                tb1.Text = ""
            End If
        Next
        For Each tb2 In frmCommands.TabPage2.Controls
            If TypeOf tb2 Is TextBox Then
                tb2.Text = ""
            End If
        Next
        For Each tb3 In frmCommands.TabPage3.Controls
            If TypeOf tb3 Is TextBox Then
                tb3.Text = ""
            End If
        Next
        For Each tb4 In frmCommands.TabPage4.Controls
            If TypeOf tb4 Is TextBox Then
                tb4.Text = ""
            End If
        Next
        For Each tb5 In frmCommands.tabPage5.Controls
            If TypeOf tb5 Is TextBox Then
                tb5.Text = ""
            End If
        Next
    End Sub


    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmOpening.Show()
        Me.Hide()
        ProgressBar1.Visible = False
        lblCurrentCommand.Text = ""
        lblBytesUsed.Text = ""
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        NeedToSave = False
        Call LoadDatabases()
        If OpenAndConnect() = True Then
            ShowConnectedState()
        Else
            ' After a failed connect the port may still be open, so it is closed before the
            ' disconnected state is shown.
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            ShowConnectedState()
        End If
        ' always start with the commands screen open
        TabControl1.SelectedIndex = 0
        If Connected = True Then
            cmdVerifyParameters_Click(Me, New System.EventArgs())
        End If
        ' The main form stays hidden until loading and verification finish, leaving the splash
        ' form in view meanwhile.
        Me.Show()
        frmOpening.Close()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim response As Short
        If NeedToSave = True Then
            response = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question)
            ' Neither answer sets e.Cancel, so the form still closes whether or not the program
            ' was saved.
            If response = MsgBoxResult.Yes Then
                cmdSave_Click(cmdSave, New System.EventArgs())
            Else
                Exit Sub
            End If
        Else

        End If

    End Sub
    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Row 5, column 2 of the Config table is set to "1" on every close and saved before End
        ' terminates the application.
        dsConfig.Tables("Config").Rows(5).Item(2) = "1"
        ' The command builder generates the update command that daConfig.Update needs to write the
        ' changed row back.
        Dim builder As New OleDb.OleDbCommandBuilder(daConfig)
        daConfig.Update(dsConfig, "Config")
        End
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
