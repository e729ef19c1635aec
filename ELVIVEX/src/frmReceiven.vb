''' <summary>
''' A receiving form: the user picks a receipt kind in cboType (0 parts, 1 XL, 2 repair), then an
''' open purchase or repair delivery in cboPurch_n, and books its lines. Choosing a kind rebinds
''' cboPurch_n. Choosing a record fills the header controls through FillForm and loads its lines
''' into grdListe through LoadGrid, whose column positions are what btnReceive, btnMarkAll and
''' btnBearbeiten read by index. btnReceive writes a T_Rec header and its details inside one
''' transaction, then reloads the grid and opens a receipt note. intPurch_ID carries the selected
''' record ID into LoadGrid, and blnLoaded keeps the currency handler idle until Load has finished.
''' </summary>
Public Class frmReceiven
    ''' <summary>
    ''' ID of the record picked in cboPurch_n; LoadGrid sets it to 0 when the combo shows no text,
    ''' so the grid query then asks for Purch_ID or Deli_ID 0.
    ''' </summary>
    Dim intPurch_ID As Integer
    ''' <summary>
    ''' Stays False while FillCbos binds cboCurrency, so cboCurrency_SelectedIndexChanged runs no
    ''' exchange-rate query during loading.
    ''' </summary>
    Dim blnLoaded As Boolean = False
    ''' <summary>
    ''' The order of steps matters: cboCurrency must be bound before the default currency is
    ''' applied, and that currency must be selected before its rate is read. blnLoaded is set only
    ''' after that, and user rights come last.
    ''' </summary>
    Private Sub frmReceive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        Dim strSQL As String
        ' The T_Parameter row with PrgValue 'Curr' supplies the default currency, and its Value
        ' column is renamed Currency before FillForm receives the query together with this form.
        strSQL = "select Value as Currency from T_Parameter where PrgValue = 'Curr'"
        basDataAccess.FillForm(strSQL, Me)
        ' Reads the rate of whatever currency ID cboCurrency holds after the fill, so txtExRate
        ' starts out matching the default currency.
        Me.txtExRate.Text = basDataAccess.GetWert("select ExRate from T_Currency where ID = " & cboCurrency.SelectedValue)
        Me.blnLoaded = True
        Call SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Binds every T_Currency row, ordered by ID, with ID as the value and Currency as the shown
    ''' text. It is public and keeps no state of its own apart from the combo's binding.
    ''' </summary>
    Public Sub FillCbos()
        Me.cboCurrency.DataSource = basDataAccess.GetDataSet("select ID, Currency, ExRate from T_Currency order by 1 ").Tables(0)

        Me.cboCurrency.DisplayMember = "Currency"
        Me.cboCurrency.ValueMember = "ID"

        ' Column 0, the ID, gets width 0, while Currency and ExRate get 60 and 80.
        Me.cboCurrency.ColumnWidthCol.Add(0, 0)
        Me.cboCurrency.ColumnWidthCol.Add(1, 60)
        Me.cboCurrency.ColumnWidthCol.Add(2, 80)
    End Sub


    ''' <summary>
    ''' On each repaint with visible rows, the row of the current cell is selected, so the highlight
    ''' follows the current cell.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If Me.grdListe.VisibleRowCount > 0 Then
            Me.grdListe.Select(Me.grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Rebinds cboPurch_n to the unfinished (Finished = 0) records of the chosen kind, ordered by
    ''' number. All three queries return the same shape, ID, Purch_type and Purch_n, so a single
    ''' DisplayMember, ValueMember and column layout fit every case.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' Clearing first keeps the Add calls at the end from piling up width entries each time the
        ' kind changes.
        Me.cboPurch_n.ColumnWidthCol.Clear()
        Me.cboPurch_n.SelectedIndex = -1
        ' Any index other than 0, 1 or 2 leaves DataSource as it was.
        Select Case Me.cboType.SelectedIndex
            Case 0
                Me.lblInvoice_n.Enabled = True
                Me.txtInvoice_n.Enabled = True
                Me.cboPurch_n.DataSource = basDataAccess.GetDataSetC("select ID, Purch_type, Purch_n from T_Purch where Finished = 0 and Purch_type in ('PST','POT','PCU') order by 3").Tables(0)
            Case 1
                Me.lblInvoice_n.Enabled = False
                Me.txtInvoice_n.Enabled = False
                ' The invoice number is cleared because only the parts branch of btnReceive writes
                ' Invoice_n.
                Me.txtInvoice_n.Text = ""
                Me.cboPurch_n.DataSource = basDataAccess.GetDataSetC("select ID, Purch_type, Purch_n from T_Purch where Finished = 0 and Purch_type ='PXL' order by 3").Tables(0)
            Case 2
                Me.lblInvoice_n.Enabled = False
                Me.txtInvoice_n.Enabled = False
                Me.txtInvoice_n.Text = ""
                ' Repair deliveries come from T_Deli, with the constant 'PIH' as Purch_type and
                ' Ref_n standing in the Purch_n position.
                Me.cboPurch_n.DataSource = basDataAccess.GetDataSetC("select T_Deli.ID, 'PIH' as Purch_type, T_Deli.Ref_n as Purch_n from T_Deli " & _
                                    " where Finished = 0 and Type ='Rep' order by 3").Tables(0)
        End Select
        Me.cboPurch_n.DisplayMember = "Purch_n"
        Me.cboPurch_n.ValueMember = "ID"

        ' Same layout as cboCurrency: ID hidden with width 0, type 40, number 120.
        Me.cboPurch_n.ColumnWidthCol.Add(0, 0)
        Me.cboPurch_n.ColumnWidthCol.Add(1, 40)
        Me.cboPurch_n.ColumnWidthCol.Add(2, 120)
    End Sub

    ''' <summary>
    ''' While cboPurch_n is being rebound, SelectedValue can be a DataRowView instead of the ID, so
    ''' the handler returns early. Kinds 0 and 1 both read the header from T_Purch, and kind 2 reads
    ''' it from T_Deli.
    ''' </summary>
    Private Sub cboPurch_n_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPurch_n.SelectedIndexChanged
        If TypeOf (Me.cboPurch_n.SelectedValue) Is DataRowView Then Exit Sub
        ' Nothing is loaded unless mvn gives a positive ID.
        If basGlobaleFunktionen.mvn(Me.cboPurch_n.SelectedValue) > 0 Then
            Select Case Me.cboType.SelectedIndex
                Case 0 : basDataAccess.FillForm("select * from T_Purch where ID = " & basGlobaleFunktionen.mvn(Me.cboPurch_n.SelectedValue), Me)
                Case 1 : basDataAccess.FillForm("select * from T_Purch where ID = " & basGlobaleFunktionen.mvn(Me.cboPurch_n.SelectedValue), Me)
                Case 2 : basDataAccess.FillForm("select * from T_Deli where ID = " & basGlobaleFunktionen.mvn(Me.cboPurch_n.SelectedValue), Me)
            End Select
            ' The header fill may have set a different currency, so the rate is read again for the
            ' currency now showing.
            If Me.cboCurrency.Text <> "" Then
                Me.txtExRate.Text = basDataAccess.GetWert("select ExRate from T_Currency where ID = " & cboCurrency.SelectedValue)
            End If
            Call LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' The select list order fixes the grid's column positions, and the widths below are set by
    ''' those same positions. Column 0 is the ID, hidden with width 0, which btnBearbeiten,
    ''' btnReceive and btnMarkAll read by index. Adding or reordering a column means changing both
    ''' the widths and those readers.
    ''' </summary>
    Public Sub LoadGrid()
        If Me.cboPurch_n.Text = "" Then
            Me.intPurch_ID = 0
        Else
            Me.intPurch_ID = basGlobaleFunktionen.mvn(Me.cboPurch_n.SelectedValue)
        End If
        Dim strSQL As String
        Select Case Me.cboType.SelectedIndex
            ' Parts layout: 2 is Item_n, 3 is Qty_Rec, 4 is Qty_Rec_Tot and 5 is Cost, the
            ' positions btnReceive and btnMarkAll use. btnMarkAll is shown only for this kind.
            Case 0 'Parts
                Me.btnMarkAll.Visible = True
                strSQL = "Select ID, Qty, Item_n, Qty_Rec, Qty_Rec_Tot, Cost,Rec_Rem, Sales_Memo "
                strSQL &= "from T_Purch_Det "
                strSQL &= "where Purch_ID = " & CStr(Me.intPurch_ID) & " "
                strSQL &= "order by Item_n"
                basDataAccess.FillGrid(strSQL, Me.grdListe)
                Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
                Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 50
                Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 70
                Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 80
                Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 200
                Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 200
            ' XL layout: 6 is Rec and 7 is Booked, which btnReceive tests to pick the lines to
            ' book.
            Case 1 'XL
                Me.btnMarkAll.Visible = False
                strSQL = "Select ID, Part_n, Loan_n, Order_n, Bin, SN, Rec, Booked,OEM_Ref_n, Rec_Rem, Sales_Memo "
                strSQL &= "from T_Purch_Det_XL "
                strSQL &= "where Purch_ID = " & CStr(Me.intPurch_ID) & " "
                strSQL &= "order by Part_n"
                basDataAccess.FillGrid(strSQL, Me.grdListe)
                Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
                Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 50
                Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 50
                Me.grdListe.TableStyles(0).GridColumnStyles(8).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(9).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(10).Width = 100
            ' Repair layout, with lines filtered by Deli_ID: 1 is Item_n, 2 Part_n, 3 ItemDesc, 4
            ' SN, 6 Ref_n, 8 Rec, 9 Booked and 10 ReceivingComment.
            Case 2 'Rep
                Me.btnMarkAll.Visible = False
                strSQL = "Select ID, Item_n, Part_n,ItemDesc, SN, Ref_Type, Ref_n, Activity, Rec, Booked, ReceivingComment "
                strSQL &= "from T_Deli_Rep_Det "
                strSQL &= "where Deli_ID = " & CStr(Me.intPurch_ID) & " "
                strSQL &= "order by Item_n"
                basDataAccess.FillGrid(strSQL, Me.grdListe)
                Me.grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
                Me.grdListe.TableStyles(0).GridColumnStyles(1).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(2).Width = 80
                Me.grdListe.TableStyles(0).GridColumnStyles(3).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(4).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(5).Width = 60
                Me.grdListe.TableStyles(0).GridColumnStyles(6).Width = 100
                Me.grdListe.TableStyles(0).GridColumnStyles(7).Width = 60
                Me.grdListe.TableStyles(0).GridColumnStyles(8).Width = 50
                Me.grdListe.TableStyles(0).GridColumnStyles(9).Width = 50
                Me.grdListe.TableStyles(0).GridColumnStyles(10).Width = 100
        End Select
    End Sub

    ''' <summary>
    ''' Re-reads the exchange rate when the user picks another currency. The blnLoaded guard skips
    ''' the selection changes caused by binding during Load.
    ''' </summary>
    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        If Me.blnLoaded Then
            Me.txtExRate.Text = basDataAccess.GetWert("select ExRate from T_Currency where ID = " & cboCurrency.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Opens the detail window that matches the kind as a sibling under the same MdiParent. It
    ''' passes the hidden ID of the current grid row and a reference to this form in frmListe. With
    ''' no visible rows it beeps instead.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        If Me.grdListe.VisibleRowCount > 0 Then
            Select Case Me.cboType.SelectedIndex
                Case 0 'Part
                    Dim newMDIChild As New frmReceiveDet
                    ' Ein neues Child-Fenster festlegen.
                    newMDIChild.MdiParent = Me.MdiParent
                    ' CurrentRowIndex gives the current row, and column 0 of that row is the
                    ' hidden line ID.
                    newMDIChild.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
                    newMDIChild.frmListe = Me
                    ' Das Fenster anzeigen.
                    newMDIChild.Show()
                Case 1 'XL
                    Dim newMDIChild As New frmReceiveDetXL
                    ' Ein neues Child-Fenster festlegen.
                    newMDIChild.MdiParent = Me.MdiParent
                    newMDIChild.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
                    newMDIChild.frmListe = Me
                    ' Das Fenster anzeigen.
                    newMDIChild.Show()
                Case 2 'Rep
                    Dim newMDIChild As New frmReceiveDetRep
                    ' Ein neues Child-Fenster festlegen.
                    newMDIChild.MdiParent = Me.MdiParent
                    newMDIChild.intID = Me.grdListe.Item(Me.grdListe.CurrentRowIndex, 0)
                    newMDIChild.frmListe = Me
                    ' Das Fenster anzeigen.
                    newMDIChild.Show()
            End Select
        Else
            Beep()
        End If
    End Sub

    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        ' Going through PerformClick means a btnBearbeiten disabled for lack of the ReceiveR right
        ' also blocks the double-click, because PerformClick does not raise Click on a disabled
        ' button.
        Me.btnBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' The two checks are independent. Without ReceiveR no detail window can be opened, and without
    ''' ReceiveRW nothing can be booked.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        If basDataAccess.blnGetRecht("ReceiveR") = False Then
            Me.btnBearbeiten.Enabled = False
        End If
        If Not basDataAccess.blnGetRecht("ReceiveRW") Then
            Me.btnReceive.Enabled = False
        End If
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        'Zum Schliessen des Formulares
        Me.Close()
    End Sub

    'Hochkommas für SQL-Texte verdoppeln
    Private Function SQLString(ByVal varWert As Object) As String
        ' Convert.ToString turns Nothing or DBNull into an empty string, so callers get a string
        ' back and add the surrounding quotes themselves.
        Return Convert.ToString(varWert).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Books the selected record in one transaction: it checks that something is waiting, inserts a
    ''' T_Rec header, reads its new ID, books each qualifying grid row, then marks the header record
    ''' finished if nothing is left open. Every statement's result is ANDed into blnOK, which
    ''' decides commit or rollback. Early exits taken before BeginTransaction leave the database
    ''' untouched.
    ''' </summary>
    Private Sub btnReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceive.Click
        Dim strSQL As String
        Dim intNewID As Integer
        Dim blnOK As Boolean
        Dim intPart_ID As Integer
        ' Holds the count of lines waiting to be received. Zero stops the branch.
        Dim dblNo As Double = 0
        ' Created up front, but shown only after a committed receipt.
        Dim newMDIChild As New frmReceiveNote
        blnOK = True
        ' The currency check runs before any kind-specific branch.
        If Me.cboCurrency.SelectedIndex < 0 Then
            MsgBox("'Currency' is mandatory !!!", MsgBoxStyle.Exclamation)
            Me.cboCurrency.Focus()
            Exit Sub
        End If
        Select Case Me.cboType.SelectedIndex
            Case 0 ' part
                ' ckecken ob Menge zum reveiven vorhanden ist
                dblNo = basDataAccess.GetWert("select count(*) from T_Purch_Det where Qty_Rec != 0 and Purch_ID = " & Me.cboPurch_n.SelectedValue)
                ' A parts receipt needs at least one line with a nonzero Qty_Rec and an invoice
                ' number. Both checks exit before the transaction starts.
                If dblNo = 0 Then MsgBox("Nothing to receive !!!", MsgBoxStyle.Exclamation) : Exit Sub
                If Me.txtInvoice_n.Text = "" Then MsgBox("Invoice No is mandatory !!!", MsgBoxStyle.Exclamation) : Exit Sub
                ' Insert T_Rec
                BeginTransaction()

                ' Rec_n is the next number, computed as max + 1 inside the insert itself. On an
                ' empty T_Rec, the first receipt gets Rec_n 1.
                strSQL = "insert into T_Rec (Type, Rec_n, Purch_n, Purch_type, Invoice_n, Rec_d, Currency, ExRate, Rec_Rem, Contact) "
                strSQL &= "select 'Part', "
                strSQL &= "isnull(max(Rec_n), 0) + 1, "
                strSQL &= TxtToDB(Me.cboPurch_n.Text) & ", "
                strSQL &= TxtToDB(Me.txtPurch_type.Text) & ", "
                strSQL &= TxtToDB(Me.txtInvoice_n.Text) & ", "
                strSQL &= TxtToDB(Me.txtRec_d.Text) & ", "
                strSQL &= TxtToDB(Me.cboCurrency.Text) & ", "
                strSQL &= NumToDB(Me.txtExRate.Text) & ", "
                strSQL &= TxtToDB(Me.txtRec_Rem.Text) & ", "
                strSQL &= TxtToDB(Me.txtContact.Text) & " "
                ' Selecting from T_Rec with an aggregate and no GROUP BY yields exactly one row,
                ' so exactly one header is inserted, even when T_Rec is empty.
                strSQL &= "from T_Rec"

                ' The first statement assigns blnOK outright, and later statements AND into it.
                blnOK = ExecuteSQL(strSQL, 30)
                ' The new header ID becomes Rec_ID for every detail row and is handed to the
                ' receipt note.
                intNewID = basDataAccess.GetWert("SELECT @@IDENTITY")
                ' update T_Purch_Det und T_Warehouse_Part
                For i As Integer = 0 To DirectCast(Me.grdListe.DataSource, System.Data.DataSet).Tables(0).Rows.Count - 1
                    ' Books rows whose Qty_Rec, in column 3, is nonzero. The four statements must
                    ' run in this order, because the T_Rec_Det insert copies T_Purch_Det.Qty_Rec
                    ' before the last update zeroes it. Example: Qty 10, Qty_Rec_Tot 4, Qty_Rec 6
                    ' raises stock by 6, writes a detail row with Qty 6, then leaves Qty_Rec_Tot
                    ' at 10 and Qty_Rec at 0.
                    If Me.grdListe.Item(i, 3) <> 0 Then
                        strSQL = "update T_Warehouse_Part "
                        strSQL &= "set Qty = Qty + " & Me.grdListe.Item(i, 3) & " "
                        ' The stock row is found through the line's Wrhs_ID and the part whose
                        ' Part_n equals Item_n. If no T_Warehouse_Part row exists, no stock
                        ' changes; btnMarkAll is where missing bin rows are created.
                        strSQL &= "where Wrhs_ID = (select Wrhs_ID from T_Purch_Det where ID = " & Me.grdListe.Item(i, 0) & ") "
                        strSQL &= "and Part_ID = (select T_Part.ID from T_Part inner join T_Purch_Det on T_Part.Part_n = T_Purch_Det.Item_n where T_Purch_Det.ID = " & Me.grdListe.Item(i, 0) & ")"
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)

                        ' Because of the inner joins, a line lacking its warehouse, part or
                        ' warehouse-part row produces no detail row. Bin is taken from
                        ' T_Warehouse_Part.
                        strSQL = "insert into T_Rec_Det (Rec_ID, Part_n, Warehouse, Qty, Cost, Bin, Rec_Rem,Machine_n,Purch_Det_ID) "
                        strSQL &= "select distinct " & intNewID & ", "
                        strSQL &= "T_Purch_Det.Item_n, "
                        strSQL &= "T_Warehouse.Warehouse, "
                        strSQL &= "T_Purch_Det.Qty_Rec, "
                        strSQL &= "T_Purch_Det.Cost, "
                        strSQL &= "T_Warehouse_Part.Bin, "
                        strSQL &= "T_Purch_Det.Rec_Rem, "
                        strSQL &= "T_Purch_Det.Machine_n, "
                        strSQL &= "T_Purch_Det.ID "
                        strSQL &= "from T_Purch_Det "
                        strSQL &= "inner join T_Warehouse on T_Purch_Det.Wrhs_ID = T_Warehouse.ID "
                        strSQL &= "inner join T_Part on T_Purch_Det.Item_n = T_Part.Part_n "
                        strSQL &= "inner join T_Warehouse_Part on T_Purch_Det.Wrhs_ID = T_Warehouse_Part.Wrhs_ID and T_Part.ID = T_Warehouse_Part.Part_ID "
                        strSQL &= "where T_Purch_Det.ID = " & Me.grdListe.Item(i, 0)
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)

                        'Berechnung des Ave-Price Negativ Zahlen noch bebaubar z.B: Storno eines Receives 
                        intPart_ID = basDataAccess.GetWert("Select ID from T_Part where Part_n = " & basGlobaleFunktionen.TxtToDB(Me.grdListe.Item(i, 2)))
                        ' LastStdCost is the grid Cost times the exchange rate, with VB converting
                        ' txtExRate.Text to a number. Example: Cost 12.5 at ExRate 1.2 stores 15.
                        ' AveCost comes from dblGetAverage, called after this row's stock and
                        ' detail statements have been issued in the same transaction.
                        strSQL = "update T_Part "
                        strSQL &= "set LastStdCost = " & basGlobaleFunktionen.NumToDB(Me.grdListe.Item(i, 5) * Me.txtExRate.Text) & ", "
                        strSQL &= "AveCost = " & basGlobaleFunktionen.NumToDB(basDataAccess.dblGetAverage(intPart_ID)) & " "
                        strSQL &= "where Part_n = " & basGlobaleFunktionen.TxtToDB(Me.grdListe.Item(i, 2))
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)


                        ' Rolls the received quantity into the running total and zeroes Qty_Rec,
                        ' so the same quantity cannot be booked by a later receipt.
                        strSQL = "update T_Purch_Det "
                        strSQL &= "set Qty_Rec_Tot = Qty_Rec_Tot + Qty_Rec, "
                        strSQL &= "Qty_Rec = 0 "
                        strSQL &= "where ID = " & Me.grdListe.Item(i, 0)
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)
                    End If
                Next

                ' update T_Purch
                strSQL = "update T_Purch "
                ' Finished is set only when no line has Qty above Qty_Rec_Tot. A partial delivery
                ' keeps the order open and listed in cboPurch_n.
                strSQL &= "set finished = 1 "
                strSQL &= "where ID = " & Me.cboPurch_n.SelectedValue & " "
                strSQL &= "and not exists (select 0 from T_Purch_Det where Qty > Qty_Rec_Tot and Purch_ID = T_Purch.ID)"
                blnOK = blnOK And ExecuteSQL(strSQL, 30)


                ' SlowMover warning: it checks rows selected in the grid, not the rows just
                ' booked, and it runs while the transaction is still open.
                Dim strMsg As String = ""
                For i As Integer = 0 To DirectCast(Me.grdListe.DataSource, System.Data.DataSet).Tables(0).Rows.Count - 1
                    If Me.grdListe.IsSelected(i) Then
                        ' The value GetWert returns for SlowMover is used directly as the
                        ' condition.
                        If basDataAccess.GetWert("Select SlowMover" & _
                            " from T_Part" & _
                            " where T_Part.Part_n = '" & SQLString(Me.grdListe.Item(i, 2)) & "'") Then
                            strMsg = strMsg & Me.grdListe.Item(i, 2) & ","
                        End If
                    End If
                Next
                If strMsg <> "" Then
                    ' The trailing comma is cut off, so "A,B," is shown as "A,B".
                    MsgBox("Attention ! Items: '" & strMsg.Substring(0, strMsg.Length - 1) & "' are SlowMovers! ")
                End If

                ' One failed statement anywhere in the branch rolls back the whole receipt, header
                ' included.
                If blnOK Then
                    CommitTransaction()
                Else
                    RollbackTransaction()
                End If

            Case 1 ' XL
                ' ckecken ob Menge zum reveiven vorhanden ist
                dblNo = basDataAccess.GetWert("select count(*) from T_Purch_Det_XL where Booked = 0 and Rec = 1 and Purch_ID = " & Me.cboPurch_n.SelectedValue)
                ' An XL receipt needs lines with Rec = 1 and Booked = 0 for this purchase.
                If dblNo = 0 Then
                    MsgBox("Nothing to receive !!!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Answering No leaves before any transaction starts.
                If MsgBox("If you receive NEW Example Corp Loaners, which will stay in EUROPE permanently," & vbLf & vbCr & _
                            "make sure you have changed all BINS from OEM Shelf to the correct BIN in EUR-Loaner-Stock." & vbLf & vbCr & _
                            "Put a LABLE on each new Loaner/Exchange item. If you receive an XLUS LOANER use BIN OEM Shelf." & vbLf & vbCr & _
                            "Attention: If you observe RECEIVING Problems you should check for a double Loan_No !!!" & vbLf & vbCr & _
                            "DO YOU WANT TO PROCEED WITH RECEIVING?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Insert T_Rec
                BeginTransaction()

                ' Same header as for parts, but with type 'XL' and no Invoice_n.
                strSQL = "insert into T_Rec (Type, Rec_n, Purch_n, Purch_type, Rec_d, Currency, ExRate, Rec_Rem, Contact) "
                strSQL &= "select 'XL', "
                strSQL &= "isnull(max(Rec_n), 0) + 1, "
                strSQL &= TxtToDB(Me.cboPurch_n.Text) & ", "
                strSQL &= TxtToDB(Me.txtPurch_type.Text) & ", "
                strSQL &= TxtToDB(Me.txtRec_d.Text) & ", "
                strSQL &= TxtToDB(Me.cboCurrency.Text) & ", "
                strSQL &= NumToDB(Me.txtExRate.Text) & ", "
                strSQL &= TxtToDB(Me.txtRec_Rem.Text) & ", "
                strSQL &= TxtToDB(Me.txtContact.Text) & " "
                strSQL &= "from T_Rec"

                blnOK = ExecuteSQL(strSQL, 30)
                intNewID = basDataAccess.GetWert("SELECT @@IDENTITY")

                ' update T_Purch_Det und insert T_warehouse_loan
                Dim strLoan_n As String
                For i As Integer = 0 To DirectCast(Me.grdListe.DataSource, System.Data.DataSet).Tables(0).Rows.Count - 1
                    ' Rows are booked when Rec (column 6) is checked and Booked (column 7) is not.
                    ' VB converts the cell values to Boolean here.
                    If Me.grdListe.Item(i, 6) And Not Me.grdListe.Item(i, 7) Then
                        ' The loan number is read from the database line, not from the grid cell.
                        ' The loop asks again while it is empty or already in T_Warehouse_Loan. An
                        ' empty answer rolls back the whole receipt, including rows booked in
                        ' earlier iterations.
                        strLoan_n = basDataAccess.GetWert("select Loan_n from T_Purch_Det_XL where ID = " & Me.grdListe.Item(i, 0))
                        While basDataAccess.GetWert("select count(*) from T_Warehouse_Loan where Loan_n = '" & SQLString(strLoan_n) & "'") > 0 Or strLoan_n = ""
                            strLoan_n = InputBox("Enter a new unique Loan_n", "Duplicate Loan_n")
                            If strLoan_n = "" Then
                                RollbackTransaction()
                                Exit Sub
                            End If
                        End While


                        ' Creates the loan stock row at Place 'Home' using the possibly re-entered
                        ' Loan_n. The vendor comes from the purchase header, and ItemDesc fills
                        ' both ItemDesc and DescDetail.
                        strSQL = "insert into T_Warehouse_Loan (Loan_n, Part_ID, Vend_ID, SN, Bin, Place,OEM_Ref_n, ItemDesc, DescDetail) "
                        strSQL &= "select distinct '" & SQLString(strLoan_n) & "', "
                        strSQL &= "T_Part.ID, "
                        strSQL &= "T_Purch.Vend_ID, "
                        strSQL &= "T_Purch_Det_XL.SN, "
                        strSQL &= "T_Purch_Det_XL.Bin, "
                        strSQL &= "'Home', "
                        strSQL &= "T_Purch_Det_XL.OEM_Ref_n, "
                        strSQL &= "T_Part.ItemDesc, "
                        strSQL &= "T_Part.ItemDesc "
                        strSQL &= "from T_Purch_Det_XL "
                        strSQL &= "inner join T_Purch on T_Purch_Det_XL.Purch_ID = T_Purch.ID "
                        strSQL &= "inner join T_Part on T_Purch_Det_XL.Part_n = T_Part.Part_n "
                        strSQL &= "where T_Purch_Det_XL.ID = " & Me.grdListe.Item(i, 0)
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)


                        ' The detail row keeps the same Loan_n and stores Order_n as Ref_n.
                        strSQL = "insert into T_Rec_Det_XLRep (Rec_ID, Loan_n, Part_n, ItemDesc, SN, Bin, Ref_n,OEM_Ref_n,Rec_Rem, Machine_n) "
                        strSQL &= "select " & intNewID & ", "
                        strSQL &= "'" & SQLString(strLoan_n) & "', "
                        strSQL &= "Part_n, "
                        strSQL &= "ItemDesc, "
                        strSQL &= "SN, "
                        strSQL &= "Bin, "
                        strSQL &= "Order_n, "
                        strSQL &= "OEM_Ref_n, "
                        strSQL &= "Rec_Rem, "
                        strSQL &= "Machine_n "
                        strSQL &= "from T_Purch_Det_XL "
                        strSQL &= "where ID = " & Me.grdListe.Item(i, 0)
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)

                        ' Booked = 1 removes the line from the count at the top of this branch and
                        ' from the finish check below.
                        strSQL = "update T_Purch_Det_XL "
                        strSQL &= "set Booked = 1 "
                        strSQL &= "where ID = " & Me.grdListe.Item(i, 0)
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)
                    End If
                Next

                ' update T_Purch
                strSQL = "update T_Purch "
                strSQL &= "set finished = 1 "
                strSQL &= "where ID = " & Me.cboPurch_n.SelectedValue & " "
                ' The purchase is finished once none of its XL lines is left unbooked.
                strSQL &= "and not exists (select 0 from T_Purch_Det_XL where Booked = 0 and Purch_ID = T_Purch.ID)"
                blnOK = blnOK And ExecuteSQL(strSQL, 30)


                If blnOK Then
                    CommitTransaction()
                Else
                    RollbackTransaction()
                End If


            Case 2 'Repair
                ' ckecken ob Menge zum reveiven vorhanden ist
                dblNo = basDataAccess.GetWert("select count(*) from T_Deli_Rep_Det where Booked = 0 and Rec = 1 and Deli_ID = " & Me.cboPurch_n.SelectedValue)
                If dblNo = 0 Then
                    MsgBox("Nothing to receive !!!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                BeginTransaction()

                strSQL = "insert into T_Rec (Type, Rec_n, Purch_n, Purch_type, Rec_d, Currency, ExRate, Rec_Rem, Contact) "
                strSQL &= "select 'Rep', "
                strSQL &= "isnull(max(Rec_n), 0) + 1, "
                strSQL &= TxtToDB(Me.cboPurch_n.Text) & ", "
                ' The constant 'PIH' matches the type listed in cboPurch_n for repairs. The alias
                ' does not affect which column receives the value, because INSERT ... SELECT maps
                ' by position.
                strSQL &= "'PIH' as Purch_type, "
                strSQL &= TxtToDB(Me.txtRec_d.Text) & ", "
                strSQL &= TxtToDB(Me.cboCurrency.Text) & ", "
                strSQL &= NumToDB(Me.txtExRate.Text) & ", "
                strSQL &= TxtToDB(Me.txtRec_Rem.Text) & ", "
                strSQL &= TxtToDB(Me.txtContact.Text) & " "
                strSQL &= "from T_Rec"

                ' blnOK is still True from the start of the handler, so this gives the same result
                ' as a plain assignment.
                blnOK = blnOK And ExecuteSQL(strSQL, 30)
                intNewID = basDataAccess.GetWert("SELECT @@IDENTITY")
                'update T_Deli_Rep_Det mit Verweis auf T_Rec
                For i As Integer = 0 To DirectCast(Me.grdListe.DataSource, System.Data.DataSet).Tables(0).Rows.Count - 1
                    ' Rows are booked when Rec (column 8) is checked and Booked (column 9) is not.
                    If Me.grdListe.Item(i, 8) And Not Me.grdListe.Item(i, 9) Then
                        ' Each row must match a work-order line: Order_n equal to Ref_n (column 6)
                        ' and Part_n equal to column 2. Otherwise the whole receipt is rolled
                        ' back, including earlier rows and the header.
                        If basDataAccess.GetWert("select count(T_Order_Det_Work.ID) from T_Order_Det_Work " & _
                                                  "inner join T_Order on T_Order_Det_Work.Orde_ID = T_Order.ID " & _
                                                  "inner join T_Part on T_Order_Det_Work.Part_ID = T_Part.ID " & _
                                                  "where T_Order.Order_n = '" & SQLString(Me.grdListe.Item(i, 6)) & "' " & _
                                                  "and T_Part.Part_n = '" & SQLString(Me.grdListe.Item(i, 2)) & "'") = 0 Then
                            MsgBox("Part not found in Workorder-Details. Receiving was canceled", MsgBoxStyle.Exclamation)
                            RollbackTransaction()
                            Exit Sub
                        End If
                        ' If T_Warehouse_Rep holds the Item_n with this Ref_n, the detail is
                        ' copied from there and the row moves to 'Cust Shelf'. Otherwise Item_n is
                        ' looked up as a Loan_n in T_Warehouse_Loan.
                        If basDataAccess.GetWert("select count(*) from T_Warehouse_Rep where Item_n = '" & SQLString(Me.grdListe.Item(i, 1)) & "' " & _
                                                  "and Ref_n = '" & SQLString(Me.grdListe.Item(i, 6)) & "'") >= 1 Then
                            ' With a constant Rec_ID, DISTINCT yields one detail row for each
                            ' distinct Bin among the matching rows.
                            strSQL = "insert into T_Rec_Det_XLRep (Rec_ID, Part_n, ItemDesc, SN, Bin, Ref_n) "
                            strSQL &= "select distinct " & intNewID & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 2)) & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 3)) & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 4)) & ", "
                            strSQL &= "Bin, "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 6)) & " "
                            strSQL &= "from T_Warehouse_Rep "
                            strSQL &= "where Item_n = '" & SQLString(Me.grdListe.Item(i, 1)) & "' "
                            strSQL &= "and Ref_n = '" & SQLString(Me.grdListe.Item(i, 6)) & "'"
                            blnOK = blnOK And ExecuteSQL(strSQL, 30)

                            strSQL = "update T_Warehouse_Rep "
                            strSQL &= "set Place = 'Cust Shelf' "
                            strSQL &= "where Item_n = '" & SQLString(Me.grdListe.Item(i, 1)) & "' "
                            strSQL &= "and Ref_n = '" & SQLString(Me.grdListe.Item(i, 6)) & "'"
                            blnOK = blnOK And ExecuteSQL(strSQL, 30)
                        Else
                            ' If no loan row matches both Loan_n and Ref_n, no detail is inserted.
                            ' ReceivingComment (column 10) goes into Rec_Rem.
                            strSQL = "insert into T_Rec_Det_XLRep (Rec_ID,Loan_n,Part_n, ItemDesc, SN, Bin,Rec_Rem, Ref_n) "
                            strSQL &= "select distinct " & intNewID & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 1)) & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 2)) & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 3)) & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 4)) & ", "
                            strSQL &= "Bin, "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 10)) & ", "
                            strSQL &= TxtToDB(Me.grdListe.Item(i, 6)) & " "
                            strSQL &= "from T_Warehouse_Loan "
                            strSQL &= "where Loan_n = '" & SQLString(Me.grdListe.Item(i, 1)) & "' "
                            strSQL &= "and Ref_n = '" & SQLString(Me.grdListe.Item(i, 6)) & "'"
                            blnOK = blnOK And ExecuteSQL(strSQL, 30)

                            ' This update matches on Loan_n alone. It moves the loan to 'Home' and
                            ' takes the SN from the grid.
                            strSQL = "update T_Warehouse_Loan "
                            strSQL &= "set Place = 'Home', "
                            strSQL &= "SN = '" & SQLString(Me.grdListe.Item(i, 4)) & "', "
                            strSQL &= "Status = 'Repaired Unit 100 % ok, see Repair History' "
                            strSQL &= "where Loan_n = '" & SQLString(Me.grdListe.Item(i, 1)) & "'"
                            blnOK = blnOK And ExecuteSQL(strSQL, 30)
                        End If
                        ' Stamps OEM_in_d with the receipt date text on the work-order line that
                        ' the check above found.
                        strSQL = "update T_Order_Det_Work "
                        strSQL &= "set OEM_in_d = " & TxtToDB(Me.txtRec_d.Text) & " "
                        strSQL &= "where Orde_ID = (select ID from T_Order where Order_n = '" & SQLString(Me.grdListe.Item(i, 6)) & "') "
                        strSQL &= "and Part_ID = (select ID from T_Part where Part_n = '" & SQLString(Me.grdListe.Item(i, 2)) & "')"
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)

                        ' Booked = 1 keeps the line out of later receipts and out of the finish
                        ' check.
                        strSQL = "update T_Deli_Rep_Det "
                        strSQL &= "set Booked = 1 "
                        strSQL &= "where ID = " & Me.grdListe.Item(i, 0)
                        blnOK = blnOK And ExecuteSQL(strSQL, 30)
                    End If
                Next
                ' update T_Deli
                strSQL = "update T_Deli "
                strSQL &= "set finished = 1 "
                strSQL &= "where ID = " & Me.cboPurch_n.SelectedValue & " "
                ' The delivery is finished once none of its repair lines is left unbooked.
                strSQL &= "and not exists (select 0 from T_Deli_Rep_Det where Booked = 0 and Deli_ID = T_Deli.ID)"
                blnOK = blnOK And ExecuteSQL(strSQL, 30)

                If blnOK Then
                    CommitTransaction()
                Else
                    RollbackTransaction()
                End If
        End Select
        ' The reload also runs after a rollback, so the grid shows database state. Exits taken
        ' inside the branches skip it.
        Me.LoadGrid()
        ' A rolled-back receipt does not exist, so no receipt note is opened for it.
        If Not blnOK Then Exit Sub
        ' Ein neues Child-Fenster festlegen.
        newMDIChild.MdiParent = Me.MdiParent
        ' The note receives the ID of the T_Rec header that was just committed.
        newMDIChild.intID = intNewID
        ' Das Fenster anzeigen.
        newMDIChild.Show()
    End Sub

    ''' <summary>
    ''' For parts lines, sets every row's Qty_Rec to the outstanding quantity and recomputes Cost,
    ''' each row in its own transaction, so a cancel stops the loop but keeps the rows already
    ''' committed. Example: Qty 10 and Qty_Rec_Tot 4 give Qty_Rec 6; Cost_Purch 20 with Discount 0.9
    ''' gives Cost 18.
    ''' </summary>
    Private Sub btnMarkAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkAll.Click
        'Alle markieren und mengen übernehmen.
        Dim strBin As String
        Dim strPart_n As String
        Dim strWhNo As String
        Dim strCost As String
        Dim intPart_ID As Integer
        Dim intWrhs_ID As Integer
        Dim blnOK As Boolean = True
        Dim strSQL As String
        ' A current row index of 0 or more means the grid has rows. Otherwise the button beeps.
        If Me.grdListe.CurrentRowIndex >= 0 Then
            For i As Integer = 0 To DirectCast(Me.grdListe.DataSource, System.Data.DataSet).Tables(0).Rows.Count - 1
                strPart_n = Me.grdListe.Item(i, 1)
                strWhNo = Me.grdListe.Item(i, 3)
                strBin = Me.grdListe.Item(i, 4)
                ' The cost is the grid value from before this handler recomputes it, so the zero
                ' check applies to what the user sees.
                strCost = mvn(Me.grdListe.Item(i, 5))
                ' Part and warehouse IDs are looked up from the line itself, the part through
                ' Item_n = Part_n.
                intPart_ID = basDataAccess.GetWert("Select T_Part.ID" & _
                                                " From T_Part inner Join T_Purch_Det on (T_Purch_Det.Item_n = T_Part.Part_n)" & _
                                                " where T_Purch_Det.ID=" & Me.grdListe.Item(i, 0))
                intWrhs_ID = basDataAccess.GetWert("Select Wrhs_ID from T_Purch_Det where T_Purch_Det.ID=" & Me.grdListe.Item(i, 0))
                If strCost = 0 Then        '2012-04-19 Receiven mit cost ==0 
                    ' Cancel reloads the grid and stops, before this row's transaction begins.
                    If MsgBox("Did you really want to receive Part: " & Me.grdListe.Item(i, 2) & " with Cost 0? ", MsgBoxStyle.OkCancel, "Strange input") = MsgBoxResult.Cancel Then LoadGrid() : Exit Sub
                End If

                'Add new bin number
                BeginTransaction() '2012-04-17
                ' Reset for each row, so one row's failure does not affect the commit of later
                ' rows.
                blnOK = True
                ' btnReceive's stock update and T_Rec_Det insert both join on T_Warehouse_Part, so
                ' a missing row is created here with a bin entered by the user.
                If basDataAccess.GetWert("select count(*) from T_Warehouse_Part where Part_ID=" & intPart_ID & " and Wrhs_ID = " & intWrhs_ID) = 0 Then
                    strBin = InputBox("There is no bin for " & Me.grdListe.Item(i, 2) & " in Warehouse " & ". Please insert bin:", "Bin for Part")
                    ' An empty bin rolls back this row's transaction, reloads the grid and stops.
                    ' Earlier rows stay committed.
                    If strBin = "" Then basDataAccess.RollbackTransaction() : LoadGrid() : Exit Sub
                    strSQL = "insert into T_Warehouse_Part (Part_ID, Wrhs_ID, Bin, Qty) values ("
                    strSQL = strSQL & NumToDB(intPart_ID) & ", "
                    strSQL = strSQL & NumToDB(intWrhs_ID) & ", "
                    strSQL = strSQL & basGlobaleFunktionen.TxtToDB(strBin) & ", "
                    ' The new stock row starts at 0; btnReceive adds the received quantity.
                    strSQL = strSQL & "0)"
                    blnOK = ExecuteSQL(strSQL, 30)
                End If
                strSQL = "update T_Purch_Det "
                ' Qty_Rec becomes whatever is still outstanding, for example 0 when Qty_Rec_Tot
                ' has reached Qty.
                strSQL &= "set Qty_Rec = Qty - Qty_Rec_Tot, Cost = Cost_Purch * Discount "
                strSQL &= "where ID = " & Me.grdListe.Item(i, 0)
                blnOK = blnOK And ExecuteSQL(strSQL, 30)
                If blnOK Then
                    CommitTransaction() '2012-04-17
                Else
                    RollbackTransaction() '2012-04-17
                End If
            Next
            ' The reload shows the new Qty_Rec and Cost values.
            LoadGrid()
        Else
            Beep()
        End If
    End Sub


End Class
