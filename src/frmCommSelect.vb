''' <summary>
''' Setup > Com Port Settings: the port and baud rate that the next Connect uses, kept in config
''' rows 0 and 1.
''' </summary>
Public Class frmCommSelect

    Private Sub frmCommSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPort.Text = dsConfig.Tables("Config").Rows(0).Item(2)
        cboBaudRate.SelectedItem = CStr(dsConfig.Tables("Config").Rows(1).Item(2))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Comport = cboPort.Text
        BaudRate = cboBaudRate.Text
        dsConfig.Tables("Config").Rows(0).Item(2) = Comport
        dsConfig.Tables("Config").Rows(1).Item(2) = CStr(BaudRate)
        Dim builder As New OleDb.OleDbCommandBuilder(daConfig)
        daConfig.Update(dsConfig, "Config")
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
