' Edits one order acknowledgement header, shows its detail lines in a grid, and prints it through
' a List & Label report. intID links all of this: when it is nonzero, the load handler fills the
' controls from the matching T_Order_Ack row, and FillDet, SaveData, PrintDelNote and the delete
' handler all filter on it. SaveData updates the row when intID is set; otherwise it inserts a row
' and stores the new identity in intID, so later saves update instead of inserting again. Printing
' saves first and sets the Printed flag, and once that box is checked no detail lines can be
' deleted.
Imports System.ComponentModel
Imports combit.ListLabel11
Public Class frmOrderAck
    ''' <summary>
    ''' Key of the T_Order_Ack row being edited; zero means a new record that has not been saved
    ''' yet.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Address ID picked in the address search dialog; it is used only to fetch the formatted
    ''' address text.
    ''' </summary>
    Public intAdreID As Integer

    Private Sub frmOrderAck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        FillCbos()
        If intID <> 0 Then
            'Adresse ermitteln
            strSQL = "SELECT T_Order_Ack.* "
            strSQL = strSQL & "FROM T_Order_Ack where T_Order_Ack.ID = " & intID
            FillForm(strSQL, Me)
        End If
        ' Runs even for a new record; with intID 0 the query filters on OrdA_ID=0.
        FillDet()
    End Sub
    Sub FillDet()
        Dim strSQL As String
        ' The column order matters because the widths below are set by index. Subtotal is computed
        ' in SQL, e.g. Qty 3 × Price 12.50 = 37.50.
        strSQL = "Select T_Order_Ack_Det.ID,Pos,Qty,T_Order_Ack_Det.Item_n,[ItemDesc],T_Order_Ack_Det.Price,Qty*Price as Subtotal "
        strSQL &= "from T_Order_Ack_Det  "
        strSQL &= "where OrdA_ID=" & intID & " order by Pos"
        FillGrid(strSQL, grdListe)
        ' Width 0 hides the ID column, but it stays in the data so btnDelete_Click can read line
        ' IDs from column 0. Subtotal (column 6) keeps its default width.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 30
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 150
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 80
    End Sub

    Sub FillCbos()
        'Lieferbedingungen
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        ' Dropdown column widths for the short code (20) and the long text (80).
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)
        cboOrder_Type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='OrdT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboOrder_Type.DisplayMember = "GShort"
        cboOrder_Type.ValueMember = "GShort"
        cboOrder_Type.ColumnWidthCol.Add(0, 20)
        cboOrder_Type.ColumnWidthCol.Add(1, 80)
    End Sub


    Function SaveData() As Boolean
        Dim blnSaved As Boolean
        Dim strSql As String
        ' A nonzero intID means the row exists, so it is updated; otherwise a new row is inserted.
        If intID <> 0 Then
            strSql = "Update T_Order_Ack set "
            strSql = strSql & "Machine_n=" & TxtToDB(txtMachine_n.Text) & ", "
            strSql = strSql & "Order_n=" & TxtToDB(txtOrder_n.Text) & ", "
            strSql = strSql & "Order_Type=" & TxtToDB(cboOrder_Type.Text) & ", "
            strSql = strSql & "Activity=" & TxtToDB(cboActivity.Text) & ", "
            strSql = strSql & "Address=" & TxtToDB(txtAddress.Text) & ", "
            strSql = strSql & "Contact=" & TxtToDB(txtContact.Text) & ", "
            strSql = strSql & "PO_Ref=" & TxtToDB(txtPO_Ref.Text) & ", "
            strSql = strSql & "Printed=" & ChkToDB(chkPrinted.Checked) & ", "
            strSql = strSql & "Date_d=" & TxtToDB(txtDate_d.Text) & ", "
            strSql = strSql & "DeliTime=" & TxtToDB(txtDeliTime.Text) & ", "
            strSql = strSql & "Shipping=" & TxtToDB(txtShipping.Text) & ", "
            strSql = strSql & "Prices=" & TxtToDB(txtPrices.Text) & ", "
            strSql = strSql & "Payment=" & TxtToDB(txtPayment.Text) & ", "
            strSql = strSql & "Warranty=" & TxtToDB(txtWarranty.Text) & ", "
            strSql = strSql & "others=" & TxtToDB(txtOthers.Text) & ", "
            ' The last field has no trailing comma, so the SET list ends cleanly before WHERE.
            strSql = strSql & "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & " "
            strSql = strSql & "where ID= " & intID
            blnSaved = ExecuteSQL(strSql, 30)
        Else
            strSql = "insert into T_Order_Ack ( Machine_n,Order_n,Order_Type,Activity,Address,Contact,PO_Ref,Printed,Date_d,DeliTime,Shipping,Prices,Payment,Warranty,others,Print_Rem) values("
            strSql = strSql & TxtToDB(txtMachine_n.Text) & ", "
            strSql = strSql & TxtToDB(txtOrder_n.Text) & ", "
            strSql = strSql & TxtToDB(cboOrder_Type.Text) & ", "
            strSql = strSql & TxtToDB(cboActivity.Text) & ", "
            strSql = strSql & TxtToDB(txtAddress.Text) & ", "
            strSql = strSql & TxtToDB(txtContact.Text) & ", "
            strSql = strSql & TxtToDB(txtPO_Ref.Text) & ", "
            strSql = strSql & ChkToDB(chkPrinted.Checked) & ", "
            strSql = strSql & TxtToDB(txtDate_d.Text) & ", "
            strSql = strSql & TxtToDB(txtDeliTime.Text) & ", "
            strSql = strSql & TxtToDB(txtShipping.Text) & ", "
            strSql = strSql & TxtToDB(txtPrices.Text) & ", "
            strSql = strSql & TxtToDB(txtPayment.Text) & ", "
            strSql = strSql & TxtToDB(txtWarranty.Text) & ", "
            strSql = strSql & TxtToDB(txtOthers.Text) & ", "
            strSql = strSql & TxtToDB(txtPrint_Rem.Text) & ") "
            blnSaved = ExecuteSQL(strSql, 30)
            'AufNr ermitteln und in Form einsetzen
            If blnSaved Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If
        Return blnSaved
    End Function

    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        ' Keeps the current row highlighted on every repaint; the check skips selection when no
        ' rows are visible.
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' The result only decides an early exit; nothing is shown to the user here.
        If SaveData() = False Then Exit Sub
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnShipAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShipAddress.Click

        Dim frmEMail As New frmEmailSuchen
        If frmEMail.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Column 0 of the chosen row in the dialog's customer grid is taken as the address ID.
            intAdreID = frmEMail.grdKunde(frmEMail.grdKunde.CurrentRowIndex, 0)
            ' The address text comes from the database function dbo.GetAdreText for that ID.
            txtAddress.Text = GetWert("SELECT dbo.GetAdreText(ID) as Adre FROM T_Adresse where T_Adresse.ID = " & intAdreID)
        End If
    End Sub

    Private Sub btnDelNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelNote.Click
        PrintDelNote("\Acknowledgment.lst")
    End Sub

    Private Sub PrintDelNote(strReport As String)
        Dim intErg As Integer
        Dim strSqlMaster As String
        Dim strSqlDetail As String
        Dim Ex As Exception
        ' Saving first means the report reads the current header values, and a new record gets its
        ' intID before the queries use it.
        If SaveData() = False Then Exit Sub
        ' The Yes/No result is injected into the detail query as column Erg, so the template can
        ' decide whether to print the article comments.
        intErg = MsgBox("Do you want to print the comments with the articles?", MsgBoxStyle.YesNo)
        ' The flag is set before the report runs, so it stays set even if printing fails or is
        ' cancelled.
        ExecuteSQL("update T_Order_Ack set Printed = 1 where ID = " & intID, 30)
        chkPrinted.Checked = True
        'Reportdaten
        strSqlMaster = "Select (Replace(T_Order_Ack.Address,char(10),'')) as ShipAdr,*,(select sum(qty*ROUND(price,2)) from T_Order_Ack_Det where OrdA_ID=" & intID & ") as Gesamt FROM T_Order_Ack where T_Order_Ack.ID=" & intID
        ' LEFT JOIN keeps lines whose Item_n has no matching T_Part row; SALESM is then null.
        strSqlDetail = "Select T_Order_Ack_Det.*,ROUND(T_Order_Ack_Det.price,2) as RPRICE,(T_Part.Sales_memo) as SALESM, " & intErg & " as Erg from T_Order_Ack_Det Left JOIN T_Part on (T_Part.Part_n = T_Order_Ack_Det.Item_n) where OrdA_ID=" & intID & " order by T_Order_Ack_Det.Pos"
        'Daten an LL binden
        llaReport.SetDataBinding(GetDataSetMasterDetail(strSqlMaster, strSqlDetail, "ID", "OrdA_ID"), "Master")
        'Template laden
        llaReport.AutoDesignerFile = AppSettingsManager.AppPath & strReport
        'Select FILE UNTERDRÜcKEN
        llaReport.AutoShowSelectFile = False
        llaReport.AutoShowPrintOptions = False
        llaReport.ConvertCRLF = True
        llaReport.AutoMasterMode = LlAutoMasterMode.AsFields
        llaReport.AutoDestination = LlPrintMode.Preview
        Try
            'Mit Control öffnen um zu Designen
            If Control.ModifierKeys = Keys.Control Then
                llaReport.Design()
            Else
                'Drucken
                llaReport.Print()
            End If
        Catch Ex
            ' Errors from Design or Print are shown in a message box; the Printed flag set earlier
            ' remains set.
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub txtDate_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDate_d.Validating
        blnDate(txtDate_d, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim i As Integer
        ' CurrentRowIndex is negative when no row is current; then the handler only beeps.
        If grdListe.CurrentRowIndex >= 0 Then
            ' Once an acknowledgement is printed, its lines are locked against deletion.
            If chkPrinted.Checked = True Then
                MsgBox("Order Acknowledgement is already Printed !!!", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If MsgBox("Do you really want to delete this line? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                ' The IN list of IDs comes from strGetSelID on column 0, the hidden ID column.
                ExecuteSQL("Delete from T_Order_Ack_Det where ID in (" & grdListe.strGetSelID(0) & ")", 30)
                ' Reloads first so the grid holds only the remaining lines, in Pos order, before
                ' renumbering.
                FillDet()
                'POS neu einfügen
                For i = 0 To DirectCast(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                    ExecuteSQL("Update T_Order_Ack_Det set Pos=" & i + 1 & "where ID = " & grdListe.Item(i, 0), 30)
                Next
                ' Reloads again so the grid shows the new positions.
                FillDet()
            End If
        Else
            Beep()
        End If
    End Sub

    Private Sub btnDelNoteLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelNoteLogo.Click
        ' Same print routine as btnDelNote, using the logo template instead.
        PrintDelNote("\AcknowledgmentLogo.lst")
    End Sub
End Class
