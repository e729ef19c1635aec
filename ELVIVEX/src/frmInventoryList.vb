''' <summary>
''' Shows warehouse stock lines with a positive quantity in a grid, filtered by warehouse and
''' part-number prefix, and prints them through a report component. On load the warehouse combo is
''' bound to T_Warehouse. A search, from the button or from Enter in either filter box, calls
''' LoadGrid. LoadGrid takes the filtered query from GetSQL, appends grouping and ordering, fills
''' the grid, sets column widths and shows the hit count. Printing builds its own query from the
''' combo text alone and ignores the part filter.
''' </summary>
Public Class frmInventoryList

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmInventoryList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ValueMember ID becomes cboWarehouse.SelectedValue, which GetSQL compares with
        ' T_Warehouse_Part.Wrhs_ID.
        cboWarehouse.DataSource = GetDataSetC("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWarehouse.DisplayMember = "Warehouse"
        cboWarehouse.ValueMember = "ID"
    End Sub

#Region "Grid "
    Private Sub grdDokument_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDokument.Paint
        'Bei jedem Redraw auf die letzte Dokumentennummer positionieren!
        If grdDokument.VisibleRowCount > 0 Then
            ' Reselects the current row on every repaint so the highlight stays on it; the row
            ' check keeps an empty grid out of this step.
            grdDokument.Select(grdDokument.CurrentCell.RowNumber)
        End If
    End Sub

    Public Sub LoadGrid()
        Dim sSQL As String
        If GetSQL() = "" Then
            Close()
            Exit Sub
        End If
        ' SQL requires every non-aggregated column from GetSQL in the GROUP BY because of the two
        ' SUM columns. For example, LastStdCost 2.50 and Qty 4 add 10.00 to Bin_Value_LS.
        sSQL = GetSQL() & " GROUP By T_Warehouse_Part.ID,T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Bin,T_PART.LastStdCost,T_PART.Avecost ORDER BY T_Warehouse.Warehouse,T_PART.Part_n"
        FillGrid(sSQL, grdDokument)
        ' Indexes follow the SELECT column order in GetSQL, so index 0 is ID, hidden by width 0,
        ' and index 9 is Bin_Value_AV; adding or reordering columns shifts these.
        grdDokument.TableStyles(0).GridColumnStyles(0).Width = 0
        grdDokument.TableStyles(0).GridColumnStyles(1).Width = 60
        grdDokument.TableStyles(0).GridColumnStyles(2).Width = 100
        grdDokument.TableStyles(0).GridColumnStyles(3).Width = 30
        grdDokument.TableStyles(0).GridColumnStyles(4).Width = 150
        grdDokument.TableStyles(0).GridColumnStyles(5).Width = 90
        grdDokument.TableStyles(0).GridColumnStyles(6).Width = 70
        grdDokument.TableStyles(0).GridColumnStyles(7).Width = 90
        grdDokument.TableStyles(0).GridColumnStyles(8).Width = 70
        grdDokument.TableStyles(0).GridColumnStyles(9).Width = 90
        lblTreffer.Text = "Treffer: " & CType(grdDokument.DataSource, DataSet).Tables(0).Rows.Count
    End Sub
#End Region

    Public Function GetSQL() As String
        Dim SQlcmd As String
        Dim SQLfrom As String
        Dim SQLwhere As String
        ' Costs are converted to decimal(10,2) before being multiplied, so the bin values use the
        ' rounded unit costs.
        SQlcmd = "SELECT T_Warehouse_Part.ID,T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Bin,convert(decimal(10,2),T_PART.LastStdCost) as LastStdCost,sum(convert(decimal(10,2),T_PART.LastStdCost)*T_Warehouse_Part.Qty) as Bin_Value_LS,convert(decimal(10,2),T_PART.Avecost) as Avecost,sum(convert(decimal(10,2),T_PART.Avecost)*T_Warehouse_Part.Qty) as Bin_Value_AV "
        SQLfrom = "FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID "
        ' "1=1" lets each optional filter below start with "and" regardless of which ones apply.
        SQLwhere = "where  1=1 AND T_Warehouse_Part.Qty > 0 "

        ' A list selection filters by ID. Text typed without a match leaves SelectedValue as
        ' Nothing, so the name is matched instead, with single quotes doubled.
        If cboWarehouse.Text <> "" And cboWarehouse.SelectedValue IsNot Nothing Then
            SQLwhere = SQLwhere & "and T_Warehouse_Part.Wrhs_ID =" & cboWarehouse.SelectedValue & " "
        ElseIf cboWarehouse.Text <> "" Then
            SQLwhere = SQLwhere & "and T_Warehouse.Warehouse = '" & Replace(cboWarehouse.Text, "'", "''") & "' "
        End If
        If txtPart_n.Text <> "" Then
            ' Prefix match, so "AB" finds "AB123". Quotes are doubled, but % or _ typed by the
            ' user still act as wildcards.
            SQLwhere = SQLwhere & "and T_PART.Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If

        GetSQL = SQlcmd & SQLfrom & SQLwhere
        Return GetSQL
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Index -1 clears both the selection and the combo text; the grid keeps its rows until the
        ' next search.
        cboWarehouse.SelectedIndex = -1
        txtPart_n.Text = ""
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If cboWarehouse.Text = "" Then
            MsgBox("Please Select Warehouse first")
            Exit Sub
        End If

        ' Filters by warehouse name only and uses ROUND, with no bin value columns, so it differs
        ' from the grid query.
        llaReport.DataSource = GetDataSet("SELECT T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Bin,ROUND(T_PART.LastStdCost,2) as LastStdCost,ROUND(T_PART.Avecost,2) as Avecost FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID WHERE (T_Warehouse.Warehouse = '" & Replace(cboWarehouse.Text, "'", "''") & "') AND T_Warehouse_Part.Qty > 0 ORDER BY T_Warehouse.Warehouse,T_PART.Part_n")

        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\PHIInventurListe.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            ' Holding Ctrl while clicking opens the layout designer instead of the preview.
            If Control.ModifierKeys = Keys.Control Then
                'Designmodus
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            ' When the query returned no rows, any exception is reported as "no results";
            ' otherwise the exception text is shown.
            If CType(llaReport.DataSource, DataSet).Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    Private Sub cboWarehouse_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboWarehouse.KeyDown
        ' Enter runs the same search as the search button.
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub
End Class
