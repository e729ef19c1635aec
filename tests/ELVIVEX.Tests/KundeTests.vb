Imports ELVIVEX

Public Class KundeTests
    ' MsgBox is modal: a timer closes the message box that a refused input shows.
    Private Shared Function blnMitMsgBox(ByVal actAktion As Action) As Boolean
        Dim blnGezeigt As Boolean
        Dim tmrZu As New Timer With {.Interval = 200}
        AddHandler tmrZu.Tick, Sub()
                                   For Each frmOffen As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If frmOffen.Modal Then blnGezeigt = True : frmOffen.Close()
                                   Next
                               End Sub
        tmrZu.Start()
        actAktion()
        tmrZu.Dispose()
        Return blnGezeigt
    End Function

    Private Shared Sub OpenDB()
        If basDataAccess.g_conDB Is Nothing Then
            basDataAccess.g_conDB = Activator.CreateInstance(GetType(basDataAccess).GetField("g_conDB").FieldType)
            basDataAccess.g_conDB.ConnectionString = AppSettingsManager.LoadAndGetValue("ELVIVEX")
            basDataAccess.g_conDB.Open()
        End If
    End Sub

    <Fact>
    Public Sub Speichern_LegtKundenAnUndOeffnetIhnWieder()
        OpenDB()
        Dim frmNeu As New frmKunde
        frmNeu.Show()
        frmNeu.txtName.Text = "Testkunde O'Neill"
        frmNeu.txtOrt.Text = "Köln"
        frmNeu.chkInaktiv.Checked = True
        frmNeu.btnSpeichern.PerformClick()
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
        Assert.True(blnMitMsgBox(Sub() GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmPart.txtListP_d, {e})))
        Assert.True(e.Cancel)
    End Sub
End Class
