' Edits one T_Purch_Det_XL row, the one chosen by intID. The caller must set intID and frmListe
' before the form loads. On load the fields are filled from that row and the save button follows
' the user's rights. SaveData writes every field back and then reloads the grid of the calling
' list form. Ticking the receive flag checks that SN and OEM reference are filled in and may show
' the loan's receive instruction. Double-clicking a part, order or loan number opens that record's
' own form in the same MDI parent.
Imports ELVIVEX.basDataAccess
Imports ELVIVEX.basGlobaleFunktionen

Public Class frmReceiveDetXL
    Public intID As Integer
    Public frmListe As System.Windows.Forms.Form
    Dim blnLoaded As Boolean = False

    Private Sub frmReceiveDetXL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '####################################
        'Beschreibung: DEFINITION der TOOLTIPS
        '####################################
        Dim strSQL As String
        Dim tp As New ToolTip
        tp.AutoPopDelay = 5000
        tp.InitialDelay = 500
        tp.ReshowDelay = 500
        tp.ShowAlways = True

        ' The Chr(10) & Chr(13) pair splits each tooltip into two lines.
        tp.SetToolTip(Me.txtPart_n, "Partnumber of loan - or eXchange part, format e.g." & Chr(10) & Chr(13) & "04-303")
        tp.SetToolTip(Me.txtLoan_n, "Loan or eXchange number, format e.g." & Chr(10) & Chr(13) & "L04303/2 = default defined as loaner" & Chr(10) & Chr(13) & "X601364/1  means default as eXchange part defined !!!")
        tp.SetToolTip(Me.txtOrder_n, "Job-Reference number, in case of a RCAA-order," & Chr(10) & Chr(13) & "insert the RCAA-Number e.g.  RCAA#12777")
        tp.SetToolTip(Me.txtBin, "Bin location to store this XL-item. Default = XM Shelf. In case a Loan-Unit is purchased" & Chr(10) & Chr(13) & "on an RCAA-Number, please identify the NEW BIN for each received Loan-Unit !!!")
        tp.SetToolTip(Me.txtSN, "Serial Number !!!")
        tp.SetToolTip(Me.chkRec, "Please select this flag to identify the item to be" & Chr(10) & Chr(13) & "received when the 'Receive' button is activated !!!")
        tp.SetToolTip(Me.chkBooked, "Flag is activated, if part was already received !!!")
        '####################################


        strSQL = "select * from T_Purch_Det_XL where ID = " & Me.intID
        FillForm(strSQL, Me)
        ' The sales memo is only a fallback; a stored receive remark is never overwritten.
        If Me.txtRec_Rem.Text = "" Then
            Me.txtRec_Rem.Text = GetWert("select sales_memo from T_Purch_Det_XL where ID = " & Me.intID)
        End If
        ' This is set only after FillForm, so the CheckedChanged that fires while the stored Rec
        ' value is loaded skips the SN and OEM checks and the popup.
        blnLoaded = True
        Call SetBenutzerrechte()

    End Sub

    Private Sub SetBenutzerrechte()
        blnGetRecht("ReceiveR")
        ' Without the ReceiveRW right the form stays readable, but nothing can be saved.
        If blnGetRecht("ReceiveRW") = False Then
            Me.btnSpeichern.Enabled = False
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' The form stays open whether or not the update succeeds.
        If Me.SaveData() = False Then
            Exit Sub
        End If
    End Sub

    Public Function SaveData() As Boolean
        Dim strSQL As String
        Dim blnReturn As Boolean

        ' Every editable field is written back in one UPDATE, so unchanged fields are simply
        ' rewritten with their current values.
        strSQL = "Update T_Purch_Det_XL set "
        strSQL = strSQL & "Part_n=" & TxtToDB(Me.txtPart_n.Text) & ", "
        strSQL = strSQL & "Loan_n=" & TxtToDB(Me.txtLoan_n.Text) & ", "
        strSQL = strSQL & "Order_n=" & TxtToDB(Me.txtOrder_n.Text) & ", "
        strSQL = strSQL & "Bin=" & TxtToDB(Me.txtBin.Text) & ", "
        strSQL = strSQL & "SN=" & TxtToDB(Me.txtSN.Text) & ", "
        strSQL = strSQL & "OEM_Ref_n=" & TxtToDB(Me.txtOEM_Ref_n.Text) & ", "
        strSQL = strSQL & "Rec=" & ChkToDB(Me.chkRec.Checked) & ", "
        strSQL = strSQL & "Booked=" & ChkToDB(Me.chkBooked.Checked) & ", "
        strSQL = strSQL & "Rec_Rem=" & TxtToDB(Me.txtRec_Rem.Text) & " "
        strSQL = strSQL & "where ID= " & Me.intID
        blnReturn = basDataAccess.ExecuteSQL(strSQL, 30)
        ' frmListe must hold a frmReceiven. Its grid is reloaded even when the update has failed.
        CType(Me.frmListe, ELVIVEX.frmReceiven).LoadGrid()
        Return blnReturn

    End Function


    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick
        Dim frm As New ELVIVEX.frmPart

        frm.MdiParent = MdiParent
        ' Apostrophes are doubled so the value stays one SQL literal, e.g. AB'1 becomes 'AB''1'.
        frm.intID = GetWert("select ID from T_Part where Part_n = '" & Replace(Me.txtPart_n.Text, "'", "''") & "'")
        frm.Show()
    End Sub

    Private Sub txtOrder_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrder_n.DoubleClick
        Dim frm As New ELVIVEX.frmOrder

        frm.MdiParent = MdiParent
        frm.intID = GetWert("select ID from T_Order where Order_n = '" & Replace(Me.txtOrder_n.Text, "'", "''") & "'")
        frm.Show()
    End Sub

    Private Sub txtLoan_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoan_n.DoubleClick
        Dim frm As New ELVIVEX.frmLoan

        frm.MdiParent = MdiParent
        ' The loan is matched on both loan number and part number, so a loan with the same number
        ' under another part is not picked.
        frm.intID = GetWert("select T_Warehouse_Loan.ID from T_Warehouse_Loan inner join T_Part on T_Warehouse_Loan.Part_ID = T_Part.ID where T_Warehouse_Loan.Loan_n = '" & Replace(Me.txtLoan_n.Text, "'", "''") & "' and T_Part.Part_n = '" & Replace(Me.txtPart_n.Text, "'", "''") & "'")
        frm.Show()
    End Sub

    Private Sub chkRec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRec.CheckedChanged
        If blnLoaded = True And Me.chkRec.Checked = True And Me.txtSN.Text = "" Then
            MsgBox("Insert SN !!!", MsgBoxStyle.Exclamation)
            ' Unchecking raises CheckedChanged again, but every branch needs Checked to be True,
            ' so that second call does nothing.
            Me.chkRec.Checked = CheckState.Unchecked
            Exit Sub
        End If
        If blnLoaded = True And Me.chkRec.Checked = True And Me.txtOEM_Ref_n.Text = "" Then
            MsgBox("Insert OEM Referenz Number !!!", MsgBoxStyle.Exclamation)
            Me.chkRec.Checked = CheckState.Unchecked
            Exit Sub
        End If

        If blnLoaded = True And Me.chkRec.Checked = True Then
            GetPopUp()
        End If
    End Sub

    Private Sub GetPopUp()
        Dim strInst As String
        ' The left join still returns a row when no loan matches, and isNull turns a missing
        ' instruction into an empty text.
        strInst = mvs(GetWert("Select isNull(ReceiveInstruction,'') as ReceiveInstruction from T_Purch_Det_XL Left JOIN T_Warehouse_Loan on (T_Purch_Det_XL.Loan_n = T_Warehouse_Loan.Loan_n) where T_Purch_Det_XL.ID =" & Me.intID))
        ' The popup appears only when an instruction exists.
        If strInst = "" Then Exit Sub
        MsgBox("" & strInst, MsgBoxStyle.Information)
    End Sub

End Class
