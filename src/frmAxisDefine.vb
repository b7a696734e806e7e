''' <summary>
''' Dialog that reads the unit's current address with the "@%" query on load and can send a new one
''' as "@~", the typed digits and a carriage return. Load opens the shared port only if it was
''' closed and records this in WasOpen. Closing the form therefore closes the port only when this
''' form opened it. Any failure on load shows a message and closes the form.
''' </summary>
Public Class frmAxisDefine

    Dim WasOpen As Short
    Dim TempVar As String

    Private Sub frmAxisDefine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If frmMain.SerialPort1.IsOpen = 0 Then
                WasOpen = 0
                frmMain.SerialPort1.Open()
            Else
                WasOpen = 1
            End If
            If BufferHasData() Then
                ReceiveAscii()
            End If
            frmMain.SerialPort1.Write("@%" & Chr(13))
            Pause(0.05)
            TempVar = ReceiveAscii()
            lblCurrentAxis.Text = lblCurrentAxis.Text & TempVar

        Catch
            MsgBox("Error Opening " & Comport & " - The com port is already open by another device (mouse, modem, etc.) or it does not exist.")
            Me.Close()
        End Try
    End Sub

    Private Sub frmAxisDefine_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If WasOpen = 0 Then
            frmMain.SerialPort1.Close()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtChangeAxis.Text <> "" Then
            ' Nothing is sent when the box is empty; the form closes either way.
            frmMain.SerialPort1.Write("@~")

            frmMain.SerialPort1.Write(txtChangeAxis.Text)
            frmMain.SerialPort1.Write(Chr(13))
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After each key, clears the whole box if any character is not a digit 0–9. Str gives " 5" for
    ''' 5, so Right takes just the digit.
    ''' </summary>
    Private Sub txtChangeAxis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChangeAxis.KeyUp
        Dim i, l As Short
        Dim b As Boolean
        For i = 1 To Len(txtChangeAxis.Text)
            b = 0
            For l = 0 To 9
                If Mid(txtChangeAxis.Text, i, 1) = Microsoft.VisualBasic.Right(Str(l), 1) Then
                    b = True
                    Exit For
                End If
            Next l
            If b = False Then
                txtChangeAxis.Text = ""
            End If
        Next i
    End Sub
End Class
