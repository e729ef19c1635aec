' Saves one order record and fills the order form's grids and lookup lists. SaveData checks the
' required fields, then builds either an UPDATE or an INSERT on T_Order, depending on whether
' intID is zero, and finally copies the open-issue text onto the machine row. The Fill methods
' each load rows for the current intID through FillGrid and then size the grid columns by index.
' That makes the column order in each SELECT and the width assignments that follow it one
' contract. SetBenutzerrechte and blnHelpDesk decide which buttons stay enabled, and blnHelpDesk
' also skips several grid fills.
Imports System.Data.SqlClient
Imports BriteVan.clsMehrfachauswahlcbo
Partial Public Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both date boxes hand their CancelEventArgs to blnDate, so the check on leaving the field
    ''' happens there. The texts it accepts are the ones SaveData later writes to Termin_d and
    ''' Datein_d.
    ''' </summary>
    Private Sub txtTermin_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTermin_d.Validating
        blnDate(txtTermin_d, e)
    End Sub
    Private Sub txtDatein_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDatein_d.Validating
        blnDate(txtDatein_d, e)
    End Sub

    ''' <summary>
    ''' Returns True only when ExecuteSQL reports success for both the order write and the machine
    ''' update. Each validation exit leaves the Boolean result at its default False after showing a
    ''' message, so callers can treat False as "not saved".
    ''' </summary>
    Function SaveData() As Boolean
        Dim strSQL As String

        If txtOrder_n.Text = "" Then
            MsgBox("Please insert Order_n")
            Exit Function
        End If
        ' The check rejects zero and negative IDs alike, so from here on intMachID is at least 1,
        ' which the T_Machine update at the end relies on.
        If intMachID < 1 Then
            MsgBox("Please select Machine")
            Exit Function
        End If
        ' This applies only to activity PA and reads SelectedValue, the GShort code bound in
        ' FillCbos. VB's And evaluates both sides, which does no harm here because neither side
        ' has side effects.
        If cboActivity.SelectedValue = "PA" And txtSONumber.Text = "" Then
            MsgBox("Please insert a PO Number.")
            Exit Function
        End If

        ' intID tells the two cases apart: zero means the form holds a new order, so it is
        ' inserted; any other value updates the row with that ID.
        If intID <> 0 Then
            If intMachID = 0 Then intMachID = GetWert("select Mach_ID from T_Order where ID = " & intID)
            ' Every value goes through TxtToDB, IDToDB or NumToDB, whose results are concatenated
            ' straight into the statement text. The SET list is matched by column name, so its
            ' order does not matter, unlike the INSERT below.
            strSQL = "Update T_Order set "
            strSQL = strSQL & "Order_n=" & TxtToDB(txtOrder_n.Text) & ", "
            strSQL = strSQL & "Mach_ID=" & IDToDB(intMachID) & ", "
            strSQL = strSQL & "Adre_ID=" & IDToDB(intAdreID) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Order_type=" & TxtToDB(cboOrder_type.Text) & ", "
            strSQL = strSQL & "Quote_n=" & TxtToDB(txtQuote_n.Text) & ", "
            strSQL = strSQL & "Contact=" & TxtToDB(cboContact.Text) & ", "
            strSQL = strSQL & "Respeng=" & TxtToDB(cboRespeng.Text) & ", "
            strSQL = strSQL & "Repsale=" & TxtToDB(cboRepsale.Text) & ", "
            strSQL = strSQL & "PO=" & TxtToDB(txtPO.Text) & ", "
            strSQL = strSQL & "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & "Termin_d=" & TxtToDB(txtTermin_d.Text) & ", "
            strSQL = strSQL & "Datein_d=" & TxtToDB(txtDatein_d.Text) & ", "
            ' PRIORITY and SYSTEM are taken from SelectedValue, not Text. For cboPriority both
            ' DisplayMember and ValueMember are GShort, so the stored value is the short code that
            ' is shown.
            strSQL = strSQL & "PRIORITY=" & TxtToDB(cboPriority.SelectedValue) & ", "
            strSQL = strSQL & "Currency=" & TxtToDB(cboCurrency.Text) & ", "
            strSQL = strSQL & "ExRate=" & NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & "DeliTime=" & TxtToDB(txtDeliTime.Text) & ", "
            strSQL = strSQL & "Shipping=" & TxtToDB(cboShipping.Text) & ", "
            strSQL = strSQL & "Prices=" & TxtToDB(cboPrices.Text) & ", "
            strSQL = strSQL & "Payment=" & TxtToDB(cboPayment.Text) & ", "
            strSQL = strSQL & "Warranty=" & TxtToDB(cboWarranty.Text) & ", "
            strSQL = strSQL & "Validity=" & TxtToDB(cboValidity.Text) & ", "
            strSQL = strSQL & "STATUS=" & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & "DT=" & NumToDB(txtDT.Text) & ", "
            strSQL = strSQL & "Others=" & TxtToDB(txtothers.Text) & ", "
            strSQL = strSQL & "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & "VAT_Num=" & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & "Discount=" & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & "ProdLine=" & TxtToDB(cboProdLine.Text) & ", "
            ' The OrderAdress column is filled from the txtMach box, not from a box of the same
            ' name.
            strSQL = strSQL & "OrderAdress=" & TxtToDB(txtMach.Text) & ", "
            strSQL = strSQL & "SONumber=" & TxtToDB(txtSONumber.Text) & ", "
            strSQL = strSQL & "SalesDok=" & TxtToDB(txtSalesDok.Text) & ", "
            strSQL = strSQL & "OpenIssue=" & TxtToDB(txtOpenIssue.Text) & ", "
            strSQL = strSQL & "ReportRemark=" & TxtToDB(txtReportRemark.Text) & ", "
            strSQL = strSQL & "LeitwegID=" & TxtToDB(txtLeitwegID.Text) & ", "
            ' This is the last assignment, so it ends with a space instead of a comma before the
            ' where clause. Adding a column after it means moving that comma.
            strSQL = strSQL & "SYSTEM=" & TxtToDB(cboSystem.SelectedValue) & " "
            strSQL = strSQL & "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)
        Else
            ' The 37 names in this column list pair with the 37 value lines below strictly by
            ' position. Inserting or removing a column means changing both in the same place, or
            ' every later value shifts into the wrong column.
            strSQL = "insert into T_Order ( Order_n,Mach_ID,Adre_ID,Activity,Order_type,Quote_n,Contact,Respeng,Repsale,PO,Problem,Termin_d,Datein_d,PRIORITY,Currency,ExRate,DeliTime,Shipping,Prices,Payment,Warranty,Validity,STATUS,DT,Others,Print_Rem,VAT_Num,Tax,Discount,ProdLine,OrderAdress,SONumber,SalesDok,OpenIssue,ReportRemark,LeitwegID,SYSTEM) values("
            strSQL = strSQL & TxtToDB(txtOrder_n.Text) & ", "
            strSQL = strSQL & IDToDB(intMachID) & ", "
            strSQL = strSQL & IDToDB(intAdreID) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & TxtToDB(cboOrder_type.Text) & ", "
            strSQL = strSQL & TxtToDB(txtQuote_n.Text) & ", "
            strSQL = strSQL & TxtToDB(cboContact.Text) & ", "
            strSQL = strSQL & TxtToDB(cboRespeng.Text) & ", "
            strSQL = strSQL & TxtToDB(cboRepsale.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPO.Text) & ", "
            strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtTermin_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDatein_d.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPriority.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(cboCurrency.Text) & ", "
            strSQL = strSQL & NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDeliTime.Text) & ", "
            strSQL = strSQL & TxtToDB(cboShipping.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPrices.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPayment.Text) & ", "
            strSQL = strSQL & TxtToDB(cboWarranty.Text) & ", "
            strSQL = strSQL & TxtToDB(cboValidity.Text) & ", "
            strSQL = strSQL & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & NumToDB(txtDT.Text) & ", "
            strSQL = strSQL & TxtToDB(txtothers.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & TxtToDB(cboProdLine.Text) & ", "
            strSQL = strSQL & TxtToDB(txtMach.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSONumber.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSalesDok.Text) & ", "
            strSQL = strSQL & TxtToDB(txtOpenIssue.Text) & ", "
            strSQL = strSQL & TxtToDB(txtReportRemark.Text) & ", "
            strSQL = strSQL & TxtToDB(txtLeitwegID.Text) & ", "
            ' The closing parenthesis ends the value list; the SYSTEM value must stay last to
            ' match the column list.
            strSQL = strSQL & TxtToDB(cboSystem.SelectedValue) & ") "
            SaveData = ExecuteSQL(strSQL, 30)
            If SaveData Then
                ' Reads the last identity value issued in this session, the one of this insert. From
                ' here on intID is nonzero, so the next SaveData call takes the update branch instead
                ' of inserting again.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If

        ' Runs after either branch, so new and updated orders alike copy their OpenIssue text onto
        ' the machine row given by intMachID.
        strSQL = "Update T_Machine set "
        strSQL = strSQL & "OpenIssue=" & TxtToDB(txtOpenIssue.Text) & " "
        strSQL = strSQL & "where ID= " & intMachID
        ' VB's And does not short-circuit, so the machine update runs even when the order write
        ' failed. For example, a failed insert gives False And True, which is False, yet T_Machine
        ' has already been changed and intID is still 0.
        SaveData = SaveData And ExecuteSQL(strSQL, 30)

    End Function

    ''' <summary>
    ''' Grants nothing. Without the OrderRW right it disables the editing buttons; with it, they
    ''' keep whatever state they already had.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        Dim blnRW As Boolean

        blnGetRecht("OrderR")   'User has access: OrderR
        ' Only this result decides the block below. A user without OrderRW loses every editing,
        ' printing and detail-edit button listed there.
        blnRW = blnGetRecht("OrderRW")  'User has Read and Wright access: OrderRW

        If blnRW = False Then
            btnInvoice.Enabled = False
            btnAck.Enabled = False
            btnCreditNote.Enabled = False
            btnMachine.Enabled = False
            btnPrintLabel.Enabled = False
            btnSalesDok.Enabled = False
            btnDupl.Enabled = False
            btnSpeichern.Enabled = False
            btnDeli.Enabled = False
            btnPurchaseParts.Enabled = False
            btnOrdNeu.Enabled = False
            btnOrdBearbeiten.Enabled = False
            btnOrdLoeschen.Enabled = False
            btnChangeAllQuantity.Enabled = False
            btnDeliXL.Enabled = False
            btnPurchasePartsXL.Enabled = False
            btnFromCust.Enabled = False
            btnXLNeu.Enabled = False
            btnXLBearbeiten.Enabled = False
            btnXLLoeschen.Enabled = False
            btnWOrdNeu.Enabled = False
            ' A user who lacks OrderRW but holds WOrderR keeps btnWOrdBearbeiten, while new and
            ' delete for work orders stay disabled.
            If blnGetRecht("WOrderR") = False Then
                btnWOrdBearbeiten.Enabled = False
            End If

            btnWOrdLoeschen.Enabled = False
            btnDiemNeu.Enabled = False
            btnDiemBearbeiten.Enabled = False
            btnDiemLoeschen.Enabled = False
            btnTranferToOrder.Enabled = False
        End If

        ' This runs after the rights block on purpose: help-desk users get save and machine back
        ' even when OrderRW disabled them above.
        If blnHelpDesk = True Then
            btnSpeichern.Enabled = True
            btnMachine.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Skipped entirely for help-desk users, so grdListe and txtSumme keep their previous content
    ''' in that case.
    ''' </summary>
    Public Sub FillOrderDet()

        Dim strSQL1 As String

        If blnHelpDesk = False Then
            ' Price in FC divides the stored price by the order's ExRate, so that rate must be
            ' nonzero for the query to run.
            strSQL1 = "Select T_Order_Det.ID,T_Order_Det.Pos,T_Part.Part_n,T_Order_Det.ItemDesc,T_Order_Det.Activity,T_Order_Det.QtyOrder,T_Order_Det.QtyShipTot as Ship,T_Order_Det.QtyInvoiceTot as Inv,T_Order_Det.QtyBackTot as Back,T_Order_Det.Price_type as PT,T_Order_Det.Price as [Price in €],T_Order_Det.Price/T_Order.ExRate as [Price in FC],T_Order_Det.Book,Purch_d,T_Order_Det.Comment "
            strSQL1 = strSQL1 & "from T_Order_Det inner join T_Part on T_Part.ID=T_Order_Det.Part_ID "
            strSQL1 = strSQL1 & "inner join T_Order on T_Order.ID=T_Order_Det.Orde_ID "
            ' strSQL1 is kept without ORDER BY because it is reused as the derived table Liste in
            ' the total below, where SQL Server rejects ORDER BY without TOP. The total sums
            ' (QtyOrder minus Back) times the price in euro. For example, 10 ordered, 2 back and
            ' 5.00 each give 40.00; a sum of 1234.5 is shown as 1,234.50.
            strSQL1 = strSQL1 & "where Orde_ID=" & intID

            FillGrid(strSQL1 & " order by Pos", grdListe)
            ' Indexes follow the SELECT order. Width 0 hides the ID column, and 1 to 12 are Pos
            ' through Book, so Purch_d and Comment keep the grid's default width.
            grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
            grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
            grdListe.TableStyles(0).GridColumnStyles(2).Width = 80
            grdListe.TableStyles(0).GridColumnStyles(3).Width = 200
            grdListe.TableStyles(0).GridColumnStyles(4).Width = 30
            grdListe.TableStyles(0).GridColumnStyles(5).Width = 50
            grdListe.TableStyles(0).GridColumnStyles(6).Width = 30
            grdListe.TableStyles(0).GridColumnStyles(7).Width = 30
            grdListe.TableStyles(0).GridColumnStyles(8).Width = 30
            grdListe.TableStyles(0).GridColumnStyles(9).Width = 30
            grdListe.TableStyles(0).GridColumnStyles(10).Width = 70
            grdListe.TableStyles(0).GridColumnStyles(11).Width = 70
            grdListe.TableStyles(0).GridColumnStyles(12).Width = 30

            'Value sum
            txtSumme.Text = Format(mvn(GetWert("Select sum((Liste.QtyOrder-Liste.Back)*Liste.[Price in €]) from (" & strSQL1 & ") Liste")), "#,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Loaner lines use a left join, so lines whose Loan_n has no T_Warehouse_Loan row still
    ''' appear, with empty warehouse columns. Like the other fills, it does nothing for help-desk
    ''' users.
    ''' </summary>
    Public Sub FillLoanerDet()
        Dim strSQL1 As String

        If blnHelpDesk = False Then
            strSQL1 = "Select T_Order_Det_XL.ID,T_Order_Det_XL.Loan_n,T_Order_Det_XL.SN,T_Order_Det_XL.ItemDesc,T_Order_Det_XL.Activity,T_Order_Det_XL.Price_type as PT,T_Order_Det_XL.Price,T_Order_Det_XL.Comment,Place,Delivery_d as Del, Return_d as Ret,Purch_d as Purch "
            strSQL1 = strSQL1 & "from T_Order_Det_XL left join T_Warehouse_Loan on T_Order_Det_XL.Loan_n=T_Warehouse_Loan.Loan_n "
            ' ORDER BY can go straight into strSQL1 here because, unlike the order-detail query,
            ' it is not reused as a subquery.
            strSQL1 = strSQL1 & "where Orde_ID=" & intID & " order by T_Order_Det_XL.Loan_n"
            FillGrid(strSQL1, grdLoaner)
            ' Column 0 is the hidden ID. Widths run through column 10 (Del, Ret), so Purch keeps
            ' its default width.
            grdLoaner.TableStyles(0).GridColumnStyles(0).Width = 0
            grdLoaner.TableStyles(0).GridColumnStyles(1).Width = 100
            grdLoaner.TableStyles(0).GridColumnStyles(2).Width = 80
            grdLoaner.TableStyles(0).GridColumnStyles(3).Width = 200
            grdLoaner.TableStyles(0).GridColumnStyles(4).Width = 30
            grdLoaner.TableStyles(0).GridColumnStyles(5).Width = 30
            grdLoaner.TableStyles(0).GridColumnStyles(6).Width = 70
            grdLoaner.TableStyles(0).GridColumnStyles(7).Width = 80
            grdLoaner.TableStyles(0).GridColumnStyles(8).Width = 60
            grdLoaner.TableStyles(0).GridColumnStyles(9).Width = 70
            grdLoaner.TableStyles(0).GridColumnStyles(10).Width = 70
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other fills, this one is not gated by blnHelpDesk, so help-desk users also load
    ''' work orders.
    ''' </summary>
    Public Sub FillWorkOrderDet()
        Dim strSQL1 As String
        ' Order type A shows Sample_n instead of SN, in a different position. Both SELECTs have
        ' seven columns, so Copy Complete stays at index 7 either way.
        If mvs(cboOrder_type.SelectedValue) = "A" Then

            strSQL1 = "Select T_Order_Det_Work.ID,T_Part.Part_n,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.Activity,T_Sample.Sample_n,T_Order_Det_Work.Problem,T_Order_Det_Work.Status "
        Else
            strSQL1 = "Select T_Order_Det_Work.ID,T_Part.Part_n,T_Order_Det_Work.SN,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.Activity,T_Order_Det_Work.Problem,T_Order_Det_Work.Status "
        End If

        ' Copy Complete is checked when the COpen subquery has no row for the work order. The LEFT
        ' JOIN then leaves Anzahl NULL, NULL > 0 is not true, and the CASE gives 1. One or more
        ' unbooked hours or uncopied parts give Anzahl above 0, so the box is unchecked.
        strSQL1 = strSQL1 & ",cast((CASE WHEN COpen.Anzahl > 0 THEN 0 ELSE 1 END) as bit) as 'Copy Complete' "
        strSQL1 = strSQL1 & "from T_Order_Det_Work  "
        strSQL1 = strSQL1 & "left Join (Select T_Order_Det_Work.ID,count(T_Order_Det_Work.ID) as Anzahl "
        strSQL1 = strSQL1 & "from T_Order_Det_Work "
        ' Joining parts and hours to the same work order multiplies their rows, so Anzahl counts
        ' combinations rather than items. Only whether it is above 0 is used.
        strSQL1 = strSQL1 & "Left join T_Order_Det_WPart ON (T_Order_Det_Work.ID = T_Order_Det_WPart.Work_ID) "
        strSQL1 = strSQL1 & "Left join T_ProjektStunden ON (T_Order_Det_Work.ID = T_ProjektStunden.WOrd_ID) "
        strSQL1 = strSQL1 & "where ((T_ProjektStunden.Booked = 0) Or (T_Order_Det_WPart.CopiedToOrder = 0)) "
        strSQL1 = strSQL1 & "Group by T_Order_Det_Work.ID ) as COpen on (T_Order_Det_Work.ID  = COpen.ID) "
        strSQL1 = strSQL1 & "left join T_Sample on T_Sample.ID=T_Order_Det_Work.Samp_ID "
        ' The inner join drops work-order lines whose Part_ID has no T_Part row; the sample join
        ' above is a left join, so lines without a sample stay.
        strSQL1 = strSQL1 & "inner join T_Part on T_Part.ID=T_Order_Det_Work.Part_ID "
        strSQL1 = strSQL1 & "where Orde_ID=" & intID & " order by T_Part.Part_n"
        FillGrid(strSQL1, grdWorkord)
        grdWorkord.TableStyles(0).GridColumnStyles(0).Width = 0
        grdWorkord.TableStyles(0).GridColumnStyles(1).Width = 100
        ' The widths swap with the branch above. For type A, index 2 is ItemDesc, 3 is Activity
        ' and 4 is Sample_n; otherwise they are SN, ItemDesc and Activity. Keep both branches in
        ' step with their SELECTs.
        If mvs(cboOrder_type.SelectedValue) = "A" Then
            grdWorkord.TableStyles(0).GridColumnStyles(2).Width = 150
            grdWorkord.TableStyles(0).GridColumnStyles(3).Width = 30
            grdWorkord.TableStyles(0).GridColumnStyles(4).Width = 80
        Else
            grdWorkord.TableStyles(0).GridColumnStyles(2).Width = 80
            grdWorkord.TableStyles(0).GridColumnStyles(3).Width = 150
            grdWorkord.TableStyles(0).GridColumnStyles(4).Width = 30
        End If
        ' Problem, Status and Copy Complete sit at indexes 5, 6 and 7 in both layouts.
        grdWorkord.TableStyles(0).GridColumnStyles(5).Width = 250
        grdWorkord.TableStyles(0).GridColumnStyles(6).Width = 90
        grdWorkord.TableStyles(0).GridColumnStyles(7).Width = 90
    End Sub


    ''' <summary>
    ''' Loads the other-cost lines of the order. Copied turns CopiedToOrder into a bit column, and
    ''' Selected is a constant false bit, so every row starts unchecked.
    ''' </summary>
    Public Sub FillPerDiem()
        Dim strSQL1 As String

        If blnHelpDesk = False Then
            strSQL1 = "Select T_Order_Det_Other.ID,Pos,Part_n,T_Order_Det_Other.ItemDesc,T_Order_Det_Other.Activity,"
            strSQL1 = strSQL1 & "T_Order_Det_Other.Qty,T_Order_Det_Other.Price,T_Order_Det_Other.Date_d,cast(CopiedToOrder as bit) as Copied,cast(0 as bit) as Selected "
            strSQL1 = strSQL1 & "FROM T_Order_Det_Other "
            strSQL1 = strSQL1 & "INNER JOIN T_PART ON (T_Order_Det_Other.Part_ID = T_PART.ID) "
            ' Lines are ordered by position, and lines with the same position by date.
            strSQL1 = strSQL1 & "WHERE T_Order_Det_Other.Orde_ID =" & intID & " order by Pos,T_Order_Det_Other.Date_d"

            FillGrid(strSQL1, grdDiem)
            ' Only columns 0 to 6 get widths; Date_d, Copied and Selected keep the defaults.
            grdDiem.TableStyles(0).GridColumnStyles(0).Width = 0
            grdDiem.TableStyles(0).GridColumnStyles(1).Width = 30
            grdDiem.TableStyles(0).GridColumnStyles(2).Width = 100
            grdDiem.TableStyles(0).GridColumnStyles(3).Width = 150
            grdDiem.TableStyles(0).GridColumnStyles(4).Width = 50
            grdDiem.TableStyles(0).GridColumnStyles(5).Width = 30
            grdDiem.TableStyles(0).GridColumnStyles(6).Width = 80
        End If
    End Sub

    ''' <summary>
    ''' Each lookup binds to T_MasterData rows of one PrgType that have Aktiv = 1, so inactive
    ''' entries are never offered. DisplayMember and ValueMember name the same column, which is why
    ''' SaveData can read either Text or SelectedValue.
    ''' </summary>
    Public Sub FillCbos()


        ' Sorted by GLong, column 2, while GShort is the shown and stored value. The width entries
        ' at keys 0 and 1 pair with those two selected columns.
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        cboOrder_type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)

        cboProdLine.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='Ken5' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboProdLine.DisplayMember = "GLong"
        cboProdLine.ValueMember = "GLong"

        cboRespeng.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRespeng.DisplayMember = "GLong"
        cboRespeng.ValueMember = "GLong"

        ' The contact list reads the same UIng entries as the responsible-engineer list.
        cboContact.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboContact.DisplayMember = "GLong"
        cboContact.ValueMember = "GLong"

        cboRepsale.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='USal' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRepsale.DisplayMember = "GLong"
        cboRepsale.ValueMember = "GLong"

        ' Sorted by GShort, and the 250 width gives the long description room in the list.
        cboPriority.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='Prio' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPriority.DisplayMember = "GShort"
        cboPriority.ValueMember = "GShort"
        cboPriority.ColumnWidthCol.Add(0, 20)
        cboPriority.ColumnWidthCol.Add(1, 250)


        cboStatus.DataSource = GetDataSet("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='SOSt' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"


        cboShipping.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='Ship' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboShipping.DisplayMember = "GLong"
        cboShipping.ValueMember = "GLong"

        cboPrices.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='DelT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPrices.DisplayMember = "GLong"
        cboPrices.ValueMember = "GLong"



        cboPayment.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='PayT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPayment.DisplayMember = "GLong"
        cboPayment.ValueMember = "GLong"

        ' Sorted by the master data sort column instead of alphabetically, unlike the other lists.
        cboWarranty.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='Warr' and T_MasterData.Aktiv = 1 order by T_MasterData.sort").Tables(0)
        cboWarranty.DisplayMember = "GLong"
        cboWarranty.ValueMember = "GLong"

        cboValidity.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
            & "where T_MasterType.PrgType='ValT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboValidity.DisplayMember = "GLong"
        cboValidity.ValueMember = "GLong"

        ' The currency list is read from T_Currency, not master data, and carries ExRate as its
        ' second column, with width entries for both.
        cboCurrency.DataSource = GetDataSet("SELECT Currency, ExRate FROM T_Currency order by 1 ").Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "Currency"
        cboCurrency.ColumnWidthCol.Add(0, 40)
        cboCurrency.ColumnWidthCol.Add(1, 80)

        ' The system list is read from T_System, and SaveData stores its SelectedValue in SYSTEM.
        cboSystem.DataSource = GetDataSetC("Select System from T_System order by 1").Tables(0)
        cboSystem.DisplayMember = "System"
        cboSystem.ValueMember = "System"
    End Sub

    ''' <summary>
    ''' Closes the form without calling SaveData here, so any unsaved edits are not written by this
    ''' handler.
    ''' </summary>
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Call Me.Close()
    End Sub

End Class
