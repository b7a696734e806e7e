Imports SMC62WIN

''' <summary>Connect, the Setup dialogs and the three live tabs, with the stand-in unit.</summary>
<Collection("UI")>
Public Class UnitTests

    ''' <summary>Starts connected to a fresh unit at address 0 on the Real Time Motion tab, axis X.</summary>
    Friend Shared Sub Connected()
        Ui.Start()
        Ui.Run(Sub()
                   Ui.Unit = New StandInUnit
                   Axis = "0"
                   ' A connection left open by an earlier test is closed first, so the Connect
                   ' click below always performs a fresh connect against the new StandInUnit
                   ' rather than reusing the old port.
                   If SMC_COMM.Connected Then Ui.Main.mnuDisconnect.PerformClick()
                   ' Tab 0 with the X option checked is the starting state every test assumes,
                   ' since later steps read and write axis X settings on the Real Time Motion tab.
                   Ui.Main.TabControl1.SelectedIndex = 0
                   Ui.Main.optRTMXAxis.Checked = True
                   Ui.Answer()
                   Ui.Main.mnuConnect.PerformClick()
                   Assert.True(SMC_COMM.Connected)
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs a read-back while the unit does not answer (it has been given another address), then
    ''' checks that the cursor and menus are back.
    ''' </summary>
    Friend Shared Sub Unanswered(ByVal readBack As Action)
        ' The unit now ignores commands sent to address 0, so the read-back gets no reply; the
        ' address must be restored before the asserts so that later steps in the calling test are
        ' answered again.
        Ui.Unit.Address = "9"
        readBack()
        Ui.Unit.Address = "0"
        ' The cursor and File menu are checked after the failure to show that a read-back which
        ' times out still puts the busy cursor and disabled menus back.
        Assert.Equal(Cursors.Default, Ui.Main.Cursor)
        Assert.True(Ui.Main.mnuFile.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectAndDisconnectToggle()
        Connected()
        Ui.Run(Sub()
                   Assert.Equal("The Unit is Connected", Ui.Main.lblConnected.Text)
                   Assert.Equal("Version: SMC62, Revision: 1.03", Ui.Main.lblVersion.Text)
                   Assert.True(Ui.Main.mnuProgram.Enabled)
                   ' cmdConnect acts as a toggle: one click disconnects and closes SerialPort1,
                   ' and the next reconnects, which is why both states are asserted in turn.
                   Ui.Main.cmdConnect.PerformClick()
                   Assert.Equal("The Unit is NOT Connected", Ui.Main.lblConnected.Text)
                   Assert.False(Ui.Main.SerialPort1.IsOpen)
                   ' An entry is put into the unit's program before reconnecting; Connect is still
                   ' expected to succeed with it present.
                   Ui.Unit.Program.Add("XA777")
                   Ui.Main.cmdConnect.PerformClick()
                   Assert.True(SMC_COMM.Connected)
                   Ui.Main.mnuDisconnect.PerformClick()
                   ' After Disconnect, the Program menu is disabled again, mirroring the enabled
                   ' state asserted while connected.
                   Assert.False(Ui.Main.mnuProgram.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectAxisIsUsedByConnectAndKept()
        Connected()
        Ui.Run(Sub()
                   Ui.Main.mnuSelectAxis.PerformClick()
                   Dim dialog As frmAxisSelect = SMC62WIN.My.MyProject.Forms.frmAxisSelect
                   dialog.txtAxis.Text = "5"
                   dialog.cmdOK.PerformClick()
                   ' The chosen axis is written at once to row ID 3 of tblMain in config1.smc,
                   ' before any reconnect, so it survives a restart of the program.
                   Assert.Equal("5", CStr(Ui.Query("config1.smc", "SELECT Value FROM tblMain WHERE ID = 3").Rows(0)(0)))
                   Ui.Main.mnuDisconnect.PerformClick()
                   Ui.Answer()
                   ' The form now addresses axis 5 while the unit still answers only at 0, so the
                   ' connect attempt fails with a message and the label stays at NOT Connected.
                   Ui.Main.cmdConnect.PerformClick()
                   Assert.Contains("The unit did not CONNECT.", Ui.Messages.Last())
                   Assert.False(SMC_COMM.Connected)
                   Assert.Equal("The Unit is NOT Connected", Ui.Main.lblConnected.Text)

                   ' Moving the unit to address 5 to match the saved selection shows that Connect
                   ' really used the new axis and not the old one.
                   Ui.Unit.Address = "5"
                   Ui.Main.cmdConnect.PerformClick()
                   Assert.True(SMC_COMM.Connected)
                   ' The selection is set back to 0 so that config1.smc ends this test holding the
                   ' same axis it started with.
                   Ui.Main.mnuSelectAxis.PerformClick()
                   dialog = SMC62WIN.My.MyProject.Forms.frmAxisSelect
                   dialog.txtAxis.Text = "0"
                   dialog.cmdOK.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ComPortSettingsAreUsedByConnectAndKept()
        Connected()
        Ui.Run(Sub()
                   Ui.Main.mnuCommSettings.PerformClick()
                   Dim dialog As frmCommSelect = SMC62WIN.My.MyProject.Forms.frmCommSelect
                   dialog.cboPort.Text = "COM7"
                   dialog.cboBaudRate.SelectedItem = "9600"
                   dialog.cmdOK.PerformClick()
                   ' Port and baud rate are stored as rows 1 and 2 of tblMain; ORDER BY ID fixes
                   ' row 0 as the port and row 1 as the baud rate.
                   Dim config As DataTable = Ui.Query("config1.smc", "SELECT Value FROM tblMain WHERE ID IN (1, 2) ORDER BY ID")
                   Assert.Equal({"COM7", "9600"}, {config.Rows(0)(0), config.Rows(1)(0)})
                   Ui.Main.mnuDisconnect.PerformClick()
                   ' Reconnecting after a disconnect is what makes SerialPort1 pick up the saved
                   ' port name and speed.
                   Ui.Main.cmdConnect.PerformClick()
                   Assert.Equal("COM7", Ui.Main.SerialPort1.PortName)
                   Assert.Equal(9600, Ui.Main.SerialPort1.BaudRate)

                   Ui.Main.mnuCommSettings.PerformClick()
                   dialog = SMC62WIN.My.MyProject.Forms.frmCommSelect
                   dialog.cboPort.Text = "COM2"
                   ' Cancel must leave the port unchanged both on disk and in the in-memory
                   ' dsConfig table, whose Config row 0, item 2 still holds COM7.
                   dialog.cmdCancel.PerformClick()
                   Assert.Equal("COM7", CStr(dsConfig.Tables("Config").Rows(0).Item(2)))
                   ' COM1 at 38400 is written back with OK so the shared config file ends this
                   ' test holding these values.
                   Ui.Main.mnuCommSettings.PerformClick()
                   dialog = SMC62WIN.My.MyProject.Forms.frmCommSelect
                   dialog.cboPort.Text = "COM1"
                   dialog.cboBaudRate.SelectedItem = "38400"
                   dialog.cmdOK.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub DefineAxisShowsAndChangesTheAddress()
        Connected()
        Ui.Run(Sub()
                   Ui.Main.mnuDefineAxis.PerformClick()
                   Dim dialog As frmAxisDefine = SMC62WIN.My.MyProject.Forms.frmAxisDefine
                   ' The label text spans lines, so CR and LF are stripped before comparing; it
                   ' shows the unit's current address, 0.
                   Assert.Equal("Current Axis Definition:0", RemoveCRandLF(dialog.lblCurrentAxis.Text))
                   dialog.txtChangeAxis.Text = "7"
                   dialog.cmdOK.PerformClick()
                   ' OK sends the new address to the unit itself, so the unit now answers at 7.
                   Assert.Equal("7", Ui.Unit.Address)
               End Sub)
    End Sub

    <Fact>
    Public Sub RealTimeMotionSendsSettingsMovesAndReadsBack()
        Connected()
        Ui.Run(Sub()
                   Dim main As frmMain = Ui.Main
                   main.txtSendAccel.Text = "2500"
                   main.cmdSendAccel.PerformClick()
                   main.txtSendMax.Text = "4000"
                   main.cmdSendMax.PerformClick()
                   main.txtSendJog.Text = "800"
                   main.cmdSendJog.PerformClick()
                   main.txtSendBase.Text = "300"
                   main.cmdSendBase.PerformClick()
                   main.txtSendPosition.Text = "100"
                   main.cmdSendPosition.PerformClick()
                   main.optCW.PerformClick()
                   main.optMotorCurrentOn.PerformClick()
                   main.txtSendRelative.Text = "500"
                   main.cmdSendRelative.PerformClick()
                   ' Position 100 plus a relative move of 500 gives 600 in the unit's Z setting.
                   Assert.Equal("600", Ui.Unit.Setting("X", "Z"))
                   ' Homing with type 0 is expected to bring Z back to 0 before the absolute move
                   ' to 1200.
                   main.cmdHomeType0.PerformClick()
                   Assert.Equal("0", Ui.Unit.Setting("X", "Z"))
                   main.txtAbsolutePosition.Text = "1200"
                   main.cmdAbsolutePosition.PerformClick()
                   main.cmdSlew.PerformClick()
                   main.cmdStopSoft.PerformClick()
                   main.cmdStopHard.PerformClick()
                   Ui.Click(main.chkOutput3)
                   Ui.Click(main.chkOutput8)
                   ' Inputs 5 is binary 101, so after the read-back inputs 1 and 3 show checked
                   ' and input 2 does not.
                   Ui.Unit.Inputs = 5

                   ' Verify Parameters reads every value back from the unit, so the boxes below
                   ' reflect the unit's stored values, not just what was typed.
                   main.cmdVerifyParameters.PerformClick()
                   Assert.Equal({"2500", "300", "4000", "800"}, {main.txtSendAccel.Text, main.txtSendBase.Text, main.txtSendMax.Text, main.txtSendJog.Text})
                   Assert.Equal("Direction: CW", main.lblDirection.Text)
                   Assert.Equal("Motor Current: ON", main.lblMotorCurrent.Text)
                   Assert.Equal("Step Position: 1200", RemoveCRandLF(main.lblPosition.Text))
                   Assert.Equal("Encoder Position: 1700", RemoveCRandLF(main.lblEncoderPosition1.Text))
                   Assert.Equal({"Error Code X: 0", "Error Code Y: 0"}, {main.lblErrorX.Text, main.lblErrorY.Text})
                   Assert.Equal({True, False, True}, {main.chkInput1.Checked, main.chkInput2.Checked, main.chkInput3.Checked})
                   ' Outputs 3 and 8 were clicked on and output 2 was never touched, so the
                   ' read-back must keep that pattern.
                   Assert.Equal({True, True, False}, {main.chkOutput3.Checked, main.chkOutput8.Checked, main.chkOutput2.Checked})

                   Unanswered(Sub() main.cmdVerifyParameters.PerformClick())
                   ' With no reply, the failed read clears the Accel box and leaves the error
                   ' labels with their captions but no value, and input 1 is unchecked.
                   Assert.Equal({"", "Error Code X: ", "Error Code Y: "}, {main.txtSendAccel.Text, main.lblErrorX.Text, main.lblErrorY.Text})
                   Assert.False(main.chkInput1.Checked)
                   ' updateRTMTab is also run without a reply, only to check that the cursor and
                   ' menus are restored afterwards.
                   Unanswered(Sub() main.updateRTMTab())
               End Sub)
    End Sub

    <Fact>
    Public Sub RealTimeMotionHoldsValuesToTheirLimits()
        Connected()
        Ui.Run(Sub()
                   Ui.Main.txtSendAccel.Text = "50"
                   Ui.Answer()
                   Ui.Main.cmdSendAccel.PerformClick()
                   ' 50 is below the Accel limit, so exactly one warning is shown and the unit
                   ' receives the limit, 100, in place of the typed value.
                   Assert.Equal({"Warning: The Accel lower limit is 100"}, Ui.Messages)
                   Assert.Equal("100", Ui.Unit.Setting("X", "A"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AxisChoiceStaysInStepOnTheThreeTabs()
        Connected()
        Ui.Run(Sub()
                   Ui.Main.optRTMYAxis.Checked = True
                   Assert.Equal("Y", xORy)
                   ' Checking Y on the Real Time Motion tab also sets the global xORy and checks
                   ' the matching Y options on the Encoder and Analog tabs.
                   Assert.True(Ui.Main.optEORIYAxis.Checked AndAlso Ui.Main.optAITOYAxis.Checked)
                   Ui.Main.txtSendAccel.Text = "3000"
                   Ui.Main.cmdSendAccel.PerformClick()
                   ' The Accel click sends to whichever axis is selected, so the value lands in
                   ' the unit's Y setting and X is untouched.
                   Assert.Equal("3000", Ui.Unit.Setting("Y", "A"))
                   Assert.Equal("Axis: Y", Ui.Main.lblAxis.Text)
                   ' The link works from any tab: choosing X on the Analog tab moves the other two
                   ' tabs and xORy back to X.
                   Ui.Main.optAITOXAxis.Checked = True
                   Assert.Equal("X", xORy)
                   Assert.True(Ui.Main.optRTMXAxis.Checked AndAlso Ui.Main.optEORIXAxis.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub EncoderTabSendsItsSettingsAndReadsThemBack()
        Connected()
        Ui.Run(Sub()
                   Dim main As frmMain = Ui.Main
                   main.TabControl1.SelectedIndex = 1
                   main.optEncoderOn.PerformClick()
                   main.optOutputOnTheFlyOn.PerformClick()
                   main.optIndexOnTheFlyOn.PerformClick()
                   main.txtSendDelay.Text = "20"
                   main.cmdSendDelay.PerformClick()
                   main.txtSendRatio.Text = "4"
                   main.cmdSendRatio.PerformClick()
                   main.txtSendRetries.Text = "3"
                   main.cmdSendRetries.PerformClick()
                   main.txtSendWindow.Text = "10"
                   main.cmdSendWindow.PerformClick()
                   main.txtSendOutputPosition.Text = "250"
                   main.cmdSendOutputPosition.PerformClick()
                   main.txtSendStepsBetweenOutputs.Text = "50"
                   main.cmdSendStepsBetweenOutputs.PerformClick()
                   main.txtSendNumberOfOutputs.Text = "6"
                   main.cmdSendNumberOfOutputs.PerformClick()
                   main.txtSendRegistrationIndex.Text = "900"
                   main.cmdSendRegistrationIndex.PerformClick()
                   main.txtSendRelative2.Text = "40"
                   main.cmdSendRelative2.PerformClick()
                   main.cmdResetPosition.PerformClick()
                   main.cmdSendReset.PerformClick()
                   main.cmdSlew2.PerformClick()
                   main.cmdStopHard2.PerformClick()
                   main.cmdStopHard3.PerformClick()

                   ' A raw command goes straight through the port, without any of the form's
                   ' buttons, so the Y axis holds a setting the form did not send; updateEORITab
                   ' on axis Y then has to show it through Label3.
                   main.SerialPort1.Write("@0Y'1" & vbCr)
                   main.TabControl1.SelectedIndex = 0
                   main.optRTMYAxis.Checked = True
                   main.updateEORITab()
                   Assert.Equal("Input 4 is used for this function", main.Label3.Text)
                   main.optRTMXAxis.Checked = True
                   main.TabControl1.SelectedIndex = 1
                   ' The Encoder tab's read-back with no reply clears the Delay box and leaves
                   ' only the caption in the Registration Index label.
                   Unanswered(Sub() main.cmdVerifyParameters1.PerformClick())
                   Assert.Equal({"", "Registration Index: "}, {main.txtSendDelay.Text, main.lblRegistrationIndex.Text})

                   ' The Off option is set only on the form; leaving the tab and coming back
                   ' rereads the unit, so the On options checked earlier must return.
                   main.optEncoderOff.Checked = True
                   main.TabControl1.SelectedIndex = 0
                   main.TabControl1.SelectedIndex = 1
                   Assert.True(main.optEncoderOn.Checked AndAlso main.optOutputOnTheFlyOn.Checked AndAlso main.optIndexOnTheFlyOn.Checked)
                   Assert.Equal({"20", "4", "3", "10", "250", "50", "6"}, {main.txtSendDelay.Text, main.txtSendRatio.Text, main.txtSendRetries.Text, main.txtSendWindow.Text, main.txtSendOutputPosition.Text, main.txtSendStepsBetweenOutputs.Text, main.txtSendNumberOfOutputs.Text})
                   ' After the refresh, the Registration Index label shows 40, the value sent with
                   ' Relative2, rather than the 900 sent as the index.
                   Assert.Equal("Registration Index: 40", RemoveCRandLF(main.lblRegistrationIndex.Text))
                   Assert.Equal({"Step Position: 0", "Encoder Postion: 0"}, {RemoveCRandLF(main.lblPosition1.Text), RemoveCRandLF(main.lblEncoderPosition.Text)})
               End Sub)
    End Sub

    <Fact>
    Public Sub AnalogTabSendsItsSettingsAndReadsThemBack()
        Connected()
        Ui.Run(Sub()
                   Dim main As frmMain = Ui.Main
                   main.TabControl1.SelectedIndex = 2
                   main.optAnalogSpeedOn.PerformClick()
                   main.optAnalogPositionOn.PerformClick()
                   main.optThumbwheelOn.PerformClick()
                   main.txtAnalogSpeedLow.Text = "100"
                   main.cmdAnalogSpeedLow.PerformClick()
                   main.txtAnalogSpeedHigh.Text = "2000"
                   main.cmdAnalogSpeedHigh.PerformClick()
                   main.txtAnalogPositionLow.Text = "10"
                   main.cmdAnalogPositionLow.PerformClick()
                   main.txtAnalogPositionHigh.Text = "900"
                   main.cmdAnalogPositionHigh.PerformClick()
                   ' Analog and Thumbwheel are the raw readings the unit reports; the speed,
                   ' position and index labels below are computed from them together with the
                   ' limits sent above.
                   Ui.Unit.Analog = 51
                   Ui.Unit.Thumbwheel = 25
                   main.cmdSetAnalogSpeed.PerformClick()
                   ' With Analog at 51 and speed limits of 100 and 2000, the unit's analog speed
                   ' comes back as 480, and the label keeps a trailing vbCr.
                   Assert.Equal("Analog Speed: 480" & vbCr, main.lblAnalogSpeed.Text)
                   main.cmdSetAnalogPosition.PerformClick()
                   main.cmdThumbwheelIndex.PerformClick()
                   main.optCCW1.PerformClick()
                   main.cmdSlew1.PerformClick()
                   main.cmdStopHard4.PerformClick()
                   main.cmdStopHard5.PerformClick()

                   ' Two raw commands in one write put settings on the Y axis that updateAITOTab
                   ' must then show through Label4 and Label5.
                   main.SerialPort1.Write("@0Y;1" & vbCr & "@0Y:1" & vbCr)
                   main.TabControl1.SelectedIndex = 0
                   main.optRTMYAxis.Checked = True
                   main.updateAITOTab()
                   Assert.Equal({"Input 2 is used for this function", "Input 2 is used for this function"}, {main.Label4.Text, main.Label5.Text})
                   main.optRTMXAxis.Checked = True
                   main.TabControl1.SelectedIndex = 2
                   ' The Analog tab's read-back with no reply clears the low speed box and leaves
                   ' only the caption in the upper speed label.
                   Unanswered(Sub() main.cmdVerifyParameters2.PerformClick())
                   Assert.Equal({"", "Analog Speed Upper: "}, {main.txtAnalogSpeedLow.Text, main.lblAnalogSpeedUpper.Text})

                   ' As on the Encoder tab, a form-only change to Off is undone by switching tabs,
                   ' because coming back rereads the unit.
                   main.optAnalogSpeedOff.Checked = True
                   main.TabControl1.SelectedIndex = 0
                   main.TabControl1.SelectedIndex = 2
                   Assert.True(main.optAnalogSpeedOn.Checked AndAlso main.optAnalogPositionOn.Checked AndAlso main.optThumbwheelOn.Checked AndAlso main.optCCW1.Checked)
                   Assert.Equal({"100", "2000", "10", "900"}, {main.txtAnalogSpeedLow.Text, main.txtAnalogSpeedHigh.Text, main.txtAnalogPositionLow.Text, main.txtAnalogPositionHigh.Text})
                   Assert.Equal({"Analog Position: 163" & vbCr, "Thumbwheel Index: 25" & vbCr}, {main.lblAnalogPosition.Text, main.lblThumbwheelIndex.Text})
                   main.TabControl1.SelectedIndex = 0
                   ' Back on the Real Time Motion tab, the Max box shows 480, the same value the
                   ' analog speed set earlier.
                   Assert.Equal("480", main.txtSendMax.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NotConnectedSendsNothing()
        Connected()
        Ui.Run(Sub()
                   Dim main As frmMain = Ui.Main
                   ' After disconnecting, each send or read below should stop at the connection
                   ' check, and nothing should reach the unit.
                   main.mnuDisconnect.PerformClick()
                   Ui.Answer()
                   main.cmdSendAccel.PerformClick()
                   main.cmdSendRelative.PerformClick()
                   main.optCW.PerformClick()
                   Ui.Click(main.chkOutput1)
                   main.cmdVerifyParameters.PerformClick()
                   main.TabControl1.SelectedIndex = 1
                   main.cmdSendDelay.PerformClick()
                   main.optEncoderOn.PerformClick()
                   main.cmdVerifyParameters1.PerformClick()
                   main.TabControl1.SelectedIndex = 2
                   main.cmdAnalogSpeedLow.PerformClick()
                   main.cmdVerifyParameters2.PerformClick()
                   ' The ten clicks give ten messages, plus one message raised earlier in the
                   ' test; only the ten are checked by Skip(1).
                   Assert.Equal(11, Ui.Messages.Count)
                   Assert.All(Ui.Messages.Skip(1), Sub(m) Assert.StartsWith("The PCL602 unit is not connected!", m))
                   ' The option clicks must not stay checked while disconnected, so the form's
                   ' state cannot differ from the unit's.
                   Assert.False(main.optCW.Checked OrElse main.optEncoderOn.Checked)
                   ' The unit's X Accel is still 0, which shows that the Accel send never reached
                   ' it.
                   Assert.Equal("0", Ui.Unit.Setting("X", "A"))
               End Sub)
    End Sub
End Class
