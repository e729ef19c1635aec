Imports ELVIVEX

''' <summary>
''' Machines, systems and price lists, parts, customs tariffs, list-price calculation,
''' warehouse stock and scrap, stock reports; each through the forms as the program opens them.
''' </summary>
Public Class JobsServiceTests
    Implements IDisposable
    ''' <summary>
    ''' Every form under test is shown as an MDI child of this container, and Child(Of T) looks up
    ''' forms opened by a click among its children. Dispose closes it, which in Windows Forms also
    ''' closes any children a test left open.
    ''' </summary>
    Private ReadOnly frmParent As Form

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test opens the database and gets its own
    ''' container before any form is shown.
    ''' </summary>
    Public Sub New()
        OpenDB()
        frmParent = New Form With {.IsMdiContainer = True}
        frmParent.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frmParent.Close()
    End Sub

    ''' <summary>
    ''' Works only for a DataGrid bound to a DataSet and reads that DataSet's first table; any other
    ''' binding fails the cast. The rows are copied into a list so tests can use Single, Count and
    ''' FindIndex on them.
    ''' </summary>
    Private Shared Function Zeilen(ByVal grd As DataGrid) As List(Of DataRow)
        Return CType(grd.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)().ToList()
    End Function

    Private Shared Sub Zeige(ByVal ctl As Control)   ' a button on a hidden tab does not click
        ' Walks from the control up to the form and selects every tab page on the way in its
        ' TabControl. A button on a tab nested inside another tab is then visible at both levels.
        ' The loop ends when Parent is Nothing.
        While ctl IsNot Nothing
            If TypeOf ctl Is TabPage Then CType(ctl.Parent, TabControl).SelectedTab = CType(ctl, TabPage)
            ctl = ctl.Parent
        End While
    End Sub

    ''' <summary>
    ''' Creates a machine, records a status change and adds two system parts. It then checks that an
    ''' empty part field can be left and cancelled, and reopens the machine through the search to
    ''' see that country and status were stored.
    ''' </summary>
    <Fact>
    Public Sub Maschine_NeuMitStatusUndWiederGeoeffnet()
        ' The address is inserted directly and its ID is assigned to intAdreID below, so the
        ' address picker is never opened.
        Dim intAdre As Integer = intEinfuegen("T_Adresse", "Name, Ort", "Standort GmbH", "Bonn")
        Dim frmS As New frmMaschineSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.btnNeu.PerformClick()
        Dim frm As frmMaschine = Child(Of frmMaschine)(frmParent)
        frm.txtMachine_n.Text = "M-4719"
        ' FindStringExact returns -1 when the text is missing, which would leave no country
        ' selected.
        frm.cboLand.SelectedIndex = frm.cboLand.FindStringExact("Germany")      ' the seeded home country
        ' The rate is typed with a decimal comma, the same separator the report assertions in this
        ' file expect in formatted numbers.
        frm.txtTax.Text = "0,19"
        frm.intAdreID = intAdre
        Assert.Equal("", strMeldungen(Sub() frm.btnSpeichern.PerformClick()))
        ' The handler for the status dialog is set up before the click that opens it; it fills in
        ' the order number and saves.
        OnDialog(Of frmMachineStatus)(Sub(d)
                                          d.txtOrder_n.Text = "W-19"
                                          d.btnSpeichern.PerformClick()
                                      End Sub)
        Zeige(frm.btnChangeStatus)
        frm.btnChangeStatus.PerformClick()
        ' One status change gives exactly one row in the up/down history; that row's order number
        ' is checked in the table below.
        Assert.Single(Zeilen(frm.grdUpDown))
        Assert.Equal("W-19", basDataAccess.GetWert("select Order_n from T_Machine_UpDown where Mach_ID=" & frm.intID))

        ' System parts typed by number; a part of another level leaves the machine's level-1 part alone.
        ExecuteMitParametern("insert into T_MasterData (Type_ID, GShort, GLong, Aktiv) select ID, ?, ?, 1 from T_MasterType where PrgType = ?", "2", "Level 2", "SysL")
        ' Each part is inserted, picked by number in a new system form, and given the level taken
        ' from its last character: Right("SC-1", 1) gives "1" and Right("SC-2", 1) gives "2".
        For Each strTeil As String In {"SC-1", "SC-2"}
            intEinfuegen("T_Part", "Part_n, ItemDesc", strTeil, "Steuerung " & strTeil)
            Zeige(frm.btnSysNew)
            frm.btnSysNew.PerformClick()
            Dim frmSys As frmSystemConfig = Child(Of frmSystemConfig)(frmParent)
            frmSys.txtPart_n.Text = strTeil
            ' Setting Text raises no Validating event, so the protected OnValidating is invoked by
            ' reflection. This runs the form's part lookup as leaving the field would.
            GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmSys.txtPart_n, {New ComponentModel.CancelEventArgs})
            frmSys.cboLevel.SelectedValue = Right(strTeil, 1)
            ' DialogResult.Yes is the answer handed to strMeldungen for the save; the assertion
            ' still expects no message text.
            Assert.Equal("", strMeldungen(Sub() frmSys.btnSpeichern.PerformClick(), DialogResult.Yes))
            ' Closing each system form keeps a single frmSystemConfig among the children for the
            ' next lookup.
            frmSys.Close()
        Next
        ' From an empty part field the part search and Cancel can be reached.
        frm.btnSysNew.PerformClick()
        Dim frmLeer As frmSystemConfig = Child(Of frmSystemConfig)(frmParent)
        ' Focus moves from the empty part field to the part search button and on to Cancel, so
        ' leaving the field empty is exercised before the click.
        frmLeer.txtPart_n.Focus()
        Dim strMeldung As String = strMeldungen(Sub()
                                                    frmLeer.btnItem.Focus()
                                                    frmLeer.btnAbbrechen.Focus()
                                                    frmLeer.btnAbbrechen.PerformClick()
                                                End Sub)
        If Not frmLeer.IsDisposed Then frmLeer.txtPart_n.Text = "SC-1"       ' a dialog left open would ask again when the run ends
        Assert.Equal("", strMeldung)
        Assert.True(frmLeer.IsDisposed)
        ' Each row becomes its part number and level joined by a space, so both parts must keep
        ' the level they were saved with.
        Assert.Equal({"SC-1 1", "SC-2 2"}, Zeilen(frm.grdSysConf).Select(Function(r) r("Part_n") & " " & r("Level")))
        frm.Close()
        ' The closed machine is found again by number and opened through the search form, so the
        ' next checks read stored values rather than the old form's fields.
        frmS.txtMachine_n.Text = "M-4719"
        frmS.btnSuchen.PerformClick()
        frmS.btnBearbeiten.PerformClick()
        Dim frm2 As frmMaschine = Child(Of frmMaschine)(frmParent)
        Assert.Equal("Germany", frm2.cboLand.Text)
        Assert.Equal("running", CStr(Zeilen(frm2.grdUpDown)(0)("SysStatus")))
    End Sub

    ''' <summary>
    ''' A system gets one price-list line for part SP-20 through the dialog, then its printed
    ''' spare-parts list is checked field by field.
    ''' </summary>
    <Fact>
    Public Sub System_MitPreislisteGedruckt()
        ' List price 12.5 and Consumable 0 reappear in the report line below, where 12.5 is
        ' formatted as 12,5000.
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, Listprice, Consumable", "SP-20", "Filter", 12.5, 0)
        Dim frmS As New frmSystemSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.btnNeu.PerformClick()
        Dim frm As frmSystem = Child(Of frmSystem)(frmParent)
        frm.txtSystem.Text = "SYS-20"
        OnDialog(Of frmSystemPriceList)(Sub(d)
                                            ' intPartID is set directly next to the number, so the
                                            ' dialog's part search is not used.
                                            d.intPartID = intPart
                                            d.txtPart_n.Text = "SP-20"
                                            d.txtQtySug.Text = "3"
                                            d.btnSpeichern.PerformClick()
                                        End Sub)
        frm.btnNeu.PerformClick()
        Assert.Equal("SP-20", CStr(Zeilen(frm.grdListe).Single()("Part_n")))
        ' The messages raised by printing are not checked; only the report text that strBericht
        ' returns for SparePartsList is.
        strMeldungen(Sub() frm.btnPrint.PerformClick())
        Assert.Contains("System=SYS-20; GLong=Parts; Part_n=SP-20; ItemDesc=Filter; Consumable=0; Listprice=12,5000; QtySug=3", strBericht("SparePartsList"))
    End Sub

    ''' <summary>
    ''' Searches parts with stock summed over warehouse rows, then filters by loaner text. It also
    ''' recalculates the average cost from receipts and saves a changed description.
    ''' </summary>
    <Fact>
    Public Sub Teil_GefundenMitBestandGeoeffnetUndGespeichert()
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, Vend_ID", "PT-21", "Pumpe", 1)
        ' Two rows for the same part and warehouse, 4 and 3, which the search must add up to 7.
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Qty", intPart, 1, 4)
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Qty", intPart, 1, 3)
        ' A second part whose number also starts with PT-21 but has no stock row, so the search
        ' lists it with 0 on stock.
        intEinfuegen("T_Part", "Part_n, ItemDesc, Vend_ID", "PT-21-OHNE", "ohne Bestand", 1)
        Dim intRec As Integer = intEinfuegen("T_Rec", "Rec_d, ExRate", Today, 1)
        intEinfuegen("T_Rec_Det", "Rec_ID, Part_n, Qty, Cost", intRec, "PT-21", 3, 100)     ' 3 of the 7 on stock received
        Dim frmS As New frmPartSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtPart_n.Text = "PT-21"
        Assert.Equal("", strMeldungen(Sub() frmS.btnSuchen.PerformClick()))
        ' The expected order is the stocked part first, then the part without stock.
        Assert.Equal({"7", "0"}, Zeilen(frmS.grdListe).Select(Function(r) CStr(r("OnStock"))))
        ' Loaners matching the detail text filter the parts without multiplying their stock.
        intEinfuegen("T_Warehouse_Loan", "Loan_n, Part_ID, DescDetail", "PL-21A", intPart, "Kratzer links")
        ' Both loaners of the same part match "Kratzer". If stock were summed once per matching
        ' loaner, it would show 14 instead of 7.
        intEinfuegen("T_Warehouse_Loan", "Loan_n, Part_ID, DescDetail", "PL-21B", intPart, "Kratzer rechts")
        frmS.txtDescDetail.Text = "Kratzer"
        Assert.Equal("", strMeldungen(Sub() frmS.btnSuchen.PerformClick()))
        Assert.Equal({"7"}, Zeilen(frmS.grdListe).Select(Function(r) CStr(r("OnStock"))))
        ' Opens the part in the first grid row, here the only one.
        frmS.btnBearbeiten.PerformClick()
        Dim frm As frmPart = Child(Of frmPart)(frmParent)
        Zeige(frm.btnRecalcAve)
        frm.btnRecalcAve.PerformClick()
        ' 3 received pieces at 100 give 300 / 3 = 100; dividing by the 7 on stock would give about
        ' 42.86.
        Assert.Equal(100.0, CDbl(frm.txtAveCost.Text))          ' the average over the received pieces only
        frm.txtItemDesc.Text = "Pumpe neu"
        Zeige(frm.btnSpeichern)
        Assert.Equal("", strMeldungen(Sub() frm.btnSpeichern.PerformClick()))
        Assert.Equal("Pumpe neu", basDataAccess.GetWert("select ItemDesc from T_Part where ID=" & intPart))
    End Sub

    ''' <summary>
    ''' Adds a customs tariff through the dialog that the search form's New button opens, then finds
    ''' it in the refreshed list.
    ''' </summary>
    <Fact>
    Public Sub Zolltarif_NeuInDerListe()
        Dim frmS As New frmCustomTarifSuchen With {.MdiParent = frmParent}
        frmS.Show()
        OnDialog(Of frmCustomsTarif)(Sub(d)
                                         d.txtCusttarif_n.Text = "90278017"
                                         d.txtDescDE.Text = "Messgeräte"
                                         d.btnSpeichern.PerformClick()
                                     End Sub)
        frmS.btnNeu.PerformClick()
        ' And, unlike AndAlso, evaluates both comparisons; the row must match on both number and
        ' German description.
        Assert.Contains(Zeilen(frmS.grdListe), Function(r) CStr(r("Custtarif_n")) = "90278017" And CStr(r("DescDE")) = "Messgeräte")
    End Sub

    ''' <summary>
    ''' Sets the factor of one cost range, applies it to a part by its cost, then derives the part's
    ''' repair price with that factor.
    ''' </summary>
    <Fact>
    Public Sub Preiskalkulation_FaktorDesBereichsUndReparaturpreis()
        ' Cost 200 and repair cost 100 in foreign currency, with factor 1 to start from.
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, CostFC, RepairCostFC, Factor, ListP_c", "PK-23", "Kalkteil", 200, 100, 1, 1)
        intEinfuegen("T_Warehouse_Part", "Part_ID, Qty", intPart, 1)
        Dim frm As New frmPartsPreisKalk With {.MdiParent = frmParent}
        frm.Show()
        frm.btnFactor.PerformClick()
        Dim frmF As frmStammdaten = Child(Of frmStammdaten)(frmParent)
        ' Six seeded factor ranges are expected; index 1 selects the second of them.
        Assert.Equal(6, Zeilen(frmF.grdStamm).Count)
        frmF.grdStamm.CurrentRowIndex = 1                       ' 100 - 499,99
        frmF.btnBearbeiten.PerformClick()
        Dim frmK As frmPartsPreisKalkFaktor = Child(Of frmPartsPreisKalkFaktor)(frmParent)
        frmK.txtFactor.Text = "1,8"
        frmK.btnSpeichern.PerformClick()
        frm.Alle.PerformClick()
        ' FindIndex returns -1 if the part is missing from the list.
        frm.grdListe.CurrentRowIndex = Zeilen(frm.grdListe).FindIndex(Function(r) r("ID") = intPart)
        ' Yes answers the question the factor button asks; its text is not checked.
        strMeldungen(Sub() frm.btnSetFaktor.PerformClick(), DialogResult.Yes)
        Assert.Equal(1.8, CDbl(basDataAccess.GetWert("select Factor from T_Part where ID=" & intPart)))   ' 80 % of 200 lies in range 2
        Dim frmL As New frmLoanerPreisKalk With {.MdiParent = frmParent}
        frmL.Show()
        frmL.Alle.PerformClick()                                 ' repair prices are the default
        frmL.grdListe.CurrentRowIndex = Zeilen(frmL.grdListe).FindIndex(Function(r) r("ID") = intPart)
        OnDialog(Of frmLoanerPreisKalkChange)(Sub(d)
                                                  d.btnUebernehmen.PerformClick()
                                                  ' Uebernehmen is clicked before Save, so the
                                                  ' calculated price is taken over and then stored.
                                                  d.btnSpeichern.PerformClick()
                                              End Sub)
        frmL.btnChange.PerformClick()
        Assert.Equal(181, CDbl(basDataAccess.GetWert("select RepairPrice from T_Part where ID=" & intPart)))   ' 100 * 1,8 + 1
    End Sub

    ''' <summary>
    ''' Scraps stock twice from one open dialog. It checks the stock left and the scrap rows, and
    ''' that reopening the stock row keeps its warehouse.
    ''' </summary>
    <Fact>
    Public Sub Lager_VerschrottetUndWiederGeoeffnet()
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc", "WH-24", "Lagerteil")
        ' Ten pieces in warehouse 1, bin A-1; the row ID is kept to read Wrhs_ID back at the end.
        Dim intWP As Integer = intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Qty, Bin", intPart, 1, 10, "A-1")
        Dim frmS As New frmWarehouseSuchen With {.MdiParent = frmParent}
        frmS.Show()
        frmS.txtPart_n.Text = "WH-24"
        frmS.btnSuchen.PerformClick()
        frmS.btnScrap.PerformClick()
        Dim frm As frmWarehouseScrap = Child(Of frmWarehouseScrap)(frmParent)
        frm.txtScrap.Text = "3"
        frm.btnSpeichern.PerformClick()
        ' 10 - 3 = 7 are left, and the search grid shows this without a new search.
        Assert.Equal(7, CInt(Zeilen(frmS.grdDokument).Single()("Qty")))
        ' The || operator joins quantity, bin and warehouse name in SQL, so one value checks all
        ' three; warehouse 1 is stored by its name, Main.
        Assert.Equal("3 A-1 Main", basDataAccess.GetWert("select Qty || ' ' || Bin || ' ' || Warehs from T_Warehouse_Scrap where Part_n='WH-24'"))
        ' The dialog stays open after a save: a second entry starts from the stock left by the first.
        frm.txtScrap.Text = "2"
        frm.btnSpeichern.PerformClick()
        ' 7 - 2 = 5 are left, and the two scrap rows add up to 3 + 2 = 5.
        Assert.Equal(5, CInt(Zeilen(frmS.grdDokument).Single()("Qty")))
        Assert.Equal("5", basDataAccess.GetWert("select sum(Qty) from T_Warehouse_Scrap where Part_n='WH-24'"))
        frmS.btnBearbeiten.PerformClick()
        Dim frmP As frmWarehousePart = Child(Of frmWarehousePart)(frmParent)
        Assert.Equal("Main", frmP.cboWarehouse.Text)
        frmP.btnSpeichern.PerformClick()
        ' Saving the reopened stock row must keep warehouse 1.
        Assert.Equal("1", basDataAccess.GetWert("select Wrhs_ID from T_Warehouse_Part where ID=" & intWP))
    End Sub

    ''' <summary>
    ''' After the list is cleared, printing finds nothing and shows the message instead of printing.
    ''' </summary>
    <Fact>
    Public Sub Zaehlliste_NachLeerenOhneLagerGedruckt()
        Dim frm As New frmCountList With {.MdiParent = frmParent}
        frm.Show()
        frm.btnClear.PerformClick()
        Assert.Equal("Keine Suchergebnisse!", strMeldungen(Sub() frm.btnPrint.PerformClick()))
    End Sub

    ''' <summary>
    ''' The scrap journal's default search must show today's row and leave out an older one. The
    ''' inventory list for Main then prints the part with its bin and last standard cost.
    ''' </summary>
    <Fact>
    Public Sub Lagerberichte_SchrottjournalImZeitraumUndInventurliste()
        Dim intPart As Integer = intEinfuegen("T_Part", "Part_n, ItemDesc, LastStdCost, AveCost", "IV-25", "Inventurteil", 2, 3)
        intEinfuegen("T_Warehouse_Part", "Part_ID, Wrhs_ID, Qty, Bin", intPart, 1, 5, "B-2")
        intEinfuegen("T_Warehouse_Scrap", "Part_n, ItemDesc, Qty, Datum", "IV-25", "heute", 1, Today)
        ' Dated one day earlier than a year ago, and expected to be left out by the journal
        ' search.
        intEinfuegen("T_Warehouse_Scrap", "Part_n, ItemDesc, Qty, Datum", "IV-25", "vor einem Jahr", 1, Today.AddYears(-1).AddDays(-1))
        Dim frmJ As New frmScrapJournal With {.MdiParent = frmParent}
        frmJ.Show()
        frmJ.btnSuchen.PerformClick()
        ' Only rows of IV-25 are compared, since the journal can hold rows this test did not
        ' insert.
        Assert.Equal({"heute"}, Zeilen(frmJ.grdListe).Where(Function(r) CStr(r("Part_n")) = "IV-25").Select(Function(r) CStr(r("ItemDesc"))))
        Dim frmI As New frmInventoryList With {.MdiParent = frmParent}
        frmI.Show()
        frmI.cboWarehouse.Text = "Main"
        Assert.Equal("", strMeldungen(Sub() frmI.btnPrint.PerformClick()))
        ' LastStdCost 2 is in the expected text; AveCost 3 is not.
        Assert.Contains("Warehouse=Main; Part_n=IV-25; Qty=5; ItemDesc=Inventurteil; Bin=B-2; LastStdCost=2", strBericht("PHIInventurListe"))
    End Sub
End Class
