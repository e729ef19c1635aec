''' <summary>
''' Searches scrap records in T_Warehouse_Scrap and lists them in a grid. On load it fills the
''' warehouse combo and sets the date range to the last ten days. The search button, and Enter in
''' any filter field, run LoadGrid. LoadGrid asks GetSQL for a query built from the current filter
''' controls, fills the grid through basDataAccess, sets column widths and shows the hit count.
''' </summary>
Public Class frmScrapJournal

    Private Sub frmScrapJournal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cboWarehouse.DataSource = basDataAccess.GetDataSetC("Select ID, Warehouse from T_Warehouse ").Tables(0)
        Me.cboWarehouse.DisplayMember = "Warehouse"
        Me.cboWarehouse.ValueMember = "ID"

        ' The "d" format gives the current culture's short date, and GetSQL puts these strings
        ' into the query unchanged.
        Me.txtFrom.Text = Format(Now.AddDays(-10), "d")
        Me.txtTo.Text = Format(Now, "d")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing the selection empties the combo text, so GetSQL drops the warehouse filter; the
        ' dates stay as they are.
        cboWarehouse.SelectedIndex = -1
        txtItemDesc.Text = ""

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub


    Sub LoadGrid()
        Dim mySQL As String

        mySQL = GetSQL()

        If mySQL = "" Then
            Me.Close()
            Exit Sub
        End If

        basDataAccess.FillGrid(mySQL, Me.grdListe)
        ' Widths are set by position and match the order of GetSQL's select list; index 0 is ID,
        ' hidden with width 0.
        Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 80
        Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 250
        Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 30
        Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 100

        ' The hit count is the row count of the first table in the DataSet bound as the grid's
        ' source.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count


    End Sub


    Function GetSQL() As String
        Dim mySQL As String
        Dim mySQL1 As String
        Dim mySQL2 As String

        ' AveCost has no table prefix, so it must be unambiguous between T_Warehouse_Scrap and the
        ' joined T_Part.
        mySQL1 = "Select " & _
                 "T_Warehouse_Scrap.ID," & _
                 "T_Warehouse_Scrap.Part_n," & _
                 "T_Warehouse_Scrap.ItemDesc," & _
                 "T_Warehouse_Scrap.Qty," & _
                 "T_Warehouse_Scrap.Datum," & _
                 "T_Warehouse_Scrap.[User]," & _
                 "T_Warehouse_Scrap.Bin," & _
                 "T_Warehouse_Scrap.Warehs," & _
                 "AveCost  "

        mySQL2 = "From T_Warehouse_Scrap "
        ' The left join keeps scrap rows that have no matching part; for those rows, AveCost is
        ' null.
        mySQL2 = mySQL2 & "left join T_Part on T_Part.Part_n=T_Warehouse_Scrap.Part_n "

        ' "1=1" lets every filter append with a leading "and", whichever filters are active; item
        ' text "bolt" alone gives "where 1=1 and T_Warehouse_Scrap.ItemDesc Like '%bolt%' ".
        mySQL = "where 1=1 "

        ' Doubling single quotes keeps the text inside the SQL literal. The warehouse name is
        ' matched against Warehs, not the combo's ID value.
        If cboWarehouse.Text <> "" Then mySQL = mySQL & "and T_Warehouse_Scrap.Warehs like '" & Replace(cboWarehouse.Text, "'", "''") & "' "
        If txtItemDesc.Text <> "" Then mySQL = mySQL & "and T_Warehouse_Scrap.ItemDesc Like '%" & Replace(txtItemDesc.Text, "'", "''") & "%' "

        ' The date range applies only when both fields are filled, and between includes both end
        ' dates.
        If txtFrom.Text <> "" And txtTo.Text <> "" Then
            mySQL = mySQL & "and (T_Warehouse_Scrap.Datum between '" & txtFrom.Text & "' and '" & txtTo.Text & "') "
        End If

        GetSQL = mySQL1 & mySQL2 & mySQL
    End Function


    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' On every repaint with rows visible, the current row is selected again so it stays
        ' highlighted.
        If grdListe.VisibleRowCount > 0 Then grdListe.Select(grdListe.CurrentCell.RowNumber)

    End Sub

    Private Sub cboWarehouse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboWarehouse.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtItemDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemDesc.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub txtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub txtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub

End Class
