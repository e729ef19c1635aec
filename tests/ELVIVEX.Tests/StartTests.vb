Imports ELVIVEX

Public Class StartTests
    <Fact>
    Public Sub OpenDB_ConnectsChecksUserAndShowsStartPage()
        Dim frm As New frmMain()
        ' The start page is checked below as an MDI child, which needs the form to be an MDI
        ' container.
        frm.IsMdiContainer = True
        Assert.True(basDataAccess.OpenDB(frm, "ELVIVEX"))
        Assert.Contains("Client: ELVIVEX", frm.Text)
        Assert.Contains(frm.MdiChildren, Function(f) TypeOf f Is frmStart)
        Assert.False(String.IsNullOrEmpty(frm.mnuStammKen1.Text))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub OpenDB_OtherVersion_SynchronisesThisClientFromTheVersionDialog()
        OpenDB()
        basDataAccess.g_strDBName = Nothing                          ' as at the program's start
        ' Vers 0.9.0 makes the database version differ from the program's, which is what brings up
        ' frmAfterLoginVersion.
        ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='Vers'", "0.9.0")
        Dim strMeldung As String = Nothing
        ' The handlers are nested in the order the dialogs are expected to appear: the version
        ' dialog clicks Synchro, and that opens frmReplikation, whose handler sets Vers back
        ' before clicking Button1.
        OnDialog(Of frmAfterLoginVersion)(Sub(d)
                                              OnDialog(Of frmReplikation)(Sub(r)
                                                                              ' the synchronisation brings the server's version
                                                                              ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='Vers'", AppSettingsManager.strGetVersion)
                                                                              strMeldung = strMeldungen(Sub() r.Button1.PerformClick())
                                                                          End Sub)
                                              d.btnSynchro.PerformClick()
                                          End Sub)
        ' As Main starts it: its Load opens the default client; after the synchronisation it closes.
        Dim frm As New frmMain
        frm.ShowDialog()
        Assert.Equal("Synchronize done", strMeldung)

        ' A synchronisation that leaves the versions apart opens the dialog again; its Programmende ends the program.
        ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='Vers'", "0.9.0")
        Dim blnEnde As Boolean = False
        OnDialog(Of frmAfterLoginVersion)(Sub(d)
                                              OnDialog(Of frmReplikation)(Sub(r)
                                                                              OnDialog(Of frmAfterLoginVersion)(Sub(d2)
                                                                                                                    blnEnde = True
                                                                                                                    ' blnEnde records that the second version dialog
                                                                                                                    ' appeared, and then its end button is clicked.
                                                                                                                    d2.btnEnde.PerformClick()
                                                                                                                End Sub)
                                                                              strMeldung = strMeldungen(Sub() r.Button1.PerformClick())
                                                                          End Sub)
                                              d.btnSynchro.PerformClick()
                                          End Sub)
        Dim frmZweite As New frmMain
        frmZweite.ShowDialog()
        ' Vers is set back to the program's version, so the two match again for later tests.
        ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='Vers'", AppSettingsManager.strGetVersion)
        ' Expected: the sync message, the second dialog seen (True) and the main form no longer
        ' visible (False), joined so that one assertion reports all three.
        Assert.Equal("Synchronize done|True|False", strMeldung & "|" & blnEnde & "|" & frmZweite.Visible)
    End Sub
End Class
