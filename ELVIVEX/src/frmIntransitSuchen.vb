''' <summary>
''' Lists T_Intra records joined to their destination warehouse in a grid, newest date first,
''' filtered by a reference substring and optionally by unfinished records only. The grid stays
''' empty after load until Search, Clear or Enter in the reference box calls LoadGrid, which runs
''' the query from GetSQL. The hidden ID in column 0 links a selected row to the edit form and to
''' deletion. Edit, New and Delete depend on the user's rights, checked once at load.
''' </summary>
Public Class frmIntransitSuchen
    Private Sub frmIntransitSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtRef_n.Text = ""
        LoadGrid()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL always ends its WHERE clause with a space, so the ORDER BY can be appended
        ' directly.
        Dim strSQL As String = GetSQL() & "order by Date_d desc"
        basDataAccess.FillGrid(strSQL, grdListe)
        ' Column 0 is T_Intra.ID; width 0 hides it while edit and delete still read it from the
        ' row.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100


        ' Relies on FillGrid having bound a DataSet, because the count is read from its first
        ' table.
        lblTreffer.Text = "Hits: " & CStr(CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count)
    End Sub

    Public Function GetSQL() As String

        Dim strSelect As String
        Dim strFrom As String
        Dim strWhere As String

        strSelect = "Select T_Intra.ID, Intra_Type as Typ, Intra_n, T_Warehouse.Warehouse as WarehsTo, Date_d as Date  "
        strFrom = "from T_Intra inner join T_Warehouse on T_Intra.Wrto_ID = T_Warehouse.ID "
        strWhere = "where  1=1 "


        If txtRef_n.Text <> "" Then
            ' Doubling each single quote keeps a typed apostrophe inside the LIKE literal. For
            ' example, O'Neil becomes '%O''Neil%'.
            strWhere = strWhere & "and Intra_n like '%" & txtRef_n.Text.Replace("'", "''") & "%' "
        End If

        If chkOpenIntra.Checked Then
            strWhere = strWhere & "and Finished = 0 "
        End If

        Return strSelect & strFrom & strWhere
    End Function

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' Runs on every repaint, so the whole current row stays highlighted while there are
            ' visible rows.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim dlg As New frmIntransit
        dlg.MdiParent = Me.MdiParent
        dlg.Show()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If grdListe.CurrentRowIndex >= 0 Then
            Dim dlg As New frmIntransit
            dlg.MdiParent = Me.MdiParent
            ' intID must be set before Show, so the form opens the chosen record instead of a new
            ' one.
            dlg.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            dlg.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' Removes the detail rows first and then the header row, so no details are left
            ' pointing at a deleted header.
            basDataAccess.ExecuteSQL("delete from T_Intra_det where Intr_ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            basDataAccess.ExecuteSQL("delete from T_Intra where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without read right, existing records cannot be opened, and double-click opens nothing
        ' either.
        If basDataAccess.blnGetRecht("InransitR") = False Then
            btnBearbeiten.Enabled = False
        End If

        ' Without write right, the user can neither create nor delete records.
        If basDataAccess.blnGetRecht("InransitRW") = False Then
            btnNeu.Enabled = False
            btnLoeschen.Enabled = False
        End If

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtRef_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRef_n.KeyDown
        ' Enter starts the same search as the button.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

End Class
