Imports ELVIVEX

Public Class ReportTests
    <Fact>
    Public Sub Rechnung_DrucktKopfUndZeilen()
        OpenDB()
        ' The column list and the values go in matching order, and the returned ID ties the detail
        ' rows to the invoice.
        Dim intRech As Integer = intEinfuegen("T_Invoice", "Invoice_n, InvoiceAdress, PO, Booked", "R-7001", "Kunde AG" & vbLf & "Köln", "PO-1", 1)
        intEinfuegen("T_Invoice_Det", "Invo_ID, Pos, Item_n, ItemDesc, Qty, Price", intRech, 1, "P-100", "Pumpe", 2, 10.5)
        intEinfuegen("T_Invoice_Det", "Invo_ID, Pos, Item_n, ItemDesc, Qty, Price", intRech, 2, "P-200", "Ventil", 1, 3)
        Dim frm As New frmInvoice With {.intID = intRech}
        frm.chkBooked.Checked = True
        ' With the booked box checked, PrintInvoice gives this warning and the report is still
        ' written, as the checks below show.
        Assert.Equal("Invoice is already booked !!! Changed Data will not be saved !!!", strMeldungen(Sub() frm.PrintInvoice("Invoice.lst")))
        Dim strText As String = strBericht("Invoice")
        Assert.Contains("Invoice_n=R-7001", strText)
        ' GESAMT is 2 × 10.5 + 1 × 3 = 24 over both lines.
        Assert.Contains("GESAMT=24", strText)
        ' The pattern requires the Pumpe line and then the Ventil line on the following line, in
        ' Pos order.
        Assert.Matches("Detail: .*ItemDesc=Pumpe.*\n.*Detail: .*ItemDesc=Ventil", strText)
    End Sub

    <Fact>
    Public Sub Lieferschein_DrucktZeilenNachDemSpeichern()
        OpenDB()
        Dim intDeli As Integer = intEinfuegen("T_Deli", "Type, Machine_n, Deli_n, ShipAdress", "Deli", "M-4711", 8001, "Werk Nord")
        intEinfuegen("T_Deli_Det", "Deli_ID, Pos, Item_n, ItemDesc, QtyOrder, QtyShiped, QtyBackOrd", intDeli, 1, "P-300", "Filtersatz", 3, 2, 1)
        Dim frm As New frmDeli With {.intID = intDeli}
        frm.Show()
        frm.txtContact.Text = "Frau Weber"
        ' An empty result means the button showed no message.
        Assert.Equal("", strMeldungen(Sub() frm.btnDelNote.PerformClick()))
        frm.Close()
        Dim strText As String = strBericht("Delivery")
        Assert.Contains("Contact=Frau Weber", strText)
        ' The report renames fields: Item_n appears as ARTIKEL, ItemDesc as BEZ, QtyShiped as
        ' SHIPPED, and ACTIV stays empty.
        Assert.Matches("Detail: .*ARTIKEL=P-300; ACTIV=; BEZ=Filtersatz; ORDERED=3; SHIPPED=2; BACKORDERED=1", strText)
    End Sub

    <Fact>
    Public Sub Angebot_DrucktZeilenMitLaufenderSumme()
        OpenDB()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Ort", "Angebotskunde GmbH", "Ulm")
        intEinfuegen("T_Machine", "Machine_n, Adre_ID", "M-9001", intAdre)
        Dim intQuote As Integer = intEinfuegen("T_Quote", "Quote_n, Adre_ID, Machine_n, Activity, Discount, ExRate, Currency", "Q-9001", intAdre, "M-9001", "S", 0.9, 1, "EUR")
        intEinfuegen("T_Quote_Det", "Quot_ID, Pos, ItemDesc, Qty, Price, Markup", intQuote, 1, "Wartung", 2, 50, 1.1)
        intEinfuegen("T_Quote_Det", "Quot_ID, Pos, ItemDesc, Qty, Price, Markup", intQuote, 2, "Anfahrt", 1, 50, 1)
        Dim frm As New frmQuote With {.intID = intQuote}
        strMeldungen(Sub()
                         frm.Show()
                         Application.DoEvents()
                         frm.btnPrint.PerformClick()
                         frm.Close()
                     End Sub)
        Dim strText As String = strBericht("Quote")
        Assert.Contains("Quote_n=Q-9001", strText)
        ' sum is a running total: Wartung is 2 × 50 × 1.1 × 0.9 = 99, Anfahrt adds 1 × 50 × 1 ×
        ' 0.9 = 45, giving 144; the \b stops 99 from matching 990.
        Assert.Matches("Detail: .*ItemDesc=Wartung;.*sum=99\b.*\n.*Detail: .*ItemDesc=Anfahrt;.*sum=144\b", strText)
    End Sub

    ' Report "41 Loaner Status" of frmStatistik for the loaners whose Place is like strPlace.
    Private Shared Function strLeihgeraeteDrucken(ByVal strPlace As String) As String
        Dim frm As New frmStatistik
        frm.Show()
        frm.lstReport.SelectedItem = "41 Loaner Status"
        frm.txtWarehouse.Text = strPlace
        ' Assigning to the function name sets its result, which is the message text strMeldungen
        ' returns, empty when none was shown.
        strLeihgeraeteDrucken = strMeldungen(Sub() frm.btnDrucken.PerformClick())
        frm.Close()
    End Function

    <Fact>
    Public Sub Statistik_DrucktNurDieGefiltertenLeihgeraete()
        OpenDB()
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "LG-1", "Leihpumpe")
        intEinfuegen("T_Warehouse_Loan", "Part_ID, Loan_n, SN, Bin, Place", intPart, "L-501", "SN-501", "B2", "Lager Süd")
        intEinfuegen("T_Warehouse_Loan", "Part_ID, Loan_n, SN, Bin, Place", intPart, "L-502", "SN-502", "B1", "Kunde")
        ' 'Lager S%' is a LIKE pattern that matches "Lager Süd" but not "Kunde", so only L-501 is
        ' printed.
        Assert.Equal("", strLeihgeraeteDrucken("Lager S%"))
        Dim strText As String = strBericht("LoanerStatusRENRIVAN")
        Assert.Contains("Part_n=LG-1; LOAN_n=L-501; SN=SN-501", strText)
        Assert.DoesNotContain("L-502", strText)
    End Sub

    <Fact>
    Public Sub Statistik_OhneTrefferMeldetKeineSuchergebnisse()
        OpenDB()
        ' No loaner has the Place "Nirgendwo", so the empty-result message comes back instead of a
        ' report.
        Assert.Equal("Keine Suchergebnisse!", strLeihgeraeteDrucken("Nirgendwo"))
    End Sub

    <Fact>
    Public Sub Serviceauftrag_SchreibtDenBerichtAlsPDF()
        OpenDB()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Ort", "Servicekunde KG", "Bonn")
        Dim intMach As Integer = intEinfuegen("T_Machine", "Machine_n, System, Adre_ID", "M-SR1", "SYS 5", intAdre)
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "CMP-7", "Steuerplatine")
        Dim intOrder As Integer = intEinfuegen("T_Order", "Order_n, Order_Type, Activity, Mach_ID", "SO-4711", "S", "S", intMach)
        Dim intWork As Integer = intEinfuegen("T_Order_Det_Work", "Orde_ID, Part_ID, ItemDesc, Problem, Solution", intOrder, intPart, "Platine", "Kein Strom", "Sicherung getauscht")
        ' The name is built from SR, the order number and the machine number:
        ' SR_SO-4711_M-SR1.pdf.
        Dim strPDF As String = IO.Path.Combine(AppSettingsManager.AppPath, "SR_SO-4711_M-SR1.pdf")
        ' Deleted first so the read below can only find this run's file; File.Delete does not
        ' throw when the file is missing.
        IO.File.Delete(strPDF)
        Dim frm As New frmSO With {.intID = intOrder}
        frm.Show()
        Assert.Equal("", strMeldungen(Sub() frm.btnServiceOrder.PerformClick()))
        frm.Close()
        Assert.StartsWith("%PDF-", IO.File.ReadAllText(strPDF))
        ' Component shows CMP-7, the Part_n reached through Part_ID, and SN is empty because none
        ' was set.
        Assert.Contains("(    Detail: ID=" & intWork & "; Orde_ID=" & intOrder & "; Component=CMP-7; ItemDesc=Platine; SN=; Problem=Kein Strom", IO.File.ReadAllText(strPDF))
    End Sub

    <Fact>
    Public Sub Replikation_LaeuftBis100Prozent()
        OpenDB()
        Dim frm As New frmReplikation
        frm.Show()
        frm.BeginInvoke(Sub() frm.Button1.PerformClick())        ' a second click while the first runs
        ' The queued second click must leave the first run's result, progress and status
        ' unchanged.
        Assert.Equal("Synchronize done", strMeldungen(Sub() frm.Button1.PerformClick()))
        Assert.Equal(100, frm.prgStatus.Value)
        Assert.Equal("Merge of ELVIVEX completed", frm.lblStatus.Text)

        ' A subscription that isn't defined is reported, and the form stays usable.
        Dim frmFehler As New frmReplikation
        frmFehler.Show()
        ' Clearing the publication name is the only change from the first form.
        frmFehler.txtPublication.Text = ""
        Assert.StartsWith("Error while synchronizing:", strMeldungen(Sub() frmFehler.Button1.PerformClick()))
        ' After the error Button1 must be enabled again, so the user can try once more.
        Assert.True(frmFehler.Button1.Enabled)
    End Sub
End Class
