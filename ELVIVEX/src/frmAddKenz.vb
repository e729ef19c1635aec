''' <summary>
''' A dialog for adding an entry. The add button or a double-click on an item in lstAdd sets
''' DialogResult to OK, which closes a modally shown form and reports OK to the caller. The cancel
''' button just closes the form.
''' </summary>
Public Class frmAddKenz
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnHinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHinzu.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lstAdd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAdd.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
