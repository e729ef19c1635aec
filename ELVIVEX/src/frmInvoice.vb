''' <summary>
''' Edits one invoice header and shows its detail lines, with intID as the record key: 0 means a new
''' invoice, and the first successful save inserts the row and sets intID to the new identity.
''' Invo_ID holds the chosen address (the Adre_ID column) and must be non-zero before any save.
''' Saving comes first in booking, printing and line editing, so each of them works on stored data.
''' Booking takes the next invoice number from T_Parameter, marks the invoice booked and carries
''' quantities into the order tables within one transaction. Once chkBooked is set, saving, deleting
''' lines and rebooking are refused.
''' </summary>
Public Class frmInvoice
    Public intID As Integer
    Private Invo_ID As Integer

    Private Sub frmInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo lists are bound before the record is read, so that the lists already hold
        ' their entries when the stored values are loaded into the controls.
        FillCbos()
        If intID <> 0 Then
            Dim strSQL As String
            strSQL = "select T_Invoice.* from T_Invoice where ID = " & intID
            basDataAccess.FillForm(strSQL, Me)
            ' Invo_ID is read with a separate query because it is not shown in a control but is
            ' written back as Adre_ID in SaveData.
            Invo_ID = basDataAccess.GetWert("select Adre_ID from T_Invoice where ID = " & intID)
            ' A non-empty Leitweg ID locks the address text for an existing invoice.
            ' btnInvoiceAddress_Click then fills it with the GetXAdreText layout instead of
            ' GetAdreText.
            If Not txtLeitwegID.Text = "" Then
                txtInvoiceAdress.Enabled = False
            End If
        End If
        ' Runs for new invoices too, so the grid gets its columns even with intID = 0, which
        ' matches no detail rows.
        FillDet()
        ' Without the RechRW right the booked flag can't be edited by hand. It can still be set by
        ' btnBookInvoice_Click.
        If Not basDataAccess.blnGetRecht("RechRW") Then
            chkBooked.Enabled = False
        End If
    End Sub

    Sub FillCbos()
        ' Each list comes from active T_MasterData rows of one PrgType. "order by 2" sorts
        ' activity and order type by GLong, while showing and storing GShort. The two column
        ' widths apply to the GShort and GLong columns.
        cboActivity.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        cboOrder_Type.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_Type.DisplayMember = "GShort"
        cboOrder_Type.ValueMember = "GShort"
        cboOrder_Type.ColumnWidthCol.Add(0, 20)
        cboOrder_Type.ColumnWidthCol.Add(1, 80)

        ' Payment and contact use GLong as both display and value. SaveData stores the combo's
        ' Text, not its SelectedValue.
        cboPayment.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='PayT' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboPayment.DisplayMember = "GLong"
        cboPayment.ValueMember = "GLong"

        cboContact.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='UIng' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboContact.DisplayMember = "GLong"
        cboContact.ValueMember = "GLong"
    End Sub

    Sub FillDet()
        Dim strSQL As String
        ' The column order here sets the grid indexes used below: 0 is ID, 6 the computed
        ' Subtotal, 7 the activity.
        strSQL = "Select ID, Pos, Item_n, ItemDesc, Qty, Price, Qty*Price as Subtotal, Activity as Act, Rem "
        strSQL = strSQL & "from T_Invoice_Det "
        strSQL = strSQL & "where Invo_ID = " & intID & " order by Pos, Item_n"

        basDataAccess.FillGrid(strSQL, grdListe)

        ' The ID column is hidden with width 0 but kept. btnBearbeiten_Click and btnLoeschen_Click
        ' read index 0 to get a line's ID.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 100
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' A failed save just ends the handler. The form stays open with its values, so the user
        ' can correct them after the message.
        If Not SaveData() Then
            Exit Sub
        End If
    End Sub

    Function SaveData() As Boolean
        ' A booked invoice is never written again. PrintInvoice relies on this and skips saving
        ' for booked invoices.
        If chkBooked.Checked Then
            MsgBox("Invoice is already booked !!!", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' An empty payment selection shows up as DBNull, not Nothing, so that is the type tested
        ' here.
        If TypeOf cboPayment.SelectedValue Is DBNull Then
            MsgBox("Please select Payment")
            Return False
        End If
        If txtTax.Text = "" Then
            MsgBox("Please insert Tax-value: Germany=0,19 other countries 0")
            Return False
        End If
        ' Invo_ID stays 0 until an address is picked in btnInvoiceAddress_Click or loaded from an
        ' existing invoice.
        If Invo_ID = 0 Then
            MsgBox("Please select an Invoice-Adress.")
            Return False
        End If

        Dim Ok As Boolean
        Dim strSQL As String
        ' A non-zero intID updates the loaded row. Otherwise a new row is inserted with the same
        ' values, in the column order listed in the insert statement.
        If intID <> 0 Then
            strSQL = "Update T_Invoice set "
            strSQL = strSQL & "Adre_ID=" & basGlobaleFunktionen.IDToDB(Invo_ID) & ", "
            strSQL = strSQL & "Invoice_n=" & basGlobaleFunktionen.TxtToDB(txtInvoice_n.Text) & ", "
            strSQL = strSQL & "Machine_n=" & basGlobaleFunktionen.TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & "Order_n=" & basGlobaleFunktionen.TxtToDB(txtOrder_n.Text) & ", "
            strSQL = strSQL & "Order_Type=" & basGlobaleFunktionen.TxtToDB(cboOrder_Type.Text) & ", "
            strSQL = strSQL & "Activity=" & basGlobaleFunktionen.TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & "Shipping_n=" & basGlobaleFunktionen.TxtToDB(txtShipping_n.Text) & ", "
            strSQL = strSQL & "PO=" & basGlobaleFunktionen.TxtToDB(txtPO.Text) & ", "
            strSQL = strSQL & "Contact=" & basGlobaleFunktionen.TxtToDB(cboContact.Text) & ", "
            strSQL = strSQL & "Rech_d=" & basGlobaleFunktionen.TxtToDB(txtRech_d.Text) & ", "
            strSQL = strSQL & "Print_Rem=" & basGlobaleFunktionen.TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & "InvoiceAdress=" & basGlobaleFunktionen.TxtToDB(txtInvoiceAdress.Text) & ", "
            strSQL = strSQL & "Payment=" & basGlobaleFunktionen.TxtToDB(cboPayment.Text) & ", "
            strSQL = strSQL & "Others=" & basGlobaleFunktionen.TxtToDB(txtOthers.Text) & ", "
            strSQL = strSQL & "VAT_Num=" & basGlobaleFunktionen.TxtToDB(txtVat_Num.Text) & ", "
            strSQL = strSQL & "LeitwegID=" & basGlobaleFunktionen.TxtToDB(txtLeitwegID.Text) & ", "
            ' BE_ID and Tax go through NumToDB and the rest through TxtToDB or IDToDB, matching
            ' the kind of each column.
            strSQL = strSQL & "BE_ID=" & basGlobaleFunktionen.NumToDB(txtBE_ID.Text) & ", "
            strSQL = strSQL & "Tax=" & basGlobaleFunktionen.NumToDB(txtTax.Text) & " "
            strSQL = strSQL & "where ID = " & intID
            Ok = basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Invoice (Adre_ID,Invoice_n, Machine_n, Order_n, Order_Type, Activity, Shipping_n, PO, Contact, Rech_d, Print_Rem, InvoiceAdress, Payment,VAT_Num,LeitwegID,BE_ID, Others, Tax) values ("
            strSQL = strSQL & basGlobaleFunktionen.IDToDB(Invo_ID) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtInvoice_n.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtMachine_n.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtOrder_n.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(cboOrder_Type.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(cboActivity.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtShipping_n.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtPO.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(cboContact.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtRech_d.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtPrint_Rem.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtInvoiceAdress.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(cboPayment.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtVat_Num.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtLeitwegID.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.NumToDB(txtBE_ID.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.TxtToDB(txtOthers.Text) & ", "

            strSQL = strSQL & basGlobaleFunktionen.NumToDB(txtTax.Text) & ") "
            Ok = basDataAccess.ExecuteSQL(strSQL, 30)
            If Ok Then
                ' Storing the new identity turns later saves into updates of this row. Booking,
                ' printing and line editing use it as the invoice key.
                intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            End If
        End If
        Return Ok
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' On each repaint the current row is drawn highlighted. This is skipped for an empty grid,
        ' which has no current cell to select.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnInvoiceAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvoiceAddress.Click
        Dim frmDialog As New frmEmailSuchen
        If frmDialog.ShowDialog = DialogResult.OK Then
            If Not txtLeitwegID.Text = "" Then
                ' Column 0 of the address dialog's current row is the address ID. It is both
                ' passed to the SQL text function and kept in Invo_ID.
                txtInvoiceAdress.Text = basDataAccess.GetWert("select dbo.GetXAdreText(" & frmDialog.grdKunde.Item(frmDialog.grdKunde.CurrentRowIndex, 0) & ")")
            Else
                txtInvoiceAdress.Text = basDataAccess.GetWert("select dbo.GetAdreText(" & frmDialog.grdKunde.Item(frmDialog.grdKunde.CurrentRowIndex, 0) & ")")
            End If
            Invo_ID = frmDialog.grdKunde.Item(frmDialog.grdKunde.CurrentRowIndex, 0)
        End If
        frmDialog.Dispose()
    End Sub

    Private Sub btnRemService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemService.Click
        Dim frmDialog As New frmTextBauSuchen
        ' strType picks the text-block category the dialog lists. Column 2 of the chosen row
        ' replaces the whole print remark, with no appending.
        frmDialog.strType = "ReSe"
        If frmDialog.ShowDialog = DialogResult.OK Then
            txtPrint_Rem.Text = frmDialog.grdListe.Item(frmDialog.grdListe.CurrentRowIndex, 2)
        End If
        frmDialog.Dispose()
    End Sub

    Private Sub btnRemSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemSales.Click
        Dim frmDialog As New frmTextBauSuchen
        ' Same as btnRemService_Click, but with the "ReSa" category.
        frmDialog.strType = "ReSa"
        If frmDialog.ShowDialog = DialogResult.OK Then
            txtPrint_Rem.Text = frmDialog.grdListe.Item(frmDialog.grdListe.CurrentRowIndex, 2)

        End If
        frmDialog.Dispose()
    End Sub

    Private Sub btnBookInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBookInvoice.Click
        ' Booking is refused whenever the connection string contains "Abo", before anything is
        ' saved.
        If InStr(basDataAccess.g_conDB.ConnectionString, "Abo") > 0 Then
            MsgBox("Keine Rechnungsbuchung auf der Abo-Version möglich. Bitte in die Server-Version wechseln.")
            Exit Sub
        End If
        'Zuerst speichern
        If Not SaveData() Then
            ' Saving first makes sure intID exists and the header is stored before the number is
            ' assigned.
            Exit Sub
        End If

        Dim blnOK As Boolean
        Dim strInv_n As String
        Dim strSQL As String
        ' The parameter, the invoice and the order quantities are written in one transaction, so
        ' either all of them are stored or, on rollback, none. The read locks the counter until
        ' then, so two bookings can't take the same number.
        basDataAccess.BeginTransaction()
        'neue Rechnungsnummer ermitteln
        strInv_n = basDataAccess.GetWert("select Value from T_Parameter with (updlock) where PrgValue = 'InvN'")
        ' The part after the first "/" is incremented and the prefix kept, because + binds tighter
        ' than &. For example, "R/41" gives "R/" & ("41" + 1) = "R/42". Numeric conversion drops
        ' leading zeros, so "R/0041" gives "R/42". Without a "/", IndexOf is -1 and the whole
        ' value is incremented.
        strInv_n = strInv_n.Substring(0, strInv_n.IndexOf("/") + 1) & strInv_n.Substring(strInv_n.IndexOf("/") + 1) + 1
        'Check, if Invoice number already exists
        If basDataAccess.GetWert("Select count(*) from T_Invoice where Invoice_n = '" & strInv_n & "' ") > 0 Then
            basDataAccess.RollbackTransaction()
            MsgBox("Die Rechnungsnummer: " & strInv_n & " wurde bereits vergeben. Bitte prüfen Sie die aktuelle Rechnungsnummer unter Tools->Parameter")
            Exit Sub
        End If

        'Invoice Parameter Update
        basDataAccess.ExecuteSQL("update T_Parameter set Value = '" & strInv_n & "' where PrgValue = 'InvN'", 30)
        'Invoice update
        strSQL = "update T_Invoice "
        ' The new number overwrites whatever was typed into Invoice_n, and the invoice is marked
        ' booked in the same statement.
        strSQL = strSQL & "set Invoice_n = '" & strInv_n & "', "
        strSQL = strSQL & "    Booked = 1 "
        strSQL = strSQL & "where ID = " & intID
        blnOK = basDataAccess.ExecuteSQL(strSQL, 30)

        ' Invoices with Abschlag = 1 add their own line quantities to the linked order lines. For
        ' example, QtyInvoiceTot NULL plus a line Qty of 3 gives 3, and a later invoice with 2
        ' gives 5. Only order lines referenced by this invoice's ODet_ID are touched.
        If basDataAccess.GetWert("select Abschlag from T_Invoice where ID = " & intID) = 1 Then
            'Change Qty_in_Invoice in T_Order_Det for the actual invoice (Grand Totals)
            strSQL = "update T_Order_Det "
            strSQL = strSQL & "set QtyInvoiceTot = IsNull(QtyInvoiceTot, 0) + (select IsNull(T_Invoice_Det.Qty, 0) "
            strSQL = strSQL & "                                                from T_Invoice_Det "
            strSQL = strSQL & "                                                where T_Invoice_Det.ODet_ID = T_Order_Det.ID "
            strSQL = strSQL & "                                                and T_Invoice_Det.Invo_ID = " & intID & ") "
            strSQL = strSQL & "where ID in (select ODet_ID from T_Invoice_Det where Invo_ID = " & intID & ")"
            ' And, unlike AndAlso, still runs the statement after an earlier failure. blnOK just
            ' records whether every step succeeded.
            blnOK = blnOK And basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            ' The order is found by matching Order_n text between T_Invoice and T_Order, not by a
            ' stored key.
            Dim lngOrde_ID As Integer = basDataAccess.GetWert("select T_Order.ID from T_Order inner join T_Invoice on T_Order.Order_n=T_Invoice.Order_n where T_Invoice.ID = " & intID)
            'Order update
            strSQL = "update T_Order "
            ' The invoice's Abschlag value, with NULL read as 0, is added to the order's running
            ' Abschlag.
            strSQL = strSQL & "set Abschlag = IsNull(Abschlag, 0) + (select IsNull(Abschlag, 0) from T_Invoice "
            strSQL = strSQL & "                                      where T_Order.Order_n = T_Invoice.Order_n "
            strSQL = strSQL & "                                      and T_Invoice.ID = " & intID & ") "
            strSQL = strSQL & "where T_Order.ID = " & lngOrde_ID
            blnOK = blnOK And basDataAccess.ExecuteSQL(strSQL, 30)
            ' If ext invoice is grand total invoice then set the QtyInvoiceTot = QtyShipTot
            If basDataAccess.GetWert("Select Abschlag from T_Order where T_Order.ID = " & lngOrde_ID) = 1 Then
                'Change Qty_in_Invoice in T_Order_Det for the actual invoice (Grand Totals)
                strSQL = "update T_Order_Det "
                strSQL = strSQL & "set QtyInvoiceTot = QtyShipTot "
                strSQL = strSQL & "where Orde_ID= " & lngOrde_ID
                blnOK = blnOK And basDataAccess.ExecuteSQL(strSQL, 30)
            End If

        End If
        ' Commit happens only if every tracked step succeeded. Only then is the form updated to
        ' show the number and the booked state. A rollback gives no message.
        If blnOK Then
            basDataAccess.CommitTransaction()
            Me.txtInvoice_n.Text = strInv_n
            chkBooked.Checked = True
            MsgBox("Booking successfull - you may close this Order.", MsgBoxStyle.Information)
        Else
            basDataAccess.RollbackTransaction()
        End If
    End Sub

    Private Sub btnPrintInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintInvoice.Click
        PrintInvoice("Invoice.lst")
    End Sub
    Sub PrintInvoice(ByVal strFile As String)
        Dim strSQL_Invo As String
        Dim strSQL_Invo_Det As String
        If chkBooked.Checked Then
            ' A booked invoice is printed from the database as stored, so edits made on the form
            ' are not part of the printout.
            MsgBox("Invoice is already booked !!! Changed Data will not be saved !!!", MsgBoxStyle.Exclamation)
        Else
            If Not SaveData() Then
                Exit Sub
            End If
        End If

        ' GESAMT sums quantity times price rounded to two places, so it matches the RPRICE lines
        ' of the detail query. For example, Qty 4 at 2.499 adds 4 × 2.50 = 10.00 rather than
        ' 9.996. Line feeds are removed from the address and PO for the report fields.
        strSQL_Invo = "SELECT *,(Replace(InvoiceAdress,char(10),'')) as Addresse,(Replace(PO,char(10),'')) as PO_n, (SELECT SUM(Qty*ROUND(Price,2)) FROM T_Invoice_Det WHERE T_Invoice_Det.Invo_ID = " & intID & ") as GESAMT from T_Invoice where ID = " & intID
        strSQL_Invo_Det = "SELECT T_Invoice_Det.*,ROUND(T_Invoice_Det.price,2) as RPRICE FROM T_Invoice_Det WHERE T_Invoice_Det.Invo_ID = " & intID & " order by Pos"
        ' Header and lines are linked from ID to Invo_ID, and the header table is bound as
        ' "Master". strFile picks the layout, so both print buttons share this path.
        basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL_Invo, strSQL_Invo_Det, "ID", "Invo_ID"), "Master")
        basDataAccess.llaReport.AutoDesignerFile = strFile
        basDataAccess.llaReport.AutoShowSelectFile = False
        basDataAccess.llaReport.AutoShowPrintOptions = False
        basDataAccess.llaReport.ConvertCRLF = True
        basDataAccess.llaReport.AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
        basDataAccess.llaReport.AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        Try
            ' Holding Ctrl while clicking opens the layout designer instead of the print preview.
            If Control.ModifierKeys = Keys.Control Then
                basDataAccess.llaReport.Design()
            Else
                basDataAccess.llaReport.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmDialog As New frmInvoiceDet
        ' Lines can be edited only with a row selected and only on invoices whose Abschlag is 1.
        ' Any other case just beeps.
        If grdListe.CurrentRowIndex >= 0 And basDataAccess.GetWert("select Abschlag from T_Invoice where ID = " & intID) = 1 Then
            If Not SaveData() Then
                Exit Sub
            End If
            frmDialog.MdiParent = Me.MdiParent
            ' The detail form gets the hidden line ID, the invoice key, and this form as frmListe.
            frmDialog.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmDialog.intInvo_ID = intID
            frmDialog.frmListe = Me
            frmDialog.Show()
        Else
            Beep()
        End If
    End Sub


    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.CurrentRowIndex >= 0 Then
            If chkBooked.Checked Then
                MsgBox("Invoice is already booked !!!", MsgBoxStyle.Exclamation)
            Else
                If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
                ' Every ID returned by grdListe.strGetSelID(0) goes into the IN list, so more than
                ' the current row may be deleted.
                basDataAccess.ExecuteSQL("Delete from T_Invoice_Det where ID in (" & grdListe.strGetSelID(0) & ")", 30)
                FillDet()
                Dim intRowCount As Integer
                ' After the refill, positions are rewritten as 1..n in grid order (Pos, Item_n),
                ' closing gaps. For example, lines at 1,2,3 with 2 deleted become 1 and 2. The
                ' second FillDet shows the new numbers.
                For intRowCount = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                    basDataAccess.ExecuteSQL("Update T_Invoice_Det set Pos=" & intRowCount + 1 & "where ID = " & grdListe.Item(intRowCount, 0), 30)
                Next
                FillDet()

            End If
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' A double-click goes through the edit button, so the same row and Abschlag checks apply.
        btnBearbeiten.PerformClick()
    End Sub

    Private Sub btnPrintInvoiceLogo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintInvoiceLogo.Click
        PrintInvoice("InvoiceLogo.lst")
    End Sub

    Private Sub btnXRechnung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnXRechnung.Click
        Dim strFile As String
        ' The user's XInvoice flag is compared as the text "False". Only that exact result blocks
        ' the export.
        If basDataAccess.GetWert("Select XInvoice from T_User where ID=" & basGlobaleFunktionen.intGetUserID()) = "False" Then
            MsgBox("Sie müssen als Absender einer XRechnung markiert sein")
            Exit Sub
        End If
        If txtLeitwegID.Text = "" Then
            MsgBox("Please insert Leitweg ID")
            Exit Sub
        End If
        ' Only booked invoices can be exported, so the export always carries the final invoice
        ' number.
        If chkBooked.Checked = False Then
            MsgBox("Please book the Invoice before generating the X-Invoice")
            Exit Sub
        End If
        ' An empty file name from CONXRechnung means nothing was produced, and then no mail is
        ' opened. Otherwise the XEmp parameter, a subject with the invoice number, the body text
        ' and the file are handed to DisplayMailOutlook.
        strFile = basGlobaleFunktionen.CONXRechnung(intID, False)
        If strFile <> "" Then
            basGlobaleFunktionen.DisplayMailOutlook(basDataAccess.strGetParameter("XEmp"), "", "Rechnung: " & txtInvoice_n.Text, "als Anlage erhalten Sie Ihre aktuelle Rechnung.", strFile)
        End If
    End Sub
End Class
