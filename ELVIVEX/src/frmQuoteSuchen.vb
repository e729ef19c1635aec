''' <summary>
''' Searches quotes in T_Quote and lists one row per quote with its net total, filtered by quote
''' number, machine, activity, internal note and open status. The Search button, Enter in any filter
''' box, Clear, the Shown event and a successful delete all reload the list through LoadGrid.
''' LoadGrid builds the query with GetSQL and fills grdListe. The hidden ID in column 0 and the type
''' in column 1 decide which edit form opens and which quote is deleted. strActivity, set before the
''' form is shown, preselects the activity filter and is handed on to new quotes.
''' </summary>
Public Class frmQuoteSuchen

    ''' <summary>
    ''' Read in the Shown handler to preselect cboAct and copied into a new frmQuote by btnNeu; an
    ''' empty value leaves the activity filter unset.
    ''' </summary>
    Public strActivity As String

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the quote number and machine filters are reset, so the reload still applies
        ' activity, note text and the open-only checkbox.
        Me.txtQuote_n.Text = ""
        Me.txtMachine.Text = ""
        LoadGrid()
    End Sub
    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL already ends with its group by clause, so the sort is appended after it: newest
        ' Datein_d first, with ties ordered by Quote_n descending.
        Dim strsql As String = GetSQL() & "order by Datein_d desc,Quote_n desc "
        FillGrid(strsql, Me.grdListe)
        ' Widths are set by position, so they follow the select list in GetSQL: 0 is the ID,
        ' hidden with width 0, and 8 is the right-aligned net total. Reordering that list breaks
        ' these settings and the index-based reads in btnBearbeiten and btnLoeschen.
        Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 30
        Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 60
        Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 300
        Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 70
        Me.grdListe.TableStyles(0).GridColumnStyles(8).Width = 90
        Me.grdListe.TableStyles(0).GridColumnStyles(8).Alignment = HorizontalAlignment.Right
        ' After grouping there is one row per quote, so this is the number of quotes found.
        Me.lblTreffer.Text = "Treffer: " & CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub
    Function GetSQL() As String
        ' The net total sums Qty * Price * Discount over the detail lines, so Discount works as a
        ' multiplier: Qty 2, Price 50 and Discount 0.9 give 90. A quote with no detail lines gets
        ' a NULL total.
        Dim sqlSelect As String = "Select T_Quote.ID,Order_type as Type,Quote_n,T_Quote.Activity as Act,Machine_n as MachineNo,Problem as [Internal Note],Status,(Datein_d) as Date,sum(Qty * Price * Discount) as [Quote Total Net]  "
        Dim sqlFrom As String = "from T_Quote  "
        ' This is a left join, so a quote with no T_Quote_Det row still appears in the list.
        sqlFrom = sqlFrom & "left join T_Quote_Det on T_Quote_Det.Quot_ID=T_Quote.ID "
        ' 1=1 lets each optional filter below be appended with a leading "and", with no check for
        ' whether it is the first one.
        Dim sqlWhere As String = "where  1=1 "
        If Me.txtQuote_n.Text <> "" Then
            ' Single quotes are doubled so input such as O'Brien stays inside the literal. Quote
            ' number and machine are prefix matches ("12" finds "1234"), the note matches
            ' anywhere, and the activity must match exactly.
            sqlWhere = sqlWhere & "and Quote_n like '" & Replace(Me.txtQuote_n.Text, "'", "''") & "%' "
        End If
        If Me.txtMachine.Text <> "" Then
            sqlWhere = sqlWhere & "and Machine_n like '" & Replace(Me.txtMachine.Text, "'", "''") & "%' "
        End If
        If Me.cboAct.Text <> "" Then
            sqlWhere = sqlWhere & "and T_Quote.Activity = '" & Replace(Me.cboAct.Text, "'", "''") & "' "
        End If
        If Me.txtProblem.Text <> "" Then
            sqlWhere = sqlWhere & "and Problem like '%" & Replace(Me.txtProblem.Text, "'", "''") & "%' "
        End If
        If chkOpen.Checked Then
            ' Under SQL comparison rules, rows whose Status is NULL are excluded as well as CLOSED
            ' ones.
            sqlWhere = sqlWhere & "and Status <> 'CLOSED' "
        End If

        ' Every non-aggregated column is grouped, so the SUM collapses the joined detail lines
        ' into one row per quote.
        Return sqlSelect & sqlFrom & sqlWhere & " group by T_Quote.ID,Order_type,Quote_n,T_Quote.Activity ,Machine_n ,Problem ,Status,Datein_d  "
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Reselects the current row on each repaint so it stays highlighted. This is skipped when
        ' no rows are visible.
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If Me.grdListe.CurrentRowIndex >= 0 Then
            ' Column 1 holds Order_type. "P" opens frmQuoteSales and any other type opens
            ' frmQuote, and both receive the ID from hidden column 0.
            If Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 1) = "P" Then   ' nur Type = Parts
                Dim f As New frmQuoteSales
                f.MdiParent = Me.MdiParent
                f.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
                f.Show()

            Else
                Dim f As New frmQuote
                f.MdiParent = Me.MdiParent
                f.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
                f.Show()

            End If

        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If Me.grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub 'wirklich löschen

            Dim blnFound As Integer

            ' check if Quot_ID = Child Quote not already exists     
            If blnFound = 0 Then
                ' Any nonzero result from this detail lookup blocks the delete below, so only
                ' quotes with no T_Quote_Det rows are removed.
                blnFound = GetWert("Select ID from T_Quote_Det where Quot_ID = " & Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0))
            End If
            If blnFound Then
                MsgBox("Sie können diesen Eintrag nicht löschen. Es existieren zugehörige Datensätze.")
                Exit Sub
            End If

            ' Deletes by the hidden ID in column 0, then reloads the list so the deleted row
            ' disappears.
            ExecuteSQL("delete from T_Quote where ID=" & Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If

    End Sub

    Private Sub frmQuoteSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Offers only active master entries whose type has PrgType 'ActC', sorted by GLong.
        ' Because both the display and value members are GShort, cboAct.Text is the code that
        ' GetSQL filters on and the value that strActivity is matched against.
        Me.cboAct.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong " & _
                    " from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID" & _
                    " where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        Me.cboAct.DisplayMember = "GShort"
        Me.cboAct.ValueMember = "GShort"
        cboAct.ColumnWidthCol.Add(0, 20)
        cboAct.ColumnWidthCol.Add(1, 80)


        SetBenutzerrechte()

    End Sub
    Private Sub SetBenutzerrechte()
        ' QuoteR governs editing, while QuoteRW governs creating and deleting.
        If Not blnGetRecht("QuoteR") Then
            Me.btnBearbeiten.Enabled = False
        End If
        If Not blnGetRecht("QuoteRW") Then
            Me.btnNeu.Enabled = False
            Me.btnLoeschen.Enabled = False
        End If

    End Sub


    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        ' The defaults below are written only after Show, once the new form's Load has run. The
        ' list here is not reloaded after a new quote is created.
        Dim f As New frmQuote
        f.MdiParent = Me.MdiParent
        f.strActivity = strActivity
        f.Show()

        f.txtQUOTE_n.Text = strGetNewNum()
        f.txtExRate.Text = "1"
        f.cboOrder_type.SelectedValue = "Q"

        f.txtDATEIN_d.Text = Date.Today

    End Sub

    Private Sub txtQuote_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuote_n.KeyDown
        ' Enter in a filter box runs the same search as the button.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtMachine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMachine.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub txtProblem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProblem.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub cboAct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAct.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub frmQuoteSuchen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' This runs in Shown rather than Load, so cboAct has already been bound and the preset
        ' value can be matched before the first search.
        If strActivity <> "" Then
            Me.cboAct.SelectedValue = strActivity
        End If

        LoadGrid()

    End Sub
End Class
