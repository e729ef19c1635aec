Public Class frmNotiz
    Inherits Form
    Public frmListe As Object
    Public intID, intAdreID, intProjID, intListeIndex As Integer
End Class
