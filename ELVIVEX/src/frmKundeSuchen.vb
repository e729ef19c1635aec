Option Explicit On 
Option Strict Off
Imports ELVIVEX.basGlobaleFunktionen
Imports ELVIVEX.basDataAccess
Imports System.ComponentModel
Public Class frmKundeSuchen
    ''' <summary>
    ''' intKenTypeAlt holds the cboKenType value from the last AfterKenTypeChange call. Load resets
    ''' it to 0, so the first comparison after loading differs and cboKenSel is rebuilt. After that,
    ''' cboKenSel is rebuilt only when the selected type value really changes.
    ''' </summary>
    Dim intKenTypeAlt As Integer
    ''' <summary>
    ''' strSuchKunde is read only in frmKundeSuchen_Load, where it prefills txtKunde, so a caller
    ''' must set it before the form is shown.
    ''' </summary>
    Public strSuchKunde As String
    ''' <summary>
    ''' The default True turns off the single-match shortcut in GetSQL. Only when a caller sets this
    ''' to False can one active name match on txtKunde open frmKunde directly instead of filling the
    ''' grid.
    ''' </summary>
    Public blnNoPopUpKunde As Boolean = True
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        KundeBearbeiten()
    End Sub

    ''' <summary>
    ''' The edited ID comes from column 0 of the current row, which LoadGrid hides by setting its
    ''' width to 0. frmListe hands this form to frmKunde. With no current row (CurrentRowIndex -1)
    ''' the method only beeps.
    ''' </summary>
    Private Sub KundeBearbeiten()
        Dim frmKunde As New frmKunde
        If grdKunde.CurrentRowIndex >= 0 Then
            frmKunde.MdiParent = MdiParent
            frmKunde.frmListe = Me
            frmKunde.intID = grdKunde.Item(grdKunde.CurrentRowIndex, 0)
            frmKunde.Show()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' SelectedIndex -1 leaves a combo with no selection, so its Text is empty. The single-value
    ''' combo filters in GetSQL test Text, so they drop out of the next search.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtKunde.Text = ""
        txtVorname.Text = ""
        txtStrasse.Text = ""
        txtPLZ.Text = ""
        txtOrt.Text = ""
        txtEmail.Text = ""
        txtTel.Text = ""
        txtKunden_n.Text = ""
        txtNotiz.Text = ""
        cboKen1.SelectedIndex = -1
        cboKen2.SelectedIndex = -1
        cboKen3.SelectedIndex = -1
        cboKen4.SelectedIndex = -1
        cboKen5.SelectedIndex = -1
        cboKen10.SelectedIndex = -1
        cboKen11.SelectedIndex = -1
        cboMailing.SelectedIndex = -1
        chkInfomail.Checked = False
        chkInaktiv.Checked = False
    End Sub

    ''' <summary>
    ''' GetSQL("NurID") returns SQL text rather than a list of IDs: a full "Select T_Adresse.ID from
    ''' ... where ..." statement. It is stored in strMailEmpf and embedded as an IN (...) subquery,
    ''' both here and wherever frmMailingSuchen uses it.
    ''' </summary>
    Private Sub btnMailing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailing.Click
        Dim frmMailing As New frmMailingSuchen
        If grdKunde.CurrentRowIndex >= 0 Then
            frmMailing.strMailEmpf = GetSQL("NurID")
            ' GetWert's result for the count of targets without an email is compared to True. When
            ' that comparison holds, the user can cancel before frmMailingSuchen opens.
            If GetWert("Select count(*) from T_Adresse where (Email is null or EMail='') and ID in (" & frmMailing.strMailEmpf & ")") = True Then
                If MsgBox("Nicht alle selektierten Adressen haben eine Email.Trotzdem weiter?", vbYesNo) = vbNo Then
                    Exit Sub
                End If
            End If
            frmMailing.MdiParent = MdiParent
            frmMailing.Show()
            Close()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' The new frmKunde gets no intID, unlike the edit path, and the search form closes once it is
    ''' shown.
    ''' </summary>
    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Dim Kunde As New frmKunde
        Kunde.MdiParent = MdiParent
        Kunde.Show()
        Close()
    End Sub

    ''' <summary>
    ''' The cursor is reset first because Cursors.Hand marks selection mode for the grid handlers.
    ''' If chkSelektion was checked, unchecking it afterwards raises CheckedChanged, which calls
    ''' LoadGrid again in normal mode.
    ''' </summary>
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        Me.Cursor = Cursors.Default
        LoadGrid()
        chkSelektion.Checked = False
    End Sub

    ''' <summary>
    ''' The Critical Yes/No prompt must be answered Yes. DeleteAdre then receives the ID from hidden
    ''' column 0 of the current row, and the grid is reloaded.
    ''' </summary>
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        If grdKunde.CurrentRowIndex >= 0 Then
            If MsgBox("Do you really want to delete this line? Es werden auch alle Unteradressen, Notizen, Kennzeichen und Angebote dazu gelöscht.", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            End If
            DeleteAdre(grdKunde.Item(grdKunde.CurrentRowIndex, 0))
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchließen.Click
        Close()
    End Sub

    ''' <summary>
    ''' This writes the cboKenSel value into T_Adre_Mast. It works in one of two modes. In selection
    ''' mode the targets are the rows whose column 5 (the Selektiert bit from GetSQL("MitSel")) is
    ''' checked. Otherwise the targets are every address the current filters match.
    ''' Delete-then-insert keeps each address/value pair single: an address that already has Mast_ID
    ''' 12 loses that row and gets exactly one new one.
    ''' </summary>
    Private Sub btnZuweisen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZuweisen.Click
        If MsgBox("Wollen Sie das Kennzeichen jetzt wirklich zuweisen?", vbOKCancel) = vbCancel Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        If chkSelektion.Checked Then
            Dim strSelected As String = strGetSelIDs(grdKunde, 5)
            If strSelected = "" Then
                MsgBox("Keine Adressen selektiert")
                ' The cursor goes back to Hand here, not Default, because Hand is the
                ' selection-mode flag read by grdKunde_Click and grdKunde_DoubleClick, and the
                ' user is still selecting.
                Me.Cursor = Cursors.Hand
                Exit Sub
            End If
            ExecuteSQL("delete from T_Adre_Mast where Mast_ID = " & cboKenSel.SelectedValue & " and Adre_ID in (" & strSelected & ")", 30)
            ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) select " & cboKenSel.SelectedValue & ", ID from T_Adresse where ID in(" & strSelected & ") ", 120)
            Me.Cursor = Cursors.Default
            LoadGrid()
            chkSelektion.Checked = False
        Else
            ' GetSQL() is wrapped as the derived table Kunde. Its default column list starts with
            ' T_Adresse.ID, so "select ID from (...) Kunde" can feed the IN list and the insert.
            ExecuteSQL("delete from T_Adre_Mast where Mast_ID = " & cboKenSel.SelectedValue & " and Adre_ID in (select ID from (" & GetSQL() & ") Kunde)", 30)
            ExecuteSQL("insert into T_Adre_Mast (Mast_ID, Adre_ID) select " & cboKenSel.SelectedValue & ", ID from (" & GetSQL() & ") Kunde", 120)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' DisplayMember is assigned in LoadCbo and AfterKenTypeChange, so this handler re-evaluates
    ''' the assignment buttons each time cboKenSel is rebound.
    ''' </summary>
    Private Sub cboKenSel_DisplayMemberChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKenSel.DisplayMemberChanged
        setButtonZuweisen()
    End Sub

    ''' <summary>
    ''' The type check runs when focus leaves cboKenType, not on every selection change, so
    ''' cboKenSel refreshes only after the user moves on.
    ''' </summary>
    Private Sub cboKenType_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboKenType.Validating
        AfterKenTypeChange()
    End Sub

    ''' <summary>
    ''' LoadCbo runs before SetBenutzerrechte, and the rights check runs last. This way rights can
    ''' only disable buttons that are already in their final state. The label captions are the GType
    ''' values of T_MasterType for the same PrgType codes that LoadCbo uses for each combo.
    ''' </summary>
    Private Sub frmKundeSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtKunde.Text = strSuchKunde
        txtDatum_d.Text = Today
        intKenTypeAlt = 0
        LoadCbo()
        lblKen1.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken1'")
        lblKen2.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken2'")
        lblKen3.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken3'")
        lblKen4.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken4'")
        lblKen5.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken5'")
        lblKen6.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ken6'")
        lblKen10.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ke10'")
        lblKen11.Text = GetWert("Select GType from T_MasterType where PrgType= 'Ke11'")
        SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Without "KundR", every search, edit, export and mailing button is disabled. Without
    ''' "KundRW", only delete is disabled. Nothing is ever re-enabled here, so other buttons keep
    ''' their designer state.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        If blnGetRecht("KundR") = False Then
            btnClear.Enabled = False
            btnSuchen.Enabled = False
            btnNeu.Enabled = False
            btnBearbeiten.Enabled = False
            btnLoeschen.Enabled = False
            btnMailing.Enabled = False
            btnSerienbrief.Enabled = False
            btnXLExp.Enabled = False
        End If
        If blnGetRecht("KundRW") = False Then
            btnLoeschen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Column 5 is toggled only under the Hand cursor. In that mode the grid holds the MitSel
    ''' columns, where index 5 is the Selektiert bit. In normal mode index 5 is [Anzahl Systeme],
    ''' which must not be flipped.
    ''' </summary>
    Private Sub grdKunde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKunde.Click
        setButtonZuweisen()
        If Me.Cursor Is Cursors.Hand Then
            grdKunde.Item(grdKunde.CurrentRowIndex, 5) = Not (grdKunde.Item(grdKunde.CurrentRowIndex, 5))
        End If
    End Sub

    ''' <summary>
    ''' In selection mode a double click would only toggle rows, so it never opens the editor.
    ''' Outside that mode it respects the rights-driven state of btnBearbeiten.
    ''' </summary>
    Private Sub grdKunde_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKunde.DoubleClick
        If Me.Cursor Is Cursors.Hand Then
            Exit Sub
        End If
        If btnBearbeiten.Enabled Then
            KundeBearbeiten()
        End If
    End Sub

    Private Sub grdKunde_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdKunde.Paint
    End Sub

    ''' <summary>
    ''' PerformClick raises Click only when btnSuchen can be selected, so Enter does nothing for
    ''' users whose rights disabled searching.
    ''' </summary>
    Private Sub txtKunde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKunde.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            btnSuchen.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' cboKenSel is rebuilt with the T_MasterData rows whose type has the same PrgType as the
    ''' chosen type ID. For example, with intKenTypeAlt at 0, choosing type 4 rebinds and stores 4.
    ''' Validating again at 4 leaves cboKenSel untouched.
    ''' </summary>
    Private Sub AfterKenTypeChange()
        If intKenTypeAlt <> cboKenType.SelectedValue Then
            cboKenSel.DataSource = GetDataSet("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType=(Select PrgType from T_MasterType where ID = " & cboKenType.SelectedValue & ") order by T_MasterData.Glong").Tables(0)
            cboKenSel.DisplayMember = "GLong"
            cboKenSel.ValueMember = "ID"
            setButtonZuweisen()
        End If
        intKenTypeAlt = cboKenType.SelectedValue
    End Sub

    ''' <summary>
    ''' GetSQL builds the search statement from three parts: strTemp holds the column list,
    ''' strSqlSelect the FROM and joins, and strSqlSearch the WHERE clause. Each filled filter
    ''' appends to the joins and adds its own "and ..." condition. "NurID" returns IDs only, for IN
    ''' subqueries. "MitSel" adds a constant bit Selektiert column. The default shape adds a count
    ''' of T_Machine_Contact rows, the latest note, and a group by. An empty string is returned
    ''' after the single-match popup.
    ''' </summary>
    Private Function GetSQL(Optional ByVal strSpalten As String = "") As String
        Dim objFrmKunde As New frmKunde
        Dim strSql As String
        Dim strTemp As String
        Dim strSqlSelect As String
        Dim strSqlSearch As String
        ' The leading space keeps the WHERE text apart from the FROM text when the two are
        ' concatenated.
        strSqlSearch = " "
        strSqlSelect = "from T_Adresse Left join T_Machine_Contact on (T_Machine_Contact.Adre_ID = T_Adresse.ID) "
        Select Case strSpalten
            Case "NurID"
                strTemp = "Select T_Adresse.ID "
            Case "MitSel"
                strTemp = "Select distinct T_Adresse.ID,T_Adresse.Name+' '+isnull(T_Adresse.Vorname,'') as Name,T_Adresse.Telefon,T_Adresse.EMail,T_Adresse.Ort,cast(0 as bit) as Selektiert "
            Case Else
                ' For each address, the T_Notiz left join picks the single ID from "top 1 ...
                ' order by Datum_d desc", so Note and Note_d show only the most recent note.
                strTemp = "Select distinct T_Adresse.ID,T_Adresse.Name+' '+isnull(T_Adresse.Vorname,'') as Name,T_Adresse.Telefon,T_Adresse.EMail,T_Adresse.Ort,count(T_Machine_Contact.ID) as [Anzahl Systeme],T_Notiz.Notiz as Note,T_Notiz.Datum_d as Note_d "
                strSqlSelect &= "left join T_Notiz on T_Adresse.ID=T_Notiz.Adre_ID and T_Notiz.ID= (Select top 1 ID from T_Notiz where T_Adresse.ID=T_Notiz.Adre_ID order by T_Notiz.Datum_d desc)  "
        End Select
        ' "where 1 = 1" gives a WHERE that is always true, so every later filter can start with
        ' "and" whether or not inactive addresses are included.
        If chkInaktiv.Checked Then
            strSqlSearch &= "where 1 = 1 "
        Else
            strSqlSearch &= "where T_Adresse.Inaktiv = 0 "
        End If
        If chkInfomail.Checked Then
            strSqlSearch &= "and Infomail = 1 "
        End If
        If txtVorname.Text <> "" Then
            ' Doubling single quotes keeps user text inside the SQL literal. The surrounding %
            ' signs make each text filter a contains match, so "Ber" also finds "Oberhausen".
            strSqlSearch &= "and Vorname like '%" & Replace(txtVorname.Text, "'", "''") & "%' "
        End If
        If txtStrasse.Text <> "" Then
            strSqlSearch &= "and Strasse like '%" & Replace(txtStrasse.Text, "'", "''") & "%' "
        End If
        If txtPLZ.Text <> "" Then
            strSqlSearch &= "and PLZ like '%" & Replace(txtPLZ.Text, "'", "''") & "%' "
        End If
        If txtOrt.Text <> "" Then
            strSqlSearch &= "and Ort like '%" & Replace(txtOrt.Text, "'", "''") & "%' "
        End If
        If txtEmail.Text <> "" Then
            strSqlSearch &= "and Email like '%" & Replace(txtEmail.Text, "'", "''") & "%' "
        End If
        If txtKunden_n.Text <> "" Then
            strSqlSearch &= "and Kunden_n like '%" & Replace(txtKunden_n.Text, "'", "''") & "%' "
        End If
        If txtInfo.Text <> "" Then
            strSqlSearch &= "and Info like '%" & Replace(txtInfo.Text, "'", "''") & "%' "
        End If

        ' T_Notiz has to be in the FROM list before Notiz can be filtered. In the default shape
        ' the latest-note join already names it, so InStr finds it and only that latest note is
        ' tested. In the other shapes a comma join with the ID equality is added, and any note can
        ' match. Without distinct, "NurID" may then repeat an ID, which has no effect inside
        ' IN(...).
        If txtNotiz.Text <> "" Then
            If InStr(strSqlSelect, "T_Notiz") = 0 Then
                strSqlSelect &= ", T_Notiz "
                strSqlSearch &= "and T_Adresse.ID = T_Notiz.Adre_ID "
            End If
            strSqlSearch &= "and Notiz like '%" & Replace(txtNotiz.Text, "'", "''") & "%' "
        End If
        ' The same InStr guard makes sure T_Notiz is added at most once, even when both the note
        ' text filter and the mailing filter are set.
        If cboMailing.Text <> "" Then
            If InStr(strSqlSelect, "T_Notiz") = 0 Then
                strSqlSelect &= ", T_Notiz "
                strSqlSearch &= "and T_Adresse.ID = T_Notiz.Adre_ID "
            End If
            strSqlSearch &= "and Mail_ID = " & cboMailing.SelectedValue & " "
        End If
        ' Both the input and the four phone columns go through functions named GetOnlyNum: the
        ' client-side one and the database one. The four LIKE tests are wrapped in parentheses so
        ' their ORs stay one term of the AND chain.
        If txtTel.Text <> "" Then
            Dim strTel As String = GetOnlyNum(txtTel.Text)
            strSqlSearch &= "and (dbo.GetOnlyNum(Telefon) like '%" & strTel & "%' "
            strSqlSearch &= "or dbo.GetOnlyNum(Telefon2) like '%" & strTel & "%' "
            strSqlSearch &= "or dbo.GetOnlyNum(Mobiltelefon) like '%" & strTel & "%' "
            strSqlSearch &= "or dbo.GetOnlyNum(Fax) like '%" & strTel & "%') "
        End If
        Dim intKunde As Integer
        ' The count always uses Inaktiv = 0, whatever chkInaktiv says. Take the text "Mey",
        ' matching exactly one active name, with blnNoPopUpKunde set to False. Here frmKunde opens
        ' for that ID and "" is returned, and LoadGrid then closes the search form.
        If txtKunde.Text <> "" Then
            intKunde = GetWert("Select count (*) from T_Adresse where Inaktiv = 0 and Name like '%" & Replace(txtKunde.Text, "'", "''") & "%'")
            If (intKunde = 1) And (blnNoPopUpKunde = False) Then
                objFrmKunde.MdiParent = MdiParent
                objFrmKunde.frmListe = Me
                objFrmKunde.intID = GetWert("Select ID from T_Adresse where Inaktiv = 0 and Name like '%" & Replace(txtKunde.Text, "'", "''") & "%'")
                objFrmKunde.Show()
                Return ""
            End If
            strSqlSearch &= "and Name like '%" & Replace(txtKunde.Text, "'", "''") & "%' "
        End If
        ' Each flag filter joins its own alias of T_Adre_Mast, so several filters combine as AND.
        ' With Ken1 and Ken2 both set, an address needs both assignments.
        If cboKen1.Text <> "" Then
            strSqlSelect = strSqlSelect & ", T_Adre_Mast Ken1 "
            strSqlSearch = strSqlSearch & "and T_Adresse.ID = Ken1.Adre_ID and Ken1.Mast_ID = " & cboKen1.SelectedValue & " "
        End If
        If cboKen2.Text <> "" Then
            strSqlSelect = strSqlSelect & ", T_Adre_Mast Ken2 "
            strSqlSearch = strSqlSearch & "and T_Adresse.ID = Ken2.Adre_ID and Ken2.Mast_ID = " & cboKen2.SelectedValue & " "
        End If
        ' For example, if the checked items have values 3 and 8, the loop builds "in(3,8,".
        ' Substring drops the last comma and ")" closes the list, giving "in(3,8)".
        If cboKen3.CheckedItems.Count > 0 Then
            strSqlSelect &= ", T_Adre_Mast Ken3 "
            strSqlSearch &= "and T_Adresse.ID = Ken3.Adre_ID and Ken3.Mast_ID in("
            For Each o As CCBoxItem In cboKen3.CheckedItems
                strSqlSearch &= CStr(o.Value) & ","
            Next
            strSqlSearch = strSqlSearch.Substring(0, strSqlSearch.Length - 1) & ")"
        End If
        If cboKen4.Text <> "" Then
            strSqlSelect = strSqlSelect & ", T_Adre_Mast Ken4 "
            strSqlSearch = strSqlSearch & "and T_Adresse.ID = Ken4.Adre_ID and Ken4.Mast_ID = " & cboKen4.SelectedValue & " "
        End If

        If cboKen5.Text <> "" Then
            strSqlSelect = strSqlSelect & ", T_Adre_Mast Ken5 "
            strSqlSearch = strSqlSearch & "and T_Adresse.ID = Ken5.Adre_ID and Ken5.Mast_ID = " & cboKen5.SelectedValue & " "
        End If
        If cboKen6.Text <> "" Then
            strSqlSelect = strSqlSelect & ", T_Adre_Mast Ken6 "
            strSqlSearch = strSqlSearch & "and T_Adresse.ID = Ken6.Adre_ID and Ken6.Mast_ID = " & cboKen6.SelectedValue & " "
        End If
        ' Anre, Ke10 and Ke11 are ID columns on T_Adresse itself, so these filters need no extra
        ' join.
        If cboAnre.Text <> "" Then
            strSqlSearch = strSqlSearch & "and T_Adresse.Anre_ID = " & cboAnre.SelectedValue & " "
        End If
        If cboKen10.Text <> "" Then
            strSqlSearch = strSqlSearch + "and T_Adresse.Ke10_ID = " & cboKen10.SelectedValue & " "
        End If
        If cboKen11.Text <> "" Then
            strSqlSearch = strSqlSearch + "and T_Adresse.Ke11_ID = " & cboKen11.SelectedValue & " "
        End If
        ' Land is matched against the displayed text of cboLand, not its SelectedValue.
        If cboLand.Text <> "" Then
            strSqlSearch &= "and T_Adresse.Land = '" & Replace(cboLand.Text, "'", "''") & "' "
        End If
        ' Only the default shape needs the group by. Its count() forces every other output column
        ' into the grouping, including the note columns from the latest-note join. The other two
        ' shapes are plain concatenations.
        Select Case strSpalten
            Case "NurID"
                strSql = strTemp & strSqlSelect & strSqlSearch
            Case "MitSel"
                strSql = strTemp & strSqlSelect & strSqlSearch
            Case Else
                strSql = strTemp & strSqlSelect & strSqlSearch & _
                        " group by T_Adresse.ID,T_Adresse.Vorname,T_Adresse.Name,T_Adresse.Telefon,T_Adresse.EMail,T_Adresse.Ort,T_Notiz.Notiz ,T_Notiz.Datum_d "
        End Select
        Return strSql
    End Function

    ''' <summary>
    ''' Most combos are bound to active T_MasterData rows of one PrgType, shown as GLong with ID as
    ''' the value. cboKen3 is filled item by item with CCBoxItem objects because GetSQL reads it
    ''' through CheckedItems. cboKenType has to be bound before cboKenSel, whose query uses
    ''' cboKenType.SelectedValue to pick its first item set.
    ''' </summary>
    Private Sub LoadCbo()
        cboKen1.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ken1' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen1.DisplayMember = "GLong"
        cboKen1.ValueMember = "ID"
        cboKen2.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ken2'and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen2.DisplayMember = "GLong"
        cboKen2.ValueMember = "ID"
        Dim tblTemp As DataTable
        tblTemp = GetDataSet("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ken3' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        For Each objRow As DataRow In tblTemp.Rows
            cboKen3.Items.Add(New CCBoxItem(CStr(objRow("GLong")), CType(objRow("ID"), Integer)))
        Next
        cboKen3.DisplayMember = "Name"
        cboKen3.ValueMember = "Value"
        cboKen4.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ken4' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen4.DisplayMember = "GLong"
        cboKen4.ValueMember = "ID"
        cboKen5.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ken5' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen5.DisplayMember = "GLong"
        cboKen5.ValueMember = "ID"

        cboKen6.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ken6' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen6.DisplayMember = "GLong"
        cboKen6.ValueMember = "ID"


        cboKen10.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ke10' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen10.DisplayMember = "GLong"
        cboKen10.ValueMember = "ID"

        cboKen11.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Ke11' and T_MasterData.Aktiv = 1 order by T_MasterData.Glong").Tables(0)
        cboKen11.DisplayMember = "GLong"
        cboKen11.ValueMember = "ID"

        ' The flag types are the T_MasterType rows whose Main_ID is the ID of the 'Kenz' type,
        ' ordered by Sort.
        cboKenType.DataSource = GetDataSet("Select T_MasterType.ID,T_MasterType.GType from T_MasterType where T_MasterType.Main_ID = (Select ID from T_MasterType where T_MasterType.PrgType='Kenz') order by T_MasterType.Sort").Tables(0)
        cboKenType.DisplayMember = "GType"
        cboKenType.ValueMember = "ID"

        cboKenSel.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterData.Aktiv = 1 and T_MasterType.PrgType=(Select PrgType from T_MasterType where ID = " & cboKenType.SelectedValue & ") order by T_MasterData.Glong").Tables(0)
        cboKenSel.DisplayMember = "GLong"
        cboKenSel.ValueMember = "ID"

        cboAnre.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='Anre' and T_MasterData.Aktiv = 1 ").Tables(0)
        cboAnre.DisplayMember = "GLong"
        cboAnre.ValueMember = "ID"

        cboMailing.DataSource = GetDataSetC("Select ID,Mailname,Mail_d from T_Mailing order by Mail_d desc").Tables(0)
        cboMailing.DisplayMember = "Mailname"
        cboMailing.ValueMember = "ID"

        cboLand.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterData.Aktiv = 1 and T_MasterType.PrgType='Coun'").Tables(0)
        cboLand.DisplayMember = "GLong"
        cboLand.ValueMember = "ID"

        cboUser.DataSource = GetDataSetC("Select T_User.ID,T_User.UserLong from T_User where T_User.Inaktiv=0 order by T_User.UserLong").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        ' Preselecting the current user's ID sets the default User_ID that btnAssignNote_Click
        ' writes into new notes.
        cboUser.SelectedValue = intGetUserID()


    End Sub

    ''' <summary>
    ''' An empty result from GetSQL means it has already opened frmKunde for a single match, so this
    ''' form closes instead of filling the grid. Otherwise GetSQL is called again to build the real
    ''' statement, "order by Name" is appended, the hit count is shown, column 0 (ID) is hidden and
    ''' the next four columns are sized.
    ''' </summary>
    Public Sub LoadGrid()
        If GetSQL() = "" Then
            Close()
            Exit Sub
        End If
        Dim strSql As String = GetSQL() & "order by Name"
        FillGrid(strSql, grdKunde)
        ' The cast assumes FillGrid has bound a DataSet as the grid's DataSource, and the count is
        ' read from its first table.
        lblTreffer.Text = "Treffer: " & CType(grdKunde.DataSource, DataSet).Tables(0).Rows.Count
        grdKunde.TableStyles(0).GridColumnStyles(0).Width = 0
        grdKunde.TableStyles(0).GridColumnStyles(1).Width = 200
        grdKunde.TableStyles(0).GridColumnStyles(2).Width = 150
        grdKunde.TableStyles(0).GridColumnStyles(3).Width = 200
        grdKunde.TableStyles(0).GridColumnStyles(4).Width = 150
        setButtonZuweisen()
    End Sub

    ''' <summary>
    ''' Assigning or removing a flag needs a type, a value and at least one visible grid row. If any
    ''' of these is missing, both buttons stay disabled.
    ''' </summary>
    Private Sub setButtonZuweisen()
        If cboKenType.Text <> "" And cboKenSel.Text <> "" And grdKunde.VisibleRowCount > 0 Then
            btnZuweisen.Enabled = True
            btnKenLöschen.Enabled = True
        Else
            btnZuweisen.Enabled = False
            btnKenLöschen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The matching IDs come from GetSQL("NurID"). The export writes name and address fields to
    ''' Serienbr.txt in the application folder, separated by semicolons (Chr(59)). A self-join
    ''' through Main_ID supplies the parent firm's name. The inner T_MasterData condition leaves out
    ''' addresses whose Anre_ID has no T_MasterData row. Word is started only if at least one row
    ''' was exported.
    ''' </summary>
    Private Sub btnSerienbrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerienbrief.Click
        If grdKunde.CurrentRowIndex >= 0 Then
            If ExportText("select Firm.Name as Firma,Firm.Name2, T_Adresse.Titel,T_MasterData.GLong as Anrede, T_Adresse.Name, T_Adresse.Vorname, T_Adresse.Abteilung,T_Adresse.Strasse, T_Adresse.PLZ, T_Adresse.Ort, T_Adresse.Land from T_Adresse left outer join T_Adresse Firm on  T_Adresse.Main_ID=Firm.ID, T_MasterData where T_MasterData.ID = T_Adresse.Anre_ID and T_Adresse.ID in(" & GetSQL("NurID") & ")", strGetAppPath() & "\Serienbr.txt", Chr(59)) > 0 Then
                Dim appWord As Object
                appWord = CreateObject("Word.Application")
                Dim objDoc As Object
                With appWord
                    ' Word is late-bound through CreateObject. The new document is based on the
                    ' template path that strGetParameter("WSer") returns.
                    objDoc = .Documents.Add(strGetParameter("WSer"))
                    With objDoc.MailMerge
                        ' The path is wrapped in literal quotes so that an application folder
                        ' containing spaces reaches OpenDataSource as a single name.
                        .OpenDataSource(Name:="""" & strGetAppPath() & "\Serienbr.txt""", _
                            ConfirmConversions:=False, ReadOnly:=False, LinkToSource:=True, _
                            AddToRecentFiles:=False, PasswordDocument:="", PasswordTemplate:="", _
                            WritePasswordDocument:="", WritePasswordTemplate:="", Revert:=False, Format:=0, _
                            Connection:="", SQLStatement:="", SQLStatement1:="")
                    End With
                    .CommandBars("Mail Merge").Visible = True
                    .visible = True

                End With
                MsgBox("fertig")
            Else
                MsgBox("Keine Adressen Exportiert", , "Fehler")
            End If

        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Checking reloads the grid in the MitSel shape, where every Selektiert value starts as 0, and
    ''' switches to the Hand cursor that the other handlers use as the selection-mode flag. This
    ''' path does not update lblTreffer or the assignment buttons. Unchecking restores the Default
    ''' cursor and the normal LoadGrid result.
    ''' </summary>
    Private Sub chkSelektion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelektion.CheckedChanged
        If chkSelektion.Checked Then
            FillGrid(GetSQL("MitSel") & "order by Name", grdKunde)
            grdKunde.TableStyles(0).GridColumnStyles(0).Width = 0
            grdKunde.TableStyles(0).GridColumnStyles(1).Width = 200
            grdKunde.TableStyles(0).GridColumnStyles(2).Width = 150
            grdKunde.TableStyles(0).GridColumnStyles(3).Width = 200
            grdKunde.TableStyles(0).GridColumnStyles(4).Width = 150
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
            LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Excel is late-bound and made visible before the data is written. ExpSQLExcel receives the
    ''' running instance and the query. Name2 is blank whenever the parent firm's name equals the
    ''' result of dbo.GetTopFirma, so the same name is not shown twice.
    ''' </summary>
    Private Sub btnXLExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXLExp.Click
        Dim appXL As Object
        appXL = CreateObject("Excel.Application")
        appXL.Workbooks.Add()
        appXL.Visible = True
        ExpSQLExcel(appXL, "select dbo.GetTopFirma(T_Adresse.ID) as Firma,case dbo.GetTopFirma(T_Adresse.ID) when Firm.Name then '' else Firm.Name end as Name2, T_Adresse.Titel,T_MasterData.GLong as Anrede, T_Adresse.Name, T_Adresse.Vorname, T_Adresse.Abteilung,T_Adresse.Strasse, T_Adresse.PLZ, T_Adresse.Ort, T_Adresse.Land, T_Adresse.Email, T_Adresse.Internet, T_Adresse.Telefon, T_Adresse.Fax from T_Adresse left outer join T_Adresse Firm on  T_Adresse.Main_ID=Firm.ID, T_MasterData where T_MasterData.ID = T_Adresse.Anre_ID and T_Adresse.ID in(" & GetSQL("NurID") & ") order by T_Adresse.Name", 1)
        ' On Error Resume Next covers only the final UserControl assignment, which hands the open
        ' Excel instance to the user. An error there is ignored, and the exported data is already
        ' written.
        On Error Resume Next
        appXL.UserControl = True
    End Sub

    ''' <summary>
    ''' Only the delete half of btnZuweisen_Click runs here, with the same two ways of choosing
    ''' targets. Unlike assigning, this path never touches the cursor.
    ''' </summary>
    Private Sub btnKenLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKenLöschen.Click
        If MsgBox("Wollen Sie das Kennzeichen jetzt wirklich löschen?", vbOKCancel) = vbCancel Then
            Exit Sub
        End If
        If chkSelektion.Checked Then
            Dim strSelected As String = strGetSelIDs(grdKunde, 5)
            If strSelected = "" Then
                MsgBox("Keine Adressen selektiert")
                Exit Sub
            End If
            ExecuteSQL("delete from T_Adre_Mast where Mast_ID = " & cboKenSel.SelectedValue & " and Adre_ID in (" & strSelected & ")", 30)
            LoadGrid()
            chkSelektion.Checked = False
        Else
            ExecuteSQL("delete from T_Adre_Mast where Mast_ID = " & cboKenSel.SelectedValue & " and Adre_ID in (select ID from (" & GetSQL() & ") Kunde)", 30)
        End If
    End Sub


    ''' <summary>
    ''' F5 runs the same search as the button. This handler fires only when the form itself receives
    ''' the key event.
    ''' </summary>
    Private Sub frmKundeSuchen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            btnSuchen.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' One T_Notiz row is inserted per target address. User_ID comes from cboUser, UVon_ID is the
    ''' logged-in user, Datum_d is today, and the follow-up date and text pass through TxtToDB. For
    ''' example, three checked rows produce three notes with the same text. Only selection mode
    ''' reloads the grid and leaves selection mode afterwards.
    ''' </summary>
    Private Sub btnAssignNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignNote.Click
        If MsgBox("Do you really want to add this note to all selected contacts?", vbOKCancel) = vbCancel Then
            Exit Sub
        End If
        If chkSelektion.Checked Then
            Dim strSelected As String = strGetSelIDs(grdKunde, 5)
            If strSelected = "" Then
                MsgBox("Keine Adressen selektiert")
                Exit Sub
            End If
            ExecuteSQL("insert into T_Notiz (User_ID,UVon_ID, Datum_d, Wiedervorlage_d, Notiz,Adre_ID) " & _
                " select " & cboUser.SelectedValue & "," & intGetUserID() & "," & TxtToDB(Today) & "," & TxtToDB(txtWiedervorlage_d.Text) & "," & TxtToDB(txtNote.Text) & ", ID from T_Adresse where ID in(" & strSelected & ") ", 30)
            Me.Cursor = Cursors.Default
            LoadGrid()
            chkSelektion.Checked = False
        Else
            ExecuteSQL("insert into T_Notiz (User_ID,UVon_ID, Datum_d, Wiedervorlage_d, Notiz,Adre_ID) " & _
                " select " & cboUser.SelectedValue & "," & intGetUserID() & "," & TxtToDB(Today) & "," & TxtToDB(txtWiedervorlage_d.Text) & "," & TxtToDB(txtNote.Text) & ", ID from (" & GetSQL() & ") Kunde", 30)
        End If
    End Sub

    ''' <summary>
    ''' btnAssignNote_Click reads the follow-up date from txtWiedervorlage_d, not from the picker,
    ''' so every picker change is copied into the text box.
    ''' </summary>
    Private Sub datWiedervorlage_d_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles datWiedervorlage_d.ValueChanged
        txtWiedervorlage_d.Text = datWiedervorlage_d.Text
    End Sub

    ''' <summary>
    ''' The CancelEventArgs is passed through so that blnDate can cancel validation of the typed
    ''' follow-up date.
    ''' </summary>
    Private Sub txtWiedervorlage_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWiedervorlage_d.Validating
        blnDate(txtWiedervorlage_d, e)
    End Sub
End Class
