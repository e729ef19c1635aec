''' <summary>
''' Edits a single order line: it loads an existing T_Order_Det row or starts a new one, fills the
''' lookup combos, and writes every field back with one UPDATE or INSERT. Choosing a part, either
''' through the search dialog or by typing its number, pulls in the description, the Book flag, the
''' vendor's warehouse, the stock on hand, the cost and a price for the current price type.
''' Berechnen recomputes the discounted price, the line total and the converted amount whenever
''' quantity, price or part changes. blnStart stays False until Load finishes, so the combo handlers
''' ignore the selection changes caused by binding and filling. After a successful save, the owning
''' frmOrder list is refreshed through frmListe.
''' </summary>
Public Class frmOrderDet
    ''' <summary>
    ''' Primary key of the line being edited; 0 means a new line, and SaveData replaces it with the
    ''' new identity after an insert, so a second save updates instead of inserting again.
    ''' </summary>
    Public intID As Integer
    Public intPartID As Integer
    ''' <summary>
    ''' Parent order ID. Load reads it for existing lines; for a new line the caller must set it
    ''' before showing the form, because the INSERT and Berechnen's discount and exchange-rate
    ''' lookups use it.
    ''' </summary>
    Public intOrdeID As Integer
    ''' <summary>
    ''' Owning list form; the refresh code casts it to frmOrder, and a failed cast is caught and
    ''' shown as a message.
    ''' </summary>
    Public frmListe As Form
    Private dblDiscount As Double
    ''' <summary>
    ''' Becomes True only at the end of Load; until then the price-type and warehouse handlers skip
    ''' their lookups, and part-number edits do not set blnChange.
    ''' </summary>
    Private blnStart As Boolean
    ''' <summary>
    ''' Set when the part number text is edited after loading; Validating re-derives the price only
    ''' while it is True, then clears it so a manually typed price is not overwritten on later
    ''' validations.
    ''' </summary>
    Public blnChange As Boolean
    Private txtPopUp As String

    Private Sub frmOrderDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String
        ' Combos must be bound before FillForm so the stored warehouse and type values can be
        ' selected in them.
        FillCbos()
        If intID <> 0 Then

            ' Part and order IDs are read from the row first; FillForm fills only controls, and
            ' the stock, cost and price queries need these IDs.
            intPartID = GetWert("select Part_ID from T_Order_Det where ID = " & intID)

            intOrdeID = GetWert("select Orde_ID from T_Order_Det where ID = " & intID)
            strSql = "SELECT T_Order_Det.*,T_Part.Part_n,T_Part.ItemDesc "
            strSql = strSql & "FROM T_Order_Det inner join T_Part on T_Order_Det.Part_ID=T_Part.ID where T_Order_Det.ID = " & intID
            'Zeigt in die Controls
            FillForm(strSql, Me)

            ' While blnStart is still False, the warehouse change handler shows 0, so stock on
            ' hand is set explicitly here from the bound warehouse.
            If Not TypeOf cboWrhs.SelectedValue Is DBNull Then
                txtQtyWarehouse.Text = GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
            Else
                txtQtyWarehouse.Text = "0"
            End If
            Berechnen()

        Else
            ' Default quantity for a new line; the TextChanged it raises runs Berechnen, which
            ' exits because no price or part is set yet.
            txtQtyOrder.Text = 1
        End If

        ' From here on, combo changes made by the user trigger price and stock lookups.
        blnStart = True
    End Sub

    Public Sub FillCbos()

        ' Stock warehouse and return (WhBa) warehouse get separate query results, so selecting one
        ' does not move the other.
        cboWrhs.DataSource = GetDataSetC("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWrhs.DisplayMember = "Warehouse"
        cboWrhs.ValueMember = "ID"

        ' Activity codes are the active master-data entries of type 'ActC', sorted by long text;
        ' GShort is both shown and stored, and the two column widths cover code and description.
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        ' Price types come from active 'PriT' entries; their GShort code is what PriceType
        ' switches on.
        cboPrice_Type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='PriT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboPrice_Type.DisplayMember = "GShort"
        cboPrice_Type.ValueMember = "GShort"
        cboPrice_Type.ColumnWidthCol.Add(0, 20)
        cboPrice_Type.ColumnWidthCol.Add(1, 80)

        cboWhBa.DataSource = GetDataSetC("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWhBa.DisplayMember = "Warehouse"
        cboWhBa.ValueMember = "ID"

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' SaveData also refreshes the list on success, so this refresh runs only after a
        ' successful save and is repeated.
        If Not SaveData() Then Exit Sub
        Try
            CType(frmListe, frmOrder).FillOrderDet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Function SaveData() As Boolean
        Dim strSql As String
        Dim strBin As String
        Dim blnReturn As Boolean

        ' Shipping now plus already shipped may not exceed the ordered quantity, e.g. ordered 10,
        ' shipped 7, shipping 4 gives 11 and is rejected. Exit Function leaves the Boolean result
        ' False.
        If mvn(txtQtyShiped.Text) + mvn(txtQtyShipTot.Text) > txtQtyOrder.Text Then
            MsgBox("You cannot ship more parts then you ordered!", MsgBoxStyle.Exclamation)
            Exit Function
        End If

        ' Only what is still out at the customer can come back: shipped 7, already returned 2
        ' allows at most 5, so 6 is rejected.
        If mvn(txtQtyBackToStock.Text) > (mvn(txtQtyShipTot.Text) - mvn(txtQtyBackTot.Text)) Then
            MsgBox("You cannot book back more parts then you delivered")
            Exit Function
        End If

        If mvn(txtQtyBackToStock.Text) > 0 Then
            If cboWhBa.SelectedValue < 0 Then
                MsgBox("Please select a warehouse to book the parts back to")
                Exit Function
            End If

            ' A return needs a T_Warehouse_Part row for the part in the chosen warehouse; if none
            ' exists, the user is asked for a bin and a row is created with quantity 0.
            If GetWert("select count(ID) from T_Warehouse_Part where Part_ID = " & intPartID & " " & _
                    "and Wrhs_ID = " & cboWhBa.SelectedValue) = 0 Then
                strBin = InputBox("Insert Bin for Part: " & txtPart_n.Text & " in warehouse: " & cboWhBa.Text)
                ' An empty bin entry, including cancelling the input box, aborts the save and
                ' returns False.
                If strBin = "" Then
                    Exit Function
                Else
                    ExecuteSQL("insert into T_Warehouse_Part (Part_ID,Wrhs_ID,Bin,Qty) Values(" & intPartID & "," & _
                                cboWhBa.SelectedValue & "," & TxtToDB(strBin) & ",0)", 30)
                End If

            End If

        End If

        ' A missing order date defaults to today's short date string.
        If txtOrder_d.Text = "" Then
            txtOrder_d.Text = Now.ToShortDateString
        End If


        ' IDs of 1 or below count as no part chosen, so the line is not saved without a real part.
        If intPartID <= 1 Then
            MsgBox("Please insert Part_n")
            Return False
        End If


        ' Existing lines are updated column by column; the column set matches the INSERT below
        ' except Orde_ID, which is never changed on update.
        If intID <> 0 Then
            strSql = "Update T_Order_Det set "
            strSql = strSql & "Part_ID=" & IDToDB(intPartID) & ", "
            strSql = strSql & "Wrhs_ID=" & IDToDB(cboWrhs.SelectedValue) & ", "
            strSql = strSql & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSql = strSql & "Price_Type=" & TxtToDB(cboPrice_Type.Text) & ", "
            strSql = strSql & "Price=" & NumToDB(txtPrice.Text) & ", "
            strSql = strSql & "sales_memo=" & TxtToDB(txtsales_memo.Text) & ", "
            strSql = strSql & "Pos=" & NumToDB(txtPos.Text) & ", "
            strSql = strSql & "QtyOrder=" & NumToDB(txtQtyOrder.Text) & ", "
            strSql = strSql & "QtyShiped=" & NumToDB(txtQtyShiped.Text) & ", "
            strSql = strSql & "QtyBackOrd=" & NumToDB(txtQtyBackOrd.Text) & ", "
            strSql = strSql & "QtyShipTot=" & NumToDB(txtQtyShipTot.Text) & ", "
            strSql = strSql & "NextPurch=" & ChkToDB(chkNextPurch.Checked) & ", "
            strSql = strSql & "ESt_Ship_d=" & TxtToDB(txtESt_Ship_d.Text) & ", "
            strSql = strSql & "Ship_d=" & TxtToDB(txtShip_d.Text) & ", "
            strSql = strSql & "Order_d=" & TxtToDB(txtOrder_d.Text) & ", "
            strSql = strSql & "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSql = strSql & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSql = strSql & "Return_d=" & TxtToDB(txtReturn_d.Text) & ", "
            strSql = strSql & "Purch_d=" & TxtToDB(txtPurch_d.Text) & ", "
            strSql = strSql & "Book=" & ChkToDB(chkBook.Checked) & ", "
            strSql = strSql & "Invoice=" & ChkToDB(chkInvoice.Checked) & ", "
            strSql = strSql & "Cost=" & NumToDB(txtCost.Text) & ", "
            strSql = strSql & "QtyInvoiceTot=" & NumToDB(txtQtyInvoiceTot.Text) & ", "
            strSql = strSql & "QtyPurchased=" & NumToDB(txtQtyPurchased.Text) & ", "
            strSql = strSql & "QtyCreditTot=" & NumToDB(txtQtyCreditTot.Text) & ", "
            strSql = strSql & "QtyBackToStock=" & NumToDB(txtQtyBackToStock.Text) & ", "
            strSql = strSql & "QtyBackTot=" & NumToDB(txtQtyBackTot.Text) & ", "
            strSql = strSql & "WhBa_ID=" & IDToDB(cboWhBa.SelectedValue) & ", "
            strSql = strSql & "BereitsBerechnet=" & NumToDB(txtBereitsBerechnet.Text) & " "
            strSql = strSql & "where ID= " & CStr(intID)

            blnReturn = ExecuteSQL(strSql, 30)
        Else
            strSql = "insert into T_Order_Det ( Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Price_Type,Price,sales_memo,Pos,QtyOrder,QtyShiped,QtyBackOrd,QtyShipTot,NextPurch,ESt_Ship_d,Ship_d,Order_d,Comment,Activity,Return_d,Purch_d,Book,Invoice,Cost,QtyInvoiceTot,QtyPurchased,QtyCreditTot,QtyBackToStock,QtyBackTot,WhBa_ID,BereitsBerechnet) values("

            strSql = strSql & IDToDB(intOrdeID) & ", "
            strSql = strSql & IDToDB(intPartID) & ", "
            strSql = strSql & IDToDB(cboWrhs.SelectedValue) & ", "
            strSql = strSql & TxtToDB(txtItemDesc.Text) & ", "
            strSql = strSql & TxtToDB(cboPrice_Type.Text) & ", "
            strSql = strSql & NumToDB(txtPrice.Text) & ", "
            strSql = strSql & TxtToDB(txtsales_memo.Text) & ", "
            strSql = strSql & NumToDB(txtPos.Text) & ", "
            strSql = strSql & NumToDB(txtQtyOrder.Text) & ", "
            strSql = strSql & NumToDB(txtQtyShiped.Text) & ", "
            strSql = strSql & NumToDB(txtQtyBackOrd.Text) & ", "
            strSql = strSql & NumToDB(txtQtyShipTot.Text) & ", "
            strSql = strSql & ChkToDB(chkNextPurch.Checked) & ", "
            strSql = strSql & TxtToDB(txtESt_Ship_d.Text) & ", "
            strSql = strSql & TxtToDB(txtShip_d.Text) & ", "
            strSql = strSql & TxtToDB(txtOrder_d.Text) & ", "
            strSql = strSql & TxtToDB(txtComment.Text) & ", "
            strSql = strSql & TxtToDB(cboActivity.Text) & ", "
            strSql = strSql & TxtToDB(txtReturn_d.Text) & ", "
            strSql = strSql & TxtToDB(txtPurch_d.Text) & ", "
            strSql = strSql & ChkToDB(chkBook.Checked) & ", "
            strSql = strSql & ChkToDB(chkInvoice.Checked) & ", "
            strSql = strSql & NumToDB(txtCost.Text) & ", "
            strSql = strSql & NumToDB(txtQtyInvoiceTot.Text) & ", "
            strSql = strSql & NumToDB(txtQtyPurchased.Text) & ", "
            strSql = strSql & NumToDB(txtQtyCreditTot.Text) & ", "
            strSql = strSql & NumToDB(txtQtyBackToStock.Text) & ", "
            strSql = strSql & NumToDB(txtQtyBackTot.Text) & ", "
            strSql = strSql & IDToDB(cboWhBa.SelectedValue) & ", "
            strSql = strSql & NumToDB(txtBereitsBerechnet.Text) & ") "

            blnReturn = ExecuteSQL(strSql, 30)
            ' The identity just generated by the insert becomes intID, so this form now edits the
            ' stored row.
            If blnReturn Then intID = GetWert("SELECT @@IDENTITY")
        End If

        If blnReturn Then
            Try
                CType(frmListe, frmOrder).FillOrderDet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' True only when the UPDATE or INSERT succeeded; every validation exit returns False.
        Return blnReturn
    End Function
    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmSuche As New frmPartSuchenklein()

        If frmSuche.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Grid columns of the selected search row are taken as 0 part ID, 1 part number, 2
            ' description and 4 Book flag; setting txtPart_n raises TextChanged, which sets
            ' blnChange and runs GetCost.
            intPartID = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 2)
            chkBook.Checked = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 4)
            ' The default stock warehouse is the one on the part's vendor.
            cboWrhs.SelectedValue = CInt(GetWert("Select T_Vendor.Wrhs_ID from T_Vendor inner join T_Part on T_Part.Vend_ID=T_Vendor.ID where T_Part.ID=" & intPartID))
            If Not TypeOf cboPrice_Type.SelectedValue Is DBNull Then
                ' Price follows the currently selected price type; the new price text also
                ' triggers Berechnen via TextChanged.
                txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
            End If
            If Not TypeOf cboWrhs.SelectedValue Is DBNull Then
                txtQtyWarehouse.Text = GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
            Else
                txtQtyWarehouse.Text = "0"
            End If
            Berechnen()
            ' Shows the part's pop-up note, if it has one, once the part is taken over.
            GetPopUp()
        End If
        ' The search dialog is disposed whether it was confirmed or cancelled.
        frmSuche.Dispose()
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        Dim dset As DataSet
        ' Single quotes are doubled so the typed part number can be embedded in the SQL literal.
        dset = GetDataSet("Select * from T_Part where Part_n='" & Replace(txtPart_n.Text, "'", "''") & "'")

        If dset.Tables(0).Rows.Count = 0 Then
            MsgBox("Part: " & txtPart_n.Text & " not found")
            ' Cancelling keeps focus in the part box until a known part number is entered.
            e.Cancel = True
        Else
            intPartID = dset.Tables(0).Rows(0)("ID")
            txtItemDesc.Text = mvs((dset.Tables(0).Rows(0)("ItemDesc")))
            chkBook.Checked = dset.Tables(0).Rows(0)("Book")

            cboWrhs.SelectedValue = CInt(GetWert("Select T_Vendor.Wrhs_ID from T_Vendor inner join T_Part on T_Part.Vend_ID=T_Vendor.ID where T_Part.ID=" & intPartID))

            ' The price is re-derived only after the number was actually edited, so validating an
            ' unchanged part on an existing line keeps the stored price.
            If blnChange And Not TypeOf cboPrice_Type.SelectedValue Is DBNull Then
                txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
                GetPopUp()
                blnChange = False
            End If


            If Not TypeOf cboWrhs.SelectedValue Is DBNull Then
                txtQtyWarehouse.Text = GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
            Else
                txtQtyWarehouse.Text = "0"
            End If

            ' GetCost is repeated here because the TextChanged call ran with the ID of the
            ' previous lookup.
            GetCost()
            Berechnen()
        End If
    End Sub

    Private Sub GetCost()
        ' With stock in any warehouse (sum of Qty above 0), the part's average cost is shown;
        ' otherwise the database function dbo.GetCost supplies the cost.
        If GetWert("select sum(Qty) from T_Warehouse_Part where Part_ID =" & intPartID) > 0 Then
            txtCostEur.Text = GetWert("select AveCost from T_Part where ID =" & intPartID)
        Else
            txtCostEur.Text = GetWert("select dbo.GetCost(" & intPartID & ")")
        End If
    End Sub
    Private Sub txtESt_Ship_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtESt_Ship_d.Validating
        ' Each date box passes its own CancelEventArgs to blnDate, letting that routine cancel the
        ' focus change.
        blnDate(txtESt_Ship_d, e)
    End Sub

    Private Sub txtShip_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtShip_d.Validating
        blnDate(txtShip_d, e)
    End Sub

    Private Sub txtOrder_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOrder_d.Validating
        blnDate(txtOrder_d, e)
    End Sub

    Private Sub txtReturn_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReturn_d.Validating
        blnDate(txtReturn_d, e)
    End Sub

    Private Sub txtPurch_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPurch_d.Validating
        blnDate(txtPurch_d, e)
    End Sub

    Private Sub Berechnen()
        ' No calculation without quantity, price and a part; a lone "-" is skipped because it is
        ' what the user has typed so far when entering a negative price.
        If txtQtyOrder.Text = "" Or txtPrice.Text = "" Or intPartID <= 0 Or txtPrice.Text = "-" Then Exit Sub
        If Not IsNumeric(txtQtyOrder.Text) Or Not IsNumeric(txtPrice.Text) Then Exit Sub
        dblDiscount = GetWert("Select Discount from T_Order where T_Order.ID = " & intOrdeID)
        ' Discount is used as a factor: Discount 0.9 and price 100 give 90; quantity 3 makes the
        ' total 270; with ExRate 1.5 the currency amount is 270 / 1.5 = 180.
        txtInclDisc.Text = dblDiscount * CDbl(txtPrice.Text)
        txtTotal.Text = CDbl(txtInclDisc.Text) * CDbl(txtQtyOrder.Text)
        txtCurrency.Text = CDbl(txtTotal.Text) / GetWert("Select ExRate from T_Order where T_Order.ID = " & intOrdeID)

    End Sub

    Private Sub txtQtyOrder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQtyOrder.TextChanged
        Berechnen()
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
        Berechnen()
    End Sub

    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick
        Dim frm As New frmPart
        frm.MdiParent = Me.MdiParent
        ' Opens the part master for the typed number as a child of the same MDI parent.
        frm.intID = GetWert("Select ID from T_Part where Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'")
        frm.Show()
    End Sub

    Private Sub cboPrice_Type_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrice_Type.SelectedValueChanged
        ' Ignores the change events raised while the combo is bound and filled during load, and
        ' empty selections.
        If TypeOf cboPrice_Type.SelectedValue Is DBNull Or Not blnStart Then Exit Sub
        txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
        Berechnen()

    End Sub

    Private Function PriceType(ByVal Type As String) As Double
        ' Each code reads the matching price column of the current part; "T" gives 0, "H" gives
        ' the fixed 150, and any other code leaves the Double default of 0.
        Select Case Type
            Case "S" 'Sales
                PriceType = GetWert("Select ListPrice from T_Part where T_Part.ID= " & intPartID)
            Case "C" 'Contract
                PriceType = GetWert("Select ContractPrice from T_Part where T_Part.ID= " & intPartID)
            Case "R" 'Repair
                PriceType = GetWert("Select RepairPrice from T_Part where T_Part.ID= " & intPartID)
            Case "X" 'Exchange
                PriceType = GetWert("Select ExchangePrice from T_Part where T_Part.ID= " & intPartID)
            Case "L" 'Loaner
                PriceType = GetWert("Select LoanerPrice from T_Part where T_Part.ID= " & intPartID)
            Case "T" 'Warranty
                PriceType = 0
            Case "H"
                PriceType = 150
        End Select
    End Function

    Private Sub txtPart_n_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.TextChanged
        ' Edits made before loading finishes, such as FillForm filling the box, do not count as a
        ' part change.
        If blnStart Then blnChange = True
        GetCost()
    End Sub

    Private Sub cboWrhs_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWrhs.SelectedValueChanged
        ' Before loading finishes, or with no warehouse selected, stock on hand shows 0.
        If TypeOf cboWrhs.SelectedValue Is DBNull Or Not blnStart Then
            txtQtyWarehouse.Text = "0"
        Else
            txtQtyWarehouse.Text = GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
        End If
    End Sub

    Private Sub GetPopUp()

        ' A NULL pop-up becomes an empty string in SQL, so only parts with real pop-up text show a
        ' message.
        txtPopUp = mvs(GetWert("Select isNull(PopUp,'') as PopUP from T_Part where ID =" & intPartID))
        If txtPopUp = "" Then
            Exit Sub
        Else
            MsgBox("" & txtPopUp, MsgBoxStyle.Information)
        End If
    End Sub
End Class
