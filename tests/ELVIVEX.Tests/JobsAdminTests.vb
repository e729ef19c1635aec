Imports ELVIVEX

''' <summary>
''' The administrative jobs as a user does them: change of client and DB maintenance, parameters, the workstation
''' prefix, the address tree, duplicates, documents, forecasts and the master-data lists.
''' </summary>
Public Class JobsAdminTests
    Implements IDisposable
    ''' <summary>
    ''' The parent here is the program's own frmMain, because the master-data tests click its menu
    ''' items.
    ''' </summary>
    Private ReadOnly frmParent As frmMain

    Public Sub New()
        ' The database is opened before frmMain is created and shown.
        OpenDB()
        frmParent = New frmMain With {.IsMdiContainer = True}
        frmParent.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frmParent.Close()
    End Sub

    ''' <summary>
    ''' Returns the rows of the first table of a grid bound to a DataSet. The cast throws if
    ''' DataSource is anything else.
    ''' </summary>
    Private Shared Function Zeilen(ByVal grd As DataGrid) As IEnumerable(Of DataRow)
        Return CType(grd.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)()
    End Function

    <Fact>
    Public Sub ChangeClient_ReopensTheChosenClientAndWarnsOfDueMaintenance()
        ' The client database is opened by name with frmMain as owner. It must succeed, or the
        ' client change below has nothing to reopen.
        Assert.True(basDataAccess.OpenDB(frmParent, "ELVIVEX"))
        ' DBWa is set to a date in the past, so maintenance is due when the client is reopened.
        ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='DBWa'", "01.01.2020")
        Dim strWartung As String = ""
        Try
            ' Both dialog handlers are registered before the link is clicked. frmDBSelect chooses
            ' the client, then frmDBWartung's label text is kept and that dialog closed.
            OnDialog(Of frmDBSelect)(Sub(d)
                                         d.lstDB.SelectedItem = "ELVIVEX"
                                         d.btnSelect.PerformClick()
                                         If d.Visible Then d.Close()     ' nothing to choose: the dialog would stay open
                                     End Sub)
            OnDialog(Of frmDBWartung)(Sub(d)
                                          strWartung = d.lblWartung.Text
                                          d.Close()
                                      End Sub)
            Child(Of frmStart)(frmParent).lnkMandant.PerformClick()
        Finally
            ' Runs in Finally, so the maintenance date is pushed far ahead again even if the
            ' change fails. Other tests then do not meet the warning.
            ExecuteMitParametern("update T_Parameter set Value=? where PrgValue='DBWa'", "31.12.2099")
        End Try
        ' After reopening, the title names the client and exactly one frmStart is open. The kept
        ' label text must quote the stored maintenance date.
        Assert.Contains("Client: ELVIVEX", frmParent.Text)
        Assert.Single(frmParent.MdiChildren.OfType(Of frmStart)())
        Assert.Contains("01.01.2020", strWartung)
    End Sub

    <Fact>
    Public Sub Parameter_SavedValueShowsWhenReopened()
        ' A unique town per run, so the value read back can only come from this save.
        Dim strOrt As String = "Ort " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim frm As New frmParameter
        frm.Show()
        frm.txtVOrt.Text = strOrt
        frm.btnSpeichern.PerformClick()
        frm.Close()
        ' A fresh instance must show the saved value, proving it was stored and not merely left on
        ' the first form.
        Dim frmWieder As New frmParameter
        frmWieder.Show()
        Assert.Equal(strOrt, frmWieder.txtVOrt.Text)
        Assert.Equal("Main", frmWieder.cboWrhs.Text)
        frmWieder.Close()
    End Sub

    <Fact>
    Public Sub Arbeitsplatz_PrefixIsDialledBeforeEveryNumber()
        Dim frm As New frmArbeitsplatz
        frm.Show()
        ' The old prefix is kept so Finally can write it back. It lives in Tel.txt in the program
        ' folder, not in the database.
        Dim strAlt As String = frm.txtTel.Text
        frm.txtTel.Text = "9"
        frm.btnSpeichern.PerformClick()
        Try
            Dim frmWieder As New frmArbeitsplatz
            frmWieder.Show()
            Assert.Equal("9", frmWieder.txtTel.Text)
            frmWieder.Close()
            ' strParseNumber puts the prefix and a space in front of the number it dials.
            Assert.StartsWith("9 ", basTAPI.strParseNumber("0221 123456"))
        Finally
            IO.File.WriteAllText(AppSettingsManager.AppPath & "Tel.txt", strAlt)
        End Try
    End Sub

    <Fact>
    Public Sub Tree_ShowsContactUnderItsFirmAndOpensTheFirm()
        Dim strFirma As String = "Tree " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' intEinfuegen takes the table, a comma-separated column list and then the values in that
        ' order, and returns the new ID.
        Dim intFirma As Integer = intEinfuegen("T_Adresse", "Name,Inaktiv", strFirma, 0)
        intEinfuegen("T_Adresse", "Name,Main_ID,Inaktiv", "Contact of " & strFirma, intFirma, 0)
        Dim frm As New frmTree With {.MdiParent = frmParent}
        frm.Show()
        ' The firm is looked for among the children of the first root node. Single fails unless
        ' its unique name occurs exactly once.
        Dim nodFirma As AdressNode = frm.trvBaum.Nodes(0).Nodes.Cast(Of AdressNode)().Single(Function(n) n.Text = strFirma)
        ' The contact, whose Main_ID is the firm, must be the firm's only child node.
        Assert.Equal({"Contact of " & strFirma}, nodFirma.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        frm.trvBaum.SelectedNode = nodFirma
        frm.btnBearbeiten.PerformClick()
        Assert.Equal(intFirma, Child(Of frmKunde)(frmParent).intID)
    End Sub

    <Fact>
    Public Sub Duplikate_ListsAddressesWithTheSameNameAndFirstName()
        Dim strName As String = "Dup " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Two addresses match in name and first name, and a third differs in first name. Only the
        ' first two are expected.
        Dim intA As Integer = intEinfuegen("T_Adresse", "Name,Vorname,Inaktiv", strName, "Hans", 0)
        Dim intB As Integer = intEinfuegen("T_Adresse", "Name,Vorname,Inaktiv", strName, "Hans", 0)
        intEinfuegen("T_Adresse", "Name,Vorname,Inaktiv", strName, "Otto", 0)
        Dim frm As New frmDuplikateSuchen With {.MdiParent = frmParent}
        frm.Show()
        frm.chkName.Checked = True
        frm.chkVorname.Checked = True
        frm.btnSuchen.PerformClick()
        ' Filtering by the unique name ignores duplicates already in the database. The IDs are
        ' sorted, so grid order does not matter.
        Assert.Equal({intA, intB}, Zeilen(frm.grdKunde).Where(Function(r) r("Name") = strName).Select(Function(r) CInt(r("ID"))).OrderBy(Function(i) i))
    End Sub

    <Fact>
    Public Sub Duplikate_SearchedByFormOfAddressOnly()
        ' The form of address shared by both new addresses is the master-data entry whose GLong is
        ' 'Firma'.
        Dim intFirma As Integer = CInt(basDataAccess.GetWert("select ID from T_MasterData where GLong = 'Firma'"))
        Dim strName As String = "Dup " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim intA As Integer = intEinfuegen("T_Adresse", "Name,Anre_ID,Inaktiv", strName & " A", intFirma, 0)
        Dim intB As Integer = intEinfuegen("T_Adresse", "Name,Anre_ID,Inaktiv", strName & " B", intFirma, 0)
        Dim frm As New frmDuplikateSuchen With {.MdiParent = frmParent}
        frm.Show()
        frm.chkName.Checked = False                  ' ticked when the form opens
        frm.chkAnrede.Checked = True
        ' strMeldungen returns the text of messages shown while the action runs. Empty means the
        ' search ran without complaint.
        Assert.Equal("", strMeldungen(Sub() frm.btnSuchen.PerformClick()))
        ' The names end in A and B but share Anre_ID, so both are found by form of address alone.
        Assert.Equal({intA, intB}, Zeilen(frm.grdKunde).Where(Function(r) r("Name").ToString().StartsWith(strName)).Select(Function(r) CInt(r("ID"))).OrderBy(Function(i) i))
    End Sub

    <Fact>
    Public Sub Dokument_NewOnAnAddressIsFoundBySearch()
        Dim strText As String = "Offer " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name,Inaktiv", "Doc Ltd", 0)
        Dim frmK As New frmKunde With {.MdiParent = frmParent, .intID = intAdre}
        frmK.Show()
        frmK.tabKunde.SelectedTab = frmK.pagDokument     ' a button on a hidden tab does not click
        frmK.btnDokuNeu.PerformClick()
        Dim frmD As frmDokument = Child(Of frmDokument)(frmParent)
        ' Only the path and a unique description are entered; the search later finds the document
        ' by that description.
        frmD.txtDokument.Text = "/tmp/" & strText & ".pdf"
        frmD.txtBeschreibung.Text = strText
        frmD.btnSpeichern.PerformClick()
        Dim frmS As New frmDokumentSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtBeschreibung.Text = strText
        frmS.btnSuchen.PerformClick()
        ' Exactly one document may match, and its Adre_ID must be the address it was created on.
        Assert.Equal(intAdre, CInt(Zeilen(frmS.grdDokument).Single()("Adre_ID")))
    End Sub

    <Fact>
    Public Sub Forecast_EditedFromTheCustomerIsSaved()
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name,Inaktiv", "Forecast Ltd", 0)
        Dim intFc As Integer = intEinfuegen("T_Forecast", "Adre_ID,Projekt,Umsatz,Prozent", intAdre, "Line 3", 1000, 50)
        Dim frmK As New frmKunde With {.MdiParent = frmParent, .intID = intAdre}
        frmK.Show()
        ' The offers tab is selected so that the button on it can be clicked.
        frmK.tabKunde.SelectedTab = frmK.pagAngebot
        frmK.btnAngeBearbeiten.PerformClick()
        Dim frmF As frmForecast = Child(Of frmForecast)(frmParent)
        Assert.Equal("Line 3", frmF.txtProjekt.Text)
        ' Dot groups thousands and comma marks decimals, so "2.500,50" is stored as 2500.5.
        frmF.txtUmsatz.Text = "2.500,50"
        frmF.txtZeitpunkt_d.Text = "15.06.2025"
        frmF.btnSpeichern.PerformClick()
        Assert.Equal(2500.5, CDbl(GetWert("select Umsatz from T_Forecast where ID=" & intFc)))
        Assert.Equal(#6/15/2025#, CDate(GetWert("select Zeitpunkt_d from T_Forecast where ID=" & intFc)))
    End Sub

    <Fact>
    Public Sub Stammdaten_EntryAddedToList10FromTheMenu()
        Dim strEintrag As String = "K10 " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The menu item opens frmStammdaten for list 10. An entry saved there ends up under the
        ' master type whose PrgType is 'Ke10'.
        frmParent.mnuStammKen10.PerformClick()
        Dim frm As frmStammdaten = Child(Of frmStammdaten)(frmParent)
        frm.btnNeu.PerformClick()
        Dim frmE As frmStammEingabe = Child(Of frmStammEingabe)(frmParent)
        frmE.txtEingabe.Text = strEintrag
        Assert.Equal("", strMeldungen(Sub() frmE.btnSpeichern.PerformClick()))
        Assert.Contains(Zeilen(frm.grdStamm), Function(r) r("Description") = strEintrag)
        Assert.Equal("Ke10", GetWert("select PrgType from T_MasterType, T_MasterData where T_MasterType.ID=Type_ID and GLong='" & strEintrag & "'"))
    End Sub

    <Fact>
    Public Sub Stammdaten_MasterTypeEditedKeepsSortAndZusatz()
        Dim strTyp As String = "MT " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Only txtEingabe changes below, so Sort '9' and Zusatz 'Z9' must come through the save
        ' unchanged.
        Dim intTyp As Integer = intEinfuegen("T_MasterType", "PrgType, GType, Sort, Zusatz", "MT4", strTyp, "9", "Z9")
        frmParent.mnuStammMaTy.PerformClick()
        Dim frm As frmStammdaten = Child(Of frmStammdaten)(frmParent)
        ' The new type's row is selected by its Type column before Bearbeiten opens it.
        frm.grdStamm.CurrentRowIndex = Zeilen(frm.grdStamm).ToList().FindIndex(Function(r) r("Type") = strTyp)
        frm.btnBearbeiten.PerformClick()
        Dim frmE As frmStammEingabe = Child(Of frmStammEingabe)(frmParent)
        frmE.txtEingabe.Text = strTyp & " neu"
        Assert.Equal("", strMeldungen(Sub() frmE.btnSpeichern.PerformClick()))
        ' The three columns are concatenated with '|' in the SQL so that a single comparison
        ' checks the new name, Sort and Zusatz.
        Assert.Equal(strTyp & " neu|9|Z9", GetWert("select GType || '|' || Sort || '|' || Zusatz from T_MasterType where ID=" & intTyp))
    End Sub

    <Fact>
    Public Sub UserGruppe_GrantedRightAndItsNewUserAreSaved()
        Dim strGruppe As String = "Group " & Guid.NewGuid.ToString("N").Substring(0, 8)
        frmParent.mnuStammUsGr.PerformClick()
        Child(Of frmStammdaten)(frmParent).btnNeu.PerformClick()
        Dim frmG As frmUserGruppe = Child(Of frmUserGruppe)(frmParent)
        frmG.txtName.Text = strGruppe
        frmG.grdRechte.CurrentRowIndex = 0
        ' Control.OnClick is protected, so it is invoked through reflection to raise the grid's
        ' Click. With row 0 current, this grants the first right in the list.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmG.grdRechte, {EventArgs.Empty})
        frmG.btnSpeichern.PerformClick()
        ' After saving, frmG.intID holds the new group's ID, and its granted right must be the
        ' first cell of row 0.
        Assert.Equal(CStr(frmG.grdRechte(0, 0)), GetWert("select Rech_ID from T_GruppenRechte where UsGr_ID=" & frmG.intID))

        frmParent.mnuStammUser.PerformClick()
        Child(Of frmStammdaten)(frmParent).btnNeu.PerformClick()
        Dim frmU As frmUser = Child(Of frmUser)(frmParent)
        ' The system name is the unique group name without spaces, so this run's user can be found
        ' by it.
        frmU.txtSysname.Text = strGruppe.Replace(" ", "")
        frmU.txtUserShort.Text = "GU"
        frmU.cboUsGr.SelectedValue = frmG.intID
        frmU.btnSpeichern.PerformClick()
        Assert.Equal(CStr(frmG.intID), GetWert("select UsGr_ID from T_User where SysName='" & frmU.txtSysname.Text & "'"))
        ' A second Save of the still open form updates the new user instead of adding another.
        frmU.txtUserLong.Text = "Zweimal Gespeichert"
        ' A second save on the same open form, after changing the long name.
        frmU.btnSpeichern.PerformClick()
        ' A count of 1 shows no second row was added; max(UserLong) shows the existing row took
        ' the new name.
        Assert.Equal("1|Zweimal Gespeichert", GetWert("select count(*) || '|' || max(UserLong) from T_User where SysName='" & frmU.txtSysname.Text & "'"))
    End Sub

    <Fact>
    Public Sub CurrencyAndIntrastatCountry_SavedFromTheirLists()
        ' "C" plus four hex characters gives a short currency code that differs per run.
        Dim strCur As String = "C" & Guid.NewGuid.ToString("N").Substring(0, 4)
        frmParent.mnuStammCurrency.PerformClick()
        Child(Of frmStammdaten)(frmParent).btnNeu.PerformClick()
        Dim frmC As frmCurrency = Child(Of frmCurrency)(frmParent)
        frmC.txtCurrency.Text = strCur
        frmC.txtExRate.Text = "1,25"
        frmC.btnSpeichern.PerformClick()
        ' "1,25" is stored as exchange rate 1.25.
        Assert.Equal(1.25, CDbl(GetWert("select ExRate from T_Currency where Currency='" & strCur & "'")))

        frmParent.mnuStammIntrastatCountry.PerformClick()
        Dim frmL As frmStammdaten = Child(Of frmStammdaten)(frmParent)
        frmL.btnNeu.PerformClick()
        Dim frmI As frmIntrastatLand = Child(Of frmIntrastatLand)(frmParent)
        frmI.txtCountry.Text = strCur & " land"
        frmI.txtLand.Text = strCur & " Land"
        frmI.txt2Code.Text = "XQ"
        frmI.btnSpeichern.PerformClick()
        ' The saved country is reopened from the list by its Country value, so its code must come
        ' back in a new edit form.
        frmL.grdStamm.CurrentRowIndex = Zeilen(frmL.grdStamm).ToList().FindIndex(Function(r) r("Country") = strCur & " land")
        frmL.btnBearbeiten.PerformClick()
        Assert.Equal("XQ", Child(Of frmIntrastatLand)(frmParent).txt2Code.Text)
    End Sub
End Class
