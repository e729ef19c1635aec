Partial Public Class frmPart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each date text box hands itself and the event's CancelEventArgs to blnDate, so that check
    ''' can cancel the focus change and keep the user in the box. The value blnDate returns is
    ''' discarded. The four handlers below follow the same pattern for the other price-date boxes.
    ''' </summary>
    Private Sub txtListP_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtListP_d.Validating
        Call blnDate(txtListP_d, e)
    End Sub

    Private Sub txtExchangeP_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExchangeP_d.Validating
        Call blnDate(txtExchangeP_d, e)
    End Sub

    Private Sub txtLoanerP_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLoanerP_d.Validating
        Call blnDate(txtLoanerP_d, e)
    End Sub

    Private Sub txtRepairP_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRepairP_d.Validating
        Call blnDate(txtRepairP_d, e)
    End Sub

    Private Sub txtContractP_d_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtContractP_d.Validating
        Call blnDate(txtContractP_d, e)
    End Sub

    ''' <summary>
    ''' Returns True only when the statement ExecuteSQL runs reports success. An empty part number
    ''' shows a message and leaves through Exit Function, so the Boolean result stays at its default
    ''' of False.
    ''' </summary>
    Public Function SaveData() As Boolean
        If txtPART_n.Text = "" Then
            MsgBox("Please insert PART_n")
            Exit Function
        End If
        Dim blnSaved As Boolean
        Dim strSQL As String

        ' intID is used as a Boolean, so any nonzero value means an existing row to update and
        ' zero means a new row to insert.
        If intID Then
            strSQL = "Update T_Part set "
            ' Each field is formatted by one of three helpers before it is appended. TxtToDB
            ' handles text, NumToDB handles numbers and ChkToDB handles check-box states. A field
            ' added to the table needs the same helper here and in the insert branch, so both
            ' branches write the same value.
            strSQL = strSQL & "PART_n=" & TxtToDB(txtPART_n.Text) & ", "
            ' SelectedValue is the vendor ID because FillCbos binds the combo's ValueMember to ID.
            strSQL = strSQL & "Vend_ID=" & NumToDB(cboVend.SelectedValue) & ", "
            strSQL = strSQL & "Cross_n=" & TxtToDB(txtCross_n.Text) & ", "
            strSQL = strSQL & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & "LastStdCost=" & NumToDB(txtLastStdCost.Text) & ", "
            strSQL = strSQL & "AveCost=" & NumToDB(txtAveCost.Text) & ", "
            strSQL = strSQL & "Listprice=" & NumToDB(txtLISTPRICE.Text) & ", "
            strSQL = strSQL & "ContractPrice=" & NumToDB(txtContractPrice.Text) & ", "
            strSQL = strSQL & "ExchangePrice=" & NumToDB(txtExchangePrice.Text) & ", "
            strSQL = strSQL & "LoanerPrice=" & NumToDB(txtLoanerPrice.Text) & ", "
            strSQL = strSQL & "RepairPrice=" & NumToDB(txtRepairPrice.Text) & ", "
            strSQL = strSQL & "CostFC=" & NumToDB(txtCostFC.Text) & ", "
            strSQL = strSQL & "ExchangeCostFC=" & NumToDB(txtExchangeCostFC.Text) & ", "
            strSQL = strSQL & "LoanerCostFC=" & NumToDB(txtLoanerCostFC.Text) & ", "
            strSQL = strSQL & "RepairCostFC=" & NumToDB(txtRepairCostFC.Text) & ", "
            strSQL = strSQL & "ContractCostFC=" & NumToDB(txtContractCostFC.Text) & ", "
            strSQL = strSQL & "Netweight=" & NumToDB(txtNetweight.Text) & ", "
            strSQL = strSQL & "Pack_Unit=" & TxtToDB(txtPack_Unit.Text) & ", "
            strSQL = strSQL & "Pack_unit_qty=" & TxtToDB(txtPack_unit_qty.Text) & ", "
            strSQL = strSQL & "CountryOrigin=" & TxtToDB(txtCountryOrigin.Text) & ", "
            strSQL = strSQL & "Custtarif_n=" & TxtToDB(txtCusttarif_n.Text) & ", "
            strSQL = strSQL & "CustValDesc=" & TxtToDB(txtCustValDesc.Text) & ", "
            strSQL = strSQL & "CustValdef=" & NumToDB(txtCustValdef.Text) & ", "
            strSQL = strSQL & "CustValfunct=" & NumToDB(txtCustValfunct.Text) & ", "
            strSQL = strSQL & "Sales_memo=" & TxtToDB(txtSales_memo.Text) & ", "
            strSQL = strSQL & "PopUp=" & TxtToDB(txtPopUp.Text) & ", "
            strSQL = strSQL & "Book=" & ChkToDB(chkBook.Checked) & ", "
            strSQL = strSQL & "Consumable=" & ChkToDB(chkConsumable.Checked) & ", "
            strSQL = strSQL & "Dangergood=" & ChkToDB(chkDangergood.Checked) & ", "
            strSQL = strSQL & "CompPart=" & ChkToDB(chkCompPart.Checked) & ", "
            strSQL = strSQL & "SlowMover=" & ChkToDB(chkSlowMover.Checked) & ", "
            strSQL = strSQL & "Optics=" & ChkToDB(chkOptics.Checked) & ", "
            strSQL = strSQL & "ContractItem=" & ChkToDB(chkContractItem.Checked) & ", "
            strSQL = strSQL & "ListP_d=" & TxtToDB(txtListP_d.Text) & ", "
            strSQL = strSQL & "ExchangeP_d=" & TxtToDB(txtExchangeP_d.Text) & ", "
            strSQL = strSQL & "LoanerP_d=" & TxtToDB(txtLoanerP_d.Text) & ", "
            strSQL = strSQL & "RepairP_d=" & TxtToDB(txtRepairP_d.Text) & ", "
            strSQL = strSQL & "ContractP_d=" & TxtToDB(txtContractP_d.Text) & ", "
            strSQL = strSQL & "ListP_U=" & TxtToDB(txtListP_U.Text) & ", "
            strSQL = strSQL & "ExchangeP_U=" & TxtToDB(txtExchangeP_U.Text) & ", "
            strSQL = strSQL & "LoanerP_U=" & TxtToDB(txtLoanerP_U.Text) & ", "
            strSQL = strSQL & "RepairP_U=" & TxtToDB(txtRepairP_U.Text) & ", "
            strSQL = strSQL & "ContractP_U=" & TxtToDB(txtContractP_U.Text) & ", "
            strSQL = strSQL & "ListP_c=" & ChkToDB(chkListP_c.Checked) & ", "
            strSQL = strSQL & "ExchangeP_c=" & ChkToDB(chkExchangeP_c.Checked) & ", "
            strSQL = strSQL & "LoanerP_c=" & ChkToDB(chkLoanerP_c.Checked) & ", "
            strSQL = strSQL & "RepairP_c=" & ChkToDB(chkRepairP_c.Checked) & ", "
            strSQL = strSQL & "ContractP_c=" & ChkToDB(chkContractP_c.Checked) & ", "
            strSQL = strSQL & "SlowMover_d=" & TxtToDB(txtSlowMover_d.Text) & ", "
            strSQL = strSQL & "SlowMover_U=" & TxtToDB(txtSlowMover_U.Text) & ", "
            strSQL = strSQL & "Produkt=" & ChkToDB(chkProdukt.Checked) & ", "
            ' The Rtf property is written, not Text, so DescLong stores the rich-text markup with
            ' its formatting.
            strSQL = strSQL & "DescLong=" & TxtToDB(txtDescLong.Rtf) & ", "
            strSQL = strSQL & "Pic=" & TxtToDB(txtPic.Text) & ", "
            ' The last assignment ends with a space and no comma, so the WHERE clause can follow
            ' directly.
            strSQL = strSQL & "OtherCost=" & ChkToDB(chkOtherCost.Checked) & " "
            ' Only the row whose ID matches the form's intID is changed.
            strSQL = strSQL & "where ID= " & intID
            blnSaved = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Part ( "
            ' The insert column list is positional. Its order must match the values appended below
            ' one for one, from PART_n first to OtherCost last, or values land in the wrong
            ' columns.
            strSQL = strSQL & "PART_n,Vend_ID,Cross_n,ItemDesc,LastStdCost,AveCost,Listprice,ContractPrice,ExchangePrice,LoanerPrice,RepairPrice,CostFC,ExchangeCostFC,LoanerCostFC,RepairCostFC,ContractCostFC,Netweight,Pack_Unit,Pack_unit_qty,CountryOrigin,Custtarif_n,CustValDesc,CustValdef,CustValfunct,Sales_memo,PopUp,Book,Consumable,Dangergood,CompPart,SlowMover,Optics,ContractItem,ListP_d,ExchangeP_d,LoanerP_d,RepairP_d,ContractP_d,ListP_U,ExchangeP_U,LoanerP_U,RepairP_U,ContractP_U,ListP_c,ExchangeP_c,LoanerP_c,RepairP_c,ContractP_c,SlowMover_d,SlowMover_U,Produkt,DescLong,Pic,OtherCost"
            strSQL = strSQL & ") values("
            strSQL = strSQL & TxtToDB(txtPART_n.Text) & ", "
            strSQL = strSQL & NumToDB(cboVend.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtCross_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & NumToDB(txtLastStdCost.Text) & ", "
            strSQL = strSQL & NumToDB(txtAveCost.Text) & ", "
            strSQL = strSQL & NumToDB(txtLISTPRICE.Text) & ", "
            strSQL = strSQL & NumToDB(txtContractPrice.Text) & ", "
            strSQL = strSQL & NumToDB(txtExchangePrice.Text) & ", "
            strSQL = strSQL & NumToDB(txtLoanerPrice.Text) & ", "
            strSQL = strSQL & NumToDB(txtRepairPrice.Text) & ", "
            strSQL = strSQL & NumToDB(txtCostFC.Text) & ", "
            strSQL = strSQL & NumToDB(txtExchangeCostFC.Text) & ", "
            strSQL = strSQL & NumToDB(txtLoanerCostFC.Text) & ", "
            strSQL = strSQL & NumToDB(txtRepairCostFC.Text) & ", "
            strSQL = strSQL & NumToDB(txtContractCostFC.Text) & ", "
            strSQL = strSQL & NumToDB(txtNetweight.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPack_Unit.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPack_unit_qty.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCountryOrigin.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCusttarif_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCustValDesc.Text) & ", "
            strSQL = strSQL & NumToDB(txtCustValdef.Text) & ", "
            strSQL = strSQL & NumToDB(txtCustValfunct.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSales_memo.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPopUp.Text) & ", "
            strSQL = strSQL & ChkToDB(chkBook.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkConsumable.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkDangergood.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkCompPart.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkSlowMover.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkOptics.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkContractItem.Checked) & ", "
            strSQL = strSQL & TxtToDB(txtListP_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtExchangeP_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtLoanerP_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtRepairP_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractP_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtListP_U.Text) & ", "
            strSQL = strSQL & TxtToDB(txtExchangeP_U.Text) & ", "
            strSQL = strSQL & TxtToDB(txtLoanerP_U.Text) & ", "
            strSQL = strSQL & TxtToDB(txtRepairP_U.Text) & ", "
            strSQL = strSQL & TxtToDB(txtContractP_U.Text) & ", "
            strSQL = strSQL & ChkToDB(chkListP_c.Checked) & ", "

            strSQL = strSQL & ChkToDB(chkExchangeP_c.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkLoanerP_c.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkRepairP_c.Checked) & ", "
            strSQL = strSQL & ChkToDB(chkContractP_c.Checked) & ", "
            strSQL = strSQL & TxtToDB(txtSlowMover_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSlowMover_U.Text) & ", "
            strSQL = strSQL & ChkToDB(chkProdukt.Checked) & ", "
            ' As in the update branch, the rich-text markup is stored rather than the plain text.
            strSQL = strSQL & TxtToDB(txtDescLong.Rtf) & ", "
            strSQL = strSQL & TxtToDB(txtPic.Text) & ", "
            ' The closing parenthesis ends the values list. No WHERE clause applies to an insert.
            strSQL = strSQL & ChkToDB(chkOtherCost.Checked) & ") "
            blnSaved = ExecuteSQL(strSQL, 30)
            ' The new ID is fetched only after a successful insert. A failed insert leaves intID
            ' at zero, so the next save tries another insert.
            If blnSaved = True Then
                ' @@IDENTITY gives the latest identity value generated in the session. Storing it
                ' in intID switches later saves on this form to the update branch.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If

        Return blnSaved
    End Function

    ''' <summary>
    ''' The order matters. The combo is filled before the record is loaded. The detail grids use
    ''' intID. The rights, currency and vendor steps run last, so they act on loaded values.
    ''' </summary>
    Private Sub frmPart_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call FillCbos()

        ' A new part (intID zero) skips the record query, so the fields stay empty. The grids
        ' below still run, filtered on ID 0.
        If intID Then
            Dim strSQL As String

            ' The five cost columns are computed by database functions for this part's ID, so they
            ' reflect the server's current cost logic each time the form opens.
            strSQL = "SELECT T_Part.*,dbo.GetCost(" & intID & ") as Cost," & _
                     "dbo.GetExchangeCost(" & intID & ") as ExchangeCost," & _
                     "dbo.GetLoanerCost(" & intID & ") as LoanerCost," & _
                     "dbo.GetRepairCost(" & intID & ") as RepairCost," & _
                     "dbo.GetContractCost(" & intID & ") as ContractCost, " & _
                     "Currency,DescEN, "
            ' Each ...FC80 column is the stored foreign-currency cost times 0.8, for example 250
            ' becomes 200. SetVendor later recalculates the matching text boxes with the vendor's
            ' own discount.
            strSQL = strSQL & "CostFC * 0.8 as CostFC80,ExchangeCostFC * 0.8 as ExchangeCostFC80,LoanerCostFC * 0.8 as LoanerCostFC80,RepairCostFC * 0.8 as RepairCostFC80,ContractCostFC * 0.8 as ContractCostFC80 "
            ' This is an inner join, so a part whose Vend_ID has no vendor row returns no record
            ' and the form stays empty.
            strSQL = strSQL & "FROM T_Part inner join T_Vendor on T_Part.Vend_ID=T_Vendor.ID "
            ' The customs tariff is left-joined, so a part with no matching tariff still loads,
            ' with empty tariff columns.
            strSQL = strSQL & "left outer join T_CustomsTarif on T_Part.Custtarif_n=T_CustomsTarif.Custtarif_n "
            strSQL = strSQL & "where T_Part.ID = " & intID
            Call FillForm(strSQL, Me)
        End If

        ' These fills each query by intID and bind one grid.
        Call FillPartPurch()
        Call FillXLPurch()
        Call FillPartsReceived()
        Call FillXLReceived()
        Call FillScrap()
        Call FillTotalShip()
        Call FillIntransit()
        Call FillCreditNotes()
        Call FillOrder()
        Call FillQuote()
        Call FillWarehouse()
        Call FillLoans()
        Call FillBOM()
        Call FillDetail()
        ' This runs after the grids are filled, so hiding the order and quote grids applies to
        ' grids that already hold data.
        Call SetBenutzerrechte()
        Call ChangeCurrency()
        ' This must come after FillForm, because it reads the selected vendor and the loaded FC
        ' cost boxes.
        Call SetVendor()
    End Sub

    ''' <summary>
    ''' The vendor's Discount is read as a fraction and applied to each non-empty foreign-currency
    ''' cost box. Empty boxes are skipped and keep their ...80 counterpart unchanged.
    ''' </summary>
    Private Sub SetVendor()
        Dim dblDisc As Double
        ' The query uses the vendor currently selected in cboVend, so the combo must already be
        ' bound and set.
        dblDisc = GetWert("select Discount from T_Vendor where ID=" & cboVend.SelectedValue)
        ' The fraction is shown as a percentage. A Discount of 0.8 gives the caption "Cost 80%".
        grpVendor.Text = "Cost " & dblDisc * 100 & "%"
        ' The text is converted implicitly and multiplied. With CostFC "300" and a discount of
        ' 0.75, CostFC80 shows 225.
        If txtCostFC.Text <> "" Then txtCostFC80.Text = txtCostFC.Text * dblDisc
        If txtExchangeCostFC.Text <> "" Then txtExchangeCostFC80.Text = txtExchangeCostFC.Text * dblDisc
        If txtLoanerCostFC.Text <> "" Then txtLoanerCostFC80.Text = txtLoanerCostFC.Text * dblDisc
        If txtRepairCostFC.Text <> "" Then txtRepairCostFC80.Text = txtRepairCostFC.Text * dblDisc
        If txtContractCostFC.Text <> "" Then txtContractCostFC80.Text = txtContractCostFC.Text * dblDisc
    End Sub

    ''' <summary>
    ''' Without the read-write right, the save, factor, tariff search and system buttons are
    ''' disabled. Separate read rights hide the order and quote grids.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        Dim blnRW As Boolean
        basDataAccess.blnGetRecht("TPartR")
        ' Only the read-write result is kept. It decides whether the editing buttons stay enabled.
        blnRW = basDataAccess.blnGetRecht("TPartRW")

        If blnRW = False Then
            btnSpeichern.Enabled = False
            btnFactor.Enabled = False
            btnCustTarifSearch.Enabled = False
            btnSysNew.Enabled = False
            btnSysEdit.Enabled = False
            btnSysDel.Enabled = False
        End If

        ' Each grid is hidden rather than left unfilled, so its data was already loaded by the
        ' time this runs.
        If basDataAccess.blnGetRecht("OrderR") = False Then
            grdOrder.Visible = False
        End If

        If basDataAccess.blnGetRecht("QuoteR") = False Then
            grdQuote.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Vendors are listed in name order ("order by 2" refers to Vendor_n). The combo shows Vendor_n
    ''' and returns ID as SelectedValue, which SaveData and SetVendor use.
    ''' </summary>
    Public Sub FillCbos()
        cboVend.DataSource = GetDataSet("Select ID,Vendor_n from T_Vendor order by 2").Tables(0)
        cboVend.DisplayMember = "Vendor_n"
        cboVend.ValueMember = "ID"
        intCheck = 1
    End Sub
    Public Sub FillPartPurch()
        'Purchase Detail
        Dim strSQL As String
        ' QtyOpen is ordered minus received. For example, 10 ordered with 4 received shows 6.
        ' Purchase lines are matched to the part by part number, not by ID, and the inner join to
        ' T_WAREHOUSE drops lines without a matching warehouse.
        strSQL = "SELECT T_PURCH.ID,T_Purch.Purch_type,T_Purch.Purch_n, " & _
                    "(T_Purch_Det.Qty - T_Purch_Det.Qty_Rec_Tot) as QtyOpen," & _
                    "T_Purch_Det.Qty as QtyOrdered," & _
                    "T_Purch.Finished, " & _
                    "T_Warehouse.Warehouse, " & _
                    "T_Purch_Det.Order_type," & _
                    "T_Purch_Det.Order_n," & _
                    "T_Purch.Date_d " & _
                    "FROM T_PURCH_DET " & _
                    "INNER JOIN T_PURCH ON (T_PURCH_DET.Purch_ID = T_PURCH.ID) " & _
                    "INNER JOIN T_WAREHOUSE ON (T_PURCH_DET.Wrhs_ID = T_WAREHOUSE.ID) " & _
                    "INNER JOIN T_PART ON (T_PART.Part_n = T_PURCH_DET.Item_n) " & _
                    "WHERE T_PART.ID = " & intID & " " & _
                    "order by T_Purch.Date_d desc"
        ' The width settings below index column styles 0 to 9 directly. They match the ten
        ' selected columns in order, so a change to the select list must be mirrored in these
        ' widths.
        Call FillGrid(strSQL, grdPartPurch)

        ' A width of 0 hides the purchase ID column while keeping it in the grid's data.
        grdPartPurch.TableStyles(0).GridColumnStyles(0).Width = 0
        grdPartPurch.TableStyles(0).GridColumnStyles(1).Width = 50
        grdPartPurch.TableStyles(0).GridColumnStyles(2).Width = 100
        grdPartPurch.TableStyles(0).GridColumnStyles(3).Width = 60
        grdPartPurch.TableStyles(0).GridColumnStyles(4).Width = 70
        grdPartPurch.TableStyles(0).GridColumnStyles(5).Width = 50
        grdPartPurch.TableStyles(0).GridColumnStyles(6).Width = 70
        grdPartPurch.TableStyles(0).GridColumnStyles(7).Width = 50
        grdPartPurch.TableStyles(0).GridColumnStyles(8).Width = 100
        grdPartPurch.TableStyles(0).GridColumnStyles(9).Width = 80
    End Sub
    Public Sub FillXLPurch()
        Dim strSQL As String
        ' Ten columns are selected, matching the ten widths set below. These rows are linked to
        ' the part by part number, and no sort order is given.
        strSQL = "SELECT T_PURCH.ID,T_PURCH.Purch_n,T_PURCH_DET_XL.Part_n,T_PURCH.Date_d,T_PURCH_DET_XL.Order_n,T_PURCH_DET_XL.Loan_n,T_PURCH_DET_XL.SN,T_PURCH_DET_XL.Bin,T_PURCH_DET_XL.Booked,T_PURCH_DET_XL.Rec " & _
                    "FROM T_PURCH_DET_XL " & _
                    "INNER JOIN T_PURCH ON (T_PURCH_DET_XL.Purch_ID = T_PURCH.ID) " & _
                    "INNER JOIN T_PART ON (T_PURCH_DET_XL.Part_n = T_PART.Part_n) " & _
                    "WHERE T_PART.ID = " & intID
        Call FillGrid(strSQL, grdXLPurch)
        ' The purchase ID in column 0 is hidden by a width of 0.
        grdXLPurch.TableStyles(0).GridColumnStyles(0).Width = 0
        grdXLPurch.TableStyles(0).GridColumnStyles(1).Width = 100
        grdXLPurch.TableStyles(0).GridColumnStyles(2).Width = 70
        grdXLPurch.TableStyles(0).GridColumnStyles(3).Width = 70
        grdXLPurch.TableStyles(0).GridColumnStyles(4).Width = 100
        grdXLPurch.TableStyles(0).GridColumnStyles(5).Width = 100
        grdXLPurch.TableStyles(0).GridColumnStyles(6).Width = 70
        grdXLPurch.TableStyles(0).GridColumnStyles(7).Width = 50
        grdXLPurch.TableStyles(0).GridColumnStyles(8).Width = 70
        grdXLPurch.TableStyles(0).GridColumnStyles(9).Width = 50
    End Sub

    Private Sub FillPartsReceived()
        Dim strSQL As String
        ' Eleven columns are selected, matching the widths for indexes 0 to 10 below. The rows are
        ' sorted by receipt date, newest first.
        strSQL = "SELECT T_REC.ID,T_REC.Purch_type,T_REC.Purch_n,T_REC_DET.Qty,T_REC_DET.Cost,T_REC.ExRate,T_REC_DET.Warehouse,T_REC_DET.Bin,T_REC.Invoice_n,T_REC.Rec_d,T_REC.REC_n " & _
                    "FROM T_REC_DET " & _
                    "INNER JOIN T_REC ON (T_REC_DET.REC_ID = T_REC.ID) " & _
                    "INNER JOIN T_PART ON (T_REC_DET.Part_n = T_PART.Part_n) " & _
                    "WHERE T_PART.ID = " & intID & " ORDER BY T_REC.Rec_d DESC"
        Call FillGrid(strSQL, grdPartsRec)

        ' Column 0, the receipt ID, is hidden. The remaining widths follow the select list order.
        grdPartsRec.TableStyles(0).GridColumnStyles(0).Width = 0
        grdPartsRec.TableStyles(0).GridColumnStyles(1).Width = 50
        grdPartsRec.TableStyles(0).GridColumnStyles(2).Width = 100
        grdPartsRec.TableStyles(0).GridColumnStyles(3).Width = 30
        grdPartsRec.TableStyles(0).GridColumnStyles(4).Width = 50
        grdPartsRec.TableStyles(0).GridColumnStyles(5).Width = 50
        grdPartsRec.TableStyles(0).GridColumnStyles(6).Width = 70
        grdPartsRec.TableStyles(0).GridColumnStyles(7).Width = 50
        grdPartsRec.TableStyles(0).GridColumnStyles(8).Width = 70
        grdPartsRec.TableStyles(0).GridColumnStyles(9).Width = 70
        grdPartsRec.TableStyles(0).GridColumnStyles(10).Width = 50
    End Sub

    Private Sub FillXLReceived()
        Dim strSQL As String
        ' This has the same shape as FillPartsReceived but reads T_REC_DET_XLRep. Its eleven
        ' columns match the eleven widths set below.
        strSQL = "SELECT T_REC.ID,T_REC.Purch_type,T_REC.Purch_n,T_REC_DET_XLRep.Part_n,T_REC_DET_XLRep.ItemDesc,T_REC_DET_XLRep.Loan_n,T_REC_DET_XLRep.SN,T_REC_DET_XLRep.Ref_n,T_REC_DET_XLRep.Bin,T_REC.Rec_d,T_REC.REC_n " & _
                    "FROM T_REC_DET_XLRep " & _
                    "INNER JOIN T_REC ON (T_REC_DET_XLRep.REC_ID = T_REC.ID) " & _
                    "INNER JOIN T_PART ON (T_REC_DET_XLRep.Part_n = T_PART.Part_n) " & _
                    "WHERE T_PART.ID = " & intID & " ORDER BY T_REC.Rec_d DESC"
        Call FillGrid(strSQL, grdXLRec)

        ' Column 0, the receipt ID, is hidden. Each later width belongs to the column at the same
        ' position in the select list.
        grdXLRec.TableStyles(0).GridColumnStyles(0).Width = 0
        grdXLRec.TableStyles(0).GridColumnStyles(1).Width = 50
        grdXLRec.TableStyles(0).GridColumnStyles(2).Width = 100
        grdXLRec.TableStyles(0).GridColumnStyles(3).Width = 50
        grdXLRec.TableStyles(0).GridColumnStyles(4).Width = 150
        grdXLRec.TableStyles(0).GridColumnStyles(5).Width = 80
        grdXLRec.TableStyles(0).GridColumnStyles(6).Width = 50
        grdXLRec.TableStyles(0).GridColumnStyles(7).Width = 100
        grdXLRec.TableStyles(0).GridColumnStyles(8).Width = 50
        grdXLRec.TableStyles(0).GridColumnStyles(9).Width = 70
        grdXLRec.TableStyles(0).GridColumnStyles(10).Width = 50
    End Sub

    Private Sub FillScrap()
        Dim strSQL As String
        ' All columns of T_Warehouse_Scrap are selected, so the grid's column order follows the
        ' table's own column order. The widths below assume at least ten columns in that order.
        strSQL = "SELECT T_Warehouse_Scrap.* " & _
                 "FROM T_Warehouse_Scrap INNER JOIN T_PART ON (T_Part.Part_n = T_Warehouse_Scrap.Part_n) " & _
                 "WHERE T_PART.ID = " & intID
        Call FillGrid(strSQL, grdScrap)

        ' The first three columns and the tenth get a width of 0, so they are hidden. Adding or
        ' reordering table columns would change which ones are visible.
        grdScrap.TableStyles(0).GridColumnStyles(0).Width = 0
        grdScrap.TableStyles(0).GridColumnStyles(1).Width = 0
        grdScrap.TableStyles(0).GridColumnStyles(2).Width = 0
        grdScrap.TableStyles(0).GridColumnStyles(3).Width = 60
        grdScrap.TableStyles(0).GridColumnStyles(4).Width = 100
        grdScrap.TableStyles(0).GridColumnStyles(5).Width = 50
        grdScrap.TableStyles(0).GridColumnStyles(6).Width = 70
        grdScrap.TableStyles(0).GridColumnStyles(7).Width = 70
        grdScrap.TableStyles(0).GridColumnStyles(8).Width = 70
        grdScrap.TableStyles(0).GridColumnStyles(9).Width = 0
    End Sub

End Class
