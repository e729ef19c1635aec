Partial Public Class frmKunde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ID of the address shown. 0 means it is not yet in T_Adresse: SaveData inserts it and sets
    ''' this field, and blnGespeichert, btnAddKenz_Click and btnBrief_Click check it before any work
    ''' that needs a stored address.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Main_ID of the company this address belongs to, 0 for none. A caller sets it for a new
    ''' contact person (btnAspaNeu_Click passes its own intID). For an existing address, Load
    ''' overwrites it from the database. SaveData's insert writes 0 as NULL through NULLIF(?,0).
    ''' </summary>
    Public intMainID As Integer
    ''' <summary>
    ''' Form this one was opened from, or Nothing. On closing, its LoadGrid method is called if it
    ''' has one.
    ''' </summary>
    Public frmListe As Form
    Dim blnDirty As Boolean
    ''' <summary>
    ''' Set by btnEmail_KeyDown when Shift is held while the button has focus, so a keyboard press
    ''' also picks the Outlook path. btnEmail_Click resets it.
    ''' </summary>
    Dim blnShift As Boolean
    ''' <summary>
    ''' True only while Load runs. The Enter/Activated and chkKummuliert handlers test it, so they
    ''' do not run FillGrids while Load is still filling the form.
    ''' </summary>
    Dim blnInit As Boolean
    ''' <summary>
    ''' Result of the KundRW right. While False, SaveData returns False without a message, which
    ''' also silently stops the handlers that save first (criteria, letter, e-mail).
    ''' </summary>
    Private blnSaveErlaubt As Boolean

    Public cboCombo As ComboBox

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Assigning a different control to any WithEvents field moves its Handles bindings to the new
    ''' instance, and assigning Nothing detaches them. Friend access lets any code in the same
    ''' assembly reach these controls directly, not just this form.
    ''' </summary>
    Friend WithEvents pagSync As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The Kenz buttons end in the digit of their list. btnAddKenz_Click and btnDelKenz_Click read
    ''' that last character to pick the criteria type and the lstKen control, so a renamed button
    ''' must keep the digit at the end.
    ''' </summary>
    Friend WithEvents btnAddKenz6 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz6 As System.Windows.Forms.Button
    Friend WithEvents lblKen6 As System.Windows.Forms.Label
    Friend WithEvents lstKen6 As System.Windows.Forms.ListBox
    Friend WithEvents pagSamp As System.Windows.Forms.TabPage
    Friend WithEvents btnEditSamples As System.Windows.Forms.Button
    Friend WithEvents grdSamples As BriteVan.clsDatagrid
    Friend WithEvents chkXRechnung As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the other lists, FillGrids fills this grid with FillGrid directly, not through
    ''' FillListe, so its first column (the ID) stays visible.
    ''' </summary>
    Friend WithEvents grdLog As BriteVan.clsDatagrid

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the controls. Until it does,
    ''' every WithEvents field below is Nothing, and their Handles event bindings are not attached
    ''' yet.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' This replaces the Form's Dispose(Boolean). Dispose() and Close on a non-modal form call it
    ''' with True, and the finalizer calls it with False.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Other managed objects may only be released when disposing is True. During finalization
        ' they may already have been finalized, so touching them there could throw.
        If disposing Then
            ' The components container is Nothing when the form holds no container-tracked
            ' components, so calling Dispose on it unchecked would throw a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on every path, including finalization, so the Form still releases its
        ' window handle and child controls. It comes last so that components are released while
        ' the form is still intact.
        MyBase.Dispose(disposing)
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These designer fields are assigned in InitializeComponent. Renaming one here without
    ''' changing its uses and Handles clauses breaks the build.
    ''' </summary>
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    ''' <summary>
    ''' Enabled only when the address has a company above it (intMainID not 0).
    ''' </summary>
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents grpStammdaten As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddKenz5 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz5 As System.Windows.Forms.Button
    Friend WithEvents btnAddKenz4 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz4 As System.Windows.Forms.Button
    Friend WithEvents btnAddKenz3 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz3 As System.Windows.Forms.Button
    Friend WithEvents btnAddKenz1 As System.Windows.Forms.Button
    Friend WithEvents btnDelKenz1 As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' intID 0 is a new address; intMainID is the company above it (0: none). Combos first, then
    ''' the record, the criteria lists and the grids.
    ''' </summary>
    Private Sub frmKunde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays True until the end of Load, through FillKenz and FillGrids.
        blnInit = True
        FillCbos()
        ' For a new address no record is read, and intMainID keeps the value the caller set.
        If intID <> 0 Then
            ' The form field is txtGebDat_d, the column GebTag_d.
            FillForm("SELECT T_Adresse.*,GebTag_d as GebDat_d FROM T_Adresse where ID = " & intID, Me)
            ' Main_ID is read again so that SetBenutzerrechte can enable the company buttons from
            ' the stored value.
            intMainID = mvn(GetWert("Select Main_ID from T_Adresse where ID = " & intID))
        End If
        ' With intID 0 the criteria and grid queries filter on Adre_ID 0 (or IN (0)).
        FillKenz()
        FillGrids()
        ' Runs after intMainID is final, because the enabling of btnMoveUp and btnKopAdre depends
        ' on it.
        SetBenutzerrechte()
        blnInit = False
    End Sub

    Private Sub SetBenutzerrechte()
        ' Only gates saving. The other buttons stay usable, but the paths through SaveData stop.
        blnSaveErlaubt = blnGetRecht("KundRW")
        btnSpeichern.Enabled = blnSaveErlaubt
        ' Moving up and copying the company's address both need a parent row.
        btnMoveUp.Enabled = intMainID <> 0
        btnKopAdre.Enabled = intMainID <> 0
    End Sub

    Sub FillCbos()
        ' Only active salutation entries are listed; SaveData stores the selected ID, and 0
        ' (nothing selected) becomes NULL.
        cboAnre.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Aktiv = 1 ").Tables(0)
        cboAnre.DisplayMember = "GLong"
        cboAnre.ValueMember = "ID"
        ' T_Adresse.Land holds the country's name, so the name is also the value.
        cboLand.DataSource = GetDataSetC("Select T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterData.Aktiv = 1 and T_MasterType.PrgType='Coun' order by 1").Tables(0)
        cboLand.DisplayMember = "GLong"
        cboLand.ValueMember = "GLong"
        ' Criteria 10 and 11 are single choices stored as IDs on T_Adresse (Ke10_ID, Ke11_ID),
        ' unlike Ken1..Ken6, which are lists in T_Adre_Mast.
        cboKe10.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ke10' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKe10.DisplayMember = "GLong"
        cboKe10.ValueMember = "ID"
        cboKe11.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ke11' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKe11.DisplayMember = "GLong"
        cboKe11.ValueMember = "ID"
        ' The captions come from T_MasterType.GType, so renaming a type in the master data renames
        ' its label here.
        lblKen10.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ke10'")
        lblKen11.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ke11'")
    End Sub

    ''' <summary>
    ''' lstKen1..lstKen6 list the criteria (T_Adre_Mast) of the types Ken1..Ken6; the value is the
    ''' T_Adre_Mast ID.
    ''' </summary>
    Sub FillKenz()
        ' Finds the controls by the names lstKen1..lstKen6 and lblKen1..lblKen6 through
        ' objGetControl, so each number needs both controls on the form.
        For intI As Integer = 1 To 6
            Dim lstKen As ListBox = objGetControl(Me, "lstKen" & intI)
            ' For intI = 3, this lists the T_Adre_Mast rows of this address whose master entry has
            ' type 'Ken3'. The list value is the link row's ID, which btnDelKenz_Click deletes by.
            lstKen.DataSource = GetDataSet("Select T_Adre_Mast.ID,T_MasterData.GLong from T_Adre_Mast inner join T_MasterData on T_Adre_Mast.Mast_ID=T_MasterData.ID inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ken" & intI & "' and T_Adre_Mast.Adre_ID = " & intID & " order by T_MasterData.GLong").Tables(0)
            lstKen.DisplayMember = "GLong"
            lstKen.ValueMember = "ID"
            objGetControl(Me, "lblKen" & intI).Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken" & intI & "'")
        Next
    End Sub

    ''' <summary>
    ''' Accumulated: the lists also show the rows of all addresses below this one.
    ''' </summary>
    Private Function strAdreIDs() As String
        ' Either result goes inside an SQL IN (...) list. Unchecked with intID 57, it gives "57",
        ' and the queries read "Adre_ID in (57)". Checked, strGetChild(intID) supplies the list of
        ' this address and those below it.
        Return If(chkKummuliert.Checked, strGetChild(intID), CStr(intID))
    End Function

    ''' <summary>
    ''' Relies on FillGrid leaving at least one table style with at least one column on the grid,
    ''' since the next step indexes TableStyles(0) and GridColumnStyles(0).
    ''' </summary>
    Private Sub FillListe(ByVal grdListe As BriteVan.clsDatagrid, ByVal strSQL As String)
        FillGrid(strSQL, grdListe)
        ' Column 0 is the hidden ID that Edit opens.
        grdListe.TableStyles(0).GridColumnStyles(0).Width = 0
    End Sub

    ''' <summary>
    ''' Re-runs every list query (and strAdreIDs, and with it strGetChild, once per query). It is
    ''' called on load, on each Enter/Activated and after deletions.
    ''' </summary>
    Sub FillGrids()
        FillNotiz()
        FillMachine()
        ' Contact persons are direct children by Main_ID only, so the accumulate box does not
        ' widen this list.
        FillListe(grdAspa, "Select ID,Name,Vorname,Funktion,Telefon,Email from T_Adresse where Main_ID = " & intID & " order by Name")
        ' The forecast rows line up by position with ID, Typ, Nr, Activity, Status, Datum. The
        ' literal 'F' fills Typ, which btnAngeBearbeiten_Click uses to open the forecast form.
        ' "order by 6" sorts both parts together by date, newest first.
        FillListe(grdAngebot, "Select ID,Order_type as Typ,Quote_n as Nr,Activity,Status,Datein_d as Datum from T_Quote where Adre_ID in (" & strAdreIDs() & ") " _
            & "union all Select ID,'F',Projekt,'','',Zeitpunkt_d from T_Forecast where Adre_ID in (" & strAdreIDs() & ") order by 6 desc")
        FillListe(grdReGuMa, "Select ID,Invoice_n,Rech_d,Order_n,Machine_n from T_Invoice where Adre_ID in (" & strAdreIDs() & ") order by Rech_d desc")
        FillListe(grdDokument, "Select ID,Beschreibung,Dokument from T_Dokument where Adre_ID in (" & strAdreIDs() & ") order by Beschreibung")
        FillListe(grdProjekt, "Select ID,Projekt_n,Projekt,Start_d,Inaktiv from T_Projekt where Adre_ID in (" & strAdreIDs() & ") order by Start_d desc")
        FillListe(grdDelivery, "Select ID,Deli_n,Date_d,Machine_n from T_Deli where Adre_ID in (" & strAdreIDs() & ") order by Date_d desc")
        FillListe(grdCredit, "Select ID,Credit_n,Rech_d,Order_n from T_Credit where Adre_ID in (" & strAdreIDs() & ") order by Rech_d desc")
        FillListe(grdSamples, "Select ID,Sample_n,Description,Create_d,Return_d from T_Sample where Adre_ID in (" & strAdreIDs() & ") order by Create_d desc")
        ' The log covers only this address, even when accumulated.
        FillGrid("Select * from T_Adre_Log where Adre_ID = " & intID, grdLog)
    End Sub

    Public Sub FillNotiz()
        ' Erledigt ascending puts open notes first, then the latest follow-up date. The left join
        ' keeps notes without a user, with an empty Für.
        FillListe(grdNotiz, "Select T_Notiz.ID,T_Notiz.Wiedervorlage_d as Wiedervorlage,T_Notiz.Notiz,T_Notiz.Datum_d as Vom,T_Notiz.Erledigt,T_User.UserShort as Für from T_Notiz left outer join T_User on T_Notiz.User_ID = T_User.ID where T_Notiz.Adre_ID in (" & strAdreIDs() & ") order by Erledigt, Wiedervorlage_d desc")
    End Sub

    Private Sub FillMachine()
        ' Machines are reached through T_Machine_Contact, so the Funktion shown is the role of
        ' this address for that machine.
        FillListe(grdMach, "Select T_Machine.ID,T_Machine.Machine_n,T_Machine.System,T_Machine_Contact.Funktion from T_Machine_Contact inner join T_Machine on T_Machine_Contact.Mach_ID=T_Machine.ID where T_Machine_Contact.Adre_ID in (" & strAdreIDs() & ") order by T_Machine.Machine_n")
    End Sub

    ''' <summary>
    ''' Runs new SQL with its values as ? parameters: text ("" is NULL), Integer, Date
    ''' (Date.MinValue is NULL).
    ''' </summary>
    Private Function ExecuteSQLPar(ByVal strSQL As String, ByVal ParamArray arrWert() As Object) As Boolean
        ' OleDb binds ? placeholders by position, not by name, so the names p0, p1, ... are only
        ' labels. The values must come in the order of the ?s in strSQL.
        Dim cmdCommand As New OleDb.OleDbCommand(strSQL, g_conDB)
        For Each objWert As Object In arrWert
            ' The type test picks the parameter type. Only Integer and Date get their own type,
            ' and every other value (Long, Double, Boolean, an object from a grid cell) is sent as
            ' text. This is why callers wrap IDs in CInt.
            If TypeOf objWert Is Integer Then
                cmdCommand.Parameters.Add("p" & cmdCommand.Parameters.Count, OleDb.OleDbType.Integer).Value = objWert
            ElseIf TypeOf objWert Is Date Then
                ' Date.MinValue is the marker for "no date". An empty birth date in SaveData
                ' arrives this way and is stored as NULL.
                cmdCommand.Parameters.Add("p" & cmdCommand.Parameters.Count, OleDb.OleDbType.Date).Value = If(objWert = Date.MinValue, DBNull.Value, objWert)
            Else
                ' Text that mvs turns into "" is stored as NULL, so an emptied text box clears the
                ' column instead of writing an empty string.
                cmdCommand.Parameters.Add("p" & cmdCommand.Parameters.Count, OleDb.OleDbType.VarWChar).Value = If(mvs(objWert) = "", DBNull.Value, mvs(objWert))
            End If
        Next
        ' Only database errors are caught. They are shown with the statement and turn into False
        ' for the caller, and any other exception propagates.
        Try
            cmdCommand.ExecuteNonQuery()
            Return True
        Catch myException As OleDb.OleDbException
            MessageBox.Show(myException.Message & "   SQL: " & strSQL)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A name is required. A new address is inserted first (with its creation date) and then
    ''' updated like an existing one, so intID is set after the first save.
    ''' </summary>
    Public Function SaveData() As Boolean
        ' No right means no save and no message. Callers treat False as "stop".
        If Not blnSaveErlaubt Then Return False
        If txtName.Text = "" Then
            MsgBox("Please insert Name")
            Return False
        End If
        ' A new address first gets a row with only Name, Main_ID (0 becomes NULL) and the server's
        ' date as Create_d. The full update below then fills the rest.
        If intID = 0 Then
            If Not ExecuteSQLPar("insert into T_Adresse (Name,Main_ID,Create_d) values(?,NULLIF(?,0),getdate())", txtName.Text, intMainID) Then Return False
            ' From here on intID is non-zero, so the update below and any later save work on this
            ' row, and the "save first" checks pass.
            intID = GetWert("SELECT @@IDENTITY")
            ' Shows the creation date without reloading the record.
            txtCreate_d.Text = Today
        End If
        ' The statement has 28 placeholders and the values follow in the same order, ending with
        ' intID for the WHERE. Adding a column means inserting its ? and its value at matching
        ' positions. The combo IDs go as Integer, so NULLIF turns "none" (0) into NULL. The check
        ' boxes go as 1/0, and an empty birth date goes as Date.MinValue, which becomes NULL.
        Return ExecuteSQLPar("Update T_Adresse set Anre_ID=NULLIF(?,0),Name=?,Name2=?,Vorname=?,Titel=?,Abteilung=?,Funktion=?,Strasse=?,PLZ=?,Ort=?,Land=?," _
            & "Telefon=?,Telefon2=?,Mobiltelefon=?,Fax=?,Email=?,Internet=?,GebTag_d=?,Kunden_n=?,Info=?,InfoMail=?,Inaktiv=?,XRechnung=?," _
            & "Ke10_ID=NULLIF(?,0),Ke11_ID=NULLIF(?,0),AdreText=?,AdreDesc=? where ID=?",
            CInt(mvn(cboAnre.SelectedValue)), txtName.Text, txtName2.Text, txtVorname.Text, txtTitel.Text, txtAbteilung.Text, txtFunktion.Text,
            txtStrasse.Text, txtPLZ.Text, txtOrt.Text, cboLand.Text, txtTelefon.Text, txtTelefon2.Text, txtMobiltelefon.Text, txtFax.Text,
            txtEmail.Text, txtInternet.Text, If(txtGebDat_d.Text = "", Date.MinValue, CDate(txtGebDat_d.Text)), txtKunden_n.Text, txtInfo.Text,
            If(chkInfoMail.Checked, 1, 0), If(chkInaktiv.Checked, 1, 0), If(chkXRechnung.Checked, 1, 0),
            CInt(mvn(cboKe10.SelectedValue)), CInt(mvn(cboKe11.SelectedValue)), txtAdreText.Text, txtAdreDesc.Text, intID)
    End Function

    ''' <summary>
    ''' The result is not used. The form stays open after saving, and a refused save has already
    ''' shown its message or returned quietly.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        SaveData()
    End Sub

    ''' <summary>
    ''' Closing still raises frmKunde_Closing, so the calling list is refreshed even without a save.
    ''' </summary>
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, also when the form closes itself after opening a forecast or document
    ''' form.
    ''' </summary>
    Private Sub frmKunde_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The list this form was opened from shows the saved values.
        If Not frmListe Is Nothing AndAlso Not frmListe.IsDisposed AndAlso MethodExists(frmListe, "LoadGrid") Then
            MethodInvoke(frmListe, "LoadGrid")
        End If
    End Sub

    ''' <summary>
    ''' Created is False until the window exists, and blnInit covers the Load phase. After that,
    ''' every return to this form re-queries all lists.
    ''' </summary>
    Private Sub frmKunde_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter, Me.Activated
        ' Back from a contact person, note or project: show their changes.
        If Created And Not blnInit Then FillGrids()
    End Sub

    ''' <summary>
    ''' Switching the box changes what strAdreIDs returns, so all lists are queried again.
    ''' </summary>
    Private Sub chkKummuliert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKummuliert.CheckedChanged
        If Created And Not blnInit Then FillGrids()
    End Sub

    ''' <summary>
    ''' Each criteria button works on the list with its number; a new address is saved first.
    ''' </summary>
    Private Sub btnAddKenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddKenz1.Click, btnAddKenz2.Click, btnAddKenz3.Click, btnAddKenz4.Click, btnAddKenz5.Click, btnAddKenz6.Click
        ' Criteria rows need Adre_ID, so a new address is saved first. A refused save ends the
        ' click.
        If intID = 0 AndAlso Not SaveData() Then Exit Sub
        Dim frmAdd As New frmAddKenz
        ' The last character of the button name selects the type, e.g. btnAddKenz4 gives PrgType
        ' 'Ken4'. The subquery leaves out master entries already linked to this address, so an
        ' entry cannot be added twice.
        frmAdd.lstAdd.DataSource = GetDataSet("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData inner join T_MasterType on T_MasterData.Type_ID=T_MasterType.ID where T_MasterType.PrgType='Ken" & Strings.Right(sender.Name, 1) & "' and T_MasterData.Aktiv = 1 and T_MasterData.ID not in (Select Mast_ID from T_Adre_Mast where Adre_ID = " & intID & ") order by T_MasterData.GLong").Tables(0)
        frmAdd.lstAdd.DisplayMember = "GLong"
        frmAdd.lstAdd.ValueMember = "ID"
        ' Cancel, or OK with nothing selected in the list, adds nothing.
        If frmAdd.ShowDialog() = DialogResult.OK AndAlso frmAdd.lstAdd.SelectedIndex >= 0 Then
            ExecuteSQLPar("insert into T_Adre_Mast (Mast_ID, Adre_ID) values(?,?)", CInt(frmAdd.lstAdd.SelectedValue), intID)
            ' All six lists are refilled, not just the one that changed.
            FillKenz()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its selection has been read.
        frmAdd.Dispose()
    End Sub

    Private Sub btnDelKenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelKenz1.Click, btnDelKenz2.Click, btnDelKenz3.Click, btnDelKenz4.Click, btnDelKenz5.Click, btnDelKenz6.Click
        ' Same naming rule as adding: btnDelKenz2 works on lstKen2.
        Dim lstKen As ListBox = objGetControl(Me, "lstKen" & Strings.Right(sender.Name, 1))
        If lstKen.SelectedIndex >= 0 Then
            ' Removes only the link row in T_Adre_Mast. The master entry itself stays.
            ExecuteSQLPar("delete from T_Adre_Mast where ID=?", CInt(lstKen.SelectedValue))
            FillKenz()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Opens the parent in a new window next to this one. The new form gets no frmListe, so closing
    ''' it refreshes no list.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        ' Opens the company this address belongs to.
        Dim frmFirma As New frmKunde
        frmFirma.MdiParent = Me.MdiParent
        frmFirma.intID = intMainID
        frmFirma.Show()
    End Sub

    Private Sub btnKopAdre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKopAdre.Click
        ' Takes the first row for intMainID, so the parent address must exist. The button is
        ' enabled only when intMainID is not 0.
        Dim drwFirma As DataRow = GetDataSet("Select Strasse,PLZ,Ort,Land from T_Adresse where ID = " & intMainID).Tables(0).Rows(0)
        ' The fields are only filled. Nothing is stored until the address is saved.
        txtStrasse.Text = mvs(drwFirma("Strasse"))
        txtPLZ.Text = mvs(drwFirma("PLZ"))
        txtOrt.Text = mvs(drwFirma("Ort"))
        ' Setting Text is enough, because SaveData stores cboLand.Text as Land.
        cboLand.Text = mvs(drwFirma("Land"))
    End Sub

    Private Sub btnImpZA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpZA.Click
        ' Address from the clipboard: name, street, postcode and town, one a line.
        Dim arrZeilen() As String = Split(Replace(Clipboard.GetText(), vbCr, ""), vbLf)
        ' Fewer than three lines is refused with a beep. Lines after the third are ignored.
        If UBound(arrZeilen) < 2 Then
            Beep()
            Exit Sub
        End If
        txtName.Text = arrZeilen(0)
        txtStrasse.Text = arrZeilen(1)
        ' The postcode is the third line up to its first space. For "12345 Springfield", txtPLZ
        ' gets "12345" and txtOrt gets Mid from position 6, " Springfield", trimmed to
        ' "Springfield". A line without a space puts all of it into txtPLZ and leaves txtOrt
        ' empty.
        txtPLZ.Text = Split(arrZeilen(2), " ")(0)
        txtOrt.Text = Trim(Mid(arrZeilen(2), Len(txtPLZ.Text) + 1))
    End Sub

    Private Sub btnBrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrief.Click
        ' A letter in Word with address and salutation.
        If intID = 0 AndAlso Not SaveData() Then Exit Sub
        ' Word is reached late-bound through COM. A missing Word, or any error while building the
        ' letter, ends in a message box instead of an exception.
        Try
            Dim appWord As Object = CreateObject("Word.Application")
            appWord.Documents.Add()
            ' The address block, a blank line, then the salutation, both taken from the stored
            ' address. This is why a new address is saved first.
            appWord.Selection.TypeText(Text:=strGetAnschrift(intID) & vbCr & vbCr & strGetAnrede(intID) & vbCr)
            appWord.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDialTel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialTel.Click
        ' The result of blnDialNumber is not used here, and the same holds for the other two dial
        ' buttons.
        blnDialNumber(txtTelefon.Text)
    End Sub

    Private Sub btnDialTel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialTel2.Click
        blnDialNumber(txtTelefon2.Text)
    End Sub

    Private Sub btnDialMob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialMob.Click
        blnDialNumber(txtMobiltelefon.Text)
    End Sub

    Private Sub btnEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnEmail.KeyDown
        blnShift = e.Shift
    End Sub

    ''' <summary>
    ''' Opens the program's e-mail form, which stores the mail as a note and reopens this address;
    ''' with Shift the mail is prepared in Outlook instead.
    ''' </summary>
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        ' Shift is detected either from a keyboard press (blnShift) or from the modifier state
        ' during a mouse click. The flag is cleared so the next plain click opens the program's
        ' own form.
        If blnShift Or ModifierKeys = Keys.Shift Then
            blnShift = False
            ' Only the recipient is filled. This path does not save the address.
            DisplayMailOutlook(txtEmail.Text, "", "", "", "")
            Exit Sub
        End If
        ' Saves in every case, not only for new addresses, so pending edits are stored before the
        ' mail form uses intID.
        If Not SaveData() Then Exit Sub
        Dim frmMail As New frmEmail
        frmMail.MdiParent = Me.MdiParent
        frmMail.intAdreID = intID
        frmMail.frmOldKunde = Me
        frmMail.txtAn.Text = txtEmail.Text
        frmMail.Show()
    End Sub

    Private Sub btnWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb.Click
        ' An empty field does nothing.
        If txtInternet.Text = "" Then Exit Sub
        ' The browser is started late-bound through COM.
        Dim objIE As Object = CreateObject("InternetExplorer.Application")
        objIE.navigate(txtInternet.Text)
        objIE.Visible = True
    End Sub

    Private Sub txtInternet_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtInternet.Validating
        ' The browser needs the scheme.
        If txtInternet.Text <> "" AndAlso InStr(txtInternet.Text, "://") = 0 Then txtInternet.Text = "http://" & txtInternet.Text
    End Sub

    Private Sub txtKunden_n_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtKunden_n.Validating
        ' The helper receives e, through which a failed check can cancel leaving the box.
        blnNumeric(txtKunden_n, e)
    End Sub

    Private Sub txtGebDat_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGebDat_d.Validating
        ' SaveData converts this text with CDate, so the date check here comes before any save.
        blnDate(txtGebDat_d, e)
    End Sub

    ''' <summary>
    ''' Handles only the grids listed. On each repaint their current row is selected as a whole, and
    ''' empty grids are skipped so that CurrentCell is not used without rows.
    ''' </summary>
    Private Sub grd_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdAngebot.Paint, grdAspa.Paint, grdDokument.Paint, grdLog.Paint, grdNotiz.Paint, grdProjekt.Paint, grdReGuMa.Paint
        ' Keeps the current row selected on every repaint.
        If sender.VisibleRowCount > 0 Then
            sender.Select(sender.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' The detail forms need the address's ID, so a new address must be saved first.
    ''' </summary>
    Private Function blnGespeichert() As Boolean
        ' Unlike SaveData, nothing is saved here. The user is only told to save.
        If intID = 0 Then MsgBox("You have to Save first")
        Return intID <> 0
    End Function

    Private Sub btnNotizNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotizNeu.Click
        If Not blnGespeichert() Then Exit Sub
        Dim frm As New frmNotiz
        frm.MdiParent = MdiParent
        ' Hands this form to the note form, which the other new and edit handlers here do not do.
        frm.frmListe = Me
        frm.intAdreID = intID
        frm.Show()
    End Sub

    Private Sub btnNotizBearb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotizBearb.Click
        ' CurrentRowIndex is the grid's override and gives -1 for an empty list, so an empty list
        ' beeps instead of opening.
        If grdNotiz.CurrentRowIndex >= 0 Then
            Dim frm As New frmNotiz
            frm.MdiParent = MdiParent
            frm.frmListe = Me
            ' Column 0 is the hidden note ID that FillListe set to width 0.
            frm.intID = grdNotiz(grdNotiz.CurrentRowIndex, 0)
            ' Read from the note, not taken from intID, because in accumulated mode the note may
            ' belong to an address below this one.
            frm.intAdreID = GetWert("Select Adre_ID from T_Notiz where ID = " & frm.intID)
            frm.intListeIndex = grdNotiz.CurrentRowIndex
            frm.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnNotizDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotizDel.Click
        If grdNotiz.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this note?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' CInt makes the ID an Integer parameter. Only the notes list is refilled.
            ExecuteSQLPar("Delete from T_Notiz where ID=?", CInt(grdNotiz(grdNotiz.CurrentRowIndex, 0)))
            FillNotiz()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnErledigt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErledigt.Click
        If grdNotiz.CurrentRowIndex >= 0 Then
            ' Marks the note done without asking. FillNotiz then moves it below the open ones.
            ExecuteSQLPar("update T_Notiz set Erledigt=1 where ID=?", CInt(grdNotiz(grdNotiz.CurrentRowIndex, 0)))
            FillNotiz()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdNotiz_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdNotiz.DoubleClick
        ' Double-click uses the edit button's path, including its empty-list beep.
        btnNotizBearb.PerformClick()
    End Sub

    ''' <summary>
    ''' Contact persons are addresses whose Main_ID is this address.
    ''' </summary>
    Private Sub btnAspaNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAspaNeu.Click
        If Not blnGespeichert() Then Exit Sub
        Dim frm As New frmKunde
        frm.MdiParent = MdiParent
        ' The new form keeps this value because its intID is 0, so it skips reading Main_ID in
        ' Load and saves itself as a child of this address.
        frm.intMainID = intID
        frm.Show()
    End Sub

    Private Sub btnAspaBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAspaBearbeiten.Click
        If grdAspa.CurrentRowIndex >= 0 Then
            Dim frm As New frmKunde
            frm.MdiParent = MdiParent
            ' Opens the contact person in its own frmKunde, with its own lists.
            frm.intID = grdAspa(grdAspa.CurrentRowIndex, 0)
            frm.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnAspaLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAspaLoeschen.Click
        If grdAspa.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this contact person with its notes, documents and criteria?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Exit Sub
            ' DeleteAdre gets the contact's ID from the hidden column, and all lists are refilled
            ' afterwards.
            DeleteAdre(grdAspa(grdAspa.CurrentRowIndex, 0))
            FillGrids()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdAspa_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAspa.DoubleClick
        btnAspaBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' Column 1 is the order type: F is a forecast, P a sales quote, the rest quotes. The forecast
    ''' form reopens this address when it closes.
    ''' </summary>
    Private Sub btnAngeBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAngeBearbeiten.Click
        If grdAngebot.CurrentRowIndex < 0 Then
            Beep()
            Exit Sub
        End If
        ' Column 1 is Typ. Forecast rows carry 'F' from the union in FillGrids, and every value
        ' other than 'F' or 'P' opens frmQuote.
        Select Case grdAngebot(grdAngebot.CurrentRowIndex, 1)
            Case "F"
                Dim frm As New frmForecast
                frm.MdiParent = MdiParent
                frm.intID = grdAngebot(grdAngebot.CurrentRowIndex, 0)
                frm.intAdreID = intID
                frm.Show()
                Me.Close()
            Case "P"
                Dim frm As New frmQuoteSales
                frm.MdiParent = MdiParent
                frm.intID = grdAngebot(grdAngebot.CurrentRowIndex, 0)
                frm.Show()
            Case Else
                Dim frm As New frmQuote
                frm.MdiParent = MdiParent
                frm.intID = grdAngebot(grdAngebot.CurrentRowIndex, 0)
                frm.Show()
        End Select
    End Sub

    Private Sub grdAngebot_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAngebot.DoubleClick
        btnAngeBearbeiten.PerformClick()
    End Sub

    Private Sub btnRechBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechBearbeiten.Click
        If grdReGuMa.CurrentRowIndex >= 0 Then
            Dim frm As New frmInvoice
            frm.MdiParent = MdiParent
            ' Column 0 is the hidden invoice ID.
            frm.intID = grdReGuMa(grdReGuMa.CurrentRowIndex, 0)
            frm.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdReGuMa_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdReGuMa.DoubleClick
        btnRechBearbeiten.PerformClick()
    End Sub

    ''' <summary>
    ''' The document form reopens this address after saving, so this one closes.
    ''' </summary>
    Private Sub btnDokuNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDokuNeu.Click
        If Not blnGespeichert() Then Exit Sub
        Dim frm As New frmDokument
        frm.MdiParent = MdiParent
        frm.intAdreID = intID
        frm.Show()
        ' This form closes right after opening the document form.
        Me.Close()
    End Sub

    Private Sub btnDokuBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDokuBearbeiten.Click
        If grdDokument.CurrentRowIndex >= 0 Then
            Dim frm As New frmDokument
            frm.MdiParent = MdiParent
            frm.intID = grdDokument(grdDokument.CurrentRowIndex, 0)
            frm.intAdreID = intID
            frm.Show()
            ' Also closes when editing an existing document.
            Me.Close()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnDokuLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDokuLoeschen.Click
        If grdDokument.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' Deletes only the T_Dokument row, then refills every list.
            ExecuteSQLPar("Delete from T_Dokument where ID=?", CInt(grdDokument(grdDokument.CurrentRowIndex, 0)))
            FillGrids()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdDokument_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDokument.DoubleClick
        btnDokuBearbeiten.PerformClick()
    End Sub

    Private Sub btnProjektNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjektNeu.Click
        If Not blnGespeichert() Then Exit Sub
        Dim frm As New frmProjekt
        frm.MdiParent = MdiParent
        ' The new project is linked by intAdreID, so the address must already be stored.
        frm.intAdreID = intID
        frm.Show()
    End Sub

    Private Sub btnProjektBearb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjektBearb.Click
        If grdProjekt.CurrentRowIndex >= 0 Then
            Dim frm As New frmProjekt
            frm.MdiParent = MdiParent
            frm.intID = grdProjekt(grdProjekt.CurrentRowIndex, 0)
            frm.Show()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnProjektDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjektDel.Click
        If grdProjekt.CurrentRowIndex >= 0 Then
            ' The prompt warns that a project with booked hours cannot be deleted. If the database
            ' refuses the delete, ExecuteSQLPar shows its error, and the lists are refilled
            ' unchanged.
            If MsgBox("Wollen Sie wirklich den Eintrag löschen. Das geht nur wenn keine Stunden darauf gebucht sind.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ExecuteSQLPar("Delete from T_Projekt where ID=?", CInt(grdProjekt(grdProjekt.CurrentRowIndex, 0)))
            FillGrids()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdProjekt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdProjekt.DoubleClick
        btnProjektBearb.PerformClick()
    End Sub

    Private Sub grdDelivery_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDelivery.DoubleClick
        ' Double-click goes through btnDelivEdit's click, as the other lists do with their edit
        ' buttons.
        btnDelivEdit.PerformClick()
    End Sub

End Class
