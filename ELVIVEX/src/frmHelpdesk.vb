' Edits one helpdesk order row in T_Order and the work-order details that hang off it. On Shown
' the form fills its combo boxes, then either loads the order named by intID or presets defaults
' for a new one, fills the detail grid, and finally applies user rights. SaveData is the single
' write path: it updates when intID is non-zero, otherwise it inserts and stores the new identity
' in intID, so later saves update that row. The detail buttons call SaveData before they open
' frmOrderDetWork, so a detail always has a saved parent order to reference. intID, intMachID and
' intAdreID are shared by every handler and are written back on each save.
Imports ELVIVEX.basGlobaleFunktionen
Imports ELVIVEX.basDataAccess

Public Class frmHelpdesk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order key; 0 means the order is not yet stored, and SaveData sets it after the first insert.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' List form refreshed after a successful save; it may be unset, which btnSpeichern_Click
    ''' tolerates.
    ''' </summary>
    Public frmListe As frmPart
    Public intMachID As Integer
    ''' <summary>
    ''' Loaded from the order and written back unchanged on save; nothing in this form picks a new
    ''' address.
    ''' </summary>
    Public intAdreID As Integer
    ''' <summary>
    ''' Stays False until Shown has filled and loaded every control, so change handlers can ignore
    ''' binding noise.
    ''' </summary>
    Private blnLoadDone As Boolean
    ''' <summary>
    ''' Chooses the defaults for a new order only; "A" presets type A, activity C, tax and discount.
    ''' </summary>
    Public strOrderType As String

    ''' <summary>
    ''' Returns False without writing when a check fails or when ExecuteSQL reports failure. The
    ''' order type text must be exactly "H", an order number must be present and a machine must be
    ''' picked (intMachID of 1 or more).
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSQL As String

        If cboOrder_type.Text <> "H" Then
            MsgBox("Please set Order Type to H")
            Return False
        End If
        If txtOrder_n.Text = "" Then
            MsgBox("Please insert Order_n")
            Return False
        End If

        If intMachID < 1 Then
            MsgBox("Please select Machine")
            Return False
        End If

        ' A non-zero Integer counts as True, so any stored ID takes the update path.
        If intID Then
            If intMachID = 0 Then
                intMachID = GetWert("select Mach_ID from T_Order where ID = " & intID)
            End If

            strSQL = "Update T_Order set "
            strSQL = strSQL & "Order_n=" & TxtToDB(txtOrder_n.Text) & ", "
            strSQL = strSQL & "Mach_ID=" & IDToDB(intMachID) & ", "
            strSQL = strSQL & "Adre_ID=" & IDToDB(intAdreID) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Order_type=" & TxtToDB(cboOrder_type.Text) & ", "
            strSQL = strSQL & "Respeng=" & TxtToDB(cboRespeng.Text) & ", "
            strSQL = strSQL & "Repsale=" & TxtToDB(cboRepsale.Text) & ", "
            strSQL = strSQL & "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & "Datein_d=" & TxtToDB(txtDatein_d.Text) & ", "
            ' Priority and system are stored from SelectedValue, the bound code, not from the
            ' shown text.
            strSQL = strSQL & "PRIORITY=" & TxtToDB(cboPriority.SelectedValue) & ", "
            strSQL = strSQL & "Currency=" & TxtToDB(cboCurrency.Text) & ", "
            strSQL = strSQL & "ExRate=" & NumToDB(txtExRate.Text) & ", "

            strSQL = strSQL & "STATUS=" & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & "VAT_Num=" & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & "Discount=" & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & "ProdLine=" & TxtToDB(cboProdLine.Text) & ", "
            ' Only the update writes OrderAdress; the insert column list has no such column, so a
            ' new order gets it on its next save.
            strSQL = strSQL & "OrderAdress=" & TxtToDB(txtMach.Text) & ", "
            strSQL = strSQL & "OpenIssue=" & TxtToDB(txtOpenIssue.Text) & ", "
            strSQL = strSQL & "SYSTEM=" & TxtToDB(cboSystem.SelectedValue) & " "
            strSQL = strSQL & "where ID= " & intID


            Return ExecuteSQL(strSQL, 30)
        Else
            ' The column list and the value lines below must stay in the same order; adding a
            ' column means adding both.
            strSQL = "insert into T_Order ( Order_n,Mach_ID,Adre_ID,Activity,Order_type,Respeng,Repsale,Problem,Datein_d,PRIORITY,Currency,ExRate,STATUS,VAT_Num,Tax,Discount,ProdLine,OpenIssue,SYSTEM) values("
            strSQL = strSQL & TxtToDB(txtOrder_n.Text) & ", "
            strSQL = strSQL & IDToDB(intMachID) & ", "
            strSQL = strSQL & IDToDB(intAdreID) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & TxtToDB(cboOrder_type.Text) & ", "
            strSQL = strSQL & TxtToDB(cboRespeng.Text) & ", "
            strSQL = strSQL & TxtToDB(cboRepsale.Text) & ", "
            strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtDatein_d.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPriority.SelectedValue) & ", "

            strSQL = strSQL & TxtToDB(cboCurrency.Text) & ", "
            strSQL = strSQL & NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & TxtToDB(txtVAT_Num.Text) & ", "
            strSQL = strSQL & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & NumToDB(txtDiscount.Text) & ", "
            strSQL = strSQL & TxtToDB(cboProdLine.Text) & ", "
            strSQL = strSQL & TxtToDB(txtOpenIssue.Text) & ", "
            strSQL = strSQL & TxtToDB(cboSystem.SelectedValue) & ") "

            If ExecuteSQL(strSQL, 30) Then
                ' @@IDENTITY returns the identity that this insert generated on this connection.
                intID = GetWert("SELECT @@IDENTITY")
                Return True
            Else
                Return False
            End If

        End If

    End Function

    ''' <summary>
    ''' When the user lacks the OrderRW right, every button that saves or changes data is disabled;
    ''' the form stays readable and Cancel remains usable.
    ''' </summary>
    Private Sub SetBenutzerrechte()

        blnGetRecht("OrderR")
        If blnGetRecht("OrderRW") = False Then
            btnMachine.Enabled = False
            btnSpeichern.Enabled = False
            btnWOrdNeu.Enabled = False
            btnWOrdBearbeiten.Enabled = False
            btnWOrdLoeschen.Enabled = False
            btnWOrdNeuMach.Enabled = False
            btnChangeStatus.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reloads the detail grid for intID; with intID 0 the filter Orde_ID=0 gives an empty grid.
    ''' Type "A" orders show a sample number where others show a serial number, so the column set
    ''' and widths depend on the order type.
    ''' </summary>
    Public Sub FillWorkOrderDet()
        Dim strSQL As String
        If mvs(cboOrder_type.SelectedValue) = "A" Then
            strSQL = "Select T_Order_Det_Work.ID,T_Part.Part_n,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.Activity,T_Sample.Sample_n,T_Order_Det_Work.Problem,T_Order_Det_Work.Status "
        Else
            strSQL = "Select T_Order_Det_Work.ID,T_Part.Part_n,T_Order_Det_Work.SN,T_Order_Det_Work.ItemDesc,T_Order_Det_Work.Activity,T_Order_Det_Work.Problem,T_Order_Det_Work.Status "
        End If
        ' COpen counts a detail's unbooked hours and uncopied parts. A detail with one unbooked
        ' hour row gets Anzahl 1, so Copy Complete is 0; a detail with none has no COpen row, NULL
        ' > 0 is not true, and Copy Complete is 1.
        strSQL = strSQL + ",cast((CASE WHEN COpen.Anzahl > 0 THEN 0 ELSE 1 END) as bit) as 'Copy Complete' "
        strSQL = strSQL + "from T_Order_Det_Work  "
        strSQL = strSQL + "left Join (Select T_Order_Det_Work.ID,count(T_Order_Det_Work.ID) as Anzahl "
        strSQL = strSQL + "from T_Order_Det_Work "
        strSQL = strSQL + "Left join T_Order_Det_WPart ON (T_Order_Det_Work.ID = T_Order_Det_WPart.Work_ID) "
        strSQL = strSQL + "Left join T_ProjektStunden ON (T_Order_Det_Work.ID = T_ProjektStunden.WOrd_ID) "
        strSQL = strSQL + "where ((T_ProjektStunden.Booked = 0) Or (T_Order_Det_WPart.CopiedToOrder = 0)) "
        strSQL = strSQL + "Group by T_Order_Det_Work.ID ) as COpen on (T_Order_Det_Work.ID  = COpen.ID) "
        strSQL = strSQL + "left join T_Sample on T_Sample.ID=T_Order_Det_Work.Samp_ID "
        strSQL = strSQL + "inner join T_Part on T_Part.ID=T_Order_Det_Work.Part_ID "
        strSQL = strSQL + "where Orde_ID=" & intID & " order by T_Part.Part_n"
        FillGrid(strSQL, grdWorkord)

        ' Column 0 is the detail ID, hidden by width 0 but read by the edit and delete handlers.
        grdWorkord.TableStyles(0).GridColumnStyles(0).Width = 0
        grdWorkord.TableStyles(0).GridColumnStyles(1).Width = 100
        ' For type "A", columns 2 to 4 are ItemDesc, Activity and Sample_n; otherwise they are SN,
        ' ItemDesc and Activity, so the widths follow the columns.
        If mvs(cboOrder_type.SelectedValue) = "A" Then
            grdWorkord.TableStyles(0).GridColumnStyles(2).Width = 150
            grdWorkord.TableStyles(0).GridColumnStyles(3).Width = 30
            grdWorkord.TableStyles(0).GridColumnStyles(4).Width = 80
        Else
            grdWorkord.TableStyles(0).GridColumnStyles(2).Width = 80
            grdWorkord.TableStyles(0).GridColumnStyles(3).Width = 150
            grdWorkord.TableStyles(0).GridColumnStyles(4).Width = 30
        End If
        grdWorkord.TableStyles(0).GridColumnStyles(5).Width = 250
        grdWorkord.TableStyles(0).GridColumnStyles(6).Width = 90
        grdWorkord.TableStyles(0).GridColumnStyles(7).Width = 90
    End Sub

    ''' <summary>
    ''' Binds every lookup combo to active master data of its type. Display and value use the same
    ''' column, so SelectedValue equals the shown code. Called once from Shown, before the order
    ''' values are loaded, so those values can match list entries.
    ''' </summary>
    Public Sub FillCbos()
        'ActivityC
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)
        'OrderType
        cboOrder_type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)
        'Respeng
        cboRespeng.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRespeng.DisplayMember = "GLong"
        cboRespeng.ValueMember = "GLong"
        'PRIORITY
        cboPriority.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Prio' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPriority.DisplayMember = "GShort"
        cboPriority.ValueMember = "GShort"
        cboPriority.ColumnWidthCol.Add(0, 20)
        cboPriority.ColumnWidthCol.Add(1, 250)
        'Status
        cboStatus.DataSource = GetDataSet("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SOSt' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"
        ' Currencies
        cboCurrency.DataSource = GetDataSet("SELECT Currency, ExRate FROM T_Currency order by 1 ").Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "Currency"
        cboCurrency.ColumnWidthCol.Add(0, 40)
        cboCurrency.ColumnWidthCol.Add(1, 80)

        'SYSTEM
        cboSystem.DataSource = GetDataSetC("Select System from T_System order by 1").Tables(0)
        cboSystem.DisplayMember = "System"
        cboSystem.ValueMember = "System"

    End Sub


    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the chosen machine's row (columns 0 and 3 to 7) before the dialog is disposed, then
    ''' pulls engineer, sales rep and product line from T_Machine. A machine under contract forces
    ''' activity "E". Only when a machine was chosen is the pop-up for that machine shown.
    ''' </summary>
    Private Sub btnMachine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMachine.Click
        Dim frm As New frmMaschineSuchenklein
        Dim blnOK As Boolean

        blnOK = False
        If cboOrder_type.SelectedValue = "A" Then frm.strOrderTyp = "A"
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            intMachID = CInt(frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 0))
            cboSystem.Text = mvs(frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 3))
            txtMach.Text = frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 4)
            txtVAT_Num.Text = mvs(frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 5))
            txtTax.Text = mvs(frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 6))
            txtDiscount.Text = mvs(frm.grdListe.Item(frm.grdListe.CurrentRowIndex, 7))

            cboRespeng.SelectedValue = mvs(GetWert("SELECT isNull(Respeng,'') FROM T_Machine WHERE ID = " & intMachID))
            cboRepsale.SelectedValue = mvs(GetWert("SELECT isNull(Respsale,'') FROM T_Machine WHERE ID = " & intMachID))
            cboProdLine.SelectedValue = mvs(GetWert("SELECT isNull(ProdLine,'') FROM T_Machine WHERE ID = " & intMachID))

            ' Contract:
            If GetWert("SELECT contract FROM T_Machine WHERE ID = " & intMachID) = True Then
                cboActivity.SelectedValue = "E"
            End If

            blnOK = True
        End If
        frm.Dispose()
        If blnOK Then
            Dim lR As New frmPopUp
            lR.intID = intMachID
            lR.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Re-selects the current row on every paint so the highlighted row keeps following the current
    ''' cell.
    ''' </summary>
    Private Sub grdWorkord_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdWorkord.Paint
        If grdWorkord.VisibleRowCount > 0 Then
            grdWorkord.Select(grdWorkord.CurrentCell.RowNumber)
        End If
    End Sub
    Private Sub grdWorkord_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdWorkord.DoubleClick
        btnWOrdBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' The order is saved first; if SaveData fails, the detail form is not opened.
    ''' </summary>
    Private Sub btnWOrdBearbeiten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWOrdBearbeiten.Click
        Dim frm As New frmOrderDetWork
        If grdWorkord.CurrentRowIndex >= 0 Then
            If SaveData() Then
                frm.MdiParent = Me.MdiParent
                frm.intID = grdWorkord.Item(grdWorkord.CurrentRowIndex, 0)
                frm.Show()
            End If
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Refuses deletion while the detail is referenced. It checks T_Order_Det, then hour bookings,
    ''' then part rows, and stops at the first non-zero ID found.
    ''' </summary>
    Private Sub btnWOrdLoeschen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWOrdLoeschen.Click
        If grdWorkord.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim intRefID As Integer = 0
            intRefID = CInt(basDataAccess.GetWert("Select ID from T_Order_Det where Work_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0)))
            If intRefID = 0 Then intRefID = CInt(basDataAccess.GetWert("Select ID from T_Projektstunden where WOrd_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0)))
            If intRefID = 0 Then intRefID = CInt(basDataAccess.GetWert("Select ID from T_Order_Det_WPart where Work_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0)))
            If intRefID <> 0 Then
                MsgBox("Sie können diesen Eintrag nicht löschen. Es existieren zugehörige Datensätze.")
                Exit Sub
            End If
            basDataAccess.ExecuteSQL("Delete from T_Order_Det_Work where ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0), 30)
            ' Reloads the grid so the deleted row disappears.
            FillWorkOrderDet()
        Else
            Beep()
        End If
    End Sub
    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() Then
            ' Any exception from refreshing the list, such as an unset frmListe, is ignored, so a
            ' completed save is not reported as failed.
            Try
                frmListe.FillOrder()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub txtOrder_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrder_n.DoubleClick
        txtOrder_n.Text = strGetNewNum()
    End Sub

    ''' <summary>
    ''' Requires a discount, saves, then opens an empty detail form for this order. The activity,
    ''' product line and engineer are copied after Show, once the detail form is loaded.
    ''' </summary>
    Private Sub btnWOrdNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWOrdNeu.Click
        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If
        If SaveData() = True Then
            Dim frm As New frmOrderDetWork
            frm.MdiParent = Me.MdiParent
            frm.intOrderID = intID
            frm.Show()
            ' Resets the entry date on this form only; it is written on the next save.
            txtDatein_d.Text = Date.Today
            frm.cboActivity.SelectedValue = cboActivity.SelectedValue
            frm.cboProdLine.SelectedValue = cboProdLine.SelectedValue
            frm.cboRespeng.SelectedValue = cboRespeng.SelectedValue

        End If
    End Sub

    Private Sub cboCurrency_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedValueChanged
        ' Without the guard, binding the list during loading would replace a stored rate, for
        ' example 1.1, with the table's current rate.
        If blnLoadDone Then
            txtExRate.Text = cboCurrency.SelectedItem(1)
        End If
    End Sub

    ''' <summary>
    ''' Keeps focus on the status combo while any detail of this order is not 'Completed'. The check
    ''' applies only to the exact text "COMPLETED".
    ''' </summary>
    Private Sub cboStatus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboStatus.Validating
        If cboStatus.Text = "COMPLETED" Then
            If GetWert("Select ID from T_Order_Det_Work where Status <> 'Completed' and Orde_ID = " & intID) > 0 Then
                MsgBox("Not all Workorder-Details Completed")
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog's status date and system status are copied into this form; SaveData writes
    ''' neither field.
    ''' </summary>
    Private Sub btnChangeStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeStatus.Click
        Dim frm As New frmMachineStatus
        frm.intMachID = intMachID
        frm.txtOrder_n.Text = txtOrder_n.Text
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtStatus_d.Text = frm.txtStatus_d.Text
            txtSysStatus.Text = frm.cboSysStatus.Text
        End If

    End Sub
    ''' <summary>
    ''' Machine name, underscore, order number, ".pdf": machine "M1" with order "123" gives
    ''' "M1_123.pdf".
    ''' </summary>
    Private Function strGetPDFName() As String
        Return GetWert("Select Machine_n from T_Machine where T_Machine.ID = " & intMachID) & "_" & txtOrder_n.Text & ".pdf"
    End Function

    ''' <summary>
    ''' Like btnWOrdNeu_Click, but a type "A" machine can be chosen first. The machine needs at
    ''' least one Level '1' entry in its system configuration. Each such entry becomes an OPEN
    ''' detail row, and the detail form opens on the last inserted ID. If the dialog is cancelled,
    ''' the form opens as a new, unsaved detail.
    ''' </summary>
    Private Sub btnWOrdNeuMach_Click(sender As System.Object, e As System.EventArgs) Handles btnWOrdNeuMach.Click
        Dim frm As frmOrderDetWork
        Dim strSQL As String
        Dim blnOk As Boolean

        If txtDiscount.Text = "" Then
            MsgBox("Please insert Discount")
            Exit Sub
        End If
        If SaveData() = False Then
            Exit Sub
        End If

        frm = New frmOrderDetWork
        frm.MdiParent = Me.MdiParent

        Dim lListe As New frmMaschineSuchenklein
        lListe.strOrderTyp = "A"
        blnOk = False
        If lListe.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If GetWert("Select count(*) from T_Machine_SystemConf WHERE T_Machine_SystemConf.Level='1' and T_Machine_SystemConf.Mach_Id=" & lListe.grdListe.Item(lListe.grdListe.CurrentRowIndex, 0)) = 0 Then
                MsgBox("Es wurde kein Level 1 gerät in der Systemkonfiguration gefunden. Bitte dort ein Part als Level 1 kennzeichnen.")
                lListe.Dispose()
                frm.Dispose()
                Exit Sub
            End If
            strSQL = "INSERT INTO T_Order_Det_Work "
            strSQL = strSQL & "(Orde_ID,Part_ID,SN,ItemDesc,Status,ProdLine,Respeng,datein_d) "
            ' The product line comes from the machine and the engineer from this form; the entry
            ' date comes from the database clock, not the client.
            strSQL = strSQL & "SELECT (" & intID & ") AS Orde_Id ,T_Machine_SystemConf.Part_ID,T_Machine_SystemConf.SN ,T_Part.ItemDesc,'OPEN',T_Machine.ProdLine," & TxtToDB(cboRespeng.Text) & ",getdate()"
            strSQL = strSQL & "FROM T_Machine_SystemConf "
            strSQL = strSQL & "inner Join T_Machine on (T_Machine_SystemConf.Mach_Id = T_Machine.ID) "
            strSQL = strSQL & "inner Join T_Part on (T_Machine_SystemConf.Part_ID = T_Part.ID) "
            strSQL = strSQL & "WHERE T_Machine_SystemConf.Level='1' and T_Machine_SystemConf.Mach_Id=" & lListe.grdListe.Item(lListe.grdListe.CurrentRowIndex, 0)
            ExecuteSQL(strSQL, 30)
            ' After a multi-row insert @@IDENTITY holds the ID of the last inserted row only.
            frm.intID = GetWert("SELECT @@IDENTITY")
        End If
        lListe.Dispose()
        frm.intOrderID = intID
        frm.Show()
        txtDatein_d.Text = Date.Today
        frm.cboActivity.SelectedValue = cboActivity.SelectedValue
        frm.cboProdLine.SelectedValue = cboProdLine.SelectedValue
        frm.cboRespeng.SelectedValue = cboRespeng.SelectedValue
    End Sub

    ''' <summary>
    ''' The order matters here. Combos must be filled before values are loaded, rights must be
    ''' applied after the grid is filled, and blnLoadDone is set last so the currency handler stays
    ''' silent while loading.
    ''' </summary>
    Private Sub frmHelpdesk_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        FillCbos()
        If intID Then
            Dim Daten As String = "SELECT T_Order.*,dbo.GetMachText(Mach_ID) as Mach,SysStatus,Status_d "
            ' The inner join means no row is loaded for an order whose Mach_ID matches no machine.
            Daten = Daten & "FROM T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID where T_Order.ID = " & intID

            basDataAccess.FillForm(Daten, Me)
            intMachID = GetWert("SELECT Mach_ID FROM T_Order WHERE T_Order.ID = " & intID)
            ' Abschlag is shown as a percentage: a stored 0.05 appears as 5.
            txtAbschlag.Text = GetWert("select Abschlag * 100 from T_Order where ID = " & intID)
            intAdreID = CInt(GetWert("Select Adre_ID from T_Order where ID=" & intID))
        Else
            cboCurrency.SelectedValue = "EUR"
            cboStatus.SelectedValue = "FSE ASSIGNED"
            txtOrder_n.Text = strGetNewNum()
            txtExRate.Text = "1"
            If strOrderType = "A" Then
                cboOrder_type.SelectedValue = "A"
                cboActivity.SelectedValue = "C"
                ' The MwSt parameter is read as a percent and shown as a fraction: 19 becomes
                ' 0.19.
                txtTax.Text = (basDataAccess.strGetParameter("MwSt")) / 100
                txtDiscount.Text = "1"
            Else
                cboOrder_type.SelectedValue = "W"
                cboActivity.SelectedValue = "P"
            End If
            txtDatein_d.Text = Date.Today
        End If
        FillWorkOrderDet()
        SetBenutzerrechte()
        blnLoadDone = True

    End Sub
End Class
