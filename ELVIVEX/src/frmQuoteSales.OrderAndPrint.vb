' Handles the quote form's follow-up actions: turning a quote into an order, duplicating a quote,
' adding a product with its structure parts as lines, printing through report layouts, and the
' grid and combo events. Most actions call SaveData first and stop if it fails, so they work on
' the stored quote identified by intID. After each change they call FillDet to reload the line
' grid. The flag blnLoadDone stays False until the Shown handler has filled the form, which keeps
' the change handlers quiet during loading. Multi-step writes run inside BeginTransaction and then
' CommitTransaction or RollbackTransaction, depending on the ANDed Boolean results of ExecuteSQL.
Imports combit.ListLabel11

Partial Public Class frmQuoteSales
    Inherits System.Windows.Forms.Form

#Region "Publics"
#End Region

#Region "QuoteOrder"
    ''' <summary>
    ''' Copies the quote header, joined with the chosen machine, into T_ORDER with Quon as the order
    ''' number. It then copies the quote lines into T_ORDER_DET and marks the quote CLOSED, all in
    ''' one transaction. Returns the new order ID, or 0 after a rollback, so callers can test for 0.
    ''' </summary>
    Private Function QuoteToOrderNewMachine(Quon As String, QuotId As Integer, WarehId As Integer, MachID As Integer) As Integer
        Dim strSQL As String
        Dim strOrderTyp As String
        Dim blnSucess As Boolean
        Dim intID As Integer
        ' Maps the activity text to an order type: PC gives V, PA gives A, and any other text,
        ' including empty, gives W.
        If cboActivity.Text = "PC" Then
            strOrderTyp = "V"
        ElseIf cboActivity.Text = "PA" Then
            strOrderTyp = "A"
        Else
            strOrderTyp = "W"
        End If
        BeginTransaction()



        strSQL = "INSERT INTO T_ORDER "
        strSQL = strSQL & "(Order_n,Mach_ID,Adre_ID,Activity,Order_type,Quote_n,Contact,Respeng,Backupeng,"
        strSQL = strSQL & "Po,Problem,OpenIssue,Termin_d,Dateout_d,Datein_d,Priority,Currency,ExRate,DeliTime,"
        strSQL = strSQL & "Shipping,Prices,Payment,Warranty,Validity,Status,DT,Others,"
        strSQL = strSQL & "Print_Rem,Vat_Num,Tax,Discount,ProdLine,OrderAdress,SONumber,SalesDok,SYSTEM) "
        ' T_Quote and T_Machine are listed without a join condition, so the WHERE on both IDs
        ' picks the single pairing. If either ID matches nothing, no row is inserted. Respeng
        ' takes the quote's Contact, and Dateout_d gets a fixed date literal.
        strSQL = strSQL & "SELECT '" & Replace(Quon, "'", "''") & "',T_Machine.Id,T_Quote.Adre_ID,T_Quote.Activity,'" & strOrderTyp & "',"
        strSQL = strSQL & "T_Quote.Quote_n,T_Quote.Contact,T_Quote.Contact,('') as Backupeng,"
        strSQL = strSQL & "T_Quote.Po,T_Quote.Problem,(Null) as OpenIssue,T_Quote.Termin_d,('01.01.1900') as Dateout_d,"
        strSQL = strSQL & "T_Quote.Datein_d,T_Quote.Priority,T_Quote.Currency,T_Quote.ExRate,T_Quote.DeliTime,"
        strSQL = strSQL & "T_Quote.Shipping,T_Quote.Prices,T_Quote.Payment,T_Quote.Warranty,T_Quote.Validity,"
        strSQL = strSQL & "T_Quote.Status,('') as DT,T_Quote.others,"
        strSQL = strSQL & "T_Quote.Print_Rem,T_Quote.Vat_Num,T_Quote.Tax,T_Quote.Discount,T_Machine.ProdLine,"
        strSQL = strSQL & "('') as OrderAdress,('') as SONumber,T_Quote.SalesDok,T_Quote.SYSTEM "
        strSQL = strSQL & "FROM T_Quote , T_Machine "
        strSQL = strSQL & "WHERE T_Quote.ID = " & QuotId & " and T_Machine.Id=" & MachID
        blnSucess = ExecuteSQL(strSQL, 30)

        ' @@IDENTITY reads the last identity generated in this session, the new order's. It must
        ' run after the order insert and before the detail inserts that take it as Orde_ID.
        intID = GetWert("SELECT @@IDENTITY")

        strSQL = "INSERT INTO T_ORDER_DET "
        strSQL = strSQL & "(Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Price_type,Price,sales_memo,Pos,QtyOrder,"
        strSQL = strSQL & "Order_d,Comment,Activity,Book) "
        ' The stored order price already includes the markup: a quote price of 100 with markup 1.2
        ' becomes 120. The left joins keep lines without a matching part or vendor, and those
        ' lines get NULL for Wrhs_ID and Book.
        strSQL = strSQL & "SELECT " & "(" & intID & ") AS Orde_Id ," & "T_QUOTE_DET.Part_ID,T_Vendor.wrhs_ID ,T_QUOTE_DET.ItemDesc,"
        strSQL = strSQL & "T_QUOTE_DET.Price_Type,T_QUOTE_DET.Price*T_QUOTE_DET.Markup,T_QUOTE_DET.sales_memo,"
        strSQL = strSQL & "T_QUOTE_DET.Pos,(T_QUOTE_DET.Qty) as QtyOrder,T_QUOTE_DET.Order_d,"
        strSQL = strSQL & "T_QUOTE_DET.Comment,T_QUOTE_DET.Activity,T_Part.Book "
        strSQL = strSQL & "FROM T_QUOTE_DET "
        strSQL = strSQL & "Left Join T_Part on (T_QUOTE_DET.Part_ID = T_Part.ID) "
        strSQL = strSQL & "Left Join T_Vendor on (T_Part.Vend_ID = T_Vendor.ID) "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & QuotId
        ' VB's And does not short-circuit, so every later statement still executes after a
        ' failure. Only the final commit or rollback decision depends on the combined result.
        blnSucess = blnSucess And ExecuteSQL(strSQL, 30)

        ' Closing the quote inside the same transaction means a rollback leaves it open again.
        strSQL = "Update T_Quote set Status='CLOSED' WHERE ID = " & QuotId
        blnSucess = blnSucess And ExecuteSQL(strSQL, 30)

        ' PA orders also get one work line for each level '1' component in the machine's system
        ' configuration, stamped with today's date, status OPEN, and the activity and contact
        ' chosen on the form.
        If cboActivity.Text = "PA" Then
            strSQL = "INSERT INTO T_Order_Det_Work "
            strSQL = strSQL & "(Orde_ID,Part_ID,SN,ItemDesc,datein_d,Activity,ProdLine,Status,Respeng) "
            strSQL = strSQL & "SELECT " & "(" & intID & ") AS Orde_Id ," & "T_Machine_SystemConf.Part_ID,T_Machine_SystemConf.SN ,T_Part.ItemDesc,getdate(),"
            strSQL = strSQL & TxtToDB(cboActivity.SelectedValue) & ", T_Machine.ProdLine,'OPEN', " & TxtToDB(cboContact.SelectedValue) & " "
            strSQL = strSQL & "FROM T_Machine_SystemConf "
            strSQL = strSQL & "inner Join T_Part on (T_Machine_SystemConf.Part_ID = T_Part.ID) "
            strSQL = strSQL & "inner Join T_Machine on (T_Machine_SystemConf.Mach_Id = T_Machine.ID) "
            strSQL = strSQL & "WHERE T_Machine_SystemConf.Level='1' and T_Machine_SystemConf.Mach_Id=" & MachID
            blnSucess = blnSucess And ExecuteSQL(strSQL, 30)

        End If

        If blnSucess Then
            CommitTransaction()
        Else
            RollbackTransaction()
            intID = 0
        End If

        Return intID
    End Function

#End Region
#Region "Duplicate"
    ''' <summary>
    ''' Saves the quote, then copies its header under a new number with today's Datein_d, followed
    ''' by all of its lines. The copied lines are repriced from the current part prices, and the
    ''' copy opens in frmQuote as a child of the same MDI parent.
    ''' </summary>
    Private Sub btnDupl_Click(sender As System.Object, e As System.EventArgs) Handles btnDupl.Click
        If SaveData() = False Then Exit Sub
        Dim frm As frmQuote
        Dim blnSucess As Boolean
        Dim strSQL As String
        Dim intNewID As Integer
        Dim strquote As String
        ' The new number is fetched before the transaction starts, so it is taken even if the copy
        ' is later rolled back.
        strquote = strGetNewNum()
        BeginTransaction()
        '---------------------------------------------
        strSQL = "insert into T_Quote ( QUOTE_n,Adre_ID,Machine_n,Activity,Order_type,Contact,PO,Problem,Termin_d,Datein_d,PRIORITY,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,others,Discount,VAT_Num,Tax,Status,Quote_ad,ContrType,ContStart_d,ContEnd_d,Print_Rem,SalesDok,SYSTEM) "
        strSQL = strSQL & "SELECT " & "'" & Replace(strquote, "'", "''") & "',Adre_ID,Machine_n,Activity,Order_type,Contact,PO,Problem,Termin_d,GETDATE(),PRIORITY,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,others,Discount,VAT_Num,Tax,Status,Quote_ad,ContrType,ContStart_d,ContEnd_d,Print_Rem,SalesDok,SYSTEM "
        strSQL = strSQL & "FROM T_Quote "
        strSQL = strSQL & "WHERE T_Quote.ID = " & intID
        blnSucess = ExecuteSQL(strSQL, 30)

        intNewID = GetWert("SELECT @@IDENTITY")

        strSQL = "insert into T_Quote_Det ( Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Comment,sales_memo,Activity,Markup,Pos) "
        strSQL = strSQL & "SELECT " & "(" & intNewID & ") AS Quot_ID" & ",Part_ID,ItemDesc,Price_Type,Price,Qty,Comment,sales_memo,Activity,Markup,Pos "
        strSQL = strSQL & "FROM T_QUOTE_DET "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & intID
        blnSucess = blnSucess And ExecuteSQL(strSQL, 30)

        ' Each line is repriced from its part by price type: S takes ListPrice, C ContractPrice, R
        ' RepairPrice, X ExchangePrice and L LoanerPrice. T gives 0 and H gives a flat 150. Any
        ' other type, or a line whose part is not found, gets NULL because the CASE has no ELSE.
        ' Markup is copied unchanged.
        strSQL = "update T_Quote_Det set Price=(Select Case T_Quote_Det.Price_Type when 'S' then ListPrice when 'C' then ContractPrice when 'R' then RepairPrice "
        strSQL = strSQL & "when 'X' then ExchangePrice when 'L' then LoanerPrice when 'T' then 0 when 'H' then 150 end from T_Part where T_Part.ID=T_Quote_Det.Part_ID ) "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & intNewID
        blnSucess = blnSucess And ExecuteSQL(strSQL, 30)
        '-------------------------------------------------
        If blnSucess = True Then
            CommitTransaction()
        Else
            ' On failure the copy is discarded and no form opens.
            RollbackTransaction()
            Exit Sub
        End If

        frm = New frmQuote
        frm.MdiParent = Me.MdiParent
        frm.intID = intNewID
        frm.Show()
    End Sub
