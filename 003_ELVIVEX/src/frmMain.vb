Public Class frmMain
    Public Sub SetBenutzerrechte()
    End Sub
End Class
