''' <summary>
''' A generic list window for master data, driven by the public type code strType, which must be set
''' before the form loads. On load it picks a window title, hides or disables buttons per type and
''' user rights, and fills grdStamm through LoadGrid with a per-type query. Every query puts the
''' record ID in column 0, which LoadGrid hides; the New, Edit and Delete handlers read that cell of
''' the current row to know which record to act on. New and Edit open a type-specific detail form as
''' an MDI sibling and hand it a reference back to this list. Delete runs SQL directly and then
''' reloads the grid.
''' </summary>
Public Class frmStammdaten
    ''' <summary>
    ''' Type code that selects the query, title, rights check and detail form in every method below;
    ''' LoadGrid and the handlers read it and never change it.
    ''' </summary>
    Public strType As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database for the current strType and sets column widths. It is
    ''' public and is called again after each delete. The width settings assume FillGrid leaves a
    ''' table style at index 0 with one column style per selected column, in query order.
    ''' </summary>
    Public Sub LoadGrid()
        Dim strQuery As String
        ' Codes without their own case fall to Case Else, which lists T_MasterData rows whose
        ' master type has PrgType equal to strType.
        Select Case strType
            Case "Kenz", "KenE"
                ' Lists the child master types whose Main_ID is the ID of the type with this
                ' PrgType. Quotes in strType are doubled so the value stays inside the SQL string
                ' literal.
                strQuery = "Select T_MasterType.ID, T_MasterType.Sort as Nr, T_MasterType.GType as Description from T_MasterType where T_MasterType.Main_ID = (Select ID from T_MasterType where PrgType ='" & Replace(strType, "'", "''") & "') order by T_MasterType.Sort"
                FillGrid(strQuery, grdStamm)
                ' Worked example for Kenz: the columns are ID, Nr and Description, so the widths
                ' end up 0 (set after the Select), 50 and 300.
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 50
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 300

            Case "Anre"
                ' Anre has its own case because it shows Zusatz as the description and the Aktiv
                ' flag, instead of the Sort number used in Case Else.
                strQuery = "Select T_MasterData.ID, T_MasterData.Glong, T_MasterData.Zusatz as Description, T_MasterData.Aktiv as Active from T_MasterData, T_MasterType where T_MasterData.Type_ID = T_MAsterType.ID and T_MasterType.PrgType = '" & Replace(strType, "'", "''") & "' order by T_MasterData.Sort,T_MasterData.Glong"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 50
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 300
                grdStamm.TableStyles(0).GridColumnStyles(3).Width = 150

            Case "User"
                ' The Inaktiv column has no alias, so its header shows the raw column name.
                strQuery = "Select T_User.ID, T_User.SysName, T_User.UserShort as Initials, T_User.UserLong as Name,Inaktiv from T_User order by T_User.SysName"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 80
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 60
                grdStamm.TableStyles(0).GridColumnStyles(3).Width = 150
                grdStamm.TableStyles(0).GridColumnStyles(4).Width = 80

            Case "UsGr"
                strQuery = "Select ID, Name, Beschreibung as Description from T_UserGruppe order by Name"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 120
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 300

            Case "Links"
                ' The PrgType here is the fixed literal 'WPag', not strType.
                strQuery = "Select T_MasterData.ID, T_MasterData.GShort as Name,T_MasterData.Glong as Link, T_MasterData.Aktiv as Active from T_MasterData, T_MasterType where T_MasterData.Type_ID = T_MasterType.ID and T_MasterType.PrgType = 'WPag' order by T_MasterData.GShort,T_MasterData.Glong"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 150
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 300

            Case "EmailTexte"
                strQuery = "Select T_Texte.ID, T_Texte.Name as Initials, T_Texte.Text as Name from T_Texte order by T_Texte.Name"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 150
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 300

            Case "Wrhs"
                strQuery = "Select T_Warehouse.ID, T_Warehouse.Warehouse ,T_Warehouse.Description from T_Warehouse order by T_Warehouse.Warehouse"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 60
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 250

            Case "Mita"
                ' The left outer join keeps T_Mitarbeiter rows with no matching user; those rows
                ' show empty user columns.
                strQuery = "Select T_Mitarbeiter.ID, T_User.sysname, T_User.UserLong from T_Mitarbeiter left outer join T_User on  T_Mitarbeiter.User_ID=T_User.ID order by T_User.UserLong"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 60
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 250

            Case "MaTy"
                ' Lists every master type except the excluded PrgType codes. Those excluded types
                ' are maintained through their own strType lists, so editing them here is not
                ' offered.
                strQuery = "Select T_MasterType.ID, T_MasterType.GType as Type from T_MasterType where PrgType <> 'Anre' and PrgType <> 'Kenz' and PrgType <> 'Ken1' and PrgType <> 'Ken2' and PrgType <> 'Ken3' and PrgType <> 'Ken4' and PrgType <> 'Ken5' and PrgType <> 'Ke10' and PrgType <> 'Ke11' and PrgType <> 'FSta' and PrgType <> 'PArt' and PrgType <> 'PMAr' order by GType"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 200
            Case "Factor"
                ' Rows are sorted by Range, although Range is not shown in the grid.
                strQuery = "Select ID,Factor,Description From T_ParamPriceCalc Order by Range"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 50
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 200
            Case "Currency"
                strQuery = "Select ID,Currency,ExRate From T_Currency Order by Currency"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 50
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 200

            Case "IntrastatCountry"
                strQuery = "Select ID,Country,Land,[2-Code],[3-Code],IntrJN From T_Intrastat_Land Order by Country"
                FillGrid(strQuery, grdStamm)
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 100
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 100
                grdStamm.TableStyles(0).GridColumnStyles(3).Width = 50
                grdStamm.TableStyles(0).GridColumnStyles(4).Width = 50
                grdStamm.TableStyles(0).GridColumnStyles(5).Width = 50
            Case Else
                ' Default list for a plain master-data type. Sort is selected as No so the rows
                ' keep the stored sort order, and Glong becomes the description.
                strQuery = "Select T_MasterData.ID, T_MasterData.Sort as No, T_MasterData.Glong as Description, T_MasterData.Aktiv as Active from T_MasterData, T_MasterType where T_MasterData.Type_ID = T_MAsterType.ID and T_MasterType.PrgType = '" & Replace(strType, "'", "''") & "' order by T_MasterData.Sort,T_MasterData.Glong"
                FillGrid(strQuery, grdStamm)
                ' Width 0 hides the No column; only Description and Active are visible.
                grdStamm.TableStyles(0).GridColumnStyles(1).Width = 0
                grdStamm.TableStyles(0).GridColumnStyles(2).Width = 100
                grdStamm.TableStyles(0).GridColumnStyles(3).Width = 200
        End Select
        ' Applied after every case, so the ID in column 0 stays in the grid for the handlers to
        ' read but is never shown.
        grdStamm.TableStyles(0).GridColumnStyles(0).Width = 0

    End Sub

    ''' <summary>
    ''' Opens an empty detail form for a new record; unlike Bearbeiten, it sets no intID. The detail
    ''' form becomes a child of the same MDI parent as this list.
    ''' </summary>
    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        Select Case strType
            Case "EmailTexte"
                Dim frmStamm As New frmStammTexte
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "User"
                Dim frmStamm As New frmUser
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "UsGr"
                Dim frmStamm As New frmUserGruppe
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "Mita"
                Dim frmStamm As New frmMitarbeiter
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            ' The Wrhs, Currency and IntrastatCountry forms get no strType, only the
            ' back-reference to this list.
            Case "Wrhs"
                Dim frmStamm As New frmWarehouse
                frmStamm.frmListe = Me
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "Currency"
                Dim frmStamm As New frmCurrency
                frmStamm.frmListe = Me
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "IntrastatCountry"
                Dim frmStamm As New frmIntrastatLand
                frmStamm.frmListe = Me
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            ' Factor has no case here and would fall through, but its New button is hidden on
            ' load.
            Case Else
                Dim frmStamm As New frmStammEingabe
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
        End Select
    End Sub

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        Bearbeiten()
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes the record in the current row, with extra checks for users and user groups, and then
    ''' reloads the grid. An Exit Sub on any refusal skips the reload.
    ''' </summary>
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click

        ' Answering No leaves before anything else runs; the confirmation is shown even before the
        ' current row is checked.
        If MsgBox("Do you really want to delete this line?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' CurrentRowIndex is -1 when the grid has no current row, so nothing is deleted.
        If grdStamm.CurrentRowIndex < 0 Then Exit Sub

        Select Case strType
            Case "User"
                Dim intCount As Integer = 0
                ' A user is deleted only when no T_Notiz row refers to its ID; otherwise a German
                ' message explains that related records exist.
                intCount = GetWert("Select count(*) from T_Notiz where User_ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0))
                If intCount = 0 Then
                    ExecuteSQL("Delete from T_User where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
                Else
                    MsgBox("Sie können diesen User nicht löschen. Es existieren zugehörige Datensätze.")
                    Exit Sub
                End If

            Case "UsGr"
                Dim intCount As Integer = 0
                ' The group is deleted only when GetWert's result for a T_User row in this group
                ' compares equal to 0.
                intCount = GetWert("Select ID from T_User where UsGr_ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0))
                If intCount = 0 Then
                    ' The group's rights rows are removed before the group row, so no
                    ' T_GruppenRechte row remains pointing at a removed group ID.
                    ExecuteSQL("Delete from T_GruppenRechte where UsGr_ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
                    ExecuteSQL("Delete from T_UserGruppe where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
                Else
                    MsgBox("Sie können diese Usergruppe nicht löschen. Es existieren zugehörige Datensätze.")
                    Exit Sub
                End If
            Case "EmailTexte"
                ExecuteSQL("Delete from T_Texte where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
            Case "Mita"
                ExecuteSQL("Delete from T_Mitarbeiter where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
            Case "Wrhs"
                ExecuteSQL("Delete from T_Warehouse where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
            Case "Currency"
                ExecuteSQL("Delete from T_Currency where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
            Case "IntrastatCountry"
                ExecuteSQL("Delete from T_Intrastat_Land where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
            Case Else

                ' Default delete for plain master data; the ID comes from the hidden column 0 of
                ' the current row.
                ExecuteSQL("Delete from T_MasterData where ID = " & grdStamm.Item(grdStamm.CurrentRowIndex, 0), 30)
        End Select
        ' Requerying reflects the deletion. It also resets the table style that the width settings
        ' in LoadGrid rely on.
        LoadGrid()


    End Sub

    ''' <summary>
    ''' On each repaint with visible rows, the row of the current cell is selected, so the current
    ''' row stays highlighted after scrolling or reloading.
    ''' </summary>
    Private Sub grdStamm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdStamm.Paint
        If grdStamm.VisibleRowCount > 0 Then
            grdStamm.Select(grdStamm.CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Setup order matters: the title and button visibility come first, then LoadGrid fills the
    ''' grid, then SetBenutzerrechte disables buttons for missing rights.
    ''' </summary>
    Private Sub frmStammdaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These two codes use the code itself as the title, and MaTy uses a fixed title. All other
        ' codes take the title from the GType of the T_MasterType row with that PrgType.
        If strType = "EmailTexte" Or strType = "Links" Then
            Text = strType
        ElseIf strType = "MaTy" Then
            Text = "Master Type"
        Else
            ' Quotes are doubled in strType so the lookup stays a single string literal.
            Text = GetWert("Select GType from T_MasterType where PrgType = '" & Replace(strType, "'", "''") & "'")
        End If

        ' For these list types and for Factor, new records and deletes are not offered at all;
        ' only editing remains.
        If strType = "Kenz" Or strType = "KenE" Or strType = "MaTy" Then
            btnNeu.Visible = False
            btnLoeschen.Visible = False
        End If

        ' Hiding happens regardless of user rights, while SetBenutzerrechte only disables buttons,
        ' so a hidden button stays hidden either way.
        If strType = "Factor" Then
            btnNeu.Visible = False
            btnLoeschen.Visible = False
        End If

        ' LoadGrid needs strType, which the caller sets before the form is shown.
        LoadGrid()
        SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Maps each type code to a rights key and disables the buttons when blnGetRecht returns False
    ''' for it. Codes with no case here, such as Factor, Currency, IntrastatCountry and MaTy, keep
    ''' the buttons as Load left them.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        Select Case strType
            Case "EmailTexte"
                If blnGetRecht("EmStRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "User"
                If blnGetRecht("UserRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Mita"
                If blnGetRecht("EmplRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "UsGr"
                If blnGetRecht("UsGrA") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Kenz"
                If blnGetRecht("KenGRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "KenE"
                If blnGetRecht("KenERW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Anre"
                If blnGetRecht("AnreRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Links"
                If blnGetRecht("WebLRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "FSta"
                If blnGetRecht("AngSRW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken1"
                If blnGetRecht("Ken1RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken2"
                If blnGetRecht("Ken2RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken3"
                If blnGetRecht("Ken3RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken4"
                If blnGetRecht("Ken4RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken5"
                If blnGetRecht("Ken5RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            ' Both spellings of the code share one rights key. Ke10 and Ke11 are also the forms
            ' excluded from the MaTy list.
            Case "Ken10", "Ke10"
                If blnGetRecht("Ken10RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "Ken11", "Ke11"
                If blnGetRecht("Ken11RW") = False Then
                    btnBearbeiten.Enabled = False
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            ' Warehouses split the rights. Without the R right, Edit is disabled; without RW, New
            ' and Delete are disabled. A user with only R can therefore still open and edit
            ' existing entries.
            Case "Wrhs"
                If blnGetRecht("WarehousR") = False Then
                    btnBearbeiten.Enabled = False
                End If
                If blnGetRecht("WarehousRW") = False Then
                    btnLoeschen.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "PArt"
                If blnGetRecht("PArtRW") = False Then
                    btnLoeschen.Enabled = False
                    btnBearbeiten.Enabled = False
                    btnNeu.Enabled = False
                End If
            Case "PMAr"
                If blnGetRecht("PMArtRW") = False Then
                    btnLoeschen.Enabled = False
                    btnBearbeiten.Enabled = False
                    btnNeu.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Opens the type-specific detail form for the current row, passing the ID from hidden column 0
    ''' as intID. It is shared by the Edit button and, through it, by double-click. The detail form
    ''' is an MDI sibling of this list.
    ''' </summary>
    Private Sub Bearbeiten()
        Select Case strType
            Case "EmailTexte"
                Dim frmStamm As New frmStammTexte
                ' The cell value is converted to the integer intID, so column 0 must hold the
                ' numeric record ID, as every query in LoadGrid selects it first.
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "User"
                Dim frmStamm As New frmUser
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "UsGr"
                Dim frmStamm As New frmUserGruppe
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "Mita"
                Dim frmStamm As New frmMitarbeiter
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            ' Factor's detail form gets only the ID and MDI parent, with no back-reference to this
            ' list and no strType.
            Case "Factor"
                Dim frmStamm As New frmPartsPreisKalkFaktor
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "Currency"
                Dim frmStamm As New frmCurrency
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.frmListe = Me
                frmStamm.Show()
            Case "IntrastatCountry"
                Dim frmStamm As New frmIntrastatLand
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case "Wrhs"
                Dim frmStamm As New frmWarehouse
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
            Case Else
                Dim frmStamm As New frmStammEingabe
                frmStamm.intID = grdStamm.Item(grdStamm.CurrentRowIndex, 0)
                frmStamm.frmListe = Me
                frmStamm.strType = strType
                frmStamm.MdiParent = Me.MdiParent
                frmStamm.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Double-click goes through the Edit button's click, so it follows the same path as pressing
    ''' Edit.
    ''' </summary>
    Private Sub grdStamm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdStamm.DoubleClick
        btnBearbeiten.PerformClick()
    End Sub
End Class
