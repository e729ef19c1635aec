''' <summary>
''' Edits one row of T_ParamPriceCalc (intID): the calculation factor of a cost range, which
''' strGetCalcFactor of the price calculations reads.
''' </summary>
Public Class frmPartsPreisKalkFaktor
    Public intID As Integer

    Private Sub frmPartsPreisKalkFaktor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm("Select * From T_ParamPriceCalc where ID = " & intID, Me)
    End Sub

    Private Sub txtFactor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFactor.Validating
        blnNumeric(txtFactor, e)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not IsNumeric(txtFactor.Text) Then Beep() : Exit Sub
        Dim cmdCommand As New OleDb.OleDbCommand("Update T_ParamPriceCalc set Factor=?,Description=? where ID=?", g_conDB)
        cmdCommand.Parameters.Add("p1", OleDb.OleDbType.Currency).Value = CDbl(txtFactor.Text)
        cmdCommand.Parameters.Add("p2", OleDb.OleDbType.VarWChar).Value = txtDescription.Text
        cmdCommand.Parameters.Add("p3", OleDb.OleDbType.Integer).Value = intID
        cmdCommand.ExecuteNonQuery()
        ' frmStammdaten hands over no frmListe, so every open factor list is refreshed.
        For Each frm As Form In Me.MdiParent.MdiChildren
            If TypeOf frm Is frmStammdaten AndAlso CType(frm, frmStammdaten).strType = "Factor" Then
                CType(frm, frmStammdaten).LoadGrid()
            End If
        Next
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub
End Class
