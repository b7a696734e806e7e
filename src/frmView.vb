Public Class frmView

End Class
