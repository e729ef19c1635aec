''' <summary>
''' Edits one row of T_Purch_Det_XL, either an existing row (intID not 0) or a new row under
''' purchase intPurch_ID. On load, the product-line combo is filled first, and then FillForm binds
''' either the stored row or a suggested next position to the controls. Save and part-picker buttons
''' are disabled without the PurchaseRW right. SaveData checks that the part exists and that the
''' loan number is not already in T_Warehouse_Loan, then runs an UPDATE or INSERT and refreshes the
''' calling frmPurchase list. The caller must set intID or intPurch_ID, and frmListe, before showing
''' the form.
''' </summary>
Public Class frmPurchaseDetXL
    ''' <summary>
    ''' Zero means a new row; after a successful insert it holds the new key.
    ''' </summary>
    Public intID As Integer
    Public intPurch_ID As Integer
    ''' <summary>
    ''' Must be a frmPurchase, because SaveData casts it to that type to call FillXLDet.
    ''' </summary>
    Public frmListe As Form

#Region "Form Events"
    Private Sub frmPurchaseDetXL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        If intID <> 0 Then
            basDataAccess.FillForm("Select * from T_Purch_Det_XL where ID = " & intID, Me)
        Else
            ' Suggests the next position within this purchase; the union with 0 makes an empty
            ' purchase yield 1. Example: positions 1, 2, 5 give 6.
            basDataAccess.FillForm("Select max(pos) + 1 as Pos from (select pos from T_Purch_Det_XL where pos is not null and Purch_ID = " & intPurch_ID & " union select 0) as P", Me)
        End If
        SetBenutzerrechte()
    End Sub
    Private Sub SetBenutzerrechte()
        'DB Zugriff einschränken
        basDataAccess.blnGetRecht("PurchaseR")
        If basDataAccess.blnGetRecht("PurchaseRW") = False Then  'schreibrecht: ja/nein
            btnSpeichern.Enabled = False
            btnItem.Enabled = False
        End If
    End Sub
#End Region

#Region "Combos"
    Sub FillCbos()
        ' Lists active master data of type 'Ken5', using GLong as both display and value, so
        ' ProdLine is stored as that text.
        cboProdLine.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ken5' and T_MasterData.Aktiv = 1 order by 1").Tables(0)
        cboProdLine.DisplayMember = "GLong"
        cboProdLine.ValueMember = "GLong"
    End Sub

#End Region

#Region "Form Buttons"
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' The result is not used; the form stays open after saving.
        If Not Me.SaveData Then Exit Sub
    End Sub

    ''' <summary>
    ''' Returns False, the default, when a validation check fails, without touching the database.
    ''' </summary>
    Function SaveData() As Boolean
        If basDataAccess.GetWert("Select count(*) from T_Part where Part_n = " & basGlobaleFunktionen.TxtToDB(txtPart_n.Text)) = 0 Then
            MsgBox("The Part No. " & txtPart_n.Text & " does not exist. Please insert a valid Part No.!", MsgBoxStyle.Exclamation)
            txtPart_n.Text = ""
            txtPart_n.Focus()
            Exit Function
        End If
        ' This check runs for both update and insert, and looks in T_Warehouse_Loan rather than in
        ' this table.
        If basDataAccess.GetWert("Select count(*) from T_Warehouse_Loan where Loan_n = " & basGlobaleFunktionen.TxtToDB(txtLoan_n.Text)) <> 0 Then
            MsgBox("The Loan No. " & txtLoan_n.Text & " already exists. Please insert a unique Loan No.!", MsgBoxStyle.Exclamation)
            txtLoan_n.Text = ""
            txtLoan_n.Focus()
            Exit Function
        End If
        Dim SQL As String
        If intID <> 0 Then
            'Daten speichern
            sql = "Update T_Purch_Det_XL set "
            sql &= "Pos=" & basGlobaleFunktionen.NumToDB(txtPos.Text) & ", "
            sql &= "Order_n=" & basGlobaleFunktionen.TxtToDB(txtOrder_n.Text) & ", "
            sql &= "Loan_n=" & basGlobaleFunktionen.TxtToDB(txtLoan_n.Text) & ", "
            sql &= "Part_n=" & basGlobaleFunktionen.TxtToDB(txtPart_n.Text) & ", "
            sql &= "ItemDesc=" & basGlobaleFunktionen.TxtToDB(txtItemDesc.Text) & ", "
            sql &= "Rec_Rem=" & basGlobaleFunktionen.TxtToDB(txtRec_Rem.Text) & ", "
            sql &= "Machine_n=" & basGlobaleFunktionen.TxtToDB(txtMachine_n.Text) & ", "
            ' SelectedValue is the GLong text of the chosen entry.
            sql &= "ProdLine=" & basGlobaleFunktionen.TxtToDB(cboProdLine.SelectedValue) & ", "
            sql &= "SN=" & basGlobaleFunktionen.TxtToDB(txtSN.Text) & " "
            ' Bin is not part of the update, so an edit keeps its stored value.
            sql &= "where ID= " & intID
            SaveData = basDataAccess.ExecuteSQL(sql, 30)

        Else
            'Daten hinzufügen
            sql = "insert into T_Purch_Det_XL (Purch_ID, Pos, Order_n, Loan_n, Part_n, ItemDesc, Rec_Rem,Machine_n,ProdLine,SN,Bin) values ("
            sql &= basGlobaleFunktionen.NumToDB(intPurch_ID) & ", "
            sql &= basGlobaleFunktionen.NumToDB(txtPos.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtOrder_n.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtLoan_n.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtPart_n.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtItemDesc.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtRec_Rem.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtMachine_n.Text) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(cboProdLine.SelectedValue) & ", "
            sql &= basGlobaleFunktionen.TxtToDB(txtSN.Text) & ", "
            ' Every new row is given the bin "OEM Shelf".
            sql &= basGlobaleFunktionen.TxtToDB("OEM Shelf") & ") "
            SaveData = basDataAccess.ExecuteSQL(sql, 30)
            ' Storing the new key makes further saves from this form take the UPDATE branch
            ' instead of inserting again.
            If SaveData Then intID = basDataAccess.GetWert("SELECT @@IDENTITY")
        End If
        ' The parent list is refreshed whether or not the statement succeeded.
        CType(frmListe, frmPurchase).FillXLDet()
    End Function
