Imports Microsoft.SqlServer.Management.Common
Imports Microsoft.SqlServer.Replication

Public Class frmReplikation

    Private mobjRMO As MergePullSubscription
    ''' <summary>
    ''' WithEvents binds the Status handler whenever the subscription's agent is assigned here.
    ''' </summary>
    Private WithEvents mobiMergeAgent As MergeSynchronizationAgent

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmReplikation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPublisher.Text = GetWert("Select Value from T_Parameter where PrgValue='RPub'")
        txtPublisherDB.Text = GetWert("Select Value from T_Parameter where PrgValue='RPDB'")
        txtPublication.Text = GetWert("Select Value from T_Parameter where PrgValue='RPca'")
        txtDistributor.Text = GetWert("Select Value from T_Parameter where PrgValue='RDis'")
        txtSubscriberDB.Text = g_strDBName
        ' The instance name follows the connection string. For example, machine PC01 with "2017"
        ' in the string gives "PC01\SQLEXPRESS2017", and otherwise "PC01\SQLEXPRESS".
        txtSubscriber.Text = Environment.MachineName & IIf(g_conDB.ConnectionString.Contains("2017"), "\SQLEXPRESS2017", "\SQLEXPRESS")
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without the "SyncRW" right, both start buttons are disabled.
        If Not blnGetRecht("SyncRW") Then
            btnRepl.Enabled = False
            Button1.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This is created outside the Try so that Finally can disconnect it.
        Dim connSub As ServerConnection = _
            New ServerConnection(txtSubscriber.Text)

        Try
            mobjRMO = New MergePullSubscription()
            Me.Cursor = Cursors.WaitCursor
            ' The Status handler lets clicks through (DoEvents): no second start or cancel until the end.
            Button1.Enabled = False
            btnAbbrechen.Enabled = False

            ' Provide the subscription name and publisher name 
            ' as well as the database name.
            mobjRMO.ConnectionContext = connSub
            mobjRMO.DatabaseName = txtSubscriberDB.Text 'SUBSCRIBERDB
            mobjRMO.PublisherName = txtPublisher.Text 'PUBLISHER
            mobjRMO.PublicationDBName = txtPublisherDB.Text 'PUBLISHERDB
            mobjRMO.PublicationName = txtPublication.Text 'Publication

            ' Check whether the Subscription exists, if it is present
            ' then start the Synchronization 
            If mobjRMO.LoadProperties() Then
                ' If the subscription information 
                ' is insufficient to synchronize, then throw an exception.
                If mobjRMO.PublisherSecurity IsNot Nothing Then
                    ' Start the Synchronization by getting 
                    ' the default agent from the pull 
                    ' subscription and starting it.
                    mobiMergeAgent = mobjRMO.SynchronizationAgent
                    mobiMergeAgent.Synchronize()
                Else
                    Throw New ApplicationException("There is insufficent " & _
                        "metadata to synchronize the subscription. " & _
                        "Recreate the subscription with the agent " & _
                        "job or supply the required agent properties at " & _
                        "run time.")
                End If
            Else
                Throw New ApplicationException(String.Format( _
                    "A subscription to '{0}' does not exist on {1}", _
                    txtPublication.Text, txtSubscriber.Text))
            End If
            MsgBox("Synchronize done")
            Me.Close()
        Catch ex As Exception
            MsgBox("Error while synchronizing:" & ex.Message)
        Finally
            connSub.Disconnect()
            Me.Cursor = Cursors.Default
            Button1.Enabled = True
            btnAbbrechen.Enabled = True
            ' This Finally block runs after success and after the error message. A stored version
            ' that differs from the installed one opens the version dialog, and Cancel closes the
            ' main window.
            If strGetParameter("Vers") <> AppSettingsManager.strGetVersion Then
                Dim frmVers As New frmAfterLoginVersion
                If frmVers.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    frmMainForm.Close()
                End If
            End If
        End Try
    End Sub

    Private Sub mobiMergeAgent_Status(ByVal sender As Object, ByVal e As Microsoft.SqlServer.Replication.StatusEventArgs) Handles mobiMergeAgent.Status

        ' Set the progress status and the message.
        lblStatus.Text = e.Message
        ' PercentCompleted fits the bar's default 0 to 100 range.
        prgStatus.Value = e.PercentCompleted
        ' Synchronize runs on this UI thread and blocks it, so without DoEvents the label and bar
        ' would not repaint until the sync ends.
        Application.DoEvents()
    End Sub

End Class
