''' <summary>
''' Searches warehouse loan records and lets the user open, create or delete them. The filter text
''' boxes feed GetSQL, which builds a SELECT joining loans to parts, and LoadGrid runs that query
''' through FillGrid into grdListe and shows the hit count. Edit and double-click open frmLoan with
''' the selected row's hidden ID, New opens it without an ID, and Delete removes the row by that ID
''' after confirmation and then reloads. On load, buttons are disabled according to the LoanerR and
''' LoanerRW rights.
''' </summary>
Public Class frmLoanSuchen

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' With every filter cleared, GetSQL keeps only the 1=1 condition, so the reload lists all
        ' loans.
        txtLoan_n.Text = ""
        txtPart_n.Text = ""
        txtItemDesc.Text = ""
        txtSN.Text = ""
        txtDescDetail.Text = ""

        LoadGrid()

    End Sub
    Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL's where clause always ends with a space, so ORDER BY can be appended directly;
        ' with no filters the text ends in "where  1=1 order by Loan_n".
        Dim strSQL As String = GetSQL() & "order by Loan_n"

        FillGrid(strSQL, grdListe)

        ' Column 0 holds ID, and width 0 hides it while edit and delete still read it through
        ' Item(row, 0); these indexes follow the SELECT's column order.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 300

        ' The cast requires FillGrid to leave a DataSet as the grid's DataSource.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub
    Function GetSQL() As String

        Dim strSelect As String = "Select T_Warehouse_Loan.ID,Loan_n,Part_n,SN, T_Warehouse_Loan.ItemDesc,Place,Bin "
        Dim strFrom As String = "from T_Warehouse_Loan inner join T_Part on T_Warehouse_Loan.Part_ID=T_Part.ID "
        ' Starting with 1=1 lets each filter be appended uniformly as "and ...", without checking
        ' whether it is the first condition.
        Dim strWhere As String = "where  1=1 "

        If txtLoan_n.Text <> "" Then
            ' Single quotes are doubled so the text stays inside the SQL string literal; loan and
            ' part numbers match as prefixes, so "AB" finds "AB123", while the description, detail
            ' and serial filters below match anywhere in the value.
            strWhere = strWhere & "and Loan_n like '" & Replace(txtLoan_n.Text, "'", "''") & "%' "
        End If

        If txtPart_n.Text <> "" Then
            strWhere = strWhere & "and Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If

        If txtItemDesc.Text <> "" Then
            strWhere = strWhere & "and T_Warehouse_Loan.ItemDesc like '%" & Replace(txtItemDesc.Text, "'", "''") & "%' "
        End If
        If txtDescDetail.Text <> "" Then
            strWhere = strWhere & "and T_Warehouse_Loan.DescDetail like '%" & Replace(txtDescDetail.Text, "'", "''") & "%' "
        End If
        If txtSN.Text <> "" Then
            strWhere = strWhere & "and T_Warehouse_Loan.SN like '%" & Replace(txtSN.Text, "'", "''") & "%' "
        End If

        GetSQL = strSelect & strFrom & strWhere

    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click

        LoadGrid()

    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint

        ' Re-selecting the current row on each repaint keeps it highlighted; the row-count check
        ' avoids reading CurrentCell on an empty grid.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click

        Dim frm As New frmLoan

        ' CurrentRowIndex is -1 when no row is current, so the edit form opens only for a selected
        ' loan; otherwise the user hears a beep.
        If grdListe.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            frm.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Double-click goes through the edit button, so the same row check applies.
        Me.btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Deletes by the hidden ID, then reloads so the grid and the hit count no longer
            ' include the row.
            ExecuteSQL("delete from T_Warehouse_Loan where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()

        Else
            Beep()
        End If

    End Sub

    Private Sub frmLoanSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        ' Read rights gate editing, and read-write rights additionally gate creating and deleting.
        If Not blnGetRecht("LoanerR") Then
            btnBearbeiten.Enabled = False
        End If

        If Not blnGetRecht("LoanerRW") Then
            btnNew.Enabled = False
            btnLoeschen.Enabled = False
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Unlike editing, no intID is set on the new form.
        Dim frm As New frmLoan
        frm.MdiParent = Me.MdiParent
        frm.Show()
    End Sub

    Private Sub txtLoan_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoan_n.KeyDown
        ' Pressing Enter in this filter box runs the search as if the search button had been
        ' clicked.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtItemDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDesc.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
