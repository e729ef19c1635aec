' Edits one project row in T_Projekt and the hours, expenses, staff and notes that hang off it.
' Load fills the lookup combos, then either reads the stored project with its customer and
' responsible-contact addresses or pre-fills the start date for a new one. The grids are filled
' and refilled through basDataAccess, keyed on intID. Before opening a child dialog, printing or
' setting an outcome, many handlers call SaveData, which turns a new project into a stored row and
' replaces intID with its identity. The ProjRW right is checked both when the buttons are set up
' and again inside SaveData.
Option Strict Off
Option Explicit On 

Public Class frmProjekt

    ''' <summary>
    ''' Key of the project being edited. 0 means a new project: SaveData then inserts a row and
    ''' overwrites this with the new identity. Every grid and count query filters on Proj_ID equal
    ''' to this value.
    ''' </summary>
    Public intID As Integer
    ''' <summary>
    ''' Customer address ID, written to Adre_ID. Load only reads it from the database when intID is
    ''' set. For a new project, whatever the caller assigned before showing the form is used for the
    ''' button caption and the first save.
    ''' </summary>
    Public intAdreID As Integer
    ''' <summary>
    ''' Address ID of the responsible contact, written to ProjVerAdre_ID. It is set on load or by
    ''' btnCust. Print also uses it to pick the address columns added to each note.
    ''' </summary>
    Dim intProjVerantAdreID As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The combo lists are filled before the record is loaded, so their lists exist when the stored
    ''' PArt, PerC and PerF values are put into the form. The caption, grids, notes and rights then
    ''' run for both new and existing projects.
    ''' </summary>
    Private Sub frmProjekt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCbos()
        If intID <> 0 Then
            Dim SQL As String
            ' T_Adresse is joined twice. The alias Proj supplies the responsible contact's Name,
            ' Vorname and Land next to the customer name, which is returned as Kunde.
            SQL = "SELECT T_Projekt.*, T_Adresse.Name as Kunde,Proj.Name,Proj.Vorname,Proj.Land FROM T_Projekt "
            SQL = SQL & "Left join T_Adresse on (T_Adresse.ID = T_Projekt.Adre_ID) "
            SQL = SQL & "Left join T_Adresse as Proj on (Proj.ID = T_Projekt.ProjVerAdre_ID) where T_Projekt.ID = " & intID
            basDataAccess.FillForm(SQL, Me)
            ' Both address IDs live in fields rather than controls, so they are read separately.
            ' SaveData writes them back unchanged unless a picker dialog has replaced them.
            intProjVerantAdreID = basDataAccess.GetWert("SELECT ProjVerAdre_ID FROM T_Projekt where T_Projekt.ID = " & intID)
            intAdreID = basDataAccess.GetWert("SELECT Adre_ID FROM T_Projekt where T_Projekt.ID = " & intID)
        Else
            ' A new project starts today, formatted with the short date pattern "d".
            txtStart_d.Text = Format(Now, "d")
        End If
        ' This runs in both branches. For a new project it shows the name of the address the
        ' caller preset in intAdreID, if any.
        btnKunde.Text = basDataAccess.GetWert("select T_Adresse.Name from T_Adresse where ID=" & intAdreID)
        LoadGrid()
        FillNotiz()
        SetBenutzerrechte()
    End Sub
    Public Sub FillCbos()
        ' Only active PArt entries (Aktiv=1) are offered. The PerC and PerF lists show every entry
        ' as Sort, a space, then GLong, for example Sort "10" and GLong "X" give "10 X". They are
        ' sorted by that text, so the Sort prefix orders them.
        cboPArt.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='PArt' and Aktiv=1 order by 2").Tables(0)
        cboPArt.DisplayMember = "GLong"
        cboPArt.ValueMember = "ID"
        cboPerC.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.Sort + ' ' + T_MasterData.GLong as GL from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='PerC' order by 2").Tables(0)
        cboPerC.DisplayMember = "GL"
        cboPerC.ValueMember = "ID"
        cboPerF.DataSource = basDataAccess.GetDataSetC("Select T_MasterData.ID,T_MasterData.Sort + ' ' + T_MasterData.GLong as GL from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='PerF' order by 2").Tables(0)
        cboPerF.DisplayMember = "GL"
        cboPerF.ValueMember = "ID"
    End Sub
    Private Sub SetBenutzerrechte()

        ' Without ProjRW the save button and the hour and expense edit/delete buttons are
        ' disabled. The staff and note buttons stay as they are.
        If Not basDataAccess.blnGetRecht("ProjRW") Then
            btnSpeichern.Enabled = False
            btnStdNeu.Enabled = False
            btnStdLoeschen.Enabled = False
            btnStdBearbeiten.Enabled = False
            btnSpesenBearbeiten.Enabled = False
            btnSpesenLoeschen.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the hours, expenses and staff grids and both totals. It runs on load and after each
    ''' modal child dialog. Column 0 of each grid is the row ID: it is hidden with width 0 but read
    ''' by the edit and delete handlers through grid(row, 0).
    ''' </summary>
    Sub LoadGrid()
        Dim SQLAdd As String
        ' The hours grid lists only rows with Type='Sales', newest day first. The total below sums
        ' Stunden over every hours row of the project without that filter.
        SQLAdd = "Select T_ProjektStunden.ID,Tag,UserLong,Beschreibung,Stunden,T_MasterData.GLong from T_ProjektStunden inner join T_User on T_ProjektStunden.User_ID=T_User.ID Left join T_MasterData on T_ProjektStunden.Typ_ID=T_MasterData.ID where Type='Sales' and Proj_ID=" & intID & " order by Tag desc"
        basDataAccess.FillGrid(SQLAdd, grdStunden)
        grdStunden.TableStyles(0).GridColumnStyles(0).Width = 0
        grdStunden.TableStyles(0).GridColumnStyles(1).Width = 80
        grdStunden.TableStyles(0).GridColumnStyles(2).Width = 120
        grdStunden.TableStyles(0).GridColumnStyles(3).Width = 250
        grdStunden.TableStyles(0).GridColumnStyles(4).Width = 50
        grdStunden.TableStyles(0).GridColumnStyles(5).Width = 120
        txtSumme.Text = basDataAccess.GetWert("Select sum(Stunden) from T_ProjektStunden inner join T_User on T_ProjektStunden.User_ID=T_User.ID where Proj_ID=" & intID)

        ' Expenses reach the project through their hours row (PrSt_ID). They take that row's Tag
        ' and user, and are listed newest first.
        SQLAdd = "Select T_Spesen.ID,Tag,UserLong,T_Spesen.Beschreibung,Betrag,Extern from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID inner join T_User on T_ProjektStunden.User_ID=T_User.ID where Proj_ID=" & intID & " order by Tag desc"
        basDataAccess.FillGrid(SQLAdd, grdSpesen)
        grdSpesen.TableStyles(0).GridColumnStyles(0).Width = 0
        grdSpesen.TableStyles(0).GridColumnStyles(1).Width = 50
        grdSpesen.TableStyles(0).GridColumnStyles(2).Width = 50
        grdSpesen.TableStyles(0).GridColumnStyles(3).Width = 50
        grdSpesen.TableStyles(0).GridColumnStyles(4).Width = 350
        txtSummeSpesen.Text = basDataAccess.GetWert("Select sum(Betrag) from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID inner join T_User on T_ProjektStunden.User_ID=T_User.ID where Proj_ID=" & intID)

        ' Project staff with role text (GLong) and hourly rate. The left join keeps staff rows
        ' that have no role entry.
        SQLAdd = "Select T_ProjektMitarbeiter.ID,UserLong,GLong as Projektmitarbeiterart,Stundensatz from T_ProjektMitarbeiter left join T_MasterData on T_ProjektMitarbeiter.PMAr_ID=T_MasterData.ID inner join T_User on T_ProjektMitarbeiter.User_ID=T_User.ID where Proj_ID=" & intID & " order by UserLong desc"
        basDataAccess.FillGrid(SQLAdd, grdMitarbeiter)
        grdMitarbeiter.TableStyles(0).GridColumnStyles(0).Width = 0
        grdMitarbeiter.TableStyles(0).GridColumnStyles(1).Width = 100
        grdMitarbeiter.TableStyles(0).GridColumnStyles(2).Width = 150
        grdMitarbeiter.TableStyles(0).GridColumnStyles(3).Width = 100

    End Sub
    ''' <summary>
    ''' Lists the project's notes ordered by Erledigt first, then newest follow-up date. It also
    ''' writes the note count into the tab caption, for example 3 notes give "Notes (3)". Column 0
    ''' is the hidden note ID used by the note buttons.
    ''' </summary>
    Public Sub FillNotiz()
        Dim SQLAdd As String
        SQLAdd = "Select T_Notiz.ID,T_Notiz.Wiedervorlage_d as Wiedervorlage,T_Notiz.Notiz,T_Notiz.Datum_d as Vom,T_Notiz.Erledigt, T_User.UserShort as Für, T_User1.UserShort as Von, T_Projekt.Projekt, T_Notiz.ActualNote from T_Notiz inner join T_User on T_Notiz.User_ID = T_User.ID left outer join T_User as T_User1 on T_Notiz.UVon_ID = T_User1.ID left outer join T_Projekt on T_Notiz.Proj_ID = T_Projekt.ID where T_Notiz.Proj_ID = " & intID & " order by Erledigt, Wiedervorlage_d desc"
        basDataAccess.FillGrid(SQLAdd, grdNotiz)
        grdNotiz.BackColor = Color.Aqua
        grdNotiz.TableStyles(0).GridColumnStyles(0).Width = 0
        grdNotiz.TableStyles(0).GridColumnStyles(1).Width = 80
        grdNotiz.TableStyles(0).GridColumnStyles(2).Width = 300
        grdNotiz.TableStyles(0).GridColumnStyles(3).Width = 65
        grdNotiz.TableStyles(0).GridColumnStyles(4).Width = 49
        grdNotiz.TableStyles(0).GridColumnStyles(5).Width = 25
        grdNotiz.TableStyles(0).GridColumnStyles(6).Width = 30
        grdNotiz.TableStyles(0).GridColumnStyles(7).Width = 150
        grdNotiz.TableStyles(0).GridColumnStyles(7).Width = 50
        pagNote.Text = "Notes (" & basDataAccess.GetWert("Select Count(*) from T_Notiz where Proj_ID=" & intID) & ")"
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        SaveData()
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes the form to T_Projekt and returns the result of ExecuteSQL. intID = 0 inserts a new
    ''' row; any other value updates that row. Callers that must not go on after a failed save check
    ''' the result. Without ProjRW nothing is written and the stored project stands (True).
    ''' </summary>
    Function SaveData() As Boolean
        Dim SQL As String
        If Not basDataAccess.blnGetRecht("ProjRW") Then Return True
        If intID <> 0 Then
            SQL = "Update T_Projekt set "
            ' The SET list and the insert column list below cover the same eighteen columns. A new
            ' column must be added to both branches.
            SQL += "Adre_ID=" & basGlobaleFunktionen.NumToDB(intAdreID) & ", "
            SQL += "Projekt=" & basGlobaleFunktionen.TxtToDB(txtProjekt.Text) & ", "
            SQL += "Projekt_n=" & basGlobaleFunktionen.TxtToDB(txtProjekt_n.Text) & ", "
            SQL += "Beschreibung=" & basGlobaleFunktionen.TxtToDB(txtBeschreibung.Text) & ", "
            SQL += "Start_d=" & basGlobaleFunktionen.TxtToDB(txtStart_d.Text) & ", "
            SQL += "Festpreis=" & basGlobaleFunktionen.NumToDB(txtFestpreis.Text) & ", "
            SQL += "Stunden=" & basGlobaleFunktionen.NumToDB(txtStunden.Text) & ", "
            SQL += "Stundensatz=" & basGlobaleFunktionen.NumToDB(txtStundensatz.Text) & ", "
            SQL += "PArt_ID=" & basGlobaleFunktionen.NumToDB(cboPArt.SelectedValue) & ", "
            SQL += "PerC_ID=" & basGlobaleFunktionen.NumToDB(cboPerC.SelectedValue) & ", "
            SQL += "PerF_ID=" & basGlobaleFunktionen.NumToDB(cboPerF.SelectedValue) & ", "
            SQL += "Inaktiv=" & basGlobaleFunktionen.ChkToDB(chkInaktiv.Checked) & ", "
            SQL += "Inaktiv_d=" & basGlobaleFunktionen.TxtToDB(txtInaktiv_d.Text) & ", "
            SQL += "EO_d=" & basGlobaleFunktionen.TxtToDB(txtEO_d.Text) & ", "
            SQL += "ED_d=" & basGlobaleFunktionen.TxtToDB(txtED_d.Text) & ", "
            SQL += "ReportTracking=" & basGlobaleFunktionen.ChkToDB(chkReportTracking.Checked) & ", "
            SQL += "BudgetRelevant=" & basGlobaleFunktionen.ChkToDB(chkBudgetRelevant.Checked) & ", "
            SQL += "ProjVerAdre_ID=" & basGlobaleFunktionen.NumToDB(intProjVerantAdreID) & " "
            SQL += "where ID= " & intID
            SaveData = basDataAccess.ExecuteSQL(SQL, 30)
        Else
            ' The new project number is generated just before the insert and also shown in the
            ' text box, so the same value is stored and displayed.
            txtProjekt_n.Text = strGetNewProjekt_n()
            SQL = "insert into T_Projekt (Adre_ID, Projekt, Projekt_n, Beschreibung,Start_d,Festpreis,Stunden,Stundensatz,PArt_ID,PerC_ID,PerF_ID,Inaktiv,Inaktiv_d,EO_d,ED_d,ReportTracking,BudgetRelevant,ProjVerAdre_ID) values("
            SQL += basGlobaleFunktionen.NumToDB(intAdreID) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtProjekt.Text) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtProjekt_n.Text) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtBeschreibung.Text) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtStart_d.Text) & ", "
            SQL += basGlobaleFunktionen.NumToDB(txtFestpreis.Text) & ", "
            SQL += basGlobaleFunktionen.NumToDB(txtStunden.Text) & ", "
            SQL += basGlobaleFunktionen.NumToDB(txtStundensatz.Text) & ", "
            SQL += basGlobaleFunktionen.NumToDB(cboPArt.SelectedValue) & ", "
            SQL += basGlobaleFunktionen.NumToDB(cboPerC.SelectedValue) & ", "
            SQL += basGlobaleFunktionen.NumToDB(cboPerF.SelectedValue) & ", "
            SQL += basGlobaleFunktionen.ChkToDB(chkInaktiv.Checked) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtInaktiv_d.Text) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtEO_d.Text) & ", "
            SQL += basGlobaleFunktionen.TxtToDB(txtED_d.Text) & ", "
            SQL += basGlobaleFunktionen.ChkToDB(chkReportTracking.Checked) & ", "
            SQL += basGlobaleFunktionen.ChkToDB(chkBudgetRelevant.Checked) & ", "
            SQL += basGlobaleFunktionen.NumToDB(intProjVerantAdreID) & ") "
            SaveData = basDataAccess.ExecuteSQL(SQL, 30)
            If SaveData = True Then
                ' The new identity becomes intID. Later saves on this form then update instead of
                ' inserting again, and child forms opened afterwards receive the real key.
                intID = basDataAccess.GetWert("SELECT @@IDENTITY")
            End If
        End If
    End Function
    ''' <summary>
    ''' Builds the next project number as two-digit year, dash, four-digit counter. It takes the
    ''' highest Projekt_n beginning with this year, reads the counter from character 4 on, and adds
    ''' 1. For example year "24" with max "24-0041" gives "0041", then 42, then "24-0042".
    ''' </summary>
    Private Function strGetNewProjekt_n() As String
        ' If the lookup or the Int conversion raises an error, the assignment is skipped and the
        ' result stays empty. The last line then turns that into yy-0001.
        On Error Resume Next
        Dim strAnfang As String
        strAnfang = Format(Now, "yy")
        strGetNewProjekt_n = strAnfang & "-" & Format(Int(basDataAccess.GetWert("Select substring(max(Projekt_n),4,8) from T_Projekt where substring(Projekt_n,0,3)='" & strAnfang & "'")) + 1, "0000")
        If strGetNewProjekt_n = "" Then strGetNewProjekt_n = Format(Now, "yy") & "-0001"
    End Function

    ''' <summary>
    ''' Saves first so a new project has a row before hours are entered. frmStunden opens modeless
    ''' in the same MDI parent without a project ID, and the grids here are not reloaded when it
    ''' closes.
    ''' </summary>
    Private Sub btnStdNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdNeu.Click
        Dim frm As frmStunden
        frm = New frmStunden
        SaveData()
        frm.MdiParent = MdiParent
        frm.Show()
    End Sub

    Private Sub btnStdBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdBearbeiten.Click
        Dim frm As frmStundenProjekt
        frm = New frmStundenProjekt
        ' An empty grid only beeps. Otherwise the ID in hidden column 0 of the current row is
        ' handed to the modal editor, and the grids and totals are reloaded afterwards.
        If CType(grdStunden.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            SaveData()
            frm.intID = grdStunden(grdStunden.CurrentRowIndex, 0)
            frm.ShowDialog()
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnStdLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdLoeschen.Click
        Dim SQLDel As String
        ' Only an explicit No cancels. The row index and ID are then checked, so a grid with no
        ' current row or an ID of 0 beeps instead of deleting.
        If MsgBox("Wollen Sie wirklich den Eintrag löschen. Das löscht auch alle angehängten Spesen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If grdStunden.CurrentRowIndex >= 0 AndAlso grdStunden(grdStunden.CurrentRowIndex, 0) > 0 Then
            SQLDel = "Delete from T_ProjektStunden where ID=" & grdStunden(grdStunden.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(SQLDel, 30)
            ' A full reload is used so the hours total and the expenses grid are refreshed too.
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSpesenBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesenBearbeiten.Click
        Dim frm As frmSpesen
        frm = New frmSpesen
        If CType(grdSpesen.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            SaveData()
            frm.intID = grdSpesen(grdSpesen.CurrentRowIndex, 0)
            frm.ShowDialog()
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnSpesenLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesenLoeschen.Click
        Dim SQLDel As String
        If MsgBox("Wollen Sie wirklich den Eintrag löschen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If grdSpesen.CurrentRowIndex >= 0 AndAlso grdSpesen(grdSpesen.CurrentRowIndex, 0) > 0 Then
            SQLDel = "Delete from T_Spesen where ID=" & grdSpesen(grdSpesen.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(SQLDel, 30)
            ' The deleted row is removed from the bound DataSet rather than reloaded through
            ' LoadGrid. txtSummeSpesen therefore keeps its old value until the next reload.
            CType(grdSpesen.BindingContext(grdSpesen.DataSource, grdSpesen.DataMember).Current, DataRowView).Delete()
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' On every repaint the current row is selected, so the whole row stays highlighted. The
    ''' VisibleRowCount check skips empty grids, where there is no current row to select.
    ''' </summary>
    Private Sub grdStunden_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdStunden.Paint
        If grdStunden.VisibleRowCount > 0 Then
            grdStunden.Select(grdStunden.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdStunden_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdStunden.DoubleClick
        ' Double-click reuses the button handler, including its empty-grid check and save.
        btnStdBearbeiten.PerformClick()
    End Sub

    Private Sub grdSpesen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdSpesen.Paint
        If grdSpesen.VisibleRowCount > 0 Then
            grdSpesen.Select(grdSpesen.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdSpesen_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdSpesen.DoubleClick
        btnSpesenBearbeiten.PerformClick()
    End Sub

    Private Sub txtStart_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStart_d.Validating
        ' The CancelEventArgs is passed on, so blnDate can cancel leaving the field. The currency
        ' and numeric handlers below follow the same pattern.
        blnDate(txtStart_d, e)
    End Sub

    Private Sub btnMANeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMANeu.Click
        Dim frm As frmProjektMA
        frm = New frmProjektMA
        ' Saving first gives a new project its intID before it is passed as the staff row's
        ' project key.
        SaveData()
        frm.intProjID = intID
        frm.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub btnMABearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMABearbeiten.Click
        Dim frm As frmProjektMA
        frm = New frmProjektMA
        If CType(grdMitarbeiter.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            SaveData()
            frm.intID = grdMitarbeiter(grdMitarbeiter.CurrentRowIndex, 0)
            frm.ShowDialog()
            LoadGrid()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnMALoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMALoeschen.Click
        Dim SQLDel As String
        If MsgBox("Wollen Sie wirklich den Eintrag löschen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If grdMitarbeiter.CurrentRowIndex >= 0 AndAlso grdMitarbeiter(grdMitarbeiter.CurrentRowIndex, 0) > 0 Then
            SQLDel = "Delete from T_ProjektMitarbeiter where ID=" & grdMitarbeiter(grdMitarbeiter.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(SQLDel, 30)
            ' As with expenses, only the local row is removed after the database delete. The grid
            ' is not reloaded.
            CType(grdMitarbeiter.BindingContext(grdMitarbeiter.DataSource, grdMitarbeiter.DataMember).Current, DataRowView).Delete()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdMitarbeiter_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdMitarbeiter.DoubleClick
        btnMABearbeiten.PerformClick()
    End Sub

    Private Sub grdMitarbeiter_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMitarbeiter.Paint
        If grdMitarbeiter.VisibleRowCount > 0 Then
            grdMitarbeiter.Select(grdMitarbeiter.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub txtStundensatz_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStundensatz.Validating
        blnCurrency(txtStundensatz, e)
    End Sub

    Private Sub txtFestpreis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFestpreis.Validating
        blnCurrency(txtFestpreis, e)
    End Sub

    Private Sub txtStunden_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStunden.Validating
        blnNumeric(txtStunden, e)
    End Sub


    Private Sub btnNotizBearb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotizBearb.Click
        NotizBearbeiten()
    End Sub

    Private Sub NotizBearbeiten()
        Dim frm As frmNotiz
        frm = New frmNotiz
        If CType(grdNotiz.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            ' Opening a note is stopped if the project cannot be saved. frmNotiz gets this form as
            ' frmListe, plus the row index, so it can refer back to this list.
            If SaveData() = False Then Exit Sub
            frm.MdiParent = MdiParent
            frm.frmListe = Me
            frm.intID = grdNotiz(grdNotiz.CurrentRowIndex, 0)
            ' The note's own Adre_ID is read from T_Notiz instead of using intAdreID, so a note
            ' keeps the address it was stored with.
            frm.intAdreID = basDataAccess.GetWert("Select Adre_ID from T_Notiz where ID = " & grdNotiz(grdNotiz.CurrentRowIndex, 0))
            frm.intProjID = intID
            frm.intListeIndex = grdNotiz.CurrentRowIndex
            frm.Show()
        Else
            Beep()
        End If
    End Sub


    Private Sub btnNotizDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotizDel.Click
        If CType(grdNotiz.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            If MsgBox("Do you really want to delete this note?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Dim sql As String
            sql = "Delete from T_Notiz where ID=" & grdNotiz(grdNotiz.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(sql, 30)
            ' The row is deleted locally, then FillNotiz reloads the grid and the count caption
            ' from the database anyway.
            CType(grdNotiz.DataSource, DataSet).Tables(0).Rows(grdNotiz.CurrentCell.RowNumber).Delete()
            FillNotiz()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnErledigt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErledigt.Click
        If CType(grdNotiz.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            Dim sql As String
            ' In the database, -(erledigt-1) turns 0 into 1 and 1 into 0. FillNotiz then reloads
            ' the grid, so the grid shows the stored value.
            sql = "update T_Notiz set erledigt=-(erledigt-1) where ID=" & grdNotiz(grdNotiz.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(sql, 30)
            CType(grdNotiz.DataSource, DataSet).Tables(0).Rows(grdNotiz.CurrentRowIndex).Item("erledigt") = -(CType(grdNotiz.DataSource, DataSet).Tables(0).Rows(grdNotiz.CurrentRowIndex).Item("erledigt")) - 1
            FillNotiz()
        Else
            Beep()
        End If
    End Sub

    Private Sub grdNotiz_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdNotiz.DoubleClick
        NotizBearbeiten()
    End Sub

    Private Sub grdNotiz_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdNotiz.Paint
        If grdNotiz.VisibleRowCount > 0 Then
            grdNotiz.Select(grdNotiz.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnActualNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualNote.Click
        If CType(grdNotiz.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            Dim sql As String
            ' At most one note per project carries ActualNote=1. Any note that has it is cleared
            ' first, then the selected note is marked. Print without "all" prints only that note.
            Dim intActualNoteID As Integer = basDataAccess.GetWert("Select ID from T_Notiz where ActualNote=1 and Proj_ID=" & intID)
            If intActualNoteID <> 0 Then
                sql = "update T_Notiz set ActualNote= 0 where ID=" & intActualNoteID
                basDataAccess.ExecuteSQL(sql, 30)
            End If
            sql = "update T_Notiz set ActualNote= 1 where ID=" & grdNotiz(grdNotiz.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(sql, 30)
            FillNotiz()
        Else
            Beep()
        End If
    End Sub

    Private Sub btnCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCust.Click
        Dim frm As New frmEmailSuchen
        If frm.ShowDialog = DialogResult.OK Then
            ' frmEmailSuchen's grid columns 0, 1, 5 and 6 hold the ID, name, first name and
            ' country. Only the ID is kept for saving; the text boxes are for display.
            intProjVerantAdreID = frm.grdKunde.Item(frm.grdKunde.CurrentRowIndex, 0)
            txtName.Text = mvs(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 1))
            txtVorname.Text = mvs(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 5))
            txtLand.Text = mvs(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 6))
        End If
    End Sub

    Private Sub txtEO_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEO_d.Validating
        blnDate(txtEO_d, e)
    End Sub

    Private Sub txtED_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtED_d.Validating
        blnDate(txtED_d, e)
    End Sub


    Private Sub btnKunde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKunde.Click
        Dim frm As New frmEmailSuchen
        If frm.ShowDialog = DialogResult.OK Then
            ' Only the ID and the caption change here. The new customer reaches the database on
            ' the next SaveData.
            intAdreID = frm.grdKunde.Item(frm.grdKunde.CurrentRowIndex, 0)
            btnKunde.Text = mvs(frm.grdKunde(frm.grdKunde.CurrentRowIndex, 1))
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Print(False)
    End Sub

    Private Sub btnPrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintAll.Click
        Print(True)
    End Sub

    Private Sub Print(ByVal blnAll As Boolean)
        ' Saving first makes sure the master query's T_Projekt.Adre_ID matches intAdreID, which
        ' the detail rows carry.
        If SaveData() = False Then Exit Sub
        Dim SQLMaster As String = "SELECT T_Adresse.ID,Name,isnull(Vorname,'') as Vorname,isnull(Name2,'') as Name2,isnull(Abteilung,'') as Abteilung,isnull(Telefon,'') as Telefon, isnull(Telefon2,'')as Telefon2,isnull(Fax,'')as Fax,isnull(Strasse,'')as Strasse,isnull(plz,'')as PLZ,isnull(ort,'')as Ort,isnull(Mobiltelefon,'')as Mobiltelefon ,isnull(Info,'')as Info, T_Projekt.Projekt FROM T_Projekt inner join T_Adresse on T_Projekt.Adre_ID= T_Adresse.ID where T_Projekt.ID = " & intID
        Dim SQLDetail As String
        ' Each note row gets intAdreID as a constant column, Pseudo_Adre_ID. The master/detail
        ' relation ID to Pseudo_Adre_ID then links every note to the single master row: with
        ' intAdreID 57, master T_Adresse.ID 57 matches every detail row.
        SQLDetail = "SELECT T_Notiz.*,T_User.UserLong," & intAdreID & " as Pseudo_Adre_ID,Name,isnull(Vorname,'') as Vorname FROM T_Notiz "
        SQLDetail += "inner join T_User on T_Notiz.UVon_ID=T_User.ID, T_Adresse "
        SQLDetail += "WHERE T_Notiz.Proj_ID =" & intID
        ' The comma join adds the responsible contact's Name and Vorname to each note. If no
        ' address has ID intProjVerantAdreID, the detail returns no notes. When blnAll is False,
        ' only the note with ActualNote=1 is kept.
        SQLDetail += " and T_Adresse.ID=" & intProjVerantAdreID & IIf(blnAll, "", " and T_Notiz.ActualNote=1 ") & " order by Erledigt, Wiedervorlage_d desc"

        With basDataAccess.llaReport
            .SetDataBinding(basDataAccess.GetDataSetMasterDetail(SQLMaster, SQLDetail, "ID", "Pseudo_Adre_ID"), "Master")
            ' List & Label uses the ProjectNotes.lst layout, skips the file and option dialogs,
            ' and prints to preview.
            .AutoDesignerFile = "ProjectNotes.lst"
            .AutoShowSelectFile = False
            .AutoShowPrintOptions = False
            .ConvertCRLF = True
            .AutoMasterMode = combit.ListLabel11.LlAutoMasterMode.AsFields
            .AutoDestination = combit.ListLabel11.LlPrintMode.Preview
        End With

        Try
            ' Holding only Ctrl while clicking opens the report designer instead of printing.
            ' Errors from either call are shown in a message box.
            If Control.ModifierKeys = Keys.Control Then
                basDataAccess.llaReport.Design()
            Else
                basDataAccess.llaReport.Print()
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    Private Sub btnToCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToCust.Click
        Dim frm As New frmKunde
        frm.MdiParent = MdiParent
        frm.intID = intAdreID
        frm.Show()
    End Sub

    Private Sub btnWon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWon.Click
        ' Sets PerC and PerF to the master-data entries whose Sort is '99', marks the project
        ' inactive as of today, and saves.
        cboPerC.SelectedValue = CInt(basDataAccess.GetWert("Select T_Masterdata.ID from T_Masterdata inner join T_Mastertype on T_Masterdata.Type_ID=T_Mastertype.ID where T_MasterType.PrgType='PerC' and T_Masterdata.Sort='99'"))
        cboPerF.SelectedValue = CInt(basDataAccess.GetWert("Select T_Masterdata.ID from T_Masterdata inner join T_Mastertype on T_Masterdata.Type_ID=T_Mastertype.ID where T_MasterType.PrgType='PerF' and T_Masterdata.Sort='99'"))
        chkInaktiv.Checked = True
        txtInaktiv_d.Text = Today
        SaveData()
    End Sub

    Private Sub btnLost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLost.Click
        ' Same as btnWon, except PerC takes the entry with Sort '00'.
        cboPerC.SelectedValue = CInt(basDataAccess.GetWert("Select T_Masterdata.ID from T_Masterdata inner join T_Mastertype on T_Masterdata.Type_ID=T_Mastertype.ID where T_MasterType.PrgType='PerC' and T_Masterdata.Sort='00'"))
        cboPerF.SelectedValue = CInt(basDataAccess.GetWert("Select T_Masterdata.ID from T_Masterdata inner join T_Mastertype on T_Masterdata.Type_ID=T_Mastertype.ID where T_MasterType.PrgType='PerF' and T_Masterdata.Sort='99'"))
        chkInaktiv.Checked = True
        txtInaktiv_d.Text = Today
        SaveData()
    End Sub

    Private Sub btnCancelP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelP.Click
        ' Only PerF changes here, to the entry with Sort '00'. PerC keeps its current value.
        cboPerF.SelectedValue = CInt(basDataAccess.GetWert("Select T_Masterdata.ID from T_Masterdata inner join T_Mastertype on T_Masterdata.Type_ID=T_Mastertype.ID where T_MasterType.PrgType='PerF' and T_Masterdata.Sort='00'"))
        chkInaktiv.Checked = True
        txtInaktiv_d.Text = Today
        SaveData()
    End Sub

    ''' <summary>
    ''' No save happens first, so for an unsaved project the new note gets intProjID 0.
    ''' </summary>
    Private Sub btnNotizNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotizNew.Click
        Dim frm As New frmNotiz
        frm.MdiParent = MdiParent
        frm.frmListe = Me
        frm.intAdreID = intAdreID
        frm.intProjID = intID
        frm.Show()
    End Sub

End Class
