' A tree-view node that holds an arbitrary object passed at construction, exposed read-only, plus
' a public SubFolderAdded flag.
Imports ELVIVEX.basMAPI

Public Class OutlookNode
    Inherits System.Windows.Forms.TreeNode

    Dim m_fldFolder As Object
    Public SubFolderAdded As Boolean

    Public Sub New(ByVal [text] As String, ByVal fldFolder As Object)
        MyBase.New([text])
        m_fldFolder = fldFolder
    End Sub

    Public ReadOnly Property fldFolder() As Object
        Get
            Return m_fldFolder
        End Get
    End Property

End Class
