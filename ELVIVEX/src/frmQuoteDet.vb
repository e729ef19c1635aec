''' <summary>
''' Edits one line of a quote: it loads an existing row or starts a new one, reprices it from the
''' chosen part and price type, and saves it back. Choosing a part, typing a part number or changing
''' the price type pulls the part's price and description. Each of these steps, like edits to
''' quantity, price or markup, calls Berechnen, which recomputes the discounted price, the total,
''' the foreign-currency total, the stock and the cost. Price-type changes also rewrite a tag in the
''' comment, tracked through txtPriceTypeOld. After a successful save, the calling list form is told
''' to reload its detail rows.
''' </summary>
Public Class frmQuoteDet
    ''' <summary>
    ''' Row key of the detail line; 0 means not yet stored, so SaveData inserts and then sets it,
    ''' and later saves become updates.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Parent quote, which supplies the discount and exchange rate used in Berechnen.
    ''' </summary>
    Public intQuotID As Integer
    ''' <summary>
    ''' Save is refused while this is 0 or 1; Berechnen only prices when it is above 0.
    ''' </summary>
    Public intPartID As Integer
    Private dblDiscount As Double
    ''' <summary>
    ''' Stays False until Load finishes, so combo events raised while binding and filling do not
    ''' reprice the row.
    ''' </summary>
    Private blnStart As Boolean
    Public frmListe As Form
    ''' <summary>
    ''' Set when the part number is typed after load; Validating then reprices once and clears it.
    ''' </summary>
    Public blnChange As Boolean
    Private txtPopUp As String
    ''' <summary>
    ''' Price type in force before the current change, used by ChangeComment to know which comment
    ''' tag to replace.
    ''' </summary>
    Private txtPriceTypeOld As String

    Public Function SaveData() As Boolean
        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "Update T_Quote_Det set "
            strSQL = strSQL & "Quot_ID=" & intQuotID & ", "
            strSQL = strSQL & "Part_ID=" & NumToDB(intPartID) & ", "
            strSQL = strSQL & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & "Price_Type=" & TxtToDB(cboPrice_Type.Text) & ", "
            strSQL = strSQL & "Price=" & NumToDB(txtPrice.Text) & ", "
            strSQL = strSQL & "Qty=" & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & "sales_memo=" & TxtToDB(txtsales_memo.Text) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Markup=" & NumToDB(txtMarkup.Text) & ", "
            strSQL = strSQL & "Optional=" & ChkToDB(chkOptional.Checked) & ", "
            strSQL = strSQL & "Pos=" & NumToDB(txtPos.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)
        Else
            ' New rows: after a successful insert, @@IDENTITY on the same connection is read back
            ' as the new key.
            strSQL = "insert into T_Quote_Det (Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Comment,sales_memo,Activity,Markup,Optional,Pos) values("
            strSQL = strSQL & intQuotID & ", "
            strSQL = strSQL & NumToDB(intPartID) & ", "
            strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPrice_Type.Text) & ", "
            strSQL = strSQL & NumToDB(txtPrice.Text) & ", "
            strSQL = strSQL & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & TxtToDB(txtsales_memo.Text) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & NumToDB(txtMarkup.Text) & ", "
            strSQL = strSQL & ChkToDB(chkOptional.Checked) & ", "
            strSQL = strSQL & NumToDB(txtPos.Text) & ") "
            SaveData = ExecuteSQL(strSQL, 30)
            If SaveData = True Then
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If

    End Function
    Private Sub frmQuoteDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        If intID <> 0 Then
            Dim strSQL As String
            strSQL = "SELECT T_Quote_Det.*,Part_n "
            ' The inner join means a detail row whose part is missing from T_Part fills no fields.
            strSQL = strSQL & "FROM T_Quote_Det inner join T_Part on T_Quote_Det.Part_ID=T_part.ID where T_Quote_Det.ID = " & intID
            FillForm(strSQL, Me)
            intPartID = GetWert("Select Part_ID from T_Quote_Det where T_Quote_Det.ID = " & intID)
            ' Records the loaded type so the first price-type change replaces this type's tag
            ' instead of appending a second one.
            txtPriceTypeOld = cboPrice_Type.SelectedValue
            ' Replacing the tag with itself leaves the text unchanged, so this only tests for an
            ' empty comment and then seeds it with the current type's tag.
            If (Replace(txtComment.Text, ChangeCommentPriceType(txtPriceTypeOld), ChangeCommentPriceType(txtPriceTypeOld))) = "" Then
                txtComment.Text = ChangeCommentPriceType(txtPriceTypeOld)
            End If
            Berechnen()
        Else
            txtQty.Text = 1
            ' A new row counts as standard price, which has no tag, so the first type change
            ' appends its tag.
            txtPriceTypeOld = "S"
        End If
        ' From here on, combo and part-number changes are treated as user edits.
        blnStart = True
    End Sub
    Sub FillCbos()
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)
        cboPrice_Type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='PriT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboPrice_Type.DisplayMember = "GShort"
        cboPrice_Type.ValueMember = "GShort"
        cboPrice_Type.ColumnWidthCol.Add(0, 20)
        cboPrice_Type.ColumnWidthCol.Add(1, 80)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' IDs 0 and 1 are both rejected as no part chosen.
        If intPartID <= 1 Then
            MsgBox("Please insert Part_n")
            Exit Sub
        End If
        If SaveData() = False Then Exit Sub
        Try
            ' Only these two caller types are refreshed; any error during their refresh is
            ' ignored, and the form stays open after saving.
            If TypeOf (frmListe) Is frmQuote Then
                CType(frmListe, frmQuote).FillDet()
            End If
            If TypeOf (frmListe) Is frmQuoteSales Then
                CType(frmListe, frmQuoteSales).FillDet()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmDetail As New frmPartSuchenklein
        If frmDetail.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The search grid's columns 0, 1 and 2 are read as part ID, part number and
            ' description.
            intPartID = CInt(frmDetail.grdListe.Item(frmDetail.grdListe.CurrentRowIndex, 0))
            ' Setting this text fires txtPart_n_TextChanged, which sets blnChange and calls
            ' GetCost.
            txtPart_n.Text = frmDetail.grdListe.Item(frmDetail.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = mvs(frmDetail.grdListe.Item(frmDetail.grdListe.CurrentRowIndex, 2))
            txtsales_memo.Text = mvs(GetWert("Select Sales_memo from T_Part where T_Part.ID = " & intPartID))
            ' Without a selected price type the current price is kept.
            If TypeOf (cboPrice_Type.SelectedValue) Is DBNull Then
            Else
                txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
            End If
            Berechnen()
            GetPopUp()
        End If
        frmDetail.Dispose()

    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        Dim res As DataSet
        ' Single quotes are doubled so the typed number can sit inside the SQL literal; the match
        ' is exact.
        res = GetDataSet("Select * from T_Part where Part_n='" & Replace(txtPart_n.Text, "'", "''") & "'")
        If res.Tables(0).Rows.Count = 0 Then
            MsgBox("Part: " & txtPart_n.Text & " not found")
            ' Cancelling keeps focus in the part box until an existing part number is entered.
            e.Cancel = True
        Else
            intPartID = res.Tables(0).Rows(0)("ID")
            txtItemDesc.Text = mvs(res.Tables(0).Rows(0)("ItemDesc"))
            txtsales_memo.Text = mvs(res.Tables(0).Rows(0)("Sales_memo"))
            ' The price is reloaded only when the part number was edited, so a price typed in by
            ' hand survives later validations.
            If blnChange And (Not TypeOf (cboPrice_Type.SelectedValue) Is DBNull) Then
                txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
                blnChange = False
            End If
            Berechnen()
            GetCost()
            GetPopUp()
        End If
    End Sub

    Private Sub txtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        Berechnen()
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
        Berechnen()
    End Sub

    Private Sub Berechnen()
        ' The formula runs only when every input is present; a lone "-" is skipped because it
        ' cannot convert while a negative price is still being typed.
        If txtQty.Text <> "" And txtPrice.Text <> "" And txtMarkup.Text <> "" And intPartID > 0 And txtPrice.Text <> "-" Then
            dblDiscount = GetWert("Select Discount from T_Quote where T_Quote.ID = " & intQuotID)
            ' Text is converted to numbers implicitly; e.g. discount 0.9, price 100 and markup 1.2
            ' give 108, quantity 3 gives a total of 324, and an exchange rate of 1.08 gives 300.
            txtInclDisc.Text = dblDiscount * txtPrice.Text * txtMarkup.Text
            txtTotal.Text = txtInclDisc.Text * txtQty.Text
            txtCurrency.Text = txtTotal.Text / GetWert("Select ExRate from T_Quote where T_Quote.ID = " & intQuotID)
        End If
        ' Stock is summed only over the four named warehouses and is refreshed even when the price
        ' inputs are incomplete.
        txtQtyWarehouse.Text = GetWert("select sum(Qty) from T_Warehouse_Part inner join T_Warehouse on T_Warehouse_Part.Wrhs_ID=T_Warehouse.ID where Part_ID =" & intPartID _
                                        & " and Warehouse in ('EUR', 'FOUND', 'HYS', 'SLOW-MOVER')")
        GetCost()
    End Sub

    Private Sub txtMarkup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMarkup.TextChanged
        Berechnen()
    End Sub

    Private Sub cboPrice_Type_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrice_Type.SelectedValueChanged
        ' Ignores the binding events raised before Load finishes and an empty selection.
        If TypeOf (cboPrice_Type.SelectedValue) Is DBNull Or blnStart = False Then Exit Sub
        txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
        Berechnen()
    End Sub

    Private Sub txtPart_n_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPart_n.TextChanged
        ' Changes made while the form is still loading do not mark the part as edited.
        If blnStart Then blnChange = True
        GetCost()
    End Sub

    Private Sub GetPopUp()
        'hole popup Text
        txtPopUp = mvs(GetWert("Select isNull(PopUp,'') as PopUP from T_Part where ID =" & intPartID))
        ' Parts with no pop-up text show no message.
        If txtPopUp = "" Then Exit Sub
        Dim strPopup As String
        strPopup = "" & txtPopUp
        MsgBox(strPopup, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Returns the part's price for a type code and rewrites the comment tag as a side effect; T is
    ''' always 0 and H a fixed 150, and an unknown code returns 0 and leaves the comment alone.
    ''' </summary>
    Private Function PriceType(ByVal Type As String) As Double
        Select Case Type
            Case "S"
                PriceType = GetWert("Select ListPrice from T_Part where T_Part.ID= " & intPartID)
                ChangeComment("")
            Case "C"
                PriceType = GetWert("Select ContractPrice from T_Part where T_Part.ID= " & intPartID)
                ChangeComment("< ContractPrice >")
            Case "R"
                PriceType = GetWert("Select RepairPrice from T_Part where T_Part.ID= " & intPartID)
                ChangeComment("< RepairPrice >")
            Case "X"
                PriceType = GetWert("Select ExchangePrice from T_Part where T_Part.ID= " & intPartID)
                ChangeComment("< ExchangePrice >")
            Case "L"
                PriceType = GetWert("Select LoanerPrice from T_Part where T_Part.ID= " & intPartID)
                ChangeComment("< LoanerPrice >")
            Case "T"
                PriceType = 0
                ChangeComment("")
            Case "H"
                PriceType = 150
                ChangeComment("")
        End Select
    End Function
    Private Sub ChangeComment(ByVal PriceTypeText As String)
        ' Old types without a tag (S, T, H) get the new tag appended; e.g. S to C appends "<
        ' ContractPrice >".
        If txtPriceTypeOld = "S" Or txtPriceTypeOld = "T" Or txtPriceTypeOld = "H" Then
            txtComment.Text = txtComment.Text & ChangeCommentPriceType(cboPrice_Type.SelectedValue)
        End If
        ' Old tagged types have their tag swapped; e.g. C to R turns "< ContractPrice >" into "<
        ' RepairPrice >".
        If txtPriceTypeOld = "C" Or txtPriceTypeOld = "R" Or txtPriceTypeOld = "X" Or txtPriceTypeOld = "L" Then
            txtComment.Text = Replace(txtComment.Text, ChangeCommentPriceType(txtPriceTypeOld), ChangeCommentPriceType(cboPrice_Type.SelectedValue))
        End If
        txtPriceTypeOld = cboPrice_Type.SelectedValue
    End Sub

    ''' <summary>
    ''' Maps a type code to the marker text kept in the comment; S, T, H and unknown codes give an
    ''' empty string.
    ''' </summary>
    Private Function ChangeCommentPriceType(ByVal Type As String) As String
        ChangeCommentPriceType = ""
        Select Case Type
            Case "S"
                ChangeCommentPriceType = ""
            Case "C"
                ChangeCommentPriceType = "< ContractPrice >"
            Case "R"
                ChangeCommentPriceType = "< RepairPrice >"
            Case "X"
                ChangeCommentPriceType = "< ExchangePrice >"
            Case "L"
                ChangeCommentPriceType = "< LoanerPrice >"
            Case "T"
                ChangeCommentPriceType = ""
            Case "H"
                ChangeCommentPriceType = ""
        End Select
    End Function

    Private Sub GetCost()
        ' Stock here is summed over all warehouses: with any stock the part's average cost is
        ' shown, otherwise the database function GetCost supplies it.
        If GetWert("select sum(Qty) from T_Warehouse_Part where Part_ID =" & intPartID) > 0 Then
            txtCostEur.Text = GetWert("select AveCost from T_Part where ID =" & intPartID)
        Else
            txtCostEur.Text = GetWert("select dbo.GetCost(" & intPartID & ")")
        End If
    End Sub

End Class
