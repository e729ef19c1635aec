' Stand-in for SQL Server merge replication (Microsoft.SqlServer.Replication and Microsoft.SqlServer.Management.Common;
' a server that commands other machines, which cannot be had here), written from the callers only. A pull subscription
' counts as defined when subscriber connection, subscriber database, publisher, publication database and publication are
' named. Synchronize() moves no data: it reports its steps through Status up to 100 % and appends them to the record file
' Replikation.txt in the folder named by the appSetting "ReportPath" (relative to the program's folder).
Imports System.Configuration
Imports System.IO

Namespace Microsoft.SqlServer.Management.Common
    Public Class ServerConnection
        Friend ServerInstance As String

        Public Sub New(ByVal serverInstance As String)
            Me.ServerInstance = serverInstance
        End Sub

        ' Nothing is held open by this stand-in.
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
        Private ReadOnly mobjSubscription As MergePullSubscription

        Friend Sub New(ByVal objSubscription As MergePullSubscription)
            mobjSubscription = objSubscription
        End Sub

        Public Sub Synchronize()
            With mobjSubscription
                Dim strSchritte As String() = { _
                    "Connecting to subscriber " & .ConnectionContext.ServerInstance & ", database " & .DatabaseName, _
                    "Connecting to publisher " & .PublisherName & ", database " & .PublicationDBName, _
                    "Uploading changes of " & .DatabaseName & " to publication " & .PublicationName, _
                    "Downloading changes of publication " & .PublicationName & " to " & .DatabaseName, _
                    "Merge of " & .PublicationName & " completed"}
                Dim strFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("ReportPath"))
                Directory.CreateDirectory(strFolder)
                For i As Integer = 0 To strSchritte.Length - 1
                    Dim e As New StatusEventArgs With {.Message = strSchritte(i), .PercentCompleted = 100 * (i + 1) \ strSchritte.Length}
                    File.AppendAllText(Path.Combine(strFolder, "Replikation.txt"), Now.ToString("s") & " " & e.PercentCompleted & " % " & e.Message & Environment.NewLine)
                    RaiseEvent Status(Me, e)
                Next
            End With
        End Sub
    End Class

    Public Class MergePullSubscription
        Public ConnectionContext As Microsoft.SqlServer.Management.Common.ServerConnection
        Public DatabaseName, PublisherName, PublicationDBName, PublicationName As String
        Public PublisherSecurity As Object
        Public ReadOnly SynchronizationAgent As MergeSynchronizationAgent

        Public Sub New()
            SynchronizationAgent = New MergeSynchronizationAgent(Me)
        End Sub

        ' True when the subscription is defined; its publisher security then counts as loaded.
        Public Function LoadProperties() As Boolean
            If ConnectionContext Is Nothing OrElse String.IsNullOrEmpty(DatabaseName) OrElse String.IsNullOrEmpty(PublisherName) _
                OrElse String.IsNullOrEmpty(PublicationDBName) OrElse String.IsNullOrEmpty(PublicationName) Then
                Return False
            End If
            PublisherSecurity = PublisherName
            Return True
        End Function
    End Class
End Namespace
