''' <summary>
''' Shows the program stored in the unit as text, read with the same request that UploadProgram
''' uses. The grid is left alone.
''' </summary>
Public Class frmView

    Private Sub frmView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bytes already waiting are read and thrown away, so the text holds only the listing.
        If BufferHasData() Then ReceiveAscii()
        frmMain.SerialPort1.Write("@" & Axis & xORy & "*0" & vbCr)
        Pause(DefaultTimeout)
        ' Each stored line ends in CR; the box shows one line each.
        txtProgram.Text = RemoveLF(ReceiveAscii()).Replace(vbCr, vbCrLf)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
