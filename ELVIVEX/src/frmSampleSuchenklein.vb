''' <summary>
''' A dialog that lists samples whose number starts with the typed text and that have neither a
''' scrap nor a return date. Searching fills grdListe through FillGrid, and Enter in the text box
''' runs the same search. Choosing a row by button or double-click closes the dialog with OK, but
''' only when a row is current; Schließen closes it with Cancel.
''' </summary>
Public Class frmSampleSuchenklein

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Dim strSQL As String
        strSQL = "Select T_Sample.ID,Sample_n,T_Sample.Description,T_Adresse.Name as Customer from T_Sample inner join T_Adresse on T_Sample.Adre_ID=T_Adresse.ID "
        ' Single quotes are doubled so the typed text stays inside the literal, and the trailing %
        ' makes it a prefix match, so "AB" finds "AB12".
        strSQL = strSQL & "where Sample_n like '" & Replace(Me.txtSample_n.Text, "'", "''") & "%' and (T_Sample.Scrap_d  is null and T_Sample.Return_d  is null) order by Sample_n"
        Call FillGrid(strSQL, grdListe)
        'weitere Einstellungen am Grid
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 80
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' CurrentRowIndex is -1 when no row is current, so an empty result only beeps.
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
            ' Highlights the current row on every repaint so the selection stays visible.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    'Wenn im Suchfeld die Taste Return gedrückt wurde, gleich als Klick auf den Suchbutton listen
    Private Sub txtSample_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSample_n.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub
End Class
