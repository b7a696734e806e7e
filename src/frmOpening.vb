''' <summary>
''' The opening window that FrmMain_Load shows while it loads, and the About box.
''' </summary>
Public Class frmOpening

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
