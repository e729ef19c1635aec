Partial Class frmQuoteSales
    Inherits System.Windows.Forms.Form

End Class
