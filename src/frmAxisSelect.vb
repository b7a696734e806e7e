Public Class frmAxisSelect

End Class
