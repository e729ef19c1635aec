''' <summary>
''' Lists mailings with a count of their linked notes, optionally filtered by mailing name, and
''' starts editing, copying, creating or deleting an entry. Bearbeiten and btnNeu_Click give a new
''' frmMailing this form, the recipient string and (for editing) the selected row's ID, show it
''' under the same MDI parent, then close this list. Search and delete both end in LoadGrid, which
''' rebuilds the query and reapplies the column widths. On load the grid is filled first, then
''' delete and copy are disabled when blnGetRecht("MailRW") is false.
''' </summary>
Public Class frmMailingSuchen
    Public strMailEmpf As String

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Call Bearbeiten()
    End Sub
    ''' <summary>
    ''' Does nothing when no row is current. The ID comes from hidden column 0, and the flag
    ''' separates a copy from a normal edit.
    ''' </summary>
    Private Sub Bearbeiten(Optional ByVal blnkopie As Boolean = False)
        If grdMailing.CurrentRowIndex < 0 Then Exit Sub
        Dim frmM As New frmMailing
        frmM.MdiParent = Me.MdiParent
        frmM.frmListe = Me
        frmM.intID = grdMailing(grdMailing.CurrentRowIndex, 0)
        frmM.blnKopie = blnkopie
        frmM.strMailEmpf = Me.strMailEmpf
        frmM.Show()
        Me.Close()
    End Sub
    Private Sub btnKopie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKopie.Click
        Call Bearbeiten(True)
    End Sub
    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim frmM As New frmMailing
        frmM.MdiParent = Me.MdiParent
        frmM.frmListe = Me
        frmM.strMailEmpf = Me.strMailEmpf
        frmM.Show()
        Me.Close()
    End Sub
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If MsgBox("Wollen Sie wirklich den Eintrag löschen", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim strSQL As String
        If grdMailing.CurrentRowIndex < 0 Then Exit Sub
        ' The ID is read from hidden column 0 of the current row. After the delete, LoadGrid
        ' reloads the list.
        strSQL = "Delete from T_Mailing where ID=" & grdMailing(grdMailing.CurrentRowIndex, 0)
        ExecuteSQL(strSQL, 30)
        Call LoadGrid()
    End Sub

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Me.Close()
    End Sub

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Me.LoadGrid()
    End Sub

    Private Sub frmMailingSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadGrid()
        Call SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        If Not blnGetRecht("MailRW") Then
            Me.btnLoeschen.Enabled = False
            Me.btnKopie.Enabled = False
        End If
    End Sub
    Public Sub LoadGrid()
        ' The left outer join keeps mailings that have no notes. Their RückMeld is 0, because
        ' count(T_Notiz.ID) skips the nulls the join produces.
        Dim strSQL As String = "Select T_Mailing.ID,Mail_d,MailName,Absender,Betreff,Anhang,Versandt,count(T_Notiz.ID) as RückMeld from T_Mailing left outer join T_Notiz on T_Mailing.ID=T_Notiz.Mail_ID "
        If Me.txtMailing.Text <> "" Then
            ' Single quotes are doubled so the filter stays a literal. For example, O'Neil becomes
            ' like '%O''Neil%'.
            strSQL = strSQL & "where MailName like '%" & Replace(Me.txtMailing.Text, "'", "''") & "%' "
        End If
        strSQL = strSQL & "group by T_Mailing.ID,Mail_d,MailName,Absender,Betreff,Anhang,Versandt "
        strSQL = strSQL & "order by Mail_d desc "
        FillGrid(strSQL, Me.grdMailing)

        ' The indexes follow the select list. Width 0 hides the ID but keeps it at column 0, where
        ' Bearbeiten and the delete handler read it.
        Me.grdMailing.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdMailing.TableStyles(0).GridColumnStyles(1).Width = 70
        Me.grdMailing.TableStyles(0).GridColumnStyles(2).Width = 150
        Me.grdMailing.TableStyles(0).GridColumnStyles(3).Width = 150
        Me.grdMailing.TableStyles(0).GridColumnStyles(4).Width = 150
        Me.grdMailing.TableStyles(0).GridColumnStyles(5).Width = 100
        Me.grdMailing.TableStyles(0).GridColumnStyles(6).Width = 50
        Me.grdMailing.TableStyles(0).GridColumnStyles(7).Width = 50
    End Sub

    Private Sub grdMailing_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMailing.Paint
        If Me.grdMailing.VisibleRowCount > 0 Then
            ' Runs on every repaint so the whole current row stays highlighted, not just one cell.
            Me.grdMailing.Select(Me.grdMailing.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdMailing_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMailing.DoubleClick
        Call Bearbeiten()
    End Sub

End Class
