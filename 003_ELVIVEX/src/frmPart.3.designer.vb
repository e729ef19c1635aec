Partial Class frmPart
    Inherits System.Windows.Forms.Form

End Class
