''' <summary>
''' Searches receipt records in T_Rec and lists them in grdListe, latest Rec_d first. GetSQL builds
''' the query from the filter controls, and LoadGrid runs it, sizes the columns and shows the hit
''' count. The search button, Enter in a filter box, and clearing the filters all reload through
''' LoadGrid. The hidden ID column of the selected row is passed to frmReceiveNote for editing. On
''' load the purchase-type combo is filled and the rights checks are applied.
''' </summary>
Public Class frmReceiveSuchen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties all four filters before reloading, so the grid lists every record.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtPurch_n.Text = ""
        txtRec_n.Text = ""
        cboPurch_type.Text = ""
        cboType.Text = ""

        LoadGrid()
    End Sub


    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        Dim sql As String
        ' The where clause from GetSQL ends in a space, so the order clause can be appended
        ' directly.
        sql = GetSQL() & "order by T_Rec.Rec_d desc"


        basDataAccess.FillGrid(sql, grdListe)

        ' Column 0 is T_Rec.ID; width zero hides it but keeps it readable for btnBearbeiten.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100

        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count


    End Sub

    Public Function GetSQL() As String
        Dim sqlSelect, sqlFrom, sqlWhere As String

        sqlSelect = "Select T_Rec.ID,Purch_n as PurchNo,T_Rec.Purch_type as Type,T_Rec.Rec_n,T_Rec.Rec_d "
        sqlFrom = "from T_Rec "
        ' "1=1" lets each filter start with "and" whether or not an earlier one applied; with no
        ' filters, every row matches.
        sqlWhere = "where  1=1 "

        If txtPurch_n.Text <> "" Then
            ' Number filters are prefix matches, so "12" becomes like '12%'. Doubled quotes keep a
            ' typed apostrophe inside the literal.
            sqlWhere = sqlWhere & "and Purch_n like '" & txtPurch_n.Text.Replace("'", "''") & "%' "
        End If

        If txtRec_n.Text <> "" Then
            sqlWhere = sqlWhere & "and Rec_n like '" & txtRec_n.Text.Replace("'", "''") & "%' "
        End If

        If cboPurch_type.Text <> "" Then
            ' Type filters must match exactly, with no wildcard.
            sqlWhere = sqlWhere & "and T_Rec.Purch_type = '" & cboPurch_type.Text.Replace("'", "''") & "' "
        End If
        If cboType.Text <> "" Then
            sqlWhere = sqlWhere & "and Type ='" & cboType.Text.Replace("'", "''") & "' "
        End If
        Return sqlSelect & sqlFrom & sqlWhere
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub


    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' Re-highlights the current row on each repaint; the row count check skips this on an
            ' empty grid.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim objFrm As New frmReceiveNote
        ' A negative index means there is no current row, so only a beep follows.
        If grdListe.CurrentRowIndex >= 0 Then
            objFrm.MdiParent = Me.MdiParent
            ' The ID must be set before Show so the edit form knows which record to open.
            objFrm.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            objFrm.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

    End Sub

    Private Sub frmReceiveSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Combo PurchType füllen
        Dim dsData As DataSet
        dsData = basDataAccess.GetDataSetC("select distinct Purch_type from T_Rec order by Purch_type")
        cboPurch_type.DataSource = dsData.Tables(0)
        cboPurch_type.DisplayMember = "Purch_type"
        cboPurch_type.ValueMember = "Purch_type"
        cboPurch_type.ColumnWidthCol.Add(0, 40)


        SetBenutzerrechte()

    End Sub

    Private Sub SetBenutzerrechte()

        ' Without ReceiveR the edit button is disabled, which also stops double-click, since
        ' PerformClick does nothing on a disabled button.
        If basDataAccess.blnGetRecht("ReceiveR") = False Then
            btnBearbeiten.Enabled = False
        End If

        If basDataAccess.blnGetRecht("ReceiveRW") = False Then
            btnLoeschen.Enabled = False
        End If

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtPurch_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPurch_n.KeyDown
        ' Enter runs the same search as the button.
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtRec_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRec_n.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub cboPurch_type_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPurch_type.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub
End Class
