Imports System.ComponentModel
Imports System.Data.SqlClient

Public Class frmReceiveDet
    
    ''' <summary>
    ''' ID of the T_Purch_Det row. It must be set before the form loads, because Load reads it.
    ''' </summary>
    Public intID As Int32
    ''' <summary>
    ''' Must hold a frmReceiven, because SaveData casts it to reload its grid.
    ''' </summary>
    Public frmListe As Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    
    Private Sub frmReceive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill cbo
        Call FillCbos()

        Dim sql As String
        Dim objToolTipText As New ToolTip()

        ' set the amount of time the tootip will be displayed.
        objToolTipText.AutoPopDelay = 5000
        ' The amount of time that passes before the tootip will be displayed.
        objToolTipText.InitialDelay = 500
        ' The amount of time before the tooltip will be redisplayed.
        objToolTipText.ReshowDelay = 500
        ' Force the tootip text box to be displayed 
        objToolTipText.ShowAlways = True
        objToolTipText.SetToolTip(txtQty_Rec, "Double click, default is Quantity received = Quantity ordered !!!")
        objToolTipText.SetToolTip(txtCost, "Double click for cost calculation !!!")

        ' Formular mit den Daten füllen
        sql = "select T_Purch_Det.*, (T_Purch_Det.Cost_Purch * T_Purch_Det.Discount) as CostFC, T_Purch_Det.Qty - T_Purch_Det.Qty_Rec_Tot as QtyOpen, T_Part.ID as Part_ID  "
        ' With the inner join, no row comes back if Item_n has no matching T_Part.Part_n. CostFC
        ' is Cost_Purch * Discount, and QtyOpen is Qty - Qty_Rec_Tot.
        sql &= "from T_Purch_Det inner join T_Part on T_Purch_Det.Item_n = T_Part.Part_n "
        sql &= "where T_Purch_Det.ID = " & intID
        Call FillForm(sql, Me)

        ' Must run after FillForm, so that an empty receiving cost defaults to the purchase cost.
        If txtCost.Text = "" Then txtCost.Text = txtCostFC.Text

        ' The currency is taken from the purchase order header that owns this line.
        txtCurrency.Text = basDataAccess.GetWert("Select Currency From T_Purch inner join T_Purch_Det on T_Purch_Det.Purch_ID = T_Purch.ID where T_Purch_Det.ID =" & intID)

        ' Benutzerrechte abgleichen
        Call SetBenutzerrechte()

    End Sub

    Sub FillCbos()

        ' Fill Cbo with Warehouse
        cboWrhs.DataSource = basDataAccess.GetDataSet("select ID, Warehouse from T_Warehouse order by 2 ").Tables(0)
        cboWrhs.DisplayMember = "Warehouse"
        ' The ID values are what SelectedValue puts into the bin lookup and the update.
        cboWrhs.ValueMember = "ID"

    End Sub

