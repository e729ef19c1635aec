' Stand-in for System.Data.OleDb over SQL Server (second part): rewrites the T-SQL the code sends where PostgreSQL takes
' it otherwise and tsql_compat.sql cannot define it, and gives result columns the code's spelling (PostgreSQL returns
' unquoted names in lower case).
Namespace Global.System.Data.OleDb
    Friend Module TSql
        Private ReadOnly rxTok As New Text.RegularExpressions.Regex("(?<s>[Nn]?'(?:[^']|'')*')|(?<b>\[[^\]]*\])|(?<i>[A-Za-z_@#][\w@#$]*)|(?<n>\d+(?:\.\d+)?)|(?<w>\s+)|(?<o>.)", Text.RegularExpressions.RegexOptions.Singleline)
        Private Const rxI As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline
        Private ReadOnly dicStyle As New Dictionary(Of String, String) From {{"104", "DD.MM.YYYY"}, {"108", "HH24:MI:SS"}, {"120", "YYYY-MM-DD HH24:MI:SS"}}
        ' Spelling of the columns that statements fetch with * for grids and reports
        Private Const strStarColumns As String = "" &
            "Abschlag Activity ActualNote Adre_ID Adress AGB AveCost Backupeng BE_ID BereitsBerechnet Bin Bin_Fr Bin_To " &
            "Book Booked BoxHeight BoxLength BoxWeight BoxWidth Comment CompPart Consumable Contact ContEnd_d " &
            "ContractCostFC ContractItem ContractP_c ContractP_d ContractP_U ContractPrice ContrType ContStart_d Cost " &
            "Cost_Purch CostEUR CostFC CostUSD CountryOrigin Create_d Cred_ID Credit_n Cross_n Currency Cust_val Customer_n " &
            "Customs_AccInvNum Customs_AccountInvVal Customs_d Customs_n Customs_ProfInvVal Customtarifnr Custtarif_n " &
            "CustValdef CustValDesc CustValfunct CustValue Dangergood Date_d Datein_d Dateout_d DateSent_d Datum Datum_d " &
            "Deli_Adress Deli_ID Deli_n DeliTime DeliveryDate DescDetail DescLong Description Discount DT Erledigt " &
            "ESt_Ship_d ExchangeCostFC ExchangeP_c ExchangeP_d ExchangeP_U ExchangePrice ExRate Factor Finished FNDCurrency " &
            "Forwader Freighter ID Inv_Adress Invo_ID Invoice Invoice_n InvoiceAdress InvType ISInaktiv Item_n ItemDesc " &
            "ItemDescDetail Land_ID LastStdCost LeitwegID Link ListP_c ListP_d ListP_U Listprice Loan_n LoanerCostFC " &
            "LoanerP_c LoanerP_d LoanerP_U LoanerPrice Loca_ID Mach_ID Machine_n Mail_ID Markup Memo Netweight NextPurch " &
            "NoBook Notiz ODet_ID OEM_Ref_n OpenIssue Optics Optional OrdA_ID Orde_ID Order_d Order_n Order_Type " &
            "OrderAdress Other OtherCost Others Pack_Unit Pack_unit_qty Part_ID Part_n Payment Pic Place PO PO_Ref PopUp " &
            "Pos Price Price_Type Prices Print_Rem Priority Problem ProdLine Product Produkt Proj_ID Purch_d Purch_Det_ID " &
            "Purch_ID Purch_n Purch_type Purchased PV_Nr Qty Qty_Rec Qty_Rec_Tot QtyBackOrd QtyBackToStock QtyBackTot " &
            "QtyCredit QtyCreditTot QtyInvoiceTot QtyOrder QtyPurchased QtyShip QtyShiped QtyShipTot Quot_ID Quote_ad " &
            "Quote_n Rec Rec_d Rec_ID Rec_n Rec_Rem ReceiveInstruction ReceivingComment Rech_d Rech_PHI_NR Ref_n REF_Type " &
            "Rem RepairCostFC RepairP_c RepairP_d RepairP_U RepairPrice ReportRemark Repsale Respeng Return_d RMA_n " &
            "Sales_memo SalesDok Sample_n Scrap_d Ship_d ShipAdress ShipCosts Shipping Shipping_n ShipWith Size SlowMover " &
            "SlowMover_d SlowMover_U SN SONumber Status SYSTEM Tax Termin Termin_d Type Type_ID User User_ID UVon_ID " &
            "Validity VAT Vat_Num VEN_d VENCurrency Vend_ID Vendor_n Warehouse Warehouse_Fr Warehouse_To Warehs Warranty " &
            "Weight WhBa_ID Wiedervorlage_d Work_ID Wrhs_ID"
        Private intParam As Integer
        Private strInsertTable As String = "" ' the table of the last INSERT sent: @@IDENTITY gives its new identity value

        Friend Function Translate(strSQL As String, npg As Npgsql.NpgsqlConnection) As String
            intParam = 0
            Dim mInsert = Text.RegularExpressions.Regex.Match(strSQL, "^\s*insert\s+into\s+\[?(\w+)", rxI)
            If mInsert.Success Then strInsertTable = mInsert.Groups(1).Value
            Dim s = Xl(strSQL)
            Dim m = Text.RegularExpressions.Regex.Match(s, "^\s*set\s+dateformat\s+(\w+)\s*$", rxI)
            If m.Success Then Return "SET DateStyle = 'ISO, " & m.Groups(1).Value.ToUpper & "'"
            m = Text.RegularExpressions.Regex.Match(s, "^\s*(dbo\.\w+)\s+(.+)$", rxI)
            If m.Success Then Return "SELECT " & m.Groups(1).Value & "(" & m.Groups(2).Value & ")"
            s = Text.RegularExpressions.Regex.Replace(s, "^\s*delete\s+(?!from\b)", "DELETE FROM ", rxI)
            ' select ... from T with (updlock) where ...: the rows read stay locked until the transaction ends
            s = Text.RegularExpressions.Regex.Replace(s, "\s+with\s*\(\s*updlock\s*\)(.*)$", "$1 FOR UPDATE", rxI)
            ' after UNION, ORDER BY names output columns: T_Adresse.Name -> Name, Tag (selected as Date) -> Date
            m = Text.RegularExpressions.Regex.Match(s, "^(.*\bunion\b.*\border\s+by\b)([^()]*)$", rxI)
            ' Each ORDER BY name, with its table prefix dropped, becomes the first unqualified
            ' alias given to it earlier; the appended "name as name" makes a name without an alias
            ' map to itself.
            If m.Success Then s = m.Groups(1).Value & Text.RegularExpressions.Regex.Replace(m.Groups(2).Value, "(?:\b\w+\.)?\b(\w+)\b",
                Function(o) Text.RegularExpressions.Regex.Match(m.Groups(1).Value & " " & o.Groups(1).Value & " as " & o.Groups(1).Value,
                    "(?<![\w.])" & o.Groups(1).Value & "\s+as\s+(""[^""]*""|\w+)", rxI).Groups(1).Value)
            Return ColumnValues(s, npg)
        End Function

        Private Function Kind(m As Text.RegularExpressions.Match) As Char
            For Each k In "sbinw"
                If m.Groups(k.ToString).Success Then Return k
            Next
            Return "o"c
        End Function

        Private Function NextTok(t As List(Of Text.RegularExpressions.Match), i As Integer, intStep As Integer) As Integer
            Do
                i += intStep
            Loop While i >= 0 AndAlso i < t.Count AndAlso Kind(t(i)) = "w"c
            Return i
        End Function

        Private Function Xl(strSQL As String) As String
            Dim t = rxTok.Matches(strSQL).Cast(Of Text.RegularExpressions.Match).ToList
            Dim sb As New Text.StringBuilder, intDepth = 0, dicLimit As New Dictionary(Of Integer, String)
            Dim i = 0
            Do While i < t.Count
                Dim v = t(i).Value, lv = v.ToLowerInvariant, j = NextTok(t, i, 1), p = NextTok(t, i, -1)
                Select Case Kind(t(i))
                    Case "b"c ' [Price in €] -> "price in €"
                        sb.Append("""" & lv.Substring(1, v.Length - 2).Replace("""", """""") & """")
                    Case "s"c ' N'x' -> 'x'; as 'Alias' -> as "Alias"
                        If v(0) <> "'"c Then v = v.Substring(1)
                        If p >= 0 AndAlso t(p).Value.ToLower = "as" Then v = """" & v.Substring(1, v.Length - 2).Replace("''", "'").Replace("""", """""") & """"
                        sb.Append(v)
                    Case "n"c ' 5where -> 5 where
                        sb.Append(v)
                        If i + 1 < t.Count AndAlso Kind(t(i + 1)) = "i"c Then sb.Append(" ")
                    Case "i"c
                        If j < t.Count AndAlso t(j).Value = "(" AndAlso {"char", "convert", "cast", "datepart", "dateadd"}.Contains(lv) Then
                            Dim args As New List(Of String), a = j + 1, d = 0
                            For e = j To t.Count - 1
                                If t(e).Value = "(" Then d += 1
                                If t(e).Value = ")" Then d -= 1
                                If (d = 1 AndAlso t(e).Value = ",") OrElse d = 0 Then
                                    ' args gets the raw text of each argument, split at commas of
                                    ' depth 1, and i ends on the closing parenthesis:
                                    ' convert(varchar, d, 104) gives varchar, d and 104.
                                    args.Add(String.Concat(t.Skip(a).Take(e - a).Select(Function(x) x.Value)))
                                    a = e + 1
                                End If
                                i = e
                                If d = 0 Then Exit For
                            Next
                            sb.Append(Func(lv, args))
                        ElseIf lv = "top" AndAlso j < t.Count AndAlso Kind(t(j)) = "n"c Then ' TOP n -> LIMIT n at the end of its query
                            dicLimit(intDepth) = t(j).Value
                            i = j
                        ElseIf lv = "@@identity" Then
                            sb.Append("tsql_identity('" & strInsertTable & "')")
                        Else
                            sb.Append(If(lv = "like", "ilike", v)) ' SQL Server compares without case
                        End If
                    Case Else
                        If v = "(" Then intDepth += 1
                        If v = ")" Then
                            If dicLimit.ContainsKey(intDepth) Then sb.Append(" LIMIT " & dicLimit(intDepth) & " ") : dicLimit.Remove(intDepth)
                            intDepth -= 1
                        End If
                        ' The numbering also runs through nested Xl calls, giving @p1, @p2, ... in
                        ' order, the names that Run binds.
                        If v = "?" Then intParam += 1 : v = "@p" & intParam
                        sb.Append(v)
                End Select
                i += 1
            Loop
            If dicLimit.ContainsKey(0) Then sb.Append(" LIMIT " & dicLimit(0))
            Return sb.ToString
        End Function

        Private Function Func(lv As String, args As List(Of String)) As String
            Select Case lv
                Case "char"
                    Return "chr(" & Xl(args(0)) & ")"
                Case "convert" ' convert(type, x[, style])
                    Dim x = Xl(args(1))
                    ' Example: convert(varchar, d, 104) gives (to_char(d, 'DD.MM.YYYY'))::varchar;
                    ' a style not in dicStyle throws KeyNotFoundException.
                    If args.Count > 2 Then x = "to_char(" & x & ", '" & dicStyle(args(2).Trim) & "')"
                    Return CastTo(x, args(0))
                Case "cast" ' cast(x as type)
                    Dim m = Text.RegularExpressions.Regex.Match(args(0), "^(.*)\bas\s+(\w+\s*(?:\([^)]*\))?)\s*$", rxI)
                    Return CastTo(Xl(m.Groups(1).Value), m.Groups(2).Value)
                Case Else ' datepart(hour, x) -> datepart('hour', x)
                    Return lv & "('" & args(0).Trim & "'" & String.Concat(args.Skip(1).Select(Function(x) "," & Xl(x))) & ")"
            End Select
        End Function

        Private Function CastTo(x As String, strType As String) As String
            Dim strBase = Text.RegularExpressions.Regex.Match(strType.Trim.ToLower, "^\w+").Value
            Select Case strBase
                Case "bit" : Return "((" & x & ")<>0)" ' a true/false column, as the grids show it
                Case "int", "integer" : Return "tsql_int(" & x & ")"
                Case "nvarchar" : Return "(" & x & ")::" & strType.Trim.Substring(1)
            End Select
            Return "(" & x & ")::" & strType
        End Function

        ' INSERT INTO T (a, b) SELECT/VALUES (x, ''): as on SQL Server, '' is 0 in a number column and -1 is 1 in a bit column
        Private Function ColumnValues(s As String, npg As Npgsql.NpgsqlConnection) As String
            Dim m = Text.RegularExpressions.Regex.Match(s, "^(\s*insert\s+into\s+(\w+)\s*\(([^)]*)\)\s*(?:select|values\s*\())(.*)$", rxI)
            If Not m.Success OrElse Not Text.RegularExpressions.Regex.IsMatch(m.Groups(4).Value, "''|-1\b") Then Return s
            Dim strCols = m.Groups(3).Value.Split(","c), t = rxTok.Matches(m.Groups(4).Value).Cast(Of Text.RegularExpressions.Match).ToList
            Dim items As New List(Of String) From {""}, d = 0, e = 0
            For e = 0 To t.Count - 1
                If t(e).Value = "(" Then d += 1
                If t(e).Value = ")" Then d -= 1
                If d < 0 OrElse (d = 0 AndAlso t(e).Value.ToLower = "from") Then Exit For
                If d = 0 AndAlso t(e).Value = "," Then items.Add("") Else items(items.Count - 1) &= t(e).Value
            Next
            For k = 0 To Math.Min(items.Count, strCols.Length) - 1
                Dim v = Text.RegularExpressions.Regex.Match(items(k), "^\s*\(?(''|-1)\)?\s*(as\s+\w+\s*)?$", rxI)
                If v.Success Then
                    ' Gives ' 0 ' for '' in a numeric column, otherwise ' 1 ' for a bit01 column,
                    ' else null, which keeps the item.
                    Using cmd As New Npgsql.NpgsqlCommand("SELECT CASE WHEN @v AND numeric_precision > 0 THEN ' 0 ' WHEN domain_name = 'bit01' THEN ' 1 ' END " &
                                                          "FROM information_schema.columns WHERE table_name = lower(@t) AND column_name = lower(@c)", npg)
                        cmd.Parameters.AddWithValue("v", v.Groups(1).Value = "''")
                        cmd.Parameters.AddWithValue("t", m.Groups(2).Value)
                        cmd.Parameters.AddWithValue("c", strCols(k).Trim)
                        items(k) = If(TryCast(cmd.ExecuteScalar, String), items(k))
                    End Using
                End If
            Next
            ' e is where the scan stopped, at FROM or at the closing parenthesis, so the rest
            ' follows unchanged.
            Return m.Groups(1).Value & String.Join(",", items) & String.Concat(t.Skip(e).Select(Function(x) x.Value))
        End Function

        Friend Sub Spell(strSQL As String, tbl As DataTable)
            Dim dicName As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(strSQL, "\bas\s+(\w+)", rxI) ' aliases first
                If Not dicName.ContainsKey(m.Groups(1).Value) Then dicName(m.Groups(1).Value) = m.Groups(1).Value
            Next
            ' Bracketed names overwrite entries; plain identifiers and strStarColumns only add
            ' missing ones, so aliases keep their spelling.
            For Each m As Text.RegularExpressions.Match In rxTok.Matches(strSQL & " " & strStarColumns)
                If m.Groups("i").Success AndAlso Not dicName.ContainsKey(m.Value) Then dicName(m.Value) = m.Value
                If m.Groups("b").Success Then dicName(m.Value.Trim("["c, "]"c)) = m.Value.Trim("["c, "]"c)
            Next
            For Each col As DataColumn In tbl.Columns ' id, id1 (a second ID) -> ID, ID1
                Dim m = Text.RegularExpressions.Regex.Match(col.ColumnName, "^(.*?)(\d*)$")
                If dicName.ContainsKey(col.ColumnName) Then
                    col.ColumnName = dicName(col.ColumnName)
                ElseIf dicName.ContainsKey(m.Groups(1).Value) Then
                    col.ColumnName = dicName(m.Groups(1).Value) & m.Groups(2).Value
                End If
            Next
        End Sub
    End Module
End Namespace
