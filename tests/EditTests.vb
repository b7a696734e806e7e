Imports SMC62WIN

''' <summary>The command dialog and the Create and Edit Program jobs: Add, Change, Insert, Delete.</summary>
<Collection("UI")>
Public Class EditTests

    ''' <summary>
    ''' An answer for the command dialog: on the given tab, check the option, fill in the fields
    ''' ("name=value"; a combo box takes the item index), then press OK.
    ''' </summary>
    Private Shared Function Command(ByVal tab As Integer, ByVal [option] As String, ByVal ParamArray fields() As String) As Action(Of Form)
        ' The returned answer runs once the dialog shows. It finds the option and each field by
        ' name anywhere in the dialog, so a name that matches nothing throws at the (0) index.
        Return Sub(f)
                   Dim dialog As frmCommands = CType(f, frmCommands)
                   dialog.TabControl1.SelectedIndex = tab
                   CType(dialog.Controls.Find([option], True)(0), RadioButton).Checked = True
                   For Each field As String In fields
                       ' A field is split at '=', so a value must hold no '=': only the text
                       ' between the first and second one is used. For a combo box the number is
                       ' an item index, so "cbIncUR=2" picks the third item.
                       Dim parts() As String = field.Split("="c)
                       Dim control As Control = dialog.Controls.Find(parts(0), True)(0)
                       If TypeOf control Is ComboBox Then CType(control, ComboBox).SelectedIndex = CInt(parts(1)) Else control.Text = parts(1)
                   Next
                   ' OK is pressed only after the tab, option and fields are set. Whether the
                   ' dialog then closes is up to the dialog, as
                   ' AddRefusesAValueOutOfRangeAndNoChoice shows.
                   dialog.cmdOK.PerformClick()
               End Sub
    End Function

    Private Shared Function Commands() As String()
        ' Column 2 of each row, in table order: the command text as stored, which is what the
        ' assertions compare.
        Return dsProgram.Tables("Program").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))).ToArray()
    End Function

    Private Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        ' Depth first: each child comes before its own children, so Shown lists boxes and options
        ' in the order the control tree holds them.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>
    ''' What the dialog shows: the pages that can be seen, then on the chosen tab the checked
    ''' command option and each box that shows a value.
    ''' </summary>
    Private Shared Function Shown(ByVal dialog As frmCommands) As String
        ' Indexes of the visible pages. When Change opens a row, only that row's page is visible,
        ' so this is a single number such as "0".
        Dim seen = Enumerable.Range(0, dialog.TabControl1.TabCount).Where(Function(i) dialog.TabControl1.TabPages(i).Visible)
        ' Checked options whose names hold "Axis" are left out so only the command choice shows,
        ' and text boxes count only when not blank. A Go relative row, for example, gives "0
        ' txtGoRelative=500 optGoRelative".
        Dim chosen = Descendants(dialog.TabControl1.SelectedTab).Where(Function(c) c.Visible AndAlso If(TypeOf c Is RadioButton, CType(c, RadioButton).Checked AndAlso Not c.Name.Contains("Axis"), TypeOf c Is TextBox AndAlso c.Text.Trim() <> ""))
        Return String.Join(",", seen) & " " & String.Join(" ", chosen.Select(Function(c) c.Name & If(TypeOf c Is TextBox, "=" & c.Text, "")))
    End Function

    Private Shared Sub SelectRow(ByVal index As Integer)
        ' The selection is cleared first so that exactly one row is selected, and Change, Insert
        ' or Delete acts on that row.
        Ui.Main.dgView.ClearSelection()
        Ui.Main.dgView.Rows(index).Selected = True
    End Sub

    <Fact>
    Public Sub AddStoresCommandsFromEveryTab()
        Ui.Start()
        Ui.Run(Sub()
                   ' NeedToSave starts false, so the last assertion shows that Add set it.
                   NeedToSave = False
                   Ui.Main.cmdNew.PerformClick()
                   Dim answers As New List(Of Action(Of Form)) From {
                       Command(0, "optAcceleration", "txtAcceleration=2500", "txtComment=ramp"),
                       Command(0, "optGoRelative", "txtGoRelative=500"),
                       Command(0, "optHome0"),
                       Command(1, "optIfThenBit", "txtInputNumber=3", "txtInputValue=1"),
                       Command(2, "optLabel", "txtLabel=start"),
                       Command(2, "optEncoderDelay", "txtEncoderDelay=20"),
                       Command(2, "optGoto", "txtGoto=start"),
                       Command(3, "optAnalogSpeedOn"),
                       Command(3, "optAsciiSend", "txtAsciiSend=hello"),
                       Command(4, "optLoadUR1", "txtLoadUR1=500"),
                       Command(4, "optIncUR", "cbIncUR=2", "txtIncUR=10"),
                       Command(4, "optUREqual", "cbUR1Equal=0", "cbUR2Equal=1"),
                       Command(4, "optLoadUR3", "txtLoadUR3=7.5"),
                       Command(4, "optDecUR", "cbDecUR=1", "txtDecUR=20.5"),
                       Command(0, "optQuit")}
                   ' Each answer is queued just before its Add click, so the dialog that this
                   ' click opens uses it.
                   For Each reply As Action(Of Form) In answers
                       Ui.Answer(reply)
                       Ui.Main.cmdAdd.PerformClick()
                   Next
                   ' Combo index 0, 1 or 2 stands for register 1, 2 or 3, so cbIncUR=2 with 10
                   ' gives "i310". The value 7.5 is stored as 7 and 20.5 as 20. The label is
                   ' upper-cased to START and the Goto names it, while the ASCII text keeps its
                   ' case. Go relative is two commands in one row, joined by CR and the unit
                   ' address.
                   Assert.Equal({"XA2500", "XN500" & vbCr & "@0XG", "XH0", "&31", "LSTART", "XED20", "XSTART", "X;1", ")hello", "g1500", "i310", "ue12", "g37", "d220", "Q"}, Commands())
                   Dim rows As DataRowCollection = dsProgram.Tables("Program").Rows
                   ' Column 3 holds the description and column 4 the comment typed in the dialog.
                   Assert.Equal({"X axis >> Acceleration=2500 steps/(sec²)", "ramp"}, {rows(0)(3), rows(0)(4)})
                   Assert.Equal({"Label=START", "Goto START", "If UR 1 is equal to UR 2, execute next line. "}, {rows(4)(3), rows(6)(3), rows(11)(3)})
                   Assert.DoesNotContain(rows.Cast(Of DataRow), Function(r) CStr(r(3)) = "!")
                   ' Column 0 is the 1-based row number (13 for index 12) and column 1 the memory
                   ' address: after XA2500 the next row starts at 6.
                   Assert.Equal({"13", "6"}, {rows(12)(0), rows(1)(1)})
                   Assert.Equal(16, Ui.Main.dgView.Rows.Count)
                   Assert.StartsWith("Memory: ", Ui.Main.lblBytesUsed.Text)
                   Assert.True(NeedToSave)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesAValueOutOfRangeAndNoChoice()
        Ui.Start()
        Dim stayedOpen As Boolean
        Ui.Run(Sub()
                   NeedToSave = False
                   Ui.Main.cmdNew.PerformClick()
                   ' The whole exchange runs within one showing of the dialog. A refused OK leaves
                   ' it open, so the second OK and then Cancel act on the same dialog.
                   Ui.Answer(Sub(f)
                                 Dim dialog As frmCommands = CType(f, frmCommands)
                                 dialog.TabControl1.SelectedIndex = 0
                                 dialog.optAcceleration.Checked = True
                                 dialog.txtAcceleration.Text = "50"
                                 dialog.cmdOK.PerformClick()
                                 ' Read right after the refused OK: true means the value 50 was
                                 ' rejected without closing the dialog.
                                 stayedOpen = dialog.Visible
                                 ' No option on page 4 is checked (optAcceleration is on page 0),
                                 ' which brings the no-choice message.
                                 dialog.TabControl1.SelectedIndex = 4
                                 dialog.cmdOK.PerformClick()
                                 dialog.cmdCancel.PerformClick()
                             End Sub)
                   ' The menu item is used here and the toolbar button elsewhere, so both Add
                   ' paths are covered.
                   Ui.Main.mnuAdd.PerformClick()
                   Assert.True(stayedOpen)
                   ' One message per refused OK, in the order pressed; Cancel then adds nothing,
                   ' so the program stays empty.
                   Assert.Equal({"Acceleration value out of range.", "Please select a command."}, Ui.Messages)
                   Assert.Empty(Commands())
               End Sub)
    End Sub

    <Fact>
    Public Sub AddTakesTheDialogsAxisChoice()
        Ui.Start()
        Ui.Run(Sub()
                   NeedToSave = False
                   Ui.Main.cmdNew.PerformClick()
                   Dim yTabs As Boolean
                   ' Two answers, used in order by the two Add clicks below.
                   Ui.Answer(Sub(f)
                                 Dim dialog As frmCommands = CType(f, frmCommands)
                                 dialog.optMCYAxis.Checked = True
                                 ' Choosing Y in the first axis group also checks Y in the other
                                 ' two groups; this is read before OK.
                                 yTabs = dialog.optURCYAxis.Checked AndAlso dialog.optITOCYAxis.Checked
                                 Command(0, "optAcceleration", "txtAcceleration=3000")(f)
                             End Sub,
                             Sub(f)
                                 CType(f, frmCommands).optURCXAxis.Checked = True
                                 ' A user-register command carries no axis letter: LoadUR2 with 0
                                 ' is stored as "g20".
                                 Command(4, "optLoadUR2", "txtLoadUR2=0")(f)
                             End Sub)
                   Ui.Main.cmdAdd.PerformClick()
                   Assert.True(yTabs)
                   Ui.Main.cmdAdd.PerformClick()
                   Assert.Equal({"YA3000", "g20"}, Commands())
                   Assert.Equal("Y axis >> Acceleration=3000 steps/(sec²)", dsProgram.Tables("Program").Rows(0)(3))
                   ' The dialog's axis choice goes only into the commands; the program-wide xORy
                   ' stays X.
                   Assert.Equal("X", xORy)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeReplacesTheSelectedCommandAndCancelKeepsIt()
        Ui.Start()
        Ui.Run(Sub()
                   FileTests.MakeProgram()
                   ' The row is added directly rather than through the dialog, so UpdateAddress is
                   ' called by hand to give it an address.
                   Add_Command("g1500", "")
                   UpdateAddress()
                   Dim shown As String = ""
                   SelectRow(0)
                   Ui.Answer(Sub(f)
                                 Dim dialog As frmCommands = CType(f, frmCommands)
                                 ' The page index and the value are joined, so "02500" means page
                                 ' 0 opened with 2500 filled in.
                                 shown = dialog.TabControl1.SelectedIndex & dialog.txtAcceleration.Text
                                 dialog.txtAcceleration.Text = "4000"
                                 dialog.cmdOK.PerformClick()
                             End Sub)
                   Ui.Main.cmdChange.PerformClick()
                   Assert.Equal("02500", shown)
                   SelectRow(4)
                   Ui.Answer(Sub(f)
                                 Dim dialog As frmCommands = CType(f, frmCommands)
                                 ' Likewise "4500True" means page 4, the value 500 without the
                                 ' register digit from g1500, and the option checked.
                                 shown = dialog.TabControl1.SelectedIndex & dialog.txtLoadUR1.Text & dialog.optLoadUR1.Checked
                                 dialog.txtLoadUR1.Text = "7"
                                 dialog.cmdCancel.PerformClick()
                             End Sub)
                   Ui.Main.mnuChange.PerformClick()
                   Assert.Equal("4500True", shown)
                   ' Only row 0 changed; the cancelled edit left g1500 as it was.
                   Assert.Equal({"XA4000", "XN500" & vbCr & "@0XG", "W100", "Q", "g1500"}, Commands())
                   Assert.Equal("X axis >> Acceleration=4000 steps/(sec²)", dsProgram.Tables("Program").Rows(0)(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeOpensEachRowOnItsOwnPageWithItsValue()
        Ui.Start()
        Ui.Run(Sub()
                   NeedToSave = False
                   Ui.Main.cmdNew.PerformClick()
                   For Each reply In {Command(0, "optGoRelative", "txtGoRelative=500"), Command(0, "optGoAbsolute", "txtGoAbsolute=-300"), Command(2, "optSetThumbwheel", "txtComment2=wheel"), Command(3, "optSetAnalogPosition"), Command(1, "optOutputBit", "txtOutputNumber=5", "txtOutputValue=1"), Command(4, "optLoadUR2", "txtLoadUR2=7")}
                       Ui.Answer(reply)
                       Ui.Main.cmdAdd.PerformClick()
                   Next
                   ' A bare XN with no value. It opens as a registration index from the
                   ' thumbwheel, the last entry expected below.
                   Add_Command("XN", "")
                   UpdateAddress()
                   Dim before() As String = Commands()
                   Assert.Equal({"X axis >> Go relative 500 steps", "X axis >> Go to position -300", "X axis >> Go relative thumbwheel index", "X axis >> Go to position from analog input"}, dsProgram.Tables("Program").Rows.Cast(Of DataRow).Take(4).Select(Function(r) CStr(r(3))))
                   Dim seen As New List(Of String)
                   ' Rows 0 to 6 cover the six rows added through the dialog and the bare XN.
                   For row As Integer = 0 To 6
                       SelectRow(row)
                       Ui.Answer(Sub(f)
                                     seen.Add(Shown(CType(f, frmCommands)))
                                     CType(f, frmCommands).cmdOK.PerformClick()
                                     ' If OK is refused, the dialog is still visible, and Cancel
                                     ' closes it so the next Change opens a fresh one.
                                     If f.Visible Then CType(f, frmCommands).cmdCancel.PerformClick()
                                 End Sub)
                       Ui.Main.cmdChange.PerformClick()
                   Next
                   Assert.Equal({"0 txtGoRelative=500 optGoRelative", "0 txtGoAbsolute=-300 optGoAbsolute", "2 txtComment2=wheel optSetThumbwheel", "3 optSetAnalogPosition", "1 txtOutputValue=1 txtOutputNumber=5 optOutputBit", "4 txtLoadUR2=7 optLoadUR2", "3 txtRegistrationIndex=ThmbWhl optRegistrationIndex"}, seen)
                   ' OK on an unchanged dialog rebuilds each command to the same text, and the
                   ' comment on row 2 survives.
                   Assert.Equal(before, Commands())
                   Assert.Equal("wheel", dsProgram.Tables("Program").Rows(2)(4))
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertPutsTheCommandBeforeTheSelectedRow()
        Ui.Start()
        Ui.Run(Sub()
                   FileTests.MakeProgram()
                   SelectRow(1)
                   Ui.Answer(Command(0, "optBaseSpeed", "txtBaseSpeed=300"))
                   Ui.Main.mnuInsert.PerformClick()
                   ' The new row takes index 1 and the old row 1 moves down one place.
                   Assert.Equal({"XA2500", "XB300", "XN500" & vbCr & "@0XG", "W100", "Q"}, Commands())
                   ' Numbers and addresses are recomputed: with XB300 at 6 after XA2500, the moved
                   ' XN row is number 3 at address 11.
                   Assert.Equal({"3", "11"}, {dsProgram.Tables("Program").Rows(2)(0), dsProgram.Tables("Program").Rows(2)(1)})
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRow()
        Ui.Start()
        Ui.Run(Sub()
                   FileTests.MakeProgram()
                   SelectRow(2)
                   Ui.Main.mnuDelete.PerformClick()
                   Assert.Equal({"XA2500", "XN500" & vbCr & "@0XG", "Q"}, Commands())
                   ' With W100 gone, the count covers XA2500, the two-command row and Q: 18 of the
                   ' 2046 bytes.
                   Assert.Equal("Memory: 18 of 2046 bytes used.", Ui.Main.lblBytesUsed.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingAnEmptyProgramIsRefused()
        Ui.Start()
        Ui.Run(Sub()
                   NeedToSave = False
                   Ui.Main.cmdNew.PerformClick()
                   ' Nothing is queued, because none of the three jobs gets as far as opening the
                   ' command dialog on an empty program.
                   Ui.Answer()
                   Ui.Main.cmdChange.PerformClick()
                   Ui.Main.cmdInsert.PerformClick()
                   Ui.Main.cmdDelete.PerformClick()
                   ' One message per job, in click order.
                   Assert.Equal({"Cannot change empty program", "Use Add to insert line into empty program", "Cannot delete line from empty program"}, Ui.Messages)
               End Sub)
    End Sub
End Class
