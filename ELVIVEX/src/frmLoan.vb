' Edits one row of T_Warehouse_Loan and shows its history. When intID is nonzero, Load fills the
' controls from the stored row, looks up the part and the warehouse whose name equals the loan
' number, and then fills the history grids. Most grids are keyed by intID, the deliveries grid by
' the part number text and the kit grid by intWarehID plus the loan number. SaveData checks the
' input and either updates the row or inserts it. After an insert it stores the new identity in
' intID, so Save, Print Label and the grids all use the same record afterwards.
Partial Public Class frmLoan
    ''' <summary>
    ''' Row ID of the loan being edited, where 0 means a new record. Code here tests it with "If
    ''' intID", which takes any nonzero value, negatives included, as an existing row.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' T_Part ID of the loan's part. It is set by Load, by the part search and again by SaveData
    ''' from txtPart_n, and the part form opened by double-click reads it.
    ''' </summary>
    Private intPartID As Integer
    ''' <summary>
    ''' List form that gets FillLoans called after a successful save. It can be Nothing, and the
    ''' click handler ignores the resulting exception.
    ''' </summary>
    Public frmListe As frmPart
    ''' <summary>
    ''' ID of the T_Warehouse row whose Warehouse name equals the loan number. FillLoanKit filters
    ''' on it, so it must be set before that grid is filled.
    ''' </summary>
    Public intWarehID As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Function SaveData() As Boolean
        ' The checks run in this order and stop at the first failure, so only one message is shown
        ' per save attempt.
        If txtLOAN_n.Text = "" Then
            MsgBox("Please insert Loan_n")
            Return False
        End If
        If txtPart_n.Text = "" Then
            MsgBox("Please insert Part_n")
            Return False
        End If
        Dim intTempID, intIDPart As Integer
        ' Single quotes are doubled so that a part number such as O'Ring stays one SQL literal,
        ' 'O''Ring'. The result must be at least 1 to count as a found part.
        intIDPart = GetWert("SELECT ID FROM T_Part where Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "' ")
        If intIDPart < 1 Then
            MsgBox("Incorrect Part_n!")
            Return False
        End If
        intPartID = intIDPart

        ' A blank description is filled from the part's own ItemDesc before saving, so the row
        ' never stores an empty description when the part has one.
        If txtItemDesc.Text = "" Then
            txtItemDesc.Text = GetWert("SELECT ItemDesc FROM T_Part where id = " & intIDPart)
        End If
        Dim blnSuccess As Boolean
        Dim strSql As String
        ' Nonzero intID takes the update branch and zero takes the insert branch. The loan-number
        ' duplicate check runs only on insert.
        If intID Then
            strSql = "Update T_Warehouse_Loan set "
            strSql = strSql & "LOAN_n=" & TxtToDB(txtLOAN_n.Text) & ", "
            ' Part_ID is written from intPartID, which is set above to the intIDPart found for
            ' txtPart_n.
            strSql = strSql & "Part_ID=" & NumToDB(intPartID) & ", "
            strSql = strSql & "Vend_ID=" & NumToDB(cboVend.SelectedValue) & ", "
            strSql = strSql & "SN=" & TxtToDB(txtSN.Text) & ", "
            strSql = strSql & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSql = strSql & "DescDetail=" & TxtToDB(txtDescDetail.Text) & ", "
            strSql = strSql & "Bin=" & TxtToDB(txtBin.Text) & ", "
            strSql = strSql & "Place=" & TxtToDB(txtPlace.Text) & ", "
            strSql = strSql & "Status=" & TxtToDB(txtStatus.Text) & ", "
            strSql = strSql & "PopUp=" & TxtToDB(txtPopUp.Text) & ", "
            strSql = strSql & "CostUSD=" & NumToDB(txtCostUSD.Text) & ", "
            strSql = strSql & "CostEUR=" & NumToDB(txtCostEUR.Text) & ", "
            strSql = strSql & "InvType=" & TxtToDB(txtInvType.Text) & ", "
            strSql = strSql & "BoxWeight=" & NumToDB(txtBoxWeight.Text) & ", "
            strSql = strSql & "BoxLength=" & NumToDB(txtBoxLength.Text) & ", "
            strSql = strSql & "BoxWidth=" & NumToDB(txtBoxWidth.Text) & ", "
            strSql = strSql & "BoxHeight=" & NumToDB(txtBoxHeight.Text) & ", "
            strSql = strSql & "Memo=" & TxtToDB(txtMemo.Text) & ", "
            strSql = strSql & "ReceiveInstruction=" & TxtToDB(txtReceiveInstruction.Text) & " "
            strSql = strSql & "where ID= " & intID
            blnSuccess = ExecuteSQL(strSql, 30)
        Else
            ' Looks for another loan with the same Loan_n. Any ID above 0 blocks the insert and
            ' returns False without writing anything.
            intTempID = GetWert("SELECT ID FROM T_Warehouse_Loan where LOAN_n = '" & Replace(txtLOAN_n.Text, "'", "''") & "' ")
            If intTempID > 0 Then
                MsgBox("Loan_n already exist!")
                Return False
            End If

            ' The column list and the values below must stay in the same order, because each value
            ' is matched to its column by position.
            strSql = "insert into T_Warehouse_Loan ( LOAN_n,Part_ID,Vend_ID,SN,ItemDesc,DescDetail,Bin,Place,Status,PopUp,CostUSD,CostEUR,InvType,BoxWeight,BoxLength,BoxWidth,BoxHeight,Memo,ReceiveInstruction) values("
            strSql = strSql & TxtToDB(txtLOAN_n.Text) & ", "
            strSql = strSql & NumToDB(intPartID) & ", "
            strSql = strSql & NumToDB(cboVend.SelectedValue) & ", "
            strSql = strSql & TxtToDB(txtSN.Text) & ", "
            strSql = strSql & TxtToDB(txtItemDesc.Text) & ", "
            strSql = strSql & TxtToDB(txtDescDetail.Text) & ", "
            strSql = strSql & TxtToDB(txtBin.Text) & ", "
            strSql = strSql & TxtToDB(txtPlace.Text) & ", "
            strSql = strSql & TxtToDB(txtStatus.Text) & ", "
            strSql = strSql & TxtToDB(txtPopUp.Text) & ", "
            strSql = strSql & NumToDB(txtCostUSD.Text) & ", "
            strSql = strSql & NumToDB(txtCostEUR.Text) & ", "
            strSql = strSql & TxtToDB(txtInvType.Text) & ", "
            strSql = strSql & NumToDB(txtBoxWeight.Text) & ", "
            strSql = strSql & NumToDB(txtBoxLength.Text) & ", "
            strSql = strSql & NumToDB(txtBoxWidth.Text) & ", "
            strSql = strSql & NumToDB(txtBoxHeight.Text) & ", "
            strSql = strSql & TxtToDB(txtMemo.Text) & ", "
            strSql = strSql & TxtToDB(txtReceiveInstruction.Text) & ") "
            blnSuccess = ExecuteSQL(strSql, 30)
            If blnSuccess Then
                ' This sets intID to the new row's identity, so the next SaveData on this form,
                ' for example from Print Label, takes the update branch instead of inserting
                ' again. @@IDENTITY returns the last identity made in this session.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        ' Returns the result of ExecuteSQL for the branch taken. Callers such as the Save and
        ' Print Label handlers act only when this is True.
        Return blnSuccess
    End Function

    Private Sub frmLoan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The vendor combo gets its list before FillForm runs, so a vendor value filled from the
        ' stored record has items to match.
        FillCbos()
        If intID Then
            Dim strSql As String
            strSql = "SELECT T_Warehouse_Loan.*,Part_n "
            strSql = strSql & "FROM T_Warehouse_Loan inner join T_Part on T_Warehouse_Loan.Part_ID=T_Part.ID "
            strSql = strSql & "where T_Warehouse_Loan.ID = " & intID
            FillForm(strSql, Me)
            ' Part_ID is read separately because FillForm fills controls, while the part
            ' double-click needs the numeric ID.
            intPartID = GetWert("SELECT Part_ID FROM T_Warehouse_Loan where T_Warehouse_Loan.ID = " & intID)
            ' This relies on FillForm having put the stored loan number into txtLOAN_n. A loan kit
            ' is the warehouse named exactly like the loan.
            intWarehID = GetWert("SELECT ID FROM T_Warehouse where T_Warehouse.Warehouse = '" & Replace(txtLOAN_n.Text, "'", "''") & "'")
        End If
        ' The grids are filled for new records too. With intID 0 the ID-keyed queries match no
        ' loan row, while the deliveries and kit grids depend on the text boxes.
        FillLoaner()
        FillLoanerDeli()
        FillWorkorderDet()
        FillDeliRep()
        FillLoanKit()
        FillRec()
        FillUsedWhere()
        ' Runs last, so the save button stays disabled even after all the fill calls.
        SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        blnGetRecht("LoanerR")
        ' Without the LoanerRW right the user can view but not save. Print Label checks the same
        ' right before it saves.
        If Not blnGetRecht("LoanerRW") Then
            btnSpeichern.Enabled = False
        End If
    End Sub
    Public Sub FillCbos()
        Dim mySQL As String
        mySQL = "Select ID,Vendor_n from T_Vendor order by 2"
        cboVend.DataSource = GetDataSet(mySQL).Tables(0)
        cboVend.DisplayMember = "Vendor_n"
        cboVend.ValueMember = "ID"
        ' Preselects the vendor with ID 356 for new records. Load can replace this with the stored
        ' value afterwards, because FillForm runs later.
        cboVend.SelectedValue = 356
    End Sub
    Public Sub FillLoaner()
        Dim strSql As String
        ' Loan_Time subtracts the delivery date from the return date and casts to Int, giving
        ' days. For example, delivery on the 1st and return on the 11th gives 10. Rows come only
        ' from XL order details whose Loan_n matches this loan's number.
        strSql = "SELECT T_ORDER.ID,T_ORDER_DET_XL.Return_d,T_ORDER_DET_XL.Delivery_d,'XL' as Type,Cast(T_ORDER_DET_XL.Return_d - T_ORDER_DET_XL.Delivery_d as Int) as Loan_Time,T_ORDER_DET_XL.USReturn_d,T_ORDER.Order_n,T_ORDER_DET_XL.Activity,T_MACHINE.Machine_n,T_ORDER_DET_XL.SN,T_ORDER_DET_XL.Part_n,T_ORDER_DET_XL.Comment,'?' as Company," + _
        "T_MACHINE.System,T_ORDER_DET_XL.Price,T_ORDER_DET_XL.Price_type,T_WAREHOUSE_LOAN.Loan_n FROM T_ORDER_DET_XL INNER JOIN T_ORDER ON (T_ORDER_DET_XL.Orde_ID = T_ORDER.ID) INNER JOIN T_WAREHOUSE_LOAN ON (T_ORDER_DET_XL.Loan_n = T_WAREHOUSE_LOAN.Loan_n) INNER JOIN T_MACHINE ON (T_ORDER.Mach_ID = T_MACHINE.ID) WHERE T_Warehouse_Loan.ID = " & intID & " ORDER BY T_ORDER_DET_XL.Delivery_d DESC"
        FillGrid(strSql, grdLoaner)
        ' Width indexes follow the SELECT list order. Column 0 (the order ID) and column 12 (the
        ' '?' Company placeholder) are hidden with width 0, so reordering the SELECT means
        ' updating these indexes.
        grdLoaner.TableStyles(0).GridColumnStyles(0).Width = 0
        grdLoaner.TableStyles(0).GridColumnStyles(1).Width = 70
        grdLoaner.TableStyles(0).GridColumnStyles(2).Width = 70
        grdLoaner.TableStyles(0).GridColumnStyles(3).Width = 30
        grdLoaner.TableStyles(0).GridColumnStyles(4).Width = 70
        grdLoaner.TableStyles(0).GridColumnStyles(5).Width = 70
        grdLoaner.TableStyles(0).GridColumnStyles(6).Width = 100
        grdLoaner.TableStyles(0).GridColumnStyles(7).Width = 30
        grdLoaner.TableStyles(0).GridColumnStyles(8).Width = 100
        grdLoaner.TableStyles(0).GridColumnStyles(9).Width = 100
        grdLoaner.TableStyles(0).GridColumnStyles(10).Width = 100
        grdLoaner.TableStyles(0).GridColumnStyles(11).Width = 150
        grdLoaner.TableStyles(0).GridColumnStyles(12).Width = 0
        grdLoaner.TableStyles(0).GridColumnStyles(13).Width = 100
        grdLoaner.TableStyles(0).GridColumnStyles(14).Width = 80
        grdLoaner.TableStyles(0).GridColumnStyles(15).Width = 50
        grdLoaner.TableStyles(0).GridColumnStyles(16).Width = 100
    End Sub
    Public Sub FillLoanerDeli()
        Dim strSql As String
        ' Filtered by the part number text, not by intID. This lists delivery lines for every loan
        ' of the same part, and it works before the record is saved.
        strSql = "SELECT T_DELI.ID,T_DELI_XL_DET.Part_n,T_DELI_XL_DET.Loan_n,T_DELI_XL_DET.ItemDesc,T_DELI.Machine_n,T_DELI.Deli_n,T_DELI.Ref_type,T_DELI.Ref_n,T_DELI.Activity,T_DELI.Date_d,T_DELI.Freighter " + _
        "FROM T_DELI_XL_DET INNER JOIN T_DELI ON (T_DELI_XL_DET.DELI_ID = T_DELI.ID) WHERE T_DELI_XL_DET.Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "' ORDER BY T_DELI.Date_d DESC"
        FillGrid(strSql, grdLoanerDeli)
        ' Column 0, the delivery ID, is hidden. The remaining widths follow the SELECT order:
        ' Part_n, Loan_n, ItemDesc, and so on.
        grdLoanerDeli.TableStyles(0).GridColumnStyles(0).Width = 0
        grdLoanerDeli.TableStyles(0).GridColumnStyles(1).Width = 70
        grdLoanerDeli.TableStyles(0).GridColumnStyles(2).Width = 70
        grdLoanerDeli.TableStyles(0).GridColumnStyles(3).Width = 150
        grdLoanerDeli.TableStyles(0).GridColumnStyles(4).Width = 80
        grdLoanerDeli.TableStyles(0).GridColumnStyles(5).Width = 60
        grdLoanerDeli.TableStyles(0).GridColumnStyles(6).Width = 50
        grdLoanerDeli.TableStyles(0).GridColumnStyles(7).Width = 150
        grdLoanerDeli.TableStyles(0).GridColumnStyles(8).Width = 50
        grdLoanerDeli.TableStyles(0).GridColumnStyles(9).Width = 70
        grdLoanerDeli.TableStyles(0).GridColumnStyles(10).Width = 100
    End Sub
    Public Sub FillWorkorderDet()
        Dim strSql As String
        ' Repair_Times is days from datein_d to dateout_d, cast to Int. Work orders are matched
        ' through the loan's Part_ID, so repairs of any unit with that part appear, not only this
        ' loan's serial number.
        strSql = "SELECT T_ORDER.ID,T_ORDER_DET_WORK.Problem,T_ORDER_DET_WORK.Solution,T_ORDER_DET_WORK.SN,Cast(T_ORDER_DET_WORK.dateout_d - T_ORDER_DET_WORK.datein_d as Int) as Repair_Times,T_ORDER.Order_type,T_ORDER.Order_n," + _
        "T_ORDER_DET_WORK.Activity,T_ORDER_DET_WORK.OEM_in_d,T_ORDER_DET_WORK.OEM_out_d,T_ORDER_DET_WORK.fromCust_d,T_ORDER_DET_WORK.ItemDesc,T_ORDER_DET_WORK.OEM_Repair,T_ORDER_DET_WORK.toCust_d,T_PART.Part_n," + _
        "T_ORDER_DET_WORK.OEM_Ref,T_ORDER_DET_WORK.Po_n,T_ORDER_DET_WORK.Status FROM T_ORDER_DET_WORK LEFT JOIN T_PART ON (T_ORDER_DET_WORK.Part_ID = T_PART.ID) INNER JOIN T_ORDER ON (T_ORDER_DET_WORK.Orde_ID = T_ORDER.ID) INNER JOIN T_WAREHOUSE_LOAN ON (T_WAREHOUSE_LOAN.Part_ID = T_ORDER_DET_WORK.Part_ID)WHERE T_WAREHOUSE_LOAN.ID =" & intID & " Order by T_ORDER_DET_WORK.fromCust_d desc"
        FillGrid(strSql, grdWorkorderDet)
        ' Column 0, the order ID, is hidden. Index 4 is Repair_Times and index 14 is Part_n from
        ' the left-joined T_PART.
        grdWorkorderDet.TableStyles(0).GridColumnStyles(0).Width = 0
        grdWorkorderDet.TableStyles(0).GridColumnStyles(1).Width = 100
        grdWorkorderDet.TableStyles(0).GridColumnStyles(2).Width = 150
        grdWorkorderDet.TableStyles(0).GridColumnStyles(3).Width = 100
        grdWorkorderDet.TableStyles(0).GridColumnStyles(4).Width = 70
        grdWorkorderDet.TableStyles(0).GridColumnStyles(5).Width = 30
        grdWorkorderDet.TableStyles(0).GridColumnStyles(6).Width = 100
        grdWorkorderDet.TableStyles(0).GridColumnStyles(7).Width = 30
        grdWorkorderDet.TableStyles(0).GridColumnStyles(8).Width = 70
        grdWorkorderDet.TableStyles(0).GridColumnStyles(9).Width = 70
        grdWorkorderDet.TableStyles(0).GridColumnStyles(10).Width = 70
        grdWorkorderDet.TableStyles(0).GridColumnStyles(11).Width = 150
        grdWorkorderDet.TableStyles(0).GridColumnStyles(12).Width = 50
        grdWorkorderDet.TableStyles(0).GridColumnStyles(13).Width = 70
        grdWorkorderDet.TableStyles(0).GridColumnStyles(14).Width = 70
        grdWorkorderDet.TableStyles(0).GridColumnStyles(15).Width = 100
        grdWorkorderDet.TableStyles(0).GridColumnStyles(16).Width = 100
        grdWorkorderDet.TableStyles(0).GridColumnStyles(17).Width = 50
    End Sub
    Public Sub FillDeliRep()
        Dim strSql As String
        ' Repair delivery lines are linked by Item_n equal to the loan number, so renaming Loan_n
        ' without saving leaves this grid on the stored number.
        strSql = "SELECT T_DELI.ID,T_DELI_REP_DET.Item_n,T_DELI_REP_DET.Part_n,T_DELI_REP_DET.Rec,T_DELI_REP_DET.ItemDesc,T_DELI_REP_DET.Problem,T_DELI.Machine_n,T_DELI_REP_DET.Ref_Type," + _
        "T_DELI_REP_DET.Ref_n,T_DELI_REP_DET.Activity,T_DELI_REP_DET.Qty,T_DELI_REP_DET.SN,T_DELI.RMA_n,T_DELI.PO_Ref,T_DELI.ShipAdress,T_DELI.Date_d,T_DELI_REP_DET.Custtarif_n FROM T_DELI_REP_DET INNER JOIN T_DELI ON (T_DELI_REP_DET.Deli_ID = T_DELI.ID) " + _
        "INNER JOIN T_WAREHOUSE_LOAN ON (T_DELI_REP_DET.Item_n = T_WAREHOUSE_LOAN.Loan_n) WHERE T_WAREHOUSE_LOAN.ID = " & intID & " ORDER BY T_DELI.Date_d DESC"
        FillGrid(strSql, grdDeliRep)
        ' Column 0, the delivery ID, is hidden. Index 16 is the customs tariff number, the last
        ' column selected.
        grdDeliRep.TableStyles(0).GridColumnStyles(0).Width = 0
        grdDeliRep.TableStyles(0).GridColumnStyles(1).Width = 100
        grdDeliRep.TableStyles(0).GridColumnStyles(2).Width = 80
        grdDeliRep.TableStyles(0).GridColumnStyles(3).Width = 50
        grdDeliRep.TableStyles(0).GridColumnStyles(4).Width = 150
        grdDeliRep.TableStyles(0).GridColumnStyles(5).Width = 150
        grdDeliRep.TableStyles(0).GridColumnStyles(6).Width = 100
        grdDeliRep.TableStyles(0).GridColumnStyles(7).Width = 30
        grdDeliRep.TableStyles(0).GridColumnStyles(8).Width = 100
        grdDeliRep.TableStyles(0).GridColumnStyles(9).Width = 30
        grdDeliRep.TableStyles(0).GridColumnStyles(10).Width = 30
        grdDeliRep.TableStyles(0).GridColumnStyles(11).Width = 70
        grdDeliRep.TableStyles(0).GridColumnStyles(12).Width = 70
        grdDeliRep.TableStyles(0).GridColumnStyles(13).Width = 100
        grdDeliRep.TableStyles(0).GridColumnStyles(14).Width = 150
        grdDeliRep.TableStyles(0).GridColumnStyles(15).Width = 70
        grdDeliRep.TableStyles(0).GridColumnStyles(16).Width = 70
    End Sub
    Public Sub FillLoanKit()
        Dim strSql As String
        ' Both conditions must hold: the warehouse ID from intWarehID and a warehouse name equal
        ' to the current loan text. If the loan number is edited, the grid is empty until
        ' intWarehID is looked up again.
        strSql = "SELECT T_WAREHOUSE_PART.ID,T_PART.Part_n,T_PART.ItemDesc,T_WAREHOUSE_PART.Qty,T_WAREHOUSE_PART.Bin,T_WAREHOUSE_PART.Min,T_WAREHOUSE_PART.Max,T_WAREHOUSE_PART.Comment,T_WAREHOUSE.Description FROM T_WAREHOUSE_PART INNER JOIN T_WAREHOUSE ON (T_WAREHOUSE_PART.Wrhs_ID = T_WAREHOUSE.ID) " + _
        "INNER JOIN T_PART ON (T_WAREHOUSE_PART.Part_ID = T_PART.ID) WHERE T_WAREHOUSE_PART.Wrhs_ID = " & intWarehID & " and T_WAREHOUSE.Warehouse = '" & Replace(txtLOAN_n.Text, "'", "''") & "' ORDER BY T_PART.Part_n"
        FillGrid(strSql, grdLoanKit)
        ' Column 0, the warehouse-part ID, is hidden. Column 2, the item description, gets the
        ' widest width at 250.
        grdLoanKit.TableStyles(0).GridColumnStyles(0).Width = 0
        grdLoanKit.TableStyles(0).GridColumnStyles(1).Width = 80
        grdLoanKit.TableStyles(0).GridColumnStyles(2).Width = 250
        grdLoanKit.TableStyles(0).GridColumnStyles(3).Width = 30
        grdLoanKit.TableStyles(0).GridColumnStyles(4).Width = 80
        grdLoanKit.TableStyles(0).GridColumnStyles(5).Width = 30
        grdLoanKit.TableStyles(0).GridColumnStyles(6).Width = 30
        grdLoanKit.TableStyles(0).GridColumnStyles(7).Width = 92
        grdLoanKit.TableStyles(0).GridColumnStyles(8).Width = 80
    End Sub
    Public Sub FillRec()
        Dim strSql As String

        ' T_ORDER and T_Machine are left-joined, so a receipt whose Purch_n matches no order still
        ' appears, with an empty machine. Ref_type, Activity and ItemDesc come from the loan row,
        ' not the receipt line.
        strSql = "Select T_REC.ID,T_REC_DET_XLREP.Part_n,T_REC_DET_XLREP.Bin,T_REC_DET_XLREP.SN,T_Warehouse_Loan.Ref_type,T_REC_DET_XLREP.Ref_n,T_Warehouse_Loan.Activity,T_Warehouse_Loan.ItemDesc,T_Machine.Machine_n,T_REC.Rec_d as [Receiving Date] " & _
        "FROM T_REC_DET_XLREP INNER JOIN T_REC ON (T_REC_DET_XLREP.Rec_ID = T_REC.ID) " & _
        "Left JOIN T_ORDER ON (T_REC.Purch_n = T_ORDER.Order_n) " & _
        "Left JOIN T_Machine ON (T_Machine.ID = T_ORDER.Mach_ID) " & _
        "INNER JOIN T_Warehouse_Loan ON (T_Warehouse_Loan.Loan_n = T_REC_DET_XLREP.Loan_n) " & _
        "Where T_Warehouse_Loan.ID = " & intID & " order by T_REC.rec_d desc "

        FillGrid(strSql, grdRec)
        ' Column 0, the receipt ID, is hidden. Column 9 is the aliased [Receiving Date].
        grdRec.TableStyles(0).GridColumnStyles(0).Width = 0
        grdRec.TableStyles(0).GridColumnStyles(1).Width = 100
        grdRec.TableStyles(0).GridColumnStyles(2).Width = 70
        grdRec.TableStyles(0).GridColumnStyles(3).Width = 100
        grdRec.TableStyles(0).GridColumnStyles(4).Width = 30
        grdRec.TableStyles(0).GridColumnStyles(5).Width = 100
        grdRec.TableStyles(0).GridColumnStyles(6).Width = 30
        grdRec.TableStyles(0).GridColumnStyles(7).Width = 150
        grdRec.TableStyles(0).GridColumnStyles(8).Width = 100
        grdRec.TableStyles(0).GridColumnStyles(9).Width = 100

    End Sub
    Public Sub FillUsedWhere()
        Dim strSql As String
        ' Lists machine configurations containing the loan's part, joined through Part_ID. QTY and
        ' WARR_Start_d are literal '?' placeholders.
        strSql = "SELECT T_MACHINE.ID,T_MACHINE.Machine_n,T_MACHINE.System,T_PART.Part_n,T_MACHINE_SYSTEMCONF.Level,'?' as QTY,T_PART.ItemDesc,T_MACHINE_SYSTEMCONF.SN,'?' as WARR_Start_d,T_MACHINE.WARR_END_d,T_MACHINE.ContractStart_d,T_MACHINE.ContractEnd_d,T_MACHINE_SYSTEMCONF.Comment FROM T_MACHINE_SYSTEMCONF " + _
        "INNER JOIN T_MACHINE ON (T_MACHINE_SYSTEMCONF.Mach_ID = T_MACHINE.ID) INNER JOIN T_PART ON (T_MACHINE_SYSTEMCONF.Part_ID = T_PART.ID) INNER JOIN T_WAREHOUSE_LOAN ON (T_MACHINE_SYSTEMCONF.Part_ID = T_WAREHOUSE_LOAN.Part_ID) WHERE T_WAREHOUSE_LOAN.ID = " & intID
        FillGrid(strSql, grdUsedWhere)
        ' Columns 0 (machine ID), 5 ('?' QTY) and 8 ('?' WARR_Start_d) have width 0, so only real
        ' data is visible.
        grdUsedWhere.TableStyles(0).GridColumnStyles(0).Width = 0
        grdUsedWhere.TableStyles(0).GridColumnStyles(1).Width = 100
        grdUsedWhere.TableStyles(0).GridColumnStyles(2).Width = 150
        grdUsedWhere.TableStyles(0).GridColumnStyles(3).Width = 100
        grdUsedWhere.TableStyles(0).GridColumnStyles(4).Width = 40
        grdUsedWhere.TableStyles(0).GridColumnStyles(5).Width = 0
        grdUsedWhere.TableStyles(0).GridColumnStyles(6).Width = 150
        grdUsedWhere.TableStyles(0).GridColumnStyles(7).Width = 100
        grdUsedWhere.TableStyles(0).GridColumnStyles(8).Width = 0
        grdUsedWhere.TableStyles(0).GridColumnStyles(9).Width = 70
        grdUsedWhere.TableStyles(0).GridColumnStyles(10).Width = 70
        grdUsedWhere.TableStyles(0).GridColumnStyles(11).Width = 70
        grdUsedWhere.TableStyles(0).GridColumnStyles(12).Width = 150
    End Sub
    Private Sub grdRec_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdRec.Paint
        ' On every repaint the current row is selected as a whole, which highlights the full row.
        ' The row-count check skips empty grids, where there is no current row to select. The
        ' other grids' Paint handlers below do the same.
        If grdRec.VisibleRowCount > 0 Then
            grdRec.Select(grdRec.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdLoaner_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdLoaner.Paint
        If grdLoaner.VisibleRowCount > 0 Then
            grdLoaner.Select(grdLoaner.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdLoanerDeli_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdLoanerDeli.Paint
        If grdLoanerDeli.VisibleRowCount > 0 Then
            grdLoanerDeli.Select(grdLoanerDeli.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdWorkorderDet_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdWorkorderDet.Paint
        If grdWorkorderDet.VisibleRowCount > 0 Then
            grdWorkorderDet.Select(grdWorkorderDet.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdDeliRep_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDeliRep.Paint
        If grdDeliRep.VisibleRowCount > 0 Then
            grdDeliRep.Select(grdDeliRep.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdLoanKit_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdLoanKit.Paint
        If grdLoanKit.VisibleRowCount > 0 Then
            grdLoanKit.Select(grdLoanKit.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdUsedWhere_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdUsedWhere.Paint
        If grdUsedWhere.VisibleRowCount > 0 Then
            grdUsedWhere.Select(grdUsedWhere.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' FillLoans runs only after a successful save. Any exception from it, including one from
        ' frmListe being Nothing, is swallowed so the save still counts as done.
        If SaveData() Then
            Try
                frmListe.FillLoans()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        ' Closes without saving. Edits not yet written by SaveData are discarded.
        Me.Close()
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        ' The search form is shown modally and disposed afterwards. Modal forms are not disposed
        ' when they close, so the grid can still be read after ShowDialog returns.
        Dim oFrm As New frmPartSuchenklein
        If oFrm.ShowDialog = DialogResult.OK Then
            ' The search grid's columns are ID, Part_n and description, in that order.
            intPartID = oFrm.grdListe(oFrm.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = oFrm.grdListe(oFrm.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = oFrm.grdListe(oFrm.grdListe.CurrentRowIndex, 2)
        End If
        ' Runs whether or not a part was chosen.
        oFrm.Dispose()
    End Sub

    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick
        ' Opens the part form as a child of the same MDI parent. For a new loan with no part
        ' chosen yet, intPartID is 0.
        Dim oFrm As New frmPart
        oFrm.MdiParent = Me.MdiParent
        oFrm.intID = intPartID
        oFrm.Show()
    End Sub

    Private Sub txtLOAN_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLOAN_n.Validating
        ' Each time the loan field is validated, the kit warehouse is looked up again by the new
        ' text and the kit grid is refilled. e.Cancel is never set, so focus always moves on.
        intWarehID = GetWert("SELECT ID FROM T_Warehouse where T_Warehouse.Warehouse = '" & Replace(txtLOAN_n.Text, "'", "''") & "'")
        FillLoanKit()
    End Sub

    Private Sub btnPrintLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintLabel.Click
        Dim strSQL1, strSQL2 As String

        ' Saving first, when the user has the LoanerRW right, makes the label print from the
        ' stored row and gives a new record an intID to query.
        If blnGetRecht("LoanerRW") AndAlso Not SaveData() Then Exit Sub

        ' Both queries select the same single loan row. Master and detail are joined on ID, so the
        ' label sees one record with Part_n added.
        strSQL1 = "Select T_Warehouse_Loan.*,Part_n from T_Warehouse_Loan Inner Join T_Part on (T_Warehouse_Loan.Part_ID = T_Part.ID) where T_Warehouse_Loan.ID=" & intID
        strSQL2 = "Select T_Warehouse_Loan.*,Part_n from T_Warehouse_Loan Inner Join T_Part on (T_Warehouse_Loan.Part_ID = T_Part.ID) where T_Warehouse_Loan.ID=" & intID

        llaReport.SetDataBinding(GetDataSetMasterDetail(strSQL1, strSQL2, "ID", "ID"), "Master")
        ' The label layout file is read from the application folder. The ListLabel settings below
        ' skip the file and options dialogs and send output to preview.
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\LoanerLabel.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            ' Holding Ctrl alone opens the layout designer instead of printing. Ctrl combined with
            ' another modifier does not equal Keys.Control, so it prints.
            If Me.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            ' Designer and print errors are shown to the user rather than passed up.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnLoan_n_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoan_n.Click
        ' Reuses the part-number dialog with its title and label changed to ask for a loan number.
        ' The current number is passed in as the starting text.
        Dim oFrm As New frmPartNo
        oFrm.txtPart_n.Text = txtLOAN_n.Text
        oFrm.Text = "Change Loan_n"
        oFrm.lblPart_n.Text = "Loan_n"
        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the text box changes here. Setting Text does not raise Validating, so
            ' intWarehID and the kit grid keep their old values until the field is validated, and
            ' the database changes only on save.
            txtLOAN_n.Text = oFrm.txtPart_n.Text
        End If
        oFrm.Dispose()
    End Sub
End Class
