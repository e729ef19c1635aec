' Lets the user search vendors by name, list them in a grid, and open, create or delete vendor
' records. Search, clear and the Enter key all go through LoadGrid, which builds its query from
' GetSQL and fills grdListe. Edit and delete read the hidden ID in the grid's first column of the
' current row. Buttons are enabled or disabled from the user's rights when the form loads.
Imports System.Windows.Forms

Public Class frmVendorSuchen

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Me.txtVendor_n.Text = ""
        ' Clearing the filter before reloading lists every vendor again.
        Me.LoadGrid()

    End Sub

#Region "Befehle zum Laden des Grids"
    Public Sub LoadGrid()

        Dim strSQL As String

        If GetSQL() = "" Then
            Me.Close()
            Return
        End If

        ' GetSQL ends with a space, so the sort clause joins cleanly; for the text O'Hara the tail
        ' becomes "where 1=1 and Vendor_n like '%O''Hara%' order by Vendor_n".
        strSQL = GetSQL() & "order by Vendor_n"
        FillGrid(strSQL, Me.grdListe)

        ' Width 0 hides the ID column, but its values stay in the grid for the edit and delete
        ' handlers.
        Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
        Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 100

        ' The cast expects the grid's data source to be a DataSet; the hit count is the row count
        ' of its first table.
        Me.lblTreffer.Text = "Treffer: " & CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count

    End Sub
    Public Function GetSQL() As String
        Dim strSelect, strFrom, strWhere As String

        strSelect = "Select T_Vendor.ID,Vendor_n,T_Adresse.Ort,Contact,Product "
        strFrom = "from T_Vendor inner join T_Adresse on T_Vendor.Adre_ID= T_Adresse.ID "
        ' "1=1" lets each filter start with "and", whatever its position.
        strWhere = "where  1=1 "

        If Me.txtVendor_n.Text <> "" Then
            ' Single quotes are doubled so they stay literal characters inside the like pattern.
            strWhere = strWhere & "and Vendor_n like '%" & Replace(Me.txtVendor_n.Text, "'", "''") & "%' "
        End If


        GetSQL = strSelect & strFrom & strWhere


    End Function

#End Region

    Private Sub btnSuchen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSuchen.Click

        Me.LoadGrid()

    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint

        ' Re-selects the current row on every repaint so it stays highlighted; the check skips
        ' this for an empty grid.
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click

        Dim frm As New frmVendor

        If Me.grdListe.CurrentRowIndex >= 0 Then

            frm.MdiParent = Me.MdiParent
            frm.intID = CInt(Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0))
            frm.Show()
        Else
            Beep()
        End If


    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick

        ' Going through the button means a double-click does nothing while editing is disabled.
        Me.btnBearbeiten.PerformClick()

    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        If Me.grdListe.CurrentRowIndex >= 0 Then
            ' Any answer other than No goes on to delete.
            If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return
            End If
            ExecuteSQL("delete from T_Vendor where ID=" & Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0), 30)
            ' Reloading removes the deleted row and updates the hit count.
            Me.LoadGrid()
        Else
            Beep()
        End If

    End Sub

    Private Sub frmVendorSuchen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetBenutzerrechte()

    End Sub
    Private Sub SetBenutzerrechte()

        ' Rights are read once at load; without them the buttons stay disabled.
        If Not blnGetRecht("VendorR") Then
            Me.btnBearbeiten.Enabled = False
        End If
        If Not blnGetRecht("VendorRW") Then
            Me.btnNew.Enabled = False
            Me.btnLoeschen.Enabled = False
        End If

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click

        Me.Close()

    End Sub

    Private Sub txtVendor_n_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVendor_n.KeyDown

        If e.KeyCode = Keys.Enter Then
            Me.btnSuchen.PerformClick()
        End If

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Dim frm As New frmVendor

        frm.MdiParent = Me.MdiParent
        frm.Show()

    End Sub
End Class
