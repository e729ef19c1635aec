''' <summary>
''' Lets the user search machines by machine number and system prefixes, optionally only active
''' ones, and lists them in a grid with a hit count. GetSQL builds the query from the filter
''' controls, and LoadGrid sorts it, fills the grid, sizes the columns and updates the count.
''' Search, clear, the Enter key and delete all end in LoadGrid. Edit and delete read the ID from
''' the grid's hidden first column, and new and edit open frmMaschine under the same MDI parent.
''' Button rights are applied once, when the form loads.
''' </summary>
Public Class frmMaschineSuchen
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtMachine_n.Text = ""
        txtSystem.Text = ""
        LoadGrid()

    End Sub
    Public Sub LoadGrid()

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        Dim strSql As String

        strSql = GetSQL()
        ' The where clause from GetSQL always ends with a space, so "order by" can be appended
        ' directly.
        strSql = strSql & "order by Machine_n"
        basDataAccess.FillGrid(strSql, grdListe)


        ' Column 0 is T_Machine.ID; a width of zero hides it, but edit and delete still read it
        ' through Item(row, 0). The five styles follow the select order: ID, Machine_n, SYSTEM,
        ' Standort, Ort.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 300
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 150

        'Gesamt des Treffers berechen und melden
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub

    Public Function GetSQL() As String
        Dim strSql As String

        Dim strSelect As String
        Dim strFrom As String
        Dim strWhere As String

        strSelect = "Select T_Machine.ID,Machine_n,SYSTEM,(Name) as Standort,Ort  "
        strFrom = "from T_Machine Left Join T_Adresse on (T_Machine.Adre_ID = T_Adresse.ID) "
        ' "1=1" lets every optional filter start with "and"; for example, "AB" with chkOpen
        ' checked gives "where 1=1 and Machine_n like 'AB%' and T_Machine.Inaktiv = 0".
        strWhere = "where  1=1 "
        ' Single quotes are doubled and a trailing % makes this a prefix match, so O'K becomes
        ' 'O''K%'.
        If txtMachine_n.Text <> "" Then strWhere = strWhere & "and Machine_n like '" & Replace(txtMachine_n.Text, "'", "''") & "%' "
        If txtSystem.Text <> "" Then strWhere = strWhere & "and SYSTEM like '" & Replace(txtSystem.Text, "'", "''") & "%' "

        If chkOpen.Checked = True Then strWhere = strWhere & "and T_Machine.Inaktiv = 0 "

        strSql = strSelect & strFrom & strWhere

        Return strSql

    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click

        LoadGrid()

    End Sub

    Private Sub grdListe_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' On each repaint the current row is selected again, so it stays highlighted whenever rows
        ' are visible.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim objForm As New frmMaschine


        If grdListe.CurrentRowIndex >= 0 Then
            objForm.MdiParent = Me.MdiParent
            ' The ID comes from the hidden column and is set before Show, so the edit form knows
            ' which machine to load.
            objForm.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            objForm.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            ' The row is deleted by the ID in the hidden column, then the grid and hit count are
            ' reloaded.
            basDataAccess.ExecuteSQL("delete from T_Machine where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If

    End Sub

    Private Sub frmMaschineSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()

    End Sub
    Private Sub SetBenutzerrechte()

        ' MachineR governs editing; MachineRW governs creating and deleting.
        If basDataAccess.blnGetRecht("MachineR") = False Then
            btnBearbeiten.Enabled = False
        End If

        If basDataAccess.blnGetRecht("MachineRW") = False Then
            btnNeu.Enabled = False
            btnLoeschen.Enabled = False
        End If

    End Sub


    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click

        Me.Close()

    End Sub

    Private Sub txtMachine_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachine_n.KeyDown
        ' Enter runs the same search path as clicking the search button.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        ' No intID is set here, unlike in edit, and the grid is not reloaded after the new form
        ' opens.
        Dim objForm As New frmMaschine

        objForm.MdiParent = Me.MdiParent
        objForm.Show()
    End Sub

    Private Sub txtSystem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSystem.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If

    End Sub
End Class
