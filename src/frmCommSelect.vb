Public Class frmCommSelect

End Class
