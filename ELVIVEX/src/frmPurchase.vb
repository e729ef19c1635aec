Imports combit.ListLabel11
Public Class frmPurchase
    Inherits System.Windows.Forms.Form

#Region "Properties"
    ''' <summary>
    ''' ID of the T_Purch row being edited, set by the caller before Show. 0 means a new header.
    ''' SaveData replaces it with the new identity after an insert, so later saves update that row
    ''' instead of inserting again. The detail forms receive it as intPurch_ID.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Read only in FillCbos. "PXL" limits the type combo to PXL rows. Any other value, including
    ''' Nothing, lists every other type.
    ''' </summary>
    Public strType As String
    ''' <summary>
    ''' Refreshed through FillPartPurch and FillXLPurch after btnSpeichern saves. If it is not set,
    ''' those calls throw, and the empty Catch there swallows the exception.
    ''' </summary>
    Public frmListe As ELVIVEX.frmPart

    ''' <summary>
    ''' False during Load, so the cboCurrency_SelectedIndexChanged and cboVend_SelectedValueChanged
    ''' handlers return early and do not overwrite values that Load is still setting.
    ''' cboVend_SelectedIndexChanged does not check it.
    ''' </summary>
    Private blnLoaded As Boolean = False
#End Region

#Region "Methods"

    ''' <summary>
    ''' FillCbos must run first, because FillForm and the SelectedValue assignments below need
    ''' combos that already have their data sources. A nonzero intID loads the stored header; 0
    ''' fills defaults for a new one.
    ''' </summary>
    Private Sub frmPurchase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        FillCbos()
        If intID <> 0 Then
            ' Existing header: the whole T_Purch row is handed to FillForm with this form as the
            ' target.
            strSQL = "Select * from T_Purch where ID = " & intID
            FillForm(strSQL, Me)
        Else
            ' New header: the default vendor is the T_Vendor row whose Vendor_n equals the
            ' T_Parameter value stored under PrgValue 'SVen'.
            cboVend.SelectedValue = CInt(ELVIVEX.GetWert("Select ID from T_Vendor where Vendor_n = (select Value as Vend from T_Parameter where PrgValue = 'SVen')"))
            ' Only the vendor's Currency column is queried, so FillForm sets just the currency
            ' from the vendor default.
            strSQL = "select Currency from T_Vendor where T_Vendor.ID = " & cboVend.SelectedValue
            FillForm(strSQL, Me)
            ' The rate is looked up here explicitly, because cboCurrency_SelectedIndexChanged
            ' returns early while blnLoaded is still False.
            txtExRate.Text = ELVIVEX.GetWert("select ExRate from T_Currency where Currency = '" & cboCurrency.SelectedValue & "'")
            ' Nested lookup: the inner GetWert fetches the vendor's Adre_ID, and the outer one
            ' passes it to the database function dbo.GetAdreText to get the address text.
            txtAdress.Text = ELVIVEX.GetWert("select dbo.GetAdreText(" & ELVIVEX.GetWert("select Adre_ID from t_Vendor where ID = " & cboVend.SelectedValue) & ")")
            ' Delivery and invoice addresses come from the parameters keyed "Deli" and "Invo", not
            ' from the vendor.
            txtDeli_Adress.Text = ELVIVEX.strGetParameter("Deli")
            txtInv_Adress.Text = ELVIVEX.strGetParameter("Invo")
        End If

        ' The type text chooses the grid source: PXL shows T_Purch_Det_XL lines through FillXLDet,
        ' and every other type shows T_Purch_Det lines through FillDet. DropDownList stops the PXL
        ' type text from being edited.
        If cboPurch_type.Text = "PXL" Then
            cboPurch_type.DropDownStyle = ComboBoxStyle.DropDownList
            FillXLDet()
        Else
            FillDet()
        End If
        ' Set only after all initial values are in place, so the change handlers react from now
        ' on.
        blnLoaded = True

        SetBenutzerrechte()

    End Sub

    ''' <summary>
    ''' Only the PurchaseRW right changes anything. Without it, the buttons for printing, receiving,
    ''' adding or deleting lines, saving and picking addresses are disabled. Buttons not listed
    ''' here, such as btnBearbeiten, keep their state.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        Dim blnR As Boolean
        Dim blnRW As Boolean

        blnR = ELVIVEX.blnGetRecht("PurchaseR")
        blnRW = ELVIVEX.blnGetRecht("PurchaseRW")

        If blnRW = False Then
            btnPrintPurchase.Enabled = False
            btnReceive.Enabled = False
            btnNeu.Enabled = False
            btnLoeschen.Enabled = False
            btnSpeichern.Enabled = False
            btnAddress.Enabled = False
            btnDeliveryAddress.Enabled = False
            btnInvoiceAddress.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The type list holds the distinct Purch_type values already stored in T_Purch, so a type
    ''' shows up only after some purchase has used it.
    ''' </summary>
    Public Sub FillCbos()
        Dim strSQL As String

        If strType = "PXL" Then
            strSQL = "select distinct Purch_type from T_Purch where Purch_type = 'PXL' order by 1"
            cboPurch_type.DataSource = GetDataSet(strSQL).Tables(0)
            cboPurch_type.DisplayMember = "Purch_type"
            cboPurch_type.ValueMember = "Purch_type"
        Else
            strSQL = "select distinct Purch_type from T_Purch where Purch_type != 'PXL' order by 1"
            cboPurch_type.DataSource = GetDataSet(strSQL).Tables(0)
            cboPurch_type.DisplayMember = "Purch_type"
            cboPurch_type.ValueMember = "Purch_type"
            ' Non-PXL purchases start with PST selected; on load FillForm runs after this.
            cboPurch_type.SelectedValue = "PST"
        End If

        strSQL = "Select ID, Vendor_n,Contact from T_Vendor order by 2"
        cboVend.DataSource = GetDataSet(strSQL).Tables(0)
        cboVend.DisplayMember = "Vendor_n"
        cboVend.ValueMember = "ID"

        ' ColumnWidthCol is keyed by column index: width 0 hides the ID column (index 0), then 80
        ' for the vendor name and 170 for the contact.
        cboVend.ColumnWidthCol.Add(0, 0)
        cboVend.ColumnWidthCol.Add(1, 80)
        cboVend.ColumnWidthCol.Add(2, 170)

        strSQL = "select Currency from T_Currency order by 1 "
        cboCurrency.DataSource = GetDataSet(strSQL).Tables(0)
        cboCurrency.DisplayMember = "Currency"
        cboCurrency.ValueMember = "Currency"

        cboCurrency.ColumnWidthCol.Add(0, 60)

    End Sub

    ''' <summary>
    ''' The left outer join keeps lines that have no warehouse, and IsNull turns missing order type
    ''' and number into empty strings. Column 0 must stay the detail ID, because btnBearbeiten and
    ''' btnLoeschen read Cells(0) and it is hidden below.
    ''' </summary>
    Public Sub FillDet()
        Dim strSQL As String

        ' Widths below are set by position, so changing the column order in this select changes
        ' which columns they apply to.
        strSQL = "Select T_Purch_Det.ID, Pos, T_Purch_Det.Item_n, ItemDesc, Qty, Warehouse, Qty_Rec, Qty_Rec_Tot, Cost_Purch, Sales_Memo, IsNull(Order_type, '') as [Order Type], IsNull(Order_n, '') as [Order No.], Rec_Rem "
        strSQL = strSQL & "from T_Purch_Det left outer join T_Warehouse on  T_Purch_Det.Wrhs_ID = T_Warehouse.ID "
        strSQL = strSQL & "where Purch_ID = " & intID & " order by Pos, Item_n"

        FillGrid(strSQL, grdListe)
        grdListe.Columns.Item(0).Visible = False
        grdListe.Columns.Item(1).Width = 30
        grdListe.Columns.Item(2).Width = 70
        grdListe.Columns.Item(3).Width = 200
        grdListe.Columns.Item(4).Width = 40

    End Sub

    ''' <summary>
    ''' Same layout rule as FillDet: column 0 is the hidden T_Purch_Det_XL ID that edit and delete
    ''' read.
    ''' </summary>
    Public Sub FillXLDet()
        Dim strSQL As String

        strSQL = "Select ID, Loan_n, Part_n, ItemDesc, SN, Bin, Sales_Memo, Rec_Rem,Rec "
        strSQL = strSQL & "from T_Purch_Det_XL "
        strSQL = strSQL & "where Purch_ID=" & intID & " order by Loan_n"

        FillGrid(strSQL, grdListe)
        grdListe.Columns.Item(0).Visible = False
        grdListe.Columns.Item(1).Width = 100
        grdListe.Columns.Item(2).Width = 100
        grdListe.Columns.Item(3).Width = 200
        grdListe.Columns.Item(4).Width = 100

    End Sub

    ''' <summary>
    ''' Double-click replaces the purchase number with the value from strGetNewNum.
    ''' </summary>
    Private Sub txtPurch_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPurch_n.DoubleClick
        txtPurch_n.Text = strGetNewNum()

    End Sub

    ''' <summary>
    ''' Double-click fills the contact with the value from strGetUserName.
    ''' </summary>
    Private Sub txtContact_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContact.DoubleClick
        txtContact.Text = strGetUserName()

    End Sub

    ''' <summary>
    ''' Saving first matters for a new header: it gets its identity here, otherwise the detail form
    ''' would receive intPurch_ID 0. A failed save, including an empty Purch No., stops before any
    ''' detail form opens.
    ''' </summary>
    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        If Not SaveData() Then
            Exit Sub
        End If

        ' The PXL type opens the XL detail form; every other type opens the standard one. Both get
        ' this form as frmListe.
        If cboPurch_type.Text = "PXL" Then
            Dim frmDetXL As New frmPurchaseDetXL

            With frmDetXL
                .MdiParent = MdiParent
                .intPurch_ID = intID
                .frmListe = Me
                .Show()
            End With
        Else
            Dim frmDet As New frmPurchaseDet

            With frmDet
                .MdiParent = MdiParent
                .intPurch_ID = intID
                .frmListe = Me
                .Show()
            End With
        End If


    End Sub

    ''' <summary>
    ''' Routes through btnBearbeiten, so the selection check and the save run the same way as for
    ''' the button.
    ''' </summary>
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        btnBearbeiten.PerformClick()

    End Sub

    ''' <summary>
    ''' Edits the first selected row. The header is saved first for the same reason as in
    ''' btnNeu_Click.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If grdListe.SelectedRows.Count > 0 Then
            If Not SaveData() Then
                Exit Sub
            End If

            If cboPurch_type.Text = "PXL" Then
                Dim frmDetXL As New frmPurchaseDetXL

                With frmDetXL
                    .MdiParent = MdiParent
                    ' Cells(0) is the hidden ID column that FillXLDet or FillDet put first.
                    .intID = grdListe.SelectedRows(0).Cells(0).Value '26.04.05 Fehler Index geändert
                    .intPurch_ID = intID
                    .frmListe = Me
                    .Show()
                End With
            Else
                Dim frmDet As New frmPurchaseDet

                With frmDet
                    .MdiParent = MdiParent
                    .intID = grdListe.SelectedRows(0).Cells(0).Value '26.04.05 Fehler Index geändert
                    .intPurch_ID = intID
                    .frmListe = Me
                    .Show()
                End With
            End If

        Else
            ' No row selected: only a beep.
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected line at once, with no confirmation, then reloads the matching grid so
    ''' it shows the database state.
    ''' </summary>
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdListe.SelectedRows.Count > 0 Then
            If cboPurch_type.Text = "PXL" Then
                ExecuteSQL("delete T_Purch_Det_XL where ID = " & grdListe.SelectedRows(0).Cells(0).Value, 30)
                FillXLDet()
            Else
                ExecuteSQL("delete T_Purch_Det where ID = " & grdListe.SelectedRows(0).Cells(0).Value, 30)
                FillDet()
            End If
        Else
            Beep()
        End If

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()

    End Sub

    ''' <summary>
    ''' After a successful save the list form is refreshed. Any exception there, such as frmListe
    ''' being Nothing, is ignored, and the save still stands.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not SaveData() Then
            Exit Sub
        End If

        Try
            frmListe.FillPartPurch()
            frmListe.FillXLPurch()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False without writing if Purch No. is empty, because Exit Function leaves the
    ''' default False. Otherwise a nonzero intID updates every header field and 0 inserts a new row.
    ''' The result is the Boolean from ExecuteSQL.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSQL As String

        If txtPurch_n.Text = "" Then
            MsgBox("'Purch No.' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtPurch_n.Focus()
            Exit Function
        End If

        ' The Integer converts to Boolean: 0 is False, and any other value (for example 57) is
        ' True, so this is the same test as intID <> 0.
        If intID Then
            strSQL = "Update T_Purch set "
            strSQL = strSQL & "Purch_n=" & TxtToDB(txtPurch_n.Text) & ", "
            strSQL = strSQL & "Vend_ID=" & NumToDB(cboVend.SelectedValue) & ", "
            strSQL = strSQL & "Purch_type=" & TxtToDB(cboPurch_type.Text) & ", "
            strSQL = strSQL & "Date_d=" & TxtToDB(txtDate_d.Text) & ", "
            strSQL = strSQL & "Purchased=" & ChkToDB(chkPurchased.Checked) & ", "
            strSQL = strSQL & "Finished=" & ChkToDB(chkFinished.Checked) & ", "
            strSQL = strSQL & "Adress=" & TxtToDB(txtAdress.Text) & ", "
            strSQL = strSQL & "Deli_Adress=" & TxtToDB(txtDeli_Adress.Text) & ", "
            strSQL = strSQL & "Inv_Adress=" & TxtToDB(txtInv_Adress.Text) & ", "
            strSQL = strSQL & "Contact=" & TxtToDB(txtContact.Text) & ", "
            strSQL = strSQL & "DeliveryDate=" & TxtToDB(txtDeliveryDate.Text) & ", "
            strSQL = strSQL & "Tax=" & NumToDB(txtTax.Text) & ", "
            strSQL = strSQL & "Other=" & TxtToDB(txtOther.Text) & ", "
            strSQL = strSQL & "ExRate=" & NumToDB(txtExRate.Text) & ", "
            strSQL = strSQL & "Currency=" & TxtToDB(cboCurrency.SelectedValue) & ", "
            ' The last field takes no comma, because the WHERE clause follows.
            strSQL = strSQL & "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)

        Else
            ' The column list and the values below must stay in the same order, one to one.
            strSQL = "insert into T_Purch (Purch_n, Vend_ID, Purch_type, Date_d, Purchased, Finished, Adress, Deli_Adress, Inv_Adress, Contact, DeliveryDate,Tax, Other, ExRate, Currency, Print_Rem) values("
            strSQL = strSQL & TxtToDB(txtPurch_n.Text) & ", "                   ' Purch No.
            strSQL = strSQL & NumToDB(cboVend.SelectedValue) & ", "            ' Vendor
            strSQL = strSQL & TxtToDB(cboPurch_type.Text) & ", "               ' Purch Type.
            strSQL = strSQL & TxtToDB(txtDate_d.Text) & ", "                   ' Date
            strSQL = strSQL & ChkToDB(chkPurchased.Checked) & ", "             ' Purchased
            strSQL = strSQL & ChkToDB(chkFinished.Checked) & ", "              ' Finished
            strSQL = strSQL & TxtToDB(txtAdress.Text) & ", "                   ' Adress
            strSQL = strSQL & TxtToDB(txtDeli_Adress.Text) & ", "              ' Deli_Adress
            strSQL = strSQL & TxtToDB(txtInv_Adress.Text) & ", "               ' Inv_Adress
            strSQL = strSQL & TxtToDB(txtContact.Text) & ", "                  ' Contact
            strSQL = strSQL & TxtToDB(txtDeliveryDate.Text) & ", "             ' Delivery Date
            strSQL = strSQL & NumToDB(txtTax.Text) & ", "                      ' Tax
            strSQL = strSQL & TxtToDB(txtOther.Text) & ", "                    ' Other
            strSQL = strSQL & NumToDB(txtExRate.Text) & ", "                   ' Ex Rate
            strSQL = strSQL & TxtToDB(cboCurrency.SelectedValue) & ", "        ' Currency
            strSQL = strSQL & TxtToDB(txtPrint_Rem.Text) & ") "                    ' Print_Rem

            SaveData = ExecuteSQL(strSQL, 30)

            If SaveData Then
                ' @@IDENTITY gives the last identity value inserted in this connection's session.
                ' Storing it turns later saves into updates.
                intID = CInt(GetWert("SELECT @@IDENTITY"))

            End If
        End If


    End Function

    ''' <summary>
    ''' Prints using the layout without the logo.
    ''' </summary>
    Private Sub btnPrintPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPurchase.Click
        PrintPurchase(False)

    End Sub

    ''' <summary>
    ''' Opens the receiving form with no values from this purchase.
    ''' </summary>
    Private Sub btnReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceive.Click
        Dim frmFrm As New frmReceiven

        frmFrm.MdiParent = MdiParent
        frmFrm.Show()

    End Sub

#Region "Buttons"

    ''' <summary>
    ''' The picker runs modally. On OK, the first cell of its current grdKunde row goes to
    ''' dbo.GetAdreText. Dispose is called because a form shown with ShowDialog is not disposed when
    ''' it closes.
    ''' </summary>
    Private Sub btnAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddress.Click
        Dim frmSuch As New frmEmailSuchen
        If frmSuch.ShowDialog = DialogResult.OK Then
            txtAdress.Text = ELVIVEX.GetWert("select dbo.GetAdreText(" & frmSuch.grdKunde.Item(frmSuch.grdKunde.CurrentRowIndex, 0) & ")")
        End If
        frmSuch.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker pattern, filling the delivery address.
    ''' </summary>
    Private Sub btnDeliveryAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliveryAddress.Click
        Dim frmSuch As New frmEmailSuchen
        If frmSuch.ShowDialog = DialogResult.OK Then
            txtDeli_Adress.Text = ELVIVEX.GetWert("select dbo.GetAdreText(" & frmSuch.grdKunde.Item(frmSuch.grdKunde.CurrentRowIndex, 0) & ")")
        End If
        frmSuch.Dispose()

    End Sub

    ''' <summary>
    ''' Same picker pattern, filling the invoice address.
    ''' </summary>
    Private Sub btnInvoiceAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvoiceAddress.Click
        Dim frmSuch As New frmEmailSuchen
        If frmSuch.ShowDialog = DialogResult.OK Then
            txtInv_Adress.Text = ELVIVEX.GetWert("select dbo.GetAdreText(" & frmSuch.grdKunde.Item(frmSuch.grdKunde.CurrentRowIndex, 0) & ")")
        End If
        frmSuch.Dispose()

    End Sub

#End Region

    ''' <summary>
    ''' After loading, a new currency pulls its ExRate from T_Currency.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        If blnLoaded = False Then Exit Sub
        txtExRate.Text = GetWert("select ExRate from T_Currency where Currency = '" & cboCurrency.SelectedValue & "'")

    End Sub

    ''' <summary>
    ''' After loading, a new vendor sets the address from the vendor's Adre_ID, then sets the
    ''' currency. If that changes the currency selection, cboCurrency_SelectedIndexChanged in turn
    ''' refreshes the exchange rate.
    ''' </summary>
    Private Sub cboVend_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVend.SelectedValueChanged
        If blnLoaded = False Then Exit Sub
        txtAdress.Text = GetWert("select dbo.GetAdreText(Adre_ID) from t_Vendor where ID = " & cboVend.SelectedValue)
        cboCurrency.SelectedValue = mvs(GetWert("select currency from T_Vendor where ID = " & cboVend.SelectedValue))

    End Sub

    ''' <summary>
    ''' This handler has no blnLoaded guard, so it also runs while the vendor combo is bound and
    ''' filled in Load. The mvn check allows the tax lookup only when it yields a value above 0.
    ''' </summary>
    Private Sub cboVend_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboVend.SelectedIndexChanged
        If mvn(cboVend.SelectedValue) > 0 Then txtTax.Text = mvn(GetWert("Select Tax from T_Vendor where ID=" & cboVend.SelectedValue))

    End Sub

    ''' <summary>
    ''' Prints using the layout whose file name ends in Logo.
    ''' </summary>
    Private Sub btnPrintPurchaseLogo_Click(sender As Object, e As EventArgs) Handles btnPrintPurchaseLogo.Click
        PrintPurchase(True)

    End Sub

    ''' <summary>
    ''' Asks before reprinting a purchase already marked as purchased. Then it shows a type-specific
    ''' reminder, marks and saves the header, and prints the stored data through the report
    ''' component.
    ''' </summary>
    Private Sub PrintPurchase(blnLogo As Boolean)
        Dim strSQL As String
        Dim strSQL2 As String

        If chkPurchased.Checked = True Then
            If MsgBox("Purchase was already sent!" & vbNewLine & "Do you want to print a Copy?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If cboPurch_type.Text = "PXL" Then
            MsgBox("Define Account_ID and SO-Number. Define PV-IM-Vorgriff > 2000 US$ or pay Customs if smaller than 2000 US$. Note this Information in the Order PV-VO-Number !!!", MsgBoxStyle.Exclamation)
        Else
            MsgBox("Check CustomsTarifNumber List and forward it to FREITAN !!!", MsgBoxStyle.Exclamation)
        End If

        ' Checked before SaveData so the saved header is marked as purchased. If the save fails,
        ' printing stops but the box stays checked on the form.
        chkPurchased.Checked = True
        If Not SaveData() Then
            Exit Sub
        End If

        If cboPurch_type.Text = "PXL" Then
            ' The Replace calls give copies of the three addresses with line feeds (char 10)
            ' removed, as RAdress, RDeli_Adress and RInv_Adress. PXL lines come from
            ' T_Purch_Det_XL.
            strSQL = "Select *,(Replace(T_Purch.Adress,char(10),'')) as RAdress,(Replace(T_Purch.Deli_Adress,char(10),'')) as RDeli_Adress,(Replace(T_Purch.Inv_Adress,char(10),'')) as RInv_Adress from T_Purch LEFT JOIN T_Vendor ON (T_Purch.Vend_ID = T_Vendor.Id) where T_Purch.Id = " & intID
            strSQL2 = "Select * from T_Purch_Det_XL where Purch_Id = " & intID & " order by Pos"

            ' The master and detail queries are linked from ID to Purch_ID and bound under the
            ' table name "Master".
            llaReport.SetDataBinding(GetDataSetMasterDetail(strSQL, strSQL2, "ID", "Purch_ID"), "Master")
            ' With blnLogo True the layout path becomes AppPath & "\PXLLogo.lst"; otherwise it is
            ' AppPath & "\PXL.lst".
            llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\PXL" & IIf(blnLogo, "Logo", "") & ".lst"
            llaReport.AutoShowSelectFile = False
            llaReport.AutoShowPrintOptions = False
            llaReport.ConvertCRLF = True
            ' Master fields are passed as fields, and output goes straight to preview with no file
            ' or print-option dialogs.
            llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
            llaReport.AutoDestination = LlPrintMode.Preview

            Try
                ' Holding Ctrl while clicking opens the layout designer instead of printing.
                ' Errors are only shown in a message box.
                If Control.ModifierKeys = Keys.Control Then
                    llaReport.Design()
                Else
                    llaReport.Print()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf cboPurch_type.Text = "PST" Then
            ' GESAMT sums Qty times Cost_Purch rounded to two places times Discount over this
            ' purchase's lines. For example, 3 × 12.35 (from 12.345) × 0.9 = 33.345. Tax is fixed
            ' at 0, and the PCU layout file is used.
            strSQL = "Select *,(SELECT SUM(Qty*ROUND(Cost_Purch,2)*Discount) FROM T_Purch_Det WHERE Purch_Id = " & intID & ") AS GESAMT,(Replace(T_Purch.Adress,char(10),'')) as RAdress,(T_Purch.Currency) AS CurrencyS,(Replace(T_Purch.Deli_Adress,char(10),'')) as RDeli_Adress,(Replace(T_Purch.Inv_Adress,char(10),'')) as RInv_Adress,(0) AS Tax from T_Purch LEFT JOIN T_Vendor ON (T_Purch.Vend_ID = T_Vendor.ID)where T_Purch.Id = " & intID
            ' RCost gives each line's cost rounded to two places, matching the rounding inside
            ' GESAMT.
            strSQL2 = "Select *,ROUND(Cost_Purch,2) as RCost from T_Purch_Det where Purch_Id = " & intID & " order by Pos"

            llaReport.SetDataBinding(GetDataSetMasterDetail(strSQL, strSQL2, "ID", "Purch_ID"), "Master")
            llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\PCU" & IIf(blnLogo, "Logo", "") & ".lst"
            llaReport.AutoShowSelectFile = False
            llaReport.AutoShowPrintOptions = False
            llaReport.ConvertCRLF = True
            llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
            llaReport.AutoDestination = LlPrintMode.Preview

            Try
                If Control.ModifierKeys = Keys.Control Then
                    llaReport.Design()
                Else
                    llaReport.Print()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf cboPurch_type.Text = "PCU" Then
            ' Like the PST query, but this one also exposes the vendor's Discount column as
            ' Discount.
            strSQL = "Select *,(SELECT SUM(Qty*ROUND(Cost_Purch,2)*Discount) FROM T_Purch_Det WHERE Purch_Id = " & intID & ") AS GESAMT,(0) AS Tax,(T_Purch.Currency) AS CurrencyS,(T_Vendor.Discount) AS Discount,(Replace(T_Purch.Adress,char(10),'')) as RAdress,(Replace(T_Purch.Deli_Adress,char(10),'')) as RDeli_Adress,(Replace(T_Purch.Inv_Adress,char(10),'')) as RInv_Adress FROM T_Purch LEFT JOIN T_Vendor ON (T_Purch.Vend_ID = T_Vendor.Id) where T_Purch.ID = " & intID

            strSQL2 = "Select *,ROUND(Cost_Purch,2) as RCost from T_Purch_Det where Purch_Id = " & intID & " order by Pos"

            llaReport.SetDataBinding(GetDataSetMasterDetail(strSQL, strSQL2, "ID", "Purch_ID"), "Master")
            llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\PCU" & IIf(blnLogo, "Logo", "") & ".lst"
            llaReport.AutoShowSelectFile = False
            llaReport.AutoShowPrintOptions = False
            llaReport.ConvertCRLF = True
            llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
            llaReport.AutoDestination = LlPrintMode.Preview

            Try
                If Control.ModifierKeys = Keys.Control Then
                    llaReport.Design()
                Else
                    llaReport.Print()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Else
            ' Every other type uses the same queries and layout as PST.
            strSQL = "Select *,(SELECT SUM(Qty*ROUND(Cost_Purch,2)*Discount) FROM T_Purch_Det WHERE Purch_Id = " & intID & ") AS GESAMT,(Replace(T_Purch.Adress,char(10),'')) as RAdress,(Replace(T_Purch.Deli_Adress,char(10),'')) as RDeli_Adress,(Replace(T_Purch.Inv_Adress,char(10),'')) as RInv_Adress,(0) AS Tax,(T_Purch.Currency) AS CurrencyS from T_Purch LEFT JOIN T_Vendor ON (T_Purch.Vend_ID = T_Vendor.ID)where T_Purch.Id = " & intID
            strSQL2 = "Select *,ROUND(Cost_Purch,2) as RCost from T_Purch_Det where Purch_Id = " & intID & " order by Pos"

            llaReport.SetDataBinding(GetDataSetMasterDetail(strSQL, strSQL2, "ID", "Purch_ID"), "Master")
            llaReport.AutoDesignerFile = AppSettingsManager.AppPath & "\PCU" & IIf(blnLogo, "Logo", "") & ".lst"
            llaReport.AutoShowSelectFile = False
            llaReport.AutoShowPrintOptions = False
            llaReport.ConvertCRLF = True
            llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
            llaReport.AutoDestination = LlPrintMode.Preview

            Try
                If Control.ModifierKeys = Keys.Control Then
                    llaReport.Design()
                Else
                    llaReport.Print()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If


    End Sub


#End Region

End Class
