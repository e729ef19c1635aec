Imports ELVIVEX

Public Class KundeTests
    <Fact>
    Public Sub Speichern_LegtKundenAnUndOeffnetIhnWieder()
        OpenDB()
        Dim frmNeu As New frmKunde
        frmNeu.Show()
        ' The apostrophe and the umlaut in the values check that saving and reopening bring quotes
        ' and non-ASCII letters back unchanged.
        frmNeu.txtName.Text = "Testkunde O'Neill"
        frmNeu.txtOrt.Text = "Köln"
        frmNeu.chkInaktiv.Checked = True
        frmNeu.btnSpeichern.PerformClick()
        ' A nonzero intID after the click is the sign that the record was inserted, and the second
        ' form is opened by that same ID.
        Assert.NotEqual(0, frmNeu.intID)
        frmNeu.Close()

        Dim frmWieder As New frmKunde With {.intID = frmNeu.intID}
        frmWieder.Show()
        Assert.Equal("Testkunde O'Neill", frmWieder.txtName.Text)
        Assert.Equal("Köln", frmWieder.txtOrt.Text)
        Assert.True(frmWieder.chkInaktiv.Checked)
        frmWieder.Close()
    End Sub

    <Fact>
    Public Sub Datumsfeld_WeistTextZurueck()
        Dim frmPart As New frmPart
        Dim e As New System.ComponentModel.CancelEventArgs
        frmPart.txtListP_d.Text = "abc"
        ' Raises Validating as leaving the field does; the Handles clause joins the date check.
        strMeldungen(Sub() GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmPart.txtListP_d, {e}))
        ' The date check rejects the text by setting Cancel on the same event arguments that were
        ' passed in, so the test reads its verdict from e.
        Assert.True(e.Cancel)
    End Sub
End Class