#Region "Form bearbeiten"
    '''''''''''''''''''''''
    ' SUB: SetBenutzerrechte()
    ' Ändert die Freigabe der Schaltflächen je nach den Rechten
    ' des angemeldeten Benutzers
    ' 
    ' erstellt: 24.06.08
    Private Sub SetBenutzerrechte()

        ' Recht abfragen, liefert True oder False
        blnGetRecht("ReceiveR")

        ' Without ReceiveRW the form is read-only, because saving is disabled.
        If Not blnGetRecht("ReceiveRW") Then
            btnSpeichern.Enabled = False
        End If

    End Sub
#End Region

#Region "Button Leiste"
    '''''''''''''''''''''''
    ' SUB: btnAbbrechen
    ' Schließt das Formular
    ' 
    ' erstellt: 29.06.08
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click

        Me.Close()

    End Sub

    '''''''''''''''''''''''
    ' SUB: btnSpeichern
    ' Speichert den Inhalt des Formulars
    ' 
    ' erstellt: 24.06.08
    ' ändern: 29.06.08 Funktion Save ausgelagert
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        If Not Me.SaveData() Then Exit Sub
    End Sub

    ''''''''''''''''''''''
    ' FUNCTION: SaveData() 
    ' Dies ist eine Save Funktion für die ReceiveInfo
    ' 
    ' erstellt: 05.07.10
    ' 1.Schritt: Wenn in T_Purch_Det ein Qty_Rec > Qty_Rec_Tot ist das eine Warnung geben und antworten verlangen
    ' 2.Schritt: Abfrage ob ein Bin vorhanden ist, wenn nicht, dann im Dialog erfragen
    ' 3.Schritt: In T_Purch_Det mit ID updaten
    ' 5.Schritt: True oder False returnen. Wird es speziell in der Receive_All Funktion verwendet!!!
    Public Function SaveData() As Boolean
        Dim sql As String
        Dim strResp As String
        Dim strBin As String
        Dim blnOK As Boolean = True
        

        ' CDbl raises an exception on empty or non-numeric text, so txtQty_Rec must hold a number
        ' when Save is pressed.
        If CDbl(txtQty_Rec.Text) = 0 Then
            MsgBox("Qty to receive is 0!")
            ' blnOK is still True here, so callers of SaveData see True although nothing was
            ' written.
            Return blnOK
        End If

        ' Kosten erfragen, wenn dubious = 0 !!!
        If mvn(txtQty_Rec.Text) = 0 Then
            Return blnOK
        End If

        If mvn(txtCost.Text) = 0 Then
            ' A cost of 0 is allowed, but only after the user confirms it with OK.
            If MsgBox("Did you really want to receive Part: " & txtItem_n.Text & " with Cost 0? ", MsgBoxStyle.OkCancel, "Strange input") = MsgBoxResult.Cancel Then Return blnOK
        End If


        '------------------------
        ' 1. Schrittt
        ' wenn Qty_Rec > Qty - Qty_Rec_Tot
        If CDbl(txtQty_Rec.Text) > CDbl(txtQty.Text) - CDbl(txtQty_Rec_Tot.Text) Then
            strResp = InputBox("Did you really receive more parts then you Ordered: " & _
                               vbLf & vbCr & _
                               "Qty: " & txtQty.Text & _
                               ", Qty_Rec: " & txtQty_Rec.Text & _
                               ", Qty_Rec_Tot: " & txtQty_Rec_Tot.Text & _
                               vbLf & vbCr & _
                               vbLf & vbCr & _
                               "How many did you receive ?", "Strange input", txtQty_Rec.Text)
            ' An empty answer (Cancel) ends the save before the transaction starts and returns
            ' True. Otherwise the typed amount becomes the quantity received.
            If strResp = "" Then Return blnOK
            txtQty_Rec.Text = strResp
        End If

        ' The transaction starts only after every prompt that can cancel the save, so those early
        ' exits never leave a transaction open.
        basDataAccess.BeginTransaction()

        '------------------------
        ' 2. Schritt
        ' wenn kein Bin in WhrsPart vorhanden
        ' Wenn im WhrsPart noch kein Part mit dem Bin vorhanden ist, dann muss das Part schon Im Warehouse angelegt
        ' und das Bin im Part vorhanden sein. Dann sollte das Part in diesem Warehouse auch in WarehousePart sein.

        ' T_Warehouse_Part nach Bin fragen -> Frage in der DB machen
        If GetWert("select count(*) from T_Warehouse_Part where Part_ID=" & txtPart_ID.Text _
                   & " and Wrhs_ID = " & cboWrhs.SelectedValue) = 0 Then
            ' wenn nicht, dann Bin eingeben lassen
            strBin = InputBox("There is no bin for " & txtItem_n.Text & " in Warehouse " & cboWrhs.Text & ". Please insert bin:", "Bin for Part")

            ' An empty bin also comes back when the user presses Cancel. The transaction is
            ' already open here, so it must be rolled back before returning.
            If strBin = "" Then
                ' Ohne Bin geht es auch hier nicht
                basDataAccess.RollbackTransaction()
                Return blnOK
            End If

            ' Das Bin in die DB schreiben
            sql = "insert into T_Warehouse_Part (Part_ID, Wrhs_ID, Bin, Qty) values ("
            sql &= TxtToDB(txtPart_ID.Text) & ", "
            sql &= NumToDB(cboWrhs.SelectedValue) & ", "
            sql &= TxtToDB(strBin) & ", "
            ' A newly created bin row starts with a quantity of 0.
            sql &= "0" & ")"
            blnOK = ExecuteSQL(sql, 30)

        End If

        '------------------------
        ' 3. Schritt
        ' SQL string zusammensetzen
        sql = "update T_Purch_Det set "
        sql &= "Qty=" & NumToDB(txtQty.Text) & ", "
        sql &= "Item_n=" & TxtToDB(txtItem_n.Text) & ", "
        sql &= "Wrhs_ID=" & NumToDB(cboWrhs.SelectedValue) & ", "
        sql &= "Qty_Rec=" & NumToDB(txtQty_Rec.Text) & ", "
        sql &= "Qty_Rec_Tot=" & NumToDB(txtQty_Rec_Tot.Text) & ", "
        sql &= "Cost=" & NumToDB(txtCost.Text) & ", "
        sql &= "Rec_Rem=" & TxtToDB(txtRec_Rem.Text) & " "
        sql &= "where ID=" & intID
        ' VB's And evaluates both sides, so the update runs even if the bin insert failed; the
        ' transaction is committed only when both succeed and is otherwise rolled back.
        blnOK = blnOK And ExecuteSQL(sql, 30)

        ' und rein damit
        If blnOK Then
            basDataAccess.CommitTransaction()
        Else
            basDataAccess.RollbackTransaction()
        End If

        ' Das Formul, aufrufe neu laden
        CType(frmListe, frmReceiven).LoadGrid()

        ' Rückgabe init. True oder False
        Return blnOK
        
    End Function

