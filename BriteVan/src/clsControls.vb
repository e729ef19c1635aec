''' <summary>
''' Nests the ToolbarItems enum, whose single value is None.
''' </summary>
Public Class clsToolBarButton
    Public Enum ToolbarItems
        None
    End Enum
End Class
