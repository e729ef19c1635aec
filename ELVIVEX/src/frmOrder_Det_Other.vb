''' <summary>
''' Edits or creates one other-cost line of an order in T_Order_Det_Other. intID picks the mode:
''' nonzero loads and updates that row, zero starts a new line. Load fills both combo boxes,
''' preselects the activity from txtAc, and then either reads the row into the controls or prefills
''' the fields from the selected part. SaveData writes the controls back with an UPDATE or INSERT.
''' blnStart keeps the part combo's change handler idle until Load has finished.
''' </summary>
Public Class frmOrder_Det_Other
    Public intID As Integer
    Public intOrdeID As Integer
    ''' <summary>
    ''' Stays False during Load, so binding the part list and FillForm cannot overwrite the stored
    ''' description and price through cboPart_n_SelectedValueChanged.
    ''' </summary>
    Dim blnStart As Boolean
    Public txtAc As String
    ''' <summary>
    ''' Recomputed on every save but written only by the INSERT, so editing a row keeps its
    ''' position.
    ''' </summary>
    Public intPos As Integer

#Region " Controls "
    Private Sub txtDate_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDate_d.Validating
        'Datum überprüfen
        blnDate(txtDate_d, e)
    End Sub
#End Region

#Region " Funktionen "
    Public Function SaveData() As Boolean
        ' A DBNull value means no part row is selected, and Part_ID would have nothing to store.
        If TypeOf cboPart_n.SelectedValue Is System.DBNull Then
            MsgBox("Please select Part")
            Return False
        End If
        ' Takes the next free position in the order; for example, existing positions 1, 2 and 3
        ' give 4.
        intPos = CType(GetWert("Select max(Pos) from T_Order_Det_Other where Orde_ID=" & intOrdeID) + 1, Integer)
        Dim strSql As String
        Dim blnRet As Boolean
        If intID <> 0 Then
            strSql = "Update T_Order_Det_Other set "
            strSql &= "Part_ID=" & NumToDB(cboPart_n.SelectedValue) & ", "
            strSql &= "ItemDesc=" & TxtToDB(txtItemDesc.Text) & ", "
            strSql &= "Price=" & NumToDB(txtPrice.Text) & ", "
            strSql &= "Qty=" & NumToDB(txtQty.Text) & ", "
            strSql &= "Date_d=" & TxtToDB(txtDate_d.Text) & ", "
            strSql &= "Comment=" & TxtToDB(txtComment.Text) & ", "
            ' Stores the GShort code, because FillCbos binds cboActivity with ValueMember GShort.
            strSql &= "Activity=" & TxtToDB(cboActivity.SelectedValue) & " "
            strSql &= "where ID= " & intID
            Return ExecuteSQL(strSql, 30)
        Else
            strSql = "insert into T_Order_Det_Other ( Orde_ID,Part_ID,ItemDesc,Price,Qty,Date_d,Comment,Activity,Pos,CopiedToOrder) values("
            strSql &= NumToDB(intOrdeID) & ", "
            strSql &= NumToDB(cboPart_n.SelectedValue) & ", "
            strSql &= TxtToDB(txtItemDesc.Text) & ", "
            strSql &= NumToDB(txtPrice.Text) & ", "
            strSql &= NumToDB(txtQty.Text) & ", "
            strSql &= TxtToDB(txtDate_d.Text) & ", "
            strSql &= TxtToDB(txtComment.Text) & ", "
            strSql &= TxtToDB(cboActivity.SelectedValue) & ", "
            strSql &= NumToDB(intPos) & ", "
            strSql &= ChkToDB(False) & ") "
            blnRet = ExecuteSQL(strSql, 30)
            ' Keeps the new key in intID, so saving again from the same dialog updates this row
            ' instead of inserting a duplicate.
            If blnRet Then intID = CInt(GetWert("SELECT @@IDENTITY"))
            Return blnRet
        End If
    End Function

    Public Sub FillCbos()
        cboActivity.DataSource = GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)
        cboPart_n.DataSource = GetDataSet("Select ID,Part_n,ItemDesc From T_Part Where OtherCost = 1").Tables(0)
        cboPart_n.DisplayMember = "Part_n"
        cboPart_n.ValueMember = "ID"
        ' A width of 0 for the ID column leaves only the part number and description visible.
        cboPart_n.ColumnWidthCol.Add(0, 0)
        cboPart_n.ColumnWidthCol.Add(1, 40)
        cboPart_n.ColumnWidthCol.Add(2, 150)
    End Sub


#End Region

#Region " Button-Events "
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' DialogResult is set only after a successful save; setting it closes a modal form, while
        ' a failed save leaves it open for correction.
        If Not SaveData() Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region " Form-Events"
    Private Sub frmOrder_Det_Other_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String

        FillCbos()
        ' txtAc must match a GShort value for an activity to be preselected.
        cboActivity.SelectedValue = txtAc
        If intID <> 0 Then
            strSql = "SELECT T_Order_Det_Other.*,Part_n "
            strSql &= "FROM T_Order_Det_Other INNER JOIN T_PART ON (T_Order_Det_Other.Part_ID = T_PART.ID) WHERE T_Order_Det_Other.ID = " & intID
            FillForm(strSql, Me)
            ' Reads the order from the row itself, so SaveData's max(Pos) query refers to this
            ' row's own order.
            intOrdeID = CInt(GetWert("Select Orde_ID from T_Order_Det_Other where T_Order_Det_Other.ID = " & intID))
        Else
            ' A new line starts from the part that is selected after binding: its description, its
            ' list price and a quantity of 1.
            txtItemDesc.Text = GetWert("Select ItemDesc from T_Part where T_Part.ID= " & cboPart_n.SelectedValue)
            txtPrice.Text = GetWert("Select Listprice from T_Part where T_Part.ID= " & cboPart_n.SelectedValue)
            txtQty.Text = "1"
        End If
        blnStart = True
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        blnGetRecht("SOrderR")
        ' Without the SOrderRW right the form still opens, but saving is disabled.
        If Not blnGetRecht("SOrderRW") Then
            btnSpeichern.Enabled = False
        End If
    End Sub
#End Region


    Private Sub cboPart_n_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPart_n.SelectedValueChanged
        ' After Load, choosing another part replaces the description and price with that part's
        ' values, so manual edits to those fields are lost.
        If blnStart Then
            txtItemDesc.Text = GetWert("Select ItemDesc from T_Part where T_Part.ID= " & cboPart_n.SelectedValue)
            txtPrice.Text = GetWert("Select Listprice from T_Part where T_Part.ID= " & cboPart_n.SelectedValue)
        End If
    End Sub
End Class
