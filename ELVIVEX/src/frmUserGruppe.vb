''' <summary>
''' Edits one user group and the set of rights it holds. Load fills the rights grid with every
''' active right, plus a bit flag marking those the group holds. When intID names an existing group,
''' Load also fills the form fields. Clicking a row flips that flag. Saving writes the group row,
''' makes sure intID holds its key, rewrites the group's rights from the grid, then reloads the
''' calling list form.
''' </summary>
Public Class frmUserGruppe
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Key of the group being edited, where 0 means a new group; btnSpeichern_Click replaces it
    ''' with the key of the inserted row.
    ''' </summary>
    Public intID As Integer
    Public strType As String
    Public frmListe As Form
    Private Sub frmUserGruppe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String
        ' Each active right appears once with c=0 and, if this group holds it, again with c=1;
        ' summing c per right and casting to bit gives Erlaubt. Example: a granted right 5 yields
        ' rows with 1 and 0, sum 1, so it shows checked; an ungranted right 6 yields only 0,
        ' unchecked.
        strSql = "select ID,Gruppe, Beschreibung, cast(sum(c) as bit) as Erlaubt from "
        strSql = strSql & "(select T_Rechte.ID,T_Rechte.Gruppe,T_Rechte.Beschreibung,1 as c "
        strSql = strSql & "from T_Rechte inner join T_GruppenRechte on T_Rechte.ID=T_GruppenRechte.Rech_ID "
        strSql = strSql & "where T_GruppenRechte.UsGr_ID =" & intID & " "
        strSql = strSql & "and T_Rechte.Inaktiv=0 "
        strSql = strSql & "union all "
        strSql = strSql & "select T_Rechte.ID,Gruppe,T_Rechte.Beschreibung,0 "
        strSql = strSql & "from T_Rechte "
        strSql = strSql & "where T_Rechte.Inaktiv=0 "
        strSql = strSql & ")Alles group by ID, Beschreibung,Gruppe "
        strSql = strSql & "order by Gruppe,Beschreibung "

        FillGrid(strSql, grdRechte)
        ' Column 0 is the right ID, hidden by zero width but still in the grid; column 3 is the
        ' Erlaubt flag that the click handler toggles and SaveRechte reads.
        grdRechte.TableStyles(0).GridColumnStyles(0).Width = 0
        grdRechte.TableStyles(0).GridColumnStyles(1).Width = 100
        grdRechte.TableStyles(0).GridColumnStyles(2).Width = 400
        grdRechte.TableStyles(0).GridColumnStyles(3).Width = 60
        ' A new group has no stored row, so name and description stay empty.
        If intID <> 0 Then
            FillForm("Select * from T_UserGruppe where ID=" & intID, Me)
        End If
    End Sub
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim strSql As String
        If txtName.Text = "" Then
            MsgBox("Name muß gefüllt werden")
            Exit Sub
        End If
        If intID <> 0 Then
            strSql = "update T_UserGruppe set " _
                        & "Name = " & TxtToDB(txtName.Text) & ", " _
                        & "Beschreibung = " & TxtToDB(txtBeschreibung.Text) & " " _
                        & "where ID = " & intID
            ExecuteSQL(strSql, 30)
        Else
            strSql = "insert into T_UserGruppe (Name,Beschreibung) " _
                        & "Values(" _
                        & TxtToDB(txtName.Text) & "," _
                        & TxtToDB(txtBeschreibung.Text) & ")"
            ExecuteSQL(strSql, 30)
            ' The new key must be in intID before SaveRechte, which stores rights under it; it
            ' also makes a second save on this still open form update the row instead of inserting
            ' again.
            intID = GetWert("SELECT @@IDENTITY")
        End If
        SaveRechte()
        ' frmListe must hold a frmStammdaten instance, or the cast fails.
        CType(frmListe, frmStammdaten).LoadGrid()
    End Sub
    Public Sub SaveRechte()

        ' Delete and reinsert run in one transaction, so if either step throws, the rollback keeps
        ' the group's previous rights; the exception is caught here and not passed on.
        BeginTransaction()
        Try
            ExecuteSQL("Delete from T_GruppenRechte where T_GruppenRechte.UsGr_ID=" & intID, 30)
            ' Selecting from T_Rechte means only IDs that exist in that table are inserted.
            ExecuteSQL("insert into T_GruppenRechte (UsGr_ID, Rech_ID) select " & intID & ", ID from T_Rechte where ID in(" & strGetSelIDs(grdRechte, 3) & ") ", 30)
            CommitTransaction()
        Catch ex As Exception
            RollbackTransaction()
        End Try
    End Sub
    Private Sub grdRechte_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdRechte.Paint
        If grdRechte.VisibleRowCount > 0 Then
            ' Reselecting the current row on each repaint keeps it highlighted.
            grdRechte.Select(grdRechte.CurrentCell.RowNumber)
        End If
    End Sub
    Private Sub grdRechte_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdRechte.MouseEnter
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub
    Private Sub grdRechte_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdRechte.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub grdRechte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdRechte.Click
        ' A click flips the flag of the current row only in the grid; nothing reaches the database
        ' until save.
        grdRechte(grdRechte.CurrentRowIndex, 3) = Not grdRechte(grdRechte.CurrentRowIndex, 3)
    End Sub
End Class
