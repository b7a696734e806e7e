Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents openFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents saveFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdInsert As System.Windows.Forms.Button
    Friend WithEvents cmdChange As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents cmdRun As System.Windows.Forms.Button
    Friend WithEvents cmdDisableAutostart As System.Windows.Forms.Button
    Friend WithEvents cmdEnableAutostart As System.Windows.Forms.Button
    Friend WithEvents cmdUpload As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents dgView As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveProgramAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdCalculator As System.Windows.Forms.Button
    Friend WithEvents cmdStopProgram As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAxis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectAxis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefineAxis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStartProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStopProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUploadProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearMemory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAutostart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAutostartDisable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAutostartEnable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChange As System.Windows.Forms.ToolStripMenuItem

End Class
