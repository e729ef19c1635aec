Imports BriteVan
Imports ELVIVEX.basDataAccess

''' <summary>
''' Edit form for a single T_Order_Det_Work row. Its header fields are saved through SaveData, one
''' grid lists the row's parts and another its booked hours, and buttons receive the item from the
''' customer, ship it back, and copy selected parts and hours into the order's T_Order_Det lines.
''' </summary>
Public Class frmOrderDetWork
    ''' <summary>
    ''' Key of the row being edited. Zero means it is not saved yet, so SaveData inserts. After a
    ''' successful insert it holds the new identity, so later saves update that row.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Parent order. It is written as Orde_ID on insert and read back from the record on load. It
    ''' is also used to look up the order's type, number, machine and priority.
    ''' </summary>
    Public intOrderID As Integer
    ''' <summary>
    ''' ID of the chosen item. SaveData refuses to save while it is below 1. It is set by the
    ''' system-config dialog or read from the record on load.
    ''' </summary>
    Public intPartID As Integer
    ''' <summary>
    ''' Sample chosen through btnSampNew or read on load. It is written through IDToDB, not NumToDB.
    ''' </summary>
    Public intSampID As Integer
    ''' <summary>
    ''' Calling order form. SaveData and the transfer push the recalculated priority and refreshed
    ''' grids into it.
    ''' </summary>
    Public frmListe As frmOrder

    ''' <summary>
    ''' Each date box passes itself and the cancel arguments to the shared date check in
    ''' basGlobaleFunktionen. The handlers below follow the same pattern.
    ''' </summary>
    Private Sub txtdatein_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtdatein_d.Validating
        basGlobaleFunktionen.blnDate(txtdatein_d, e)
    End Sub

    Private Sub txtdateout_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtdateout_d.Validating
        basGlobaleFunktionen.blnDate(txtdateout_d, e)
    End Sub


    Private Sub txtdatestart_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtdatestart_d.Validating
        basGlobaleFunktionen.blnDate(txtdatestart_d, e)
    End Sub


    Private Sub txtfromCust_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtfromCust_d.Validating
        basGlobaleFunktionen.blnDate(txtfromCust_d, e)
    End Sub

    Private Sub txttoCust_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txttoCust_d.Validating
        basGlobaleFunktionen.blnDate(txttoCust_d, e)
    End Sub

    Private Sub txtOEM_in_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOEM_in_d.Validating
        basGlobaleFunktionen.blnDate(txtOEM_in_d, e)
    End Sub

    Private Sub txtOEM_out_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOEM_out_d.Validating
        basGlobaleFunktionen.blnDate(txtOEM_out_d, e)
    End Sub

    ''' <summary>
    ''' DT and OEM_QTY go through the numeric check because SaveData writes them with NumToDB.
    ''' </summary>
    Private Sub txtDT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDT.Validating
        basGlobaleFunktionen.blnNumeric(txtDT, e)
    End Sub


    Private Sub txtOEM_QTY_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOEM_QTY.Validating
        basGlobaleFunktionen.blnNumeric(txtOEM_QTY, e)
    End Sub

    ''' <summary>
    ''' Checks the item and the problem text, then updates the row when intID is non-zero or inserts
    ''' it otherwise. The returned value is the result of that main UPDATE or INSERT. Once
    ''' validation passes, the order priority is recalculated and the parent's work grid is
    ''' refreshed, whether or not the save statement succeeded.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSQL As String
        Dim strwert As String

        ' Both checks return before any SQL runs, so nothing is written and the parent form is
        ' left as it was.
        If intPartID < 1 Then
            MsgBox("Please select Item")
            Return False
        End If

        If txtProblem.Text = "" Then
            MsgBox("Problem is mandatory")
            Return False
        End If


        ' The Integer is converted to Boolean here, so only zero counts as False.
        If intID Then    'Wenn intID initialisiert ist, dann Update, sonst Neuanlage
            ' Orde_ID is not part of the update, so a saved row keeps its order. Combo values are
            ' their display texts, because FillCbos uses the same column for value and display.
            strSQL = "Update T_Order_Det_Work set "
            strSQL = strSQL & "Part_ID=" & NumToDB(intPartID) & ", "
            strSQL = strSQL & "Samp_ID=" & IDToDB(intSampID) & ", "
            strSQL = strSQL & "SN=" & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & "datein_d=" & TxtToDB(txtdatein_d.Text) & ", "
            strSQL = strSQL & "dateout_d=" & TxtToDB(txtdateout_d.Text) & ", "
            strSQL = strSQL & "datestart_d=" & TxtToDB(txtdatestart_d.Text) & ", "
            strSQL = strSQL & "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & "Solution=" & TxtToDB(txtSolution.Text) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.SelectedValue) & ", "
            strSQL = strSQL & "DT=" & NumToDB(txtDT.Text) & ", "
            strSQL = strSQL & "Priority_WD=" & TxtToDB(cboPriority_WD.SelectedValue) & ", "
            strSQL = strSQL & "Respeng=" & TxtToDB(cboRespeng.SelectedValue) & ", "
            strSQL = strSQL & "fromCust_d=" & TxtToDB(txtfromCust_d.Text) & ", "
            strSQL = strSQL & "toCust_d=" & TxtToDB(txttoCust_d.Text) & ", "
            strSQL = strSQL & "OEM_Repair=" & ChkToDB(chkOEM_Repair.Checked) & ", "
            strSQL = strSQL & "OEM_Ref=" & TxtToDB(txtOEM_REF.Text) & ", "
            strSQL = strSQL & "OEM_Qty=" & NumToDB(txtOEM_QTY.Text) & ", "
            strSQL = strSQL & "OEM_in_d=" & TxtToDB(txtOEM_in_d.Text) & ", "
            strSQL = strSQL & "OEM_out_d=" & TxtToDB(txtOEM_out_d.Text) & ", "
            strSQL = strSQL & "ProdLine=" & TxtToDB(cboProdLine.SelectedValue) & ", "
            strSQL = strSQL & "Status=" & TxtToDB(cboStatus.SelectedValue) & ", "
            strSQL = strSQL & "Event=" & TxtToDB(cboEvent.SelectedValue) & ", "
            strSQL = strSQL & "Action=" & TxtToDB(cboAction.SelectedValue) & ", "
            strSQL = strSQL & "PORef=" & TxtToDB(txtPORef.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)
        Else
            ' New rows get today as the arrival date when none was entered.
            If txtdatein_d.Text = "" Then txtdatein_d.Text = Today
            ' The 26 columns listed here must stay in the same order as the values appended below.
            strSQL = "insert into T_Order_Det_Work ( Orde_ID,Part_ID,Samp_ID,SN,ItemDesc,datein_d,dateout_d,datestart_d,Problem,Solution,Activity,DT,Priority_WD,Respeng,fromCust_d,toCust_d,OEM_Repair,OEM_Ref,OEM_Qty,OEM_in_d,OEM_out_d,ProdLine,Status,Event,Action,PORef) values("
            strSQL = strSQL & NumToDB(intOrderID) & ", "
            strSQL = strSQL & NumToDB(intPartID) & ", "
            strSQL = strSQL & IDToDB(intSampID) & ", "
            strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & TxtToDB(txtdatein_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtdateout_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtdatestart_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSolution.Text) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.SelectedValue) & ", "
            strSQL = strSQL & NumToDB(txtDT.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPriority_WD.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(cboRespeng.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtfromCust_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txttoCust_d.Text) & ", "
            strSQL = strSQL & ChkToDB(chkOEM_Repair.Checked) & ", "
            strSQL = strSQL & TxtToDB(txtOEM_REF.Text) & ", "
            strSQL = strSQL & NumToDB(txtOEM_QTY.Text) & ", "
            strSQL = strSQL & TxtToDB(txtOEM_in_d.Text) & ", "
            strSQL = strSQL & TxtToDB(txtOEM_out_d.Text) & ", "
            strSQL = strSQL & TxtToDB(cboProdLine.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(cboStatus.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(cboEvent.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(cboAction.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtPORef.Text) & ") "
            SaveData = ExecuteSQL(strSQL, 30)
            If SaveData Then
                ' @@IDENTITY gives the last identity created on the connection. Storing it lets
                ' later saves, such as those made first by btnPartNeu and btnTimeNeu, update this
                ' row instead of inserting another.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        ' The order priority follows the highest Priority_WD among all work rows of the order. For
        ' example, rows with 2 and 5 set T_Order.Priority to 5. An empty result leaves the order
        ' unchanged.
        strwert = GetWert("Select max(Priority_WD) from T_Order_Det_work where Orde_ID=" & intOrderID)
        If strwert <> "" Then
            ' The value is placed into the SQL exactly as read, inside parentheses.
            ExecuteSQL("update T_Order set Priority= (" & strwert & ") where ID=" & intOrderID, 30)
            ' Any error raised while setting the parent's priority combo is ignored.
            Try
                frmListe.cboPriority.SelectedValue = strwert
            Catch ex As Exception
            End Try
        End If

        ' Refresh errors are shown to the user but do not change the return value.
        Try
            frmListe.FillWorkOrderDet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    ''' <summary>
    ''' The combos are filled first, so their lists exist before FillForm loads the record into the
    ''' controls.
    ''' </summary>
    Private Sub frmOrderDetWork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()

        If intID Then    'Wenn intID initialisiert ist, dann Update, sonst Neuanlage
            Dim strSQL As String

            strSQL = "SELECT T_Order_Det_Work.*,T_Part.Part_n "
            strSQL = strSQL & "FROM T_Order_Det_Work inner join T_Part on T_Order_Det_Work.Part_ID= T_Part.ID "
            strSQL = strSQL & "where T_Order_Det_Work.ID = " & intID


            basDataAccess.FillForm(strSQL, Me)
            ' These three keys are read back separately because SaveData, the grids and the
            ' buttons work from the fields, not from controls.
            intOrderID = CInt(GetWert("SELECT Orde_ID FROM T_Order_Det_Work WHERE T_Order_Det_Work.ID = " & intID))
            intPartID = CInt(GetWert("SELECT Part_ID FROM T_Order_Det_Work WHERE T_Order_Det_Work.ID = " & intID))
            intSampID = CInt(GetWert("SELECT Samp_ID FROM T_Order_Det_Work WHERE T_Order_Det_Work.ID = " & intID))

        Else

            ' New rows start with this status; the text must be present in the SOSt list to appear
            ' selected.
            cboStatus.SelectedValue = "FSE ASSIGNED"

        End If
        ' The grids are filled after the keys are known. For a new row, intID is 0, so both grids
        ' query by ID 0.
        FillParts()
        FillTime()


        ' Without the OrderRW right, the buttons for saving, shipping, choosing the item, editing
        ' parts and hours, and copying are disabled.
        If Not basDataAccess.blnGetRecht("OrderRW") Then
            btnSpeichern.Enabled = False
            btnFromCust.Enabled = False
            btnToCust.Enabled = False

            btnSystemConfig.Enabled = False

            btnPartNeu.Enabled = False

            btnPartBearbeiten.Enabled = False

            btnPartLoeschen.Enabled = False

            btnTimeNeu.Enabled = False

            btnTimeBearbeiten.Enabled = False

            btnTimeLoeschen.Enabled = False
            btnSelectToCopy.Enabled = False
            btnTransferToOrder.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each list holds the active (Aktiv = 1) T_MasterData entries of one PrgType. Because value
    ''' and display use the same column, the stored value is the visible text. Activity and priority
    ''' also show a second column at the widths given.
    ''' </summary>
    Public Sub FillCbos()

        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        cboProdLine.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ken5' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboProdLine.DisplayMember = "GLong"
        cboProdLine.ValueMember = "GLong"

        cboRespeng.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRespeng.DisplayMember = "GLong"
        cboRespeng.ValueMember = "GLong"

        cboPriority_WD.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Prio' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPriority_WD.DisplayMember = "GShort"
        cboPriority_WD.ValueMember = "GShort"
        cboPriority_WD.ColumnWidthCol.Add(0, 20)
        cboPriority_WD.ColumnWidthCol.Add(1, 250)

        ' Status is the only list loaded through GetDataSet instead of GetDataSetC.
        cboStatus.DataSource = GetDataSet("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SOSt' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"

        cboAction.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Acti' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboAction.DisplayMember = "GLong"
        cboAction.ValueMember = "GLong"

        cboEvent.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Even' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboEvent.DisplayMember = "GLong"
        cboEvent.ValueMember = "GLong"

    End Sub

    ''' <summary>
    ''' Saving with the status COMPLETED stamps today into an empty out date. A date already entered
    ''' is kept.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If txtdateout_d.Text = "" And cboStatus.SelectedValue = "COMPLETED" Then txtdateout_d.Text = Today
        If Not SaveData() Then Exit Sub
    End Sub

    ''' <summary>
    ''' The item search is limited to the order's machine. The chosen row supplies the part ID
    ''' (column 0), part number (1), description (2) and serial number (3).
    ''' </summary>
    Private Sub btnSystemConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystemConfig.Click

        Dim frmSCS As New frmSystemConfigSuchenKlein()
        Dim strsql As String
        Dim intMachID As Integer
        strsql = "SELECT Mach_ID FROM T_Order WHERE T_Order.ID = " & intOrderID
        intMachID = CInt(GetWert(strsql))
        frmSCS.intMachID = intMachID

        If frmSCS.ShowDialog() = Windows.Forms.DialogResult.OK Then
            intPartID = frmSCS.grdListe.Item(frmSCS.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frmSCS.grdListe.Item(frmSCS.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = mvs(frmSCS.grdListe.Item(frmSCS.grdListe.CurrentRowIndex, 2))
            txtSN.Text = mvs(frmSCS.grdListe.Item(frmSCS.grdListe.CurrentRowIndex, 3))
        End If
    End Sub
    ''' <summary>
    ''' Parts grid columns are: 0 work ID, 1 part-line ID, 2 Pos, 3 Qty, 4 Part_n, 5 ItemDesc, 6
    ''' Activity, 7 Warehouse, 8 Price, 9 Copied, 10 Selected. The edit, delete, click and transfer
    ''' handlers depend on these indexes. Selected always starts False.
    ''' </summary>
    Private Sub FillParts()
        Dim StrSQL As String
        StrSQL = "SELECT T_Order_Det_Work.ID,T_Order_Det_WPart.ID,T_Order_Det_WPart.Pos,Qty,"
        StrSQL = StrSQL & "T_Part.Part_n,T_Order_Det_WPart.ItemDesc,T_Order_Det_WPart.Activity,Warehouse, "
        StrSQL = StrSQL & "T_Order_Det_WPart.Price,cast(T_Order_Det_WPart.CopiedToOrder as bit) as Copied,"
        StrSQL = StrSQL & "cast(0 as bit) as Selected "
        StrSQL = StrSQL & "FROM T_Order_Det_Work "
        StrSQL = StrSQL & "INNER JOIN T_Order_Det_WPart ON T_Order_Det_Work.ID = T_Order_Det_WPart.Work_ID "
        StrSQL = StrSQL & "INNER JOIN T_Part ON T_Order_Det_WPart.Part_ID = T_Part.ID "
        StrSQL = StrSQL & "INNER JOIN T_Warehouse ON T_Order_Det_WPart.Wrhs_ID = T_Warehouse.ID "
        StrSQL = StrSQL & "WHERE T_Order_Det_Work.ID = " & intID

        basDataAccess.FillGrid(StrSQL, grdPart)

        ' Only the first seven columns get widths. Columns 0 and 1 are hidden because they hold
        ' IDs.
        With grdPart.TableStyles(0).GridColumnStyles
            .Item(0).Width = 0
            .Item(1).Width = 0
            .Item(2).Width = 50
            .Item(3).Width = 50
            .Item(4).Width = 70
            .Item(5).Width = 120
            .Item(6).Width = 70
        End With
    End Sub
    ''' <summary>
    ''' Hours are laid out differently by order type. For type A orders, columns 7 and 8 are From
    ''' and To. For other orders, column 7 is Copied (Booked) and column 8 is Selected. In both
    ''' layouts, 9 is the order ID and 4 and 10 hold the hour type's Zusatz, which the transfer
    ''' matches against T_Part.Part_n.
    ''' </summary>
    Public Sub FillTime()
        Dim StrSQL As String
        If GetWert("Select order_type from T_order where ID=" & intOrderID) = "A" Then

            StrSQL = "Select T_ProjektStunden.ID,UserShort,Tag as Date,Beschreibung as Description,T_MasterData.Zusatz as Type,"
            StrSQL = StrSQL & "Stunden as Time,Activity,von as [From], bis as [To], T_ProjektStunden.Proj_ID,T_MasterData.Zusatz as Part_n "
        Else

            StrSQL = "Select T_ProjektStunden.ID,UserShort,Tag as Date,Beschreibung as Description,T_MasterData.Zusatz as Type,Stunden as Time,Activity,cast(Booked as bit) as Copied,"
            StrSQL = StrSQL & "cast(0 as bit) as Selected, T_ProjektStunden.Proj_ID,T_MasterData.Zusatz as Part_n "
        End If
        StrSQL = StrSQL & "FROM T_ProjektStunden INNER JOIN T_User ON T_ProjektStunden.User_ID = T_User.ID "
        ' The left join keeps hours that have no type.
        StrSQL = StrSQL & "Left Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) "
        StrSQL = StrSQL & "WHERE T_ProjektStunden.WOrd_ID = " & intID

        basDataAccess.FillGrid(StrSQL, grdTime)

        ' Both layouts have eleven columns, so the same widths fit both. Columns 0, 9 and 10 are
        ' hidden.
        With grdTime.TableStyles(0).GridColumnStyles
            .Item(0).Width = 0
            .Item(1).Width = 70
            .Item(2).Width = 70
            .Item(3).Width = 200
            .Item(4).Width = 70
            .Item(5).Width = 60
            .Item(6).Width = 50
            .Item(7).Width = 40
            .Item(8).Width = 50
            .Item(9).Width = 0
            .Item(10).Width = 0
        End With
    End Sub
    ''' <summary>
    ''' Saves first so that a new row has its intID before the part dialog links to it. If saving
    ''' fails, no dialog opens.
    ''' </summary>
    Private Sub btnPartNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartNeu.Click
        If Not SaveData() Then Exit Sub

        Dim frmSOd As New frmSOOrderDet()

        ' The activity defaults to A when none is chosen, and the dialog starts with quantity 1.
        If Not TypeOf cboActivity.SelectedValue Is DBNull Then
            frmSOd.txtAc = CType(cboActivity.SelectedValue, String)
        Else
            frmSOd.txtAc = "A"
        End If
        frmSOd.intWOrdID = intID
        frmSOd.txtQty.Text = 1
        If frmSOd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FillParts()
        End If
    End Sub

    Private Sub btnPartBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartBearbeiten.Click
        Dim frmSOd As New frmSOOrderDet()

        ' Parts already copied to the order (column 9) cannot be edited. With no current row
        ' (index -1), the handler only beeps.
        If grdPart.CurrentRowIndex >= 0 AndAlso CBool(grdPart.Item(grdPart.CurrentRowIndex, 9)) Then
            MsgBox("Already copied!")
            Exit Sub
        End If

        If grdPart.CurrentRowIndex >= 0 Then
            frmSOd.txtAc = grdPart.Item(grdPart.CurrentRowIndex, 6)
            frmSOd.intID = grdPart.Item(grdPart.CurrentRowIndex, 1)
            If frmSOd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FillParts()
            End If
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Saves first so the hours are linked to an existing intID. The entry form opens non-modally
    ''' as a sibling MDI child with this form as its frmListe. The work ID is passed as both
    ''' intWorkID and intCompID.
    ''' </summary>
    Private Sub btnTimeNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeNeu.Click
        If Not SaveData() Then Exit Sub
        Dim frmS As New frmStundenProjekt()
        frmS.MdiParent = MdiParent
        frmS.strType = "SO"
        frmS.intOrdeID = intOrderID
        frmS.intWorkID = intID
        frmS.intCompID = intID
        frmS.frmListe = Me
        If Not TypeOf cboActivity.SelectedValue Is DBNull Then
            frmS.txtAc = CType(cboActivity.SelectedValue, String)
        Else
            frmS.txtAc = " "
        End If

        frmS.Show()
    End Sub
    ''' <summary>
    ''' The Copied flag is in column 7 only in the non-A layout. For type A orders that column holds
    ''' the From time, so the check is skipped.
    ''' </summary>
    Private Sub btnTimeBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeBearbeiten.Click
        If GetWert("Select order_type from T_order where ID=" & intOrderID) <> "A" Then
            If grdTime.CurrentRowIndex >= 0 AndAlso CBool(grdTime.Item(grdTime.CurrentRowIndex, 7)) Then
                MsgBox("Already copied!")
                Exit Sub
            End If
        End If

        Dim frmS As New frmStundenProjekt()

        If grdTime.CurrentRowIndex >= 0 Then
            frmS.MdiParent = MdiParent
            frmS.intID = grdTime.Item(grdTime.CurrentRowIndex, 0)
            frmS.frmListe = Me
            frmS.Show()
        Else
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' Each repaint selects the current row so it stays highlighted. With no visible rows there is
    ''' nothing to select.
    ''' </summary>
    Private Sub grdTime_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdTime.Paint
        If grdTime.VisibleRowCount > 0 Then
            grdTime.Select(grdTime.CurrentCell.RowNumber)
        End If
    End Sub
    Private Sub grdPart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdPart.Paint
        If grdPart.VisibleRowCount > 0 Then
            grdPart.Select(grdPart.CurrentCell.RowNumber)
        End If
    End Sub
    ''' <summary>
    ''' Double-click opens the editor only in normal mode. The hand cursor set by btnSelectToCopy
    ''' marks selection mode.
    ''' </summary>
    Private Sub grdTime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTime.DoubleClick
        If Me.Cursor Is Cursors.Default Then
            btnTimeBearbeiten.PerformClick()
        End If
    End Sub
    Private Sub grdPart_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPart.DoubleClick
        If Me.Cursor Is Cursors.Default Then
            btnPartBearbeiten.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' In selection mode, a click flips the Selected flag of the current row, which is column 8
    ''' here and column 10 in the parts grid. btnTransferToOrder reads these flags.
    ''' </summary>
    Private Sub grdTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTime.Click
        If Me.Cursor Is Cursors.Hand Then
            If CBool(grdTime.Item(grdTime.CurrentRowIndex, 8)) Then
                grdTime.Item(grdTime.CurrentRowIndex, 8) = False
            Else
                grdTime.Item(grdTime.CurrentRowIndex, 8) = True
            End If
            grdTime.Refresh()
        End If
    End Sub

    Private Sub grdPart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPart.Click
        If Me.Cursor Is Cursors.Hand Then
            If CBool(grdPart.Item(grdPart.CurrentRowIndex, 10)) Then
                grdPart.Item(grdPart.CurrentRowIndex, 10) = False
            Else
                grdPart.Item(grdPart.CurrentRowIndex, 10) = True
            End If
            grdPart.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Books the received item into T_Warehouse_Rep, then stamps the from-customer date and saves.
    ''' The order number and type are read first and used as the reference.
    ''' </summary>
    Private Sub btnFromCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFromCust.Click
        Dim strSQL, strOrdn, strOrdt As String
        Dim intW As Integer
        strOrdn = GetWert("SELECT Order_n FROM T_Order WHERE T_Order.ID = " & intOrderID)
        strOrdt = GetWert("SELECT Order_Type FROM T_Order WHERE T_Order.ID = " & intOrderID)

        If txtSN.Text = "" Then
            MsgBox("SN is mandatory")
            Exit Sub
        End If
        If txtProblem.Text = "" Then
            MsgBox("Problem field is mandatory")
            Exit Sub
        End If

        ' A filled from-customer date means the item was already received, so no second warehouse
        ' row is created.
        If txtfromCust_d.Text <> "" Then
            MsgBox("Part allready in")
            Exit Sub
        End If
        ' Yes and No write the same row at "Rep Shelf"; only Yes also ticks OEM_Repair. Cancel or
        ' a failed insert exits before any date is set.
        intW = MsgBox("OEM Repair?", MsgBoxStyle.YesNoCancel, "OEM Repair or internal Repair")
        Select Case intW
            Case MsgBoxResult.Cancel
                Exit Sub
            Case MsgBoxResult.Yes
                strSQL = "insert into T_Warehouse_Rep ( Item_n,ItemDesc,Problem,Place,Qty,Ref_n,Ref_type,Activity,Priority,SN,PART_n,ProdLine) values("
                strSQL = strSQL & TxtToDB(txtPart_n.Text) & ", "
                strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
                strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
                strSQL = strSQL & TxtToDB("Rep Shelf") & ", "
                strSQL = strSQL & NumToDB(txtOEM_QTY.Text) & ", "
                strSQL = strSQL & TxtToDB(strOrdn) & ", "
                strSQL = strSQL & TxtToDB(strOrdt) & ", "
                strSQL = strSQL & TxtToDB(cboActivity.SelectedValue) & ", "
                strSQL = strSQL & TxtToDB(cboPriority_WD.SelectedValue) & ", "
                strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
                strSQL = strSQL & TxtToDB(txtPart_n.Text) & ", "
                strSQL = strSQL & TxtToDB(cboProdLine.SelectedValue) & ") "
                If ExecuteSQL(strSQL, 30) Then
                    chkOEM_Repair.Checked = True
                    MsgBox("Part booked for Repairshipment")
                Else
                    Exit Sub
                End If
            Case MsgBoxResult.No
                strSQL = "insert into T_Warehouse_Rep ( Item_n,ItemDesc,Problem,Place,Qty,Ref_n,Ref_type,Activity,Priority,SN,PART_n,ProdLine) values("
                strSQL = strSQL & TxtToDB(txtPart_n.Text) & ", "
                strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
                strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
                strSQL = strSQL & TxtToDB("Rep Shelf") & ", "
                strSQL = strSQL & NumToDB(txtOEM_QTY.Text) & ", "
                strSQL = strSQL & TxtToDB(strOrdn) & ", "
                strSQL = strSQL & TxtToDB(strOrdt) & ", "
                strSQL = strSQL & TxtToDB(cboActivity.SelectedValue) & ", "
                strSQL = strSQL & TxtToDB(cboPriority_WD.SelectedValue) & ", "
                strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
                strSQL = strSQL & TxtToDB(txtPart_n.Text) & ", "
                strSQL = strSQL & TxtToDB(cboProdLine.SelectedValue) & ") "
                If ExecuteSQL(strSQL, 30) Then
                    MsgBox("Part booked for Repair MUC")
                Else
                    Exit Sub
                End If
        End Select

        ' This SaveData stores the receive date and, for Yes, the OEM flag.
        txtfromCust_d.Text = Date.Today
        SaveData()
    End Sub

    ''' <summary>
    ''' Creates a ToCust delivery header and its single line in one transaction. It then stamps the
    ''' to-customer and out dates, sets the status, saves, and opens the new delivery.
    ''' </summary>
    Private Sub btnToCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToCust.Click
        Dim fg As Boolean
        Dim strSQL, strOrdn, strOrdt As String
        Dim frmDeli As frmDeli
        Dim lngID As Integer
        Dim intDeli_n As Integer

        strOrdn = GetWert("SELECT Order_n FROM T_Order WHERE T_Order.ID = " & intOrderID)
        strOrdt = GetWert("SELECT Order_Type FROM T_Order WHERE T_Order.ID = " & intOrderID)

        ' The new delivery number is the highest existing one plus one. For example, with 41
        ' stored, the new header gets 42.
        intDeli_n = CInt(GetWert("Select Max(Deli_n) from T_Deli where Type = 'TOCust'"))

        If txttoCust_d.Text <> "" Then
            MsgBox("Part allready send to Customer")
            Exit Sub
        End If
        ' An OEM repair must be back, shown by a filled OEM_in date, before the item can be
        ' shipped.
        If chkOEM_Repair.Checked Then
            If txtOEM_in_d.Text = "" Then
                MsgBox("Part not back from Repair")
                Exit Sub
            End If
        End If

        BeginTransaction()
        strSQL = "insert into T_DELI ( Adre_ID,Land_ID,Deli_n,Type,Machine_n,REF_n,REF_Type,Activity,Contact,Priority,Currency,ExRate,VAT,Tax) "
        strSQL = strSQL & "select T_Machine.Adre_ID,Land_ID,(" & intDeli_n + 1 & ") as Deli_n,('ToCust') as Type,Machine_n,Ref_n,Ref_Type,T_Warehouse_Rep.Activity,"
        strSQL = strSQL & "Contact,T_Warehouse_Rep.Priority,Currency,ExRate,T_Order.Vat_Num,T_Order.Tax "
        strSQL = strSQL & "from T_Warehouse_Rep  "
        strSQL = strSQL & "INNER JOIN T_Order on (T_Order.Order_N = T_Warehouse_Rep.Ref_n) "
        strSQL = strSQL & "INNER JOIN T_Machine ON (T_Machine.ID = T_Order.Mach_ID) "
        ' Header data comes from the T_Warehouse_Rep row written by btnFromCust, matched on order
        ' number and part number and joined to the order and its machine. Quotes are doubled for
        ' the string literals.
        strSQL = strSQL & "where Ref_n = '" & Replace(strOrdn, "'", "''") & "' and Item_n = '" & Replace(txtPart_n.Text, "'", "''") & "'"
        fg = ExecuteSQL(strSQL, 30)
        ' The identity of the header just inserted becomes Deli_ID for the line below and intID
        ' for frmDeli.
        lngID = GetWert("SELECT @@IDENTITY")

        ' Inserts one line at position 1 with this row's serial number and quantity, an empty bin
        ' and price 0. Weight, origin and tariff come from T_Part.
        strSQL = "insert into T_DELI_ToCust_Det ( Deli_ID,Pos,Item_n,ItemDesc,SN,Bin,Qty,Price,Netweight,CountryOrigin,Custtarif_n) Select "
        strSQL = strSQL & NumToDB(lngID) & ", "
        strSQL = strSQL & NumToDB(1) & ", "
        strSQL = strSQL & "Part_n,ItemDesc,"
        strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
        strSQL = strSQL & TxtToDB("") & ", "
        strSQL = strSQL & NumToDB(txtOEM_QTY.Text) & ", "
        strSQL = strSQL & "0,Netweight,CountryOrigin,Custtarif_n "
        strSQL = strSQL & "FROM T_Part WHERE Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'"
        ' VB's And does not short-circuit, so both inserts run. fg stays True only if both
        ' succeeded; otherwise both are rolled back and the form is left unchanged.
        fg = fg And ExecuteSQL(strSQL, 30)
        If fg = True Then
            CommitTransaction()
        Else
            RollbackTransaction()
            Exit Sub
        End If


        txttoCust_d.Text = Date.Today
        txtdateout_d.Text = Date.Today
        ' This sets the status to the text "Completed", which SaveData then stores.
        cboStatus.SelectedValue = "Completed"

        SaveData()

        frmDeli = New frmDeli()
        frmDeli.MdiParent = MdiParent
        frmDeli.intID = lngID
        frmDeli.Show()
    End Sub

    ''' <summary>
    ''' Copies the selected part lines and, for orders not of type A, the selected hours into
    ''' T_Order_Det within one transaction. Copied source rows are flagged, and new lines get
    ''' positions after the order's current highest one.
    ''' </summary>
    Private Sub btnTransferToOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferToOrder.Click
        Dim fg As Boolean = True
        Dim strSQL As String
        Dim Booked As Boolean = False
        Dim lngT As Integer
        Dim lngPart As Integer

        'check if LT and TT are available
        lngPart = GetWert("Select ID from T_Part where Part_n = 'LT'")
        ' The parts LT and TT must exist in the item master before anything is copied. A missing
        ' part yields a value below 1.
        If lngPart < 1 Then
            MsgBox("There is no Part_n LT to Book. Please insert into the Itemmaster a Part with this Part_n.")
            Exit Sub
        End If
        lngPart = GetWert("Select ID from T_Part where Part_n = 'TT'")
        If lngPart < 1 Then
            MsgBox("There is no Part_n TT to Book. Please insert into the Itemmaster a Part with this Part_n.")
            Exit Sub
        End If

        Dim intPart As Integer
        ' Rows are addressed by their table index. Only rows whose Selected column (10) is ticked
        ' are copied.
        For intPart = 0 To CType(grdPart.DataSource, DataSet).Tables(0).Rows.Count - 1
            If grdPart.VisibleRowCount > 0 Then
                If CBool(grdPart.Item(intPart, 10)) Then
                    ' Booked records that a transaction is open, so BeginTransaction runs only
                    ' once, at the first selected row of either grid.
                    If Not Booked Then
                        BeginTransaction()
                    End If
                    strSQL = "insert into T_Order_Det (Orde_ID,Work_ID,Part_ID,Wrhs_ID,ItemDesc,Price_Type,Price,Pos,QtyOrder,Order_d,Activity,book) "
                    strSQL = strSQL & "SELECT T_Order_Det_Work.Orde_Id,T_Order_Det_Work.ID,T_Order_Det_WPart.Part_ID,T_Order_Det_WPart.Wrhs_ID,T_Order_Det_WPart.ItemDesc,Price_Type,"
                    strSQL = strSQL & "T_Order_Det_WPart.Price,T_Order_Det_WPart.Pos,T_Order_Det_WPart.Qty,T_Order_Det_WPart.Date_d,T_Order_Det_WPart.Activity,T_Order_Det_WPart.book "
                    strSQL = strSQL & "FROM T_Order_Det_Work "
                    strSQL = strSQL & "INNER JOIN T_Order_Det_WPart ON T_Order_Det_Work.ID = T_Order_Det_WPart.Work_ID "
                    strSQL = strSQL & "INNER JOIN T_Part ON T_Order_Det_Work.Part_ID = T_Part.ID "
                    ' The CopiedToOrder=0 condition makes a second copy of the same part line
                    ' insert nothing.
                    strSQL = strSQL & "WHERE CopiedToOrder=0 and T_Order_Det_Work.ID = " & intID & " and T_Order_Det_WPart.ID=" & grdPart.Item(intPart, 1)
                    ' Because And does not short-circuit, later statements still run after a
                    ' failure. The final rollback discards them.
                    fg = fg And ExecuteSQL(strSQL, 30)
                    If fg Then
                        strSQL = "Update T_Order_Det_WPart set CopiedToOrder=1 "
                        strSQL = strSQL & "where Work_ID =" & intID & " and T_Order_Det_WPart.ID=" & grdPart.Item(intPart, 1)
                        fg = fg And ExecuteSQL(strSQL, 30)
                    End If
                    Booked = True
                End If
            End If
        Next

        Dim intTime As Integer
        For intTime = 0 To CType(grdTime.DataSource, DataSet).Tables(0).Rows.Count - 1
            ' Hours are copied only for orders not of type A, where column 8 is Selected. The
            ' order type is read again for each row.
            If grdTime.VisibleRowCount > 0 AndAlso GetWert("Select order_type from T_order where ID=" & intOrderID) <> "A" Then
                If CBool(grdTime.Item(intTime, 8)) Then
                    If Not Booked Then
                        BeginTransaction()
                    End If

                    ' Looks for an existing order line with the same part number (column 4),
                    ' activity (column 6) and list price on the hours' order (column 9).
                    lngT = GetWert("select T_Order_Det.ID from T_Order_Det Inner Join T_Part on (T_Part.ID = T_Order_Det.Part_ID) where T_Part.Part_n = " & TxtToDB(grdTime.Item(intTime, 4)) & " and Activity='" & Replace(grdTime.Item(intTime, 6) & "", "'", "''") & "' and Price = Listprice and Orde_ID = " & grdTime.Item(intTime, 9))
                    If lngT < 1 Then
                        ' When no such line exists, a new one is inserted at position 0 with price
                        ' type S, the list price and the hours as quantity. The part is found
                        ' through the hour type's Zusatz.
                        strSQL = "insert into T_Order_Det (Orde_ID,Part_ID,Pos,ItemDesc,Price_Type,Price,QtyOrder,Order_d,Activity,book) "
                        strSQL = strSQL & "Select T_ProjektStunden.Proj_ID,T_Part.ID,0,T_Part.ItemDesc,'S' as Price_Type,Listprice,Stunden,(GETDATE()) as Order_d,T_ProjektStunden.Activity,0 from T_ProjektStunden "
                        strSQL = strSQL & "Inner Join T_User on (T_ProjektStunden.User_ID = T_User.ID) "
                        strSQL = strSQL & "Left Join T_MasterData LTTyp on (T_ProjektStunden.Typ_ID = LTTyp.ID) "
                        strSQL = strSQL & "Left Join T_Part on (T_Part.Part_n = LTTyp.Zusatz) "
                        strSQL = strSQL & "Inner join T_Order on (T_Order.Id = T_ProjektStunden.Proj_ID) "
                        strSQL = strSQL & "where T_ProjektStunden.Booked = 0 and  T_ProjektStunden.Word_ID = " & intID & " and T_ProjektStunden.ID=" & grdTime.Item(intTime, 0)
                        fg = fg And ExecuteSQL(strSQL, 30)
                    Else
                        ' When a matching line exists, the hours (column 5) are added to its
                        ' QtyOrder.
                        strSQL = "update T_Order_Det set QtyOrder = QtyOrder + " & NumToDB(grdTime.Item(intTime, 5)) & " where ID = " & lngT
                        fg = fg And ExecuteSQL(strSQL, 30)
                    End If

                    If fg Then
                        ' Setting Booked=1 makes the hours show as Copied in FillTime and blocks
                        ' them from being edited.
                        strSQL = "Update T_ProjektStunden set Booked=1 "
                        strSQL = strSQL & "where Word_ID =" & intID & " and T_ProjektStunden.ID=" & grdTime.Item(intTime, 0)
                        fg = fg And ExecuteSQL(strSQL, 30)
                    End If
                    Booked = True
                End If

            End If

        Next

        ' Lines at position 0 are moved after the highest position, offset by their ID. For
        ' example, with a maximum Pos of 4 and new IDs 120 and 121, the minimum is 120, so the
        ' positions become 120+4+1-120 = 5 and 6.
        If Booked Then
            Dim intmin As Integer
            Dim intmax As Integer
            intmin = GetWert("select min(ID) from T_Order_Det where pos=0 and Orde_ID = " & intOrderID)
            intmax = GetWert("select max(Pos) from T_Order_Det where Orde_ID = " & intOrderID)
            strSQL = "update T_Order_Det set pos = ID+" & intmax & "+1-" & intmin & " where pos=0 and Orde_ID = " & intOrderID
            fg = fg And ExecuteSQL(strSQL, 30)
        End If

        ' The transaction is committed only if every statement succeeded. When nothing was
        ' selected, no transaction was opened, so neither call is made.
        If fg And Booked Then
            CommitTransaction()
        ElseIf Booked Then
            RollbackTransaction()
        End If

        ' Errors while refreshing the parent are ignored. The form's own grids are refilled so the
        ' new Copied flags show and all Selected flags return to False.
        Try
            frmListe.FillOrderDet()
            frmListe.FillWorkOrderDet()
        Catch ex As Exception

        End Try

        FillParts()
        FillTime()

    End Sub

    ''' <summary>
    ''' Deletes the current part line, found by its ID in column 1, after confirmation, then refills
    ''' the grid.
    ''' </summary>
    Private Sub btnPartLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartLoeschen.Click
        If grdPart.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ExecuteSQL("Delete from T_Order_Det_WPart where ID = " & grdPart.Item(grdPart.CurrentRowIndex, 1), 30)
        FillParts()
    End Sub

    ''' <summary>
    ''' Deletes the current hours row, found by its ID in column 0, after confirmation, then refills
    ''' the grid.
    ''' </summary>
    Private Sub btnTimeLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeLoeschen.Click
        If grdTime.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ExecuteSQL("Delete from T_ProjektStunden where ID = " & grdTime.Item(grdTime.CurrentRowIndex, 0), 30)
        FillTime()
    End Sub

    ''' <summary>
    ''' The cursor acts as the mode flag. The hand cursor switches clicks to selection and stops
    ''' double-click editing.
    ''' </summary>
    Private Sub btnSelectToCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectToCopy.Click
        If Me.Cursor Is Cursors.Default Then
            Me.Cursor = Cursors.Hand
            btnSelectToCopy.Text = "Select to Copy to Order Details deactivate"
        Else
            Me.Cursor = Cursors.Default
            btnSelectToCopy.Text = "Select to Copy to Order Details activate"
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen sample's ID, shows its sample number on the button, and appends the
    ''' sample's column 2 text to the problem after a comma.
    ''' </summary>
    Private Sub btnSampNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSampNew.Click
        Dim frmSampsuche As New frmSampleSuchenklein()
        If frmSampsuche.ShowDialog() = Windows.Forms.DialogResult.OK Then
            intSampID = frmSampsuche.grdListe.Item(frmSampsuche.grdListe.CurrentRowIndex, 0)
            If intSampID > 0 Then btnSampNew.Text = GetWert("Select Sample_n from T_Sample where ID=" & intSampID)
            txtProblem.Text &= ("," & frmSampsuche.grdListe.Item(frmSampsuche.grdListe.CurrentRowIndex, 2))
        End If
    End Sub

    ''' <summary>
    ''' For type A orders, the sample button is shown with the current sample number, and the
    ''' problem box is narrowed from 797 to 672 to make room for it.
    ''' </summary>
    Private Sub frmOrderDetWork_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If GetWert("Select order_type from T_order where ID=" & intOrderID) = "A" Then
            btnSampNew.Visible = True
            If intSampID > 0 Then btnSampNew.Text = GetWert("Select Sample_n from T_Sample where ID=" & intSampID)
            txtProblem.Width = 672
        Else
            btnSampNew.Visible = False
            txtProblem.Width = 797
        End If
    End Sub
End Class
