' Edits one purchase-order detail row in T_Purch_Det. It either loads an existing row by intID or
' prepares a new one under the purchase intPurch_ID. Choosing or typing a part number pulls the
' part's description and purchase cost, plus its vendor's discount and warehouse, and cost is
' recomputed as purchase cost times discount whenever either input changes. Saving checks the part
' and quantity, builds an UPDATE or INSERT by string concatenation, and then has the calling
' frmPurchase refill its detail list. frmListe must therefore be set to that form before any save.
Option Strict Off
Option Explicit On

Partial Public Class frmPurchaseDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ID of the row being edited; zero means a new row. After a successful insert it takes the new
    ''' identity, so the next save updates that row instead of inserting a second one.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Parent purchase; for new rows it drives the proposed position, the default warehouse and the
    ''' Purch_ID column of the insert.
    ''' </summary>
    Public intPurch_ID As Integer
    Public frmListe As Form
    Public dblDiscount As Double
    ''' <summary>
    ''' Set by any change to the part number, including changes made in code, and cleared after
    ''' loading; validation of the part field uses it to decide whether to overwrite discount and
    ''' warehouse.
    ''' </summary>
    Public blnChange As Boolean = False
    Dim blnItemsLoaded As Boolean = False

    'Required for Windows Form Designer support
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmPurchaseDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillCbos()

        ' For an Integer, comparing with Nothing compares with 0, so this branch means an existing
        ' row.
        If Me.intID <> Nothing Then
            Dim SQL As String
            SQL = "Select * from T_Purch_Det where ID = " & intID
            basDataAccess.FillForm(SQL, Me)
        Else
            ' The union with 0 keeps max from being null on an empty purchase, so the first line
            ' gets position 1; with positions 1, 2 and 5 the proposal is 6.
            txtPos.Text = basDataAccess.GetWert("Select max(pos) + 1 as Pos from (select pos from T_Purch_Det where pos is not null and Purch_ID = " & intPurch_ID & " union select 0) as P ")
            ' A new line defaults to the warehouse of the vendor on the parent purchase.
            cboWrhs.SelectedValue = CInt(basDataAccess.GetWert("Select T_Vendor.Wrhs_ID from T_Vendor inner join T_Purch on T_Purch.Vend_ID=T_Vendor.ID where T_Purch.ID=" & Me.intPurch_ID))
        End If
        ' Filling the fields fires the part TextChanged handler; without this reset, merely
        ' leaving the part field would replace the stored discount and warehouse.
        blnChange = False

        SetBenutzerrechte()

    End Sub


    Private Sub SetBenutzerrechte()
        basDataAccess.blnGetRecht("PurchaseR")
        ' Without read-write rights, saving and the part picker are disabled, while the fields
        ' themselves stay editable.
        If basDataAccess.blnGetRecht("PurchaseRW") = False Then
            Me.btnSpeichern.Enabled = False
            Me.btnItem.Enabled = False
        End If
    End Sub


    Public Sub FillCbos()
        Me.cboWrhs.DataSource = basDataAccess.GetDataSet("select ID, Warehouse from T_Warehouse order by 2 ").Tables(0)
        Me.cboWrhs.DisplayMember = "Warehouse"
        Me.cboWrhs.ValueMember = "ID"
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If SaveData() = False Then Exit Sub
    End Sub

    Public Function SaveData() As Boolean

        Dim sqlCMD As String
        Dim strItemPopUp As String
        Dim strItemDesc As String

        ' An unknown part clears the field and leaves the function, which then returns False
        ' because its result was never set.
        If basDataAccess.GetWert("Select count(*) from T_Part where Part_n = " & basGlobaleFunktionen.TxtToDB(Me.txtItem_n.Text)) = 0 Then
            MsgBox("The Part No. " + Me.txtItem_n.Text + " does not exist. Please insert a valid Part No.!", MsgBoxStyle.Exclamation)
            Me.txtItem_n.Text = ""
            Me.txtItem_n.Focus()
            Exit Function
        End If

        If Me.txtQty.Text = "" Then
            MsgBox("'Qty' is mandatory !!!", MsgBoxStyle.Exclamation)
            Me.txtQty.Focus()
            Exit Function
        End If


        ' The part's popup and detail notes are shown for information only and do not stop the
        ' save.
        If Me.txtItem_n.Text <> "" Then
            strItemPopUp = basDataAccess.GetWert("select PopUp from T_Part where Part_n = " + basGlobaleFunktionen.TxtToDB(txtItem_n.Text))
            strItemDesc = basDataAccess.GetWert("select ItemDescDetail from T_Part where Part_n = " + basGlobaleFunktionen.TxtToDB(txtItem_n.Text))
            If strItemPopUp <> "" Then
                MsgBox("PopUp Info: " & strItemPopUp, MsgBoxStyle.Information)
            End If

            If strItemDesc <> "" Then
                MsgBox("ItemDescDetail: " & strItemDesc, MsgBoxStyle.Information)
            End If
        End If


        ' The update leaves Purch_ID, Qty_Rec and Qty_Rec_Tot untouched; only the insert writes
        ' them.
        If Me.intID <> Nothing Then
            'Update
            sqlCMD = "Update T_Purch_Det set "
            sqlCMD = sqlCMD & "Pos=" & basGlobaleFunktionen.NumToDB(Me.txtPos.Text) & ", "
            sqlCMD = sqlCMD & "Item_n=" & basGlobaleFunktionen.TxtToDB(Me.txtItem_n.Text) & ", "
            sqlCMD = sqlCMD & "ItemDesc=" & basGlobaleFunktionen.TxtToDB(Me.txtItemDesc.Text) & ", "
            sqlCMD = sqlCMD & "Qty=" & basGlobaleFunktionen.NumToDB(Me.txtQty.Text) & ", "
            sqlCMD = sqlCMD & "Wrhs_ID=" & basGlobaleFunktionen.NumToDB(Me.cboWrhs.SelectedValue) & ", "
            sqlCMD = sqlCMD & "Order_n=" & basGlobaleFunktionen.TxtToDB(Me.txtOrder_n.Text) & ", "
            sqlCMD = sqlCMD & "Order_type=" & basGlobaleFunktionen.TxtToDB(Me.txtOrder_type.Text) & ", "
            sqlCMD = sqlCMD & "Cost_Purch=" & basGlobaleFunktionen.NumToDB(Me.txtCost_Purch.Text) & ", "
            sqlCMD = sqlCMD & "Cost=" & basGlobaleFunktionen.NumToDB(Me.txtCost.Text) & ", "
            sqlCMD = sqlCMD & "Sales_Memo=" & basGlobaleFunktionen.TxtToDB(Me.txtSales_Memo.Text) & ", "
            sqlCMD = sqlCMD & "Rec_Rem=" & basGlobaleFunktionen.TxtToDB(Me.txtRec_Rem.Text) & ", "
            sqlCMD = sqlCMD & "Discount=" & basGlobaleFunktionen.NumToDB(Me.txtDiscount.Text) & " "
            sqlCMD = sqlCMD & "where ID= " & intID

            SaveData = basDataAccess.ExecuteSQL(sqlCMD, 30)
        Else
            'New
            sqlCMD = "insert into T_Purch_Det (Purch_ID, Pos, Wrhs_ID, Qty, Item_n, ItemDesc, Order_n, Order_type, Qty_Rec, Qty_Rec_Tot,Cost_Purch, Cost, Sales_Memo, Rec_Rem,Discount ) values("
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(intPurch_ID) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtPos.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.cboWrhs.SelectedValue) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtQty.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.TxtToDB(Me.txtItem_n.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.TxtToDB(Me.txtItemDesc.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.TxtToDB(Me.txtOrder_n.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.TxtToDB(Me.txtOrder_type.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtQty_Rec.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtQty_Rec_Tot.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtCost_Purch.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtCost.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.TxtToDB(Me.txtSales_Memo.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.TxtToDB(Me.txtRec_Rem.Text) & ", "
            sqlCMD = sqlCMD & basGlobaleFunktionen.NumToDB(Me.txtDiscount.Text) & ") "

            SaveData = basDataAccess.ExecuteSQL(sqlCMD, 30)
            If SaveData = True Then
                ' @@IDENTITY returns the last identity generated on the connection, which here is
                ' the inserted detail row.
                intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            End If
        End If

        ' Runs after either branch, whether or not the command succeeded.
        CType(Me.frmListe, ELVIVEX.frmPurchase).FillDet()
    End Function

    Private Sub txtItem_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem_n.DoubleClick
        Dim F As New frmPart
        F.MdiParent = Me.MdiParent
        ' Opens the part form on the ID that matches the typed part number.
        F.intID = basDataAccess.GetWert("select ID from T_Part where Part_n = " + basGlobaleFunktionen.TxtToDB(Me.txtItem_n.Text))
        F.Show()
    End Sub

    Private Sub btnItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmTemp As New ELVIVEX.frmPartSuchenklein

        If frmTemp.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Column 1 of the picker grid holds the part number and column 2 the description, both
            ' read from its current row.
            Me.txtItem_n.Text = frmTemp.grdListe.Item(frmTemp.grdListe.CurrentRowIndex, 1)
            Me.txtItemDesc.Text = frmTemp.grdListe.Item(frmTemp.grdListe.CurrentRowIndex, 2)
            ' Cost is fetched before the discount, and here the discount is always refreshed,
            ' unlike in validation.
            GetCost()
            GetDiscount()
        End If
        frmTemp.Dispose()

    End Sub


    Private Sub txtItem_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtItem_n.Validating

        ' Quotes are doubled by hand so part numbers containing an apostrophe still form a valid
        ' string literal.
        Me.txtItemDesc.Text = basDataAccess.GetWert("select ItemDesc from T_Part where T_Part.Part_n = '" & Replace(Me.txtItem_n.Text, "'", "''") & "'")
        GetCost()
        ' Discount and warehouse are refreshed only if the part text changed since loading, so an
        ' existing row keeps its stored values.
        If blnChange Then
            GetDiscount()
        End If
        If CBool(basDataAccess.GetWert("Select SlowMover from T_Part where T_Part.Part_n = '" & Replace(Me.txtItem_n.Text, "'", "''") & "'")) Then
            MsgBox("Achtung SlowMover!")
        End If

    End Sub

    Private Sub GetCost()
        Me.txtCost_Purch.Text = basDataAccess.GetWert("select CostFC from T_Part where T_Part.Part_n = '" & Replace(Me.txtItem_n.Text, "'", "''") & "'")
        ' The discount acts as a multiplier: a purchase cost of 10 with discount 0.9 gives a cost
        ' of 9.
        Me.txtCost.Text = basGlobaleFunktionen.mvn(Me.txtCost_Purch.Text) * basGlobaleFunktionen.mvn(Me.txtDiscount.Text)

    End Sub

    Private Sub GetDiscount()
        ' Taken from the vendor linked to the part, and kept in the public field as well as the
        ' text box.
        dblDiscount = basDataAccess.GetWert("select Discount from T_Vendor Inner Join T_Part on (T_Part.Vend_ID = T_Vendor.ID ) where Part_n = '" & Replace(Me.txtItem_n.Text, "'", "''") & "'")
        ' Setting this text fires its TextChanged handler, which already recomputes cost; the next
        ' line repeats the same product.
        Me.txtDiscount.Text = dblDiscount
        Me.txtCost.Text = basGlobaleFunktionen.mvn(Me.txtCost_Purch.Text) * basGlobaleFunktionen.mvn(Me.txtDiscount.Text)
        ' The warehouse follows the part's vendor, replacing any earlier choice.
        Me.cboWrhs.SelectedValue = CInt(basDataAccess.GetWert("select Wrhs_ID from T_Vendor Inner Join T_Part on (T_Part.Vend_ID = T_Vendor.ID ) where Part_n = '" & Replace(Me.txtItem_n.Text, "'", "''") & "'"))
    End Sub

    Private Sub txtItem_n_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem_n.TextChanged
        blnChange = True
    End Sub

    Private Sub txtCost_Purch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost_Purch.TextChanged
        ' Keeps cost in step when the purchase cost is edited by hand or filled from the part.
        Me.txtCost.Text = basGlobaleFunktionen.mvn(Me.txtCost_Purch.Text) * basGlobaleFunktionen.mvn(Me.txtDiscount.Text)
    End Sub

    Private Sub txtDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.TextChanged
        ' The same recomputation as for purchase cost, so either input updates cost immediately.
        Me.txtCost.Text = basGlobaleFunktionen.mvn(Me.txtCost_Purch.Text) * basGlobaleFunktionen.mvn(Me.txtDiscount.Text)
    End Sub
End Class
