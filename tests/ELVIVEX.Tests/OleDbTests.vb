' Tests of the System.Data.OleDb stand-in (stubs/OleDb) over PostgreSQL, through basDataAccess as the program calls it,
' with statements taken from the code. Each test opens g_conDB from the settings as OpenDB does.
Public Class OleDbTests
    Implements IDisposable
    Private ReadOnly tmrBoxes As New Timer With {.Interval = 100}

    Public Sub New()
        ' basDataAccess shows a message box on an error: close it, so that the failing call returns and the test fails
        AddHandler tmrBoxes.Tick, Sub() Application.OpenForms.Cast(Of Form).ToList.ForEach(Sub(frm) frm.Close())
        tmrBoxes.Start()
        g_conDB = Activator.CreateInstance(OleDbType("OleDbConnection"))
        g_conDB.ConnectionString = AppSettingsManager.LoadAndGetValue("ELVIVEX")
        g_conDB.Open()
        ' Set once for each test, so day-first literals further down such as '15.03.2024' and
        ' '03.01.2024' read as 15 March and 3 January.
        ExecuteSQL("SET DATEFORMAT dmy")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrBoxes.Dispose()
    End Sub

    Private Shared Function NewAdresse(strName As String) As Integer
        ' Every test address is inactive (Inaktiv 1), which the bit check and the FillForm check
        ' rely on.
        ExecuteSQL("insert into T_Adresse (Name, Vorname, Strasse, PLZ, Ort, Inaktiv) values ('" & strName & "', 'Max', 'Hauptstr. 1', '80331', 'München', 1)")
        ' IDENT_CURRENT gives the last identity generated for T_Adresse, read right after the
        ' insert to get the new row's ID.
        Return GetWert("SELECT IDENT_CURRENT('T_Adresse')")
    End Function

    <Fact>
    Public Sub Open_TakesHostPortDatabaseAndUserFromTheOleDbString_AndFailsWithOleDbException()
        ' The expected name is the text after "Initial Catalog=" (16 characters) in the ELVIVEX
        ' connection string: "Initial Catalog=elvivex" gives "elvivex".
        Assert.Equal(Configuration.ConfigurationManager.ConnectionStrings("ELVIVEX").ConnectionString.Split(";"c).First(Function(s) s.StartsWith("Initial Catalog=")).Substring(16), strGetDBName())
        ' An empty string and a SQLOLEDB string pointing at port 1 on localhost must both fail on
        ' Open, and with the OleDb exception type.
        For Each strCon In {"", "Provider=SQLOLEDB;Data Source=localhost,1;Initial Catalog=elvivex;User ID=elvivex;Password=elvivex"}
            Dim con As Object = Activator.CreateInstance(OleDbType("OleDbConnection"))
            con.ConnectionString = strCon
            Assert.IsType(OleDbType("OleDbException"), Record.Exception(Sub() con.Open()))
        Next
    End Sub

    <Fact>
    Public Sub ExecuteSQL_GetWert_WriteAndReadBack_BitsStayNumbers()
        Dim intID = NewAdresse("Huber")
        Assert.True(ExecuteSQL("Update T_Adresse set Telefon='089 1234' where ID=" & intID))
        Assert.Equal("089 1234", GetWert("select Telefon from T_Adresse where ID=" & intID))
        ' Inaktiv comes back as the text "1" rather than "True", and sum over it gives 1.
        Assert.Equal("1", GetWert("select Inaktiv from T_Adresse where ID=" & intID))
        Assert.Equal(1, CInt(GetWert("select sum(Inaktiv) from T_Adresse where ID=" & intID)))
    End Sub

    <Fact>
    Public Sub FailedStatement_RaisesOleDbExceptionWithPostgreSQLsMessage()
        Dim cmd As Object = Activator.CreateInstance(OleDbType("OleDbCommand"), "select Nosuch from T_Adresse", g_conDB)
        Dim ex = Record.Exception(Sub() cmd.ExecuteNonQuery())
        Assert.IsType(OleDbType("OleDbException"), ex)
        ' The message is the server's own text, with the unquoted column name folded to lower
        ' case: Nosuch becomes nosuch.
        Assert.Equal("column ""nosuch"" does not exist", ex.Message)
        ' ExecuteSQL reports the same failure by returning False instead of throwing.
        Assert.False(ExecuteSQL("select Nosuch from T_Adresse"))
    End Sub

    <Fact>
    Public Sub FillGrid_HeadersKeepTheSpellingOfTheStatement()
        Dim intID = NewAdresse("Grid")
        Dim grd As New BriteVan.clsDatagrid
        ' The statement uses + to join text, isnull and cast to bit; Name+' '+isnull(Vorname,'')
        ' gives "Grid Max" for the row made by NewAdresse.
        FillGrid("Select distinct T_Adresse.ID,T_Adresse.Name+' '+isnull(T_Adresse.Vorname,'') as Name,T_Adresse.Telefon,T_Adresse.EMail,T_Adresse.Ort,cast(0 as bit) as Selektiert from T_Adresse where ID=" & intID, grd)
        ' The filled DataSet and the name of its table are read back from the grid's DataSource
        ' and DataMember.
        Dim tbl As DataTable = grd.DataSource.Tables(grd.DataMember)
        Assert.Equal({"ID", "Name", "Telefon", "EMail", "Ort", "Selektiert"}, tbl.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal("Grid Max", tbl.Rows(0)("Name"))
        ' cast(0 as bit) must arrive as Boolean False, unlike Inaktiv read through GetWert above.
        Assert.Equal(False, tbl.Rows(0)("Selektiert"))
    End Sub

    <Fact>
    Public Sub FillForm_FillsTextBoxesAndCheckBoxesByColumnName()
        Dim intID = NewAdresse("Form")
        Dim frm As New Form, txtName As New TextBox With {.Name = "txtName"}, chkInaktiv As New CheckBox With {.Name = "chkInaktiv"}
        frm.Controls.AddRange({txtName, chkInaktiv})
        ' Controls are matched to columns by name, txtName to Name and chkInaktiv to Inaktiv, so
        ' the inactive flag set by NewAdresse checks the box.
        FillForm("Select * from T_Adresse where ID=" & intID, frm)
        Assert.Equal("Form", txtName.Text)
        Assert.True(chkInaktiv.Checked)
    End Sub

    <Fact>
    Public Sub GetDataSetMasterDetail_RelatesTheRows_StarColumnsSpelledAsTheCode()
        ' 'A' + Char(10) + 'B' stores A, a line feed and B, which the master statement's Replace
        ' turns back into "AB".
        ExecuteSQL("insert into T_Invoice (Invoice_n, InvoiceAdress) values ('R-1', 'A' + Char(10) + 'B')")
        Dim intID As Integer = GetWert("SELECT IDENT_CURRENT('T_Invoice')")
        ' Price 9.995 rounded to two places must carry up to 10.00 as RPRICE and not stop at 9.99.
        ExecuteSQL("insert into T_Invoice_Det (Invo_ID, Pos, Qty, Price) values (" & intID & ", 1, 2, 9.995)")
        ' The last two arguments name the master key ID and the detail column Invo_ID, which
        ' GetChildRows("Master2Detail") follows.
        Dim ds = GetDataSetMasterDetail("SELECT *,(Replace(InvoiceAdress,char(10),'')) as Addresse FROM T_Invoice WHERE ID = " & intID,
            "SELECT T_Invoice_Det.*,ROUND(T_Invoice_Det.price,2) as RPRICE FROM T_Invoice_Det WHERE T_Invoice_Det.Invo_ID = " & intID & " order by Pos", "ID", "Invo_ID")
        Dim drwMaster = ds.Tables("Master").Rows(0)
        Assert.Equal("AB", drwMaster("Addresse"))
        Assert.Equal(10D, CDec(drwMaster.GetChildRows("Master2Detail")(0)("RPRICE")))
        ' SELECT * must bring the table's columns with their own spelling, e.g. Invoice_n.
        Assert.Contains("Invoice_n", ds.Tables("Master").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
    End Sub

    <Fact>
    Public Sub Transaction_CommitKeeps_RollbackUndoes_AFailedStatementUndoesOnlyItself()
        BeginTransaction()
        Dim intID = NewAdresse("Commit")
        ' Inside the transaction the failing statement returns False, yet the insert before it and
        ' the update after it still commit.
        Assert.False(ExecuteSQL("update T_Adresse set Nosuch=1 where ID=" & intID))
        Assert.True(ExecuteSQL("update T_Adresse set Ort='Wien' where ID=" & intID))
        CommitTransaction()
        Assert.Equal("Wien", GetWert("select Ort from T_Adresse where ID=" & intID))
        BeginTransaction()
        intID = NewAdresse("Rollback")
        RollbackTransaction()
        ' Count comes back as the text "0" because the rollback removed the row inserted in the
        ' same transaction.
        Assert.Equal("0", GetWert("select count(*) from T_Adresse where ID=" & intID))
    End Sub

    <Fact>
    Public Sub Translate_NamesAndLiterals_BracketsAliasesCharPlusGluedNumbers()
        Dim intID = NewAdresse("Muster")
        ' Name, street, and PLZ with Ort are joined by CrLf; the Vorname Max does not appear.
        Assert.Equal("Muster" & vbCrLf & "Hauptstr. 1" & vbCrLf & "80331 München", strGetAnschrift(intID))
        ExecuteSQL("insert into T_Intrastat_Land ([2-Code],[3-Code],Country) values ('DE','DEU',N'Deutschland')")
        ' An alias glued to a bracket, as in [2-Code]as [2Code], must still be read as an alias.
        Dim tbl = GetDataSet("Select *,[2-Code]as [2Code],[3-Code] as [3Code] from T_Intrastat_Land where ID=" & GetWert("SELECT IDENT_CURRENT('T_Intrastat_Land')")).Tables(0)
        Assert.Equal("DEU", tbl.Rows(0)("3Code"))
        ' The single-quoted alias 'Copy Complete' must become the column name, space included.
        Assert.Equal("Copy Complete", GetDataSet("Select cast((CASE WHEN 1 > 0 THEN 0 ELSE 1 END) as bit) as 'Copy Complete' ").Tables(0).Columns(0).ColumnName)
        ExecuteSQL("insert into T_Invoice_Det (Pos) values (1)")
        ' 7 & "where ID = " gives "Pos=7where ID = ...", with no space between the number and the
        ' keyword, and it must still run.
        Assert.True(ExecuteSQL("Update T_Invoice_Det set Pos=" & 7 & "where ID = " & GetWert("SELECT IDENT_CURRENT('T_Invoice_Det')")))
    End Sub

    <Fact>
    Public Sub Translate_FunctionsAndTypes_ConvertCastDatepartDateaddLike()
        Dim intID = NewAdresse("Zeit")
        ' Tag '15.03.2024' reads as 15 March under the dmy setting from the constructor.
        ExecuteSQL("insert into T_TagesStunden (Von, Bis, Pause, Tag, User_ID) values ('08:30', '17:15', 0.5, '15.03.2024', " & intID & ")")
        ' Style 108 gives "08:30:00", and substring from 0 for 6 keeps "08:30"; style 104 gives
        ' "15.03.2024"; SUBSTRING('30 Tage',0,3) is "30", so 15 March plus 30 days is 14 April,
        ' written by style 120 as "2024-04-14"; Bis-Von is 8:45, and its hour part is 8.
        Dim drw = GetDataSet("SELECT substring(convert(nvarchar(10),Von,108),0,6)as Von, convert(nvarchar(10),Tag,104)as Tag, convert(varchar(10), dateadd(dd, convert(integer, isnull(replace(SUBSTRING('30 Tage',0,3),'IN','0'),0)), IsNull(Tag, getdate())), 120) Zahlungsziel, datepart(hour,Bis-Von) as Stunden FROM T_TagesStunden where User_ID=" & intID).Tables(0).Rows(0)
        Assert.Equal({"08:30", "15.03.2024", "2024-04-14", "8"}, drw.ItemArray.Select(Function(o) o.ToString))
        ExecuteSQL("insert into T_Order_Det_XL (Delivery_d, Return_d, Price, Part_n) values ('03.01.2024', '17.01.2024', 99.9, 'AB-1')")
        ' 17 January minus 3 January is 14 days; like 'ab-%' must match 'AB-1' regardless of case,
        ' and Price like '99%' compares 99.9 as text.
        Assert.Equal("14", GetWert("SELECT Cast(Return_d - Delivery_d as Int) as Loan_Time FROM T_ORDER_DET_XL where Part_n like 'ab-%' and Price like '99%'"))
    End Sub

    <Fact>
    Public Sub Translate_StatementForms_DeleteTopProcedureUnionInsertValues()
        Dim intID = NewAdresse("Form")
        ExecuteSQL("insert into T_Notiz (Adre_ID, Datum_d, Notiz) values (" & intID & ", '02.03.2024', 'alt')")
        ExecuteSQL("insert into T_Notiz (Adre_ID, Datum_d, Notiz) values (" & intID & ", '01.04.2024', 'neu')")
        ' top 1 with order by Datum_d desc picks the note of 1 April over the one of 2 March, so
        ' "neu" is expected.
        Assert.Equal("neu", GetWert("select T_Notiz.Notiz from T_Adresse left join T_Notiz on T_Adresse.ID=T_Notiz.Adre_ID and T_Notiz.ID= (Select top 1 ID from T_Notiz where T_Adresse.ID=T_Notiz.Adre_ID order by T_Notiz.Datum_d desc) where T_Adresse.ID=" & intID))
        ' A delete written without FROM must also run.
        Assert.True(ExecuteSQL("delete T_Notiz where Adre_ID = " & intID))
        Assert.NotEqual("", basGlobaleFunktionen.strGetNewNum())
        ExecuteSQL("insert into T_Projekt (Adre_ID, Projekt, Inaktiv) values (" & intID & ", 'Umbau', 0)")
        ' The union's first branch is a row of null and empty strings; the order by names
        ' T_Adresse.Name from the second branch.
        Dim tbl = GetDataSetC("select null as ID,'' as Projekt, '' as Name union all Select T_Projekt.ID,T_Adresse.Name+' '+T_Projekt.Projekt as Projekt,T_Adresse.Name from T_Projekt inner join T_Adresse on T_Projekt.Adre_ID=T_Adresse.ID where T_Projekt.Inaktiv=0 order by T_Adresse.Name").Tables(0)
        Assert.Contains("Form Umbau", tbl.Rows.Cast(Of DataRow).Select(Function(r) r("Projekt").ToString))
        ExecuteSQL("insert into T_Quote (Quote_n, Status) values ('Q-1', 'offen')")
        ' Joining on 1=0 matches no machine, so Mach_ID stays null, and ('') as DT puts an empty
        ' string into DT.
        Assert.True(ExecuteSQL("INSERT INTO T_ORDER (Order_n,Mach_ID,Quote_n,Status,DT) SELECT 'A-1',T_Machine.Id,T_Quote.Quote_n,T_Quote.Status,('') as DT FROM T_Quote left join T_Machine on 1=0 WHERE T_Quote.ID = " & GetWert("SELECT IDENT_CURRENT('T_Quote')")))
        ' The empty DT reads back as "0", and Order_n='a-1' must find 'A-1' regardless of case.
        Assert.Equal("0", GetWert("select DT from T_Order where Order_n='a-1'"))
        Assert.True(ExecuteSQL("insert into T_Deli (Deli_n, Type, REF_Type, Finished) select 4711, 'Rep','PIH', -1"))
        ' Finished was inserted as -1 and reads back as "1".
        Assert.Equal("1", GetWert("select Finished from T_Deli where Deli_n=4711"))
    End Sub
End Class
