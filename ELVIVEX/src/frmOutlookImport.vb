' Imports Outlook contacts into the address tables by way of a form. On load, the two category
' combo boxes are filled and a tree of the Outlook contact folders is built through late-bound
' COM. When the user starts the import, each contact in the selected tree node's folder becomes
' one or two `T_Adresse` rows built as SQL text. Each new row's identity is read back so it can be
' linked to the chosen category in `T_Adre_Mast`. The start button is enabled only after both a
' category type and an entry are chosen.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmOutlookImport
    ''' <summary>
    ''' Type ID recorded at the last validation of `cboKenType`; it starts at 0, so the first
    ''' validation reloads `cboKenSel` unless the selected ID is 0.
    ''' </summary>
    Private intKenTypeAlt As Integer

    Private Sub frmOutlookImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lists the child types of the master type whose `PrgType` is 'Kenz', in `Sort` order;
        ' binding here makes the first row's ID the `SelectedValue` used by the next query.
        cboKenType.DataSource = GetDataSetC("Select T_MasterType.ID,T_MasterType.GType from T_MasterType where T_MasterType.Main_ID = (Select ID from T_MasterType where T_MasterType.PrgType='Kenz') order by T_MasterType.Sort").Tables(0)
        cboKenType.DisplayMember = "GType"
        cboKenType.ValueMember = "ID"
        ' Fills the entry list with master data sharing the `PrgType` of the type just selected,
        ' so the two lists match on first display.
        cboKenSel.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType=(Select PrgType from T_MasterType where ID = " & cboKenType.SelectedValue & ") order by T_MasterData.Glong").Tables(0)
        cboKenSel.DisplayMember = "GLong"
        cboKenSel.ValueMember = "ID"

        LoadTree()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from the first top-level Outlook folder down through its contact folders,
    ''' each node carrying its Outlook folder object for the import.
    ''' </summary>
    Sub LoadTree()
        Dim fldFolder As Object
        Dim ndeSelected As OutlookNode
        Dim oApp As Object
        Dim ns As Object
        oApp = CreateObject("Outlook.Application")
        ns = oApp.GetNamespace("MAPI")

        ' COM collections are 1-based, so index 1 is the first top-level folder (store).
        fldFolder = ns.Folders(1)
        trvOTL.Nodes.Clear()
        trvOTL.ImageList = ImageList
        trvOTL.ImageIndex = 0
        trvOTL.SelectedImageIndex = 0

        ndeSelected = New OutlookNode(fldFolder.name, fldFolder)

        'set the image index
        ndeSelected.ImageIndex = 0
        ndeSelected.SelectedImageIndex = 0
        trvOTL.Nodes.Add(ndeSelected)
        ' Recursion starts at the root; the root itself is added whatever its item type.
        AddSubFolder(ndeSelected)
    End Sub

    ''' <summary>
    ''' Adds each child folder whose default item type is contact (`DefaultItemType` 2) and descends
    ''' into it, so a contact folder below a non-contact folder is not reached.
    ''' </summary>
    Private Sub AddSubFolder(ByVal node As OutlookNode)
        Dim fldFolder As Object
        Dim fldSubFolder As Object
        Dim ndeNewFolder As OutlookNode
        
        If node.fldFolder.Folders.Count > 0 And Not node.fldFolder.Folders Is Nothing Then
            'look for Contact folder 
            For Each fldSubFolder In node.fldFolder.Folders
                If fldSubFolder.DefaultItemType = 2 Then
                    ' The label shows the item count, e.g. a folder "Kontakte" with 42 items
                    ' appears as "Kontakte(42)".
                    ndeNewFolder = New OutlookNode(fldSubFolder.name & "(" & fldSubFolder.items.count & ")", fldSubFolder)
                    node.Nodes.Add(ndeNewFolder)

                    'set the picture index
                    node.ImageIndex = 0
                    node.SelectedImageIndex = 0
                    AddSubFolder(ndeNewFolder)
                End If
            Next
        End If
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Returns either the bare keyword NULL or the birthday as a quoted literal, ready to be
    ''' appended between commas.
    ''' </summary>
    Private Function SqlBirthday(ByVal value As Object) As String
        ' Outlook reports 01.01.4501 when no birthday is set; that is stored as NULL.
        If Year(value) = 4501 Then Return "NULL"
        Return "'" & SqlText(value) & "'"
    End Function

    ''' <summary>
    ''' Runs the import for the selected folder, one contact at a time: a contact with a company
    ''' name yields a company row and possibly a person row under it, and any other contact yields a
    ''' single person row.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim fldFolder As Object
        ' Declare a variable to hold the Items collection.
        Dim colFolderContents As Object
        Dim Contact As Object
        Dim oApp As Object
        Dim ns As Object
        Dim intKen As Integer
        Dim strSQL As String

        ' Stops if no folder is selected, since the cast below needs a node.
        If trvOTL.SelectedNode Is Nothing = True Then
            MsgBox("Sie müssen erst einen Order auswählen")
            Exit Sub
        End If
        ' Rejects folders whose default item type is not contact, such as the root store node.
        If CType(trvOTL.SelectedNode, OutlookNode).fldFolder.DefaultItemType <> 2 Then
            MsgBox("Dieser Ordner enthält keine Kontakte")
            Exit Sub
        End If
        If MsgBox("Wollen Sie jetzt wirklich Ihre Adressen aus Outlook importieren?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        oApp = CreateObject("Outlook.Application")
        ns = oApp.GetNamespace("MAPI")
        Cursor.Current = Cursors.WaitCursor
        fldFolder = CType(trvOTL.SelectedNode, OutlookNode).fldFolder
        ' Set the colFolderContents variable to hold the Contact 
        ' folder's Items collection.
        colFolderContents = fldFolder.Items
        ' Sorting by `FullName` ascending (False means not descending) makes the inserts and
        ' progress label run alphabetically.
        colFolderContents.Sort("[FullName]", False)
        ' Loop through the folder contents.
        For Each Contact In colFolderContents
            ' Distribution lists are skipped, so only individual contacts are written.
            If TypeName(Contact) = "DistListItem" Then

            Else
                lblFortschritt.Text = Contact.Fullname
                lblFortschritt.Refresh()
                ' Company contact: the company row's salutation is always "Firma", and its
                ' personal fields are left NULL.
                If Contact.CompanyName <> "" Then
                    strSQL = "insert into T_Adresse (Anre_ID,Name,Main_ID, Name2,Vorname,Titel,GebTag_d,Mobiltelefon,EMail,Internet,InfoMail,Abteilung,Funktion,Strasse,Land,PLZ,Ort,Telefon,Telefon2,Fax) Values("
                    strSQL = strSQL & GetWert("Select T_MasterData.ID from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Glong='" & "Firma" & "'") & ","

                    ' `Name` holds at most 60 characters; `Department` and `JobTitle` below are
                    ' cut to 40.
                    strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.CompanyName, 60)) & "',"
                    strSQL = strSQL & "NULL,"
                    strSQL = strSQL & "NULL,"
                    strSQL = strSQL & "NULL,"
                    strSQL = strSQL & "NULL,"
                    strSQL = strSQL & "NULL,"
                    strSQL = strSQL & "'" & SqlText(Contact.MobileTelephoneNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.Email1Address) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessHomePage) & "',"
                    ' `InfoMail` is 1 or 0 from the checkbox, the same for every imported row.
                    strSQL = strSQL & IIf(chkFInfoMail.Checked = True, 1, 0) & ","
                    strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.Department, 40)) & "',"
                    strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.JobTitle, 40)) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressStreet) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressCountry) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressPostalCode) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressCity) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessTelephoneNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.Business2TelephoneNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessFaxNumber) & "')"
                    ExecuteSQL(strSQL, 30)
                    ' `@@IDENTITY` returns the last identity value generated in the session, here
                    ' the new company row's ID.
                    intKen = GetWert("SELECT @@IDENTITY")
                    ' With `chkEbene` unchecked the company row itself is linked to the chosen
                    ' category.
                    If chkEbene.Checked = False Then
                        ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(" & cboKenSel.SelectedValue & ", " & intKen & ")", 30)
                    End If

                    ' When the company name differs from the last name, a separate person row is
                    ' created beneath the company.
                    If Contact.CompanyName <> Contact.LastName Then
                        strSQL = "insert into T_Adresse (Anre_ID,Name,Main_ID, Name2,Vorname,Titel,GebTag_d,Mobiltelefon,EMail,Internet,InfoMail,Abteilung,Funktion,Strasse,Land,PLZ,Ort,Telefon,Telefon2,Fax) Values("
                        ' The salutation comes from `Title`: "Herr" or "Frau" map to themselves,
                        ' any other title to "Firma".
                        strSQL = strSQL & GetWert("Select T_MasterData.ID from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Glong='" & IIf(Contact.Title = "Herr", "Herr", IIf(Contact.Title = "Frau", "Frau", "Firma")) & "'") & ","
                        strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.LastName, 60)) & "',"
                        ' `intKen` still holds the company's ID here, so the person row points to
                        ' the company through `Main_ID`.
                        strSQL = strSQL & intKen & ","
                        strSQL = strSQL & "NULL,"
                        strSQL = strSQL & "'" & SqlText(Contact.FirstName) & "',"
                        ' `Titel` keeps the title only when it is not "Herr" or "Frau", which
                        ' already went into the salutation; e.g. "Dr." is stored, "Herr" becomes
                        ' an empty string.
                        strSQL = strSQL & "'" & SqlText(IIf(Contact.Title <> "Herr" And Contact.Title <> "Frau", Contact.Title, "")) & "',"
                        strSQL = strSQL & SqlBirthday(Contact.Birthday) & ","
                        strSQL = strSQL & "'" & SqlText(Contact.MobileTelephoneNumber) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.Email1Address) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessHomePage) & "',"
                        strSQL = strSQL & IIf(chkFInfoMail.Checked = True, 1, 0) & ","
                        strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.Department, 40)) & "',"
                        strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.JobTitle, 40)) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressStreet) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressCountry) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressPostalCode) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressCity) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessTelephoneNumber) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.Business2TelephoneNumber) & "',"
                        strSQL = strSQL & "'" & SqlText(Contact.BusinessFaxNumber) & "')"
                        ExecuteSQL(strSQL, 30)
                        ' Replaces the company ID with the person's ID, so the category link below
                        ' is made to the person row.
                        intKen = GetWert("SELECT @@IDENTITY")
                        ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(" & cboKenSel.SelectedValue & ", " & intKen & ")", 30)
                    ElseIf chkEbene.Checked = True Then
                        ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(" & cboKenSel.SelectedValue & ", " & intKen & ")", 30)
                    End If
                Else
                    strSQL = "insert into T_Adresse (Anre_ID,Name,Main_ID, Name2,Vorname,Titel,GebTag_d,Mobiltelefon,EMail,Internet,InfoMail,Abteilung,Funktion,Strasse,Land,PLZ,Ort,Telefon,Telefon2,Fax) Values("
                    ' For private contacts the salutation is chosen from `Gender`: 2 (male) gives
                    ' "Herr", 1 (female) gives "Frau", anything else "Firma".
                    strSQL = strSQL & GetWert("Select T_MasterData.ID from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Glong='" & IIf(Contact.Gender = 2, "Herr", IIf(Contact.Gender = 1, "Frau", "Firma")) & "'") & ","
                    strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.LastName, 60)) & "',"
                    strSQL = strSQL & "NULL,"
                    ' Characters past position 60 of the last name go into `Name2`, e.g. a
                    ' 75-character surname puts 60 in `Name` and 15 here; shorter names give an
                    ' empty string.
                    strSQL = strSQL & "'" & SqlText(Mid(Contact.LastName, 61)) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.FirstName) & "',"
                    strSQL = strSQL & "'" & SqlText(IIf(Contact.Title <> "Herr" And Contact.Title <> "Frau", Contact.Title, "")) & "',"
                    strSQL = strSQL & SqlBirthday(Contact.Birthday) & ","
                    strSQL = strSQL & "'" & SqlText(Contact.MobileTelephoneNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.Email1Address) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessHomePage) & "',"
                    strSQL = strSQL & IIf(chkFInfoMail.Checked = True, 1, 0) & ","
                    strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.Department, 40)) & "',"
                    strSQL = strSQL & "'" & SqlText(Microsoft.VisualBasic.Left(Contact.JobTitle, 40)) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressStreet) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressCountry) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressPostalCode) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessAddressCity) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessTelephoneNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.Business2TelephoneNumber) & "',"
                    strSQL = strSQL & "'" & SqlText(Contact.BusinessFaxNumber) & "')"
                    ExecuteSQL(strSQL, 30)
                    intKen = GetWert("SELECT @@IDENTITY")
                    ' Every private contact is linked to the chosen category, regardless of
                    ' `chkEbene`.
                    ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(" & cboKenSel.SelectedValue & ", " & intKen & ")", 30)
                End If
            End If
        Next Contact
        Cursor.Current = Cursors.Default
        lblFortschritt.Text = ""
        MsgBox("Import abgeschlossen")
    End Sub

    ''' <summary>
    ''' Reloads the entry list only when the type differs from the one recorded last time; it clears
    ''' the selection, so the start button stays disabled until an entry is picked.
    ''' </summary>
    Private Sub AfterKenTypeChange()
        If intKenTypeAlt <> cboKenType.SelectedValue Then


            cboKenSel.DataSource = GetDataSet("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType=(Select PrgType from T_MasterType where ID = " & cboKenType.SelectedValue & ") order by T_MasterData.Glong").Tables(0)
            cboKenSel.DisplayMember = "GLong"
            cboKenSel.ValueMember = "ID"
            cboKenSel.SelectedIndex = -1
            setButtonZuweisen()
        End If
        ' Records the current type so revalidating without a change keeps the user's entry
        ' selection.
        intKenTypeAlt = CInt(cboKenType.SelectedValue)
    End Sub

    Private Sub cboKenType_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboKenType.Validating
        AfterKenTypeChange()
    End Sub
    ''' <summary>
    ''' Enables the start button only when both combo boxes show text.
    ''' </summary>
    Private Sub setButtonZuweisen()
        If cboKenType.Text <> "" And cboKenSel.Text <> "" Then
            btnStart.Enabled = True
        Else
            btnStart.Enabled = False
        End If
    End Sub

    Private Sub cboKenSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKenSel.SelectedIndexChanged
        setButtonZuweisen()
    End Sub
End Class
