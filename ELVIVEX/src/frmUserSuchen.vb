''' <summary>
''' Searches T_User for entries whose UserLong contains the typed text and lets the user pick one
''' from the grid. Enter in the text box or the search button fills grdKunde. Select or a
''' double-click ends the dialog with OK, and Close ends it with Cancel. The form returns no ID
''' itself; the chosen entry is the grid's current row.
''' </summary>
Public Class frmUserSuchen
    Inherits System.Windows.Forms.Form
    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim strSql As String
        strSql = "Select ID,SysName,UserLong from T_User "
        ' Single quotes are doubled so the input stays inside the SQL literal, and the % on both
        ' sides matches the text anywhere. Example: ab'c becomes like '%ab''c%'.
        strSql = strSql & "where UserLong like '%" & txtUser.Text.Replace("'", "''") & "%' order by UserLong"
        FillGrid(strSql, grdKunde)
        ' Column 0 holds the ID, kept in the grid but hidden by zero width.
        grdKunde.TableStyles(0).GridColumnStyles(0).Width = 0
        grdKunde.TableStyles(0).GridColumnStyles(1).Width = 100
        grdKunde.TableStyles(0).GridColumnStyles(2).Width = 150

    End Sub
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' OK is returned only when the grid shows at least one row, so an OK result always comes
        ' with a current row.
        If grdKunde.VisibleRowCount > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub grdKunde_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKunde.DoubleClick
        If grdKunde.VisibleRowCount > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub grdKunde_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdKunde.Paint
        If grdKunde.VisibleRowCount > 0 Then
            grdKunde.Select(grdKunde.CurrentCell.RowNumber)
        End If
    End Sub
    Private Sub txtUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUser.KeyDown
        ' Enter runs the search exactly as the button does.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
