''' <summary>
''' Lists parts from T_PART with their repair, loaner or exchange price, cost, factor and a computed
''' price, and lets the user flag parts and write the computed price back as the new price. intRLE
''' picks the price type and intAlle the cost bucket; the mode and bucket buttons set these fields
''' and call LoadGrid, which runs the query built by GetSQL and fills grdListe. The handlers read
''' grid cells by fixed column index (0 ID, 4 flag, 7 cost, 8 computed price), so they depend on the
''' column order in GetSQL. Each update builds SQL text naming the columns for the current intRLE,
''' runs it through ExecuteSQL and then reloads the grid.
''' </summary>
Public Class frmLoanerPreisKalk

    Public txtSql As String
    ''' <summary>
    ''' Cost bucket for the WHERE clause: 1 to 7 select a cost range in GetSQL, and any other value
    ''' (the "Alle" button sets 8) adds no cost filter.
    ''' </summary>
    Public intAlle As Integer
    ''' <summary>
    ''' Short user name read at load and written into the *_U column when prices are recalculated.
    ''' </summary>
    Public txtUser As String
    Public dateTag As Date
    ''' <summary>
    ''' Holds the result of the most recent ExecuteSQL call; the bulk handlers reset it to False
    ''' first, so their success message depends only on the last update run.
    ''' </summary>
    Public blnSql As Boolean
    ''' <summary>
    ''' Price type: 1 Repair, 2 Loaner, 3 Exchange; it selects which T_PART price, cost and flag
    ''' columns the queries use, and GetSQL forces any other value to 3.
    ''' </summary>
    Public intRLE As Integer
    Public intSelect As Integer

    ''' <summary>
    ''' Reselects the current row on every paint so the whole row stays highlighted; when no rows
    ''' are visible the selection is skipped.
    ''' </summary>
    Private Sub grdListe_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdListe.Paint
        If grdListe.VisibleRowCount > 0 Then
            grdListe.Select(grdListe.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Opens the part editor as a sibling MDI child for the ID in hidden column 0 of the current
    ''' row, or beeps when there is no current row.
    ''' </summary>
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Dim frmPartLoc As New frmPart

        If grdListe.CurrentRowIndex >= 0 Then
            frmPartLoc.MdiParent = Me.MdiParent
            frmPartLoc.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            frmPartLoc.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the recalc flag of the double-clicked row: the grid cell in column 4 is flipped
    ''' first, then the matching *_P_c column of T_PART is set to 1 or 0 for that ID.
    ''' </summary>
    Private Sub grdListe_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdListe.DoubleClick
        Dim txtSql As String
        Dim i As Integer

        i = grdListe.CurrentRowIndex
        If i < 0 Then Exit Sub
        If (grdListe.Item(i, 4) = False) Then
            grdListe.Item(i, 4) = True
            txtSql = "Update T_PART set ListP_c=1 "
            txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
            ' The statement is written against ListP_c and renamed for the active price type; with
            ' intRLE 3, for example, it becomes "Update T_PART set ExchangeP_c=1 where ID=…".
            Select Case intRLE
                Case 1
                    txtSql = Replace(txtSql, "ListP_c", "RepairP_c")
                Case 2
                    txtSql = Replace(txtSql, "ListP_c", "LoanerP_c")
                Case 3
                    txtSql = Replace(txtSql, "ListP_c", "ExchangeP_c")
            End Select
            blnSql = ExecuteSQL(txtSql, 30)
        Else
            grdListe.Item(i, 4) = False
            txtSql = "Update T_PART set ListP_c=0 "
            txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
            Select Case intRLE
                Case 1
                    txtSql = Replace(txtSql, "ListP_c", "RepairP_c")
                Case 2
                    txtSql = Replace(txtSql, "ListP_c", "LoanerP_c")
                Case 3
                    txtSql = Replace(txtSql, "ListP_c", "ExchangeP_c")
            End Select
            blnSql = ExecuteSQL(txtSql, 30)
        End If
    End Sub

    Private Sub SetBenutzerrechte()

    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reruns the query for the current intRLE and intAlle, then sets column widths and the hit
    ''' count; the widths assume exactly the eleven columns GetSQL selects.
    ''' </summary>
    Public Sub LoadGrid()
        Dim strSQL As String

        If GetSQL() = "" Then
            Me.Close()
            Exit Sub
        Else
            strSQL = GetSQL()
        End If

        FillGrid(strSQL, grdListe)
        ' Width 0 hides the ID column while its value stays readable through grdListe.Item(row,
        ' 0).
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
        grdListe.TableStyles(0).GridColumnStyles(1).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(2).Width = 80
        grdListe.TableStyles(0).GridColumnStyles(3).Width = 250
        grdListe.TableStyles(0).GridColumnStyles(4).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(5).Width = 50
        grdListe.TableStyles(0).GridColumnStyles(6).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(7).Width = 40
        grdListe.TableStyles(0).GridColumnStyles(8).Width = 100
        grdListe.TableStyles(0).GridColumnStyles(9).Width = 70
        grdListe.TableStyles(0).GridColumnStyles(10).Width = 70
        ' Shows the number of rows in the first table of the DataSet that FillGrid bound to the
        ' grid.
        lblTreffer.Text = "Treffer: " & CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count
        intSelect = 0
    End Sub



    ''' <summary>
    ''' Builds the list query from the adjust factor, intRLE and intAlle; the text is written for
    ''' Exchange columns and then rewritten by string replacement for the chosen price type.
    ''' </summary>
    Public Function GetSQL() As String
        ' Resets the adjust factor to 1 unless it is a plain decimal number with a dot: "-1.5",
        ' ".5" and "2." pass, while "1,5", "" and "-" are replaced, because the text is pasted
        ' straight into the SQL arithmetic.
        If txtAdjustFactor.Text = "" Or txtAdjustFactor.Text = "-" Or Not System.Text.RegularExpressions.Regex.IsMatch(txtAdjustFactor.Text, "^-?([0-9]+\.?[0-9]*|\.[0-9]+)$") Then
            txtAdjustFactor.Text = 1
        End If

        Dim txtSqlSelect As String
        Dim txtSqlFrom As String
        Dim txtSqlWhere As String
        Dim txtSql As String

        ' CalcPrice is cost × Factor × adjust + 1 cast to int, which truncates; cost 40.3, Factor
        ' 1.5 and adjust 1 give 61.45, stored as 61. Profit % is (price − cost × adjust) / price
        ' rounded to two places, e.g. price 100, cost 60 gives 0.4, and a price of 0 yields 0
        ' instead of a division by zero.
        txtSqlSelect = "SELECT T_PART.ID,PART_n,Cross_n,ItemDesc,cast(ListP_c as bit) as Selected,Factor,ExchangePrice as Price,ExchangeCostFC as Cost," _
        & "cast(dbo.getExchangeCost(T_Part.ID)*Factor*" & txtAdjustFactor.Text & "+1 as int) AS CalcPrice, " _
        & "round(CASE WHEN ExchangePrice <> 0 THEN (ExchangePrice-dbo.getExchangeCost(T_Part.ID)*" & txtAdjustFactor.Text & ")/[ExchangePrice] ELSE 0 END ,2) as [Profit %]," _
        & "round((ExchangePrice-dbo.getExchangeCost(T_Part.ID)*" & txtAdjustFactor.Text & "),2) AS Profit "
        txtSqlFrom = "FROM T_PART "
        txtSqlWhere = "where 1=1 "

        ' Replacing "Exchange" renames the price column, the cost column and the getExchangeCost
        ' function in one go, e.g. to RepairPrice, RepairCostFC and getRepairCost; case 3 keeps
        ' the text as written.
        Select Case intRLE
            Case 1
                txtSqlSelect = Replace(txtSqlSelect, "Exchange", "Repair")
            Case 2
                txtSqlSelect = Replace(txtSqlSelect, "Exchange", "Loaner")
            Case 3
        End Select

        ' Maps the selection flag to the column for the active type, so the Selected column (index
        ' 4) shows RepairP_c, LoanerP_c or ExchangeP_c.
        Select Case intRLE
            Case 1
                txtSqlSelect = Replace(txtSqlSelect, "ListP_c", "RepairP_c")
            Case 2
                txtSqlSelect = Replace(txtSqlSelect, "ListP_c", "LoanerP_c")
            Case 3
                txtSqlSelect = Replace(txtSqlSelect, "ListP_c", "ExchangeP_c")
        End Select

        ' Cost buckets are half-open ranges on the type's cost column, e.g. bucket 3 keeps 100 <=
        ' cost < 500; bucket 1 covers everything below 0.01, including zero and negative costs.
        Select Case intAlle
            Case 1
                txtSqlWhere = txtSqlWhere & "and CostFC < 0.01 "
            Case 2
                txtSqlWhere = txtSqlWhere & "and CostFC >=0.01 and CostFC < 100 "
            Case 3
                txtSqlWhere = txtSqlWhere & "and CostFC >=100 and CostFC < 500 "
            Case 4
                txtSqlWhere = txtSqlWhere & "and CostFC >=500 and CostFC < 1000 "
            Case 5
                txtSqlWhere = txtSqlWhere & "and CostFC >=1000 and CostFC < 3000 "
            Case 6
                txtSqlWhere = txtSqlWhere & "and CostFC >=3000 and CostFC < 5000 "
            Case 7
                txtSqlWhere = txtSqlWhere & "and CostFC >=5000 "
        End Select

        ' The WHERE text uses the generic name CostFC, so the rename must run after the bucket
        ' clauses are appended.
        Select Case intRLE
            Case 1
                txtSqlWhere = Replace(txtSqlWhere, "CostFC", "RepairCostFC")
            Case 2
                txtSqlWhere = Replace(txtSqlWhere, "CostFC", "LoanerCostFC")
            ' Any intRLE other than 1 or 2 falls back to Exchange and is stored as 3, so later
            ' updates that switch on 1/2/3 target the same columns as the listed data.
            Case Else
                txtSqlWhere = Replace(txtSqlWhere, "CostFC", "ExchangeCostFC")
                intRLE = 3
        End Select

        txtSql = txtSqlSelect & txtSqlFrom & txtSqlWhere

        Return txtSql

    End Function

    ''' <summary>
    ''' Each cost-bucket button stores its bucket in intAlle, disables itself to mark the active
    ''' filter, enables the others and reloads the grid.
    ''' </summary>
    Private Sub btnNull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNull.Click
        intAlle = 1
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

    Private Sub btnHundert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHundert.Click
        intAlle = 2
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
        intAlle = 3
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
        intAlle = 4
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
        intAlle = 5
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
        intAlle = 6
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
        intAlle = 7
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
    ''' Bucket 8 matches no case in GetSQL, so the list is not filtered by cost.
    ''' </summary>
    Private Sub Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alle.Click
        intAlle = 8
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

    Private Sub grdListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdListe.Click

    End Sub

    ''' <summary>
    ''' Writes the computed price (column 8) into the active type's price column for every flagged
    ''' row, stamping the date with getdate() and the user in the *_U column; it needs a current row
    ''' and a Yes confirmation.
    ''' </summary>
    Private Sub btnRecalcListprice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalcListprice.Click
        Dim txtSql As String
        Dim i As Integer

        blnSql = False
        If (grdListe.CurrentRowIndex >= 0) Then
            If (MsgBox("Do you really want to change all the Listprices with the Recalc-Funktion", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Recalc Listprice") = MsgBoxResult.No) Then
                Exit Sub
            End If

            ' Iterates over the rows of the bound DataSet and reads each one through the grid by
            ' the same index, so the grid's row order is used as the data order.
            For i = 0 To CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If (grdListe.Item(i, 4) = True) Then
                    ' Commas are turned into dots so a value formatted with a comma decimal
                    ' separator becomes a valid SQL numeric literal.
                    txtSql = "Update T_PART set LISTPRICE=" & Replace(grdListe.Item(i, 8), ",", ".") & ","
                    txtSql = txtSql & "ListP_d=getdate(),"
                    ' Single quotes in the user name are doubled so the name stays inside its SQL
                    ' string literal.
                    txtSql = txtSql & "ListP_U='" & Replace(txtUser, "'", "''") & "'"
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    Select Case intRLE
                        Case 1
                            txtSql = Replace(txtSql, "LISTPRICE", "RepairPrice")
                            txtSql = Replace(txtSql, "ListP_d", "RepairP_d")
                            txtSql = Replace(txtSql, "ListP_U", "RepairP_U")
                        Case 2
                            txtSql = Replace(txtSql, "LISTPRICE", "LoanerPrice")
                            txtSql = Replace(txtSql, "ListP_d", "LoanerP_d")
                            txtSql = Replace(txtSql, "ListP_U", "LoanerP_U")
                        Case 3
                            txtSql = Replace(txtSql, "LISTPRICE", "ExchangePrice")
                            txtSql = Replace(txtSql, "ListP_d", "ExchangeP_d")
                            txtSql = Replace(txtSql, "ListP_U", "ExchangeP_U")
                    End Select
                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        ' The reload runs even when nothing was updated, so the grid always shows the current
        ' database state afterwards.
        If blnSql = True Then

            MsgBox("Recalc done!")
        End If
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Sets the recalc flag to 1 for every listed row whose flag is not yet set, under the current
    ''' cost and type filter.
    ''' </summary>
    Private Sub btnSetRecalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetRecalc.Click

        Dim txtSql As String
        Dim i As Integer

        blnSql = False
        If (grdListe.CurrentRowIndex >= 0) Then
            If (MsgBox("Do you really want to set the Recalc-Funktion for all selected parts", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Selected Recalc") = MsgBoxResult.No) Then
                Exit Sub
            End If

            For i = 0 To CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                ' Rows already flagged are skipped, so no update is issued for them.
                If (grdListe.Item(i, 4) = False) Then
                    txtSql = "Update T_PART set ListP_c=1 "
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    Select Case intRLE
                        Case 1
                            txtSql = Replace(txtSql, "ListP_c", "RepairP_c")
                        Case 2
                            txtSql = Replace(txtSql, "ListP_c", "LoanerP_c")
                        Case 3
                            txtSql = Replace(txtSql, "ListP_c", "ExchangeP_c")
                    End Select
                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        If blnSql = True Then

            MsgBox("Recalc-Funktion set!")
        End If
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Clears the recalc flag for every listed row that has it set, using the flag column of the
    ''' active price type.
    ''' </summary>
    Private Sub btnDeselectRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselectRec.Click

        Dim txtSql As String
        Dim i As Integer

        blnSql = False
        If (grdListe.CurrentRowIndex >= 0) Then
            If (MsgBox("Do you really want to deselect the Recalc-Funktion for all selected parts", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Deselect Recalc") = MsgBoxResult.No) Then
                Exit Sub
            End If

            For i = 0 To CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If (grdListe.Item(i, 4) = True) Then
                    txtSql = "Update T_PART set ListP_c=0 "
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)
                    Select Case intRLE
                        Case 1
                            txtSql = Replace(txtSql, "ListP_c", "RepairP_c")
                        Case 2
                            txtSql = Replace(txtSql, "ListP_c", "LoanerP_c")
                        Case 3
                            txtSql = Replace(txtSql, "ListP_c", "ExchangeP_c")
                    End Select
                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        If blnSql = True Then

            MsgBox("Recalc-Funktion deselected!")
        End If
        LoadGrid()
    End Sub


    ''' <summary>
    ''' Reads the short name of the current user from T_User and starts in Repair mode with an
    ''' adjust factor of 1; the Repair button is disabled to show that mode.
    ''' </summary>
    Private Sub frmLoanerPreisKalk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtUser = GetWert("select UserShort from T_User where Id =" & intGetUserID())
        txtAdjustFactor.Text = 1
        intSelect = 0
        intRLE = 1
        btnRepair.Enabled = False
    End Sub

    ''' <summary>
    ''' Maps a cost to a range number and returns that range's Factor from T_ParamPriceCalc; e.g.
    ''' 250 falls in 100 to below 500 and gives range 2. These ranges match intAlle buckets 2 to 7
    ''' shifted down by one.
    ''' </summary>
    Public Function strGetCalcFactor(ByVal dblPrice As Double) As String
        Dim intRange As Integer
        If dblPrice >= 0.01 And dblPrice < 100 Then
            intRange = 1
        End If
        If dblPrice >= 100 And dblPrice < 500 Then
            intRange = 2
        End If
        If dblPrice >= 500 And dblPrice < 1000 Then
            intRange = 3
        End If
        If dblPrice >= 1000 And dblPrice < 3000 Then
            intRange = 4
        End If
        If dblPrice >= 3000 And dblPrice < 5000 Then
            intRange = 5
        End If
        If dblPrice >= 5000 Then
            intRange = 6
        End If

        ' A cost below 0.01, including zero and negative values, matches no branch, so intRange
        ' keeps its default of 0 and Range=0 is queried.
        Return GetWert("Select Factor from T_ParamPriceCalc where Range=" & intRange)
    End Function

    ''' <summary>
    ''' Opens the master-data form as an MDI child with strType "Factor".
    ''' </summary>
    Private Sub btnFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactor.Click
        Dim frmStammdatenLoc As frmStammdaten

        frmStammdatenLoc = New frmStammdaten
        frmStammdatenLoc.MdiParent = Me.MdiParent
        frmStammdatenLoc.strType = "Factor"
        frmStammdatenLoc.Show()
    End Sub


    ''' <summary>
    ''' The three type buttons set intRLE, disable the active one to show the mode, enable the other
    ''' two and reload the grid.
    ''' </summary>
    Private Sub btnRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepair.Click
        intRLE = 1
        btnRepair.Enabled = False
        btnLoaner.Enabled = True
        btnExchange.Enabled = True
        LoadGrid()
    End Sub

    Private Sub btnLoaner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoaner.Click
        intRLE = 2
        btnRepair.Enabled = True
        btnLoaner.Enabled = False
        btnExchange.Enabled = True
        LoadGrid()
    End Sub

    Private Sub btnExchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExchange.Click
        intRLE = 3
        btnRepair.Enabled = True
        btnLoaner.Enabled = True
        btnExchange.Enabled = False
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Passes the current row's ID, the adjust factor and the price type (as label and as intRLE)
    ''' to the change dialog and shows it modally.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Dim ChangeListprice As New frmLoanerPreisKalkChange
        Dim dlgRes As DialogResult

        ' Only empty or "-" is reset here, without the pattern check that GetSQL applies.
        If txtAdjustFactor.Text = "" Or txtAdjustFactor.Text = "-" Then
            txtAdjustFactor.Text = 1
        End If

        If (grdListe.CurrentRowIndex >= 0) Then
            ChangeListprice.intID = grdListe.Item(grdListe.CurrentRowIndex, 0)
            ChangeListprice.txtAdjustFactor = txtAdjustFactor.Text
            ' Anything other than 1 or 2 is treated as Exchange, the same fallback that GetSQL
            ' uses.
            Select Case intRLE
                Case 1
                    ChangeListprice.txtType = "Repair Price"
                    ChangeListprice.intRLE = 1
                Case 2
                    ChangeListprice.txtType = "Loaner Price"
                    ChangeListprice.intRLE = 2
                Case Else
                    ChangeListprice.txtType = "Exchange Price"
                    ChangeListprice.intRLE = 3
            End Select


            dlgRes = ChangeListprice.ShowDialog()

            If dlgRes = DialogResult.OK Then

            End If
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' For every flagged row, looks up the factor for the row's cost (column 7) through
    ''' strGetCalcFactor and stores it in T_PART.Factor.
    ''' </summary>
    Private Sub btnSetFaktor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetFaktor.Click
        Dim txtSql As String
        Dim i As Integer

        blnSql = False
        If (grdListe.CurrentRowIndex >= 0) Then
            If (MsgBox("Do you really want to set the Calculation-Factor for all selected parts", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Set Calculation Factor") = MsgBoxResult.No) Then
                Exit Sub
            End If

            For i = 0 To CType(Me.grdListe.DataSource, DataSet).Tables(0).Rows.Count - 1
                If (grdListe.Item(i, 4) = True) Then
                    ' Factor is one column that GetSQL never renames, so the same stored factor
                    ' applies whichever price type is active; commas are swapped for dots so the
                    ' factor is a valid SQL number.
                    txtSql = "Update T_PART set Factor= " & Replace(strGetCalcFactor(grdListe.Item(i, 7)), ",", ".")
                    txtSql = txtSql & "where ID=" & grdListe.Item(i, 0)

                    blnSql = ExecuteSQL(txtSql, 30)
                End If
            Next
        Else
            Beep()
        End If
        If blnSql = True Then

            MsgBox("Calculation-Factor set!")
        End If
        LoadGrid()
    End Sub
End Class
