Imports SMC62WIN

''' <summary>Start, Exit and the File and Help jobs.</summary>
<Collection("UI")>
Public Class FileTests

    ''' <summary>
    ''' Runs SMC62WIN.Tests.exe under mono as a separate process with the scenario name as its one
    ''' argument. Standard output is read to the end before waiting, so the child cannot stall on a
    ''' full pipe. It must then exit within 60 seconds, and the output becomes the failure message
    ''' if it does not. MONO_IOMAP=all makes Mono resolve file paths case-insensitively and accept
    ''' backslashes.
    ''' </summary>
    Private Shared Function RunProgram(ByVal scenario As String) As String
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(Ui.Folder, "SMC62WIN.Tests.exe") & """ " & scenario)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using child As Process = Process.Start(start)
            Dim output As String = child.StandardOutput.ReadToEnd()
            Assert.True(child.WaitForExit(60000), output)
            Return output
        End Using
    End Function

    <Fact>
    Public Sub StartAfterProperCloseConnectsWithBlankProgramAndExitWritesFlag()
        ' ResetConfig leaves config ID 6 at "1", a proper close, so the child should start without
        ' the shut-down warning and with a blank program even though temp.mdb holds a row.
        Ui.ResetConfig()
        ' Overwrite is True so a temp.mdb left by an earlier test is replaced by the blank one.
        IO.File.Copy(IO.Path.Combine(Ui.Folder, "blank.smc"), IO.Path.Combine(Ui.Folder, "temp.mdb"), True)
        Ui.Execute("temp.mdb", "INSERT INTO Main VALUES (?, ?, ?, ?, ?)", "1", "0", "XA2500", "!", " ")
        Dim output As String = RunProgram("toolbar")
        Assert.Contains("connected: The Unit is Connected", output)
        Assert.Contains("rows: 0", output)
        ' The child prints the flag as 0 while it runs; once it exits, the config must hold "1"
        ' again.
        Assert.Contains("flag: 0", output)
        Assert.DoesNotContain("message:", output)
        Assert.Equal("1", Ui.ShutDownFlag())
    End Sub

    <Fact>
    Public Sub StartAfterImproperCloseKeepsProgramAndExitAsksToSave()
        Ui.ResetConfig()
        ' Setting ID 6 to "0" makes the last run look as if it never exited, so the child warns
        ' and keeps temp.mdb's one row.
        Ui.Execute("config1.smc", "UPDATE tblMain SET Value = ? WHERE ID = ?", "0", 6)
        IO.File.Copy(IO.Path.Combine(Ui.Folder, "blank.smc"), IO.Path.Combine(Ui.Folder, "temp.mdb"), True)
        Ui.Execute("temp.mdb", "INSERT INTO Main VALUES (?, ?, ?, ?, ?)", "1", "0", "XA2500", "!", " ")
        Dim output As String = RunProgram("menu-unsaved")
        Assert.Contains("message: The program was not shut down properly last time it was used.", output)
        Assert.Contains("rows: 1", output)
        Assert.Contains("message: Warning: The current program has not been saved.", output)
        Assert.Equal("1", Ui.ShutDownFlag())
    End Sub

    <Fact>
    Public Sub ClosingTheWindowWritesFlag()
        Ui.ResetConfig()
        Dim output As String = RunProgram("window")
        Assert.Contains("flag: 0", output)
        Assert.Equal("1", Ui.ShutDownFlag())
    End Sub

    ''' <summary>A program of four rows, made as the Add dialog stores them.</summary>
    Friend Shared Sub MakeProgram()
        ' NeedToSave is cleared first so cmdNew does not stop to ask about saving; the cmdNew at
        ' 102 shows that prompt when it is set.
        NeedToSave = False
        Ui.Main.cmdNew.PerformClick()
        ' The second entry is one row holding two lines joined by vbCr, and the save check at 87
        ' expects it stored unsplit.
        For Each command As String In {"XA2500", "XN500" & vbCr & "@0XG", "W100", "Q"}
            Add_Command(command, "")
        Next
        UpdateAddress()
    End Sub

    <Fact>
    Public Sub NewProgramEmptiesTheGrid()
        ' Start shows the main form only if it is not already visible, so the in-process tests
        ' share one running program.
        Ui.Start()
        Ui.Run(Sub()
                   MakeProgram()
                   Ui.Main.mnuNewProgram.PerformClick()
                   Assert.Equal(0, dsProgram.Tables("Program").Rows.Count)
                   ' New keeps the same dataset bound to the grid rather than replacing it.
                   Assert.Same(dsProgram, Ui.Main.dgView.DataSource)
                   Assert.EndsWith("temp.mdb", Ui.Main.lblCurrentFile.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsTheRowsBack()
        Ui.Start()
        Dim path As String = IO.Path.Combine(Ui.Folder, "saved.mdb")
        IO.File.Delete(path)
        Ui.Run(Sub()
                   MakeProgram()
                   ' Answer clears Messages and the queue. Choose then types the path into saveFD
                   ' and presses its button when the dialog opens modally.
                   Ui.Answer(Ui.Choose(Ui.Main.saveFD, path))
                   Ui.Main.mnuSaveProgramAs.PerformClick()
                   Dim saved As DataTable = Ui.Query(path, "SELECT * FROM Main")
                   Assert.Equal(4, saved.Rows.Count)
                   Assert.Equal({"2", "6", "XN500" & vbCr & "@0XG"}, {saved.Rows(1)(0), saved.Rows(1)(1), saved.Rows(1)(2)})

                   ' Saved again over a file that another program holds locked: the rows cannot
                   ' be written, so the program stays unsaved and New asks first.
                   Dim locked As String = IO.Path.Combine(Ui.Folder, "locked.mdb")
                   IO.File.Copy(IO.Path.Combine(Ui.Folder, "blank.smc"), locked, True)
                   ' A second SQLite connection holding BEGIN EXCLUSIVE keeps the file locked, so
                   ' the program's write fails until the Using block ends.
                   Using holder As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & locked)
                       holder.Open()
                       Call New Mono.Data.Sqlite.SqliteCommand("BEGIN EXCLUSIVE", holder).ExecuteNonQuery()
                       NeedToSave = True
                       ' Two answers in order: the save dialog gets the path, then the error box
                       ' gets OK.
                       Ui.Answer(Ui.Choose(Ui.Main.saveFD, locked), Ui.Press(DialogResult.OK))
                       Ui.Main.mnuSaveProgramAs.PerformClick()
                   End Using
                   Assert.Contains("locked", Ui.Messages.Last())
                   Ui.Answer(Ui.Press(DialogResult.No))
                   Ui.Main.cmdNew.PerformClick()
                   ' Exactly one message box must have opened, the unsaved warning, which the
                   ' queued No dismissed without saving.
                   Assert.Equal({"Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes."}, Ui.Messages)
                   NeedToSave = False
                   ' config1.smc is not a program file. Only the dialog has an answer queued, so
                   ' the error box finds the queue empty and Ui's timer closes it.
                   Ui.Answer(Ui.Choose(Ui.Main.openFD, IO.Path.Combine(Ui.Folder, "config1.smc")))
                   Ui.Main.mnuOpenProgram.PerformClick()
                   Assert.StartsWith("Open program file error: ", Assert.Single(Ui.Messages))
                   Ui.Answer(Ui.Choose(Ui.Main.openFD, path))
                   Ui.Main.mnuOpenProgram.PerformClick()
                   Dim rows As DataRowCollection = dsProgram.Tables("Program").Rows
                   Assert.Equal(4, rows.Count)
                   ' Last row traced: address 4, value 21, command Q, description "End of
                   ' program"; with four rows the label reads 24 of 2046 bytes.
                   Assert.Equal({"4", "21", "Q", "End of program"}, {rows(3)(0), rows(3)(1), rows(3)(2), rows(3)(3)})
                   Assert.Equal("Memory: 24 of 2046 bytes used.", Ui.Main.lblBytesUsed.Text)
                   Assert.Equal(path, Ui.Main.lblCurrentFile.Text)
                   Ui.Main.mnuNewProgram.PerformClick()
                   Assert.Equal(0, dsProgram.Tables("Program").Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndPrintRefuseAnEmptyProgram()
        Ui.Start()
        Ui.Run(Sub()
                   NeedToSave = False
                   Ui.Main.cmdNew.PerformClick()
                   ' With no answers queued, each message box is recorded and closed, so both
                   ' refusals land in Messages in click order.
                   Ui.Answer()
                   Ui.Main.cmdSave.PerformClick()
                   Ui.Main.cmdPrint.PerformClick()
                   Assert.Equal({"The program is empty.", "Cannot change empty program"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintSendsTheListingToThePrinter()
        Ui.Start()
        Dim printed As Integer = 0
        Ui.Run(Sub()
                   MakeProgram()
                   ' The handler counts pages. Run waits until the UI work finishes, so the count
                   ' can be checked at 143; the four-row program prints on one page.
                   AddHandler Ui.Main.PrintDocument.PrintPage, Sub(sender, e) printed += 1
                   Ui.Answer(Ui.Press(DialogResult.OK))
                   Ui.Main.mnuPrint.PerformClick()
               End Sub)
        Assert.Equal(1, printed)
    End Sub

    <Fact>
    Public Sub AboutShowsTheOpeningWindowWithOK()
        Ui.Start()
        Ui.Run(Sub()
                   Ui.Main.mnuAbout.PerformClick()
                   Dim about As frmOpening = SMC62WIN.My.MyProject.Forms.frmOpening
                   ' The About item reuses the default frmOpening instance with its OK button
                   ' shown, and OK hides the form.
                   Assert.True(about.Visible AndAlso about.cmdOK.Visible)
                   Assert.Contains("Version 1.03", about.lblVersion.Text)
                   about.cmdOK.PerformClick()
                   Assert.False(about.Visible)
               End Sub)
    End Sub
End Class
