''' <summary>
''' Searches T_Dokument by description and document path and lists the matches in a grid. From the
''' grid, a row can be opened in frmDokument, its linked address can be opened in frmKunde, or the
''' row can be deleted. GetSQL builds the query from both text boxes, and LoadGrid runs it through
''' FillGrid and sets up the columns. Search, clear and delete all end by calling LoadGrid. The
''' other handlers read ID from column 0 and Adre_ID from column 1 of the current row, so the SELECT
''' column order must match them.
''' </summary>
Public Class frmDokumentSuchen
    Inherits System.Windows.Forms.Form

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtBeschreibung.Text = ""
        txtPfad.Text = ""
        LoadGrid()
    End Sub
    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        Else
            Dim strSQL As String
            ' The WHERE part from GetSQL always ends in a space, so ORDER BY can be appended
            ' directly; with both boxes empty this gives "... where  1=1 order by Dokument".
            strSQL = GetSQL() + "order by Dokument"
            FillGrid(strSQL, grdDokument)
            ' Width 0 hides the two ID columns while keeping them readable by index for the edit,
            ' open and delete handlers.
            grdDokument.TableStyles(0).GridColumnStyles(0).Width = 0
            grdDokument.TableStyles(0).GridColumnStyles(1).Width = 0
            grdDokument.TableStyles(0).GridColumnStyles(2).Width = 400
            grdDokument.TableStyles(0).GridColumnStyles(3).Width = 300
            lblTreffer.Text = "Treffer: " + CStr(CType(grdDokument.DataSource, DataSet).Tables(0).Rows.Count)
        End If
    End Sub
    Public Function GetSQL() As String
        Dim strSQL, strSELECT, strFROM, strWHERE As String
        strSELECT = "Select T_Dokument.ID,T_Dokument.Adre_ID,T_Dokument.Dokument,T_Dokument.Beschreibung  "
        strFROM = "from T_Dokument "
        ' "1=1" lets each filter be appended with a leading "and" whether or not another filter
        ' came before it.
        strWHERE = "where  1=1 "
        If txtBeschreibung.Text <> "" Then
            ' Single quotes are doubled so the typed text stays inside the SQL literal, and % on
            ' both sides makes this a substring match.
            strWHERE = strWHERE & "and Beschreibung like '%" & txtBeschreibung.Text.Replace("'", "''") & "%' "
        End If
        If txtPfad.Text <> "" Then
            strWHERE = strWHERE & "and Dokument like '%" & txtPfad.Text.Replace("'", "''") & "%' "
        End If
        strSQL = strSELECT & strFROM & strWHERE
        Return strSQL
    End Function
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub
    Private Sub grdDokument_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDokument.Paint
        If grdDokument.VisibleRowCount > 0 Then
            ' Selects the whole current row on every repaint; the guard skips an empty grid, which
            ' has no row to select.
            grdDokument.Select(grdDokument.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frm As New frmDokument
        With grdDokument
            If .CurrentRowIndex >= 0 Then
                frm.MdiParent = Me.MdiParent

                frm.intID = CInt(.Item(.CurrentRowIndex, 0))
                frm.intAdreID = CInt(.Item(.CurrentRowIndex, 1))
                frm.Show()
            Else
                Beep()
            End If
        End With
    End Sub

    Private Sub grdDokument_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDokument.DoubleClick
        Dim frm As New frmKunde
        With grdDokument
            If .CurrentRowIndex >= 0 Then
                frm.MdiParent = Me.MdiParent
                ' Column 1 holds Adre_ID, so a double click opens the linked address record rather
                ' than the document.
                frm.intID = CInt(.Item(.CurrentRowIndex, 1))
                frm.Show()
            Else
                Beep()
            End If
        End With
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        With grdDokument
            If .CurrentRowIndex >= 0 Then
                If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Deletes by the ID in column 0, passing 30 to ExecuteSQL, then reloads so the
                ' list and hit count show the removal.
                ExecuteSQL("delete from T_Dokument where ID=" & .Item(.CurrentRowIndex, 0), 30)
                LoadGrid()
            Else
                Beep()
            End If
        End With
    End Sub

    Private Sub frmDokumentSuchen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        ' Only the delete button depends on the "DoksRW" right; searching and editing stay
        ' available.
        If Not blnGetRecht("DoksRW") Then btnLoeschen.Enabled = False
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtBeschreibung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBeschreibung.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in either text box runs the same search as the button.
            Me.btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtPfad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPfad.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub
End Class
