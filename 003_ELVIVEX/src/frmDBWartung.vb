Public Class frmDBWartung
    Inherits Form
End Class
