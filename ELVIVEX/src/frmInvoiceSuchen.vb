' Searches invoices by several filter fields and lists the matches in a grid, from which an
' invoice can be opened for editing or deleted. Load fills the order type and activity combos from
' active master data. Search, Clear, deletion and Enter in three of the text boxes all end in
' LoadGrid, which takes the query built by GetSQL, appends the sort and fills grdListe. The hidden
' first grid column carries the invoice ID that editing and deleting read from the current row.
Imports listlabel11unicode
Imports System.Net.Mail
Imports BriteVan

Public Class frmInvoiceSuchen

    Private Sub frmInvoiceSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each combo lists active master data of one program type, ordered by the long text; the
        ' short code is both shown and used as value, and GetSQL compares it with the invoice
        ' column.
        cboOrder_type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)

        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        SetBenutzerrechte()

    End Sub

    Private Sub SetBenutzerrechte()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtOrder_n.Text = ""
        txtMachine.Text = ""
        txtInvoice_n.Text = ""
        txtSystem.Text = ""
        txtProdline.Text = ""
        ' Text is cleared as well because GetSQL tests the combo Text, not the selection, when
        ' deciding whether to filter.
        cboOrder_type.SelectedIndex = -1
        cboOrder_type.Text = ""
        cboActivity.SelectedIndex = -1
        cboActivity.Text = ""
        ' With every filter empty the reload lists all invoices.
        LoadGrid()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Sub LoadGrid()
        Dim strSQL As String
        Dim strSort As String

        If GetSQL() = "" Then
            Close()
            Exit Sub
        End If

        ' GetSQL ends with its group by clause, so the sort has to come after it; descending
        ' Rech_d puts the newest invoice first.
        strSort = "order by Rech_d desc"
        strSQL = GetSQL() & strSort

        FillGrid(strSQL, grdListe)

        ' Width 0 hides the ID column but keeps it in the data, since edit and delete read the
        ' invoice ID from column 0 of the current row.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 100
        ' Column 9 is the summed net total, aligned right like a number.
        grdListe.TableStyles(0).GridColumnStyles(9).Alignment = HorizontalAlignment.Right

        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub

    Function GetSQL() As String

        Dim strSQL As String
        Dim strF As String

        ' Left joins keep invoices that have no detail lines or no machine record, and the net
        ' total of such an invoice is null. Each detail line adds Qty * Price * Discount, so
        ' Discount acts as a factor: 2 * 50 * 0.9 gives 90.
        strSQL = "Select T_Invoice.ID, T_Invoice.Order_type as OT, T_Invoice.Order_n, " & _
            "T_Invoice.Activity as Act, T_Invoice.Invoice_n, T_Invoice.Rech_d as Date, " & _
            "T_Invoice.Machine_n, T_Machine.SYSTEM,T_Machine.ProdLine,sum(Qty * Price * Discount) as [Inv. Total Net],Currency,InvoiceAdress  " & _
            "from T_Invoice " & _
            "left Join T_Invoice_Det on T_Invoice_Det.Invo_ID=T_Invoice.ID " & _
            "left Join T_Machine on T_Machine.Machine_n=T_Invoice.Machine_n "

        ' The constant condition lets every optional filter start with "and", whichever of them
        ' are filled.
        strF = "where  1=1 "

        ' Text boxes match substrings through like '%...%'. Single quotes are doubled so the input
        ' stays inside the literal: O'Neil becomes '%O''Neil%'.
        If txtOrder_n.Text <> "" Then
            strF = strF & "and T_Invoice.Order_n like '%" & Replace(txtOrder_n.Text, "'", "''") & "%' "
        End If

        If txtMachine.Text <> "" Then
            strF = strF & "and T_Invoice.Machine_n like '%" & Replace(txtMachine.Text, "'", "''") & "%' "
        End If

        If txtInvoice_n.Text <> "" Then
            strF = strF & "and T_Invoice.Invoice_n like '%" & Replace(txtInvoice_n.Text, "'", "''") & "%' "
        End If

        If txtSystem.Text <> "" Then
            strF = strF & "and T_Machine.System like '%" & Replace(txtSystem.Text, "'", "''") & "%' "
        End If

        If txtProdline.Text <> "" Then
            strF = strF & "and T_Machine.ProdLine like '%" & Replace(txtProdline.Text, "'", "''") & "%' "
        End If

        ' The combo filters match the code exactly instead of by substring.
        If cboOrder_type.Text <> "" Then
            strF = strF & "and T_Invoice.Order_type = '" & Replace(cboOrder_type.Text, "'", "''") & "' "
        End If

        If cboActivity.Text <> "" Then
            strF = strF & "and T_Invoice.Activity = '" & Replace(cboActivity.Text, "'", "''") & "' "
        End If

        ' Every selected column that is not summed is repeated here, so the result has one row per
        ' invoice.
        GetSQL = strSQL & strF & "group by T_Invoice.ID, T_Invoice.Order_type, T_Invoice.Order_n, " & _
                "T_Invoice.Activity , T_Invoice.Invoice_n, T_Invoice.Rech_d , " & _
                "T_Invoice.Machine_n, T_Machine.SYSTEM,T_Machine.ProdLine,Currency,InvoiceAdress  "

    End Function

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Selecting the current row on each repaint keeps it highlighted; the guard skips this
        ' when no row is visible.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click reuses the edit button's handler.
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click

        Dim newMDIChild As New frmInvoice
        Dim intRow As Integer = grdListe.CurrentRowIndex

        ' CurrentRowIndex is -1 when there is no current row, and then only a beep follows.
        ' Otherwise frmInvoice opens as a child of the same MDI parent with the ID from the hidden
        ' column.
        If intRow >= 0 Then
            newMDIChild.MdiParent = Me.MdiParent
            newMDIChild.intID = CInt(grdListe.Item(intRow, 0))
            newMDIChild.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            ' The invoice number is read again from the database. Deleting is allowed only while
            ' it equals "Non booked", and any other value blocks it.
            If GetWert("Select Invoice_n from T_Invoice where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0)) <> "Non booked" Then
                MsgBox("There is already an Invoice_n. Delete ist not posible anymore.")
                Exit Sub
            End If
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            ' This statement deletes only the T_Invoice row. The grid is reloaded afterwards so
            ' that the list no longer shows it.
            ExecuteSQL("delete from T_Invoice where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Close()
    End Sub

    ''' <summary>
    ''' Enter in this box and in the two below runs the search through the search button.
    ''' </summary>
    Private Sub txtOrder_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrder_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtMachine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachine.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtInvoice_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoice_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
