''' <summary>
''' Lists warehouse stock rows with a positive quantity, filtered by warehouse and by part-number
''' prefix, and prints a count sheet for one warehouse. Load binds the warehouse combo, whose ID
''' value feeds both the grid query built by GetSQL and the print query. LoadGrid adds the ordering,
''' fills the grid, sizes the columns and shows the hit count. Pressing Enter in either filter field
''' runs the same search as the search button.
''' </summary>
Public Class frmCountList
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer generierter Code "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Event Handlers"
    Private Sub frmCountList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo displays warehouse names but its SelectedValue is the ID, which both queries
        ' put unquoted into their WHERE clauses.
        cboWarehouse.DataSource = GetDataSet("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWarehouse.DisplayMember = "Warehouse"
        cboWarehouse.ValueMember = "ID"
    End Sub

    Private Sub grdDokument_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDokument.Paint
        ' The check skips reselection when no rows are visible, and the current row stays
        ' highlighted after each repaint.
        If grdDokument.VisibleRowCount > 0 Then
            grdDokument.Select(grdDokument.CurrentCell.RowNumber)
        End If
    End Sub
#End Region

#Region "Functions"

    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        ' Ordering is added here, so GetSQL returns only the filtered query.
        Dim strSQL As String = GetSQL() + " ORDER BY T_Warehouse.Warehouse,T_PART.Part_n"
        FillGrid(strSQL, grdDokument)

        ' Indexes follow the column order of GetSQL's SELECT list: column 0 is the row ID, hidden
        ' with width 0. Reordering the SELECT means renumbering these lines.
        grdDokument.TableStyles(0).GridColumnStyles(0).Width = 0
        grdDokument.TableStyles(0).GridColumnStyles(1).Width = 90
        grdDokument.TableStyles(0).GridColumnStyles(2).Width = 100
        grdDokument.TableStyles(0).GridColumnStyles(3).Width = 30
        grdDokument.TableStyles(0).GridColumnStyles(4).Width = 250
        grdDokument.TableStyles(0).GridColumnStyles(5).Width = 90
        grdDokument.TableStyles(0).GridColumnStyles(6).Width = 30
        grdDokument.TableStyles(0).GridColumnStyles(7).Width = 30
        grdDokument.TableStyles(0).GridColumnStyles(8).Width = 90

        ' The count comes from the DataSet bound to the grid, so it matches the rows shown.
        lblTreffer.Text = "Treffer: " & CType(grdDokument.DataSource, DataSet).Tables(0).Rows.Count

    End Sub
    Public Function GetSQL() As String
        Dim strSQL As String
        ' Listprice is converted to decimal(10,2), so the grid shows two decimal places.
        Dim strSelect As String = "SELECT T_Warehouse_Part.ID,T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Bin,T_Warehouse_Part.Min,T_Warehouse_Part.Max,convert(decimal(10,2),T_PART.Listprice) as Listprice "
        Dim strFrom As String = "FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID" & _
            " = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID "

        'Add where expressions 
        Dim strWhere As String = "where  1=1 AND T_Warehouse_Part.Qty > 0 "

        ' Tests the selected item, so a combo cleared to index -1, or holding typed text that
        ' matches no warehouse, drops the warehouse filter.
        If cboWarehouse.SelectedIndex >= 0 Then
            strWhere = strWhere & "and T_Warehouse_Part.Wrhs_ID =" & cboWarehouse.SelectedValue & " "
        End If
        If txtPart_n.Text <> "" Then
            ' Quotes are doubled so the typed text stays inside the literal. The trailing % makes
            ' it a prefix match, so "AB" finds "AB123".
            strWhere = strWhere & "and T_PART.Part_n like '" & txtPart_n.Text.Replace("'", "''") & "%' "
        End If
        strSQL = strSelect & strFrom & strWhere
        Return strSQL
    End Function
#End Region

#Region "Button Handlers"

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the inputs are reset. The grid keeps its last results until the next search.
        cboWarehouse.SelectedIndex = -1
        txtPart_n.Text = ""
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The text is selected as a constant column named Text, so the report layout can print it
        ' with the data.
        Dim strText As String = "Please use in any case this form for your inventory count and send it back to RENRIVAN-MUC by e-mail."
        ' The report needs a warehouse and ignores the part-number filter. It sorts by bin, unlike
        ' the grid.
        If cboWarehouse.SelectedValue Is Nothing Then
            MsgBox("Keine Suchergebnisse!")
            Exit Sub
        End If
        llaReport.DataSource = GetDataSet("SELECT '" & strText & "' as Text,T_Warehouse_Part.Bin,T_Warehouse.Warehouse,T_PART.Part_n,T_Warehouse_Part.Qty,T_PART.ItemDesc,T_Warehouse_Part.Min,T_Warehouse_Part.Max,T_PART.Listprice FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID WHERE (T_Warehouse.ID = " & cboWarehouse.SelectedValue & ") AND T_Warehouse_Part.Qty > 0 ORDER BY T_Warehouse.Warehouse,T_Warehouse_Part.Bin,T_PART.Part_n")

        llaReport.AutoDesignerFile = AppSettingsManager.AppPath + "\InventoryCountListeRENRIVAN.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            ' Holding Ctrl while clicking opens the layout designer instead of the preview.
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            ' An empty result gets the no-results message instead of the exception text.
            If CType(llaReport.DataSource, DataSet).Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    Private Sub cboWarehouse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboWarehouse.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the combo acts as a click on the search button.
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
#End Region

End Class
