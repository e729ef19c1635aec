' A Windows Forms dialog that edits one row of T_Order_Det_XL, an order line that links an order
' to a warehouse loaner and a part. On load it fills four combo boxes from active master data,
' then either loads the row given by intID or presets the activity and price type for a new row.
' Saving builds an UPDATE or INSERT straight from the controls. The loaner and part lookups
' (search dialogs or typed numbers) set intLoanID and intPartID, which the price lookup and the
' popup note then read. blnStart stays False during loading so that change tracking and price
' recalculation do not react to the initial fill.
Option Strict Off
Option Explicit On
Public Class frmOrderDetXL

    ''' <summary>
    ''' Key of the edited row. 0 (which equals Nothing for an Integer) means a new row, and it is
    ''' replaced by the generated identity after the first successful insert.
    ''' </summary>
    Public intID As Integer
    Public intOrderID As Integer
    ''' <summary>
    ''' Calling list form, whose loaner detail list is refreshed after each successful save.
    ''' </summary>
    Public frmListe As frmOrder
    ''' <summary>
    ''' Loaner key. It is set only by the loaner search dialog or a matching typed loan number,
    ''' never by Load, so it is 0 right after an existing row is opened.
    ''' </summary>
    Private intLoanID As Integer
    ''' <summary>
    ''' Activity code preselected only for new rows.
    ''' </summary>
    Public txtAct As String
    Private intPartID As Integer
    ''' <summary>
    ''' False until Load finishes, so TextChanged and price-type handlers ignore values set while
    ''' loading.
    ''' </summary>
    Private blnStart As Boolean
    ''' <summary>
    ''' Set when the user edits the loan or part number after load. txtLoan_n_Validating
    ''' recalculates the price only while it is set, then clears it.
    ''' </summary>
    Public blnChange As Boolean
    ''' <summary>
    ''' Machine whose product line is preselected each time the form loads.
    ''' </summary>
    Public intMachID As Integer
    Private txtPopUp As String

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each date box passes its CancelEventArgs to the shared blnDate routine, so that routine
    ''' decides whether the entry is accepted.
    ''' </summary>
    Private Sub txtDelivery_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDelivery_d.Validating
        blnDate(txtDelivery_d, e)
    End Sub

    Private Sub txtReturn_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReturn_d.Validating
        blnDate(txtReturn_d, e)
    End Sub

    Private Sub txtUSReturn_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUSReturn_d.Validating
        blnDate(txtUSReturn_d, e)
    End Sub

    'Das Füllen und Speichern der Felder übernimmt die DataAccess Klasse.
    'Die einzelnen Felder müssen im Formular denselben Namen haben wie in der 
    'Tabelle (Ausnahme Primärschlüssel ID)

    Private Sub txtPV_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPV_d.Validating
        blnDate(txtPV_d, e)
    End Sub

    ''' <summary>
    ''' An existing row gets an UPDATE keyed by intID. A new row gets an INSERT of the same 21
    ''' columns, and the result of ExecuteSQL is returned unchanged.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim strSQL As String
        Dim blnOK As Boolean

        If intID <> Nothing Then
            strSQL = "Update T_Order_Det_XL set "
            strSQL &= "Orde_ID=" & NumToDB(intOrderID) & ", "
            strSQL &= "Loan_n=" & TxtToDB(txtLoan_n.Text) & ", "
            strSQL &= "Activity=" & TxtToDB(cboActivity.SelectedValue) & ", "
            strSQL &= "Part_n=" & TxtToDB(txtPart_n.Text) & ", "
            strSQL &= "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSQL &= "SN=" & TxtToDB(txtSN.Text) & ", "
            strSQL &= "Price=" & NumToDB(txtPrice.Text) & ", "
            strSQL &= "Price_type=" & TxtToDB(cboPrice_Type.SelectedValue) & ", "
            strSQL &= "Delivery_d=" & TxtToDB(txtDelivery_d.Text) & ", "
            strSQL &= "Return_d=" & TxtToDB(txtReturn_d.Text) & ", "
            strSQL &= "Comment=" & TxtToDB(txtComment.Text) & ", "
            strSQL &= "USReturn_d=" & TxtToDB(txtUSReturn_d.Text) & ", "
            strSQL &= "Booked=" & ChkToDB(chkBooked.Checked) & ", "
            strSQL &= "Book=" & ChkToDB(chkBook.Checked) & ", "
            strSQL &= "ProdLine=" & TxtToDB(cboProdLine.SelectedValue) & ", "
            strSQL &= "ReceiveInstruction=" & TxtToDB(txtReceiveInstruction.Text) & ", "
            strSQL &= "SE_Comment=" & TxtToDB(cboSE_Comment.SelectedValue) & ", "
            strSQL &= "PV_d=" & TxtToDB(txtPV_d.Text) & ", "
            strSQL &= "PV_Nr=" & TxtToDB(txtPV_Nr.Text) & ", "
            strSQL &= "PV_Text=" & TxtToDB(txtPV_Text.Text) & ", "
            ' The last column ends with a space instead of a comma so that the WHERE clause
            ' follows directly.
            strSQL &= "PV_Track=" & ChkToDB(chkPV_Track.Checked) & " "
            strSQL &= "where ID= " & intID
            blnOK = ExecuteSQL(strSQL, 30)
        Else
            ' The column list and the values below must stay in the same order. Adding a field
            ' means editing this branch and the UPDATE branch.
            strSQL = "insert into T_Order_Det_XL ( Orde_ID,Loan_n,Activity,Part_n,ItemDesc,SN,Price,Price_type,Delivery_d,"
            strSQL &= "Return_d,Comment,USReturn_d,Booked,Book,ProdLine,ReceiveInstruction,SE_Comment,PV_d,PV_Nr,PV_Text,PV_Track) values("
            strSQL &= NumToDB(intOrderID) & ", "
            strSQL &= TxtToDB(txtLoan_n.Text) & ", "
            strSQL &= TxtToDB(cboActivity.SelectedValue) & ", "
            strSQL &= TxtToDB(txtPart_n.Text) & ", "
            strSQL &= TxtToDB(txtItemDesc.Text) & ", "
            strSQL &= TxtToDB(txtSN.Text) & ", "
            strSQL &= NumToDB(txtPrice.Text) & ", "
            strSQL &= TxtToDB(cboPrice_Type.SelectedValue) & ", "
            strSQL &= TxtToDB(txtDelivery_d.Text) & ", "
            strSQL &= TxtToDB(txtReturn_d.Text) & ", "
            strSQL &= TxtToDB(txtComment.Text) & ", "
            strSQL &= TxtToDB(txtUSReturn_d.Text) & ", "
            strSQL &= ChkToDB(chkBooked.Checked) & ", "
            strSQL &= ChkToDB(chkBook.Checked) & ", "
            strSQL &= TxtToDB(cboProdLine.SelectedValue) & ", "
            strSQL &= TxtToDB(txtReceiveInstruction.Text) & ", "
            strSQL &= TxtToDB(cboSE_Comment.SelectedValue) & ", "
            strSQL &= TxtToDB(txtPV_d.Text) & ", "
            strSQL &= TxtToDB(txtPV_Nr.Text) & ", "
            strSQL &= TxtToDB(txtPV_Text.Text) & ", "
            strSQL &= ChkToDB(chkPV_Track.Checked) & ") "
            blnOK = ExecuteSQL(strSQL, 30)
            If blnOK Then
                ' Storing the new identity means a second click on save updates this row instead
                ' of inserting a duplicate.
                intID = GetWert("SELECT @@IDENTITY")
            End If
        End If
        Return blnOK
    End Function

    Private Sub frmOrderDetXL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        ' The combo lists must be bound before FillForm or the presets assign SelectedValue, or
        ' there is nothing for the values to match.
        FillCbos()
        If intID <> Nothing Then
            strSQL = "SELECT T_Order_Det_XL.*,T_Warehouse_Loan.Place "
            ' The left join keeps the order line even when no loaner matches, and brings the
            ' loaner's Place along for display.
            strSQL &= "FROM T_Order_Det_XL left outer join T_Warehouse_Loan on T_Order_Det_XL.Loan_n=T_Warehouse_Loan.Loan_n where T_Order_Det_XL.ID = " & intID
            FillForm(strSQL, Me)
            intOrderID = GetWert("Select Orde_ID from T_Order_Det_XL where T_Order_Det_XL.ID = " & intID)
            ' Looks up the part key from the loaded part number, so that price lookups and the
            ' part double-click work for existing rows.
            intPartID = GetWert("Select ID from T_Part where Part_n = '" & txtPart_n.Text.Replace("'", "''") & "'")
        Else
            ' blnStart is still False here, so setting "X" does not trigger a price lookup for the
            ' new row.
            cboActivity.SelectedValue = txtAct
            cboPrice_Type.SelectedValue = "X"
        End If
        blnStart = True
        ' Runs for new and existing rows alike and after FillForm, so the machine's product line
        ' replaces whatever the row had stored.
        cboProdLine.SelectedValue = mvs(GetWert("Select ProdLine from T_Machine where ID= " & intMachID))
    End Sub

    Public Sub FillCbos()
        ' The short code is both shown and stored, while the list is sorted by the long text
        ' (column 2).
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)
        cboPrice_Type.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='PriT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboPrice_Type.DisplayMember = "GShort"
        cboPrice_Type.ValueMember = "GShort"
        cboPrice_Type.ColumnWidthCol.Add(0, 20)
        cboPrice_Type.ColumnWidthCol.Add(1, 80)
        ' Product line and SE comment lists store the long text itself as the value.
        cboProdLine.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ken5' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboProdLine.DisplayMember = "GLong"
        cboProdLine.ValueMember = "GLong"

        cboSE_Comment.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='LoaS' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboSE_Comment.DisplayMember = "GLong"
        cboSE_Comment.ValueMember = "GLong"
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmSuche As frmLoanSuchenklein = New frmLoanSuchenklein()
        If frmSuche.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Grid columns 0 to 5 of the chosen row are read as loaner ID, loan number, part
            ' number, description, place and serial number.
            intLoanID = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 0)
            txtLoan_n.Text = mvs(frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 1))
            txtPart_n.Text = mvs(frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 2))
            txtItemDesc.Text = mvs(frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 3))
            txtPlace.Text = mvs(frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 4))
            txtSN.Text = mvs(frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 5))
            ' The part key comes from the loaner row and is set before the price lookup, which
            ' reads intPartID.
            intPartID = GetWert("Select Part_ID from T_Warehouse_Loan where ID= " & intLoanID)
            If Not TypeOf (cboPrice_Type.SelectedValue) Is DBNull Then
                txtPrice.Text = dblGetPriceByType(cboPrice_Type.SelectedValue)
            End If
            GetPopUp()
        End If
        ' The search dialog is disposed whether it was confirmed or cancelled.
        frmSuche.Dispose()
    End Sub


    ''' <summary>
    ''' An unknown or empty type code
    ''' falls through the Select and returns 0. The database lookups depend on intPartID being set
    ''' first.
    ''' </summary>
    Private Function dblGetPriceByType(ByVal Type As String) As Double
        ' Example: type "C" with intPartID 42 returns ContractPrice of part 42. "T" returns 0 and
        ' "H" returns 500 without touching the database.
        Select Case Type
            Case "S" : Return GetWert("Select ListPrice from T_Part where T_Part.ID= " & intPartID)
            Case "C" : Return GetWert("Select ContractPrice from T_Part where T_Part.ID= " & intPartID)
            Case "R" : Return GetWert("Select RepairPrice from T_Part where T_Part.ID= " & intPartID)
            Case "X" : Return GetWert("Select ExchangePrice from T_Part where T_Part.ID= " & intPartID)
            Case "L" : Return GetWert("Select LoanerPrice from T_Part where T_Part.ID= " & intPartID)
            Case "T" : Return 0
            Case "H" : Return 500 'Hotdesk -> da Preis von Ops abhängig
        End Select
    End Function

    Private Sub cboPrice_Type_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrice_Type.SelectedValueChanged
        ' Skips the lookup while loading and when no type is selected. Otherwise any change of
        ' type overwrites a price the user typed.
        If TypeOf (cboPrice_Type.SelectedValue) Is DBNull Or Not blnStart Then Exit Sub
        txtPrice.Text = dblGetPriceByType(cboPrice_Type.SelectedValue)
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim blnOK As Boolean
        blnOK = SaveData()
        ' A failed save leaves the form open with no message from this handler, and the form also
        ' stays open after a successful save.
        If Not blnOK Then Exit Sub
        Try
            ' Any exception from refreshing the list form is swallowed, so the save result stands
            ' either way.
            frmListe.FillLoanerDet()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        ' Doubling single quotes keeps the part number a valid SQL literal. The check only warns
        ' and never sets e.Cancel, so focus can leave with an unknown part.
        Dim ds As DataSet = GetDataSet("Select * from T_Part where Part_n='" & txtPart_n.Text.Replace("'", "''") & "'")
        If ds.Tables(0).Rows.Count = 0 Then MsgBox("Part: " & txtPart_n.Text & " not found in Parts")
    End Sub


    Private Sub txtPart_n_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.TextChanged
        If blnStart Then blnChange = True
    End Sub

    Private Sub txtLoan_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLoan_n.Validating
        Dim ds As DataSet = GetDataSet("Select * from T_Warehouse_Loan where Loan_n='" & txtLoan_n.Text.Replace("'", "''") & "'")
        If ds.Tables(0).Rows.Count = 0 Then
            If txtLoan_n.Text <> "" Then
                ' Empty loan numbers and those beginning with "XM" are accepted silently when no
                ' warehouse loaner matches.
                If Microsoft.VisualBasic.Left(txtLoan_n.Text, 2) <> "XM" Then
                    MsgBox("Loaner: " & txtLoan_n.Text & " not found in Warehouse")
                End If
            End If
        Else
            intLoanID = ds.Tables(0).Rows(0).Item("ID")
            txtItemDesc.Text = mvs(ds.Tables(0).Rows(0).Item("ItemDesc"))
            intPartID = ds.Tables(0).Rows(0).Item("Part_ID")
            ' Assigning the part number raises txtPart_n_TextChanged, which sets blnChange after
            ' load whenever the text actually differs.
            txtPart_n.Text = GetWert("Select Part_n from T_Part where ID =" & intPartID)
            txtSN.Text = mvs(ds.Tables(0).Rows(0).Item("SN"))
            txtPlace.Text = mvs(ds.Tables(0).Rows(0).Item("Place"))

            ' Prices are recalculated only after an edit since load, so tabbing through an opened
            ' row keeps its saved price.
            If blnChange And Not TypeOf (cboPrice_Type.SelectedValue) Is DBNull Then
                txtPrice.Text = dblGetPriceByType(cboPrice_Type.SelectedValue)
                blnChange = False
            End If

            GetPopUp()
        End If
    End Sub

    Private Sub txtLoan_n_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoan_n.TextChanged
        If blnStart Then blnChange = True
    End Sub

    Private Sub GetPopUp()
        ' isNull turns a missing popup into an empty string, so loaners without a note show
        ' nothing.
        txtPopUp = mvs(GetWert("Select isNull(PopUp,'') as PopUP from T_Warehouse_Loan where ID =" & intLoanID))
        If txtPopUp = "" Then Exit Sub
        MsgBox("" & txtPopUp, MsgBoxStyle.Information)
    End Sub

    Private Sub btnPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPart.Click
        Dim frmSuche As New frmPartSuchenklein()
        If frmSuche.ShowDialog = DialogResult.OK Then
            ' Part search grid columns 0 to 2 are read as part ID, part number and description.
            ' intPartID is set before the price lookup that needs it.
            intPartID = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = frmSuche.grdListe.Item(frmSuche.grdListe.CurrentRowIndex, 2)
            If Not TypeOf (cboPrice_Type.SelectedValue) Is DBNull Then
                txtPrice.Text = dblGetPriceByType(cboPrice_Type.SelectedValue)
            End If
            ' intLoanID is not changed by picking a part, so the popup shown belongs to the last
            ' loaner looked up.
            GetPopUp()
        End If
        frmSuche.Dispose()
    End Sub

    Private Sub txtLoan_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoan_n.DoubleClick
        If txtLoan_n.Text = "" Then Exit Sub
        Dim frm As New frmLoan
        ' For a row opened from the database this beeps until the loan number has been validated
        ' or searched, because Load never sets intLoanID.
        If intLoanID > 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = intLoanID
            frm.Show()
        Else
            Beep()
        End If
    End Sub


    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick
        If txtPart_n.Text = "" Then Exit Sub
        Dim frm As New frmPart
        ' The part form opens as an MDI sibling of this dialog. A part number typed but never
        ' matched leaves intPartID at 0 and only beeps.
        If intPartID > 0 Then
            frm.MdiParent = Me.MdiParent
            frm.intID = intPartID
            frm.Show()
        Else
            Beep()
        End If
    End Sub
End Class
