' Handles the line-level parts of the order form: choosing the machine, opening, creating and
' deleting order, loaner, work-order and per-diem lines, saving the header, and creating an order
' acknowledgement. Most handlers call SaveData first and stop when it returns False, so child
' forms always work against a stored header. Child forms receive the order's intID (and, for
' loaners, intMachID) and get this form as frmListe. Each grid re-selects its current row on
' paint, and double-clicks are forwarded to the matching edit button. The acknowledgement copies
' the header and all three line sources inside one transaction.
Partial Class frmOrder
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' When the order type is "A", the search dialog is told to use type "A". On OK, columns 0 and
    ''' 3 to 7 of the selected row fill intMachID and the header fields, and more values are read
    ''' from T_Machine by that ID. blnGefunden records that a machine was chosen. The pop-up for
    ''' that machine then opens only after the search form is disposed, and only when blnHelpDesk is
    ''' False.
    ''' </summary>
    Private Sub btnMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMachine.Click
        Dim frmSearch As New frmMaschineSuchenklein
        Dim blnGefunden As Boolean
        blnGefunden = False
        If cboOrder_type.SelectedValue = "A" Then
            frmSearch.strOrderTyp = "A"
        End If
        If frmSearch.ShowDialog = Windows.Forms.DialogResult.OK Then
            intMachID = frmSearch.grdListe.Item(frmSearch.grdListe.CurrentRowIndex, 0)
            cboSystem.Text = mvs(frmSearch.grdListe.Item(frmSearch.grdListe.CurrentRowIndex, 3))
            txtMach.Text = mvs(frmSearch.grdListe.Item(frmSearch.grdListe.CurrentRowIndex, 4))
            txtVAT_Num.Text = mvs(frmSearch.grdListe.Item(frmSearch.grdListe.CurrentRowIndex, 5))
            txtTax.Text = mvs(frmSearch.grdListe.Item(frmSearch.grdListe.CurrentRowIndex, 6))
            txtDiscount.Text = mvs(frmSearch.grdListe.Item(frmSearch.grdListe.CurrentRowIndex, 7))
            cboRespeng.SelectedValue = mvs(GetWert("SELECT isNull(Respeng,'') FROM T_Machine WHERE ID = " & intMachID))
            cboRepsale.SelectedValue = mvs(GetWert("SELECT isNull(Respsale,'') FROM T_Machine WHERE ID = " & intMachID))
            cboProdLine.SelectedValue = mvs(GetWert("SELECT isNull(ProdLine,'') FROM T_Machine WHERE ID = " & intMachID))
            ' The contract value is used as a Boolean. When it is true, the activity is set to
            ' "E"; otherwise the activity already chosen stays.
            If GetWert("SELECT contract FROM T_Machine WHERE ID = " & intMachID) Then
                cboActivity.SelectedValue = "E"
            End If
            blnGefunden = True
            txtOpenIssue.Text = GetWert("Select OpenIssue from T_Machine where ID=" & intMachID)
            ' FillUpDown runs only after intMachID and the machine fields have been set from the
            ' chosen row.
            FillUpDown()
        End If
        frmSearch.Dispose()
        If blnGefunden And blnHelpDesk = False Then
            Dim frm As New frmPopUp
            frm.intID = intMachID
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The detail form opens modeless in the same MDI parent, with the line ID taken from column 0
    ''' of the current row. A negative CurrentRowIndex, as in an empty grid, only beeps.
    ''' </summary>
    Private Sub btnOrdBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdBearbeiten.Click

        If Not SaveData() Then
            Exit Sub
        End If
        Dim frm As New frmOrderDet
        If grdListe.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frm.frmListe = Me
            frm.Show()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Every repaint selects the current row again, so the highlight follows the current cell. The
    ''' VisibleRowCount check skips grids with no rows; grdLoaner, grdWorkord and grdDiem repeat
    ''' this pattern.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        With grdListe
            If .VisibleRowCount > 0 Then
                .Select(grdListe.CurrentCell.RowNumber)
            End If
        End With
    End Sub

    Private Sub grdLoaner_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdLoaner.Paint
        With grdLoaner
            If .VisibleRowCount > 0 Then
                .Select(grdLoaner.CurrentCell.RowNumber)
            End If
        End With
    End Sub
    Private Sub grdWorkord_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdWorkord.Paint
        With grdWorkord
            If .VisibleRowCount > 0 Then
                .Select(grdWorkord.CurrentCell.RowNumber)
            End If
        End With
    End Sub


    ''' <summary>
    ''' The double-click goes through PerformClick, so the button handler's save and row checks run
    ''' exactly as for a click.
    ''' </summary>
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnOrdBearbeiten.PerformClick()
    End Sub

    Private Sub grdLoaner_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLoaner.DoubleClick
        btnXLBearbeiten.PerformClick()
    End Sub

    Private Sub grdWorkord_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdWorkord.DoubleClick
        btnWOrdBearbeiten.PerformClick()
    End Sub
    Private Sub grdDiem_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdDiem.Paint
        With grdDiem
            If .VisibleRowCount > 0 Then
                .Select(grdDiem.CurrentCell.RowNumber)
            End If
        End With
    End Sub


    Private Sub grdDiem_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDiem.DoubleClick
        ' The edit only starts while the form shows the default cursor, so double-clicks made
        ' while another cursor is set are ignored.
        If Me.Cursor Is Cursors.Default Then
            btnDiemBearbeiten.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' A new per-diem line starts with today's date and quantity 1. Its activity comes from the
    ''' header, or "A" when the header's activity is DBNull. This handler does not call SaveData and
    ''' passes intID as the order ID. The grid reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub btnDiemNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiemNeu.Click
        Dim frm As New frmOrder_Det_Other
        frm.txtDate_d.Text = Date.Today
        frm.txtQty.Text = 1
        If TypeOf cboActivity.SelectedValue Is System.DBNull = False Then
            frm.txtAc = cboActivity.SelectedValue
        Else
            frm.txtAc = "A"
        End If

        frm.intOrdeID = intID
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FillPerDiem()
        End If
    End Sub
    Private Sub btnDiemBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiemBearbeiten.Click
        If Not SaveData() Then Exit Sub
        Dim frm As New frmOrder_Det_Other
        ' Column 8 flags a line as already copied, and such lines are refused before any form
        ' opens. AndAlso keeps the cell from being read when no row is current.
        If grdDiem.CurrentRowIndex >= 0 AndAlso grdDiem.Item(grdDiem.CurrentRowIndex, 8) Then
            MsgBox("Already copied!")
            Exit Sub
        End If
        If grdDiem.CurrentRowIndex >= 0 Then
            frm.intID = grdDiem.Item(grdDiem.CurrentRowIndex, 0)
            ' Column 3 of the per-diem row holds the activity handed to the edit dialog.
            frm.txtAc = grdDiem.Item(grdDiem.CurrentRowIndex, 3)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FillPerDiem()
            End If
        Else
            Beep()
        End If
    End Sub


    ''' <summary>
    ''' Loaner lines open like order lines, but they also receive intMachID from the header.
    ''' </summary>
    Private Sub btnXLBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLBearbeiten.Click
        If Not SaveData() Then
            Exit Sub
        End If
        Dim frm As New frmOrderDetXL

        If grdLoaner.CurrentRowIndex >= 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = grdLoaner.Item(grdLoaner.CurrentRowIndex, 0)
            frm.intMachID = intMachID
            frm.frmListe = Me
            frm.Show()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Here the row check comes before SaveData, so with an empty grid the handler beeps without
    ''' saving.
    ''' </summary>
    Private Sub btnWOrdBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWOrdBearbeiten.Click
        Dim frm As New frmOrderDetWork
        If grdWorkord.CurrentRowIndex >= 0 Then
            If Not SaveData() Then
                Exit Sub
            End If

            frm.MdiParent = Me.MdiParent
            frm.intID = grdWorkord.Item(grdWorkord.CurrentRowIndex, 0)
            frm.frmListe = Me
            frm.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Deletion is refused while the work-order ID is still referenced in T_Order_Det,
    ''' T_Projektstunden or T_Order_Det_WPart. Each later lookup runs only while i is still 0, so
    ''' the first nonzero ID found ends the chain. A nonzero i is treated as True.
    ''' </summary>
    Private Sub btnWOrdLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWOrdLoeschen.Click
        If grdWorkord.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Dim i As Integer = 0
            i = GetWert("Select ID from T_Order_Det where Work_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            If i = 0 Then
                i = GetWert("Select ID from T_Projektstunden where WOrd_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            End If
            If i = 0 Then
                i = GetWert("Select ID from T_Order_Det_WPart where Work_ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            End If
            If i Then
                MsgBox("Sie können diesen Eintrag nicht löschen. Es existieren zugehörige Datensätze.")
                Exit Sub
            End If
            ExecuteSQL("Delete from T_Order_Det_Work where ID = " & grdWorkord.Item(grdWorkord.CurrentRowIndex, 0))
            FillWorkOrderDet()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Any exception from FillOrder is discarded, so a successful save stands even when the list
    ''' form cannot be refreshed.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub
        Try
            frmListe.FillOrder()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOrdNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdNeu.Click
        If Not SaveData() Then Exit Sub
        Dim frm As New frmOrderDet
        If Not SaveData() Then Exit Sub
        frm.MdiParent = Me.MdiParent
        frm.intOrdeID = intID
        frm.frmListe = Me
        ' The new position is the highest Pos among this order's lines joined to T_Part, plus one.
        ' For example, lines at 1, 2 and 3 give 4.
        frm.txtPos.Text = GetWert("Select max(Pos) from T_Order_Det inner join T_Part on T_Part.ID=T_Order_Det.Part_ID where Orde_ID=" & intID) + 1
        frm.Show()
        ' These defaults are set after Show. The activity comes from the header, the warehouse is
        ' the T_Warehouse row whose name matches the T_Parameter value for 'Wrhs', and the price
        ' type is "S".
        frm.cboActivity.SelectedValue = cboActivity.SelectedValue
        frm.cboWrhs.SelectedValue = CInt(GetWert("Select T_Warehouse.ID from T_Warehouse inner join T_Parameter on T_Warehouse.Warehouse=T_Parameter.Value where PrgValue = 'Wrhs'"))
        frm.cboPrice_Type.SelectedValue = "S"
    End Sub

    ''' <summary>
    ''' All selected line IDs from strGetSelID(0) go into one IN list, so several lines can be
    ''' deleted at once. The grid is then reloaded, positions are rewritten as 1 to n in grid order,
    ''' and it is reloaded again. For example, deleting position 2 of 1, 2, 3 leaves 1, 2.
    ''' </summary>
    Private Sub btnOrdLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ExecuteSQL("Delete from T_Order_Det where ID in (" & grdListe.strGetSelID(0) & ")")
            FillOrderDet()
            ' The loop reads column 0 of each row of the reloaded grid, so the numbering follows
            ' the order in which FillOrderDet returns the lines.
            For i As Integer = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                ExecuteSQL("Update T_Order_Det set Pos=" & i + 1 & "where ID = " & grdListe.Item(i, 0))
            Next
            FillOrderDet()
        Else
            Beep()
        End If
    End Sub


    Private Sub txtOrder_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrder_n.DoubleClick
        ' Double-clicking the order number field replaces it with the value from strGetNewNum.
        txtOrder_n.Text = strGetNewNum()
    End Sub

    ''' <summary>
    ''' The header is saved and the user confirms before anything is written. The header insert and
    ''' the detail insert then run in one transaction, and the acknowledgement form opens only after
    ''' a commit.
    ''' </summary>
    Private Sub btnAck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAck.Click
        Dim frm As New frmOrderAck
        Dim success As Boolean
        Dim sql As String
        Dim int_New_OrdA As Integer
        If SaveData() = False Then Exit Sub
        If MsgBox("Do you really want to create a new Order Acknowledgement ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Order Acknowledgement") = MsgBoxResult.No Then
            Exit Sub
        End If

        BeginTransaction()


        ' The header copies the order's terms and amounts. Printed is set to 0, Address comes from
        ' dbo.GetAdreText for the machine's Invo_ID, and Date_d is the server's current time.
        sql = "insert into T_Order_Ack (Machine_n, Order_n, Order_Type, Activity, Printed,Address,Date_d, Contact, PO_Ref, Currency, ExRate, DeliTime, Shipping, Prices, Payment, Warranty, Validity, Others, Print_Rem, VAT_num, Tax, Discount) "
        sql = sql & "select T_Machine.Machine_n, "
        sql = sql & "T_Order.Order_n, "
        sql = sql & "T_Order.Order_Type, "
        sql = sql & "T_Order.Activity, "
        sql = sql & "0, "
        sql = sql & "dbo.GetAdreText(T_Machine.Invo_ID), "
        sql = sql & "getdate(), "
        sql = sql & "T_Order.Contact, "
        sql = sql & "T_Order.PO, "
        sql = sql & "T_Order.Currency, "
        sql = sql & "T_Order.ExRate, "
        sql = sql & "T_Order.DeliTime, "
        sql = sql & "T_Order.Shipping, "
        sql = sql & "T_Order.Prices, "
        sql = sql & "T_Order.Payment, "
        sql = sql & "T_Order.Warranty, "
        sql = sql & "T_Order.Validity, "
        sql = sql & "T_Order.Others,"
        sql = sql & "T_Order.Print_Rem, "
        sql = sql & "T_Order.VAT_num, "
        sql = sql & "T_Order.Tax, "
        sql = sql & "T_Order.Discount "
        sql = sql & "from T_Order "
        sql = sql & "inner join T_Machine on T_Order.Mach_ID = T_Machine.ID "
        sql = sql & "where T_Order.ID = " & intID & " "

        success = ExecuteSQL(sql)

        ' The new acknowledgement ID is read back as this session's last identity value right
        ' after the header insert, so every detail line below is tagged with it.
        int_New_OrdA = GetWert("SELECT @@IDENTITY")

        ' The details come from a derived table that joins three line sources. Every row carries
        ' the new acknowledgement ID as a literal.
        sql = "insert into T_Order_Ack_Det (OrdA_ID, Item_n, ItemDesc, Price, Qty, Pos) "
        sql = sql & "select OrdA_ID, Part_n, ItemDesc, Price, QtyOrder, Pos from "
        sql = sql & "(select " & int_New_OrdA & " as OrdA_ID, "
        sql = sql & " T_Part.Part_n, "
        sql = sql & " T_Order_Det.ItemDesc, "
        ' Ordinary line prices are multiplied by Discount and converted with ExRate. For example,
        ' Price 200, Discount 0.9 and ExRate 2 give 200 × 0.9 / 2 = 90.
        sql = sql & " (T_Order_Det.Price * Discount)/T_Order.ExRate as Price, "
        sql = sql & " T_Order_Det.QtyOrder, "
        sql = sql & " T_Order_Det.Pos "
        sql = sql & " from T_Order_Det  "
        sql = sql & " inner join T_Part on T_Order_Det.Part_ID = T_Part.ID "
        sql = sql & " inner join T_Order on T_Order_Det.Orde_ID = T_Order.ID "
        sql = sql & " where Orde_ID = " & intID & " "

        ' UNION ALL keeps rows that match in all six columns, so identical lines from one source
        ' each become their own acknowledgement line.
        sql = sql & " union all "

        ' Loaner lines are divided by ExRate but get no discount, and each has quantity 1 and the
        ' fixed position 100.
        sql = sql & " select " & int_New_OrdA & ", "
        sql = sql & " T_Order_Det_XL.Part_n, "
        sql = sql & " T_Order_Det_XL.ItemDesc, "
        sql = sql & " T_Order_Det_XL.Price/T_Order.ExRate, "
        sql = sql & " 1, "
        sql = sql & " 100 "
        sql = sql & " from T_Order_Det_XL "
        sql = sql & " inner join T_Order on T_Order_Det_XL.Orde_ID = T_Order.ID "
        sql = sql & " where Orde_ID = " & intID & " "

        sql = sql & " union all "

        ' Work-order lines are copied with price 0, quantity 1 and the fixed position 150.
        sql = sql & " select " & int_New_OrdA & ", "
        sql = sql & " T_Part.Part_n, "
        sql = sql & " T_Order_Det_Work.ItemDesc, "
        sql = sql & " 0, "
        sql = sql & " 1, "
        sql = sql & " 150 "
        sql = sql & " from T_Order_Det_Work  "
        sql = sql & " inner join T_Part on T_Order_Det_Work.Part_ID = T_Part.ID "
        sql = sql & " where Orde_ID = " & intID & ") as Order_Ack_Det"

        ' success stays True only if both the header insert and the detail insert succeeded.
        success = success And ExecuteSQL(sql)

        ' A failure in either insert rolls back both, so no header is left without its lines.
        If success Then
            CommitTransaction()
        Else
            RollbackTransaction()
        End If
        If success Then
            frm.MdiParent = Me.MdiParent
            frm.intID = int_New_OrdA
            frm.Show()
        End If

    End Sub

End Class