#End Region

    Private Sub btnSalesDok_Click(sender As System.Object, e As System.EventArgs) Handles btnSalesDok.Click
        Dim strFile As String
        dlgOpen.Title = "Neues Dokument auswählen"

        ' Cancelling the dialog leaves the current document path untouched.
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            txtSalesDok.Text = dlgOpen.FileName
            strFile = txtSalesDok.Text
        End If

    End Sub

    Private Sub cboCurrency_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
        If blnLoadDone Then

            ' Reads the second column of the selected currency item as the exchange rate. The
            ' blnLoadDone guard stops this from overwriting a loaded quote's stored rate while the
            ' form is being filled.
            Me.txtExRate.Text = Me.cboCurrency.SelectedItem(1)
        End If

    End Sub

    ''' <summary>
    ''' Saves the quote, lets the user pick a part, and appends the part's column 1 value to
    ''' txtProdukt. Then it inserts the part as a standard-priced line, followed by its structure
    ''' components as contract-priced lines, and reloads the grid.
    ''' </summary>
    Private Sub btnAddProduct_Click(sender As System.Object, e As System.EventArgs) Handles btnAddProduct.Click

        Dim frm As frmPartSuchenklein
        ' Pos continues after the highest existing Pos of the quote: the product gets the next
        ' number and its components the following ones.
        Dim intPos As Integer = GetWert("SELECT ISNULL(MAX(Pos),0)+1 FROM T_Quote_Det WHERE Quot_ID = " & Me.intID)
        Dim strSQL As String
        Dim dsts As DataSet
        Dim dr As DataRow
        ' Speichern
        If SaveData() = False Then Exit Sub

        frm = New frmPartSuchenklein
        If frm.ShowDialog = DialogResult.OK Then
            txtProdukt.Text = txtProdukt.Text & frm.grdListe(frm.grdListe.CurrentRowIndex, 1)

            ' Switches the currency to the vendor's currency for the part. When the value differs,
            ' this raises the currency change handlers further down.
            cboCurrency.SelectedValue = GetWert("Select Currency from T_Vendor inner join T_Part on T_Part.Vend_ID=T_Vendor.ID where T_Part.ID=" & frm.grdListe(frm.grdListe.CurrentRowIndex, 0))

            strSQL = "insert into T_Quote_Det ( Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Activity,Order_d,Markup,Pos) "
            ' The product line uses price type S with the part's CostFC, Qty 1 and Markup 1.
            strSQL = strSQL & "Select " & Me.intID & ",T_Part.ID,ItemDesc,'S',CostFC,1,'" & Replace(Me.cboActivity.Text, "'", "''") & "',getdate(),1," & intPos
            strSQL = strSQL & "from T_Part where ID=" & frm.grdListe(frm.grdListe.CurrentRowIndex, 0)
            ExecuteSQL(strSQL, 30)
            intPos += 1

            '------------------Add Optionals if any--------------------------
            strSQL = "SELECT T_Part.ID,ItemDesc,CostFC,Optional "
            ' Rows whose parent part is the chosen product are its components. Sorting by Optional
            ' places the non-optional ones first. For example, if the quote's highest Pos is 4,
            ' the product becomes 5 and its components become 6, 7 and so on.
            strSQL = strSQL & "from T_Part_Structure  "
            strSQL = strSQL & "inner join T_Part on T_Part_Structure.PaDe_ID=T_Part.ID "
            strSQL = strSQL & "where Part_ID = " & frm.grdListe(frm.grdListe.CurrentRowIndex, 0) & " order by Optional"
            dsts = GetDataSet(strSQL)
            For Each dr In dsts.Tables(0).Rows
                strSQL = "insert into T_Quote_Det ( Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Activity,Order_d,Markup,Optional,Pos) "
                ' Each component is stored with price type C, its own CostFC, Qty 1 and its
                ' Optional flag.
                strSQL = strSQL & "values(" & Me.intID & "," & dr("ID") & "," & TxtToDB(dr("ItemDesc")) & ",'C'," & NumToDB(dr("CostFC"))
                strSQL = strSQL & ",1,'" & Replace(Me.cboActivity.Text, "'", "''") & "',getdate(),1," & ChkToDB(dr("Optional")) & "," & intPos & ")"
                ExecuteSQL(strSQL, 30)
                intPos += 1
            Next


            FillDet()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        PrintQuote("Quote.lst")
    End Sub


    ''' <summary>
    ''' Saves the quote, then loads it as a master row plus detail rows related by ID and Quot_ID.
    ''' It fills a running total into each detail row, binds the data to the report component using
    ''' the given layout file, and previews it.
    ''' </summary>
    Private Sub PrintQuote(strFile As String)
        Dim dts As DataSet
        Dim strSQL As String
        Dim strSQLDet As String
        Dim curDisc As Double
        Dim cur As Double
        Dim CC As Double
        ' Speichern
        If SaveData() = False Then Exit Sub

        strSQL = "SELECT T_Quote.*,(Replace(T_Quote.Quote_ad,char(10),'')) as ShipAdr,"
        ' Gesamt is sum(Qty × Price rounded to 2 places × Markup) × Discount / ExRate. For
        ' example, lines of 2×10×1 and 1×5×1.2 give 26; with Discount 0.9 and ExRate 1.3 the
        ' result is 18. Discount works as a multiplier, which is why new quotes default it to 1.
        strSQL = strSQL & "((select sum(qty*ROUND(price,2)*Markup) from T_Quote_Det where Quot_ID = " & intID & ")"
        strSQL = strSQL & "* Discount/T_Quote.ExRate) as Gesamt "
        strSQL = strSQL & "FROM T_Quote WHERE T_Quote.ID = " & intID
        ' RPRICE is the line price converted by the exchange rate and rounded to 2 places. The sum
        ' column is only a slot that the loop below overwrites.
        strSQLDet = "SELECT T_Quote_Det.*,ROUND(T_Quote_Det.price/T_Quote.ExRate,2) as RPRICE,T_Quote.Currency,T_PART.Part_n,T_Quote_Det.price/T_Quote.ExRate as sum "
        strSQLDet = strSQLDet & "FROM T_Quote_Det "
        strSQLDet = strSQLDet & "INNER JOIN T_Quote ON (T_Quote.ID = T_Quote_Det.Quot_ID) "
        strSQLDet = strSQLDet & "LEFT JOIN T_PART ON (T_Quote_Det.Part_ID = T_PART.ID) "
        strSQLDet = strSQLDet & "WHERE T_Quote_Det.Quot_ID = " & intID & " "
        strSQLDet = strSQLDet & "ORDER BY T_Quote_Det.Pos ASC"

        dts = GetDataSetMasterDetail(strSQL, strSQLDet, "ID", "Quot_ID")

        ' Needs the quote row to exist. Each detail row's sum becomes the cumulative Qty × RPRICE
        ' × Markup × Discount in Pos order. For example, rows (2, 10.00, 1) and (1, 5.00, 1.2)
        ' with Discount 0.9 give 18, then 23.4.
        curDisc = dts.Tables("Master").Rows(0).Item("Discount")
        For Each dr As DataRow In dts.Tables("Detail").Rows
            cur = (dr!Qty * dr!RPRICE) * dr!Markup * curDisc
            CC += cur
            dr!sum = CC
        Next


        llaReport.SetDataBinding(dts, "Master")
        llaReport.AutoDesignerFile = strFile
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        ' AsFields exposes the master row's columns as fields, so the layout can print header data
        ' next to the detail rows.
        llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
        llaReport.AutoDestination = LlPrintMode.Preview

        Try
            ' Holding Ctrl while clicking opens the layout designer instead of the preview. Any
            ' report error is shown in a message box rather than raised.
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch Fehler As Exception
            MsgBox(Fehler.Message)
        End Try
    End Sub
    Private Sub btnPrintSC_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintSC.Click

        PrintQuote("QuoteCont.lst")

    End Sub


