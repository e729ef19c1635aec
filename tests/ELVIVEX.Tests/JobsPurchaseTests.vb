Imports ELVIVEX

''' <summary>
''' Invoices with XRechnung, credit notes, Intrastat, statistics, vendors, purchases, reorder proposals,
''' goods receipt and customs as a user does them: each form opened as its caller opens it, under an MDI parent.
''' </summary>
Public Class JobsPurchaseTests
    Implements IDisposable
    ''' <summary>
    ''' MDI container for every form opened in these tests; Child(Of T) fetches the forms that
    ''' clicks open from it.
    ''' </summary>
    Private ReadOnly frmParent As Form

    ''' <summary>
    ''' OpenDB runs before the parent window is created; xUnit builds a new instance, and so a new
    ''' parent, for each test.
    ''' </summary>
    Public Sub New()
        OpenDB()
        frmParent = New Form With {.IsMdiContainer = True}
        frmParent.Show()
    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes the child forms a test left open.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        frmParent.Close()
    End Sub

    ''' <summary>Picks the address named strName in the address dialog (frmEmailSuchen) once it is up.</summary>
    Private Shared Sub AdresseWaehlen(ByVal strName As String)
        ' A timer polls every 50 ms for the dialog, so the caller must arm it before the click
        ' that opens the modal dialog, since that click only returns once the dialog has closed;
        ' the ticks still run while the dialog's message loop is pumping.
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frmD As frmEmailSuchen = Application.OpenForms.OfType(Of frmEmailSuchen)().FirstOrDefault(Function(f) f.Visible)
                                 ' Until a visible dialog is up, each tick returns and the timer
                                 ' keeps polling.
                                 If frmD Is Nothing Then Return
                                 ' The timer is disposed before the dialog is driven, so the
                                 ' address is picked only once.
                                 tmr.Dispose()
                                 frmD.txtKunde.Text = strName
                                 frmD.btnSuchen.PerformClick()
                                 frmD.btnSelect.PerformClick()
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub Rechnung_BearbeitenBuchenUndAlsXRechnungAusgeben()
        intEinfuegen("T_Adresse", "Name, Strasse, PLZ, Ort", "Stadtwerke Ulm", "Hauptstr. 1", "89073", "Ulm")
        ' The invoice starts unbooked under the number "Non booked", with Abschlag 1 and one line
        ' of 2 × 50 on order A-37.
        Dim intRech As Integer = intEinfuegen("T_Invoice", "Invoice_n, Order_n, Order_Type, Activity, Abschlag, Booked, Rech_d", "Non booked", "A-37", "A", "P", 1, 0, #3/5/2024#)
        intEinfuegen("T_Invoice_Det", "Invo_ID, Pos, Item_n, ItemDesc, Qty, Price", intRech, 1, "P-37", "Pumpe", 2, 50)
        ' The XML goes to a temp folder stored in parameter FakX, and the current user gets
        ' XInvoice=1 for the export below.
        Dim strDir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "xrechnung")).FullName
        ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='FakX'", strDir)
        ExecuteMitParametern("update T_User set XInvoice=1 where ID=?", basGlobaleFunktionen.intGetUserID())
        Dim frmS As New frmInvoiceSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtOrder_n.Text = "A-37"
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frm As frmInvoice = Child(Of frmInvoice)(frmParent)
        ' The routing ID reappears as BuyerReference in the XML.
        frm.txtLeitwegID.Text = "991-12345-67"
        ' Armed before the address button; it picks the Stadtwerke address inserted above, which
        ' becomes the RegistrationName.
        AdresseWaehlen("Stadtwerke")
        frm.btnInvoiceAddress.PerformClick()
        frm.cboPayment.SelectedValue = "30 Tage netto"
        frm.txtTax.Text = "0,19"
        frm.btnBearbeiten.PerformClick()
        Dim frmD As frmInvoiceDet = Child(Of frmInvoiceDet)(frmParent)
        ' Raising the quantity from 2 to 3 gives 3 × 50 = 150 net, and with tax 0.19 the payable
        ' amount 150 × 1.19 = 178.50 checked at the end.
        frmD.txtQty.Text = "3"
        frmD.btnSpeichern.PerformClick()
        Assert.Equal("Booking successfull - you may close this Order.", strMeldungen(Sub() frm.btnBookInvoice.PerformClick()))
        ' After booking, the row has Booked=1 and the invoice number shown in the form in place of
        ' "Non booked".
        Assert.Equal(frm.txtInvoice_n.Text, basDataAccess.GetWert("select Invoice_n from T_Invoice where Booked=1 and ID=" & intRech))
        Assert.Equal("", strMeldungen(Sub() frm.btnXRechnung.PerformClick()))
        ' The export file is named after the invoice number with .xml, inside the FakX folder.
        Dim strXml As String = IO.File.ReadAllText(IO.Path.Combine(strDir, frm.txtInvoice_n.Text & ".xml"))
        Assert.Contains("<cbc:BuyerReference>991-12345-67</cbc:BuyerReference>", strXml)
        Assert.Contains("<cbc:RegistrationName>Stadtwerke Ulm</cbc:RegistrationName>", strXml)
        Assert.Contains("<cbc:PayableAmount currencyID=""EUR"">178.50</cbc:PayableAmount>", strXml)
    End Sub

    <Fact>
    Public Sub Gutschrift_ZeileAendernUndBuchen()
        ' The credit note starts unbooked with Abschlag 1 and one line of 1 × 20.
        Dim intCred As Integer = intEinfuegen("T_Credit", "Credit_n, Order_n, Abschlag, Booked", "Non booked", "A-38", 1, 0)
        intEinfuegen("T_Credit_Det", "Cred_ID, Pos, Item_n, ItemDesc, Qty, Price", intCred, 1, "P-38", "Ventil", 1, 20)
        Dim frmS As New frmCreditSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtOrder_n.Text = "A-38"
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frm As frmCredit = Child(Of frmCredit)(frmParent)
        frm.btnBearbeiten.PerformClick()
        Dim frmD As frmCreditDet = Child(Of frmCreditDet)(frmParent)
        frmD.txtPrice.Text = "25"
        frmD.btnSpeichern.PerformClick()
        ' Booking must show exactly this message, spelling included.
        Assert.Equal("Booking successfull !!!", strMeldungen(Sub() frm.btnBookCredit.PerformClick()))
        Assert.Equal(frm.txtCredit_n.Text, basDataAccess.GetWert("select Credit_n from T_Credit where Booked=1 and ID=" & intCred))
        ' The price raised from 20 to 25 in the line form is what is stored.
        Assert.Equal(25, CDbl(basDataAccess.GetWert("select Price from T_Credit_Det where Cred_ID=" & intCred)))
    End Sub

    <Fact>
    Public Sub Intrastat_ListetLieferungDesVormonatsInsEULand()
        Dim intLand As Integer = intEinfuegen("T_Intrastat_Land", "Country, [2-code], IntrJN", "Frankreich", "FR", 1)
        intEinfuegen("T_Part", "Part_n, ItemDesc, Custtarif_n, Netweight, CustValDesc", "IS-1", "Pumpe", "84137000", 3.5, "Pumpen")
        ' Today.AddDays(-Today.Day) is the last day of the previous month: on 15 March it gives 28
        ' or 29 February.
        Dim intDeli As Integer = intEinfuegen("T_Deli", "Type, Deli_n, Date_d, Land_ID, Activity", "Deli", 3901, Today.AddDays(-Today.Day), intLand, "P")
        intEinfuegen("T_Deli_Det", "Deli_ID, Pos, Item_n, QtyShiped, Price, ISInaktiv", intDeli, 1, "IS-1", 2, 150, 0)
        intEinfuegen("T_Part", "Part_n, ItemDesc, Custtarif_n, Netweight, CustValDesc", "IS-2", "Ventil", "84818000", 1.2, "Ventile")
        intEinfuegen("T_Deli_Det", "Deli_ID, Pos, Item_n, QtyShiped, Price, ISInaktiv", intDeli, 2, "IS-2", 1, 40, 0)
        intEinfuegen("T_Part", "Part_n, ItemDesc, Netweight, CustValDesc", "IS-3", "Dichtung", 2, "Dichtungen")     ' no tariff number yet
        intEinfuegen("T_Deli_Det", "Deli_ID, Pos, Item_n, QtyShiped, Price, ISInaktiv", intDeli, 3, "IS-3", 4, 12, 0)
        Dim frm As New frmIntrastat With {.MdiParent = frmParent}
        frm.Show()
        frm.btnSuchen.PerformClick()
        ' Select plus Single demand exactly one row for IS-1; its fields are joined by | and
        ' compared as one string.
        Dim drw As DataRow = CType(frm.grdListe.DataSource, DataSet).Tables(0).Select("Item_n='IS-1'").Single()
        Assert.Equal("FR|11|84137000|Pumpen|2", String.Join("|", drw("Country"), drw("Type"), drw("Code"), drw("Description"), drw("Quantity")))
        ' A Guid makes the CSV path unique for each run.
        Dim strCsv As String = IO.Path.Combine(IO.Path.GetTempPath(), "Intrastat_" & Guid.NewGuid.ToString("N") & ".csv")
        OnDialog(Of Form)(Sub(dlg)
                              ' Mono's save dialog: the empty plain combo box is the file name.
                              dlg.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) And c.Text = "").Text = strCsv
                              dlg.Controls.OfType(Of Button).Single(Function(b) b.Text = "Save").PerformClick()
                          End Sub)
        ' The save dialog handler was set up before this click, which opens the dialog modally.
        frm.btnExport.PerformClick()
        ' Blank lines are dropped before the checks.
        Dim strZeilen() As String = IO.File.ReadAllLines(strCsv).Where(Function(z) z <> "").ToArray()
        ' Each remaining line must start with its running number and a semicolon, 1; then 2; and
        ' so on without a gap.
        Assert.Equal(Enumerable.Range(1, strZeilen.Length).Select(Function(i) i & ";"), strZeilen.Select(Function(z) z.Substring(0, z.IndexOf(";") + 1)))
        Assert.Contains(strZeilen, Function(z) z.Contains(";FR;11;84818000;Ventile;1;1;40;0;"))
        ' IS-3 has no tariff number, so its code field is empty (;;) but the line is still
        ' exported.
        Assert.Contains(strZeilen, Function(z) z.Contains(";FR;11;;Dichtungen;2;4;12;0;"))
        frm.btnCheck.PerformClick()
        ' After the check, IS-1 is no longer in the grid.
        Assert.Empty(CType(frm.grdListe.DataSource, DataSet).Tables(0).Select("Item_n='IS-1'"))
    End Sub

    <Fact>
    Public Sub Statistik_RechnungsUebersichtUndOffeneBestellungen()
        ' A booked invoice of today whose one line is 2 × 7, giving the Gesamt of 14 checked
        ' below.
        Dim intRech As Integer = intEinfuegen("T_Invoice", "Invoice_n, Order_n, Order_Type, Activity, Booked, Rech_d", "R-40", "A-40", "A", "P", 1, Today)
        intEinfuegen("T_Invoice_Det", "Invo_ID, Pos, Item_n, Qty, Price", intRech, 1, "P-40", 2, 7)
        Dim intVend As Integer = intEinfuegen("T_Vendor", "Vendor_n", "Stat-Lieferant")
        Dim intPurch As Integer = intEinfuegen("T_Purch", "Purch_n, Purch_type, Vend_ID, Date_d", "PO-40", "PST", intVend, Today)
        ' Ordered 5 and received 2 in total, so the open quantity expected is 5 − 2 = 3.
        intEinfuegen("T_Purch_Det", "Purch_ID, Item_n, Qty, Qty_Rec_Tot", intPurch, "P-41", 5, 2)
        ' This form is not an MDI child, so closing the parent in Dispose does not reach it; the
        ' test closes it itself.
        Dim frm As New frmStatistik
        frm.Show()
        ' The report is chosen by its exact list text.
        frm.lstReport.SelectedItem = "17 Invoice Review"
        frm.txtDatumVon.Text = Today.AddDays(-1).ToShortDateString
        Assert.Equal("", strMeldungen(Sub() frm.btnDrucken.PerformClick()))
        ' The dates are expected as Today.ToString, so the text follows the current culture.
        Assert.Contains("Invoice_n=R-40; Rech_d=" & Today.ToString & "; Order_Type=A; Order_n=A-40; Activity=P; Machine_n=; Gesamt=14", strBericht("InvoiceReview"))
        frm.lstReport.SelectedItem = "Open Parts Purchases"
        frm.cboVendor.SelectedValue = intVend
        Assert.Equal("", strMeldungen(Sub() frm.btnDrucken.PerformClick()))
        Assert.Contains("Purch_n=PO-40; Date_d=" & Today.ToString & "; Item_n=P-41; ITEMDESC=; qty=5; QtyOpen=3", strBericht("OpenPurchase"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Lieferant_AnlegenSuchenUndWiederOeffnen()
        intEinfuegen("T_Adresse", "Name, Ort", "Lieferant Essen GmbH", "Essen")
        Dim frmS As New frmVendorSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.btnNew.PerformClick()
        Dim frm As frmVendor = Child(Of frmVendor)(frmParent)
        frm.txtVendor_n.Text = "LEG"
        ' Armed before btnStandort, which opens the address dialog.
        AdresseWaehlen("Lieferant Essen")
        frm.btnStandort.PerformClick()
        frm.txtDiscount.Text = "0,9"
        frm.txtTax.Text = "0,19"
        frm.cboCurrency.SelectedValue = "EUR"
        Assert.Equal("", strMeldungen(Sub() frm.btnSpeichern.PerformClick()))
        frmS.txtVendor_n.Text = "LEG"
        frmS.btnSuchen.PerformClick()
        Assert.Equal("Treffer: 1", frmS.lblTreffer.Text)
        frmS.btnBearbeiten.PerformClick()
        Dim frmW As frmVendor = Child(Of frmVendor)(frmParent)
        ' After reopening, the address shows name and city on two lines joined by vbCrLf.
        Assert.Equal("Lieferant Essen GmbH" & vbCrLf & "Essen", frmW.txtAdre.Text)
        ' The discount entered as 0,9 comes back as 0,9000, and the warehouse shows Main though
        ' the test never set one.
        Assert.Equal("EUR|0,9000|Main", String.Join("|", frmW.cboCurrency.Text, frmW.txtDiscount.Text, frmW.cboWrhs.Text))
    End Sub

    <Fact>
    Public Sub Bestellung_NeuMitZeileDruckenUndSuchen()
        intEinfuegen("T_Part", "Part_n, ItemDesc, CostFC", "PU-1", "Filter", 12.5)
        Dim frmS As New frmPurchaseSuchen With {.MdiParent = frmParent}
        frmS.Show()
        Assert.Equal("", strMeldungen(Sub() frmS.btnNeuPart.PerformClick()))
        Dim frm As frmPurchase = Child(Of frmPurchase)(frmParent)
        ' A new parts purchase opens with the vendor Service preselected.
        Assert.Equal("Service", frm.cboVend.Text)
        frm.cboPurch_type.Text = "PST"
        frm.txtPurch_n.Text = "PO-42"
        frm.btnNeu.PerformClick()
        Dim frmD As frmPurchaseDet = Child(Of frmPurchaseDet)(frmParent)
        frmD.txtItem_n.Text = "PU-1"
        frmD.txtQty.Text = "4"
        frmD.txtCost_Purch.Text = "12,5"
        frmD.txtDiscount.Text = "1"
        frmD.btnSpeichern.PerformClick()
        Assert.Equal("Check CustomsTarifNumber List and forward it to FREITAN !!!", strMeldungen(Sub() frm.btnPrintPurchase.PerformClick()))
        ' The PCU report must list the line with item PU-1, quantity 4 and Wrhs_ID 1.
        Assert.Matches("Detail: .*Item_n=PU-1;.* Qty=4;.* Wrhs_ID=1;", strBericht("PCU"))
        frmS.txtPurch_n.Text = "PO-42"
        frmS.btnSuchen.PerformClick()
        ' This search form labels its count "Hits", not "Treffer".
        Assert.Equal("Hits: 1", frmS.lblTreffer.Text)
    End Sub

    <Fact>
    Public Sub Bestellvorschlag_AusMindestbestandBestelltUndEmpfangen()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name", "Minmax Lieferant")
        ' The vendor carries discount 0.8, later copied to the purchase line.
        Dim intVend As Integer = intEinfuegen("T_Vendor", "Vendor_n, Adre_ID, Currency, Discount, Wrhs_ID", "MM-Vend", intAdre, "EUR", 0.8, 1)
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, CostFC, Vend_ID", "MM-1", "Riemen", 10, intVend)
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Bin, Qty, Min, Max", intPart, 1, "B7", 2, 3, 7)    ' below its minimum
        ExecuteMitParametern("update T_Warehouse_Part set Qty=? where Part_ID=?", 1, intPart)                 ' and falling further
        Dim frm As New frmPurchMinMax With {.MdiParent = frmParent}
        frm.Show()
        ' Selecting the vendor loads its proposals and must raise no message.
        Assert.Equal("", strMeldungen(Sub() frm.cboVend.SelectedValue = intVend))         ' the vendor of the proposals
        Dim drwVorschlag As DataRow = CType(frm.grdListe.DataSource, DataSet).Tables(0).Rows(0)
        ' 6 matches the Max of 7 less the stock of 1.
        Assert.Equal("MM-1|6", drwVorschlag("Part_n") & "|" & drwVorschlag("Qty"))
        frm.btnBearbeiten.PerformClick()
        Dim frmD As frmPurchMinMaxDet = Child(Of frmPurchMinMaxDet)(frmParent)
        ' The proposal is lowered from 6 to 4 before ordering.
        frmD.txtQty.Text = "4"
        frmD.btnSpeichern.PerformClick()
        frm.btnSelectAll.PerformClick()
        frm.txtPurch_n.Text = "PO-43"
        Assert.Equal("", strMeldungen(Sub() frm.btnPurchase.PerformClick()))
        Dim frmP As frmPurchase = Child(Of frmPurchase)(frmParent)
        Assert.Equal("EUR|" & intVend, basDataAccess.GetWert("select Currency || '|' || Vend_ID from T_Purch where Purch_n='PO-43'"))
        ' The purchase line holds the edited 4 and the vendor's discount 0.8.
        Assert.Equal("MM-1|4|0.8000", basDataAccess.GetWert("select Item_n || '|' || Qty || '|' || Discount from T_Purch_Det where Purch_ID=" & frmP.intID))
        frm.LoadGrid()
        drwVorschlag = CType(frm.grdListe.DataSource, DataSet).Tables(0).Rows(0)
        ' Reloaded, the proposal shows 4 both as quantity and as ordered.
        Assert.Equal("4|4", drwVorschlag("Qty") & "|" & drwVorschlag("Ordered"))           ' ordered until received

        frmP.btnReceive.PerformClick()
        Dim frmR As frmReceiven = Child(Of frmReceiven)(frmParent)
        frmR.cboType.SelectedIndex = 0
        frmR.cboPurch_n.SelectedValue = frmP.intID
        frmR.btnBearbeiten.PerformClick()
        Dim frmRD As frmReceiveDet = Child(Of frmReceiveDet)(frmParent)
        frmRD.txtQty_Rec.Text = "4"
        Assert.Equal("", strMeldungen(Sub() frmRD.btnSpeichern.PerformClick()))
        frmR.txtInvoice_n.Text = "INV-43"
        Assert.Equal("", strMeldungen(Sub() frmR.btnReceive.PerformClick()))
        ' Stock 1 plus 4 received gives 5, above the Min of 3.
        Assert.Equal(5, CDbl(basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart)))
        Assert.Equal("0", basDataAccess.GetWert("select count(*) from T_PurchMinMax where Part_ID=" & intPart))    ' no longer below
    End Sub

    <Fact>
    Public Sub Wareneingang_BuchtBestellzeileInsLager()
        ExecuteMitParametern("delete from T_Rec")                     ' the first receipt of a new database
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "RC-1", "Dichtung")
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Bin, Qty", intPart, 1, "A1", 2)
        Dim intVend As Integer = intEinfuegen("T_Vendor", "Vendor_n, Currency, Wrhs_ID", "RC-Vend", "EUR", 1)
        Dim intPurch As Integer = intEinfuegen("T_Purch", "Purch_n, Purch_type, Vend_ID, Finished, Currency", "PO-44", "PST", intVend, 0, "EUR")
        ' Ordered 5 into warehouse 1, nothing received yet, cost 3 and discount 1.
        intEinfuegen("T_Purch_Det", "Purch_ID, Item_n, Qty, Wrhs_ID, Qty_Rec, Qty_Rec_Tot, Cost_Purch, Discount", intPurch, "RC-1", 5, 1, 0, 0, 3, 1)
        Dim frmP As New frmPurchase With {.MdiParent = frmParent, .intID = intPurch, .strType = "PST"}
        frmP.Show()
        frmP.btnReceive.PerformClick()
        Dim frm As frmReceiven = Child(Of frmReceiven)(frmParent)
        frm.cboType.SelectedIndex = 0
        frm.cboPurch_n.SelectedValue = intPurch
        frm.btnBearbeiten.PerformClick()
        Dim frmD As frmReceiveDet = Child(Of frmReceiveDet)(frmParent)
        frmD.txtQty_Rec.Text = "4"
        frmD.btnSpeichern.PerformClick()
        frm.txtInvoice_n.Text = "INV-44"
        Assert.Equal("", strMeldungen(Sub() frm.btnReceive.PerformClick()))
        ' Stock 2 plus 4 received gives 6.
        Assert.Equal(6, CDbl(basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID=" & intPart)))
        ' Receiving opens the receipt note, whose intID identifies the new receipt.
        Dim frmN As frmReceiveNote = Child(Of frmReceiveNote)(frmParent)
        ' The receipt number is "1" because T_Rec was emptied first.
        Assert.Equal("RC-1|4|A1|INV-44|1", basDataAccess.GetWert("select Part_n || '|' || Qty || '|' || Bin || '|' || Invoice_n || '|' || r.Rec_n from T_Rec_Det d join T_Rec r on r.ID=d.Rec_ID where r.ID=" & frmN.intID))
    End Sub

    <Fact>
    Public Sub Verzollung_ZuWareneingangSpeichern()
        Dim intRec As Integer = intEinfuegen("T_Rec", "Type, Purch_n, Purch_type, Rec_d", "Part", "PO-45", "PST", Today)
        ' A receipt line of 3 units of CU-1 in Main.
        Dim intRecDet As Integer = intEinfuegen("T_Rec_Det", "Rec_ID, Part_n, Warehouse, Qty", intRec, "CU-1", "Main", 3)
        Dim frmS As New frmCustomsSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.cboType.SelectedIndex = 1
        frmS.txtPurch_n.Text = "PO-45"
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frm As frmCustom = Child(Of frmCustom)(frmParent)
        Assert.Equal("CU-1", frm.txtItem_n.Text)
        frm.txtCustoms_n.Text = "ZOLL-45"
        frm.txtCustoms_ProfInvVal.Text = "123,45"
        frm.txtForwader.Text = "Spedition X"
        Assert.Equal("", strMeldungen(Sub() frm.btnSpeichern.PerformClick()))
        ' The value typed as 123,45 is stored and read back as 123.4500.
        Assert.Equal("ZOLL-45|123.4500|Spedition X", basDataAccess.GetWert("select Customs_n || '|' || Customs_ProfInvVal || '|' || Forwader from T_Rec_Det where ID=" & intRecDet))
    End Sub

    <Fact>
    Public Sub Bestellvorschlag_AlleWaehlenNurFuerDenLieferantenUndGleicheBedarfeAlsZweiZeilen()
        Dim intVend As Integer = intEinfuegen("T_Vendor", "Vendor_n, Adre_ID, Currency, Wrhs_ID", "KB-Vend", intEinfuegen("T_Adresse", "Name", "Lieferant KB"), "EUR", 1)
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, Vend_ID", "KB-1", "Dichtsatz", intVend)
        ' Stock 1 below Min 2 gives KB-Vend a proposal.
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Qty, Min, Max", intPart, 1, 1, 2, 4)    ' a proposal lists the vendor
        Dim intVendB As Integer = intEinfuegen("T_Vendor", "Vendor_n, Adre_ID, Currency, Wrhs_ID", "SA-VendB", intEinfuegen("T_Adresse", "Name", "Lieferant SA-B"), "EUR", 1)
        ' Stock 1 below Min 3 gives vendor B a proposal too.
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Qty, Min, Max", intEinfuegen("T_Part", "Part_n, Vend_ID", "SA-B1", intVendB), 1, 1, 3, 6)    ' another vendor's proposal
        ' Two lines of one customer order ask for the same part in the same quantity.
        intEinfuegen("T_PurchCustOrd", "Part_ID, Wrhs_ID, Vend_ID, Qty, Ref_n, Ref_type", intPart, 1, intVend, 2, "A-KB", "A")
        intEinfuegen("T_PurchCustOrd", "Part_ID, Wrhs_ID, Vend_ID, Qty, Ref_n, Ref_type", intPart, 1, intVend, 2, "A-KB", "A")
        Dim frm As New frmPurchMinMax With {.MdiParent = frmParent}
        frm.Show()
        Assert.Equal("", strMeldungen(Sub() frm.cboVend.SelectedValue = intVend))
        Assert.Equal("", strMeldungen(Sub() frm.btnSelectAll.PerformClick()))
        Assert.Equal("0", basDataAccess.GetWert("select count(*) from T_PurchMinMax where Sel=1 and Vend_ID=" & intVendB))    ' else ordered with B
        frm.txtPurch_n.Text = "PO-KB"
        Assert.Equal("", strMeldungen(Sub() frm.btnPurchase.PerformClick()))
        ' Both demands of 2 stay two purchase lines, count 2 with a total of 4, not one merged
        ' line of 4.
        Assert.Equal("2|4", basDataAccess.GetWert("select count(*) || '|' || sum(Qty) from T_Purch_Det where Order_n='A-KB'"))
    End Sub
End Class
