' Stand-in for SQL Server merge replication (a server that commands other machines; cannot be had here).
Namespace Microsoft.SqlServer.Management.Common
    Public Class ServerConnection
        Public Sub New(ByVal serverInstance As String)
        End Sub

        Public Sub Disconnect()
        End Sub
    End Class
End Namespace

Namespace Microsoft.SqlServer.Replication
    Public Class StatusEventArgs
        Inherits EventArgs
        Public Message As String
        Public PercentCompleted As Integer
    End Class

    Public Class MergeSynchronizationAgent
        Public Event Status(ByVal sender As Object, ByVal e As StatusEventArgs)

        Public Sub Synchronize()
        End Sub
    End Class

    Public Class MergePullSubscription
        Public ConnectionContext As Microsoft.SqlServer.Management.Common.ServerConnection
        Public DatabaseName, PublisherName, PublicationDBName, PublicationName As String
        Public PublisherSecurity As Object
        Public SynchronizationAgent As New MergeSynchronizationAgent

        Public Function LoadProperties() As Boolean
            Return True
        End Function
    End Class
End Namespace
