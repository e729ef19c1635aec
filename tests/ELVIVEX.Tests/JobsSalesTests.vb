Imports ELVIVEX

''' <summary>
''' Customers, reminders, projects, hours, expenses and service times as a user does them: each form opened as its
''' caller opens it (under an MDI parent), its controls set, its buttons clicked; the database, grid or file read back.
''' </summary>
Public Class JobsSalesTests
    Implements IDisposable
    ''' <summary>
    ''' MDI container that every form in these tests is opened under. Forms opened by buttons are
    ''' found again through its MdiChildren, either directly or via Child(Of T). xUnit builds a new
    ''' class instance for each test, so each test starts with an empty parent.
    ''' </summary>
    Private ReadOnly frmParent As New Form With {.IsMdiContainer = True}

    ''' <summary>
    ''' The database is opened before any form is shown, because the forms read from it as they
    ''' load. The parent is shown so that the child forms opened under it are displayed as they are
    ''' in the application.
    ''' </summary>
    Public Sub New()
        OpenDB()
        frmParent.Show()
    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes every child a test left open, so no form carries over
    ''' into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        frmParent.Close()
    End Sub

    ''' <summary>
    ''' Throws an InvalidCastException if the page is not hosted directly in a TabControl. Callers
    ''' pass the page that holds a grid, for example grd.Parent.
    ''' </summary>
    Private Shared Sub Karte(ByVal pag As TabPage)
        CType(pag.Parent, TabControl).SelectedTab = pag      ' a button on a hidden tab does not click
    End Sub

    ''' <summary>Types into a field and leaves it: Validating and Validated run as the Handles clauses join them.</summary>
    Private Shared Sub Verlassen(ByVal txt As TextBox, ByVal strText As String)
        ' The text is set first, so the validation handlers see the new value.
        txt.Text = strText
        ' OnValidating and OnValidated are protected members, so they are reached through
        ' reflection. Invoking them raises the events exactly as a focus change would, without
        ' needing focus.
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txt, {New ComponentModel.CancelEventArgs})
        ' Validated is raised even if a Validating handler sets Cancel, because the
        ' CancelEventArgs is never inspected here.
        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txt, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Returns the rows of the first table in the grid's DataSet in table order. That is not
    ''' necessarily the order of a sorted view; where sort order matters, the test reads the
    ''' CurrencyManager's list instead.
    ''' </summary>
    Private Shared Function tblZeilen(ByVal grd As BriteVan.clsDatagrid) As DataRow()
        Return CType(grd.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow).ToArray()
    End Function

    Private Shared Function intKennzeichen(ByVal strTyp As String, ByVal strText As String) As Integer
        ' One master-data row is inserted for each T_MasterType row with the given PrgType, with
        ' the text used as both the long and short name.
        ExecuteMitParametern("insert into T_MasterData (Type_ID, GLong, GShort, Aktiv) select ID, ?, ?, 1 from T_MasterType where PrgType = ?", strText, strText, strTyp)
        ' IDENT_CURRENT gives the last identity generated for the table in any session. If several
        ' rows were inserted, it is the last one; if none matched, it is whatever the table last
        ' generated.
        Return CInt(basDataAccess.GetWert("SELECT IDENT_CURRENT('T_MasterData')"))
    End Function

    <Fact>
    Public Sub KundeSuchen_NachKennzeichen_SerienbriefUndLoeschenMitAnsprechpartner()
        ' The eight-character GUID suffix makes the company name unique, so the search can only
        ' match the rows this test creates.
        Dim strFirma As String = "Messekunde " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim intKen1 As Integer = intKennzeichen("Ken1", "A-Kunde " & strFirma)
        Dim intKen3 As Integer = intKennzeichen("Ken3", "Messe " & strFirma)
        ' Anre_ID is the master-data ID whose long name is 'Firma'. GetWert takes the first value
        ' the query returns.
        Dim intFirma As Integer = intEinfuegen("T_Adresse", "Name, Ort, Inaktiv, Anre_ID", strFirma, "Köln", 0, CInt(basDataAccess.GetWert("select ID from T_MasterData where GLong = 'Firma'")))
        ' Main_ID ties the contact person to the company; the delete step at the end checks that
        ' both rows are gone.
        Dim intPerson As Integer = intEinfuegen("T_Adresse", "Name, Main_ID, Inaktiv", "Ansprech", intFirma, 0)
        intEinfuegen("T_Adre_Mast", "Mast_ID, Adre_ID", intKen1, intFirma)
        intEinfuegen("T_Adre_Mast", "Mast_ID, Adre_ID", intKen3, intFirma)
        Dim frm As New frmKundeSuchen With {.MdiParent = frmParent}
        frm.Show()
        frm.cboKen1.SelectedValue = intKen1
        ' Ken3 is a checked combo, so the item is checked rather than selected. Single throws
        ' unless exactly one item carries the new ID.
        frm.cboKen3.CheckedItems.Add(frm.cboKen3.Items.Cast(Of CCBoxItem).Single(Function(o) o.Value = intKen3))
        frm.btnSuchen.PerformClick()
        ' The search result's Name column carries a trailing space after the company name, so the
        ' expected value includes it.
        Assert.Equal({strFirma & " "}, tblZeilen(frm.grdKunde).Select(Function(r) r("Name").ToString))

        ' strMeldungen returns the message text shown during the click; "fertig" is what the
        ' form-letter export reports when it completes.
        Assert.Equal("fertig", strMeldungen(Sub() frm.btnSerienbrief.PerformClick()))
        ' The form-letter file is written to the application base directory, with the company name
        ' enclosed in double quotes.
        Assert.Contains("""" & strFirma & """", IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Serienbr.txt")))

        ' The company goes with its contact person, in one transaction.
        strMeldungen(Sub() frm.btnLoeschen.PerformClick(), DialogResult.Yes)
        ' GetWert returns the count as a string, so the comparison is with "0". Both the company
        ' ID and the contact ID are checked.
        Assert.Equal("0", basDataAccess.GetWert("select count(*) from T_Adresse where ID in (" & intFirma & "," & intPerson & ")"))
        ' The result grid loses the deleted company without a new search.
        Assert.Empty(tblZeilen(frm.grdKunde))
    End Sub

    <Fact>
    Public Sub Kunde_KennzeichenUndAnsprechpartner_AufSeinerKarte()
        Dim intKen2 As Integer = intKennzeichen("Ken2", "Branche " & Guid.NewGuid.ToString("N").Substring(0, 8))
        Dim intFirma As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", "Kartenkunde AG", 0)
        Dim frm As New frmKunde With {.MdiParent = frmParent, .intID = intFirma}
        frm.Show()
        ' The handler is registered before the click that opens frmAddKenz. It picks the new Ken2
        ' value and presses Hinzu inside the dialog.
        OnDialog(Of frmAddKenz)(Sub(d)
                                    d.lstAdd.SelectedValue = intKen2
                                    d.btnHinzu.PerformClick()
                                End Sub)
        frm.btnAddKenz2.PerformClick()
        ' GetWert returns the first Mast_ID linked to the address. The list count on the next line
        ' confirms that there is only one.
        Assert.Equal(CStr(intKen2), basDataAccess.GetWert("select Mast_ID from T_Adre_Mast where Adre_ID = " & intFirma))
        Assert.Equal(1, frm.lstKen2.Items.Count)

        Karte(frm.pagAspa)
        frm.btnAspaNeu.PerformClick()
        ' "New contact" opens a second frmKunde. Because each test has its own MDI parent, the
        ' only other frmKunde child is the new contact, which is why Single can find it.
        Dim frmPerson As frmKunde = frmParent.MdiChildren.OfType(Of frmKunde).Single(Function(f) f IsNot frm)
        frmPerson.txtName.Text = "Berger"
        frmPerson.btnSpeichern.PerformClick()
        frmPerson.Close()
        ' The contact grid is reloaded explicitly after the contact's form is closed, before its
        ' rows are read.
        frm.FillGrids()
        Assert.Equal({"Berger"}, tblZeilen(frm.grdAspa).Select(Function(r) r("Name").ToString))
    End Sub

    <Fact>
    Public Sub NotizVomKunden_ErscheintInDerWiedervorlage()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", "Nachfasskunde GmbH", 0)
        ' The reminder list is opened before the note exists. The second assertion shows that
        ' saving a note updates the list that is already open.
        Dim frmListe As New frmWiedervorlage With {.MdiParent = frmParent}
        frmListe.Show()
        Dim frm As New frmKunde With {.MdiParent = frmParent, .intID = intAdre}
        frm.Show()
        Karte(frm.pagNotiz)
        frm.btnNotizNeu.PerformClick()
        Dim frmN As frmNotiz = Child(Of frmNotiz)(frmParent)
        frmN.txtNotiz.Text = "Angebot nachfassen"
        frmN.btnSpeichern.PerformClick()
        Assert.Contains(tblZeilen(frm.grdNotiz), Function(r) r("Notiz").ToString = "Angebot nachfassen")
        Assert.Contains(tblZeilen(frmListe.grdNotiz), Function(r) r("Notiz").ToString = "Angebot nachfassen" And r("Name").ToString = "Nachfasskunde GmbH")
    End Sub

    <Fact>
    Public Sub KundeSuchen_NachNotiztext()
        Dim strFirma As String = "Notizkunde " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim intFirma As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", strFirma, 0)
        ' The note text contains the unique company name, so searching by note text finds only
        ' this company.
        intEinfuegen("T_Notiz", "Adre_ID, Notiz, Datum_d", intFirma, "Rückruf zu " & strFirma, Today)
        Dim frm As New frmKundeSuchen With {.MdiParent = frmParent}
        frm.Show()
        frm.txtNotiz.Text = strFirma
        ' An empty string means the search showed no message at all.
        Assert.Equal("", strMeldungen(Sub() frm.btnSuchen.PerformClick()))
        Assert.Equal({strFirma & " "}, tblZeilen(frm.grdKunde).Select(Function(r) r("Name").ToString))
    End Sub

    <Fact>
    Public Sub Projekt_NeuMitMitarbeiter_WirdGefundenUndWiederGeoeffnet()
        Dim strProjekt As String = "Linie " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Inaktiv", "Projektkunde AG", 0)
        Dim frmK As New frmKunde With {.MdiParent = frmParent, .intID = intAdre}
        frmK.Show()
        Karte(frmK.pagProjekt)
        frmK.btnProjektNeu.PerformClick()
        Dim frm As frmProjekt = Child(Of frmProjekt)(frmParent)
        frm.txtProjekt.Text = strProjekt
        ' The decimal comma requires a culture that uses a comma. The same holds at 150, where
        ' CDbl(Budget) is turned back into "1234,5".
        frm.txtFestpreis.Text = "1234,5"
        frm.txtEO_d.Text = "01.03.2024"
        frm.btnSpeichern.PerformClick()
        strMeldungen(Sub() frm.btnStdLoeschen.PerformClick(), DialogResult.Yes)      ' no hours yet: only a beep
        ' Registered before btnMANeu is clicked at 139. The dialog saves the current user at a
        ' rate of 95, then Abbrechen closes it.
        OnDialog(Of frmProjektMA)(Sub(d)
                                      d.cboUser.SelectedValue = basGlobaleFunktionen.intGetUserID()
                                      d.txtStundensatz.Text = "95"
                                      d.btnSpeichern.PerformClick()
                                      d.btnAbbrechen.PerformClick()
                                  End Sub)
        Karte(frm.grdMitarbeiter.Parent)
        frm.btnMANeu.PerformClick()
        ' CDbl followed by CStr drops any stored decimal places, so a stored 95.00 is compared as
        ' "95".
        Assert.Equal({"95"}, tblZeilen(frm.grdMitarbeiter).Select(Function(r) CStr(CDbl(r("Stundensatz")))))
        frm.Close()
        ' intID is still readable after Close. A second employee, with a new user at a rate of 80,
        ' gives the project two employee rows for the delete loop below.
        intEinfuegen("T_ProjektMitarbeiter", "Proj_ID, User_ID, Stundensatz", frm.intID, intEinfuegen("T_User", "UserLong, UserShort, Inaktiv", "Projekthelfer", "PH", 0), 80)

        Dim frmS As New frmProjektSuchen With {.MdiParent = frmParent}
        frmS.Show()
        strMeldungen(Sub() frmS.btnLoeschen.PerformClick(), DialogResult.Yes)        ' before a search Delete and Edit only beep
        frmS.btnBearbeiten.PerformClick()
        frmS.txtProjekt.Text = strProjekt
        frmS.btnSuchen.PerformClick()
        ' The Budget column shows the fixed price entered above.
        Assert.Equal({"Projektkunde AG 1234,5"}, tblZeilen(frmS.grdProjekt).Select(Function(r) r("Customer") & " " & CDbl(r("Budget"))))
        ' One project hour with two expense lines (20 and 90) gives grdSpesen two rows when the
        ' project is reopened.
        Dim intStd As Integer = intEinfuegen("T_ProjektStunden", "Type, User_ID, Proj_ID, Tag, Stunden", "Sales", basGlobaleFunktionen.intGetUserID(), frm.intID, Today, 1)
        intEinfuegen("T_Spesen", "PrSt_ID, Beschreibung, Betrag", intStd, "Taxi", 20)
        intEinfuegen("T_Spesen", "PrSt_ID, Beschreibung, Betrag", intStd, "Hotel", 90)
        frmS.btnBearbeiten.PerformClick()
        Dim frmWieder As frmProjekt = Child(Of frmProjekt)(frmParent)
        ' The reopened project shows its date as dd.MM.yyyy, and the customer's name appears on
        ' the customer button.
        Assert.Equal(strProjekt & " 01.03.2024 Projektkunde AG", frmWieder.txtProjekt.Text & " " & frmWieder.txtEO_d.Text & " " & frmWieder.btnKunde.Text)

        ' Without the write right Won stores nothing; two lines deleted one after the other at one place both go.
        ExecuteMitParametern("update T_Rechte set Inaktiv=1 where Kurz=?", "ProjRW")
        ' Finally puts the right back even if the click throws, so later tests run with ProjRW
        ' active.
        Try
            frmWieder.btnWon.PerformClick()
        Finally
            ExecuteMitParametern("update T_Rechte set Inaktiv=0 where Kurz=?", "ProjRW")
        End Try
        ' The project's Inaktiv flag is still 0 after Won was clicked without the write right.
        Assert.Equal("0", basDataAccess.GetWert("select Inaktiv from T_Projekt where ID=" & frm.intID))
        ' Each grid has two rows. The first two clicks delete them one after the other at the same
        ' position, and the third finds an empty list.
        For Each grd As BriteVan.clsDatagrid In {frmWieder.grdMitarbeiter, frmWieder.grdSpesen}
            Karte(grd.Parent)
            Dim btnLoeschen As Button = If(grd Is frmWieder.grdSpesen, frmWieder.btnSpesenLoeschen, frmWieder.btnMALoeschen)
            strMeldungen(Sub() btnLoeschen.PerformClick(), DialogResult.Yes)
            strMeldungen(Sub() btnLoeschen.PerformClick(), DialogResult.Yes)
            strMeldungen(Sub() btnLoeschen.PerformClick(), DialogResult.Yes)          ' the list is empty now: only a beep
            ' The count comes from the CurrencyManager, so it reflects what the grid shows.
            Assert.Equal(0, grd.BindingContext(grd.DataSource, grd.DataMember).Count)
        Next
        ' Both counts are joined into a single string, so "0 0" means no employee rows and no
        ' expense rows remain.
        Assert.Equal("0 0", basDataAccess.GetWert("select count(*) from T_ProjektMitarbeiter where Proj_ID=" & frm.intID) & " " & basDataAccess.GetWert("select count(*) from T_Spesen where PrSt_ID=" & intStd))

        ' A list sorted by a column header deletes the project chosen in it.
        intEinfuegen("T_Projekt", "Adre_ID, Projekt, Inaktiv", intAdre, strProjekt & " B", 0)
        ' The new search returns both the project and its " B" sibling, as the later assertion on
        ' the view shows.
        frmS.btnSuchen.PerformClick()
        Dim dvwProjekte As DataView = CType(frmS.grdProjekt.BindingContext(frmS.grdProjekt.DataSource, frmS.grdProjekt.DataMember), CurrencyManager).List
        ' Sorting descending puts "… B" ahead of the plain name, so row 0 of the view is the " B"
        ' project.
        dvwProjekte.Sort = "Projekt DESC"
        frmS.grdProjekt.CurrentRowIndex = 0
        strMeldungen(Sub() frmS.btnLoeschen.PerformClick(), DialogResult.Yes)
        ' The view, not the table, is read here, because only the view carries the sort. After the
        ' delete, only the unsorted name remains.
        Assert.Equal({strProjekt}, dvwProjekte.Cast(Of DataRowView).Select(Function(r) r("Projekt").ToString))
        ' TxtToDB turns the name into an SQL literal for the query.
        Assert.Equal("0", basDataAccess.GetWert("select count(*) from T_Projekt where Projekt=" & basGlobaleFunktionen.TxtToDB(strProjekt & " B")))
    End Sub

    <Fact>
    Public Sub Arbeitszeit_VomTagesblatt_InSucheUndExcelExport()
        ' A fresh user keeps the later search by user limited to this one day.
        Dim intUser As Integer = intEinfuegen("T_User", "UserLong, UserShort, Inaktiv", "Zeiterfasser", "ZE", 0)
        Dim frm As New frmStunden With {.MdiParent = frmParent}
        frm.Show()
        frm.cboUser.SelectedValue = intUser
        frm.txtTag.Value = #3/27/2024#
        ' "abc" is rejected with a message, because it is not a time.
        Assert.Equal("Input error! Time only", strMeldungen(Sub() Verlassen(frm.txtVon, "abc")))   ' not hh:mm
        ' "8" becomes 08:00 and "1730" becomes 17:30. With a pause of 0,5, the working time is
        ' 17,5 − 8 − 0,5 = 9.
        Verlassen(frm.txtVon, "8")
        Verlassen(frm.txtBis, "1730")
        Verlassen(frm.txtPause, "0,5")
        Assert.Equal("9", frm.txtZeit.Text)
        frm.btnSpeichern.PerformClick()
        ' Beeps only, because the day has no project hours and no expenses.
        strMeldungen(Sub() frm.btnStdLoeschen.PerformClick(), DialogResult.Yes)      ' no project hours or expenses that day: only beeps
        Karte(frm.grdSpesen.Parent)
        strMeldungen(Sub() frm.btnSpesenLoeschen.PerformClick(), DialogResult.Yes)
        frm.Close()

        Dim frmS As New frmStundenSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.btnBearbeiten.PerformClick()                                             ' before a search Edit, Delete and Copy only beep
        strMeldungen(Sub() frmS.btnLoeschen.PerformClick(), DialogResult.Yes)
        frmS.btnCopy.PerformClick()
        ' Working time rather than project hours or expenses is searched.
        frmS.optArbeit.Checked = True
        frmS.cboUser.SelectedValue = intUser
        frmS.txtVon.Text = "27.03.2024"
        frmS.txtBis.Text = "27.03.2024"
        frmS.btnSuchen.PerformClick()
        Assert.Equal({"08:00 17:30 9"}, tblZeilen(frmS.grdStunden).Select(Function(r) r("Von") & " " & r("Bis") & " " & CDbl(r("Arbeitszeit"))))
        Assert.Equal(9, CDbl(frmS.txtSumme.Text))
        frmS.btnXlExport.PerformClick()
        ' The newest Mappe_*.xlsx by write time is taken, because earlier runs can leave older
        ' workbooks behind. Last throws if there is none.
        Dim strMappe As String = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "Mappe_*.xlsx").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
        ' With the header row as keys, each row becomes a dictionary by column name. Single
        ' requires the export to hold exactly one data row.
        Dim dicZeile = MiniExcelLibs.MiniExcel.Query(strMappe, useHeaderRow:=True).Cast(Of IDictionary(Of String, Object)).Single()
        Assert.Equal(#3/27/2024#, dicZeile("Tag"))
        ' The end time is read back as a DateTime on 01.01.1900. Concatenation formats it with the
        ' current culture.
        Assert.Equal("01.01.1900 17:30:00 9", dicZeile("Ende") & " " & dicZeile("Arbeitszeit"))

        ' Without the right for all users (StunA) another user's day is shown but not saved, not even by leaving it.
        Dim strID As String = CStr(frmS.grdStunden(0, 0))
        ExecuteMitParametern("update T_Rechte set Inaktiv=1 where Kurz=?", "StunA")
        Try
            frmS.btnBearbeiten.PerformClick()
            Dim frmFremd As frmStunden = Child(Of frmStunden)(frmParent)
            ' The end time is changed to 18:00, and then the day is changed, which leaves the
            ' record. Neither step stores the change.
            Verlassen(frmFremd.txtBis, "1800")
            Assert.False(frmFremd.btnSpeichern.Enabled)
            frmFremd.txtTag.Value = #3/28/2024#
        Finally
            ExecuteMitParametern("update T_Rechte set Inaktiv=0 where Kurz=?", "StunA")
        End Try
        ' Style 108 gives hh:mi:ss. In SQL Server, substring from position 0 with length 6 returns
        ' the first five characters: "17:30".
        Assert.Equal("17:30", basDataAccess.GetWert("select substring(convert(nvarchar(10),Bis,108),0,6) from T_TagesStunden where ID=" & strID))

        ' Copy is for project hours only; Delete removes the working time shown.
        Dim strProjektStunden As String = basDataAccess.GetWert("select count(*) from T_ProjektStunden")
        ' Copying a working-time row leaves the project-hour count unchanged.
        frmS.btnCopy.PerformClick()
        Assert.Equal(strProjektStunden, basDataAccess.GetWert("select count(*) from T_ProjektStunden"))
        strMeldungen(Sub() frmS.btnLoeschen.PerformClick(), DialogResult.Yes)
        Assert.Equal("0", basDataAccess.GetWert("select count(*) from T_TagesStunden where ID=" & strID))
    End Sub

    <Fact>
    Public Sub Spesen_VomStundeneintrag_ErscheinenImTagesblattUndInDerSuche()
        Dim intUser As Integer = basGlobaleFunktionen.intGetUserID()
        Dim intProj As Integer = intEinfuegen("T_Projekt", "Adre_ID, Projekt, Inaktiv", intEinfuegen("T_Adresse", "Name, Inaktiv", "Spesenkunde", 0), "P-Reise", 0)
        ' A four-hour project entry for the current user today, which is the day and user the open
        ' day sheet shows.
        Dim intStd As Integer = intEinfuegen("T_ProjektStunden", "Type, User_ID, Proj_ID, Tag, Beschreibung, Stunden", "Sales", intUser, intProj, Today, "Reise", 4)
        Dim frmTag As New frmStunden With {.MdiParent = frmParent}
        frmTag.Show()
        Dim frmStd As New frmStundenProjekt With {.MdiParent = frmParent, .intID = intStd}
        frmStd.Show()
        frmStd.btnSpesen.PerformClick()
        Dim frm As frmSpesenProjekt = Child(Of frmSpesenProjekt)(frmParent)
        ' The expense form takes its project and its day (as dd.MM.yyyy) from the hour entry it
        ' was opened from.
        Assert.Equal("P-Reise " & Format(Today, "dd.MM.yyyy"), frm.txtProjekt.Text & " " & frm.txtTag.Text)
        ' Registered before btnNeu at 264. Übernehmen turns the 120 km into an amount before the
        ' description is set and the expense is saved.
        OnDialog(Of frmSpesen)(Sub(d)
                                   d.cboSpTy.SelectedIndex = d.cboSpTy.FindStringExact("Kilometergeld")
                                   d.txtKm.Text = "120"
                                   d.btnÜbernehmen.PerformClick()
                                   d.txtBeschreibung.Text = "Fahrt zum Kunden"
                                   d.btnSpeichern.PerformClick()
                               End Sub)
        frm.btnNeu.PerformClick()
        frm.btnSpeichern.PerformClick()
        ' The day sheet opened before the expense was created now lists it with an amount of 36.
        Assert.Equal({"Fahrt zum Kunden 36"}, tblZeilen(frmTag.grdSpesen).Select(Function(r) r("Beschreibung") & " " & CDbl(r("Betrag"))))

        Dim frmS As New frmStundenSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.optSpesen.Checked = True
        frmS.btnSuchen.PerformClick()
        ' Contains is used because the search, run without other filters, can also return other
        ' rows.
        Assert.Contains(tblZeilen(frmS.grdStunden), Function(r) r("Beschreibung").ToString = "Fahrt zum Kunden" And r("Projekt").ToString = "P-Reise")
    End Sub

    <Fact>
    Public Sub Servicezeit_Neu_UndKopieAufDenNaechstenArbeitstag()
        Dim frm As New frmTimeSuchen With {.MdiParent = frmParent}
        frm.Show()
        frm.txtFrom.Text = "25.03.2024"
        ' The range covers both the new entry on 28.03 and its copy on 02.04.
        frm.txtTo.Text = "05.04.2024"
        frm.btnNew.PerformClick()
        Dim frmN As frmStundenProjekt = Child(Of frmStundenProjekt)(frmParent)
        frmN.cboType.SelectedItem = "Other"
        ' A project named "Intern" must already exist in the data.
        frmN.cboProj.SelectedIndex = frmN.cboProj.FindStringExact("Intern")
        frmN.txtTag.Value = #3/28/2024#
        frmN.txtStunden.Text = "2"
        frmN.txtBeschreibung.Text = "Schulung Ostern"
        frmN.btnSpeichern.PerformClick()
        ' The list shows other entries in the range, so the rows are filtered by description.
        ' SO/Ref holds the project name.
        Assert.Equal({"Intern 2"}, tblZeilen(frm.grdListe).Where(Function(r) r("Description").ToString = "Schulung Ostern").Select(Function(r) r("SO/Ref") & " " & CDbl(r("Time"))))

        ' Thursday before Easter: Good Friday, the weekend and Easter Monday are no working days.
        frm.grdListe.CurrentRowIndex = Array.FindIndex(tblZeilen(frm.grdListe), Function(r) r("Description").ToString = "Schulung Ostern")
        frm.btnCopy.PerformClick()
        ' From Thursday 28.03, the copy skips 29.03 through 01.04 and lands on Tuesday 02.04.
        Assert.Equal({#3/28/2024#, #4/2/2024#}, tblZeilen(frm.grdListe).Where(Function(r) r("Description").ToString = "Schulung Ostern").Select(Function(r) CDate(r("Date"))))
    End Sub
End Class
