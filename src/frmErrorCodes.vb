Public Class frmErrorCodes

End Class
