''' <summary>
''' Edits one invoice line. On load it fetches the row given by intID or, for a new line, proposes
''' the next position number within invoice intInvo_ID. SaveData then writes the fields back as an
''' update or an insert. Callers set intID (0 for new), intInvo_ID and frmListe before the form
''' loads. frmListe must be a frmInvoice, since SaveData casts it and calls FillDet to refresh the
''' list. The quantity and price validators keep txtSubtotal equal to their product.
''' </summary>
Public Class frmInvoiceDet
    Inherits System.Windows.Forms.Form

    Public intID As Integer
    Public intInvo_ID As Integer
    Public frmListe As System.Windows.Forms.Form

    Private Sub frmInvoiceDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "Select * from T_Invoice_Det where ID = " & intID
        Else
            ' The union with 0 guarantees one row: an invoice without positions yields max(0)+1 =
            ' 1, and one with positions 1 and 3 yields 4.
            strSQL = "Select max(pos) + 1 as Pos from (select pos from T_Invoice_Det where pos is not null and Invo_ID = " & intInvo_ID & " union select 0) as P"
        End If
        FillForm(strSQL, Me)
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' A failed save leaves the form open so the user can correct the input.
        If SaveData = False Then Exit Sub
        Me.Close()
    End Sub

    Public Function SaveData() As Boolean
        Dim strSQL As String

        If txtItem_n.Text = "" Then
            MsgBox("'Item_n' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtItem_n.Focus()
            Return False
        End If

        ' A nonzero intID means an existing row; Activity is written only on insert, never on
        ' update.
        If intID <> 0 Then
            strSQL = "Update T_Invoice_Det set "
            strSQL = strSQL & "Qty=" & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & "Item_n=" & TxtToDB(txtItem_n.Text) & ", "
            strSQL = strSQL & "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & "Price=" & NumToDB(txtPrice.Text) & ", "
            strSQL = strSQL & "Pos=" & NumToDB(txtPos.Text) & ", "
            strSQL = strSQL & "Customtarifnr=" & TxtToDB(txtCustomtarifnr.Text) & ", "
            strSQL = strSQL & "Rem=" & TxtToDB(txtRem.Text) & " "
            strSQL = strSQL & "where ID= " & intID
            SaveData = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Invoice_Det (Invo_ID, Activity, Qty, Item_n, ItemDesc, Price, Pos, Customtarifnr, Rem) values ("
            strSQL = strSQL & NumToDB(intInvo_ID) & ", "
            strSQL = strSQL & TxtToDB(txtActivity.Text) & ", "
            strSQL = strSQL & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & TxtToDB(txtItem_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtItemDesc.Text) & ", "
            strSQL = strSQL & NumToDB(txtPrice.Text) & ", "
            strSQL = strSQL & NumToDB(txtPos.Text) & ", "
            strSQL = strSQL & TxtToDB(txtCustomtarifnr.Text) & ", "
            strSQL = strSQL & TxtToDB(txtRem.Text) & ") "
            SaveData = ExecuteSQL(strSQL, 30)

            If SaveData Then
                ' Keeping the new identity in intID makes a later SaveData on this form update the
                ' inserted row instead of inserting another.
                intID = CInt(GetWert("SELECT @@IDENTITY"))
            End If
        End If

        ' Reached after every attempt that passes the Item_n check, whether or not ExecuteSQL
        ' succeeded.
        CType(frmListe, frmInvoice).FillDet()

        Return SaveData
    End Function

    Private Sub txtPos_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPos.Validating
        blnNumeric(txtPos, e)
    End Sub

    Private Sub txtQty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQty.Validating
        If txtQty.Text = "" Then
            txtQty.SelectAll()
            MsgBox("'Qty' is mandatory !!!", MsgBoxStyle.Exclamation)
            e.Cancel = True
        End If
        ' Runs even when the empty check above has already cancelled.
        blnNumeric(txtQty, e)

        If IsNumeric(txtQty.Text) AndAlso IsNumeric(txtPrice.Text) Then
            ' Qty 3 and Price 2.5 give 7.5; nothing is recalculated unless both fields are
            ' numeric.
            txtSubtotal.Text = CStr(CDbl(txtQty.Text) * CDbl(txtPrice.Text))
        End If
    End Sub

    Private Sub txtPrice_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrice.Validating
        If txtPrice.Text = "" Then
            txtPrice.SelectAll()
            MsgBox("'Price' is mandatory !!!", MsgBoxStyle.Exclamation)
            e.Cancel = True
        End If
        blnNumeric(txtPrice, e)

        If IsNumeric(txtQty.Text) AndAlso IsNumeric(txtPrice.Text) Then
            ' Same product as in txtQty_Validating, so whichever field is left last refreshes the
            ' subtotal.
            txtSubtotal.Text = CStr(CDbl(txtQty.Text) * CDbl(txtPrice.Text))
        End If
    End Sub

End Class
