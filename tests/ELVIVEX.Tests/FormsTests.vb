Imports ELVIVEX

''' <summary>
''' The dialogs and forms callers open, each through its caller's own code, and arbeitstag.
''' The program runs in German (dates as dd.mm.yyyy); the test database comes from test.sh.
''' </summary>
Public Class FormsTests
    Implements IDisposable
    ''' <summary>
    ''' The MDI parent for the forms under test. xUnit builds the class anew for each test and calls
    ''' Dispose afterwards, so every test gets a fresh parent.
    ''' </summary>
    Private ReadOnly frmParent As Form

    Public Sub New()
        frmParent = New Form With {.IsMdiContainer = True}
        frmParent.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frmParent.Close()
    End Sub

    ''' <summary>
    ''' Runs the insert and returns IDENT_CURRENT for strTable. That is the new row's ID as long as
    ''' no other session inserts into that table in between.
    ''' </summary>
    Private Shared Function NewID(ByVal strInsert As String, ByVal strTable As String) As Integer
        basDataAccess.ExecuteSQL(strInsert)
        Return CInt(basDataAccess.GetWert("SELECT IDENT_CURRENT('" & strTable & "')"))
    End Function

    <Fact>
    Public Sub Arbeitstag_WeekdayWeekendAndEasterHoliday()
        Assert.True(basGlobaleFunktionen.arbeitstag(#3/27/2024#))    ' Wednesday
        Assert.False(basGlobaleFunktionen.arbeitstag(#3/30/2024#))   ' Saturday
        ' The holiday falls on a Monday, so arbeitstag must also know holidays derived from the
        ' Easter date, not only weekends.
        Assert.False(basGlobaleFunktionen.arbeitstag(#4/1/2024#))    ' Easter Monday
    End Sub

    <Fact>
    Public Sub HoursOnProject_FromDaySheet_ShowInItsGrid()
        ' Each database test opens the database itself; the working-day test needs no connection.
        OpenDB()
        Dim intProj As Integer = NewID("insert into T_Projekt (Projekt,Inaktiv) values ('P-Hours',0)", "T_Projekt")
        Dim frm As New frmStunden With {.MdiParent = frmParent}
        frm.Show()
        ' The dialog handler is registered before the click that opens frmStundenProjekt. The
        ' work-line test, by contrast, fetches the same form after its click as an MDI child.
        OnDialog(Of frmStundenProjekt)(Sub(d)
                                            d.cboProj.SelectedValue = intProj
                                            d.txtStunden.Text = "2,5"
                                            d.txtBeschreibung.Text = "Hours on P-Hours"
                                            d.btnSpeichern.PerformClick()
                                        End Sub)
        frm.btnStdNeu.PerformClick()
        ' The grid is bound to a DataSet. Its first table is searched for a row matching both the
        ' description and the project name.
        Dim tbl As DataTable = CType(frm.grdStunden.DataSource, DataSet).Tables(0)
        Assert.Contains(tbl.Rows.Cast(Of DataRow)(), Function(r) r("Beschreibung").ToString = "Hours on P-Hours" And r("Projekt").ToString = "P-Hours")
    End Sub

    <Fact>
    Public Sub HoursOnOrderWorkLine_ShowInItsGrid()
        OpenDB()
        Dim intOrder As Integer = NewID("insert into T_Order (Order_n,Order_Type) values ('W-Hours','W')", "T_Order")
        Dim intPart As Integer = NewID("insert into T_Part (Part_n,ItemDesc) values ('WL-1','Work line part')", "T_Part")
        Dim intWork As Integer = NewID("insert into T_Order_Det_Work (Orde_ID,Part_ID,Problem) values (" & intOrder & "," & intPart & ",'broken')", "T_Order_Det_Work")
        ' intID, intOrderID and frmListe, a frmOrder with the same order ID, are all set before
        ' Show.
        Dim frm As New frmOrderDetWork With {.MdiParent = frmParent, .intID = intWork, .intOrderID = intOrder, .frmListe = New frmOrder With {.intID = intOrder}}
        frm.Show()
        frm.TabControl1.SelectedTab = frm.TabPage3     ' a button on a hidden tab does not click
        frm.btnTimeNeu.PerformClick()
        ' Opened from a work line, frmStundenProjekt is an MDI child of frmParent, so it is taken
        ' from the children after the click. No project is chosen here.
        Dim frmS As frmStundenProjekt = Child(Of frmStundenProjekt)(frmParent)
        frmS.txtStunden.Text = "1,5"
        frmS.txtBeschreibung.Text = "Repaired on site"
        frmS.btnSpeichern.PerformClick()
        Assert.Contains(CType(frm.grdTime.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)(), Function(r) r("Description").ToString = "Repaired on site")
        ' Hours saved from a work line store the order's ID in Proj_ID and the work line's ID in
        ' WOrd_ID.
        Assert.Equal(CStr(intOrder), basDataAccess.GetWert("select Proj_ID from T_ProjektStunden where WOrd_ID=" & intWork))
    End Sub

    <Fact>
    Public Sub NoteSavedFromReminderList_ShowsThere()
        OpenDB()
        Dim intAdre As Integer = NewID("insert into T_Adresse (Name) values ('Reminder Ltd')", "T_Adresse")
        ' Every earlier note is marked done first. The new open note is then the one the reminder
        ' list holds, and so the one Bearbeiten opens.
        basDataAccess.ExecuteSQL("update T_Notiz set Erledigt=1")
        ' The current user is both the owner and the creator of the note, and the follow-up date
        ' is today in the database's date format.
        basDataAccess.ExecuteSQL("insert into T_Notiz (User_ID,UVon_ID,Datum_d,Wiedervorlage_d,Notiz,Adre_ID,Erledigt) values (" & basGlobaleFunktionen.intGetUserID() & "," & basGlobaleFunktionen.intGetUserID() & ",getdate()," & basGlobaleFunktionen.TxtToDB(Today) & ",'call back'," & intAdre & ",0)")
        Dim frm As New frmWiedervorlage With {.MdiParent = frmParent}
        frm.Show()
        frm.btnBearbeiten.PerformClick()
        Dim frmN As frmNotiz = Child(Of frmNotiz)(frmParent)
        frmN.txtNotiz.Text = "called back, offer sent"
        frmN.btnSpeichern.PerformClick()
        Assert.Contains(CType(frm.grdNotiz.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)(), Function(r) r("Notiz").ToString = "called back, offer sent")
    End Sub

    <Fact>
    Public Sub ReminderExportedToOutlook_FallsOnItsFollowUpDate()
        OpenDB()
        ' A random eight-character suffix makes the note text unique. The last Outlook.log line
        ' ending in it therefore belongs to this run.
        Dim strNotiz As String = "follow up " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The follow-up date is one day in the past, and the export is still expected to include
        ' the note.
        Dim datWiedervorlage As Date = Today.AddDays(-1)
        Dim intAdre As Integer = NewID("insert into T_Adresse (Name) values ('Reminder Export Ltd')", "T_Adresse")
        basDataAccess.ExecuteSQL("update T_Notiz set Erledigt=1")
        basDataAccess.ExecuteSQL("insert into T_Notiz (User_ID,UVon_ID,Datum_d,Wiedervorlage_d,Notiz,Adre_ID,Erledigt) values (" & basGlobaleFunktionen.intGetUserID() & "," & basGlobaleFunktionen.intGetUserID() & "," & basGlobaleFunktionen.TxtToDB(Today.AddDays(-10)) & "," & basGlobaleFunktionen.TxtToDB(datWiedervorlage) & ",'" & strNotiz & "'," & intAdre & ",0)")
        ' Export to Outlook is offered to a user who sends single mails via MAPI.
        basDataAccess.ExecuteSQL("update T_User set MEinzel='MAPI' where ID=" & basGlobaleFunktionen.intGetUserID())
        Try
            Dim frm As New frmWiedervorlage With {.MdiParent = frmParent}
            frm.Show()
            frm.btnExportOutlook.PerformClick()
        Finally
            ' Because this runs in Finally, MEinzel is reset even when the export throws, so later
            ' tests see the user unchanged.
            basDataAccess.ExecuteSQL("update T_User set MEinzel=NULL where ID=" & basGlobaleFunktionen.intGetUserID())   ' as seeded
        End Try
        ' Last picks the newest matching line of Outlook.log in the program folder and throws if
        ' there is none.
        Dim strZeile As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outlook.log")).Last(Function(z) z.EndsWith(": " & strNotiz))
        ' Expected is an all-day appointment that starts and ends on the follow-up date, both
        ' formatted with CStr.
        Assert.Contains("Display appointment " & CStr(datWiedervorlage) & " - " & CStr(datWiedervorlage) & " all day", strZeile)
    End Sub

    <Fact>
    Public Sub ListPrice_ChangesThroughChangeDialog()
        OpenDB()
        ' The part has list price 10, cost 100 and factor 1.5, and a warehouse row with quantity 1
        ' is added for it.
        Dim intPart As Integer = NewID("insert into T_Part (Part_n,ItemDesc,CostFC,Factor,Listprice,ListP_c) values ('LP-1','List price part',100,1.5,10,0)", "T_Part")
        basDataAccess.ExecuteSQL("insert into T_Warehouse_Part (Part_ID,Qty) values (" & intPart & ",1)")
        Dim frm As New frmPartsPreisKalk With {.MdiParent = frmParent}
        frm.Show()
        frm.Alle.PerformClick()
        ' The grid row is chosen by the new part's index in the bound table; FindIndex gives -1 if
        ' the part is not listed.
        frm.grdListe.CurrentRowIndex = CType(frm.grdListe.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)().ToList().FindIndex(Function(r) r("ID") = intPart)
        OnDialog(Of frmPartsPreisKalkChange)(Sub(d)
                                                  ' "149,90" uses a decimal comma and is read back
                                                  ' from T_Part as the Double 149.9.
                                                  d.txtListprice.Text = "149,90"
                                                  d.btnSpeichern.PerformClick()
                                              End Sub)
        frm.btnChange.PerformClick()
        Assert.Equal(149.9, CDbl(basDataAccess.GetWert("select Listprice from T_Part where ID=" & intPart)))
    End Sub
End Class
