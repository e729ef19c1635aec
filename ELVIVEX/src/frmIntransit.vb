''' <summary>
''' Edits one in-transit transfer header (T_Intra) and its detail lines (T_Intra_Det), which move
''' parts from source warehouses to the chosen target warehouse. Load fills both warehouse combos,
''' applies the default warehouse parameter, loads the header when intID is nonzero and then fills
''' the grid. SaveData is the shared gate: the detail, delivery and purchase buttons call it first,
''' and it assigns intID on first insert, so child rows and generated documents get a parent ID. The
''' delivery button books shipped quantities inside one transaction and opens the new delivery. The
''' purchase button turns selected lines into a purchase order or a weekly reservation.
''' </summary>
Public Class frmIntransit
    Public intID As Integer
    Public frmListe As frmPart
    Private Sub frmIntransit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        FillCbos()
        strSQL = "Select Value as Wfro From T_Parameter where PrgValue = 'Wrhs'"
        basDataAccess.FillForm(strSQL, Me)
        If intID <> 0 Then
            strSQL = "Select T_Intra.* from T_Intra where T_Intra.ID = " & intID
            basDataAccess.FillForm(strSQL, Me)
        End If
        FillDet()
        SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        ' The read-right result is discarded. Only the read-write right decides whether the five
        ' editing and delivery buttons stay enabled.
        basDataAccess.blnGetRecht("InransitR")
        If basDataAccess.blnGetRecht("InransitRW") = False Then
            Me.btnNewDel.Enabled = False
            Me.btnSearchDel.Enabled = False
            Me.btnNeu.Enabled = False
            Me.btnLoeschen.Enabled = False
            Me.btnSpeichern.Enabled = False
        End If
    End Sub
    Public Sub FillCbos()
        ' Both combos are bound to separate result sets from the same query, so changing the
        ' selection in one does not move the other. ID is the bound value and Warehouse is the
        ' shown text.
        cboWrto.DataSource = basDataAccess.GetDataSetC("select ID, Warehouse, Description from T_Warehouse order by Warehouse").Tables(0)
        cboWrto.DisplayMember = "Warehouse"
        cboWrto.ValueMember = "ID"
        ' Column 0 (ID) gets width 0, which hides it in the dropdown; code number and description
        ' get 80 and 170.
        cboWrto.ColumnWidthCol.Add(0, 0)
        cboWrto.ColumnWidthCol.Add(1, 80)
        cboWrto.ColumnWidthCol.Add(2, 170)

        cboWfro.DataSource = basDataAccess.GetDataSetC("select ID, Warehouse, Description from T_Warehouse order by Warehouse").Tables(0)
        cboWfro.DisplayMember = "Warehouse"
        cboWfro.ValueMember = "ID"
        cboWfro.ColumnWidthCol.Add(0, 0)
        cboWfro.ColumnWidthCol.Add(1, 80)
        cboWfro.ColumnWidthCol.Add(2, 170)
    End Sub
    Public Sub FillDet()
        Dim strSQL As String
        ' Column order matters because other methods read the grid by index: 0 ID, 2 Part_n, 5
        ' source warehouse name, 6 QtyShip. When intID is 0 the query matches no rows, so the grid
        ' is empty.
        strSQL = "Select T_Intra_Det.ID, T_Intra_Det.Qty, T_Intra_Det.Part_n,T_Part.ItemDesc, T_Intra_Det.Bin, T_Warehouse.Warehouse as [Warehouse from], T_Intra_Det.QtyShip, T_Intra_Det.QtyShipTot "
        strSQL = strSQL & "from T_Intra_Det inner join T_Warehouse on T_Intra_Det.Wfro_ID = T_Warehouse.ID "
        strSQL = strSQL & "inner join T_Part on T_Intra_Det.Part_n = T_Part.Part_n "
        strSQL = strSQL & "where Intr_ID = " & intID & " order by T_Intra_Det.Part_n"
        basDataAccess.FillGrid(strSQL, grdListe)
        ' Width 0 hides the ID column, but its values stay readable through grdListe.Item(row, 0).
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 250
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 150
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' On each repaint the current row is reselected so it stays highlighted; the check skips
        ' empty grids, where there is no current row to select.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click reuses the edit button's logic, including its check that a row is
        ' current.
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim objForm As New frmIntransitDet
        ' The header is saved before the detail form opens, so a new transfer gets its intID
        ' first; if validation fails, no form opens.
        If SaveData() = False Then Exit Sub
        objForm.MdiParent = Me.MdiParent
        objForm.intIntrID = intID
        objForm.intWrto_ID = cboWrto.SelectedValue
        ' Index 0 is treated as "no source warehouse chosen", the same convention SaveData uses
        ' for the target combo, so the detail form then keeps its own default.
        If cboWfro.SelectedIndex <> 0 Then objForm.intWfro_ID = cboWfro.SelectedValue
        objForm.frmListe = Me
        objForm.Show()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If grdListe.CurrentRowIndex >= 0 Then
            ' The save result is ignored here, so the edit form opens even if validation failed.
            SaveData()
            Dim objForm As New frmIntransitDet
            objForm.MdiParent = Me.MdiParent
            ' The hidden ID column of the current row identifies the detail record the form loads.
            objForm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            objForm.intIntrID = intID
            objForm.intWrto_ID = cboWrto.SelectedValue
            objForm.frmListe = Me
            objForm.Show()
            ' This runs after Show, so the default warehouse parameter is written into the detail
            ' form's source combo after that form has finished loading.
            objForm.cboWfro.SelectedText = _
                basDataAccess.GetWert("Select Value From T_Parameter where PrgValue = 'Wrhs'")
        Else
            Beep()
        End If
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            ' The line is deleted by the ID in hidden column 0, and the grid is then reloaded so
            ' the removed row disappears.
            basDataAccess.ExecuteSQL("delete from T_Intra_det where T_Intra_Det.ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            FillDet()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub
    End Sub
    ''' <summary>
    ''' Returns False without touching the database when the Intra No. is empty or the target
    ''' warehouse is at index 0; otherwise it returns the result of the UPDATE or INSERT.
    ''' </summary>
    Public Function SaveData() As Boolean
        If txtIntra_n.Text = "" Then
            MsgBox("'Intra No.' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtIntra_n.Focus()
            Return False
        End If
        If cboWrto.SelectedIndex = 0 Then
            MsgBox("'Warehouse to' is mandatory !!!", MsgBoxStyle.Exclamation)
            cboWrto.Focus()
            Return False
        End If
        Dim blnReturn As Boolean
        Dim strSQL As String
        ' A nonzero intID means the record exists and is updated; 0 means a new record is
        ' inserted.
        If intID Then
            strSQL = "Update T_Intra set "
            strSQL &= "Intra_n=" & TxtToDB(txtIntra_n.Text) & ", "
            strSQL &= "Intra_type=" & TxtToDB(txtIntra_type.Text) & ", "
            strSQL &= "Wrto_ID=" & NumToDB(cboWrto.SelectedValue) & ", "
            strSQL &= "PO_Ref=" & TxtToDB(txtPO_Ref.Text) & ", "
            strSQL &= "Date_d=" & TxtToDB(txtDate_d.Text) & ", "
            strSQL &= "Finished=" & ChkToDB(chkFinished.Checked) & ", "
            strSQL &= "PrintRem=" & TxtToDB(txtPrintRem.Text) & " "
            strSQL &= "where ID= " & intID

            blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Intra (Intra_n, Intra_type, Wrto_ID, PO_Ref, Date_d, Finished, PrintRem) values("
            strSQL &= TxtToDB(txtIntra_n.Text) & ", "
            strSQL &= TxtToDB(txtIntra_type.Text) & ", "
            strSQL &= NumToDB(cboWrto.SelectedValue) & ", "
            strSQL &= TxtToDB(txtPO_Ref.Text) & ", "
            strSQL &= TxtToDB(txtDate_d.Text) & ", "
            strSQL &= ChkToDB(chkFinished.Checked) & ", "
            strSQL &= TxtToDB(txtPrintRem.Text) & ") "
            blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)
            ' intID is set only after a successful insert, so later saves on this form update the
            ' same row and child records link to it.
            If blnReturn Then
                ' @@IDENTITY returns the ID of the T_Intra row just inserted.
                intID = CInt(basDataAccess.GetWert("SELECT @@IDENTITY"))
            End If
        End If
        ' The list form is refreshed so it shows the saved header. Any exception is discarded, for
        ' example when frmListe is Nothing because the form was opened without a list.
        Try
            frmListe.FillIntransit()
        Catch e As Exception
        End Try
        Return blnReturn
    End Function

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnNewDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDel.Click
        ' The save result is not checked; the count below still uses the current intID.
        SaveData()
        ' A delivery is built only if at least one line has a QtyShip above 0; otherwise the user
        ' sees "Nothing to deliver".
        If basDataAccess.GetWert("select count(*) from T_Intra_Det where Intr_ID = " & intID & " and QtyShip > 0") > 0 Then
            basDataAccess.BeginTransaction()
            Dim blnReturn As Boolean
            Dim lngDeliID, lngWrhsPart As Integer
            Dim strSQL As String
            strSQL = "insert into T_Deli (Deli_n, Type, Ref_n, Warehouse_To, PO_Ref, Date_d, Print_Rem) "
            strSQL &= "select Deli.Deli_n, 'Intra', T_Intra.Intra_n, T_Warehouse.Warehouse, T_Intra.PO_Ref, T_Intra.Date_d, T_Intra.PrintRem "
            strSQL &= "from T_Intra "
            strSQL &= "inner join T_Warehouse on T_Intra.Wrto_ID = T_Warehouse.ID "
            ' The next delivery number is the highest existing Deli_n plus one, e.g. 1041 gives
            ' 1042. If T_Deli has no rows, the new Deli_n is 1.
            strSQL &= "cross join (select isnull(max(Deli_n), 0) + 1 as Deli_n from T_Deli) as Deli "
            strSQL &= "where T_Intra.ID = " & intID
            ' blnReturn starts from the header insert and is combined with And after every later
            ' statement, so one failure forces a rollback at the end.
            blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)

            lngDeliID = basDataAccess.GetWert("SELECT @@IDENTITY")
            ' Rows are walked by position in the bound DataSet, and cells are read from the grid
            ' by the same index. Lines with a QtyShip of 0 are skipped.
            For lngZ As Integer = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If grdListe.Item(lngZ, 6) <> 0 Then
                    ' A missing source stock row only produces a warning. The quantity check below
                    ' then yields -1, so processing continues for that line.
                    If basDataAccess.GetWert("select count(T_Warehouse_Part.ID) " & _
                        "from T_Warehouse_Part " & _
                        "inner join T_Part on T_Warehouse_Part.Part_ID = T_Part.ID " & _
                        "inner join T_Intra_Det on T_Warehouse_Part.Wrhs_ID = T_Intra_Det.Wfro_ID and T_Part.Part_n = T_Intra_Det.Part_n " & _
                        "where T_Intra_Det.ID = " & grdListe.Item(lngZ, 0)) = 0 Then
                        MsgBox(" Part: " & grdListe.Item(lngZ, 2) & " was not found in warehouse: " & grdListe.Item(lngZ, 5) & " !!!", _
                            MsgBoxStyle.Exclamation)
                    End If

                    ' The union with -1 makes max return the stock quantity only when it is below
                    ' QtyShip. Example: stock 3 and QtyShip 5 gives max(3, -1) = 3, so the user is
                    ' warned and everything is rolled back; stock 10 leaves only -1, so the line
                    ' proceeds.
                    lngWrhsPart = basDataAccess.GetWert("select max(Warehouse_Part.Qty) from " & _
                    "(select T_Warehouse_Part.Qty  from T_Warehouse_Part  " & _
                    "inner join T_Part on T_Warehouse_Part.Part_ID = T_Part.ID " & _
                    "inner join T_Intra_Det on T_Warehouse_Part.Wrhs_ID = T_Intra_Det.Wfro_ID and T_Part.Part_n = T_Intra_Det.Part_n " & _
                    " where T_Warehouse_Part.Qty < T_Intra_Det.QtyShip " & _
                    " and T_Intra_Det.ID = " & grdListe.Item(lngZ, 0) & " " & _
                    " union " & _
                    " select -1) as Warehouse_Part")
                    If lngWrhsPart > -1 Then
                        MsgBox("Part: " & grdListe.Item(lngZ, 2) & " was found in warehouse: " & grdListe.Item(lngZ, 5) & " just " & lngWrhsPart & " times !!!", _
                            MsgBoxStyle.Exclamation)
                        ' The rollback discards the delivery header and the stock moves of every
                        ' earlier line in this run.
                        basDataAccess.RollbackTransaction()
                        Exit Sub
                    End If

                    ' The shipped quantity is taken out of the source warehouse row that matches
                    ' the part number and the line's Wfro_ID.
                    strSQL = "update T_Warehouse_Part set Qty = Qty - " & grdListe.Item(lngZ, 6) & " "
                    strSQL &= "where Part_ID = (select ID from T_Part where Part_n = '" & Replace(grdListe.Item(lngZ, 2), "'", "''") & "') "
                    strSQL &= "and Wrhs_ID = (select Wfro_ID from T_Intra_Det where ID = " & grdListe.Item(lngZ, 0) & ")"
                    blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                    ' If the target warehouse has no stock row for the part, one is created with
                    ' the line's bin and QtyShip as its opening quantity; otherwise QtyShip is
                    ' added to the existing row.
                    If basDataAccess.GetWert("select count(T_Warehouse_Part.ID) " & _
                        "from T_Warehouse_Part " & _
                        "inner join T_Part on T_Warehouse_Part.Part_ID = T_Part.ID " & _
                        "where T_Part.Part_n = '" & Replace(grdListe.Item(lngZ, 2), "'", "''") & "' " & _
                        "and Wrhs_ID = " & cboWrto.SelectedValue) = 0 Then
                        strSQL = "insert into T_Warehouse_Part (Part_ID, Wrhs_ID, Bin, Qty) "
                        strSQL &= "select T_Part.ID, " & cboWrto.SelectedValue & ", T_Intra_Det.Bin, T_Intra_Det.QtyShip "
                        strSQL &= "from T_Part inner join T_Intra_Det on T_Part.Part_n = T_Intra_Det.Part_n "
                        strSQL &= "where T_Intra_Det.ID = " & grdListe.Item(lngZ, 0)
                    Else
                        strSQL = "update T_Warehouse_Part set Qty = Qty + " & grdListe.Item(lngZ, 6) & " "
                        strSQL &= "where Part_ID = (select ID from T_Part where Part_n = '" & Replace(grdListe.Item(lngZ, 2), "'", "''") & "') "
                        strSQL &= "and Wrhs_ID = " & cboWrto.SelectedValue
                    End If
                    blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                    ' QtyShipTot is increased before the delivery line is copied, so the copy
                    ' already includes this shipment.
                    strSQL = "update T_Intra_Det "
                    strSQL &= "set QtyShipTot = QtyShipTot + QtyShip "
                    strSQL &= "where ID = " & grdListe.Item(lngZ, 0)
                    blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                    ' This insert needs stock rows in both the source and target warehouses, which
                    ' is why it runs after the target row may have been created above. Without a
                    ' match the inner joins copy nothing for this line.
                    strSQL = "insert into T_Deli_Intra_Det (Deli_ID, Warehouse_Fr, Bin_Fr, Bin_To, Qty, Part_n, ItemDesc, QtyShip, QtyShipTot, Netweight, CountryOrigin, Custtarif_n) "
                    strSQL &= "select " & lngDeliID & ", "
                    strSQL &= "T_Warehouse.Warehouse, "
                    strSQL &= "WhPa_From.Bin, "
                    strSQL &= "WhPa_To.Bin, "
                    strSQL &= "T_Intra_Det.Qty, "
                    strSQL &= "T_Intra_Det.Part_n, "
                    strSQL &= "T_Part.ItemDesc, "
                    strSQL &= "T_Intra_Det.QtyShip, "
                    strSQL &= "T_Intra_Det.QtyShipTot, "
                    strSQL &= "T_Part.Netweight, "
                    strSQL &= "T_Part.CountryOrigin, "
                    strSQL &= "T_Part.Custtarif_n "
                    strSQL &= "from T_Intra_Det "
                    strSQL &= "inner join T_Part on T_Intra_Det.Part_n = T_Part.Part_n "
                    strSQL &= "inner join T_Warehouse on T_Intra_Det.Wfro_ID = T_Warehouse.ID "
                    strSQL &= "inner join T_Warehouse_Part as WhPa_From on T_Warehouse.ID = WhPa_From.Wrhs_ID and T_Part.ID = WhPa_From.Part_ID "
                    strSQL &= "inner join T_Intra on T_Intra_Det.Intr_ID = T_Intra.ID "
                    strSQL &= "inner join T_Warehouse_Part as WhPa_To on T_Intra.Wrto_ID = WhPa_To.Wrhs_ID and T_Part.ID = WhPa_To.Part_ID "
                    strSQL &= "where T_Intra_Det.ID = " & grdListe.Item(lngZ, 0)
                    blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)
                    ' Every delivery line is renumbered from its identity value after each insert.
                    ' Example: IDs 500, 501 and 502 get pos 1, 2 and 3.
                    Dim lngMinID As Integer = basDataAccess.GetWert("select min(ID) from T_Deli_Intra_Det where Deli_ID = " & lngDeliID)
                    strSQL = "update T_Deli_Intra_Det set pos = ID+1-" & lngMinID & " where Deli_ID = " & lngDeliID
                    blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)
                    ' QtyShip is cleared only after being copied to the delivery and added to the
                    ' total, so the same quantity is not booked again on the next delivery.
                    strSQL = "update T_Intra_Det "
                    strSQL &= "set QtyShip = 0 "
                    strSQL &= "where ID = " & grdListe.Item(lngZ, 0)
                    blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)
                End If
            Next

            ' The transaction is committed only if every statement reported success; on failure it
            ' is rolled back and neither the grid refresh nor the delivery form happens.
            If blnReturn Then
                basDataAccess.CommitTransaction()
            Else
                basDataAccess.RollbackTransaction()
                Exit Sub
            End If
            ' The grid is reloaded to show the cleared QtyShip and the new totals, and the new
            ' delivery then opens by its ID.
            FillDet()
            Dim objForm As New frmDeli
            objForm.MdiParent = Me.MdiParent
            objForm.intID = lngDeliID
            objForm.Show()
        Else
            MsgBox("Nothing to deliver !!!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
    End Sub

    Private Sub btnSearchDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDel.Click
        Dim objForm As New frmDeliSuchen
        objForm.MdiParent = Me.MdiParent
        ' The transfer number is placed in the search field before Show, and the search is
        ' triggered afterwards, so the delivery search opens already filtered by it.
        objForm.txtRef_n.Text = txtIntra_n.Text
        objForm.Show()
        objForm.btnSuchen.PerformClick()
    End Sub

    Private Sub txtIntra_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntra_n.DoubleClick
        ' Double-clicking replaces any typed number with the value from strGetNewNum.
        txtIntra_n.Text = strGetNewNum()
    End Sub

    Private Sub btnPurchaseParts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchaseParts.Click
        Dim blnReturn As Boolean
        Dim dbl_ExRate As Double
        Dim lngPurch_ID, lngVend_ID As Integer
        Dim strSQL, strCurr As String
        ' A new number is drawn on every click, even when SaveData fails or the user cancels
        ' below.
        Dim strUser As String = strGetUserName()
        Dim strPurch_n As String = strGetNewNum()
        Dim strInsert, strAdress, strDelAdr, strInvAdr As String
        strDelAdr = basDataAccess.strGetParameter("Deli")
        strInvAdr = basDataAccess.strGetParameter("Invo")
        ' The vendor comes from the SVen parameter; its address text, currency and that currency's
        ' exchange rate are looked up before the header is saved.
        lngVend_ID = basDataAccess.GetWert("Select ID from T_Vendor where Vendor_n ='" & Replace(basDataAccess.strGetParameter("SVen"), "'", "''") & "'")
        strAdress = basDataAccess.GetWert("select dbo.GetAdreText(" & _
            basDataAccess.GetWert("select Adre_ID from T_Vendor where ID = " & lngVend_ID) & ")")
        strCurr = basDataAccess.GetWert("Select Currency from T_Vendor where ID =" & lngVend_ID)
        dbl_ExRate = basDataAccess.GetWert("Select ExRate from T_Currency where Currency ='" & Replace(strCurr, "'", "''") & "'")
        If SaveData() = False Then Exit Sub
        Dim var_Answer As Microsoft.VisualBasic.MsgBoxResult = _
            MsgBox("Order now?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, _
            "Order now or reserve for weekly Order?")
        ' Yes creates a purchase order at once, No reserves the lines for the weekly order, and
        ' Cancel does nothing.
        If var_Answer = MsgBoxResult.Yes Then
            basDataAccess.BeginTransaction()
            strInsert = "insert into T_Purch (Purch_n, Vend_ID, Purch_type, Date_d, Purchased, Finished, Adress, Deli_Adress, Inv_Adress, Contact, DeliveryDate, Other, ExRate, Currency, Print_Rem)"
            ' The SELECT from T_Intra makes the purchase insert depend on the saved header; with
            ' no matching intID no T_Purch row is created.
            strInsert &= "select '" & strPurch_n & "'," & _
                lngVend_ID & ",'PCU',GETDATE(),0,0,'" & _
                Replace(strAdress, "'", "''") & "','" & Replace(strDelAdr, "'", "''") & "','" & Replace(strInvAdr, "'", "''") & "','" & _
                Replace(strUser, "'", "''") & "','','',"
            strInsert &= NumToDB(dbl_ExRate) & ",'" & Replace(strCurr, "'", "''") & "','' "
            strInsert &= "from T_Intra "
            strInsert &= "where T_Intra.ID = " & intID
            blnReturn = basDataAccess.ExecuteSQL(strInsert, 30)

            lngPurch_ID = basDataAccess.GetWert("SELECT @@IDENTITY")

            strInsert = "insert into T_Purch_Det (Purch_ID,Wrhs_ID,Qty,Item_n,ItemDesc,Order_n,Order_type,Qty_Rec,Qty_Rec_Tot,Cost,Cost_Purch,Pos,Sales_Memo,Rec_Rem,Discount,Machine_n)"
            ' Each selected detail line becomes one purchase line in its source warehouse, with
            ' both cost fields taken from T_Part.CostFC and the discount taken from the part's own
            ' vendor.
            strInsert &= "select " & lngPurch_ID & ",T_Intra_Det.Wfro_ID,T_Intra_Det.Qty,T_Intra_Det.Part_n,T_Part.ItemDesc,'','',0,0,T_Part.CostFC,T_Part.CostFC,1,'','',T_Vendor.Discount,'' "
            strInsert &= "From T_Intra_Det "
            strInsert &= "Inner Join T_Part on (T_Part.Part_n = T_Intra_Det.Part_n) "
            strInsert &= "Inner Join T_Vendor on (T_Vendor.ID = T_Part.Vend_ID) "
            ' The IDs returned by strGetSelID(0) are placed in the IN list, so only those lines
            ' are ordered.
            strInsert &= "where T_Intra_Det.Id in (" & grdListe.strGetSelID(0) & ")"
            blnReturn = blnReturn And basDataAccess.ExecuteSQL(strInsert, 30)
            ' The purchase form opens only after a successful commit, using the ID captured after
            ' the header insert.
            If blnReturn Then
                basDataAccess.CommitTransaction()
                Dim objForm As New frmPurchase
                objForm.MdiParent = Me.MdiParent
                objForm.intID = lngPurch_ID
                objForm.strType = "PCU"
                objForm.Show()
            Else
                basDataAccess.RollbackTransaction()
            End If
        ElseIf var_Answer = MsgBoxResult.No Then
            basDataAccess.BeginTransaction()
            strSQL = "insert into T_PurchCustOrd (Vend_ID, Part_ID, Wrhs_ID, Qty, Ref_n, Ref_type,Machine_n) "
            ' Reservations are tagged with the transfer number as Ref_n and the type IN, and each
            ' uses the part's own vendor rather than the SVen vendor looked up above.
            strSQL = strSQL & "select T_Part.Vend_ID,T_Part.ID,T_Intra_Det.Wfro_ID, T_Intra_Det.Qty, '" & Replace(txtIntra_n.Text, "'", "''") & "','IN','' "
            strSQL = strSQL & "From T_Intra_Det "
            strSQL = strSQL & "Inner Join T_Part on (T_Part.Part_n = T_Intra_Det.Part_n) "
            strSQL = strSQL & "where T_Intra_Det.Id in (" & grdListe.strGetSelID(0) & ")"
            blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)
            If blnReturn Then
                basDataAccess.CommitTransaction()
            Else
                basDataAccess.RollbackTransaction()
            End If
        End If
    End Sub

End Class
