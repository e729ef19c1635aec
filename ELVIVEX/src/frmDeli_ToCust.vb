Partial Public Class frmDeli_ToCust

    ''' <summary>
    ''' Key of the record being edited; zero means no row exists yet, so SaveData inserts, and any
    ''' other value makes it update the row with this ID.
    ''' </summary>
    Public intID As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each date box runs the same blnDate check, which gets the event args so it can cancel
    ''' leaving the box.
    ''' </summary>
    Private Sub txtDate_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDate_d.Validating
        blnDate(txtDate_d, e)
    End Sub

    Private Sub txtDeli_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDeli_d.Validating
        blnDate(txtDeli_d, e)
    End Sub

    Private Sub txtShip_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtShip_d.Validating
        blnDate(txtShip_d, e)
    End Sub

    ''' <summary>
    ''' Writes the form's fields to T_Deli_ToCust as one SQL string and picks UPDATE or INSERT by
    ''' intID, so a caller can call it again after a first save.
    ''' </summary>
    Function SaveData() As Boolean

        Dim strSql As String

        ' VB treats a nonzero Integer as True, so intID = 0 goes to the INSERT branch and, for
        ' example, intID = 57 updates row 57.
        If intID Then
            strSql = "Update T_Deli_ToCust set "
            strSql = strSql & "ID=" & NumToDB(txtID.Text) & ", "
            strSql = strSql & "Mach_ID=" & NumToDB(txtMach_ID.Text) & ", "
            strSql = strSql & "REF_n=" & TxtToDB(txtREF_n.Text) & ", "
            strSql = strSql & "REF_Type=" & TxtToDB(txtREF_Type.Text) & ", "
            strSql = strSql & "Activity=" & TxtToDB(txtActivity.Text) & ", "
            strSql = strSql & "Date_d=" & TxtToDB(txtDate_d.Text) & ", "
            strSql = strSql & "Contact=" & TxtToDB(txtContact.Text) & ", "
            strSql = strSql & "PO=" & TxtToDB(txtPO.Text) & ", "
            strSql = strSql & "PO_Ref=" & TxtToDB(txtPO_Ref.Text) & ", "
            strSql = strSql & "Freighter=" & TxtToDB(txtFreighter.Text) & ", "
            strSql = strSql & "Size=" & TxtToDB(txtSize.Text) & ", "
            strSql = strSql & "Weight=" & NumToDB(txtWeight.Text) & ", "
            strSql = strSql & "ShipCosts=" & TxtToDB(txtShipCosts.Text) & ", "
            strSql = strSql & "Deli_d=" & TxtToDB(txtDeli_d.Text) & ", "
            strSql = strSql & "ShipAdress=" & TxtToDB(txtShipAdress.Text) & ", "
            strSql = strSql & "Print_Rem=" & TxtToDB(txtPrint_Rem.Text) & ", "
            strSql = strSql & "Item_n=" & TxtToDB(txtItem_n.Text) & ", "
            ' Desc is bracketed because it is an SQL keyword and would not parse as a bare column
            ' name.
            strSql = strSql & "[Desc]=" & TxtToDB(txtDesc.Text) & ", "
            strSql = strSql & "SN=" & TxtToDB(txtSN.Text) & ", "
            strSql = strSql & "Qty=" & NumToDB(txtQty.Text) & ", "
            strSql = strSql & "Price=" & NumToDB(txtPrice.Text) & ", "
            strSql = strSql & "Ship_d=" & TxtToDB(txtShip_d.Text) & ", "
            strSql = strSql & "ShipWith=" & TxtToDB(txtShipWith.Text) & ", "
            strSql = strSql & "IntArt=" & TxtToDB(txtIntArt.Text) & ", "
            ' The last SET item ends with a space instead of a comma so the WHERE clause joins
            ' cleanly.
            strSql = strSql & "IntVerf=" & TxtToDB(txtIntVerf.Text) & " "
            ' intID is written in directly, so this targets the row loaded or inserted earlier
            ' even if txtID was edited.
            strSql = strSql & "where ID= " & intID
            ExecuteSQL(strSql, 30)
        Else
            ' The column list here must stay in the same order as the values appended below, one
            ' to one.
            strSql = "insert into T_Deli_ToCust ( ID,Mach_ID,REF_n,REF_Type,Activity,Date_d,Contact,PO,PO_Ref,Freighter,Size,Weight,ShipCosts,Deli_d,ShipAdress,Print_Rem,Item_n,[Desc],SN,Qty,Price,Ship_d,ShipWith,IntArt,IntVerf) values("
            strSql = strSql & TxtToDB(txtID.Text) & ", "
            strSql = strSql & TxtToDB(txtMach_ID.Text) & ", "
            strSql = strSql & TxtToDB(txtREF_n.Text) & ", "
            strSql = strSql & TxtToDB(txtREF_Type.Text) & ", "
            strSql = strSql & TxtToDB(txtActivity.Text) & ", "
            strSql = strSql & TxtToDB(txtDate_d.Text) & ", "
            strSql = strSql & TxtToDB(txtContact.Text) & ", "
            strSql = strSql & TxtToDB(txtPO.Text) & ", "
            strSql = strSql & TxtToDB(txtPO_Ref.Text) & ", "
            strSql = strSql & TxtToDB(txtFreighter.Text) & ", "
            strSql = strSql & TxtToDB(txtSize.Text) & ", "
            strSql = strSql & TxtToDB(txtWeight.Text) & ", "
            strSql = strSql & TxtToDB(txtShipCosts.Text) & ", "
            strSql = strSql & TxtToDB(txtDeli_d.Text) & ", "
            strSql = strSql & TxtToDB(txtShipAdress.Text) & ", "
            strSql = strSql & TxtToDB(txtPrint_Rem.Text) & ", "
            strSql = strSql & TxtToDB(txtItem_n.Text) & ", "
            strSql = strSql & TxtToDB(txtDesc.Text) & ", "
            strSql = strSql & TxtToDB(txtSN.Text) & ", "
            strSql = strSql & TxtToDB(txtQty.Text) & ", "
            strSql = strSql & TxtToDB(txtPrice.Text) & ", "
            strSql = strSql & TxtToDB(txtShip_d.Text) & ", "
            strSql = strSql & TxtToDB(txtShipWith.Text) & ", "
            strSql = strSql & TxtToDB(txtIntArt.Text) & ", "
            strSql = strSql & TxtToDB(txtIntVerf.Text) & ") "
            ExecuteSQL(strSql, 30)
            ' This reads back the identity SQL Server last generated in this session, so the next
            ' call takes the UPDATE branch instead of inserting a second row.
            intID = CInt(GetWert("SELECT @@IDENTITY"))
        End If

        ' Every path ends here; no branch returns False.
        Return True
    End Function

End Class
