' Searches the system configuration entries of one machine, given by intMachID, and lets the user
' pick one. The search button builds a SQL query from the optional description and part number
' filters and fills grdListe with it. Selecting or double-clicking closes the dialog with OK only
' when the grid has rows. New entries are created in frmSystemConfig, after which the search runs
' again.
Imports System.Data
Imports System.Data.SqlClient

Public Class frmSystemConfigSuchenKlein
    Public intMachID As Integer

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim strSQL As String
        strSQL = "Select T_Part.ID,T_Part.Part_n,T_Part.ItemDesc,T_Machine_SystemConf.SN,T_Machine_SystemConf.ID from T_Machine_SystemConf INNER JOIN T_PART on (T_Machine_SystemConf.Part_ID = T_PART.ID) "
        ' "1=1" lets each optional filter below be appended with a leading "and".
        strSQL = strSQL & "where 1=1 and T_Machine_SystemConf.Mach_ID = " & intMachID & " "

        If txtDesc.Text <> "" Then
            ' Description matches anywhere in the text; single quotes are doubled so they stay
            ' inside the SQL literal.
            strSQL = strSQL & "and ItemDesc like '%" & Replace(txtDesc.Text, "'", "''") & "%' "
        End If

        If txtPart_n.Text <> "" Then
            ' Part number is a prefix match: "AB" finds "AB100" but not "XAB".
            strSQL = strSQL & "and T_Part.Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "%' "
        End If

        strSQL = strSQL & "order by T_Part.Part_n"

        FillGrid(strSQL, grdListe)

        ' A width of 0 hides the first and fifth columns, the two ID fields.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 0
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If grdListe.VisibleRowCount > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        If grdListe.VisibleRowCount > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdListe_Paint(sender As Object, e As PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' Highlights the current cell's row on every repaint, so the current row is shown as
            ' selected.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim objForm As frmSystemConfig = New frmSystemConfig
        objForm.intMachID = intMachID
        If objForm.ShowDialog() = DialogResult.OK Then
            ' Reruns the current search so the new entry appears in the grid.
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub frmSystemConfigSuchenKlein_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
