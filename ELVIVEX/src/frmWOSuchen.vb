' Provides a search form for work orders that builds a filtered SQL query from its text boxes and
' combo boxes and shows the matches in a grid. On load, the engineer and order-type combos are
' filled from active master data. A search calls LoadGrid, which takes the filter query from
' GetSQL, adds a newest-first sort and fills the grid. Selecting a row and pressing edit, or
' double-clicking, opens the order form for the ID in the row's hidden first column.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports BriteVan.clsDataGridView

Public Class frmWOSuchen
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtOrder_n.Text = ""
        txtMachine.Text = ""
        txtSolution.Text = ""
        txtPart_n.Text = ""
        txtProblem.Text = ""
        txtSN.Text = ""
        cboRespeng.SelectedIndex = -1
        cboOrder_type.SelectedIndex = -1
    End Sub
    '10.11.20 / neu
    Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL is called again here, and the sort clause is appended to its result; the trailing
        ' space in GetSQL's text keeps the two parts apart.
        Dim strSQL As String = GetSQL() & "order by T_Order_Det_Work.Datein_d desc,Order_n desc "
        Call basDataAccess.FillGrid(strSQL, grdListe)
        ' The grid keeps the filter query without the ORDER BY clause, together with the
        ' connection string.
        grdListe.strSQLCom = GetSQL()
        grdListe.strCon = g_conDB.ConnectionString
        ' Column order follows GetSQL's SELECT list: 0 is the ID, used by the edit button, then
        ' Type, OrderNo, Problem, Solution and Machine_n.
        grdListe.Columns(0).Visible = False
        grdListe.Columns(1).Width = 30
        grdListe.Columns(2).Width = 120
        grdListe.Columns(3).Width = 250
        grdListe.Columns(4).Width = 250
        grdListe.Columns(5).Width = 80
        grdListe.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' The hit count is the number of rows in the DataTable that FillGrid bound to the grid.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataTable).Rows.Count

    End Sub

    Private Function SqlText(ByVal strValue As String) As String
        ' Doubles each single quote so the value fits inside a quoted SQL literal, for example
        ' O'Neil becomes O''Neil.
        Return strValue.Replace("'", "''")
    End Function

    Function GetSQL() As String
        '10.11.20 / neu
        '5.10.12 / programtyp abfrage ergänzt und users aktiv
        Dim strSQL As String = "Select T_Order.ID,Order_type as Type,Order_n as OrderNo,T_Order_Det_Work.Problem,T_Order_Det_Work.Solution,Machine_n,T_MasterData.GShort as Eng,T_Order_Det_Work.Datein_d as WO_Date  "
        strSQL = strSQL & "from T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID "
        strSQL = strSQL & "left join T_Order_Det_Work  on T_Order_Det_Work.Orde_ID=T_Order.ID "
        strSQL = strSQL & "left join T_Part  on T_Order_Det_Work.Part_ID=T_Part.ID "
        strSQL = strSQL & "left join T_MasterData  on T_MasterData.GLong=T_Order.Respeng "
        strSQL = strSQL & "left join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID "
        ' Every later filter starts with "and" and relies on this base WHERE clause. The "is null"
        ' branch keeps orders whose engineer has no master-data row, because the left joins then
        ' return nulls.
        strSQL = strSQL & "where (T_MasterType.PrgType='UIng' or T_MasterType.PrgType is null) "

        If txtOrder_n.Text <> "" Then
            ' The order number and the machine use a prefix match, so typing 12 gives "like
            ' '12%'". Problem, solution, part and serial number use a substring match with % on
            ' both sides.
            strSQL = strSQL & "and Order_n like '" & SqlText(txtOrder_n.Text) & "%' "
        End If
        If cboOrder_type.Text <> "" Then
            strSQL = strSQL & "and Order_type = '" & SqlText(cboOrder_type.Text) & "' "
        End If

        If txtMachine.Text <> "" Then
            strSQL = strSQL & "and Machine_n like '" & SqlText(txtMachine.Text) & "%' "
        End If

        If cboRespeng.Text <> "" Then
            ' The filter uses the combo's SelectedValue, which is GLong. That is the same column
            ' the join on T_Order.Respeng uses.
            strSQL = strSQL & "and T_Order.Respeng = '" & SqlText(Convert.ToString(cboRespeng.SelectedValue)) & "' "
        End If
        If txtProblem.Text <> "" Then
            strSQL = strSQL & "and T_Order_Det_Work.Problem like '%" & SqlText(txtProblem.Text) & "%' "
        End If
        If txtSolution.Text <> "" Then
            strSQL = strSQL & "and T_Order_Det_Work.Solution like '%" & SqlText(txtSolution.Text) & "%' "
        End If
        If txtPart_n.Text <> "" Then
            strSQL = strSQL & "and T_Part.Part_n like '%" & SqlText(txtPart_n.Text) & "%' "
        End If

        If txtSN.Text <> "" Then
            strSQL = strSQL & "and T_Order_Det_Work.SN like '%" & SqlText(txtSN.Text) & "%' "
        End If

        GetSQL = strSQL
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Call LoadGrid()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        '10.11.20 / neu
        Dim x As New frmOrder
        If grdListe.SelectedRows.Count > 0 Then
            x.MdiParent = Me.MdiParent
            ' Cells(0) is the hidden ID column that LoadGrid sets up, and it tells the order form
            ' which record to open.
            x.intID = grdListe.SelectedRows(0).Cells(0).Value
            x.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click runs the same logic as the edit button, including the beep when no row is
        ' selected.
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub frmWOSuchen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        ' Only active master data of type UIng is loaded, which matches the PrgType condition in
        ' GetSQL's base WHERE clause.
        cboRespeng.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboRespeng.DisplayMember = "GLong"
        cboRespeng.ValueMember = "GLong"

        cboOrder_type.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        ' Sets widths for two columns, for the two fields GShort and GLong that the query above
        ' selects.
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)

        '17.06.15 / Benutzerrechte setzen
        Call SetBenutzerrechte()

    End Sub

    Private Sub SetBenutzerrechte()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub


End Class