#Region "Selected Details"
    Private Sub btnQuoDetLoeschen_Click(sender As System.Object, e As System.EventArgs) Handles btnQuoDetLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ExecuteSQL("Delete from T_Quote_Det where ID in (" & grdListe.strGetSelID(0) & ")", 30)
            FillDet()
            'update pos
            For i As Integer = 0 To grdListe.DataSource.Tables(0).Rows.Count - 1
                ExecuteSQL("Update T_Quote_Det set Pos=" & i + 1 & "where ID = " & grdListe(i, 0), 30)
            Next
            FillDet()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Sets the same quantity on every line of the current quote in one update. An empty input
    ''' cancels, and the grid is reloaded whether or not a row was selected.
    ''' </summary>
    Private Sub btnChangeAllQuantity_Click(sender As System.Object, e As System.EventArgs)
        Dim strSQL As String
        Dim blnSucess As Boolean
        Dim Quantity As String
        If grdListe.CurrentRowIndex >= 0 Then
            ' Speichern
            If SaveData() = False Then Exit Sub
            Quantity = InputBox("Please insert quantity:", "Quantity for all Quote details")
            If Quantity = "" Then Exit Sub

            BeginTransaction()
            strSQL = "Update T_Quote_Det set "
            strSQL = strSQL & "Qty=" & NumToDB(Quantity) & " "
            strSQL = strSQL & "where Quot_ID= " & intID

            blnSucess = ExecuteSQL(strSQL, 30)
            If blnSucess = True Then
                CommitTransaction()
            Else
                RollbackTransaction()
            End If
        Else
            Beep()
        End If
        FillDet()
    End Sub

