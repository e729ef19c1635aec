''' <summary>
''' Edits one row of T_Credit_Det, either the existing row chosen by intID or a new row under the
''' credit intCred_ID. On load, the form builds a query and passes it with itself to FillForm. For a
''' new row, that query returns only the next position. Saving builds an UPDATE or INSERT string
''' from the text boxes and runs it through ExecuteSQL, then asks the owning frmCredit to refresh
''' its detail list. Callers set intID, intCred_ID and frmListe before the form loads.
''' </summary>
Public Class frmCreditDet
    ''' <summary>
    ''' Zero means a new row. After a successful insert it holds the new identity, so later saves
    ''' update that row.
    ''' </summary>
    Public intID As Integer
    Public intCred_ID As Integer
    ''' <summary>
    ''' Must be a frmCredit, because SaveData casts it in order to call FillDet.
    ''' </summary>
    Public frmListe As System.Windows.Forms.Form

    Private Sub frmCreditDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSelect As String
        If intID <> 0 Then
            'Daten anzeigen 
            strSelect = "Select * from T_Credit_Det where ID = " & intID
        Else
            ' The next position is the highest Pos of this credit plus one. The union with 0 keeps
            ' max defined when there are no rows: positions 1, 2 and 5 give 6, and no rows give 1.
            strSelect = "Select max(pos) + 1 as Pos " & _
                "from (select pos from T_Credit_Det where pos is not null and Cred_ID = " & intCred_ID & " union select 0) as P"
        End If
        FillForm(strSelect, Me)
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        'Bearbeitung abbrechen
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving leaves the form open, and a failed save just returns.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        'Speichern
        If Not SaveData() Then Exit Sub
    End Sub

    Public Function SaveData() As Boolean
        Dim strInsert As String
        Dim strUpdate As String
        Dim blnSave As Boolean
        'item_n ist Pflichtfeld
        If txtItem_n.Text = "" Then MsgBox("'Item_n' is mandatory !!!", MsgBoxStyle.Exclamation) : txtItem_n.Focus() : Return False

        If intID <> 0 Then
            strUpdate = "Update T_Credit_Det set "
            strUpdate &= "Qty=" & NumToDB(txtQty.Text) & ", "
            strUpdate &= "Item_n=" & TxtToDB(txtItem_n.Text) & ", "
            strUpdate &= "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strUpdate &= "Price=" & NumToDB(txtPrice.Text) & ", "
            strUpdate &= "Pos=" & NumToDB(txtPos.Text) & ", "
            strUpdate &= "Customtarifnr=" & TxtToDB(txtCustomtarifnr.Text) & ", "
            strUpdate &= "Rem=" & TxtToDB(txtRem.Text) & " "
            strUpdate &= "where ID= " & intID
            blnSave = ExecuteSQL(strUpdate, 30)
        Else
            'neuer Datensatz: Insert
            strInsert = "insert into T_Credit_Det (Cred_ID, Activity, Qty, Item_n, ItemDesc, Price, Pos, Customtarifnr, Rem) values ("
            strInsert &= NumToDB(intCred_ID) & ", "
            strInsert &= TxtToDB(txtActivity.Text) & ", "
            strInsert &= NumToDB(txtQty.Text) & ", "
            strInsert &= TxtToDB(txtItem_n.Text) & ", "
            strInsert &= TxtToDB(txtItemDesc.Text) & ", "
            strInsert &= NumToDB(txtPrice.Text) & ", "
            strInsert &= NumToDB(txtPos.Text) & ", "
            strInsert &= TxtToDB(txtCustomtarifnr.Text) & ", "
            strInsert &= TxtToDB(txtRem.Text) & ") "
            blnSave = ExecuteSQL(strInsert, 30)
            ' Storing the new identity in intID makes the next save take the UPDATE branch instead
            ' of inserting a second row.
            If blnSave Then intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If
        ' Runs whether or not the save succeeded, and the cast fails if frmListe is not a
        ' frmCredit.
        DirectCast(frmListe, frmCredit).FillDet()
        Return blnSave

    End Function

    Private Sub txtPos_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPos.Validating
        'muss Zahl sein
        blnNumeric(Me.txtPos, e)
    End Sub

    Private Sub txtQty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQty.Validating
        'Pflichtfeld
        If txtQty.Text = "" Then txtQty.SelectAll() : MsgBox("'Qty' is mandatory !!!", MsgBoxStyle.Exclamation) : e.Cancel = True
        'muss Zahl sein
        blnNumeric(Me.txtQty, e)
        ' IsNumeric guards both CDbl calls, and the Price handler repeats this step. For example,
        ' Qty 3 and Price 2.5 give a subtotal of 7.5.
        If IsNumeric(txtQty.Text) AndAlso IsNumeric(txtPrice.Text) Then
            txtSubtotal.Text = CStr(CDbl(txtQty.Text) * CDbl(txtPrice.Text))
        End If
    End Sub

    Private Sub txtPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrice.Validating
        'Pflichtfeld
        If txtPrice.Text = "" Then txtPrice.SelectAll() : MsgBox("'Price' is mandatory !!!", MsgBoxStyle.Exclamation) : e.Cancel = True
        'muss Zahl sein
        blnNumeric(Me.txtPrice, e)
        If IsNumeric(txtQty.Text) AndAlso IsNumeric(txtPrice.Text) Then
            txtSubtotal.Text = CStr(CDbl(txtQty.Text) * CDbl(txtPrice.Text))
        End If
    End Sub

    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged

    End Sub
End Class
