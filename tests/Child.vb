''' <summary>
''' Runs the program from its own start in a child process, for the jobs that end the process
''' (FrmMain_FormClosed ends with End). Once the main window shows, it prints what it sees, then
''' leaves the program the way the scenario named on the command line says.
''' </summary>
Public Module Child
    Public Sub Main(ByVal args() As String)
        Dim scenario As String = args(0)
        Ui.StartTicker()
        Dim steps As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler steps.Tick, Sub()
                                   If Not Ui.Main.Visible Then Return
                                   steps.Stop()
                                   Console.WriteLine("connected: " & Ui.Main.lblConnected.Text)
                                   Console.WriteLine("rows: " & SMC62WIN.dsProgram.Tables("Program").Rows.Count)
                                   Console.WriteLine("flag: " & Ui.ShutDownFlag())
                                   Select Case scenario
                                       Case "toolbar"
                                           Ui.Main.cmdExit.PerformClick()
                                       Case "menu-unsaved"
                                           SMC62WIN.NeedToSave = True
                                           Ui.Answer(Ui.Press(DialogResult.No))
                                           Ui.Main.mnuExit.PerformClick()
                                       Case "window"
                                           Ui.Main.Close()
                                   End Select
                               End Sub
        steps.Start()
        SMC62WIN.My.MyApplication.Main(args)
    End Sub
End Module
