Imports ELVIVEX

Public Class StartTests
    <Fact>
    Public Sub OpenDB_ConnectsChecksUserAndShowsStartPage()
        Dim frm As New frmMain()
        frm.IsMdiContainer = True
        Assert.True(basDataAccess.OpenDB(frm, "ELVIVEX"))
        Assert.Contains("Client: ELVIVEX", frm.Text)
        Assert.Contains(frm.MdiChildren, Function(f) TypeOf f Is frmStart)
        Assert.False(String.IsNullOrEmpty(frm.mnuStammKen1.Text))
        frm.Dispose()
    End Sub
End Class
