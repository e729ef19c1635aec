''' <summary>
''' Shows and edits one user's working day: start and end time, break, the resulting net hours, and
''' two grids listing that day's project hours and expenses. T_TagesStunden holds the day record,
''' T_ProjektStunden the project hours, and T_Spesen the expenses, which reach a user and day only
''' through their project-hours row. Changing the day (date field or scrollbar) or the user first
''' saves the pending day record through SaveData and then reloads the fields and both grids.
''' blnInit keeps that save-and-reload cycle from running during Load, and txtSTag and intSUser_ID
''' record which day and user the edited fields belong to. Child dialogs add or edit project hours
''' and expenses, and the grids are reloaded afterwards.
''' </summary>
Public Class frmStunden
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ID of the T_TagesStunden row on screen; 0 means no row exists yet for this user and day, so
    ''' SaveData inserts instead of updating.
    ''' </summary>
    Public intID As Integer 'ID wg. Bearbeiten aufgerufen
    ''' <summary>
    ''' blnInit stays False until the end of Load, so the change handlers ignore the values Load
    ''' itself sets. blnDirty is set by any edit of Von, Bis or Pause and cleared by InitForm,
    ''' FillMyForm and SaveData.
    ''' </summary>
    Private blnInit, blnDirty As Boolean 'verhindert Reset, wenn Datum usw. geändert werden
    ''' <summary>
    ''' Cleared by SetBenutzerrechte when the user lacks the right to edit another user's day;
    ''' SaveData then does nothing and reports success.
    ''' </summary>
    Private blnSaveErlaubt As Boolean
    ''' <summary>
    ''' Day and user the edited time fields belong to. The change handlers update them only after
    ''' SaveData has run, so pending input is written to the previous day or user, not the newly
    ''' selected one.
    ''' </summary>
    Private txtSTag As String
    Private intSUser_ID As Integer

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Close()
    End Sub

    Private Sub frmStunden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be bound before SelectedValue is set, or the current user's ID cannot be
        ' matched to an item.
        cboUser.DataSource = basDataAccess.GetDataSetC("Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"
        cboUser.SelectedValue = basGlobaleFunktionen.intGetUserID()
        txtTag.Text = Format(Now, "d")
        InitForm()
        Dim txt As String
        ' A nonzero intID set by the caller opens that exact record, and the user and day then
        ' come from it. Otherwise the current user's record for today is looked up, if there is
        ' one.
        If intID <> 0 Then
            ' Style 108 renders hh:mm:ss; the substring keeps the first five characters, so
            ' 17:30:00 appears as 17:30 in the text boxes.
            txt = "SELECT T_TagesStunden.ID,substring(convert(nvarchar(10),Von,108),0,6)as Von,substring(convert(nvarchar(10),Bis,108),0,6)as Bis,Pause,Tag,User_ID "
            txt = txt & "FROM T_TagesStunden where ID= " & CStr(intID)
            basDataAccess.FillForm(txt, Me)
        Else
            If basDataAccess.GetWert("Select count(*) from T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)) > 0 Then
                txt = "SELECT T_TagesStunden.ID,substring(convert(nvarchar(10),Von,108),0,6)as Von,substring(convert(nvarchar(10),Bis,108),0,6)as Bis,Pause,Tag,User_ID "
                txt = txt & "FROM T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)
                basDataAccess.FillForm(txt, Me)
                intID = basDataAccess.GetWert("SELECT ID from T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text))
            End If
        End If

        ' LoadGrid, blnInit and CalcZeit run only after the record is loaded, so the grids, the
        ' net time and the save button match the shown day and user.
        LoadGrid()
        blnInit = True
        CalcZeit()
        ' The scrollbar position is the number of days since 1 January of year 1; for 2 January of
        ' year 1 it would be 1. The week arguments have no effect for a day interval.
        scrDatum.Value = DateDiff(DateInterval.Day, DateSerial(1, 1, 1), CDate(txtTag.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        txtSTag = txtTag.Text
        intSUser_ID = cboUser.SelectedValue
        blnSaveErlaubt = True
        SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' Without the right StunA the user combo is locked. If the shown record belongs to someone
    ''' else, saving is blocked both on the button and in SaveData.
    ''' </summary>
    Private Sub SetBenutzerrechte()
        If basDataAccess.blnGetRecht("StunA") = False Then
            cboUser.Enabled = False
            If (cboUser.SelectedValue <> basGlobaleFunktionen.intGetUserID()) Then
                btnSpeichern.Enabled = False
                blnSaveErlaubt = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Column 0 of both grids holds the row ID. Width 0 hides it, but the edit, delete and expense
    ''' handlers still read it through Item(row, 0).
    ''' </summary>
    Sub LoadGrid()
        Dim txt As String
        'Details holen
        txt = "Select T_ProjektStunden.ID,T_Projekt.Projekt,T_ProjektStunden.Beschreibung,T_ProjektStunden.Stunden,GLong as Typ "
        ' The left join keeps hours whose Typ_ID has no T_MasterData entry (Typ is then empty),
        ' while the inner join drops hours without a matching project.
        txt = txt & "from T_ProjektStunden Left join T_MasterData on T_ProjektStunden.Typ_ID=T_MasterData.ID inner join T_Projekt "
        txt = txt & "on T_ProjektStunden.Proj_ID=T_Projekt.ID where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)

        basDataAccess.FillGrid(txt, grdStunden)
        'Grid aufbereiten
        grdStunden.TableStyles(0).GridColumnStyles(0).Width = 0
        grdStunden.TableStyles(0).GridColumnStyles(1).Width = 80
        grdStunden.TableStyles(0).GridColumnStyles(2).Width = 250
        grdStunden.TableStyles(0).GridColumnStyles(3).Width = 50
        grdStunden.TableStyles(0).GridColumnStyles(4).Width = 150
        txtSumme.Text = basDataAccess.GetWert("Select sum(Stunden) from T_ProjektStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text))
        'Details holen
        txt = "Select T_Spesen.ID,T_Spesen.Beschreibung,Betrag,Extern from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)
        basDataAccess.FillGrid(txt, grdSpesen)
        'Grid aufbereiten
        grdSpesen.TableStyles(0).GridColumnStyles(0).Width = 0
        grdSpesen.TableStyles(0).GridColumnStyles(1).Width = 250
        grdSpesen.TableStyles(0).GridColumnStyles(2).Width = 80
        grdSpesen.TableStyles(0).GridColumnStyles(3).Width = 150
        txtSummeSpesen.Text = basDataAccess.GetWert("Select sum(Betrag) from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text))
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        SaveData()
    End Sub

    ''' <summary>
    ''' Returns False only when a dirty record has no net time or the database write fails. The
    ''' expense buttons go on only after a True result.
    ''' </summary>
    Public Function SaveData() As Boolean
        Dim txt As String
        Dim blnResult As Boolean
        If blnSaveErlaubt = False Then Return True 'nur gültig, wenn noch kein Datum eingegeben wurde oder das Recht fehlt
        blnResult = True
        ' A clean form writes nothing, so switching days without editing leaves the database
        ' untouched.
        If blnDirty Then
            ' txtZeit is filled only by CalcZeit and only when Von, Bis and Pause are all present,
            ' so an empty value means incomplete input.
            If txtZeit.Text = "" Then
                MsgBox("Keine vollständigen Arbeitszeiten eingegeben")
                blnResult = False
            Else
                If intID <> 0 Then
                    txt = "Update T_TagesStunden set "
                    txt = txt & "Von=" & basGlobaleFunktionen.TxtToDB(txtVon.Text) & ", "
                    txt = txt & "Bis=" & basGlobaleFunktionen.TxtToDB(txtBis.Text) & ", "
                    txt = txt & "Pause=" & basGlobaleFunktionen.NumToDB(txtPause.Text) & " "
                    ' The update matches on user and day rather than on intID, using the saved day
                    ' and user because the controls may already show the next selection.
                    txt = txt & "where User_ID= " & CStr(intSUser_ID)
                    txt = txt & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtSTag)
                    blnResult = basDataAccess.ExecuteSQL(txt, 30)
                Else
                    txt = "insert into T_TagesStunden (User_ID, Tag, Von, Bis,Pause) values("
                    txt = txt & basGlobaleFunktionen.NumToDB(intSUser_ID) & ", "
                    txt = txt & basGlobaleFunktionen.TxtToDB(txtSTag) & ", "
                    txt = txt & basGlobaleFunktionen.TxtToDB(txtVon.Text) & ", "
                    txt = txt & basGlobaleFunktionen.TxtToDB(txtBis.Text) & ", "
                    txt = txt & basGlobaleFunktionen.NumToDB(txtPause.Text) & ") "
                    blnResult = basDataAccess.ExecuteSQL(txt, 30)
                    ' @@IDENTITY supplies the new row's ID, so the next save of the same day
                    ' becomes an update.
                    If blnResult Then intID = basDataAccess.GetWert("SELECT @@IDENTITY")
                End If
            End If
        End If
        ' Cleared even when saving failed, so the same input is not offered again on the next day
        ' or user change.
        blnDirty = False
        Return blnResult
    End Function

    Private Sub btnStdNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdNeu.Click
        Dim frmNew As ELVIVEX.frmStundenProjekt
        frmNew = New ELVIVEX.frmStundenProjekt
        frmNew.Location = Me.MdiParent.Location
        ' Only new entries get this type. The insert in SaveProjectStunden also hard-codes 'Sales'
        ' as the Type column.
        frmNew.strType = "Sales"
        If frmNew.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            SaveProjectStunden(frmNew)
        End If
    End Sub


    ''' <summary>
    ''' Only a new entry (dialog intID 0) is inserted here, tied to the shown user and the current
    ''' date field. For an existing entry nothing is written here and the grid is only reloaded.
    ''' </summary>
    Sub SaveProjectStunden(ByVal frmNew As frmStundenProjekt)
        Dim txt As String
        If frmNew.intID = 0 Then
            txt = "insert into T_ProjektStunden (Type,User_ID,Proj_ID, Tag, Beschreibung, Stunden,Typ_ID) values('Sales',"
            txt = txt & basGlobaleFunktionen.NumToDB(cboUser.SelectedValue) & ", "
            txt = txt & basGlobaleFunktionen.NumToDB(frmNew.cboProj.SelectedValue) & ", "
            txt = txt & basGlobaleFunktionen.TxtToDB(txtTag.Text) & ", "
            txt = txt & basGlobaleFunktionen.TxtToDB(frmNew.txtBeschreibung.Text) & ", "
            txt = txt & basGlobaleFunktionen.NumToDB(frmNew.txtStunden.Text) & ", "
            txt = txt & basGlobaleFunktionen.NumToDB(frmNew.cboTyp.SelectedValue) & ") "
            basDataAccess.ExecuteSQL(txt, 30)
        End If
        LoadGrid()
    End Sub


    Private Sub grdStunden_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdStunden.Paint
        ' Reselects the current row on every repaint so the row the buttons act on stays
        ' highlighted. The row count check avoids using CurrentCell on an empty grid.
        If grdStunden.VisibleRowCount > 0 Then
            grdStunden.Select(grdStunden.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub grdStunden_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdStunden.DoubleClick
        btnStdBearbeiten.PerformClick()
    End Sub

    Private Sub btnStdBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdBearbeiten.Click
        Dim frmNew As ELVIVEX.frmStundenProjekt
        frmNew = New ELVIVEX.frmStundenProjekt
        ' With no rows there is no ID to edit, so the handler beeps instead.
        If CType(grdStunden.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
            frmNew.Location = Me.MdiParent.Location
            frmNew.intID = grdStunden.Item(grdStunden.CurrentRowIndex, 0)
            If frmNew.ShowDialog = Windows.Forms.DialogResult.OK Then
                SaveProjectStunden(frmNew)
            End If
        Else
            Beep()
        End If
    End Sub

    Private Sub txtTag_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTag.ValueChanged
        ' Save, clear, then reload in this order. Skipping InitForm would leave the old times
        ' visible on a day that has no record.
        If blnInit Then
            SaveData()
            InitForm()
            If basDataAccess.GetWert("Select count(*) from T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)) > 0 Then
                FillMyForm()
            Else
                intID = 0
            End If
            LoadGrid()
            ' Updated only after SaveData, as described at the field declaration.
            txtSTag = txtTag.Text
        End If
    End Sub

    ''' <summary>
    ''' Like the query in Load but without Tag and User_ID, which are already correct here. blnDirty
    ''' is cleared at the end because filling the text boxes sets it through TextChanged.
    ''' </summary>
    Sub FillMyForm()
        Dim txt As String
        txt = "SELECT T_TagesStunden.ID,substring(convert(nvarchar(10),Von,108),0,6)as Von,substring(convert(nvarchar(10),Bis,108),0,6)as Bis,Pause "
        txt = txt & "FROM T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)
        basDataAccess.FillForm(txt, Me)
        CalcZeit()
        intID = basDataAccess.GetWert("SELECT ID FROM T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text))
        scrDatum.Value = DateDiff(DateInterval.Day, DateSerial(1, 1, 1), CDate(txtTag.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        blnDirty = False
    End Sub

    Sub InitForm()
        txtBis.Text = ""
        txtPause.Text = ""
        txtVon.Text = ""
        txtZeit.Text = ""
        blnDirty = False
    End Sub

    Private Sub cboUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUser.SelectedIndexChanged
        If blnInit Then
            SaveData()
            InitForm()
            If basDataAccess.GetWert("Select count(*) from T_TagesStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text)) > 0 Then
                FillMyForm()
            Else
                intID = 0
            End If
            LoadGrid()
            ' Same cycle as the date change, but it records the new user instead of the new day.
            intSUser_ID = cboUser.SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Net hours are end minus start minus the break in hours. For 08:00 to 17:30 with a break of
    ''' 0.5, that is 9.5 − 0.5 = 9. Any empty field disables saving. SetBenutzerrechte runs last so
    ''' it can disable the button again for a foreign record.
    ''' </summary>
    Sub CalcZeit()
        If txtBis.Text <> "" And txtVon.Text <> "" And txtPause.Text <> "" Then
            txtZeit.Text = CDate(txtBis.Text).Subtract(CDate(txtVon.Text)).TotalHours - CDbl(txtPause.Text)
            btnSpeichern.Enabled = True
        Else
            btnSpeichern.Enabled = False
        End If
        SetBenutzerrechte()
    End Sub

    ''' <summary>
    ''' The Validated handlers recalculate after each field loses focus, so the button state and
    ''' txtZeit follow the input.
    ''' </summary>
    Private Sub txtVon_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVon.Validated
        CalcZeit()
    End Sub

    Private Sub txtBis_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBis.Validated
        CalcZeit()
    End Sub

    Private Sub txtPause_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPause.Validated
        CalcZeit()
    End Sub

    Private Sub txtVon_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVon.Validating
        ' An empty time is left to SaveData (closing validates every field under Mono, and CDbl("") fails).
        If txtVon.Text <> "" Then basGlobaleFunktionen.blnTime(txtVon, e)
    End Sub

    Private Sub txtBis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBis.Validating
        ' Same rule as the Von check above.
        If txtBis.Text <> "" Then basGlobaleFunktionen.blnTime(txtBis, e)
    End Sub

    Private Sub btnSpesenNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesenNeu.Click
        Dim frmNew As ELVIVEX.frmSpesenProjekt
        frmNew = New ELVIVEX.frmSpesenProjekt
        ' Saves first so the day record exists before an expense is added. The expense is linked
        ' to the selected project-hours row.
        If SaveData() Then
            If CType(grdStunden.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
                frmNew.MdiParent = Me.MdiParent
                frmNew.intPrStID = grdStunden.Item(grdStunden.CurrentRowIndex, 0)
                ' Shown non-modally, so the LoadGrid call below runs right away, before the
                ' expense is entered.
                frmNew.Show()
                LoadGrid()
            Else
                Beep()
            End If
        End If
    End Sub

    Private Sub btnSpesenBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesenBearbeiten.Click
        Dim frmNew As ELVIVEX.frmSpesen
        frmNew = New ELVIVEX.frmSpesen
        If SaveData() Then
            If CType(grdSpesen.DataSource, DataSet).Tables(0).Rows.Count > 0 Then
                frmNew.Location = Me.MdiParent.Location
                frmNew.intID = grdSpesen.Item(grdSpesen.CurrentRowIndex, 0)
                ' Modal, so LoadGrid runs after the dialog closes and shows the edited expense.
                frmNew.ShowDialog()
                LoadGrid()
            Else
                Beep()
            End If
        End If
    End Sub

    Private Sub btnSpesenLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpesenLoeschen.Click
        Dim txt As String
        If MsgBox("Wollen Sie wirklich den Eintrag löschen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Proceeds only if a row is selected and its ID is positive; otherwise it beeps.
        If grdSpesen.CurrentRowIndex >= 0 AndAlso grdSpesen.Item(grdSpesen.CurrentRowIndex, 0) > 0 Then
            txt = "Delete from T_Spesen where ID=" & grdSpesen.Item(grdSpesen.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(txt, 30)
            ' Removes the row from the bound view so the grid updates without a full reload; the
            ' total is then read again from the database.
            CType(grdSpesen.BindingContext(grdSpesen.DataSource, grdSpesen.DataMember).Current, DataRowView).Delete()
            txtSummeSpesen.Text = basDataAccess.GetWert("Select sum(Betrag) from T_Spesen inner join T_ProjektStunden on T_ProjektStunden.ID=T_Spesen.PrSt_ID where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text))
        Else
            Beep()
        End If
    End Sub

    Private Sub grdSpesen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSpesen.DoubleClick
        btnSpesenBearbeiten.PerformClick()
    End Sub

    Private Sub grdSpesen_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdSpesen.Paint
        If grdSpesen.VisibleRowCount > 0 Then
            grdSpesen.Select(grdSpesen.CurrentCell.RowNumber)
        End If
    End Sub

    Private Sub btnStdLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStdLoeschen.Click
        Dim txt As String
        If MsgBox("Wollen Sie wirklich den Eintrag löschen.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Same delete pattern as for expenses, applied to project hours and their total.
        If grdStunden.CurrentRowIndex >= 0 AndAlso grdStunden.Item(grdStunden.CurrentRowIndex, 0) > 0 Then
            txt = "Delete from T_ProjektStunden where ID=" & grdStunden.Item(grdStunden.CurrentRowIndex, 0)
            basDataAccess.ExecuteSQL(txt, 30)
            CType(grdStunden.BindingContext(grdStunden.DataSource, grdStunden.DataMember).Current, DataRowView).Delete()
            txtSumme.Text = basDataAccess.GetWert("Select sum(Stunden) from T_ProjektStunden where User_ID=" & cboUser.SelectedValue & " and Tag=" & basGlobaleFunktionen.TxtToDB(txtTag.Text))
        Else
            Beep()
        End If
    End Sub

    Private Sub scrDatum_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrDatum.Scroll
        ' The reverse of the mapping used in Load: it turns the day count back into a date and
        ' sets the date field, which starts the save-and-reload cycle.
        txtTag.Text = DateAdd(DateInterval.Day, scrDatum.Value, DateSerial(1, 1, 1))
    End Sub

    Private Sub txtVon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVon.TextChanged
        ' Any edit of Von, Bis or Pause marks the record for saving. This includes edits made by
        ' InitForm and FillForm, which is why both clear the flag afterwards.
        blnDirty = True
    End Sub

    Private Sub txtBis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBis.TextChanged
        blnDirty = True
    End Sub

    Private Sub txtPause_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPause.TextChanged
        blnDirty = True
    End Sub

End Class
