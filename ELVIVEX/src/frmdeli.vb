''' <summary>
''' Edits one T_Deli shipment record with its position lines and prints documents for it through the
''' form's report component. The opener sets the public fields: intID picks the record (0 for a new
''' one) and strType picks which of five detail tables (Deli, XL, Intra, ToCust, Rep) the grid and
''' reports read. Load fills the combo lists, loads the header, then shows the matching detail grid.
''' SaveData writes the header by update or insert and, after an insert, stores the new ID in intID.
''' The print buttons that save do so first, because all report queries filter on intID.
''' </summary>
Public Class frmDeli
	''' <summary>
	''' Key of the T_Deli row being edited. 0 means not yet saved, so SaveData inserts, and a
	''' successful insert replaces it with the new identity value.
	''' </summary>
	Public intID As Integer
	''' <summary>
	''' Shipment kind used by every Select Case in the form. Load reads it from T_Deli.Type when
	''' intID is nonzero. For a new record it must be set before the form loads, otherwise no grid
	''' or report branch matches and those actions do nothing.
	''' </summary>
	Public strType As String
	''' <summary>
	''' List form whose FillTotalShip is called after the save button succeeds. It may be left
	''' unset, because that call sits inside a Try that swallows errors.
	''' </summary>
	Public frmListe As frmPart
	''' <summary>
	''' Address ID last chosen in the ship-address search dialog.
	''' </summary>
	Public intAdreID As Integer

	Private Sub txtDate_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDate_d.Validating
		' Date check for the document date. It receives the CancelEventArgs, which lets it cancel
		' validation for an invalid entry.
		basGlobaleFunktionen.blnDate(txtDate_d, e)
	End Sub

    Private Sub txtDateSent_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDateSent_d.Validating
        ' Same date check for the sent date.
        basGlobaleFunktionen.blnDate(txtDateSent_d, e)
    End Sub

    ''' <summary>
    ''' Returns True only when ExecuteSQL reports success. The result starts as False (Nothing
    ''' converted to Boolean), so the early exit for a missing machine number also returns False and
    ''' every caller stops before printing or refreshing.
    ''' </summary>
    Public Function SaveData() As Boolean
        SaveData = Nothing
        Dim strSQL As String

        ' Machine number is the only required field. All other inputs may be empty and are passed
        ' through TxtToDB as they are.
        If txtMachine_n.Text = "" Then
            MsgBox("Please enter Machine_d fpr reference")
            Exit Function
        End If

        ' A nonzero intID means the row exists and is updated by ID. Zero means a new row is
        ' inserted.
        If intID <> 0 Then				'Update
            strSQL = "Update T_Deli set "
            strSQL = strSQL & "Machine_n=" & TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & "REF_n=" & TxtToDB(txtREF_n.Text) & ", "
            strSQL = strSQL & "REF_Type=" & TxtToDB(cboREF_Type.Text) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Date_d=" & TxtToDB(txtDate_d.Text) & ", "
            strSQL = strSQL & "Contact=" & TxtToDB(txtContact.Text) & ", "
            strSQL = strSQL & "PO_Ref=" & TxtToDB(txtPO_Ref.Text) & ", "
            strSQL = strSQL & "Freighter=" & TxtToDB(cboFreighter.Text) & ", "
            strSQL = strSQL & "Size=" & TxtToDB(txtSize.Text) & ", "
            ' Weight is the only field sent through NumToDB, so it is written as a number rather
            ' than as quoted text.
            strSQL = strSQL & "Weight=" & NumToDB(txtWeight.Text) & ", "
            strSQL = strSQL & "ShipCosts=" & TxtToDB(cboShipCosts.Text) & ", "
            strSQL = strSQL & "Termin=" & TxtToDB(txtTermin.Text) & ", "
            strSQL = strSQL & "ShipAdress=" & TxtToDB(txtShipAdress.Text) & ", "
            strSQL = strSQL & "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & "DateSent_d=" & TxtToDB(txtDateSent_d.Text) & ", "
            ' Checkbox state goes through ChkToDB rather than being written as text.
            strSQL = strSQL & "Finished=" & ChkToDB(chkFinished.Checked) & ", "
            strSQL = strSQL & "RMA_n=" & TxtToDB(txtRMA_n.Text) & ", "
            ' Uses SelectedValue, not Text, because cboShipWith shows GLong but is keyed by GShort
            ' (see FillCbos). The stored value is therefore the short code.
            strSQL = strSQL & "ShipWith=" & TxtToDB(cboShipWith.SelectedValue) & " "

            strSQL = strSQL & "where ID= " & intID

            ' ExecuteSQL gets the same timeout argument, 30, on both branches.
            SaveData = basDataAccess.ExecuteSQL(strSQL, 30)

        Else										'Neuer Record
            ' The column list and the value list must stay in the same order. Adding a field means
            ' adding it to both lists here and to the update branch above.
            strSQL = "insert into T_Deli (Machine_n,REF_n,REF_Type,Activity,Date_d,Contact,PO_Ref,Freighter,Size,Weight,ShipCosts,Termin,ShipAdress,Print_Rem,DateSent_d,Finished,RMA_n,ShipWith) values("
            strSQL = strSQL & TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtREF_n.Text) & ", "
            strSQL = strSQL & TxtToDB(cboREF_Type.Text) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDate_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContact.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPO_Ref.Text) & ", "
            strSQL = strSQL & TxtToDB(cboFreighter.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSize.Text) & ", "
            strSQL = strSQL & NumToDB(txtWeight.Text) & ", "
            strSQL = strSQL & TxtToDB(cboShipCosts.Text) & ", "
            strSQL = strSQL & TxtToDB(txtTermin.Text) & ", "
            strSQL = strSQL & TxtToDB(txtShipAdress.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDateSent_d.Text) & ", "
            strSQL = strSQL & ChkToDB(chkFinished.Checked) & ", "
            strSQL = strSQL & TxtToDB(txtRMA_n.Text) & ", "
            ' Same GShort code as in the update branch.
            strSQL = strSQL & TxtToDB(cboShipWith.SelectedValue) & ") "

            SaveData = basDataAccess.ExecuteSQL(strSQL, 30)

            ' The identity is read only after a successful insert. With intID set, later saves
            ' update this row instead of inserting another, and the report queries find its lines.
            If SaveData Then
                ' @@IDENTITY returns the last identity value generated in the database session
                ' that runs this query.
                intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            End If

        End If

    End Function

    Private Sub frmDeli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        ' The combo lists are bound before FillForm writes the record into the form, so each combo
        ' already has its list when its value arrives.
        FillCbos()

        ' New records skip the load, and strType stays as the opener set it.
        If intID <> 0 Then
            strSQL = "SELECT T_Deli.*"
            strSQL = strSQL & "FROM T_Deli where T_Deli.ID = " & intID

            basDataAccess.FillForm(strSQL, Me)

            ' Type is read in a separate query after the header load and overrides whatever the
            ' opener put in strType.
            strType = basDataAccess.GetWert("SELECT T_Deli.Type FROM T_Deli where T_Deli.ID = " & intID)

        End If

        ' Each type fills the grid from its own detail table and shows the controls only that type
        ' uses. A type that matches no case leaves the grid empty.
        Select Case strType
            Case "Deli"
                FillDet()
            ' Only XL shipments show the return-shipper print button.
            Case "XL"
                FillXLDet()
                btnReturnShipper.Visible = True
            ' Only Intra shipments show the destination warehouse picker and its label.
            Case "Intra"
                FillIntraDet()
                cboWarehouse_To.Visible = True
                lblWrto.Visible = True
            Case "ToCust"
                FillToCustDet()
            ' Repair shipments swap the delivery problem-report button for the invoice one, hide
            ' activity and reference type, and relabel the machine field as "Vendor".
            Case "Rep"
                btnDeliProbRep.Visible = False
                btnInvoProbRep.Visible = True
                cboActivity.Visible = False
                cboREF_Type.Visible = False
                lblMach_ID.Text = "Vendor"
                FillRepDet()
        End Select


    End Sub

	''' <summary>
	''' Loads the Deli lines for intID into grdListe ordered by position, then sets column widths by
	''' index. The indexes follow the order of the SELECT columns, so reordering or inserting
	''' columns shifts which column gets which width. Index 0 is the line ID, kept in the grid but
	''' hidden with width 0.
	''' </summary>
	Public Sub FillDet()
		Dim strSQL As String

        strSQL = "Select T_Deli_Det.ID,T_Deli_Det.Pos,T_Deli_Det.Item_n,[ItemDesc],QtyOrder,T_Deli_Det.QtyShiped,T_Deli_Det.QtyBackOrd,T_Deli_Det.Bin,T_Deli_Det.Price,T_Deli_Det.QtyCredit,T_Deli_Det.Activity,AveCost "
        strSQL = strSQL & "from T_Deli_Det  "
        strSQL = strSQL & "where Deli_ID=" & intID & " order by T_Deli_Det.Pos"
		basDataAccess.FillGrid(strSQL, grdListe)

		' Relies on FillGrid having created TableStyles(0) with at least six column styles.
		grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
		grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
		grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(3).Width = 200
		grdListe.TableStyles(0).GridColumnStyles(4).Width = 50
		grdListe.TableStyles(0).GridColumnStyles(5).Width = 50

	End Sub

	''' <summary>
	''' Loads the XL lines: position, loan number, part, description, serial and customer value. It
	''' uses the same hidden-ID layout as FillDet.
	''' </summary>
	Public Sub FillXLDet()
		Dim strSQL As String

        strSQL = "Select T_Deli_XL_Det.ID,T_Deli_XL_Det.Pos,T_Deli_XL_Det.Loan_n,T_Deli_XL_Det.Part_n,T_Deli_XL_Det.[ItemDesc],SN,Cust_val "
        strSQL = strSQL & "from T_Deli_XL_Det "
        strSQL = strSQL & "where Deli_ID=" & intID & " order by T_Deli_XL_Det.Pos"
		basDataAccess.FillGrid(strSQL, grdListe)

		grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
		grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
		grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(4).Width = 200
		grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
	End Sub


    ''' <summary>
    ''' Takes the description from T_Part through an inner join, so a line whose Part_n has no
    ''' T_Part row does not appear in the grid. The source warehouse column is renamed to a header
    ''' containing a space, hence the brackets.
    ''' </summary>
    Public Sub FillIntraDet()
        Dim strSQL As String

        strSQL = "Select T_Deli_Intra_Det.ID,T_Deli_Intra_Det.Pos,T_Deli_Intra_Det.Qty,T_Deli_Intra_Det.Part_n,T_Part.ItemDesc,Warehouse_Fr as [Warehs from],Bin_To,QtyShip,QtyShipTot "
        strSQL = strSQL & "from T_Deli_Intra_Det "
        strSQL = strSQL & "inner join T_Part on T_Deli_Intra_Det.Part_n = T_Part.Part_n "
        strSQL = strSQL & "where Deli_ID=" & intID & " order by T_Deli_Intra_Det.Pos"
        basDataAccess.FillGrid(strSQL, grdListe)

        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 250
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
    End Sub

	''' <summary>
	''' Loads the ToCust lines with the same hidden ID and narrow position column as the other
	''' grids.
	''' </summary>
	Public Sub FillToCustDet()
		Dim strSQL As String

        strSQL = "Select T_Deli_ToCust_Det.ID,T_Deli_ToCust_Det.Pos,Item_n,ItemDesc,SN,Qty,Price "
        strSQL = strSQL & "from T_Deli_ToCust_Det  "
        strSQL = strSQL & "where Deli_ID=" & intID & " order by T_Deli_ToCust_Det.Pos"
		basDataAccess.FillGrid(strSQL, grdListe)

		grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
		grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
		grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(4).Width = 200
		grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
	End Sub

	''' <summary>
	''' Repair lines carry fourteen columns, but widths are set only for the first nine, and the
	''' rest keep what FillGrid gave them. The repair print branches also call this to reload the
	''' grid after printing.
	''' </summary>
	Public Sub FillRepDet()
		Dim strSQL As String

        strSQL = "Select T_Deli_Rep_Det.ID,T_Deli_Rep_Det.Pos,Item_n,[ItemDesc],SN,Problem,OEM_Ref_n,REF_Type,Ref_n,Activity,Qty,PV_Nr,Price,ProdLine "
        strSQL = strSQL & "from T_Deli_Rep_Det  "
        strSQL = strSQL & "where Deli_ID=" & intID & " order by T_Deli_Rep_Det.Pos"
		basDataAccess.FillGrid(strSQL, grdListe)

		grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
		grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
		grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(3).Width = 150
		grdListe.TableStyles(0).GridColumnStyles(4).Width = 70
		grdListe.TableStyles(0).GridColumnStyles(5).Width = 150
		grdListe.TableStyles(0).GridColumnStyles(6).Width = 20
		grdListe.TableStyles(0).GridColumnStyles(7).Width = 100
		grdListe.TableStyles(0).GridColumnStyles(8).Width = 20

	End Sub

    ''' <summary>
    ''' Binds the six pick lists. Five come from T_MasterData rows whose T_MasterType.PrgType equals
    ''' a fixed code and whose Aktiv flag is 1, so deactivated entries are left out of the lists.
    ''' </summary>
    Public Sub FillCbos()

        ' order by 2 sorts by GLong, while GShort is both displayed and stored. Widths are set for
        ' both list columns.
        cboActivity.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        cboREF_Type.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboREF_Type.DisplayMember = "GShort"
        cboREF_Type.ValueMember = "GShort"
        cboREF_Type.ColumnWidthCol.Add(0, 20)
        cboREF_Type.ColumnWidthCol.Add(1, 80)

        ' Here order by 1 sorts by the short code. The list shows GLong, while SaveData stores the
        ' GShort value.
        cboShipWith.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='IntV' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboShipWith.DisplayMember = "GLong"
        cboShipWith.ValueMember = "GShort"
        cboShipWith.ColumnWidthCol.Add(0, 20)
        cboShipWith.ColumnWidthCol.Add(1, 80)

        ' The freighter and ship-cost lists hold a single column, so the text shown and the text
        ' saved are the same GLong string.
        cboFreighter.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ship' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboFreighter.DisplayMember = "GLong"
        cboFreighter.ValueMember = "GLong"

        cboShipCosts.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='DelT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboShipCosts.DisplayMember = "GLong"
        cboShipCosts.ValueMember = "GLong"

        ' The warehouse list is keyed by ID, and the ID column gets width 0. Unlike the
        ' master-data lists it has no Aktiv filter.
        cboWarehouse_To.DataSource = basDataAccess.GetDataSetC("SELECT [ID], [Warehouse], [Description] FROM T_Warehouse order by Warehouse").Tables(0)
        cboWarehouse_To.DisplayMember = "Warehouse"
        cboWarehouse_To.ValueMember = "ID"
        cboWarehouse_To.ColumnWidthCol.Add(0, 0)
        cboWarehouse_To.ColumnWidthCol.Add(1, 80)
        cboWarehouse_To.ColumnWidthCol.Add(2, 170)

    End Sub


    ''' <summary>
    ''' Runs on every repaint and re-selects the row holding the current cell, so the highlight
    ''' follows it. The visible-row check skips this when the grid shows no rows.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Position der Selection einstellen
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' A refused or failed save stops here, so the list is not refreshed.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not SaveData() Then Exit Sub

        ' Refreshing the parent list is best-effort. Any exception, including the
        ' NullReferenceException raised when frmListe was never set, is swallowed, and the data
        ' already saved stays saved.
        Try
            frmListe.FillTotalShip()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the delivery note. It saves first so the report reads what is on screen and a new
    ''' record already has its ID.
    ''' </summary>
    Private Sub btnDelNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelNote.Click
        Dim strSQL As String
        Dim strSQLDET As String

        If Not SaveData() Then Exit Sub

        Select Case strType
            Case "Deli"

                ' The master row holds the ship address with line feeds (char(10)) removed as
                ' ShipAdr, all T_Deli columns, and the constant POType 'PO'. The Deli, XL, Intra
                ' and ToCust branches all use this same master query.
                strSQL = "SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,*,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' Detail columns are aliased to the names the shared Delivery.lst layout reads
                ' (POS, ARTIKEL, BEZ, ORDERED, SHIPPED, BACKORDERED, LAGERORT, QTY, SN,
                ' LOANNAUMBER, WFROM, WTO, TOWAREHOUSE, ACTIV). Fields a type lacks are filled
                ' with '' so every branch yields the same set. QTY is stock in the line's bin,
                ' matched on part, bin and warehouse. The left joins keep lines that have no stock
                ' row, with QTY null.
                strSQLDET = "Select T_Deli_Det.Deli_ID,('') as SN,('') as LOANNAUMBER,(T_Deli_Det.Pos) as POS,(T_Deli_Det.Item_n) as ARTIKEL,(T_Deli_Det.Activity) as ACTIV,(T_Deli_Det.ItemDesc) as BEZ,(T_Deli_Det.QtyOrder) as ORDERED,(T_Deli_Det.QtyShiped) as SHIPPED,(T_Deli_Det.QtyBackOrd) as BACKORDERED,(T_Deli_Det.Bin) as LAGERORT,T_Warehouse_Part.QTY,('') as WFROM,('') as WTO,('') as TOWAREHOUSE from T_Deli_Det LEFT JOIN T_Part ON (T_Deli_Det.Item_n = T_Part.Part_n) left join T_Warehouse on T_Deli_Det.Warehouse=T_Warehouse.Warehouse LEFT JOIN T_Warehouse_Part ON (T_Part.ID = T_Warehouse_Part.Part_ID and T_Deli_Det.Bin = T_Warehouse_Part.Bin and T_Warehouse_Part.wrhs_ID=T_Warehouse.ID)where Deli_ID=" & intID & " ORDER BY Pos ASC"

                ' The master ID is linked to the detail Deli_ID, and the data set is bound with
                ' "Master" as the root table.
                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                ' The layout file is read from the application folder. The report options that
                ' follow repeat in every print handler.
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Delivery.lst"
                ' No file-choice or print-options dialog is shown. Output goes to preview, CR/LF
                ' in text is converted, and master fields are exposed as fields.
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    ' Holding Ctrl while clicking opens the layout designer instead of printing to
                    ' preview.
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()
                    End If
                Catch ex As Exception

                    ' Report errors are only shown in a message box. The record was already saved
                    ' before the report started.
                    MsgBox(ex.Message)
                End Try

            Case "XL"

                strSQL = "SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,*,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' XL lines are single items, so ORDERED and SHIPPED are the constant '1'. Stock is
                ' matched on part and bin only, with no warehouse join.
                strSQLDET = "SELECT T_Deli_XL_Det.Deli_ID,('') as ACTIV,(T_Deli_XL_Det.Loan_n) as LOANNAUMBER,(T_Deli_XL_Det.SN) as SN,(T_Deli_XL_Det.ItemDesc) as BEZ,(T_Deli_XL_Det.Part_n) as ARTIKEL,(T_Deli_XL_Det.Pos) as POS,('1') as ORDERED,('1') as SHIPPED,('') as BACKORDERED,('') as WFROM,('') as WTO,(T_Deli_XL_Det.Bin) as LAGERORT,('') as TOWAREHOUSE,(T_Warehouse_Part.Qty) as QTY FROM T_Deli_XL_Det LEFT Join T_Part ON (T_Deli_XL_Det.Part_n = T_Part.Part_n) LEFT JOIN T_Warehouse_Part ON (T_Part.ID = T_Warehouse_Part.Part_ID and T_Deli_XL_Det.Bin = T_Warehouse_Part.Bin) WHERE T_Deli_XL_Det.Deli_ID=" & intID & " ORDER BY Pos ASC"

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Delivery.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()
                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "Intra"
                strSQL = "SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,*,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' BACKORDERED is derived: Qty 10 with QtyShipTot 6 prints 4. LAGERORT holds the
                ' source warehouse, WFROM and WTO the source and destination bins, and TOWAREHOUSE
                ' the header's Warehouse_To. Stock is looked up in the source bin of the source
                ' warehouse.
                strSQLDET = "SELECT T_Deli_Intra_Det.Deli_ID,('') as LOANNAUMBER,('') as ACTIV,(T_Deli_Intra_Det.Qty) as ORDERED,(T_Deli_Intra_Det.QtyShip) as SHIPPED,(T_Deli_Intra_Det.Qty-T_Deli_Intra_Det.QtyShipTot) as BACKORDERED,T_Warehouse_Part.QTY,(T_Deli_Intra_Det.Part_n) as ARTIKEL,('') as SN,(T_Part.ItemDesc) as BEZ,(T_Deli_Intra_Det.Pos) as POS,(T_Deli_Intra_Det.Warehouse_Fr) as LAGERORT,(T_Deli.Print_Rem) as PRINT_REM,(T_Deli_Intra_Det.Bin_Fr) as WFROM,(T_Deli_Intra_Det.Bin_To) as WTO,(T_Deli.Warehouse_To) as TOWAREHOUSE FROM T_Deli_Intra_Det INNER JOIN T_Deli ON (T_Deli_Intra_Det.Deli_ID = T_Deli.ID) LEFT Join T_Part ON (T_Deli_Intra_Det.Part_n = T_Part.Part_n) LEFT Join T_Warehouse ON (T_Deli_Intra_Det.Warehouse_Fr = T_Warehouse.Warehouse) LEFT JOIN T_Warehouse_Part ON (T_Part.ID = T_Warehouse_Part.Part_ID and T_Deli_Intra_Det.Bin_Fr = T_Warehouse_Part.Bin and T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID) WHERE T_Deli_Intra_Det.Deli_ID = " & intID & " ORDER BY Pos ASC "

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Delivery.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()
                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "ToCust"
                strSQL = "SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,*,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' ORDERED and SHIPPED both come from Qty, and QTY is fixed at 0, so no stock
                ' figure prints for these lines.
                strSQLDET = "SELECT T_Deli_ToCust_Det.Deli_ID,('') as LOANNAUMBER,(T_Deli_ToCust_Det.Item_n) as ARTIKEL,('') as ACTIV,(T_Deli_ToCust_Det.SN) as SN,(T_Deli_ToCust_Det.ItemDesc) as BEZ,(T_Deli_ToCust_Det.Qty) as ORDERED,(T_Deli_ToCust_Det.Qty) as SHIPPED,('') as BACKORDERED,(T_Deli_ToCust_Det.Pos) as POS,('') as WFROM,('') as WTO,(T_Deli_ToCust_Det.Bin) as LAGERORT,('') as TOWAREHOUSE,(0) as QTY FROM T_Deli_ToCust_Det WHERE T_Deli_ToCust_Det.Deli_ID=" & intID & " ORDER BY Pos ASC"

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Delivery.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()
                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "Rep"
                ' Repair shipments use their own layout. It gets all columns, the address aliased
                ' as Adress, and POType 'PIH'.
                strSQL = "Select *,(Replace(T_Deli.ShipAdress,char(10),'')) as Adress,'PIH' as POType from T_Deli where ID =" & intID
                ' RCustValue is CustValue rounded to two places, so 12.346 becomes 12.35.
                strSQLDET = "Select *,ROUND(CustValue,2)as RCustValue from T_Deli_Rep_Det where Deli_ID = " & intID

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\RepairShipment.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()

                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try
                ' Reloads the repair grid after the report closes or fails.
                FillRepDet()


        End Select


    End Sub

    ''' <summary>
    ''' Prints the proforma invoice with the same save-first rule and Ctrl-for-designer behaviour as
    ''' the delivery note. Each branch adds a GESAMT total to the master row and a unit price
    ''' EINZELP to each line.
    ''' </summary>
    Private Sub btnProfInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfInvoice.Click
        Dim strSQL As String
        Dim strSQLDET As String

        If Not SaveData() Then Exit Sub

        Select Case strType
            Case "Deli"

                ' GESAMT sums shipped quantity times price rounded to two places: 3 shipped at
                ' 12.346 gives 3 × 12.35 = 37.05. Tax, exchange rate and VAT are repeated under
                ' the aliases MWST, EXRATEM and VATM.
                strSQL = "SELECT *,(select sum(qtyshiped*ROUND(Price, 2)) from T_Deli_Det where T_Deli_Det.Deli_ID=" & intID & ") as GESAMT,(T_Deli.Tax) as MWST,(T_Deli.ExRate) as EXRATEM,(T_Deli.VAT) as VATM,(Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' EINZELP divides the rounded price by the header's ExRate, so 12.35 at ExRate 2
                ' prints 6.175. An ExRate of 0 makes the division fail in the database, and a null
                ' ExRate gives a null price.
                strSQLDET = "SELECT T_Deli_Det.Deli_ID,(T_Deli_Det.Item_n) as ARTIKEL,('') as SN,(T_Deli_Det.ItemDesc) as BEZ,(T_Deli_Det.QtyShiped) as QTYSHIP,(T_Deli_Det.Pos) as POS,(ROUND(T_Deli_Det.Price, 2)*1/T_Deli.ExRate) as EINZELP,(T_Deli_Det.Custtarif_n) as HCC,(T_Deli_Det.Netweight) as NETTOGEWICHT,(T_Deli_Det.CountryOrigin) as COUNTRY,('') as LAGERBESTAND,(T_Deli_Det.Bin) as LAGERORT,(T_Deli.Currency) as CURRENCY,(T_Deli.ExRate) as UMRECHNUNGSFAKTOR,(T_Deli.TAX) as MWST,(T_Deli.Type) as TYPE,(T_Deli.Print_Rem) as PRINT_REM FROM T_Deli_Det INNER JOIN T_Deli ON (T_Deli_Det.Deli_ID = T_Deli.ID) WHERE T_Deli_Det.Deli_ID=" & intID & " ORDER BY Pos ASC"

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ProformaInvoice.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()

                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "XL"
                ' Each XL line counts as quantity one, so GESAMT is the sum of the customer values
                ' rounded to two places.
                strSQL = "Select *,(select sum(1*ROUND(Cust_val,2)) from T_Deli_XL_Det where T_Deli_XL_Det.Deli_ID=" & intID & ") as GESAMT,(T_Deli.Tax) as MWST,(T_Deli.ExRate) as EXRATEM,(T_Deli.VAT) as VATM,(Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,'PO' as POType FROM T_Deli where T_Deli.ID = " & intID

                ' ARTIKEL carries the loan number here, not the part number, and QTYSHIP is the
                ' constant 1.
                strSQLDET = "SELECT T_Deli_XL_Det.Deli_ID,(T_Deli_XL_Det.Loan_n) as ARTIKEL,(T_Deli_XL_Det.SN) as SN,(T_Deli_XL_Det.ItemDesc) as BEZ,(1) as QTYSHIP,(T_Deli_XL_Det.Pos) as POS,(ROUND(T_Deli_XL_Det.Cust_Val,2)*1/T_Deli.ExRate) as EINZELP,(T_Deli_XL_Det.Custtarif_n) as HCC,(T_Deli_XL_Det.Netweight) as NETTOGEWICHT,(T_Deli_XL_Det.CountryOrigin) as COUNTRY,(T_Deli.Currency) as CURRENCY,(T_Deli.Type) as TYPE,(T_Deli.Print_Rem) as PRINT_REM FROM T_Deli_XL_Det INNER JOIN T_Deli ON (T_Deli_XL_Det.Deli_ID = T_Deli.ID) WHERE T_Deli_XL_Det.Deli_ID=" & intID & " ORDER BY Pos ASC"

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ProformaInvoice.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()

                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "Intra"
                ' Intra lines have no price of their own, so GESAMT uses shipped quantity times
                ' T_Part.LastStdCost rounded to two places. The comma join acts as an inner join,
                ' so lines without a matching part add nothing to the total.
                strSQL = "SELECT *,(select sum(T_Deli_Intra_Det.QtyShip*ROUND(T_Part.LastStdCost,2)) from T_Deli_Intra_Det,T_Part where (T_Deli_Intra_Det.Part_n = T_Part.Part_n) AND T_Deli_Intra_Det.Deli_ID=" & intID & ") as GESAMT,(T_Deli.Tax) as MWST,(T_Deli.ExRate) as EXRATEM,(T_Deli.VAT) as VATM,(Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' EINZELP is the rounded standard cost with no ExRate division. The left joins
                ' keep lines without a part, with a null price.
                strSQLDET = "SELECT T_Deli_Intra_Det.Deli_ID,(T_Deli_Intra_Det.Part_n) as ARTIKEL,('') as SN,(T_Part.ItemDesc) as BEZ,(T_Deli_Intra_Det.QtyShip) as QTYSHIP,(T_Deli_Intra_Det.Pos) as POS,(T_Deli_Intra_Det.Custtarif_n) as HCC,(ROUND(T_Part.LastStdCost,2)) as EINZELP,(T_Deli_Intra_Det.Netweight) as NETTOGEWICHT,(T_Deli_Intra_Det.CountryOrigin) as COUNTRY,(T_Deli.Currency) as CURRENCY,(T_Deli.Type) as TYPE,(T_Deli.Print_Rem) as PRINT_REM FROM T_Deli_Intra_Det Left Join T_Part on (T_Deli_Intra_Det.Part_n = T_Part.Part_n) LEFT JOIN T_Deli ON (T_Deli_Intra_Det.Deli_ID = T_Deli.ID) WHERE T_Deli_Intra_Det.Deli_ID = " & intID & " ORDER BY Pos ASC"

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ProformaInvoice.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()

                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "ToCust"
                ' Quantity times rounded price, as in the Deli branch.
                strSQL = "SELECT *,(select sum(qty*ROUND(Price, 2)) from T_Deli_ToCust_Det where T_Deli_ToCust_Det.Deli_ID=" & intID & ") as GESAMT,(T_Deli.Tax) as MWST,(T_Deli.ExRate) as EXRATEM,(T_Deli.VAT) as VATM,(Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,'PO' as POType FROM T_Deli WHERE T_Deli.ID=" & intID

                ' Same ExRate division for EINZELP as in the Deli branch.
                strSQLDET = "SELECT T_Deli_ToCust_Det.Deli_ID,(T_Deli_ToCust_Det.Item_n) as ARTIKEL,(T_Deli_ToCust_Det.SN) as SN,(T_Deli_ToCust_Det.ItemDesc) as BEZ,(T_Deli_ToCust_Det.Qty) as QTYSHIP,(T_Deli_ToCust_Det.Pos) as POS,(ROUND(T_Deli_ToCust_Det.Price,2)*1/T_Deli.ExRate) as EINZELP,(T_Deli_ToCust_Det.Custtarif_n) as HCC,(T_Deli_ToCust_Det.Netweight) as NETTOGEWICHT,(T_Deli_ToCust_Det.CountryOrigin) as COUNTRY,(T_Deli.Currency) as CURRENCY,(T_Deli.Type) as TYPE,(T_Deli.Print_Rem) as PRINT_REM FROM T_Deli_ToCust_Det INNER JOIN T_Deli ON (T_Deli_ToCust_Det.Deli_ID = T_Deli.ID) WHERE T_Deli_ToCust_Det.Deli_ID=" & intID & " ORDER BY Pos ASC"

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\ProformaInvoice.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()

                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            Case "Rep"
                ' The repair proforma uses RepairShipmentXL.lst with the same queries as the
                ' repair delivery note.
                strSQL = "Select *,(Replace(T_Deli.ShipAdress,char(10),'')) as Adress,'PIH' as POType from T_Deli where ID = " & intID

                strSQLDET = "Select *,ROUND(CustValue,2) as RCustValue from T_Deli_Rep_Det where Deli_ID = " & intID

                llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "Deli_ID"), "Master")
                llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\RepairShipmentXL.lst"
                llaReport.AutoShowSelectFile = False
                llaReport.AutoShowPrintOptions = False
                llaReport.ConvertCRLF = True
                llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
                llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

                Try
                    If Control.ModifierKeys = Keys.Control Then
                        llaReport.Design()

                    Else
                        llaReport.Print()

                    End If
                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try
                ' Reloads the grid after printing, as in btnDelNote_Click.
                FillRepDet()


        End Select

    End Sub

    ''' <summary>
    ''' Opens the address search dialog. Only on OK does it read the first column of the selected
    ''' row as the address ID and replace the ship address text with the GetAdreText database
    ''' function result for that ID. The dialog is disposed whether or not OK was chosen.
    ''' </summary>
    Private Sub btnShipAdress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShipAdress.Click
        Dim frmSuche As New frmEmailSuchen

        If frmSuche.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' CInt throws if that cell is empty or not numeric.
            intAdreID = CInt(frmSuche.grdKunde.Item(frmSuche.grdKunde.CurrentRowIndex, 0))
            txtShipAdress.Text = basDataAccess.GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If
        frmSuche.Dispose()

    End Sub

    ''' <summary>
    ''' Prints the repair problem report. It does not call SaveData, so it uses the record as last
    ''' stored and leaves out unsaved edits.
    ''' </summary>
    Private Sub btnDeliProbRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliProbRep.Click
        Dim strSQL As String
        Dim strSQLdet As String


        strSQL = "Select *,(Replace(T_Deli.ShipAdress,char(10),'')) as Adress,'PIH' as POType from T_Deli where ID = " & intID
        ' Problem is first converted to nvarchar(2000), then its line feeds are stripped into
        ' Problem1. Text beyond 2000 characters is cut off in that column.
        strSQLdet = "Select *,(Replace(convert(nvarchar(2000),T_Deli_Rep_Det.Problem),char(10),'')) as Problem1 from T_Deli_Rep_Det where Deli_ID = " & intID

        llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLdet, "ID", "Deli_ID"), "Master")
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\RepairShipmentProb.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

        Try
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()

            Else
                llaReport.Print()

            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Counterpart of btnDeliProbRep_Click for the invoice layout, with POType 'PO' and the detail
    ''' rows unaltered. It also prints without saving first.
    ''' </summary>
    Private Sub btnInvoProbRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvoProbRep.Click
        Dim strSQL As String
        Dim strSQLdet As String


        strSQL = "Select *,(Replace(T_Deli.ShipAdress,char(10),'')) as Adress,'PO' as POType from T_Deli where ID = " & intID

        strSQLdet = "Select * from T_Deli_Rep_Det where Deli_ID = " & intID

        llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLdet, "ID", "Deli_ID"), "Master")
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\RepairShipmentProbXL.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

        Try
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()

            Else
                llaReport.Print()

            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the return document, whose button only XL shipments show. It saves first like the
    ''' other save-first print buttons.
    ''' </summary>
    Private Sub btnReturnShipper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnShipper.Click
        Dim strSQL As String
        Dim strSQLDET As String

        If Not SaveData() Then Exit Sub

        ' Master row without POType, with the address line feeds stripped as elsewhere.
        strSQL = "SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,* FROM T_Deli WHERE T_Deli.ID = " & intID

        ' Each detail row repeats all T_DELI columns next to its XL line and the warehouse loan
        ' row matched by loan number. Pos is the constant 1 on every row and Comment is empty,
        ' while rows are still ordered by the XL line position.
        strSQLDET = "SELECT T_DELI.*, T_DELI_XL_DET.*,(Replace(T_Deli.ShipAdress,char(10),'')) as Adress, 1 AS Pos, T_WAREHOUSE_LOAN.Bin, T_WAREHOUSE_LOAN.SN, T_WAREHOUSE_LOAN.ReceiveInstruction,'' as Comment FROM T_DELI INNER JOIN T_DELI_XL_DET ON T_DELI.ID = T_DELI_XL_DET.DELI_ID LEFT JOIN T_WAREHOUSE_LOAN ON T_DELI_XL_DET.Loan_n = T_WAREHOUSE_LOAN.LOAN_n Where T_DELI.ID =  " & intID & " ORDER BY T_DELI_XL_DET.Pos ASC"

        ' The relation gives ID as both the master and the detail column, where the other reports
        ' use Deli_ID for the detail side.
        llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strSQLDET, "ID", "ID"), "Master")
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\DeliveryBack.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

        Try
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()

            Else
                llaReport.Print()

            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub
End Class
