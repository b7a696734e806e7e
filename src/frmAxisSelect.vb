''' <summary>
''' Setup > Axis > Select Axis: the unit address that commands go to, kept in config row 2.
''' </summary>
Public Class frmAxisSelect

    Private Sub frmAxisSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAxis.Text = Axis
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An empty field changes nothing.
        If txtAxis.Text <> "" Then
            Axis = txtAxis.Text
            dsConfig.Tables("Config").Rows(2).Item(2) = Axis
            Dim builder As New OleDb.OleDbCommandBuilder(daConfig)
            daConfig.Update(dsConfig, "Config")
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any non-digit clears the whole field, as in frmAxisDefine.
    ''' </summary>
    Private Sub txtAxis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAxis.KeyUp
        If Not System.Text.RegularExpressions.Regex.IsMatch(txtAxis.Text, "^\d*$") Then txtAxis.Text = ""
    End Sub
End Class
