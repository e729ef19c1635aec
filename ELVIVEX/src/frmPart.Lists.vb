' Loads and shows the records tied to one part, and opens related forms from them. Each Fill
' routine builds a SELECT filtered by the shared intID and passes it to basDataAccess.FillGrid for
' one grid. It then sets column widths by position, and the leading ID column gets width zero. The
' Paint handlers keep the current row highlighted, and the DoubleClick handlers read an ID from a
' hidden column of the current row and open the matching form, passing this form as frmListe where
' the target has that member. intID must hold the part's ID before any Fill routine runs, because
' its value is written into every WHERE clause.
Partial Public Class frmPart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists every delivery line for this part, newest delivery date first. Lines are matched to
    ''' the part by part number: T_DELI_DET.Item_n must equal the Part_n of the T_PART row whose ID
    ''' is intID. A detail line whose Item_n has no T_PART row never appears.
    ''' </summary>
    Public Sub FillTotalShip()
        Dim strSQL As String
        ' intID is joined into the text as its string form, so with intID = 42 the filter reads
        ' WHERE T_PART.ID = 42 followed by the ORDER BY.
        strSQL = "SELECT T_DELI.ID,T_DELI.Date_d, T_DELI.REF_Type, " & _
              "T_DELI.REF_n,T_DELI_DET.Activity,T_DELI.Deli_n,T_DELI_DET.QtyOrder,T_DELI_DET.QtyShiped," & _
              "T_DELI_DET.Warehouse,T_DELI_DET.Bin,T_DELI.NoBook,T_DELI.Machine_n,T_DELI.Freighter " & _
              "FROM T_DELI INNER JOIN T_DELI_DET ON (T_DELI.ID = T_DELI_DET.DELI_ID) INNER JOIN T_PART ON (T_Part.Part_n = T_DELI_DET.Item_n) " & _
              "WHERE T_PART.ID = " & intID & " " & _
              "ORDER BY T_DELI.Date_d DESC"

        ' Widths are set by index after the fill. They assume TableStyles(0) exists once FillGrid
        ' returns, with its column styles in SELECT order. Adding, removing or reordering a column
        ' in the query shifts the meaning of every width after it.
        basDataAccess.FillGrid(strSQL, grdTotalShip)
        ' Column 0 is T_DELI.ID; width 0 hides it while keeping it in the row.
        grdTotalShip.TableStyles(0).GridColumnStyles(0).Width = 0
        grdTotalShip.TableStyles(0).GridColumnStyles(1).Width = 70
        grdTotalShip.TableStyles(0).GridColumnStyles(2).Width = 30
        grdTotalShip.TableStyles(0).GridColumnStyles(3).Width = 120
        grdTotalShip.TableStyles(0).GridColumnStyles(4).Width = 30
        grdTotalShip.TableStyles(0).GridColumnStyles(5).Width = 50
        grdTotalShip.TableStyles(0).GridColumnStyles(6).Width = 30
        grdTotalShip.TableStyles(0).GridColumnStyles(7).Width = 30
        grdTotalShip.TableStyles(0).GridColumnStyles(8).Width = 70
        grdTotalShip.TableStyles(0).GridColumnStyles(9).Width = 50
        grdTotalShip.TableStyles(0).GridColumnStyles(10).Width = 50
        grdTotalShip.TableStyles(0).GridColumnStyles(11).Width = 80
        grdTotalShip.TableStyles(0).GridColumnStyles(12).Width = 100
    End Sub

    ''' <summary>
    ''' Lists warehouse transfer lines for this part from T_DELI_INTRA_DET, matched by part number
    ''' rather than by ID, newest first. The source warehouse comes from the detail line and the
    ''' target warehouse from the T_DELI header.
    ''' </summary>
    Public Sub FillIntransit()
        Dim strSQL As String
        strSQL = "Select T_DELI.ID,T_DELI.Date_d,T_DELI.Ref_n,T_DELI.Deli_n," & _
        "T_DELI_INTRA_DET.Warehouse_Fr,T_DELI.Warehouse_To,T_DELI_INTRA_DET.Qty," & _
        "T_DELI_INTRA_DET.QtyShip,T_DELI_INTRA_DET.QtyShipTot,T_DELI_INTRA_DET.Part_n,T_DELI.Machine_n,T_DELI.Freighter " & _
        "From T_DELI_INTRA_DET INNER JOIN T_DELI ON (T_DELI_INTRA_DET.Deli_ID = T_DELI.ID) INNER JOIN T_PART ON (T_Part.Part_n = T_DELI_INTRA_DET.Part_n) " & _
        "WHERE T_PART.ID = " & intID & " " & _
        "ORDER BY T_DELI.Date_d DESC"

        basDataAccess.FillGrid(strSQL, grdIntransit)
        ' The query returns twelve columns but widths are set only for indexes 0 to 10, so column
        ' 11, Freighter, keeps the width FillGrid gives it.
        grdIntransit.TableStyles(0).GridColumnStyles(0).Width = 0
        grdIntransit.TableStyles(0).GridColumnStyles(1).Width = 70
        grdIntransit.TableStyles(0).GridColumnStyles(2).Width = 100
        grdIntransit.TableStyles(0).GridColumnStyles(3).Width = 70
        grdIntransit.TableStyles(0).GridColumnStyles(4).Width = 80
        grdIntransit.TableStyles(0).GridColumnStyles(5).Width = 80
        grdIntransit.TableStyles(0).GridColumnStyles(6).Width = 30
        grdIntransit.TableStyles(0).GridColumnStyles(7).Width = 30
        grdIntransit.TableStyles(0).GridColumnStyles(8).Width = 30
        grdIntransit.TableStyles(0).GridColumnStyles(9).Width = 80
        grdIntransit.TableStyles(0).GridColumnStyles(10).Width = 100
    End Sub

    ''' <summary>
    ''' Lists credit note lines for this part with the order number they belong to, newest Rech_d
    ''' first, with Rech_d returned under the name Date. Because T_ORDER is an inner join on
    ''' Order_n, a credit whose Order_n has no T_ORDER row is left out.
    ''' </summary>
    Private Sub FillCreditNotes()
        Dim strSQL As String
        strSQL = "SELECT T_CREDIT.ID,T_ORDER.Order_n,T_CREDIT.Credit_n,T_CREDIT.Rech_d as Date,T_CREDIT_DET.Qty," & _
        "T_CREDIT_DET.Item_n,T_CREDIT_DET.ItemDesc,T_CREDIT_DET.Price " & _
        "FROM T_CREDIT_DET INNER JOIN T_CREDIT ON (T_CREDIT_DET.Cred_ID = T_CREDIT.ID) " & _
        "INNER JOIN T_ORDER ON (T_CREDIT.Order_n = T_ORDER.Order_n) " & _
        "INNER JOIN T_PART ON (T_Part.Part_n = T_CREDIT_DET.Item_n) " & _
        "WHERE T_PART.ID = " & intID & " ORDER BY T_CREDIT.Rech_d DESC"

        basDataAccess.FillGrid(strSQL, grdCreditNotes)
        grdCreditNotes.TableStyles(0).GridColumnStyles(0).Width = 0
        grdCreditNotes.TableStyles(0).GridColumnStyles(1).Width = 100
        grdCreditNotes.TableStyles(0).GridColumnStyles(2).Width = 70
        grdCreditNotes.TableStyles(0).GridColumnStyles(3).Width = 70
        grdCreditNotes.TableStyles(0).GridColumnStyles(4).Width = 30
        grdCreditNotes.TableStyles(0).GridColumnStyles(5).Width = 100
        grdCreditNotes.TableStyles(0).GridColumnStyles(6).Width = 200
        grdCreditNotes.TableStyles(0).GridColumnStyles(7).Width = 100
    End Sub

    ''' <summary>
    ''' Lists order lines that reference this part directly through T_ORDER_DET.Part_ID, newest
    ''' Order_d first. The inner join to T_Machine drops any order whose Mach_ID has no machine row.
    ''' Nine columns come back, but only indexes 0 to 7 get widths, so Machine_n keeps its default.
    ''' </summary>
    Public Sub FillOrder()
        Dim strSQL As String
        strSQL = "SELECT T_ORDER.ID,T_ORDER.Order_type,T_ORDER.Order_n,T_ORDER.Activity," & _
            "T_ORDER.Status,T_ORDER.Contact,T_ORDER_DET.ItemDesc,T_ORDER_DET.Order_d,T_Machine.Machine_n " & _
            "FROM T_ORDER_DET INNER JOIN T_ORDER ON (T_ORDER_DET.Orde_ID = T_ORDER.ID) " & _
            "INNER JOIN T_Machine ON (T_ORDER.Mach_ID = T_Machine.ID) " & _
            "WHERE T_ORDER_DET.Part_ID = " & intID & " ORDER BY T_ORDER_DET.Order_d DESC"

        basDataAccess.FillGrid(strSQL, grdOrder)
        grdOrder.TableStyles(0).GridColumnStyles(0).Width = 0
        grdOrder.TableStyles(0).GridColumnStyles(1).Width = 30
        grdOrder.TableStyles(0).GridColumnStyles(2).Width = 100
        grdOrder.TableStyles(0).GridColumnStyles(3).Width = 30
        grdOrder.TableStyles(0).GridColumnStyles(4).Width = 60
        grdOrder.TableStyles(0).GridColumnStyles(5).Width = 120
        grdOrder.TableStyles(0).GridColumnStyles(6).Width = 200
        grdOrder.TableStyles(0).GridColumnStyles(7).Width = 70
    End Sub

    ''' <summary>
    ''' Same column layout as FillOrder for quote lines, so the same widths apply index by index.
    ''' Machine_n is read from T_QUOTE itself, so no machine join can drop rows here.
    ''' </summary>
    Public Sub FillQuote()
        Dim strSQL As String
        strSQL = "SELECT T_QUOTE.ID,T_QUOTE.Order_type,T_QUOTE.Quote_n,T_QUOTE.Activity," & _
                       "T_QUOTE.Status,T_QUOTE.Contact,T_QUOTE_DET.ItemDesc,T_QUOTE_DET.Order_d,T_QUOTE.Machine_n " & _
                       "FROM T_QUOTE_DET INNER JOIN T_QUOTE ON (T_QUOTE_DET.Quot_ID = T_QUOTE.ID) " & _
                       "WHERE T_QUOTE_DET.Part_ID = " & intID & " ORDER BY T_QUOTE_DET.Order_d DESC"

        basDataAccess.FillGrid(strSQL, grdQuote)
        grdQuote.TableStyles(0).GridColumnStyles(0).Width = 0
        grdQuote.TableStyles(0).GridColumnStyles(1).Width = 30
        grdQuote.TableStyles(0).GridColumnStyles(2).Width = 100
        grdQuote.TableStyles(0).GridColumnStyles(3).Width = 30
        grdQuote.TableStyles(0).GridColumnStyles(4).Width = 60
        grdQuote.TableStyles(0).GridColumnStyles(5).Width = 120
        grdQuote.TableStyles(0).GridColumnStyles(6).Width = 200
        grdQuote.TableStyles(0).GridColumnStyles(7).Width = 70
    End Sub

    ''' <summary>
    ''' Lists each stock location of the part with quantity, Min and Max. Rows are sorted by
    ''' warehouse name, then bin, so all bins of one warehouse appear together.
    ''' </summary>
    Public Sub FillWarehouse()
        Dim strSQL As String
        strSQL = "SELECT T_WAREHOUSE_PART.ID,T_WAREHOUSE.Warehouse,T_WAREHOUSE_PART.Bin,T_WAREHOUSE_PART.Qty," & _
            "T_WAREHOUSE_PART.Min,T_WAREHOUSE_PART.Max,T_WAREHOUSE_PART.Comment,T_WAREHOUSE.Description " & _
             "FROM T_WAREHOUSE_PART INNER JOIN T_WAREHOUSE ON (T_WAREHOUSE_PART.Wrhs_ID = T_WAREHOUSE.ID) " & _
             "WHERE T_WAREHOUSE_PART.Part_ID = " & intID & " ORDER BY T_WAREHOUSE.Warehouse,T_WAREHOUSE_PART.Bin"

        basDataAccess.FillGrid(strSQL, grdWarehouse)
        grdWarehouse.TableStyles(0).GridColumnStyles(0).Width = 0
        grdWarehouse.TableStyles(0).GridColumnStyles(1).Width = 70
        grdWarehouse.TableStyles(0).GridColumnStyles(2).Width = 70
        grdWarehouse.TableStyles(0).GridColumnStyles(3).Width = 30
        grdWarehouse.TableStyles(0).GridColumnStyles(4).Width = 30
        grdWarehouse.TableStyles(0).GridColumnStyles(5).Width = 30
        grdWarehouse.TableStyles(0).GridColumnStyles(6).Width = 200
        grdWarehouse.TableStyles(0).GridColumnStyles(7).Width = 150
    End Sub

    ''' <summary>
    ''' Lists loan records for this part from T_WAREHOUSE_LOAN alone, with no join, sorted by Place
    ''' then Bin.
    ''' </summary>
    Public Sub FillLoans()
        Dim strSQL As String
        strSQL = "SELECT T_WAREHOUSE_LOAN.ID,T_WAREHOUSE_LOAN.Place,T_WAREHOUSE_LOAN.Bin,T_WAREHOUSE_LOAN.Loan_n,T_WAREHOUSE_LOAN.SN,T_WAREHOUSE_LOAN.ItemDesc,T_WAREHOUSE_LOAN.Status " & _
             "FROM T_WAREHOUSE_LOAN " & _
             "WHERE T_WAREHOUSE_LOAN.Part_ID = " & intID & " ORDER BY T_WAREHOUSE_LOAN.Place,T_WAREHOUSE_LOAN.Bin"

        basDataAccess.FillGrid(strSQL, grdLoans)
        grdLoans.TableStyles(0).GridColumnStyles(0).Width = 0
        grdLoans.TableStyles(0).GridColumnStyles(1).Width = 70
        grdLoans.TableStyles(0).GridColumnStyles(2).Width = 70
        grdLoans.TableStyles(0).GridColumnStyles(3).Width = 100
        grdLoans.TableStyles(0).GridColumnStyles(4).Width = 60
        grdLoans.TableStyles(0).GridColumnStyles(5).Width = 150
        grdLoans.TableStyles(0).GridColumnStyles(6).Width = 200
    End Sub

    ''' <summary>
    ''' Fills both structure grids from T_Part_Structure using opposite filters. grdParents gets
    ''' rows whose PaDe_ID is this part and shows the part named by Part_ID. grdDesc gets rows whose
    ''' Part_ID is this part and shows the part named by PaDE_ID, with Pos, Qty and Optional. In
    ''' both grids column 1 holds the listed part's T_Part.ID, which the DoubleClick handlers open.
    ''' </summary>
    Public Sub FillBOM()
        Dim strSQL As String

        strSQL = "SELECT T_Part_Structure.ID,T_Part.ID, Part_n,ItemDesc FROM T_Part_Structure " & _
                "inner join T_Part on (T_Part_Structure.Part_ID = T_Part.ID) " & _
                "where T_Part_Structure.PaDe_ID = " & intID & " order by Part_n "
        basDataAccess.FillGrid(strSQL, grdParents)
        ' Columns 0 and 1 are the structure row ID and the listed part's ID. Both are hidden but
        ' can still be read through Item.
        grdParents.TableStyles(0).GridColumnStyles(0).Width = 0
        grdParents.TableStyles(0).GridColumnStyles(1).Width = 0
        grdParents.TableStyles(0).GridColumnStyles(2).Width = 100
        grdParents.TableStyles(0).GridColumnStyles(3).Width = 180

        ' Sorted by Pos so the grid follows structure position order.
        strSQL = "SELECT T_Part_Structure.ID,T_Part.ID,T_Part_Structure.Pos,T_Part_Structure.Qty,Part_n,ItemDesc,Optional FROM T_Part_Structure " & _
                "inner join T_Part on (T_Part_Structure.PaDE_ID = T_Part.ID) " & _
                "where T_Part_Structure.Part_ID = " & intID & " order by Pos "
        basDataAccess.FillGrid(strSQL, grdDesc)
        grdDesc.TableStyles(0).GridColumnStyles(0).Width = 0
        grdDesc.TableStyles(0).GridColumnStyles(1).Width = 0
        grdDesc.TableStyles(0).GridColumnStyles(2).Width = 40
        grdDesc.TableStyles(0).GridColumnStyles(3).Width = 40
        grdDesc.TableStyles(0).GridColumnStyles(4).Width = 100
        grdDesc.TableStyles(0).GridColumnStyles(5).Width = 150
        grdDesc.TableStyles(0).GridColumnStyles(6).Width = 60
    End Sub

    ''' <summary>
    ''' Reloads the memo rows for this part. There is no ORDER BY, so row order is whatever the
    ''' database returns. Column 0 is the T_PartDetail.ID that btnSysEdit_Click reads.
    ''' </summary>
    Private Sub FillDetail()
        Dim strSQL As String

        strSQL = "SELECT T_PartDetail.ID, [Description], [HyperLink] FROM T_PartDetail where T_PartDetail.Part_ID = " & intID

        basDataAccess.FillGrid(strSQL, grdDetail)
        Me.grdDetail.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdDetail.TableStyles(0).GridColumnStyles(1).Width = 250
        Me.grdDetail.TableStyles(0).GridColumnStyles(2).Width = 250

    End Sub

    ''' <summary>
    ''' On every repaint, selects the whole current row so the highlight follows the current cell.
    ''' The VisibleRowCount check skips the selection when no row is visible, so CurrentCell is only
    ''' read when there is a row to highlight.
    ''' </summary>
    Private Sub grdLoans_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdLoans.Paint
        If grdLoans.VisibleRowCount > 0 Then
            grdLoans.Select(grdLoans.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Same current-row highlight as grdLoans_Paint.
    ''' </summary>
    Private Sub grdWarehouse_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdWarehouse.Paint
        If grdWarehouse.VisibleRowCount > 0 Then
            grdWarehouse.Select(grdWarehouse.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdQuote_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdQuote.Paint
        If grdQuote.VisibleRowCount > 0 Then
            grdQuote.Select(grdQuote.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdOrder_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdOrder.Paint
        If grdOrder.VisibleRowCount > 0 Then
            grdOrder.Select(grdOrder.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdPartPurch_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdPartPurch.Paint
        If grdPartPurch.VisibleRowCount > 0 Then
            grdPartPurch.Select(grdPartPurch.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdXLPurch_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdXLPurch.Paint
        If grdXLPurch.VisibleRowCount > 0 Then
            grdXLPurch.Select(grdXLPurch.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdPartsRec_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdPartsRec.Paint
        If grdPartsRec.VisibleRowCount > 0 Then
            grdPartsRec.Select(grdPartsRec.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdXLRec_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdXLRec.Paint
        If grdXLRec.VisibleRowCount > 0 Then
            grdXLRec.Select(grdXLRec.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' The structure grids use the same highlight, so a double-click acts on the row shown as
    ''' selected.
    ''' </summary>
    Private Sub grdDesc_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDesc.Paint
        If grdDesc.VisibleRowCount > 0 Then
            grdDesc.Select(grdDesc.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdParents_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdParents.Paint
        If grdParents.VisibleRowCount > 0 Then
            grdParents.Select(grdParents.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Same current-row highlight as grdLoans_Paint.
    ''' </summary>
    Private Sub grdScrap_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdScrap.Paint
        If grdScrap.VisibleRowCount > 0 Then
            grdScrap.Select(grdScrap.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdTotalShip_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdTotalShip.Paint
        If grdTotalShip.VisibleRowCount > 0 Then
            grdTotalShip.Select(grdTotalShip.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdIntransit_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdIntransit.Paint
        If grdIntransit.VisibleRowCount > 0 Then
            grdIntransit.Select(grdIntransit.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Same highlight rule for the credit note grid filled by FillCreditNotes.
    ''' </summary>
    Private Sub grdCreditNotes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdCreditNotes.Paint
        If grdCreditNotes.VisibleRowCount > 0 Then
            grdCreditNotes.Select(grdCreditNotes.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Opens another frmPart for the component in the current row. It reads that part's T_Part.ID
    ''' from hidden column 1, not the structure row ID in column 0. CurrentRowIndex is -1 when there
    ''' is no current row, and then only a beep is given.
    ''' </summary>
    Private Sub grdDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDesc.DoubleClick
        Dim objOBJ As New frmPart

        If grdDesc.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            ' Item returns Object, so this relies on the cell value converting to the type of
            ' intID. It is set before Show, so the ID is in place before the new form is
            ' displayed.
            objOBJ.intID = grdDesc.Item(grdDesc.CurrentRowIndex, 1)
            objOBJ.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same as grdDesc_DoubleClick for the parts listed in grdParents, again taking the part ID
    ''' from column 1.
    ''' </summary>
    Private Sub grdParents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdParents.DoubleClick
        Dim objOBJ As New frmPart

        If grdParents.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdParents.Item(grdParents.CurrentRowIndex, 1)
            objOBJ.Show()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Same highlight rule for the memo grid, so a double-click edits the row shown as selected.
    ''' </summary>
    Private Sub grdDetail_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDetail.Paint
        If grdDetail.VisibleRowCount > 0 Then
            grdDetail.Select(grdDetail.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without calling SaveData.
    ''' </summary>
    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Vendor changes are acted on only while intCheck equals 1. In any other state the selection
    ''' changes without touching the currency or vendor fields. ChangeCurrency runs before
    ''' SetVendor.
    ''' </summary>
    Private Sub cboVend_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVend.SelectedValueChanged
        If intCheck = 1 Then
            ChangeCurrency()
            SetVendor()
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected vendor's currency in both currency text boxes, looking it up in T_Vendor
    ''' by cboVend.SelectedValue. The value is placed directly into the SQL text, so SelectedValue
    ''' must be a vendor ID when this runs.
    ''' </summary>
    Private Sub ChangeCurrency()
        txtCurrency.Text = basDataAccess.GetWert("SELECT Currency FROM T_Vendor WHERE T_Vendor.ID = " & cboVend.SelectedValue)
        txtCurrency2.Text = basDataAccess.GetWert("SELECT Currency FROM T_Vendor WHERE T_Vendor.ID = " & cboVend.SelectedValue)
    End Sub

    ''' <summary>
    ''' Opens frmCustomTarifSuchen modally. On OK it copies columns 1 and 4 of that dialog's current
    ''' grid row, each passed through mvs, into the tariff number and description boxes. The dialog
    ''' is disposed either way, since a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub btnCustTarifSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustTarifSearch.Click
        Dim objOBJ As New frmCustomTarifSuchen

        If objOBJ.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtCusttarif_n.Text = mvs(objOBJ.grdListe(objOBJ.grdListe.CurrentRowIndex, 1))
            txtCustValDesc.Text = mvs(objOBJ.grdListe(objOBJ.grdListe.CurrentRowIndex, 4))
        End If
        objOBJ.Dispose()
    End Sub

    ''' <summary>
    ''' Opens frmPartMemo with the current part's ID in intPartID rather than intID. grdDetail is
    ''' reloaded only if the dialog returns OK.
    ''' </summary>
    Private Sub btnSysNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSysNew.Click
        Dim objOBJ As New frmPartMemo

        objOBJ.intPartID = intID
        If objOBJ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FillDetail()
        End If
        objOBJ.Dispose()
    End Sub

    ''' <summary>
    ''' Double-clicking a memo row goes through btnSysEdit via PerformClick, so both paths share the
    ''' same row check and reload.
    ''' </summary>
    Private Sub grdDetail_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDetail.DoubleClick
        btnSysEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Passes the selected memo's T_PartDetail.ID from column 0 to the dialog as intID. With no
    ''' current row it beeps. The dialog object is disposed on both paths.
    ''' </summary>
    Private Sub btnSysEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSysEdit.Click
        Dim objOBJ As New frmPartMemo

        If grdDetail.CurrentRowIndex >= 0 Then
            objOBJ.intID = grdDetail.Item(grdDetail.CurrentRowIndex, 0)
            If objOBJ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                FillDetail()
            End If
        Else
            Beep()
        End If
        objOBJ.Dispose()

    End Sub

    ''' <summary>
    ''' Opens frmStammdaten non-modally as a child of the same MDI parent, with strType set to
    ''' Factor before Show.
    ''' </summary>
    Private Sub btnFactor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFactor.Click
        Dim objOBJ As New frmStammdaten

        objOBJ.MdiParent = MdiParent
        objOBJ.strType = "Factor"
        objOBJ.Show()
    End Sub

    ''' <summary>
    ''' Opens frmPurchase for the ID in column 0 of the current row. It passes this form as frmListe
    ''' so the purchase form holds a reference back to it.
    ''' </summary>
    Private Sub grdPartPurch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPartPurch.DoubleClick
        Dim objOBJ As New frmPurchase

        If grdPartPurch.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdPartPurch.Item(grdPartPurch.CurrentRowIndex, 0)
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdXLPurch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdXLPurch.DoubleClick
        Dim objOBJ As New frmPurchase

        If grdXLPurch.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdXLPurch.Item(grdXLPurch.CurrentRowIndex, 0)
            ' Setting strType to PXL is the only difference from grdPartPurch_DoubleClick; both
            ' grids open frmPurchase.
            objOBJ.strType = "PXL"
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Opens frmOrder for the T_ORDER.ID in hidden column 0, the first column of FillOrder's query.
    ''' </summary>
    Private Sub grdOrder_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdOrder.DoubleClick
        Dim objOBJ As New frmOrder

        If grdOrder.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdOrder.Item(grdOrder.CurrentRowIndex, 0)
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Column 0 is T_QUOTE.ID from FillQuote, handed to frmQuote together with this form as
    ''' frmListe.
    ''' </summary>
    Private Sub grdQuote_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdQuote.DoubleClick
        Dim objOBJ As New frmQuote

        If grdQuote.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdQuote.Item(grdQuote.CurrentRowIndex, 0)
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Column 0 is T_WAREHOUSE_PART.ID, so frmWarehousePart receives the stock location row, not
    ''' the warehouse's own ID.
    ''' </summary>
    Private Sub grdWarehouse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdWarehouse.DoubleClick
        Dim objOBJ As New frmWarehousePart

        If grdWarehouse.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdWarehouse.Item(grdWarehouse.CurrentRowIndex, 0)
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Opens frmLoan for the T_WAREHOUSE_LOAN.ID in column 0 of the current row.
    ''' </summary>
    Private Sub grdLoans_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLoans.DoubleClick
        Dim objOBJ As New frmLoan


        If grdLoans.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdLoans.Item(grdLoans.CurrentRowIndex, 0)
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If


    End Sub

    ''' <summary>
    ''' Column 0 holds T_DELI.ID, the delivery header, so frmDeli receives the whole delivery even
    ''' though each grid row is one transfer line. Several rows of the same delivery open the same
    ''' record.
    ''' </summary>
    Private Sub grdIntransit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdIntransit.DoubleClick
        Dim objOBJ As New frmDeli

        If grdIntransit.CurrentRowIndex >= 0 Then
            objOBJ.MdiParent = Me.MdiParent
            objOBJ.intID = grdIntransit.Item(grdIntransit.CurrentRowIndex, 0)
            objOBJ.frmListe = Me
            objOBJ.Show()
        Else
            Beep()
        End If
    End Sub
End Class
