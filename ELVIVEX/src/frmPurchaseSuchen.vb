''' <summary>
''' Lets the user search purchase records by number prefix, type and open status, list the hits in a
''' grid, and open or delete the selected purchase. LoadGrid builds the query from the three filter
''' controls and is rerun after search, clear and delete, so the grid reflects the current filters
''' after each of those actions. The grid's hidden first column carries the record ID and its third
''' column the type. Edit and delete read both from the current row, so the column order of the
''' query must stay fixed. Buttons are disabled at load according to the user's rights.
''' </summary>
Public Class frmPurchaseSuchen


    Private Sub frmPurchaseSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The type list is filled from the distinct types already present in T_Purch, so a type
        ' only appears once at least one purchase of it exists.
        cboPurch_type.DataSource = GetDataSetC("select distinct Purch_type from T_Purch order by Purch_type").Tables(0)
        cboPurch_type.DisplayMember = "Purch_type"
        cboPurch_type.ValueMember = "Purch_type"
        cboPurch_type.ColumnWidthCol.Add(0, 40)

        ' Runs after the combo is filled; buttons are only ever disabled here, never re-enabled.
        SetBenutzerrechte()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing resets all three filters and reloads, which lists every purchase.
        txtPurch_n.Text = ""
        cboPurch_type.Text = ""
        chkOpenPurch.Checked = False
        LoadGrid()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Suchen ausloesen
    ''' </summary>
    Sub LoadGrid()
        Dim strSQL As String

        strSQL = "Select T_Purch.ID, Purch_n as [Purch No], Purch_type as Type, Date_d as Date, Purchased, Finished, Vendor_n "
        strSQL &= "from T_Purch inner join " & _
                        "T_Vendor on T_Purch.Vend_ID=T_Vendor.ID " & _
                    "where  1=1 "
        If txtPurch_n.Text <> "" Then
            ' Single quotes are doubled so the entered text stays inside the SQL string literal.
            ' The trailing % matches numbers starting with the input, e.g. "12" finds "123".
            strSQL &= "and Purch_n like '" & Replace(txtPurch_n.Text, "'", "''") & "%' "
        End If
        If cboPurch_type.Text <> "" Then
            strSQL &= "and Purch_type = '" & Replace(cboPurch_type.Text, "'", "''") & "' "
        End If
        If chkOpenPurch.Checked = True Then
            ' Open purchases are those with Finished = 0.
            strSQL &= "and Finished = 0 "
        End If
        strSQL &= "order by Date_d desc"
        FillGrid(strSQL, grdListe)
        ' Width 0 hides the ID column while it stays readable by edit and delete through column
        ' index 0. Style indices follow the select-list order.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
        ' The count is read from the grid's data source, so this relies on FillGrid binding a
        ' DataSet.
        lblTreffer.Text = "Hits: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' Each redraw selects the whole current row so the highlight follows the cursor.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnNeuPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeuPart.Click
        Dim frmPurchase As New frmPurchase
        frmPurchase.MdiParent = MdiParent
        ' "PST" and "PXL" tell frmPurchase which kind of new purchase to create, while editing
        ' passes the row's stored type instead.
        frmPurchase.strType = "PST"
        frmPurchase.Show()
    End Sub

    Private Sub btnNeuXL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeuXL.Click
        Dim frmPurchase As New frmPurchase
        frmPurchase.MdiParent = MdiParent
        frmPurchase.strType = "PXL"
        frmPurchase.Show()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmPurchase As New frmPurchase
        If grdListe.CurrentRowIndex >= 0 Then
            frmPurchase.MdiParent = MdiParent
            ' Column 0 is the hidden ID, and column 2 is the Type column.
            frmPurchase.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmPurchase.strType = grdListe.Item(grdListe.CurrentRowIndex, 2)
            frmPurchase.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Deletes by the hidden ID, then reloads so the row disappears and the hit count
            ' updates.
            ExecuteSQL("delete from T_Purch where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Zeigt oder versteckt Elemente je nach Benutzerrechten.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        ' Without the read right, editing is blocked, including double-click, since PerformClick
        ' does nothing on a disabled button. Without the read-write right, creating and deleting
        ' are blocked.
        If blnGetRecht("PurchaseR") = False Then
            btnBearbeiten.Enabled = False
        End If
        If blnGetRecht("PurchaseRW") = False Then
            btnNeuPart.Enabled = False
            btnNeuXL.Enabled = False
            btnLoeschen.Enabled = False
        End If
    End Sub

    Private Sub txtPurch_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPurch_n.KeyDown
        ' Pressing Enter in either filter field starts the search.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboPurch_type_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPurch_type.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
