' A search form for orders. GetSQL builds a filtered query from the engineer and order-type
' combos, the machine text box and the open-only checkbox. LoadGrid runs that query into grdListe,
' sets the column widths, shows the hit count and colours the rows. On load, the combos are filled
' and preset to the current user's engineer and order type "W" before user rights are applied.
' Edit opens frmSO for the hidden ID of the selected row, and double-click and Enter are routed to
' the buttons.
Imports System.Globalization

Public Class frmSOSuchen

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.cboRespeng.SelectedIndex = -1
        Me.LoadGrid()
    End Sub

    Public Sub LoadGrid()
        Dim strSQL As String

        If Not Me.GetSQL() = "" Then
            ' Every clause in GetSQL ends with a space, so "order by" can be appended directly.
            strSQL = Me.GetSQL() & "order by Order_n"
            Call FillGrid(strSQL, Me.grdListe)
            ' Column 0 is T_Order.ID; it stays hidden but is still read through Cells(0) for
            ' editing and deleting.
            Me.grdListe.Columns(0).Visible = False
            'Meine Anpassungen:
            Me.grdListe.Columns(1).Width = 30
            ' The indexes follow the select-list order in GetSQL: 1 Type, 2 Order_n, 3 Act, 4
            ' Prio, up to 12 SysStatus, so reordering that list shifts these widths and the colour
            ' checks.
            Me.grdListe.Columns(2).Width = 100
            Me.grdListe.Columns(3).Width = 30
            Me.grdListe.Columns(4).Width = 30
            Me.grdListe.Columns(5).Width = 80
            Me.grdListe.Columns(6).Width = 80
            Me.grdListe.Columns(7).Width = 80
            Me.grdListe.Columns(8).Width = 80
            Me.grdListe.Columns(9).Width = 200
            Me.grdListe.Columns(10).Width = 40
            Me.grdListe.Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' The count is read from the DataTable bound by FillGrid.
            Me.lblTreffer.Text = "Treffer: " & CStr(CType(Me.grdListe.DataSource, DataTable).Rows.Count)

            'Month eye
            Me.SetGridColor()
        Else
            Me.Close()
        End If
    End Sub


    Public Function GetSQL() As String
        Dim strSQL As String

        ' SetGridColor reads Act, Prio, Internal Note and SysStatus by their position in this
        ' list.
        strSQL = "Select T_Order.ID,Order_type as Type,Order_n,Activity as Act," _
                & "Priority as Prio,Machine_n as Machine,T_Machine.System,Datein_d as [SRQ Date], Status,Problem as [Internal Note],T_MasterData.GShort as Eng,T_Machine.ContractEnd_d,T_Machine.SysStatus  "
        strSQL += "from T_Order inner join T_Machine on T_Order.Mach_ID=T_Machine.ID "
        ' The left joins together with the "is null" test keep orders whose Respeng has no
        ' master-data entry, showing Eng as empty, while dropping engineers of any type other than
        ' UIng.
        strSQL += "left join T_MasterData  on T_MasterData.GLong=T_Order.Respeng "
        strSQL += "left join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID "
        strSQL += "where (T_MasterType.PrgType='UIng' or T_MasterType.PrgType is null) "

        If Not Me.cboRespeng.Text = "" Then  'Filter Regional Engineer
            ' Apostrophes are doubled so typed text cannot end the literal; the engineer matches
            ' anywhere in the name.
            strSQL += "and T_Order.Respeng like '%" & Replace(Me.cboRespeng.Text, "'", "''") & "%' "
        End If

        If Not Me.txtMachine.Text = "" Then  'Filter Machine Nr
            ' Machine numbers match by prefix, so "12" finds every machine starting with 12.
            strSQL += "and Machine_n like '" & Replace(Me.txtMachine.Text, "'", "''") & "%' "
        End If

        If Not Me.cboOrder_type.Text = "" Then  'Filter Order Type
            ' Order type must match exactly.
            strSQL += "and Order_type = '" & Replace(Me.cboOrder_type.Text, "'", "''") & "' "
        End If

        If Me.chkOpen.Checked Then  'Filter Open Orders Only gechkt
            ' Only the exact status CLOSED is excluded.
            strSQL += "and Status <> 'CLOSED' "
        End If

        Return strSQL
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Me.LoadGrid()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmS0 As New frmSO

        If Me.grdListe.SelectedRows.Count > 0 Then
            frmS0.MdiParent = Me.MdiParent
            ' The ID is set before Show so frmSO can load that order.
            frmS0.intID = Me.grdListe.SelectedRows(0).Cells(0).Value
            frmS0.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        Me.btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intAntwort As Integer

        'Nachfragen ob löschen oder nicht
        If Me.grdListe.SelectedRows.Count > 0 Then   'Loschen oder nicht?
            ' A "No" answer leaves the row untouched; a "Yes" deletes by the hidden ID and reloads
            ' the grid.
            intAntwort = MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)
            If intAntwort = vbNo Then
                Exit Sub
            End If
            'Tabelle löschen
            Call ExecuteSQL("delete from T_Order where ID=" & Me.grdListe.SelectedRows(0).Cells(0).Value, 30)

            Me.LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmSOSuchen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call FillCbos()
        ' The user's long name is matched against GLong, which FillCbos set as ValueMember.
        Me.cboRespeng.SelectedValue = GetWert("select UserLong from T_User where Id =" & intGetUserID)

        ' "W" must equal a GShort value in the order-type list.
        Me.cboOrder_type.SelectedValue = "W"

        Call SetBenutzerrechte()
    End Sub

    Public Sub FillCbos()
        Dim strSQL As String
        'Ver Results
        strSQL = "Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
                & "where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1"

        Me.cboRespeng.DataSource = GetDataSetC(strSQL).Tables(0)

        Me.cboRespeng.DisplayMember = "GLong"
        Me.cboRespeng.ValueMember = "GLong"

        'Ver Operator+
        strSQL = "Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " _
                & "where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2"

        Me.cboOrder_type.DataSource = GetDataSetC(strSQL).Tables(0)

        Me.cboOrder_type.DisplayMember = "GShort"
        Me.cboOrder_type.ValueMember = "GShort"

        'Beschriftungen in clsCombobox handeln
        Me.cboOrder_type.ColumnWidthCol.Add(0, 20)
        Me.cboOrder_type.ColumnWidthCol.Add(1, 80)
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without the read right, searching, clearing and editing are disabled, and only closing
        ' remains.
        If Not blnGetRecht("SOrderR") Then
            Me.btnClear.Enabled = False
            Me.btnSuchen.Enabled = False
            Me.btnBearbeiten.Enabled = False
        End If
        If blnGetRecht("SOrderRW") Then

        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub cboRespeng_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboRespeng.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub grdListe_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.Sorted
        ' Row colours are reapplied after each sort.
        Call SetGridColor()
    End Sub

    Private Sub SetGridColor()
        Dim row As DataGridViewRow
        Dim date1 As DateTime
        Dim strNote As String
        For Each row In Me.grdListe.Rows
            'MaintenanceEye
            If mvs(row.Cells(3).Value) = "M" Then
                strNote = mvs(row.Cells(9).Value)
                If strNote.Length >= 13 AndAlso DateTime.TryParseExact(strNote.Substring(3, 10), "yyyy/MM/dd", CultureInfo.InvariantCulture, DateTimeStyles.None, date1) Then
                    ' The order matters: a date 60 days ahead turns LightBlue only, while one 10
                    ' days ahead, or already past, passes both tests and ends CornflowerBlue.
                    If date1 < Today.AddMonths(3) Then
                        row.DefaultCellStyle.BackColor = Color.LightBlue
                    End If
                    If date1 < Today.AddDays(28) Then
                        row.DefaultCellStyle.BackColor = Color.CornflowerBlue
                    End If
                End If
            ElseIf mvs(row.Cells(4).Value) = "3" Then
                row.DefaultCellStyle.BackColor = Color.LightCoral
            ElseIf Not mvs(row.Cells(12).Value) = "" Then
                If row.Cells(12).Value = "Down" Then
                    row.DefaultCellStyle.BackColor = Color.Gold
                End If
                If row.Cells(12).Value = "Down 3 weeks" Then
                    row.DefaultCellStyle.BackColor = Color.SandyBrown
                End If
            End If
        Next row
    End Sub
End Class
