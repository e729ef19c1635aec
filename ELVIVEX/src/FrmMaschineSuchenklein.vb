' Searches machine records by name prefix and lets the caller pick one, reporting the outcome
' through DialogResult. Pressing Enter in the name box or the search button runs LoadGrid, which
' builds the query, fills grdListe through FillGrid and sizes its columns. Selecting by button or
' double-click closes with OK only when a row is current, while closing gives Cancel. If the
' caller sets strOrderTyp to "A" before showing, the search runs at once with a fixed prefix.
Imports System.Data
Imports System.Data.sqlclient

Public Class frmMaschineSuchenklein
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Beschreibung : Vollsuche Maschine
    Public strOrderTyp As String
#Region " Programms-Modulelevel-Variablen "
#End Region

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub
    Private Sub LoadGrid()
        Dim tsql As String = "Select T_Machine.ID,T_Machine.Adre_ID,Machine_n,SYSTEM,dbo.getAdreText(Adre_ID) as Standort,Vat_Num,Tax,Discount from T_Machine "
        ' Single quotes are doubled so the typed text stays inside the SQL literal, and the
        ' trailing % makes it a prefix match, so "AB" finds "AB12".
        tsql = tsql & "where Machine_n like '" & Replace(txtName.Text, "'", "''") & "%' order by Machine_n"
        FillGrid(tsql, grdListe)
        ' Indexes follow the SELECT column order, and width 0 hides a column while its value stays
        ' in the row.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0 'Ausblenden
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 0 'Ausblenden
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100 'Name
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 80 'system
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 180 'Standort
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 0 'Vat_Num
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 0 'Tax
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 0 'Discount
    End Sub
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Without a current row (index -1) the dialog stays open and beeps instead of returning
        ' OK.
        If grdListe.CurrentRowIndex >= 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        If grdListe.CurrentRowIndex >= 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' Reselects the current row on each repaint so the highlight stays visible.
            grdListe.Select(grdListe.CurrentCell.RowNumber) 'Cell wieder selektieren
        End If
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub frmMaschineSuchenklein_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If strOrderTyp = "A" Then
            txtName.Text = "PHIGER"
            LoadGrid()
        End If
    End Sub

End Class
