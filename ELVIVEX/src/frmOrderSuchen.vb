' Provides an order search list. GetSQL builds a query from the filter fields, and LoadGrid adds a
' newest-first sort, fills grdListe, sets the column widths and shows the hit count. The caller
' presets strOrderType; Load binds the order-type combo and applies user rights, then Shown
' preselects that type and runs the first search. Edit, double-click and New open frmOrder,
' passing either the hidden ID from grid column 0 or the preset type. Delete is refused while
' detail rows exist, and the copy search swaps the grid for orders with open detail lines.
Imports BriteVan
Public Class frmOrderSuchen
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Order type set by the caller before the form is shown; Shown uses it to preselect the combo,
    ''' and btnNeu passes it on to the new frmOrder.
    ''' </summary>
    Public strOrderType As String

    ''' <summary>
    ''' Only the three text boxes are cleared; the order-type combo and the open-only checkbox keep
    ''' their values, so the reload still filters by them.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Alle Felder löschen
        txtOrder_n.Text = ""
        txtMachine.Text = ""
        txtProblem.Text = ""
        LoadGrid()
    End Sub
    Public Sub LoadGrid()
        Dim strSQL As String
        Dim strSortSQL As String
        ' If GetSQL yields an empty string, the form closes instead of querying.
        If GetSQL() = "" Then Close() : Exit Sub
        strSortSQL = "order by Datein_d desc,Order_n desc "
        ' The sort is appended only for the grid fill; strSQLCom below receives the query without
        ' ORDER BY.
        strSQL = GetSQL() & strSortSQL
        FillGrid(strSQL, grdListe)
        ' The filter query and connection string are stored on the grid itself, next to the data
        ' it shows.
        grdListe.strSQLCom = GetSQL()
        grdListe.strCon = g_conDB.ConnectionString
        ' Widths follow the column order of GetSQL: 0 ID (hidden by width 0, still read by edit
        ' and delete), 1 Type, 2 OrderNo, 3 Act, 4 MachineNo, 5 Internal Note, 6 Status, 7 Date, 8
        ' PO, 9 Eng.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 25
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 75
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 300
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 85
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 40
        ' The row count is read from the first table of the DataSet that FillGrid bound as
        ' DataSource.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub
    Public Function GetSQL() As String
        Dim strSQL As String
        strSQL = "Select T_Order.ID"
        strSQL &= ",Order_type as Type"
        strSQL &= ",Order_n as OrderNo"
        strSQL &= ",Activity as Act"
        strSQL &= ",Machine_n as MachineNo"
        strSQL &= ",Problem as [Internal Note]"
        strSQL &= ",Status"
        strSQL &= ",(Datein_d) as Date"
        strSQL &= ",PO,T_MasterData.GShort as Eng  "
        strSQL &= "from T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID "
        strSQL &= "left join T_MasterData  on T_MasterData.GLong=T_Order.Respeng "
        strSQL &= "left join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID "
        ' The left joins leave PrgType null when Respeng matches no master entry, so such orders
        ' stay in; orders whose engineer entry belongs to another type are dropped.
        strSQL &= "where (T_MasterType.PrgType='UIng' or T_MasterType.PrgType is null) "

        ' Each filter is added only when its field is filled, and single quotes are doubled to
        ' keep the text inside the SQL literal, e.g. O'Ne becomes 'O''Ne%'. Order and machine
        ' match by prefix: 12 finds 1234 but not 5123.
        If txtOrder_n.Text <> "" Then
            strSQL &= "and Order_n like '" & Replace(txtOrder_n.Text, "'", "''") & "%' "
        End If
        If txtMachine.Text <> "" Then
            strSQL &= "and Machine_n like '" & Replace(txtMachine.Text, "'", "''") & "%' "
        End If
        If cboOrder_type.Text <> "" Then
            strSQL &= "and Order_type = '" & Replace(cboOrder_type.Text, "'", "''") & "' "
        End If
        If txtProblem.Text <> "" Then
            ' The note matches anywhere in Problem because of the leading and trailing %, unlike
            ' the prefix filters above.
            strSQL &= "and Problem like '%" & Replace(txtProblem.Text, "'", "''") & "%' "
        End If

        ' Open-only drops rows whose status is exactly CLOSED; all other statuses stay.
        If chkOpen.Checked = True Then
            strSQL &= "and Status <> 'CLOSED' "
        End If

        Return (strSQL)
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Re-selecting the current row on each paint keeps it highlighted; the row count check skips
    ''' an empty grid.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Den Datensatzzurücksetzen wenn man sich nach ausserhalb der Datagrid bewegt
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmBearbeiten As New frmOrder       ' Detailformular instanzieren
        ' Existiert schon ein Datensatz ?
        If grdListe.CurrentRowIndex >= 0 Then
            frmBearbeiten.MdiParent = Me.MdiParent
            ' The ID comes from hidden column 0 of the current row and is handed to the detail
            ' form before it is shown.
            frmBearbeiten.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmBearbeiten.Show()
        Else
            Beep()      ' Nein, also Fehlersignal
        End If
    End Sub

    ''' <summary>
    ''' PerformClick has no effect on a disabled button, so without the read right a double-click
    ''' opens nothing.
    ''' </summary>
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Alias Bearbeitungsbutton
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        ' Datensatz löschen
        Dim iAns As Integer
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.ApplicationModal Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            iAns = 0
            ' Each lookup runs only while iAns is still 0, so the first nonzero ID found in any
            ' detail table skips the remaining queries and blocks the delete.
            If iAns = 0 Then iAns = GetWert("Select ID from T_Order_Det where Orde_ID = " & grdListe.Item(grdListe.CurrentRowIndex, 0))
            If iAns = 0 Then iAns = GetWert("Select ID from T_Order_Det_XL where Orde_ID = " & grdListe.Item(grdListe.CurrentRowIndex, 0))
            If iAns = 0 Then iAns = GetWert("Select ID from T_Order_Det_Work where Orde_ID = " & grdListe.Item(grdListe.CurrentRowIndex, 0))
            If iAns = 0 Then iAns = GetWert("Select ID from T_Order_Det_Other where Orde_ID = " & grdListe.Item(grdListe.CurrentRowIndex, 0))
            If iAns <> 0 Then
                MsgBox("Sie können diesen Eintrag nicht löschen. Es existieren zugehörige Datensätze.")
                Exit Sub
            End If
            ' Tabellen leeren
            ExecuteSQL("delete from T_Order where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()      ' Grdliste neu laden
        Else
            Beep()      ' Nicht wählbarer Eintrag
        End If
    End Sub

    Private Sub frmOrderSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' lädt alle Order Typen
        cboOrder_type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_type.DisplayMember = "GShort"
        cboOrder_type.ValueMember = "GShort"
        ' ColumnWidthcol auf die Spaltenbreiten der Combo setzen
        cboOrder_type.ColumnWidthCol.Add(0, 20)
        cboOrder_type.ColumnWidthCol.Add(1, 80)
        ' Benutzerprofil setzen:
        SetBenutzerrechte()
    End Sub
    ''' <summary>
    ''' The read right gates editing; the read-write right gates both New and Delete.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        If blnGetRecht("OrderR") = False Then
            btnBearbeiten.Enabled = False
        End If
        If blnGetRecht("OrderRW") = False Then
            btnNeu.Enabled = False
            btnLoeschen.Enabled = False
        End If
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Close()
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        ' Test Dialog aufrufen
        Dim frmBearbeiten As New frmOrder
        frmBearbeiten.MdiParent = Me.MdiParent
        ' The new order receives the caller's preset type, not the type currently chosen in the
        ' combo.
        frmBearbeiten.strOrderType = strOrderType
        frmBearbeiten.Show()
    End Sub

    ''' <summary>
    ''' Ignores all filter fields and replaces the grid content; strSQLCom and the hit count are not
    ''' updated.
    ''' </summary>
    Private Sub btnSearchCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCopy.Click
        Dim strSQL As String
        strSQL = "Select T_Order.ID,T_Order.Order_type as Type,T_Order.Order_n as OrderNo,T_Order.Activity as Acty,Machine_n as MachineNo,T_Order.Status,T_Order.Activity as Act,(T_Order.Datein_d) as Date "
        strSQL &= "From T_Order "
        strSQL &= "Left join T_Machine ON (T_Order.Mach_ID=T_Machine.ID) "
        strSQL &= "Left Join T_Order_Det_Work ON (T_Order.ID = T_Order_Det_Work.Orde_ID) "
        strSQL &= "Left Join T_ProjektStunden ON (T_Order_Det_Work.ID = T_ProjektStunden.WOrd_ID) "
        strSQL &= "Left Join T_Order_Det_WPart ON (T_Order_Det_Work.ID = T_Order_Det_WPart.Work_ID) "
        strSQL &= "Left Join T_Order_Det_Other ON (T_Order.ID = T_Order_Det_Other.Orde_ID) "
        ' An order is listed if any work line has unbooked project hours, or any part or other
        ' line is not yet copied.
        strSQL &= "Where (T_ProjektStunden.Booked = 0) Or (T_Order_Det_WPart.CopiedToOrder = 0) Or (T_Order_Det_Other.CopiedToOrder = 0) "
        ' The left joins repeat an order once per combination of detail rows, e.g. two work lines
        ' with three hour rows each give six rows; the GROUP BY collapses them back to one.
        strSQL &= "Group by T_Order.ID,T_Order.Order_type,T_Order.Order_n,T_Order.Activity,Machine_n,T_Order.Status,T_Order.Datein_d order by T_Order.Datein_d desc,T_Order.Order_n desc "
        FillGrid(strSQL, grdListe)
        ' This query has eight columns: 0 ID and 3 Acty are hidden, so Activity is shown only
        ' once, as Act in column 6.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 70
    End Sub

    ''' <summary>
    ''' Enter in any of the three text fields starts the same search as the search button.
    ''' </summary>
    Private Sub txtOrder_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrder_n.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtMachine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachine.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtProblem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProblem.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub frmOrderSuchen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs after Load has bound the combo, so SelectedValue can match a GShort; the preset
        ' type therefore applies to the first query.
        If strOrderType <> "" Then cboOrder_type.SelectedValue = strOrderType
        LoadGrid()
    End Sub
End Class
