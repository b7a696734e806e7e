Imports SMC62WIN

''' <summary>The program in the unit: Send, View, Upload, Run, Stop, Autostart, Clear.</summary>
<Collection("UI")>
Public Class ProgramTests

    Private Shared Function Commands() As String()
        ' Column 2 of each Program row is the command text, taken in grid order.
        Return dsProgram.Tables("Program").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))).ToArray()
    End Function

    ''' <summary>Runs work and returns what the stand-in unit printed meanwhile.</summary>
    Private Shared Function UnitLog(ByVal work As Action) As String
        Dim log As New IO.StringWriter
        Dim before As IO.TextWriter = Console.Out
        ' The unit writes its traffic to Console.Out, so it is swapped for a StringWriter. Finally
        ' restores it even when work throws, so later output still reaches the real console.
        Console.SetOut(log)
        Try
            work()
        Finally
            Console.SetOut(before)
        End Try
        Return log.ToString()
    End Function

    ''' <summary>Sends the grid's program and waits until the send window has closed.</summary>
    Private Shared Sub SendProgram()
        Ui.Main.cmdSend.PerformClick()
        ' Polls every 0.1 s through Ui.Wait, which keeps the UI running so the send window can
        ' finish; there is no timeout.
        Do While SMC62WIN.My.MyProject.Forms.frmSend.Visible
            Ui.Wait(0.1)
        Loop
    End Sub

    Private Shared Sub MakeProgram(ByVal ParamArray rows() As String)
        ' With no rows this leaves an empty program, which the refusal test relies on.
        NeedToSave = False
        Ui.Main.cmdNew.PerformClick()
        For Each command As String In rows
            Add_Command(command, "")
        Next
        UpdateAddress()
    End Sub

    <Fact>
    Public Sub SendThenUploadGivesTheProgramBack()
        UnitTests.Connected()
        Ui.Run(Sub()
                   MakeProgram("LSTART", "XA2500", "XN500" & vbCr & "@0XG", "W100", "<START_3", "XSTART", "X,", "XM", "XN", "Q")
                   SendProgram()
                   ' Traced from the expected list: plain commands gain an X prefix, the two-line
                   ' row splits into XN500 and XG, and the label row LSTART is dropped. References
                   ' to START become address 0, so "<START_3" becomes "X<0_3" and "XSTART" becomes
                   ' "XX0".
                   Assert.Equal({"XA2500", "XN500", "XG", "XW100", "X<0_3", "XX0", "X,", "XM", "XN", "XQ"}, Ui.Unit.Program)
                   Assert.False(Ui.Main.ProgressBar1.Visible)
                   Ui.Main.mnuUploadProgram.PerformClick()
                   ' Upload turns address 0 back into a label named ADD0, restores the two-line
                   ' row, and drops the added X prefixes.
                   Assert.Equal({"LADD0", "XA2500", "XN500" & vbCr & "@0XG", "W100", "<ADD0_3", "XADD0", "X,", "XM", "XN", "Q"}, Commands())
                   Dim rows As DataRowCollection = dsProgram.Tables("Program").Rows
                   Assert.Equal({"X axis >> Stop soft", "X axis >> Registration index=Thumbwheel", "41"}, {rows(6)(3), rows(8)(3), rows(9)(1)})
                   Assert.Equal("Memory: 44 of 2046 bytes used.", Ui.Main.lblBytesUsed.Text)
                   ' Upload marks the grid unsaved; clearing NeedToSave stops the next cmdNew from
                   ' prompting.
                   Assert.True(NeedToSave)
                   NeedToSave = False
               End Sub)
    End Sub

    <Fact>
    Public Sub SendIsRefusedWhenNotConnectedEmptyOrTooLarge()
        UnitTests.Connected()
        Ui.Run(Sub()
                   MakeProgram()
                   Ui.Answer()
                   Ui.Main.cmdSend.PerformClick()
                   Assert.Equal({"The program is empty."}, Ui.Messages)
                   ' 350 copies of XA2500 must exceed the 2046 bytes the unit offers.
                   MakeProgram(Enumerable.Repeat("XA2500", 350).ToArray())
                   Ui.Main.cmdSend.PerformClick()
                   Assert.StartsWith("The program size exceeds available memory.", Ui.Messages.Last())
                   Ui.Main.mnuDisconnect.PerformClick()
                   Ui.Main.cmdSend.PerformClick()
                   Assert.StartsWith("The PCL602 unit is not connected!", Ui.Messages.Last())
                   ' The unit's program stays empty, so none of the three refused sends reached
                   ' it.
                   Assert.Empty(Ui.Unit.Program)
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewShowsTheUnitsProgramAndLeavesTheGrid()
        UnitTests.Connected()
        Ui.Run(Sub()
                   MakeProgram("XA2500", "W100", "Q")
                   SendProgram()
                   ' The grid is replaced before View, so the text shown can only come from the
                   ' unit.
                   MakeProgram("XB300")
                   Ui.Main.cmdView.PerformClick()
                   Dim view As frmView = SMC62WIN.My.MyProject.Forms.frmView
                   Assert.Equal("XA2500" & vbCrLf & "XW100" & vbCrLf & "XQ" & vbCrLf, view.txtProgram.Text)
                   view.cmdClose.PerformClick()
                   ' Editing the unit directly shows that each View reads the unit afresh.
                   Ui.Unit.Program(0) = "XA3000"
                   Ui.Main.mnuViewProgram.PerformClick()
                   Assert.StartsWith("XA3000", SMC62WIN.My.MyProject.Forms.frmView.txtProgram.Text)
                   SMC62WIN.My.MyProject.Forms.frmView.Close()
                   Assert.Equal({"XB300"}, Commands())
               End Sub)
    End Sub

    <Fact>
    Public Sub RunAndStopTheStoredProgram()
        UnitTests.Connected()
        Ui.Run(Sub()
                   MakeProgram("XN500" & vbCr & "@0XG", "Q")
                   SendProgram()
                   Ui.Main.cmdRun.PerformClick()
                   ' Each run performs the stored move once: Z goes to -500, then to -1000 after
                   ' the second start.
                   Assert.Equal("-500", Ui.Unit.Setting("X", "Z"))
                   Ui.Main.mnuStartProgram.PerformClick()
                   Assert.Equal("-1000", Ui.Unit.Setting("X", "Z"))
                   Dim log As String = UnitLog(Sub()
                                                   Ui.Main.cmdStop.PerformClick()
                                                   Ui.Main.mnuStopProgram.PerformClick()
                                                   Ui.Main.cmdStopProgram.PerformClick()
                                               End Sub)
                   ' The three stop controls together send the plain "@0." line four times, and
                   ' one of them also sends "@0Y.".
                   Assert.Equal(4, Text.RegularExpressions.Regex.Matches(log, "unit <- @0\.\r?\n").Count)
                   Assert.Contains("unit <- @0Y.", log)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutostartIsSwitchedOnAndOff()
        UnitTests.Connected()
        Ui.Run(Sub()
                   Ui.Main.TabControl1.SelectedIndex = 3
                   ' The buttons and the menu items must each switch Unit.Autostart on and off.
                   Ui.Main.cmdEnableAutostart.PerformClick()
                   Assert.True(Ui.Unit.Autostart)
                   Ui.Main.cmdDisableAutostart.PerformClick()
                   Assert.False(Ui.Unit.Autostart)
                   Ui.Main.mnuAutostartEnable.PerformClick()
                   Assert.True(Ui.Unit.Autostart)
                   Ui.Main.mnuAutostartDisable.PerformClick()
                   Assert.False(Ui.Unit.Autostart)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearMemoryLeavesAnEmptyProgram()
        UnitTests.Connected()
        Ui.Run(Sub()
                   MakeProgram("XA2500", "Q")
                   SendProgram()
                   Ui.Main.mnuClearMemory.PerformClick()
                   Ui.Main.cmdView.PerformClick()
                   ' After clearing, the unit holds only the end command, and Upload turns it into
                   ' a single Q row.
                   Assert.Equal("XQ" & vbCrLf, SMC62WIN.My.MyProject.Forms.frmView.txtProgram.Text)
                   SMC62WIN.My.MyProject.Forms.frmView.Close()
                   Ui.Main.cmdUpload.PerformClick()
                   Assert.Equal({"Q"}, Commands())
                   ' Upload set NeedToSave, so it is cleared for the next test's cmdNew.
                   NeedToSave = False
               End Sub)
    End Sub
End Class
