''' <summary>
''' A report picker: the user chooses a report caption from a list, and only the filter boxes that
''' report reads are enabled. On print, a SQL query is built from those boxes, its DataSet is handed
''' to a combit.ListLabel11.ListLabel object together with a layout file under
''' AppSettingsManager.AppPath, and a preview or the designer is opened. The report captions are the
''' keys that tie the parts together: the list filled in frmStatistik_Load, the cases in
''' setSelectFields and the cases in btnDrucken_Click must use exactly the same text, or a report
''' gets no filters or no query. Load binds the list, fills the vendor combo and then calls
''' setSelectFields. Each later selection change or reset calls setSelectFields again. The llaReport
''' object is shared across clicks and is replaced on every print.
''' </summary>
Public Class frmStatistik

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so that typed text can sit inside a quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil. The % and _ characters are left alone, so a user can still type LIKE
    ''' patterns such as M% into the filter boxes.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Builds the query for the selected caption, points the report object at the matching layout
    ''' file and opens it. A caption with no case here, such as a separator line, leaves DataSource
    ''' and AutoDesignerFile unset.
    ''' </summary>
    Private Sub btnDrucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDrucken.Click
        ' The previous report object is disposed before a new one is made, so only one is held at
        ' a time and every click starts from default settings.
        If llaReport IsNot Nothing Then llaReport.Dispose()
        llaReport = New combit.ListLabel11.ListLabel
        llaReport.LicensingInfo = "YOUR_LICENSING_INFO"

        Dim strWhere As String = Me.getWhere

        ' This expects an item to be selected in lstReport. The caption text must match a Case
        ' string character for character.
        Select Case lstReport.SelectedItem.ToString
            Case "11 Preisliste Wartungsvertrag"
                ' Lists only parts with a contract price above zero. Total is that price times
                ' twelve, e.g. 25.50 gives 306.00.
                llaReport.DataSource = GetDataSet("SELECT T_PART.ID,T_PART.PART_n, T_PART.Cross_n, T_PART.ITEMDESC, T_PART.ContractPrice, (ContractPrice * 12) AS Total FROM T_PART WHERE ((T_PART.ContractPrice)>0) ORDER BY T_PART.PART_n")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ContractPriceList.lst"
            Case "13 Offene XLUS- PV/VO Scheine"
                ' The inner joins keep only XL lines whose loaner, order and machine all exist,
                ' and only lines flagged with PV_Track = 1.
                llaReport.DataSource = GetDataSet("SELECT T_Order_Det_XL.ID,T_Warehouse_Loan.Loan_n,T_Order_Det_XL.Part_n,T_Machine.Machine_n,T_Machine.Respeng,T_ORDER.Order_n,T_Order_Det_XL.Activity,T_Order_Det_XL.ItemDesc,T_Order_Det_XL.SN,T_Order_Det_XL.Delivery_d,T_Order_Det_XL.Return_d,T_Order_Det_XL.PV_d,T_Order_Det_XL.PV_Nr FROM T_Order_Det_XL INNER JOIN T_Warehouse_Loan ON (T_Order_Det_XL.Loan_n = T_Warehouse_Loan.Loan_n) INNER JOIN T_ORDER ON (T_Order_Det_XL.Orde_ID = T_ORDER.ID) INNER JOIN T_Machine ON (T_ORDER.Mach_ID = T_Machine.ID) WHERE T_Order_Det_XL.PV_Track = 1 ")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\OffeneXLUS.lst"
            Case "16 Quote Review"
                ' Gesamt is computed by a subquery that sums Qty*Price over the quote's detail
                ' lines. A quote without detail lines gets NULL there, because SQL SUM over no
                ' rows is NULL. Quotes whose status is Finished or CLOSED are left out.
                llaReport.DataSource = GetDataSet("SELECT T_QUOTE.ID,T_QUOTE.Order_Type,T_QUOTE.QUOTE_n,T_QUOTE.ACTIVITY,T_QUOTE.Machine_n,T_QUOTE.Contact,(Select sum(T_QUOTE_DET.Qty*T_QUOTE_DET.Price) from T_QUOTE_DET where T_QUOTE_DET.Quot_Id = T_QUOTE.Id) AS Gesamt,T_QUOTE.Problem FROM T_QUOTE WHERE T_QUOTE.Status <> 'Finished' and T_QUOTE.Status <> 'CLOSED' Order by T_QUOTE.Contact,T_QUOTE.Quote_n ASC")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\QuoteReview.lst"
            Case "28 Open PIH Repairs"

                ' The two date boxes are also returned as the constant columns DatumVon and
                ' DatumBis, so the layout can print the chosen range. Line feeds are stripped from
                ' the ship address, only lines with Rec = 0 are kept, and item numbers starting
                ' with xm are dropped. BETWEEN includes both end dates.
                llaReport.DataSource = GetDataSet("SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_DELI.REF_n,T_DELI.Deli_n,T_DELI.Date_d,T_DELI_REP_DET.SN,T_DELI_REP_DET.Item_n,T_DELI_REP_DET.ItemDesc,T_DELI_REP_DET.Part_n,(T_PART.RepairCostFC) as RepairCost,(T_PART.ExchangeCostFC) as ExchangeCost FROM T_DELI INNER JOIN T_DELI_REP_DET ON (T_DELI_REP_DET.DELI_ID = T_DELI.ID) INNER JOIN T_PART ON (T_DELI_REP_DET.Part_n = T_PART.PART_n) WHERE T_DELI_REP_DET.Rec=0 AND (T_DELI.Date_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') AND T_DELI_REP_DET.Item_n Not Like 'xm%' ORDER BY T_DELI.ShipAdress")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\OpenRENRIVANRepairs.lst"
            Case "32 Warehouse Loaner"
                ' No filter applies here. Every loaner that has a matching part is listed in
                ' part-number order.
                llaReport.DataSource = GetDataSet("SELECT T_Part.Part_n,T_Warehouse_Loan.Loan_n,T_Warehouse_Loan.SN,T_Warehouse_Loan.ItemDesc,T_Warehouse_Loan.Bin,T_Warehouse_Loan.Place FROM T_Warehouse_Loan INNER JOIN T_Part ON (T_Warehouse_Loan.Part_ID = T_Part.ID) ORDER BY T_Part.Part_n ASC")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\LoanerStatus.lst"
            Case "08 Service Contract List"
                ' Only machines with Contract = 1 are listed, with the contracts that end first at
                ' the top.
                llaReport.DataSource = GetDataSet("SELECT T_Machine.Machine_n,T_Adresse.Ort,T_Adresse.Land,T_Machine.System,T_Machine.ContractStart_d,T_Machine.ContractEnd_d FROM T_Machine INNER JOIN T_Adresse ON (T_Machine.Adre_ID = T_Adresse.ID) WHERE T_Machine.Contract = 1 ORDER BY T_Machine.ContractEnd_d")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ContractList.lst"
            Case "08.1 Warranty List"
                ' Keeps machines whose warranty end is not earlier than the server's current date
                ' and time, sorted by warranty end and then by contract end.
                llaReport.DataSource = GetDataSet("SELECT T_Machine.Machine_n,T_Adresse.Ort,T_Adresse.Land,T_Machine.System,T_Machine.INST_d,T_Machine.Warr_End_d FROM T_Machine INNER JOIN T_Adresse ON (T_Machine.Adre_ID = T_Adresse.ID) WHERE Warr_End_d >= Getdate() ORDER BY T_Machine.Warr_End_d,T_Machine.ContractEnd_d")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\WarrantyList.lst"
            Case "17 Invoice Review"
                ' Grouping by every invoice header column gives one row per invoice, with Gesamt
                ' as the sum of its lines. An empty machine box lists the invoices of every machine,
                ' also those without one.
                llaReport.DataSource = GetDataSet("SELECT T_INVOICE.Contact,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_INVOICE.Invoice_n,T_INVOICE.Rech_d,T_INVOICE.Order_Type,T_INVOICE.Order_n,T_INVOICE.Activity,T_INVOICE.Machine_n,sum(T_INVOICE_DET.Qty*T_INVOICE_DET.Price) as Gesamt FROM T_INVOICE INNER JOIN T_INVOICE_DET ON T_INVOICE.ID = T_INVOICE_DET.INVO_ID WHERE (T_INVOICE.Rech_D Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') " & If(txtMachine.Text = "", "", "AND (T_INVOICE.Machine_n Like '" & SqlText(txtMachine.Text) & "') ") & "AND (T_INVOICE.Invoice_n <>'non booked') AND (T_INVOICE.Order_Type <> 'S') AND (T_INVOICE.ACTIVITY Like 'p%' Or T_INVOICE.ACTIVITY = 's') AND (T_INVOICE.Booked=1) GROUP BY T_INVOICE.Contact,T_INVOICE.Invoice_n,T_INVOICE.Rech_d,T_INVOICE.Order_Type,T_INVOICE.Order_n,T_INVOICE.Activity,T_INVOICE.Machine_n ORDER BY T_INVOICE.Contact,T_INVOICE.Rech_D ASC")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\InvoiceReview.lst"
            Case "29 RENRIVAN Europe Inventur Liste"
                ' The warehouse box is used as a LIKE pattern, e.g. M% selects every warehouse
                ' starting with M. Only stock rows with a quantity above zero are kept, and both
                ' cost columns are rounded to two decimals.
                llaReport.DataSource = GetDataSet("SELECT T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Bin,ROUND(T_PART.LastStdCost,2) as LastStdCost,ROUND(T_PART.Avecost,2) as Avecost FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID WHERE (T_Warehouse.Warehouse Like '" & SqlText(txtWarehouse.Text) & "') AND T_Warehouse_Part.Qty > 0 ORDER BY T_Warehouse.Warehouse,T_PART.Part_n")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\RENRIVANInventurListe.lst"
            Case "30 Inventory Count List RENRIVAN Europe"
                ' This text is put into the query as a quoted literal without SqlText. It must
                ' therefore contain no single quote, or it has to be passed through SqlText.
                Dim strHL1 As String = "Please use in any case this form for your inventory count and send it back to RENRIVAN-MUC by e-mail."
                ' Every row carries the same instruction text in the column Text for the layout to
                ' print. The filters match the Inventur list above.
                llaReport.DataSource = GetDataSet("SELECT '" & strHL1 & "' as Text,T_Warehouse_Part.Bin,T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Min,T_Warehouse_Part.Max,T_PART.Listprice FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID WHERE (T_Warehouse.Warehouse Like '" & SqlText(txtWarehouse.Text) & "') AND T_Warehouse_Part.Qty > 0 ORDER BY T_Warehouse.Warehouse,T_PART.Part_n")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\InventoryCountListeRENRIVAN.lst"
            Case "10 Contract Statistic XL"
                ' The two activity boxes are ORed, so a line qualifies if its Activity fits either
                ' pattern, e.g. P% or S. The machine pattern and the delivery date range must
                ' match as well.
                llaReport.DataSource = GetDataSet("SELECT T_Machine.Machine_n,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_ADRESSE.Name,T_Machine.System,T_ORDER.Order_type,T_ORDER.Order_n,T_ORDER_DET_XL.Activity,T_ORDER.SONumber,T_ORDER.Datein_d,T_ORDER_DET_XL.Loan_n,T_ORDER_DET_XL.ItemDesc,T_ORDER_DET_XL.SN,T_ORDER_DET_XL.Delivery_d,T_ORDER_DET_XL.Price FROM T_Machine INNER JOIN T_ADRESSE ON T_Machine.Adre_ID = T_ADRESSE.ID INNER JOIN T_ORDER ON T_ORDER.Mach_ID = T_Machine.ID INNER JOIN T_ORDER_DET_XL ON T_ORDER.ID = T_ORDER_DET_XL.Orde_ID WHERE (T_Machine.Machine_n Like '" & SqlText(txtMachine.Text) & "') AND (T_ORDER_DET_XL.Activity Like '" & SqlText(txtActivity1.Text) & "' Or T_ORDER_DET_XL.Activity Like '" & SqlText(txtActivity2.Text) & "') AND (T_ORDER_DET_XL.Delivery_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') ORDER BY T_Machine.Machine_n,T_ORDER_DET_XL.Delivery_d")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ContractStatisticXL.lst"
            Case "09 Contract Statistic"
                ' All pattern boxes are combined with AND, so every enabled box needs a pattern
                ' that matches, such as %, for rows to appear. QtyOrder is the ordered quantity
                ' minus the total returned, e.g. 5 ordered and 2 back gives 3. The contract box is
                ' matched against T_Machine.Contract in this report.
                llaReport.DataSource = GetDataSet("SELECT T_Machine.Machine_n,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_ADRESSE.Name,T_Machine.System,T_ORDER.ProdLine,T_ORDER.Order_type,T_ORDER.Order_n,T_ORDER_DET.Activity,T_ORDER.SONumber,T_ORDER.Datein_d,T_Part.Part_n,T_ORDER_DET.ItemDesc,T_ORDER_DET.Price,T_ORDER_DET.QtyOrder-T_ORDER_DET.QtyBackTot as QtyOrder,T_ORDER_DET.Order_d FROM T_Machine INNER JOIN T_ADRESSE ON T_Machine.Adre_ID = T_ADRESSE.ID INNER JOIN T_ORDER ON T_ORDER.Mach_ID = T_Machine.ID INNER JOIN T_ORDER_DET ON T_ORDER.ID = T_ORDER_DET.Orde_ID INNER JOIN T_Part ON T_ORDER_DET.Part_ID = T_Part.ID WHERE (T_ORDER_DET.Activity Like '" & SqlText(txtActivity1.Text) & "' Or T_ORDER_DET.Activity Like '" & SqlText(txtActivity2.Text) & "') AND (T_Machine.Machine_n Like '" & SqlText(txtMachine.Text) & "') AND (T_Machine.SYSTEM Like '" & SqlText(txtSystemtype.Text) & "') AND (T_Machine.Contract Like '" & SqlText(txtContract.Text) & "') AND (T_Machine.ProdLine Like '" & SqlText(txtProductline.Text) & "') AND (T_ORDER.Order_Type Like '" & SqlText(txtOrdertype.Text) & "') AND (T_ORDER_DET.Order_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') ORDER BY T_Machine.Machine_n,T_ORDER_DET.Order_d")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ContractStatistic.lst"
            Case "19 XL Order Review"
                ' Like the text in report 30, this letter text goes into the SQL unescaped, so it
                ' must stay free of single quotes.
                Dim strHL1 As String = "Our computer records show that the listed items did not return back to our  " & _
                                       "Munich office. Please send a short reply concerning the current shipping status " & _
                                       "for the listed items. If the LOANER/EXCHANGE units are shipped already, please " & _
                                       "forward the AIR-WAY-SHIPPING-BILL REF# for tracking reasons. If you go tho ship " & _
                                       "the items, make sure our LOANER-RETURN-SHIPPER shows your SIGNATURE a DATE your " & _
                                       "CHECK MARKS and correct and detailed PROBLEM DESCRIPTION in the case the unit is " & _
                                       "defect. Your SUPPORT is appreciated in advance  and will help us to ensure a HIGH " & _
                                       "QUALITY LEVEL and AVAILABILITY of our LOANER/EXCHANGE Equipment"
                ' Return_d Is Null limits the list to XL items that have not come back. Rows are
                ' grouped by responsible engineer, with the newest delivery first.
                llaReport.DataSource = GetDataSet("SELECT '" & strHL1 & "' as Text,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_ORDER.Respeng,T_Machine.Machine_n,T_ORDER.Order_n,T_ORDER.Activity,T_WAREHOUSE_LOAN.Loan_n,T_ORDER_DET_XL.Part_n,T_ORDER_DET_XL.ItemDesc,T_ORDER_DET_XL.SN,T_ORDER_DET_XL.Delivery_d,T_ORDER_DET_XL.PV_d,T_ORDER_DET_XL.PV_Nr,T_ORDER_DET_XL.Comment FROM T_Machine INNER JOIN T_ORDER ON T_ORDER.Mach_ID = T_Machine.ID INNER JOIN T_ORDER_DET_XL ON T_ORDER.ID = T_ORDER_DET_XL.Orde_ID INNER JOIN T_WAREHOUSE_LOAN ON T_ORDER_DET_XL.Loan_n = T_WAREHOUSE_LOAN.Loan_n WHERE (T_Machine.Machine_n Like '" & SqlText(txtMachine.Text) & "') AND (T_WAREHOUSE_LOAN.Loan_n Like '" & SqlText(txtLoann.Text) & "') AND (T_ORDER_DET_XL.ItemDesc Like '" & SqlText(txtItemdesc.Text) & "') AND (T_ORDER_DET_XL.Delivery_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') AND (T_ORDER_DET_XL.Return_d Is Null) AND (T_ORDER.Respeng Like '" & SqlText(txtService.Text) & "') ORDER BY T_ORDER.Respeng,T_ORDER_DET_XL.Delivery_d DESC")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\XLOrderReview.lst"

            Case "31 Inventory Journal"
                ' The LEFT JOIN keeps internal deliveries that have no address, and Name and Ort
                ' are NULL for them. Rows are filtered by target warehouse and delivery date.
                llaReport.DataSource = GetDataSet("SELECT T_DELI.Warehouse_To,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_DELI.REF_n,T_DELI.PO_Ref,T_DELI.Contact,T_DELI.Freighter,T_DELI_INTRA_DET.Part_n,T_DELI_INTRA_DET.QtyShipTot,T_DELI_INTRA_DET.Warehouse_Fr,T_DELI.Date_d,T_DELI.Machine_n,T_DELI.Deli_n,T_Adresse.Name,T_Adresse.Ort,T_DELI_INTRA_DET.ItemDesc FROM T_DELI_INTRA_DET INNER JOIN T_DELI ON (T_DELI_INTRA_DET.DELI_ID = T_DELI.ID) LEFT JOIN T_Adresse ON (T_DELI.Adre_ID = T_Adresse.ID) WHERE (T_DELI.Warehouse_To Like '" & SqlText(txtWarehouse.Text) & "') AND (T_DELI.Date_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') ORDER BY T_DELI.Warehouse_To,T_DELI_INTRA_DET.Part_n,T_DELI.ID")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\InventoryJournal.lst"
            Case "02 Slow Mover"
                ' The inner UNION ALL merges receipt lines and delivery lines into one list of
                ' part numbers with dates. Its date column takes the name Rec_d from the first
                ' SELECT, so it covers delivery dates too. Parts moved in the range are grouped
                ' into AllMoved, and the LEFT JOIN with AllMoved.Part_n Is Null keeps the stocked
                ' parts that did not move. Example: part A received inside the range is dropped,
                ' while part B last delivered before the range is listed. The contract box is
                ' matched against T_PART.SlowMover here.
                llaReport.DataSource = GetDataSet("SELECT T_PART.SlowMover,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,Round(T_PART.Avecost,2) as Avecost FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID LEFT JOIN(SELECT SlowMov.Part_n FROM (SELECT T_REC.Rec_d, T_REC_DET.Part_n FROM T_REC INNER JOIN T_REC_DET ON T_REC.ID = T_REC_DET.Rec_ID UNION ALL SELECT T_DELI.Date_d, T_DELI_DET.Item_n FROM T_DELI INNER JOIN T_DELI_DET ON T_DELI.ID = T_DELI_DET.DELI_ID) as SlowMov WHERE (SlowMov.Rec_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') GROUP BY SlowMov.Part_n) as AllMoved ON (AllMoved.Part_n = T_Part.Part_n) WHERE (T_Warehouse.Warehouse Like '" & SqlText(txtWarehouse.Text) & "') AND (T_Warehouse_Part.Qty > 0) AND (T_PART.SlowMover Like '" & SqlText(txtContract.Text) & "') AND (AllMoved.Part_n is Null) ORDER BY T_Warehouse.Warehouse,T_PART.Part_n")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\SlowMover.lst"
            Case "03 Parts Usage"
                ' Deliveries are linked to orders by matching the order number with T_DELI.Ref_n,
                ' not by an ID. Only deliveries with NoBook = 0 inside the date range count.
                llaReport.DataSource = GetDataSet("Select T_ORDER.Order_type,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_DELI_DET.Activity,T_ORDER.ProdLine,T_Machine.System,T_Part.SlowMover,Warehouse,T_DELI_DET.Item_n,T_DELI_DET.ItemDesc,T_DELI_DET.QtyShiped,T_DELI_DET.QtyCredit,Round(T_Deli_Det.Avecost,2) as AveCost FROM T_Machine INNER JOIN T_ORDER ON (T_ORDER.Mach_ID = T_Machine.ID) INNER JOIN T_DELI ON (T_ORDER.Order_n = T_DELI.Ref_n) INNER JOIN T_DELI_DET ON (T_DELI_DET.Deli_ID = T_DELI.ID) INNER JOIN T_PART ON (T_PART.Part_n =T_DELI_DET.Item_n) WHERE T_DELI.NoBook=0 and (T_DELI.Date_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') ORDER BY T_ORDER.Order_type,T_DELI_DET.Activity,T_ORDER.ProdLine,T_Machine.System")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\PartsUsage.lst"
            Case "49 Umsatz nach Land"
                ' Gesamt sums QtyShiped*Price per reference type, country and activity, e.g. lines
                ' of 2×10 and 1×5 give 25. HAVING then keeps only the groups with ref types h, w
                ' or m and activity P.
                llaReport.DataSource = GetDataSet("Select T_Deli.Ref_Type,'" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_Intrastat_Land.Country,T_Deli_Det.Activity,Sum(T_Deli_Det.QtyShiped*T_Deli_Det.Price) as Gesamt From T_Deli Inner Join T_Deli_Det On (T_Deli_Det.Deli_Id = T_Deli.ID) Inner Join T_Intrastat_Land On (T_Intrastat_Land.ID = T_Deli.Land_ID) Where (T_Deli.Date_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') GROUP BY T_Deli.Ref_Type,T_Intrastat_Land.Country,T_Deli_Det.Activity HAVING (T_Deli.Ref_Type='h' or T_Deli.Ref_Type='w' or T_Deli.Ref_Type='m') AND T_Deli_Det.Activity = 'P' ORDER BY T_Intrastat_Land.Country,T_Deli.Ref_Type")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\UmsatzLand.lst"
            Case "20 Open XL"
                llaReport.DataSource = GetDataSet("SELECT '" & SqlText(txtDatumVon.Text) & "' as DatumVon,'" & SqlText(txtDatumBis.Text) & "' as DatumBis,T_ORDER.Respeng,T_Machine.Machine_n,T_ORDER.Order_n,T_ORDER.Activity,T_WAREHOUSE_LOAN.Loan_n,T_ORDER_DET_XL.Part_n,T_ORDER_DET_XL.ItemDesc,T_ORDER_DET_XL.SN,T_ORDER_DET_XL.Delivery_d,T_ORDER_DET_XL.PV_d,T_ORDER_DET_XL.PV_Nr,T_ORDER_DET_XL.Comment FROM T_Machine INNER JOIN T_ORDER ON T_ORDER.Mach_ID = T_Machine.ID INNER JOIN T_ORDER_DET_XL ON T_ORDER.ID = T_ORDER_DET_XL.Orde_ID INNER JOIN T_WAREHOUSE_LOAN ON T_ORDER_DET_XL.Loan_n = T_WAREHOUSE_LOAN.Loan_n WHERE (T_Machine.Machine_n Like '" & SqlText(txtMachine.Text) & "') AND (T_WAREHOUSE_LOAN.Loan_n Like '" & SqlText(txtLoann.Text) & "') AND (T_ORDER_DET_XL.ItemDesc Like '" & SqlText(txtItemdesc.Text) & "') AND (T_ORDER_DET_XL.Delivery_d Between '" & SqlText(txtDatumVon.Text) & "' And '" & SqlText(txtDatumBis.Text) & "') AND (T_ORDER_DET_XL.Return_d Is Null) AND (T_ORDER.Respeng Like '" & SqlText(txtService.Text) & "') ORDER BY T_ORDER_DET_XL.Delivery_d")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\OpenXL.lst"
            Case "12 Spare Parts List"
                ' Four LIKE patterns are combined with AND. Here the contract box is matched
                ' against T_Part.Consumable, so the same box filters different columns in
                ' different reports.
                llaReport.DataSource = GetDataSet("Select T_System.System,T_MasterData.GLong,T_Part.Part_n,T_Part.ItemDesc,T_Part.Consumable,T_Part.Listprice,T_SystemPriceList.QtySug From T_SystemPriceList Inner Join T_System on (T_SystemPriceList.Syst_ID = T_System.ID) Inner Join T_Part on (T_SystemPriceList.Part_ID = T_Part.ID) Inner Join T_MasterData on (T_SystemPriceList.Cate_ID = T_MasterData.ID) Where (T_System.System Like '" & SqlText(txtSystemtype.Text) & "') AND (T_Part.Part_n Like '" & SqlText(txtPartn.Text) & "') AND (T_MasterData.GLong Like '" & SqlText(txtCateg.Text) & "') AND (T_Part.Consumable Like '" & SqlText(txtContract.Text) & "') Order By T_MasterData.GLong,T_Part.Part_n")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\SparePartsList.lst"
            Case "41 Loaner Status"
                ' The LEFT JOIN keeps loaners without a linked part, whose Part_n is then NULL.
                ' The warehouse box is matched against the loaner's Place.
                llaReport.DataSource = GetDataSet("Select T_Part.Part_n,T_Warehouse_Loan.LOAN_n,T_Warehouse_Loan.SN,T_Warehouse_Loan.ItemDesc,T_Warehouse_Loan.Bin,T_Warehouse_Loan.Place From T_Warehouse_Loan LEFT Join T_Part ON (T_Warehouse_Loan.Part_ID = T_Part.ID) Where T_Warehouse_Loan.Place Like '" & SqlText(txtWarehouse.Text) & "' Order BY T_Warehouse_Loan.Bin")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\LoanerStatusRENRIVAN.lst"
            Case "36 Intrastat"
                ' GetWert reads the StNr parameter, and the value is inlined into the next query
                ' as a quoted literal exactly as it is read.
                Dim StNr As String = GetWert("select Value from T_Parameter where PrgValue = 'StNr'")
                ' Two sources are merged: lines from the to-customer detail table and regular
                ' delivery lines, both limited to countries with IntrJN = 1. UNION, unlike UNION
                ' ALL, also removes identical rows. Items whose description starts with board get
                ' a fixed description, code and a weight of 0 instead of the part's own values.
                llaReport.DataSource = GetDataSet("Select ('" & StNr & "') as StNr,Date,case Description when null then '' else Description end Description, Country,case Type when null then '' else Type end Type,case Code when null then '' else Code end Code,Weight,Quantity,Price from (select T_Deli.Date_d as Date, case substring(T_Part.ItemDesc, 1, 5) when 'board' then 'Leiterplatte, bestückt' else T_Part.CustValDesc end as Description, T_Intrastat_Land.[2-code] as Country, case T_Deli.REF_Type when 'r' then case substring(T_Deli.Activity, 1 , 1) when 'p' then '52' else '53' end else '' end as Type, case substring(T_Part.ItemDesc, 1, 5) when 'board' then '8473 3010' else T_Part.Custtarif_n end as Code, case substring(T_Part.ItemDesc, 1, 5) when 'board' then '0' else T_Part.Netweight end as Weight, T_Deli_ToCust_Det.Qty as Quantity, T_Part.RepairPrice as Price from T_Part inner join T_Deli_ToCust_Det on T_Part.PART_n = T_Deli_ToCust_Det.Item_n inner join T_Deli on T_Deli_ToCust_Det.Deli_ID = T_Deli.ID inner join T_Intrastat_Land on T_Deli.Land_ID = T_Intrastat_Land.ID where T_Deli.Type = 'ToCust' and T_Intrastat_Land.IntrJN = 1 and T_Deli.Date_d between '01.04.1999' and '30.04.1999' union select T_Deli.Date_d, case substring(T_Part.ItemDesc, 1, 5) when 'board' then 'Leiterplatte, bestückt' else T_Part.CustValDesc end, T_Intrastat_Land.[2-code], case substring(T_Deli_Det.Activity, 1, 1) when 'p' then '11' else '33' end, case substring(T_Part.ItemDesc, 1, 5) when 'board' then '8473 3010' else T_Part.Custtarif_n end, case substring(T_Part.ItemDesc, 1, 5) when 'board' then '0' else T_Part.Netweight end, T_Deli_Det.QtyShiped, T_Deli_Det.Price from T_Part inner join T_Deli_Det on  T_Part.PART_n = T_Deli_Det.Item_n inner join T_Deli on T_Deli_Det.Deli_ID = T_Deli.ID inner join T_Intrastat_Land on T_Deli.Land_ID = T_Intrastat_Land.ID where T_Deli.Type = 'Deli' and T_Intrastat_Land.IntrJN = 1) as Intrastat where Date between '01.04.1999' and '30.04.1999' order by 1")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Intrastat.lst"
            Case "47 Open Invoice"
                ' Lists order lines with activity P and Invoice = 1 whose shipped total is above
                ' the invoiced total, e.g. 3 shipped and 1 invoiced. The order date must be after
                ' the literal in the query, and the lines are sorted newest first.
                llaReport.DataSource = GetDataSet("SELECT T_ORDER.DATEIN_d,T_Machine.Machine_n, T_ORDER.Order_Type, T_ORDER.ORDER_n, T_PART.PART_n, T_ORDER_DET.ItemDesc, T_ORDER_DET.Activity, T_ORDER_DET.QtyShipTot, T_ORDER_DET.QtyInvoiceTot, T_ORDER_DET.Price, T_ORDER_DET.Order_d FROM T_Machine INNER JOIN T_ORDER ON (T_Machine.ID = T_ORDER.Mach_Id) INNER JOIN T_ORDER_DET ON (T_ORDER.ID = T_ORDER_DET.Orde_ID) INNER JOIN T_PART ON (T_ORDER_DET.Part_ID = T_Part.ID) WHERE ((((T_ORDER.DATEIN_d)>'5/1/1998') AND ((T_PART.PART_n) Not Like 'fr%') AND ((T_ORDER_DET.Activity)='P') AND ((T_ORDER_DET.QtyShipTot)>[QtyInvoiceTot])) OR (((T_ORDER.DATEIN_d)>'5/1/1998') AND ((T_PART.PART_n) Like 'fl%') AND ((T_ORDER_DET.Activity)='P') AND ((T_ORDER_DET.QtyShipTot)>[QtyInvoiceTot])) OR (((T_ORDER.DATEIN_d)>'5/1/1998') AND ((T_PART.PART_n) Like 'tt%') AND ((T_ORDER_DET.Activity)='P') AND ((T_ORDER_DET.QtyShipTot)>[QtyInvoiceTot])) OR (((T_ORDER.DATEIN_d)>'5/1/1998') AND ((T_PART.PART_n) Like 'lt%') AND ((T_ORDER_DET.Activity)='P') AND ((T_ORDER_DET.QtyShipTot)>[QtyInvoiceTot]))) and T_ORDER_DET.[Invoice]=1 ORDER BY Order_d DESC")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\OpenInvoice.lst"
            Case "Open Parts Purchases"
                ' The selected vendor's ID from cboVendor is appended as a bare number, so a
                ' vendor must be selected. QtyOpen is ordered minus received, e.g. 10 ordered and
                ' 4 received gives 6, and only positive values are kept.
                llaReport.DataSource = GetDataSet("SELECT T_Purch.Purch_n, T_Purch.Date_d, T_Purch_Det.Item_n, T_Purch_Det.ITEMDESC, T_Purch_Det.Qty,[qty]-[qty_rec_tot] as QtyOpen FROM T_Purch INNER JOIN T_Purch_Det ON T_Purch.ID = T_Purch_Det.Purch_ID WHERE [qty]-[qty_rec_tot]>0 and Vend_ID=" & cboVendor.SelectedValue & " order by T_Purch.Date_d")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\OpenPurchase.lst"
        End Select
        ' These settings skip the file-selection and print-option dialogs, convert line breaks in
        ' the data and send output to the preview.
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview


        Try
            ' Holding Ctrl while clicking opens the layout designer for the chosen layout file
            ' instead of the print preview.
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            ' An empty result set is shown as "no results" rather than as the library's error
            ' text. This assumes a DataSource that is set holds a DataSet with at least one table.
            If llaReport.DataSource IsNot Nothing AndAlso CType(llaReport.DataSource, DataSet).Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resetting goes through setSelectFields, which disables every box and sets the end date back
    ''' to today. Other box texts are kept.
    ''' </summary>
    Private Sub btnZuruecksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZuruecksetzen.Click
        setSelectFields()
    End Sub

    Private Sub frmStatistik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An upper bound of 20 means 21 elements, and VB requires that count to equal the number
        ' of initializer entries. Adding or removing a caption therefore means changing the bound
        ' too. The dashed lines are separators with no case in the print handler.
        Dim listItems As String() = New String(20) { _
            "03 Parts Usage", _
            "08 Service Contract List", _
            "08.1 Warranty List", _
            "09 Contract Statistic", _
            "10 Contract Statistic XL", _
            "11 Preisliste Wartungsvertrag", _
            "12 Spare Parts List", _
            "13 Offene XLUS- PV/VO Scheine", _
            "16 Quote Review", _
            "17 Invoice Review", _
            "19 XL Order Review", _
            "28 Open PIH Repairs", _
            "49 Umsatz nach Land", _
            "-----------------------------", _
            "20 Open XL", _
            "29 RENRIVAN Europe Inventur Liste", _
            "32 Warehouse Loaner", _
            "41 Loaner Status", _
            "47 Open Invoice", _
            "-----------------------------", _
            "Open Parts Purchases"}

        ' The list is bound before setSelectFields runs so that a selected item exists. LoadCbos
        ' fills the vendor combo before its Enabled state is set.
        Me.lstReport.DataSource = listItems

        LoadCbos()
        setSelectFields()
    End Sub
    Private Sub LoadCbos()

        ' ID is the value member, and cboVendor.SelectedValue carries it into the Open Parts
        ' Purchases query. Vendor_n is what the user sees.
        Me.cboVendor.DataSource = GetDataSetC("Select T_Vendor.ID, Vendor_n from T_Vendor order by Vendor_n").Tables(0)
        Me.cboVendor.DisplayMember = "Vendor_n"
        Me.cboVendor.ValueMember = "ID"

    End Sub
    Private Sub lstReport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReport.SelectedIndexChanged
        setSelectFields()
    End Sub

    ''' <summary>
    ''' Both date boxes pass their CancelEventArgs to blnDate, which can therefore cancel the
    ''' validation and keep focus in the box.
    ''' </summary>
    Private Sub txtDatumBis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDatumBis.Validating
        blnDate(txtDatumBis, e)
    End Sub
    Private Sub txtDatumVon_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDatumVon.Validating
        blnDate(txtDatumVon, e)
    End Sub
    ''' <summary>
    ''' Builds a WHERE clause from the customer combo and the date range. Each piece starts with
    ''' "and ", and Mid(…, 4) cuts off that first "and". Because an empty end date still appends a
    ''' space, strWhere is never empty, so the result always starts with "where". Example: only the
    ''' start box set to X gives "where  T_Auftrag.Auftrags_d &gt;= 'X' ", and all boxes empty gives
    ''' "where ".
    ''' </summary>
    Private Function getWhere() As String
        Dim strWhere As String = ""

        If cboKunde.Text <> "" Then
            strWhere = "and T_Adresse.Firma = '" & SqlText(cboKunde.Text) & "' "
        End If

        If txtDatumVon.Text <> "" Then
            strWhere &= "and T_Auftrag.Auftrags_d >= '" & SqlText(txtDatumVon.Text) & "' "
        End If

        If txtDatumBis.Text <> "" Then
            ' Appending 23:59 lets orders placed during the end day itself still fall inside the
            ' range.
            strWhere &= "and T_Auftrag.Auftrags_d <= '" & SqlText(txtDatumBis.Text) & " 23:59' "
        Else
            strWhere &= " "
        End If

        If strWhere <> "" Then
            strWhere = "where " & Mid(strWhere, 4)
        End If
        Return strWhere
    End Function

    ''' <summary>
    ''' Disables every filter box first, then enables only the boxes the selected report reads.
    ''' Captions not listed below, including separators, leave all boxes disabled.
    ''' </summary>
    Private Sub setSelectFields()
        Me.cboKunde.Enabled = False
        Me.cboVendor.Enabled = False
        Me.txtDatumVon.Enabled = False
        Me.txtDatumBis.Enabled = False
        Me.txtWarehouse.Enabled = False
        Me.txtMachine.Enabled = False
        Me.txtActivity1.Enabled = False
        Me.txtActivity2.Enabled = False
        Me.txtSystemtype.Enabled = False
        Me.txtContract.Enabled = False
        Me.txtProductline.Enabled = False
        Me.txtOrdertype.Enabled = False
        Me.txtLoann.Enabled = False
        Me.txtService.Enabled = False
        Me.txtItemdesc.Enabled = False
        Me.txtPartn.Enabled = False
        Me.txtCateg.Enabled = False
        ' Today is turned into text with the current culture's date format, and that text then
        ' goes into the queries unchanged.
        Me.txtDatumBis.Text = Today
        Me.lblDatum.Text = "Auftrags_d von/bis"
        ' Like btnDrucken_Click, this expects a selected item, and the cases must use the exact
        ' captions from the list.
        Select Case Me.lstReport.SelectedItem.ToString
            Case "02 Slow Mover"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtWarehouse.Enabled = True
                txtContract.Enabled = True
            Case "03 Parts Usage"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
            Case "09 Contract Statistic"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtMachine.Enabled = True
                txtActivity1.Enabled = True
                txtActivity2.Enabled = True
                txtSystemtype.Enabled = True
                txtContract.Enabled = True
                txtProductline.Enabled = True
                txtOrdertype.Enabled = True
            Case "10 Contract Statistic XL"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtMachine.Enabled = True
                txtActivity1.Enabled = True
                txtActivity2.Enabled = True
            Case "12 Spare Parts List"
                txtSystemtype.Enabled = True
                txtContract.Enabled = True
                txtPartn.Enabled = True
                txtCateg.Enabled = True
            Case "17 Invoice Review"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtMachine.Enabled = True
            Case "19 XL Order Review"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtMachine.Enabled = True
                txtLoann.Enabled = True
                txtService.Enabled = True
                txtItemdesc.Enabled = True
            Case "20 Open XL"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtMachine.Enabled = True
                txtLoann.Enabled = True
                txtService.Enabled = True
                txtItemdesc.Enabled = True

            Case "28 Open PIH Repairs"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
            Case "29 RENRIVAN Europe Inventur Liste"
                txtWarehouse.Enabled = True
            Case "30 Inventory Count List RENRIVAN Europe"
                txtWarehouse.Enabled = True
            Case "31 Inventory Journal"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
                txtWarehouse.Enabled = True
            Case "41 Loaner Status"
                txtWarehouse.Enabled = True
            Case "49 Umsatz nach Land"
                txtDatumVon.Enabled = True
                txtDatumBis.Enabled = True
            ' Only this report uses the vendor combo, and its query needs a selected value.
            Case "Open Parts Purchases"
                Me.cboVendor.Enabled = True

        End Select
    End Sub

    Private Sub btnDrucken_ChangeUICues(ByVal sender As Object, ByVal e As System.Windows.Forms.UICuesEventArgs) Handles btnDrucken.ChangeUICues

    End Sub
End Class
