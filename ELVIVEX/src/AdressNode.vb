' A tree-view node that carries an integer ID, which is set once in the constructor and read back
' through the read-only intID property.
Imports System.Windows.Forms.TreeNode

Public Class AdressNode
    Inherits System.Windows.Forms.TreeNode
    Dim m_intID As Integer
    Public SubAdressAdded As Boolean
    'Neuen Knoten erzeugen
    Public Sub New(ByVal [text] As String, ByVal intID As Integer)

        MyBase.New([text])
        m_intID = intID

    End Sub

    Public ReadOnly Property intID() As Integer
        Get
            Return m_intID
        End Get
    End Property

End Class
