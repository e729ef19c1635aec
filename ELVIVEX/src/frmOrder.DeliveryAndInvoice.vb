' Turns an order into a delivery note for its parts, a delivery note for its loaners, or an
' invoice. Each button handler saves the form first and checks that there is something to process.
' It then runs its inserts and updates inside one transaction, keying detail rows to the header
' through @@IDENTITY. Every statement's success is And-ed into one flag, which decides between
' commit and rollback. On commit, the new document opens in its own form under the same MDI
' parent.
Imports BriteVan

Partial Public Class frmOrder
    Inherits Form

#Region " Member variablen "

#End Region

#Region " Windows-Form-Designer-generierter Code "

#End Region

#Region " Delivery Stuff "

#Region " Parts "

    ''' <summary>
    ''' Creates a delivery note from the order detail rows marked for shipping (QtyShiped &gt; 0 and
    ''' Book = 1). Yes on the prompt also deducts the shipped quantities from stock. No creates the
    ''' note without touching stock.
    ''' </summary>
    Private Sub btnDeli_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeli.Click
        Dim blnOK As Boolean
        Dim rowTemp As DataRow
        Dim dsTemp As New DataSet("Order_Det")
        Dim dtTemp As DataTable
        Dim frmBuffer As New frmDeli
        Dim intDeliID As Integer
        Dim strSQL As String
        Dim Res As MsgBoxResult
        Dim strError As String
        Dim strCheckOrde As String

        ' Edits still on the form are written first, because every query below reads the order
        ' from the database. If saving fails, nothing else runs.
        If Not SaveData() Then Return
        If grdListe.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If

        ' Without at least one detail row to ship, no transaction is started and no empty note is
        ' created.
        If GetWert("select count(*) from T_Order_Det where Orde_ID = " & intID & " and QtyShiped > 0 and Book = 1") = 0 Then
            MsgBox("No Order Details to deliver!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If


        '*** Check if Parts are available ***
        dtTemp = GetDataSet("Select T_Order_Det.* from  T_Order_Det " & _
                            "inner join T_Warehouse on T_Order_Det.Wrhs_ID= T_Warehouse.ID " & _
                            "where T_Warehouse.Warehouse<>'Found' and Orde_ID = " & intID & _
                            " and QtyShiped > 0 and Book = 1").Tables(0)

        'check if a Part is in warehouse 'Found'
        strError = ""
        ' The rows checked here come only from warehouses other than 'Found'. Any of their parts
        ' that also has a stock record in 'Found' is collected for a warning. The user can still
        ' go on.
        For Each tmp As DataRow In dtTemp.Rows
            If GetWert("Select count(*) from T_Warehouse_Part " & _
                        "inner join T_Warehouse on T_Warehouse_Part.Wrhs_ID= T_Warehouse.ID " & _
                        "where T_Warehouse.Warehouse='Found' and Part_ID=" & tmp("Part_ID")) > 0 Then

                ' Part numbers are joined with a comma, so two matches give "P1, P2".
                strError &= IIf(strError = "", "", ", ") & GetWert("Select Part_n from T_Part where ID=" & tmp("Part_ID"))

            End If
        Next

        If strError <> "" Then
            If MsgBox("Part(s): " & strError & " was found in Warehouse 'Found'. Do you want to continue anyway?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If


        '*** Booking ***

        Res = MsgBox("Do you really want to create a new Delivery Note and book the Parts?" & vbCr &
                               "Yes      = Print and book" & vbCr &
                               "No       = Print no booking" & vbCr &
                               "Cancel = Do nothing", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "New Delivery Note and Warehouse booking")

        ' Res can be Yes, No or Cancel, the three choices in the prompt.
        If Res = MsgBoxResult.Cancel Then Exit Sub

        ' Everything from here to the commit or rollback belongs to one transaction. Any early
        ' Exit Sub below rolls back first, so the note header already inserted is discarded too.
        BeginTransaction()


        '*** Delivery Note ***
        strSQL = "insert into T_Deli (Adre_ID, Land_ID, Deli_n, Machine_n, Ref_n, Ref_Type, Activity, Contact, PO_Ref, ShipAdress, Freighter, ShipCosts, Print_Rem, Priority, Currency, ExRate, VAT,NoBook, Tax) "
        strSQL += "select T_Machine.Adre_ID, "
        strSQL += "T_Machine.Land_ID, "
        strSQL += "Deli.Deli_n, "
        strSQL += "T_Machine.Machine_n, "
        strSQL += "T_Order.Order_n, "
        strSQL += "T_Order.Order_type, "
        strSQL += "T_Order.Activity, "
        strSQL += "T_Order.Contact, "
        strSQL += "substring(T_Order.PO,1,50), "
        strSQL += "dbo.GetAdreText(T_Machine.Deli_ID), "
        strSQL += "T_Order.Shipping, "
        strSQL += "T_Order.Prices, "
        strSQL += "T_Order.Print_Rem, "
        strSQL += "T_Order.Priority, "
        strSQL += "T_Order.Currency, "
        strSQL += "T_Order.ExRate, "
        strSQL += "T_Order.VAT_num, "
        ' NoBook marks a note that was printed without a stock booking; it is 1 for the No answer
        ' and 0 for Yes.
        If Res = MsgBoxResult.No Then
            strSQL += "1, " 'no booking
        Else
            strSQL += "0, "
        End If
        strSQL += "T_Order.Tax "
        strSQL += "from T_Order "
        strSQL += "inner join T_Machine on T_Order.Mach_ID = T_Machine.ID "
        ' The next delivery number is the highest existing one plus one, so 1041 gives 1042. On an
        ' empty T_Deli, the first number is 1.
        strSQL += "cross join (select isnull(max(Deli_n), 0) + 1 as Deli_n from T_Deli) as Deli "
        strSQL += "where T_Order.ID = " & intID

        ' ExecuteSQL results are combined with And, which does not short-circuit. Later statements
        ' still run after a failure, and only the final flag decides commit or rollback.
        blnOK = ExecuteSQL(strSQL, 30)

        ' The identity value last generated in this session is taken as the ID of the note just
        ' inserted, and every detail row below is keyed to it.
        intDeliID = CInt(GetWert("SELECT @@IDENTITY"))

        ' One delivery detail row is copied per shippable order detail row, carrying part data and
        ' the name of the source warehouse.
        strSQL = "insert into T_Deli_Det (Deli_ID, Pos, Item_n, ItemDesc, Bin, QtyOrder, QtyShiped, QtyBackOrd, Price, Cost,AveCost, Activity, Netweight, CountryOrigin, Custtarif_n, QtyCredit, Warehouse) "
        strSQL += "select " & intDeliID & ", "
        strSQL += "T_Order_Det.Pos, "
        strSQL += "T_Part.Part_n, "
        strSQL += "T_Order_Det.ItemDesc, "
        ' Only a booking run reads the bin. The matching inner join added below then drops any row
        ' whose part has no stock record in its warehouse; in that case the check in the booking
        ' loop rolls the whole note back.
        If Res = MsgBoxResult.Yes Then
            strSQL += "T_Warehouse_Part.Bin, "
        Else
            strSQL += "null, "
        End If
        strSQL += "T_Order_Det.QtyOrder, "
        strSQL += "T_Order_Det.QtyShiped, "
        strSQL += "T_Order_Det.QtyBackOrd, "
        ' The note price is the order price times the order discount, for example 50 * 0.9 = 45.
        ' The exchange rate is not applied here.
        strSQL += "T_Order_Det.Price * T_Order.Discount, "
        strSQL += "T_Order_Det.Cost, "
        strSQL += "T_Part.AveCost, "
        strSQL += "T_Order_Det.Activity, "
        strSQL += "T_Part.Netweight, "
        strSQL += "T_Part.CountryOrigin, "
        strSQL += "T_Part.Custtarif_n, "
        strSQL += "T_Order_Det.QtyCreditTot, "
        strSQL += "T_Warehouse.Warehouse "
        strSQL += "from T_Order_Det  "
        strSQL += "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID "
        strSQL += "inner join T_Order on T_Order_Det.Orde_ID = T_Order.ID "
        strSQL += "inner join T_Warehouse on T_Order_Det.Wrhs_ID = T_Warehouse.ID "
        If Res = MsgBoxResult.Yes Then
            strSQL += "inner join T_Warehouse_Part on T_Order_Det.Part_ID = T_Warehouse_Part.Part_ID and T_Order_Det.Wrhs_ID = T_Warehouse_Part.Wrhs_ID "
        End If
        strSQL += "where T_Order_Det.QtyShiped > 0 "
        strSQL += "and T_Order_Det.Book = 1 "
        strSQL += "and Orde_ID = " & intID

        blnOK = blnOK And ExecuteSQL(strSQL, 30)

        '*** Warehouse 'booking' ***
        If Res = MsgBoxResult.Yes Then

            ' The same shippable rows are read again, now with IDs and warehouse names, so each
            ' one can be checked and deducted separately.
            strSQL = "select T_Order_Det.ID, T_Order_Det.Part_ID, T_Order_Det.QtyShiped, T_Part.Part_n, T_Warehouse.ID as Wrhs_ID, T_Warehouse.Warehouse "
            strSQL += "from T_Order_Det "
            strSQL += "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID "
            strSQL += "inner join T_Warehouse on T_Order_Det.Wrhs_ID = T_Warehouse.ID "
            strSQL += "where T_Order_Det.QtyShiped > 0 "
            strSQL += "and T_Order_Det.Book = 1 "
            strSQL += "and T_Order_Det.Orde_ID = " & intID
            dsTemp = GetDataSet(strSQL)

            'Testen, ob alle Teile vorhanden sind
            For Each rowTemp In dsTemp.Tables(0).Rows
                ' A part with no stock record in its warehouse stops the booking and rolls back
                ' the note and any deductions made so far.
                If GetWert("select count(ID) from T_Warehouse_Part where Part_ID = " & rowTemp("Part_ID") & " " & _
                    "and Wrhs_ID = " & rowTemp("Wrhs_ID")) = 0 Then
                    MsgBox("Part: " & rowTemp("Part_n") & " wasn't found in warehouse: " & rowTemp("Warehouse"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    RollbackTransaction()
                    Exit Sub
                End If
                strCheckOrde = GetWert("select Qty from T_Warehouse_Part where Part_ID = " & rowTemp("Part_ID") & " " & _
                    "and Wrhs_ID = " & rowTemp("Wrhs_ID"))
                ' Stock must cover the shipped quantity. With 2 in stock and 3 to ship, the
                ' message says "just 2 times" and everything is rolled back.
                If strCheckOrde < rowTemp("QtyShiped") Then
                    MsgBox("Part: " & rowTemp("Part_n") & " was found in warehouse: " & rowTemp("Warehouse") & " just " & strCheckOrde & " times!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    RollbackTransaction()
                    Exit Sub
                End If
                ' Stock is reduced by the shipped quantity, so 5 in stock with 3 shipped leaves 2.
                strSQL = "update T_Warehouse_Part set Qty = Qty - " & rowTemp("QtyShiped") & " "
                strSQL &= "where Part_ID = " & rowTemp("Part_ID") & " "
                strSQL &= "and Wrhs_ID = " & rowTemp("Wrhs_ID")
                blnOK = blnOK And ExecuteSQL(strSQL, 30)
            Next

            ' The pending quantity moves into the running total, so QtyShipTot 2 with QtyShiped 3
            ' becomes 5 and 0. This stops the same quantity from being delivered twice.
            strSQL = "update T_Order_Det set QtyShipTot = QtyShipTot + QtyShiped, QtyShiped = 0 "
            strSQL += "where T_Order_Det.QtyShiped > 0 "
            strSQL += "and T_Order_Det.Book = 1 "
            strSQL += "and Orde_ID = " & intID
            blnOK = blnOK And ExecuteSQL(strSQL, 30)
        End If

        ' Only a fully successful run opens the new note; on failure none of its rows remain.
        If blnOK Then
            CommitTransaction()
            frmBuffer.MdiParent = Me.MdiParent
            frmBuffer.intID = intDeliID
            frmBuffer.Show()
        Else
            RollbackTransaction()
        End If

        ' The detail grid is reloaded in every case that gets this far, so it shows the shipped
        ' totals as they now stand.
        FillOrderDet()

    End Sub

    ''' <summary>
    ''' Creates an XL delivery note for the loaners marked for delivery (Booked = 0 and Book = 1).
    ''' It moves those loaners to the customer and flags them as booked.
    ''' </summary>
    Private Sub btnDeliXL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeliXL.Click
        Dim blnOk, blnOK_total As Boolean
        Dim frmBuffer As New frmDeli
        Dim intDeliID As Integer
        Dim intFirstPos As Integer
        Dim strSQL As String

        blnOk = True

        If Not SaveData() Then Return
        ' Column 0 of the loaner grid holds the T_Order_Det_XL ID and column 1 the loan number
        ' shown in the message. A single loaner to deliver that is not at 'Home' stops the whole
        ' run.
        For i2 As Integer = 0 To CType(grdLoaner.DataSource, DataSet).Tables(0).Rows.Count - 1
            If GetWert("select count(*) from T_Order_Det_XL Inner join T_Warehouse_Loan ON " & _
                       "(T_Order_Det_XL.LOAN_n = T_Warehouse_Loan.LOAN_n) where " & _
                       "T_Order_Det_XL.Booked = 0 and T_Order_Det_XL.Book = 1 and T_Warehouse_Loan.Place <> 'Home' " & _
                       "and T_Order_Det_XL.ID = " & grdLoaner(i2, 0)) > 0 Then

                MsgBox("Loaner Place is not Home ! Loan_n:" & grdLoaner(i2, 1))
                Exit Sub

            End If
        Next

        ' Confirmation comes before the check for deliverable loaners, so a No ends the run before
        ' that check.
        If MsgBox("Do you really want to create a new XL Delivery Note and book the parts?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New XL Delivery Note and Warehouse booking") = MsgBoxResult.No Then Exit Sub

        If GetWert("select count(*) from T_Order_Det_XL where Orde_ID = " & intID & " and Booked = 0 and Book = 1") = 0 Then
            MsgBox("No Loaner Details to deliver!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        BeginTransaction()

        '*** Delivery Note ***

        strSQL = "insert into T_Deli (Adre_ID, Land_ID, Deli_n, Type, Machine_n, Ref_n, Ref_Type, Activity, Contact, PO_Ref, ShipAdress, Freighter, ShipCosts, Print_Rem, Priority, Currency, ExRate, VAT, Tax) "
        strSQL += "select T_Machine.Adre_ID, "
        strSQL += "T_Machine.Land_ID, "
        strSQL += "Deli.Deli_n, "
        ' The header is marked with type 'XL' and, unlike the parts note, has no NoBook value.
        strSQL += "'XL', "
        strSQL += "T_Machine.Machine_n, "
        strSQL += "T_Order.Order_n, "
        strSQL += "T_Order.Order_type, "
        strSQL += "T_Order.Activity, "
        strSQL += "T_Order.Contact, "
        strSQL += "T_Order.PO, "
        strSQL += "dbo.GetAdreText(T_Machine.Deli_ID), "
        strSQL += "T_Order.Shipping, "
        strSQL += "T_Order.Prices, "
        strSQL += "T_Order.Print_Rem, "
        strSQL += "T_Order.Priority, "
        strSQL += "T_Order.Currency, "
        strSQL += "T_Order.ExRate, "
        strSQL += "T_Order.VAT_num, "
        strSQL += "T_Order.Tax "
        strSQL += "from T_Order "
        strSQL += "inner join T_Machine on T_Order.Mach_ID = T_Machine.ID "
        strSQL += "cross join (select isnull(max(Deli_n), 0) + 1 as Deli_n from T_Deli) as Deli "
        strSQL += "where T_Order.ID = " & intID

        blnOK_total = ExecuteSQL(strSQL, 30)
        intDeliID = CInt(GetWert("SELECT @@IDENTITY"))

        ' The loaners on this note have their place set to 'Cust'. This is what the 'Home' check
        ' at the start looks at.
        strSQL = "update T_Warehouse_Loan set Place='Cust' "
        strSQL += "where Loan_n in (select Loan_n from T_Order_Det_XL "
        strSQL += "             where T_Order_Det_XL.Booked = 0 "
        strSQL += "             and T_Order_Det_XL.Book = 1 "
        strSQL += "             and T_Order_Det_XL.Orde_ID = " & intID & ")"
        blnOK_total = blnOK_total And ExecuteSQL(strSQL, 30)

        strSQL = "insert into T_Deli_XL_Det (Deli_ID, Loan_n, Part_n, ItemDesc, SN, Bin, Cust_val, Netweight, CountryOrigin, Custtarif_n) "
        strSQL += "select " & intDeliID & ", "
        strSQL += "T_Warehouse_Loan.Loan_n, "
        strSQL += "T_Order_Det_XL.Part_n, "
        strSQL += "T_Order_Det_XL.ItemDesc, "
        strSQL += "T_Order_Det_XL.SN, "
        strSQL += "T_Warehouse_Loan.Bin, "
        strSQL += "T_Order_Det_XL.Price, "
        strSQL += "T_Part.Netweight, "
        strSQL += "T_Part.CountryOrigin, "
        strSQL += "T_Part.Custtarif_n "
        strSQL += "from T_Order_Det_XL "
        ' The join is on the part number text. A loaner whose part number is not in T_Part goes on
        ' the note without part data. One whose loan number has no T_Warehouse_Loan row is left
        ' off the note.
        strSQL += "left join T_Part on T_Order_Det_XL.Part_n = T_Part.Part_n "
        strSQL += "inner join T_Warehouse_Loan on T_Order_Det_XL.Loan_n = T_Warehouse_Loan.Loan_n "
        strSQL += "where T_Order_Det_XL.Booked = 0 "
        strSQL += "and T_Order_Det_XL.Book = 1 "
        strSQL += "and T_Order_Det_XL.Orde_ID = " & intID

        blnOK_total = blnOK_total And ExecuteSQL(strSQL, 30)

        ' Positions are numbered from the smallest detail ID of this note. IDs 501, 502 and 503
        ' give positions 1, 2 and 3.
        intFirstPos = CType(GetWert("select min(ID) from T_Deli_XL_Det where Deli_ID = " & intDeliID), Integer)
        strSQL = "update T_Deli_XL_Det set pos = ID+1-" & intFirstPos & " where Deli_ID = " & intDeliID
        blnOK_total = blnOK_total And ExecuteSQL(strSQL, 30)

        '*** Booking ***
        strSQL = "update T_Order_Det_XL set Booked = 1, Delivery_d = GetDate() "
        ' The booking flag is set last because the place update and the detail insert above select
        ' by Booked = 0. Setting it earlier would leave both with no rows.
        strSQL &= "where Booked = 0 "
        strSQL &= "and Book = 1 "
        strSQL &= "and Orde_ID = " & intID
        blnOK_total = blnOK_total And ExecuteSQL(strSQL, 30)

        ' The note opens only after a successful commit; otherwise every change since
        ' BeginTransaction is undone.
        If blnOK_total Then
            CommitTransaction()
            frmBuffer.MdiParent = Me.MdiParent
            frmBuffer.intID = intDeliID
            frmBuffer.Show()
        Else
            RollbackTransaction()
        End If

        ' The loaner grid is reloaded so that booked rows show their new state.
        FillLoanerDet()

    End Sub

#End Region

#End Region

#Region " Invoice Stuff "

    ''' <summary>
    ''' Creates an invoice for one activity of the order. Each qualifying detail row adds its open
    ''' quantity, with prices scaled by the percentage confirmed in frmInvoiceCreditType.
    ''' </summary>
    Private Sub btnInvoice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInvoice.Click
        Dim intInvoiceID As Integer
        Dim blnOK As Boolean
        Dim frmBuffer As New frmInvoice
        Dim frmAbschlag As New frmInvoiceCreditType
        Dim strSQL As String
        Dim strActivity As String
        Dim Dis As String

        If Not SaveData() Then Exit Sub

        'if order_type = Direct; check if a customer is selected
        If cboOrder_type.SelectedValue = "A" And intAdreID = 0 Then
            ' Order type "A" takes its invoice address from intAdreID, not from the machine, so a
            ' zero ID cannot produce an addressed invoice.
            MsgBox("You must select a customer first and then create the Invoice.")
            Exit Sub
        End If

        ' The order's own activity is offered as the default answer. Cancel or a blank entry gives
        ' an empty string after Trim and ends the run.
        strActivity = GetWert("select Activity from T_Order where ID = " & intID)
        strActivity = InputBox("Do you really want to create a new Invoice?" & _
          vbLf & vbCr & vbLf & vbCr & "For what Activity?", "New Invoice", strActivity)
        strActivity = Trim(strActivity)
        If strActivity = "" Then Exit Sub

        ' The open quantity is shipped total, or ordered quantity for rows not booked, minus
        ' invoiced plus credited. Shipped 10, invoiced 6 and credited 1 leave 5, so the row
        ' counts. Quotes in the activity are doubled, so a'b is sent as a''b.
        If GetWert("select count(*) from T_Order_Det where " & _
            "case T_Order_Det.Book when 1 then " & _
            "    T_Order_Det.QtyShipTot - T_Order_Det.QtyInvoiceTot + T_Order_Det.QtyCreditTot " & _
            "else " & _
            "    T_Order_Det.QtyOrder - T_Order_Det.QtyInvoiceTot + T_Order_Det.QtyCreditTot end >0 " & _
            "and Invoice = 1 and Activity = '" & Replace(strActivity, "'", "''") & "' " & _
      "and Orde_ID = " & intID) = 0 Then
            MsgBox("Nothing to invoice!!!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        'Abschlag ermittln
        Dis = GetWert("select Abschlag * 100 from T_Order where ID = " & intID)

        ' Dis is Abschlag as a percentage. At 100 nothing is offered. Otherwise the dialog
        ' proposes 100 - Dis, so 0.3 becomes 30 and the proposal becomes 70. A non-zero value
        ' forces the instalment option. The confirmed text replaces Dis.
        If Dis <> 100 Then
            frmAbschlag.intAbschlag = 100 - Dis
            frmAbschlag.txtAbschlag.Text = 100 - Dis
            If Dis <> 0 Then
                frmAbschlag.optInstalment.Checked = True
                frmAbschlag.optNormal.Enabled = False
            End If
            ' Closing the dialog without OK leaves the database untouched, because the transaction
            ' has not started yet.
            If frmAbschlag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dis = frmAbschlag.txtAbschlag.Text
            Else
                Exit Sub
            End If
        Else
            MsgBox("Nothing to invoice!!!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The invoice header and its details are written in one transaction and are committed or
        ' rolled back together.
        BeginTransaction()

        '*** Invoice ***
        strSQL = "insert into T_Invoice (Adre_ID, Invoice_n, Machine_n, Order_n, Order_Type, Activity,VAT_Num,BE_ID, Shipping_n, PO, "
        strSQL &= "Contact, Rech_d, Print_Rem, InvoiceAdress, Payment, Others, Tax, Abschlag, LeitwegID, Currency) "
        ' Order type "A" takes the address ID from intAdreID; every other type uses the machine's
        ' Invo_ID.
        If cboOrder_type.SelectedValue = "A" Then
            'adresse falls order type = direct aus T_Adre
            strSQL &= "select " & intAdreID & ", "
        Else
            'adresse falls order type <> direct aus T_Machine
            strSQL &= "select T_Machine.Invo_ID, "
        End If
        ' The invoice is created with 'Non booked' as its number and an empty shipping number.
        strSQL &= "'Non booked', "
        strSQL &= "T_Machine.Machine_n, "
        strSQL &= "T_Order.Order_n, "
        strSQL &= "T_Order.Order_type, "
        strSQL &= "T_Order.Activity, "
        strSQL &= "T_Order.VAT_Num, "
        strSQL &= "T_Machine.BE_ID, "
        strSQL &= "'', "
        strSQL &= "T_Order.PO, "
        strSQL &= "T_Order.Contact, "
        strSQL &= "GetDate(), "
        strSQL &= "T_Order.Print_Rem, "

        ' A non-empty LeitwegID switches the address function from dbo.GetAdreText to
        ' dbo.GetXAdreText.
        If cboOrder_type.SelectedValue = "A" Then
            '*** übergabe der Direct Adresse
            strSQL &= "dbo.Get" & IIf(txtLeitwegID.Text <> "", "X", "") & "AdreText(" & intAdreID & "), "
        Else
            '*** übergabe der Service Adresse
            strSQL &= "dbo.Get" & IIf(txtLeitwegID.Text <> "", "X", "") & "AdreText(T_Machine.Invo_ID), "
        End If

        strSQL &= "T_Order.Payment, "
        strSQL &= "T_Order.Others, "
        strSQL &= "T_Order.Tax, "
        ' The confirmed percentage is stored as a factor, so 70 is stored as 0.7.
        strSQL &= NumToDB(Dis / 100) & ","
        strSQL &= "T_Order.LeitwegID, "
        strSQL &= "T_Order.Currency "
        strSQL &= "from T_Order "
        strSQL &= "inner join T_Machine on T_Order.Mach_ID = T_Machine.ID "
        strSQL &= "where T_Order.ID = " & intID
        blnOK = ExecuteSQL(strSQL, 30)

        ' The ID of the invoice just inserted keys every detail row written below.
        intInvoiceID = CInt(GetWert("SELECT @@IDENTITY"))

        '*** Invoice Detail ***
        strSQL = "insert into T_Invoice_Det (Invo_ID, ODet_ID, Activity, Qty, Item_n, ItemDesc, Price, Pos, Customtarifnr) "
        ' Each detail row keeps the ID of its order detail row and bills the same open quantity as
        ' the count check above.
        strSQL &= "select " & intInvoiceID & ", "
        strSQL &= "T_Order_Det.ID, "
        strSQL &= "T_Order_Det.Activity, "
        strSQL &= "case T_Order_Det.Book "
        strSQL &= "when 1 then "
        strSQL &= "    T_Order_Det.QtyShipTot - T_Order_Det.QtyInvoiceTot + T_Order_Det.QtyCreditTot "
        strSQL &= "else "
        strSQL &= "    T_Order_Det.QtyOrder - T_Order_Det.QtyInvoiceTot + T_Order_Det.QtyCreditTot "
        strSQL &= "end, "
        strSQL &= "T_Part.Part_n, "
        strSQL &= "T_Order_Det.ItemDesc, "
        ' The price is order price times discount, divided by the exchange rate, times the factor.
        ' For 200, 0.9, 1.2 and 0.7 the steps give 180, then 150, then 105.
        strSQL &= "T_Order_Det.Price * T_Order.Discount / T_Order.ExRate * " & NumToDB(Dis / 100) & ", "
        strSQL &= "T_Order_Det.Pos, "
        strSQL &= "T_Part.Custtarif_n "
        strSQL &= "from T_Order_Det  "
        strSQL &= "inner join T_Part on T_Order_Det.Part_ID = T_Part.ID "
        strSQL &= "inner join T_Order on T_Order_Det.Orde_ID = T_Order.ID "
        ' This filter repeats the earlier count check, so the rows invoiced are the ones that
        ' allowed the run to start.
        strSQL &= "where case T_Order_Det.Book when 1 then T_Order_Det.QtyShipTot - T_Order_Det.QtyInvoiceTot + T_Order_Det.QtyCreditTot else T_Order_Det.QtyOrder - T_Order_Det.QtyInvoiceTot + T_Order_Det.QtyCreditTot end >0 "
        strSQL &= "and T_Order_Det.Invoice = 1 "
        strSQL &= "and T_Order_Det.Activity = '" & Replace(strActivity, "'", "''") & "' "
        strSQL &= "and Orde_ID = " & intID
        blnOK = blnOK And ExecuteSQL(strSQL, 30)

        ' The invoice form opens only after a successful commit; a failed statement rolls back
        ' both header and details.
        If blnOK Then
            CommitTransaction()
            frmBuffer.MdiParent = Me.MdiParent
            frmBuffer.intID = intInvoiceID
            frmBuffer.Show()
        Else
            RollbackTransaction()
        End If

    End Sub

#End Region

End Class
