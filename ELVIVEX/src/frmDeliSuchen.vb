' Searches delivery records in the T_Deli table using the form's text boxes and type combo as
' filters, and shows the matches newest first in a grid with a hit count. GetSQL turns each
' non-empty field into an AND clause. LoadGrid appends the sort and fills the grid through
' basDataAccess. The search, clear and delete actions all end by calling LoadGrid. The hidden
' first grid column holds the record ID, which the edit and delete actions read from the current
' row.
Imports Microsoft.SqlServer
Imports listlabel11unicode.LL
Imports listlabel11unicode

Public Class frmDeliSuchen
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' All filter fields are reset, so the reload shows every record.
        txtRef_n.Text = ""
        txtMachine.Text = ""
        txtDeli_n.Text = ""
        txtRMA.Text = ""
        cboType.Text = ""
        txtID.Text = ""

        LoadGrid()
    End Sub

    Sub LoadGrid()
        Dim strSQL As String
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If
        ' GetSQL's text ends with a space, so the sort clause can be joined directly, putting the
        ' newest Date_d first.
        strSQL = GetSQL() & "order by Date_d desc"
        basDataAccess.FillGrid(strSQL, grdListe)

        ' Widths follow the select list order. Column 0 is T_Deli.ID, set to width 0 so it stays
        ' in the data for edit and delete but is not seen. Columns 1 to 4 are Note, Type, Ref_n
        ' and Act.
        grdListe.TableStyles.Item(0).GridColumnStyles.Item(0).Width = 0
        grdListe.TableStyles.Item(0).GridColumnStyles.Item(1).Width = 50
        grdListe.TableStyles.Item(0).GridColumnStyles.Item(2).Width = 30
        grdListe.TableStyles.Item(0).GridColumnStyles.Item(3).Width = 100
        grdListe.TableStyles.Item(0).GridColumnStyles.Item(4).Width = 30

        ' The cast assumes FillGrid bound a DataSet, and the hit count is the number of rows in
        ' its first table.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub

    Function GetSQL() As String
        Dim strSQL As String
        Dim strSelect As String
        Dim strFrom As String
        Dim strWhere As String
        Dim lngNumber As Long

        strSelect = "Select T_Deli.ID,Type as Note,REF_Type as Type,Ref_n,Activity as Act,Machine_n as MachineNo,Date_d as [Date],Deli_n as DelNote  "
        strFrom = "from T_Deli  "
        ' Starting with 1=1 lets every filter begin with "and", whichever fields are filled.
        strWhere = "where  1=1 "

        If txtDeli_n.Text <> "" Then
            ' A non-numeric entry adds "and 1=0", so the search returns no rows instead of
            ' failing. For example, "123" gives "and Deli_n = 123" and "12a" gives "and 1=0".
            If Long.TryParse(txtDeli_n.Text, lngNumber) Then
                strWhere = strWhere & "and Deli_n = " & lngNumber & " "
            Else
                strWhere = strWhere & "and 1=0 "
            End If
        End If

        If txtRef_n.Text <> "" Then
            ' Text filters match anywhere in the column, and single quotes are doubled, so O'Neil
            ' becomes '%O''Neil%'.
            strWhere = strWhere & "and Ref_n like '%" & Replace(txtRef_n.Text, "'", "''") & "%' "
        End If

        If txtMachine.Text <> "" Then
            strWhere = strWhere & "and Machine_n like '%" & Replace(txtMachine.Text, "'", "''") & "%' "
        End If
        If txtRMA.Text <> "" Then
            strWhere = strWhere & "and RMA_n like '%" & Replace(txtRMA.Text, "'", "''") & "%' "
        End If
        If cboType.Text <> "" Then
            ' The RetShip choice is matched as type code XL, and any other entry is matched
            ' exactly.
            If cboType.Text = "RetShip" Then
                strWhere = strWhere & "and Type = 'XL' "
            Else
                strWhere = strWhere & "and Type = '" & Replace(cboType.Text, "'", "''") & "' "
            End If

        End If
        ' This follows the same numeric rule as the delivery number, so a non-numeric ID yields no
        ' rows.
        If txtID.Text <> "" Then
            If Long.TryParse(txtID.Text, lngNumber) Then
                strWhere = strWhere & "and ID = " & lngNumber & " "
            Else
                strWhere = strWhere & "and 1=0 "
            End If
        End If
        strSQL = strSelect & strFrom & strWhere

        GetSQL = strSQL

    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        loadGrid()
    End Sub


    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Each repaint re-selects the current row so it stays highlighted, and this is skipped
        ' when no rows are visible.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub


    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        ' CurrentRowIndex is negative when there is no current row, and in that case the click
        ' only beeps.
        If grdListe.CurrentRowIndex >= 0 Then
            Dim frmDeli As New frmDeli
            frmDeli.MdiParent = Me.MdiParent
            ' The ID comes from the hidden column 0, and the editor opens under the same MDI
            ' parent as this form.
            frmDeli.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmDeli.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Double-clicking reuses the edit path, including its beep when no row is current.
        Call btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            ' Answering No leaves the record untouched.
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The row is deleted by the ID in column 0, then the grid is reloaded so the removed
            ' row and the hit count update.
            ExecuteSQL("delete from T_Deli where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmDeliSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub


    Private Sub txtDeli_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeli_n.KeyDown
        ' Enter in each filter field runs the same search as the search button.
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtMachine_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachine.KeyDown
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtRef_n_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRef_n.KeyDown
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtRMA_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRMA.KeyDown
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboType_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = Keys.Return Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
