Imports combit.ListLabel11

''' <summary>
''' Search form for projects. GetSQL builds a filtered query from the filter controls, and LoadGrid
''' shows its result in grdProjekt. The edit and delete buttons act on the grid's current row, and
''' the report button reruns the same query.
''' </summary>
Public Class frmProjektSuchen

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Resets only the text and project-type filters; the date range and the three checkboxes
        ' keep their state, so the next search still applies them.
        txtKunde.Text = ""
        txtProjekt.Text = ""
        cboPArt.SelectedIndex = -1
        txtName.Text = ""
        txtLand.Text = ""
    End Sub

    Public Sub LoadGrid()
        Dim strSQL As String
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        ' Results are sorted by order date (EO_d), the same ordering the vendor report uses.
        strSQL = GetSQL() & "order by EO_d"

        basDataAccess.FillGrid(strSQL, Me.grdProjekt)
        ' Widths follow the select order in GetSQL. Columns 0 and 1 (project ID, address ID) are
        ' hidden with width 0 but still read by position in the edit and delete handlers. Columns
        ' 2 to 11 run from Customer to Note, and Budget at 12 keeps its default width.
        Me.grdProjekt.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdProjekt.TableStyles(0).GridColumnStyles(1).Width = 0
        Me.grdProjekt.TableStyles(0).GridColumnStyles(2).Width = 100
        Me.grdProjekt.TableStyles(0).GridColumnStyles(3).Width = 200
        Me.grdProjekt.TableStyles(0).GridColumnStyles(4).Width = 300
        Me.grdProjekt.TableStyles(0).GridColumnStyles(5).Width = 80
        Me.grdProjekt.TableStyles(0).GridColumnStyles(6).Width = 80
        Me.grdProjekt.TableStyles(0).GridColumnStyles(7).Width = 80
        Me.grdProjekt.TableStyles(0).GridColumnStyles(8).Width = 80
        Me.grdProjekt.TableStyles(0).GridColumnStyles(9).Width = 60
        Me.grdProjekt.TableStyles(0).GridColumnStyles(10).Width = 60
        Me.grdProjekt.TableStyles(0).GridColumnStyles(11).Width = 250
    End Sub

    ''' <summary>
    ''' Returns the query without an order clause so callers can append one; "where 1=1" lets every
    ''' filter be appended the same way as "and ...".
    ''' </summary>
    Public Function GetSQL() As String
        Dim strSQL As String
        Dim strWhere As String
        ' ID and Adre_ID must stay the first two columns because the grid handlers read them by
        ' index.
        strSQL = "Select T_Projekt.ID,T_Projekt.Adre_ID,T_Adresse.Name as [Customer],Projekt,T_Projekt.Beschreibung as Description, "
        strSQL &= "ProjVer.Name as [Sales Person],T_Adresse.Land as Country,EO_d as [order date],ED_d as [delivery date], "
        strSQL &= "PerF.GShort as PF,PerC.GShort as PC,T_Notiz.Notiz as Note,Festpreis as Budget "
        strSQL &= "from T_Projekt "
        strSQL &= "inner join T_Adresse on T_Projekt.Adre_ID=T_Adresse.ID "
        strSQL &= "left join T_Masterdata PerF on T_Projekt.PerF_ID=PerF.ID "
        strSQL &= "left join T_Masterdata PerC on T_Projekt.PerC_ID=PerC.ID "
        strSQL &= "Left join T_Adresse as ProjVer on T_Projekt.ProjVerAdre_ID = ProjVer.ID "
        ' Only the note flagged ActualNote = 1 is joined, so Note is null for projects without
        ' such a note.
        strSQL &= "left join T_Notiz on (T_Projekt.ID=T_Notiz.Proj_ID and ActualNote = 1)  "
        strWhere = "where 1=1 "

        ' Text filters are substring matches; single quotes are doubled, so O'Neil becomes
        ' 'O''Neil' inside the literal.
        If txtProjekt.Text <> "" Then strWhere &= "and Projekt like '%" & Replace(txtProjekt.Text, "'", "''") & "%' "
        If txtKunde.Text <> "" Then strWhere &= "and T_Adresse.Name like '%" & Replace(txtKunde.Text, "'", "''") & "%' "
        ' Tests the combo's text rather than its value, so the blank first item added at load adds
        ' no project-type filter.
        If cboPArt.Text <> "" Then strWhere &= "and PArt_ID =" & cboPArt.SelectedValue & " "
        If txtName.Text <> "" Then strWhere &= "and ProjVer.Name like '%" & Replace(txtName.Text, "'", "''") & "%' "
        If txtLand.Text <> "" Then strWhere &= "and T_Adresse.Land like '%" & Replace(txtLand.Text, "'", "''") & "%' "
        ' The date range filters on the inactivation date, not the order date; TxtToDB turns the
        ' typed text into the value put into the query.
        If txtFrom.Text <> "" Then strWhere &= "and T_Projekt.Inaktiv_d >= " & TxtToDB(txtFrom.Text)
        If txtTo.Text <> "" Then strWhere &= "and T_Projekt.Inaktiv_d <= " & TxtToDB(txtTo.Text)
        ' Unless archive is checked, only active projects (Inaktiv = 0) are listed.
        If Not Me.chkArchiv.Checked Then strWhere &= "and T_Projekt.Inaktiv = 0 "
        If Me.chkBudgetRelevant.Checked Then strWhere &= "and T_Projekt.BudgetRelevant = 1 "
        If Me.chkReportTracking.Checked Then strWhere &= "and T_Projekt.ReportTracking = 1 "

        GetSQL = strSQL & strWhere
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        ' The prompt warns that deleting only works when no hours are booked on the project.
        If MsgBox("Wollen Sie wirklich den Eintrag löschen. Das geht nur wenn keine Stunden darauf gebucht sind.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Column 0 holds the project ID; without a current row with a positive ID the handler only
        ' beeps.
        If Me.grdProjekt.CurrentRowIndex >= 0 AndAlso Me.grdProjekt.Item(Me.grdProjekt.CurrentRowIndex, 0) > 0 Then
            Dim strSQL As String
            strSQL = "Delete from T_Projekt where ID=" & Me.grdProjekt.Item(Me.grdProjekt.CurrentRowIndex, 0)
            ExecuteSQL(strSQL, 30)
            ' After the database delete, the bound row is removed too, so the grid updates without
            ' reloading.
            CType(Me.grdProjekt.BindingContext(Me.grdProjekt.DataSource, Me.grdProjekt.DataMember).Current, DataRowView).Delete()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim f As New frmProjekt
        If Me.grdProjekt.DataSource IsNot Nothing AndAlso CType(Me.grdProjekt.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            f.MdiParent = Me.MdiParent
            ' Passes hidden columns 0 and 1 to the edit form, which opens as a child of the same
            ' MDI parent.
            f.intID = Me.grdProjekt.Item(Me.grdProjekt.CurrentRowIndex, 0)
            f.intAdreID = Me.grdProjekt.Item(Me.grdProjekt.CurrentRowIndex, 1)
            f.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdProjekt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdProjekt.Paint
        If Me.grdProjekt.VisibleRowCount > 0 Then
            ' Each repaint highlights the whole current row so the selected project stays visibly
            ' marked.
            Me.grdProjekt.Select(Me.grdProjekt.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdProjekt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdProjekt.DoubleClick
        ' PerformClick does nothing while the edit button is disabled, so missing rights also
        ' block double-click editing.
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub frmProjektSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The leading null/'' row lets the user choose no project type; "order by 2" sorts by
        ' GLong, putting '' first.
        Me.cboPArt.DataSource = GetDataSetC("select null as ID,'' as GLong union all Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='PArt' and Aktiv=1 order by 2").Tables(0)
        Me.cboPArt.DisplayMember = "GLong"
        Me.cboPArt.ValueMember = "ID"
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        ' Without ProjR editing is disabled; without ProjRW deletion is.
        If blnGetRecht("ProjR") = False Then Me.btnBearbeiten.Enabled = False
        If blnGetRecht("ProjRW") = False Then Me.btnLoeschen.Enabled = False
    End Sub

    Private Sub btnVendorReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVendorReport.Click
        llaReport = New ListLabel
        llaReport.LicensingInfo = "<LL_LICENSE_KEY>"
        ' Queries again with the current filter fields and the grid's ordering, even if the grid
        ' was not refreshed after they changed.
        llaReport.DataSource = GetDataSet(GetSQL() & "order by EO_d")
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\VendorReport.lst"
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            ' Holding only Ctrl while clicking opens the layout designer for VendorReport.lst
            ' instead of the preview.
            If Windows.Forms.Control.ModifierKeys = Windows.Forms.Keys.Control Then
                llaReport.Design()
            Else
                llaReport.Print()
            End If
        Catch ex As Exception
            ' A failure on an empty result is reported as no search results; other errors show
            ' their message.
            If CType(llaReport.DataSource, DataSet).Tables(0).Rows.Count = 0 Then
                MsgBox("Keine Suchergebnisse!")
            Else
                MsgBox(ex.Message)
            End If
        End Try

    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        ' Picking a date also checks archive, so inactive projects, which carry an inactivation
        ' date, can match the range.
        Me.txtFrom.Text = dtpFrom.Text
        Me.chkArchiv.Checked = True
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        Me.txtTo.Text = dtpTo.Text
        Me.chkArchiv.Checked = True
    End Sub
End Class
