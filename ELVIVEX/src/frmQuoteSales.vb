' Edits one sales quote. SaveData writes the header fields to T_Quote: it updates the row when
' intID is nonzero and inserts one otherwise, then keeps the new identity in intID. FillDet lists
' the quote's T_Quote_Det lines in grdListe, with a stock figure and a summed total. On load, the
' combo boxes are bound first and then the editing buttons are disabled when the user lacks the
' "QuoteRW" right. Each action that opens frmQuoteDet or converts the quote calls SaveData first,
' so intID names a stored quote before it is passed on; btnToOrder_Click then uses QuoteToOrder to
' copy the quote into an order inside one transaction.
Partial Public Class frmQuoteSales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the three Validating handlers passes its date text box and the CancelEventArgs to
    ''' blnDate; setting e.Cancel is what keeps focus in a box during validation.
    ''' </summary>
    Private Sub txtDATEIN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        blnDate(txtDATEIN_d, e)
    End Sub
    Private Sub txtContStart_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        blnDate(txtContStart_d, e)
    End Sub
    Private Sub txtContEnd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        blnDate(txtContEnd_d, e)
    End Sub
    ''' <summary>
    ''' Stops with a message and writes nothing when the quote number is blank or no customer is
    ''' chosen (intAdreID is 0); otherwise it returns the result of the single ExecuteSQL call.
    ''' </summary>
    Function SaveData() As Boolean
        If txtQUOTE_n.Text = "" Then
            MsgBox("Please insert Quote_n")
            Return False
        End If
        If intAdreID = 0 Then
            MsgBox("Please select a Customer")
            Return False
        End If

        Dim strSQL As String
        Dim blnSaved As Boolean

        ' A nonzero intID means the quote is already stored and is updated by ID; zero means a new
        ' row is inserted.
        If intID <> 0 Then
            strSQL = "Update T_Quote set "
            ' Text and date fields go through TxtToDB, the numeric ExRate, Discount and Tax go
            ' through NumToDB, and the AGB checkbox goes through ChkToDB before being concatenated
            ' into the statement.
            strSQL += "QUOTE_n=" & TxtToDB(txtQUOTE_n.Text) & ", "
            strSQL += "Adre_ID=" & intAdreID & ", "
            strSQL += "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL += "Order_type=" & TxtToDB(cboOrder_type.Text) & ", "
            strSQL += "Contact=" & TxtToDB(cboContact.Text) & ", "
            strSQL += "PO=" & TxtToDB(txtPO.Text) & ", "
            strSQL += "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL += "Datein_d=" & TxtToDB(txtDATEIN_d.Text) & ", "
            strSQL += "Currency=" & TxtToDB(cboCurrency.Text) & ", "
            strSQL += "ExRate=" & NumToDB(txtExRate.Text) & ", "
            strSQL += "DeliTime=" & TxtToDB(txtDeliTime.Text) & ", "
            strSQL += "Shipping=" & TxtToDB(cboShipping.Text) & ", "
            strSQL += "Prices=" & TxtToDB(cboPrices.Text) & ", "
            strSQL += "Payment=" & TxtToDB(cboPayment.Text) & ", "
            strSQL += "Warranty=" & TxtToDB(cboWarranty.Text) & ", "
            strSQL += "Validity=" & TxtToDB(cboValidity.Text) & ", "
            strSQL += "Discount=" & NumToDB(txtDiscount.Text) & ", "
            strSQL += "STATUS=" & TxtToDB(cboStatus.Text) & ", "
            strSQL += "VAT_Num=" & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL += "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL += "Quote_ad=" & TxtToDB(txtQuote_ad.Text) & ", "
            strSQL += "ContrType=" & TxtToDB(txtContrType.Text) & ", "
            strSQL += "ContStart_d=" & TxtToDB(txtContStart_d.Text) & ", "
            strSQL += "ContEnd_d=" & TxtToDB(txtContEnd_d.Text) & ", "
            strSQL += "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL += "SalesDok=" & TxtToDB(txtSalesDok.Text) & ", "
            strSQL += "Produkt=" & TxtToDB(txtProdukt.Text) & ", "
            strSQL += "AGB=" & ChkToDB(chkAGB.Checked) & ", "
            ' SYSTEM takes the bound System value from SelectedValue rather than the display text,
            ' and the trailing space separates it from the where clause.
            strSQL += "SYSTEM=" & TxtToDB(cboSystem.SelectedValue) & " "
            strSQL += "where ID= " & intID
            blnSaved = ExecuteSQL(strSQL, 30)
        Else
            ' The column list and the values below are paired by position, for example Discount,
            ' VAT_Num, Tax, Status, so a new column must go into the same slot in both lists and
            ' also into the update branch.
            strSQL = "insert into T_Quote ( QUOTE_n,Adre_ID,Activity,Order_type,Contact,PO,Problem,Datein_d,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,Discount,VAT_Num,Tax,Status,Quote_ad,ContrType,ContStart_d,ContEnd_d,Print_Rem,SalesDok,Produkt,AGB,SYSTEM)"
            strSQL += " values("
            strSQL += TxtToDB(txtQUOTE_n.Text) & ", "
            strSQL += intAdreID & ", "
            strSQL += TxtToDB(cboActivity.Text) & ", "
            strSQL += TxtToDB(cboOrder_type.Text) & ", "
            strSQL += TxtToDB(cboContact.Text) & ", "
            strSQL += TxtToDB(txtPO.Text) & ", "
            strSQL += TxtToDB(txtProblem.Text) & ", "
            strSQL += TxtToDB(txtDATEIN_d.Text) & ", "
            strSQL += TxtToDB(cboCurrency.Text) & ", "
            strSQL += NumToDB(txtExRate.Text) & ", "
            strSQL += TxtToDB(txtDeliTime.Text) & ", "
            strSQL += TxtToDB(cboShipping.Text) & ", "
            strSQL += TxtToDB(cboPrices.Text) & ", "
            strSQL += TxtToDB(cboPayment.Text) & ", "
            strSQL += TxtToDB(cboWarranty.Text) & ", "
            strSQL += TxtToDB(cboValidity.Text) & ", "
            strSQL += NumToDB(txtDiscount.Text) & ", "
            strSQL += TxtToDB(txtVAT_Num.Text) & ", "
            strSQL += NumToDB(txtTax.Text) & ", "
            strSQL += TxtToDB(cboStatus.Text) & ", "
            strSQL += TxtToDB(txtQuote_ad.Text) & ", "
            strSQL += TxtToDB(txtContrType.Text) & ", "
            strSQL += TxtToDB(txtContStart_d.Text) & ", "
            strSQL += TxtToDB(txtContEnd_d.Text) & ", "
            strSQL += TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL += TxtToDB(txtSalesDok.Text) & ", "
            strSQL += TxtToDB(txtProdukt.Text) & ", "
            strSQL += ChkToDB(chkAGB.Checked) & ", "
            strSQL += TxtToDB(cboSystem.SelectedValue) & ") "

            blnSaved = ExecuteSQL(strSQL, 30)
            If blnSaved = True Then
                ' The identity is read only after a successful insert. Storing it in intID makes
                ' the next save an update rather than a second insert, and lets detail lines use
                ' it as Quot_ID.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        Return blnSaved
    End Function

    Private Sub frmQuoteSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()

        ' Without the write right "QuoteRW", every editing, printing and conversion button below
        ' is disabled, which leaves the form read-only. Because a disabled button ignores
        ' PerformClick, a grid double-click then opens nothing either.
        blnGetRecht("QuoteR")
        If blnGetRecht("QuoteRW") = False Then
            btnSalesDok.Enabled = False
            btnQuoteTerm.Enabled = False
            btnSCTerms.Enabled = False
            btnCust.Enabled = False
            btnDupl.Enabled = False
            btnPrint.Enabled = False
            btnPrintSC.Enabled = False
            btnToOrder.Enabled = False
            btnSpeichern.Enabled = False
            btnAddProduct.Enabled = False
            btnQuoNeu.Enabled = False
            btnQuoBearbeiten.Enabled = False
            btnQuoDetLoeschen.Enabled = False
            btnPrintQuoteLogo.Enabled = False
            btnPrintSCQLogo.Enabled = False
            btnPrintSalesQuote.Enabled = False
            btnPrintSalesQuoteLogo.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Lists the lines of quote intID. The inner joins to T_Quote supply ExRate and to T_Part
    ''' supply Part_n, so a line whose Part_ID matches no part is not shown. "Price in FC" divides
    ''' by the exchange rate: a price of 120 at ExRate 1.2 shows 100.
    ''' </summary>
    Sub FillDet()
        Dim strSql As String
        strSql = "Select T_Quote_Det.ID,T_Quote_Det.Pos,T_Part.Part_n,T_Quote_Det.ItemDesc,T_Quote_Det.Activity,T_Quote_Det.Qty,T_Quote_Det.Price_type as PT,(T_Quote_Det.Price) as [Price in CurVen],T_Quote_Det.Price/T_Quote.ExRate as [Price in FC],T_Quote_Det.Comment,"
        ' The Stock column depends on Price_Type. For L and X it counts loan units at 'Home' whose
        ' status starts with 'Repaired Unit 100 ' (the % inside the pattern is a LIKE wildcard).
        ' For any other type it sums part quantities in the warehouses named by the QuoL
        ' parameter.
        strSql += "case Price_Type "
        strSql += "when 'L' then (Select count(T_Warehouse_Loan.Part_ID) from T_Warehouse_Loan where T_Warehouse_Loan.Part_ID = T_Quote_Det.Part_ID and T_Warehouse_Loan.Place = 'Home' and T_Warehouse_Loan.Status like 'Repaired Unit 100 % ok,%') "
        strSql += "when 'X' then (Select count(T_Warehouse_Loan.Part_ID) from T_Warehouse_Loan where T_Warehouse_Loan.Part_ID = T_Quote_Det.Part_ID and T_Warehouse_Loan.Place = 'Home' and T_Warehouse_Loan.Status like 'Repaired Unit 100 % ok,%') "
        strSql += "else "
        strSql += "(Select sum(T_Warehouse_Part.Qty) from T_Warehouse_Part "
        strSql += "left join T_Warehouse on (T_Warehouse.ID=T_Warehouse_Part.Wrhs_ID) "
        strSql += "where T_Warehouse_Part.Part_ID = T_Quote_Det.Part_ID and "
        ' The parameter text is placed as-is inside IN (...), so it must already be a
        ' comma-separated list of SQL literals.
        strSql += "Warehouse in (" & strGetParameter("QuoL") & ")) "
        strSql += "end as Stock "
        strSql += "from T_Quote_Det "
        strSql += "inner join T_Quote on T_Quote.ID=T_Quote_Det.Quot_ID "
        strSql += "inner join T_Part on T_Part.ID=T_Quote_Det.Part_ID "
        strSql += "where Quot_ID= " & intID & " "

        ' ORDER BY is appended only for the grid, which keeps strSql usable as the derived table
        ' in the total query below, where SQL Server rejects ORDER BY.
        FillGrid(strSql & " ORDER BY T_Quote_Det.Pos", grdListe)

        ' The widths index the columns in select order. Column 0 holds the detail ID and is hidden
        ' at width 0, but btnQuoBearbeiten_Click still reads it with grdListe.Item(row, 0).
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 250
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 30
        txtSumme.Text = GetWert("Select sum(Liste.Qty*Liste.[Price in CurVen]) from (" & strSql & ") Liste")
    End Sub

    ''' <summary>
    ''' Each list is bound to active T_MasterData rows of one PrgType. Display and value use the
    ''' same column, so the Text that SaveData stores matches the bound value. The two-column lists
    ''' sort by GLong (order by 2) while showing GShort.
    ''' </summary>
    Sub FillCbos()

        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        cboOrder_type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)

        cboContact.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboContact.DisplayMember = "GLong"
        cboContact.ValueMember = "GLong"

        cboStatus.DataSource = GetDataSet("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SOSt' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"

        cboShipping.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='CurT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboShipping.DisplayMember = "GLong"
        cboShipping.ValueMember = "GLong"

        cboPrices.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='DelT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPrices.DisplayMember = "GLong"
        cboPrices.ValueMember = "GLong"

        cboPayment.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='PayT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPayment.DisplayMember = "GLong"
        cboPayment.ValueMember = "GLong"

        ' Warranty entries follow the table's sort column instead of alphabetical order.
        cboWarranty.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Warr' and T_MasterData.Aktiv = 1 order by T_MasterData.sort").Tables(0)
        cboWarranty.DisplayMember = "GLong"
        cboWarranty.ValueMember = "GLong"

        cboValidity.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ValT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboValidity.DisplayMember = "GLong"
        cboValidity.ValueMember = "GLong"

        ' ExRate only appears as the list's second column; SaveData takes the exchange rate from
        ' txtExRate, not from this binding.
        cboCurrency.DataSource = GetDataSet("SELECT Currency, ExRate FROM T_Currency order by 1 ").Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "Currency"
        cboCurrency.ColumnWidthCol.Add(0, 40)
        cboCurrency.ColumnWidthCol.Add(1, 80)


        'system
        cboSystem.DataSource = GetDataSetC("Select System from T_System order by 1").Tables(0)
        cboSystem.DisplayMember = "System"
        cboSystem.ValueMember = "System"
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A discount must be entered and the save must succeed before a line opens. The detail form
    ''' receives the selected line's hidden ID, the quote ID and this form as frmListe. With no
    ''' current row (index -1) the handler only beeps.
    ''' </summary>
    Private Sub btnQuoBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoBearbeiten.Click
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If

        If SaveData() = False Then Exit Sub

        Dim frmNeu As New frmQuoteDet
        If grdListe.CurrentRowIndex >= 0 Then
            frmNeu.MdiParent = Me.MdiParent
            frmNeu.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmNeu.intQuotID = intID
            frmNeu.frmListe = Me
            frmNeu.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Re-selects the current row on every paint so it stays highlighted. The VisibleRowCount check
    ''' keeps CurrentCell from being used on an empty grid.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnQuoBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the text-block picker filtered to "SCTe". On OK, column 2 of the chosen row is
    ''' appended to the print remark after a line break, so an empty remark starts with a blank
    ''' line. The dialog is disposed explicitly because a form shown with ShowDialog is not disposed
    ''' when it closes.
    ''' </summary>
    Private Sub btnSCTerms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSCTerms.Click
        Dim ref As New frmTextBauSuchen
        ref.strType = "SCTe"
        If ref.ShowDialog() = DialogResult.OK Then
            txtPrint_Rem.Text = txtPrint_Rem.Text & vbNewLine & ref.grdListe.Item(ref.grdListe.CurrentRowIndex, 2)
        End If
        ref.Dispose()
    End Sub

    ''' <summary>
    ''' Same as btnSCTerms_Click, but with the "QuTe" text blocks.
    ''' </summary>
    Private Sub btnQuoteTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoteTerm.Click
        Dim ref As New frmTextBauSuchen
        ref.strType = "QuTe"
        If ref.ShowDialog() = DialogResult.OK Then
            txtPrint_Rem.Text = txtPrint_Rem.Text & vbNewLine & ref.grdListe.Item(ref.grdListe.CurrentRowIndex, 2)
        End If
        ref.Dispose()
    End Sub

    ''' <summary>
    ''' After a successful save the quote list on frmListe is refreshed. Any exception from that
    ''' refresh is caught and ignored, so the save still stands when the list cannot be refreshed.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub

        Try
            frmListe.FillQuote()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like btnQuoBearbeiten_Click, this needs a discount and a successful save, so the new line
    ''' gets a real quote ID.
    ''' </summary>
    Private Sub btnQuoNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoNeu.Click
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If
        If SaveData() = False Then Exit Sub
        Dim frmNeu As New frmQuoteDet
        frmNeu.MdiParent = Me.MdiParent
        frmNeu.intQuotID = intID
        frmNeu.frmListe = Me
        ' The next position is the highest existing Pos plus one: with positions 1, 2 and 5, the
        ' new line gets 6.
        frmNeu.txtPos.Text = GetWert("Select max(Pos) from T_Quote_Det inner join T_Part on T_Part.ID=T_Quote_Det.Part_ID where Quot_ID=" & intID) + 1
        frmNeu.Show()
        ' These defaults are set after Show, once the detail form's Load has run, so Load does not
        ' overwrite them: the activity is copied from the quote, the price type is "S" and the
        ' markup is 1.
        frmNeu.cboActivity.SelectedValue = cboActivity.SelectedValue
        frmNeu.cboPrice_Type.SelectedValue = "S"
        frmNeu.txtMarkup.Text = "1"
    End Sub


    ''' <summary>
    ''' Saves first, then looks up the target warehouse from the "Wrhs" parameter. An order whose
    ''' Order_n equals the quote number counts as an existing conversion, and only a message is
    ''' shown for it.
    ''' </summary>
    Private Sub btnToOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToOrder.Click
        If SaveData() = False Then Exit Sub
        Dim intNewID As Integer
        Dim intWrhsID As Integer = GetWert("SELECT T_Warehouse.ID FROM T_Warehouse WHERE T_Warehouse.Warehouse = " & TxtToDB(strGetParameter("Wrhs")))
        Dim strOderCheck As String = GetWert("SELECT Order_n FROM T_Order WHERE T_Order.Order_n  = " & TxtToDB(txtQUOTE_n.Text))
        Dim strQuote_n As String
        If strOderCheck = "" Then
            ' Because of the inner join, the quote number comes back only when the quote's
            ' Machine_n matches a machine; the code treats an empty result as no machine assigned.
            strQuote_n = GetWert("SELECT Quote_n FROM T_Quote INNER JOIN T_Machine ON (T_Quote.Machine_n = T_Machine.Machine_n) WHERE T_Quote.ID  = " & intID)
            'order newly create
            If strQuote_n = "" Then 'When no machine is asign
                MsgBox("No machine availible. Please select machine for the order in the next screen. ")
                'Machine Select
                Dim frmMaschine As New frmMaschineSuchenklein
                frmMaschine.strOrderTyp = "A"
                Dim blnChoosen As Boolean
                blnChoosen = False
                If frmMaschine.ShowDialog = DialogResult.OK Then
                    ' The chosen machine's ID is read from column 0 of the picker's current row.
                    intMachID = frmMaschine.grdListe.Item(frmMaschine.grdListe.CurrentRowIndex, 0)
                    blnChoosen = True
                End If
                frmMaschine.Dispose()

                ' Cancelling the machine picker leaves without creating an order.
                If blnChoosen = False Then
                    Exit Sub
                Else 'When selecting a machine the machine_n has to be add to the quote
                    Dim FrmPoUp As New frmPopUp
                    FrmPoUp.intID = intMachID
                    FrmPoUp.ShowDialog()
                    FrmPoUp.Dispose()
                    ' Converts with the chosen machine, then writes that machine's Machine_n onto
                    ' the quote so the join above finds it next time. Me.Close does not end this
                    ' handler, so the new order is still opened below.
                    intNewID = QuoteToOrderNewMachine(txtQUOTE_n.Text, intID, intWrhsID, intMachID)
                    ExecuteSQL("update T_Quote set Machine_n=(Select Machine_n from T_Machine where ID=" & intMachID & ") where ID=" & intID, 30)
                    Me.Close()
                End If
            Else
                ' The order number is the quote number read back from T_Quote, which matches the
                ' Order_n check above and prevents a second conversion.
                intNewID = QuoteToOrder(strQuote_n, intID, intWrhsID)
            End If

            ' An ID of 0 means the conversion failed and was rolled back, so no order form is
            ' opened.
            If intNewID = 0 Then Exit Sub
            Dim frmOrder As New frmOrder
            frmOrder.MdiParent = Me.MdiParent
            frmOrder.intID = intNewID
            frmOrder.Show()
            'Order exist already
        Else
            MsgBox("Order already exist to this Quote! Quote_n:" & txtQUOTE_n.Text & " Order_n:" & strOderCheck)
        End If
    End Sub

    ''' <summary>
    ''' Inserts the order header, copies the detail lines and closes the quote inside one
    ''' transaction, returning the new order ID or 0 after a rollback. The local intID here holds
    ''' the new order's ID, not the quote's; the quote comes in as QuotId.
    ''' </summary>
    Private Function QuoteToOrder(ByVal Quon As String, ByVal QuotId As Integer, ByVal WarehId As Integer) As Integer
        Dim blnIO As Boolean
        Dim intID As Integer
        Dim strOT As String

        ' The order type comes from the activity shown on the form: "V" for PC, "W" for any other
        ' activity.
        If cboActivity.Text = "PC" Then
            strOT = "V"
        Else
            strOT = "W"
        End If
        BeginTransaction()

        'T_Order

        Dim strSql As String
        strSql = "INSERT INTO T_ORDER "
        strSql += "(Order_n,Mach_ID,Activity,Order_type,Quote_n,Contact,Backupeng,"
        strSql += "Po,Problem,OpenIssue,Termin_d,Dateout_d,Datein_d,Priority,Currency,ExRate,DeliTime,"
        strSql += "Shipping,Prices,Payment,Warranty,Validity,Status,DT,Others,"
        strSql += "Print_Rem,Vat_Num,Tax,Discount,ProdLine,OrderAdress,SONumber,SalesDok,SYSTEM) "
        ' INSERT ... SELECT copies the quote header. The inner join to T_Machine supplies Mach_ID
        ' and ProdLine, so a quote without a matching machine inserts no order row. Dateout_d is
        ' fixed to '01.01.1900', OpenIssue is null and the remaining columns not taken from the
        ' quote are blank.
        strSql += "SELECT " & TxtToDB(Quon) & ",T_Machine.Id,T_Quote.Activity,'" & strOT & "',"
        strSql += "T_Quote.Quote_n,T_Quote.Contact,('') as Backupeng,"
        strSql += "T_Quote.Po,T_Quote.Problem,(Null) as OpenIssue,T_Quote.Termin_d,('01.01.1900') as Dateout_d,"
        strSql += "T_Quote.Datein_d,T_Quote.Priority,T_Quote.Currency,T_Quote.ExRate,T_Quote.DeliTime,"
        strSql += "T_Quote.Shipping,T_Quote.Prices,T_Quote.Payment,T_Quote.Warranty,T_Quote.Validity,"
        strSql += "T_Quote.Status,('') as DT,T_Quote.others,"
        strSql += "T_Quote.Print_Rem,T_Quote.Vat_Num,T_Quote.Tax,T_Quote.Discount,T_Machine.ProdLine,"
        strSql += "('') as OrderAdress,('') as SONumber,T_Quote.SalesDok,T_Quote.SYSTEM "
        strSql += "FROM T_Quote "
        strSql += "INNER JOIN T_Machine ON (T_Quote.Machine_n = T_Machine.Machine_n) "
        strSql += "WHERE T_Quote.ID = " & QuotId
        blnIO = ExecuteSQL(strSql, 30)
        ' The identity must be read right after the header insert, before the detail insert
        ' changes @@IDENTITY.
        intID = GetWert("SELECT @@IDENTITY")


        'T_Order_Det
        strSql = "INSERT INTO T_ORDER_DET "
        strSql += "(Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Price_type,Price,sales_memo,Pos,QtyOrder,"
        strSql += "Order_d,Comment,Activity,Book) "
        ' Every quote line is copied with its price multiplied by Markup, so 100 with markup 1.2
        ' becomes 120. The warehouse comes from the part's vendor, and the left joins keep lines
        ' without a part or vendor, with a null warehouse.
        strSql += "SELECT (" & intID & ") AS Orde_Id ,T_QUOTE_DET.Part_ID,T_Vendor.wrhs_ID ,T_QUOTE_DET.ItemDesc,"
        strSql += "T_QUOTE_DET.Price_Type,T_QUOTE_DET.Price*T_QUOTE_DET.Markup,T_QUOTE_DET.sales_memo,"
        strSql += "T_QUOTE_DET.Pos,(T_QUOTE_DET.Qty) as QtyOrder,T_QUOTE_DET.Order_d,"
        strSql += "T_QUOTE_DET.Comment,T_QUOTE_DET.Activity,T_Part.Book "
        strSql += "FROM T_QUOTE_DET "
        strSql += "Left Join T_Part on (T_QUOTE_DET.Part_ID = T_Part.ID) "
        strSql += "Left Join T_Vendor on (T_Part.Vend_ID = T_Vendor.ID) "
        strSql += "WHERE T_QUOTE_DET.Quot_ID = " & QuotId
        ' And (not AndAlso) still runs the next statement after a failure; the rollback below
        ' undoes it.
        blnIO = blnIO And ExecuteSQL(strSql, 30)

        ' SET Quote to closed
        strSql = "Update T_Quote set Status='CLOSED' WHERE ID = " & QuotId
        ' Closing the quote belongs to the same transaction, so a failed conversion leaves the
        ' quote open.
        blnIO = blnIO And ExecuteSQL(strSql, 30)

        ' The transaction is committed only when all three statements reported success; otherwise
        ' it is rolled back and 0 signals the failure to the caller.
        If blnIO Then
            CommitTransaction()
        Else
            RollbackTransaction()
            intID = 0
        End If
        Return intID
    End Function


End Class
