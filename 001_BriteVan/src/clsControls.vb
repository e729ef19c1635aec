Public Class clsToolBarButton
    Public Enum ToolbarItems
        None
    End Enum
End Class
Public Module basGlobaleFunktionen
    Public Function TxtToDB(ByVal strIn As String) As String
        Return strIn
    End Function
End Module
