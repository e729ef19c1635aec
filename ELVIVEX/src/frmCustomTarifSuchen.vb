' Search dialog over the T_CustomsTarif table. GetSQL builds a SELECT from the three filter boxes,
' and LoadGrid runs it, fills grdListe and shows the hit count. Edit and New open frmCustomsTarif
' modally and reload only when it returns OK; Delete removes the current row by its ID. Select, or
' a double-click, closes this form with DialogResult.OK so the caller can tell that a row was
' chosen.
Imports System.Windows.Forms

Public Class frmCustomTarifSuchen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handed to frmCustomsTarif when a new entry is created; this form does not read it otherwise.
    ''' </summary>
    Public intID As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' With all filters empty, GetSQL yields only "where 1=1", so the reload lists every row.
        txtTatif_n.Text = ""
        txtIDescDE.Text = ""
        txtIDescEN.Text = ""
        Call LoadGrid()
    End Sub

    Sub LoadGrid()
        Dim strSQL As String

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' The WHERE part always ends in a space, so this gives e.g. "... where  1=1 order by
        ' Custtarif_n".
        strSQL = GetSQL() & "order by Custtarif_n"

        Call FillGrid(strSQL, Me.grdListe)
        ' Widths follow the SELECT column order. Column 0 is the ID, hidden at width 0 but still
        ' read by Edit and Delete through grdListe.Item(row, 0).
        Me.grdListe.TableStyles.Item(0).GridColumnStyles(0).Width = 0
        Me.grdListe.TableStyles.Item(0).GridColumnStyles(1).Width = 100
        Me.grdListe.TableStyles.Item(0).GridColumnStyles(2).Width = 190
        Me.grdListe.TableStyles.Item(0).GridColumnStyles(3).Width = 190
        Me.grdListe.TableStyles.Item(0).GridColumnStyles(4).Width = 190
        Me.grdListe.TableStyles.Item(0).GridColumnStyles(5).Width = 90

        ' The cast needs DataSource to be a DataSet whose first table holds the query result.
        Me.lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub

    Function GetSQL() As String
        Dim strSelect As String
        Dim strFrom As String
        Dim strWhere As String
        Dim strSQL As String


        strSelect = "Select T_CustomsTarif.ID,Custtarif_n,DescDE,DescEN,ZollBeschreibung,Category "
        strFrom = "from T_CustomsTarif"
        ' "1=1" lets each filter be appended with a leading "and", whichever boxes are filled.
        strWhere = " where  1=1 "

        If txtTatif_n.Text <> "" Then
            ' Doubling quotes keeps the input inside the literal, e.g. O'Neil becomes O''Neil.
            ' Tariff number and German text match as prefixes, while the English text (leading %)
            ' matches anywhere.
            strWhere = strWhere & "and Custtarif_n like '" & Replace(txtTatif_n.Text, "'", "''") & "%' "
        End If

        If txtIDescDE.Text <> "" Then
            strWhere = strWhere & "and DescDE like '" & Replace(txtIDescDE.Text, "'", "''") & "%' "
        End If

        If txtIDescEN.Text <> "" Then
            strWhere = strWhere & "and DescEN like '%" & Replace(txtIDescEN.Text, "'", "''") & "%' "
        End If

        strSQL = strSelect & strFrom & strWhere
        GetSQL = strSQL
    End Function


    Private Sub btnSuchen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Call LoadGrid()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Highlights the whole current row on each repaint. The guard avoids reading CurrentCell
        ' when no rows are visible.
        If grdListe.VisibleRowCount > 0 Then
            Me.grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim Dlg As New frmCustomsTarif
        Dim i As Long 'Für DialogResult
        If grdListe.CurrentRowIndex >= 0 Then
            ' Takes the ID from the hidden first column of the current row.
            Dlg.intID = CInt(grdListe.Item(grdListe.CurrentRowIndex, 0))
            i = Dlg.ShowDialog
            If i = Windows.Forms.DialogResult.OK Then
                Call LoadGrid()
            End If
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click behaves like the Select button, including its Beep when no row is
        ' current.
        btnSelect.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then

            If MsgBox("Do you really want to delete this line? ", _
                         MsgBoxStyle.Critical Or MsgBoxStyle.YesNo) _
                         = MsgBoxResult.No Then Exit Sub

            ' Runs only after the user answers Yes. The reload afterwards refreshes the grid and
            ' the hit count.
            Call ExecuteSQL("delete from T_CustomsTarif where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            Call LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmCustomTarifSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If grdListe.CurrentRowIndex >= 0 Then
            ' Setting DialogResult is what lets the caller of ShowDialog detect a selection.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim Dlg As New frmCustomsTarif
        Dim i As Long 'Für DialogResult

        ' A new entry receives this form's intID rather than a grid row's ID.
        Dlg.intID = Me.intID
        i = Dlg.ShowDialog()

        If i = Windows.Forms.DialogResult.OK Then
            Call LoadGrid()
        End If
    End Sub

    Private Sub txtTatif_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTatif_n.KeyDown
        ' Enter in any filter box starts the search, the same as clicking btnSuchen.
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtIDescDE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIDescDE.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub

    Private Sub txtIDescEN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIDescEN.KeyDown
        If e.KeyCode = Keys.Enter Then btnSuchen.PerformClick()
    End Sub
End Class
