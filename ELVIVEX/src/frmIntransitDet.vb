' Edits one detail row of T_Intra_Det: on load it reads the row for intID, or, when intID is 0,
' builds a query that yields only a Wfro_ID column from intWfro_ID. It then fills stock quantity,
' bin and description lookups from the warehouse and part tables. blnLoaded keeps the lookup
' routines idle until the form is filled, and they run again whenever the warehouse or item
' changes. Saving validates the fields, updates or inserts the row and refreshes the owning
' frmIntransit through frmListe, which the caller must set beforehand. The purchase button either
' opens frmPurchase or queues a weekly order row in T_PurchCustOrd.
Option Explicit On 

Imports System.Data.SqlClient

Public Class frmIntransitDet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intID is the detail row key (0 means a new row), intIntrID the parent T_Intra ID used on
    ''' insert and for weekly orders, and intWrto_ID the destination warehouse searched by GetBinTo.
    ''' </summary>
    Public intID, intIntrID, intWrto_ID As Integer
    Public intWfro_ID As Integer = 0
    Public frmListe As System.Windows.Forms.Form
    ''' <summary>
    ''' Stays False until FillForm has run, so Validating handlers fired while the form is being
    ''' filled do not start lookups.
    ''' </summary>
    Dim blnLoaded As Boolean = False

    Private Sub frmIntransitDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillCbos()

        Dim SQLStr As String
        If intID <> 0 Then
            SQLStr = "select T_Intra_Det.* " & _
                  "from T_Intra_Det " & _
                  "where T_Intra_Det.ID = " & intID
        Else
            SQLStr = "select " & intWfro_ID & " as Wfro_ID"
        End If

        FillForm(SQLStr, Me)

        ' Must be set before the lookups below, because each of them returns early while blnLoaded
        ' is False.
        blnLoaded = True

        GetQtyinWr_BinFr()
        GetItemDesc()
        SetBenutzerrechte()
    End Sub

    Private Sub SetBenutzerrechte()
        ' The result is discarded; only the read/write right below changes the controls.
        blnGetRecht("InransitR")

        'Fläche R/W
        If blnGetRecht("InransitRW") = False Then
            bntPurchase.Enabled = False
            btnSpeichern.Enabled = False
        End If
    End Sub

    Sub FillCbos()
        cboWfro.DataSource = GetDataSetC("select ID, Warehouse, Description from T_Warehouse order by Warehouse").Tables(0)

        cboWfro.DisplayMember = "Warehouse"
        cboWfro.ValueMember = "ID"

        ' Column widths by index: ID and Description get width 0 and only Warehouse shows, 80
        ' wide.
        cboWfro.ColumnWidthCol.Add(0, 0)
        cboWfro.ColumnWidthCol.Add(1, 80)
        cboWfro.ColumnWidthCol.Add(2, 0)


    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        ' The result is not used further, so the form stays open after a successful save.
        If SaveData() = False Then
            Exit Sub
        End If
    End Sub

    Function SaveData() As Boolean
        'Mandantory Felder Prüfen...

        If cboWfro.SelectedIndex <= 0 Then
            MsgBox("'Warehouse from' is mandatory !!!", MsgBoxStyle.Exclamation)
            cboWfro.Focus()
            Return False
        End If

        If Trim(txtPart_n.Text) = "" Then
            MsgBox("'Item No.' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtPart_n.Focus()

            Return False
        End If

        If txtQty.Text = "" Then
            MsgBox("'Qty' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtQty.Focus()

            Return False
        End If

        If Trim(txtBin.Text) = "" Then
            MsgBox("'New Bin' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtBin.Focus()

            Return False
        End If

        If txtQtyShip.Text = "" Then
            MsgBox("'Qty Ship' is mandatory !!!", MsgBoxStyle.Exclamation)
            txtQtyShip.Focus()

            Return False
        End If

        ' The new shipment may not exceed what is still open, e.g. Qty 10 and QtyShipTot 4 allow
        ' at most 6, so 7 is refused.
        If CDbl(txtQtyShip.Text) > CDbl(txtQty.Text) - CDbl(txtQtyShipTot.Text) Then
            MsgBox("You are sending more parts then originally ordered. Can't Proceed !!!", MsgBoxStyle.Exclamation)

            Return False
        End If


        ' Only a warning: saving continues even when the stock shown in txtQtyinWr is lower.
        If mvn(txtQtyShip.Text) > mvn(txtQtyinWr.Text) Then
            MsgBox("The shipped quantity exceeds the quantity in the warehouse !!!", MsgBoxStyle.Exclamation)
        End If

        Dim blnSaved As Boolean
        Dim strSQL As String
        If intID <> 0 Then
            strSQL = "Update T_Intra_Det set "
            strSQL = strSQL & "Wfro_ID=" & NumToDB(cboWfro.SelectedValue) & ", "
            strSQL = strSQL & "Qty=" & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & "Part_n=" & TxtToDB(txtPart_n.Text) & ", "
            strSQL = strSQL & "Bin=" & TxtToDB(txtBin.Text) & ", "
            strSQL = strSQL & "QtyShip=" & NumToDB(txtQtyShip.Text) & ", "
            strSQL = strSQL & "QtyShipTot=" & NumToDB(txtQtyShipTot.Text) & " "

            strSQL = strSQL & "where ID = " & intID
            blnSaved = ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_Intra_Det (Intr_ID, Wfro_ID, Qty, Part_n, Bin, QtyShip, QtyShipTot) values("
            strSQL = strSQL & NumToDB(intIntrID) & ", "
            strSQL = strSQL & NumToDB(cboWfro.SelectedValue) & ", "
            strSQL = strSQL & NumToDB(txtQty.Text) & ", "
            strSQL = strSQL & TxtToDB(txtPart_n.Text) & ", "
            strSQL = strSQL & TxtToDB(txtBin.Text) & ", "
            strSQL = strSQL & NumToDB(txtQtyShip.Text) & ", "
            strSQL = strSQL & NumToDB(txtQtyShipTot.Text) & ") "

            blnSaved = ExecuteSQL(strSQL, 30)
            If blnSaved = True Then
                ' intID takes the new identity, so a second save on the same form updates this row
                ' instead of inserting again.
                intID = GetWert("SELECT @@IDENTITY")
            End If

        End If

        ' The list refresh runs whether or not the SQL succeeded, and frmListe must hold a
        ' frmIntransit or the CType throws.
        CType(frmListe, frmIntransit).FillDet()
        Return blnSaved

    End Function


    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click


        Dim frmPartSuchen As New frmPartSuchenklein


        If frmPartSuchen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Columns 1 and 2 of the selected search grid row are taken as item number and
            ' description.
            txtPart_n.Text = frmPartSuchen.grdListe.Item(frmPartSuchen.grdListe.CurrentRowIndex, 1)
            txtItemDesc.Text = frmPartSuchen.grdListe.Item(frmPartSuchen.grdListe.CurrentRowIndex, 2)

            GetQtyinWr_BinFr()
            GetBinTo()
        End If

        frmPartSuchen.Dispose()
    End Sub

    Private Sub bntPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPurchase.Click
        If cboWfro.SelectedIndex <= 0 Then
            MsgBox("'Warehouse from' is mandatory !!!", MsgBoxStyle.Exclamation)
            cboWfro.Focus()
            Exit Sub
        End If

        Dim intAntw As MsgBoxResult
        ' Yes opens a purchase form, No queues a weekly order, and Cancel does nothing.
        intAntw = MsgBox("Order now?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Order now or reserve for weekly Order?")

        'Wenn Kunde Now 
        If intAntw = MsgBoxResult.Yes Then

            Dim frm As New frmPurchase
            frm.MdiParent = Me.MdiParent
            frm.Show()
            'Wenn Weekly 
        ElseIf intAntw = MsgBoxResult.No Then
            ' ----*** Wenn Weekly
            Dim strQty As String
            strQty = InputBox("How many do you want to purchase on weekly order?")
            ' An empty or non-numeric answer ends the action without a message.
            If strQty = "" Then
                Exit Sub
            End If
            If Not IsNumeric(strQty) Then
                Exit Sub
            End If

            Dim strSQL As String

            ' The cross join with the single T_Intra row adds its Intra_n as reference with type
            ' 'IN'. One row is inserted for each T_Part row with this part number, and none if the
            ' number is unknown.
            strSQL = "insert into T_PurchCustOrd (Vend_ID, Part_ID, Wrhs_ID, Qty, Ref_n, Ref_type) "
            strSQL = strSQL & "select T_Part.Vend_ID, T_Part.ID, " & NumToDB(cboWfro.SelectedValue) & ", " & NumToDB(strQty) & ", T_Intra.Intra_n, 'IN' "
            strSQL = strSQL & "from T_Part cross join T_Intra "
            strSQL = strSQL & "where T_Part.Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "' "
            strSQL = strSQL & "and T_Intra.ID = " & intIntrID

            ExecuteSQL(strSQL, 30)

        End If

    End Sub

    Private Sub cboWfro_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboWfro.Validating
        GetQtyinWr_BinFr()
    End Sub

    Private Sub txtPart_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPart_n.Validating
        GetQtyinWr_BinFr()
        GetItemDesc()
        GetBinTo()
    End Sub

    Private Sub GetQtyinWr_BinFr()
        Dim strQty As String

        ' Runs only after loading, with a warehouse index other than 0 and a non-empty item
        ' number.
        If blnLoaded = True And NumToDB(cboWfro.SelectedIndex) <> 0 And txtPart_n.Text <> "" Then
            Dim intWrhs_ID As Integer
            ' The warehouse ID is found again by its display name rather than taken from
            ' SelectedValue.
            intWrhs_ID = GetWert("select ID from T_Warehouse where Warehouse = '" & Replace(cboWfro.Text, "'", "''") & "'")
            strQty = GetWert("select Qty from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID = T_Part.ID where T_Part.Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "' and Wrhs_ID = " & intWrhs_ID)
            txtQtyinWr.Text = strQty

            'Bei vorhanden, auch Fr-Bin suchen
            Dim strBinFr As String
            ' Uses the same join as the quantity query, here to read the source bin.
            strBinFr = GetWert("select Bin from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID = T_Part.ID where T_Part.Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "' and Wrhs_ID = " & intWrhs_ID)
            txtBinFr.Text = strBinFr
        End If
    End Sub

    Private Sub GetBinTo()
        Dim strBinTo As String

        If blnLoaded = True And NumToDB(cboWfro.SelectedIndex) <> 0 Then
            ' The bin is looked up in the destination warehouse intWrto_ID, while the guard checks
            ' the source combo. The result overwrites the user's New Bin entry.
            strBinTo = GetWert("select Bin from T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID = T_Part.ID where T_Part.Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "' and Wrhs_ID = " & intWrto_ID)
            txtBin.Text = strBinTo


        End If
    End Sub
    Private Sub GetItemDesc()
        If blnLoaded = True Then
            Dim strItemDesc As String
            ' Runs even with an empty item number; the description box then shows whatever GetWert
            ' returns for no match.
            strItemDesc = GetWert("select ItemDesc from T_Part where T_Part.Part_n = '" & Replace(txtPart_n.Text, "'", "''") & "'")
            txtItemDesc.Text = strItemDesc
        End If
    End Sub

    Private Sub txtQty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQty.Validating
        ' Passing e lets blnNumeric cancel the focus change when the text is not numeric.
        blnNumeric(txtQty, e)
    End Sub

    Private Sub txtQtyShip_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQtyShip.Validating
        blnNumeric(txtQtyShip, e)
    End Sub

    Private Sub txtQtyShipTot_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQtyShipTot.Validating
        blnNumeric(txtQtyShipTot, e)
    End Sub
End Class
