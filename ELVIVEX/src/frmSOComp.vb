''' <summary>
''' Edits one component line of a service order (a T_Order_Det_Work row) together with the parts and
''' time entries attached to it. The caller sets intID to an existing line, or leaves it 0 and
''' supplies intOrderID and txtAct for a new line, and also sets frmListe. Load fills the lookup
''' combos, loads the row or applies defaults, fills both grids and then locks editing according to
''' user rights and the order's status. SaveData inserts or updates the line, stores the new
''' identity in intID, and raises the order's priority to the highest priority among its lines. The
''' "new part" and "new time" buttons save first, so child rows always receive a real work ID.
''' </summary>
Public Class frmSOComp
    Public intID As Integer
    Public intPartID As Integer
    Public intOrderID As Integer
    Public frmListe As frmSO
    Public txtAct As String

    Private Sub frmSOComp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combos get their data sources first so that the values set by FillForm, or the
        ' defaults below, can match an existing item.
        FillCbos()
        If intID <> 0 Then
            Dim strSQL As String
            strSQL = "SELECT T_Order_Det_Work.*,T_Part.Part_n "
            strSQL = strSQL & "FROM T_Order_Det_Work inner join T_Part on T_Order_Det_Work.Part_ID= T_Part.ID where T_Order_Det_Work.ID = " & intID

            ' FillForm fills the form's controls from the joined row, which also carries Part_n
            ' from T_Part for display.
            basDataAccess.FillForm(strSQL, Me)
            ' The order and part keys are read separately because SaveData, CheckPart_n and the
            ' rights check work from these fields rather than from controls.
            intOrderID = basDataAccess.GetWert("SELECT Orde_ID FROM T_Order_Det_Work WHERE T_Order_Det_Work.ID = " & intID)
            intPartID = basDataAccess.GetWert("SELECT Part_ID FROM T_Order_Det_Work WHERE T_Order_Det_Work.ID = " & intID)


        Else
            ' For a new line the activity comes from the caller, with fixed defaults for status
            ' and priority. Each assignment only takes effect if the value exists in the combo's
            ' list.
            cboActivity.SelectedValue = txtAct
            cboStatus.SelectedValue = "FSE ASSIGNED"
            cboPriority_WD.SelectedValue = "0"
        End If

        ' With intID = 0 both grids load empty result sets, since no child row can reference work
        ' ID 0.
        FillParts()
        FillTime()

        ' Runs last because the closed-order check needs intOrderID, which for an existing line is
        ' only known after the lookup above.
        SetBenutzerrechte()

    End Sub
    Private Sub SetBenutzerrechte()
        If basDataAccess.blnGetRecht("SOrderR") = True Then
            'nur Berechtigung zum anzeigen
        End If
        ' Editing is disabled when the user lacks write rights or when the parent order's status
        ' is CLOSED; for example, an order with status CLOSED is read-only even for a user who has
        ' SOrderRW.
        If basDataAccess.blnGetRecht("SOrderRW") = False Or basDataAccess.GetWert("select status from T_Order where ID=" & intOrderID) = "CLOSED" Then
            'keine Berechtigung zum ändern
            btnSpeichern.Enabled = False
            btnPartNeu.Enabled = False
            btnPartBearbeiten.Enabled = False
            btnPartLoeschen.Enabled = False
            btnTimeNeu.Enabled = False
            btnTimeLoeschen.Enabled = False
            btnTimeBearbeiten.Enabled = False
        End If
    End Sub
    Sub FillCbos()

        ' Activity shows two columns (short code and long text) but stores the short code, which
        ' SaveData writes through cboActivity.Text.
        cboActivity.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        ' CLOSED is left out of the status list, so this form cannot set a line to closed.
        cboStatus.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='SOSt' and T_MasterData.GLong<>'CLOSED' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboStatus.DisplayMember = "GLong"
        cboStatus.ValueMember = "GLong"

        cboAction.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Acti' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboAction.DisplayMember = "GLong"
        cboAction.ValueMember = "GLong"

        cboEvent.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Even' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboEvent.DisplayMember = "GLong"
        cboEvent.ValueMember = "GLong"

        ' Priority values are short codes. Load defaults a new line to "0", and SaveData takes
        ' their maximum per order to get the order priority.
        cboPriority_WD.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Prio' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPriority_WD.DisplayMember = "GShort"
        cboPriority_WD.ValueMember = "GShort"
        cboPriority_WD.ColumnWidthCol.Add(0, 20)
        cboPriority_WD.ColumnWidthCol.Add(1, 200)
    End Sub
    Private Sub FillParts()
        Dim strSQL As String
        ' Column order matters: the handlers read index 1 as the part row ID, index 6 as its
        ' activity and index 9 as the Copied flag. CopiedToOrder is cast to bit so the grid shows
        ' it as a boolean.
        strSQL = "SELECT T_Order_Det_Work.ID,T_Order_Det_WPart.ID,T_Order_Det_WPart.Pos,Qty,Part_n,T_Order_Det_WPart.ItemDesc,T_Order_Det_WPart.Activity,Warehouse, T_Order_Det_WPart.Price,cast(T_Order_Det_WPart.CopiedToOrder as bit) as Copied " & _
                 "FROM T_Order_Det_Work INNER JOIN T_Order_Det_WPart ON T_Order_Det_Work.ID = T_Order_Det_WPart.Work_ID " & _
                 "INNER JOIN T_Part ON T_Order_Det_WPart.Part_ID = T_Part.ID INNER JOIN T_Warehouse ON T_Order_Det_WPart.Wrhs_ID = T_Warehouse.ID " & _
                 "WHERE T_Order_Det_Work.ID = " & intID

        basDataAccess.FillGrid(strSQL, grdPart)

        ' Widths of zero hide the two ID columns while keeping them readable through grdPart.Item.
        grdPart.TableStyles(0).GridColumnStyles(0).Width = 0
        grdPart.TableStyles(0).GridColumnStyles(1).Width = 0
        grdPart.TableStyles(0).GridColumnStyles(2).Width = 50
        grdPart.TableStyles(0).GridColumnStyles(3).Width = 70
        grdPart.TableStyles(0).GridColumnStyles(4).Width = 100
        grdPart.TableStyles(0).GridColumnStyles(5).Width = 200
        grdPart.TableStyles(0).GridColumnStyles(6).Width = 70




    End Sub
    Sub FillTime()
        Dim strSQL As String
        ' Time entries are linked to this line through WOrd_ID. Index 0 is the entry ID and index
        ' 9 is the Booked flag, which is cast to bit and exposed as Copied.
        strSQL = "Select T_ProjektStunden.ID,UserShort,Beschreibung as Description,Tag as Date,von as [From], bis as [To]," & _
                            "Stunden as Time,T_MasterData.GLong as Type,Activity,cast(Booked as bit) as Copied " & _
                    "FROM T_ProjektStunden " & _
                    "INNER JOIN T_User ON T_ProjektStunden.User_ID = T_User.ID " & _
                    "Left Join T_MasterData on (T_ProjektStunden.Typ_ID = T_MasterData.ID) " & _
                    "WHERE T_ProjektStunden.WOrd_ID = " & intID
        basDataAccess.FillGrid(strSQL, grdTime)
        grdTime.TableStyles(0).GridColumnStyles(0).Width = 0
        grdTime.TableStyles(0).GridColumnStyles(1).Width = 70
        grdTime.TableStyles(0).GridColumnStyles(2).Width = 200
        grdTime.TableStyles(0).GridColumnStyles(3).Width = 70
        grdTime.TableStyles(0).GridColumnStyles(4).Width = 40
        grdTime.TableStyles(0).GridColumnStyles(5).Width = 40
        grdTime.TableStyles(0).GridColumnStyles(6).Width = 70
        grdTime.TableStyles(0).GridColumnStyles(7).Width = 70
        grdTime.TableStyles(0).GridColumnStyles(8).Width = 40
        grdTime.TableStyles(0).GridColumnStyles(9).Width = 40


    End Sub
    Function SaveData() As Boolean
        ' A part is required. intPartID is only positive after loading an existing row, after a
        ' successful lookup in CheckPart_n, or after a pick in btnSystemConfig_Click.
        If intPartID < 1 Then
            MsgBox("Please select Item")
            Return False
        End If

        If txtProblem.Text = "" Then
            MsgBox("Problem is mandatory")
            Return False
        End If
        If txtSolution.Text = "" Then
            MsgBox("Solution is mandatory")
            Return False
        End If

        Dim strSQL As String
        Dim Erfolg As Boolean
        ' Any non-zero intID converts to True here, so an existing line is updated and 0 means
        ' insert.
        If intID Then

            strSQL = "Update T_Order_Det_work set "
            strSQL = strSQL & "Part_ID=" & intPartID & ", "
            strSQL = strSQL & "SN=" & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & "Solution=" & TxtToDB(txtSolution.Text) & ", "
            strSQL = strSQL & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Status=" & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & "Priority_WD=" & TxtToDB(cboPriority_WD.Text) & ", "
            strSQL = strSQL & "Action=" & TxtToDB(cboAction.Text) & ", "
            strSQL = strSQL & "Event=" & TxtToDB(cboEvent.Text) & " "

            strSQL = strSQL & "where ID= " & intID
            Erfolg = basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Order_Det_work (Orde_ID,Part_ID,SN,ItemDesc,Problem,Solution,Activity,Status,Priority_WD,Event,Action) values("
            strSQL = strSQL & intOrderID & ", "
            strSQL = strSQL & intPartID & ", "
            strSQL = strSQL & TxtToDB(txtSN.Text) & ", "
            strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & TxtToDB(txtProblem.Text) & ", "
            strSQL = strSQL & TxtToDB(txtSolution.Text) & ", "
            strSQL = strSQL & TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & TxtToDB(cboStatus.Text) & ", "
            strSQL = strSQL & TxtToDB(cboPriority_WD.Text) & ", "
            strSQL = strSQL & TxtToDB(cboEvent.Text) & ", "
            strSQL = strSQL & TxtToDB(cboAction.Text) & ") "
            Erfolg = basDataAccess.ExecuteSQL(strSQL, 30)
            ' After a successful insert, intID takes the new identity. Later saves from this form
            ' then update that row, and child forms receive it as the work ID.
            If Erfolg = True Then intID = basDataAccess.GetWert("SELECT @@IDENTITY")

        End If

        Dim strPrio As String
        ' Computes the highest line priority for the order. For example, lines with priorities 1
        ' and 3 give 3, which is then copied into T_Order.Priority.
        strPrio = basDataAccess.GetWert("Select max(Priority_WD) from T_Order_Det_work where Orde_ID=" & intOrderID)
        If strPrio <> "" Then
            basDataAccess.ExecuteSQL("update T_Order set Priority= (Select max(Priority_WD) from T_Order_Det_work where Orde_ID=" & intOrderID & ") where ID=" & intOrderID, 30)
            Try
                ' Any error from setting the list form's combo is swallowed, so it cannot change
                ' the save result.
                frmListe.cboPriority.SelectedValue = strPrio
            Catch ex As Exception

            End Try

        End If
        ' Returns the result of the insert or update only; the priority update does not affect it.
        Return Erfolg

    End Function
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub


    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click


        If SaveData() = False Then Exit Sub
        Try
            ' Refreshes the caller's work-line list. Errors are ignored, so saving still counts as
            ' done if that refresh fails.
            frmListe.FillWorkOrderDet()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnPartBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartBearbeiten.Click
        Dim frmWork As New frmSOOrderDet
        ' AndAlso keeps the Copied column from being read when no row is selected. Rows already
        ' copied to the order cannot be edited.
        If grdPart.CurrentRowIndex >= 0 AndAlso grdPart.Item(grdPart.CurrentRowIndex, 9) Then MsgBox("Already copied!") : Exit Sub

        If grdPart.CurrentRowIndex >= 0 Then
            frmWork.txtAc = grdPart.Item(grdPart.CurrentRowIndex, 6)
            ' Column 1 holds the part row ID, because column 0 is the work ID shared by all rows.
            frmWork.intID = grdPart.Item(grdPart.CurrentRowIndex, 1)
            If frmWork.ShowDialog() = DialogResult.OK Then
                FillParts()
            End If
        Else
            Beep()
        End If

    End Sub
    Private Sub btnPartNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartNeu.Click
        ' Saving first guarantees that intID exists, so the new part row can be linked to this
        ' line. Validation failures stop the dialog from opening.
        If SaveData() = False Then Exit Sub

        Dim frmWork As New frmSOOrderDet
        frmWork.intWOrdID = intID
        frmWork.txtQty.Text = 1

        If frmWork.ShowDialog() = DialogResult.OK Then
            FillParts()
        End If


    End Sub

    Private Sub btnTimeNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeNeu.Click
        If SaveData() = False Then Exit Sub

        ' The time form is opened modeless and gets this form as frmListe, so it can work with
        ' this form while both stay open.
        Dim frmWork As New frmStundenProjekt
        frmWork.MdiParent = Me.MdiParent
        frmWork.strType = "SO"
        frmWork.intOrdeID = intOrderID
        frmWork.intWorkID = intID
        frmWork.txtAc = cboActivity.SelectedValue


        frmWork.frmListe = Me
        frmWork.Show()

    End Sub
    Private Sub btnTimeBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeBearbeiten.Click
        ' As with parts, booked time entries cannot be edited.
        If grdTime.CurrentRowIndex >= 0 AndAlso grdTime.Item(grdTime.CurrentRowIndex, 9) Then MsgBox("Already copied!") : Exit Sub

        Dim frmWork As New frmStundenProjekt
        If grdTime.CurrentRowIndex >= 0 Then
            frmWork.MdiParent = Me.MdiParent
            frmWork.intID = grdTime.Item(grdTime.CurrentRowIndex, 0)
            frmWork.frmListe = Me

            frmWork.Show()
        Else
            Beep()
        End If
    End Sub
    Private Sub grdTime_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdTime.Paint
        ' Whenever the grid repaints, its current row is selected so the row that the edit and
        ' delete buttons act on stays highlighted.
        If grdTime.VisibleRowCount > 0 Then grdTime.Select(grdTime.CurrentCell.RowNumber)


    End Sub

    Private Sub grdPart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdPart.Paint
        If grdPart.VisibleRowCount > 0 Then grdPart.Select(grdPart.CurrentCell.RowNumber)

    End Sub
    Private Sub grdTime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTime.DoubleClick
        ' A double-click follows the same path as the edit button, including its disabled state
        ' and its copied-row check.
        btnTimeBearbeiten.PerformClick()
    End Sub

    Private Sub grdPart_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPart.DoubleClick
        btnPartBearbeiten.PerformClick()
    End Sub

    Private Sub btnSystemConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystemConfig.Click
        Dim frmWork As New frmSystemConfigSuchenKlein
        ' The search form is limited to the machine recorded on the parent order.
        frmWork.intMachID = basDataAccess.GetWert("SELECT Mach_ID FROM T_Order WHERE T_Order.ID = " & intOrderID)
        If frmWork.ShowDialog = DialogResult.OK Then
            ' The chosen row supplies part ID, part number, description and serial number in
            ' columns 0 to 3.
            intPartID = frmWork.grdListe.Item(frmWork.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frmWork.grdListe.Item(frmWork.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = mvs(frmWork.grdListe.Item(frmWork.grdListe.CurrentRowIndex, 2))
            txtSN.Text = mvs(frmWork.grdListe.Item(frmWork.grdListe.CurrentRowIndex, 3))
            txtPart_n.Focus()

        End If

    End Sub

    Private Sub btnPartLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartLoeschen.Click
        If grdPart.CurrentRowIndex < 0 Then Beep() : Exit Sub

        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' The CopiedToOrder=0 condition means a line already copied is not deleted even after the
        ' user confirms; the grid is reloaded either way.
        basDataAccess.ExecuteSQL("Delete from T_Order_Det_WPart where ID = " & grdPart.Item(grdPart.CurrentRowIndex, 1) & " and CopiedToOrder=0 ", 30)
        FillParts()
    End Sub

    Private Sub btnTimeLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeLoeschen.Click
        If grdTime.CurrentRowIndex < 0 Then Beep() : Exit Sub

        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Likewise, entries with Booked set stay in place despite the confirmation.
        basDataAccess.ExecuteSQL("Delete from T_ProjektStunden where ID = " & grdTime.Item(grdTime.CurrentRowIndex, 0) & " and Booked=0 ", 30)
        FillTime()
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        CheckPart_n(e)
    End Sub
    ''' <summary>
    ''' Changing the serial number runs the same check, because duplicates are defined by part and
    ''' serial number together.
    ''' </summary>
    Private Sub txtSN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSN.Validating
        CheckPart_n(e)
    End Sub
    Private Sub CheckPart_n(ByVal e As System.ComponentModel.CancelEventArgs)
        ' The check applies only to lines not yet saved; for existing lines, intPartID is left
        ' unchanged by validation.
        If intID < 1 Then
            ' The part number is looked up with single quotes doubled. If no positive ID results,
            ' SaveData later refuses the line with "Please select Item".
            intPartID = basDataAccess.GetWert("SELECT ID FROM T_Part WHERE Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'")
            If intPartID > 0 Then
                Dim i As Integer
                ' Looks for another line on the same order with the same part and serial number.
                ' Setting e.Cancel keeps focus in the field until the entry changes.
                i = basDataAccess.GetWert("select Part_ID from T_Order_Det_Work where SN='" & Replace(txtSN.Text, "'", "''") & "' and Part_ID = " & intPartID & " and T_Order_Det_Work.Orde_ID = " & intOrderID)
                If i > 0 Then
                    MsgBox("Component Entry already exist on this Service Order")
                    e.Cancel = True
                End If
            End If
        End If

    End Sub
End Class
