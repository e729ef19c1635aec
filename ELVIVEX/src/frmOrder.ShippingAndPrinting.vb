' Gives the order form handlers for loaners, for bulk edits of the order's detail rows and for
' printing reports. Most handlers call SaveData first and stop when it returns False, so the
' database holds the form's edits before any query runs against this order's intID. Writes run
' between BeginTransaction and CommitTransaction or RollbackTransaction, and the detail grid is
' then reloaded through FillOrderDet. The report handlers bind a master/detail DataSet to
' llaReport, point it at a .lst layout in the application folder, and open the designer instead of
' printing when Ctrl is held. The hand cursor set by btnSelectToCopy serves as a mode flag that
' grdDiem's click handler reads.
Imports combit.ListLabel11


Partial Public Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the loaner-return form for the selected loaner row. It does so only when that row has
    ''' a delivery date and no return date. Column 0 of grdLoaner holds the T_Order_Det_XL ID that
    ''' every query here filters on.
    ''' </summary>
    Private Sub btnFromCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFromCust.Click
        If grdLoaner.CurrentRowIndex >= 0 Then
            ' Saves before the date lookups so that unsaved grid edits cannot make the delivery or
            ' return check read stale values.
            If Not SaveData() Then
                Exit Sub
            End If

            Dim strReturn As String
            Dim strDeliver As String

            ' An empty GetWert result is taken to mean that no delivery date is stored, and the
            ' handler stops with a message.
            strDeliver = GetWert("SELECT Delivery_d FROM T_Order_Det_XL WHERE T_Order_Det_XL.ID = " & grdLoaner.Item(grdLoaner.CurrentRowIndex, 0))
            If strDeliver = "" Then
                MsgBox("Loaner wasn't delivered so far")
                Exit Sub
            End If


            strReturn = GetWert("SELECT Return_d FROM T_Order_Det_XL WHERE T_Order_Det_XL.ID = " & grdLoaner.Item(grdLoaner.CurrentRowIndex, 0))
            ' Any stored return date means the loaner has already come back, so no second return
            ' form is opened.
            If strReturn <> "" Then
                MsgBox("Loaner is already back")
                Exit Sub
            End If

            Dim frm As New frmLoanFromCust
            If grdLoaner.CurrentRowIndex >= 0 Then
                frm.MdiParent = Me.MdiParent
                frm.intID = grdLoaner.Item(grdLoaner.CurrentRowIndex, 0)
                ' The child form is shown non-modally in the same MDI parent. It receives the
                ' selected detail ID and a reference to this form, and this handler returns at
                ' once.
                frm.frmListe = Me
                frm.Show()
            Else
                Beep()
            End If
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Prints a label for the current order. The same query is passed as both master and detail and
    ''' linked ID to ID, so the detail table mirrors the single master row.
    ''' </summary>
    Private Sub btnPrintLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintLabel.Click
        Dim strMast As String
        If Not SaveData() Then
            Exit Sub
        End If
        ' The LEFT JOINs keep the order row even when it has no machine or address; those columns
        ' then come back null instead of the label losing its row.
        strMast = "Select T_Order.ID,T_Order.Order_n, T_Order.Order_type, T_Order.Activity,T_Order.SONumber,T_Machine.System,T_Machine.Machine_n,T_Adresse.Name,T_Adresse.Ort from T_Order Left Join T_Machine on (T_Machine.ID = T_Order.Mach_ID) Left Join T_Adresse on (T_Adresse.ID = T_Machine.Adre_ID) where T_Order.ID = " & intID

        '********************************************************************
        llaReport.SetDataBinding(GetDataSetMasterDetail(strMast, strMast, "ID", "ID"), "Master")

        '.fls File zuweisen
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\Label.lst"
        '******************************************************************************************
        'autom. Optionen einstellen
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        ' AsFields exposes the master row's columns as report fields. The preview destination
        ' shows the label on screen before it goes to a printer.
        llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
        llaReport.AutoDestination = LlPrintMode.Preview
        '*********************************************************************************************
        Try
            ' Holding Ctrl while clicking opens the List & Label designer for Label.lst instead of
            ' printing. Errors from either call are shown in a message box and not rethrown.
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
    ''' Creates a purchase of type PXL for the selected loaner. It inserts a T_Purch header and one
    ''' T_Purch_Det_XL line, then opens the new purchase.
    ''' </summary>
    Private Sub btnPurchasePartsXL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchasePartsXL.Click
        Dim blnAdded As Boolean
        Dim frmPurch As frmPurchase
        Dim strInsert As String
        Dim intID As Integer
        Dim intLiefer As Integer
        Dim strUser As String
        Dim strNumPurch As String
        Dim strDeli As String
        Dim strInvo As String
        Dim strAdresse As String
        strUser = strGetUserName()
        strNumPurch = strGetNewNum()

        strDeli = strGetParameter("Deli")
        strInvo = strGetParameter("Invo")

        ' The vendor comes from the part of the selected loaner row, found by joining
        ' T_Order_Det_XL to T_Part on the part number.
        intLiefer = GetWert("Select Vend_ID From T_Order_Det_XL Inner Join T_Part on (T_Order_Det_XL.Part_n = T_Part.Part_n) where T_Order_Det_XL.ID =" & grdLoaner.Item(grdLoaner.CurrentRowIndex, 0))
        ' Two lookups are nested here: the inner one gets the vendor's address ID, and the outer
        ' one passes it to dbo.GetAdreText to build the address text stored on the purchase.
        strAdresse = GetWert("select dbo.GetAdreText(" & GetWert("select Adre_ID from T_Vendor where ID = " & intLiefer) & ")")

        If Not SaveData() Then
            Exit Sub
        End If

        If MsgBox("Do you want to order this Loaner?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Order?") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Both inserts share one transaction. blnAdded is ANDed with the second result, so a
        ' failure in either statement rolls back both.
        BeginTransaction()
        strInsert = "insert into T_Purch (Purch_n, Vend_ID, Purch_type, Date_d, Purchased, Finished, Adress, Deli_Adress, Inv_Adress, Contact, DeliveryDate, Other, ExRate, Currency, Print_Rem)"
        ' The header is built with INSERT…SELECT from the current T_Order row, so ExRate and
        ' Currency are copied from the order. Text values have single quotes doubled, so a value
        ' like A's is written as 'A''s' and stays inside its literal.
        strInsert = strInsert & "select '" & Replace(strNumPurch, "'", "''") & "'," & intLiefer & ",'PXL',GETDATE(),0,0,'" & Replace(strAdresse, "'", "''") & "','" & Replace(strDeli, "'", "''") & "','" & Replace(strInvo, "'", "''") & "','" & Replace(strUser, "'", "''") & "','',''," & "ExRate,Currency,'' "
        strInsert = strInsert & "from T_Order "
        strInsert = strInsert & "where T_Order.ID = " & Me.intID
        blnAdded = ExecuteSQL(strInsert)
        ' @@IDENTITY returns the ID of the T_Purch row just inserted; it becomes the
        ' Purch_ID of the detail row and the ID the purchase form opens.
        intID = GetWert("SELECT @@IDENTITY")

        'Insert all Loaner
        strInsert = "insert into T_Purch_Det_XL (Purch_ID,Order_n,Pos,Loan_n,Part_n,ItemDesc,ProdLine,SN,Bin,Sales_Memo,Rec_Rem,Booked,Rec) "
        ' Pos is always 1 because only one loaner line is inserted. When the left join finds no
        ' T_Warehouse_Loan row for the loan number, Bin falls back to 'OEM Shelf'.
        strInsert = strInsert & "select " & intID & ",T_Order.Order_n,1,T_Order_Det_XL.Loan_n,T_Order_Det_XL.Part_n,T_Order_Det_XL.ItemDesc,T_Order_Det_XL.ProdLine,T_Order_Det_XL.SN,isNull(T_Warehouse_Loan.Bin,'OEM Shelf'),'','',0,0 "
        strInsert = strInsert & "From T_Order_Det_XL "
        strInsert = strInsert & "Inner Join T_Order on (T_Order.ID = T_Order_Det_XL.Orde_ID) "
        strInsert = strInsert & "Left Join T_Warehouse_Loan on (T_Order_Det_XL.Loan_n = T_Warehouse_Loan.Loan_n) "
        strInsert = strInsert & "where T_Order_Det_XL.Id = " & grdLoaner.Item(grdLoaner.CurrentRowIndex, 0)
        blnAdded = blnAdded And ExecuteSQL(strInsert)

        ' The purchase form opens only after the commit, with the new header ID and the same 'PXL'
        ' type written to Purch_type.
        If blnAdded Then
            CommitTransaction()
            frmPurch = New frmPurchase
            frmPurch.MdiParent = Me.MdiParent
            frmPurch.intID = intID
            frmPurch.strType = "PXL"
            frmPurch.Show()
        Else
            RollbackTransaction()
        End If
    End Sub

    ''' <summary>
    ''' Sets QtyOrder on every detail row of this order to one typed value. A selected row in
    ''' grdListe is needed, but all rows of the order are changed.
    ''' </summary>
    Private Sub btnChangeAllQuantity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeAllQuantity.Click
        Dim blnAdded As Boolean
        Dim strQuan As String
        If grdListe.CurrentRowIndex >= 0 Then
            If Not SaveData() Then
                Exit Sub
            End If

            strQuan = InputBox("Please insert quantity:", "Quantity for all Order details")
            ' An empty answer, which includes pressing Cancel, exits silently. Non-numeric text
            ' beeps and exits before any transaction starts.
            If strQuan = "" Then
                Exit Sub
            End If
            If Not IsNumeric(strQuan) Then
                Beep()
                Exit Sub
            End If

            BeginTransaction()

            Dim strUpdateMemo As String
            strUpdateMemo = "Update T_Order_Det set "
            ' The typed quantity is passed through NumToDB before it is concatenated into the
            ' UPDATE.
            strUpdateMemo = strUpdateMemo & "QtyOrder=" & NumToDB(strQuan) & " "
            strUpdateMemo = strUpdateMemo & "where Orde_ID= " & Me.intID
            blnAdded = ExecuteSQL(strUpdateMemo)

            If blnAdded Then
                CommitTransaction()
            Else
                RollbackTransaction()
            End If
        Else
            Beep()
        End If
        ' The grid is reloaded after commit, after rollback and after the no-selection beep, but
        ' not on the early exits above.
        FillOrderDet()
    End Sub

    ''' <summary>
    ''' Keeps focus in the status box when COMPLETED is chosen while any work detail of this order
    ''' has a status other than 'Completed'.
    ''' </summary>
    Private Sub cboStatus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboStatus.Validating
        If Me.cboStatus.Text = "COMPLETED" Then
            ' GetWert returns the ID of one such unfinished row, and a value above 0 counts as
            ' found. Setting e.Cancel rejects the change of focus.
            If GetWert("Select ID from T_Order_Det_Work where Status <> 'Completed' and Orde_ID = " & Me.intID) > 0 Then
                MsgBox("Not all Workorder-Details Completed")
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a Yes, sets Book to 0 on every detail row of this order in one transaction, then
    ''' reloads the grid.
    ''' </summary>
    Private Sub btnNonbook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonbook.Click
        If Me.grdListe.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If

        If MsgBox("NonBook now ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Nonbook?") = MsgBoxResult.Yes Then
            BeginTransaction()
            Dim strUpdateMemo As String
            Dim blnAdded As Boolean

            strUpdateMemo = "Update T_Order_Det set "
            strUpdateMemo = strUpdateMemo & "Book=0 "
            strUpdateMemo = strUpdateMemo & "where Orde_ID= " & Me.intID
            blnAdded = ExecuteSQL(strUpdateMemo)

            If blnAdded Then
                CommitTransaction()
            Else
                RollbackTransaction()
            End If
            FillOrderDet()
        End If
    End Sub

    ''' <summary>
    ''' Copies QtyOrder into QtyShiped for every detail row of this order. For example, a row
    ''' ordered 5 and shipped 2 becomes shipped 5.
    ''' </summary>
    Private Sub btnShipAllQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShipAllQty.Click
        If Me.grdListe.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If

        If MsgBox("Set Ship Qty now ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Set Ship Qty now ?") = MsgBoxResult.Yes Then
            BeginTransaction()
            Dim strUpdateMemo As String
            Dim blnAdded As Boolean

            strUpdateMemo = "Update T_Order_Det set "
            strUpdateMemo = strUpdateMemo & "QtyShiped=QtyOrder "
            strUpdateMemo = strUpdateMemo & "where Orde_ID= " & Me.intID
            blnAdded = ExecuteSQL(strUpdateMemo)

            If blnAdded Then
                CommitTransaction()
            Else
                RollbackTransaction()
            End If
            FillOrderDet()
        End If
    End Sub

    Private Sub btnPrintRepairshipper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintRepairshipper.Click
        Dim strMast As String
        Dim strDet As String
        ' Returns without printing when the work-order grid shows no rows.
        If Me.grdWorkord.VisibleRowCount < 1 Then
            Exit Sub
        End If

        ' The INNER JOINs mean an order without a machine or machine address yields no master row.
        strMast = "Select T_Order.ID,T_Order.Order_type,T_Order.Order_n,T_Order.Activity,Machine_n,T_Adresse.Name,T_Adresse.Strasse,T_Adresse.PLZ,T_Adresse.Ort from T_Order INNER JOIN T_Machine ON (T_Order.Mach_ID = T_Machine.ID) INNER JOIN T_Adresse ON (T_Machine.Adre_ID = T_Adresse.ID) where T_Order.ID =" & intID
        ' Work details are linked to the master by Orde_ID matching the master ID. Their part
        ' number comes from T_Part through Part_ID.
        strDet = "Select T_Order_Det_Work.Orde_ID,Part_n,T_Order_Det_Work.ItemDesc,SN from T_Order_Det_Work INNER JOIN T_Order ON (T_Order.ID = T_Order_Det_Work.Orde_ID) INNER JOIN T_Part ON (T_Order_Det_Work.Part_ID = T_Part.ID) where Orde_ID =" & intID
        '********************************************************************
        llaReport.SetDataBinding(GetDataSetMasterDetail(strMast, strDet, "ID", "Orde_ID"), "Master")


        '.fls File zuweisen
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\OrderRepairShip.lst"

        '******************************************************************************************
        'autom. Optionen einstellen
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
        llaReport.AutoDestination = LlPrintMode.Preview
        '*********************************************************************************************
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
    ''' Toggles copy-select mode. The cursor itself is the only state, and the button text shows
    ''' what the next click will do.
    ''' </summary>
    Private Sub btnSelectToCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectToCopy.Click
        If Me.Cursor Is Cursors.Default Then
            Me.Cursor = Cursors.Hand
            Me.btnSelectToCopy.Text = "Select to Copy to Order Details deactivate"
        Else
            Me.Cursor = Cursors.Default
            Me.btnSelectToCopy.Text = "Select to Copy to Order Details activate"
        End If
    End Sub

    Private Sub grdDiem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDiem.Click
        If Me.Cursor Is Cursors.Hand Then
            ' Only in hand-cursor mode does a click flip the boolean in column 9 of the current
            ' row; in normal mode clicks leave the grid unchanged.
            If grdDiem.Item(grdDiem.CurrentRowIndex, 9) Then
                grdDiem.Item(grdDiem.CurrentRowIndex, 9) = False
            Else
                grdDiem.Item(grdDiem.CurrentRowIndex, 9) = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the field-service report for this order and exports it as a PDF into the application
    ''' folder. It does nothing without at least one work detail.
    ''' </summary>
    Private Sub btnServiceOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiceOrder.Click
        If GetWert("Select count(*) from T_Order_det_Work where Orde_ID=" & Me.intID) < 1 Then
            MsgBox("No Workorder found")
            Exit Sub
        End If
        Dim strQueryFS As String
        Dim strQueryDet As String

        ' The subqueries total data for this order. DownTime sums the machine's T_Machine_UpDown
        ' DT, Start and Ende are the first and last Tag of hours booked to the order, TravelTime
        ' and LaborTime sum hours typed 'TT' and 'LT', FlugKosten sums Price of 'FL%' parts, and
        ' PerDiems sums Qty of 'SP%' parts. Line feeds are stripped from the machine text, and the
        ' Activity join limited to 'ActC' master data must match or no master row results.
        strQueryFS = "Select T_Order.*,T_Machine.Machine_n,T_Machine.System,T_Masterdata.Glong as ActLong,(Replace(dbo.GetMachText(Mach_ID),char(10),'')) as Adresse" &
                            ",(Select sum(T_Machine_UpDown.DT) From T_Machine_UpDown INNER JOIN T_Order ON (T_Machine_UpDown.Mach_ID = T_Order.Mach_ID) Where T_Order.ID = " & Me.intID & ") as DownTime" &
                            ",(Select Min(Tag) from T_ProjektStunden where  T_ProjektStunden.Proj_ID = " & Me.intID & ") as Start" &
                            ",(Select Max(Tag) from T_ProjektStunden where T_ProjektStunden.Proj_ID = " & Me.intID & ") as Ende" &
                            ",(Select Sum(Stunden) from T_ProjektStunden Inner Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) Where T_MasterData.PrgValue = 'TT' and T_ProjektStunden.Proj_ID = " & Me.intID & ") as TravelTime" &
                            ",(Select Sum(Stunden) from T_ProjektStunden Inner Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) Where T_MasterData.PrgValue = 'LT' and T_ProjektStunden.Proj_ID = " & Me.intID & ") as LaborTime" &
                            ",(Select Sum(Price) from T_Order_Det_Other Inner Join T_Part ON (T_Order_Det_Other.Part_ID = T_Part.ID) Where Orde_ID = " & Me.intID & " and T_Part.Part_n like 'FL%' ) as FlugKosten" &
                            ",(Select Sum(Qty) from T_Order_Det_Other Inner Join T_Part ON (T_Order_Det_Other.Part_ID = T_Part.ID) Where Orde_ID = " & Me.intID & " and T_Part.Part_n like 'SP%') as PerDiems" &
                            " from T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID" &
                            " inner join T_Masterdata on T_Order.Activity=T_Masterdata.GShort inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID" &
                            " where T_MasterType.PrgType='ActC' and T_Order.ID = " & Me.intID

        ' One row is produced per work detail and part pair. The left joins keep work details with
        ' no parts, whose WPartID becomes '0'. The derived table Time sums 'LT' hours per work
        ' detail, found through SysC_ID, and the rows are ordered by component part number.
        strQueryDet = "Select T_Order_det_Work.ID,T_Order_det_Work.Orde_ID,T_Part.Part_n as Component,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.SN,T_Order_Det_Work.Problem,T_Order_Det_Work.Solution" &
            ",isnull(T_Order_Det_WPart.ID,'0') as WPartID,T_Order_Det_WPart.Qty,T_Part2.Part_n as Part_n,T_Order_Det_WPart.ItemDesc as ItemDesc1" &
            ",T_Order_Det_WPart.Activity,Time.Labortime,T_Order_det_Work.Status" &
            " from T_Order_det_Work" &
            " inner join T_Part on (T_Part.ID=T_Order_Det_Work.Part_ID)" &
            " Left Join T_Order_Det_WPart on (T_Order_Det_WPart.Work_ID = T_Order_det_Work.ID)" &
            " LEFT JOIN T_Part as T_Part2 ON (T_Order_Det_WPart.Part_ID = T_Part2.ID)" &
            " left join (Select SysC_ID,Sum(Stunden) as Labortime from T_ProjektStunden Left Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) Left Join T_Order_Det_Work on (T_ProjektStunden.WOrd_ID = T_Order_Det_Work.ID) Where T_MasterData.PrgValue = 'LT' and T_ProjektStunden.Proj_ID = " & Me.intID & " group by SysC_ID)Time on Time.SysC_ID=T_Order_det_Work.ID" &
            " where T_Order_det_Work.Orde_ID=" & Me.intID & " order by T_Part.Part_n"

        '********************************************************************
        llaReport.SetDataBinding(GetDataSetMasterDetail(strQueryFS, strQueryDet, "ID", "Orde_ID"), "Master")

        '.fls File zuweisen
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\FieldService.lst"

        '******************************************************************************************
        'autom. Optionen einstellen
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
        ' Unlike the other reports, this one goes to an export instead of a preview. The options
        ' are cleared first so that no earlier export settings mix with the PDF target.
        llaReport.AutoDestination = LlPrintMode.Export

        llaReport.ExportOptions.Clear()
        llaReport.ExportOptions.Add("Export.Target", "PDF")
        ' The PDF file name comes from strGetPDFName, and the file is written to the application
        ' folder.
        llaReport.ExportOptions.Add("Export.File", strGetPDFName())
        llaReport.ExportOptions.Add("Export.Path", AppSettingsManager.AppPath)

        llaReport.ExportOptions.Add("Export.Quiet", "0")
        llaReport.ExportOptions.Add("Export.ShowResult", "1")

        Try
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Clears the export options after printing or designing, so llaReport carries no PDF
        ' settings into the next report.
        llaReport.ExportOptions.Clear()
    End Sub

    ''' <summary>
    ''' Names the file SR_&lt;order number&gt;_&lt;machine number&gt;.pdf. For example, order text
    ''' 1234 and machine number M7 give SR_1234_M7.pdf. The machine is looked up by the form's
    ''' intMachID.
    ''' </summary>
    Private Function strGetPDFName() As String
        strGetPDFName = "SR_" & txtOrder_n.Text & "_" & GetWert("Select Machine_n from T_Machine where T_Machine.ID = " & Me.intMachID) & ".pdf"
    End Function

End Class
