''' <summary>
''' The dbo functions of ELVIVEX/db/schema.sql, called as the program calls them, through basDataAccess on the
''' test database that test.sh creates (its user 1 is the OS user running the tests).
''' </summary>
Public Class DbFunctionTests
    Public Sub New()
        ' xUnit creates a new instance for each test, so every test opens the database through
        ' this constructor.
        OpenDB()
    End Sub

    ' Inserts an address (values in the order of the column list) and returns its ID.
    Private Function intNeueAdresse(ByVal strWerte As String) As Integer
        ' strWerte is pasted into the SQL unchanged. Callers must quote strings themselves and
        ' write NULL literally, in the order of the column list.
        basDataAccess.ExecuteSQL("insert into T_Adresse (Name, Name2, Titel, Vorname, Anre_ID, Strasse, PLZ, Ort, Land, Main_ID) values (" & strWerte & ")")
        ' IDENT_CURRENT returns the last identity generated for the table in any session. It is
        ' the new row's ID only if nothing else inserts into T_Adresse at the same time.
        Return basDataAccess.GetWert("SELECT IDENT_CURRENT('T_Adresse')")
    End Function

    ' A company with its address and, below it, Frau Dr. Eva Meier without an address of her own.
    Private Function intPersonInFirma(ByVal strFirma As String) As Integer
        ' The company row has Name2 'Werk 2' and a full street, postcode, town and country. It has
        ' no Main_ID, so it is a top level.
        Dim intFirma As Integer = intNeueAdresse("'" & strFirma & "', 'Werk 2', NULL, NULL, NULL, 'Hauptstr. 1', '12345', 'Musterstadt', 'Deutschland', NULL")
        ' Anre_ID is looked up by a subquery: the master-data entry of type 'Anre' whose GLong is
        ' 'Frau'. Main_ID links the person to the company, whose address the functions use.
        Return intNeueAdresse("'Meier', NULL, 'Dr.', 'Eva', (select T_MasterData.ID from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where PrgType='Anre' and GLong='Frau'), NULL, NULL, NULL, NULL, " & intFirma)
    End Function

    <Fact>
    Public Sub GetAdreText_PersonGetsCompanyLinesSalutationAndTheCompanysAddress()
        Dim intPerson As Integer = intPersonInFirma("Adre GmbH")
        ' Expected lines, joined by CRLF: company name, Name2, then salutation, title, first name
        ' and name. After that come the company's street, postcode and town together on one line,
        ' and the country.
        Assert.Equal("Adre GmbH" & vbCrLf & "Werk 2" & vbCrLf & "Frau Dr. Eva Meier" & vbCrLf & "Hauptstr. 1" & vbCrLf & "12345 Musterstadt" & vbCrLf & "Deutschland",
                     basDataAccess.GetWert("select dbo.GetAdreText(" & intPerson & ")"))
    End Sub

    <Fact>
    Public Sub GetXAdreText_OnlyTheAddresssOwnNameStreetAndTown()
        Dim intFirma As Integer = intNeueAdresse("'XAdre GmbH', 'Werk 2', NULL, NULL, NULL, 'Hauptstr. 1', '12345', 'Musterstadt', 'Deutschland', NULL")
        ' Unlike GetAdreText, Name2 and the country are left out, although the row has both.
        Assert.Equal("XAdre GmbH" & vbCrLf & "Hauptstr. 1" & vbCrLf & "12345 Musterstadt", basDataAccess.GetWert("select dbo.GetXAdreText(" & intFirma & ")"))
    End Sub

    <Fact>
    Public Sub GetTopFirma_FollowsMainIdToTheTopCompany()
        Dim intPerson As Integer = intPersonInFirma("Top GmbH")
        ' The department's Main_ID points to the person, so reaching the company takes two hops up
        ' the Main_ID chain.
        Dim intAbteilung As Integer = intNeueAdresse("'Einkauf', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, " & intPerson)
        Assert.Equal("Top GmbH", basDataAccess.GetWert("select dbo.GetTopFirma(" & intAbteilung & ")"))
    End Sub

    <Fact>
    Public Sub GetMachText_MachineAndSystemAboveTheSiteAddress()
        Dim intFirma As Integer = intNeueAdresse("'Mach GmbH', NULL, NULL, NULL, NULL, 'Hauptstr. 1', '12345', 'Musterstadt', NULL, NULL")
        basDataAccess.ExecuteSQL("insert into T_Machine (Machine_n, System, Adre_ID) values ('M-4711', 'SYS 3', " & intFirma & ")")
        ' Machine number and system share the first line, separated by a space. The linked address
        ' follows as name, street, and postcode with town. There is no country line, as Land is
        ' NULL.
        Assert.Equal("M-4711 SYS 3" & vbCrLf & "Mach GmbH" & vbCrLf & "Hauptstr. 1" & vbCrLf & "12345 Musterstadt",
                     basDataAccess.GetWert("select dbo.GetMachText(" & basDataAccess.GetWert("SELECT IDENT_CURRENT('T_Machine')") & ")"))
    End Sub

    <Fact>
    Public Sub GetOnlyNum_KeepsTheDigits()
        ' Every non-digit is dropped: plus sign, brackets, space and hyphen. So '+49 (0)30-12'
        ' becomes 4903012.
        Assert.Equal("4903012", basDataAccess.GetWert("select dbo.GetOnlyNum('+49 (0)30-12')"))
    End Sub

    <Fact>
    Public Sub PartCosts_ForeignCurrencyCostTimesVendorDiscountTimesExRate()
        basDataAccess.ExecuteSQL("insert into T_Currency (Currency, ExRate) values ('XTS', 0.5)")
        basDataAccess.ExecuteSQL("insert into T_Vendor (Vendor_n, Currency, Discount) values ('Cost Vendor', 'XTS', 0.8)")
        basDataAccess.ExecuteSQL("insert into T_Part (Part_n, Vend_ID, CostFC, ExchangeCostFC, LoanerCostFC, RepairCostFC, ContractCostFC) values ('COST-1', " &
                                 basDataAccess.GetWert("SELECT IDENT_CURRENT('T_Vendor')") & ", 100, 50, 10, 20, 30)")
        Dim strID As String = basDataAccess.GetWert("SELECT IDENT_CURRENT('T_Part')")
        ' Each cost is the foreign-currency cost × vendor discount 0.8 × exchange rate 0.5, i.e. ×
        ' 0.4. This gives 100→40, 50→20, 10→4, 20→8 and 30→12.
        Assert.Equal(40D, CDec(basDataAccess.GetWert("select dbo.GetCost(" & strID & ")")))
        Assert.Equal(20D, CDec(basDataAccess.GetWert("select dbo.GetExchangeCost(" & strID & ")")))
        Assert.Equal(4D, CDec(basDataAccess.GetWert("select dbo.GetLoanerCost(" & strID & ")")))
        Assert.Equal(8D, CDec(basDataAccess.GetWert("select dbo.GetRepairCost(" & strID & ")")))
        Assert.Equal(12D, CDec(basDataAccess.GetWert("select dbo.GetContractCost(" & strID & ")")))
    End Sub

    <Fact>
    Public Sub GetNewNum_TwoNumbersInARowFollowEachOther()
        Dim strErste As String = basGlobaleFunktionen.strGetNewNum()
        Dim strZweite As String = basGlobaleFunktionen.strGetNewNum()
        ' The number starts with the two-digit year followed by the user ID padded to two digits;
        ' user 1 gives the year followed by "01".
        Assert.StartsWith(Format(Today, "yy") & Format(basGlobaleFunktionen.intGetUserID(), "00"), strErste)
        ' Two calls in a row must give consecutive numbers, compared as Long.
        Assert.Equal(CLng(strErste) + 1, CLng(strZweite))
    End Sub
End Class
