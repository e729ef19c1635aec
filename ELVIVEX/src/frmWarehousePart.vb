' Edits one row linking a part to a warehouse, holding bin, comment, quantity, minimum, maximum
' and last inventory quantity. On load the warehouse list is filled before the stored record is
' read, so that the saved warehouse ID can be selected. User rights then decide whether saving is
' enabled and whether part and warehouse can be chosen. Saving inserts or updates depending on
' intID, then asks both owning list forms to reload.
Option Strict On
Option Explicit On
Public Class frmWarehousePart

    ''' <summary>
    ''' Zero means a new record; any other value is the key of the row to update.
    ''' </summary>
    Public intID As Integer
    Public intPartID As Integer
    Public frmListe As frmPart
    Public frmListe2 As frmWarehouseSuchen

    Public Function SaveData() As Boolean
        Dim strSQL As String
        Dim blnSuccess As Boolean
        ' With a known key the existing row is rewritten by ID, otherwise a new row is inserted.
        If intID <> 0 Then
            strSQL = "Update T_Warehouse_Part set "
            strSQL = strSQL & "Part_ID=" & NumToDB(intPartID) & ", "
            strSQL = strSQL & "Wrhs_ID=" & NumToDB(cboWarehouse.SelectedValue) & ", "
            strSQL = strSQL & "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & "Bin=" & TxtToDB(txtBin.Text) & ", "
            strSQL = strSQL & "Qty=" & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & "Min=" & NumToDB(txtMin.Text) & ", "
            strSQL = strSQL & "Max=" & NumToDB(txtMax.Text) & ", "
            strSQL = strSQL & "LastInvQty=" & NumToDB(txtLastInvQty.Text) & " "
            strSQL = strSQL & "where ID= " & intID

            blnSuccess = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Warehouse_Part ( Part_ID,Wrhs_ID,Comment,Bin,Qty,Min,Max,LastInvQty) values("
            strSQL = strSQL & NumToDB(intPartID) & ", "
            strSQL = strSQL & NumToDB(cboWarehouse.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(txtComment.Text) & ", "
            strSQL = strSQL & TxtToDB(txtBin.Text) & ", "
            strSQL = strSQL & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & NumToDB(txtMin.Text) & ", "
            strSQL = strSQL & NumToDB(txtMax.Text) & ", "
            strSQL = strSQL & NumToDB(txtLastInvQty.Text) & ") "

            blnSuccess = ExecuteSQL(strSQL, 30)
            ' Keeping the new key means a second click on save updates this row instead of
            ' inserting a duplicate.
            If blnSuccess Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If
        Return blnSuccess

    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmWarehouse_Part_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before SelectedValue is set below, because the combo can only select an ID
        ' already in its list.
        FillCbos()
        If intID <> 0 Then
            Dim strSql As String
            strSql = "SELECT T_Warehouse_Part.*,Part_n, ItemDesc "
            strSql &= "FROM T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID=T_Part.ID where T_Warehouse_Part.ID = " & intID
            FillForm(strSql, Me)
            'Relation-ID auslesen.
            intPartID = CInt(GetWert("SELECT Part_ID FROM T_Warehouse_Part WHERE T_Warehouse_Part.ID = " & intID))
            cboWarehouse.SelectedValue = CInt(GetWert("SELECT Wrhs_ID FROM T_Warehouse_Part WHERE T_Warehouse_Part.ID = " & intID))   ' as the list's ID: Mono matches SelectedValue by type
        End If
        SetBenutzerrechte()

    End Sub

    Private Sub SetBenutzerrechte()

        Dim blnRW As Boolean

        blnRW = blnGetRecht("PartInWaR")
        blnRW = blnGetRecht("PartInWaRW")

        ' Only PartInWaRW decides here. Without it saving is off. With it, a new record (intID 0)
        ' unlocks part entry, warehouse choice and the part search, and starts Qty at 0.
        If blnRW = False Then
            btnSpeichern.Enabled = False
        Else
            If intID = 0 Then
                txtPart_n.ReadOnly = False
                cboWarehouse.Enabled = True
                btnItem.Visible = True
                txtQty.Text = CStr(0)
            End If
        End If

    End Sub
    Public Sub FillCbos()
        ' ValueMember is ID, so SelectedValue yields the warehouse key that SaveData writes as
        ' Wrhs_ID.
        cboWarehouse.DataSource = GetDataSet("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWarehouse.DisplayMember = "Warehouse"
        cboWarehouse.ValueMember = "ID"
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmSuchen As New ELVIVEX.frmPartSuchenklein
        If frmSuchen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The search grid's current row supplies part ID, part number and description in
            ' columns 0, 1 and 2.
            intPartID = CInt(frmSuchen.grdListe.Item(frmSuchen.grdListe.CurrentRowIndex, 0))
            txtPart_n.Text = CStr(frmSuchen.grdListe.Item(frmSuchen.grdListe.CurrentRowIndex, 1))
            txtItemDesc.Text = mvs(frmSuchen.grdListe.Item(frmSuchen.grdListe.CurrentRowIndex, 2))
        End If
        frmSuchen.Dispose()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        ' An intPartID below 1 means no part was picked; a DBNull warehouse value blocks saving
        ' too. When SaveData fails, the lists are not refreshed.
        If intPartID < 1 Or txtPart_n.Text = "" Then
            MsgBox("Please insert Part_n")
            Exit Sub
        ElseIf TypeOf cboWarehouse.SelectedValue Is System.DBNull Then
            MsgBox("Please select Warehouse")
            Exit Sub
        Else
            If SaveData() = False Then
                Exit Sub
            End If
        End If
        Try
            ' Either owner reference may be unset; the empty Catch blocks let the other refresh
            ' still run.
            Me.frmListe.FillWarehouse()  'Grid aktualisieren
        Catch ex As Exception
        End Try
        Try
            Me.frmListe2.LoadGrid()  'Grid aktualisieren
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtPart_n_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick

        Dim frmP As New frmPart
        frmP.MdiParent = Me.MdiParent
        ' Finds the part by its number, with single quotes doubled for the SQL literal, and opens
        ' it in the same MDI parent.
        frmP.intID = CInt(GetWert("Select ID from T_Part where Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'"))
        frmP.Show()

    End Sub


End Class
