''' <summary>
''' Records the return of a loaner against one order detail row, whose ID the caller puts in intID
''' before the form loads. On load, the combo lists are filled and the detail row's data is loaded
''' into the controls. The back-to-stock button checks the new part number and serial number. Inside
''' one transaction it then updates the warehouse loan row in one of three ways, stamps the return
''' date on the detail row, and brings the machine's system configuration in line when the part or
''' serial changed. It commits only if every statement succeeded, and afterwards asks frmListe to
''' reload its loaner details.
''' </summary>
Public Class frmLoanFromCust
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' ID of the T_Order_Det_XL row being returned; it is used to load the form, to find the
    ''' machine and to stamp the return date, and a value of 0 closes the form on load.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Order form that is refreshed through FillLoanerDet after a save attempt; any exception from
    ''' that call is ignored.
    ''' </summary>
    Public frmListe As frmOrder
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

#End Region

    Private Sub btnCopyPart_n_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyPart_n.Click
        txtPart_nNeu.Text = txtPart_n.Text
    End Sub

    Private Sub btnCopySN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySN.Click
        txtSNNeu.Text = txtSN.Text
    End Sub

    Private Sub frmLoanFromCust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before FillForm runs, so their lists already exist when the loaded
        ' row is put into the controls.
        FillCbos()
        If intID <> 0 Then
            Dim strsql As String
            strsql = "Select T_Order_Det_XL.ID,T_Order_Det_XL.Part_n,T_Order_Det_XL.SN,T_Order_Det_XL.SE_Comment,T_Order_Det_XL.PV_Nr,"
            strsql &= "T_Warehouse_Loan.Loan_n,T_Order.Order_n,T_Order.Activity,T_Order.Order_type,T_Vendor.Vendor_n,T_Order_Det_XL.Comment as Problem "
            strsql &= "from T_Order_Det_XL inner join T_Warehouse_Loan on T_Order_Det_XL.Loan_n=T_Warehouse_Loan.Loan_n "
            strsql &= "inner join T_Order on T_Order_Det_XL.Orde_ID=T_Order.ID "
            ' The vendor is left-joined, so a loan without a vendor still loads, while the inner
            ' joins need both the loan and the order to exist.
            strsql &= "Left join T_Vendor on T_Warehouse_Loan.Vend_ID=T_Vendor.ID "
            strsql &= "where T_Order_Det_XL.ID=" & intID & " order by T_Warehouse_Loan.Loan_n"

            FillForm(strsql, Me)
        Else
            ' With no detail ID there is nothing to show, so the form closes straight away.
            Me.Close()
        End If
    End Sub

    Sub FillCbos()
        ' SE comments come from active master data of type 'LoaS', and the text itself is used as
        ' both display and value.
        Me.cboSE_Comment.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='LoaS' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        Me.cboSE_Comment.DisplayMember = "GLong"
        Me.cboSE_Comment.ValueMember = "GLong"
        ' Only open orders of type R can be chosen; each is shown as "type order activity" (for
        ' example "R 4711 Repair") and its value is the order ID.
        Me.cbotoOrder.DataSource = GetDataSetC("Select  ID,[Order_Type] +' '+ [order_n] +' '+ [activity] AS Ref_n from T_Order where Status<>'CLOSED' and Order_Type='R' order by Order_n").Tables(0)
        Me.cbotoOrder.DisplayMember = "Ref_n"
        Me.cbotoOrder.ValueMember = "ID"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnBackToStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackToStock.Click
        Dim blnOK As Boolean = True
        Dim strSQL As String
        Dim strOrder_n As String
        Dim strProdLine As String
        Dim intPartId As Integer
        Dim intPartIdOld As Integer
        Dim intMachId As Integer
        Dim intLoanID As Integer
        Dim intDetConfNeuID As Integer


        If txtPart_nNeu.Text = "" Then
            MsgBox("New Part_n is mandatory")
            Exit Sub
        End If
        ' The new part must exist in T_Part; a result below 1 is taken to mean not found.
        intPartId = GetWert("SELECT ID FROM T_Part WHERE T_Part.Part_n = '" & Replace(Me.txtPart_nNeu.Text, "'", "''") & "'")
        If intPartId < 1 Then
            MsgBox("New Part_n does not exsist in Item Master")
            Exit Sub
        End If
        If Me.txtSNNeu.Text = "" Then
            MsgBox("New SN is mandatory")
            Exit Sub
        End If

        ' cbotoOrder is enabled only for a broken, non-XM loan (see chkBrocken_CheckedChanged),
        ' and only then is an R order required.
        If Me.cbotoOrder.Enabled And (cbotoOrder.SelectedValue <= 0) Then
            MsgBox("Please select R-Order")
            Exit Sub
        End If

        ' All lookups run before BeginTransaction, so they read the data as it stood before this
        ' save.
        intLoanID = GetWert("SELECT ID FROM T_Warehouse_Loan WHERE T_Warehouse_Loan.Loan_n = " & TxtToDB(txtLoan_n.Text))
        Dim strDefaultBin As String = GetWert("SELECT Bin FROM T_Warehouse_Loan WHERE T_Warehouse_Loan.Loan_n = " & TxtToDB(txtLoan_n.Text))
        intPartIdOld = GetWert("SELECT ID FROM T_Part WHERE T_Part.Part_n = " & TxtToDB(txtPart_n.Text))
        intMachId = GetWert("select T_Machine.ID From T_Order_Det_XL Inner Join T_Order on (T_Order.ID = T_Order_Det_XL.Orde_ID) Inner Join T_Machine on (T_Order.Mach_ID = T_Machine.ID) where T_Order_Det_XL.Id =" & intID)
        strOrder_n = txtOrder_n.Text
        strProdLine = GetWert("SELECT ProdLine FROM T_Order WHERE T_Order.Order_n = " & TxtToDB(txtOrder_n.Text))
        If strProdLine = "" Then strProdLine = Nothing

        BeginTransaction()

        ' A loan number starting with XM goes back to the OEM shelf and takes its reference, type
        ' and activity from this order; a broken loan goes to the repair shelf; any other loan
        ' goes "Home".
        If txtLoan_n.Text.ToUpper.Substring(0, 2) = "XM" Then
            strSQL = "Update T_Warehouse_Loan set "
            strSQL &= "Part_ID=" & NumToDB(intPartId) & ", "
            strSQL &= "SN=" & TxtToDB(txtSNNeu.Text) & ", "
            strSQL &= "Bin=" & TxtToDB("OEM Shelf") & ", "
            strSQL &= "Place=" & TxtToDB("Back to OEM") & ", "
            strSQL &= "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL &= "Ref_n=" & TxtToDB(txtOrder_n.Text) & ", "
            strSQL &= "Ref_type=" & TxtToDB(Me.cboOrder_type.Text) & ", "
            strSQL &= "Activity=" & TxtToDB(Me.cboActivity.Text) & ", "
            strSQL &= "ProdLine=" & TxtToDB(strProdLine) & ", "
            strSQL &= "Status=" & TxtToDB(Me.cboSE_Comment.Text) & ", "
            strSQL &= "PV_Nr=" & TxtToDB(Me.txtPV_Nr.Text) & " "
            strSQL &= "where ID= " & CStr(intLoanID)
            blnOK = blnOK And ExecuteSQL(strSQL, 30)
        ElseIf chkBrocken.Checked Then
            ' When an order is selected, a repair work row is added to it with OEM_Repair set to 1
            ' and the problem prefixed by the loan number, e.g. "L12" and "noise" give "L12:
            ' noise". strOrder_n is then switched to that R order's number.
            If Me.cbotoOrder.SelectedIndex >= 0 Then
                strSQL = "Insert into T_Order_Det_Work (Orde_ID,Part_ID,SN,ItemDesc,Activity,OEM_Repair,Problem,fromCust_d,ProdLine,PORef) values("
                strSQL &= NumToDB(Me.cbotoOrder.SelectedValue) & ", "
                strSQL &= NumToDB(intPartId) & ", "
                strSQL &= TxtToDB(Me.txtSNNeu.Text) & ", "
                strSQL &= TxtToDB(GetWert("Select ItemDesc from T_Warehouse_Loan where Loan_n=" & TxtToDB(Me.txtLoan_n.Text))) & ", "
                strSQL &= TxtToDB(Me.cboActivity.Text) & ", "
                strSQL &= "1" & ", "
                strSQL &= TxtToDB(txtLoan_n.Text & ": " & Me.txtProblem.Text) & ", "
                strSQL &= "getdate(), "
                strSQL &= TxtToDB(strProdLine) & ", "
                strSQL &= TxtToDB(txtOrder_n.Text) & ") "
                blnOK = blnOK And ExecuteSQL(strSQL, 30)
                strOrder_n = GetWert("SELECT Order_n FROM T_Order WHERE ID = " & NumToDB(Me.cbotoOrder.SelectedValue))
            End If

            strSQL = "Update T_Warehouse_Loan set "
            strSQL &= "Part_ID=" & NumToDB(intPartId) & ", "
            strSQL &= "SN=" & TxtToDB(txtSNNeu.Text) & ", "
            strSQL &= "Place=" & TxtToDB("Rep Shelf") & ", "
            strSQL &= "Problem=" & TxtToDB(txtProblem.Text) & ", "
            ' Ref_n holds the R order's number if a work row was inserted above, and the original
            ' order number otherwise; Ref_type is always R in this branch.
            strSQL &= "Ref_n=" & TxtToDB(strOrder_n) & ", "
            strSQL &= "Ref_type=" & TxtToDB("R") & ", "
            strSQL &= "Activity=" & TxtToDB(Me.cboActivity.Text) & ", "
            strSQL &= "Status=" & TxtToDB(Me.cboSE_Comment.Text) & ", "
            strSQL &= "ProdLine=" & TxtToDB(strProdLine) & ", "
            strSQL &= "PV_Nr=" & TxtToDB(Me.txtPV_Nr.Text) & " "
            strSQL &= "where ID= " & CStr(intLoanID)
            blnOK = blnOK And ExecuteSQL(strSQL, 30)
        Else
            strSQL = "Update T_Warehouse_Loan set "
            strSQL &= "Part_ID=" & NumToDB(intPartId) & ", "
            strSQL &= "SN=" & TxtToDB(txtSNNeu.Text) & ", "
            strSQL &= "Place=" & TxtToDB("Home") & ", "
            strSQL &= "Problem=" & TxtToDB(txtProblem.Text) & ", "
            strSQL &= "ProdLine=" & TxtToDB(strProdLine) & ", "
            strSQL &= "Status=" & TxtToDB(Me.cboSE_Comment.Text) & " "
            strSQL &= "where ID= " & CStr(intLoanID)
            ' The plain return updates only place, part, serial, problem, product line and status,
            ' and leaves the reference fields as they were.
            blnOK = blnOK And ExecuteSQL(strSQL, 30)

        End If

        strSQL = "Update T_Order_Det_XL set "
        strSQL &= "Return_d=GetDate(), "
        strSQL &= "SE_Comment=" & TxtToDB(Me.cboSE_Comment.Text) & " "
        strSQL &= "where ID= " & CStr(intID)
        ' The detail row is stamped only if the loan statements succeeded, so a failed step is not
        ' followed by more writes.
        If blnOK Then blnOK = blnOK And ExecuteSQL(strSQL, 30)

        ' The configuration is touched only when the part or the serial differs between the old
        ' and new fields.
        If Not Me.txtSN.Text = Me.txtSNNeu.Text Or Not Me.txtPart_n.Text = Me.txtPart_nNeu.Text Then
            'Not the same
            intDetConfNeuID = GetWert("Select ID from T_Machine_SystemConf where Mach_ID=" & intMachId & " and Part_ID=" & intPartId & " and SN='" & Replace(Me.txtSNNeu.Text, "'", "''") & "'")
            ' A configuration row on this machine that holds the new part and serial is rewritten
            ' to the old part and serial.
            If intDetConfNeuID > 0 Then
                strSQL = "Update T_Machine_SystemConf set "
                strSQL &= "Part_ID=" & NumToDB(intPartIdOld) & ", "
                strSQL &= "SN=" & TxtToDB(txtSN.Text) & " "
                strSQL &= "where Mach_ID=" & intMachId & " and Part_ID=" & intPartId & " and SN='" & Replace(Me.txtSNNeu.Text, "'", "''") & "'"
                blnOK = blnOK And ExecuteSQL(strSQL, 30)
                MsgBox("The Part_n was changed in Systemconfiguration to: " & Me.txtPart_n.Text & vbCr & "The SN was changed in Systemconfiguration to: " & Me.txtSN.Text)
            Else
                ' If no such row exists, the user can choose to insert the old part and serial
                ' with a blank Level and Comment; answering No leaves the configuration as it is.
                If MsgBox("Part or SN, was not found in Systemconfiguration. Add to Systemconfiguration?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.txtPart_n.Text) = MsgBoxResult.Yes Then
                    'Insert into
                    strSQL = "insert into T_Machine_SystemConf ( Mach_ID,Part_ID,Level,SN,Comment) values(" & intMachId & "," & intPartIdOld & ",' ','" & Replace(Me.txtSN.Text, "'", "''") & "',' ')"
                    blnOK = blnOK And ExecuteSQL(strSQL, 30)
                    MsgBox("The Part: " & Me.txtPart_n.Text & " was added to Systemconfiguration")
                End If

            End If
        End If

        ' The form closes only after a commit; on rollback it stays open so the user can retry.
        ' The list refresh below runs in both cases.
        If blnOK Then
            CommitTransaction()
            Me.Close()
        Else
            RollbackTransaction()
        End If
        Try
            'Aktualisieren
            frmListe.FillLoanerDet()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking "broken" enables the problem text and, for loans not starting with XM, the R-order
    ''' combo; unchecking disables both, which also removes the R-order check in
    ''' btnBackToStock_Click.
    ''' </summary>
    Private Sub chkBrocken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBrocken.CheckedChanged
        If chkBrocken.Checked Then
            Me.txtProblem.Enabled = True
            If Not txtLoan_n.Text.ToUpper.Substring(0, 2) = "XM" Then Me.cbotoOrder.Enabled = True
        Else
            Me.txtProblem.Enabled = False
            Me.cbotoOrder.Enabled = False
        End If
    End Sub
End Class
