' Lists units waiting to leave the warehouse, lets the user tick them, and turns the ticked rows
' into one repair shipment: a T_Deli header plus T_Deli_Rep_Det lines, with the source rows
' updated in the same transaction. On load, the vendor combo is filled, buttons are disabled
' according to user rights, and the vendor named by the 'RVen' parameter is preselected. One of
' two listing buttons loads grdListe with its own column layout and records which listing is
' showing in strType and strSelectedButton. btnGenerateDelivery branches on strType, writes the
' rows, commits only if every statement succeeded, reloads the same listing and opens the new
' delivery in frmDeli. Every handler reads grid cells by column index, so those indexes must stay
' in step with the column order of the two select statements.
Imports System.Data.SqlClient


Public Class frmRepair
    ''' <summary>
    ''' Set to "CustOwnUnits" or "BackToOEM" by the listing buttons and used by btnGenerateDelivery
    ''' to pick its branch. Until a listing is loaded it is Nothing, neither Case matches, blnReturn
    ''' stays False and the handler returns without writing anything.
    ''' </summary>
    Dim strType As String
    ''' <summary>
    ''' Holds the same value as strType. btnBearbeiten uses it to pick the column that holds Problem
    ''' and to decide which listing to reload after editing.
    ''' </summary>
    Dim strSelectedButton As String = ""


    '------------------------------------------------------------------------------------------------------------
    Private Sub frmRepair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo must be bound, with ValueMember set, before SelectedValue is assigned below,
        ' or the preselection cannot match an item.
        FillCbos()

        ' Runs before any listing is loaded, so disabled buttons are never usable on this form.
        SetBenutzerrechte()
        ' The inner select turns the 'RVen' parameter into a vendor name, and the outer one turns
        ' that name into the vendor ID that matches cboVendor's ValueMember.
        cboVendor.SelectedValue = CInt(basDataAccess.GetWert("Select ID from T_Vendor where Vendor_n = (select Value as Vend from T_Parameter where PrgValue = 'RVen')"))


    End Sub
    Sub FillCbos()
        ' "order by 2" sorts by Vendor_n, the second selected column, so the combo is alphabetical
        ' by name.
        cboVendor.DataSource = basDataAccess.GetDataSet("select ID, Vendor_n from T_Vendor order by 2 ").Tables(0)
        cboVendor.DisplayMember = "Vendor_n"
        ' SelectedValue is therefore the vendor ID, which both delivery inserts put into their
        ' where clause on T_Vendor.ID.
        cboVendor.ValueMember = "ID"

    End Sub

    '------------------------------------------------------------------------------------------------------------
    Private Sub btnCustOwnUnits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustOwnUnits.Click
        Dim strSQL As String

        ' Set before the query so that a later Generate Delivery knows which kind of shipment the
        ' ticked rows belong to.
        strType = "CustOwnUnits"

        ' Columns by index: 0 warehouse row ID, 1 part ID, 2 source tag 'Rep' or 'Loan', 3 tick
        ' flag starting False, 4 item or loan number, 5 part number, 6 SN, 7 description, 8
        ' tariff, 9 Problem, 10 Place, 11 vendor, 12 table letter 'R' or 'L'.
        strSQL = "Select T_Warehouse_Rep.ID, T_Part.ID, 'Rep' as Wrhs, cast(0 as bit) as Selected, Item_n, T_Warehouse_Rep.Part_n, SN , T_Warehouse_Rep.ItemDesc,T_Part.Custtarif_n ,Problem, Place,T_Vendor.Vendor_n,'R' as Tabelle "
        strSQL = strSQL & "from T_Warehouse_Rep "
        ' Outer join keeps repair units whose part number has no T_Part row; their column 1 is
        ' then DBNull, which btnPart and btnBearbeiten check.
        strSQL = strSQL & "left outer join T_Part on T_Warehouse_Rep.Part_n = T_Part.Part_n "
        strSQL = strSQL & "left outer join T_Vendor on T_Part.Vend_ID = T_Vendor.ID "
        strSQL = strSQL & "where Place = 'Rep Shelf' "
        ' Both halves have 13 columns in the same order, which union all needs. Column 0 can
        ' repeat across halves because the IDs come from two different tables, so column 2 tells
        ' them apart.
        strSQL = strSQL & "union all "
        strSQL = strSQL & "select T_Warehouse_Loan.ID, T_Part.ID, 'Loan' as Wrhs, cast(0 as bit) as Selected, Loan_n, Part_n,  SN,T_Warehouse_Loan.ItemDesc,T_Part.Custtarif_n , Problem, Place,T_Vendor.Vendor_n,'L' as Tabelle "
        ' Inner join: loan units whose Part_ID has no T_Part row do not appear in this listing.
        strSQL = strSQL & "from T_Warehouse_Loan inner join T_Part on T_Warehouse_Loan.Part_ID = T_Part.ID "
        strSQL = strSQL & "left outer join T_Vendor on T_Warehouse_Loan.Vend_ID = T_Vendor.ID "
        strSQL = strSQL & "where Place = 'Rep Shelf'"

        ' The widths below address columns by position. Width 0 hides the two IDs, the source tag
        ' and the table letter, while they stay readable through grdListe.Item.
        basDataAccess.FillGrid(strSQL, grdListe)
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 60
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 180
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 175
        grdListe.TableStyles(0).GridColumnStyles(10).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(11).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(12).Width = 0

        ' Counts the rows of the first table in the bound DataSet, i.e. all units from both
        ' shelves.
        lblTreffer.Text = "Hits: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

        ' Recorded after the grid is filled, so btnBearbeiten reads the layout that is actually
        ' showing.
        strSelectedButton = "CustOwnUnits"

    End Sub


    '------------------------------------------------------------------------------------------------------------
    Private Sub btnBackToOEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackToOEM.Click
        Dim strSQL As String

        ' Selects the BackToOEM branch of btnGenerateDelivery, which ships and then deletes loan
        ' units.
        strType = "BackToOEM"

        ' Columns by index: 0 loan row ID, 1 part ID, 2 constant 'Loan', 3 tick flag, 4 Loan_n, 5
        ' Part_n, 6 description, 7 Problem, 8 Bin, 9 NULL, 10 SN, 11 vendor. Indexes 0 to 5 mean
        ' the same as in the other listing, but Problem sits at 7 here instead of 9.
        strSQL = "Select T_Warehouse_Loan.ID, T_Part.ID, 'Loan',cast(0 as bit) as Selected, Loan_n, Part_n, T_Warehouse_Loan.ItemDesc, Problem, Bin, NULL, SN,T_Vendor.Vendor_n  "
        strSQL = strSQL & "from T_Warehouse_Loan inner join T_Part on T_Warehouse_Loan.Part_ID = T_Part.ID "
        strSQL = strSQL & "left outer join T_Vendor on T_Warehouse_Loan.Vend_ID = T_Vendor.ID "
        ' Only loan units are listed, so column 2 reads 'Loan' on every row and btnLoan accepts
        ' any of them.
        strSQL = strSQL & "where Place = 'Back to OEM'"

        basDataAccess.FillGrid(strSQL, grdListe)
        ' Columns 0 to 10 get widths, 0 hiding the IDs, the tag and the NULL column. Column 11
        ' keeps the grid's default width.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 180
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 180
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 77
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(10).Width = 100

        lblTreffer.Text = "Hits: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

        ' Lets btnBearbeiten read Problem from column 7 and reload this listing after an edit.
        strSelectedButton = "BackToOEM"

    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint

    End Sub

    ''' <summary>
    ''' Opens the loan record of the current row, passing its loan ID from column 0. It beeps when
    ''' no row is current or when the row comes from the repair shelf ('Rep' in column 2).
    ''' </summary>
    Private Sub btnLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoan.Click
        Dim _frmLoan As New frmLoan

        If grdListe.CurrentRowIndex >= 0 Then
            If grdListe.Item(grdListe.CurrentRowIndex, 2) = "Loan" Then
                _frmLoan.MdiParent = Me.MdiParent
                _frmLoan.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
                _frmLoan.Show()
            Else
                Beep()
            End If
        Else
            Beep()
        End If

    End Sub


    ''' <summary>
    ''' Opens the part of the current row from column 1. It beeps when no row is current or when the
    ''' unit has no matching T_Part row.
    ''' </summary>
    Private Sub btnPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPart.Click
        Dim _frmPart As New frmPart

        If grdListe.CurrentRowIndex >= 0 AndAlso Not IsDBNull(grdListe.Item(grdListe.CurrentRowIndex, 1)) Then
            _frmPart.MdiParent = Me.MdiParent
            _frmPart.intID = grdListe.Item(grdListe.CurrentRowIndex, 1)
            _frmPart.Show()
        Else
            Beep()
        End If

    End Sub


    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' PerformClick raises Click only when the button is enabled, so users without the loan
        ' right get no reaction here either.
        btnLoan.PerformClick()
    End Sub

    '------------------------------------------------------------------------------------------------------------
    Private Sub SetBenutzerrechte()

        ' Without "ShipmentR" neither listing can be loaded, so the selection and generate buttons
        ' have no data to work on.
        If basDataAccess.blnGetRecht("ShipmentR") = False Then
            btnSelAll.Enabled = False
            btnSelNon.Enabled = False
            btnCustOwnUnits.Enabled = False
            btnBackToOEM.Enabled = False
        End If

        If basDataAccess.blnGetRecht("ShipmentRW") = False Then
            ' Generating writes to the database and needs the separate "ShipmentRW" right, even
            ' when listing is allowed.
            btnGenerateDelivery.Enabled = False
        End If

        If basDataAccess.blnGetRecht("LoanerR") = False Then
            btnLoan.Enabled = False
        End If

        If basDataAccess.blnGetRecht("TPartR") = False Then
            btnPart.Enabled = False
        End If


    End Sub


    '------------------------------------------------------------------------------------------------------------
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click

        Me.Close()

    End Sub

    '------------------------------------------------------------------------------------------------------------
    Private Sub grdListe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.Click
        ' CurrentRowIndex is -1 when the grid has no rows or no current row.
        If grdListe.CurrentRowIndex < 0 Then Exit Sub
        ' Each click in the grid flips the tick flag in column 3 of the current row, so a second
        ' click on the same row clears it again.
        grdListe(grdListe.CurrentRowIndex, 3) = Not grdListe(grdListe.CurrentRowIndex, 3)

    End Sub

    Private Sub grdListe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.MouseEnter
        Cursor = Cursors.Hand
    End Sub


    Private Sub grdListe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.MouseLeave
        Cursor = Cursors.Default

    End Sub

    Private Sub btnSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelAll.Click
        Dim i As Integer

        ' DataSource is Nothing until one of the listing buttons has run.
        If grdListe.DataSource Is Nothing Then Exit Sub
        For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
            ' Writes through the grid into column 3 of each row of the bound table, the same flag
            ' btnGenerateDelivery reads.
            grdListe.Item(i, 3) = True
        Next i

    End Sub

    Private Sub btnSelNon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelNon.Click
        Dim i As Integer

        If grdListe.DataSource Is Nothing Then Exit Sub

        For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
            ' Clears the tick flag in column 3 on every row of the bound table.
            grdListe.Item(i, 3) = False
        Next i
    End Sub

    ''' <summary>
    ''' Builds a shipment from the ticked rows of the listing that was loaded last. After a
    ''' confirmation and a check that at least one row is ticked, it opens a transaction, inserts a
    ''' T_Deli header, then inserts one T_Deli_Rep_Det line per ticked row and updates or deletes
    ''' the source rows. It numbers the lines, commits or rolls back, reloads the listing, and on
    ''' success opens the header in frmDeli.
    ''' </summary>
    Private Sub btnGenerateDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateDelivery.Click
        Dim blnMark As Boolean = False
        Dim blnReturn As Boolean
        Dim _frmDeli As New frmDeli
        Dim strSQL As String
        ' Receives the identity of the new T_Deli row. It is the foreign key of every line
        ' inserted afterwards and the intID given to frmDeli.
        Dim lngDeli_ID As Integer
        Dim lngPartNewID As Integer

        ' The branch follows the listing loaded last, not the one currently selected in any other
        ' control.
        Select Case strType
            Case "CustOwnUnits"
                'Check ob was zu machen
                If MsgBox("Do you really want to create a new OEM-Repair Shipper? If yes, make sure you have selected all items! Make sure Customs Value, Customstarif No. etc. are correct!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Order Acknowledgement") = MsgBoxResult.No Then Exit Sub

                ' Stops at the first ticked row. The only aim is to refuse an empty shipment
                ' before the transaction starts.
                For i As Integer = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                    If CType(grdListe.Item(i, 3), Boolean) = True Then
                        blnMark = True
                        Exit For
                    End If
                Next
                If Not blnMark Then
                    MsgBox("Nothing to send to repair !!!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If


                'Begin Transaction
                basDataAccess.BeginTransaction()

                ' Writes the shipment header for the supplier chosen in cboVendor. The outer join
                ' on T_Currency writes the header without an exchange rate when the supplier's
                ' currency has no row there. The address text is cut to 250 characters here.
                strSQL = "insert into T_Deli (Adre_ID, Land_ID, Deli_n, Type, REF_n, REF_Type, Date_d,Machine_n, Contact, ShipAdress, Currency, ExRate, ShipWith) "
                strSQL = strSQL & "select T_Vendor.Adre_ID, "
                strSQL = strSQL & "T_Vendor.Land_ID, "
                strSQL = strSQL & "Deli.Deli_n, "
                strSQL = strSQL & "'Rep', "
                ' REF_n is whatever strGetNewNum returns, wrapped in quotes as a string literal.
                strSQL = strSQL & "'" & strGetNewNum() & "', "
                strSQL = strSQL & "'PIH', "
                strSQL = strSQL & "GetDate(), "
                strSQL = strSQL & "T_Vendor.Vendor_n, "
                ' The contact is the current user name as returned by TxtToDB; no quotes are added
                ' around it here.
                strSQL = strSQL & TxtToDB(strGetUserName()) & ", "
                strSQL = strSQL & "left(dbo.GetAdreText(T_Vendor.Adre_ID),250), "
                strSQL = strSQL & "T_Vendor.Currency, "
                strSQL = strSQL & "T_Currency.ExRate, "
                strSQL = strSQL & "4 "
                strSQL = strSQL & "from T_Vendor "
                strSQL = strSQL & "left outer join T_Currency on T_Vendor.Currency = T_Currency.Currency "
                ' The delivery number is the highest existing Deli_n plus one, worked out inside
                ' the same insert. If T_Deli has no rows, Deli_n is 1.
                strSQL = strSQL & "cross join (select isnull(max(Deli_n), 0) + 1 as Deli_n from T_Deli) as Deli "
                ' T_Vendor.ID is selected as one vendor, so the select yields one header row for
                ' that vendor.
                strSQL = strSQL & "where T_Vendor.ID = " & cboVendor.SelectedValue
                ' Starts the success chain. Every later statement is combined with And rather than
                ' AndAlso, so later statements still run after a failure, and the final check
                ' decides between commit and rollback.
                blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)

                'Deli ID holen
                lngDeli_ID = basDataAccess.GetWert("SELECT @@IDENTITY")

                'Insert Det Positions
                For i As Integer = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                    ' Only repair-shelf rows take this path. Rows tagged 'Loan' in the same
                    ' listing are handled by the next If.
                    If CType(grdListe.Item(i, 3), Boolean) = True And grdListe.Item(i, 2) = "Rep" Then

                        strSQL = "insert into T_Deli_Rep_Det (Deli_ID, Item_n, ItemDesc, SN, Bin, Qty, Price, Ref_n, Ref_Type, Activity, Problem, CustValue, ProdLine, Part_n, Netweight, CountryOrigin, Custtarif_n) "
                        ' Each line item is tied to its header through lngDeli_ID, which is read
                        ' just before this loop as the identity of the T_Deli row just inserted.
                        strSQL = strSQL & "select " & lngDeli_ID & ", "
                        strSQL = strSQL & "T_Warehouse_Rep.Item_n, "
                        strSQL = strSQL & "T_Warehouse_Rep.ItemDesc, "
                        strSQL = strSQL & "T_Warehouse_Rep.SN, "
                        strSQL = strSQL & "T_Warehouse_Rep.Bin, "
                        strSQL = strSQL & "T_Warehouse_Rep.Qty, "
                        ' Price is written as 0 for every line.
                        strSQL = strSQL & "0, "
                        strSQL = strSQL & "T_Warehouse_Rep.Ref_n, "
                        strSQL = strSQL & "T_Warehouse_Rep.Ref_Type, "
                        strSQL = strSQL & "T_Warehouse_Rep.Activity, "
                        strSQL = strSQL & "T_Warehouse_Rep.Problem, "
                        ' The customs value comes from the part's CustValdef. For repair units
                        ' with no T_Part row, this and the next part columns are NULL.
                        strSQL = strSQL & "T_Part.CustValdef, "
                        strSQL = strSQL & "T_Warehouse_Rep.ProdLine, "
                        strSQL = strSQL & "T_Warehouse_Rep.Part_n, "
                        strSQL = strSQL & "T_Part.Netweight, "
                        strSQL = strSQL & "T_Part.CountryOrigin, "
                        strSQL = strSQL & "T_Part.Custtarif_n "
                        strSQL = strSQL & "from T_Warehouse_Rep "
                        strSQL = strSQL & "left outer join T_Part on T_Warehouse_Rep.Part_n = T_Part.Part_n "
                        ' The source row is found by the warehouse ID held in the hidden column 0.
                        strSQL = strSQL & "where T_Warehouse_Rep.ID = " & grdListe.Item(i, 0)
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)


                        'Update Order_Det_Work
                        strSQL = "update T_Order_Det_Work "
                        ' Stamps the OEM-out date on the work rows of every order whose Order_n
                        ' equals this unit's Ref_n.
                        strSQL = strSQL & "set OEM_out_d = GetDate() "
                        strSQL = strSQL & "where Orde_ID in (select T_Order.ID "
                        strSQL = strSQL & "                  from T_Order "
                        strSQL = strSQL & "                  inner join T_Warehouse_Rep on T_Order.Order_n = T_Warehouse_Rep.Ref_n "
                        strSQL = strSQL & "                  where T_Warehouse_Rep.ID = " & grdListe.Item(i, 0) & ")"
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                        'Update Warehouse Rep
                        strSQL = "update T_Warehouse_Rep "
                        ' Moving Place away from 'Rep Shelf' drops the unit from the listing when
                        ' it is reloaded at the end.
                        strSQL = strSQL & "set Place = 'Repair' "
                        strSQL = strSQL & "where ID = " & grdListe.Item(i, 0)
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                    End If
                    ' Loan rows from the repair-shelf listing take the same three steps, but read
                    ' from T_Warehouse_Loan.
                    If CType(grdListe.Item(i, 3), Boolean) = True And grdListe.Item(i, 2) = "Loan" Then
                        strSQL = "insert into T_Deli_Rep_Det (Deli_ID, Item_n, ItemDesc, SN, Bin, Qty, Price, Ref_n, Ref_Type, Activity, Problem, CustValue, ProdLine, Part_n, PV_Nr, Netweight, CountryOrigin, Custtarif_n) "
                        strSQL = strSQL & "select " & lngDeli_ID & ", "
                        strSQL = strSQL & "T_Warehouse_Loan.Loan_n, "
                        strSQL = strSQL & "T_Warehouse_Loan.ItemDesc, "
                        strSQL = strSQL & "T_Warehouse_Loan.SN, "
                        strSQL = strSQL & "T_Warehouse_Loan.Bin, "
                        ' A loan row stands for a single unit, so Qty is 1 here, while repair
                        ' units carry their own Qty.
                        strSQL = strSQL & "1, "
                        strSQL = strSQL & "0, "
                        strSQL = strSQL & "T_Warehouse_Loan.Ref_n, "
                        strSQL = strSQL & "T_Warehouse_Loan.Ref_Type, "
                        strSQL = strSQL & "T_Warehouse_Loan.Activity, "
                        strSQL = strSQL & "T_Warehouse_Loan.Problem, "
                        strSQL = strSQL & "T_Part.CustValdef, "
                        strSQL = strSQL & "T_Warehouse_Loan.ProdLine, "
                        strSQL = strSQL & "T_Part.Part_n, "
                        ' PV_Nr is copied only for loan rows; the repair-shelf insert leaves it
                        ' out.
                        strSQL = strSQL & "T_Warehouse_Loan.PV_Nr, "
                        strSQL = strSQL & "T_Part.Netweight, "
                        strSQL = strSQL & "T_Part.CountryOrigin, "
                        strSQL = strSQL & "T_Part.Custtarif_n "
                        strSQL = strSQL & "from T_Warehouse_Loan "
                        strSQL = strSQL & "inner join T_Part on T_Warehouse_Loan.Part_ID = T_Part.ID "
                        strSQL = strSQL & "where T_Warehouse_Loan.ID = " & grdListe.Item(i, 0)
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                        'Update Order_Det_Work
                        strSQL = "update T_Order_Det_Work "
                        strSQL = strSQL & "set OEM_out_d = GetDate() "
                        strSQL = strSQL & "where Orde_ID in (select T_Order.ID "
                        strSQL = strSQL & "                  from T_Order "
                        strSQL = strSQL & "                  inner join T_Warehouse_Loan on T_Order.Order_n = T_Warehouse_Loan .Ref_n "
                        strSQL = strSQL & "                  where T_Warehouse_Loan.ID = " & grdListe.Item(i, 0) & ")"
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                        'Update Warehouse Loan
                        strSQL = "update T_Warehouse_Loan "
                        ' Leaving 'Rep Shelf' removes the loan unit from this listing on reload,
                        ' as on the repair path.
                        strSQL = strSQL & "set Place = 'Repair' "
                        strSQL = strSQL & "where ID = " & grdListe.Item(i, 0)
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                    End If
                Next

                ' The lowest line ID of this delivery is the base for numbering its lines.
                lngPartNewID = basDataAccess.GetWert("select min(ID) from T_Deli_Rep_Det where Deli_ID = " & lngDeli_ID)
                ' pos = ID + 1 - lowest ID. For example, lines with IDs 57, 58 and 59 get pos 1, 2
                ' and 3. A jump in IDs would carry into pos.
                strSQL = "update T_Deli_Rep_Det set pos = ID+1-" & lngPartNewID & " where Deli_ID = " & lngDeli_ID
                blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                ' Commits only if the header, every line, every update and the numbering all
                ' reported success.
                If blnReturn Then
                    basDataAccess.CommitTransaction()
                Else
                    basDataAccess.RollbackTransaction()
                End If

                ' Reloads the listing after commit or rollback. The query resets every tick to
                ' False, and shipped units no longer appear.
                btnCustOwnUnits.PerformClick()

            Case "BackToOEM"
                ' Ships loan units back. Every ticked row is a loan, so no source tag is checked
                ' in the loop below.
                If MsgBox("Do you really want to create a new XLUS-RETURN Shipper? If yes, make sure you have selected all items!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Order Acknowledgement") = MsgBoxResult.No Then Exit Sub

                For i As Integer = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                    If CType(grdListe.Item(i, 3), Boolean) = True Then
                        blnMark = True
                        Exit For
                    End If
                Next
                ' Refuses an empty shipment before the transaction starts, as in the other branch.
                If Not blnMark Then
                    MsgBox("No Loans to ship back to OEM !!!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                'Begin Transaction
                basDataAccess.BeginTransaction()

                ' Unlike the repair header, REF_n is NULL, Finished is written as -1, and the
                ' address text is not cut to 250 characters.
                strSQL = "insert into T_Deli (Adre_ID, Land_ID, Deli_n, Type, REF_n, REF_Type, Date_d,Machine_n, Contact, ShipAdress,Finished, Currency, ExRate, ShipWith) "
                strSQL = strSQL & "select T_Vendor.Adre_ID, "
                strSQL = strSQL & "T_Vendor.Land_ID, "
                strSQL = strSQL & "Deli.Deli_n, "
                strSQL = strSQL & "'Rep', "
                strSQL = strSQL & "NULL,"
                strSQL = strSQL & "'PIH', "
                strSQL = strSQL & "GetDate(), "
                strSQL = strSQL & "T_Vendor.Vendor_n, "
                strSQL = strSQL & TxtToDB(strGetUserName()) & ", "
                strSQL = strSQL & "dbo.GetAdreText(T_Vendor.Adre_ID), "
                strSQL = strSQL & "-1, "
                strSQL = strSQL & "T_Vendor.Currency, "
                strSQL = strSQL & "T_Currency.ExRate, "
                strSQL = strSQL & "4 "
                strSQL = strSQL & "from T_Vendor "
                strSQL = strSQL & "left outer join T_Currency on T_Vendor.Currency = T_Currency.Currency "
                ' The delivery number is the highest existing one plus one, as in the other
                ' branch.
                strSQL = strSQL & "cross join (select isnull(max(Deli_n), 0) + 1 as Deli_n from T_Deli) as Deli "
                strSQL = strSQL & "where T_Vendor.ID = " & cboVendor.SelectedValue
                blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)

                'Deli ID holen
                lngDeli_ID = basDataAccess.GetWert("SELECT @@IDENTITY")

                'Insert Det Positions
                For i As Integer = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                    If CType(grdListe.Item(i, 3), Boolean) = True Then
                        strSQL = "insert into T_Deli_Rep_Det (Deli_ID, Item_n, ItemDesc, SN, Bin, Qty, Price, Ref_n, Ref_Type, Activity,OEM_Ref_n, Problem, CustValue, ProdLine, Part_n, PV_Nr, Netweight, CountryOrigin, Custtarif_n) "
                        strSQL = strSQL & "select " & lngDeli_ID & ", "
                        strSQL = strSQL & "T_Warehouse_Loan.Loan_n, "
                        strSQL = strSQL & "T_Warehouse_Loan.ItemDesc, "
                        strSQL = strSQL & "T_Warehouse_Loan.SN, "
                        strSQL = strSQL & "T_Warehouse_Loan.Bin, "
                        strSQL = strSQL & "1, "
                        strSQL = strSQL & "0, "
                        strSQL = strSQL & "T_Warehouse_Loan.Ref_n, "
                        strSQL = strSQL & "T_Warehouse_Loan.Ref_Type, "
                        strSQL = strSQL & "T_Warehouse_Loan.Activity, "
                        ' OEM_Ref_n is copied only in this branch.
                        strSQL = strSQL & "T_Warehouse_Loan.OEM_Ref_n, "
                        strSQL = strSQL & "T_Warehouse_Loan.Problem, "
                        strSQL = strSQL & "T_Part.CustValdef, "
                        strSQL = strSQL & "T_Warehouse_Loan.ProdLine, "
                        strSQL = strSQL & "T_Part.Part_n, "
                        strSQL = strSQL & "T_Warehouse_Loan.PV_Nr, "
                        strSQL = strSQL & "T_Part.Netweight, "
                        strSQL = strSQL & "T_Part.CountryOrigin, "
                        strSQL = strSQL & "T_Part.Custtarif_n "
                        strSQL = strSQL & "from T_Warehouse_Loan "
                        strSQL = strSQL & "inner join T_Part on T_Warehouse_Loan.Part_ID = T_Part.ID "
                        strSQL = strSQL & "where T_Warehouse_Loan.ID = " & grdListe.Item(i, 0)
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)


                        'Update Order_Det_XL
                        strSQL = "update T_Order_Det_XL "
                        strSQL = strSQL & "set USReturn_d = GetDate() "
                        ' Matches by the loan number in column 4. Appending "" turns DBNull into
                        ' an empty string, and Replace doubles single quotes so the value stays
                        ' inside the SQL literal.
                        strSQL = strSQL & "where Loan_n = '" & Replace(grdListe.Item(i, 4) & "", "'", "''") & "'"
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                        'Delete Warehouse Loan
                        strSQL = "delete T_Warehouse_Loan where ID = " & grdListe.Item(i, 0)
                        ' The loan row is removed rather than moved, so after commit only the
                        ' delivery line and T_Order_Det_XL still hold its data.
                        blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                    End If
                Next

                ' Numbers this delivery's lines from 1 upward, with the same ID-based formula as
                ' the repair branch.
                lngPartNewID = basDataAccess.GetWert("select min(ID) from T_Deli_Rep_Det where Deli_ID = " & lngDeli_ID)
                strSQL = "update T_Deli_Rep_Det set pos = ID+1-" & lngPartNewID & " where Deli_ID = " & lngDeli_ID
                blnReturn = blnReturn And basDataAccess.ExecuteSQL(strSQL, 30)

                ' All statements of this branch must have succeeded for the commit.
                If blnReturn Then
                    basDataAccess.CommitTransaction()
                Else
                    basDataAccess.RollbackTransaction()
                End If

                ' Reloads the back-to-OEM listing, which no longer shows the deleted loans once
                ' committed.
                btnBackToOEM.PerformClick()
        End Select

        ' False after a rollback, and also when strType matched neither case, so no detail screen
        ' opens for a header that was not kept.
        If Not blnReturn Then Exit Sub

        'Detail Screen öffnen
        _frmDeli.MdiParent = Me.MdiParent
        ' Both branches end here and, once committed, open the delivery detail screen for lngDeli_ID.
        _frmDeli.intID = lngDeli_ID
        ' Opened modeless as an MDI child, so this form stays usable while the delivery is edited.
        _frmDeli.Show()


    End Sub

    ''' <summary>
    ''' Opens frmRepairEdit for the current row, passing the values that the current listing holds
    ''' at its own column positions. It reloads that listing only when the dialog returns OK, and
    ''' beeps when no row is current.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim _frmRepairEdit As New frmRepairEdit

        If Me.grdListe.CurrentRowIndex >= 0 Then
            ' The part ID is passed only when the unit has a T_Part match; otherwise intPartID
            ' keeps the value frmRepairEdit starts with.
            If Not IsDBNull(Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 1)) Then _frmRepairEdit.intPartID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 1)
            If strSelectedButton = "CustOwnUnits" Then
                ' Problem is at column 9 in the repair-shelf layout, and the table letter at
                ' column 12 tells frmRepairEdit whether the row came from T_Warehouse_Rep ('R') or
                ' T_Warehouse_Loan ('L').
                _frmRepairEdit.strProblem = mvs(Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 9))
                _frmRepairEdit.strTabelle = mvs(Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 12))
            End If
            If strSelectedButton = "BackToOEM" Then
                ' In the back-to-OEM layout Problem is at column 7, and there is no table-letter
                ' column.
                _frmRepairEdit.strProblem = mvs(Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 7))
            End If
            _frmRepairEdit.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
            ' Column 0 (row ID) and column 5 (Part_n) hold the same fields in both layouts, so
            ' they are read without checking the listing.
            _frmRepairEdit.strPart_n = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 5)
            _frmRepairEdit.strButtonType = strSelectedButton
            ' Modal, so the listing is reloaded only after the edit has finished and was confirmed
            ' with OK.
            If _frmRepairEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Refresh liste
                If strSelectedButton = "CustOwnUnits" Then btnCustOwnUnits.PerformClick()
                If strSelectedButton = "BackToOEM" Then btnBackToOEM.PerformClick()
            End If
        Else
            Beep()
        End If

    End Sub


End Class
