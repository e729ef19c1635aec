Public Class frmAfterLoginVersion
    Inherits System.Windows.Forms.Form


    Private Sub btnSetupPfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetupPfad.Click
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSetup.Text = dlgOpen.FileName
        End If
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        Try
            ' Shell does not wait, so the dialog closes while setup is still running. A missing
            ' file raises an error here.
            Shell(txtSetup.Text, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler beim Setup ausführen")
        End Try
        ' Cancel is returned whether or not setup could start.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSynchro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynchro.Click
        Dim frm As New frmReplikation
        ' The replication dialog's result is passed on to the caller.
        Me.DialogResult = frm.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btnEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnde.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAfterLoginVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDBVersion.Text = GetWert("select Value from T_Parameter where PrgValue='Vers'")
        txtFEVersion.Text = AppSettingsManager.strGetVersion
        txtSetup.Text = strGetParameter("Setp")

        ' Compares as text, not numbers: "1.10" counts as lower than "1.9". Equal strings take the
        ' Else message.
        If txtDBVersion.Text > txtFEVersion.Text Then
            lblMeldung.Text = "Ihre Datenbank ist neuer als Ihr Client. Sie sollten eine neue Version installieren. (Button1)"
        Else
            lblMeldung.Text = "Ihr Client ist neuer als Ihre Datenbank. Sie sollten die Synchronisation ausführen. (Button2)"
        End If

    End Sub


End Class
