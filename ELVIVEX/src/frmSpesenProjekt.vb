''' <summary>
''' Lists the T_Spesen rows attached to one T_ProjektStunden record, together with the sum of their
''' Betrag values. The caller sets intPrStID before the form loads. Load fills the header controls
''' and then calls LoadGrid, which runs again after every insert, edit or delete to re-query both
''' the grid and the total. New and edit open a modal frmSpesen, and on OK its values are passed to
''' SaveSpesen. btnSpeichern refreshes sibling MDI windows before closing.
''' </summary>
Public Class frmSpesenProjekt

    ''' <summary>
    ''' Record ID that filters every query here; when it is 0 the header query is skipped and the
    ''' grid and sum filter on ID 0.
    ''' </summary>
    Public intPrStID As Integer

    Private Sub frmSpesenProjekt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strSQL As String
        If intPrStID <> 0 Then
            ' Style 104 in convert formats Tag as dd.mm.yyyy text.
            strSQL = "SELECT T_ProjektStunden.ID,convert(nvarchar(10),Tag,104)as Tag,UserLong,Projekt "
            strSQL &= "FROM T_ProjektStunden join T_Projekt on T_ProjektStunden.Proj_ID=T_Projekt.ID "
            strSQL &= "join T_User on T_ProjektStunden.User_ID=T_User.ID where T_ProjektStunden.ID = " & intPrStID
            FillForm(strSQL, Me)
        End If
        LoadGrid()

    End Sub

    Public Sub LoadGrid()

        Dim strSQL As String

        strSQL = "Select T_Spesen.ID,T_Spesen.Beschreibung,Betrag,Extern from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID where T_ProjektStunden.ID=" & intPrStID
        FillGrid(strSQL, grdSpesen)
        ' Width 0 hides the ID column but keeps it as column 0, which the edit and delete handlers
        ' read to find the selected row's ID.
        grdSpesen.TableStyles(0).GridColumnStyles(0).Width = 0
        grdSpesen.TableStyles(0).GridColumnStyles(1).Width = 350
        grdSpesen.TableStyles(0).GridColumnStyles(2).Width = 80
        grdSpesen.TableStyles(0).GridColumnStyles(3).Width = 150
        ' The total is queried from the database rather than summed from the grid, so it matches
        ' the stored rows after each change.
        txtSumme.Text = GetWert("Select sum(Betrag) from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID where T_ProjektStunden.ID=" & intPrStID)

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click

        Me.Close()

    End Sub

    Private Sub grdSpesen_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdSpesen.Paint

        ' Re-selects the current row on every repaint so the highlight follows the current cell;
        ' it is skipped when no rows are visible.
        If grdSpesen.VisibleRowCount > 0 Then
            grdSpesen.Select(grdSpesen.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub grdSpesen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSpesen.DoubleClick

        ' Double-click goes through the edit path, including its empty-grid check.
        btnBearbeiten.PerformClick()

    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click

        Dim frmN As frmSpesen = New frmSpesen
        ' Reading MdiParent here assumes this form was opened as an MDI child.
        frmN.Location = Me.MdiParent.Location

        If frmN.ShowDialog() = DialogResult.OK Then
            SaveSpesen(frmN)
        End If

    End Sub

    Sub SaveSpesen(ByVal frmNew As frmSpesen)

        Dim strSQL As String

        ' Only a dialog whose intID is 0 produces an insert; for a dialog with a nonzero intID
        ' this method just reloads the grid.
        If frmNew.intID = 0 Then
            'Save new spesen
            strSQL = "insert into T_Spesen (PrSt_ID,SpTy_ID, Beschreibung, Betrag,Abfahrt,Ziel,Ankunft,Extern,km) values("
            ' The new row is linked to the record this form shows.
            strSQL = strSQL & NumToDB(intPrStID) & ", "
            strSQL = strSQL & NumToDB(frmNew.cboSpTy.SelectedValue) & ", "
            strSQL = strSQL & TxtToDB(frmNew.txtBeschreibung.Text) & ", "
            strSQL = strSQL & NumToDB(frmNew.txtBetrag.Text) & ", "
            strSQL = strSQL & TxtToDB(frmNew.txtAbfahrt.Text) & ", "
            strSQL = strSQL & TxtToDB(frmNew.txtZiel.Text) & ", "
            strSQL = strSQL & TxtToDB(frmNew.txtAnkunft.Text) & ", "
            strSQL = strSQL & NumToDB(frmNew.txtExtern.Text) & ", "
            strSQL = strSQL & NumToDB(frmNew.txtKm.Text) & ") "
            ExecuteSQL(strSQL, 30)
        End If

        LoadGrid()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmE As frmSpesen = New frmSpesen
        If DirectCast(grdSpesen.DataSource(), DataSet).Tables(0).Rows.Count > 0 Then
            ' The hidden ID in column 0 of the current row tells frmSpesen which row to open.
            frmE.intID = CInt(grdSpesen.Item(grdSpesen.CurrentRowIndex, 0))
            frmE.Location = Me.MdiParent.Location
            If frmE.ShowDialog() = DialogResult.OK Then

                SaveSpesen(frmE)
            End If

            LoadGrid()

        Else
            Beep()
        End If

    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        Dim strSQL As String

        ' The confirmation is asked before the empty-grid check, so it also appears when there is
        ' nothing to delete.
        If MsgBox("Wollen Sie wirklich den Eintrag löschen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If DirectCast(grdSpesen.DataSource(), DataSet).Tables(0).Rows.Count = 0 Then
            Beep()
            Exit Sub
        End If

        ' Rows whose ID is not positive are not deleted and only produce a beep.
        If grdSpesen.Item(grdSpesen.CurrentRowIndex, 0) > 0 Then
            strSQL = "Delete from T_Spesen where ID=" & grdSpesen.Item(grdSpesen.CurrentRowIndex, 0)
            ExecuteSQL(strSQL, 30)
            ' Reloads the grid and the sum from the database after the delete.
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        Dim frm As Form

        For Each frm In Me.MdiParent.MdiChildren
            ' Every open frmStunden child is reloaded, so each of them picks up the changed data.
            If TypeOf frm Is frmStunden Then
                DirectCast(frm, frmStunden).LoadGrid()
            End If
        Next
        Me.Close()

    End Sub
End Class
