''' <summary>
''' Search list for samples, joined with their customer address and master-data location and
''' filtered by sample number, customer name and an open-only check box. LoadGrid takes the query
''' from GetSQL, fills grdListe and shows the hit count. It runs when the form is shown, on search
''' or clear, and after a delete or a location change. The edit, new, copy and sub actions open
''' frmSample with the ID from hidden column 0 and a back-reference to this list, while print and
''' location change act on every selected grid row.
''' </summary>
Public Class frmSampleSuchen

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtSample_n.Text = ""
        txtCustomer.Text = ""
        LoadGrid()
    End Sub

    Public Sub LoadGrid()
        Dim strSQL As String

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL is built again from the current filter boxes, and its WHERE part ends in a space,
        ' so the ORDER BY can be appended directly.
        strSQL = GetSQL() & "order by Sample_n"

        FillGrid(strSQL, grdListe)
        ' Widths follow the SELECT order. Column 0 is T_Sample.ID, hidden with width 0 but still
        ' read through grdListe.Item(row, 0) by edit, delete, copy, sub, print and location
        ' change.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 200
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 120
        ' The cast needs FillGrid to have bound a DataSet, whose first table holds the result
        ' rows.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub

    Function GetSQL() As String
        Dim strSelect As String
        Dim strFrom As String
        Dim strWhere As String

        strSelect = "Select T_Sample.ID,Sample_n,Description,Name as Customer,T_Sample.Create_d,GLong as Location  "
        strFrom = "from T_Sample inner Join T_Adresse on T_Sample.Adre_ID = T_Adresse.ID "
        strFrom = strFrom & "inner Join T_Masterdata on T_Sample.Loca_ID = T_Masterdata.ID "
        ' The always-true "1=1" lets each optional filter begin with "and". For example, a
        ' customer filter of O'Neil alone gives "where  1=1 and Name like '%O''Neil%' ".
        strWhere = "where  1=1 "

        If txtSample_n.Text <> "" Then
            ' Single quotes are doubled so the input stays inside the SQL literal, and the % on
            ' both sides matches the text anywhere in the field.
            strWhere = strWhere & "and Sample_n like '%" & Replace(txtSample_n.Text, "'", "''") & "%' "
        End If

        If txtCustomer.Text <> "" Then
            strWhere = strWhere & "and Name like '%" & Replace(txtCustomer.Text, "'", "''") & "%' "
        End If

        If chkOpen.Checked = True Then
            ' A sample counts as open only while it has neither a scrap date nor a return date.
            strWhere = strWhere & "and (T_Sample.Scrap_d  is null and T_Sample.Return_d  is null) "
        End If

        GetSQL = strSelect & strFrom & strWhere
    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' On every repaint the current row is selected again, so it stays highlighted.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmSample As New frmSample

        ' CurrentRowIndex is negative when the grid has no current row, and then the user only
        ' hears a beep.
        If grdListe.CurrentRowIndex >= 0 Then 'Etwas angeklickt?
            frmSample.MdiParent = Me.MdiParent
            frmSample.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmSample.frmListe = Me
            frmSample.Show()
        Else
            Beep()
        End If

    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Double-click goes through the edit button, so its row check applies, and PerformClick
        ' does nothing while the button is disabled by missing rights.
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then 'Etwas angeklickt?
            '***** Sicherheitsabfrage ********
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The row's ID from column 0 is put straight into the statement, and the grid is
            ' reloaded so the deleted row disappears.
            ExecuteSQL("delete from T_Sample where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            LoadGrid()
        Else
            Beep()
        End If
    End Sub


    Private Sub frmSampleSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        'Write-Lock
        If Not blnGetRecht("SampleR") Then
            btnBearbeiten.Enabled = False
        End If

        If Not blnGetRecht("SampleRW") Then
            btnNeu.Enabled = False
            btnLoeschen.Enabled = False
            btnCopy.Enabled = False
            btnSub.Enabled = False
            btnChangeLoc.Enabled = False
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub txtSample_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSample_n.KeyDown
        ' Enter in either filter box runs the same search as the search button.
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim frmSample As New frmSample
        frmSample.MdiParent = Me.MdiParent
        frmSample.frmListe = Me
        frmSample.Show()
    End Sub

    Private Sub txtCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomer.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim frmSample As New frmSample

        If grdListe.CurrentRowIndex >= 0 Then 'Etwas angeklickt?
            frmSample.MdiParent = Me.MdiParent
            frmSample.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            ' This opens frmSample like edit does, but with blnCopy set.
            frmSample.blnCopy = True
            frmSample.frmListe = Me
            frmSample.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSub.Click
        Dim frmSample As New frmSample

        If grdListe.CurrentRowIndex >= 0 Then 'Etwas angeklickt?
            frmSample.MdiParent = Me.MdiParent
            frmSample.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            ' This opens frmSample like edit does, but with blnSub set.
            frmSample.blnSub = True
            frmSample.frmListe = Me

            frmSample.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim i As Integer
        Dim Word As Object
        Dim Doc As Object
        Dim Anzpages As Integer
        ' Pagetop is the vertical position in points handed to PrintSample, and each page starts
        ' at 20.
        Dim Pagetop As Integer = 20

        Word = CreateObject("Word.Application")
        Doc = Word.Documents.Add
        Word.visible = True

        Anzpages = CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
        ' Every row of the result table is checked, and only the selected ones are printed.
        For i = 0 To Anzpages - 1

            If grdListe.IsSelected(i) Then 'Etwas angeklickt?
                Call PrintSample(Word, CInt(grdListe.Item(i, 0)), Pagetop)

                ' Each sample advances about 176 points (6.2 cm). The Integer steps run 20, 196,
                ' 372, 548, 724, so the break follows the fourth sample on a page.
                Pagetop = Pagetop + Word.CentimetersToPoints(6.2)
                If Pagetop > 600 Then
                    ' Unit 6 moves the cursor to the end of the document, and break type 7 adds a
                    ' page break there before Pagetop restarts at 20.
                    Word.Selection.EndKey(Unit:=6)

                    Word.Selection.InsertBreak(Type:=7)
                    Pagetop = 20
                End If

            End If
        Next
    End Sub

    Private Sub frmSampleSuchen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        LoadGrid()
    End Sub

    Private Sub btnChangeLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLoc.Click
        Dim i As Integer
        Dim strSQL As String
        Dim frmSub As New frmSampleLoc

        ' Only OK applies the change, and each selected row then gets the same location, return
        ' date and scrap date.
        If frmSub.ShowDialog() = DialogResult.OK Then

            'Für jede Zeile die selektiert ist.
            For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If grdListe.IsSelected(i) Then
                    strSQL = "Update T_Sample set "
                    strSQL = strSQL & "Loca_ID=" & IDToDB(frmSub.cboLoca.SelectedValue) & ", "
                    strSQL = strSQL & "Return_d=" & TxtToDB(frmSub.txtReturn_d.Text) & ", "
                    strSQL = strSQL & "Scrap_d=" & TxtToDB(frmSub.txtScrap_d.Text) & " "
                    strSQL = strSQL & "where ID= " & grdListe.Item(i, 0)

                    ExecuteSQL(strSQL, 30)
                End If
            Next

            'Aktualisieren
            LoadGrid()

        End If
        ' A form opened with ShowDialog is not disposed when it closes, so it is disposed here
        ' whatever the result.
        frmSub.Dispose()
    End Sub
End Class
