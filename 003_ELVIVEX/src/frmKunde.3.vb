Partial Public Class frmKunde
    Private Sub FillMachine() 'SKELETON
    End Sub
End Class
