' Lets the user search T_System records, list them in a grid, and open, create or delete a record.
' GetSQL builds a filtered query from the three text boxes, and LoadGrid runs it through FillGrid
' into grdListe and shows the hit count. Searching, clearing and deleting all finish by calling
' LoadGrid, so the grid always reflects the current filters. The edit and delete actions read the
' record ID from the grid's first column, which is hidden. Edit and new open frmSystem under the
' same MDI parent.
Imports ELVIVEX.basDataAccess
Public Class frmSystemSuchen
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtSystem.Text = ""
        txtPart_n.Text = ""
        txtDesc.Text = ""

        LoadGrid()
    End Sub
    ''' <summary>
    ''' The column widths assume FillGrid has set up a table style with at least four columns. The
    ''' hit count assumes the grid's DataSource is a DataSet.
    ''' </summary>
    Sub LoadGrid()
        Dim strselect As String
        strselect = GetSQL()
        If strselect = "" Then
            Me.Close()
            Exit Sub
        End If

        FillGrid(strselect & " order by System", grdListe)

        ' A width of 0 hides the ID column, but edit and delete still read it through
        ' grdListe.Item.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 120
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 200

        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub
    ''' <summary>
    ''' Starting with "where 1=1" lets every filter be appended with "and", whichever boxes are
    ''' filled. Single quotes are doubled, so txtSystem "AB'C" gives "and System like '%AB''C%' ".
    ''' System and Description match anywhere in the text, while Part_n only matches as a prefix.
    ''' </summary>
    Function GetSQL() As String
        Dim sqlSelect As String
        Dim sqlTable As String
        Dim sqlWhere As String

        sqlSelect = "Select T_System.* "
        sqlTable = "From T_System "
        sqlWhere = "where 1=1 "

        If txtSystem.Text <> "" Then
            sqlWhere = sqlWhere & "and System like '%" & Replace(txtSystem.Text, "'", "''") & "%' "
        End If

        If txtPart_n.Text <> "" Then
            sqlWhere = sqlWhere & "and Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If

        If txtDesc.Text <> "" Then
            sqlWhere = sqlWhere & "and Description like '%" & Replace(txtDesc.Text, "'", "''") & "%' "
        End If

        GetSQL = sqlSelect & sqlTable & sqlWhere
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    ''' <summary>
    ''' The current row is selected again on every repaint, so the whole row stays highlighted.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim neueForm As New frmSystem
        If grdListe.CurrentRowIndex >= 0 Then
            neueForm.MdiParent = Me.MdiParent
            ' Column 0 is the hidden ID, which tells frmSystem which record to load.
            neueForm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            neueForm.Show()
        Else
            Beep()
        End If
    End Sub
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub


    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Rows in T_SystemPriceList point to this system through Syst_ID. A nonzero result
            ' from GetWert blocks the delete.
            Dim i As Integer = 0
            'nachschauen ob Datensätze existieren
            If i = 0 Then i = GetWert("Select ID from T_SystemPriceList where Syst_ID = " & grdListe.Item(grdListe.CurrentRowIndex, 0))

            If i <> 0 Then
                MsgBox("Sie können diesen Eintrag nicht löschen. Es existieren zugehörige Datensätze.")
                Exit Sub
            End If

            ExecuteSQL("delete from T_System where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            ' The grid is reloaded with the current filters, so the deleted row drops out of the
            ' list.
            LoadGrid()
        Else
            Beep()
        End If
    End Sub
    Private Sub SetBenutzerrechte()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressing Enter in any of the three filter boxes runs the same search as the search button.
    ''' </summary>
    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        ' Unlike edit, intID is left unset here.
        Dim f As New frmSystem
        f.MdiParent = Me.MdiParent
        f.Show()
    End Sub

    Private Sub txtSystem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSystem.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDesc.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
