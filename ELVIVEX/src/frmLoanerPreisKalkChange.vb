''' <summary>
''' Changes the repair, loaner or exchange price (intRLE 1, 2, 3) of one part (intID) by hand.
''' txtType names the price, txtAdjustFactor is the adjustment factor of frmLoanerPreisKalk; the
''' calculated price is worked out as there and can be taken over.
''' </summary>
Public Class frmLoanerPreisKalkChange
    Public intID, intRLE As Integer
    Public txtAdjustFactor, txtType As String
    Private strRLE As String

    Private Sub frmLoanerPreisKalkChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strRLE = Choose(intRLE, "Repair", "Loaner", "Exchange")
        Me.Text = txtType
        lblPrice.Text = txtType
        FillForm(Replace("Select Part_n,ItemDesc,ExchangeCostFC as Cost,Factor,ExchangePrice as Price from T_PART where ID=" & intID, "Exchange", strRLE), Me)
        ' As CalcPrice in frmLoanerPreisKalk: cost times factor times adjustment, plus 1, cut to a whole number.
        txtCalcPrice.Text = Fix(mvn(GetWert(Replace("Select dbo.getExchangeCost(ID)*Factor from T_PART where ID=" & intID, "Exchange", strRLE))) * Val(txtAdjustFactor) + 1)
    End Sub

    Private Sub btnUebernehmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUebernehmen.Click
        txtPrice.Text = txtCalcPrice.Text
    End Sub

    Private Sub txtPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrice.Validating
        blnCurrency(txtPrice, e)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not IsNumeric(txtPrice.Text) Then Beep() : Exit Sub
        Dim cmdCommand As New OleDb.OleDbCommand(Replace("Update T_PART set ExchangePrice=?,ExchangeP_d=getdate(),ExchangeP_U=? where ID=?", "Exchange", strRLE), g_conDB)
        cmdCommand.Parameters.Add("p1", OleDb.OleDbType.Currency).Value = CDbl(txtPrice.Text)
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
