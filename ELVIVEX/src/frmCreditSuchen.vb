''' <summary>
''' Lets the user search credit notes in T_Credit by order number, machine and credit number, and
''' then open, delete or close them. The search and clear buttons, and Enter in any search box, all
''' run LoadGrid. LoadGrid takes its query from GetSQL and sizes the grid columns to match that
''' query's column order. Edit and delete both read the hidden ID in column 0 of the current row.
''' Deleting is refused for booked credits, and it removes the detail rows before the header inside
''' one transaction.
''' </summary>
Public Class frmCreditSuchen
    Inherits System.Windows.Forms.Form


#Region "Form Load"
    Private Sub frmCreditSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
    End Sub
#End Region
#Region "Suchen Button, Clear Button"
    ''' <summary>
    ''' Emptying all three filters leaves GetSQL with no conditions, so the reload lists every
    ''' credit note.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtOrder_n.Text = ""
        txtMachine.Text = ""
        txtCredit_n.Text = ""
        LoadGrid()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Sub LoadGrid()
        Dim strSQL As String

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL ends in a space, so the order clause joins cleanly; the newest Rech_d comes
        ' first.
        strSQL = GetSQL() & "order by Rech_d desc"
        FillGrid(strSQL, grdListe)

        ' Widths go by position and follow GetSQL's select order: ID is hidden at 0, and OT and
        ' Act are narrow. Reordering the select means changing these. This expects FillGrid to
        ' leave a table style at index 0.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 100


        ' The hit count comes from the first table of the DataSet bound as the grid's DataSource.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub
#End Region


    Function GetSQL() As String
        Dim strSQL, strSelect, strWhere, strFrom As String

        strSelect = "Select ID, Order_type as OT, Order_n, Activity as Act, Credit_n, Machine_n,Rech_d as Date "
        strFrom = "from T_Credit "
        ' Because of "1=1", each filter can be added with "and" whichever ones are set. For
        ' example, only Machine "A1" gives "where 1=1 and Machine_n like '%A1%' ".
        strWhere = "where  1=1 "


        If txtOrder_n.Text <> "" Then
            ' Doubled quotes keep the typed text inside the literal. The % on both sides matches
            ' the text anywhere in the value.
            strWhere = strWhere & "and Order_n like '%" & txtOrder_n.Text.Replace("'", "''") & "%' "
        End If

        If txtMachine.Text <> "" Then
            strWhere = strWhere & "and Machine_n like '%" & txtMachine.Text.Replace("'", "''") & "%' "
        End If

        If txtCredit_n.Text <> "" Then
            strWhere = strWhere & "and Credit_n like '%" & txtCredit_n.Text.Replace("'", "''") & "%' "
        End If

        strSQL = strSelect & strFrom & strWhere


        Return strSQL

    End Function

#Region "Grid Click and Double Click"
    ''' <summary>
    ''' On every repaint the current row is highlighted as a whole selected row.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmNewOrder As frmCredit = New frmCredit

        If grdListe.CurrentRowIndex >= 0 Then
            frmNewOrder.MdiParent = Me.MdiParent
            ' Column 0 is the hidden ID from GetSQL. It tells frmCredit which credit to load, and
            ' the form opens as a child of the same MDI parent.
            frmNewOrder.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmNewOrder.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        Dim intAntwort As Integer

        If grdListe.CurrentRowIndex >= 0 Then
            ' GetWert's result for Booked is used as a Boolean; a true value stops the delete.
            If GetWert("Select Booked from T_Credit where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0)) Then


                MsgBox("Booked Credit Notes cannot be deleted")
                Exit Sub


            End If
            intAntwort = MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
            If intAntwort = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Detail rows go first, then the header, in one transaction so both are removed
            ' together.
            BeginTransaction()
            ExecuteSQL("delete from T_Credit_Det where Cred_ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            ExecuteSQL("delete from T_Credit where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            CommitTransaction()

            ' The reload drops the deleted row and updates the hit count.
            LoadGrid()
        Else
            Beep()
        End If

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub
#End Region

#Region "KeyDown für ENTER in Suchfeldern"
    ''' <summary>
    ''' Enter runs the search through the button, the same as in the other two search boxes.
    ''' </summary>
    Private Sub txtCredit_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCredit_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtMachine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachine.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtOrder_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrder_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
#End Region

End Class
