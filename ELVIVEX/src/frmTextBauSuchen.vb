''' <summary>
''' Lists the text blocks of one program type in a grid and lets the user pick, edit, add or delete
''' them. strType must be set before the form loads, because it filters the query that LoadGrid runs
''' on load. Edit and New open a frmTextbau as an MDI sibling and pass this form to it, so saving
''' there reloads this list. Delete removes the current row's record and reloads the grid. Select
''' closes with DialogResult OK so the caller can read the current row.
''' </summary>
Public Class frmTextBauSuchen
    Inherits System.Windows.Forms.Form

    Public strType As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmTextBauSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGrid()
        SetBenutzerrechte()
    End Sub


    ''' <summary>
    ''' Public so that frmTextbau can refresh the list after a save. Rows are ordered by Sort, then
    ''' by GShort.
    ''' </summary>
    Public Sub LoadGrid()
        Dim strSQL As String

        strSQL = "Select T_Textbau_Det.ID, T_Textbau_Det.GShort, T_Textbau_Det.baustein as [Text] from T_Textbau_Det inner join T_Textbau_Typ on T_Textbau_Det.Type_ID=T_Textbau_Typ.ID where T_Textbau_Typ.PrgType ='" & strType & "' order by T_Textbau_Det.Sort,T_Textbau_Det.GShort"

        basDataAccess.FillGrid(strSQL, grdListe)

        ' The ID column stays in the grid with zero width, so the handlers can read the record ID
        ' from column 0 without showing it.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 90
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 250

    End Sub

    Private Sub SetBenutzerrechte()


    End Sub


    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' With no visible rows, nothing happens and the dialog stays open.
        If grdListe.VisibleRowCount > 0 Then

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Close()

    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            ' Each repaint selects the row of the current cell, so the current row stays
            ' highlighted.
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim objFrm As New frmTextbau

        If grdListe.CurrentRowIndex < 0 Then
            Beep()
            Return
        End If

        ' Column 0 holds the hidden ID, so the edit form loads that record.
        objFrm.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
        objFrm.frmListe = Me
        objFrm.strType = strType
        objFrm.MdiParent = Me.MdiParent
        objFrm.Show()
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        ' intID is left at 0, which makes frmTextbau insert a new record when it saves.
        Dim objFrm As New frmTextbau
        objFrm.frmListe = Me
        objFrm.strType = strType
        objFrm.MdiParent = Me.MdiParent
        objFrm.Show()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex < 0 Then
            Beep()
            Return
        End If
        If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Return

        ' Deletes by the hidden ID in column 0, then reloads so the grid matches the table.
        basDataAccess.ExecuteSQL("delete from T_Textbau_Det where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)

        LoadGrid()

    End Sub
End Class