#End Region

#Region "Form Ereignisse"
    Private Sub txtQty_Rec_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQty_Rec.Validating

        Call blnNumeric(txtQty_Rec, e)

        ' Validieren ob nicht mehr als Qty_Rec_Tot eingegeben wurde
        ' in Sub Speichern

    End Sub

    ''''''''''''''''''''''
    ' SUB: txt_Validating
    ' Validierung des Textfelds
    ' 
    ' erstellt: 29.06.08    
    Private Sub txtCost_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCost.Validating

        Call blnCurrency(txtCost, e)

    End Sub

    Private Sub txtItem_n_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem_n.DoubleClick

        Dim frmChild As New frmPart

        frmChild.MdiParent = Me.MdiParent
        ' txtPart_ID is hidden and filled by FillForm from T_Part.ID.
        frmChild.intID = CInt(txtPart_ID.Text)
        frmChild.Show()

    End Sub

    Private Sub txtQty_Rec_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty_Rec.DoubleClick

        ' Fills in the open quantity. For example, Qty 10 with Qty_Rec_Tot 4 gives 6.
        txtQty_Rec.Text = CStr(CDbl(txtQty.Text) - CDbl(txtQty_Rec_Tot.Text))

    End Sub

    Private Sub txtCostFC_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCostFC.DoubleClick

        txtCost.Text = txtCostFC.Text

    End Sub

    Private Sub txtCost_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.DoubleClick
        Dim strTotalCost As String = ""

        ' Für wenn nur ein Total Cost geliefert wird und die Menge Qty_Rec übernommen wird

        ' Qty_Rec validieren, sollte in Sub Speichern validiert werden
        If CDbl(txtQty_Rec.Text) = 0 Then MsgBox("Qty_Rec = 0, Invalid value !!!", MsgBoxStyle.Exclamation)

        ' A zero or negative Qty_Rec skips the prompt, which also keeps the division above zero.
        If CDbl(txtQty_Rec.Text) > 0 Then
            ' wenn Qty_Rec > 0, dann fragen ob der übergebene Total Cost oder der Single Cost eingesetzt werden soll
            strTotalCost = InputBox("Insert Total Cost value !!! ", "Total cost", strTotalCost)
            ' Owwe, Cancel, dann raus
            If strTotalCost = "" Then Exit Sub
            If Not IsNumeric(strTotalCost) Then Exit Sub

            ' Turns a delivered total into a unit cost. For example, a total of 150 with Qty_Rec 3
            ' gives a cost of 50.
            txtCost.Text = CStr(CDbl(strTotalCost) / CDbl(txtQty_Rec.Text))

        End If

    End Sub

#End Region

End Class
