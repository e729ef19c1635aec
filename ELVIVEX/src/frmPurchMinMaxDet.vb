''' <summary>
''' Shows one purchase min/max row, chosen by intID, together with its part, warehouse and stock
''' figures, and lets only its Qty be changed. The caller must set intID before the form loads, and
''' set frmListe to the list form, which SaveData reloads after each update.
''' </summary>
Public Class frmPurchMinMaxDet

    Public intID As Integer
    Public frmListe As Form

    Private Sub frmPurchMinMaxDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        strSQL = "Select Part_n, "
        strSQL = strSQL & "ItemDesc, "
        strSQL = strSQL & "Warehouse, "
        strSQL = strSQL & "T_PurchMinMax.Qty, "
        strSQL = strSQL & "Ordered, "
        strSQL = strSQL & "Min, "
        strSQL = strSQL & "Max, "
        strSQL = strSQL & "T_Warehouse_Part.Qty as QtyinWH, "
        strSQL = strSQL & "T_Part.Listprice, "
        strSQL = strSQL & "T_Part.CostFC, "
        ' TotalCost is the unit cost times the row's quantity, so CostFC 2.50 and Qty 4 give 10.
        strSQL = strSQL & "T_Part.CostFC * T_PurchMinMax.Qty as TotalCost "
        strSQL = strSQL & "from T_PurchMinMax inner join T_Part on T_PurchMinMax.Part_ID = T_Part.ID "
        strSQL = strSQL & "inner join T_Warehouse on T_PurchMinMax.Wrhs_ID = T_Warehouse.ID "
        ' Because these are inner joins, a row with no matching warehouse stock record loads
        ' nothing.
        strSQL = strSQL & "inner join T_Warehouse_Part on T_PurchMinMax.Wrhs_ID = T_Warehouse_Part.Wrhs_ID and T_PurchMinMax.Part_ID = T_Warehouse_Part.Part_ID "
        strSQL = strSQL & "where T_PurchMinMax.ID = " & intID

        FillForm(strSQL, Me)
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' The form stays open after saving, and a False result only ends the handler.
        If Not SaveData() Then
            Exit Sub
        End If
    End Sub

    Public Function SaveData() As Boolean
        Dim strSQL As String
        Dim bolRet As Boolean

        strSQL = "Update T_PurchMinMax set "
        strSQL = strSQL & "Qty=" & NumToDB(Me.txtQty.Text) & " "
        strSQL = strSQL & "where ID= " & intID
        bolRet = ExecuteSQL(strSQL, 30)

        ' This runs even when the update failed, and it throws if frmListe is not a
        ' frmPurchMinMax.
        CType(Me.frmListe, frmPurchMinMax).LoadGrid()
        Return bolRet
    End Function


    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick

        Dim tP As New frmPart
        tP.MdiParent = Me.MdiParent
        ' Looks up the part's ID by its number; doubling single quotes keeps the text inside the
        ' SQL string literal.
        tP.intID = CInt(GetWert("select ID from T_Part where Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'"))
        tP.Show()

    End Sub
End Class
