''' <summary>
''' Shows, for one vendor, its min/max replenishment lines from T_PurchMinMax and its pending
''' customer-order lines from T_PurchCustOrd, lets the user tick rows in column 2 of either grid,
''' and turns the ticked rows into one purchase order. Choosing a vendor presets the currency and
''' calls LoadGrid, which stores the vendor in intVend_ID and refills both grids; the select
''' handlers and bulk updates read that field. Select mode is on only while the form cursor is the
''' hand cursor, so the cursor doubles as shared state. btnPurchase_Click writes the header and
''' detail rows in one transaction, numbers the positions, removes the used customer-order lines and
''' opens frmPurchase on the new order.
''' </summary>
Public Class frmPurchMinMax
    ''' <summary>
    ''' Becomes True only after FillCbos has run in Load, so the currency handler skips the index
    ''' changes raised while the combos are bound.
    ''' </summary>
    Dim blnLoaded As Boolean = False
    ''' <summary>
    ''' Vendor whose rows the grids show; written only in LoadGrid and read by the grid queries and
    ''' by the bulk Sel updates in the select-all buttons.
    ''' </summary>
    Dim intVend_ID As Integer

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
    End Sub

    Private Sub frmPurchMinMax_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tltHinweis As New ToolTip
        tltHinweis.AutoPopDelay = 5000
        tltHinweis.InitialDelay = 500
        tltHinweis.ReshowDelay = 500
        tltHinweis.ShowAlways = True

        tltHinweis.SetToolTip(cboVend, "Select Vendor ID !!!")
        tltHinweis.SetToolTip(txtPurch_n, "Double Click to get a NEW Purchase Order Number !!!")
        tltHinweis.SetToolTip(btnPurchase, "Print Purchase Order !!!")

        Dim strSQL As String

        Me.Cursor = Cursors.WaitCursor

        ' Runs while blnLoaded is still False, so binding cboCurrency cannot overwrite txtExRate
        ' before the form is ready.
        FillCbos()

        blnLoaded = True

        ' The parameter value is aliased Currency, so FillForm receives it under that column name.
        strSQL = "select Value as Currency from T_Parameter where PrgValue = 'Curr'"
        FillForm(strSQL, Me)

        SetBenutzerrechte()

        Me.Cursor = Cursors.Default
    End Sub

    Sub FillCbos()
        ' The inner joins admit only vendors with at least one T_PurchMinMax row and an address;
        ' DISTINCT collapses the one-row-per-line result to one row per vendor, and order by 2
        ' sorts by Vendor_n.
        cboVend.DataSource = GetDataSetC("Select distinct T_Vendor.ID, Vendor_n, T_Adresse.Name, T_Adresse.Ort, T_Adresse.Name2 from T_Vendor inner join T_PurchMinMax on T_Vendor.ID = T_PurchMinMax.Vend_ID inner join T_Adresse on T_Vendor.Adre_ID = T_Adresse.ID order by 2").Tables(0)
        cboVend.DisplayMember = "Vendor_n"
        cboVend.ValueMember = "ID"

        ' Width 0 hides the ID column, which is still used as ValueMember.
        cboVend.ColumnWidthCol.Add(0, 0)
        cboVend.ColumnWidthCol.Add(1, 150)
        cboVend.ColumnWidthCol.Add(2, 160)
        cboVend.ColumnWidthCol.Add(3, 80)
        cboVend.ColumnWidthCol.Add(4, 120)

        'cboCurrency
        cboCurrency.DataSource = GetDataSet("Select ID, Currency, ExRate from T_Currency order by 1 ").Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "ID"
        cboCurrency.ColumnWidthCol.Add(0, 0)
        cboCurrency.ColumnWidthCol.Add(1, 60)
        cboCurrency.ColumnWidthCol.Add(2, 80)
    End Sub

    Private Sub cboVend_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVend.SelectedIndexChanged
        'Vorbelegung Währung

        If cboVend.SelectedIndex <> 0 Then
            cboCurrency.SelectedValue = CInt(GetWert("select T_Currency.ID from T_Currency inner join T_Vendor on T_Currency.Currency = T_Vendor.Currency where T_Vendor.ID = " & cboVend.SelectedValue))
        End If

        ' The grids reload on every vendor change, whether or not the currency was preset.
        LoadGrid()
    End Sub

    Sub LoadGrid()
        'Grid füllen
        Dim strSQL As String

        With cboVend
            ' intVend_ID changes only when the selected value is positive; empty text sets it to
            ' 0, which matches no rows and leaves both grids empty, and a non-positive value keeps
            ' the previous vendor.
            If mvn(.SelectedValue) > 0 Then
                If .Text = "" Then
                    intVend_ID = 0
                Else
                    intVend_ID = .SelectedValue
                End If
            End If

        End With

        ' Column order matters: 0 is the row ID, 1 the part number and 2 the Sel flag, and the
        ' click, select and GetSelectedIDs code reads these positions by index.
        strSQL = "Select T_PurchMinMax.ID, "
        strSQL &= "Part_n, "
        strSQL &= "Sel, "
        strSQL &= "ItemDesc, "
        strSQL &= "Warehouse, "
        strSQL &= "T_PurchMinMax.Qty, "
        strSQL &= "Ordered, "
        strSQL &= "Min, "
        strSQL &= "Max, "
        strSQL &= "T_Warehouse_Part.Qty as [Qty in WH], "
        strSQL &= "T_Part.Listprice as [VK (€)], "
        ' Total cost is cost times order quantity, e.g. a cost of 2.50 and Qty 4 gives 10.00.
        strSQL &= "dbo.GetCost(T_Part.ID) as [Cost (€)], "
        strSQL &= "dbo.GetCost(T_Part.ID) * T_PurchMinMax.Qty as [Total Cost (€)], "
        strSQL &= "T_Part.PopUp "
        strSQL &= "from T_PurchMinMax inner join T_Part on T_PurchMinMax.Part_ID = T_Part.ID "
        strSQL &= "inner join T_Warehouse on T_PurchMinMax.Wrhs_ID = T_Warehouse.ID "
        ' A min/max line appears only if its part also has a stock row in the same warehouse,
        ' because this join is inner.
        strSQL &= "inner join T_Warehouse_Part on T_PurchMinMax.Wrhs_ID = T_Warehouse_Part.Wrhs_ID and T_PurchMinMax.Part_ID = T_Warehouse_Part.Part_ID "
        strSQL &= "where T_PurchMinMax.Vend_ID = " & intVend_ID & " order by Part_n"

        FillGrid(strSQL, grdListe)

        ' The fourteen widths follow the fourteen selected columns, so adding or moving a column
        ' in the query means adjusting these indexes.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 180
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(10).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(11).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(12).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(13).Width = 100

        ' Sel is a constant false bit here, so customer-order ticks live only in the grid and are
        ' lost on every reload, unlike min/max ticks, which are stored.
        strSQL = "Select T_PurchCustOrd.ID, Part_n,cast(0 as bit) as Sel, ItemDesc, Warehouse, T_PurchCustOrd.Qty, Ref_type, Ref_n, Comment, PopUp "
        strSQL &= "from T_PurchCustOrd inner join T_Part on T_PurchCustOrd.Part_ID = T_Part.ID "
        strSQL &= "inner join T_Warehouse on T_PurchCustOrd.Wrhs_ID = T_Warehouse.ID "
        strSQL &= "where T_PurchCustOrd.Vend_ID = '" & intVend_ID & "' order by Part_n"

        FillGrid(strSQL, grdCustOrd)

        ' Ten columns, again with the ID hidden at width 0.
        grdCustOrd.TableStyles(0).GridColumnStyles(0).Width = 0
        grdCustOrd.TableStyles(0).GridColumnStyles(1).Width = 60
        grdCustOrd.TableStyles(0).GridColumnStyles(2).Width = 30
        grdCustOrd.TableStyles(0).GridColumnStyles(3).Width = 180
        grdCustOrd.TableStyles(0).GridColumnStyles(4).Width = 70
        grdCustOrd.TableStyles(0).GridColumnStyles(5).Width = 50
        grdCustOrd.TableStyles(0).GridColumnStyles(6).Width = 100
        grdCustOrd.TableStyles(0).GridColumnStyles(7).Width = 100
        grdCustOrd.TableStyles(0).GridColumnStyles(8).Width = 100
        grdCustOrd.TableStyles(0).GridColumnStyles(9).Width = 100

    End Sub

    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        ' Guards against the events raised while cboCurrency is bound during Load.
        If blnLoaded Then
            'Austauschkurs eintragen
            txtExRate.Text = GetWert("select ExRate from T_Currency where ID = " & cboCurrency.SelectedValue)
        End If
    End Sub

    Private Sub SetBenutzerrechte()

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        Dim blnSave As Boolean
        Dim frmP As New frmPurchase

        ' The order is refused only when neither grid shows any row.
        If grdListe.VisibleRowCount = 0 And grdCustOrd.VisibleRowCount = 0 Then
            MsgBox("Nothing to Purchase !!!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtPurch_n.Text = "" Then
            MsgBox("'Purchase No.' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtPurch_n.Focus()
            Exit Sub
        End If

        Dim intPurch_ID As Integer
        Dim intPurch_Det_ID As Integer

        ' Apostrophes are doubled so numbers containing them still match; this duplicate check
        ' runs before the transaction starts.
        intPurch_ID = GetWert("select ID from T_Purch where Purch_n = '" & Replace(txtPurch_n.Text, "'", "''") & "'")

        If intPurch_ID > 0 Then
            MsgBox("Purchase No. is already exist!")
            Exit Sub
        End If

        ' From here to the delete, every ExecuteSQL result is ANDed into blnSave, and a single
        ' False rolls back the header, the details and the delete together.
        BeginTransaction()

        Dim strInsertCommand As String
        strInsertCommand = "insert into T_Purch (Purch_n, Vend_ID, Purch_type, Date_d, Contact, ExRate, Currency, Print_Rem) values "
        strInsertCommand &= "(" & TxtToDB(txtPurch_n.Text) & ", "
        strInsertCommand &= cboVend.SelectedValue & ", "
        ' The type 'PST' is also passed to frmPurchase as strType below.
        strInsertCommand &= "'PST', "
        strInsertCommand &= TxtToDB(txtDate_d.Text) & ", "
        strInsertCommand &= TxtToDB(txtContact.Text) & ", "
        strInsertCommand &= NumToDB(txtExRate.Text) & ", "
        ' The currency is stored as its text, looked up from the selected currency ID.
        strInsertCommand &= TxtToDB(GetWert("select currency from T_Currency where ID = " & cboCurrency.SelectedValue)) & ", "
        strInsertCommand &= TxtToDB(txtPrint_Rem.Text) & ")"

        blnSave = ExecuteSQL(strInsertCommand, 30)

        ' Read directly after the header insert so that the identity value of the new T_Purch row
        ' becomes the Purch_ID of the details.
        intPurch_ID = CInt(GetWert("SELECT @@IDENTITY"))

        '***************************** 
        'Update DB
        '***************************** 

        strInsertCommand = "insert into T_Purch_Det (Purch_ID, Wrhs_ID, Item_n, ItemDesc, Qty, Order_n, Order_type,Cost,Cost_Purch,Discount,Machine_n) "
        ' Min/max lines carry no order number, order type or machine; Cost and Cost_Purch both
        ' take T_Part.CostFC, and the discount comes from the part's own vendor via
        ' T_Part.Vend_ID.
        strInsertCommand += "select " & intPurch_ID & ", T_PurchMinMax.Wrhs_ID, T_Part.Part_n, T_Part.ItemDesc, T_PurchMinMax.Qty, null, null,T_Part.CostFC,T_Part.CostFC,T_Vendor.Discount,Null as Machine_n "
        strInsertCommand &= "from T_PurchMinMax "
        strInsertCommand &= "inner join T_Part on T_PurchMinMax.Part_id = T_Part.ID "
        strInsertCommand &= "Inner Join T_Vendor on (T_Vendor.ID = T_Part.Vend_ID) "
        strInsertCommand &= "where T_PurchMinMax.ID in " & GetSelectedIDs(grdListe) & " "
        ' UNION ALL keeps every selected row from both sources as its own order line.
        strInsertCommand &= "union all "
        strInsertCommand &= "select " & intPurch_ID & ", T_PurchCustOrd.Wrhs_ID, T_Part.Part_n, T_Part.ItemDesc, T_PurchCustOrd.Qty, T_PurchCustOrd.Ref_n, T_PurchCustOrd.Ref_type,T_Part.CostFC,T_Part.CostFC,T_Vendor.Discount,Machine_n "
        strInsertCommand &= "from T_PurchCustOrd "
        strInsertCommand &= "inner join T_Part on T_PurchCustOrd.Part_id = T_Part.ID "
        strInsertCommand &= "Inner Join T_Vendor on (T_Vendor.ID = T_Part.Vend_ID) "
        strInsertCommand &= "where T_PurchCustOrd.ID in " & GetSelectedIDs(grdCustOrd)

        blnSave = blnSave And ExecuteSQL(strInsertCommand, 30)

        ' Positions come from the identity values: detail IDs 501, 502 and 503 give min 501 and
        ' pos 1, 2 and 3; a gap in IDs shows as a gap in pos.
        intPurch_Det_ID = GetWert("select min(ID) from T_Purch_Det where Purch_ID = " & intPurch_ID)

        strInsertCommand = "update T_Purch_Det set pos = ID+1-" & intPurch_Det_ID & " where Purch_ID = " & intPurch_ID

        blnSave = blnSave And ExecuteSQL(strInsertCommand, 30)

        'Delete T_PurchCustOrd
        strInsertCommand = "delete T_PurchCustOrd "
        strInsertCommand &= "where T_PurchCustOrd.ID in " & GetSelectedIDs(grdCustOrd)

        blnSave = blnSave And ExecuteSQL(strInsertCommand, 30)

        If blnSave Then

            CommitTransaction()
        Else

            ' On failure the form returns without opening frmPurchase.
            RollbackTransaction()
            Exit Sub
        End If

        frmP.MdiParent = Me.MdiParent
        frmP.intID = intPurch_ID
        frmP.strType = "PST"

        frmP.txtDeli_Adress.Text = strGetParameter("Deli")
        frmP.txtInv_Adress.Text = strGetParameter("Invo")

        ' Resolves the vendor's address ID first, then has dbo.GetAdreText turn it into address
        ' text.
        frmP.txtAdress.Text = GetWert("select dbo.GetAdreText(" & GetWert("select Adre_ID from T_Vendor where ID = " & cboVend.SelectedValue) & ")")

        frmP.Show()


    End Sub

    ''' <summary>
    ''' Builds an SQL IN list from column 0 of each row whose column 2 is ticked, e.g. ticked IDs 12
    ''' and 15 give "( 12,15," and, after trimming the last character, "( 12,15)".
    ''' </summary>
    Private Function GetSelectedIDs(ByVal grd As BriteVan.clsDatagrid) As String
        Dim i As Integer
        Dim str As String

        str = "( "

        ' Rows are counted in the bound DataSet's first table and read from the grid by the same
        ' index.
        For i = 0 To CType(grd.DataSource, DataSet).Tables(0).Rows.Count - 1
            If grd.VisibleRowCount > 0 Then
                If CBool(grd.Item(i, 2)) = True Then
                    str += grd.Item(i, 0) & ","

                End If
            End If

        Next

        ' With nothing ticked, "( " loses its space and becomes "()", which is replaced by
        ' "(NULL)" so the IN clause stays valid and matches no row.
        str = str.Substring(0, str.Length - 1) & ")"

        If str = "()" Then str = "(NULL)"

        Return str
    End Function

    Private Sub txtPurch_n_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPurch_n.DoubleClick
        ' Double-click fills in the number from strGetNewNum.
        txtPurch_n.Text = strGetNewNum()
    End Sub

    Private Sub txtPurch_n_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPurch_n.TextChanged
        ' And binds tighter than Or, so the button is disabled when the number is empty or when
        ' both grids are empty.
        If txtPurch_n.Text = "" Or grdListe.VisibleRowCount = 0 And grdCustOrd.VisibleRowCount = 0 Then
            btnPurchase.Enabled = False
        Else
            btnPurchase.Enabled = True
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Double-click reuses the edit button's handler.
        btnBearbeiten.PerformClick()
    End Sub
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If grdListe.CurrentRowIndex >= 0 Then
            Dim frmNew As New frmPurchMinMaxDet
            frmNew.MdiParent = Me.MdiParent
            ' The detail form gets the row ID from hidden column 0 and a reference back to this
            ' form.
            frmNew.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            frmNew.frmListe = Me
            frmNew.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub txtContact_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContact.DoubleClick
        ' Double-click fills in the name from strGetUserName.
        txtContact.Text = strGetUserName()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Is compares cursor references, so switching between the default and hand cursors toggles
        ' select mode for both grids' click handlers.
        If Me.Cursor Is Cursors.Default Then
            Me.Cursor = Cursors.Hand
            btnSelect.Text = "Select deactivate"

        Else
            Me.Cursor = Cursors.Default
            btnSelect.Text = "Select activate"

        End If
    End Sub

    ''' <summary>
    ''' Customer-order ticks change only the grid, with no database write.
    ''' </summary>
    Private Sub grdCustOrd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCustOrd.Click
        If Me.Cursor Is Cursors.Hand Then
            If CBool(grdCustOrd.Item(grdCustOrd.CurrentRowIndex, 2)) Then
                grdCustOrd.Item(grdCustOrd.CurrentRowIndex, 2) = False
            Else
                grdCustOrd.Item(grdCustOrd.CurrentRowIndex, 2) = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Min/max ticks are written to T_PurchMinMax.Sel at once, so they survive a reload of the
    ''' grid.
    ''' </summary>
    Private Sub grdListe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.Click

        If Me.Cursor Is Cursors.Hand Then
            If CBool(grdListe.Item(grdListe.CurrentRowIndex, 2)) Then
                grdListe.Item(grdListe.CurrentRowIndex, 2) = False
                ExecuteSQL("update T_PurchMinMax set Sel=0 where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            Else
                ' Before ticking, the user is warned about slow movers and about stock in the
                ' warehouse named 'Found', looked up by the part number in column 1; answering No
                ' leaves the row unticked.
                If CBool(GetWert("Select SlowMover from T_Part where T_Part.Part_n = '" & Replace(Convert.ToString(grdListe.Item(grdListe.CurrentRowIndex, 1)), "'", "''") & "'")) = True Then
                    If MsgBox("Attention SlowMover! Do you really want to order this Item?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                End If
                If CDbl(GetWert("Select Qty from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID=T_Part.ID inner join T_Warehouse on T_Warehouse_Part.Wrhs_ID=T_Warehouse.ID where T_Warehouse.Warehouse='Found' and T_Part.Part_n = '" & Replace(Convert.ToString(grdListe.Item(grdListe.CurrentRowIndex, 1)), "'", "''") & "'")) > 0 Then
                    If MsgBox("Attention! Part is availible in Warehouse Found! Do you really want to order this Item?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                End If
                grdListe.Item(grdListe.CurrentRowIndex, 2) = True
                ExecuteSQL("update T_PurchMinMax set Sel=1 where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            End If

        End If

    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' Every T_PurchMinMax row of this vendor is marked. Rows declined below are reset one by
        ' one.
        ExecuteSQL("update T_PurchMinMax set Sel=1 where Vend_ID = " & intVend_ID, 30)

        ' Each row is ticked first and then checked with the same two warnings as a single click;
        ' a No unticks that row in the grid and in the table.
        For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
            grdListe.Item(i, 2) = True
            If CBool(GetWert("Select SlowMover from T_Part where T_Part.Part_n = '" & Replace(Convert.ToString(grdListe.Item(i, 1)), "'", "''") & "'")) = True Then
                If MsgBox("Attention '" & grdListe.Item(i, 1) & "' is a SlowMover! Do you really want to order this Item?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    grdListe.Item(i, 2) = False
                    ExecuteSQL("update T_PurchMinMax set Sel=0 where ID=" & grdListe.Item(i, 0), 30)
                End If
            End If
            If CDbl(GetWert("Select Qty from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID=T_Part.ID inner join T_Warehouse on T_Warehouse_Part.Wrhs_ID=T_Warehouse.ID where T_Warehouse.Warehouse='Found' and T_Part.Part_n = '" & Replace(Convert.ToString(grdListe.Item(i, 1)), "'", "''") & "'")) > 0 Then
                If MsgBox("Attention! '" & grdListe.Item(i, 1) & "' is availible in Warehouse Found! Do you really want to order this Item?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    grdListe.Item(i, 2) = False
                    ExecuteSQL("update T_PurchMinMax set Sel=0 where ID=" & grdListe.Item(i, 0), 30)
                End If
            End If
        Next

        ' Customer-order rows are ticked without any warnings.
        For i = 0 To CType(grdCustOrd.DataSource, DataSet).Tables(0).Rows.Count - 1
            grdCustOrd.Item(i, 2) = True
        Next


    End Sub

    Private Sub btnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselectAll.Click

        ' The grid is cleared first, then Sel is reset for the whole vendor in one statement.
        For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
            grdListe.Item(i, 2) = False
        Next
        ' Clears Sel on every T_PurchMinMax row of this vendor.
        ExecuteSQL("update T_PurchMinMax set Sel=0 where Vend_ID = " & intVend_ID, 30)

        For i = 0 To CType(grdCustOrd.DataSource, DataSet).Tables(0).Rows.Count - 1
            grdCustOrd.Item(i, 2) = False
        Next


    End Sub
End Class
