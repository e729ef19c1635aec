''' <summary>
''' Searches, lists and maintains three kinds of records: working time (optArbeit), project hours
''' (optProjekt) and, in every other case, expenses. GetSQL turns the chosen option, the user and
''' project combo boxes and the Von/Bis date texts into one select statement. LoadGrid fills
''' grdStunden from that statement, sets the column widths for the option and writes the matching
''' total into txtSumme. Delete, edit and copy all act on the ID in hidden column 0 of the current
''' grid row, and they read the option buttons at click time, so the option must still be the one
''' the grid was loaded with. Two buttons start Excel through COM and fill it from GetSQL or from a
''' separate expense-report query.
''' </summary>
Public Class frmStundenSuchen
    Inherits System.Windows.Forms.Form


    Private Sub frmStundenSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill User to search the hours
        cboUser.DataSource = GetDataSetC("Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        ' UserLong is shown and ID is returned, so cboUser.SelectedValue is the numeric user ID
        ' that GetSQL and the expense report paste into "User_ID =".
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        ' Preselects the row whose ID equals intGetUserID(), so a first search is already filtered
        ' to that user.
        cboUser.SelectedValue = intGetUserID()

        'fill ComboBox with Projects
        cboProj.DataSource = GetDataSetC("Select T_Projekt.ID,T_Adresse.Name+' '+T_Projekt.Projekt as Projekt from T_Projekt inner join T_Adresse on T_Projekt.Adre_ID=T_Adresse.ID where T_Projekt.Inaktiv=0 order by T_Adresse.Name").Tables(0)
        ' Each entry reads "address name + space + project" and carries the project ID; only rows
        ' with Inaktiv=0 are listed, sorted by address name.
        cboProj.DisplayMember = "Projekt"
        cboProj.ValueMember = "ID"
        ' Binding selects the first, empty row (Proj_ID = 0 finds nothing); BindingContextChanged ran before it.
        cboProj.SelectedIndex = -1

        'Standart Date interval for the search function
        txtBis.Text = Format(Now, "d")
        ' Weekday with Sunday as first day gives 1 for Sunday through 7 for Saturday, so
        ' subtracting 2 yields the offset back to Monday. For a Wednesday (4) it adds -2 days. For
        ' a Sunday (1) it adds +1 day, so Von lies one day after Bis.
        txtVon.Text = Format(Now.AddDays(-(Weekday(Now, FirstDayOfWeek.Sunday) - 2)), "d")
    End Sub

    ''' <summary>
    ''' Only the user filter is cleared; the project selection and both dates stay in the next
    ''' GetSQL statement.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Reset ComboBox
        cboUser.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Runs the current GetSQL statement into the grid. It is called after a search, delete and
    ''' copy, so it always reflects the option buttons as they are now.
    ''' </summary>
    Sub LoadGrid()
        'Close the form if no search statement could be built
        If GetSQL() = "" Then
            Close()
            Exit Sub
        End If
        Dim strSQL As String
        strSQL = GetSQL()
        'Fill Grid
        FillGrid(strSQL, grdStunden)
        'Size Grid
        grdStunden.TableStyles(0).GridColumnStyles(0).Width = 0
        grdStunden.TableStyles(0).GridColumnStyles(1).Width = 150
        grdStunden.TableStyles(0).GridColumnStyles(2).Width = 80
        grdStunden.TableStyles(0).GridColumnStyles(3).Width = 80

        'Different grid layout for working time
        If optArbeit.Checked = True Then

            ' For working time the columns are ID, UserLong, Tag, Von, Bis, Start, Ende, Pause,
            ' Arbeitszeit. Start and Ende (5, 6) are hidden because they exist only so the sum
            ' below can compute with real times.
            grdStunden.TableStyles(0).GridColumnStyles(4).Width = 80
            grdStunden.TableStyles(0).GridColumnStyles(5).Width = 0
            grdStunden.TableStyles(0).GridColumnStyles(6).Width = 0
            grdStunden.TableStyles(0).GridColumnStyles(7).Width = 50
            grdStunden.TableStyles(0).GridColumnStyles(8).Width = 80
            ' Wraps the grid query as derived table Liste (T-SQL requires the alias) and sums
            ' hours + minutes/60.0 − pause. For Start 08:00, Ende 16:30 and pause 0.5 this gives 8
            ' + 30/60.0 − 0.5 = 8.0. The 60.0 keeps the division from being an integer division.
            txtSumme.Text = GetWert("Select sum((datepart(hour,Ende-Start)+datepart(minute,Ende-Start)/60.0)-pause) from (" + strSQL + ")Liste")
        ElseIf optProjekt.Checked = True Then
            ' For Projekt
            grdStunden.TableStyles(0).GridColumnStyles(4).Width = 250
            ' For project hours columns 4–6 are Beschreibung, Stunden and Typ; in the expense
            ' branch below they are Beschreibung, Betrag and Extern.
            grdStunden.TableStyles(0).GridColumnStyles(5).Width = 50
            grdStunden.TableStyles(0).GridColumnStyles(6).Width = 100
            txtSumme.Text = GetWert("Select sum(Stunden) from (" + strSQL + ")Liste")
        Else
            ' For Spesen
            grdStunden.TableStyles(0).GridColumnStyles(4).Width = 250
            grdStunden.TableStyles(0).GridColumnStyles(5).Width = 50
            grdStunden.TableStyles(0).GridColumnStyles(6).Width = 100
            txtSumme.Text = GetWert("Select sum(Betrag) from (" + strSQL + ")Liste")
        End If


    End Sub

    ''' <summary>
    ''' Built from three parts (select list, from list, where clause). Every appended condition
    ''' starts with "and" and ends with a space, so conditions chain in any combination. For
    ''' example, user 3 with no dates adds "and User_ID =3 ".
    ''' </summary>
    Function GetSQL() As String
        Dim SQL, SQLFrom, SQLSelekt As String

        If optArbeit.Checked = True Then
            ' Style 108 gives hh:mi:ss, and T-SQL SUBSTRING from position 0 with length 6 returns
            ' the first five characters, so 08:30:00 is shown as 08:30.
            SQLSelekt = "Select T_TagesStunden.ID,UserLong,Tag,substring(convert(nvarchar(10),Von,108),0,6)as Von,substring(convert(nvarchar(10),Bis,108),0,6)as Bis,von as Start,bis as Ende,Pause,(datepart(hour,Bis-Von)+datepart(minute,Bis-Von)/60.0)-pause as Arbeitszeit "
            SQLFrom = "from T_TagesStunden,T_User "
            SQL = "where T_TagesStunden.User_ID=T_User.ID "

            ' SelectedIndex −1 means no user is selected (btnClear sets it), and then the query
            ' covers all users.
            If cboUser.SelectedIndex <> -1 Then
                SQL = SQL & ("and User_ID =" & cboUser.SelectedValue & " ")
            End If

            ' An empty date text drops that bound, so clearing both texts searches all dates.
            If txtVon.Text <> "" Then
                SQL = SQL + "and Tag >=" + DateToDB(txtVon.Text) + " "
            End If
            If txtBis.Text <> "" Then
                SQL = SQL + "and Tag <=" + DateToDB(txtBis.Text) + " "
            End If


        ElseIf optProjekt.Checked = True Then
            'Searchconditions for the projecthours
            SQLSelekt = "Select T_ProjektStunden.ID,UserLong,Tag,Projekt,T_ProjektStunden.Beschreibung,T_ProjektStunden.Stunden,GLong as Typ "
            SQLFrom = "from T_ProjektStunden,T_User,T_Projekt,T_MasterData "
            SQL = "where T_ProjektStunden.User_ID=T_User.ID "
            SQL = SQL & "and T_ProjektStunden.Proj_ID=T_Projekt.ID "
            SQL = SQL & "and T_ProjektStunden.Typ_ID=T_MasterData.ID "

            If cboUser.SelectedIndex <> -1 Then
                SQL = SQL & ("and User_ID =" & cboUser.SelectedValue & " ")
            End If

            ' The project filter applies only here and in the expense branch; the working-time
            ' branch ignores cboProj even when a project is selected.
            If cboProj.SelectedIndex <> -1 Then
                SQL = SQL & ("and Proj_ID =" & cboProj.SelectedValue & " ")
            End If

            If txtVon.Text <> "" Then
                SQL = SQL + "and Tag >=" + DateToDB(txtVon.Text) + " "
            End If
            If txtBis.Text <> "" Then
                SQL = SQL + "and Tag <=" + DateToDB(txtBis.Text) + " "
            End If

        Else
            'Searchconditions for the Expenses
            SQLSelekt = "Select T_Spesen.ID,UserLong,Tag,Projekt,T_Spesen.Beschreibung,T_Spesen.Betrag,T_Spesen.Extern "
            ' Expenses have no user or project of their own. They are joined through PrSt_ID to a
            ' project-hours row, so user, project and Tag come from that row.
            SQLFrom = "from T_Spesen,T_SpesenTyp,T_ProjektStunden,T_User,T_Projekt "
            SQL = "where T_Spesen.SpTy_ID=T_SpesenTyp.ID "
            SQL = SQL & "and T_Spesen.PrSt_ID=T_ProjektStunden.ID "
            SQL = SQL & "and T_ProjektStunden.User_ID=T_User.ID "
            SQL = SQL & "and T_ProjektStunden.Proj_ID=T_Projekt.ID "

            If cboUser.SelectedIndex <> -1 Then
                SQL = SQL & ("and User_ID =" & cboUser.SelectedValue & " ")
            End If

            If cboProj.SelectedIndex <> -1 Then
                SQL = SQL & ("and Proj_ID =" & cboProj.SelectedValue & " ")
            End If

            If txtVon.Text <> "" Then
                SQL = SQL + "and Tag >=" + DateToDB(txtVon.Text) + " "
            End If
            If txtBis.Text <> "" Then
                SQL = SQL + "and Tag <=" + DateToDB(txtBis.Text) + " "
            End If
        End If
        'Sum all searchconditions
        GetSQL = SQLSelekt + SQLFrom + SQL

    End Function

    Private Function DateToDB(ByVal strDate As String) As String
        ' CDate parses the text with the current culture, and text it cannot parse raises
        ' InvalidCastException. The result is reformatted to the short date pattern before
        ' TxtToDB.
        Return TxtToDB(Format(CDate(strDate), "d"))
    End Function
    'Search
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        LoadGrid()
    End Sub
    'Close
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Close()
    End Sub
    'Delete an item
    Private Sub btnLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoeschen.Click
        ' Only No cancels; the confirmation comes before the row check, so it is asked even when
        ' no row is selected.
        If MsgBox("Wollen Sie wirklich den Eintrag löschen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The ID is deleted from the table of the option shown. An ID of 0 or less only beeps.
        If grdStunden.CurrentRowIndex >= 0 AndAlso grdStunden(grdStunden.CurrentRowIndex, 0) > 0 Then
            Dim strSQL As String
            ' The table is chosen from the option buttons as they are now, not as they were when
            ' the grid was filled.
            strSQL = "Delete from " & IIf(optArbeit.Checked, "T_TagesStunden", IIf(optProjekt.Checked, "T_ProjektStunden", "T_Spesen")) & " where ID=" & grdStunden(grdStunden.CurrentRowIndex, 0)
            ExecuteSQL(strSQL, 30)
            'Refresh Grid
            LoadGrid()
        Else
            Beep()
        End If
    End Sub
    'Edit Item
    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBearbeiten.Click
        ' Expects the grid to be bound to a DataSet. An unbound grid or an empty first table only
        ' beeps.
        If grdStunden.DataSource IsNot Nothing AndAlso CType(grdStunden.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            'depending on Option different forms are called
            If optArbeit.Checked = True Then
                'Form to edit Working time
                Dim frm As New frmStunden

                frm.intID = grdStunden(grdStunden.CurrentRowIndex, 0)
                ' Working time opens as a non-modal MDI child; the other two forms open modally.
                ' The grid is not reloaded after any edit, so changes appear only after the next
                ' search.
                frm.MdiParent = Me.MdiParent
                frm.Show()
            ElseIf optProjekt.Checked = True Then
                'Form to edit projecthours
                Dim frm As New frmStundenProjekt

                frm.intID = grdStunden(grdStunden.CurrentRowIndex, 0)
                ' Reads Me.MdiParent.Location, so this form must be opened as an MDI child or this
                ' line fails.
                frm.Location = Me.MdiParent.Location
                frm.ShowDialog()
            Else
                'Form to edit Expenses
                Dim frm As New frmSpesen

                frm.intID = grdStunden(grdStunden.CurrentRowIndex, 0)
                frm.Location = Me.MdiParent.Location
                frm.ShowDialog()
            End If

        Else

            Beep()
        End If
    End Sub

    Private Sub grdStunden_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdStunden.Paint

        If grdStunden.VisibleRowCount > 0 Then
            ' Selecting the current row on every paint keeps the whole row highlighted, not just
            ' one cell.
            grdStunden.Select(grdStunden.CurrentCell.RowNumber)
        End If

    End Sub

    Private Sub grdStunden_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdStunden.DoubleClick

        ' Double-click reuses the edit button, including its empty-grid beep.
        btnBearbeiten.PerformClick()

    End Sub
    'Date validation
    Private Sub txtBis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBis.Validating

        blnDate(txtBis, e)
    End Sub

    Private Sub txtVon_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVon.Validating
        blnDate(txtVon, e)
    End Sub

    Private Sub btnNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeu.Click
        'Form to add working time
        Dim frm As New frmStunden
        frm.MdiParent = Me.MdiParent
        frm.Show()
    End Sub
    'Excelreport Expenses
    Private Sub btnSpesenbericht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesenbericht.Click
        Dim oXL As Object
        ' Excel is reached by late binding through its COM ProgID, so every call on oXL is
        ' resolved at run time.
        oXL = CreateObject("Excel.Application")
        oXL.Workbooks.Add()
        oXL.Visible = True

        Dim SQL As String
        'SQL for Expenses
        SQL = "Select UserLong,Tag,Projekt,T_Spesen.Beschreibung,T_Spesen.Betrag, [Abfahrt], [Ziel], [Ankunft], [km] "
        SQL = SQL + "from T_Spesen,T_SpesenTyp,T_ProjektStunden,T_User,T_Projekt "
        SQL = SQL + "where T_Spesen.SpTy_ID=T_SpesenTyp.ID "
        SQL = SQL + "and T_Spesen.PrSt_ID=T_ProjektStunden.ID "
        SQL = SQL + "and T_ProjektStunden.User_ID=T_User.ID "
        SQL = SQL + "and T_ProjektStunden.Proj_ID=T_Projekt.ID "
        SQL = SQL + "and T_Spesen.Betrag<>0 "
        If cboUser.SelectedIndex <> -1 Then
            SQL = SQL & ("and User_ID =" & cboUser.SelectedValue & " ")
        End If

        If txtVon.Text <> "" Then
            SQL = SQL + "and Tag >=" + DateToDB(txtVon.Text) + " "
        End If
        If txtBis.Text <> "" Then
            SQL = SQL + "and Tag <=" + DateToDB(txtBis.Text) + " "
        End If
        SQL = SQL + " order by T_SpesenTyp.ID"
        'Report sorted by Typ of Expense
        ExpSQLExcel(oXL, SQL, 1)

        ' From here on errors are ignored. UserControl = True leaves Excel open for the user after
        ' this method's reference is released.
        On Error Resume Next
        oXL.UserControl = True

    End Sub
    Private Sub optProjekt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProjekt.CheckedChanged
        SetProj()
    End Sub
    'Enable and Disable ComboBox
    Sub SetProj()
        ' The project combo is enabled only for the two options whose queries join T_Projekt.
        ' Disabling it does not clear its selection.
        If optProjekt.Checked = True Or optSpesen.Checked = True Then
            cboProj.Enabled = True
        Else
            cboProj.Enabled = False
        End If
    End Sub
    Private Sub optSpesen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSpesen.CheckedChanged
        SetProj()
    End Sub

    Private Sub optArbeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optArbeit.CheckedChanged
        SetProj()
    End Sub

    Private Sub cboProj_BindingContextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProj.BindingContextChanged
        ' Resets the selection whenever the binding context changes, so no project filter is
        ' active until the user picks one.
        cboProj.SelectedIndex = -1
    End Sub

    Private Sub btnXlExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXlExport.Click
        Dim oXL As Object
        'Starts a new Excelfile
        oXL = CreateObject("Excel.Application")
        oXL.Workbooks.Add()
        oXL.Visible = True

        'Copys everthing from the grid to the new excel-file
        ExpSQLExcel(oXL, GetSQL, 1)

        On Error Resume Next
        oXL.UserControl = True
    End Sub


    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim tblrow As DataRow
        ' Only project hours are copied; with the other options the ID is not a T_ProjektStunden row.
        If optProjekt.Checked AndAlso grdStunden.CurrentRowIndex >= 0 AndAlso grdStunden(grdStunden.CurrentRowIndex, 0) > 0 Then

            ' Rows(0) assumes the ID still exists in T_ProjektStunden; a deleted row makes this
            ' line throw.
            tblrow = GetDataSet("Select Tag from T_ProjektStunden where ID=" & grdStunden(grdStunden.CurrentRowIndex, 0)).Tables(0).Rows(0)
            ' Copies every listed column of the same row and moves only Tag to the next working
            ' day.
            ExecuteSQL("INSERT INTO [T_ProjektStunden]([Type] ,[User_ID] ,[Proj_ID] ,[WOrd_ID] ,[SysC_ID] ,[Activity] ,[Tag],[Beschreibung],[Von] ,[Bis] ,[Stunden] ,[Booked] ,[Typ_ID])" & "Select [Type] ,[User_ID] ,[Proj_ID] ,[WOrd_ID] ,[SysC_ID] ,[Activity] ," & TxtToDB(AddWorkDays(CDate(tblrow.Item("Tag")), 1)) & ",[Beschreibung],[Von] ,[Bis] ,[Stunden] ,[Booked] ,[Typ_ID] from T_ProjektStunden where ID=" & grdStunden(grdStunden.CurrentRowIndex, 0), 30)

            ' The copy shows up after reloading only if its new Tag still lies within Von/Bis. A
            ' copy from a Bis date that is a Friday moves to the following working day and falls
            ' outside the range.
            LoadGrid()
        Else
            Beep()
        End If
    End Sub
End Class
