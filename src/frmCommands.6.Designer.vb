Partial Class frmCommands
    Inherits System.Windows.Forms.Form

End Class
