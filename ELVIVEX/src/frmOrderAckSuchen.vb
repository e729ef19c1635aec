''' <summary>
''' Lists order acknowledgement rows in a grid, filtered by optional order-number and machine
''' substrings, and lets the user open, delete or reload them. Searching, clearing and deleting all
''' go through LoadGrid, which rebuilds the query from GetSQL, refills the grid and resets the
''' column widths and the hit count. Opening and deleting both read the ID from the hidden first
''' column of the current row, and a double-click reuses the open button.
''' </summary>
Public Class frmOrderAckSuchen
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.txtOrder_n.Text = ""
        Me.txtMachine.Text = ""
        LoadGrid()
    End Sub

    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        End If

        ' GetSQL's clause ends in a space, so the sort can be appended directly; the newest dates
        ' come first.
        Dim sSQL As String = GetSQL() & "order by Date_d desc"
        FillGrid(sSQL, grdListe)

        ' Column 0 holds the ID. It is hidden at width zero but still read by edit and delete. The
        ' sixth column, Date, keeps its default width.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 100

        Me.lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
    End Sub

    Function GetSQL() As String

        Dim sSQL As String

        Dim sSelect As String = "Select T_Order_Ack.ID,T_Order_Ack.Order_type as OT,Order_n,T_Order_Ack.Activity as Act,Machine_n,Date_d as Date  "
        Dim sFrom As String = "from T_Order_Ack "
        ' "1=1" lets each optional filter begin with "and". With both boxes empty, the query
        ' returns every row.
        Dim sWhere As String = "where  1=1 "

        If Me.txtOrder_n.Text <> "" Then
            ' Single quotes are doubled, so input like O'Neil stays inside the literal. The
            ' percent signs on both sides match a substring.
            sWhere &= "and Order_n like '%" & Replace(Me.txtOrder_n.Text, "'", "''") & "%' "
        End If
        If Me.txtMachine.Text <> "" Then
            sWhere &= "and Machine_n like '%" & Replace(Me.txtMachine.Text, "'", "''") & "%' "
        End If

        sSQL = sSelect & sFrom & sWhere

        Return sSQL

    End Function

    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click

        LoadGrid()

    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint

        If grdListe.VisibleRowCount > 0 Then

            ' Reselects the current row on every repaint so the highlight stays visible. This is
            ' skipped when no rows show.
            grdListe.Select(grdListe.CurrentCell.RowNumber)

        End If

    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim Eingabe As New frmOrderAck()

        ' CurrentRowIndex is below zero when no row is current, which leads to a beep instead.
        If grdListe.CurrentRowIndex >= 0 Then
            Eingabe.MdiParent = Me.MdiParent
            Eingabe.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            Eingabe.Show()

        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            ExecuteSQL("delete from T_Order_Ack where ID=" & grdListe.Item(grdListe.CurrentRowIndex, 0), 30)
            ' Reloading drops the deleted row and refreshes the hit count.
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub frmOrderAckSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()


    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub


End Class
