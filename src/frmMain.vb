Option Strict Off
Option Explicit On


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control below is a Friend WithEvents field, so any code in the assembly can reach it.
    ''' Any method declared with a Handles clause on it is bound to whatever object the field holds
    ''' at that moment. Assigning a new object unhooks those handlers from the old one and hooks
    ''' them to the new one, and assigning Nothing leaves them unhooked.
    ''' </summary>
    Friend WithEvents mnuInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuErrorCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWebPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Label's Text is shown to the user but cannot be edited by them, so a value displayed in
    ''' one of these labels changes only when code assigns it. Reading a label back gives the last
    ''' assigned text, which may be stale.
    ''' </summary>
    Friend WithEvents lblCurrentCommand As System.Windows.Forms.Label
    Friend WithEvents lblBytesUsed As System.Windows.Forms.Label
    ''' <summary>
    ''' ProgressBar.Value must stay between Minimum and Maximum, which default to 0 and 100. Setting
    ''' it outside that range throws ArgumentOutOfRangeException, so a raw count has to be scaled
    ''' and clamped first. For example, with the defaults, 250 out of 1000 becomes 250 * 100 / 1000
    ''' = 25.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblConnected As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCurrentFile As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Buttons raise Click on the UI thread, so their handlers may update labels and text boxes
    ''' directly. This differs from SerialPort1, whose handlers must marshal back to the form first.
    ''' </summary>
    Friend WithEvents cmdSendAccel As System.Windows.Forms.Button
    Friend WithEvents cmdSendPosition As System.Windows.Forms.Button
    Friend WithEvents cmdSendBase As System.Windows.Forms.Button
    Friend WithEvents cmdSendMax As System.Windows.Forms.Button
    Friend WithEvents cmdSendJog As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A RadioButton with AutoCheck left on unchecks only the siblings inside its own parent
    ''' container. The Panel or GroupBox that each opt pair sits in therefore decides which choices
    ''' exclude each other. Moving one button of a pair into another container lets both be checked
    ''' at once.
    ''' </summary>
    Friend WithEvents optMotorCurrentOff As System.Windows.Forms.RadioButton
    Friend WithEvents optMotorCurrentOn As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optCCW As System.Windows.Forms.RadioButton
    Friend WithEvents optCW As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdVerifyParameters As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblEncoderPosition1 As System.Windows.Forms.Label
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents lblMotorCurrent As System.Windows.Forms.Label
    Friend WithEvents lblDirection As System.Windows.Forms.Label
    Friend WithEvents lblJogSpeed As System.Windows.Forms.Label
    Friend WithEvents lblMaxSpeed As System.Windows.Forms.Label
    Friend WithEvents lblBaseSpeed As System.Windows.Forms.Label
    Friend WithEvents lblAcceleration As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is always a String and may be empty. With Option Strict Off, an implicit
    ''' conversion of empty or non-numeric text to a number compiles, but it throws
    ''' InvalidCastException at run time. A handler that reads one of these boxes as a number should
    ''' therefore test the text first, for instance with Integer.TryParse.
    ''' </summary>
    Friend WithEvents txtAbsolutePosition As System.Windows.Forms.TextBox
    Friend WithEvents txtSendRelative As System.Windows.Forms.TextBox
    Friend WithEvents cmdStopHard As System.Windows.Forms.Button
    Friend WithEvents cmdStopSoft As System.Windows.Forms.Button
    Friend WithEvents cmdSlew As System.Windows.Forms.Button
    Friend WithEvents cmdAbsolutePosition As System.Windows.Forms.Button
    Friend WithEvents cmdSendRelative As System.Windows.Forms.Button
    Friend WithEvents cmdHomeType0 As System.Windows.Forms.Button
    Friend WithEvents cmdHomeType1 As System.Windows.Forms.Button
    Friend WithEvents txtSendPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtSendJog As System.Windows.Forms.TextBox
    Friend WithEvents txtSendMax As System.Windows.Forms.TextBox
    Friend WithEvents txtSendBase As System.Windows.Forms.TextBox
    Friend WithEvents txtSendAccel As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same conversion rule applies to these text boxes: "12" converts to 12, while "" or "12a"
    ''' throws when converted implicitly.
    ''' </summary>
    Friend WithEvents txtSendRatio As System.Windows.Forms.TextBox
    Friend WithEvents txtSendDelay As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents optEncoderOff As System.Windows.Forms.RadioButton
    Friend WithEvents optEncoderOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmdSendDelay As System.Windows.Forms.Button
    Friend WithEvents cmdSendReset As System.Windows.Forms.Button
    Friend WithEvents cmdSendRatio As System.Windows.Forms.Button
    Friend WithEvents cmdSendRetries As System.Windows.Forms.Button
    Friend WithEvents cmdSendWindow As System.Windows.Forms.Button
    Friend WithEvents lblErrorX As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRegistrationIndex As System.Windows.Forms.Label
    Friend WithEvents lblOutputCounts As System.Windows.Forms.Label
    Friend WithEvents lblOutputSteps As System.Windows.Forms.Label
    Friend WithEvents lblOutputPosition As System.Windows.Forms.Label
    Friend WithEvents lblEncoderPosition As System.Windows.Forms.Label
    Friend WithEvents lblEncoderWindow As System.Windows.Forms.Label
    Friend WithEvents lblEncoderRetries As System.Windows.Forms.Label
    Friend WithEvents lblMotorRatio As System.Windows.Forms.Label
    Friend WithEvents lblEncoderDelay As System.Windows.Forms.Label
    ''' <summary>
    ''' cmdVerifyParameters1 and cmdVerifyParameters2 are fields separate from cmdVerifyParameters.
    ''' A click on each reaches only a handler that names that particular field in its Handles
    ''' clause, or a single handler that lists all three.
    ''' </summary>
    Friend WithEvents cmdVerifyParameters1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These low and high text boxes are independent controls. Nothing in the controls themselves
    ''' keeps the low value below the high one, so any such check must be done where the values are
    ''' read.
    ''' </summary>
    Friend WithEvents txtAnalogPositionHigh As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogPositionLow As System.Windows.Forms.TextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents optAnalogPositionOff As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogPositionOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmdAnalogPositionLow As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogPositionHigh As System.Windows.Forms.Button
    Friend WithEvents cmdSetAnalogPosition As System.Windows.Forms.Button
    Friend WithEvents cmdStopHard4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblThumbwheelIndex As System.Windows.Forms.Label
    Friend WithEvents lblAnalogPositionUpper As System.Windows.Forms.Label
    Friend WithEvents lblAnalogPosition As System.Windows.Forms.Label
    Friend WithEvents lblAnalogPositionLower As System.Windows.Forms.Label
    Friend WithEvents lblAnalogSpeedUpper As System.Windows.Forms.Label
    Friend WithEvents lblAnalogSpeed As System.Windows.Forms.Label
    Friend WithEvents lblAnalogSpeedLower As System.Windows.Forms.Label
    Friend WithEvents cmdVerifyParameters2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents optThumbwheelOff As System.Windows.Forms.RadioButton
    Friend WithEvents optThumbwheelOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmdThumbwheelIndex As System.Windows.Forms.Button
    Friend WithEvents cmdStopHard5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnalogSpeedHigh As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogSpeedLow As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents optAnalogSpeedOff As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalogSpeedOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cmdAnalogSpeedLow As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogSpeedHigh As System.Windows.Forms.Button
    Friend WithEvents cmdSetAnalogSpeed As System.Windows.Forms.Button
    ''' <summary>
    ''' SerialPort raises DataReceived, ErrorReceived and PinChanged on a secondary thread, not the
    ''' UI thread. Handlers for this field must marshal back to the form before they touch any
    ''' control.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintDialog lets the user choose a printer and its settings but prints nothing itself.
    ''' ShowDialog returns DialogResult.OK or Cancel. The choice reaches the job through the
    ''' PrinterSettings of the PrintDocument assigned to the dialog's Document property, so that
    ''' property must be set before the dialog is shown.
    ''' </summary>
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page until a handler leaves HasMorePages False.
    ''' Anything that must carry over from one page to the next has to live outside the handler.
    ''' </summary>
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' PrintPreviewDialog renders its pages by running the page loop of the PrintDocument assigned
    ''' to its Document property. PrintPage therefore fires during a preview as well as during a
    ''' real print. Any state carried from page to page is used up by the preview before a later
    ''' real print starts.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' These six axis options form three X/Y pairs. Testing Checked on one member of a pair is
    ''' enough to know the other's state only when the pair shares a container with no other radio
    ''' button.
    ''' </summary>
    Friend WithEvents optEORIYAxis As System.Windows.Forms.RadioButton
    Friend WithEvents optEORIXAxis As System.Windows.Forms.RadioButton
    Friend WithEvents optRTMYAxis As System.Windows.Forms.RadioButton
    Friend WithEvents optRTMXAxis As System.Windows.Forms.RadioButton
    Friend WithEvents optAITOYAxis As System.Windows.Forms.RadioButton
    Friend WithEvents optAITOXAxis As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Click handler for cmdConnect runs on the UI thread. Calling Open on a SerialPort that is
    ''' already open throws InvalidOperationException, so IsOpen is the state to test before opening
    ''' or closing.
    ''' </summary>
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents lblAxis As System.Windows.Forms.Label
    Friend WithEvents lblAxis1 As System.Windows.Forms.Label
    Friend WithEvents lblAxis2 As System.Windows.Forms.Label
    Friend WithEvents cmdSlew1 As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    ''' <summary>
    ''' optCW1 and optCCW1, like optCW2 and optCCW2, are fields distinct from optCW and optCCW.
    ''' Checking one of them has no effect on the others unless they share a container.
    ''' </summary>
    Friend WithEvents optCCW1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCW1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents optCCW2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCW2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' txtAbsolutePosition1 is its own TextBox, so text entered here is not seen through
    ''' txtAbsolutePosition. The number-conversion rule noted above applies to it as well.
    ''' </summary>
    Friend WithEvents txtAbsolutePosition1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdAbsolutePosition1 As System.Windows.Forms.Button
    Friend WithEvents lblPosition1 As System.Windows.Forms.Label
    Friend WithEvents lblErrorY As System.Windows.Forms.Label
    ''' <summary>
    ''' cmdStopHard, cmdStopHard4, cmdStopHard5 and cmdStopHard6 are four separate buttons. Each one
    ''' reaches a stop handler only if that handler names it in a Handles clause or the button is
    ''' wired up in code.
    ''' </summary>
    Friend WithEvents cmdStopHard6 As System.Windows.Forms.Button
    ''' <summary>
    ''' As a class field, this value keeps its setting between calls and starts at 0 when the form
    ''' is created. It is not reset on its own before a later print job.
    ''' </summary>
    Private PrintNextRow As Integer
    ''' <summary>
    ''' This field is Public, so any code holding this form can change it. It starts as False.
    ''' </summary>
    Public fromFile As Boolean
#End Region
End Class
