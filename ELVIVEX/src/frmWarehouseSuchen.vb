''' <summary>
''' Searches warehouse stock per part. On load the form fills the warehouse list and disables
''' buttons according to user rights. GetSQL turns the stock checkbox, warehouse choice and two text
''' boxes into a query joining T_Warehouse_Part with T_Part, and LoadGrid shows the result ordered
''' by Part_n. The grid's first, hidden column carries the T_Warehouse_Part ID, which edit, scrap
''' and delete read from the current row. The edit and scrap forms receive a reference back to this
''' form.
''' </summary>
Public Class frmWarehouseSuchen
    Inherits System.Windows.Forms.Form

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        cboWarehouse.SelectedIndex = -1

    End Sub
    Public Sub LoadGrid()

        Dim strSQL As String
        strSQL = GetSQL()
        If strSQL = "" Then
            Me.Close()
            Exit Sub
        End If

        strSQL = GetSQL() + " order by Part_n"
        FillGrid(strSQL, grdDokument)

        ' The columns follow the select order (ID, Part_n, ItemDesc, Bin). Width 0 hides the ID,
        ' but Item(row, 0) can still read it. Qty, Min, Max and Comment keep their default widths.
        grdDokument.TableStyles(0).GridColumnStyles(0).Width = 0
        grdDokument.TableStyles(0).GridColumnStyles(1).Width = 80
        grdDokument.TableStyles(0).GridColumnStyles(2).Width = 150
        grdDokument.TableStyles(0).GridColumnStyles(3).Width = 80

        ' DirectCast throws unless FillGrid left a DataSet as the grid's DataSource.
        lblTreffer.Text = "Treffer: " & DirectCast(grdDokument.DataSource, DataSet).Tables(0).Rows.Count
    End Sub
    Public Function GetSQL() As String
        Dim strSQL As String

        strSQL = "Select T_Warehouse_Part.ID,Part_n,ItemDesc,Bin, Qty, Min, Max,Comment  "
        strSQL = strSQL + "from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID=T_Part.ID "
        ' With 1=1 always present, every optional filter can simply start with "and", whichever of
        ' them apply.
        strSQL = strSQL + "where  1=1 "

        If Not chkAllParts.Checked Then
            ' Left unchecked, rows with a Qty of zero or less are hidden.
            strSQL = strSQL + "and Qty>0 "
        End If
        ' The filter needs a warehouse chosen from the list: the empty first entry, or text that
        ' matches no warehouse, drops it.
        If cboWarehouse.Text <> "" And cboWarehouse.SelectedIndex >= 0 Then
            strSQL = strSQL & "and Wrhs_ID =" & cboWarehouse.SelectedValue & " "
        End If
        If txtPart_n.Text <> "" Then
            ' Part_n matches as a prefix, while ItemDesc below matches anywhere. Quotes are
            ' doubled so the literal stays closed, e.g. O'Ring becomes 'O''Ring%'.
            strSQL = strSQL + "and Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If
        If txtItemDesc.Text <> "" Then
            strSQL = strSQL + "and ItemDesc like '%" & Replace(txtItemDesc.Text, "'", "''") & "%' "
        End If

        Return strSQL
    End Function


    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub


    Private Sub grdDokument_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDokument.Paint
        If grdDokument.VisibleRowCount > 0 Then
            ' Selecting the current row on every repaint keeps it highlighted as the cursor moves.
            grdDokument.Select(grdDokument.CurrentCell.RowNumber)
        End If
    End Sub


    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Bearbeiten()

    End Sub

    Private Sub grdDokument_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDokument.DoubleClick
        ' A double-click obeys the edit button's enabled state, so a user without edit rights is
        ' blocked both ways.
        If btnBearbeiten.Enabled Then
            Bearbeiten()
        End If
    End Sub
    Private Sub Bearbeiten()
        Dim frm As New frmWarehousePart
        If grdDokument.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            ' Column 0 is the hidden T_Warehouse_Part ID.
            frm.intID = CInt(grdDokument.Item(grdDokument.CurrentRowIndex, 0))
            frm.frmListe2 = Me
            frm.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdDokument.CurrentRowIndex >= 0 Then
            ' Column 4 is Qty in the select order. A row can only be deleted once its stock is
            ' zero or less.
            If grdDokument.Item(grdDokument.CurrentRowIndex, 4) > 0 Then
                MsgBox("There are Parts in the Warehouse. Delete is not possible.")
                Exit Sub
            End If

            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            ExecuteSQL("delete from T_Warehouse_Part where ID=" & grdDokument.Item(grdDokument.CurrentRowIndex, 0), 30)
            ' Reloading drops the deleted row and refreshes the hit count.
            Call LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmWarehouseSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet
        Dim strSQL As String

        strSQL = "Select ID, Warehouse from T_Warehouse "

        ds = GetDataSetC(strSQL)
        ' The ID bound as ValueMember is what GetSQL puts into the Wrhs_ID filter.
        cboWarehouse.DataSource = ds.Tables(0)
        cboWarehouse.DisplayMember = "Warehouse"
        cboWarehouse.ValueMember = "ID"
        SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        ' Lacking the first right disables only editing (button and double-click). Lacking the
        ' second disables new, scrap and delete.
        If Not blnGetRecht("PartInWaR") Then
            btnBearbeiten.Enabled = False
        End If
        If Not blnGetRecht("PartInWaRW") Then
            btnNew.Enabled = False
            btnScrap.Enabled = False
            btnLoeschen.Enabled = False
        End If
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnScrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrap.Click
        Dim frm As New frmWarehouseScrap
        If grdDokument.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = CInt(grdDokument.Item(grdDokument.CurrentRowIndex, 0))
            frm.frmListe = Me
            frm.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim frm As New frmWarehousePart
        frm.MdiParent = Me.MdiParent
        frm.frmListe2 = Me
        frm.Show()
        ' Runs after Show, so the new form starts with the warehouse chosen here.
        frm.cboWarehouse.SelectedValue = cboWarehouse.SelectedValue

    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        ' Return in the part number box starts the same search as the search button.
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboWarehouse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboWarehouse.KeyDown
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If

    End Sub
End Class
