Imports ELVIVEX

''' <summary>
''' Orders A/W/H, service orders, delivery notes and repair shipments, each driven through its forms as the program
''' opens them.
''' </summary>
Public Class JobsOrderTests
    Implements IDisposable
    ''' <summary>
    ''' MDI container that every form in these tests is opened into; the forms that clicks open are
    ''' fetched from it with Child(Of T), and closing it in Dispose also closes the child forms left
    ''' open.
    ''' </summary>
    Private ReadOnly frmParent As Form

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own parent window, shown
    ''' before OpenDB runs.
    ''' </summary>
    Public Sub New()
        frmParent = New Form With {.IsMdiContainer = True}
        frmParent.Show()
        OpenDB()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frmParent.Close()
    End Sub

    ''' <summary>
    ''' Inserts a machine whose Adre_ID, Invo_ID and Deli_ID are all the one address intAdre, with
    ''' system SYS1, Respeng Administrator, tax 0.19 and discount 1; callers use the returned value
    ''' as the machine's ID.
    ''' </summary>
    Private Shared Function intMaschine(ByVal strMachine_n As String, ByVal intAdre As Integer) As Integer
        Return intEinfuegen("T_Machine", "Machine_n,Adre_ID,Invo_ID,Deli_ID,System,Respeng,Tax,Discount", strMachine_n, intAdre, intAdre, intAdre, "SYS1", "Administrator", 0.19, 1)
    End Function

    ''' <summary>
    ''' Reads the ID of the warehouse named Main, which the tests expect to exist already; vendors
    ''' and order lines below point at it.
    ''' </summary>
    Private Shared Function intLager() As Integer
        Return CInt(basDataAccess.GetWert("select ID from T_Warehouse where Warehouse='Main'"))
    End Function

    <Fact>
    Public Sub Order_NewWithPartLine_ReopenedAndInvoicedAsInstalment()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name", "Order Customer")
        intMaschine("M-ORD-30", intAdre)
        Dim intVend As Integer = intEinfuegen("T_Vendor", "Vendor_n,Wrhs_ID", "Order Parts Vendor", intLager())
        intEinfuegen("T_Part", "Part_n,ItemDesc,ListPrice,Book,Vend_ID", "OP-30", "Order part", 100, 0, intVend)
        ' The order search is opened for order type A, as the program opens it; its New button
        ' opens the order form, which Child then finds under the parent.
        Dim frmS As New frmOrderSuchen With {.MdiParent = frmParent, .strOrderType = "A"}
        frmS.Show()
        frmS.btnNeu.PerformClick()
        Dim frmO As frmOrder = Child(Of frmOrder)(frmParent)
        ' The handler is registered before the click that opens the modal machine dialog, because
        ' that click only returns once the dialog is closed; the nested handler closes the pop-up
        ' the search raises before Select is pressed.
        OnDialog(Of frmMaschineSuchenklein)(Sub(d)
                                                 d.txtName.Text = "M-ORD-30"
                                                 d.btnSuchen.PerformClick()
                                                 OnDialog(Of frmPopUp)(Sub(p) p.Close())    ' the machine's pop-up
                                                 d.btnSelect.PerformClick()
                                             End Sub)
        frmO.btnMachine.PerformClick()
        ' The address ID is also put on the form directly, not left to the machine dialog.
        frmO.intAdreID = intAdre
        frmO.TabControl1.SelectedTab = frmO.pagOrderDet              ' a button on a hidden tab does not click
        ' An empty result means the click raised no message; it opens the order line form that
        ' Child picks up next.
        Assert.Equal("", strMeldungen(Sub() frmO.btnOrdNeu.PerformClick()))
        Dim frmD As frmOrderDet = Child(Of frmOrderDet)(frmParent)
        OnDialog(Of frmPartSuchenklein)(Sub(d)
                                            d.txtPart_n.Text = "OP-30"
                                            d.btnSuchen.PerformClick()
                                            d.btnSelect.PerformClick()
                                        End Sub)
        frmD.btnItem.PerformClick()
        ' The warehouse is taken from the part's vendor, whose Wrhs_ID was set to Main above.
        Assert.Equal("Main", frmD.cboWrhs.Text)                      ' the vendor's warehouse
        ' Two units at the list price of 100, marked for invoicing, are what the invoice checks at
        ' the end are computed from.
        frmD.txtQtyOrder.Text = "2"
        frmD.chkInvoice.Checked = True
        Assert.Equal("", strMeldungen(Sub() frmD.btnSpeichern.PerformClick()))

        ' The order is reopened through the search by the number the first form was given, so the
        ' second frmOrder reads it back from the database and its grid must hold the one saved
        ' line.
        frmS.txtOrder_n.Text = frmO.txtOrder_n.Text
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frmO2 As frmOrder = Child(Of frmOrder)(frmParent)
        Assert.Equal(1, CType(frmO2.grdListe.DataSource, DataSet).Tables(0).Rows.Count)
        ExecuteMitParametern("update T_Order set Abschlag=0.7 where ID=?", frmO2.intID)      ' 70 % invoiced before
        strMeldungen(Sub() frmO2.btnInvoice.PerformClick(), DialogResult.OK)    ' the activity asked for and the open 30 % stay
        ' The invoice is found by the order number taken from the first form.
        Dim intInvoice As Integer = CInt(basDataAccess.GetWert("select ID from T_Invoice where Order_n='" & frmO.txtOrder_n.Text & "'"))
        ' With Abschlag 0.7 already invoiced, the new invoice carries the remaining 1 − 0.7 = 0.3;
        ' that fraction scales the price, not the quantity, so Qty stays 2 while Price becomes 100
        ' × 0.3 = 30.
        Assert.Equal(0.3, CDbl(basDataAccess.GetWert("select Abschlag from T_Invoice where ID=" & intInvoice)))
        Assert.Equal(2, CDbl(basDataAccess.GetWert("select Qty from T_Invoice_Det where Invo_ID=" & intInvoice)))
        Assert.Equal(30, CDbl(basDataAccess.GetWert("select Price from T_Invoice_Det where Invo_ID=" & intInvoice)))   ' 100 * 30 %
    End Sub

    <Fact>
    Public Sub OrderLine_TakesTheFirstPartOfANewDatabase()
        ' The order, its machine and its address are inserted directly with activity C and status
        ' OPEN; only the line goes through the forms.
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Status", "A-FP-30", "A", "C", intMaschine("M-FP-30", intEinfuegen("T_Adresse", "Name", "First Part Customer")), "OPEN")
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.TabControl1.SelectedTab = frmO.pagOrderDet
        frmO.btnOrdNeu.PerformClick()
        Dim frmD As frmOrderDet = Child(Of frmOrderDet)(frmParent)
        OnDialog(Of frmPartSuchenklein)(Sub(d)
                                            ' The part is the one with the lowest ID in T_Part,
                                            ' not one this test inserts, so the line must accept
                                            ' the first part of the table.
                                            d.txtPart_n.Text = basDataAccess.GetWert("select Part_n from T_Part where ID=(select min(ID) from T_Part)")
                                            d.btnSuchen.PerformClick()
                                            d.btnSelect.PerformClick()
                                        End Sub)
        frmD.btnItem.PerformClick()
        Assert.Equal("", strMeldungen(Sub() frmD.btnSpeichern.PerformClick()))
        ' count(*) comes back as text, so exactly one saved line is expected as the string "1".
        Assert.Equal("1", basDataAccess.GetWert("select count(*) from T_Order_Det where Orde_ID=" & intOrder))
    End Sub

    <Fact>
    Public Sub WorkLineHours_TransferredToOrder_AreInvoicedWithTheirFraction()
        Dim intMach As Integer = intMaschine("M-HRS-30", intEinfuegen("T_Adresse", "Name", "Hours Customer"))
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Status,Discount,ExRate", "W-HRS-30", "W", "C", intMach, "OPEN", 1, 1)
        Dim intWork As Integer = intEinfuegen("T_Order_Det_Work", "Orde_ID,Part_ID,Problem,Activity", intOrder, intEinfuegen("T_Part", "Part_n", "WL-30"), "leaks", "C")
        ' The labour type is the master data row with PrgValue LT; its ID goes into Typ_ID of the
        ' hours, and LT reappears as the invoice line's Item_n.
        Dim intLabour As Integer = CInt(basDataAccess.GetWert("select ID from T_MasterData where PrgValue='LT'"))
        ' 2.5 hours of type SO are recorded against the order and its work line by the current
        ' user, dated today and not yet booked (Booked 0).
        intEinfuegen("T_ProjektStunden", "Type,User_ID,Proj_ID,WOrd_ID,Typ_ID,Tag,Beschreibung,Stunden,Activity,Booked", "SO", basGlobaleFunktionen.intGetUserID(), intOrder, intWork, intLabour, Today, "seal replaced", 2.5, "C", 0)
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.TabControl1.SelectedTab = frmO.pagWODet
        frmO.btnWOrdBearbeiten.PerformClick()
        Dim frmW As frmOrderDetWork = Child(Of frmOrderDetWork)(frmParent)
        frmW.grdTime.Item(0, 8) = True                               ' ticked as a click on the row does
        ' TabPage3 holds the transfer button and is made the selected tab before that button is
        ' clicked.
        frmW.TabControl1.SelectedTab = frmW.TabPage3
        Assert.Equal("", strMeldungen(Sub() frmW.btnTransferToOrder.PerformClick()))
        strMeldungen(Sub() frmO.btnInvoice.PerformClick(), DialogResult.OK)    ' the activity asked for and 100 %
        ' One invoice line results, joined to its invoice by Invo_ID: item LT, the 2.5 hours as
        ' its quantity and price 95, concatenated with || so the whole row is compared as one
        ' string.
        Assert.Equal("LT|2.5000|95.0000", basDataAccess.GetWert("select Item_n || '|' || Qty || '|' || Price from T_Invoice_Det d join T_Invoice i on i.ID=d.Invo_ID where i.Order_n='W-HRS-30'"))
    End Sub

    <Fact>
    Public Sub MachineStatus_EditedFromOrder_KeepsItsDate()
        Dim intMach As Integer = intMaschine("M-STAT-30", intEinfuegen("T_Adresse", "Name", "Status Customer"))
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Mach_ID,Status", "W-STAT-30", "W", intMach, "OPEN")
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.btnEditStatus.PerformClick()                            ' no status yet: only a beep
        ' The status row is inserted only after the form has loaded, so FillUpDown reloads it
        ' before the edit button is clicked a second time.
        intEinfuegen("T_Machine_UpDown", "Mach_ID,Status_d,SysStatus", intMach, #3/4/2025 10:30:00 AM#, "running")
        frmO.FillUpDown()
        Dim strDatum As String = Nothing
        ' The handler records the date the status dialog shows when it opens and sets the order
        ' number before saving; strDatum stays Nothing if the dialog never opens.
        OnDialog(Of frmMachineStatus)(Sub(d)
                                          strDatum = d.txtStatus_d.Text
                                          d.txtOrder_n.Text = "W-STAT-30"
                                          d.btnSpeichern.PerformClick()
                                      End Sub)
        frmO.btnEditStatus.PerformClick()
        ' The stored 4 March 2025 10:30 shows as 04.03.2025, so the dialog opened with the row's
        ' own date.
        Assert.StartsWith("04.03.2025", strDatum)
        ' Saving writes the order number into the machine's status row; the query expects a single
        ' row.
        Assert.Equal("W-STAT-30", basDataAccess.GetWert("select Order_n from T_Machine_UpDown where Mach_ID=" & intMach))
    End Sub

    <Fact>
    Public Sub MachineStatus_OlderEntryEdited_KeepsMachineStatus()
        Dim intMach As Integer = intMaschine("M-STAT-22", intEinfuegen("T_Adresse", "Name", "Status Customer 22"))
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Mach_ID,Status", "W-STAT-22", "W", intMach, "OPEN")
        ' Two status rows for the machine, 1 and 4 March, while the machine itself carries the
        ' newer one.
        intEinfuegen("T_Machine_UpDown", "Mach_ID,Status_d,SysStatus", intMach, #3/1/2025 8:00:00 AM#, "running")
        intEinfuegen("T_Machine_UpDown", "Mach_ID,Status_d,SysStatus", intMach, #3/4/2025 10:30:00 AM#, "running")
        ExecuteMitParametern("update T_Machine set Status_d=?, SysStatus=? where ID=?", #3/4/2025 10:30:00 AM#, "running", intMach)
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.grdUpDown.CurrentRowIndex = 1                            ' the older entry: the newest comes first
        OnDialog(Of frmMachineStatus)(Sub(d)
                                          d.txtOrder_n.Text = "W-STAT-22"
                                          d.btnSpeichern.PerformClick()
                                      End Sub)
        frmO.btnEditStatus.PerformClick()
        ' The edited older row keeps its own date of 1 March and gets the order number, while the
        ' machine's status date stays at the newest entry, 4 March.
        Assert.StartsWith("01.03.2025", basDataAccess.GetWert("select Status_d from T_Machine_UpDown where Order_n='W-STAT-22'"))
        Assert.StartsWith("04.03.2025", basDataAccess.GetWert("select Status_d from T_Machine where ID=" & intMach))
    End Sub

    <Fact>
    Public Sub OrderLine_BookBackToWarehouseWithoutBin_IsSaved()
        Dim intMach As Integer = intMaschine("M-BB-24", intEinfuegen("T_Adresse", "Name", "Book Back Customer"))
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n,ItemDesc,Book", "BB-24", "Booked back part", 1)
        Dim intBack As Integer = intEinfuegen("T_Warehouse", "Warehouse", "Back-24")      ' no T_Warehouse_Part row for the part
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Status,Discount,ExRate", "A-BB-24", "A", "C", intMach, "OPEN", 1, 1)
        ' The line has a QtyShipTot of 2 out of Main, of which 1 is booked back to Back-24 below.
        Dim intDet As Integer = intEinfuegen("T_Order_Det", "Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Pos,QtyOrder,QtyShiped,QtyShipTot,Book,Price,Activity", intOrder, intPart, intLager(), "Booked back part", 1, 2, 0, 2, 1, 10, "C")
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.TabControl1.SelectedTab = frmO.pagOrderDet
        frmO.btnOrdBearbeiten.PerformClick()
        Dim frmD As frmOrderDet = Child(Of frmOrderDet)(frmParent)
        frmD.txtQtyBackToStock.Text = "1"
        frmD.cboWhBa.SelectedValue = intBack
        ' Because Back-24 has no row for the part, saving asks for a bin; the handler is set up
        ' before the save that opens the InputBox.
        OnDialog(Of Form)(Sub(d)                                        ' the InputBox asking for the bin
                              d.Controls.OfType(Of TextBox)().First().Text = "B-24"
                              d.AcceptButton.PerformClick()
                          End Sub)
        frmD.btnSpeichern.PerformClick()                              ' not in strMeldungen: it would close the InputBox
        ' The save created the missing warehouse row with bin B-24, and the line keeps the
        ' quantity booked back.
        Assert.Equal("B-24", basDataAccess.GetWert("select Bin from T_Warehouse_Part where Part_ID=" & intPart & " and Wrhs_ID=" & intBack))
        Assert.Equal("1", basDataAccess.GetWert("select QtyBackToStock from T_Order_Det where ID=" & intDet))
    End Sub

    <Fact>
    Public Sub LoanerDelivery_LoanerWithoutPartRow_GoesOnTheNote()
        Dim intMach As Integer = intMaschine("M-XL-25", intEinfuegen("T_Adresse", "Name", "Loaner Customer"))
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Status,Discount,ExRate", "A-XL-25", "A", "C", intMach, "OPEN", 1, 1)
        intEinfuegen("T_Warehouse_Loan", "Loan_n,SN,Bin,Place", "L-XL-25", "SN-XL-25", "B3", "Home")
        ' The loaner line names part XL-NOPART-25, which has no row in T_Part.
        intEinfuegen("T_Order_Det_XL", "Orde_ID,Loan_n,Part_n,ItemDesc,SN,Price,Book,Booked,Activity", intOrder, "L-XL-25", "XL-NOPART-25", "Loaner unit", "SN-XL-25", 50, 1, 0, "C")
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.TabControl1.SelectedTab = frmO.pagLoanderDet
        ' Yes answers the question the delivery click raises; the result is read from the
        ' database.
        strMeldungen(Sub() frmO.btnDeliXL.PerformClick(), DialogResult.Yes)
        Assert.Equal("1", basDataAccess.GetWert("select count(*) from T_Deli_XL_Det where Loan_n='L-XL-25'"))
    End Sub

    <Fact>
    Public Sub ServiceOrder_FoundWithComponentAndCompleted()
        Dim intMach As Integer = intMaschine("M-SO-34", intEinfuegen("T_Adresse", "Name", "Service Customer"))
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n,ItemDesc", "SP-34", "Service part")
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Respeng,Status", "W-SO-34", "W", "C", intMach, "Administrator", "OPEN")
        Dim frmS As New frmSOSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtMachine.Text = "M-SO-34"
        ' The search by machine number must find the order silently, and editing it opens frmSO
        ' showing W-SO-34.
        Assert.Equal("", strMeldungen(Sub() frmS.btnSuchen.PerformClick()))
        Assert.Equal("", strMeldungen(Sub() frmS.btnBearbeiten.PerformClick()))
        Dim frmO As frmSO = Child(Of frmSO)(frmParent)
        Assert.Equal("W-SO-34", frmO.txtOrder_n.Text)
        Assert.Equal("", strMeldungen(Sub() frmO.btnCompNeu.PerformClick()))
        Dim frmC As frmSOComp = Child(Of frmSOComp)(frmParent)
        frmC.txtPart_n.Text = "SP-34"
        ' intPartID is set beside the part number text because the part is typed in, not picked
        ' through a dialog.
        frmC.intPartID = intPart
        frmC.txtProblem.Text = "noise"
        frmC.txtSolution.Text = "bearing replaced"
        frmC.cboStatus.SelectedValue = "COMPLETED"                   ' frmSO refuses COMPLETED while a component is open
        Assert.Equal("", strMeldungen(Sub() frmC.btnSpeichern.PerformClick()))
        ' Saving the component adds one row to the service order's work grid.
        Assert.Equal(1, CType(frmO.grdWorkord.DataSource, DataSet).Tables(0).Rows.Count)
        frmO.cboStatus.SelectedValue = "COMPLETED"
        ' Yes answers the question raised on saving, after which COMPLETED reaches T_Order.
        strMeldungen(Sub() frmO.btnSpeichern.PerformClick(), DialogResult.Yes)
        Assert.Equal("COMPLETED", basDataAccess.GetWert("select Status from T_Order where ID=" & intOrder))
    End Sub

    <Fact>
    Public Sub DeliveryNote_FromOrderLine_BooksStockAndIsFound()
        ExecuteMitParametern("delete from T_Deli")                    ' the first note of a new database
        Dim intMach As Integer = intMaschine("M-DL-35", intEinfuegen("T_Adresse", "Name", "Delivery Customer"))
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n,ItemDesc,Book", "DP-35", "Delivered part", 1)
        ' Five units in bin B7 of Main.
        ExecuteMitParametern("insert into T_Warehouse_Part (Part_ID,Wrhs_ID,Bin,Qty) values (?,?,?,?)", intPart, intLager(), "B7", 5)
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Status,Discount,ExRate", "A-DL-35", "A", "C", intMach, "OPEN", 1, 1)
        ' The line orders 3 and has QtyShiped 2, the quantity this delivery takes out of stock.
        intEinfuegen("T_Order_Det", "Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Pos,QtyOrder,QtyShiped,QtyShipTot,Book,Price,Activity", intOrder, intPart, intLager(), "Delivered part", 1, 3, 2, 0, 1, 10, "C")
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.TabControl1.SelectedTab = frmO.pagOrderDet
        strMeldungen(Sub() frmO.btnDeli.PerformClick(), DialogResult.Yes)      ' print and book
        Assert.Equal(1, CType(Child(Of frmDeli)(frmParent).grdListe.DataSource, DataSet).Tables(0).Rows.Count)
        ' Stock falls from 5 by the 2 shipped units to 3.
        Assert.Equal(3, CInt(basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart)))
        ' The note number is "1" because T_Deli was emptied first.
        Assert.Equal("1", basDataAccess.GetWert("select Deli_n from T_Deli where Ref_n='A-DL-35'"))
        Dim frmS As New frmDeliSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtRef_n.Text = "A-DL-35"
        frmS.btnSuchen.PerformClick()
        ' The delivery search finds the note by its Ref_n, the order number, once.
        Assert.Equal("Treffer: 1", frmS.lblTreffer.Text)
    End Sub

    <Fact>
    Public Sub RepairShipment_SelectedUnitsBecomeDeliveryInOEMList()
        ' The vendor Service gets currency EUR and a new address; the repair form preselects it.
        ExecuteMitParametern("update T_Vendor set Currency='EUR', Adre_ID=? where Vendor_n='Service'", intEinfuegen("T_Adresse", "Name", "Service Vendor"))
        ' One unit waits in the repair warehouse, referring to work order W-36.
        ExecuteMitParametern("insert into T_Warehouse_Rep (Item_n,Part_n,ItemDesc,SN,Place,Qty,Ref_n,Ref_Type,Problem) values (?,?,?,?,?,?,?,?,?)", "R-36", "RP-36", "Unit to repair", "SN-R36", "Rep Shelf", 1, "W-36", "W", "dead")
        Dim frmR As New frmRepair With {.MdiParent = frmParent}
        frmR.Show()
        Assert.Equal("Service", frmR.cboVendor.Text)                ' parameter RVen
        ' The customer-owned units are listed, all are selected and a delivery is generated, Yes
        ' answering its question.
        frmR.btnCustOwnUnits.PerformClick()
        frmR.btnSelAll.PerformClick()
        strMeldungen(Sub() frmR.btnGenerateDelivery.PerformClick(), DialogResult.Yes)
        Assert.Equal("Rep", basDataAccess.GetWert("select Type from T_Deli inner join T_Deli_Rep_Det on T_Deli.ID=Deli_ID where Item_n='R-36'"))
        ' A vendor without a currency still gets its own shipment.
        ExecuteMitParametern("update T_Vendor set Currency=NULL where Vendor_n='Service'")
        ' A second unit, R-37, goes through the same steps after the vendor's currency was
        ' cleared.
        ExecuteMitParametern("insert into T_Warehouse_Rep (Item_n,Part_n,ItemDesc,SN,Place,Qty,Ref_n,Ref_Type,Problem) values (?,?,?,?,?,?,?,?,?)", "R-37", "RP-36", "Unit to repair", "SN-R37", "Rep Shelf", 1, "W-37", "W", "dead")
        frmR.btnCustOwnUnits.PerformClick()
        frmR.btnSelAll.PerformClick()
        strMeldungen(Sub() frmR.btnGenerateDelivery.PerformClick(), DialogResult.Yes)
        ' R-37 lands on a delivery of its own, so the two units count two distinct deliveries.
        Assert.Equal("2", basDataAccess.GetWert("select count(distinct Deli_ID) from T_Deli_Rep_Det inner join T_Deli on T_Deli.ID=Deli_ID where Item_n in ('R-36','R-37')"))
        Dim frmL As New frmOEMRepairList With {.MdiParent = frmParent}
        frmL.Show()
        frmL.txtItem_n.Text = "R-36"
        frmL.btnSuchen.PerformClick()
        ' The OEM repair list finds the delivered unit R-36 once.
        Assert.Equal("Treffer: 1", frmL.lblTreffer.Text)
    End Sub

    <Fact>
    Public Sub LoanerLine_LoanerWithoutSerialAndPlace_FillsItsPart()
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n,Order_type,Activity,Mach_ID,Status", "A-XL-51", "A", "C", intMaschine("M-XL-51", intEinfuegen("T_Adresse", "Name", "Loaner Customer")), "OPEN")
        intEinfuegen("T_Warehouse_Loan", "Loan_n,Part_ID,ItemDesc", "XL-51", intEinfuegen("T_Part", "Part_n", "XLP-51"), "Loaner unit")    ' no SN, no place
        Dim frmO As New frmOrder With {.MdiParent = frmParent, .intID = intOrder}
        frmO.Show()
        frmO.TabControl1.SelectedTab = frmO.pagLoanderDet
        frmO.btnXLNeu.PerformClick()
        Dim frmXL As frmOrderDetXL = Child(Of frmOrderDetXL)(frmParent)
        frmXL.txtLoan_n.Text = "XL-51"
        Try
            ' Leaving the field raises Validating, which fills the line from the loaner.
            Assert.Equal("", strMeldungen(Sub() GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmXL.txtLoan_n, {New ComponentModel.CancelEventArgs})))
            ' Part number and description come from the loaner; its empty serial number and place
            ' leave the two trailing separators.
            Assert.Equal("XLP-51|Loaner unit||", String.Join("|", frmXL.txtPart_n.Text, frmXL.txtItemDesc.Text, frmXL.txtSN.Text, frmXL.txtPlace.Text))
        Finally
            frmXL.txtLoan_n.Text = ""       ' closing validates the field again: a failed fill must not keep the form open
        End Try
    End Sub
End Class
