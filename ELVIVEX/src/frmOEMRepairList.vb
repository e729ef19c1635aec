''' <summary>
''' Searches repair detail rows joined to their delivery headers and lists them in grdListe,
''' filtered by delivery number, reference and item text from three text boxes. GetSQL builds the
''' SELECT, FROM and WHERE from those boxes. LoadGrid adds newest-first ordering, fills the grid
''' through FillGrid, sizes the columns and shows the hit count. The search button, Enter in the
''' three filter boxes and the clear button all end in LoadGrid.
''' </summary>
Public Class frmOEMRepairList
    Inherits System.Windows.Forms.Form

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtRef_n.Text = ""
        txtItem_n.Text = ""
        txtDeli_n.Text = ""
        ' With the boxes emptied, GetSQL adds no filters, so the reload lists every joined row.
        LoadGrid()
    End Sub

    Public Sub LoadGrid()

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        Else
            ' GetSQL's WHERE text ends with a space, so "order by" can be appended directly.
            Dim strSQL As String = GetSQL() & "order by Date_d desc"
            FillGrid(strSQL, Me.grdListe)
            ' Indexes follow GetSQL's select order, and columns 0 and 1 (ID, Deli_n) get width 0
            ' to hide them. Only the first 13 of the 17 selected columns are sized. This expects
            ' FillGrid to leave a table style with at least that many column styles.
            Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
            Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 0
            Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
            Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 70
            Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
            Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
            Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 150
            Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 70
            Me.grdListe.TableStyles(0).GridColumnStyles(8).Width = 30
            Me.grdListe.TableStyles(0).GridColumnStyles(9).Width = 80
            Me.grdListe.TableStyles(0).GridColumnStyles(10).Width = 30
            Me.grdListe.TableStyles(0).GridColumnStyles(11).Width = 30
            Me.grdListe.TableStyles(0).GridColumnStyles(12).Width = 30

            ' The count is read from the grid's DataSource, so FillGrid must bind a DataSet whose
            ' first table holds the rows.
            Me.lblTreffer.Text = "Treffer: " & CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count

        End If
    End Sub

    Public Function GetSQL() As String
        Dim strSQL As String

        Dim strSQL_Select As String = "SELECT T_DELI.ID,Deli_n,T_DELI.Ref_n,T_DELI.Date_d,T_DELI_REP_DET.Item_n,T_DELI_REP_DET.Part_n,T_DELI_REP_DET.ItemDesc,T_DELI_REP_DET.SN, "
        strSQL_Select = strSQL_Select + "T_DELI_REP_DET.REF_Type,T_DELI_REP_DET.REF_n,T_DELI_REP_DET.ACTIVITY,T_DELI_REP_DET.Rec,T_DELI.Finished,T_DELI.Priority, "
        strSQL_Select = strSQL_Select + "T_DELI_REP_DET.Problem,T_DELI_REP_DET.Bin,T_DELI_REP_DET.Qty "

        Dim strSQL_From As String = "FROM T_DELI INNER JOIN T_DELI_REP_DET ON (T_DELI.ID = T_DELI_REP_DET.DELI_ID) "


        ' "1=1" lets each filter below append with "and", whichever of them are set.
        Dim strSQL_Where As String = "where  1=1 "
        If txtDeli_n.Text <> "" Then
            Dim lngDeli_n As Long
            ' "42" adds "and Deli_n = 42". Text that is not a whole number, such as "12a" or only
            ' spaces, adds "1=0" so the search returns no rows instead of sending bad SQL.
            If Long.TryParse(txtDeli_n.Text.Trim(), lngDeli_n) Then
                strSQL_Where = strSQL_Where + "and Deli_n = " & lngDeli_n & " "
            Else
                strSQL_Where = strSQL_Where + "and 1=0 "
            End If
        End If

        If txtRef_n.Text <> "" Then
            ' This is a substring match. Single quotes are doubled so that input A'B becomes
            ' '%A''B%' inside the SQL literal.
            strSQL_Where = strSQL_Where + "and T_DELI.Ref_n like '%" & Replace(txtRef_n.Text, "'", "''") & "%' "
        End If

        If txtItem_n.Text <> "" Then
            strSQL_Where = strSQL_Where + "and T_DELI_REP_DET.Item_n like '%" & Replace(txtItem_n.Text, "'", "''") & "%' "
        End If

        strSQL = strSQL_Select + strSQL_From + strSQL_Where
        Return strSQL
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Each repaint re-selects the current row, so its highlight stays visible. The row count
        ' check avoids selecting when no rows are shown.
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub


    Private Sub frmOEMRepairList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtDeli_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeli_n.KeyDown
        ' Pressing Enter runs the same search as clicking the button.
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtItem_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItem_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtRef_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRef_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtRMA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub

End Class
