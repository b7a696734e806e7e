Public Class frmSend

End Class
