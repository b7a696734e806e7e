<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrorCodes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblErrorX = New System.Windows.Forms.Label()
        Me.lblErrorY = New System.Windows.Forms.Label()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblErrorX
        '
        Me.lblErrorX.Location = New System.Drawing.Point(12, 15)
        Me.lblErrorX.Name = "lblErrorX"
        Me.lblErrorX.Size = New System.Drawing.Size(196, 20)
        Me.lblErrorX.TabIndex = 0
        Me.lblErrorX.Text = "Error Code X: "
        '
        'lblErrorY
        '
        Me.lblErrorY.Location = New System.Drawing.Point(12, 40)
        Me.lblErrorY.Name = "lblErrorY"
        Me.lblErrorY.Size = New System.Drawing.Size(196, 20)
        Me.lblErrorY.TabIndex = 1
        Me.lblErrorY.Text = "Error Code Y: "
        '
        'cmdRead
        '
        Me.cmdRead.Location = New System.Drawing.Point(12, 70)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.Size = New System.Drawing.Size(94, 30)
        Me.cmdRead.TabIndex = 2
        Me.cmdRead.Text = "&Read Again"
        Me.cmdRead.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(114, 70)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(94, 30)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmErrorCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(220, 112)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdRead)
        Me.Controls.Add(Me.lblErrorY)
        Me.Controls.Add(Me.lblErrorX)
        Me.Name = "frmErrorCodes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error Code Reader"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblErrorX As System.Windows.Forms.Label
    Friend WithEvents lblErrorY As System.Windows.Forms.Label
    Friend WithEvents cmdRead As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
