''' <summary>
''' A small part-search dialog. The search button builds a T_Part query from the optional
''' description, part-number and product filters, then fills the grid through
''' basDataAccess.FillGrid. The caller reads DialogResult: the select button and a double-click
''' return OK only when a grid row is current, and the close button returns Cancel. Enter in the
''' part-number box starts the search.
''' </summary>
Public Class frmPartSuchenklein

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim SQL As String = "Select T_Part.ID,Part_n,ItemDesc,ListPrice,Book from T_Part "
        ' The always-true "1=1" lets each optional filter be appended with a leading "and",
        ' whether or not an earlier filter applied.
        SQL = SQL & "where 1=1 "

        If Me.txtItemDesc.Text <> "" Then
            ' Doubling single quotes keeps text such as O'Neil inside the SQL literal. The
            ' description matches anywhere, while the part number matches only as a prefix: "AB"
            ' finds "AB100" but not "XAB".
            SQL = SQL & "and ItemDesc like '%" & Replace(Me.txtItemDesc.Text, "'", "''") & "%' "
        End If
        If Me.txtPart_n.Text <> "" Then
            SQL = SQL & "and Part_n like '" & Replace(Me.txtPart_n.Text, "'", "''") & "%' "
        End If
        If Me.chkProduct.Checked Then
            SQL = SQL & "and Produkt=1 "
        End If

        SQL = SQL & "order by Part_n"
        basDataAccess.FillGrid(SQL, Me.grdListe)

        ' Column indexes follow the select-list order. A width of 0 hides ID, ListPrice and Book
        ' but keeps their values in the row.
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(0).Width = 0
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(1).Width = 100
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(2).Width = 250
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(3).Width = 0
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(4).Width = 0

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If Me.grdListe.CurrentRowIndex >= 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        If Me.grdListe.CurrentRowIndex >= 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If Me.grdListe.VisibleRowCount > 0 Then
            ' This highlights the whole current row on every repaint. The row-count check skips an
            ' empty grid.
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If
    End Sub


End Class
