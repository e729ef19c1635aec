Public Class frmWarehouseScrap
    ''' <summary>
    ''' Primary key of the T_Warehouse_Part row being edited; every update and every scrap log
    ''' insert below is keyed on it, and zero makes the Load handler skip filling the form.
    ''' </summary>
    Public intID As Integer
    Public intPartID As Integer
    ''' <summary>
    ''' Set in the Load handler from T_User.UserLong for the current user and written into the User
    ''' column of each logged scrap row.
    ''' </summary>
    Public txtUser As String
    Public dateTag As Date
    ''' <summary>
    ''' List form whose grid is reloaded after a successful save; if it is not set, the reload
    ''' throws and the exception is swallowed.
    ''' </summary>
    Public frmListe As frmWarehouseSuchen 'Reg.4.0 31.08.2012 (Formular für Lagerliste mit neuem Namen)

    ''' <summary>
    ''' Scraps a positive amount by lowering the stock quantity, then logs the amount in
    ''' T_Warehouse_Scrap; the log row is written only if the update succeeded, and False is
    ''' returned otherwise.
    ''' </summary>
    Private Function SaveDataScrap() As Boolean
        Dim SQL As String
        SaveDataScrap = False
        SQL = "Update T_Warehouse_Part set "
        ' The text fields are converted implicitly, so a Qty of 10 and a Scrap of 3 store 7.
        SQL &= "Qty=" & NumToDB(txtQty.Text - txtScrap.Text) & " "
        SQL &= "where ID= " & intID
        If ExecuteSQL(SQL, 30) Then
            ' INSERT…SELECT copies the part number, description, warehouse name and bin from the
            ' current stock row and joined tables rather than from the form.
            SQL = "insert into T_Warehouse_Scrap ( Part_n,ItemDesc,Warehs,Memo,Qty,Bin,[User],Datum ) "
            SQL &= "SELECT Part_n,ItemDesc,Warehouse," & _
                   "(" & TxtToDB(txtMemo.Text) & ") as Memo, " & _
                   "(" & NumToDB(txtScrap.Text) & ") as Qty," & _
                   "Bin,(" & TxtToDB(txtUser) & ") as Usern," & _
                   "(" & TxtToDB(Today) & ") as Datum "
            SQL &= "FROM T_Warehouse_Part "
            SQL &= "inner join T_Part on (T_Warehouse_Part.Part_ID=T_Part.ID) "
            SQL &= "inner join T_Warehouse on (T_Warehouse_Part.Wrhs_ID = T_Warehouse.ID) "
            SQL &= "WHERE T_Warehouse_Part.ID = " & intID
            Return ExecuteSQL(SQL, 30)
        End If
    End Function
    ''' <summary>
    ''' Handles a negative txtScrap (unscrap). It allows returning only as much as the scrap log
    ''' holds for this part, bin and warehouse, then runs the same update and insert, logging the
    ''' negative amount.
    ''' </summary>
    Private Function SaveDataUnscrap() As Boolean

        Dim UnScrapQty As Integer
        Dim SQL As String
        Dim strWarehouse As String

        SaveDataUnscrap = False

        strWarehouse = GetWert("SELECT Warehouse FROM T_Warehouse_Part inner join T_Warehouse on (T_Warehouse_Part.Wrhs_ID = T_Warehouse.ID) WHERE T_Warehouse_Part.ID = " & intID)
        ' Sums every logged scrap quantity matched by LIKE on part number, bin and warehouse name,
        ' with single quotes doubled.
        UnScrapQty = GetWert("select sum(Qty) from T_Warehouse_Scrap where Part_n like '" & Replace(txtPart_n.Text, "'", "''") & "' and Bin like '" & Replace(txtBin.Text, "'", "''") & "' and Warehs like '" & Replace(strWarehouse, "'", "''") & "'")

        ' If 5 are logged, an entry of -3 gives 2 and passes, while -7 gives -2 and is rejected
        ' with Max:5.
        If UnScrapQty + txtScrap.Text < 0 Then
            MsgBox("You can not Unscrap more particles, are particles in Warehouse. Max:" & UnScrapQty)
            SaveDataUnscrap = False
        Else
            SQL = "Update T_Warehouse_Part set "
            ' Subtracting a negative amount raises the stock, so Qty 10 with Scrap -3 stores 13.
            SQL &= "Qty=" & NumToDB(txtQty.Text - txtScrap.Text) & " "
            SQL &= "where ID= " & intID
            SaveDataUnscrap = ExecuteSQL(SQL, 30)
            If SaveDataUnscrap Then
                SQL = "insert into T_Warehouse_Scrap ( Part_n,ItemDesc,Warehs,Memo,Qty,Bin,[User],Datum ) "
                SQL &= "SELECT Part_n,ItemDesc,Warehouse," & _
                       "(" & TxtToDB(txtMemo.Text) & ") as Memo, " & _
                       "(" & NumToDB(txtScrap.Text) & ") as Qty," & _
                       "Bin,(" & TxtToDB(txtUser) & ") as Usern," & _
                       "(" & TxtToDB(Today) & ") as Datum "
                SQL &= "FROM T_Warehouse_Part "
                SQL &= "inner join T_Part on (T_Warehouse_Part.Part_ID=T_Part.ID) "
                SQL &= "inner join T_Warehouse on (T_Warehouse_Part.Wrhs_ID = T_Warehouse.ID) "
                SQL &= "WHERE T_Warehouse_Part.ID = " & intID
                SaveDataUnscrap = ExecuteSQL(SQL, 30)
            End If

        End If
    End Function

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmWarehouseScrap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()

        ' When intID is zero nothing is loaded and txtUser keeps whatever value the caller set.
        If intID <> 0 Then
            Dim SQL As String
            SQL = "SELECT T_Warehouse_Part.*,Part_n, ItemDesc "
            SQL = SQL & "FROM T_Warehouse_Part inner join T_Part on T_Warehouse_Part.Part_ID=T_Part.ID where T_Warehouse_Part.ID = " & intID
            FillForm(SQL, Me)

            txtUser = GetWert("select UserLong from T_User where Id =" & intGetUserID())

        End If

    End Sub
    Sub FillCbos()


    End Sub

    ''' <summary>
    ''' Checks that Qty and Scrap are present, that Scrap is numeric and that it is nonzero; the
    ''' sign of Scrap then chooses scrap or unscrap.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        'Anzahl prüfen
        If txtQty.Text = "" Then
            MsgBox("Keine Teile zum scrapen vorhanden")
            Exit Sub
        End If

        If txtScrap.Text = "" Then
            MsgBox("Bitte geben Sie die Anzahl die Sie scrapen bzw. unsrapen möchten an")
            Exit Sub
        End If

        If Not IsNumeric(txtScrap.Text) Then
            MsgBox("Bitte geben Sie eine gültige Zahl ein")
            Exit Sub
        End If

        ' Zero exits silently without saving.
        If txtScrap.Text = 0 Then
            Exit Sub
        End If

        If txtScrap.Text > 0 Then
            ' Scrapping more than is in stock is refused, so Qty 4 with Scrap 5 gives -1 and is
            ' rejected.
            If txtQty.Text - txtScrap.Text < 0 Then
                MsgBox("Sie können nicht mehr Scrappen, als Teile im Lager vorhanden sind")
                Exit Sub
            End If

            If SaveDataScrap() = False Then Exit Sub
            ' The displayed quantity changes only after a successful save, so a following scrap
            ' starts from the stored value.
            txtQty.Text = CStr(txtQty.Text - txtScrap.Text)

            ' Errors from the reload are ignored because the database changes are already written.
            Try
                frmListe.LoadGrid()
            Catch ex As Exception
            End Try

        ElseIf txtScrap.Text < 0 Then


            ' A rejected or failed unscrap leaves txtQty unchanged.
            If SaveDataUnscrap() = False Then Exit Sub
            txtQty.Text = CStr(txtQty.Text - txtScrap.Text)
            Try
                frmListe.LoadGrid()
            Catch ex As Exception
            End Try

        End If
    End Sub

End Class