#End Region

    Private Sub btnPrintQuoteLogo_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintQuoteLogo.Click
        PrintQuote("QuoteLogo.lst")
    End Sub

    Private Sub btnPrintSCQLogo_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintSCQLogo.Click
        PrintQuote("QuoteContLogo.lst")
    End Sub

    Private Sub frmQuoteSales_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Dim strSQL As String
        ' An existing quote is loaded into the controls, along with its address ID and the machine
        ' ID found through Machine_n. The left join yields no machine ID when no machine matches.
        ' A new quote gets default values instead.
        If intID <> 0 Then
            strSQL = "SELECT T_Quote.* "
            strSQL = strSQL & "FROM T_Quote where T_Quote.ID = " & intID
            FillForm(strSQL, Me)

            intAdreID = GetWert("SELECT Adre_ID FROM T_Quote WHERE T_Quote.ID = " & intID)
            intMachID = GetWert("select T_Machine.ID from T_Quote Left join T_Machine on (T_Quote.Machine_n = T_Machine.Machine_n )where T_Quote.ID =" & intID)
        Else
            cboCurrency.SelectedValue = "EUR"
            cboActivity.SelectedValue = "P"
            cboContact.SelectedValue = GetWert("select UserLong from T_User where Id =" & intGetUserID())
            cboStatus.SelectedValue = "FSE ASSIGNED"
            cboWarranty.SelectedValue = "3 Months/Monate"
            ' The MwSt parameter is stored as a percentage, so 19 becomes a tax factor of 0.19.
            txtTax.Text = strGetParameter("MwSt") / 100
            txtDiscount.Text = "1"
        End If
        FillDet()
        ' Setting the flag only after the form is filled lets the activity passed in strActivity
        ' trigger the normal activity change handler.
        blnLoadDone = True
        If strActivity <> "" Then cboActivity.SelectedValue = strActivity
    End Sub

    Private Sub cboCurrency_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        If blnLoadDone = True Then
            ' Answering No leaves the newly selected currency in the combo without saving or
            ' recalculating. Answering Yes saves and reloads the lines.
            If MsgBox("Do you really want to change the currency? This will save the quote and Recalculate in foreign currency.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' Speichern
            If SaveData() = True Then
                FillDet()
            End If
        End If
    End Sub

    Private Sub cboActivity_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboActivity.SelectedIndexChanged
        If blnLoadDone = True Then
            ' Choosing PA presets status OPEN, 30-day payment and validity, and clears the
            ' warranty.
            If cboActivity.SelectedValue = "PA" Then
                cboStatus.SelectedValue = "OPEN"
                cboPayment.SelectedValue = "30 Tage netto"
                cboValidity.SelectedValue = "30 Tage"
                cboWarranty.SelectedValue = ""
            End If
        End If
    End Sub

    Private Sub btnPrintSalesQuote_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintSalesQuote.Click
        PrintSalesQuote(False)
    End Sub

End Class
