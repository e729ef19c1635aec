''' <summary>
''' Edits one row of T_ProjektMitarbeiter, which links a user, an hourly rate and a master-data
''' entry to a project. Load and save both branch on intID: zero means a new row is inserted under
''' intProjID, and any other value loads and updates that row.
''' </summary>
Public Class frmProjektMA
    Public intID As Integer
    ''' <summary>
    ''' Only the insert branch uses this value, as the Proj_ID of the new row.
    ''' </summary>
    Public intProjID As Integer

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmProjektMA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The union adds a first entry with a null ID and empty text, so the choice can be left
        ' blank. Only master data whose type has PrgType 'PMAr' is listed.
        cboPMAr.DataSource = basDataAccess.GetDataSetC("select null as ID,'' as GLong union all Select T_MasterData.ID,T_MasterData.GLong from T_MasterData,T_MasterType where T_MasterData.Type_ID=T_MasterType.ID and T_MasterType.PrgType='PMAr'").Tables(0)
        cboPMAr.DisplayMember = "GLong"
        cboPMAr.ValueMember = "ID"

        cboUser.DataSource = basDataAccess.GetDataSetC("select null as ID,'' as UserLong union all Select T_User.ID,T_User.UserLong from T_User").Tables(0)
        cboUser.DisplayMember = "UserLong"
        cboUser.ValueMember = "ID"

        ' The existing row is loaded only after both combo boxes have been bound.
        If intID <> 0 Then
            Dim strSQL As String = "SELECT T_ProjektMitarbeiter.* "
            strSQL = strSQL & "FROM T_ProjektMitarbeiter where T_ProjektMitarbeiter.ID = " & intID
            basDataAccess.FillForm(strSQL, Me)
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim strSQL As String

        If intID <> 0 Then
            strSQL = "Update T_ProjektMitarbeiter set "
            strSQL = strSQL & "User_ID=" & basGlobaleFunktionen.NumToDB(cboUser.SelectedValue) & ", "
            strSQL = strSQL & "Stundensatz=" & basGlobaleFunktionen.NumToDB(txtStundensatz.Text) & ", "
            strSQL = strSQL & "PMAr_ID=" & basGlobaleFunktionen.NumToDB(cboPMAr.SelectedValue) & " "
            strSQL = strSQL & "where ID= " & intID
            basDataAccess.ExecuteSQL(strSQL, 30)
        Else
            strSQL = "insert into T_ProjektMitarbeiter (Proj_ID,User_ID,Stundensatz,PMAr_ID) values("
            strSQL = strSQL & basGlobaleFunktionen.NumToDB(intProjID) & ", "
            strSQL = strSQL & basGlobaleFunktionen.NumToDB(cboUser.SelectedValue) & ", "
            strSQL = strSQL & basGlobaleFunktionen.NumToDB(txtStundensatz.Text) & ", "
            strSQL = strSQL & basGlobaleFunktionen.NumToDB(cboPMAr.SelectedValue) & ") "
            basDataAccess.ExecuteSQL(strSQL, 30)
            ' Keeps the new row's identity, so a second click on save updates this row instead of
            ' inserting another.
            intID = CInt(basDataAccess.GetWert("SELECT @@IDENTITY"))
        End If
    End Sub

    ''' <summary>
    ''' The CancelEventArgs is passed on, so the currency check can cancel the focus change.
    ''' </summary>
    Private Sub txtStundensatz_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStundensatz.Validating
        basGlobaleFunktionen.blnCurrency(txtStundensatz, e)
    End Sub
End Class