#End Region

#Region "Form Events"
    Private Sub txtPart_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPart_n.DoubleClick
        Dim myPart As New frmPart
        ' Opens the part form only when the typed part number resolves to an ID greater than 0;
        ' the same lookup is repeated to set intID.
        If basDataAccess.GetWert("select ID from T_Part where Part_n = " & basGlobaleFunktionen.TxtToDB(txtPart_n.Text)) > 0 Then
            myPart.MdiParent = Me.MdiParent
            myPart.intID = basDataAccess.GetWert("select ID from T_Part where Part_n = " & basGlobaleFunktionen.TxtToDB(txtPart_n.Text))
            myPart.Show()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Set from the picker grid or from the part found in txtPart_n_Validating.
    ''' </summary>
    Public intPartID As Integer

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim PartAuswahl As New frmPartSuchenklein
        If PartAuswahl.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Picker grid columns are read as 0 = ID, 1 = part number, 2 = description, from the
            ' current row.
            intPartID = PartAuswahl.grdListe.Item(PartAuswahl.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = basGlobaleFunktionen.mvs(PartAuswahl.grdListe.Item(PartAuswahl.grdListe.CurrentRowIndex, 1))
            txtItemDesc.Text = basGlobaleFunktionen.mvs(PartAuswahl.grdListe.Item(PartAuswahl.grdListe.CurrentRowIndex, 2))
        End If
        ' Dispose is called because a form shown with ShowDialog is not disposed on close.
        PartAuswahl.Dispose()
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        ' Quotes are doubled so that part numbers containing apostrophes still form valid SQL.
        Dim myDataset As DataSet = basDataAccess.GetDataSet("Select * from T_Part where Part_n='" & txtPart_n.Text.Replace("'", "''") & "'")
        If myDataset.Tables(0).Rows.Count = 0 Then
            MsgBox("Part: " & txtPart_n.Text & " not found")
            ' Cancelling keeps focus in the field until a known part number is entered.
            e.Cancel = True
        Else
            ' Takes the first matching part and overwrites the description with its stored text.
            intPartID = myDataset.Tables(0).Rows(0).Item("ID")
            txtItemDesc.Text = basGlobaleFunktionen.mvs(myDataset.Tables(0).Rows(0).Item("ItemDesc"))
        End If
    End Sub

    Private Sub btnLoan_n_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoan_n.Click
        ' Reuses the part-number dialog, relabelled for the loan number; the text is copied back
        ' only on OK.
        Dim frmPDet As New frmPartNo
        frmPDet.txtPart_n.Text = txtLoan_n.Text
        frmPDet.Text = "Change Loan_n"
        frmPDet.lblPart_n.Text = "Loan_n"
        If frmPDet.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtLoan_n.Text = frmPDet.txtPart_n.Text
        End If
        frmPDet.Dispose()
    End Sub
End Class
