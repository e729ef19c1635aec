' Searches parts by description, part-number prefix, vendor, product flag and loan or part-detail
' text, and lists their prices, stock and loan counts in a grid. GetSQL builds a query from
' whichever filters are filled in, and LoadGrid runs it, sizes the columns and shows the hit
' count. The search and clear buttons and Enter in the text boxes all lead to LoadGrid. Edit and
' delete read the part ID from the hidden first column, while the loan action passes the part
' number.
Imports ELVIVEX.basDataAccess

Public Class frmPartSuchen
    ''' <summary>
    ''' Set by the caller before the form loads; True pre-checks the product filter.
    ''' </summary>
    Public blnProdukt As Boolean

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Vendor, product and loan-detail filters keep their values for the reload.
        txtItemDesc.Text = ""
        txtPart_n.Text = ""
        txtHyperDesc.Text = ""
        LoadGrid()
    End Sub

    Public Sub LoadGrid()
        Dim strSQL As String

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        strSQL = GetSQL() & "order by Part_n"
        basDataAccess.FillGrid(strSQL, grdListe)

        ' Width 0 hides the ID column but keeps it at index 0 for the edit and delete handlers.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 220
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 80

        ' The cast needs FillGrid to have set a DataSet as DataSource.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub

    Public Function GetSQL() As String
        Dim strSql As String
        Dim strSQLOne, Sql As String

        ' Prices are converted to int so they show as whole numbers; OnStock sums quantities over
        ' the part's warehouse rows, with a fallback when it has none.
        Sql = "Select T_Part.ID,T_Part.Part_n,T_Part.ItemDesc,convert(int,T_Part.Listprice) as Listprice,convert(int,T_Part.ExchangePrice) as ExchangePrice,convert(int,T_Part.RepairPrice) as RepairPrice,isnull(sum(T_Warehouse_Part.qty),'') as OnStock "
        strSQLOne = "from T_Part "
        strSQLOne = strSQLOne & "left outer join T_Warehouse_Part on T_Part.ID=T_Warehouse_Part.Part_ID "
        strSQLOne = strSQLOne & "left outer join T_Warehouse on T_Warehouse.ID=T_Warehouse_Part.Wrhs_ID "
        ' The always-true condition lets each filter start with 'and'. Single quotes are doubled,
        ' so O'Ring becomes O''Ring in the literal.
        strSql = "where 1=1 "

        If txtItemDesc.Text <> "" Then
            strSql = strSql & "and T_Part.ItemDesc like '%" & Replace(txtItemDesc.Text, "'", "''") & "%' "
        End If

        If txtPart_n.Text <> "" Then
            ' Prefix match: 12 finds 123 and 12A but not A12, unlike the contains match on
            ' ItemDesc.
            strSql = strSql & "and Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If

        If cboVendor.Text <> "" Then
            ' Filters on the vendor ID from ValueMember, not the shown name.
            strSql = strSql & "and T_Part.Vend_ID =" & cboVendor.SelectedValue
        End If

        If txtDescDetail.Text <> "" Then
            ' Loan records are tested with a subquery, so they never multiply the part rows.
            strSql = strSql & "and exists (Select T_Warehouse_Loan.ID from T_Warehouse_Loan where T_Warehouse_Loan.Part_ID=T_Part.ID and T_Warehouse_Loan.DescDetail like '%" & Replace(txtDescDetail.Text, "'", "''") & "%') "
        End If

        If chkProduct.Checked = True Then
            strSql = strSql & "and Produkt=1 "
        End If

        ' This branch drops OnStock, the loan count and the group by, so a part appears once per
        ' matching combination of detail and warehouse rows; the where condition also drops parts
        ' with no matching detail row.
        If txtHyperDesc.Text <> "" Then
            Sql = "Select T_Part.ID,T_Part.Part_n,T_Part.ItemDesc,convert(int,T_Part.Listprice) as Listprice,convert(int,T_Part.ExchangePrice) as ExchangePrice,convert(int,T_Part.RepairPrice) as RepairPrice "
            strSQLOne = strSQLOne & "left outer join T_PartDetail on T_Part.ID=T_PartDetail.Part_ID "
            strSql = strSql & "and T_PartDetail.Description like '%" & Replace(txtHyperDesc.Text, "'", "''") & "%' "
            GetSQL = Sql & ",T_PartDetail.Description " & strSQLOne & strSql
        Else
            ' The correlated loan count needs no group by entry and is not multiplied by warehouse
            ' rows; the group by collapses the warehouse rows to one row per part.
            GetSQL = Sql & ",(Select count(T_Warehouse_Loan.ID) from T_Warehouse_Loan where Part_ID = T_Part.ID) as XL " & strSQLOne & strSql & " group by T_Part.ID,T_Part.Part_n,T_Part.ItemDesc,T_Part.Listprice,T_Part.ExchangePrice,T_Part.RepairPrice "
        End If
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Re-selects the current row on each repaint so it stays highlighted.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click

        Dim frm As New frmPart

        ' CurrentRowIndex is -1 when there is no current row, and then the handler only beeps.
        If grdListe.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frm.Show()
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
                Return
            End If

            ' Deletes by the hidden ID, then reloads so the row and the hit count update.
            ExecuteSQL("delete from T_Part where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmPartSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()

        If blnProdukt = True Then
            chkProduct.Checked = True
        End If

        ' Only vendors that have at least one part are listed; distinct removes the repeats the
        ' join produces.
        cboVendor.DataSource = basDataAccess.GetDataSetC("Select distinct T_Vendor.ID,Vendor_n from T_Vendor inner join T_Part on T_Vendor.ID=T_part.Vend_ID order by Vendor_n").Tables(0)
        cboVendor.DisplayMember = "Vendor_n"
        cboVendor.ValueMember = "ID"
    End Sub

    ''' <summary>
    ''' Each missing right disables its buttons: LoanerR the loan button, TPartR editing, TPartRW
    ''' new and delete.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        If basDataAccess.blnGetRecht("LoanerR") = False Then
            btnLoan.Enabled = False
        End If

        If basDataAccess.blnGetRecht("TPartR") = False Then
            btnBearbeiten.Enabled = False
        End If

        If basDataAccess.blnGetRecht("TPartRW") = False Then
            btnNeu.Enabled = False
            btnLoeschen.Enabled = False
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        ' Enter and Return are the same key value; either one runs the search as the button does.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then btnSuchen.PerformClick()
    End Sub

    Private Sub btnLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoan.Click
        Dim frm As New frmLoanSuchen
        If grdListe.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            ' Passes the part number (column 1), not the ID; LoadGrid follows Show so the loan
            ' search opens already filtered.
            frm.txtPart_n.Text = grdListe.Item(grdListe.CurrentRowIndex, 1)
            frm.Show()
            frm.LoadGrid()
        Else
            Beep()
        End If

    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim frm As New frmPart

        frm.MdiParent = Me.MdiParent
        frm.Show()
    End Sub

    Private Sub txtItemDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDesc.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtHyperDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHyperDesc.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then btnSuchen.PerformClick()
    End Sub
End Class
