Public Class frmStundenProjekt
    Public intID, intOrdeID, intWorkID, intCompID As Integer
    Public strType, txtAc As String
    Public frmListe As Object
End Class
