''' <summary>
''' Changes the list price of one part (intID) of the price calculation by hand. The calculated
''' price is shown beside it and can be taken over; the change is stamped with date and user like
''' the recalculation in frmPartsPreisKalk.
''' </summary>
Public Class frmPartsPreisKalkChange
    Public intID As Integer

    Private Sub frmPartsPreisKalkChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm("Select Part_n,ItemDesc,CostFC,Factor,cast(dbo.getCost(T_Part.ID)*Factor as int) AS CalcPrice,Listprice from T_PART where ID=" & intID, Me)
    End Sub

    Private Sub btnUebernehmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUebernehmen.Click
        txtListprice.Text = txtCalcPrice.Text
    End Sub

    Private Sub txtListprice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtListprice.Validating
        blnCurrency(txtListprice, e)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not IsNumeric(txtListprice.Text) Then Beep() : Exit Sub
        Dim cmdCommand As New OleDb.OleDbCommand("Update T_PART set Listprice=?,ListP_d=getdate(),ListP_U=? where ID=?", g_conDB)
        cmdCommand.Parameters.Add("p1", OleDb.OleDbType.Currency).Value = CDbl(txtListprice.Text)
        cmdCommand.Parameters.Add("p2", OleDb.OleDbType.VarWChar).Value = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        cmdCommand.Parameters.Add("p3", OleDb.OleDbType.Integer).Value = intID
        cmdCommand.ExecuteNonQuery()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
