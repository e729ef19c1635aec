''' <summary>
''' Asks whether the invoice takes the whole open share of the order or is an instalment of it.
''' The caller sets intAbschlag and txtAbschlag to the share in percent that is still open and
''' reads txtAbschlag back after OK.
''' </summary>
Public Class frmInvoiceCreditType
    Public intAbschlag As Integer

    Private Sub optInstalment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optInstalment.CheckedChanged
        ' Only an instalment lets the share be changed; a normal invoice takes all that is open.
        txtAbschlag.Enabled = optInstalment.Checked
        If optNormal.Checked Then txtAbschlag.Text = intAbschlag
    End Sub

    Private Sub txtAbschlag_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAbschlag.Validating
        blnNumeric(txtAbschlag, e)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not IsNumeric(txtAbschlag.Text) OrElse CDbl(txtAbschlag.Text) <= 0 OrElse CDbl(txtAbschlag.Text) > intAbschlag Then
            MsgBox("Please enter a share between 1 and " & intAbschlag & " %")
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
