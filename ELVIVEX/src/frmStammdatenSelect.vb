' Lists master-data rows for a type chosen in a combo box, opens an edit form to add or change a
' row, and deletes the selected row. Loading fills the combo from T_MasterType, leaving out a
' fixed set of PrgType codes, and disables the action buttons. Choosing a type stores its PrgType
' in strType, enables the buttons, lets SetBenutzerrechte disable them again where the user lacks
' the matching right, and then fills the grid. Both edit paths hand the edit form this form as
' frmListe and the PrgType looked up afresh from the combo's ID.
Option Strict Off
Option Explicit On

Imports BriteVan.clsDatagrid
Public Class frmStammdatenSelect

    ''' <summary>
    ''' Holds the PrgType of the type chosen in the combo; it is set in cboType_SelectedIndexChanged
    ''' before SetBenutzerrechte reads it.
    ''' </summary>
    Public strType As String

    ''' <summary>
    ''' Joins each T_MasterData row to its T_MasterType through Type_ID and keeps only rows of the
    ''' type selected in the combo. For example, a selected ID of 7 gives "T_MasterType.ID = 7",
    ''' sorted by Sort and then by the long text.
    ''' </summary>
    Public Sub LoadGrid()
        Dim strSQL As String
        strSQL = "Select T_MasterData.ID, T_MasterData.Sort, T_MasterData.Gshort as Short, T_MasterData.Glong as Description, T_MasterData.Aktiv as Active from T_MasterData, T_MasterType"
        strSQL = strSQL & " where T_MasterData.Type_ID = T_MAsterType.ID and T_MasterType.ID = " & CInt(cboType.SelectedValue)
        strSQL = strSQL & "order by T_MasterData.Sort,T_MasterData.Glong"
        FillGrid(strSQL, grdStamm)
        ' The widths follow the column order of the SELECT: ID, Sort, Short, Description, Active.
        ' Width 0 hides the ID column, but Bearbeiten and the delete handler still read it from
        ' column 0, so ID must stay first.
        grdStamm.TableStyles(0).GridColumnStyles(0).Width = 0
        grdStamm.TableStyles(0).GridColumnStyles(1).Width = 30
        grdStamm.TableStyles(0).GridColumnStyles(2).Width = 80
        grdStamm.TableStyles(0).GridColumnStyles(3).Width = 300
        grdStamm.TableStyles(0).GridColumnStyles(4).Width = 100
    End Sub


    ''' <summary>
    ''' Opens the edit form without setting intID, unlike Bearbeiten, which passes the current row's
    ''' ID.
    ''' </summary>
    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim frmStEdit As frmStammEingabe
        frmStEdit = New frmStammEingabe
        frmStEdit.frmListe = Me
        frmStEdit.strType = GetWert("Select PrgType from T_MasterType where ID=" & CInt(cboType.SelectedValue))
        frmStEdit.MdiParent = MdiParent
        frmStEdit.Show()
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Bearbeiten()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        Dim strSQL As String
        ' The confirmation comes before the row check, so with no current row the user is asked
        ' and then nothing is deleted.
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If grdStamm.CurrentRowIndex < 0 Then Exit Sub
        ' Deletes by the hidden ID in column 0 of the current row, then reloads the grid so the
        ' removed row disappears.
        strSQL = "Delete from T_MasterData where ID = " & CInt(grdStamm.Item(grdStamm.CurrentRowIndex, 0))
        ExecuteSQL(strSQL, 30)
        LoadGrid()
    End Sub

    ''' <summary>
    ''' On each repaint, marks the whole current row as selected. The VisibleRowCount check skips
    ''' this while the grid shows no rows.
    ''' </summary>
    Private Sub grdStamm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdStamm.Paint
        If grdStamm.VisibleRowCount > 0 Then
            grdStamm.Select(grdStamm.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub frmStammdatenSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo shows GType and returns ID, which LoadGrid and the PrgType lookups use as
        ' SelectedValue.
        cboType.DataSource = GetDataSetC("Select ID, GType from T_MasterType where PrgType <> 'Kenz' and PrgType <> 'Ken1' and PrgType <> 'Ken2' and PrgType <> 'Ken3' and PrgType <> 'Ken4' and PrgType <> 'Ken5' and PrgType <> 'Ke10' and PrgType <> 'Ke11' and PrgType <> 'FSta' and PrgType <> 'PArt' and PrgType <> 'PMAr' order by GType").Tables(0)
        cboType.DisplayMember = "GType"
        cboType.ValueMember = "ID"
        ' The buttons stay disabled until a type other than the first one in the list is chosen.
        btnNeu.Enabled = False
        btnBearbeiten.Enabled = False
        btnLoeschen.Enabled = False
    End Sub

    ''' <summary>
    ''' Maps each PrgType to a right code and disables all three buttons when blnGetRecht returns
    ''' False for it. It only ever disables buttons, so it must run after they have been enabled. A
    ''' strType that matches no case leaves the buttons as they are.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        Select Case strType
            Case "EmailTexte"
                If blnGetRecht("EmStRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "User"
                If blnGetRecht("UserRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "UsGr"
                If blnGetRecht("UsGrA") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Kenz"
                If blnGetRecht("KenGRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "KenE"
                If blnGetRecht("KenERW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Anre"
                If blnGetRecht("AnreRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Links"
                If blnGetRecht("WebLRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "FSta"
                If blnGetRecht("AngSRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken1"
                If blnGetRecht("Ken1RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken2"
                If blnGetRecht("Ken2RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken3"
                If blnGetRecht("Ken3RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken4"
                If blnGetRecht("Ken4RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken5"
                If blnGetRecht("Ken5RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken10"
                If blnGetRecht("Ken10RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken11"
                If blnGetRecht("Ken11RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Shared by the edit button and a double-click on the grid. It passes the ID from hidden
    ''' column 0 of the current row as intID; Option Strict Off lets the cell value be assigned
    ''' without an explicit conversion.
    ''' </summary>
    Private Sub Bearbeiten()
        Dim frmStEdit As frmStammEingabe
        frmStEdit = New frmStammEingabe
        frmStEdit.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
        frmStEdit.frmListe = Me
        frmStEdit.strType = GetWert("Select PrgType from T_MasterType where ID=" & CInt(cboType.SelectedValue))
        frmStEdit.MdiParent = MdiParent
        frmStEdit.Show()
    End Sub

    Private Sub grdStamm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdStamm.DoubleClick
        Bearbeiten()
    End Sub


    Private Sub cboType_BindingContextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.BindingContextChanged

    End Sub

    ''' <summary>
    ''' The order matters here: the buttons are enabled first, strType is set, and only then can
    ''' SetBenutzerrechte read strType and disable the buttons again.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' The first type in the list (index 0) neither enables the buttons nor loads the grid.
        ' Any other enables them, subject to the user's rights for its PrgType.
        If cboType.SelectedIndex > 0 Then
            btnNeu.Enabled = True
            btnBearbeiten.Enabled = True
            btnLoeschen.Enabled = True
            strType = GetWert("Select PrgType from T_MasterType where ID=" & CInt(cboType.SelectedValue))
            SetBenutzerrechte()
            ' The grid is reloaded last, after the rights are applied, so it always shows the
            ' newly selected type.
            LoadGrid()
        End If

    End Sub
End Class
