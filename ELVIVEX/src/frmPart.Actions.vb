' Handlers for a part form that work on the part whose ID is in intID. Rows in several grids open
' other MDI child forms, and each form gets the ID from column 0 of the selected row. Detail links
' and bill-of-material lines are deleted or changed with SQL through ExecuteSQL, and then
' FillDetail or FillBOM reloads the grid. Each price box's Leave handler compares the box with the
' value stored in T_Part. When the two differ, it writes today's date and the current user's short
' name into that price's companion boxes.
Imports System.IO

Partial Public Class frmPart
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    Private Sub btnSysDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysDel.Click
        ' The grid's DataSource is cast to a DataSet. Its first table must hold at least one row,
        ' or the handler only beeps.
        If CType(grdDetail.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            Dim iResult As MsgBoxResult
            iResult = MsgBox("Do yeou really want to delete the Link AND the file? (Yes deletes both, No deletes only the link)", MsgBoxStyle.YesNoCancel, "RALDATIA CURE: Deletes File and Link")
            If iResult = MsgBoxResult.Cancel Then
                Return
            End If
            Try
                ' Yes deletes the file and then the link, No deletes only the link, and Cancel has
                ' already returned above. Column 2 of the selected row holds the file path.
                If iResult = MsgBoxResult.Yes Then   ' File delete only if YES
                    ' If this call throws, for example on an invalid path, the record delete and
                    ' the reload are skipped and the message box shows the error.
                    File.Delete(grdDetail.Item(grdDetail.CurrentRowIndex, 2))
                End If

                ' Only rows with an ID above zero are deleted in the database. FillDetail reloads
                ' the grid in either case.
                If grdDetail.Item(grdDetail.CurrentRowIndex, 0) > 0 Then
                    Dim strSQL As String
                    strSQL = "Delete from T_PartDetail where ID=" & grdDetail.Item(grdDetail.CurrentRowIndex, 0)
                    ExecuteSQL(strSQL, 30)
                End If
                FillDetail()
            Catch exp As Exception
                MsgBox(exp.Message)
            End Try
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' The new frmReceiveNote shares this form's MdiParent and opens on the selected row's ID. A
    ''' negative CurrentRowIndex means no row is selected, so it beeps instead.
    ''' </summary>
    Private Sub grdPartsRec_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPartsRec.DoubleClick
        Dim rec As New frmReceiveNote
        If grdPartsRec.CurrentRowIndex >= 0 Then
            rec.MdiParent = MdiParent
            rec.intID = grdPartsRec.Item(grdPartsRec.CurrentRowIndex, 0)
            rec.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Works like the parts grid above, but reads the ID from grdXLRec.
    ''' </summary>
    Private Sub grdXLRec_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdXLRec.DoubleClick
        Dim rec As New frmReceiveNote
        If grdXLRec.CurrentRowIndex >= 0 Then
            rec.MdiParent = MdiParent
            rec.intID = grdXLRec.Item(grdXLRec.CurrentRowIndex, 0)
            rec.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Like the receive-note grids, except that this form is also passed to frmDeli as frmListe.
    ''' </summary>
    Private Sub grdTotalShip_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTotalShip.DoubleClick
        Dim del As New frmDeli
        If grdTotalShip.CurrentRowIndex >= 0 Then
            del.MdiParent = MdiParent
            del.intID = grdTotalShip.Item(grdTotalShip.CurrentRowIndex, 0)
            del.frmListe = Me
            del.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnOpenLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink.Click

        ' AndAlso keeps column 2 from being read when no row is selected. An empty path starts
        ' nothing.
        If grdDetail.CurrentRowIndex >= 0 AndAlso grdDetail.Item(grdDetail.CurrentRowIndex, 2) <> "" Then
            Process.Start(grdDetail.Item(grdDetail.CurrentRowIndex, 2))
        End If

    End Sub
    Private Sub btnRecalcAve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalcAve.Click
        ' The average comes from dblGetAverage for the current intID and replaces the box text
        ' directly.
        txtAveCost.Text = dblGetAverage(intID)
    End Sub

    ''' <summary>
    ''' Opens frmPartNo as a modal dialog with the current part number copied in. The number is
    ''' copied back only when the dialog returns OK.
    ''' </summary>
    Private Sub btnEditPart_n_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPart_n.Click
        Dim frmPart_n As New frmPartNo
        frmPart_n.txtPart_n.Text = txtPART_n.Text
        If frmPart_n.ShowDialog() = DialogResult.OK Then
            txtPART_n.Text = frmPart_n.txtPart_n.Text
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its text has been read.
        frmPart_n.Dispose()
    End Sub

    Private Sub grdCreditNotes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCreditNotes.DoubleClick
        Dim credit As New frmCredit
        If grdCreditNotes.CurrentRowIndex >= 0 Then
            credit.MdiParent = MdiParent
            credit.intID = grdCreditNotes.Item(grdCreditNotes.CurrentRowIndex, 0)
            credit.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub txtLISTPRICE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLISTPRICE.Leave
        ' The comparison is against the database, not the previous text. As long as the new price
        ' is unsaved, every later Leave stamps the date and user again.
        If txtLISTPRICE.Text <> GetWert("Select LISTPRICE from T_Part where ID=" & intID) Then
            txtListP_d.Text = Today
            txtListP_U.Text = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        End If
    End Sub
    ''' <summary>
    ''' Follows the same stamp-on-change rule as the list price, for the exchange price and its _d
    ''' and _U boxes.
    ''' </summary>
    Private Sub txtExchangePrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchangePrice.Leave
        If txtExchangePrice.Text <> GetWert("Select ExchangePrice from T_Part where ID=" & intID) Then
            txtExchangeP_d.Text = Today
            txtExchangeP_U.Text = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        End If
    End Sub

    ''' <summary>
    ''' Follows the same rule for the loaner price.
    ''' </summary>
    Private Sub txtLoanerPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoanerPrice.Leave
        If txtLoanerPrice.Text <> GetWert("Select LoanerPrice from T_Part where ID=" & intID) Then
            txtLoanerP_d.Text = Today
            txtLoanerP_U.Text = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rule for the repair price.
    ''' </summary>
    Private Sub txtRepairPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepairPrice.Leave
        If txtRepairPrice.Text <> GetWert("Select RepairPrice from T_Part where ID=" & intID) Then
            txtRepairP_d.Text = Today
            txtRepairP_U.Text = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rule for the contract price.
    ''' </summary>
    Private Sub txtContractPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContractPrice.Leave
        If txtContractPrice.Text <> GetWert("Select ContractPrice from T_Part where ID=" & intID) Then
            txtContractP_d.Text = Today
            txtContractP_U.Text = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        End If
    End Sub
    ''' <summary>
    ''' TextChanged also fires when the text is set from code. SetVendor therefore runs on every
    ''' keystroke and on every load of any of the cost FC boxes.
    ''' </summary>
    Private Sub txtExchangeCostFC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchangeCostFC.TextChanged
        SetVendor()

    End Sub
    Private Sub txtLoanerCostFC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoanerCostFC.TextChanged
        SetVendor()
    End Sub
    Private Sub txtRepairCostFC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepairCostFC.TextChanged
        SetVendor()
    End Sub

    Private Sub txtCostFC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCostFC.TextChanged
        SetVendor()
    End Sub

    Private Sub txtContractCostFC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContractCostFC.TextChanged
        SetVendor()
    End Sub

    ''' <summary>
    ''' The date and user are stamped on every click, whether the box becomes checked or unchecked.
    ''' </summary>
    Private Sub chkSlowMover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSlowMover.Click
        txtSlowMover_d.Text = Today
        txtSlowMover_U.Text = GetWert("select UserShort from T_User where Id =" & intGetUserID())
    End Sub

    Private Sub btnPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic.Click
        Dim dlOpen As New OpenFileDialog
        If dlOpen.ShowDialog = DialogResult.OK Then
            ' The chosen path is kept in txtPic. The VisibleChanged handler reloads the picture
            ' from there.
            txtPic.Text = dlOpen.FileName
            picPicture.Load(txtPic.Text)
        End If
    End Sub

    Private Sub picPicture_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPicture.VisibleChanged
        ' If the stored path cannot be loaded, the error is ignored, so showing the picture never
        ' raises.
        On Error Resume Next
        If txtPic.Text <> "" Then
            picPicture.Load(txtPic.Text)
        End If
    End Sub

    Private Sub btnOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptional.Click
        If grdDesc.CurrentRowIndex >= 0 Then
            ' In SQL Server ^ is bitwise XOR, so Optional ^ 1 turns 0 into 1 and 1 into 0. Column
            ' 6 of the grid is then flipped locally to match, without reloading the grid.
            ExecuteSQL("Update T_Part_Structure set Optional= Optional ^1 where ID=" & grdDesc.Item(grdDesc.CurrentRowIndex, 0), 30)
            grdDesc.Item(grdDesc.CurrentRowIndex, 6) = Not (grdDesc.Item(grdDesc.CurrentRowIndex, 6))
        End If
    End Sub
    ''' <summary>
    ''' A new line gets only intPartID and leaves its own intID unset. frmListe refers back to this
    ''' form.
    ''' </summary>
    Private Sub btnBOMNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBOMNeu.Click
        Dim frmNew As New frmBOMDetail
        frmNew.MdiParent = MdiParent
        frmNew.intPartID = Me.intID
        frmNew.frmListe = Me
        frmNew.Show()
    End Sub

    ''' <summary>
    ''' Editing passes the selected line's ID from column 0 instead of the part ID.
    ''' </summary>
    Private Sub btnBOMBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBOMBearbeiten.Click
        If grdDesc.CurrentRowIndex >= 0 Then
            Dim frmNew As New frmBOMDetail
            frmNew.MdiParent = MdiParent
            frmNew.intID = grdDesc.Item(grdDesc.CurrentRowIndex, 0)
            frmNew.frmListe = Me
            frmNew.Show()
        End If
    End Sub

    Private Sub btnBOMLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBOMLoeschen.Click
        If grdDesc.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        ' OK goes on to delete. Cancel or closing the box leaves the line in place.
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ExecuteSQL("delete from T_Part_Structure where ID=" & grdDesc.Item(grdDesc.CurrentRowIndex, 0), 30)
        ' The grid is reloaded so the deleted line disappears.
        FillBOM()
    End Sub

End Class
