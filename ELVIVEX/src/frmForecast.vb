''' <summary>
''' Edits one forecast row that belongs to a customer address. On load, the status combo is filled
''' with the active master data entries of program type 'FSta'. When intID is nonzero, the existing
''' T_Forecast row is then loaded into the form through FillForm. Saving runs an UPDATE for a
''' nonzero intID and otherwise an INSERT tied to intAdreID. Both save and cancel then open frmKunde
''' for intAdreID in the same MDI parent and close this form, so callers must set both fields before
''' Show.
''' </summary>
Public Class frmForecast
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Address the forecast belongs to; it is written as Adre_ID on insert and handed back to
    ''' frmKunde.
    ''' </summary>
    Public intAdreID As Integer
    ''' <summary>
    ''' Zero marks a new record, and any other value selects the row that is loaded and updated.
    ''' </summary>
    Public intID As Integer

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Dim frmA As New frmKunde
        frmA.MdiParent = Me.MdiParent
        frmA.intID = intAdreID
        frmA.Show()
        Me.Close()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim frmA As New frmKunde
        Dim sSQLCmd As String

        ' For example, a form opened with intID = 0 takes the insert branch, so a new row is
        ' created for intAdreID.
        If intID <> 0 Then
            'Update
            sSQLCmd = "Update T_Forecast set "
            sSQLCmd = sSQLCmd & "Projekt=" & TxtToDB(txtProjekt.Text) & ", "
            sSQLCmd = sSQLCmd & "Beschreibung=" & TxtToDB(txtBeschreibung.Text) & ", "
            sSQLCmd = sSQLCmd & "Umsatz=" & NumToDB(txtUmsatz.Text) & ", "
            sSQLCmd = sSQLCmd & "Prozent=" & NumToDB(txtProzent.Text) & ", "
            sSQLCmd = sSQLCmd & "Zeitpunkt_d=" & TxtToDB(txtZeitpunkt_d.Text) & ", "
            ' SelectedValue is the T_MasterData ID, because the load handler sets ValueMember to
            ' "ID".
            sSQLCmd = sSQLCmd & "Stat_ID=" & NumToDB(cboStat.SelectedValue) & ", "
            sSQLCmd = sSQLCmd & "ErgUmsatz=" & NumToDB(txtErgUmsatz.Text) & ", "
            sSQLCmd = sSQLCmd & "ErgZeitpunkt_d=" & TxtToDB(txtErgZeitpunkt_d.Text) & " "
            sSQLCmd = sSQLCmd & "where ID= " & intID
            ExecuteSQL(sSQLCmd, 30)

        Else
            'Insert
            sSQLCmd = "insert into T_Forecast (Adre_ID, Projekt, Beschreibung, Umsatz,Prozent,Zeitpunkt_d,Stat_ID,ErgUmsatz,ErgZeitpunkt_d) values("
            sSQLCmd = sSQLCmd & NumToDB(intAdreID) & ", "
            sSQLCmd = sSQLCmd & TxtToDB(txtProjekt.Text) & ", "
            sSQLCmd = sSQLCmd & TxtToDB(txtBeschreibung.Text) & ", "
            sSQLCmd = sSQLCmd & NumToDB(txtUmsatz.Text) & ", "
            sSQLCmd = sSQLCmd & NumToDB(txtProzent.Text) & ", "
            sSQLCmd = sSQLCmd & TxtToDB(txtZeitpunkt_d.Text) & ", "
            sSQLCmd = sSQLCmd & NumToDB(cboStat.SelectedValue) & ", "
            sSQLCmd = sSQLCmd & NumToDB(txtErgUmsatz.Text) & ", "
            sSQLCmd = sSQLCmd & TxtToDB(txtErgZeitpunkt_d.Text) & ") "
            ExecuteSQL(sSQLCmd, 30)
        End If
        ' Save ends the same way as cancel, by returning to the customer form.
        frmA.MdiParent = Me.MdiParent
        frmA.intID = intAdreID
        frmA.Show()
        Me.Close()
    End Sub

    Private Sub frmForecast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sSQLCmd As String

        ' The combo is filled before the record is loaded below, so its items already exist when
        ' FillForm runs.
        cboStat.DataSource = GetDataSetC("Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='FSta' and T_MasterData.Aktiv = 1").Tables(0)
        cboStat.DisplayMember = "GLong"
        cboStat.ValueMember = "ID"

        If intID <> 0 Then
            sSQLCmd = "SELECT T_Forecast.* "
            sSQLCmd = sSQLCmd & "FROM T_Forecast where T_Forecast.ID = " & intID
            FillForm(sSQLCmd, Me)

        End If

    End Sub

    Private Sub txtErgZeitpunkt_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtErgZeitpunkt_d.Validating
        ' The CancelEventArgs is passed on, so the helper can cancel the event and keep focus in
        ' the field.
        blnDate(txtErgZeitpunkt_d, e)
    End Sub

    Private Sub txtZeitpunkt_d_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtZeitpunkt_d.Validating
        blnDate(txtZeitpunkt_d, e)
    End Sub

    Private Sub txtErgUmsatz_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtErgUmsatz.Validating
        blnCurrency(txtErgUmsatz, e)
    End Sub

    Private Sub txtUmsatz_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUmsatz.Validating
        blnCurrency(txtUmsatz, e)
    End Sub

End Class
