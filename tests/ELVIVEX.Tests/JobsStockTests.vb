Imports ELVIVEX

''' <summary>
''' Stock transfer, samples, loaners, quotes, helpdesk call, tech search, order
''' acknowledgements, each opened from frmMain's menu or frmStart's links as a user does.
''' </summary>
Public Class JobsStockTests
    Implements IDisposable
    ''' <summary>
    ''' The main window. Forms are opened through its menu items or through the links of its
    ''' frmStart child, and Child(Of T) finds them among its MDI children.
    ''' </summary>
    Private ReadOnly frmHaupt As frmMain

    Public Sub New()
        OpenDB()
        frmHaupt = New frmMain
        frmHaupt.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing runs inside strMeldungen, so any message raised while the main window and its
        ' children close is captured instead of waiting for an answer.
        strMeldungen(Sub() frmHaupt.Close())
    End Sub

    ''' <summary>
    ''' Moves 3 of 10 pieces from warehouse Main to a new warehouse Nord by a transfer with a
    ''' delivery note. It then checks both stock rows, the delivery type and the reopened transfer
    ''' lines.
    ''' </summary>
    <Fact>
    Public Sub Umlagerung_BuchtBestandUmUndSchreibtLieferschein()
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "UL-1", "Umlagerteil")
        ' Main is looked up by name because the test stocks the part there and checks it
        ' afterwards.
        Dim intMain As Integer = CInt(basDataAccess.GetWert("select ID from T_Warehouse where Warehouse='Main'"))
        Dim intNord As Integer = intEinfuegen("T_Warehouse", "Warehouse, Description", "Nord", "Lager Nord")
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Bin, Qty", intPart, intMain, "A1", 10)
        frmHaupt.mnuIntransit.PerformClick()
        Dim frmS As frmIntransitSuchen = Child(Of frmIntransitSuchen)(frmHaupt)
        frmS.btnNeu.PerformClick()
        Dim frmI As frmIntransit = Child(Of frmIntransit)(frmHaupt)
        frmI.txtIntra_n.Text = "UL-100"
        ' Nord, whose ID comes from the insert above, is the destination.
        frmI.cboWrto.SelectedValue = intNord
        frmI.btnNeu.PerformClick()
        Dim frmD As frmIntransitDet = Child(Of frmIntransitDet)(frmHaupt)
        ' The part search is set up before btnItem opens it: it searches for UL-1 and selects the
        ' hit.
        OnDialog(Of frmPartSuchenklein)(Sub(d)
                                             d.txtPart_n.Text = "UL-1"
                                             d.btnSuchen.PerformClick()
                                             d.btnSelect.PerformClick()
                                         End Sub)
        frmD.btnItem.PerformClick()
        ' 4 pieces are ordered but only 3 shipped; the booking checked below follows the shipped
        ' quantity.
        frmD.txtQty.Text = "4"
        frmD.txtBin.Text = "N1"
        frmD.txtQtyShip.Text = "3"
        Assert.Equal("", strMeldungen(Sub() frmD.btnSpeichern.PerformClick()))
        ' Creating the delivery note books the stock, so the queries below run after this click.
        Assert.Equal("", strMeldungen(Sub() frmI.btnNewDel.PerformClick()))
        ' 10 - 3 = 7 stay in Main, and Nord gets a row with the 3 shipped.
        Assert.Equal("7", basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart & " and Wrhs_ID=" & intMain))
        Assert.Equal("3", basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart & " and Wrhs_ID=" & intNord))
        Assert.Equal("Intra", basDataAccess.GetWert("select Type from T_Deli where Ref_n='UL-100'"))
        frmS.btnSuchen.PerformClick()
        ' And, unlike AndAlso, compares both fields for each row; the search must list the
        ' transfer with its destination's name.
        Assert.Contains(CType(frmS.grdListe.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)(), Function(r) r("Intra_n").ToString = "UL-100" And r("WarehsTo").ToString = "Nord")
        frmS.btnBearbeiten.PerformClick()
        Dim tblZeilen As DataTable = CType(Child(Of frmIntransit)(frmHaupt).grdListe.DataSource, DataSet).Tables(0)
        ' After the delivery, the line's QtyShip is back to 0 and QtyShipTot holds the 3 shipped.
        Assert.Equal({"UL-1", "0", "3"}, {tblZeilen.Rows(0)("Part_n"), CStr(tblZeilen.Rows(0)("QtyShip")), CStr(tblZeilen.Rows(0)("QtyShipTot"))})
    End Sub

    ''' <summary>
    ''' A sample is created for an active customer, listed and printed through Word, then given a
    ''' location with a scrap date. Finally a copy of it is numbered with a suffix.
    ''' </summary>
    <Fact>
    Public Sub Muster_NeuGespeichertGelistetUndGedruckt()
        intEinfuegen("T_Adresse", "Name, Inaktiv", "Musterkunde", 0)
        frmHaupt.mnuSample.PerformClick()
        ' DoEvents lets pending window messages run before the child form is looked up.
        Application.DoEvents()
        Dim frmS As frmSampleSuchen = Child(Of frmSampleSuchen)(frmHaupt)
        frmS.btnNeu.PerformClick()
        Application.DoEvents()
        Dim frmM As frmSample = Child(Of frmSample)(frmHaupt)
        ' The customer picker is answered before btnCustomer opens it.
        OnDialog(Of frmEmailSuchen)(Sub(d)
                                        d.txtKunde.Text = "Musterkunde"
                                        d.btnSuchen.PerformClick()
                                        d.btnSelect.PerformClick()
                                    End Sub)
        frmM.btnCustomer.PerformClick()
        frmM.cboLoca.Text = "Lager"
        frmM.txtDescription.Text = "Probe Blech"
        ' The number proposed by the new form is read before saving and used for every later
        ' check.
        Dim strNr As String = frmM.txtSample_n.Text
        Assert.Equal("", strMeldungen(Sub() frmM.btnSpeichern.PerformClick()))
        ' The search list shows the new sample after the save, without clicking Search.
        Assert.Contains(CType(frmS.grdListe.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)(), Function(r) r("Sample_n").ToString = strNr And r("Customer").ToString = "Musterkunde" And r("Location").ToString = "Lager")
        Assert.Equal("", strMeldungen(Sub() frmM.btnPrint.PerformClick()))
        ' Printing writes to Word.log in the test's base directory, which must contain the sample
        ' number after "Nr.: ".
        Assert.Contains("Nr.: " & strNr, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Word.log")))
        frmS.grdListe.Select(0)
        OnDialog(Of frmSampleLoc)(Sub(d)
                                      d.cboLoca.Text = "Lager"
                                      d.txtScrap_d.Text = CStr(Today)
                                      d.btnSpeichern.PerformClick()
                                  End Sub)
        frmS.btnChangeLoc.PerformClick()
        ' TxtToDB puts the number into the SQL text; the stored scrap date must equal today's date
        ' as text.
        Assert.Equal(CStr(Today), basDataAccess.GetWert("select Scrap_d from T_Sample where Sample_n=" & basGlobaleFunktionen.TxtToDB(strNr)))
        ' The copy of a number typed without two digits at its end gets the suffix.
        ExecuteMitParametern("update T_Sample set Sample_n=? where Sample_n=?", strNr & "A", strNr)
        ' The number now ends in "A" rather than two digits. The Open filter is cleared so the
        ' search can include the sample, which now has a scrap date.
        frmS.chkOpen.Checked = False
        frmS.txtSample_n.Text = strNr & "A"
        frmS.btnSuchen.PerformClick()
        frmS.btnCopy.PerformClick()
        Application.DoEvents()
        ' The copy gets the renamed number with 01 added, so number & "A" becomes number & "A01".
        Assert.Equal(strNr & "A01", Child(Of frmSample)(frmHaupt).txtSample_n.Text)
    End Sub

    ''' <summary>
    ''' A loaner gets its number from frmPartNo and its part from the search. It is reopened with
    ''' the part shown, printed as a label, and saved again with a part number typed by hand.
    ''' </summary>
    <Fact>
    Public Sub Leihgeraet_NeuGespeichertWiedergeoeffnetUndEtikettGedruckt()
        intEinfuegen("T_Part", "Part_n, ItemDesc", "LG-7", "Leihmonitor")
        Child(Of frmStart)(frmHaupt).lnkLoans.PerformClick()
        Dim frmS As frmLoanSuchen = Child(Of frmLoanSuchen)(frmHaupt)
        frmS.btnNew.PerformClick()
        Dim frmL As frmLoan = Child(Of frmLoan)(frmHaupt)
        ' frmPartNo answers btnLoan_n with the loaner number L-700.
        OnDialog(Of frmPartNo)(Sub(d)
                                   d.txtPart_n.Text = "L-700"
                                   d.btnOK.PerformClick()
                               End Sub)
        frmL.btnLoan_n.PerformClick()
        OnDialog(Of frmPartSuchenklein)(Sub(d)
                                             d.txtPart_n.Text = "LG-7"
                                             d.btnSuchen.PerformClick()
                                             d.btnSelect.PerformClick()
                                         End Sub)
        frmL.btnItem.PerformClick()
        frmL.txtSN.Text = "SN-700"
        frmL.txtPlace.Text = "Lager"
        Assert.Equal("", strMeldungen(Sub() frmL.btnSpeichern.PerformClick()))
        ' Closing this form leaves the reopened frmLoan as the one looked up below.
        frmL.Close()
        frmS.txtLoan_n.Text = "L-700"
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frmW As frmLoan = Child(Of frmLoan)(frmHaupt)
        Assert.Equal("LG-7", frmW.txtPart_n.Text)
        Assert.Equal("Leihmonitor", frmW.txtItemDesc.Text)
        Assert.Equal("", strMeldungen(Sub() frmW.btnPrintLabel.PerformClick()))
        ' The label's master line must show the loaner number, serial number and part number in
        ' this order.
        Assert.Matches("Master: .*Loan_n=L-700;.*SN=SN-700;.*Part_n=LG-7", strBericht("LoanerLabel"))
        ' A part number typed over the picked one, without the Item button, is the part saved.
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "LG-21", "Leihdrucker")
        ' The new part number is typed over LG-7 without the Item button; the stored Part_ID must
        ' become the new part's ID.
        frmW.txtPart_n.Text = "LG-21"
        Assert.Equal("", strMeldungen(Sub() frmW.btnSpeichern.PerformClick()))
        Assert.Equal(CStr(intPart), basDataAccess.GetWert("select Part_ID from T_Warehouse_Loan where Loan_n='L-700'"))
    End Sub

    ''' <summary>
    ''' A parts quote gets a customer, a text block created on the fly and one line of 3 × 40. It is
    ''' then printed as a sales quote into Word.
    ''' </summary>
    <Fact>
    Public Sub Angebot_NeuMitZeileUndTextbausteinDannAlsTeileangebotInWord()
        intEinfuegen("T_Adresse", "Name, Inaktiv", "Angebotskunde AG", 0)
        intEinfuegen("T_Part", "Part_n, ItemDesc", "AG-0", "frmQuoteDet refuses part ID 1")
        intEinfuegen("T_Part", "Part_n, ItemDesc, ListPrice", "AG-1", "Angebotsteil", 40)
        Child(Of frmStart)(frmHaupt).lnkQuote.PerformClick()
        Application.DoEvents()
        Dim frmS As frmQuoteSuchen = Child(Of frmQuoteSuchen)(frmHaupt)
        frmS.btnNeu.PerformClick()
        Application.DoEvents()
        Dim frmQ As frmQuote = Child(Of frmQuote)(frmHaupt)
        ' The number proposed for the new quote is kept to search for it later and to check the
        ' Word log.
        Dim strNr As String = frmQ.txtQUOTE_n.Text
        frmQ.cboOrder_type.SelectedValue = "P"
        OnDialog(Of frmEmailSuchen)(Sub(d)
                                        d.txtKunde.Text = "Angebotskunde"
                                        d.btnSuchen.PerformClick()
                                        d.btnSelect.PerformClick()
                                    End Sub)
        frmQ.btnCust.PerformClick()
        ' Inside the text-block search, a new block is created, saved and closed before it is
        ' selected; frmTextbau is taken as the last open form of its type.
        OnDialog(Of frmTextBauSuchen)(Sub(d)
                                          d.btnNeu.PerformClick()
                                          Dim frmT As frmTextbau = Application.OpenForms.OfType(Of frmTextbau)().Last()
                                          frmT.txtGShort.Text = "Liefer"
                                          frmT.txtBaustein.Text = "Lieferung frei Haus"
                                          frmT.btnSpeichern.PerformClick()
                                          frmT.Close()
                                          d.btnSelect.PerformClick()
                                      End Sub)
        ' The selected block is written into the print remarks.
        frmQ.btnQuoteTerm.PerformClick()
        Assert.Contains("Lieferung frei Haus", frmQ.txtPrint_Rem.Text)
        ' The line button sits on TabPage2, which is selected before the click.
        frmQ.TabControl1.SelectedTab = frmQ.TabPage2
        Assert.Equal("", strMeldungen(Sub() frmQ.btnQuoNeu.PerformClick()))
        Dim frmD As frmQuoteDet = Child(Of frmQuoteDet)(frmHaupt)
        OnDialog(Of frmPartSuchenklein)(Sub(d)
                                             d.txtPart_n.Text = "AG-1"
                                             d.btnSuchen.PerformClick()
                                             d.btnSelect.PerformClick()
                                         End Sub)
        frmD.btnItem.PerformClick()
        frmD.txtQty.Text = "3"
        Assert.Equal("", strMeldungen(Sub() frmD.btnSpeichern.PerformClick()))
        ' Three pieces at list price 40 give the total 3 × 40 = 120.
        Assert.Equal(120, CDbl(frmQ.txtSumme.Text))
        frmS.txtQuote_n.Text = strNr
        frmS.btnSuchen.PerformClick()
        ' Opening the quote from the search brings up frmQuoteSales, whose print goes to Word.log.
        frmS.btnBearbeiten.PerformClick()
        Application.DoEvents()
        Dim frmP As frmQuoteSales = Child(Of frmQuoteSales)(frmHaupt)
        Assert.Equal("", strMeldungen(Sub() frmP.btnPrintSalesQuote.PerformClick()))
        Dim strWord As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Word.log"))
        ' The Word log must hold the quote number with P on both sides, and the line's part text.
        Assert.Contains("TypeText P" & strNr & "P", strWord)
        Assert.Contains("TypeText Angebotsteil", strWord)
    End Sub
    ''' <summary>
    ''' A quote without lines is found by its number and deleted after a Yes to the confirmation.
    ''' </summary>
    <Fact>
    Public Sub Angebot_OhneZeilen_WirdGefundenUndGeloescht()
        Child(Of frmStart)(frmHaupt).lnkQuote.PerformClick()
        Application.DoEvents()
        Dim frmS As frmQuoteSuchen = Child(Of frmQuoteSuchen)(frmHaupt)
        ' A quote saved before any line was added; it carries the activity the search filters on.
        Dim strNr As String = "Q-LEER-" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The Guid suffix gives a number no earlier run has used. Activity is taken from the
        ' search form's current choice so the search filter matches.
        Dim intQuote As Integer = intEinfuegen("T_Quote", "Quote_n, Order_type, Activity, Status, Datein_d", strNr, "Q", frmS.cboAct.Text, "OPEN", Today)
        frmS.txtQuote_n.Text = strNr
        frmS.btnSuchen.PerformClick()
        ' The hit label must count exactly one quote.
        Assert.Equal("Treffer: 1", frmS.lblTreffer.Text)
        Assert.Equal("Do you really want to delete this line? ", strMeldungen(Sub() frmS.btnLoeschen.PerformClick(), DialogResult.Yes))
        ' The quote row must be gone after the Yes answer.
        Assert.Equal("0", basDataAccess.GetWert("select count(*) from T_Quote where ID=" & intQuote))
    End Sub

    ''' <summary>
    ''' A helpdesk call picks a machine and skips the popup that follows. On saving, it must become
    ''' an order of type H for that machine with the problem text.
    ''' </summary>
    <Fact>
    Public Sub Helpdesk_NeuerAnrufWirdAuftrag()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", "Hotline Kunde", 0)
        Dim intMach As Integer = intEinfuegen("T_Machine", "Machine_n, Adre_ID, Discount", "HD-100", intAdre, 1)
        frmHaupt.mnuHelpdesk.PerformClick()
        Application.DoEvents()
        Dim frmH As frmHelpdesk = Child(Of frmHelpdesk)(frmHaupt)
        ' The order number proposed by the form is kept to find the saved order.
        Dim strNr As String = frmH.txtOrder_n.Text
        frmH.cboOrder_type.SelectedValue = "H"
        ' Both dialog handlers are set up before the single click on btnMachine: the machine
        ' search selects HD-100, and the popup is cancelled.
        OnDialog(Of frmMaschineSuchenklein)(Sub(d)
                                                 d.txtName.Text = "HD-100"
                                                 d.btnSuchen.PerformClick()
                                                 d.btnSelect.PerformClick()
                                             End Sub)
        OnDialog(Of frmPopUp)(Sub(d) d.btnAbbrechen.PerformClick())
        frmH.btnMachine.PerformClick()
        frmH.txtProblem.Text = "Anlage steht"
        Assert.Equal("", strMeldungen(Sub() frmH.btnSpeichern.PerformClick()))
        ' The saved order's type, machine ID and problem text are compared together.
        Dim drwAuftrag As DataRow = basDataAccess.GetDataSet("select * from T_Order where Order_n=" & basGlobaleFunktionen.TxtToDB(strNr)).Tables(0).Rows(0)
        Assert.Equal({"H", CStr(intMach), "Anlage steht"}, {drwAuftrag("Order_type"), CStr(drwAuftrag("Mach_ID")), drwAuftrag("Problem")})
    End Sub
    ''' <summary>
    ''' A work order is found by text in its solution, typed in lower case, and opened in frmOrder.
    ''' </summary>
    <Fact>
    Public Sub TechSuche_FindetAltenArbeitsauftragNachLoesung()
        Dim intMach As Integer = intEinfuegen("T_Machine", "Machine_n", "TS-1")
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "TS-P", "Pumpe")
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n, Order_type, Mach_ID", "W-TS1", "W", intMach)
        intEinfuegen("T_Order_Det_Work", "Orde_ID, Part_ID, Problem, Solution, SN", intOrder, intPart, "Druckverlust", "Dichtung getauscht", "SN-TS")
        Child(Of frmStart)(frmHaupt).lnkSearch.PerformClick()
        Dim frmS As frmWOSuchen = Child(Of frmWOSuchen)(frmHaupt)
        ' "dichtung" must match "Dichtung getauscht", so the test expects this search to ignore
        ' case.
        frmS.txtSolution.Text = "dichtung"
        frmS.btnSuchen.PerformClick()
        ' This grid is bound to a DataTable, unlike the DataSet-bound grids elsewhere, and its
        ' rows are selected through Rows.
        Dim tbl As DataTable = CType(frmS.grdListe.DataSource, DataTable)
        Assert.Equal({"W-TS1"}, tbl.Rows.Cast(Of DataRow)().Select(Function(r) r("OrderNo").ToString).ToArray())
        frmS.grdListe.Rows(0).Selected = True
        frmS.btnBearbeiten.PerformClick()
        ' The opened order must be the one inserted above.
        Assert.Equal(intOrder, Child(Of frmOrder)(frmHaupt).intID)
    End Sub
    ''' <summary>
    ''' An order with one part line and two identical loaner lines gets an acknowledgement with
    ''' three lines. That acknowledgement is then found, printed without comments and marked as
    ''' printed.
    ''' </summary>
    <Fact>
    Public Sub Auftragsbestaetigung_AusAuftragGesuchtUndGedruckt()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", "Bestell GmbH", 0)
        Dim intMach As Integer = intEinfuegen("T_Machine", "Machine_n, Adre_ID, Invo_ID", "AB-1", intAdre, intAdre)
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "AB-P", "Filter")
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n, Order_type, Activity, Mach_ID, Adre_ID, ExRate, Discount, Currency", "A-AB1", "A", "P", intMach, intAdre, 1, 1, "EUR")
        intEinfuegen("T_Order_Det", "Orde_ID, Part_ID, ItemDesc, Price, QtyOrder, Pos", intOrder, intPart, "Filter", 25, 2, 1)
        ' The two loaner lines differ only in loaner number; both must stay separate
        ' acknowledgement lines.
        For Each strLoan As String In {"L-AB1", "L-AB2"}                ' two loaner lines alike in part, text and price
            intEinfuegen("T_Order_Det_XL", "Orde_ID, Loan_n, Part_n, ItemDesc, Price, Book, Booked", intOrder, strLoan, "AB-L", "Leihfilter", 80, 1, 0)
        Next
        Dim frmO As New frmOrder With {.MdiParent = frmHaupt, .intID = intOrder}
        frmO.Show()
        Application.DoEvents()
        ' Yes confirms creating the acknowledgement.
        Assert.Equal("Do you really want to create a new Order Acknowledgement ?", strMeldungen(Sub() frmO.btnAck.PerformClick(), DialogResult.Yes))
        ' One part line plus two loaner lines gives 3.
        Assert.Equal("3", basDataAccess.GetWert("select count(*) from T_Order_Ack_Det d inner join T_Order_Ack a on a.ID=d.OrdA_ID where a.Order_n='A-AB1'"))
        frmHaupt.mnuOrderAck.PerformClick()
        Dim frmS As frmOrderAckSuchen = Child(Of frmOrderAckSuchen)(frmHaupt)
        frmS.txtOrder_n.Text = "A-AB1"
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frmA As frmOrderAck = Child(Of frmOrderAck)(frmHaupt)
        frmA.txtContact.Text = "Herr Kauf"
        ' No answers the question about comments; the assertion checks the question's text.
        Assert.Equal("Do you want to print the comments with the articles?", strMeldungen(Sub() frmA.btnDelNote.PerformClick(), DialogResult.No))
        Dim strText As String = strBericht("Acknowledgment")
        Assert.Contains("Contact=Herr Kauf", strText)
        ' The detail line must carry part AB-P with quantity 2 from the order line.
        Assert.Matches("Detail: .*Item_n=AB-P;.*Qty=2", strText)
        Assert.True(CBool(basDataAccess.GetWert("select Printed from T_Order_Ack where Order_n='A-AB1'")))
    End Sub

    ''' <summary>
    ''' Copies a quote's contract configuration with a decimal price; the new line must follow the
    ''' existing one.
    ''' </summary>
    <Fact>
    Public Sub Angebot_VertragskonfigurationMitDezimalpreisKommtAnsEnde()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", "Vertragskunde KG", 0)
        Dim intMach As Integer = intEinfuegen("T_Machine", "Machine_n, Adre_ID, Discount", "CC-100", intAdre, 1)
        ' ContractPrice 12.5 as a Decimal, which must arrive as 12.5000 and not be cut off at the
        ' comma.
        Dim intVertrag As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, ContractPrice", "CC-1", "Wartungsvertrag", 12.5D)
        intEinfuegen("T_Machine_ContractConf", "Mach_ID, Part_ID", intMach, intVertrag)
        ' The quote's machine is CC-100, whose contract configuration holds part CC-1.
        Dim intQuote As Integer = intEinfuegen("T_Quote", "Quote_n, Adre_ID, Machine_n, Activity, Discount, ExRate, Currency", "Q-CC100", intAdre, "CC-100", "S", 1, 1, "EUR")
        ' The existing line has Pos 1, so the copied line is expected at Pos 2.
        intEinfuegen("T_Quote_Det", "Quot_ID, Pos, ItemDesc, Qty, Price, Markup, Price_Type", intQuote, 1, "Anfahrt", 1, 30, 1, "S")
        Dim frmQ As New frmQuote With {.MdiParent = frmHaupt, .intID = intQuote}    ' as frmQuoteSuchen opens a quote
        frmQ.Show()
        Application.DoEvents()
        frmQ.TabControl1.SelectedTab = frmQ.TabPage2
        Assert.Equal("", strMeldungen(Sub() frmQ.btnCopyContrConf.PerformClick()))
        ' The decimal price goes in whole under the decimal comma, and the copy follows the existing line.
        Assert.Equal("12.5000|2", basDataAccess.GetWert("select Price || '|' || Pos from T_Quote_Det where Quot_ID=" & intQuote & " and Part_ID=" & intVertrag))
    End Sub
End Class
