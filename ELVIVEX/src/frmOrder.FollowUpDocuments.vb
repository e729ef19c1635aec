' Handlers on the order form that turn the order identified by intID into follow-up records: a
' credit note, a full duplicate order, a purchase order or weekly-order reservation, and order
' lines copied from the other-costs grid. They also open child forms for work and loaner lines.
' Most handlers call SaveData first and stop if it fails, so the SQL that follows reads the order
' as stored. Multi-step writes run inside a basDataAccess transaction: the new header key is read
' with SELECT @@IDENTITY right after the header insert, and each ExecuteSQL result is combined
' into one Boolean that decides commit or rollback. Afterwards the grids are refilled, or the new
' record is opened in a sibling MDI child form.
Imports BriteVan.clsToolBarButton.ToolbarItems
Imports BriteVan.clsComboBox.SQLFillModes
Partial Public Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a credit note header from the order and its machine's invoice address, then one
    ''' credit line for each order line that still has invoiced quantity not yet credited. The
    ''' credited quantity is QtyInvoiceTot - QtyCreditTot, so 5 invoiced and 2 already credited
    ''' gives a line of 3.
    ''' </summary>
    Private Sub btnCreditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreditNote.Click
        Dim frmTypes As frmInvoiceCreditType = New frmInvoiceCreditType
        ' A percentage held as a String; below it is divided by 100, so with 100 the factor is 1.
        ' That factor is written to Abschlag and multiplied into every line price.
        Dim creditAmount As String = 100
        Dim frmCreditNote As frmCredit
        Dim bln As Boolean
        Dim tmpSQL As String
        Dim newID As Integer

        If Not SaveData() Then Exit Sub
        ' Uses the same condition as the detail insert's where clause, so when this count is
        ' non-zero the detail insert below has at least one order line to copy.
        If basDataAccess.GetWert("select count(*) from T_Order_Det where QtyInvoiceTot > QtyCreditTot and Orde_ID = " & intID) = 0 Then
            MsgBox("Nothing to credit!!!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (MsgBox("Do you really want to create a new Credit Note?", MsgBoxStyle.OkCancel, "Credit Note") = MsgBoxResult.Cancel) Then Exit Sub

        ' Both inserts share this transaction, so a failed detail insert also removes the header
        ' row.
        basDataAccess.BeginTransaction()
        tmpSQL = "insert into T_Credit (Adre_ID, Credit_n, Machine_n, Order_n, Order_Type, Activity, Shipping_n, PO, "
        tmpSQL = tmpSQL & "Contact, Rech_d, Print_Rem, InvoiceAdress, Payment, Others, Tax,Vat_Num, Abschlag, Currency) "
        tmpSQL = tmpSQL & "select T_Machine.Invo_ID, "
        tmpSQL = tmpSQL & "'Non booked', "
        tmpSQL = tmpSQL & "T_Machine.Machine_n, "
        tmpSQL = tmpSQL & "T_Order.Order_n, "
        tmpSQL = tmpSQL & "T_Order.Order_type, "
        tmpSQL = tmpSQL & "T_Order.Activity, "
        tmpSQL = tmpSQL & "'', "                    'Shipping_n muss beim Buchen als Rechnung_n neu aufgebaut werden. Splitten der Rechnung 1. Teil.. 1.2... Bedeutung.
        tmpSQL = tmpSQL & "T_Order.PO, "
        tmpSQL = tmpSQL & "T_Order.Contact, "
        tmpSQL = tmpSQL & "GetDate(), "
        tmpSQL = tmpSQL & "T_Order.Print_Rem, "
        tmpSQL = tmpSQL & "dbo.GetAdreText(T_Machine.Invo_ID), "
        tmpSQL = tmpSQL & "T_Order.Payment, "
        tmpSQL = tmpSQL & "T_Order.Others, "
        tmpSQL = tmpSQL & "T_Order.Tax, "
        tmpSQL = tmpSQL & "T_Order.Vat_Num, "
        ' The factor is concatenated into the SQL as text, so the header gets the literal value 1
        ' with the current setting.
        tmpSQL = tmpSQL & creditAmount / 100 & ","
        tmpSQL = tmpSQL & "T_Order.Currency "
        tmpSQL = tmpSQL & "from T_Order "
        tmpSQL = tmpSQL & "inner join T_Machine on T_Order.Mach_ID = T_Machine.ID "
        tmpSQL = tmpSQL & "where T_Order.ID = " & Me.intID
        bln = basDataAccess.ExecuteSQL(tmpSQL)

        ' Read immediately after the header insert and inside the same transaction; it becomes
        ' Cred_ID for every credit line.
        newID = basDataAccess.GetWert("SELECT @@IDENTITY")

        tmpSQL = "insert into T_Credit_Det (Cred_ID, ODet_ID, Activity, Qty, Item_n, ItemDesc, Price, Pos, Customtarifnr) "
        tmpSQL = tmpSQL & "select " & newID & ", "
        tmpSQL = tmpSQL & "T_Order_Det.ID, "
        tmpSQL = tmpSQL & "T_Order_Det.Activity, "
        tmpSQL = tmpSQL & "T_Order_Det.QtyInvoiceTot - T_Order_Det.QtyCreditTot, "
        tmpSQL = tmpSQL & "T_Part.Part_n, "
        tmpSQL = tmpSQL & "T_Order_Det.ItemDesc, "
        ' Credit lines carry negative prices scaled by the order discount and the credit factor;
        ' price 200, Discount 0.9 and factor 1 give -180.
        tmpSQL = tmpSQL & "-T_Order_Det.Price * T_Order.Discount *" & creditAmount / 100 & ", "
        tmpSQL = tmpSQL & "T_Order_Det.Pos, "
        tmpSQL = tmpSQL & "T_Part.Custtarif_n "
        tmpSQL = tmpSQL & "from T_Order_Det  "
        tmpSQL = tmpSQL & "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID "
        tmpSQL = tmpSQL & "inner join T_Order on T_Order_Det.Orde_ID = T_Order.ID "
        tmpSQL = tmpSQL & "where T_Order_Det.QtyInvoiceTot > T_Order_Det.QtyCreditTot "
        tmpSQL = tmpSQL & "and Orde_ID = " & Me.intID

        bln = bln And basDataAccess.ExecuteSQL(tmpSQL)

        ' The credit note form is opened only after a successful commit, pointing at the new
        ' header ID.
        If bln Then
            basDataAccess.CommitTransaction()
            frmCreditNote = New frmCredit
            frmCreditNote.MdiParent = Me.MdiParent
            frmCreditNote.intID = newID
            frmCreditNote.Show()
        Else
            basDataAccess.RollbackTransaction()
        End If

    End Sub

    ''' <summary>
    ''' Copies the order header under a fresh number from strGetNewNum, with Datein_d set to the
    ''' current date, then copies every row of T_Order_Det, T_Order_Det_XL and T_Order_Det_Work onto
    ''' the new order ID. Running totals such as QtyInvoiceTot, QtyCreditTot and QtyPurchased are
    ''' copied unchanged.
    ''' </summary>
    Private Sub btnDupl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDupl.Click
        Dim bln As Boolean
        Dim frmOrder As New frmOrder
        Dim tmpSQL As String
        Dim newID As Integer
        Dim newOrderNr As String

        If Not SaveData() Then Exit Sub

        basDataAccess.BeginTransaction()
        ' The new number is taken after the transaction has begun; it is not reused if the
        ' transaction rolls back.
        newOrderNr = strGetNewNum()

        tmpSQL = "insert into T_Order (Order_n, Mach_ID, Activity, Order_type, Quote_n, Contact, Respeng, Backupeng, Repsale, PO, Problem, OpenIssue, Termin_d, Dateout_d, Datein_d, PRIORITY, Currency, ExRate, DeliTime, Shipping, Prices, Payment, Validity, STATUS, DT, Others, Print_Rem, VAT_Num, Tax, Discount, ProdLine, OrderAdress, SONumber, SalesDok, Abschlag, SYSTEM) "
        tmpSQL = tmpSQL & "select '" & newOrderNr & "', Mach_ID, Activity, Order_type, Quote_n, Contact, Respeng, Backupeng, Repsale, PO, Problem, OpenIssue, Termin_d, Dateout_d, GETDATE(), PRIORITY, Currency, ExRate, DeliTime, Shipping, Prices, Payment, Validity, STATUS, DT, Others, Print_Rem, VAT_Num, Tax, Discount, ProdLine, OrderAdress, SONumber, SalesDok, Abschlag, SYSTEM  "
        tmpSQL = tmpSQL & "from T_Order "
        tmpSQL = tmpSQL & "where T_Order.ID = " & Me.intID

        bln = basDataAccess.ExecuteSQL(tmpSQL)

        ' The new order's key, used as Orde_ID in all three detail copies below.
        newID = basDataAccess.GetWert("SELECT @@IDENTITY")

        tmpSQL = "insert into T_Order_Det (Orde_ID, Work_ID, Part_ID, Wrhs_ID, ItemDesc, Price_Type, Price, sales_memo, Pos, QtyOrder, QtyShiped, QtyBackOrd, QtyShipTot, NextPurch, ESt_Ship_d, Ship_d, Order_d, Comment, Activity, Return_d, Purch_d,Book, Invoice, Cost, QtyInvoiceTot, QtyPurchased, QtyCreditTot, BereitsBerechnet) "
        tmpSQL = tmpSQL & "select " & newID & ", Work_ID, Part_ID, Wrhs_ID, ItemDesc, Price_Type, Price, sales_memo, Pos, QtyOrder, QtyShiped, QtyBackOrd, QtyShipTot, NextPurch, ESt_Ship_d, Ship_d, Order_d, Comment, Activity, Return_d,Purch_d, Book, Invoice, Cost, QtyInvoiceTot, QtyPurchased, QtyCreditTot, BereitsBerechnet "
        tmpSQL = tmpSQL & "from T_Order_Det "
        tmpSQL = tmpSQL & "where T_Order_Det.Orde_ID = " & Me.intID

        bln = bln And basDataAccess.ExecuteSQL(tmpSQL)

        tmpSQL = "insert into T_Order_Det_XL (Orde_ID, Loan_n, Activity, Part_n, ItemDesc, SN, SNRet, Price, Price_type, Delivery_d, Return_d, Comment, USReturn_d, Purch_d, Booked, Book, ProdLine, ReceiveInstruction, SE_Comment) "
        tmpSQL = tmpSQL & "select " & newID & ", Loan_n, Activity, Part_n, ItemDesc, SN, SNRet, Price, Price_type, Delivery_d, Return_d, Comment, USReturn_d, Purch_d, Booked, Book, ProdLine, ReceiveInstruction, SE_Comment "
        tmpSQL = tmpSQL & "from T_Order_Det_XL "
        tmpSQL = tmpSQL & "where T_Order_Det_XL.Orde_ID = " & Me.intID

        bln = bln And basDataAccess.ExecuteSQL(tmpSQL)

        tmpSQL = "insert into T_Order_Det_Work ( Orde_ID,Part_ID,PO_n,SN,ItemDesc,datein_d,dateout_d,datestart_d,Problem,Solution,Activity,DT,Priority_WD,Respeng,fromCust_d,toCust_d,OEM_Repair,OEM_Ref,OEM_Qty,OEM_in_d,OEM_out_d,ProdLine,Status,Event,Action,PORef) "
        tmpSQL = tmpSQL & "select " & newID & ", Part_ID,PO_n,SN,ItemDesc,datein_d,dateout_d,datestart_d,Problem,Solution,Activity,DT,Priority_WD,Respeng,fromCust_d,toCust_d,OEM_Repair,OEM_Ref,OEM_Qty,OEM_in_d,OEM_out_d,ProdLine,Status,Event,Action,PORef "
        tmpSQL = tmpSQL & "from T_Order_Det_Work "
        tmpSQL = tmpSQL & "where T_Order_Det_Work.Orde_ID = " & Me.intID

        bln = bln And basDataAccess.ExecuteSQL(tmpSQL)

        ' On rollback the handler returns, so the frmOrder instance created at the top is never
        ' shown.
        If bln Then
            basDataAccess.CommitTransaction()
        Else
            basDataAccess.RollbackTransaction()
            Exit Sub
        End If

        frmOrder.MdiParent = Me.MdiParent
        frmOrder.intID = newID
        frmOrder.Show()

    End Sub

    ''' <summary>
    ''' Refuses to continue while the discount field is empty, saves the order, then opens the
    ''' work-line form for this order with frmListe pointing back to this form.
    ''' </summary>
    Private Sub btnWOrdNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWOrdNeu.Click
        Dim frmWork As frmOrderDetWork
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If
        If Not SaveData() Then Exit Sub
        frmWork = New frmOrderDetWork
        frmWork.MdiParent = Me.MdiParent
        frmWork.intOrderID = Me.intID
        frmWork.frmListe = Me
        frmWork.Show()
        ' This form's Datein_d is set to today after SaveData has run, so that change is not part
        ' of the save above.
        txtDatein_d.Text = Date.Today
        ' Activity, product line and responsible engineer are carried over to the new work line
        ' from this order's combos.
        frmWork.cboActivity.SelectedValue = cboActivity.SelectedValue
        frmWork.cboProdLine.SelectedValue = Me.cboProdLine.SelectedValue
        frmWork.cboRespeng.SelectedValue = Me.cboRespeng.SelectedValue
    End Sub

    Private Sub btnXLNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLNeu.Click
        Dim frmXL As frmOrderDetXL
        If Not SaveData() Then Exit Sub
        frmXL = New frmOrderDetXL
        frmXL.MdiParent = Me.MdiParent
        frmXL.intOrderID = Me.intID
        frmXL.frmListe = Me
        ' The activity combo can hold DBNull, which is passed on as an empty string rather than
        ' assigned to txtAct.
        If TypeOf cboActivity.SelectedValue Is System.DBNull Then
            frmXL.txtAct = ""
        Else
            frmXL.txtAct = cboActivity.SelectedValue
        End If
        frmXL.intMachID = Me.intMachID
        frmXL.Show()
    End Sub

    Private Sub btnXLLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLLoeschen.Click

        ' A negative row index means the loaner grid has no current row.
        If grdLoaner.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Grid column 0 holds the T_Order_Det_XL ID. A line with any Delivery_d value is kept;
        ' only undelivered loaners are deleted.
        If basDataAccess.GetWert("select Delivery_d from T_Order_Det_XL where ID = " & CInt(Me.grdLoaner(Me.grdLoaner.CurrentRowIndex, 0))) <> "" Then
            MsgBox("Loaner was allready delivered. Delete is not possible.")
        Else
            Call basDataAccess.ExecuteSQL("Delete from T_Order_Det_XL where ID = " & CInt(Me.grdLoaner(Me.grdLoaner.CurrentRowIndex, 0)))
        End If
        ' The loaner grid is refilled whether or not anything was deleted.
        Call FillLoanerDet()
    End Sub

    Private Sub btnDiemLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiemLoeschen.Click
        If grdDiem.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Other-cost lines are deleted without any state check, unlike loaner lines.
        Call basDataAccess.ExecuteSQL("Delete from T_Order_Det_Other where ID = " & CInt(Me.grdDiem(Me.grdDiem.CurrentRowIndex, 0)))
        Call FillPerDiem()
    End Sub

    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
        ' The exchange rate is copied only once blnLoadDone is set; the second column of the
        ' selected currency row supplies the rate.
        If blnLoadDone Then
            Me.txtExRate.Text = Me.cboCurrency.SelectedItem(1)
        End If
    End Sub

    Private Sub btnSalesDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesDok.Click
        ' Only the chosen file path is stored in txtSalesDok; the file itself is not read.
        dlgOpen.Title = "Neues Dokument auswählen"
        If Me.dlgOpen.ShowDialog = DialogResult.OK Then
            Me.txtSalesDok.Text = Me.dlgOpen.FileName
        End If
    End Sub

    ''' <summary>
    ''' Walks every row of the other-costs grid and transfers rows whose column 9 flag is set and
    ''' whose column 8 is False into T_Order_Det. Column 2 selects the behaviour: SP rows merge into
    ''' an existing matching order line, and FL rows always become a new line. New lines are
    ''' inserted with Pos 0 and renumbered afterwards.
    ''' </summary>
    Private Sub btnTranferToOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranferToOrder.Click
        Dim lngOPDet As Integer
        Dim i As Integer = 0
        Dim partID As Integer
        Dim newDetID As Integer
        Dim updateSQL As String
        Dim bln As Boolean
        Dim minID As Integer
        Dim maxPos As Integer

        For i = i To Me.grdDiem.DataSource.Tables(0).Rows.Count - 1
            If Me.grdDiem.Item(i, 9) Then
                'Part_n SP
                If Me.grdDiem.Item(i, 2) = "SP" And Me.grdDiem.Item(i, 8) = False Then
                    ' The part is looked up by the column 2 value itself, so in this branch it is
                    ' the part whose Part_n is SP.
                    partID = GetWert("select ID from T_Part where Part_n = '" & Me.grdDiem.Item(i, 2) & "'")
                    'insert in T_Order_Det
                    lngOPDet = GetWert("select ID from T_Order_Det where Part_ID = " & partID & " and Activity='" & Replace(Me.grdDiem.Item(i, 4) & "", "'", "''") & "' and Price = " & NumToDB(Me.grdDiem.Item(i, 6)) & " and Orde_ID = " & Me.intID)
                    ' Values below 1 are treated as no matching order line, so a new line is
                    ' inserted from the T_Order_Det_Other row.
                    If lngOPDet < 1 Then
                        updateSQL = "insert into T_Order_Det (Orde_ID,Part_ID,ItemDesc,Price_Type,Price,QtyOrder,Order_d,Comment,Activity,Pos,book) "
                        updateSQL = updateSQL & "Select Orde_ID,Part_ID,ItemDesc,'S' as Price_Type,Price,Qty,Date_d,Comment,Activity,0,0 "
                        updateSQL = updateSQL & "from T_Order_Det_Other "
                        ' CopiedToOrder = 0 in the select makes the insert copy nothing for a
                        ' source row that has already been transferred.
                        updateSQL = updateSQL & "where T_Order_Det_Other.CopiedToOrder = 0 And ID = " & CInt(Me.grdDiem.Item(i, 0))
                        bln = ExecuteSQL(updateSQL)
                        lngOPDet = GetWert("SELECT @@IDENTITY")
                    Else
                        ' An existing matching line only has its QtyOrder increased by the grid's
                        ' column 5 quantity.
                        updateSQL = "update T_Order_Det set QtyOrder = QtyOrder + " & NumToDB(Me.grdDiem.Item(i, 5)) & " where ID = " & lngOPDet
                        bln = ExecuteSQL(updateSQL)
                    End If
                ElseIf Me.grdDiem.Item(i, 2) = "FL" And Me.grdDiem.Item(i, 8) = False Then
                    updateSQL = "insert into T_Order_Det (Orde_ID,Part_ID,ItemDesc,Price_Type,Price,QtyOrder,Order_d,Comment,Activity,Pos,book) "
                    updateSQL = updateSQL & "Select Orde_ID,Part_ID,ItemDesc,'S' as Price_Type,Price,Qty,Date_d,Comment,Activity,0,0 "
                    updateSQL = updateSQL & "from T_Order_Det_Other "
                    updateSQL = updateSQL & "where T_Order_Det_Other.CopiedToOrder = 0 And ID = " & CInt(Me.grdDiem.Item(i, 0))
                    bln = ExecuteSQL(updateSQL)
                    newDetID = GetWert("SELECT @@IDENTITY")
                End If
                ' After a successful insert or update, Pos-0 lines are renumbered after the
                ' current maximum: pos = ID + maxPos + 1 - minID. With maxPos 5 and new IDs 120
                ' and 121, minID is 120 and the lines get Pos 6 and 7.
                If bln Then
                    minID = GetWert("select min(ID) from T_Order_Det where pos=0 and Orde_ID = " & Me.intID)
                    maxPos = GetWert("select max(Pos) from T_Order_Det where Orde_ID = " & Me.intID)
                    updateSQL = "update T_Order_Det set pos = ID+" & maxPos & "+1-" & minID & " where pos=0 and Orde_ID = " & Me.intID
                    ExecuteSQL(updateSQL)
                    updateSQL = "Update T_Order_Det_Other set "
                    ' Marks the source row as transferred, so later runs skip it through the
                    ' CopiedToOrder = 0 filters.
                    updateSQL = updateSQL & "CopiedToOrder=" & ChkToDB(True) & " "
                    updateSQL = updateSQL & "where CopiedToOrder = 0 AND ID= " & CInt(Me.grdDiem.Item(i, 0))
                    ExecuteSQL(updateSQL)
                    ' Reset so the next grid row is renumbered and marked only after its own
                    ' statement succeeds.
                    bln = False
                End If
            End If
        Next

        ' Both grids are refilled so the new order lines and the changed transfer flags show up.
        Call FillOrderDet()
        Call FillPerDiem()

    End Sub

    ''' <summary>
    ''' Purchases the parts on the selected order lines. Yes creates a purchase order with its lines
    ''' and opens it; No stores reservations for the weekly order; Cancel writes nothing. Lines
    ''' whose parts are marked SlowMover need an extra confirmation first.
    ''' </summary>
    Private Sub btnPurchaseParts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchaseParts.Click
        Dim tmpSQL As String, bn As Boolean
        Dim VendorID As Integer, PurchID As Integer
        Dim purchnum As String
        Dim frmPurch As frmPurchase, strSql As String, maxPos As Integer
        Dim minID As Integer
        Dim msgRes As MsgBoxResult
        Dim SlowMovers As String
        Dim strPCODel As String, strPCOInv As String

        ' The grid must have a current row, because the vendor is taken from it.
        If Me.grdListe.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If

        Dim strPurchaser As String = strGetUserName()

        ' A purchase number is drawn before any confirmation, including when the user later
        ' cancels.
        purchnum = strGetNewNum()

        ' Parameter values used as the purchase order's delivery and invoice addresses.
        strPCODel = basDataAccess.strGetParameter("Deli")
        strPCOInv = basDataAccess.strGetParameter("Invo")

        ' The header vendor comes from the part on the current row only; every selected row is
        ' still included in the detail insert.
        VendorID = GetWert("Select Vend_ID From T_Order_Det Inner Join T_Part on (T_Order_Det.Part_ID = T_Part.ID) where T_Order_Det.ID = " & CInt(Me.grdListe(Me.grdListe.CurrentRowIndex, 0)))
        If Not SaveData() Then Exit Sub

        SlowMovers = ""

        For i As Integer = 0 To Me.grdListe.DataSource.Tables(0).Rows.Count - 1
            If Me.grdListe.IsSelected(i) Then
                'Prüfung ob SlowMover
                If basDataAccess.GetWert("Select SlowMover from T_Part where T_Part.Part_n = '" & Replace(Me.grdListe(i, 2) & "", "'", "''") & "'") = True Then
                    SlowMovers = SlowMovers & Me.grdListe(i, 2) & ","
                End If
            End If
        Next
        If SlowMovers <> "" Then
            ' Substring drops the final comma before the list is shown.
            If MsgBox("Attention ! Items: " & "'" & SlowMovers.Substring(0, SlowMovers.Length - 1) & "' are SlowMovers! Do you really want to order these Items?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        ' Yes, No and Cancel choose between ordering now, reserving for the weekly order, and
        ' doing nothing.
        msgRes = MsgBox("Order now?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Order now or reserve for weekly Order?")

        If msgRes = MsgBoxResult.Yes Then  'Transaction beginnen
            basDataAccess.BeginTransaction()

            tmpSQL = "insert into T_Purch (Purch_n, Vend_ID, Purch_type, Date_d, Purchased, Finished, Adress, Deli_Adress, Inv_Adress, Contact, DeliveryDate, Other, ExRate, Currency, Print_Rem)"
            ' The contact is the current user, and the exchange rate comes from T_Currency through
            ' the vendor's currency. The inner join means a vendor whose currency has no
            ' T_Currency row yields no header row.
            tmpSQL = tmpSQL & "select '" & purchnum & "'," & VendorID & ",'PCU',GETDATE(),0,0,dbo.GetAdreText(T_Vendor.Adre_ID),'" & Replace(strPCODel, "'", "''") & "','" & Replace(strPCOInv, "'", "''") & "','" & Replace(strPurchaser, "'", "''") & "','','',T_Currency.ExRate,T_Vendor.Currency,'' "
            tmpSQL = tmpSQL & "from T_Order,T_Vendor,T_Currency "
            tmpSQL = tmpSQL & "where T_Order.ID = " & Me.intID
            tmpSQL = tmpSQL & " and  T_Vendor.ID = " & VendorID
            tmpSQL = tmpSQL & " and  T_Vendor.Currency = T_Currency.Currency "
            bn = basDataAccess.ExecuteSQL(tmpSQL)
            PurchID = basDataAccess.GetWert("SELECT @@IDENTITY")

            tmpSQL = "insert into T_Purch_Det (Purch_ID,Wrhs_ID,Qty,Item_n,ItemDesc,Order_n,Order_type,Qty_Rec,Qty_Rec_Tot,Cost,Cost_Purch,Pos,Sales_Memo,Rec_Rem,Discount,Machine_n)"
            ' Every selected line is inserted with Pos 1, cost from T_Part.CostFC and the discount
            ' of the part's own vendor.
            tmpSQL = tmpSQL & "select " & PurchID & ",T_Order_Det.Wrhs_ID,T_Order_Det.QtyOrder,T_Part.Part_n,T_Order_Det.ItemDesc,Order_n,T_Order.Order_Type,0,0,T_Part.CostFC,T_Part.CostFC,1,'','',T_Vendor.Discount,Machine_n "
            tmpSQL = tmpSQL & "From T_Order_Det "
            tmpSQL = tmpSQL & "Inner Join T_Part on (T_Part.ID = T_Order_Det.Part_ID) "
            tmpSQL = tmpSQL & "Inner Join T_Order on (T_Order.ID = T_Order_Det.Orde_ID) "
            tmpSQL = tmpSQL & "Inner Join T_Vendor on (T_Vendor.ID = T_Part.Vend_ID) "
            tmpSQL = tmpSQL & "Inner Join T_Machine on (T_Order.Mach_ID = T_Machine.ID) "
            ' strGetSelID(0) supplies the IDs of the selected grid rows as a comma-separated list
            ' for the IN clause.
            tmpSQL = tmpSQL & "where T_Order_Det.Id in " & "(" & grdListe.strGetSelID(0) & ")"
            bn = bn And basDataAccess.ExecuteSQL(tmpSQL)

            minID = GetWert("select min(ID) from T_Purch_Det where pos=1 and Purch_ID = " & PurchID)
            maxPos = GetWert("select max(Pos) from T_Purch_Det where Purch_ID = " & PurchID)
            ' Renumbers the Pos-1 lines as pos = ID + maxPos - minID; with all lines at Pos 1 and
            ' IDs 300 to 302 this gives 1, 2 and 3.
            strSql = "update T_Purch_Det set pos = ID+" & maxPos & "-" & minID & " where pos=1 and Purch_ID = " & PurchID
            bn = bn And ExecuteSQL(strSql)

            tmpSQL = "Update T_Order_Det set "
            ' QtyPurchased grows by one per selected line, independent of the ordered quantity.
            tmpSQL = tmpSQL & "QtyPurchased= QtyPurchased + 1 "
            tmpSQL = tmpSQL & "where ID in " & "(" & grdListe.strGetSelID(0) & ")"
            bn = bn And basDataAccess.ExecuteSQL(tmpSQL)

            If bn Then
                ' The purchase form is opened only after the commit, with strType PCU matching
                ' Purch_type in the header.
                basDataAccess.CommitTransaction()
                'Frmauftrag aufrufen   
                frmPurch = New frmPurchase
                frmPurch.MdiParent = Me.MdiParent
                frmPurch.intID = PurchID
                frmPurch.strType = "PCU"
                frmPurch.Show()
            Else
                basDataAccess.RollbackTransaction()
            End If
        ElseIf msgRes = MsgBoxResult.No Then
            ' The reservation path writes one T_PurchCustOrd row per selected line, using the
            ' vendor of each line's part, and opens no form.
            basDataAccess.BeginTransaction()
            tmpSQL = "insert into T_PurchCustOrd (Vend_ID, Part_ID, Wrhs_ID, Qty, Ref_n, Ref_type,Machine_n) "
            tmpSQL = tmpSQL & "select T_Part.Vend_ID,Part_ID,T_Order_Det.Wrhs_ID, T_Order_Det.QtyOrder, Order_n , T_Order.Order_Type,Machine_n "
            tmpSQL = tmpSQL & "From T_Order_Det "
            tmpSQL = tmpSQL & "Inner Join T_Part on (T_Part.ID = T_Order_Det.Part_ID) "
            tmpSQL = tmpSQL & "Inner Join T_Order on (T_Order.ID = T_Order_Det.Orde_ID) "
            tmpSQL = tmpSQL & "Inner Join T_Machine on (T_Order.Mach_ID = T_Machine.ID) "
            tmpSQL = tmpSQL & "where T_Order_Det.ID in " & "(" & grdListe.strGetSelID(0) & ")"
            bn = basDataAccess.ExecuteSQL(tmpSQL)

            tmpSQL = "Update T_Order_Det set "
            tmpSQL = tmpSQL & "QtyPurchased= QtyPurchased + 1 "
            tmpSQL = tmpSQL & "where ID in " & "(" & grdListe.strGetSelID(0) & ")"
            bn = bn And basDataAccess.ExecuteSQL(tmpSQL)

            ' Both the reservation rows and the QtyPurchased increments are committed only if both
            ' statements succeed.
            If bn Then basDataAccess.CommitTransaction() Else basDataAccess.RollbackTransaction()

        End If

    End Sub

End Class
