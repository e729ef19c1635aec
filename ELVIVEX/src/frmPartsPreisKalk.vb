' The form lists parts with their stock summed over all warehouses, list price, costs, factor, a
' calculated price and profit figures, filtered by a cost band that the user picks with buttons.
' Each band button writes a condition into the txtSql field, and LoadGrid builds the query through
' GetSQL and refills grdListe. Grid column 3 mirrors the ListP_c flag in T_PART, which is toggled
' per row or in bulk. The recalc button writes the CalcPrice column into LISTPRICE for flagged
' rows, and the factor button looks up a factor per cost band. Option Strict Off lets Object grid
' cells be compared with booleans and numbers and joined into SQL text directly.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports listlabel11unicode
Public Class frmPartsPreisKalk
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WHERE fragment that GetSQL appends when intAlle is 0; only the band buttons set it, and
    ''' methods that declare a local txtSql leave it untouched.
    ''' </summary>
    Public txtSql As String
    ''' <summary>
    ''' 0 filters by the band condition in txtSql, 1 lists all parts; Alle_Click sets it to 1
    ''' without clearing txtSql.
    ''' </summary>
    Public intAlle As Integer
    ''' <summary>
    ''' Short name of the logged-in user, loaded at form load and stored in ListP_U by the list
    ''' price recalc.
    ''' </summary>
    Public txtUser As String
    Public dateTag As Date
    ''' <summary>
    ''' Holds the result of the most recent ExecuteSQL call, so after a loop it reflects only the
    ''' last update that ran.
    ''' </summary>
    Public blnSql As Boolean
    Public intSelect As Integer

    ''' <summary>
    ''' Re-selecting the current row on every paint keeps it highlighted; the row count check avoids
    ''' touching CurrentCell on an empty grid.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub
    ''' <summary>
    ''' Opens the part form as an MDI sibling for the ID in the hidden column 0 of the current row,
    ''' or beeps when no row is current.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim objFrm As frmPart
        objFrm = New frmPart()
        If grdListe.CurrentRowIndex >= 0 Then
            objFrm.MdiParent = Me.MdiParent
            objFrm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            objFrm.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Flips the Selected cell in the grid and writes the matching 0 or 1 to ListP_c for that part
    ''' ID; the grid is changed in place, so no reload is needed.
    ''' </summary>
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.DoubleClick
        Dim intNum As Integer
        Dim txtSql As String
        intNum = grdListe.CurrentRowIndex
        If intNum < 0 Then Exit Sub
        If grdListe.Item(intNum, 3) = False Then
            grdListe.Item(intNum, 3) = True
            txtSql = "Update T_PART set ListP_c=1 "
            txtSql = txtSql & "where ID=" & grdListe.Item(intNum, 0)
            blnSql = ExecuteSQL(txtSql, 30)
        Else
            grdListe.Item(intNum, 3) = False
            txtSql = "Update T_PART set ListP_c=0 "
            txtSql = txtSql & "where ID=" & grdListe.Item(intNum, 0)
            blnSql = ExecuteSQL(txtSql, 30)
        End If

    End Sub

    Private Sub SetBenutzerrechte()
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills the grid and sizes columns by position. The indices follow the SELECT order in
    ''' GetSQL (0 ID, 3 Selected, 6 CostFC, 9 CalcPrice), and the code expects FillGrid to have
    ''' created table style 0 with at least ten column styles.
    ''' </summary>
    Public Sub LoadGrid()
        If GetSQL() = "" Then Me.Close() : Exit Sub
        FillGrid(GetSQL(), grdListe)
        ' Width 0 hides the ID column while keeping it readable for the updates and forms that
        ' need the part ID.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 250
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 40
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 80
        ' The hit count is taken from the first table of the DataSet bound to the grid.
        lblTreffer.Text = "Treffer: " & CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count
        intSelect = 0
    End Sub
    Public Function GetSQL() As String
        Dim txtSql As String
        ' CalcPrice is the cost from dbo.getCost times Factor, cast to int. Profit % is a fraction
        ' rounded to two places: list price 200 and cost 150 give (200-150)/200 = 0.25, and a zero
        ' list price gives 0 instead of dividing by zero.
        txtSql = "Select T_PART.ID,Part_n, ItemDesc,cast(ListP_c as bit) as Selected,sum(T_Warehouse_Part.Qty) as SumQty" & _
                 ", Listprice,CostFC, LastStdCost, Factor,cast(dbo.getCost(T_Part.ID)*Factor as int) AS CalcPrice" & _
                 ", round(CASE WHEN Listprice <> 0 THEN (Listprice-dbo.getCost(T_Part.ID))/[Listprice] ELSE 0 END ,2) as [Profit %]" & _
                 ",round((Listprice-dbo.getCost(T_Part.ID)),2) AS Profit "
        ' The inner join drops parts that have no T_Warehouse_Part rows, and SumQty adds Qty
        ' across all of a part's warehouse rows.
        txtSql = txtSql & "FROM T_PART Inner Join T_Warehouse_Part on T_PART.ID = T_Warehouse_Part.Part_ID  "
        ' The always-true 1=1 lets the optional band clause start with "and" without checking
        ' whether it is the first condition.
        txtSql = txtSql & "where 1=1 "
        If intAlle = 0 Then
            txtSql = txtSql & "and " & Me.txtSql & " "
        End If
        ' The GROUP BY repeats every non-aggregated select expression so that SumQty is the only
        ' aggregate.
        GetSQL = txtSql & " group by T_PART.ID,Part_n, ItemDesc,cast(ListP_c as bit) , Listprice,CostFC" & _
                 ", LastStdCost, Factor,cast(dbo.getCost(T_Part.ID)*Factor as int) "
    End Function
    ''' <summary>
    ''' Each band button sets its CostFC condition, switches back to filtered mode, disables itself
    ''' so the active band shows, and re-enables the others. This band also catches zero and
    ''' negative costs.
    ''' </summary>
    Private Sub btnNull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNull.Click
        txtSql = "CostFC < 0.01"
        intAlle = 0
        btnNull.Enabled = False
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = True
        Alle.Enabled = True
        LoadGrid()
    End Sub
    ''' <summary>
    ''' Bands are half-open, so a cost of exactly 100 falls into the next band, not this one.
    ''' </summary>
    Private Sub btnHundert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHundert.Click
        txtSql = "CostFC >=0.01 and CostFC < 100"
        intAlle = 0
        btnNull.Enabled = True
        btnHundert.Enabled = False
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = True
        Alle.Enabled = True
        LoadGrid()
    End Sub
    Private Sub btnFunfhundert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFunfhundert.Click
        txtSql = "CostFC >=100 and CostFC < 500"
        intAlle = 0
        btnNull.Enabled = True
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = False
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = True
        Alle.Enabled = True
        LoadGrid()
    End Sub

    Private Sub btnTausend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTausend.Click
        txtSql = "CostFC >=500 and CostFC < 1000"
        intAlle = 0
        btnNull.Enabled = True
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = False
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = True
        Alle.Enabled = True
        LoadGrid()

    End Sub

    Private Sub btnDreiTausend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDreiTausend.Click
        txtSql = "CostFC >=1000 and CostFC < 3000"
        intAlle = 0
        btnNull.Enabled = True
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = False
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = True
        Alle.Enabled = True
        LoadGrid()
    End Sub

    Private Sub btnFunfTausend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFunfTausend.Click
        txtSql = "CostFC >=3000 and CostFC < 5000"
        intAlle = 0
        btnNull.Enabled = True
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = False
        btnUberFunfTau.Enabled = True
        Alle.Enabled = True
        LoadGrid()
    End Sub

    Private Sub btnUberFunfTau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUberFunfTau.Click
        ' The top band has no upper bound.
        txtSql = "CostFC >=5000"
        intAlle = 0
        btnNull.Enabled = True
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = False
        Alle.Enabled = True
        LoadGrid()
    End Sub
    ''' <summary>
    ''' Shows all parts by setting intAlle; the last band condition stays in txtSql but GetSQL
    ''' ignores it.
    ''' </summary>
    Private Sub Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alle.Click
        intAlle = 1
        btnNull.Enabled = True
        btnHundert.Enabled = True
        btnFunfhundert.Enabled = True
        btnTausend.Enabled = True
        btnDreiTausend.Enabled = True
        btnFunfTausend.Enabled = True
        btnUberFunfTau.Enabled = True
        Alle.Enabled = False
        LoadGrid()
    End Sub

    Private Sub grdListe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListe.Click

    End Sub

    ''' <summary>
    ''' Writes each flagged row's CalcPrice (column 9) into LISTPRICE, together with the current
    ''' date and the user. Nothing runs unless a current row exists, and the grid is reloaded at the
    ''' end.
    ''' </summary>
    Private Sub btnRecalcListprice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalcListprice.Click
        Me.Cursor = Cursors.WaitCursor
        Dim blnFehler As Boolean = False
        blnSql = False
        If grdListe.CurrentRowIndex >= 0 Then
            ' The cursor has to be reset before the early exit because it was already set to wait.
            If MsgBox("Do you really want to change all the Listprices with the Recalc-Funktion", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Recalc Listprice") = MsgBoxResult.No Then Me.Cursor = Cursors.Default : Exit Sub
            Dim txtSql As String
            Dim i As Integer
            ' Rows are read by grid index from 0 up to the row count of the bound table.
            For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If grdListe.Item(i, 3) = True Then
                    ' Commas become dots so a value shown with a comma decimal separator, such as
                    ' "12,5", reaches SQL as 12.5.
                    txtSql = "Update T_PART set LISTPRICE=" & Replace(grdListe.Item(i, 9), ",", ".") & ","
                    txtSql = txtSql & "ListP_d=getdate()," 'Datum
                    ' Single quotes in the user name are doubled so the string literal stays
                    ' intact.
                    txtSql = txtSql & "ListP_U='" & Replace(txtUser, "'", "''") & "'" 'User
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    blnSql = ExecuteSQL(txtSql, 30)
                    ' blnFehler stays set once any row fails, because a later success would
                    ' overwrite blnSql.
                    If blnSql = False Then blnFehler = True
                End If
            Next
        Else
            Beep()
        End If
        Me.Cursor = Cursors.Default
        ' blnSql holds the result of the last update run and blnFehler records any failed earlier
        ' row.
        If blnSql = True And Not blnFehler Then
            MsgBox("Recalc done!")
        End If
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Flags every listed part that is not flagged yet. If all rows are already flagged, no update
    ''' runs, blnSql stays False and no message is shown.
    ''' </summary>
    Private Sub btnSetRecalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetRecalc.Click
        Me.Cursor = Cursors.WaitCursor
        blnSql = False
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to set the Recalc-Funktion for all parts", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Selected Recalc") = MsgBoxResult.No Then Me.Cursor = Cursors.Default : Exit Sub
            Dim txtSql As String
            Dim i As Integer
            For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If grdListe.Item(i, 3) = False Then
                    txtSql = "Update T_PART set ListP_c=1 "
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        Me.Cursor = Cursors.Default
        If blnSql = True Then
            MsgBox("Recalc-Funktion set!")
        End If
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Clears the flag on every flagged row. As with setting, the success message depends only on
    ''' the last update that ran.
    ''' </summary>
    Private Sub btnDeselectRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselectRec.Click
        Me.Cursor = Cursors.WaitCursor
        blnSql = False
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to deselect the Recalc-Funktion for all parts", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Deselect Recalc") = MsgBoxResult.No Then Me.Cursor = Cursors.Default : Exit Sub
            Dim txtSql As String
            Dim i As Integer
            For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If grdListe.Item(i, 3) = True Then
                    txtSql = "Update T_PART set ListP_c=0 "
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        Me.Cursor = Cursors.Default
        If blnSql = True Then
            MsgBox("Recalc-Funktion deselected!")
        End If
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Sets Factor for flagged rows with CostFC above 0, using the band of 80% of CostFC. For
    ''' example, CostFC 600 gives 480, which is band 2 (100 to 500), so the factor comes from Range
    ''' 2 rather than Range 3.
    ''' </summary>
    Private Sub btnSetFaktor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetFaktor.Click
        Me.Cursor = Cursors.WaitCursor
        blnSql = False
        If grdListe.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to set the Calculation-Factor for all selected parts", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Set Calculation Factor") = MsgBoxResult.No Then Me.Cursor = Cursors.Default : Exit Sub
            Dim txtSql As String
            Dim i As Integer
            For i = 0 To CType(grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If grdListe.Item(i, 3) = True AndAlso grdListe.Item(i, 6) > 0 Then
                    txtSql = "Update T_PART set Factor= " & NumToDB(strGetCalcFactor(grdListe.Item(i, 6) * 0.8))
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        Me.Cursor = Cursors.Default
        If blnSql = True Then
            MsgBox("Calculation-Factor set!")
        End If
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Loads the user short name used when list prices are recalculated.
    ''' </summary>
    Private Sub frmPartsPreisKalk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUser = GetWert("select UserShort from T_User where Id =" & intGetUserID())

        intSelect = 0
    End Sub
    ''' <summary>
    ''' Maps a price to a range number 1 to 6 with the same half-open bounds as the band buttons and
    ''' returns that range's Factor from T_ParamPriceCalc. A price below 0.01 leaves the range at 0,
    ''' so Range=0 is queried.
    ''' </summary>
    Function strGetCalcFactor(ByVal dblPrice As Double) As String
        Dim intPreisBereich As Integer
        strGetCalcFactor = 1
        If dblPrice >= 0.01 And dblPrice < 100 Then
            intPreisBereich = 1
        End If
        If dblPrice >= 100 And dblPrice < 500 Then
            intPreisBereich = 2
        End If
        If dblPrice >= 500 And dblPrice < 1000 Then
            intPreisBereich = 3
        End If
        If dblPrice >= 1000 And dblPrice < 3000 Then
            intPreisBereich = 4
        End If
        If dblPrice >= 3000 And dblPrice < 5000 Then
            intPreisBereich = 5
        End If
        If dblPrice >= 5000 Then
            intPreisBereich = 6
        End If
        strGetCalcFactor = GetWert("Select Factor from T_ParamPriceCalc where Range=" & intPreisBereich)
    End Function

    ''' <summary>
    ''' Opens the master data form with type "Factor" as a non-modal MDI sibling, so the grid is not
    ''' refreshed when it closes.
    ''' </summary>
    Private Sub btnFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactor.Click
        Dim objFrm As frmStammdaten
        objFrm = New frmStammdaten()
        objFrm.MdiParent = Me.MdiParent
        objFrm.strType = "Factor"
        objFrm.Show()
    End Sub

    ''' <summary>
    ''' Opens the change dialog modally for the part ID of the current row, or beeps when no row is
    ''' current.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Dim objfrm As frmPartsPreisKalkChange
        objfrm = New frmPartsPreisKalkChange
        If grdListe.CurrentRowIndex >= 0 Then
            objfrm.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)

            If objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        Else
            Beep()
        End If
    End Sub
End Class
