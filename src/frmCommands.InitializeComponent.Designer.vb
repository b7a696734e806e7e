Partial Class frmCommands
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.optMCXAxis = New System.Windows.Forms.RadioButton
        Me.optMCYAxis = New System.Windows.Forms.RadioButton
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSetPosition = New System.Windows.Forms.TextBox
        Me.txtGoAbsolute = New System.Windows.Forms.TextBox
        Me.txtGoRelative = New System.Windows.Forms.TextBox
        Me.txtWait = New System.Windows.Forms.TextBox
        Me.txtJogSpeed = New System.Windows.Forms.TextBox
        Me.txtMaxSpeed = New System.Windows.Forms.TextBox
        Me.txtBaseSpeed = New System.Windows.Forms.TextBox
        Me.txtAcceleration = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.optQuit = New System.Windows.Forms.RadioButton
        Me.optStopHard = New System.Windows.Forms.RadioButton
        Me.optStopSoft = New System.Windows.Forms.RadioButton
        Me.optSlew = New System.Windows.Forms.RadioButton
        Me.optHome1 = New System.Windows.Forms.RadioButton
        Me.optHome0 = New System.Windows.Forms.RadioButton
        Me.optRepeat = New System.Windows.Forms.RadioButton
        Me.optFinish = New System.Windows.Forms.RadioButton
        Me.optSetPosition = New System.Windows.Forms.RadioButton
        Me.optGoAbsolute = New System.Windows.Forms.RadioButton
        Me.optGoRelative = New System.Windows.Forms.RadioButton
        Me.optWait = New System.Windows.Forms.RadioButton
        Me.optMotorOff = New System.Windows.Forms.RadioButton
        Me.optMotorOn = New System.Windows.Forms.RadioButton
        Me.optCounterClockwise = New System.Windows.Forms.RadioButton
        Me.optClockwise = New System.Windows.Forms.RadioButton
        Me.optJogSpeed = New System.Windows.Forms.RadioButton
        Me.optMaxSpeed = New System.Windows.Forms.RadioButton
        Me.optBaseSpeed = New System.Windows.Forms.RadioButton
        Me.optAcceleration = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optITOCYAxis = New System.Windows.Forms.RadioButton
        Me.optITOCXAxis = New System.Windows.Forms.RadioButton
        Me.txtComment1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtOutputValue = New System.Windows.Forms.TextBox
        Me.txtOutputNumber = New System.Windows.Forms.TextBox
        Me.optOutputBit = New System.Windows.Forms.RadioButton
        Me.txtOutput8 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtOutput7 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtOutput6 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtOutput5 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtOutput4 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOutput3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtOutput2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtOutput1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtInput6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtInput5 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtInput4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInput3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInput2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtInputValue = New System.Windows.Forms.TextBox
        Me.txtInputNumber = New System.Windows.Forms.TextBox
        Me.txtInput1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.optOutputRegister = New System.Windows.Forms.RadioButton
        Me.optIfThenBit = New System.Windows.Forms.RadioButton
        Me.optIfThenReg = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optGFECXAxis = New System.Windows.Forms.RadioButton
        Me.optGFECYAxis = New System.Windows.Forms.RadioButton
        Me.txtComment2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtEncoderWindow = New System.Windows.Forms.TextBox
        Me.txtEncoderRetries = New System.Windows.Forms.TextBox
        Me.txtEncoderMotorRatio = New System.Windows.Forms.TextBox
        Me.txtEncoderDelay = New System.Windows.Forms.TextBox
        Me.txtInnerLoopLineNumber = New System.Windows.Forms.TextBox
        Me.txtInnerLoopTimesToLoop = New System.Windows.Forms.TextBox
        Me.txtOuterLoopLineNumber = New System.Windows.Forms.TextBox
        Me.txtOuterLoopTimesToLoop = New System.Windows.Forms.TextBox
        Me.txtLabel = New System.Windows.Forms.TextBox
        Me.txtGoto = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.optEncoderReset = New System.Windows.Forms.RadioButton
        Me.optEncoderWindow = New System.Windows.Forms.RadioButton
        Me.optEncoderRetries = New System.Windows.Forms.RadioButton
        Me.optEncoderMotorRatio = New System.Windows.Forms.RadioButton
        Me.optEncoderDelay = New System.Windows.Forms.RadioButton
        Me.optEncoderOn = New System.Windows.Forms.RadioButton
        Me.optEncoderOff = New System.Windows.Forms.RadioButton
        Me.optSetThumbwheel = New System.Windows.Forms.RadioButton
        Me.optThumbwheelOn = New System.Windows.Forms.RadioButton
        Me.optThumbwheelOff = New System.Windows.Forms.RadioButton
        Me.optInnerLoop = New System.Windows.Forms.RadioButton
        Me.optOuterLoop = New System.Windows.Forms.RadioButton
        Me.optReturn = New System.Windows.Forms.RadioButton
        Me.optLabel = New System.Windows.Forms.RadioButton
        Me.optGoto = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optARTXAxis = New System.Windows.Forms.RadioButton
        Me.optARTYAxis = New System.Windows.Forms.RadioButton
        Me.txtComment3 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtAsciiSend = New System.Windows.Forms.TextBox
        Me.txtRegistrationIndex = New System.Windows.Forms.TextBox
        Me.optRegistrationIndex = New System.Windows.Forms.RadioButton
        Me.optIndexOnTheFlyOn = New System.Windows.Forms.RadioButton
        Me.optIndexOnTheFlyOff = New System.Windows.Forms.RadioButton
        Me.optAsciiSend = New System.Windows.Forms.RadioButton
        Me.txtNumberOfOutputs = New System.Windows.Forms.TextBox
        Me.txtStepsBetweenOutputs = New System.Windows.Forms.TextBox
        Me.txtOutputPosition = New System.Windows.Forms.TextBox
        Me.optNumberOfOutputs = New System.Windows.Forms.RadioButton
        Me.optStepsBetweenOutputs = New System.Windows.Forms.RadioButton
        Me.optOutputPosition = New System.Windows.Forms.RadioButton
        Me.optOutputOnTheFlyOn = New System.Windows.Forms.RadioButton
        Me.optOutputOnTheFlyOff = New System.Windows.Forms.RadioButton
        Me.txtAnalogPositionHigh = New System.Windows.Forms.TextBox
        Me.txtAnalogPositionLow = New System.Windows.Forms.TextBox
        Me.optAnalogPositionHigh = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionLow = New System.Windows.Forms.RadioButton
        Me.optSetAnalogPosition = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionOn = New System.Windows.Forms.RadioButton
        Me.optAnalogPositionOff = New System.Windows.Forms.RadioButton
        Me.txtAnalogSpeedHigh = New System.Windows.Forms.TextBox
        Me.txtAnalogSpeedLow = New System.Windows.Forms.TextBox
        Me.optAnalogSpeedHigh = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedLow = New System.Windows.Forms.RadioButton
        Me.optSetAnalogSpeed = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedOn = New System.Windows.Forms.RadioButton
        Me.optAnalogSpeedOff = New System.Windows.Forms.RadioButton
        Me.tabPage5 = New System.Windows.Forms.TabPage
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtDecUR = New System.Windows.Forms.TextBox
        Me.txtIncUR = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cbUR2Greater = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.cbUR2Less = New System.Windows.Forms.ComboBox
        Me.cbUR2Equal = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.cbUR1Equal = New System.Windows.Forms.ComboBox
        Me.cbUR1Less = New System.Windows.Forms.ComboBox
        Me.cbUR1Greater = New System.Windows.Forms.ComboBox
        Me.optUREqual = New System.Windows.Forms.RadioButton
        Me.cbDecUR = New System.Windows.Forms.ComboBox
        Me.cbIncUR = New System.Windows.Forms.ComboBox
        Me.optURLess = New System.Windows.Forms.RadioButton
        Me.optURGreater = New System.Windows.Forms.RadioButton
        Me.txtLoadUR4 = New System.Windows.Forms.TextBox
        Me.optLoadUR4 = New System.Windows.Forms.RadioButton
        Me.optDecUR = New System.Windows.Forms.RadioButton
        Me.optIncUR = New System.Windows.Forms.RadioButton
        Me.txtLoadUR3 = New System.Windows.Forms.TextBox
        Me.optLoadUR3 = New System.Windows.Forms.RadioButton
        Me.txtLoadUR2 = New System.Windows.Forms.TextBox
        Me.optLoadUR2 = New System.Windows.Forms.RadioButton
        Me.txtLoadUR1 = New System.Windows.Forms.TextBox
        Me.optLoadUR1 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.optURCXAxis = New System.Windows.Forms.RadioButton
        Me.optURCYAxis = New System.Windows.Forms.RadioButton
        Me.txtComment5 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblStatusBar = New System.Windows.Forms.Label
        Me.txtComment4 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cbUserRegLess1 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cbUserRegLess0 = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.optUserRegLess = New System.Windows.Forms.RadioButton
        Me.cbUserRegGreater1 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cbUserRegGreater0 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.optUserRegGreater = New System.Windows.Forms.RadioButton
        Me.cbUserRegEqual1 = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cbUserRegEqual0 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.optUserRegEqual = New System.Windows.Forms.RadioButton
        Me.tbDecUserReg = New System.Windows.Forms.TextBox
        Me.cbDecUserReg = New System.Windows.Forms.ComboBox
        Me.optDecUserReg = New System.Windows.Forms.RadioButton
        Me.tbIncUserReg = New System.Windows.Forms.TextBox
        Me.cbIncUserReg = New System.Windows.Forms.ComboBox
        Me.optIncUserReg = New System.Windows.Forms.RadioButton
        Me.tbLoadUserReg = New System.Windows.Forms.TextBox
        Me.cbLoadUserReg = New System.Windows.Forms.ComboBox
        Me.optLoadUserReg = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.tabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.5!)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 30)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(902, 466)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.txtComment)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtSetPosition)
        Me.TabPage1.Controls.Add(Me.txtGoAbsolute)
        Me.TabPage1.Controls.Add(Me.txtGoRelative)
        Me.TabPage1.Controls.Add(Me.txtWait)
        Me.TabPage1.Controls.Add(Me.txtJogSpeed)
        Me.TabPage1.Controls.Add(Me.txtMaxSpeed)
        Me.TabPage1.Controls.Add(Me.txtBaseSpeed)
        Me.TabPage1.Controls.Add(Me.txtAcceleration)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.optQuit)
        Me.TabPage1.Controls.Add(Me.optStopHard)
        Me.TabPage1.Controls.Add(Me.optStopSoft)
        Me.TabPage1.Controls.Add(Me.optSlew)
        Me.TabPage1.Controls.Add(Me.optHome1)
        Me.TabPage1.Controls.Add(Me.optHome0)
        Me.TabPage1.Controls.Add(Me.optRepeat)
        Me.TabPage1.Controls.Add(Me.optFinish)
        Me.TabPage1.Controls.Add(Me.optSetPosition)
        Me.TabPage1.Controls.Add(Me.optGoAbsolute)
        Me.TabPage1.Controls.Add(Me.optGoRelative)
        Me.TabPage1.Controls.Add(Me.optWait)
        Me.TabPage1.Controls.Add(Me.optMotorOff)
        Me.TabPage1.Controls.Add(Me.optMotorOn)
        Me.TabPage1.Controls.Add(Me.optCounterClockwise)
        Me.TabPage1.Controls.Add(Me.optClockwise)
        Me.TabPage1.Controls.Add(Me.optJogSpeed)
        Me.TabPage1.Controls.Add(Me.optMaxSpeed)
        Me.TabPage1.Controls.Add(Me.optBaseSpeed)
        Me.TabPage1.Controls.Add(Me.optAcceleration)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(894, 428)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Motion Commands"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.optMCXAxis)
        Me.GroupBox4.Controls.Add(Me.optMCYAxis)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(130, 32)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        '
        'optMCXAxis
        '
        Me.optMCXAxis.AutoSize = True
        Me.optMCXAxis.Location = New System.Drawing.Point(6, 10)
        Me.optMCXAxis.Name = "optMCXAxis"
        Me.optMCXAxis.Size = New System.Drawing.Size(58, 19)
        Me.optMCXAxis.TabIndex = 33
        Me.optMCXAxis.Text = "X-Axis"
        Me.optMCXAxis.UseVisualStyleBackColor = True
        '
        'optMCYAxis
        '
        Me.optMCYAxis.AutoSize = True
        Me.optMCYAxis.Location = New System.Drawing.Point(70, 10)
        Me.optMCYAxis.Name = "optMCYAxis"
        Me.optMCYAxis.Size = New System.Drawing.Size(57, 19)
        Me.optMCYAxis.TabIndex = 34
        Me.optMCYAxis.TabStop = True
        Me.optMCYAxis.Text = "Y-Axis"
        Me.optMCYAxis.UseVisualStyleBackColor = True
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(106, 400)
        Me.txtComment.MaxLength = 30
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(250, 21)
        Me.txtComment.TabIndex = 32
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(35, 403)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 15)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Comment:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(155, 352)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 15)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Milliseconds"
        '
        'txtSetPosition
        '
        Me.txtSetPosition.Location = New System.Drawing.Point(470, 102)
        Me.txtSetPosition.MaxLength = 8
        Me.txtSetPosition.Name = "txtSetPosition"
        Me.txtSetPosition.Size = New System.Drawing.Size(80, 21)
        Me.txtSetPosition.TabIndex = 29
        '
        'txtGoAbsolute
        '
        Me.txtGoAbsolute.Location = New System.Drawing.Point(470, 77)
        Me.txtGoAbsolute.MaxLength = 8
        Me.txtGoAbsolute.Name = "txtGoAbsolute"
        Me.txtGoAbsolute.Size = New System.Drawing.Size(80, 21)
        Me.txtGoAbsolute.TabIndex = 28
        '
        'txtGoRelative
        '
        Me.txtGoRelative.Location = New System.Drawing.Point(410, 52)
        Me.txtGoRelative.MaxLength = 7
        Me.txtGoRelative.Name = "txtGoRelative"
        Me.txtGoRelative.Size = New System.Drawing.Size(82, 21)
        Me.txtGoRelative.TabIndex = 27
        '
        'txtWait
        '
        Me.txtWait.Location = New System.Drawing.Point(90, 350)
        Me.txtWait.MaxLength = 5
        Me.txtWait.Name = "txtWait"
        Me.txtWait.Size = New System.Drawing.Size(60, 21)
        Me.txtWait.TabIndex = 26
        '
        'txtJogSpeed
        '
        Me.txtJogSpeed.Location = New System.Drawing.Point(140, 127)
        Me.txtJogSpeed.MaxLength = 5
        Me.txtJogSpeed.Name = "txtJogSpeed"
        Me.txtJogSpeed.Size = New System.Drawing.Size(80, 21)
        Me.txtJogSpeed.TabIndex = 25
        '
        'txtMaxSpeed
        '
        Me.txtMaxSpeed.Location = New System.Drawing.Point(140, 102)
        Me.txtMaxSpeed.MaxLength = 5
        Me.txtMaxSpeed.Name = "txtMaxSpeed"
        Me.txtMaxSpeed.Size = New System.Drawing.Size(80, 21)
        Me.txtMaxSpeed.TabIndex = 24
        '
        'txtBaseSpeed
        '
        Me.txtBaseSpeed.Location = New System.Drawing.Point(140, 77)
        Me.txtBaseSpeed.MaxLength = 4
        Me.txtBaseSpeed.Name = "txtBaseSpeed"
        Me.txtBaseSpeed.Size = New System.Drawing.Size(80, 21)
        Me.txtBaseSpeed.TabIndex = 23
        '
        'txtAcceleration
        '
        Me.txtAcceleration.Location = New System.Drawing.Point(140, 52)
        Me.txtAcceleration.MaxLength = 7
        Me.txtAcceleration.Name = "txtAcceleration"
        Me.txtAcceleration.Size = New System.Drawing.Size(80, 21)
        Me.txtAcceleration.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(498, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Steps"
        '
        'optQuit
        '
        Me.optQuit.AutoSize = True
        Me.optQuit.Location = New System.Drawing.Point(350, 350)
        Me.optQuit.Name = "optQuit"
        Me.optQuit.Size = New System.Drawing.Size(111, 19)
        Me.optQuit.TabIndex = 19
        Me.optQuit.Text = "End of Program"
        Me.optQuit.UseVisualStyleBackColor = True
        '
        'optStopHard
        '
        Me.optStopHard.AutoSize = True
        Me.optStopHard.Location = New System.Drawing.Point(350, 300)
        Me.optStopHard.Name = "optStopHard"
        Me.optStopHard.Size = New System.Drawing.Size(80, 19)
        Me.optStopHard.TabIndex = 18
        Me.optStopHard.Text = "Stop Hard"
        Me.optStopHard.UseVisualStyleBackColor = True
        '
        'optStopSoft
        '
        Me.optStopSoft.AutoSize = True
        Me.optStopSoft.Location = New System.Drawing.Point(350, 275)
        Me.optStopSoft.Name = "optStopSoft"
        Me.optStopSoft.Size = New System.Drawing.Size(74, 19)
        Me.optStopSoft.TabIndex = 17
        Me.optStopSoft.Text = "Stop Soft"
        Me.optStopSoft.UseVisualStyleBackColor = True
        '
        'optSlew
        '
        Me.optSlew.AutoSize = True
        Me.optSlew.Location = New System.Drawing.Point(350, 250)
        Me.optSlew.Name = "optSlew"
        Me.optSlew.Size = New System.Drawing.Size(166, 19)
        Me.optSlew.TabIndex = 16
        Me.optSlew.Text = "Slew (Move Continuously)"
        Me.optSlew.UseVisualStyleBackColor = True
        '
        'optHome1
        '
        Me.optHome1.AutoSize = True
        Me.optHome1.Location = New System.Drawing.Point(350, 225)
        Me.optHome1.Name = "optHome1"
        Me.optHome1.Size = New System.Drawing.Size(139, 19)
        Me.optHome1.TabIndex = 15
        Me.optHome1.Text = "Home to Home Limit"
        Me.optHome1.UseVisualStyleBackColor = True
        '
        'optHome0
        '
        Me.optHome0.AutoSize = True
        Me.optHome0.Location = New System.Drawing.Point(350, 200)
        Me.optHome0.Name = "optHome0"
        Me.optHome0.Size = New System.Drawing.Size(173, 19)
        Me.optHome0.TabIndex = 14
        Me.optHome0.Text = "Home to Soft, Home Limits"
        Me.optHome0.UseVisualStyleBackColor = True
        '
        'optRepeat
        '
        Me.optRepeat.AutoSize = True
        Me.optRepeat.Location = New System.Drawing.Point(350, 175)
        Me.optRepeat.Name = "optRepeat"
        Me.optRepeat.Size = New System.Drawing.Size(123, 19)
        Me.optRepeat.TabIndex = 13
        Me.optRepeat.Text = "Repeat Last Move"
        Me.optRepeat.UseVisualStyleBackColor = True
        '
        'optFinish
        '
        Me.optFinish.AutoSize = True
        Me.optFinish.Location = New System.Drawing.Point(350, 150)
        Me.optFinish.Name = "optFinish"
        Me.optFinish.Size = New System.Drawing.Size(90, 19)
        Me.optFinish.TabIndex = 12
        Me.optFinish.Text = "Finish Move"
        Me.optFinish.UseVisualStyleBackColor = True
        '
        'optSetPosition
        '
        Me.optSetPosition.AutoSize = True
        Me.optSetPosition.Location = New System.Drawing.Point(350, 102)
        Me.optSetPosition.Name = "optSetPosition"
        Me.optSetPosition.Size = New System.Drawing.Size(91, 19)
        Me.optSetPosition.TabIndex = 11
        Me.optSetPosition.Text = "Set Position"
        Me.optSetPosition.UseVisualStyleBackColor = True
        '
        'optGoAbsolute
        '
        Me.optGoAbsolute.AutoSize = True
        Me.optGoAbsolute.Location = New System.Drawing.Point(350, 77)
        Me.optGoAbsolute.Name = "optGoAbsolute"
        Me.optGoAbsolute.Size = New System.Drawing.Size(114, 19)
        Me.optGoAbsolute.TabIndex = 10
        Me.optGoAbsolute.Text = "Move to Position"
        Me.optGoAbsolute.UseVisualStyleBackColor = True
        '
        'optGoRelative
        '
        Me.optGoRelative.AutoSize = True
        Me.optGoRelative.Location = New System.Drawing.Point(350, 52)
        Me.optGoRelative.Name = "optGoRelative"
        Me.optGoRelative.Size = New System.Drawing.Size(53, 19)
        Me.optGoRelative.TabIndex = 9
        Me.optGoRelative.Text = "Move"
        Me.optGoRelative.UseVisualStyleBackColor = True
        '
        'optWait
        '
        Me.optWait.AutoSize = True
        Me.optWait.Location = New System.Drawing.Point(35, 350)
        Me.optWait.Name = "optWait"
        Me.optWait.Size = New System.Drawing.Size(49, 19)
        Me.optWait.TabIndex = 8
        Me.optWait.Text = "Wait"
        Me.optWait.UseVisualStyleBackColor = True
        '
        'optMotorOff
        '
        Me.optMotorOff.AutoSize = True
        Me.optMotorOff.Location = New System.Drawing.Point(35, 300)
        Me.optMotorOff.Name = "optMotorOff"
        Me.optMotorOff.Size = New System.Drawing.Size(117, 19)
        Me.optMotorOff.TabIndex = 7
        Me.optMotorOff.Text = "Motor Current Off"
        Me.optMotorOff.UseVisualStyleBackColor = True
        '
        'optMotorOn
        '
        Me.optMotorOn.AutoSize = True
        Me.optMotorOn.Location = New System.Drawing.Point(35, 275)
        Me.optMotorOn.Name = "optMotorOn"
        Me.optMotorOn.Size = New System.Drawing.Size(118, 19)
        Me.optMotorOn.TabIndex = 6
        Me.optMotorOn.Text = "Motor Current On"
        Me.optMotorOn.UseVisualStyleBackColor = True
        '
        'optCounterClockwise
        '
        Me.optCounterClockwise.AutoSize = True
        Me.optCounterClockwise.Location = New System.Drawing.Point(35, 200)
        Me.optCounterClockwise.Name = "optCounterClockwise"
        Me.optCounterClockwise.Size = New System.Drawing.Size(106, 19)
        Me.optCounterClockwise.TabIndex = 5
        Me.optCounterClockwise.Text = "Direction CCW"
        Me.optCounterClockwise.UseVisualStyleBackColor = True
        '
        'optClockwise
        '
        Me.optClockwise.AutoSize = True
        Me.optClockwise.Location = New System.Drawing.Point(35, 175)
        Me.optClockwise.Name = "optClockwise"
        Me.optClockwise.Size = New System.Drawing.Size(97, 19)
        Me.optClockwise.TabIndex = 4
        Me.optClockwise.Text = "Direction CW"
        Me.optClockwise.UseVisualStyleBackColor = True
        '
        'optJogSpeed
        '
        Me.optJogSpeed.AutoSize = True
        Me.optJogSpeed.Location = New System.Drawing.Point(35, 127)
        Me.optJogSpeed.Name = "optJogSpeed"
        Me.optJogSpeed.Size = New System.Drawing.Size(84, 19)
        Me.optJogSpeed.TabIndex = 3
        Me.optJogSpeed.Text = "Jog Speed"
        Me.optJogSpeed.UseVisualStyleBackColor = True
        '
        'optMaxSpeed
        '
        Me.optMaxSpeed.AutoSize = True
        Me.optMaxSpeed.Location = New System.Drawing.Point(35, 102)
        Me.optMaxSpeed.Name = "optMaxSpeed"
        Me.optMaxSpeed.Size = New System.Drawing.Size(85, 19)
        Me.optMaxSpeed.TabIndex = 2
        Me.optMaxSpeed.Text = "Max Speed"
        Me.optMaxSpeed.UseVisualStyleBackColor = True
        '
        'optBaseSpeed
        '
        Me.optBaseSpeed.AutoSize = True
        Me.optBaseSpeed.Location = New System.Drawing.Point(35, 77)
        Me.optBaseSpeed.Name = "optBaseSpeed"
        Me.optBaseSpeed.Size = New System.Drawing.Size(93, 19)
        Me.optBaseSpeed.TabIndex = 1
        Me.optBaseSpeed.Text = "Base Speed"
        Me.optBaseSpeed.UseVisualStyleBackColor = True
        '
        'optAcceleration
        '
        Me.optAcceleration.AutoSize = True
        Me.optAcceleration.Checked = True
        Me.optAcceleration.Location = New System.Drawing.Point(35, 52)
        Me.optAcceleration.Name = "optAcceleration"
        Me.optAcceleration.Size = New System.Drawing.Size(89, 19)
        Me.optAcceleration.TabIndex = 0
        Me.optAcceleration.TabStop = True
        Me.optAcceleration.Text = "Accel/Decel"
        Me.optAcceleration.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.txtComment1)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txtOutputValue)
        Me.TabPage2.Controls.Add(Me.txtOutputNumber)
        Me.TabPage2.Controls.Add(Me.optOutputBit)
        Me.TabPage2.Controls.Add(Me.txtOutput8)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtOutput7)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.txtOutput6)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtOutput5)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txtOutput4)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtOutput3)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtOutput2)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.txtOutput1)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.txtInput6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtInput5)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.txtInput4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtInput3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txtInput2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtInputValue)
        Me.TabPage2.Controls.Add(Me.txtInputNumber)
        Me.TabPage2.Controls.Add(Me.txtInput1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.optOutputRegister)
        Me.TabPage2.Controls.Add(Me.optIfThenBit)
        Me.TabPage2.Controls.Add(Me.optIfThenReg)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(894, 428)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "If/Then and Output Commands"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optITOCYAxis)
        Me.GroupBox3.Controls.Add(Me.optITOCXAxis)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(130, 32)
        Me.GroupBox3.TabIndex = 72
        Me.GroupBox3.TabStop = False
        '
        'optITOCYAxis
        '
        Me.optITOCYAxis.AutoSize = True
        Me.optITOCYAxis.Location = New System.Drawing.Point(70, 10)
        Me.optITOCYAxis.Name = "optITOCYAxis"
        Me.optITOCYAxis.Size = New System.Drawing.Size(57, 19)
        Me.optITOCYAxis.TabIndex = 71
        Me.optITOCYAxis.TabStop = True
        Me.optITOCYAxis.Text = "Y-Axis"
        Me.optITOCYAxis.UseVisualStyleBackColor = True
        '
        'optITOCXAxis
        '
        Me.optITOCXAxis.AutoSize = True
        Me.optITOCXAxis.Location = New System.Drawing.Point(6, 10)
        Me.optITOCXAxis.Name = "optITOCXAxis"
        Me.optITOCXAxis.Size = New System.Drawing.Size(58, 19)
        Me.optITOCXAxis.TabIndex = 70
        Me.optITOCXAxis.Text = "X-Axis"
        Me.optITOCXAxis.UseVisualStyleBackColor = True
        '
        'txtComment1
        '
        Me.txtComment1.Location = New System.Drawing.Point(106, 400)
        Me.txtComment1.MaxLength = 30
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.Size = New System.Drawing.Size(250, 21)
        Me.txtComment1.TabIndex = 69
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(35, 403)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Comment:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(75, 351)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Value"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(75, 326)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 15)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "Output"
        '
        'txtOutputValue
        '
        Me.txtOutputValue.Location = New System.Drawing.Point(126, 348)
        Me.txtOutputValue.MaxLength = 1
        Me.txtOutputValue.Name = "txtOutputValue"
        Me.txtOutputValue.Size = New System.Drawing.Size(30, 21)
        Me.txtOutputValue.TabIndex = 65
        '
        'txtOutputNumber
        '
        Me.txtOutputNumber.Location = New System.Drawing.Point(126, 323)
        Me.txtOutputNumber.MaxLength = 1
        Me.txtOutputNumber.Name = "txtOutputNumber"
        Me.txtOutputNumber.Size = New System.Drawing.Size(30, 21)
        Me.txtOutputNumber.TabIndex = 64
        '
        'optOutputBit
        '
        Me.optOutputBit.AutoSize = True
        Me.optOutputBit.Location = New System.Drawing.Point(35, 298)
        Me.optOutputBit.Name = "optOutputBit"
        Me.optOutputBit.Size = New System.Drawing.Size(137, 19)
        Me.optOutputBit.TabIndex = 63
        Me.optOutputBit.Text = "Set Individual Output"
        Me.optOutputBit.UseVisualStyleBackColor = True
        '
        'txtOutput8
        '
        Me.txtOutput8.Location = New System.Drawing.Point(339, 266)
        Me.txtOutput8.MaxLength = 1
        Me.txtOutput8.Name = "txtOutput8"
        Me.txtOutput8.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput8.TabIndex = 62
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(347, 248)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 15)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "8"
        '
        'txtOutput7
        '
        Me.txtOutput7.Location = New System.Drawing.Point(302, 266)
        Me.txtOutput7.MaxLength = 1
        Me.txtOutput7.Name = "txtOutput7"
        Me.txtOutput7.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput7.TabIndex = 60
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(310, 248)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 15)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "7"
        '
        'txtOutput6
        '
        Me.txtOutput6.Location = New System.Drawing.Point(265, 266)
        Me.txtOutput6.MaxLength = 1
        Me.txtOutput6.Name = "txtOutput6"
        Me.txtOutput6.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput6.TabIndex = 58
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(273, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 15)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "6"
        '
        'txtOutput5
        '
        Me.txtOutput5.Location = New System.Drawing.Point(228, 266)
        Me.txtOutput5.MaxLength = 1
        Me.txtOutput5.Name = "txtOutput5"
        Me.txtOutput5.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput5.TabIndex = 56
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 15)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "5"
        '
        'txtOutput4
        '
        Me.txtOutput4.Location = New System.Drawing.Point(191, 266)
        Me.txtOutput4.MaxLength = 1
        Me.txtOutput4.Name = "txtOutput4"
        Me.txtOutput4.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput4.TabIndex = 54
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(199, 248)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 15)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "4"
        '
        'txtOutput3
        '
        Me.txtOutput3.Location = New System.Drawing.Point(154, 266)
        Me.txtOutput3.MaxLength = 1
        Me.txtOutput3.Name = "txtOutput3"
        Me.txtOutput3.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput3.TabIndex = 52
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(162, 248)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 15)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "3"
        '
        'txtOutput2
        '
        Me.txtOutput2.Location = New System.Drawing.Point(117, 266)
        Me.txtOutput2.MaxLength = 1
        Me.txtOutput2.Name = "txtOutput2"
        Me.txtOutput2.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput2.TabIndex = 50
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(125, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 15)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "2"
        '
        'txtOutput1
        '
        Me.txtOutput1.Location = New System.Drawing.Point(80, 266)
        Me.txtOutput1.MaxLength = 1
        Me.txtOutput1.Name = "txtOutput1"
        Me.txtOutput1.Size = New System.Drawing.Size(31, 21)
        Me.txtOutput1.TabIndex = 48
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(88, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 15)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "1"
        '
        'txtInput6
        '
        Me.txtInput6.Location = New System.Drawing.Point(265, 91)
        Me.txtInput6.MaxLength = 1
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(31, 21)
        Me.txtInput6.TabIndex = 44
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(273, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 15)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "6"
        '
        'txtInput5
        '
        Me.txtInput5.Location = New System.Drawing.Point(228, 91)
        Me.txtInput5.MaxLength = 1
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(31, 21)
        Me.txtInput5.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(236, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 15)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "5"
        '
        'txtInput4
        '
        Me.txtInput4.Location = New System.Drawing.Point(191, 91)
        Me.txtInput4.MaxLength = 1
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(31, 21)
        Me.txtInput4.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(199, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 15)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "4"
        '
        'txtInput3
        '
        Me.txtInput3.Location = New System.Drawing.Point(154, 91)
        Me.txtInput3.MaxLength = 1
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(31, 21)
        Me.txtInput3.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(162, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "3"
        '
        'txtInput2
        '
        Me.txtInput2.Location = New System.Drawing.Point(117, 91)
        Me.txtInput2.MaxLength = 1
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(31, 21)
        Me.txtInput2.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(125, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 15)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(75, 176)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 15)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Value"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(75, 151)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 15)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Input"
        '
        'txtInputValue
        '
        Me.txtInputValue.Location = New System.Drawing.Point(118, 173)
        Me.txtInputValue.MaxLength = 1
        Me.txtInputValue.Name = "txtInputValue"
        Me.txtInputValue.Size = New System.Drawing.Size(30, 21)
        Me.txtInputValue.TabIndex = 32
        '
        'txtInputNumber
        '
        Me.txtInputNumber.Location = New System.Drawing.Point(118, 148)
        Me.txtInputNumber.MaxLength = 1
        Me.txtInputNumber.Name = "txtInputNumber"
        Me.txtInputNumber.Size = New System.Drawing.Size(30, 21)
        Me.txtInputNumber.TabIndex = 31
        '
        'txtInput1
        '
        Me.txtInput1.Location = New System.Drawing.Point(80, 91)
        Me.txtInput1.MaxLength = 1
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(31, 21)
        Me.txtInput1.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(88, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "1"
        '
        'optOutputRegister
        '
        Me.optOutputRegister.AutoSize = True
        Me.optOutputRegister.Location = New System.Drawing.Point(35, 223)
        Me.optOutputRegister.Name = "optOutputRegister"
        Me.optOutputRegister.Size = New System.Drawing.Size(132, 19)
        Me.optOutputRegister.TabIndex = 2
        Me.optOutputRegister.Text = "Set Output Register"
        Me.optOutputRegister.UseVisualStyleBackColor = True
        '
        'optIfThenBit
        '
        Me.optIfThenBit.AutoSize = True
        Me.optIfThenBit.Location = New System.Drawing.Point(35, 123)
        Me.optIfThenBit.Name = "optIfThenBit"
        Me.optIfThenBit.Size = New System.Drawing.Size(409, 19)
        Me.optIfThenBit.TabIndex = 1
        Me.optIfThenBit.Text = "If input matches, then execute the next line, otherwise skip the next line"
        Me.optIfThenBit.UseVisualStyleBackColor = True
        '
        'optIfThenReg
        '
        Me.optIfThenReg.AutoSize = True
        Me.optIfThenReg.Location = New System.Drawing.Point(35, 48)
        Me.optIfThenReg.Name = "optIfThenReg"
        Me.optIfThenReg.Size = New System.Drawing.Size(435, 19)
        Me.optIfThenReg.TabIndex = 0
        Me.optIfThenReg.Text = "If inputs match below then execute the next line, otherwise skip the next line"
        Me.optIfThenReg.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.txtComment2)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.txtEncoderWindow)
        Me.TabPage3.Controls.Add(Me.txtEncoderRetries)
        Me.TabPage3.Controls.Add(Me.txtEncoderMotorRatio)
        Me.TabPage3.Controls.Add(Me.txtEncoderDelay)
        Me.TabPage3.Controls.Add(Me.txtInnerLoopLineNumber)
        Me.TabPage3.Controls.Add(Me.txtInnerLoopTimesToLoop)
        Me.TabPage3.Controls.Add(Me.txtOuterLoopLineNumber)
        Me.TabPage3.Controls.Add(Me.txtOuterLoopTimesToLoop)
        Me.TabPage3.Controls.Add(Me.txtLabel)
        Me.TabPage3.Controls.Add(Me.txtGoto)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.optEncoderReset)
        Me.TabPage3.Controls.Add(Me.optEncoderWindow)
        Me.TabPage3.Controls.Add(Me.optEncoderRetries)
        Me.TabPage3.Controls.Add(Me.optEncoderMotorRatio)
        Me.TabPage3.Controls.Add(Me.optEncoderDelay)
        Me.TabPage3.Controls.Add(Me.optEncoderOn)
        Me.TabPage3.Controls.Add(Me.optEncoderOff)
        Me.TabPage3.Controls.Add(Me.optSetThumbwheel)
        Me.TabPage3.Controls.Add(Me.optThumbwheelOn)
        Me.TabPage3.Controls.Add(Me.optThumbwheelOff)
        Me.TabPage3.Controls.Add(Me.optInnerLoop)
        Me.TabPage3.Controls.Add(Me.optOuterLoop)
        Me.TabPage3.Controls.Add(Me.optReturn)
        Me.TabPage3.Controls.Add(Me.optLabel)
        Me.TabPage3.Controls.Add(Me.optGoto)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(894, 428)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Goto, For Loops,  Encoder and Thumbwheel Commands"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optGFECXAxis)
        Me.GroupBox2.Controls.Add(Me.optGFECYAxis)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 32)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        '
        'optGFECXAxis
        '
        Me.optGFECXAxis.AutoSize = True
        Me.optGFECXAxis.Location = New System.Drawing.Point(6, 10)
        Me.optGFECXAxis.Name = "optGFECXAxis"
        Me.optGFECXAxis.Size = New System.Drawing.Size(58, 19)
        Me.optGFECXAxis.TabIndex = 35
        Me.optGFECXAxis.Text = "X-Axis"
        Me.optGFECXAxis.UseVisualStyleBackColor = True
        '
        'optGFECYAxis
        '
        Me.optGFECYAxis.AutoSize = True
        Me.optGFECYAxis.Location = New System.Drawing.Point(70, 10)
        Me.optGFECYAxis.Name = "optGFECYAxis"
        Me.optGFECYAxis.Size = New System.Drawing.Size(57, 19)
        Me.optGFECYAxis.TabIndex = 36
        Me.optGFECYAxis.TabStop = True
        Me.optGFECYAxis.Text = "Y-Axis"
        Me.optGFECYAxis.UseVisualStyleBackColor = True
        '
        'txtComment2
        '
        Me.txtComment2.Location = New System.Drawing.Point(106, 400)
        Me.txtComment2.MaxLength = 30
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.Size = New System.Drawing.Size(250, 21)
        Me.txtComment2.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(35, 403)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 15)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "Comment:"
        '
        'txtEncoderWindow
        '
        Me.txtEncoderWindow.Location = New System.Drawing.Point(463, 164)
        Me.txtEncoderWindow.MaxLength = 3
        Me.txtEncoderWindow.Name = "txtEncoderWindow"
        Me.txtEncoderWindow.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderWindow.TabIndex = 27
        '
        'txtEncoderRetries
        '
        Me.txtEncoderRetries.Location = New System.Drawing.Point(463, 139)
        Me.txtEncoderRetries.MaxLength = 3
        Me.txtEncoderRetries.Name = "txtEncoderRetries"
        Me.txtEncoderRetries.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderRetries.TabIndex = 26
        '
        'txtEncoderMotorRatio
        '
        Me.txtEncoderMotorRatio.Location = New System.Drawing.Point(463, 114)
        Me.txtEncoderMotorRatio.MaxLength = 6
        Me.txtEncoderMotorRatio.Name = "txtEncoderMotorRatio"
        Me.txtEncoderMotorRatio.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderMotorRatio.TabIndex = 25
        '
        'txtEncoderDelay
        '
        Me.txtEncoderDelay.Location = New System.Drawing.Point(463, 89)
        Me.txtEncoderDelay.MaxLength = 5
        Me.txtEncoderDelay.Name = "txtEncoderDelay"
        Me.txtEncoderDelay.Size = New System.Drawing.Size(80, 21)
        Me.txtEncoderDelay.TabIndex = 24
        '
        'txtInnerLoopLineNumber
        '
        Me.txtInnerLoopLineNumber.Location = New System.Drawing.Point(225, 250)
        Me.txtInnerLoopLineNumber.MaxLength = 30
        Me.txtInnerLoopLineNumber.Name = "txtInnerLoopLineNumber"
        Me.txtInnerLoopLineNumber.Size = New System.Drawing.Size(225, 21)
        Me.txtInnerLoopLineNumber.TabIndex = 23
        '
        'txtInnerLoopTimesToLoop
        '
        Me.txtInnerLoopTimesToLoop.Location = New System.Drawing.Point(138, 250)
        Me.txtInnerLoopTimesToLoop.MaxLength = 3
        Me.txtInnerLoopTimesToLoop.Name = "txtInnerLoopTimesToLoop"
        Me.txtInnerLoopTimesToLoop.Size = New System.Drawing.Size(80, 21)
        Me.txtInnerLoopTimesToLoop.TabIndex = 22
        '
        'txtOuterLoopLineNumber
        '
        Me.txtOuterLoopLineNumber.Location = New System.Drawing.Point(225, 225)
        Me.txtOuterLoopLineNumber.MaxLength = 30
        Me.txtOuterLoopLineNumber.Name = "txtOuterLoopLineNumber"
        Me.txtOuterLoopLineNumber.Size = New System.Drawing.Size(225, 21)
        Me.txtOuterLoopLineNumber.TabIndex = 21
        '
        'txtOuterLoopTimesToLoop
        '
        Me.txtOuterLoopTimesToLoop.Location = New System.Drawing.Point(138, 225)
        Me.txtOuterLoopTimesToLoop.MaxLength = 3
        Me.txtOuterLoopTimesToLoop.Name = "txtOuterLoopTimesToLoop"
        Me.txtOuterLoopTimesToLoop.Size = New System.Drawing.Size(80, 21)
        Me.txtOuterLoopTimesToLoop.TabIndex = 20
        '
        'txtLabel
        '
        Me.txtLabel.Location = New System.Drawing.Point(100, 88)
        Me.txtLabel.MaxLength = 30
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Size = New System.Drawing.Size(225, 21)
        Me.txtLabel.TabIndex = 19
        '
        'txtGoto
        '
        Me.txtGoto.Location = New System.Drawing.Point(100, 63)
        Me.txtGoto.MaxLength = 30
        Me.txtGoto.Name = "txtGoto"
        Me.txtGoto.Size = New System.Drawing.Size(225, 21)
        Me.txtGoto.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(223, 207)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 15)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Label"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(135, 207)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 15)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Times to loop"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(97, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 15)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Label"
        '
        'optEncoderReset
        '
        Me.optEncoderReset.AutoSize = True
        Me.optEncoderReset.Location = New System.Drawing.Point(370, 189)
        Me.optEncoderReset.Name = "optEncoderReset"
        Me.optEncoderReset.Size = New System.Drawing.Size(146, 19)
        Me.optEncoderReset.TabIndex = 14
        Me.optEncoderReset.Text = " Reset Encoder Count"
        Me.optEncoderReset.UseVisualStyleBackColor = True
        '
        'optEncoderWindow
        '
        Me.optEncoderWindow.AutoSize = True
        Me.optEncoderWindow.Location = New System.Drawing.Point(370, 164)
        Me.optEncoderWindow.Name = "optEncoderWindow"
        Me.optEncoderWindow.Size = New System.Drawing.Size(69, 19)
        Me.optEncoderWindow.TabIndex = 13
        Me.optEncoderWindow.Text = "Window"
        Me.optEncoderWindow.UseVisualStyleBackColor = True
        '
        'optEncoderRetries
        '
        Me.optEncoderRetries.AutoSize = True
        Me.optEncoderRetries.Location = New System.Drawing.Point(370, 139)
        Me.optEncoderRetries.Name = "optEncoderRetries"
        Me.optEncoderRetries.Size = New System.Drawing.Size(65, 19)
        Me.optEncoderRetries.TabIndex = 12
        Me.optEncoderRetries.Text = "Retries"
        Me.optEncoderRetries.UseVisualStyleBackColor = True
        '
        'optEncoderMotorRatio
        '
        Me.optEncoderMotorRatio.AutoSize = True
        Me.optEncoderMotorRatio.Location = New System.Drawing.Point(370, 114)
        Me.optEncoderMotorRatio.Name = "optEncoderMotorRatio"
        Me.optEncoderMotorRatio.Size = New System.Drawing.Size(87, 19)
        Me.optEncoderMotorRatio.TabIndex = 11
        Me.optEncoderMotorRatio.Text = "Motor Ratio"
        Me.optEncoderMotorRatio.UseVisualStyleBackColor = True
        '
        'optEncoderDelay
        '
        Me.optEncoderDelay.AutoSize = True
        Me.optEncoderDelay.Location = New System.Drawing.Point(370, 89)
        Me.optEncoderDelay.Name = "optEncoderDelay"
        Me.optEncoderDelay.Size = New System.Drawing.Size(56, 19)
        Me.optEncoderDelay.TabIndex = 10
        Me.optEncoderDelay.Text = "Delay"
        Me.optEncoderDelay.UseVisualStyleBackColor = True
        '
        'optEncoderOn
        '
        Me.optEncoderOn.AutoSize = True
        Me.optEncoderOn.Location = New System.Drawing.Point(350, 64)
        Me.optEncoderOn.Name = "optEncoderOn"
        Me.optEncoderOn.Size = New System.Drawing.Size(159, 19)
        Me.optEncoderOn.TabIndex = 9
        Me.optEncoderOn.Text = "Encoder Auto Correct On"
        Me.optEncoderOn.UseVisualStyleBackColor = True
        '
        'optEncoderOff
        '
        Me.optEncoderOff.AutoSize = True
        Me.optEncoderOff.Location = New System.Drawing.Point(350, 39)
        Me.optEncoderOff.Name = "optEncoderOff"
        Me.optEncoderOff.Size = New System.Drawing.Size(158, 19)
        Me.optEncoderOff.TabIndex = 8
        Me.optEncoderOff.Text = "Encoder Auto Correct Off"
        Me.optEncoderOff.UseVisualStyleBackColor = True
        '
        'optSetThumbwheel
        '
        Me.optSetThumbwheel.AutoSize = True
        Me.optSetThumbwheel.Location = New System.Drawing.Point(189, 313)
        Me.optSetThumbwheel.Name = "optSetThumbwheel"
        Me.optSetThumbwheel.Size = New System.Drawing.Size(160, 19)
        Me.optSetThumbwheel.TabIndex = 7
        Me.optSetThumbwheel.Text = "Move Thumbwheel Index"
        Me.optSetThumbwheel.UseVisualStyleBackColor = True
        '
        'optThumbwheelOn
        '
        Me.optThumbwheelOn.AutoSize = True
        Me.optThumbwheelOn.Location = New System.Drawing.Point(35, 325)
        Me.optThumbwheelOn.Name = "optThumbwheelOn"
        Me.optThumbwheelOn.Size = New System.Drawing.Size(148, 19)
        Me.optThumbwheelOn.TabIndex = 6
        Me.optThumbwheelOn.Text = "Thumbwheel Index On"
        Me.optThumbwheelOn.UseVisualStyleBackColor = True
        '
        'optThumbwheelOff
        '
        Me.optThumbwheelOff.AutoSize = True
        Me.optThumbwheelOff.Location = New System.Drawing.Point(35, 300)
        Me.optThumbwheelOff.Name = "optThumbwheelOff"
        Me.optThumbwheelOff.Size = New System.Drawing.Size(147, 19)
        Me.optThumbwheelOff.TabIndex = 5
        Me.optThumbwheelOff.Text = "Thumbwheel Index Off"
        Me.optThumbwheelOff.UseVisualStyleBackColor = True
        '
        'optInnerLoop
        '
        Me.optInnerLoop.AutoSize = True
        Me.optInnerLoop.Location = New System.Drawing.Point(35, 250)
        Me.optInnerLoop.Name = "optInnerLoop"
        Me.optInnerLoop.Size = New System.Drawing.Size(84, 19)
        Me.optInnerLoop.TabIndex = 4
        Me.optInnerLoop.Text = "Inner Loop"
        Me.optInnerLoop.UseVisualStyleBackColor = True
        '
        'optOuterLoop
        '
        Me.optOuterLoop.AutoSize = True
        Me.optOuterLoop.Location = New System.Drawing.Point(35, 225)
        Me.optOuterLoop.Name = "optOuterLoop"
        Me.optOuterLoop.Size = New System.Drawing.Size(86, 19)
        Me.optOuterLoop.TabIndex = 3
        Me.optOuterLoop.Text = "Outer Loop"
        Me.optOuterLoop.UseVisualStyleBackColor = True
        '
        'optReturn
        '
        Me.optReturn.AutoSize = True
        Me.optReturn.Location = New System.Drawing.Point(35, 113)
        Me.optReturn.Name = "optReturn"
        Me.optReturn.Size = New System.Drawing.Size(153, 19)
        Me.optReturn.TabIndex = 2
        Me.optReturn.Text = "Return from Subroutine"
        Me.optReturn.UseVisualStyleBackColor = True
        '
        'optLabel
        '
        Me.optLabel.AutoSize = True
        Me.optLabel.Location = New System.Drawing.Point(35, 88)
        Me.optLabel.Name = "optLabel"
        Me.optLabel.Size = New System.Drawing.Size(56, 19)
        Me.optLabel.TabIndex = 1
        Me.optLabel.Text = "Label"
        Me.optLabel.UseVisualStyleBackColor = True
        '
        'optGoto
        '
        Me.optGoto.AutoSize = True
        Me.optGoto.Location = New System.Drawing.Point(35, 63)
        Me.optGoto.Name = "optGoto"
        Me.optGoto.Size = New System.Drawing.Size(51, 19)
        Me.optGoto.TabIndex = 0
        Me.optGoto.Text = "Goto"
        Me.optGoto.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.txtComment3)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.txtAsciiSend)
        Me.TabPage4.Controls.Add(Me.txtRegistrationIndex)
        Me.TabPage4.Controls.Add(Me.optRegistrationIndex)
        Me.TabPage4.Controls.Add(Me.optIndexOnTheFlyOn)
        Me.TabPage4.Controls.Add(Me.optIndexOnTheFlyOff)
        Me.TabPage4.Controls.Add(Me.optAsciiSend)
        Me.TabPage4.Controls.Add(Me.txtNumberOfOutputs)
        Me.TabPage4.Controls.Add(Me.txtStepsBetweenOutputs)
        Me.TabPage4.Controls.Add(Me.txtOutputPosition)
        Me.TabPage4.Controls.Add(Me.optNumberOfOutputs)
        Me.TabPage4.Controls.Add(Me.optStepsBetweenOutputs)
        Me.TabPage4.Controls.Add(Me.optOutputPosition)
        Me.TabPage4.Controls.Add(Me.optOutputOnTheFlyOn)
        Me.TabPage4.Controls.Add(Me.optOutputOnTheFlyOff)
        Me.TabPage4.Controls.Add(Me.txtAnalogPositionHigh)
        Me.TabPage4.Controls.Add(Me.txtAnalogPositionLow)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionHigh)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionLow)
        Me.TabPage4.Controls.Add(Me.optSetAnalogPosition)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionOn)
        Me.TabPage4.Controls.Add(Me.optAnalogPositionOff)
        Me.TabPage4.Controls.Add(Me.txtAnalogSpeedHigh)
        Me.TabPage4.Controls.Add(Me.txtAnalogSpeedLow)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedHigh)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedLow)
        Me.TabPage4.Controls.Add(Me.optSetAnalogSpeed)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedOn)
        Me.TabPage4.Controls.Add(Me.optAnalogSpeedOff)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(894, 428)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Analog, Registration and Text Commands"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optARTXAxis)
        Me.GroupBox1.Controls.Add(Me.optARTYAxis)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 32)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        '
        'optARTXAxis
        '
        Me.optARTXAxis.AutoSize = True
        Me.optARTXAxis.Location = New System.Drawing.Point(6, 10)
        Me.optARTXAxis.Name = "optARTXAxis"
        Me.optARTXAxis.Size = New System.Drawing.Size(58, 19)
        Me.optARTXAxis.TabIndex = 35
        Me.optARTXAxis.Text = "X-Axis"
        Me.optARTXAxis.UseVisualStyleBackColor = True
        '
        'optARTYAxis
        '
        Me.optARTYAxis.AutoSize = True
        Me.optARTYAxis.Location = New System.Drawing.Point(70, 10)
        Me.optARTYAxis.Name = "optARTYAxis"
        Me.optARTYAxis.Size = New System.Drawing.Size(57, 19)
        Me.optARTYAxis.TabIndex = 36
        Me.optARTYAxis.TabStop = True
        Me.optARTYAxis.Text = "Y-Axis"
        Me.optARTYAxis.UseVisualStyleBackColor = True
        '
        'txtComment3
        '
        Me.txtComment3.Location = New System.Drawing.Point(106, 400)
        Me.txtComment3.MaxLength = 30
        Me.txtComment3.Name = "txtComment3"
        Me.txtComment3.Size = New System.Drawing.Size(250, 21)
        Me.txtComment3.TabIndex = 34
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(35, 403)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 15)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Comment:"
        '
        'txtAsciiSend
        '
        Me.txtAsciiSend.Location = New System.Drawing.Point(435, 325)
        Me.txtAsciiSend.MaxLength = 20
        Me.txtAsciiSend.Name = "txtAsciiSend"
        Me.txtAsciiSend.Size = New System.Drawing.Size(180, 21)
        Me.txtAsciiSend.TabIndex = 27
        '
        'txtRegistrationIndex
        '
        Me.txtRegistrationIndex.Location = New System.Drawing.Point(500, 250)
        Me.txtRegistrationIndex.MaxLength = 7
        Me.txtRegistrationIndex.Name = "txtRegistrationIndex"
        Me.txtRegistrationIndex.Size = New System.Drawing.Size(80, 21)
        Me.txtRegistrationIndex.TabIndex = 26
        '
        'optRegistrationIndex
        '
        Me.optRegistrationIndex.AutoSize = True
        Me.optRegistrationIndex.Location = New System.Drawing.Point(370, 250)
        Me.optRegistrationIndex.Name = "optRegistrationIndex"
        Me.optRegistrationIndex.Size = New System.Drawing.Size(124, 19)
        Me.optRegistrationIndex.TabIndex = 25
        Me.optRegistrationIndex.Text = "Registration Index"
        Me.optRegistrationIndex.UseVisualStyleBackColor = True
        '
        'optIndexOnTheFlyOn
        '
        Me.optIndexOnTheFlyOn.AutoSize = True
        Me.optIndexOnTheFlyOn.Location = New System.Drawing.Point(350, 225)
        Me.optIndexOnTheFlyOn.Name = "optIndexOnTheFlyOn"
        Me.optIndexOnTheFlyOn.Size = New System.Drawing.Size(128, 19)
        Me.optIndexOnTheFlyOn.TabIndex = 24
        Me.optIndexOnTheFlyOn.Text = "Index on the Fly On"
        Me.optIndexOnTheFlyOn.UseVisualStyleBackColor = True
        '
        'optIndexOnTheFlyOff
        '
        Me.optIndexOnTheFlyOff.AutoSize = True
        Me.optIndexOnTheFlyOff.Location = New System.Drawing.Point(350, 200)
        Me.optIndexOnTheFlyOff.Name = "optIndexOnTheFlyOff"
        Me.optIndexOnTheFlyOff.Size = New System.Drawing.Size(127, 19)
        Me.optIndexOnTheFlyOff.TabIndex = 23
        Me.optIndexOnTheFlyOff.Text = "Index on the Fly Off"
        Me.optIndexOnTheFlyOff.UseVisualStyleBackColor = True
        '
        'optAsciiSend
        '
        Me.optAsciiSend.AutoSize = True
        Me.optAsciiSend.Location = New System.Drawing.Point(350, 325)
        Me.optAsciiSend.Name = "optAsciiSend"
        Me.optAsciiSend.Size = New System.Drawing.Size(78, 19)
        Me.optAsciiSend.TabIndex = 22
        Me.optAsciiSend.Text = "Send Text"
        Me.optAsciiSend.UseVisualStyleBackColor = True
        '
        'txtNumberOfOutputs
        '
        Me.txtNumberOfOutputs.Location = New System.Drawing.Point(215, 300)
        Me.txtNumberOfOutputs.MaxLength = 3
        Me.txtNumberOfOutputs.Name = "txtNumberOfOutputs"
        Me.txtNumberOfOutputs.Size = New System.Drawing.Size(80, 21)
        Me.txtNumberOfOutputs.TabIndex = 21
        '
        'txtStepsBetweenOutputs
        '
        Me.txtStepsBetweenOutputs.Location = New System.Drawing.Point(215, 275)
        Me.txtStepsBetweenOutputs.MaxLength = 5
        Me.txtStepsBetweenOutputs.Name = "txtStepsBetweenOutputs"
        Me.txtStepsBetweenOutputs.Size = New System.Drawing.Size(80, 21)
        Me.txtStepsBetweenOutputs.TabIndex = 20
        '
        'txtOutputPosition
        '
        Me.txtOutputPosition.Location = New System.Drawing.Point(215, 250)
        Me.txtOutputPosition.MaxLength = 5
        Me.txtOutputPosition.Name = "txtOutputPosition"
        Me.txtOutputPosition.Size = New System.Drawing.Size(80, 21)
        Me.txtOutputPosition.TabIndex = 19
        '
        'optNumberOfOutputs
        '
        Me.optNumberOfOutputs.AutoSize = True
        Me.optNumberOfOutputs.Location = New System.Drawing.Point(55, 300)
        Me.optNumberOfOutputs.Name = "optNumberOfOutputs"
        Me.optNumberOfOutputs.Size = New System.Drawing.Size(127, 19)
        Me.optNumberOfOutputs.TabIndex = 18
        Me.optNumberOfOutputs.Text = "# of Output Counts"
        Me.optNumberOfOutputs.UseVisualStyleBackColor = True
        '
        'optStepsBetweenOutputs
        '
        Me.optStepsBetweenOutputs.AutoSize = True
        Me.optStepsBetweenOutputs.Location = New System.Drawing.Point(55, 275)
        Me.optStepsBetweenOutputs.Name = "optStepsBetweenOutputs"
        Me.optStepsBetweenOutputs.Size = New System.Drawing.Size(154, 19)
        Me.optStepsBetweenOutputs.TabIndex = 17
        Me.optStepsBetweenOutputs.Text = "Steps Between Outputs"
        Me.optStepsBetweenOutputs.UseVisualStyleBackColor = True
        '
        'optOutputPosition
        '
        Me.optOutputPosition.AutoSize = True
        Me.optOutputPosition.Location = New System.Drawing.Point(55, 250)
        Me.optOutputPosition.Name = "optOutputPosition"
        Me.optOutputPosition.Size = New System.Drawing.Size(129, 19)
        Me.optOutputPosition.TabIndex = 16
        Me.optOutputPosition.Text = "1st Output Position"
        Me.optOutputPosition.UseVisualStyleBackColor = True
        '
        'optOutputOnTheFlyOn
        '
        Me.optOutputOnTheFlyOn.AutoSize = True
        Me.optOutputOnTheFlyOn.Location = New System.Drawing.Point(35, 225)
        Me.optOutputOnTheFlyOn.Name = "optOutputOnTheFlyOn"
        Me.optOutputOnTheFlyOn.Size = New System.Drawing.Size(141, 19)
        Me.optOutputOnTheFlyOn.TabIndex = 15
        Me.optOutputOnTheFlyOn.Text = "Output On The Fly On"
        Me.optOutputOnTheFlyOn.UseVisualStyleBackColor = True
        '
        'optOutputOnTheFlyOff
        '
        Me.optOutputOnTheFlyOff.AutoSize = True
        Me.optOutputOnTheFlyOff.Location = New System.Drawing.Point(35, 200)
        Me.optOutputOnTheFlyOff.Name = "optOutputOnTheFlyOff"
        Me.optOutputOnTheFlyOff.Size = New System.Drawing.Size(140, 19)
        Me.optOutputOnTheFlyOff.TabIndex = 14
        Me.optOutputOnTheFlyOff.Text = "Output On The Fly Off"
        Me.optOutputOnTheFlyOff.UseVisualStyleBackColor = True
        '
        'txtAnalogPositionHigh
        '
        Me.txtAnalogPositionHigh.Location = New System.Drawing.Point(535, 135)
        Me.txtAnalogPositionHigh.MaxLength = 5
        Me.txtAnalogPositionHigh.Name = "txtAnalogPositionHigh"
        Me.txtAnalogPositionHigh.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogPositionHigh.TabIndex = 13
        '
        'txtAnalogPositionLow
        '
        Me.txtAnalogPositionLow.Location = New System.Drawing.Point(535, 110)
        Me.txtAnalogPositionLow.MaxLength = 5
        Me.txtAnalogPositionLow.Name = "txtAnalogPositionLow"
        Me.txtAnalogPositionLow.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogPositionLow.TabIndex = 12
        '
        'optAnalogPositionHigh
        '
        Me.optAnalogPositionHigh.AutoSize = True
        Me.optAnalogPositionHigh.Location = New System.Drawing.Point(350, 135)
        Me.optAnalogPositionHigh.Name = "optAnalogPositionHigh"
        Me.optAnalogPositionHigh.Size = New System.Drawing.Size(178, 19)
        Me.optAnalogPositionHigh.TabIndex = 11
        Me.optAnalogPositionHigh.Text = "Analog Position Upper Limit"
        Me.optAnalogPositionHigh.UseVisualStyleBackColor = True
        '
        'optAnalogPositionLow
        '
        Me.optAnalogPositionLow.AutoSize = True
        Me.optAnalogPositionLow.Location = New System.Drawing.Point(350, 110)
        Me.optAnalogPositionLow.Name = "optAnalogPositionLow"
        Me.optAnalogPositionLow.Size = New System.Drawing.Size(178, 19)
        Me.optAnalogPositionLow.TabIndex = 10
        Me.optAnalogPositionLow.Text = "Analog Position Lower Limit"
        Me.optAnalogPositionLow.UseVisualStyleBackColor = True
        '
        'optSetAnalogPosition
        '
        Me.optSetAnalogPosition.AutoSize = True
        Me.optSetAnalogPosition.Location = New System.Drawing.Point(500, 54)
        Me.optSetAnalogPosition.Name = "optSetAnalogPosition"
        Me.optSetAnalogPosition.Size = New System.Drawing.Size(139, 19)
        Me.optSetAnalogPosition.TabIndex = 9
        Me.optSetAnalogPosition.Text = "Goto Analog Position"
        Me.optSetAnalogPosition.UseVisualStyleBackColor = True
        '
        'optAnalogPositionOn
        '
        Me.optAnalogPositionOn.AutoSize = True
        Me.optAnalogPositionOn.Location = New System.Drawing.Point(350, 66)
        Me.optAnalogPositionOn.Name = "optAnalogPositionOn"
        Me.optAnalogPositionOn.Size = New System.Drawing.Size(130, 19)
        Me.optAnalogPositionOn.TabIndex = 8
        Me.optAnalogPositionOn.Text = "Analog Position On"
        Me.optAnalogPositionOn.UseVisualStyleBackColor = True
        '
        'optAnalogPositionOff
        '
        Me.optAnalogPositionOff.AutoSize = True
        Me.optAnalogPositionOff.Location = New System.Drawing.Point(350, 41)
        Me.optAnalogPositionOff.Name = "optAnalogPositionOff"
        Me.optAnalogPositionOff.Size = New System.Drawing.Size(129, 19)
        Me.optAnalogPositionOff.TabIndex = 7
        Me.optAnalogPositionOff.Text = "Analog Position Off"
        Me.optAnalogPositionOff.UseVisualStyleBackColor = True
        '
        'txtAnalogSpeedHigh
        '
        Me.txtAnalogSpeedHigh.Location = New System.Drawing.Point(210, 135)
        Me.txtAnalogSpeedHigh.MaxLength = 5
        Me.txtAnalogSpeedHigh.Name = "txtAnalogSpeedHigh"
        Me.txtAnalogSpeedHigh.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogSpeedHigh.TabIndex = 6
        '
        'txtAnalogSpeedLow
        '
        Me.txtAnalogSpeedLow.Location = New System.Drawing.Point(210, 110)
        Me.txtAnalogSpeedLow.MaxLength = 5
        Me.txtAnalogSpeedLow.Name = "txtAnalogSpeedLow"
        Me.txtAnalogSpeedLow.Size = New System.Drawing.Size(80, 21)
        Me.txtAnalogSpeedLow.TabIndex = 5
        '
        'optAnalogSpeedHigh
        '
        Me.optAnalogSpeedHigh.AutoSize = True
        Me.optAnalogSpeedHigh.Location = New System.Drawing.Point(35, 135)
        Me.optAnalogSpeedHigh.Name = "optAnalogSpeedHigh"
        Me.optAnalogSpeedHigh.Size = New System.Drawing.Size(169, 19)
        Me.optAnalogSpeedHigh.TabIndex = 4
        Me.optAnalogSpeedHigh.Text = "Analog Speed Upper Limit"
        Me.optAnalogSpeedHigh.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedLow
        '
        Me.optAnalogSpeedLow.AutoSize = True
        Me.optAnalogSpeedLow.Location = New System.Drawing.Point(35, 110)
        Me.optAnalogSpeedLow.Name = "optAnalogSpeedLow"
        Me.optAnalogSpeedLow.Size = New System.Drawing.Size(169, 19)
        Me.optAnalogSpeedLow.TabIndex = 3
        Me.optAnalogSpeedLow.Text = "Analog Speed Lower Limit"
        Me.optAnalogSpeedLow.UseVisualStyleBackColor = True
        '
        'optSetAnalogSpeed
        '
        Me.optSetAnalogSpeed.AutoSize = True
        Me.optSetAnalogSpeed.Location = New System.Drawing.Point(167, 54)
        Me.optSetAnalogSpeed.Name = "optSetAnalogSpeed"
        Me.optSetAnalogSpeed.Size = New System.Drawing.Size(122, 19)
        Me.optSetAnalogSpeed.TabIndex = 2
        Me.optSetAnalogSpeed.Text = "Set Analog Speed"
        Me.optSetAnalogSpeed.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedOn
        '
        Me.optAnalogSpeedOn.AutoSize = True
        Me.optAnalogSpeedOn.Location = New System.Drawing.Point(35, 66)
        Me.optAnalogSpeedOn.Name = "optAnalogSpeedOn"
        Me.optAnalogSpeedOn.Size = New System.Drawing.Size(121, 19)
        Me.optAnalogSpeedOn.TabIndex = 1
        Me.optAnalogSpeedOn.Text = "Analog Speed On"
        Me.optAnalogSpeedOn.UseVisualStyleBackColor = True
        '
        'optAnalogSpeedOff
        '
        Me.optAnalogSpeedOff.AutoSize = True
        Me.optAnalogSpeedOff.Location = New System.Drawing.Point(35, 41)
        Me.optAnalogSpeedOff.Name = "optAnalogSpeedOff"
        Me.optAnalogSpeedOff.Size = New System.Drawing.Size(120, 19)
        Me.optAnalogSpeedOff.TabIndex = 0
        Me.optAnalogSpeedOff.Text = "Analog Speed Off"
        Me.optAnalogSpeedOff.UseVisualStyleBackColor = True
        '
        'tabPage5
        '
        Me.tabPage5.BackColor = System.Drawing.Color.White
        Me.tabPage5.Controls.Add(Me.Label46)
        Me.tabPage5.Controls.Add(Me.Label45)
        Me.tabPage5.Controls.Add(Me.txtDecUR)
        Me.tabPage5.Controls.Add(Me.txtIncUR)
        Me.tabPage5.Controls.Add(Me.Label42)
        Me.tabPage5.Controls.Add(Me.cbUR2Greater)
        Me.tabPage5.Controls.Add(Me.Label41)
        Me.tabPage5.Controls.Add(Me.Label44)
        Me.tabPage5.Controls.Add(Me.Label43)
        Me.tabPage5.Controls.Add(Me.cbUR2Less)
        Me.tabPage5.Controls.Add(Me.cbUR2Equal)
        Me.tabPage5.Controls.Add(Me.Label40)
        Me.tabPage5.Controls.Add(Me.Label39)
        Me.tabPage5.Controls.Add(Me.cbUR1Equal)
        Me.tabPage5.Controls.Add(Me.cbUR1Less)
        Me.tabPage5.Controls.Add(Me.cbUR1Greater)
        Me.tabPage5.Controls.Add(Me.optUREqual)
        Me.tabPage5.Controls.Add(Me.cbDecUR)
        Me.tabPage5.Controls.Add(Me.cbIncUR)
        Me.tabPage5.Controls.Add(Me.optURLess)
        Me.tabPage5.Controls.Add(Me.optURGreater)
        Me.tabPage5.Controls.Add(Me.txtLoadUR4)
        Me.tabPage5.Controls.Add(Me.optLoadUR4)
        Me.tabPage5.Controls.Add(Me.optDecUR)
        Me.tabPage5.Controls.Add(Me.optIncUR)
        Me.tabPage5.Controls.Add(Me.txtLoadUR3)
        Me.tabPage5.Controls.Add(Me.optLoadUR3)
        Me.tabPage5.Controls.Add(Me.txtLoadUR2)
        Me.tabPage5.Controls.Add(Me.optLoadUR2)
        Me.tabPage5.Controls.Add(Me.txtLoadUR1)
        Me.tabPage5.Controls.Add(Me.optLoadUR1)
        Me.tabPage5.Controls.Add(Me.GroupBox5)
        Me.tabPage5.Controls.Add(Me.txtComment5)
        Me.tabPage5.Controls.Add(Me.Label38)
        Me.tabPage5.Location = New System.Drawing.Point(4, 34)
        Me.tabPage5.Name = "tabPage5"
        Me.tabPage5.Size = New System.Drawing.Size(894, 428)
        Me.tabPage5.TabIndex = 4
        Me.tabPage5.Text = "User Register Commands"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(284, 272)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 15)
        Me.Label46.TabIndex = 229
        Me.Label46.Text = "by"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(284, 233)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 15)
        Me.Label45.TabIndex = 228
        Me.Label45.Text = "by"
        '
        'txtDecUR
        '
        Me.txtDecUR.Location = New System.Drawing.Point(320, 268)
        Me.txtDecUR.Name = "txtDecUR"
        Me.txtDecUR.Size = New System.Drawing.Size(77, 21)
        Me.txtDecUR.TabIndex = 227
        '
        'txtIncUR
        '
        Me.txtIncUR.Location = New System.Drawing.Point(320, 230)
        Me.txtIncUR.Name = "txtIncUR"
        Me.txtIncUR.Size = New System.Drawing.Size(77, 21)
        Me.txtIncUR.TabIndex = 226
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(708, 104)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(127, 15)
        Me.Label42.TabIndex = 225
        Me.Label42.Text = " then execute next line"
        '
        'cbUR2Greater
        '
        Me.cbUR2Greater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUR2Greater.FormattingEnabled = True
        Me.cbUR2Greater.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUR2Greater.Location = New System.Drawing.Point(640, 100)
        Me.cbUR2Greater.Name = "cbUR2Greater"
        Me.cbUR2Greater.Size = New System.Drawing.Size(62, 22)
        Me.cbUR2Greater.TabIndex = 224
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label41.Location = New System.Drawing.Point(503, 104)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(126, 15)
        Me.Label41.TabIndex = 223
        Me.Label41.Text = "is  >  to User Register"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(708, 141)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(127, 15)
        Me.Label44.TabIndex = 222
        Me.Label44.Text = " then execute next line"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label43.Location = New System.Drawing.Point(503, 141)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(126, 15)
        Me.Label43.TabIndex = 221
        Me.Label43.Text = "is  <  to User Register"
        '
        'cbUR2Less
        '
        Me.cbUR2Less.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUR2Less.FormattingEnabled = True
        Me.cbUR2Less.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUR2Less.Location = New System.Drawing.Point(640, 137)
        Me.cbUR2Less.Name = "cbUR2Less"
        Me.cbUR2Less.Size = New System.Drawing.Size(62, 22)
        Me.cbUR2Less.TabIndex = 220
        '
        'cbUR2Equal
        '
        Me.cbUR2Equal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUR2Equal.FormattingEnabled = True
        Me.cbUR2Equal.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUR2Equal.Location = New System.Drawing.Point(640, 174)
        Me.cbUR2Equal.Name = "cbUR2Equal"
        Me.cbUR2Equal.Size = New System.Drawing.Size(62, 22)
        Me.cbUR2Equal.TabIndex = 219
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(708, 178)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(127, 15)
        Me.Label40.TabIndex = 218
        Me.Label40.Text = " then execute next line"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(503, 178)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(126, 15)
        Me.Label39.TabIndex = 217
        Me.Label39.Text = "is  =  to User Register"
        '
        'cbUR1Equal
        '
        Me.cbUR1Equal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUR1Equal.FormattingEnabled = True
        Me.cbUR1Equal.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUR1Equal.Location = New System.Drawing.Point(433, 174)
        Me.cbUR1Equal.Name = "cbUR1Equal"
        Me.cbUR1Equal.Size = New System.Drawing.Size(62, 22)
        Me.cbUR1Equal.TabIndex = 214
        '
        'cbUR1Less
        '
        Me.cbUR1Less.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUR1Less.FormattingEnabled = True
        Me.cbUR1Less.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUR1Less.Location = New System.Drawing.Point(433, 137)
        Me.cbUR1Less.Name = "cbUR1Less"
        Me.cbUR1Less.Size = New System.Drawing.Size(62, 22)
        Me.cbUR1Less.TabIndex = 213
        '
        'cbUR1Greater
        '
        Me.cbUR1Greater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUR1Greater.FormattingEnabled = True
        Me.cbUR1Greater.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbUR1Greater.Location = New System.Drawing.Point(433, 100)
        Me.cbUR1Greater.Name = "cbUR1Greater"
        Me.cbUR1Greater.Size = New System.Drawing.Size(62, 22)
        Me.cbUR1Greater.TabIndex = 212
        '
        'optUREqual
        '
        Me.optUREqual.Location = New System.Drawing.Point(320, 176)
        Me.optUREqual.Name = "optUREqual"
        Me.optUREqual.Size = New System.Drawing.Size(115, 19)
        Me.optUREqual.TabIndex = 208
        Me.optUREqual.Text = "If User Register"
        Me.optUREqual.UseVisualStyleBackColor = True
        '
        'cbDecUR
        '
        Me.cbDecUR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDecUR.FormattingEnabled = True
        Me.cbDecUR.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbDecUR.Location = New System.Drawing.Point(207, 268)
        Me.cbDecUR.Name = "cbDecUR"
        Me.cbDecUR.Size = New System.Drawing.Size(62, 22)
        Me.cbDecUR.TabIndex = 207
        '
        'cbIncUR
        '
        Me.cbIncUR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIncUR.FormattingEnabled = True
        Me.cbIncUR.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbIncUR.Location = New System.Drawing.Point(207, 230)
        Me.cbIncUR.Name = "cbIncUR"
        Me.cbIncUR.Size = New System.Drawing.Size(62, 22)
        Me.cbIncUR.TabIndex = 206
        '
        'optURLess
        '
        Me.optURLess.Location = New System.Drawing.Point(320, 138)
        Me.optURLess.Name = "optURLess"
        Me.optURLess.Size = New System.Drawing.Size(115, 20)
        Me.optURLess.TabIndex = 205
        Me.optURLess.Text = "If User Register"
        Me.optURLess.UseVisualStyleBackColor = True
        '
        'optURGreater
        '
        Me.optURGreater.Location = New System.Drawing.Point(320, 101)
        Me.optURGreater.Name = "optURGreater"
        Me.optURGreater.Size = New System.Drawing.Size(112, 21)
        Me.optURGreater.TabIndex = 204
        Me.optURGreater.Text = "If User Register"
        Me.optURGreater.UseVisualStyleBackColor = True
        '
        'txtLoadUR4
        '
        Me.txtLoadUR4.Location = New System.Drawing.Point(207, 193)
        Me.txtLoadUR4.Name = "txtLoadUR4"
        Me.txtLoadUR4.Size = New System.Drawing.Size(77, 21)
        Me.txtLoadUR4.TabIndex = 203
        '
        'optLoadUR4
        '
        Me.optLoadUR4.AutoSize = True
        Me.optLoadUR4.Location = New System.Drawing.Point(32, 194)
        Me.optLoadUR4.Name = "optLoadUR4"
        Me.optLoadUR4.Size = New System.Drawing.Size(143, 19)
        Me.optLoadUR4.TabIndex = 202
        Me.optLoadUR4.Text = "Load User Register 4"
        Me.optLoadUR4.UseVisualStyleBackColor = True
        '
        'optDecUR
        '
        Me.optDecUR.AutoSize = True
        Me.optDecUR.Location = New System.Drawing.Point(32, 270)
        Me.optDecUR.Name = "optDecUR"
        Me.optDecUR.Size = New System.Drawing.Size(169, 19)
        Me.optDecUR.TabIndex = 201
        Me.optDecUR.Text = "Decrement User Register:"
        Me.optDecUR.UseVisualStyleBackColor = True
        '
        'optIncUR
        '
        Me.optIncUR.AutoSize = True
        Me.optIncUR.Location = New System.Drawing.Point(32, 232)
        Me.optIncUR.Name = "optIncUR"
        Me.optIncUR.Size = New System.Drawing.Size(163, 19)
        Me.optIncUR.TabIndex = 200
        Me.optIncUR.Text = "Increment User Register:"
        Me.optIncUR.UseVisualStyleBackColor = True
        '
        'txtLoadUR3
        '
        Me.txtLoadUR3.Location = New System.Drawing.Point(207, 155)
        Me.txtLoadUR3.Name = "txtLoadUR3"
        Me.txtLoadUR3.Size = New System.Drawing.Size(77, 21)
        Me.txtLoadUR3.TabIndex = 199
        '
        'optLoadUR3
        '
        Me.optLoadUR3.AutoSize = True
        Me.optLoadUR3.Location = New System.Drawing.Point(32, 156)
        Me.optLoadUR3.Name = "optLoadUR3"
        Me.optLoadUR3.Size = New System.Drawing.Size(143, 19)
        Me.optLoadUR3.TabIndex = 198
        Me.optLoadUR3.Text = "Load User Register 3"
        Me.optLoadUR3.UseVisualStyleBackColor = True
        '
        'txtLoadUR2
        '
        Me.txtLoadUR2.Location = New System.Drawing.Point(207, 117)
        Me.txtLoadUR2.Name = "txtLoadUR2"
        Me.txtLoadUR2.Size = New System.Drawing.Size(77, 21)
        Me.txtLoadUR2.TabIndex = 197
        '
        'optLoadUR2
        '
        Me.optLoadUR2.AutoSize = True
        Me.optLoadUR2.Location = New System.Drawing.Point(32, 118)
        Me.optLoadUR2.Name = "optLoadUR2"
        Me.optLoadUR2.Size = New System.Drawing.Size(143, 19)
        Me.optLoadUR2.TabIndex = 196
        Me.optLoadUR2.Text = "Load User Register 2"
        Me.optLoadUR2.UseVisualStyleBackColor = True
        '
        'txtLoadUR1
        '
        Me.txtLoadUR1.Location = New System.Drawing.Point(207, 79)
        Me.txtLoadUR1.Name = "txtLoadUR1"
        Me.txtLoadUR1.Size = New System.Drawing.Size(77, 21)
        Me.txtLoadUR1.TabIndex = 195
        '
        'optLoadUR1
        '
        Me.optLoadUR1.AutoSize = True
        Me.optLoadUR1.Location = New System.Drawing.Point(32, 80)
        Me.optLoadUR1.Name = "optLoadUR1"
        Me.optLoadUR1.Size = New System.Drawing.Size(143, 19)
        Me.optLoadUR1.TabIndex = 194
        Me.optLoadUR1.Text = "Load User Register 1"
        Me.optLoadUR1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optURCXAxis)
        Me.GroupBox5.Controls.Add(Me.optURCYAxis)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(130, 32)
        Me.GroupBox5.TabIndex = 87
        Me.GroupBox5.TabStop = False
        '
        'optURCXAxis
        '
        Me.optURCXAxis.AutoSize = True
        Me.optURCXAxis.Location = New System.Drawing.Point(6, 10)
        Me.optURCXAxis.Name = "optURCXAxis"
        Me.optURCXAxis.Size = New System.Drawing.Size(58, 19)
        Me.optURCXAxis.TabIndex = 35
        Me.optURCXAxis.Text = "X-Axis"
        Me.optURCXAxis.UseVisualStyleBackColor = True
        '
        'optURCYAxis
        '
        Me.optURCYAxis.AutoSize = True
        Me.optURCYAxis.Location = New System.Drawing.Point(70, 10)
        Me.optURCYAxis.Name = "optURCYAxis"
        Me.optURCYAxis.Size = New System.Drawing.Size(57, 19)
        Me.optURCYAxis.TabIndex = 36
        Me.optURCYAxis.TabStop = True
        Me.optURCYAxis.Text = "Y-Axis"
        Me.optURCYAxis.UseVisualStyleBackColor = True
        '
        'txtComment5
        '
        Me.txtComment5.Location = New System.Drawing.Point(83, 392)
        Me.txtComment5.MaxLength = 30
        Me.txtComment5.Name = "txtComment5"
        Me.txtComment5.Size = New System.Drawing.Size(250, 21)
        Me.txtComment5.TabIndex = 86
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 395)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 15)
        Me.Label38.TabIndex = 85
        Me.Label38.Text = "Comment:"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(276, 523)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(108, 46)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(458, 523)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(108, 46)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblStatusBar
        '
        Me.lblStatusBar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatusBar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusBar.ForeColor = System.Drawing.Color.Red
        Me.lblStatusBar.Location = New System.Drawing.Point(12, 481)
        Me.lblStatusBar.Name = "lblStatusBar"
        Me.lblStatusBar.Size = New System.Drawing.Size(898, 20)
        Me.lblStatusBar.TabIndex = 3
        Me.lblStatusBar.Text = "Please select a command"
        '
        'txtComment4
        '
        Me.txtComment4.Location = New System.Drawing.Point(106, 400)
        Me.txtComment4.MaxLength = 30
        Me.txtComment4.Name = "txtComment4"
        Me.txtComment4.Size = New System.Drawing.Size(250, 20)
        Me.txtComment4.TabIndex = 57
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(35, 403)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(54, 13)
        Me.Label37.TabIndex = 56
        Me.Label37.Text = "Comment:"
        '
        'cbUserRegLess1
        '
        Me.cbUserRegLess1.FormattingEnabled = True
        Me.cbUserRegLess1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbUserRegLess1.Location = New System.Drawing.Point(344, 365)
        Me.cbUserRegLess1.Name = "cbUserRegLess1"
        Me.cbUserRegLess1.Size = New System.Drawing.Size(44, 21)
        Me.cbUserRegLess1.TabIndex = 55
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(254, 368)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 13)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "User Register"
        '
        'cbUserRegLess0
        '
        Me.cbUserRegLess0.FormattingEnabled = True
        Me.cbUserRegLess0.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbUserRegLess0.Location = New System.Drawing.Point(174, 365)
        Me.cbUserRegLess0.Name = "cbUserRegLess0"
        Me.cbUserRegLess0.Size = New System.Drawing.Size(44, 21)
        Me.cbUserRegLess0.TabIndex = 53
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(230, 368)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 52
        Me.Label35.Text = "<"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(84, 368)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 13)
        Me.Label36.TabIndex = 51
        Me.Label36.Text = "User Register"
        '
        'optUserRegLess
        '
        Me.optUserRegLess.AutoSize = True
        Me.optUserRegLess.Location = New System.Drawing.Point(35, 340)
        Me.optUserRegLess.Name = "optUserRegLess"
        Me.optUserRegLess.Size = New System.Drawing.Size(383, 17)
        Me.optUserRegLess.TabIndex = 50
        Me.optUserRegLess.Text = "If user register is less, then execute the next line, otherwise skip the next lin" & _
            "e"
        Me.optUserRegLess.UseVisualStyleBackColor = True
        '
        'cbUserRegGreater1
        '
        Me.cbUserRegGreater1.FormattingEnabled = True
        Me.cbUserRegGreater1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbUserRegGreater1.Location = New System.Drawing.Point(344, 302)
        Me.cbUserRegGreater1.Name = "cbUserRegGreater1"
        Me.cbUserRegGreater1.Size = New System.Drawing.Size(44, 21)
        Me.cbUserRegGreater1.TabIndex = 49
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(254, 305)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "User Register"
        '
        'cbUserRegGreater0
        '
        Me.cbUserRegGreater0.FormattingEnabled = True
        Me.cbUserRegGreater0.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbUserRegGreater0.Location = New System.Drawing.Point(174, 302)
        Me.cbUserRegGreater0.Name = "cbUserRegGreater0"
        Me.cbUserRegGreater0.Size = New System.Drawing.Size(44, 21)
        Me.cbUserRegGreater0.TabIndex = 47
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(230, 305)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 46
        Me.Label32.Text = ">"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(84, 305)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 13)
        Me.Label33.TabIndex = 45
        Me.Label33.Text = "User Register"
        '
        'optUserRegGreater
        '
        Me.optUserRegGreater.AutoSize = True
        Me.optUserRegGreater.Location = New System.Drawing.Point(35, 277)
        Me.optUserRegGreater.Name = "optUserRegGreater"
        Me.optUserRegGreater.Size = New System.Drawing.Size(398, 17)
        Me.optUserRegGreater.TabIndex = 44
        Me.optUserRegGreater.Text = "If user register is greater, then execute the next line, otherwise skip the next " & _
            "line"
        Me.optUserRegGreater.UseVisualStyleBackColor = True
        '
        'cbUserRegEqual1
        '
        Me.cbUserRegEqual1.FormattingEnabled = True
        Me.cbUserRegEqual1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbUserRegEqual1.Location = New System.Drawing.Point(344, 235)
        Me.cbUserRegEqual1.Name = "cbUserRegEqual1"
        Me.cbUserRegEqual1.Size = New System.Drawing.Size(44, 21)
        Me.cbUserRegEqual1.TabIndex = 43
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(254, 238)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "User Register"
        '
        'cbUserRegEqual0
        '
        Me.cbUserRegEqual0.FormattingEnabled = True
        Me.cbUserRegEqual0.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbUserRegEqual0.Location = New System.Drawing.Point(174, 235)
        Me.cbUserRegEqual0.Name = "cbUserRegEqual0"
        Me.cbUserRegEqual0.Size = New System.Drawing.Size(44, 21)
        Me.cbUserRegEqual0.TabIndex = 41
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(227, 238)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 13)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "=="
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(84, 238)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 13)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "User Register"
        '
        'optUserRegEqual
        '
        Me.optUserRegEqual.AutoSize = True
        Me.optUserRegEqual.Location = New System.Drawing.Point(35, 210)
        Me.optUserRegEqual.Name = "optUserRegEqual"
        Me.optUserRegEqual.Size = New System.Drawing.Size(389, 17)
        Me.optUserRegEqual.TabIndex = 35
        Me.optUserRegEqual.Text = "If user registers match, then execute the next line, otherwise skip the next line"
        Me.optUserRegEqual.UseVisualStyleBackColor = True
        '
        'tbDecUserReg
        '
        Me.tbDecUserReg.Location = New System.Drawing.Point(203, 175)
        Me.tbDecUserReg.Name = "tbDecUserReg"
        Me.tbDecUserReg.Size = New System.Drawing.Size(44, 20)
        Me.tbDecUserReg.TabIndex = 9
        '
        'cbDecUserReg
        '
        Me.cbDecUserReg.FormattingEnabled = True
        Me.cbDecUserReg.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbDecUserReg.Location = New System.Drawing.Point(203, 147)
        Me.cbDecUserReg.Name = "cbDecUserReg"
        Me.cbDecUserReg.Size = New System.Drawing.Size(44, 21)
        Me.cbDecUserReg.TabIndex = 8
        '
        'optDecUserReg
        '
        Me.optDecUserReg.AutoSize = True
        Me.optDecUserReg.Location = New System.Drawing.Point(35, 150)
        Me.optDecUserReg.Name = "optDecUserReg"
        Me.optDecUserReg.Size = New System.Drawing.Size(144, 17)
        Me.optDecUserReg.TabIndex = 7
        Me.optDecUserReg.Text = "Decrement User Register"
        Me.optDecUserReg.UseVisualStyleBackColor = True
        '
        'tbIncUserReg
        '
        Me.tbIncUserReg.Location = New System.Drawing.Point(203, 112)
        Me.tbIncUserReg.Name = "tbIncUserReg"
        Me.tbIncUserReg.Size = New System.Drawing.Size(44, 20)
        Me.tbIncUserReg.TabIndex = 6
        '
        'cbIncUserReg
        '
        Me.cbIncUserReg.FormattingEnabled = True
        Me.cbIncUserReg.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbIncUserReg.Location = New System.Drawing.Point(203, 84)
        Me.cbIncUserReg.Name = "cbIncUserReg"
        Me.cbIncUserReg.Size = New System.Drawing.Size(44, 21)
        Me.cbIncUserReg.TabIndex = 5
        '
        'optIncUserReg
        '
        Me.optIncUserReg.AutoSize = True
        Me.optIncUserReg.Location = New System.Drawing.Point(35, 87)
        Me.optIncUserReg.Name = "optIncUserReg"
        Me.optIncUserReg.Size = New System.Drawing.Size(139, 17)
        Me.optIncUserReg.TabIndex = 4
        Me.optIncUserReg.Text = "Increment User Register"
        Me.optIncUserReg.UseVisualStyleBackColor = True
        '
        'tbLoadUserReg
        '
        Me.tbLoadUserReg.Location = New System.Drawing.Point(203, 50)
        Me.tbLoadUserReg.Name = "tbLoadUserReg"
        Me.tbLoadUserReg.Size = New System.Drawing.Size(44, 20)
        Me.tbLoadUserReg.TabIndex = 3
        '
        'cbLoadUserReg
        '
        Me.cbLoadUserReg.FormattingEnabled = True
        Me.cbLoadUserReg.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cbLoadUserReg.Location = New System.Drawing.Point(203, 22)
        Me.cbLoadUserReg.Name = "cbLoadUserReg"
        Me.cbLoadUserReg.Size = New System.Drawing.Size(44, 21)
        Me.cbLoadUserReg.TabIndex = 2
        '
        'optLoadUserReg
        '
        Me.optLoadUserReg.AutoSize = True
        Me.optLoadUserReg.Location = New System.Drawing.Point(35, 25)
        Me.optLoadUserReg.Name = "optLoadUserReg"
        Me.optLoadUserReg.Size = New System.Drawing.Size(116, 17)
        Me.optLoadUserReg.TabIndex = 1
        Me.optLoadUserReg.Text = "Load User Register"
        Me.optLoadUserReg.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 10)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton7.TabIndex = 35
        Me.RadioButton7.Text = "X-Axis"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(70, 10)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton8.TabIndex = 36
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Y-Axis"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'frmCommands
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(926, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatusBar)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmCommands"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Change/Insert Command"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabPage5.ResumeLayout(False)
        Me.tabPage5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
