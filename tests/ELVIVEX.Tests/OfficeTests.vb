Imports ELVIVEX

Public Class OfficeTests
    ' Picks a new tag of type Ken1 as the user does: the type, leaving its field (Validating loads its tags), the tag.
    Private Shared Sub KennzeichenWaehlen(ByVal cboKenType As ComboBox, ByVal cboKenSel As ComboBox)
        ' A fresh random tag keeps this run's master data apart from earlier runs, so
        ' FindStringExact meets exactly one entry.
        Dim strTag As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 10)
        ' The two ? placeholders are filled in order, both with strTag, and the select supplies
        ' the ID of the Ken1 type.
        ExecuteMitParametern("insert into T_MasterData (Type_ID, GLong, GShort) select ID, ?, ? from T_MasterType where PrgType = 'Ken1'", strTag, strTag)
        cboKenType.SelectedValue = CInt(basDataAccess.GetWert("select ID from T_MasterType where PrgType = 'Ken1'"))
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cboKenType, {New ComponentModel.CancelEventArgs})
        ' FindStringExact returns -1 when the tag was not loaded, which leaves no tag chosen.
        cboKenSel.SelectedIndex = cboKenSel.FindStringExact(strTag)
    End Sub

    ' Name and PLZ of the addresses in strOrt, e.g. "Alpha GmbH 01067|Beta AG 80331".
    Private Shared Function strAdressen(ByVal strOrt As String) As String
        Dim tbl As DataTable = basDataAccess.GetDataSet("select Name, Vorname, PLZ from T_Adresse where Ort = '" & strOrt & "' order by Name").Tables(0)
        ' In VB, & treats DBNull as an empty string, and Trim drops the space left by an empty
        ' Vorname: "", "Alpha GmbH" and "01067" give "Alpha GmbH 01067".
        Return String.Join("|", tbl.Rows.Cast(Of DataRow).Select(Function(r) Trim(r("Vorname") & " " & r("Name") & " " & r("PLZ"))))
    End Function

    ' The opener runs in its own process: waits up to 5 s for its record to name strText.
    Private Shared Function blnProtokolliert(ByVal strDatei As String, ByVal strText As String) As Boolean
        Dim strPfad As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, strDatei)
        For i As Integer = 1 To 50
            ' A missing file counts as not written yet rather than as a failure, until the last of
            ' the 50 tries.
            If IO.File.Exists(strPfad) AndAlso IO.File.ReadAllText(strPfad).Contains(strText) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub ImportExcel_ReadsAddressListIntoTAdresse()
        OpenDB()
        ' The random Ort names the workbook and also marks the imported rows, so strAdressen sees
        ' only this run's addresses.
        Dim strOrt As String = "X" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim strDatei As String = IO.Path.Combine(IO.Path.GetTempPath(), strOrt & ".xlsx")
        ' MiniExcel writes the dictionary keys as the header row in the order Firma, PLZ, Ort,
        ' which is the order the form offers as "00 Firma", "01 PLZ" and "02 Ort". The PLZ values
        ' are strings, so "01067" keeps its leading zero.
        MiniExcelLibs.MiniExcel.SaveAs(strDatei, {New Dictionary(Of String, Object) From {{"Firma", "Alpha GmbH"}, {"PLZ", "01067"}, {"Ort", strOrt}},
                                                  New Dictionary(Of String, Object) From {{"Firma", "Beta AG"}, {"PLZ", "80331"}, {"Ort", strOrt}}})
        Dim frm As New frmImportExcel With {.strFile = strDatei}
        frm.Show()
        frm.cboFName.SelectedItem = "00 Firma"
        frm.cboFPLZ.SelectedItem = "01 PLZ"
        frm.cboFOrt.SelectedItem = "02 Ort"
        KennzeichenWaehlen(frm.cboKenType, frm.cboKenSel)
        strMeldungen(Sub() frm.btnStart.PerformClick(), DialogResult.Yes)
        frm.Close()
        ' Alpha comes before Beta by Name, and "01067" must come back with its leading zero.
        Assert.Equal("Alpha GmbH 01067|Beta AG 80331", strAdressen(strOrt))
    End Sub

    <Fact>
    Public Sub KundeSuchen_ExcelExport_WritesListedRowsKeepingLeadingZeros()
        OpenDB()
        Dim strOrt As String = "X" & Guid.NewGuid.ToString("N").Substring(0, 10)
        For Each strWerte() As String In {New String() {"Gamma KG", "01099"}, New String() {"Delta OHG", "80333"}}
            ' The parameters go in by position as Name, PLZ and Ort, with the Anre_ID of the
            ' master data row 'Firma' and Inaktiv 0.
            ExecuteMitParametern("insert into T_Adresse (Anre_ID, Name, PLZ, Ort, Inaktiv) select ID, ?, ?, ?, 0 from T_MasterData where GLong = 'Firma'", strWerte(0), strWerte(1), strOrt)
        Next
        Dim frm As New frmKundeSuchen
        frm.Show()
        frm.txtOrt.Text = strOrt
        frm.btnXLExp.PerformClick()
        frm.Close()
        ' The most recently written Mappe_*.xlsx in the base directory is taken as this export;
        ' Last throws if there is none.
        Dim strMappe As String = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "Mappe_*.xlsx").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
        Dim colZeilen As List(Of String) = MiniExcelLibs.MiniExcel.Query(strMappe, useHeaderRow:=True).Cast(Of IDictionary(Of String, Object)).Select(Function(z) CStr(z("Name") & " " & z("PLZ") & " " & z("Ort"))).ToList()
        ' Delta is listed before Gamma, the reverse of the insert order, and 01099 keeps its
        ' leading zero in the sheet.
        Assert.Equal({"Delta OHG 80333 " & strOrt, "Gamma KG 01099 " & strOrt}, colZeilen)
    End Sub

    <Fact>
    Public Sub OutlookImport_ReadsContactsOfTheSettingsFile()
        OpenDB()
        Dim strOrt As String = "X" & Guid.NewGuid.ToString("N").Substring(0, 10)
        ' The file is written before the form is shown; the test then selects Nodes(0).Nodes(0) as
        ' the source to import.
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Kontakte.csv"),
                             "FirstName;LastName;Gender;Birthday;BusinessAddressPostalCode;BusinessAddressCity" & vbLf &
                             "Zora;Zeller;1;1980-05-17;01067;" & strOrt & vbLf & "Adam;Adler;2;1975-01-02;80331;" & strOrt & vbLf)
        Dim frm As New frmOutlookImport
        frm.Show()
        frm.trvOTL.SelectedNode = frm.trvOTL.Nodes(0).Nodes(0)
        KennzeichenWaehlen(frm.cboKenType, frm.cboKenSel)
        strMeldungen(Sub() frm.btnStart.PerformClick(), DialogResult.Yes)
        frm.Close()
        ' Adler comes before Zeller because strAdressen orders by Name, the reverse of the file's
        ' order; the first name showing first confirms that FirstName and LastName landed in the
        ' right columns.
        Assert.Equal("Adam Adler 80331|Zora Zeller 01067", strAdressen(strOrt))
    End Sub

    <Fact>
    Public Sub DialNumber_RecordsTheParsedNumber()
        OpenDB()
        ' A random six-digit number after "030/" keeps the search from matching a line left in
        ' Tapi.log by an earlier run.
        Dim strNummer As String = "030/" & New Random().Next(100000, 999999)
        Assert.True(basTAPI.blnDialNumber(strNummer))
        ' The tabs on both sides make the number match a whole field of the log line and not part
        ' of a longer number.
        Assert.True(blnProtokolliert("Tapi.log", vbTab & basTAPI.strParseNumber(strNummer) & vbTab))
        ' For example, "030/123456" and "123456" must parse to the same number.
        Assert.Equal(basTAPI.strParseNumber(strNummer), basTAPI.strParseNumber(strNummer.Substring(4)))    ' without the local area code
    End Sub

    <Fact>
    Public Sub StartDok_OpensTheDocumentThroughTheOpener()
        Dim strDatei As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".pdf")
        ' Only the "%PDF-1.4" header is written, so the file exists and carries the .pdf
        ' extension.
        IO.File.WriteAllText(strDatei, "%PDF-1.4")
        Assert.True(basGlobaleFunktionen.StartDok(strDatei))
        Assert.True(blnProtokolliert("Opened.log", strDatei))
    End Sub
End Class
