' Edits one credit note: a header row in T_Credit, identified by intID, and its detail rows in
' T_Credit_Det, shown in grdListe. Load fills the two combo lists, then the header fields if intID
' is non-zero, then the grid. SaveData either updates the existing row or inserts a new one and
' stores the new identity in intID, so every later query on this form points at that row. Booking
' and editing a detail row call SaveData first and stop if it returns False; booking then checks
' quantities, draws the next number from the shared counter and posts to the order tables inside
' one transaction. Printing and deleting a detail row work only on what is already stored.
Imports combit.ListLabel11


Public Class frmCredit
    ''' <summary>
    ''' Zero means the credit note has no row yet; SaveData replaces it with the new identity after
    ''' the first insert.
    ''' </summary>
    Public intID As Integer

    ''' <summary>
    ''' The combo lists are filled before FillForm writes the stored values into the controls. With
    ''' intID 0 no header is read, and FillDet then queries Cred_ID = 0.
    ''' </summary>
    Private Sub frmCredit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillCbos()

        'Daten Master lesen
        If Me.intID <> 0 Then
            Dim strSQL As String = "select T_Credit.* from T_Credit " & _
                                   "where ID = " & Me.intID

            basDataAccess.FillForm(strSQL, Me)
        End If

        'Grid auffüllen
        Me.FillDet()
    End Sub
    ''' <summary>
    ''' Both lists hold only active T_MasterData entries whose type has PrgType 'ActC' or 'OrdT',
    ''' sorted by GLong (column 2). Display and value are both GShort, so the short code is what
    ''' SaveData later writes through the combo's Text.
    ''' </summary>
    Public Sub FillCbos()
        ' Activity
        Me.cboActivity.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " & _
                                                            "where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        Me.cboActivity.DisplayMember = "GShort"
        Me.cboActivity.ValueMember = "GShort"
        Me.cboActivity.ColumnWidthCol.Add(0, 20)
        Me.cboActivity.ColumnWidthCol.Add(1, 80)

        ' Type 
        Me.cboOrder_Type.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID " & _
                                                            "where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        Me.cboOrder_Type.DisplayMember = "GShort"
        Me.cboOrder_Type.ValueMember = "GShort"
        Me.cboOrder_Type.ColumnWidthCol.Add(0, 20)
        Me.cboOrder_Type.ColumnWidthCol.Add(1, 80)
    End Sub

    Public Sub FillDet()
        ' The column order fixes the grid indexes used below and by the buttons: 0 is ID, 8 is
        ' Rem. Subtotal is computed here and not stored, e.g. Qty 3 and Price 12.50 give 37.50.
        Dim strSQL As String = "Select ID, Pos, Item_n, ItemDesc, Qty, Price, Qty*Price as Subtotal, Activity as Act, Rem "

        strSQL &= "from T_Credit_Det "

        strSQL &= "where Cred_ID = " & Me.intID & " order by Pos, Item_n"

        basDataAccess.FillGrid(strSQL, Me.grdListe)

        ' Width 0 hides the ID column while keeping it in the grid, because btnBearbeiten and
        ' btnLoeschen read the row ID from column 0.
        Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
        Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 150
        Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
        Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
        Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 80
        Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 80
        Me.grdListe.TableStyles(0).GridColumnStyles(8).Width = 100
    End Sub
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Me.SaveData = False Then Exit Sub
    End Sub
    ''' <summary>
    ''' Returns False without writing when chkBooked is set. Otherwise it runs an UPDATE when intID
    ''' is non-zero and an INSERT when it is zero. Text fields pass through TxtToDB and only Tax
    ''' through NumToDB. The INSERT column list and the value list must stay in the same order.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSQL As String

        If Me.chkBooked.Checked = True Then
            MsgBox("Credit Note is already booked !!!", MsgBoxStyle.Exclamation)
            Return False
        End If

        If Me.intID <> 0 Then
            strSQL = "Update T_Credit set "
            strSQL &= "Credit_n=" & TxtToDB(Me.txtCredit_n.Text) & ", "
            strSQL &= "Machine_n=" & TxtToDB(Me.txtMachine_n.Text) & ", "
            strSQL &= "Order_n=" & TxtToDB(Me.txtOrder_n.Text) & ", "
            strSQL &= "Order_Type=" & TxtToDB(Me.cboOrder_Type.Text) & ", "
            strSQL &= "Activity=" & TxtToDB(Me.cboActivity.Text) & ", "
            strSQL &= "Rech_PHI_NR=" & TxtToDB(Me.txtRech_PHI_NR.Text) & ", "
            strSQL &= "Shipping_n=" & TxtToDB(Me.txtShipping_n.Text) & ", "
            strSQL &= "PO=" & TxtToDB(Me.txtPO.Text) & ", "
            strSQL &= "Contact=" & TxtToDB(Me.txtContact.Text) & ", "
            strSQL &= "Rech_d=" & TxtToDB(Me.txtRech_d.Text) & ", "
            strSQL &= "Print_Rem=" & TxtToDB(Me.txtPrint_Rem.Text) & ", "
            strSQL &= "InvoiceAdress=" & TxtToDB(Me.txtInvoiceAdress.Text) & ", "
            strSQL &= "Payment=" & TxtToDB(Me.txtPayment.Text) & ", "
            strSQL &= "Others=" & TxtToDB(Me.txtOthers.Text) & ", "
            strSQL &= "Vat_Num=" & TxtToDB(Me.txtVat_Num.Text) & ", "
            strSQL &= "Tax=" & NumToDB(Me.txtTax.Text) & " "

            strSQL &= "where ID = " & Me.intID

            Return basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Credit (Credit_n, Machine_n, Order_n, Order_Type, Activity, Rech_PHI_NR, Shipping_n, PO, Contact, Rech_d, Print_Rem, InvoiceAdress, Payment, Others,Vat_Num, Tax) values ("
            strSQL &= TxtToDB(Me.txtCredit_n.Text) & ", "
            strSQL &= TxtToDB(Me.txtMachine_n.Text) & ", "
            strSQL &= TxtToDB(Me.txtOrder_n.Text) & ", "
            strSQL &= TxtToDB(Me.cboOrder_Type.Text) & ", "
            strSQL &= TxtToDB(Me.cboActivity.Text) & ", "
            strSQL &= TxtToDB(Me.txtRech_PHI_NR.Text) & ", "
            strSQL &= TxtToDB(Me.txtShipping_n.Text) & ", "
            strSQL &= TxtToDB(Me.txtPO.Text) & ", "
            strSQL &= TxtToDB(Me.txtContact.Text) & ", "
            strSQL &= TxtToDB(Me.txtRech_d.Text) & ", "
            strSQL &= TxtToDB(Me.txtPrint_Rem.Text) & ", "
            strSQL &= TxtToDB(Me.txtInvoiceAdress.Text) & ", "
            strSQL &= TxtToDB(Me.txtPayment.Text) & ", "
            strSQL &= TxtToDB(Me.txtOthers.Text) & ", "
            strSQL &= TxtToDB(Me.txtVat_Num.Text) & ", "
            strSQL &= NumToDB(Me.txtTax.Text) & ") "

            If basDataAccess.ExecuteSQL(strSQL, 30) = True Then
                ' Read right after the insert, so intID points at the new row and later calls to
                ' SaveData update it instead of inserting a second one.
                Me.intID = basDataAccess.GetWert("SELECT @@IDENTITY")

                Return True
            Else
                Return False
            End If
        End If
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub grdListe_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Re-selects the current row on each repaint. The row count check keeps CurrentCell from
        ' being used on an empty grid.
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnCreditAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreditAddress.Click

        ' Only when the search dialog returns OK is the ID in column 0 of its current row passed
        ' to dbo.GetAdreText. The text goes into the address box and is stored only on the next
        ' SaveData.
        Dim frmSuchen As New frmEmailSuchen
        If frmSuchen.ShowDialog = DialogResult.OK Then
            Me.txtInvoiceAdress.Text = basDataAccess.GetWert("select dbo.GetAdreText(" & frmSuchen.grdKunde.Item(frmSuchen.grdKunde.CurrentRowIndex, 0) & ")")
        End If
        frmSuchen.Dispose()

    End Sub

    Private Sub btnBookCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBookCredit.Click
        ' SaveData returns False when chkBooked is set, so an already booked credit note stops
        ' here.
        If Me.SaveData = False Then Exit Sub

        Dim blnSuccess As Boolean
        Dim strSQL As String

        ' Counts detail rows whose order line would end below zero. Example: invoiced 10, already
        ' credited 7, crediting 4 gives 10 - 7 - 4 = -1 and blocks the booking, while crediting 3
        ' gives 0 and passes. A null QtyCreditTot counts as 0.
        strSQL = "Select count(*) "
        strSQL &= "from T_Order_Det inner join T_Credit_Det on T_Credit_Det.ODet_ID = T_Order_Det.ID "
        strSQL &= "where QtyInvoiceTot-IsNull(QtyCreditTot, 0)-qty<0 and Cred_ID = " & Me.intID

        If basDataAccess.GetWert(strSQL) > 0 Then
            MsgBox("It is not possible to credit more parts then there were invoiced")
            Exit Sub
        End If

        basDataAccess.BeginTransaction()

        ' Neues Kreditnr. holen
        Dim strKreditNr As String = basDataAccess.GetWert("select Value from T_Parameter with (updlock) where PrgValue = 'InvN'")
        ' The counter keeps everything up to and including the first "/" and adds 1 to the number
        ' after it, so "AB/41" is stored as "AB/42". With no "/", IndexOf gives -1, the prefix is
        ' empty and the whole value is parsed as a number. The read locks the counter and this
        ' update runs inside the transaction, so a rollback also restores the counter and two
        ' bookings can't take the same number.
        blnSuccess = basDataAccess.ExecuteSQL("update T_Parameter set Value = '" & strKreditNr.Substring(0, strKreditNr.IndexOf("/") + 1) & CDbl(strKreditNr.Substring(strKreditNr.IndexOf("/") + 1)) + 1 & "' where PrgValue = 'InvN'", 30)

        ' Credit_n gets the same incremented value that was written to the counter, not the value
        ' read, and Booked = 1 marks the row as closed.
        strSQL = "update T_Credit "
        strSQL &= "set Credit_n = '" & strKreditNr.Substring(0, strKreditNr.IndexOf("/") + 1) & CDbl(strKreditNr.Substring(strKreditNr.IndexOf("/") + 1)) + 1 & "', "
        strSQL &= "    Booked = 1 "
        strSQL &= "where ID = " & Me.intID

        ' And, not AndAlso, so every later statement still runs after a failure; blnSuccess stays
        ' False and the whole transaction is rolled back below.
        blnSuccess = blnSuccess And basDataAccess.ExecuteSQL(strSQL, 30)

        ' Abschlagsrechnung?
        If basDataAccess.GetWert("select Abschlag from T_Credit where ID = " & Me.intID) = 1 Then
            ' For each order line linked through ODet_ID, the credited Qty is added to
            ' QtyCreditTot. This is the total the quantity check above reads on later bookings.
            strSQL = "update T_Order_Det "
            strSQL &= "set QtyCreditTot = IsNull(QtyCreditTot, 0) + (select IsNull(T_Credit_Det.Qty, 0) "
            strSQL &= "                                              from T_Credit_Det "
            strSQL &= "                                              where T_Credit_Det.ODet_ID = T_Order_Det.ID "
            strSQL &= "                                              and T_Credit_Det.Cred_ID = " & Me.intID & ") "
            strSQL &= "where ID in (select ODet_ID from T_Credit_Det where Cred_ID = " & Me.intID & ")"

            blnSuccess = blnSuccess And basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            ' When Abschlag is not 1, the credit note's Abschlag value is added to the order with
            ' the same Order_n. Nulls count as 0, e.g. order null and credit 250 give 250.
            strSQL = "update T_Order "
            strSQL &= "set Abschlag = IsNull(Abschlag, 0) + (select IsNull(Abschlag, 0) from T_Credit "
            strSQL &= "                                      where T_Order.Order_n = T_Credit.Order_n "
            strSQL &= "                                      and T_Credit.ID = " & Me.intID & ") "
            strSQL &= "where Order_n = (select Order_n from T_Credit where ID = " & Me.intID & ")"

            blnSuccess = blnSuccess And basDataAccess.ExecuteSQL(strSQL, 30)
        End If

        ' Commits only if the counter update, the credit update and the order update all
        ' succeeded.
        If blnSuccess = True Then
            basDataAccess.CommitTransaction()

            ' This runs only when the transaction committed.
            Me.txtCredit_n.Text = strKreditNr.Substring(0, strKreditNr.IndexOf("/") + 1) & CDbl(strKreditNr.Substring(strKreditNr.IndexOf("/") + 1)) + 1
            ' Once checked, SaveData and the delete button both refuse further changes to this
            ' credit note.
            Me.chkBooked.Checked = True

            MsgBox("Booking successfull !!!", MsgBoxStyle.Information)
        Else
            ' No message is shown here, and the text box keeps its old number.
            basDataAccess.RollbackTransaction()
        End If
    End Sub

    Private Sub btnPrintCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCredit.Click
        ' The two print buttons differ only in the layout file they pass.
        Me.PrintCreditNote("CreditInvoice.lst")
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click

        ' Editieren

        Dim frmEdit As New frmCreditDet


        ' Check active and abschlagsrechnung

        If (Me.grdListe.CurrentRowIndex >= 0) And basDataAccess.GetWert("select Abschlag from T_Credit where ID = " & Me.intID) = 1 Then

            ' Editing needs a selected row and Abschlag = 1 on the stored credit note. Saving
            ' first gives a new credit note a real ID before frmCreditDet receives it as
            ' intCred_ID.
            If Me.SaveData = False Then Exit Sub

            frmEdit.MdiParent = Me.MdiParent
            ' Row ID from the hidden column 0. The detail form opens without blocking, as a child
            ' of the same MDI parent.
            frmEdit.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
            frmEdit.intCred_ID = Me.intID
            frmEdit.frmListe = Me

            frmEdit.Show()

        Else
            Beep()
        End If
    End Sub

    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        ' Deletion needs a selected row and an unbooked credit note. The header is not saved, and
        ' the grid is reloaded afterwards.
        If Me.grdListe.CurrentRowIndex >= 0 Then
            If Me.chkBooked.Checked = True Then
                MsgBox("Credit Note is already booked !!!", MsgBoxStyle.Exclamation)
            Else
                basDataAccess.ExecuteSQL("delete T_Credit_Det where ID = " & Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0), 30)
                Me.FillDet()
            End If
        Else
            Beep()
        End If
    End Sub

    Private Sub btnCreditLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreditLogo.Click
        Me.PrintCreditNote("CreditInvoiceLogo.lst")
    End Sub

    ''' <summary>
    ''' Uses only stored data, so unsaved edits on the form are not printed. Any earlier report
    ''' object kept in basDataAccess is disposed before a new one is created.
    ''' </summary>
    Private Sub PrintCreditNote(ByVal strFile As String)
        Dim strSQL As String


        If Not basDataAccess.llaReport Is Nothing Then basDataAccess.llaReport.Dispose()
        basDataAccess.llaReport = New ListLabel
        basDataAccess.llaReport.LicensingInfo = "YOUR_LICENSING_INFO"

        ' Addresse is the invoice address with line feeds (char(10)) removed. GESAMT sums Qty
        ' times the price rounded to two places, e.g. 2 × 9.999 gives 2 × 10.00 = 20.00.
        strSQL = "SELECT T_Credit.*,(Replace(InvoiceAdress,char(10),'')) as Addresse, (SELECT SUM(Qty*ROUND(Price,2)) FROM T_Credit_Det WHERE T_Credit_Det.Cred_ID = " & Me.intID & ") as GESAMT from T_Credit where ID = " & Me.intID

        Dim strDet As String = "SELECT T_Credit_Det.*,ROUND(T_Credit_Det.price,2) as RPRICE FROM T_Credit_Det WHERE T_Credit_Det.Cred_ID = " & Me.intID & " order by Pos "

        ' Detail rows are linked to the master by ID → Cred_ID and sorted by Pos.
        basDataAccess.llaReport.SetDataBinding(basDataAccess.GetDataSetMasterDetail(strSQL, strDet, "ID", "Cred_ID"), "Master")


        basDataAccess.llaReport.AutoDesignerFile = strFile
        basDataAccess.llaReport.AutoShowSelectFile = False
        basDataAccess.llaReport.AutoShowPrintOptions = False
        basDataAccess.llaReport.ConvertCRLF = True
        basDataAccess.llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
        basDataAccess.llaReport.AutoDestination = LlPrintMode.Preview

        Try
            ' Holding Ctrl while clicking opens the layout designer instead of the preview. Any
            ' error from either call is only shown in a message box.
            If Control.ModifierKeys = Keys.Control Then
                basDataAccess.llaReport.Design()
            Else
                basDataAccess.llaReport.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Double-clicking a row goes through the same checks as the edit button.
        Me.btnBearbeiten.PerformClick()
    End Sub
End Class
