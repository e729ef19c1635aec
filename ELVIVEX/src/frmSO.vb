' Edits one service order: loads its header, component (work) lines, per-diem lines, loaner lines
' and the machine's up/down history, and writes header changes back through SaveData. intID
' identifies the order, with zero meaning a new one, and intMachID identifies its machine; each
' grid query and both reports filter on one of them. Child dialogs for components, per-diem lines,
' loaners and machine status open from buttons or grid double-clicks, and the matching Fill method
' reloads its grid when a modal dialog returns OK. Two buttons reconfigure the shared report
' object in basDataAccess, one exporting a service report to PDF and one previewing a return
' shipper.
Option Strict Off
Option Explicit On
Imports BriteVan
Public Class frmSO
	Inherits System.Windows.Forms.Form
	
	Private Sub btnAbbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAbbrechen.Click
		Me.Close()
	End Sub
    ''' <summary>
    ''' Loads the order's component (work) lines into grdWorkord, sorted by part number; the inner
    ''' join drops any line whose Part_ID has no T_Part row.
    ''' </summary>
    Sub FillWorkOrderDet()
        Dim SQL As String
        SQL = "Select T_Order_Det_Work.ID,T_Part.Part_n as Component,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.Activity,Status,T_Order_Det_Work.Problem "
        SQL = SQL & "from T_Order_Det_Work inner join T_Part on T_Part.ID=T_Order_Det_Work.Part_ID "
        SQL = SQL & "where Orde_ID=" & intID & " order by T_Part.Part_n"
        basDataAccess.FillGrid(SQL, Me.grdWorkord)
        ' Column 0 is the row ID, hidden by width 0 but still read by the edit and delete handlers
        ' through grdWorkord.Item(row, 0); the Problem column (5) keeps its default width.
        grdWorkord.TableStyles(0).GridColumnStyles(0).Width = 0
        grdWorkord.TableStyles(0).GridColumnStyles(1).Width = 100
        grdWorkord.TableStyles(0).GridColumnStyles(2).Width = 150
        grdWorkord.TableStyles(0).GridColumnStyles(3).Width = 30
        grdWorkord.TableStyles(0).GridColumnStyles(4).Width = 250
    End Sub

    ''' <summary>
    ''' Loads the order's per-diem and other cost lines into grdDiem, sorted by Pos and then date.
    ''' </summary>
    Sub FillPerDiem()
        Dim SQL As String
        SQL = "Select T_Order_Det_Other.ID,Pos,Part_n,T_Order_Det_Other.ItemDesc,T_Order_Det_Other.Activity,"
        ' CopiedToOrder is cast to bit so column 8 (Copied) converts with CBool in
        ' btnDiemBearbeiten_Click; column order here fixes the indexes 0 to 8 used by the handlers
        ' below.
        SQL = SQL + "T_Order_Det_Other.Qty,T_Order_Det_Other.Price,T_Order_Det_Other.Date_d,cast(CopiedToOrder as bit) as Copied "
        SQL = SQL + "FROM T_Order_Det_Other "
        SQL = SQL + "INNER JOIN T_PART ON (T_Order_Det_Other.Part_ID = T_PART.ID) "
        SQL = SQL & "WHERE T_Order_Det_Other.Orde_ID =" & intID & " order by Pos,T_Order_Det_Other.Date_d"
        basDataAccess.FillGrid(SQL, Me.grdDiem)
        ' Only columns 0 to 6 get widths; Date_d (7) and Copied (8) keep the grid's defaults, and
        ' column 0 (ID) is hidden.
        grdDiem.TableStyles(0).GridColumnStyles(0).Width = 0
        grdDiem.TableStyles(0).GridColumnStyles(1).Width = 30
        grdDiem.TableStyles(0).GridColumnStyles(2).Width = 100
        grdDiem.TableStyles(0).GridColumnStyles(3).Width = 150
        grdDiem.TableStyles(0).GridColumnStyles(4).Width = 50
        grdDiem.TableStyles(0).GridColumnStyles(5).Width = 30
        grdDiem.TableStyles(0).GridColumnStyles(6).Width = 80


    End Sub
    ''' <summary>
    ''' Loads the order's loaner lines into grdLoaner; the left outer join keeps loaner lines with
    ''' no T_Warehouse_Loan row, leaving the warehouse-side columns null for them.
    ''' </summary>
    Sub FillLoanerDet()
        Dim SQL As String
        SQL = "Select T_Order_Det_XL.ID,T_Order_Det_XL.Loan_n,T_Order_Det_XL.SN,T_Order_Det_XL.ItemDesc,T_Order_Det_XL.Activity,T_Order_Det_XL.SE_Comment,Place,Delivery_d as Del, Return_d as Ret,Purch_d as Purch "
        SQL = SQL & "from T_Order_Det_XL "
        SQL = SQL & "left outer join T_Warehouse_Loan on T_Order_Det_XL.Loan_n=T_Warehouse_Loan.Loan_n "
        SQL = SQL & "where Orde_ID=" & intID & " order by T_Warehouse_Loan.Loan_n"
        basDataAccess.FillGrid(SQL, Me.grdLoaner)
        ' Columns are 0 ID (hidden), 1 Loan_n, 2 SN, 3 ItemDesc, 4 Activity, 5 SE_Comment, 6
        ' Place, 7 Del, 8 Ret, 9 Purch; btnLoanBearbeiten_Click reads column 6 and
        ' btnReturnShipper_Click reads column 1 by these positions.
        grdLoaner.TableStyles(0).GridColumnStyles(0).Width = 0
        grdLoaner.TableStyles(0).GridColumnStyles(1).Width = 100
        grdLoaner.TableStyles(0).GridColumnStyles(2).Width = 80
        grdLoaner.TableStyles(0).GridColumnStyles(3).Width = 200
        grdLoaner.TableStyles(0).GridColumnStyles(4).Width = 30
        grdLoaner.TableStyles(0).GridColumnStyles(5).Width = 30
        grdLoaner.TableStyles(0).GridColumnStyles(6).Width = 70
        grdLoaner.TableStyles(0).GridColumnStyles(7).Width = 80
        grdLoaner.TableStyles(0).GridColumnStyles(8).Width = 60
        grdLoaner.TableStyles(0).GridColumnStyles(9).Width = 60
    End Sub
    ''' <summary>
    ''' Machine of the order; set on Load for an existing order, refilled in SaveData when still
    ''' zero, and used by FillUpDown, the status dialogs and the PDF file name.
    ''' </summary>
    Public intMachID As Integer
    ''' <summary>
    ''' Fills the combos first so they hold their lists when the stored order is loaded into the
    ''' form's controls, then fills all four grids and applies the rights check.
    ''' </summary>
    Private Sub frmSO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim SQL As String
        FillCbos()
        ' Only an existing order is read back; a new order keeps intID at zero and all controls
        ' editable.
        If intID <> 0 Then
            SQL = "SELECT T_Order.*,dbo.GetMachText(Mach_ID) as Mach,SysStatus,Status_d "
            SQL = SQL & "FROM T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID where T_Order.ID = " & intID
            basDataAccess.FillForm(SQL, Me)
            ' The machine ID is read separately because FillForm fills controls only; intMachID
            ' must be set before FillUpDown and SaveData use it.
            intMachID = basDataAccess.GetWert("Select Mach_ID from T_Order where T_Order.ID = " & intID)
            ' The open-issue text belongs to the machine, not the order, so it is read from
            ' T_Machine; SaveData writes it back there for an existing order.
            txtOpenIssue.Text = basDataAccess.GetWert("Select OpenIssue from T_Machine where ID=" & intMachID)
            ' Order type, order number and activity are locked once the order exists.
            cboOrder_type.Enabled = False
            txtOrder_n.ReadOnly = True
            cboActivity.Enabled = False
        End If
        ' These run for new orders too; with intID and intMachID at zero the grids are filled from
        ' queries on ID 0.
        FillWorkOrderDet()
        FillPerDiem()
        FillLoanerDet()
        FillUpDown()
        SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Disables the editing buttons when the user lacks the SOrderRW right or the stored order
    ''' status is CLOSED.
    ''' </summary>
    Private Sub SetBenutzerrechte()

        basDataAccess.blnGetRecht("SOrderR")
        ' VB Or evaluates both sides, so the status query runs even when the right is missing;
        ' SaveData refuses CLOSED, so this form never writes that status itself.
        If Not basDataAccess.blnGetRecht("SOrderRW") Or basDataAccess.GetWert("select status from T_Order where ID=" & intID) = "CLOSED" Then
            btnChangeStatus.Enabled = False
            btnServiceOrder.Enabled = False
            btnCompNeu.Enabled = False
            btnCompLoeschen.Enabled = False
            btnSpeichern.Enabled = False
            btnDiemNeu.Enabled = False
            btnDiemLoeschen.Enabled = False
            btnChangeStatus.Enabled = False
            btnChangeStatus.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Binds the four master-data combos, each filtered by its PrgType code and by Aktiv = 1; the
    ''' same query shape is repeated per combo.
    ''' </summary>
    Sub FillCbos()
        Dim objDataSet As DataSet

        ' Activity and order type show GShort but are sorted by GLong (order by 2); the short code
        ' is both display and stored value, so SaveData writes the combo's Text.
        objDataSet = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2")
        cboActivity.DataSource = objDataSet.Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        ' Multi-column combo: column 0 (GShort) gets width 20 and column 1 (GLong) width 80.
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        objDataSet = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2")
        cboOrder_type.DataSource = objDataSet.Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)

        ' Status uses only the long text, sorted by it, so the values compared elsewhere, "CLOSED"
        ' and "COMPLETED", are GLong texts.
        objDataSet = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SOSt' and T_MasterData.Aktiv = 1 order by 1")
        cboStatus.DataSource = objDataSet.Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"

        ' Priority is sorted by GShort (order by 1) and gets a wider second column (250) for its
        ' long text.
        objDataSet = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Prio' and T_MasterData.Aktiv = 1 order by 1")
        cboPriority.DataSource = objDataSet.Tables(0)
        cboPriority.DisplayMember = "GShort"
        cboPriority.ValueMember = "GShort"

        cboPriority.ColumnWidthCol.Add(0, 20)
        cboPriority.ColumnWidthCol.Add(1, 250)
    End Sub

    ''' <summary>
    ''' Saves the order header; returns True on success or when saving is disabled, and False when
    ''' the user cancels, picks CLOSED or a statement fails. Callers such as btnReturnShipper_Click
    ''' stop on False.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim SQL As String

        If Me.btnSpeichern.Enabled Then
            ' Exit Function leaves SaveData at its default False, so callers treat this as a
            ' failed save.
            If Me.cboStatus.Text = "CLOSED" Then
                MsgBox("You cannot set the status to CLOSED, Use COMPLETED instead")
                Exit Function
            End If
            ' Completing an order needs the user to confirm the checklist; answering No returns
            ' False without saving.
            If Me.cboStatus.Text = "COMPLETED" Then
                If MsgBox("Activity correct for all parts and SO?" & Chr(13) & "All information availible SP, FL,LT,TT?" & Chr(13) & "Take all data" & Chr(13) & "PTP done?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
            End If

            If intID <> 0 Then
                ' Only zero is replaced, so a machine picked on this form is kept.
                If Me.intMachID = 0 Then Me.intMachID = basDataAccess.GetWert("select Mach_ID from T_Order where ID = " & intID)

                SQL = "Update T_Order set "
                ' Every text value passes through TxtToDB before concatenation; numeric IDs are
                ' concatenated directly.
                SQL = SQL & "Order_n=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtOrder_n.Text) & ", "
                SQL = SQL & "Mach_ID=" & intMachID & ", "
                SQL = SQL & "Activity=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboActivity.Text) & ", "
                SQL = SQL & "Order_type=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboOrder_type.Text) & ", "
                SQL = SQL & "STATUS=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboStatus.Text) & ", "
                SQL = SQL & "PRIORITY=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboPriority.Text) & ", "
                SQL = SQL & "DT=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtDT.Text) & ", "
                SQL = SQL & "ReportRemark=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtReportRemark.Text) & " "
                SQL = SQL & "where ID= " & intID

                ' Both statements use a 30 second timeout value.
                SaveData = basDataAccess.ExecuteSQL(SQL, 30)

                SQL = "Update T_Machine set "
                SQL = SQL & "OpenIssue=" & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtOpenIssue.Text) & " "
                SQL = SQL & "where ID= " & intMachID

                ' VB And does not short-circuit, so the machine update runs even if the order
                ' update failed, and SaveData is True only if both succeed.
                SaveData = SaveData And basDataAccess.ExecuteSQL(SQL, 30)


            Else

                ' A new order inserts OpenIssue into T_Order itself, while an update writes it to
                ' T_Machine instead.
                SQL = "insert into T_Order ( Order_n,Mach_ID,Activity,Order_type,OpenIssue,STATUS,PRIORITY,DT,ReportRemark) values("
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtOrder_n.Text) & ", "

                SQL = SQL & intMachID & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboActivity.Text) & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboOrder_type.Text) & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtOpenIssue.Text) & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboStatus.Text) & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.cboPriority.Text) & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtDT.Text) & ", "
                SQL = SQL & BriteVan.basGlobaleFunktionen.TxtToDB(Me.txtReportRemark.Text) & ")"

                SaveData = basDataAccess.ExecuteSQL(SQL, 30)
                ' The new order's ID is taken from @@IDENTITY. From then on, component,
                ' per-diem and loaner lines attach to this order.
                If SaveData Then intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            End If

        Else
            ' Read-only case: reports success so callers that save first, like the component edit
            ' and return shipper, still proceed.
            SaveData = True
            Return SaveData
        End If
    End Function


    ''' <summary>
    ''' Double-click reuses the edit button's handler.
    ''' </summary>
    Private Sub grdWorkord_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grdWorkord.DoubleClick
        btnCompBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' Saves the header, then opens the selected component line in a non-modal frmSOComp that gets
    ''' this form in frmListe.
    ''' </summary>
    Private Sub btnCompBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCompBearbeiten.Click
        Dim frmOrdComp As New frmSOComp

        ' The result of SaveData is ignored here, so the component form opens even when the save
        ' failed or was cancelled.
        SaveData()
        If Me.grdWorkord.CurrentRowIndex >= 0 Then
            frmOrdComp.MdiParent = MdiParent
            frmOrdComp.frmListe = Me
            ' Column 0 is the hidden work-line ID.
            frmOrdComp.intID = grdWorkord.Item(Me.grdWorkord.CurrentRowIndex, 0)

            frmOrdComp.Show()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Repainting selects the current row so it stays highlighted; VisibleRowCount is checked first
    ''' because CurrentCell needs at least one row. The other grids repeat this pattern.
    ''' </summary>
    Private Sub grdWorkord_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles grdWorkord.Paint
        If grdWorkord.VisibleRowCount > 0 Then
            grdWorkord.Select((grdWorkord.CurrentCell.RowNumber))
        End If

    End Sub
    ''' <summary>
    ''' Saves the header; any message for a failed save is shown inside SaveData.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSpeichern.Click
        If Not SaveData() Then Exit Sub
    End Sub
    ''' <summary>
    ''' Lets the user pick a machine in a modal search form; column 1 of its grid gives the machine
    ''' text and column 0 its ID.
    ''' </summary>
    Private Sub btnMachine_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim frmMachineSuchen As New frmMaschineSuchenklein

        If frmMachineSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtMach.Text = frmMachineSuchen.grdListe.Item(frmMachineSuchen.grdListe.CurrentRowIndex, 1)
            intMachID = frmMachineSuchen.grdListe.Item(frmMachineSuchen.grdListe.CurrentRowIndex, 0)
        End If

        frmMachineSuchen.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a non-modal frmSOComp for a new component line on this order, preset with the current
    ''' activity.
    ''' </summary>
    Private Sub btnCompNeu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCompNeu.Click
        Dim frmOrdComp As New frmSOComp

        frmOrdComp.MdiParent = MdiParent
        ' No save runs first, so intOrderID is whatever intID holds now, which is 0 for an order
        ' not yet saved.
        frmOrdComp.intOrderID = intID
        frmOrdComp.frmListe = Me
        ' SelectedValue is DBNull when the bound row has no GShort value; an empty string is
        ' passed instead.
        If TypeOf (Me.cboActivity.SelectedValue) Is DBNull Then
            frmOrdComp.txtAct = ""
        Else
            frmOrdComp.txtAct = Me.cboActivity.SelectedValue
        End If
        frmOrdComp.Show()

    End Sub

    ''' <summary>
    ''' Opens a modal dialog for a new per-diem line with date today, quantity 1 and the order's
    ''' activity, or "A" when the activity value is DBNull.
    ''' </summary>
    Private Sub btnDiemNeu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDiemNeu.Click
        Dim frmOrdDet As New frmOrder_Det_Other

        frmOrdDet.txtDate_d.Text = CStr(Date.Today)
        frmOrdDet.txtQty.Text = CStr(1)
        If Not TypeOf (Me.cboActivity.SelectedValue) Is DBNull Then
            frmOrdDet.txtAc = Me.cboActivity.SelectedValue
        Else
            frmOrdDet.txtAc = "A"
        End If
        frmOrdDet.intOrdeID = intID
        ' The grid is reloaded only on OK, and the dialog is disposed after ShowDialog in either
        ' case.
        If frmOrdDet.ShowDialog = Windows.Forms.DialogResult.OK Then
            FillPerDiem()
        End If
        frmOrdDet.Dispose()

    End Sub

    ''' <summary>
    ''' Edits the selected per-diem line in a modal dialog unless it is already copied, which column
    ''' 8 (Copied) shows.
    ''' </summary>
    Private Sub btnDiemBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDiemBearbeiten.Click
        ' AndAlso makes sure the row index is valid before column 8 is read.
        If Me.grdDiem.CurrentRowIndex >= 0 AndAlso CBool(grdDiem.Item(grdDiem.CurrentRowIndex, 8)) Then
            MsgBox("Bereits kopiert!")
            Exit Sub

        End If
        Dim frmOrdDet As New frmOrder_Det_Other
        If Me.grdDiem.CurrentRowIndex >= 0 Then
            frmOrdDet.intID = grdDiem.Item(grdDiem.CurrentRowIndex, 0)
            ' Column 4 holds the line's own activity, passed instead of the order's.
            frmOrdDet.txtAc = grdDiem.Item(grdDiem.CurrentRowIndex, 4)
            If frmOrdDet.ShowDialog = Windows.Forms.DialogResult.OK Then
                FillPerDiem()
            End If
        Else
            Beep()
        End If

    End Sub
    Private Sub grdDiem_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles grdDiem.Paint
        If grdDiem.VisibleRowCount > 0 Then
            grdDiem.Select((grdDiem.CurrentCell.RowNumber))
        End If

    End Sub
    Private Sub grdDiem_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grdDiem.DoubleClick
        btnDiemBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' Edits the selected loaner line in a modal frmSODetXL, refreshing the grid on OK.
    ''' </summary>
    Private Sub btnLoanBearbeiten_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnLoanBearbeiten.Click
        Dim frmXL As New frmSODetXL

        If Me.grdLoaner.CurrentRowIndex >= 0 Then
            frmXL.intID = grdLoaner.Item(grdLoaner.CurrentRowIndex, 0)
            ' Column 6 is Place; a null value stops the edit with the message below.
            If TypeOf grdLoaner.Item(grdLoaner.CurrentRowIndex, 6) Is DBNull Then
                MsgBox("Loaner is not delivered")
                Exit Sub
            End If
            If frmXL.ShowDialog = Windows.Forms.DialogResult.OK Then
                FillLoanerDet()
            End If
        Else
            Beep()
        End If

    End Sub
    Private Sub grdLoaner_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grdLoaner.DoubleClick
        btnLoanBearbeiten.PerformClick()
    End Sub
    Private Sub grdLoaner_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles grdLoaner.Paint
        If grdLoaner.VisibleRowCount > 0 Then
            grdLoaner.Select((grdLoaner.CurrentCell.RowNumber))
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected per-diem line after confirmation and reloads the grid.
    ''' </summary>
    Private Sub btnDiemLoeschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDiemLoeschen.Click
        Dim SQL As String

        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The confirmation is asked before this check, so with no selection the user is asked and
        ' then nothing happens.
        If Me.grdDiem.CurrentRowIndex < 0 Then Exit Sub
        ' The CopiedToOrder=0 condition makes the delete remove nothing for a copied line,
        ' although the grid is reloaded as usual.
        SQL = "Delete from T_Order_Det_Other where ID = " & grdDiem.Item(Me.grdDiem.CurrentRowIndex, 0) & " and CopiedToOrder=0 "
        basDataAccess.ExecuteSQL(SQL, 30)
        FillPerDiem()

    End Sub

    ''' <summary>
    ''' Builds the service report as a PDF export from an order master row and its component detail
    ''' rows; holding Ctrl opens the report designer instead.
    ''' </summary>
    Private Sub btnServiceOrder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnServiceOrder.Click

        ' No report is produced when the order has no visible component lines.
        If grdWorkord.VisibleRowCount < 1 Then Exit Sub

        Dim SQLWO As String
        Dim SQLOD As String
        ' The master row joins the order's activity to its ActC master data for ActLong and strips
        ' line feeds from the machine text.
        SQLWO = "Select T_Order.*,T_Machine.Machine_n,T_Machine.System,T_Masterdata.Glong as ActLong,(Replace(dbo.GetMachText(Mach_ID),char(10),'')) as Adresse,"
        ' DownTime sums DT over all up/down rows of the order's machine, not only rows of this
        ' order.
        SQLWO += "(Select sum(T_Machine_UpDown.DT) From T_Machine_UpDown INNER JOIN T_Order ON (T_Machine_UpDown.Mach_ID = T_Order.Mach_ID) Where T_Order.ID = " & intID & ") as DownTime,"
        ' Start and Ende are the first and last booked days in T_ProjektStunden for this order;
        ' TravelTime and LaborTime sum hours whose type has PrgValue TT or LT.
        SQLWO += "(Select Min(Tag) from T_ProjektStunden where  T_ProjektStunden.Proj_ID = " & intID & ") as Start,"
        SQLWO += "(Select Max(Tag) from T_ProjektStunden where T_ProjektStunden.Proj_ID = " & intID & ") as Ende,"
        SQLWO += "(Select Sum(Stunden) from T_ProjektStunden Inner Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) Where T_MasterData.PrgValue = 'TT' and T_ProjektStunden.Proj_ID = " & intID & ") as TravelTime,"
        SQLWO += "(Select Sum(Stunden) from T_ProjektStunden Inner Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) Where T_MasterData.PrgValue = 'LT' and T_ProjektStunden.Proj_ID = " & intID & ") as LaborTime,"
        ' FlugKosten sums Price of lines whose part number starts with FL; PerDiems sums Qty of
        ' lines whose part starts with SP.
        SQLWO += "(Select Sum(Price) from T_Order_Det_Other Inner Join T_Part ON (T_Order_Det_Other.Part_ID = T_Part.ID) Where Orde_ID = " & intID & " and T_Part.Part_n like 'FL%' ) as FlugKosten,"
        SQLWO += "(Select Sum(Qty) from T_Order_Det_Other Inner Join T_Part ON (T_Order_Det_Other.Part_ID = T_Part.ID) Where Orde_ID = " & intID & " and T_Part.Part_n like 'SP%') as PerDiems "
        SQLWO += "from T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID inner join T_Masterdata on T_Order.Activity=T_Masterdata.GShort inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_Order.ID = " & intID

        ' Gives one row per used part of each work line via the left joins; a work line without
        ' parts still appears once, with WPartID '0'. Labortime is the LT hours summed per SysC_ID
        ' and matched to the work-line ID.
        SQLOD = "Select T_Order_det_Work.ID,T_Order_det_Work.Orde_ID,T_Part.Part_n as Component,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.SN,T_Order_Det_Work.Problem,T_Order_Det_Work.Solution,isnull(T_Order_Det_WPart.ID,'0') as WPartID,T_Order_Det_WPart.Qty,T_Part2.Part_n as Part_n,T_Order_Det_WPart.ItemDesc as ItemDesc1,T_Order_Det_WPart.Activity,Time.Labortime,T_Order_det_Work.Status from T_Order_det_Work inner join T_Part on (T_Part.ID=T_Order_Det_Work.Part_ID) Left Join T_Order_Det_WPart on (T_Order_Det_WPart.Work_ID = T_Order_det_Work.ID) LEFT JOIN T_Part as T_Part2 ON (T_Order_Det_WPart.Part_ID = T_Part2.ID) left join (Select SysC_ID,Sum(Stunden) as Labortime from T_ProjektStunden Left Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) Left Join T_Order_Det_Work on (T_ProjektStunden.WOrd_ID = T_Order_Det_Work.ID) Where T_MasterData.PrgValue = 'LT' and T_ProjektStunden.Proj_ID = " & intID & " group by SysC_ID)Time on Time.SysC_ID=T_Order_det_Work.ID where T_Order_det_Work.Orde_ID=" & intID & " order by T_Part.Part_n"

        ' Master and detail are related by master ID and detail Orde_ID.
        basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(SQLWO, SQLOD, "ID", "Orde_ID"), "Master")

        ' Every setting of the shared report object is set again here, because the return shipper
        ' uses the same object with other options.
        basDataAccess.llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\FieldService.lst"

        basDataAccess.llaReport.AutoShowSelectFile = False  'Nicht anzeigen 
        basDataAccess.llaReport.AutoShowPrintOptions = False

        basDataAccess.llaReport.ConvertCRLF = True

        ' Master fields are passed as fields, and the output is exported rather than previewed.
        basDataAccess.llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        basDataAccess.llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Export

        basDataAccess.llaReport.ExportOptions.Clear()
        basDataAccess.llaReport.ExportOptions.Add("Export.Target", "PDF")
        ' File name comes from strGetPDFName, and the file is written to the application path.
        basDataAccess.llaReport.ExportOptions.Add("Export.File", strGetPDFName)
        basDataAccess.llaReport.ExportOptions.Add("Export.Path", AppSettingsManager.AppPath)
        basDataAccess.llaReport.ExportOptions.Add("Export.Quiet", "0")
        basDataAccess.llaReport.ExportOptions.Add("Export.ShowResult", "1")

        Try
            ' Control.ModifierKeys is read when the click is handled, so Ctrl must be held while
            ' clicking.
            If (Control.ModifierKeys = Keys.Control) Then 'Strg-Taste gedrückt
                basDataAccess.llaReport.Design()
            Else
                basDataAccess.llaReport.Print()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


        ' Export options are cleared after printing so they do not carry over to the next report
        ' run on the shared object.
        basDataAccess.llaReport.ExportOptions.Clear()

    End Sub

    ''' <summary>
    ''' Builds the PDF name from order number and machine number, for example order "4711" on
    ''' machine "M12" gives "SR_4711_M12.pdf".
    ''' </summary>
    Private Function strGetPDFName() As String
        Return "SR_" & txtOrder_n.Text & "_" & basDataAccess.GetWert("Select Machine_n from T_Machine where T_Machine.ID = " & intMachID) & ".pdf"
    End Function

    ''' <summary>
    ''' Deletes the selected component line only when no T_Order_Det, T_Projektstunden or
    ''' T_Order_Det_WPart row refers to it.
    ''' </summary>
    Private Sub btnCompLoeschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCompLoeschen.Click
        Dim intTemp As Integer
        Dim SQL As String

        If Me.grdWorkord.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            intTemp = 0
            ' Checks stop at the first table that returns a nonzero ID.
            intTemp = basDataAccess.GetWert("Select ID from T_Order_Det where Work_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            If intTemp = 0 Then
                intTemp = basDataAccess.GetWert("Select ID from T_Projektstunden where WOrd_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            End If
            If intTemp = 0 Then
                intTemp = basDataAccess.GetWert("Select ID from T_Order_Det_WPart where Work_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            End If
            ' Any dependent row blocks the delete with the message below.
            If intTemp <> 0 Then
                MsgBox("Sie können diesen Eintrag nicht löschen. Es existieren zugehörige Datensätze.")
                Exit Sub
            End If
            SQL = "Delete from T_Order_Det_Work where ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(SQL, 30)
            FillWorkOrderDet()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Blocks leaving the status combo with COMPLETED while any work line of the order is not
    ''' Completed; e.Cancel keeps focus on the combo.
    ''' </summary>
    Private Sub cboStatus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboStatus.Validating
        If Me.cboStatus.Text = "COMPLETED" Then
            ' Any ID found, which is always positive, counts as an unfinished work line.
            If CDbl(basDataAccess.GetWert("Select ID from T_Order_Det_Work where Status <> 'Completed' and Orde_ID = " & Me.intID)) > 0 Then
                MsgBox("Not all Details Completed")
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the header, finds the delivery of the selected loaner for this order number and
    ''' previews a return shipper for it.
    ''' </summary>
    Private Sub btnReturnShipper_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnReturnShipper.Click

        Dim SQL As String
        Dim SQLOD As String
        Dim intTemp As Integer

        ' Stops here when SaveData returns False, such as after a cancelled COMPLETED
        ' confirmation.
        If Not SaveData() Then Exit Sub

        If grdLoaner.CurrentRowIndex < 0 Then Exit Sub
        ' The delivery is found by T_DELI.Ref_n equal to the order number and by the loaner number
        ' in grid column 1.
        intTemp = basDataAccess.GetWert("SELECT T_DELI.ID from T_DELI INNER JOIN T_DELI_XL_DET ON T_DELI.ID = T_DELI_XL_DET.DELI_ID where T_DELI.Ref_n=" & BriteVan.basGlobaleFunktionen.TxtToDB(txtOrder_n.Text) & " and T_DELI_XL_DET.Loan_n=" & BriteVan.basGlobaleFunktionen.TxtToDB(grdLoaner.Item(grdLoaner.CurrentRowIndex, 1)))

        SQL = "SELECT (Replace(T_DELI.ShipAdress,char(10),'')) as ShipAdr,* FROM T_Deli WHERE T_Deli.ID = " & CStr(intTemp)
        SQLOD = "SELECT T_DELI.*, T_DELI_XL_DET.*,(Replace(T_Deli.ShipAdress,char(10),'')) as Adress,1 as Pos1, T_WAREHOUSE_LOAN.Bin, T_WAREHOUSE_LOAN.SN, T_WAREHOUSE_LOAN.ReceiveInstruction,isnull(Replace(convert(nvarchar(250),T_Order_Det_XL.Comment),char(10),''),'') as Comment FROM T_DELI INNER JOIN T_DELI_XL_DET ON T_DELI.ID = T_DELI_XL_DET.DELI_ID INNER JOIN T_Order_Det_XL ON T_DELI_XL_DET.Loan_n = T_Order_Det_XL.Loan_n LEFT JOIN T_WAREHOUSE_LOAN ON T_DELI_XL_DET.Loan_n = T_WAREHOUSE_LOAN.LOAN_n "
        SQLOD = SQLOD & "Where T_DELI.ID =  " & CStr(intTemp) & " and T_Order_Det_XL.Orde_ID =  " & intID & " ORDER BY Pos ASC"

        ' Master and detail are both keyed on the delivery ID, and the detail is limited to loaner
        ' lines of this order.
        basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(SQL, SQLOD, "ID", "ID"), "Master")

        basDataAccess.llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\DeliveryBack.lst"

        basDataAccess.llaReport.AutoShowSelectFile = False 'Nicht anzeigen
        basDataAccess.llaReport.AutoShowPrintOptions = False

        basDataAccess.llaReport.ConvertCRLF = True

        basDataAccess.llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        ' Output goes to preview here; no export options are set for this report.
        basDataAccess.llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview

        Try
            If (Control.ModifierKeys = Keys.Control) Then 'Strg-Taste gedrückt
                basDataAccess.llaReport.Design()
            Else
                basDataAccess.llaReport.Print()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Opens a modal status dialog for a new up/down entry on the order's machine and refreshes the
    ''' history on OK.
    ''' </summary>
    Private Sub btnChangeStatus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnChangeStatus.Click
        Dim frmStatus As New frmMachineStatus

        frmStatus.intMachID = intMachID
        If frmStatus.ShowDialog = Windows.Forms.DialogResult.OK Then
            FillUpDown()
        End If
    End Sub
    ''' <summary>
    ''' Loads the machine's up/down history, newest first; column 0 is the hidden row ID used by
    ''' btnEditStatus_Click.
    ''' </summary>
    Sub FillUpDown()
        Dim SQL As String
        SQL = "Select T_Machine_UpDown.ID,Status_d,SysStatus "
        SQL = SQL & "from T_Machine_UpDown where Mach_ID=" & Me.intMachID
        basDataAccess.FillGrid(SQL + " order by Status_d desc", Me.grdUpDown)
        grdUpDown.TableStyles(0).GridColumnStyles(0).Width = 0
        grdUpDown.TableStyles(0).GridColumnStyles(1).Width = 100
        grdUpDown.TableStyles(0).GridColumnStyles(2).Width = 60


    End Sub

    ''' <summary>
    ''' Edits the selected up/down entry by passing its ID from column 0; without a selected row
    ''' nothing opens.
    ''' </summary>
    Private Sub btnEditStatus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnEditStatus.Click
        Dim frmStatus As New frmMachineStatus

        frmStatus.intMachID = intMachID
        If Me.grdUpDown.CurrentRowIndex < 0 Then Exit Sub
        frmStatus.intID = grdUpDown.Item(Me.grdUpDown.CurrentRowIndex, 0)

        If frmStatus.ShowDialog = Windows.Forms.DialogResult.OK Then
            FillUpDown()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the current history row highlighted after each repaint, as in the other grids.
    ''' </summary>
    Private Sub grdUpDown_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles grdUpDown.Paint
        If grdUpDown.VisibleRowCount > 0 Then
            grdUpDown.Select((grdUpDown.CurrentCell.RowNumber))
        End If

    End Sub
    Private Sub grdUpDown_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grdUpDown.DoubleClick
        btnEditStatus.PerformClick()
    End Sub

End Class
