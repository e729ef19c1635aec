' A dialog that adds or edits one part line in T_Order_Det_WPart for the work row in intWOrdID;
' the caller sets intID (0 for a new line) and may set txtAc before showing it. Load fills the
' combos first, then either loads the existing row or sets a default price type and warehouse. A
' part is chosen through one of two search dialogs or by typing a part number, and each path sets
' the shared intPartID that price, stock and save queries use. The save handler validates the
' input, checks stock when Book is ticked, then calls SaveData and returns DialogResult OK.
Imports ELVIVEX.basDataAccess

Public Class frmSOOrderDet

    ''' <summary>
    ''' Row ID in T_Order_Det_WPart; 0 makes SaveData insert, otherwise it updates that row.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' T_Part ID of the current part, set by Load, either search button or txtPart_n_Validating.
    ''' </summary>
    Public intPartID As Integer
    ''' <summary>
    ''' Set from the work row's Orde_ID in the save handler, but only when Book is ticked.
    ''' </summary>
    Public intOrdeID As Integer
    ''' <summary>
    ''' Work_ID of the work row this part line belongs to; the caller must set it before saving.
    ''' </summary>
    Public intWOrdID As Integer
    ''' <summary>
    ''' Optional activity code to preselect; it is applied only when not Nothing.
    ''' </summary>
    Public txtAc As String
    ''' <summary>
    ''' Stays False until Load has finished, so warehouse changes made while filling combos and
    ''' setting defaults show 0 instead of querying stock.
    ''' </summary>
    Private blnStart As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Function SaveData() As Boolean
        Dim strSql As String
        Dim intPos As Integer

        ' Next position after the highest one for this work row, e.g. existing positions 1 to 3
        ' give 4; only the insert writes it.
        intPos = basDataAccess.GetWert("SELECT Max(Pos) From T_Order_Det_WPart where Work_ID =" & intWOrdID) + 1
        If intID <> 0 Then
            ' The update leaves Work_ID, Date_d, Pos and CopiedToOrder as they were.
            strSql = "Update T_Order_Det_WPart set "
            strSql = strSql & "Part_ID=" & basGlobaleFunktionen.NumToDB(intPartID) & ", "
            strSql = strSql & "Wrhs_ID=" & basGlobaleFunktionen.NumToDB(cboWrhs.SelectedValue) & ", "
            strSql = strSql & "ItemDesc=" & basGlobaleFunktionen.TxtToDB(txtItemDesc.Text) & ", "
            strSql = strSql & "Price=" & basGlobaleFunktionen.NumToDB(txtPrice.Text) & ", "
            strSql = strSql & "Qty=" & basGlobaleFunktionen.NumToDB(txtQty.Text) & ", "
            strSql = strSql & "Activity=" & basGlobaleFunktionen.TxtToDB(cboActivity.SelectedValue) & ", "
            strSql = strSql & "Book=" & basGlobaleFunktionen.ChkToDB(chkBook.Checked) & ", "
            strSql = strSql & "Price_Type=" & basGlobaleFunktionen.TxtToDB(cboPrice_Type.Text) & " "
            strSql = strSql & "where ID= " & intID
            Return basDataAccess.ExecuteSQL(strSql, 30)
        Else
            ' A new line gets today's date, the next Pos and CopiedToOrder set to false.
            strSql = "insert into T_Order_Det_WPart ( Work_ID,Part_ID,Wrhs_ID,ItemDesc,Price,Qty,Date_d,Pos,Activity,CopiedToOrder,Book,Price_Type) values("
            strSql = strSql & basGlobaleFunktionen.NumToDB(intWOrdID) & ", "
            strSql = strSql & basGlobaleFunktionen.NumToDB(intPartID) & ", "
            strSql = strSql & basGlobaleFunktionen.NumToDB(cboWrhs.SelectedValue) & ", "
            strSql = strSql & basGlobaleFunktionen.TxtToDB(txtItemDesc.Text) & ", "
            strSql = strSql & basGlobaleFunktionen.NumToDB(txtPrice.Text) & ", "
            strSql = strSql & basGlobaleFunktionen.NumToDB(txtQty.Text) & ", "
            strSql = strSql & basGlobaleFunktionen.TxtToDB(Date.Today) & ", "
            strSql = strSql & basGlobaleFunktionen.NumToDB(intPos) & ", "
            strSql = strSql & basGlobaleFunktionen.TxtToDB(cboActivity.Text) & ", "
            strSql = strSql & basGlobaleFunktionen.ChkToDB(False) & ", "
            strSql = strSql & basGlobaleFunktionen.ChkToDB(chkBook.Checked) & ", "
            strSql = strSql & basGlobaleFunktionen.TxtToDB(cboPrice_Type.Text) & ") "
            If basDataAccess.ExecuteSQL(strSql, 30) Then
                ' Keeping the new identity in intID makes a second SaveData on this form update
                ' the row instead of inserting another.
                intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            Else
                Return False
            End If
            Return True
        End If

    End Function

    Private Sub frmSOOrderDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        ' The combos must have their data before SelectedValue can be set to one of their values.
        FillCbos()
        If Not txtAc Is Nothing Then cboActivity.SelectedValue = txtAc
        If intID <> 0 Then

            strSQL = "SELECT T_Order_Det_WPart.*,T_Part.Part_n,T_Part.ItemDesc "
            strSQL = strSQL & "FROM T_Order_Det_WPart inner join T_Part on T_Order_Det_WPart.Part_ID=T_Part.ID where T_Order_Det_WPart.ID = " & intID
            basDataAccess.FillForm(strSQL, Me)
            ' intPartID is not a control, so FillForm does not fill it and it is read with its own
            ' query.
            intPartID = basDataAccess.GetWert("select Part_ID from T_Order_Det_WPart where ID = " & intID)
        Else
            ' This raises cboPrice_Type_SelectedValueChanged, which does nothing while intPartID
            ' is still 0.
            cboPrice_Type.SelectedValue = "S"
            ' Defaults to a warehouse whose name contains the user's short name, with quotes
            ' doubled for the literal; the same condition is queried again to get its ID.
            If Not basDataAccess.GetWert("Select Warehouse from T_Warehouse where Warehouse like '%" & Replace(basGlobaleFunktionen.strGetUserNameShort, "'", "''") & "%'") Is Nothing Then
                cboWrhs.SelectedValue = CInt(basDataAccess.GetWert("Select ID from T_Warehouse where Warehouse like '%" & Replace(basGlobaleFunktionen.strGetUserNameShort, "'", "''") & "%'"))
            Else
                ' Fallback when no warehouse name matches the user.
                cboWrhs.SelectedValue = CInt(basDataAccess.GetWert("Select ID from T_Warehouse where Warehouse ='EUR'"))
            End If
        End If
        blnStart = True
    End Sub

    Sub FillCbos()
        ' Fills the warehouse combo, which shows the warehouse name and uses the ID as its value.
        cboWrhs.DataSource = basDataAccess.GetDataSetC("Select ID, Warehouse from T_Warehouse ").Tables(0)
        cboWrhs.DisplayMember = "Warehouse"
        cboWrhs.ValueMember = "ID"

        ' Active activity codes ordered by the long text; display and value are both GShort, so
        ' SelectedValue is the short code itself.
        cboActivity.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong  from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='ActC' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboActivity.DisplayMember = "GShort"
        cboActivity.ValueMember = "GShort"

        ' Column widths 20 and 80 for the short and long text columns.
        cboActivity.ColumnWidthCol.Add(0, 20)
        cboActivity.ColumnWidthCol.Add(1, 80)

        ' Price type codes are loaded the same way; their GShort values are the codes PriceType
        ' handles.
        cboPrice_Type.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.GShort,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='PriT' and T_MasterData.Aktiv = 1 order by 2").Tables(0)
        cboPrice_Type.DisplayMember = "GShort"
        cboPrice_Type.ValueMember = "GShort"

        cboPrice_Type.ColumnWidthCol.Add(0, 20)
        cboPrice_Type.ColumnWidthCol.Add(1, 80)

    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Dim frmS As New frmPartSuchenklein

        If frmS.ShowDialog = DialogResult.OK Then
            ' Grid columns 0 to 3 of the selected row hold part ID, part number, description and
            ' price.
            intPartID = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 2)
            txtPrice.Text = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 3)
            chkConsumable.Checked = basDataAccess.GetWert("Select Consumable from T_Part where ID=" & intPartID)
            ' Stock is shown for the selected warehouse, or 0 when none is chosen.
            If Not TypeOf cboWrhs.SelectedValue Is DBNull Then
                txtQtyWarehouse.Text = basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
            Else
                txtQtyWarehouse.Text = "0"
            End If
        End If
        ' The search form is disposed whether the user confirmed or cancelled.
        frmS.Dispose()
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        ' The checks run in order: warehouse, activity, a consumable confirmation, then part
        ' number and quantity; the first failure stops the save.
        If TypeOf cboWrhs.SelectedValue Is DBNull Then
            MsgBox("Please select Warehouse")
            Exit Sub
        End If
        If cboActivity.Text = "" Then
            MsgBox("Please insert an Activity")
            Exit Sub
        End If
        If chkConsumable.Checked = True Then
            If MsgBox("Are you sure that this is a consumable?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If txtPart_n.Text = "" Or txtQty.Text = "" Then
            MsgBox("Please insert Part_n and Qty")
            Exit Sub
        Else
            If chkBook.Checked = True Then
                Dim intWareQty As Integer
                ' Stock of this part in the chosen warehouse.
                intWareQty = basDataAccess.GetWert("SELECT QTY FROM T_Warehouse_Part WHERE Part_ID = " & intPartID & " AND Wrhs_ID = " & cboWrhs.SelectedValue)
                intOrdeID = basDataAccess.GetWert("SELECT Orde_ID FROM T_Order_Det_Work WHERE T_Order_Det_Work.ID = " & intWOrdID)

                ' A booked line may not take more than the stock; e.g. Qty 5 against stock 3 shows
                ' a message and nothing is saved.
                If txtQty.Text <= intWareQty Then
                    If SaveData() Then
                        ' Setting DialogResult closes the modal form; if SaveData fails the form
                        ' stays open.
                        Me.DialogResult = DialogResult.OK
                    End If
                Else
                    MsgBox("Qty not avalible")
                End If
            Else
                If SaveData() Then
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        End If
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        Dim ds As DataSet

        ' Looks for an exact part number match, with quotes doubled for the SQL literal.
        ds = basDataAccess.GetDataSet("Select * from T_Part where Part_n='" & Replace(txtPart_n.Text, "'", "''") & "'")
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Part: " & txtPart_n.Text & " not found")
            ' Cancelling keeps focus in the box until a known part number is entered.
            e.Cancel = True
        Else
            ' The first matching row supplies the part ID, description, list price and consumable
            ' flag.
            intPartID = ds.Tables(0).Rows(0)("ID")
            txtItemDesc.Text = basGlobaleFunktionen.mvs(ds.Tables(0).Rows(0)("ItemDesc"))
            txtPrice.Text = basGlobaleFunktionen.mvs(ds.Tables(0).Rows(0)("ListPrice"))
            chkConsumable.Checked = ds.Tables(0).Rows(0)("Consumable")
        End If

    End Sub

    ''' <summary>
    ''' Maps a price type code to a price for intPartID: S, C, R, X and L read the list, contract,
    ''' repair, exchange and loaner price columns of T_Part, T gives 0 and H gives 150; any other
    ''' code leaves the default 0.
    ''' </summary>
    Private Function PriceType(ByVal Type As String) As Double
        Dim Price As Double
        Select Case Type
            Case "S"
                Price = basDataAccess.GetWert("Select ListPrice from T_Part where T_Part.ID= " & intPartID)
            Case "C"
                Price = basDataAccess.GetWert("Select ContractPrice from T_Part where T_Part.ID= " & intPartID)
            Case "R"
                Price = basDataAccess.GetWert("Select RepairPrice from T_Part where T_Part.ID= " & intPartID)
            Case "X"
                Price = basDataAccess.GetWert("Select ExchangePrice from T_Part where T_Part.ID= " & intPartID)
            Case "L"
                Price = basDataAccess.GetWert("Select LoanerPrice from T_Part where T_Part.ID= " & intPartID)
            Case "T"
                Price = 0
            Case "H"
                Price = 150
        End Select
        Return Price
    End Function

    Private Sub cboPrice_Type_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrice_Type.SelectedValueChanged
        ' With no part chosen yet there is no price to look up, so the typed price is kept.
        If TypeOf cboPrice_Type.SelectedValue Is DBNull Or intPartID <= 0 Then
            Exit Sub
        Else
            ' Changing the price type overwrites any price typed by hand.
            txtPrice.Text = PriceType(cboPrice_Type.SelectedValue)
        End If
    End Sub

    Private Sub cboWrhs_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWrhs.SelectedValueChanged
        ' Shows the current part's stock in the chosen warehouse, or 0 while Load runs or no
        ' warehouse is selected.
        If TypeOf cboWrhs.SelectedValue Is DBNull Or blnStart = False Then
            txtQtyWarehouse.Text = "0"
        Else
            txtQtyWarehouse.Text = basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
        End If
    End Sub


    Private Sub btnIteminWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIteminWarehouse.Click
        Dim frmS As New frmPartSuchenWarehouse

        ' Limits the search to the selected warehouse, or else to the warehouse named by the
        ' parameter "Wrhs".
        If Not TypeOf cboWrhs.SelectedValue Is DBNull Then
            frmS.Wrhs_ID = cboWrhs.SelectedValue
        Else
            frmS.Wrhs_ID = basDataAccess.GetWert("select ID from T_Warehouse where Warehouse=" & basGlobaleFunktionen.TxtToDB(basDataAccess.strGetParameter("Wrhs")))
        End If

        If frmS.ShowDialog = DialogResult.OK Then
            ' Takes the same grid columns as btnItem_Click and refreshes the consumable flag and
            ' stock the same way.
            intPartID = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 0)
            txtPart_n.Text = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 2)
            txtPrice.Text = frmS.grdListe(frmS.grdListe.CurrentRowIndex, 3)
            chkConsumable.Checked = basDataAccess.GetWert("Select Consumable from T_Part where ID=" & intPartID)
            If Not TypeOf cboWrhs.SelectedValue Is DBNull Then
                txtQtyWarehouse.Text = basDataAccess.GetWert("select Qty from T_Warehouse_Part where Part_ID =" & intPartID & " and Wrhs_ID =" & cboWrhs.SelectedValue)
            Else
                txtQtyWarehouse.Text = "0"
            End If
        End If
        frmS.Dispose()
    End Sub
End Class
