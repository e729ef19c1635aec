''' <summary>
''' A part-search dialog limited to one warehouse. The query joins T_Warehouse_Part to T_Part for
''' the warehouse in Wrhs_ID and, by default, keeps only parts with stock. The grid then shows part
''' number, description and quantity. Selection, cancelling, Enter-to-search and row highlighting
''' follow the same pattern as the general part search: OK is returned only when a grid row is
''' current.
''' </summary>
Public Class frmPartSuchenWarehouse

    ''' <summary>
    ''' The caller must set this before searching. It is concatenated as a number into the where
    ''' clause, and the default 0 is used if it is never set.
    ''' </summary>
    Public Wrhs_ID As Integer

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim SQL As String = "Select T_Part.ID,Part_n,ItemDesc,ListPrice,Book, Qty "
        SQL = SQL & "from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID=T_Part.ID "
        SQL = SQL & "where Wrhs_ID =" & Wrhs_ID & " "
        ' Unchecked, this drops rows with Qty of 0 or below. Checked, it lists every part row
        ' stored for the warehouse.
        If Me.chkAllParts.Checked = False Then
            SQL = SQL & "and Qty>0 "
        End If
        If Me.txtItemDesc.Text <> "" Then
            SQL = SQL & "and ItemDesc like '%" & Replace(Me.txtItemDesc.Text, "'", "''") & "%' "
        End If
        If Me.txtPart_n.Text <> "" Then
            ' The part number is a prefix match, and quotes are doubled so they stay inside the
            ' literal.
            SQL = SQL & "and Part_n like '" & Replace(Me.txtPart_n.Text, "'", "''") & "%' "
        End If
        SQL = SQL & "order by Part_n"
        basDataAccess.FillGrid(SQL, Me.grdListe)

        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(0).Width = 0
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(1).Width = 100
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(2).Width = 250
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(3).Width = 0
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(4).Width = 0
        ' Index 5 is the sixth select item, Qty, shown 60 pixels wide next to part number and
        ' description.
        Me.grdListe.TableStyles.Item(0).GridColumnStyles.Item(5).Width = 60

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' A negative index means there is no current row, so OK is never returned without a part
        ' to read.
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
            ' This keeps the current row fully highlighted whenever the grid repaints with rows
            ' visible.
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub txtPart_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPart_n.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the part-number field runs the search as if the button had been clicked.
            Me.btnSuchen.PerformClick()
        End If
    End Sub

End Class
