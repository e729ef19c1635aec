''' <summary>
''' Edits one quote (a T_Quote header row plus its T_Quote_Det lines), and can duplicate it, print
''' it or turn it into an order. intID selects the row: zero means a new quote, which SaveData
''' inserts and then keeps the new ID so later saves update it. Seven of the eight actions that use
''' the detail lines call SaveData first, so the header exists and holds the current field values
''' before queries keyed on intID run. frmQuote_Shown loads the row or sets defaults, fills the grid
''' and only then sets blnLoadDone, which the currency and activity handlers check so filling the
''' form does not trigger them. intAdreID and intMachID hold the customer and machine picked in
''' dialogs or from the machine field; intAdreID is written by SaveData, and intMachID feeds the
''' machine popup and the new-machine order path.
''' </summary>
Public Class frmQuote
    ''' <summary>
    ''' Key of the T_Quote row shown. Zero means not yet saved. Callers set it before Show so
    ''' frmQuote_Shown loads that row, and SaveData sets it after a successful insert.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Customer of the quote. SaveData refuses to save while it is 0. It is set from the loaded
    ''' row, the machine dialog, machine validation or the customer dialog, and the last one to run
    ''' wins.
    ''' </summary>
    Public intAdreID As Integer
    ''' <summary>
    ''' Form whose FillQuote is called after an explicit save. The call is wrapped in Try, so a
    ''' quote form opened without this reference still saves.
    ''' </summary>
    Public frmListe As frmPart
    ''' <summary>
    ''' Machine ID looked up from T_Machine by machine number. It is shown through frmPopUp and
    ''' passed to QuoteToOrderNewMachine.
    ''' </summary>
    Public intMachID As Integer
    ''' <summary>
    ''' Stays False until frmQuote_Shown has loaded values and details. While False, the currency
    ''' and activity change handlers do nothing, so binding combos and filling the form neither
    ''' replaces the stored exchange rate nor asks to save.
    ''' </summary>
    Dim blnLoadDone As Boolean
    ''' <summary>
    ''' Optional activity preset, applied at the very end of frmQuote_Shown after blnLoadDone is
    ''' set, so cboActivity_SelectedIndexChanged runs and can apply its PA defaults.
    ''' </summary>
    Public strActivity As String


    ''' <summary>
    ''' Checks the matching _d date box rather than the sender, and passes the cancel arguments
    ''' along so blnDate can decide on them.
    ''' </summary>
    Private Sub txtDATEIN_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        blnDate(txtDATEIN_d, e)
    End Sub

    Private Sub txtContStart_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        blnDate(txtContStart_d, e)
    End Sub

    Private Sub txtContEnd_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        blnDate(txtContEnd_d, e)
    End Sub

    ''' <summary>
    ''' Checks the two required inputs, then writes every header field with an UPDATE when intID is
    ''' set or an INSERT otherwise. It returns the ExecuteSQL result, and every caller stops when it
    ''' gets False. A field added to the form must be added to both branches.
    ''' </summary>
    Function SaveData() As Boolean
        Dim strSQL As String
        Dim blnErg As Boolean

        ' An empty quote number or a missing customer stops the save before any SQL is built. No
        ' other field is checked here.
        If txtQUOTE_n.Text = "" Then
            MsgBox("Please insert Quote_n")
            Return False
        End If
        If intAdreID = 0 Then
            MsgBox("Please select a Customer")
            Return False
        End If


        ' A non-zero intID means the row exists already, so all columns are overwritten with the
        ' current control values.
        If intID <> 0 Then
            strSQL = "Update T_Quote set "
            strSQL = strSQL & "QUOTE_n=" & TxtToDB(txtQUOTE_n.Text) & ", "
            strSQL = strSQL & "Adre_ID=" & intAdreID & ", "
            strSQL = strSQL & "Machine_n=" & TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Order_type=" & TxtToDB(cboOrder_type.Text) & ", "
            strSQL = strSQL & "Contact=" & TxtToDB(cboContact.Text) & ", "
            strSQL = strSQL & "PO=" & TxtToDB(txtPO.Text) & ", "
            strSQL = strSQL & "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & "Datein_d=" & TxtToDB(txtDATEIN_d.Text) & ", "
            strSQL = strSQL & "Currency=" & TxtToDB(cboCurrency.Text) & ", "
            ' ExRate, Discount and Tax go through NumToDB; every other field goes through TxtToDB.
            strSQL = strSQL & "ExRate=" & NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & "DeliTime=" & TxtToDB(txtDeliTime.Text) & ", "
            strSQL = strSQL & "Shipping=" & TxtToDB(cboShipping.Text) & ", "
            strSQL = strSQL & "Prices=" & TxtToDB(cboPrices.Text) & ", "
            strSQL = strSQL & "Payment=" & TxtToDB(cboPayment.Text) & ", "
            strSQL = strSQL & "Warranty=" & TxtToDB(cboWarranty.Text) & ", "
            strSQL = strSQL & "Validity=" & TxtToDB(cboValidity.Text) & ", "
            strSQL = strSQL & "Discount=" & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & "STATUS=" & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & "VAT_Num=" & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & "Quote_ad=" & TxtToDB(txtQuote_ad.Text) & ", "
            strSQL = strSQL & "ContrType=" & TxtToDB(txtContrType.Text) & ", "
            strSQL = strSQL & "ContStart_d=" & TxtToDB(txtContStart_d.Text) & ", "
            strSQL = strSQL & "ContEnd_d=" & TxtToDB(txtContEnd_d.Text) & ", "
            strSQL = strSQL & "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & "SalesDok=" & TxtToDB(txtSalesDok.Text) & ", "
            ' SYSTEM takes the bound System value of cboSystem, not its typed text, and this is
            ' the last column, so it ends with a space instead of a comma before the WHERE.
            strSQL = strSQL & "SYSTEM=" & TxtToDB(cboSystem.SelectedValue) & " "
            strSQL = strSQL & "where ID= " & intID
            blnErg = ExecuteSQL(strSQL, 30)
        Else
            ' The values appended below must follow this column list one to one. Status comes
            ' after Tax here, unlike in the update branch, so keep both orders in step when
            ' editing.
            strSQL = "insert into T_Quote ( QUOTE_n,Adre_ID,Machine_n,Activity,Order_type,Contact,PO,Problem,Datein_d,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,Discount,VAT_Num,Tax,Status,Quote_ad,ContrType,ContStart_d,ContEnd_d,Print_Rem,SalesDok,SYSTEM) values("
            strSQL = strSQL & TxtToDB(txtQUOTE_n.Text) & ", "
            strSQL = strSQL & intAdreID & ", "
            strSQL = strSQL & TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & TxtToDB(cboOrder_type.Text) & ", "
            strSQL = strSQL & TxtToDB(cboContact.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPO.Text) & ", "
            strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDATEIN_d.Text) & ", "
            strSQL = strSQL & TxtToDB(cboCurrency.Text) & ", "
            strSQL = strSQL & NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDeliTime.Text) & ", "
            strSQL = strSQL & TxtToDB(cboShipping.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPrices.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPayment.Text) & ", "
            strSQL = strSQL & TxtToDB(cboWarranty.Text) & ", "
            strSQL = strSQL & TxtToDB(cboValidity.Text) & ", "
            strSQL = strSQL & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & TxtToDB(txtQuote_ad.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContrType.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContStart_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContEnd_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSalesDok.Text) & ", "
            strSQL = strSQL & TxtToDB(cboSystem.SelectedValue) & ") "
            blnErg = ExecuteSQL(strSQL, 30)
            If blnErg Then
                ' @@IDENTITY returns the new quote's ID, the last identity issued in this session.
                ' After this, intID is non-zero, so later saves take the update branch.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        ' If the insert fails, intID stays 0, so the next attempt inserts again.
        Return blnErg
    End Function

    ''' <summary>
    ''' Combo data sources are bound here. Record values are assigned later in frmQuote_Shown, by
    ''' which point the SelectedValue assignments can find their items.
    ''' </summary>
    Private Sub frmQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        blnGetRecht("QuoteR")
        ' Without QuoteRW, every button that edits, saves, prints, copies or converts the quote is
        ' disabled. btnAbbrechen stays enabled, so the form can still be closed.
        If Not blnGetRecht("QuoteRW") Then
            btnSalesDok.Enabled = False
            btnQuoteTerm.Enabled = False
            btnSCTerms.Enabled = False
            btnMachine.Enabled = False
            btnCust.Enabled = False
            btnDupl.Enabled = False
            btnPrint.Enabled = False
            btnPrintSC.Enabled = False
            btnToOrder.Enabled = False
            btnSpeichern.Enabled = False
            btnCopyContrConf.Enabled = False
            btnQuoNeu.Enabled = False
            btnQuoBearbeiten.Enabled = False
            btnQuoDetLoeschen.Enabled = False
            btnChangeAllQuantity.Enabled = False
            btnPrintQuoteLogo.Enabled = False
            btnPrintSCQLogo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the detail lines of intID into grdListe in Pos order and writes their euro total to
    ''' txtSumme. Column 0 is the line ID, which the edit and delete handlers read with
    ''' grdListe.Item(row, 0), so the select order must not change.
    ''' </summary>
    Sub FillDet()
        Dim strSQL As String

        ' Price in FC divides the euro price by the quote's exchange rate. For example, a price of
        ' 100 with ExRate 1.25 shows 80, so the column follows whatever rate was last saved.
        strSQL = "Select T_Quote_Det.ID,T_Quote_Det.Pos,T_Part.Part_n,T_Quote_Det.ItemDesc,T_Quote_Det.Activity,T_Quote_Det.Qty,T_Quote_Det.Price_type as PT,(T_Quote_Det.Price) as [Price in €],T_Quote_Det.Price/T_Quote.ExRate as [Price in FC],T_Quote_Det.Comment,"
        ' Stock depends on the price type. For L and X it counts loan units at Home whose status
        ' starts with the repaired text. For all other types it sums part quantities over the
        ' warehouses named in the QuoL parameter.
        strSQL = strSQL & "case Price_Type "
        strSQL = strSQL & "when 'L' then (Select count(T_Warehouse_Loan.Part_ID) from T_Warehouse_Loan where T_Warehouse_Loan.Part_ID = T_Quote_Det.Part_ID and T_Warehouse_Loan.Place = 'Home' and T_Warehouse_Loan.Status like 'Repaired Unit 100 % ok,%') "
        strSQL = strSQL & "when 'X' then (Select count(T_Warehouse_Loan.Part_ID) from T_Warehouse_Loan where T_Warehouse_Loan.Part_ID = T_Quote_Det.Part_ID and T_Warehouse_Loan.Place = 'Home' and T_Warehouse_Loan.Status like 'Repaired Unit 100 % ok,%') "
        strSQL = strSQL & "else "
        strSQL = strSQL & "(Select sum(T_Warehouse_Part.Qty) from T_Warehouse_Part "
        strSQL = strSQL & "left join T_Warehouse on (T_Warehouse.ID=T_Warehouse_Part.Wrhs_ID) "
        strSQL = strSQL & "where T_Warehouse_Part.Part_ID = T_Quote_Det.Part_ID and "
        ' The parameter text is placed inside IN (...) as it is, so it has to be a ready
        ' comma-separated list of quoted warehouse names.
        strSQL = strSQL & "Warehouse in (" & strGetParameter("QuoL") & ")) "
        strSQL = strSQL & "end as Stock "
        strSQL = strSQL & "from T_Quote_Det "
        strSQL = strSQL & "inner join T_Quote on T_Quote.ID=T_Quote_Det.Quot_ID "
        strSQL = strSQL & "inner join T_Part on T_Part.ID=T_Quote_Det.Part_ID "
        strSQL = strSQL & "where Quot_ID= " & intID & " "
        ' ORDER BY is added only for the grid call and not to strSQL, because strSQL is later used
        ' as a derived table, where SQL Server rejects ORDER BY without TOP.
        FillGrid(strSQL & " ORDER BY T_Quote_Det.Pos", grdListe)
        ' Widths are set by position in the select list. Width 0 hides the ID column while keeping
        ' it readable from code.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 250
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 30
        txtSumme.Text = GetWert("Select sum(Liste.Qty*Liste.[Price in €]) from (" + strSQL + ") Liste")
    End Sub

    ''' <summary>
    ''' Binds each combo to the active master data rows of one PrgType code. Display and value use
    ''' the same column, so SelectedValue equals the shown text, which is what SaveData writes from
    ''' .Text and what frmQuote_Shown sets through SelectedValue.
    ''' </summary>
    Sub FillCbos()
        cboActivity.DataSource = GetDataSetC( _
        "Select T_MasterData.GShort,T_MasterData.GLong  from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 " & _
        "order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        ' The two-column lists show the short code narrow and the long text wider.
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        cboOrder_type.DataSource = GetDataSetC( _
        "Select T_MasterData.GShort,T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 " & _
        "order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)

        cboContact.DataSource = GetDataSetC( _
        "Select T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 " & _
        "order by 1").Tables(0)
        cboContact.DisplayMember = "GLong"
        cboContact.ValueMember = "GLong"

        cboStatus.DataSource = GetDataSet( _
        "Select T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='SOSt' and T_MasterData.Aktiv = 1 " & _
        "order by 1").Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"

        cboShipping.DataSource = GetDataSetC( _
        "Select T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='Ship' and T_MasterData.Aktiv = 1 " & _
        "order by 1").Tables(0)
        cboShipping.DisplayMember = "GLong"
        cboShipping.ValueMember = "GLong"

        cboPrices.DataSource = GetDataSetC( _
        "Select T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='DelT' and T_MasterData.Aktiv = 1 " & _
        "order by 1").Tables(0)
        cboPrices.DisplayMember = "GLong"
        cboPrices.ValueMember = "GLong"

        cboPayment.DataSource = GetDataSetC( _
        "Select T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='PayT' and T_MasterData.Aktiv = 1 " & _
        "order by 1").Tables(0)
        cboPayment.DisplayMember = "GLong"
        cboPayment.ValueMember = "GLong"
        ' Warranty entries follow the master data sort column rather than alphabetical order.
        cboWarranty.DataSource = GetDataSetC( _
        "Select T_MasterData.GLong from " & _
       "T_MasterData inner join T_MasterType " & _
       "on T_MasterData.Type_ID=T_MasterType.ID " & _
       "where T_MasterType.PrgType='Warr' and T_MasterData.Aktiv = 1 " & _
       "order by T_MasterData.sort").Tables(0)
        cboWarranty.DisplayMember = "GLong"
        cboWarranty.ValueMember = "GLong"

        cboValidity.DataSource = GetDataSetC( _
        "Select T_MasterData.GLong from " & _
        "T_MasterData inner join T_MasterType " & _
        "on T_MasterData.Type_ID=T_MasterType.ID " & _
        "where T_MasterType.PrgType='ValT' and T_MasterData.Aktiv = 1 " & _
        "order by 1").Tables(0)
        cboValidity.DisplayMember = "GLong"
        cboValidity.ValueMember = "GLong"

        ' The currency list carries ExRate as its second column, which
        ' cboCurrency_SelectedValueChanged reads with SelectedItem(1) to fill the rate box.
        cboCurrency.DataSource = GetDataSet("SELECT Currency, ExRate FROM T_Currency order by 1 ").Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "Currency"
        cboCurrency.ColumnWidthCol.Add(0, 40)
        cboCurrency.ColumnWidthCol.Add(1, 80)
        cboSystem.DataSource = GetDataSetC( _
         "Select System from T_System order by 1").Tables(0)
        cboSystem.DisplayMember = "System"
        cboSystem.ValueMember = "System"


    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes customer, machine number, address, VAT number, tax, discount and system from the
    ''' selected row of the machine search, read by column position, so this depends on that grid's
    ''' column order. It then looks up the machine ID and shows frmPopUp for it.
    ''' </summary>
    Private Sub btnMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMachine.Click
        Dim frmA As frmMaschineSuchenklein
        Dim blnErg As Boolean

        frmA = New frmMaschineSuchenklein
        blnErg = False
        If frmA.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtQuote_ad.Text = frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 4)
            intAdreID = frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 1)
            txtMachine_n.Text = frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 2)
            txtVAT_Num.Text = mvs(frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 5))
            txtTax.Text = mvs(frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 6))
            txtDiscount.Text = mvs(frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 7))
            cboSystem.Text = mvs(frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 3))
            'Get Machine ID'
            intMachID = GetWert("select T_Machine.ID from T_Machine where T_Machine.Machine_n = '" & Replace(txtMachine_n.Text, "'", "''") & "'")
            blnErg = True
        End If
        ' The dialog is disposed before the popup opens. All needed values have already been
        ' copied into this form.
        frmA.Dispose()

        If blnErg Then
            Dim frmA1 As frmPopUp
            frmA1 = New frmPopUp
            frmA1.intID = intMachID
            frmA1.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Needs a discount value and a successful save so the detail editor works on a stored quote,
    ''' then opens frmQuoteDet non-modally for the selected line's ID, passing the quote ID and this
    ''' form.
    ''' </summary>
    Private Sub btnQuoBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoBearbeiten.Click
        Dim frmA As frmQuoteDet
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If
        If SaveData() Then
        Else
            Exit Sub
        End If
        frmA = New frmQuoteDet
        ' CurrentRowIndex is -1 when the grid has no current row, and then it only beeps.
        If grdListe.CurrentRowIndex >= 0 Then
            frmA.MdiParent = Me.MdiParent
            frmA.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmA.intQuotID = Me.intID
            frmA.frmListe = Me
            frmA.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the current row on every paint keeps it highlighted as the user moves through the
    ''' grid.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' A double-click does the same as the edit button, including its discount check and save.
    ''' </summary>
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnQuoBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' Appends the third column of the chosen SCTe text block to the print remarks after a CR LF.
    ''' An empty remark field therefore starts with a blank line.
    ''' </summary>
    Private Sub btnSCTerms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSCTerms.Click
        Dim frmA As frmTextBauSuchen
        frmA = New frmTextBauSuchen
        frmA.strType = "SCTe"
        If frmA.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtPrint_Rem.Text = Me.txtPrint_Rem.Text & Chr(13) & Chr(10) & frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 2)
        End If
        frmA.Dispose()
    End Sub

    ''' <summary>
    ''' Same as the SC terms button, but offers QuTe text blocks.
    ''' </summary>
    Private Sub btnQuoteTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoteTerm.Click
        Dim frmA As frmTextBauSuchen
        frmA = New frmTextBauSuchen
        frmA.strType = "QuTe"
        If frmA.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtPrint_Rem.Text = Me.txtPrint_Rem.Text & Chr(13) & Chr(10) & frmA.grdListe.Item(frmA.grdListe.CurrentRowIndex, 2)
        End If
        frmA.Dispose()
    End Sub

    ''' <summary>
    ''' After a successful save, asks the list form to reload. Any exception there is swallowed, so
    ''' the save still counts when frmListe is Nothing.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() Then
        Else
            Exit Sub
        End If
        Try
            frmListe.FillQuote()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs a discount and a successful save, then opens a new detail line editor preset for this
    ''' quote.
    ''' </summary>
    Private Sub btnQuoNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoNeu.Click
        Dim frmA As frmQuoteDet
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If

        If SaveData() Then
        Else
            Exit Sub
        End If

        frmA = New frmQuoteDet
        frmA.MdiParent = Me.MdiParent
        frmA.intQuotID = Me.intID
        frmA.frmListe = Me
        ' The new position is the highest existing Pos plus one; for example, positions 1 to 3
        ' give 4. Lines whose part is not in T_Part are not counted because of the inner join.
        frmA.txtPos.Text = GetWert("Select max(Pos) from T_Quote_Det inner join T_Part on T_Part.ID=T_Quote_Det.Part_ID where Quot_ID=" & intID) + 1
        frmA.Show()
        ' Presets are set after Show: activity copied from the quote, price type S and markup 1.
        frmA.cboActivity.SelectedValue = Me.cboActivity.SelectedValue
        frmA.cboPrice_Type.SelectedValue = "S"
        frmA.txtMarkup.Text = "1"
    End Sub

    ''' <summary>
    ''' Saves, then converts the quote into an order unless an order with the same number exists. If
    ''' the quote's machine number matches a machine, QuoteToOrder copies it. Otherwise the user
    ''' picks a machine, QuoteToOrderNewMachine copies the quote, the quote gets that machine number
    ''' and this form closes. A non-zero order ID opens frmOrder.
    ''' </summary>
    Private Sub btnToOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToOrder.Click
        Dim intWarehID As Integer
        Dim intOrdeID As Integer
        Dim strOrder_n As String
        Dim strQuote_n As String
        Dim frmA As frmOrder
        Dim frmB As frmMaschineSuchenklein
        Dim frmC As frmPopUp
        Dim blnErg As Boolean

        If SaveData() Then
        Else
            Exit Sub
        End If


        'GET WAREHOUSE ID'
        intWarehID = GetWert("SELECT T_Warehouse.ID " _
         & "FROM T_Warehouse " _
         & "WHERE T_Warehouse.Warehouse = '" & strGetParameter("Wrhs") & "'")

        'select if order alredy exist''
        strOrder_n = GetWert("SELECT Order_n FROM T_Order WHERE T_Order.Order_n  = '" & Replace(txtQUOTE_n.Text, "'", "''") & "'")
        If strOrder_n = "" Then
            'Eintrag In die Orders und OrderDet'
            strQuote_n = GetWert("SELECT Quote_n FROM T_Quote INNER JOIN T_Machine ON (T_Quote.Machine_n = T_Machine.Machine_n) WHERE T_Quote.ID  = " & intID)
            If strQuote_n = "" Then
                MsgBox("No machine availible. Please select machine for the order in the next screen. ")
                frmB = New frmMaschineSuchenklein
                frmB.strOrderTyp = "A"
                blnErg = False
                If frmB.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' In this search the machine ID is in column 0, unlike btnMachine_Click, which
                    ' looks the ID up by machine number.
                    intMachID = frmB.grdListe.Item(frmB.grdListe.CurrentRowIndex, 0)
                    blnErg = True
                End If

                frmB.Dispose()
                If blnErg = False Then Exit Sub
                frmC = New frmPopUp
                frmC.intID = intMachID
                frmC.ShowDialog()
                intOrdeID = QuoteToOrderNewMachine(txtQUOTE_n.Text, Me.intID, intWarehID, intMachID)
                ' Writes the chosen machine's number into the quote, so later joins on Machine_n
                ' find it.
                ExecuteSQL("update T_Quote set Machine_n=(Select Machine_n from T_Machine where ID=" & intMachID & ") where ID=" & intID, 30)
                ' The form closes here, but the method carries on and opens the new order below.
                Me.Close()
            Else
                intOrdeID = QuoteToOrder(strQuote_n, Me.intID, intWarehID)
            End If
            ' Zero comes back when the conversion rolled back, and then no order form opens.
            If intOrdeID = 0 Then Exit Sub
            frmA = New frmOrder
            frmA.MdiParent = Me.MdiParent
            frmA.intID = intOrdeID
            frmA.Show()
        Else
            MsgBox("Order already exist to this Quote! Quote_n:" & txtQUOTE_n.Text & " Order_n:" & strOrder_n)
        End If
    End Sub


    ''' <summary>
    ''' Creates one order from the quote inside a transaction and returns its ID, or 0 after a
    ''' rollback. Activity PC gives order type V and any other activity gives W. The machine is
    ''' found by joining on the quote's machine number.
    ''' </summary>
    Private Function QuoteToOrder(ByVal Quon As String, ByVal QuotId As Integer, ByVal WarehId As Integer) As Integer
        Dim blnErg As Boolean
        Dim intOrdeID As Integer
        Dim strOrderTyp As String
        Dim strSQL As String

        If cboActivity.Text = "PC" Then
            strOrderTyp = "V"
        Else
            strOrderTyp = "W"
        End If


        BeginTransaction()

        ' verbuchen'
        strSQL = "INSERT INTO T_ORDER "
        strSQL = strSQL & "(Order_n,Mach_ID,Activity,Order_type,Quote_n,Contact,Backupeng,"
        strSQL = strSQL & "Po,Problem,OpenIssue,Termin_d,Dateout_d,Datein_d,Priority,Currency,ExRate,DeliTime,"
        strSQL = strSQL & "Shipping,Prices,Payment,Warranty,Validity,Status,DT,Others,"
        strSQL = strSQL & "Print_Rem,Vat_Num,Tax,Discount,ProdLine,OrderAdress,SONumber,SalesDok,SYSTEM) "
        ' The order number is the quote number, which is what the duplicate check in
        ' btnToOrder_Click relies on.
        strSQL = strSQL & "SELECT '" & Replace(Quon, "'", "''") & "',T_Machine.Id,T_Quote.Activity,'" & strOrderTyp & "',"
        strSQL = strSQL & "T_Quote.Quote_n,T_Quote.Contact,('') as Backupeng,"
        strSQL = strSQL & "T_Quote.Po,T_Quote.Problem,(Null) as OpenIssue,T_Quote.Termin_d,('01.01.1900') as Dateout_d,"
        strSQL = strSQL & "T_Quote.Datein_d,T_Quote.Priority,T_Quote.Currency,T_Quote.ExRate,T_Quote.DeliTime,"
        strSQL = strSQL & "T_Quote.Shipping,T_Quote.Prices,T_Quote.Payment,T_Quote.Warranty,T_Quote.Validity,"
        strSQL = strSQL & "T_Quote.Status,('') as DT,T_Quote.others,"
        strSQL = strSQL & "T_Quote.Print_Rem,T_Quote.Vat_Num,T_Quote.Tax,T_Quote.Discount,T_Machine.ProdLine,"
        strSQL = strSQL & "('') as OrderAdress,('') as SONumber,T_Quote.SalesDok,T_Quote.SYSTEM "
        strSQL = strSQL & "FROM T_Quote "
        strSQL = strSQL & "INNER JOIN T_Machine ON (T_Quote.Machine_n = T_Machine.Machine_n) "
        strSQL = strSQL & "WHERE T_Quote.ID = " & QuotId
        blnErg = ExecuteSQL(strSQL, 30)

        ' The identity is read right after the header insert and before the detail insert, which
        ' would otherwise change @@IDENTITY.
        intOrdeID = GetWert("SELECT @@IDENTITY")

        strSQL = "INSERT INTO T_ORDER_DET "
        strSQL = strSQL & "(Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Price_type,Price,sales_memo,Pos,QtyOrder,"
        strSQL = strSQL & "Order_d,Comment,Activity,Book) "
        strSQL = strSQL & "SELECT (" & intOrdeID & ") AS Orde_Id ,T_QUOTE_DET.Part_ID,T_Vendor.wrhs_ID ,T_QUOTE_DET.ItemDesc,"
        ' The order price includes the markup. For example, price 100 with Markup 1.2 is stored as
        ' 120.
        strSQL = strSQL & "T_QUOTE_DET.Price_Type,T_QUOTE_DET.Price*T_QUOTE_DET.Markup,T_QUOTE_DET.sales_memo,"
        strSQL = strSQL & "T_QUOTE_DET.Pos,(T_QUOTE_DET.Qty) as QtyOrder,T_QUOTE_DET.Order_d,"
        strSQL = strSQL & "T_QUOTE_DET.Comment,T_QUOTE_DET.Activity,T_Part.Book "
        strSQL = strSQL & "FROM T_QUOTE_DET "
        strSQL = strSQL & "Left Join T_Part on (T_QUOTE_DET.Part_ID = T_Part.ID) "
        ' The left joins keep quote lines whose part or vendor is missing; those lines get a null
        ' warehouse and Book.
        strSQL = strSQL & "Left Join T_Vendor on (T_Part.Vend_ID = T_Vendor.ID) "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & QuotId
        ' VB And evaluates both sides, so the later statements still run after a failure, and the
        ' rollback below undoes all of them together.
        blnErg = blnErg And ExecuteSQL(strSQL, 30)
        ' The quote is marked CLOSED in the same transaction, so a failed conversion leaves its
        ' status unchanged.
        strSQL = "Update T_Quote set Status='CLOSED' WHERE ID = " & QuotId
        blnErg = blnErg And ExecuteSQL(strSQL, 30)
        If blnErg Then
            CommitTransaction()
        Else
            RollbackTransaction()
            intOrdeID = 0
        End If
        Return intOrdeID
    End Function

    ''' <summary>
    ''' Like QuoteToOrder, but the machine is given by ID. The order also gets the customer, and the
    ''' quote contact as responsible engineer, and activity PA gives type A. For PA it also creates
    ''' one open work row per level-1 configuration entry of the machine.
    ''' </summary>
    Private Function QuoteToOrderNewMachine(ByVal Quon As String, ByVal QuotId As Integer, ByVal WarehId As Integer, ByVal MachID As Integer) As Integer
        Dim blnErg As Boolean
        Dim intOrdeID As Integer
        Dim strOrderTyp As String
        Dim strSQL As String

        If cboActivity.Text = "PC" Then
            strOrderTyp = "V"
        ElseIf cboActivity.Text = "PA" Then
            strOrderTyp = "A"
        Else
            strOrderTyp = "W"
        End If


        BeginTransaction()

        ' verbuchen'
        strSQL = "INSERT INTO T_ORDER "
        strSQL = strSQL & "(Order_n,Mach_ID,Adre_ID,Activity,Order_type,Quote_n,Contact,Respeng,Backupeng,"
        strSQL = strSQL & "Po,Problem,OpenIssue,Termin_d,Dateout_d,Datein_d,Priority,Currency,ExRate,DeliTime,"
        strSQL = strSQL & "Shipping,Prices,Payment,Warranty,Validity,Status,DT,Others,"
        strSQL = strSQL & "Print_Rem,Vat_Num,Tax,Discount,ProdLine,OrderAdress,SONumber,SalesDok,SYSTEM) "
        strSQL = strSQL & "SELECT '" & Replace(Quon, "'", "''") & "',T_Machine.Id,T_Quote.Adre_ID,T_Quote.Activity,'" & strOrderTyp & "',"
        strSQL = strSQL & "T_Quote.Quote_n,T_Quote.Contact,T_Quote.Contact,('') as Backupeng,"
        strSQL = strSQL & "T_Quote.Po,T_Quote.Problem,(Null) as OpenIssue,T_Quote.Termin_d,('01.01.1900') as Dateout_d,"
        strSQL = strSQL & "T_Quote.Datein_d,T_Quote.Priority,T_Quote.Currency,T_Quote.ExRate,T_Quote.DeliTime,"
        strSQL = strSQL & "T_Quote.Shipping,T_Quote.Prices,T_Quote.Payment,T_Quote.Warranty,T_Quote.Validity,"
        strSQL = strSQL & "T_Quote.Status,('') as DT,T_Quote.others,"
        strSQL = strSQL & "T_Quote.Print_Rem,T_Quote.Vat_Num,T_Quote.Tax,T_Quote.Discount,T_Machine.ProdLine,"
        strSQL = strSQL & "('') as OrderAdress,('') as SONumber,T_Quote.SalesDok,T_Quote.SYSTEM "
        ' Filtering the cross join to one quote ID and one machine ID yields one source row when
        ' both exist.
        strSQL = strSQL & "FROM T_Quote , T_Machine "
        strSQL = strSQL & "WHERE T_Quote.ID = " & QuotId & " and T_Machine.Id=" & MachID
        blnErg = ExecuteSQL(strSQL, 30)

        ' Read before any further insert so @@IDENTITY still refers to the order header.
        intOrdeID = GetWert("SELECT @@IDENTITY")

        strSQL = "INSERT INTO T_ORDER_DET "
        strSQL = strSQL & "(Orde_ID,Part_ID,Wrhs_ID,ItemDesc,Price_type,Price,sales_memo,Pos,QtyOrder,"
        strSQL = strSQL & "Order_d,Comment,Activity,Book) "
        strSQL = strSQL & "SELECT (" & intOrdeID & ") AS Orde_Id ,T_QUOTE_DET.Part_ID,T_Vendor.wrhs_ID ,T_QUOTE_DET.ItemDesc,"
        strSQL = strSQL & "T_QUOTE_DET.Price_Type,T_QUOTE_DET.Price*T_QUOTE_DET.Markup,T_QUOTE_DET.sales_memo,"
        strSQL = strSQL & "T_QUOTE_DET.Pos,(T_QUOTE_DET.Qty) as QtyOrder,T_QUOTE_DET.Order_d,"
        strSQL = strSQL & "T_QUOTE_DET.Comment,T_QUOTE_DET.Activity,T_Part.Book "
        strSQL = strSQL & "FROM T_QUOTE_DET "
        strSQL = strSQL & "Left Join T_Part on (T_QUOTE_DET.Part_ID = T_Part.ID) "
        strSQL = strSQL & "Left Join T_Vendor on (T_Part.Vend_ID = T_Vendor.ID) "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & QuotId
        blnErg = blnErg And ExecuteSQL(strSQL, 30)
        strSQL = "Update T_Quote set Status='CLOSED' WHERE ID = " & QuotId
        blnErg = blnErg And ExecuteSQL(strSQL, 30)
        ' For PA, each level-1 system configuration entry of the machine becomes a work row dated
        ' now, with status OPEN, the quote's activity, the machine's product line and the selected
        ' contact as responsible.
        If cboActivity.Text = "PA" Then
            strSQL = "INSERT INTO T_Order_Det_Work "
            strSQL = strSQL & "(Orde_ID,Part_ID,SN,ItemDesc,datein_d,Activity,ProdLine,Status,Respeng) "
            strSQL = strSQL & "SELECT (" & intOrdeID & ") AS Orde_Id ,T_Machine_SystemConf.Part_ID,T_Machine_SystemConf.SN ,T_Part.ItemDesc,getdate(),"
            strSQL = strSQL & TxtToDB(cboActivity.SelectedValue) & ", T_Machine.ProdLine,'OPEN', " & TxtToDB(cboContact.SelectedValue) & " "
            strSQL = strSQL & "FROM T_Machine_SystemConf "
            strSQL = strSQL & "inner Join T_Part on (T_Machine_SystemConf.Part_ID = T_Part.ID) "
            strSQL = strSQL & "inner Join T_Machine on (T_Machine_SystemConf.Mach_Id = T_Machine.ID) "
            strSQL = strSQL & "WHERE T_Machine_SystemConf.Level='1' and T_Machine_SystemConf.Mach_Id=" & MachID
            blnErg = blnErg And ExecuteSQL(strSQL, 30)
        End If
        If blnErg Then
            CommitTransaction()
        Else
            RollbackTransaction()
            intOrdeID = 0
        End If
        Return intOrdeID
    End Function

    ''' <summary>
    ''' Saves, then copies the quote under a new number with today's Datein_d and copies its lines.
    ''' Within the same transaction it reprices the copied lines from current part prices, then
    ''' opens the copy in a new form.
    ''' </summary>
    Private Sub btnDupl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDupl.Click
        Dim strSQL As String
        Dim strNewQuotN As String
        Dim intQuotID As Integer
        Dim blnErg As Boolean
        Dim frmA As frmQuote


        If SaveData() Then
        Else
            Exit Sub
        End If

        strNewQuotN = strGetNewNum()
        BeginTransaction()

        strSQL = "insert into T_Quote ( QUOTE_n,Adre_ID,Machine_n,Activity,Order_type,Contact,PO,Problem,Termin_d,Datein_d,PRIORITY,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,others,Discount,VAT_Num,Tax,Status,Quote_ad,ContrType,ContStart_d,ContEnd_d,Print_Rem,SalesDok,SYSTEM) "
        strSQL = strSQL & "SELECT '" & strNewQuotN & "',Adre_ID,Machine_n,Activity,Order_type,Contact,PO,Problem,Termin_d,GETDATE()," _
            & "PRIORITY,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,others," _
            & "Discount,VAT_Num,Tax,Status,Quote_ad,ContrType," _
            & "ContStart_d,ContEnd_d,Print_Rem,SalesDok,SYSTEM "
        strSQL = strSQL & "FROM T_Quote "
        strSQL = strSQL & "WHERE T_Quote.ID = " & intID
        blnErg = ExecuteSQL(strSQL, 30)
        ' The new quote's ID is taken before the line insert, which would change @@IDENTITY.
        intQuotID = GetWert("SELECT @@IDENTITY")

        strSQL = "insert into T_Quote_Det ( Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Comment,sales_memo,Activity,Markup,Pos) "
        strSQL = strSQL & "SELECT (" & intQuotID & ") AS Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Comment,sales_memo,Activity,Markup,Pos "
        strSQL = strSQL & "FROM T_QUOTE_DET "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & intID
        blnErg = blnErg And ExecuteSQL(strSQL, 30)

        ' The price is chosen by price type: S list, C contract, R repair, X exchange, L loaner, T
        ' zero, H a fixed 150. Other types get NULL from the CASE. For example, an R line takes
        ' T_Part.RepairPrice instead of its old quoted price.
        strSQL = "update T_Quote_Det set Price=(Select Case T_Quote_Det.Price_Type when 'S' then ListPrice when 'C' then ContractPrice when 'R' then RepairPrice "
        strSQL = strSQL & "when 'X' then ExchangePrice when 'L' then LoanerPrice when 'T' then 0 when 'H' then 150 end from T_Part where T_Part.ID=T_Quote_Det.Part_ID ) "
        strSQL = strSQL & "WHERE T_QUOTE_DET.Quot_ID = " & intQuotID
        blnErg = blnErg And ExecuteSQL(strSQL, 30)
        If blnErg Then
            CommitTransaction()
        Else
            RollbackTransaction()
            Exit Sub
        End If

        ' Setting intID before Show makes frmQuote_Shown load the copied row.
        frmA = New frmQuote
        frmA.MdiParent = Me.MdiParent
        frmA.intID = intQuotID
        frmA.Show()
    End Sub

    ''' <summary>
    ''' Stores the full path of the chosen file in the sales document field. It is written on the
    ''' next save.
    ''' </summary>
    Private Sub btnSalesDok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesDok.Click
        Dim strSalesDok As String
        dlgOpen.Title = "Neues Dokument auswählen"
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSalesDok.Text = dlgOpen.FileName
            strSalesDok = txtSalesDok.Text
        End If
    End Sub

    ''' <summary>
    ''' Copies the rate from the second column of the selected currency row. Before load it stays
    ''' off, so the rate loaded with the quote is kept.
    ''' </summary>
    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
        If blnLoadDone Then
            Me.txtExRate.Text = cboCurrency.SelectedItem(1)
        End If
    End Sub

    ''' <summary>
    ''' Saves, then appends one C-type line per contract configuration entry of the quote's machine,
    ''' with contract price, quantity 1, markup 1, today's order date and the quote's activity. It
    ''' then refreshes the grid.
    ''' </summary>
    Private Sub btnCopyContrConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyContrConf.Click
        Dim intContPos As Integer
        Dim Daten As DataSet
        Dim Zeile As DataRow
        Dim strSQL As String
        If SaveData() Then
        Else
            Exit Sub
        End If
        ' isnull makes an empty quote start at position 1; otherwise numbering continues after the
        ' highest Pos, for example 5, 6, and so on after 4.
        intContPos = GetWert("Select isnull(max(Pos),0) from T_Quote_Det where Quot_ID=" & intID) + 1
        strSQL = "SELECT Part_ID,ItemDesc,ContractPrice "
        strSQL = strSQL & "from T_Machine_ContractConf inner join T_Machine on T_Machine_ContractConf.Mach_ID=T_Machine.ID "
        strSQL = strSQL & "inner join T_Part on T_Machine_ContractConf.Part_ID=T_Part.ID "
        strSQL = strSQL & "where Machine_n = " & TxtToDB(txtMachine_n.Text)
        Daten = GetDataSet(strSQL)

        For Each Zeile In Daten.Tables(0).Rows
            strSQL = "insert into T_Quote_Det ( Quot_ID,Part_ID,ItemDesc,Price_Type,Price,Qty,Activity,Order_d,Markup,Pos) "
            strSQL = strSQL & "values(" & intID & "," & Zeile("Part_ID") & "," & TxtToDB(Zeile("ItemDesc")) & ",'C'," & NumToDB(Zeile("ContractPrice"))
            strSQL = strSQL & ",1,'" & Replace(cboActivity.Text, "'", "''") & "',getdate(),1," & intContPos & ")"
            ' Each line is inserted on its own, not inside a transaction.
            ExecuteSQL(strSQL, 30)
            intContPos = intContPos + 1
        Next
        Call FillDet()
    End Sub

    ''' <summary>
    ''' Looks up the typed machine number. If it is not found, it shows a message and cancels
    ''' validation, which keeps focus in the field. If found, it overwrites customer, address, VAT,
    ''' tax, discount, system and machine ID from the machine, then shows the machine popup.
    ''' </summary>
    Private Sub txtMachine_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMachine_n.Validating
        Dim Daten As DataSet
        Dim Zeile As DataRow
        Dim blnErg As Boolean
        Daten = GetDataSet("Select T_Machine.ID,T_Machine.Adre_ID,Machine_n,SYSTEM,dbo.getAdreText(Adre_ID) as Standort,Vat_Num,Tax,Discount from T_Machine where Machine_n='" & Replace(txtMachine_n.Text, "'", "''") & "'")
        blnErg = False
        If Daten.Tables(0).Rows.Count = 0 Then
            MsgBox("Machine: " & txtMachine_n.Text & " not found")
            e.Cancel = True
        Else
            ' The machine's customer replaces any customer chosen earlier.
            intAdreID = Daten.Tables(0).Rows(0)("Adre_ID")
            txtMachine_n.Text = mvs(Daten.Tables(0).Rows(0)("Machine_n"))
            txtQuote_ad.Text = mvs(Daten.Tables(0).Rows(0)("Standort"))
            txtVAT_Num.Text = mvs(Daten.Tables(0).Rows(0)("Vat_Num"))
            txtTax.Text = mvs(Daten.Tables(0).Rows(0)("Tax"))
            txtDiscount.Text = mvs(Daten.Tables(0).Rows(0)("Discount"))
            cboSystem.Text = mvs(Daten.Tables(0).Rows(0)("SYSTEM"))
            'Get Machine ID'
            intMachID = GetWert("select T_Machine.ID from T_Machine where T_Machine.Machine_n = '" & Replace(txtMachine_n.Text, "'", "''") & "'")
            blnErg = True
        End If

        If blnErg Then
            Dim frmA1 As frmPopUp
            frmA1 = New frmPopUp
            frmA1.intID = intMachID
            frmA1.ShowDialog()
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Prints the standard quote layout.
        PrintQuote("Quote.lst")
    End Sub

    ''' <summary>
    ''' Saves, builds a master query (header, email parameter and total) and a detail query, and
    ''' loads them as related tables linked by ID to Quot_ID. It then fills running totals into the
    ''' detail rows and previews the layout file, or opens the designer instead.
    ''' </summary>
    Private Sub PrintQuote(ByVal strFile As String)

        Dim strSQLm, strSQLd As String
        Dim Daten As DataSet
        Dim Zeile As DataRow
        Dim Gesamt As Double
        Dim Note As Double
        Dim Position As Double
        Dim Discount As Double

        If Not SaveData() Then
            Exit Sub
        End If

        ' The email comes from parameter EmLa for activity PA or T, and from EmSe otherwise.
        ' Gesamt is sum(qty × rounded price × Markup) × Discount / ExRate. For example, 2 × 100 ×
        ' 1.1 = 220, then × 0.9 = 198, then / 1.25 = 158.4.
        strSQLm = "SELECT T_Quote.*,(Replace(T_Quote.Quote_ad,char(10),'')) as ShipAdr," & TxtToDB(strGetParameter(IIf(cboActivity.Text = "PA" Or cboActivity.Text = "T", "EmLa", "EmSe"))) & " as Email," & _
                "((select sum(qty*ROUND(price,2)*Markup) from T_Quote_Det where Quot_ID = " & intID & ")* Discount/T_Quote.ExRate) as Gesamt" & _
                " FROM T_Quote " & _
                "WHERE T_Quote.ID = " & intID
        ' RPRICE is the foreign-currency price rounded to two decimals. The sum column starts as
        ' the unrounded price and is overwritten by the loop below.
        strSQLd = "SELECT T_Quote_Det.*,ROUND(T_Quote_Det.price/T_Quote.ExRate,2) as RPRICE,T_Quote.Currency,T_PART.Part_n,T_Quote_Det.price/T_Quote.ExRate as sum " & _
                "FROM T_Quote_Det " & _
                "INNER JOIN T_Quote ON (T_Quote.ID = T_Quote_Det.Quot_ID) " & _
                "LEFT JOIN T_PART ON (T_Quote_Det.Part_ID = T_PART.ID) " & _
                "WHERE T_Quote_Det.Quot_ID = " & intID & _
                " ORDER BY T_Quote_Det.Pos ASC"
        Daten = GetDataSetMasterDetail(strSQLm, strSQLd, "ID", "Quot_ID")
        ' Discount is used as a multiplier, not a percentage: 1 leaves prices unchanged and 0.9
        ' lowers them by a tenth.
        Discount = Daten.Tables("Master").Rows(0)("Discount")

        For Each Zeile In Daten.Tables("Detail").Rows
            ' The sum column holds a running total. For example, lines (2 × 40 × 1) and (1 × 10 ×
            ' 1.5) with discount 1 give 80, then 95.
            Note = Zeile("Qty") * Zeile("RPRICE") * Zeile("Markup") * Discount
            Gesamt = Gesamt + Note
            Zeile("sum") = Gesamt
        Next

        'Drucken'
        llaReport.SetDataBinding(Daten, "Master")
        llaReport.AutoDesignerFile = strFile
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        ' Output goes to a preview, not straight to a printer.
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            'Beim Drucken Strg gedrückt: Designer starten'
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Export options are cleared after each run, whether or not printing failed.
        llaReport.ExportOptions.Clear()
    End Sub

    Private Function strGetPDFName() As String
        ' Builds "Q_" plus the quote number plus ".pdf".
        strGetPDFName = "Q_" & txtQUOTE_n.Text & ".pdf"
    End Function

    ''' <summary>
    ''' Takes the customer ID from column 0 of the selected row, fills the address from
    ''' dbo.GetAdreText and clears the machine number, so the quote no longer points at the previous
    ''' machine.
    ''' </summary>
    Private Sub btnCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCust.Click
        Dim frmA As frmEmailSuchen
        frmA = New frmEmailSuchen
        If frmA.ShowDialog = Windows.Forms.DialogResult.OK Then
            intAdreID = frmA.grdKunde.Item(frmA.grdKunde.CurrentRowIndex, 0)
            txtQuote_ad.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
            txtMachine_n.Text = ""
        End If
    End Sub

    Private Sub btnPrintSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSC.Click
        PrintQuote("QuoteCont.lst")
    End Sub

    Private Sub btnQuoDetLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoDetLoeschen.Click
        Dim i As Integer

        If grdListe.CurrentRowIndex >= 0 Then

            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' strGetSelID(0) supplies the IDs of the selected rows for the IN list, so several
            ' lines can be deleted at once.
            ExecuteSQL("Delete from T_Quote_Det where ID in (" & grdListe.strGetSelID(0) & ")", 30)
            FillDet()
            ' The row count and IDs come from the freshly reloaded grid, which FillDet sorts by
            ' Pos, so the old order is kept.
            For i = 0 To DirectCast(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                ExecuteSQL("Update T_Quote_Det set Pos=" & i + 1 & "where ID = " & grdListe.Item(i, 0), 30)
            Next
            FillDet()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' With a row selected and a successful save, sets the same quantity on every line of this
    ''' quote in one transaction. The grid is refreshed in every case that reaches the end.
    ''' </summary>
    Private Sub btnChangeAllQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeAllQuantity.Click
        Dim strSQL, strQuantity As String
        Dim blnErg As Boolean

        If grdListe.CurrentRowIndex >= 0 Then
            If SaveData() Then
            Else
                Exit Sub
            End If
            strQuantity = InputBox("Please insert quantity:", "Quantity for all Quote details")
            ' InputBox returns an empty string on Cancel, so both Cancel and a blank answer leave
            ' the quantities unchanged.
            If strQuantity = "" Then Exit Sub
            BeginTransaction()
            strSQL = "Update T_Quote_Det set "
            strSQL = strSQL & "Qty=" & NumToDB(strQuantity) & " "
            strSQL = strSQL & "where Quot_ID= " & intID
            blnErg = ExecuteSQL(strSQL, 30)
            If blnErg Then
                CommitTransaction()
            Else
                RollbackTransaction()
            End If
        Else
            Beep()
        End If
        FillDet()
    End Sub

    Private Sub btnPrintQuoteLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintQuoteLogo.Click
        ' Prints the quote layout with logo.
        PrintQuote("QuoteLogo.lst")
    End Sub

    Private Sub btnPrintSCQLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSCQLogo.Click
        ' Prints the contract quote layout with logo.
        PrintQuote("QuoteContLogo.lst")
    End Sub

    ''' <summary>
    ''' For a saved quote, fills the controls from the T_Quote row and fetches the customer and
    ''' machine IDs. A new quote gets default values instead. Both paths then fill the grid and end
    ''' the load phase.
    ''' </summary>
    Private Sub frmQuote_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "SELECT T_Quote.* "
            strSQL = strSQL & "FROM T_Quote where T_Quote.ID = " & intID
            FillForm(strSQL, Me)

            'GET Customer ID'
            intAdreID = GetWert("SELECT Adre_ID FROM T_Quote WHERE T_Quote.ID = " & intID)
            'GET Maschine ID'
            intMachID = GetWert("select T_Machine.ID from T_Quote Left join T_Machine on (T_Quote.Machine_n = T_Machine.Machine_n )where T_Quote.ID =" & intID)

        Else
            cboCurrency.SelectedValue = "EUR"
            cboActivity.SelectedValue = "P"
            cboContact.SelectedValue = GetWert("select UserLong from T_User where Id =" & intGetUserID())
            cboStatus.SelectedValue = "FSE ASSIGNED"
            cboWarranty.SelectedValue = "3 Months/Monate"
            ' The tax default is the MwSt parameter divided by 100; for example, a parameter of 20
            ' becomes 0.2.
            txtTax.Text = strGetParameter("MwSt") / 100
            txtDiscount.Text = "1"
        End If
        FillDet()
        ' The flag is set only after values and details are loaded, so changes made during loading
        ' do not reach the currency and activity handlers.
        blnLoadDone = True
        If strActivity <> "" Then
            ' Applied after the flag, so the activity handler runs and can apply its PA defaults.
            cboActivity.SelectedValue = strActivity
        End If
    End Sub

    ''' <summary>
    ''' After load, a currency change asks for confirmation, saves the new currency and rate, and
    ''' reloads the lines so Price in FC uses the new rate. Answering No leaves the new selection in
    ''' the combo, unsaved.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        If blnLoadDone Then
            If MsgBox("Do you really want to change the currency? This will save the quote and Recalculate in foreign currency.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            If SaveData() Then
                FillDet()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After load, choosing activity PA sets status OPEN, payment and validity terms, and clears
    ''' warranty. Other activities change nothing.
    ''' </summary>
    Private Sub cboActivity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboActivity.SelectedIndexChanged
        If blnLoadDone Then
            If cboActivity.SelectedValue = "PA" Then
                cboStatus.SelectedValue = "OPEN"
                cboPayment.SelectedValue = "30 Tage netto"
                cboValidity.SelectedValue = "30 Tage"
                cboWarranty.SelectedValue = ""
            End If
        End If
    End Sub

End Class
