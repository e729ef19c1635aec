' The partial frmOrder form loads an order into its controls, books order lines back to stock
' through a new credit delivery note, creates work-order lines from a machine's level 1 parts, and
' lists and edits the machine's status history. frmOrder_Shown fills the combos, then either loads
' the order given by intID or sets defaults for a new one, fills the grids and calls
' CheckOrderType before it sets blnLoadDone. intID, intMachID and intAdreID are form state shared
' by these handlers. All database work goes through basDataAccess with SQL built by string
' concatenation. The back-to-stock and work-order buttons stop unless SaveData returns True, so
' they work on the stored order.
Imports System.Data.SqlClient
Imports BriteVan

Partial Public Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one T_Deli head and its T_Deli_Det lines from the order lines with QtyBackToStock
    ''' &gt; 0 and Book = 1, then, on Yes, adds those quantities back to warehouse stock. Every
    ''' write after BeginTransaction is ANDed into myWork, so a single failed statement or a missing
    ''' average cost rolls the whole booking back.
    ''' </summary>
    Private Sub btnBackToStock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackToStock.Click
        ' Success flag for all writes. It starts with the head insert's result and is only ever
        ' ANDed or set to False after that.
        Dim myWork  As Boolean
        Dim datOrder  As New DataSet("Order_Det")
        Dim frmDeli As New frmDeli

        If SaveData() = False Then
            'Data not Valid or not able to save
            Exit Sub
        End If

        If grdListe.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If

        'check if there is something to book back to stock
        If basDataAccess.GetWert("select count(*) from T_Order_Det where Orde_ID = " & intID & " and QtyBackToStock > 0 and Book = 1") = 0 Then
            ' Reached when the count is 0, meaning no line is both marked for booking and has a
            ' positive return quantity.
            MsgBox("No Order Details to book back to Stock!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim intReturnID As Integer
        Dim lngAnswer As MsgBoxResult

        ' Yes writes the note with bins and books stock. No writes the note without bins or stock
        ' changes. Cancel leaves before any transaction is opened.
        lngAnswer = MsgBox("Do you really want to create a new Delivery Note and book the Parts back to Stock?" & vbCr & _
                           "Yes      = Print and book" & vbCr & _
                           "No       = Print no booking" & vbCr & _
                           "Cancel = Do nothing", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, _
                           "New Credit-Delivery Note and Warehouse booking")

        If lngAnswer = MsgBoxResult.Cancel Then Exit Sub

        ' From here to the commit or rollback there is no early exit, so the transaction is always
        ' closed.
        basDataAccess.BeginTransaction()

        '**************************************************************************

        ' insert deli head

        Dim strSQL As String

        ' The head takes customer and land from the order's machine and takes reference, currency,
        ' prices and tax data from the order itself.
        strSQL = "insert into T_Deli (Adre_ID, Land_ID, Deli_n, Machine_n, Ref_n, Ref_Type, Activity, Contact, PO_Ref, ShipAdress, Freighter, ShipCosts, Print_Rem, Priority, Currency, ExRate, VAT, Tax) "

        ' The cross join computes the next delivery number as the highest Deli_n plus one, or 1
        ' when T_Deli is empty; for example, a maximum of 1041 gives 1042. PO is cut to its first
        ' 50 characters.
        strSQL = strSQL & "select T_Machine.Adre_ID, " & _
                    "T_Machine.Land_ID, " & _
                    "Deli.Deli_n, " & _
                    "T_Machine.Machine_n, " & _
                    "T_Order.Order_n, " & _
                    "T_Order.Order_type, " & _
                    "T_Order.Activity, " & _
                    "T_Order.Contact, " & _
                    "substring(T_Order.PO,1,50), " & _
                    "dbo.GetAdreText(T_Machine.Deli_ID), " & _
                    "T_Order.Shipping, " & _
                    "T_Order.Prices, " & _
                    "T_Order.Print_Rem, " & _
                    "T_Order.Priority, " & _
                    "T_Order.Currency, " & _
                    "T_Order.ExRate, " & _
                    "T_Order.VAT_num, " & _
                    "T_Order.Tax " & _
                    "from T_Order " & _
                    "inner join T_Machine on T_Order.Mach_ID = T_Machine.ID " & _
                    "cross join (select isnull(max(Deli_n), 0) + 1 as Deli_n from T_Deli) as Deli "

        strSQL = strSQL & "where T_Order.ID = " & intID

        myWork = basDataAccess.ExecuteSQL(strSQL, 30)

        'insert deli det

        intReturnID = basDataAccess.GetWert("SELECT @@IDENTITY")

        ' intReturnID is the T_Deli ID read just above through @@IDENTITY, the last identity value
        ' of this session, and it links every detail row to the new head.
        strSQL = "insert into T_Deli_Det (Deli_ID, Pos, Item_n, ItemDesc, Bin, QtyOrder, QtyShiped, QtyBackOrd, Price, Cost,AveCost, Activity, Netweight, CountryOrigin, Custtarif_n, QtyCredit, Warehouse) "

        strSQL = strSQL & "select " & intReturnID & ", " & _
                    "T_Order_Det.Pos, " & _
                    "T_Part.Part_n, " & _
                    "T_Order_Det.ItemDesc, "

        ' On Yes the bin comes from T_Warehouse_Part, which is joined only in that case. On No the
        ' bin is null.
        If lngAnswer = MsgBoxResult.Yes Then
            strSQL = strSQL & "T_Warehouse_Part.Bin, "
        Else
            strSQL = strSQL & "null, "
        End If

        ' QtyShiped gets the negated return quantity, so returning 3 units records -3 shipped. The
        ' price is multiplied by the order discount factor; for example, 100 at a discount of 0.9
        ' becomes 90.
        strSQL = strSQL & "T_Order_Det.QtyOrder, " & _
                    "- T_Order_Det.QtyBackToStock, " & _
                    "T_Order_Det.QtyBackOrd, " & _
                    "T_Order_Det.Price * T_Order.Discount, " & _
                    "T_Order_Det.Cost, " & _
                    "T_Part.AveCost, " & _
                    "T_Order_Det.Activity, " & _
                    "T_Part.Netweight, " & _
                    "T_Part.CountryOrigin, " & _
                    "T_Part.Custtarif_n, " & _
                    "T_Order_Det.QtyCreditTot, " & _
                    "T_Warehouse.Warehouse " & _
                    "from T_Order_Det  " & _
                    "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID " & _
                    "inner join T_Order on T_Order_Det.Orde_ID = T_Order.ID " & _
                    "inner join T_Warehouse on T_Order_Det.WhBa_ID = T_Warehouse.ID "

        ' This join exists only when booking. A part with no T_Warehouse_Part row for its
        ' warehouse is then left off the note, and the stock loop and final update skip it too.
        If lngAnswer = MsgBoxResult.Yes Then
            strSQL = strSQL & "inner join T_Warehouse_Part on T_Order_Det.Part_ID = T_Warehouse_Part.Part_ID and T_Order_Det.WhBa_ID = T_Warehouse_Part.Wrhs_ID "
        End If

        strSQL = strSQL & "where T_Order_Det.QtyBackToStock > 0 " & _
                   "and T_Order_Det.Book = 1 " & _
                   "and Orde_ID = " & intID

        myWork = myWork And basDataAccess.ExecuteSQL(strSQL, 30)

        ' Rereads the same lines to fix the average cost of each part on the new note.
        strSQL = "select T_Order_Det.ID, T_Order_Det.Part_ID, T_Order_Det.QtyBackToStock, T_Part.Part_n, T_Order.Order_n  " & _
                    "from T_Order_Det " & _
                    "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID " & _
                    "inner join T_Order on T_Order_Det.Orde_ID = T_Order.ID " & _
                    "where T_Order_Det.QtyBackToStock > 0 " & _
                    "and T_Order_Det.Book = 1 " & _
                    "and T_Order_Det.Orde_ID = " & intID

        datOrder = basDataAccess.GetDataSet(strSQL)
        Dim dblAveCost As Double
        Dim dr As DataRow
        For Each dr In datOrder.Tables(0).Rows

            ' Looks for delivery lines with positive shipments of this part under this order
            ' number. The query sorts them by Date_d descending, so the latest delivery comes
            ' first.
            dblAveCost = basDataAccess.GetWert("Select AveCost from T_Deli_Det inner join T_Deli on T_Deli.ID = T_Deli_Det.Deli_ID where ref_n=" & TxtToDB(dr("Order_n")) & " and Item_n=" & TxtToDB(dr("Part_n")) & " and QtyShiped>0 order by Date_d desc")
            ' When more than one such delivery line exists, the user confirms or overrides the
            ' cost in an InputBox prefilled with it. mvn turns the answer into a number.
            If basDataAccess.GetWert("Select count(*) from T_Deli_Det inner join T_Deli on T_Deli.ID = T_Deli_Det.Deli_ID where ref_n=" & TxtToDB(dr("Order_n")) & " and Item_n=" & TxtToDB(dr("Part_n")) & " and QtyShiped>0 ") > 1 Then
                dblAveCost = mvn(InputBox("There are more then one Delivery with this Part and Related order. Please check AveCost.", "Multiple Deliveries", dblAveCost))
            End If

            ' A cost of zero or less sets myWork to False, which rolls the transaction back at the
            ' end. The update matches on Deli_ID and Item_n, so every note line of that part gets
            ' the same cost.
            If dblAveCost > 0 Then
                myWork = myWork And basDataAccess.ExecuteSQL("update T_Deli_Det set AveCost=" & NumToDB(dblAveCost) & " where Deli_ID=" & intReturnID & " and Item_n=" & TxtToDB(dr("Part_n")) & "", 30)
            Else
                myWork = False
            End If

        Next

        ' update warehouse

        If lngAnswer = MsgBoxResult.Yes Then
            ' Uses the same filter and T_Warehouse_Part join as the Yes detail insert, so stock
            ' rises only for lines that appear on the note.
            strSQL = "select T_Order_Det.ID, T_Order_Det.Part_ID, T_Order_Det.QtyBackToStock, T_Part.Part_n, T_Warehouse.ID as Wrhs_ID, T_Warehouse.Warehouse " & _
                        "from T_Order_Det " & _
                        "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID " & _
                        "inner join T_Warehouse on T_Order_Det.WhBa_ID = T_Warehouse.ID " & _
                        "inner join T_Warehouse_Part on T_Order_Det.Part_ID = T_Warehouse_Part.Part_ID and T_Order_Det.WhBa_ID = T_Warehouse_Part.Wrhs_ID " & _
                        "where T_Order_Det.QtyBackToStock > 0 " & _
                        "and T_Order_Det.Book = 1 " & _
                        "and T_Order_Det.Orde_ID = " & intID

            datOrder = basDataAccess.GetDataSet(strSQL)

            For Each dr In datOrder.Tables(0).Rows

                ' Adds the returned quantity to the stock of that part in that warehouse; for
                ' example, Qty 10 with 3 returned becomes 13.
                strSQL = "update T_Warehouse_Part set Qty = Qty + " & dr("QtyBackToStock") & " "
                strSQL = strSQL & "where Part_ID = " & dr("Part_ID") & " "
                strSQL = strSQL & "and Wrhs_ID = " & dr("Wrhs_ID")

                myWork = myWork And basDataAccess.ExecuteSQL(strSQL, 30)

                'set averagecost
                strSQL = "update T_Part set AveCost=" & NumToDB(basDataAccess.dblGetAverage(dr("Part_ID"))) & " where ID=" & dr("Part_ID")
                ' Recomputes T_Part.AveCost through dblGetAverage after the stock row has changed,
                ' inside the same transaction.
                myWork = myWork And basDataAccess.ExecuteSQL(strSQL, 30)

            Next

            ' update order det
            strSQL = "update T_Order_Det set QtyBackTot = QtyBackTot + QtyBackToStock, QtyBackToStock = 0 "
            ' Moves the returned quantity into QtyBackTot and zeroes QtyBackToStock, so a second
            ' click stops at the count check. This runs only on Yes; after No the quantities stay,
            ' and another note can be made from them. The exists clause limits the change to the
            ' lines that were booked.
            strSQL = strSQL & "where T_Order_Det.QtyBackToStock > 0 " & _
                        "and T_Order_Det.Book = 1 " & _
                        "and exists (select * from T_Warehouse_Part where T_Warehouse_Part.Part_ID = T_Order_Det.Part_ID and T_Warehouse_Part.Wrhs_ID = T_Order_Det.WhBa_ID) " & _
                        "and Orde_ID = " & intID

            myWork = myWork And basDataAccess.ExecuteSQL(strSQL, 30)

        End If


        ' Only a commit opens the new note. After a rollback the user is told and the method ends.
        If myWork Then
            basDataAccess.CommitTransaction()
        Else
            basDataAccess.RollbackTransaction()
            MsgBox("The Delivery Note could not be created, nothing was booked!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '**************************************************************************
        frmDeli.MdiParent = Me.MdiParent
        ' Opens the committed delivery note by the head ID read after its insert.
        frmDeli.intID = intReturnID
        frmDeli.Show()

        ' Refreshes the order lines so zeroed return quantities show.
        FillOrderDet()

    End Sub 'btnBackToStock_Click

    ''' <summary>
    ''' Takes the customer ID from column 0 of the selected row in the search form's grid and shows
    ''' the customer name on the button.
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCustomer.Click

        Dim frmSearch As New frmEmailSuchen
        If frmSearch.ShowDialog() = DialogResult.OK Then
            intAdreID = CInt(frmSearch.grdKunde.Item(frmSearch.grdKunde.CurrentRowIndex, 0))
            btnCustomer.Text = basDataAccess.GetWert("SELECT Name FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If

    End Sub

    ''' <summary>
    ''' Requires a discount and a successful save, then asks for a machine. For each level 1 part in
    ''' that machine's system configuration, it inserts an OPEN T_Order_Det_Work row and opens
    ''' frmOrderDetWork. When the machine dialog is not confirmed, the work form still opens, but
    ''' without intID set.
    ''' </summary>
    Private Sub btnWOrdNeuMach_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWOrdNeuMach.Click
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If

        If SaveData() = False Then
            'Data not Valid or not able to save
            Exit Sub
        End If

        Dim strSQL As String
        Dim frmDetWork As New frmOrderDetWork
        Dim frmMachine As frmMaschineSuchenklein

        frmDetWork.MdiParent = Me.MdiParent

        ' ask for the machine
        frmMachine = New frmMaschineSuchenklein
        ' Restricts the machine search to order type "A".
        frmMachine.strOrderTyp = "A"

        If frmMachine.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The machine ID is column 0 of the selected search row. If the machine has no level 1
            ' entry, nothing is inserted and both forms are disposed.
            If basDataAccess.GetWert("Select count(*) from T_Machine_SystemConf WHERE T_Machine_SystemConf.Level='1' and T_Machine_SystemConf.Mach_Id=" & frmMachine.grdListe.Item(frmMachine.grdListe.CurrentRowIndex, 0)) = 0 Then
                MsgBox("Es wurde kein Level 1 gerät in der Systemkonfiguration gefunden. Bitte dort ein Part als Level 1 kennzeichnen.")
                frmMachine.Dispose()
                frmDetWork.Dispose()
                Exit Sub
            End If

            strSQL = "INSERT INTO T_Order_Det_Work "
            strSQL = strSQL + "(Orde_ID,Part_ID,SN,ItemDesc,Status,ProdLine,Respeng,datein_d) "
            ' Inserts one row per level 1 entry. The responsible engineer is the text of
            ' cboRespeng, and the date-in comes from the database clock.
            strSQL = strSQL + "SELECT (" & intID & ") AS Orde_Id ,T_Machine_SystemConf.Part_ID,T_Machine_SystemConf.SN ,T_Part.ItemDesc,'OPEN',T_Machine.ProdLine," & TxtToDB(cboRespeng.Text) & ",getdate()"
            strSQL = strSQL + "FROM T_Machine_SystemConf "
            strSQL = strSQL + "inner Join T_Machine on (T_Machine_SystemConf.Mach_Id = T_Machine.ID) "
            strSQL = strSQL + "inner Join T_Part on (T_Machine_SystemConf.Part_ID = T_Part.ID) "
            strSQL = strSQL + "WHERE T_Machine_SystemConf.Level='1' and T_Machine_SystemConf.Mach_Id=" & frmMachine.grdListe.Item(frmMachine.grdListe.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(strSQL, 30)

            ' @@IDENTITY is the last identity value of the session, so if several level 1 rows
            ' were inserted, only the last one is opened.
            frmDetWork.intID = basDataAccess.GetWert("SELECT @@IDENTITY")
        End If

        frmMachine.Dispose()

        frmDetWork.intOrderID = intID
        frmDetWork.frmListe = Me
        frmDetWork.Show()
        ' Sets this form's date-in to today. The following lines copy activity, product line and
        ' engineer into the already shown work form.
        txtDatein_d.Text = Date.Today
        frmDetWork.cboActivity.SelectedValue = cboActivity.SelectedValue
        frmDetWork.cboProdLine.SelectedValue = cboProdLine.SelectedValue
        frmDetWork.cboRespeng.SelectedValue = cboRespeng.SelectedValue

    End Sub

    ''' <summary>
    ''' Opens the document path held in txtSalesDok when it is not empty.
    ''' </summary>
    Private Sub txtSalesDok_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSalesDok.DoubleClick

        If txtSalesDok.Text <> "" Then
            basGlobaleFunktionen.StartDok(txtSalesDok.Text)
        End If

    End Sub

    ''' <summary>
    ''' Only order type "A" enables the machine work button and shows the customer button. The
    ''' button caption is reloaded from T_Adresse when intAdreID is positive.
    ''' </summary>
    Private Sub CheckOrderType()

        If mvs(cboOrder_type.SelectedValue) = "A" Then
            btnWOrdNeuMach.Enabled = True
            If intAdreID > 0 Then
                btnCustomer.Text = basDataAccess.GetWert("SELECT Name FROM T_Adresse where T_Adresse.ID = " & intAdreID)
            End If
            btnCustomer.Visible = True
        Else
            btnWOrdNeuMach.Enabled = False
            btnCustomer.Visible = False
        End If

    End Sub

    Private Sub cboOrder_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOrder_type.SelectedIndexChanged

        ' Setting cboOrder_type during frmOrder_Shown raises this event. The guard ignores it
        ' until loading ends, and Shown calls CheckOrderType itself.
        If blnLoadDone Then CheckOrderType()

    End Sub

    Private Sub frmOrder_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        Dim strSQL As String
        FillCbos()

        ' An intID of 0 means a new order. Only the existing-order branch sets intMachID and
        ' intAdreID.
        If intID <> 0 Then

            strSQL = "SELECT T_Order.*,dbo.GetMachText(Mach_ID) as Mach,SysStatus,Status_d "
            strSQL = strSQL & "FROM T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID where T_Order.ID = " & intID

            ' FillForm fills the controls from this query. The GetWert calls below load the values
            ' it does not cover.
            basDataAccess.FillForm(strSQL, Me)

            intMachID = basDataAccess.GetWert("SELECT Mach_ID FROM T_Order WHERE T_Order.ID = " & intID)
            txtOpenIssue.Text = basDataAccess.GetWert("Select OpenIssue from T_Machine where ID=" & intMachID)
            ' The discount is stored as a fraction and shown as a percentage; for example, 0.05
            ' shows as 5.
            txtAbschlag.Text = basDataAccess.GetWert("select Abschlag * 100 from T_Order where ID = " & intID)
            intAdreID = basDataAccess.GetWert("Select Adre_ID from T_Order where ID=" & intID)
        Else
            'New Order fill some default values
            cboCurrency.SelectedValue = "EUR"
            cboContact.SelectedValue = basDataAccess.GetWert("select UserLong from T_User where Id =" & intGetUserID())
            cboStatus.SelectedValue = "FSE ASSIGNED"
            ' A new order number is taken from strGetNewNum.
            txtOrder_n.Text = strGetNewNum()
            txtExRate.Text = "1"

            If strOrderType = "A" Then 'Auftrag
                cboOrder_type.SelectedValue = "A"
                cboActivity.SelectedValue = "C"
                ' The MwSt parameter is turned into a fraction; for example, 19 gives 0.19.
                txtTax.Text = basDataAccess.strGetParameter("MwSt") / 100
                txtDiscount.Text = "1"
                cboPayment.SelectedValue = "30 Tage netto"
                cboValidity.SelectedValue = "30 Tage"
                cboWarranty.SelectedValue = ""
            ElseIf strOrderType = "H" Then
                cboOrder_type.SelectedValue = "H"
                txtTax.Text = basDataAccess.strGetParameter("MwSt") / 100
                txtDiscount.Text = "1"
                cboPayment.SelectedValue = "30 Tage netto"
                cboValidity.SelectedValue = "30 Tage"
                cboWarranty.SelectedValue = ""
                cboRespeng.SelectedValue = intGetUserID()
            Else 'Reparatur
                ' Any strOrderType other than "A" or "H" creates a repair order of type "W".
                cboOrder_type.SelectedValue = "W"
                cboActivity.SelectedValue = "P"
            End If

            txtDatein_d.Text = Date.Today

        End If

        ' The grids are filled for both new and existing orders. blnLoadDone is set last, after
        ' CheckOrderType has run once.
        FillOrderDet()
        FillLoanerDet()
        FillWorkOrderDet()
        FillPerDiem()
        FillUpDown()
        SetBenutzerrechte()
        CheckOrderType()
        blnLoadDone = True

    End Sub 'frmOrder_Shown


    ''' <summary>
    ''' Load runs before Shown. In helpdesk mode it disables or hides the commercial fields and
    ''' buttons and removes the per diem, loaner and order detail tabs.
    ''' </summary>
    Private Sub frmOrder_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Check if HelpDesk
        If blnHelpDesk Then
            'Deactivate things for helpdesk
            cboOrder_type.Enabled = False
            txtPO.Enabled = False
            txtSONumber.Enabled = False
            txtTermin_d.Enabled = False
            txtQuote_n.Enabled = False
            txtVAT_Num.Enabled = False
            txtDiscount.Enabled = False
            cboProdLine.Enabled = False
            cboContact.Enabled = False
            cboRepsale.Enabled = False
            txtDT.Enabled = False
            txtDeliTime.Enabled = False
            cboShipping.Enabled = False
            cboPrices.Enabled = False
            cboPayment.Enabled = False
            cboWarranty.Enabled = False
            cboValidity.Enabled = False
            txtothers.Enabled = False
            txtPrint_Rem.Enabled = False
            txtSalesDok.Visible = False
            txtReportRemark.Enabled = False
            btnInvoice.Visible = False
            btnAck.Visible = False
            btnCreditNote.Visible = False
            btnPrintRepairshipper.Visible = False
            btnPrintLabel.Visible = False
            btnServiceOrder.Visible = False
            btnSalesDok.Visible = False
            btnDupl.Visible = False

            'remove Tabs
            TabControl1.TabPages.Remove(pagDiem)
            TabControl1.TabPages.Remove(pagLoanderDet)
            TabControl1.TabPages.Remove(pagOrderDet)

        End If

    End Sub

    ''' <summary>
    ''' Adds a status for the current machine. The history grid reloads only when the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub btnChangeStatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangeStatus.Click
        Dim frmStatus As New frmMachineStatus

        frmStatus.intMachID = intMachID
        If frmStatus.ShowDialog() = DialogResult.OK Then FillUpDown()

    End Sub

    ''' <summary>
    ''' Lists the machine's status history, newest first. Column 0 holds the ID with width 0, so it
    ''' is hidden, yet btnEditStatus_Click still reads it.
    ''' </summary>
    Public Sub FillUpDown()

        Dim strSql As String
        strSql = "Select T_Machine_UpDown.ID,Status_d,SysStatus "
        strSql = strSql & "from T_Machine_UpDown where Mach_ID=" & intMachID
        basDataAccess.FillGrid(strSql & " order by Status_d desc", grdUpDown)
        grdUpDown.TableStyles(0).GridColumnStyles(0).Width = 0
        grdUpDown.TableStyles(0).GridColumnStyles(1).Width = 100
        grdUpDown.TableStyles(0).GridColumnStyles(2).Width = 60

    End Sub

    Private Sub btnEditStatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditStatus.Click
        Dim frmStatus As frmMachineStatus

        If grdUpDown.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If

        frmStatus = New frmMachineStatus
        frmStatus.intMachID = intMachID
        ' The status row ID comes from hidden column 0 of the selected row.
        frmStatus.intID = grdUpDown.Item(grdUpDown.CurrentRowIndex, 0)

        If frmStatus.ShowDialog() = DialogResult.OK Then
            FillUpDown()
        End If

    End Sub

    ''' <summary>
    ''' Reselects the current row on every repaint, so the highlight bar follows the current cell
    ''' for double-click editing.
    ''' </summary>
    Private Sub grdUpDown_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdUpDown.Paint
        'Combi mit Doubleclick: Set the Select Bar
        If grdUpDown.VisibleRowCount > 0 Then grdUpDown.Select(grdUpDown.CurrentCell.RowNumber)
    End Sub

    Private Sub grdUpDown_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdUpDown.DoubleClick
        ' A double-click takes the same path as the edit button, including its check for a
        ' selected row.
        btnEditStatus.PerformClick()
    End Sub

End Class
