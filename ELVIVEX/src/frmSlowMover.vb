' Lists each warehouse's stock of parts that had no receipt or delivery between the dates in
' txtVon_d and txtBis_d, and lets the user set or clear the part's SlowMover flag. Load fills the
' warehouse list and presets the range to the previous month. Search runs GetSQL plus an ORDER BY
' and fills grdListe, where column 0 holds the part ID and column 8 holds SlowMover. The
' flag-writing handlers keep grid column 8 and T_Part.SlowMover in step. The form cursor serves as
' the edit-mode flag that btnSelect_Click sets and grdListe_Click reads.
Imports ELVIVEX.basDataAccess

Public Class frmSlowMover
    Private Sub frmSlowMover_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboWrhs.DataSource = GetDataSetC("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWrhs.DisplayMember = "Warehouse"
        cboWrhs.ValueMember = "ID"

        ' In January, Month(Today) - 1 would be 0, which is not a valid month, so month 1 maps to
        ' December (1 to 31) of the previous year.
        If Month(Today) = 1 Then
            ' CStr formats the date in the current culture, and this text is later placed
            ' unchanged into the SQL date comparison.
            txtVon_d.Text = CStr(New Date(Year(Today) - 1, 12, 1))  '1st day of previous month
            txtBis_d.Text = CStr(New Date(Year(Today) - 1, 12, Date.DaysInMonth(Year(Today) - 1, 12))) 'last day of previous month
        Else
            txtVon_d.Text = CStr(New Date(Year(Today), Month(Today) - 1, 1))  '1st day of previous month
            txtBis_d.Text = CStr(New Date(Year(Today), Month(Today) - 1, Date.DaysInMonth(Year(Today), Month(Today) - 1))) 'last day of previous month
        End If
    End Sub
    ''' <summary>
    ''' The LEFT JOIN to AllMoved combined with "AllMoved.Part_n is null" keeps only parts with no
    ''' movement row in the range. Parts are matched by Part_n, not by ID.
    ''' </summary>
    Function GetSQL() As String
        Dim sSQL As String
        sSQL = "SELECT T_PART.ID,T_Warehouse.Warehouse,T_PART.Part_n,T_PART.ItemDesc,T_Warehouse_Part.Qty,Round(T_PART.Avecost,2) as Avecost,Round(T_PART.LastStdCost,2) as LastCost,CostFC as [Cost 100%],T_PART.SlowMover "
        sSQL = sSQL & "FROM T_Warehouse INNER JOIN T_Warehouse_Part ON T_Warehouse.ID = T_Warehouse_Part.Wrhs_ID INNER JOIN T_PART ON T_PART.ID = T_Warehouse_Part.Part_ID LEFT JOIN "
        sSQL = sSQL & "(SELECT SlowMov.Part_n FROM "
        ' UNION ALL takes its column names from the first SELECT, so the delivery Date_d is also
        ' filtered through SlowMov.Rec_d. GROUP BY leaves one row per part number, so the join
        ' cannot duplicate stock rows.
        sSQL = sSQL & "(SELECT T_REC.Rec_d, T_REC_DET.Part_n FROM T_REC INNER JOIN T_REC_DET ON T_REC.ID = T_REC_DET.Rec_ID UNION ALL "
        sSQL = sSQL & "SELECT T_DELI.Date_d, T_DELI_DET.Item_n FROM T_DELI INNER JOIN T_DELI_DET ON T_DELI.ID = T_DELI_DET.DELI_ID) as SlowMov "
        sSQL = sSQL & "WHERE (SlowMov.Rec_d Between '" & txtVon_d.Text & "' And '" & txtBis_d.Text & "') "
        sSQL = sSQL & "GROUP BY SlowMov.Part_n) as AllMoved ON (AllMoved.Part_n = T_Part.Part_n) "
        sSQL = sSQL & "where AllMoved.Part_n is null "
        ' An indeterminate checkbox adds no SlowMover condition and so shows both states.
        Select Case chkSlowmover.CheckState
            Case CheckState.Indeterminate
            Case CheckState.Checked
                sSQL = sSQL & "and T_PART.SlowMover=1 "
            Case CheckState.Unchecked
                sSQL = sSQL & "and T_PART.SlowMover=0 "
        End Select
        ' If neither option is checked, no quantity condition is added.
        If optNull.Checked Then
            sSQL = sSQL & "and T_Warehouse_Part.Qty=0 "
        ElseIf optPos.Checked Then
            sSQL = sSQL & "and T_Warehouse_Part.Qty>0 "
        End If


        ' An empty warehouse text means all warehouses.
        If Not cboWrhs.Text = "" Then
            sSQL = sSQL & "and T_Warehouse.ID = '" & cboWrhs.SelectedValue & "' "
        End If
        GetSQL = sSQL
    End Function
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim sSQL As String, sOrderBy As String
        ' ORDER BY is appended here because every condition in GetSQL ends the string with an
        ' "and" clause.
        sOrderBy = " ORDER BY T_Warehouse.Warehouse,T_PART.Part_n "

        sSQL = GetSQL() & sOrderBy

        FillGrid(sSQL, grdListe)
        ' A width of 0 hides the ID, which stays in the row for btnBearbeiten_Click to read.
        ' Columns 5 to 8 keep their default widths.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0 'Hide ID
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 80

        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub
    ''' <summary>
    ''' Each repaint reselects the current row so it stays highlighted.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()

    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmPartInfo As New frmPart
        ' CurrentRowIndex is -1 when the grid has no current row, so the user only hears a beep.
        If grdListe.CurrentRowIndex >= 0 Then
            frmPartInfo.MdiParent = Me.MdiParent
            frmPartInfo.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmPartInfo.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' Every loaded row is shown and stored as a slow mover. Because of "where Slowmover=0", parts
    ''' that were already flagged keep their earlier SlowMover_d and SlowMover_U.
    ''' </summary>
    Private Sub btnSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelAll.Click
        Dim intZ As Integer

        If grdListe.DataSource Is Nothing Then Exit Sub
        For intZ = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
            grdListe.Item(intZ, 8) = True
            'Einträge sind bereits gesetzt via T_Part.SlowMover
            Call basDataAccess.ExecuteSQL("update T_Part set Slowmover=1,SlowMover_d=getdate(),SlowMover_U=(select UserShort from T_User where Id =" & intGetUserID() & ") where Slowmover=0 and ID=" & grdListe.Item(intZ, 0), 30)
        Next intZ

    End Sub

    ''' <summary>
    ''' Mirror of btnSelAll_Click: every row is cleared, and only parts currently flagged 1 get a
    ''' new date and user.
    ''' </summary>
    Private Sub btnSelNon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelNon.Click
        Dim intZ As Integer

        If grdListe.DataSource Is Nothing Then Exit Sub
        For intZ = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
            grdListe.Item(intZ, 8) = False
            'Einträge sind bereits gesetzt via T_Part.SlowMover
            Call basDataAccess.ExecuteSQL("update T_Part set Slowmover=0,SlowMover_d=getdate(),SlowMover_U=(select UserShort from T_User where Id =" & intGetUserID() & ") where Slowmover=1 and ID=" & grdListe.Item(intZ, 0), 30)
        Next intZ
    End Sub

    ''' <summary>
    ''' The Hand cursor marks change mode, and the button text names the action that leaves the
    ''' current mode.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        If Me.Cursor Is Cursors.Default Then
            Me.Cursor = Cursors.Hand
            btnSelect.Text = "No Change"
        Else
            Me.Cursor = Cursors.Default
            btnSelect.Text = "Change Slow Mover"
        End If


    End Sub

    Private Sub grdListe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.Click

        ' Outside Hand mode a click only moves the selection. Inside it, the click flips column 8
        ' and writes the opposite value. The Slowmover guard on each UPDATE means only a part
        ' still in the old state is changed and stamped.
        If Me.Cursor Is Cursors.Hand AndAlso grdListe.CurrentRowIndex >= 0 Then 'Nur Modus ändert T_Part.SlowMover
            'Gültige Einträge sind bereits gesetzt via T_Part.SlowMover
            If grdListe.Item(grdListe.CurrentRowIndex, 8) Then
                grdListe.Item(grdListe.CurrentRowIndex, 8) = False
                Call basDataAccess.ExecuteSQL("update T_Part set Slowmover=0,SlowMover_d=getdate(),SlowMover_U=(select UserShort from T_User where Id =" & intGetUserID() & ") where Slowmover=1 and ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)

            Else
                grdListe.Item(grdListe.CurrentRowIndex, 8) = True
                Call basDataAccess.ExecuteSQL("update T_Part set Slowmover=1,SlowMover_d=getdate(),SlowMover_U=(select UserShort from T_User where Id =" & intGetUserID() & ") where Slowmover=0 and ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            End If
        End If

    End Sub
End Class
